Public Class frmCrystal

    ''' <summary>
    ''' Set by the Fichier menu before Show: "CRYSTAL", "TEAMVIEWER" or "ANYDESK".
    ''' </summary>
    Public UTILITAIRE As String

    Dim NOM_UTILITAIRE As String
    ' Programme d'installation de l'utilitaire, sur le serveur des mises à jour
    Dim INSTALLATEUR As String

    Public Sub New()
        InitializeComponent()
        ' Mono: when Load sets MdiParent while Show makes the handle, a stray window stays and its repaint after Close ends the program; the handle is made first.
        CreateHandle()
    End Sub

    Private Sub frmCrystal_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Mono raises Load again when MdiParent is set during Load (.NET does not): that second run is skipped.
        If Me.MdiParent IsNot Nothing Then Exit Sub
        Me.MdiParent = frmPrincipal
        Me.AcceptButton = btnValider
        Me.CancelButton = btnAnnuler

        'Centrer la fenetre par rapport au parent
        Me.CenterToParent()

        Select Case UTILITAIRE
            Case "CRYSTAL"
                NOM_UTILITAIRE = "Crystal Reports"
                INSTALLATEUR = "Crystal.exe"
            Case "TEAMVIEWER"
                NOM_UTILITAIRE = "TeamViewer"
                INSTALLATEUR = "TeamViewer.exe"
            Case "ANYDESK"
                NOM_UTILITAIRE = "AnyDesk"
                INSTALLATEUR = "AnyDesk.exe"
        End Select
        Me.Text = "Installer " & NOM_UTILITAIRE
        lblMessage.Text = "Le programme d'installation de " & NOM_UTILITAIRE & " va être téléchargé puis lancé."

        Call MiseenFormeBouton.MSF_BUTT_DEFAULT(btnValider)
        Call MiseenFormeBouton.MSF_BUTT_DEFAULT(btnAnnuler)
        AddHandler btnValider.MouseMove, AddressOf MiseenFormeBouton.ALL_CONTROLS_MOUSE_MOVE
        AddHandler btnValider.MouseLeave, AddressOf MiseenFormeBouton.ALL_CONTROLS_MOUSE_LEAVE
        AddHandler btnAnnuler.MouseMove, AddressOf MiseenFormeBouton.ALL_CONTROLS_MOUSE_MOVE
        AddHandler btnAnnuler.MouseLeave, AddressOf MiseenFormeBouton.ALL_CONTROLS_MOUSE_LEAVE
    End Sub

    Private Sub btnAnnuler_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAnnuler.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Downloads the installer into the temporary folder and starts it. A failure of either is
    ''' reported and the window stays open.
    ''' </summary>
    Private Sub btnValider_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnValider.Click
        Dim FICHIER As String = IO.Path.Combine(IO.Path.GetTempPath(), INSTALLATEUR)
        Try
            ' Un fichier d'un essai précédent est remplacé.
            My.Computer.Network.DownloadFile(My.Settings.UrlServeurMAJ & INSTALLATEUR, FICHIER, "", "", False, 100000, True)
        Catch ex As Exception
            MsgBox("Le téléchargement de " & NOM_UTILITAIRE & " a échoué :" & vbNewLine & ex.Message)
            Exit Sub
        End Try
        Try
            Process.Start(FICHIER)
        Catch ex As Exception
            MsgBox("Impossible de lancer l'installation de " & NOM_UTILITAIRE & " :" & vbNewLine & ex.Message)
            Exit Sub
        End Try
        Me.Close()
    End Sub

End Class
