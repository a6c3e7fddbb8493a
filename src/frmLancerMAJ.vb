Public Class frmLancerMAJ

    ' Programme d'installation de la nouvelle version, sur le serveur des mises à jour
    Const SETUP As String = "ObteRio_Setup.exe"

    Private WithEvents CLIENT As New Net.WebClient
    Dim FICHIER As String

    Public Sub New()
        InitializeComponent()
        ' Mono: when Load sets MdiParent while Show makes the handle, a stray window stays and its repaint after Close ends the program; the handle is made first.
        CreateHandle()
    End Sub

    ''' <summary>
    ''' The download starts as the window opens: the user has already chosen to install.
    ''' </summary>
    Private Sub frmLancerMAJ_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Mono raises Load again when MdiParent is set during Load (.NET does not): that second run is skipped.
        If Me.MdiParent IsNot Nothing Then Exit Sub
        Me.MdiParent = frmPrincipal
        Me.CancelButton = btnAnnuler

        'Centrer la fenetre par rapport au parent
        Me.CenterToParent()

        Call MiseenFormeBouton.MSF_BUTT_DEFAULT(btnAnnuler)
        AddHandler btnAnnuler.MouseMove, AddressOf MiseenFormeBouton.ALL_CONTROLS_MOUSE_MOVE
        AddHandler btnAnnuler.MouseLeave, AddressOf MiseenFormeBouton.ALL_CONTROLS_MOUSE_LEAVE

        ' Dans le dossier temporaire ; un fichier d'un essai précédent est remplacé.
        FICHIER = IO.Path.Combine(IO.Path.GetTempPath(), SETUP)
        CLIENT.DownloadFileAsync(New Uri(My.Settings.UrlServeurMAJ & SETUP), FICHIER)
    End Sub

    Private Sub CLIENT_DownloadProgressChanged(ByVal sender As Object, ByVal e As Net.DownloadProgressChangedEventArgs) Handles CLIENT.DownloadProgressChanged
        ProgressBar1.Value = e.ProgressPercentage
    End Sub

    ''' <summary>
    ''' Starts the setup, then ends the program so that the setup can replace it. A failed
    ''' download or start is reported and only this window closes.
    ''' </summary>
    Private Sub CLIENT_DownloadFileCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs) Handles CLIENT.DownloadFileCompleted
        If e.Cancelled Then Exit Sub
        If e.Error IsNot Nothing Then
            MsgBox("Le téléchargement de la mise à jour a échoué :" & vbNewLine & e.Error.Message)
            Me.Close()
            Exit Sub
        End If
        Try
            Process.Start(FICHIER)
        Catch ex As Exception
            MsgBox("Impossible de lancer l'installation de la mise à jour :" & vbNewLine & ex.Message)
            Me.Close()
            Exit Sub
        End Try
        ' Application.Exit closes every window as Quitter does, so the settings are saved, which
        ' End would skip.
        Application.Exit()
    End Sub

    Private Sub btnAnnuler_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAnnuler.Click
        Me.Close()
    End Sub

    Private Sub frmLancerMAJ_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles Me.FormClosed
        ' Closing the window stops a download still running, so no setup starts afterwards.
        CLIENT.CancelAsync()
    End Sub

End Class
