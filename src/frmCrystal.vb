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
        ' Mono raises Load while it is still making the window, and MdiParent set there leaves a
        ' second window that fails to paint once the form is closed. Set here, before the window
        ' exists, it is the same under .NET, and Load setting it again changes nothing.
        Me.MdiParent = frmPrincipal
    End Sub

    Private Sub frmCrystal_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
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
