Public Class frmSauvegarde

    ''' <summary>
    ''' Set by Fichier > Quitter before Show: the program ends once the user has saved or declined.
    ''' </summary>
    Public TERMINER As Boolean

    Public Sub New()
        InitializeComponent()
        ' Mono: when Load sets MdiParent while Show makes the handle, a stray window stays and its repaint after Close ends the program; the handle is made first.
        CreateHandle()
    End Sub

    Private Sub frmSauvegarde_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Mono raises Load again when MdiParent is set during Load (.NET does not): that second run is skipped.
        If Me.MdiParent IsNot Nothing Then Exit Sub
        Me.MdiParent = frmPrincipal
        Me.AcceptButton = btnValider
        Me.CancelButton = btnAnnuler

        'Centrer la fenetre par rapport au parent
        Me.CenterToParent()

        If TERMINER = True Then
            lblMessage.Text = "Voulez-vous sauvegarder la base de données avant de quitter ObteRio ?"
            btnAnnuler.Text = "&Ne pas sauvegarder"
        End If

        For Each BOUTON As Button In {btnParcourir, btnAnnuler, btnValider}
            Call MiseenFormeBouton.MSF_BUTT_DEFAULT(BOUTON)
            AddHandler BOUTON.MouseMove, AddressOf MiseenFormeBouton.ALL_CONTROLS_MOUSE_MOVE
            AddHandler BOUTON.MouseLeave, AddressOf MiseenFormeBouton.ALL_CONTROLS_MOUSE_LEAVE
        Next
    End Sub

    Private Sub btnParcourir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnParcourir.Click
        ' The folder chosen sits in txtDossier, from which the copy takes it.
        If FolderBrowserDialog1.ShowDialog() = DialogResult.OK Then txtDossier.Text = FolderBrowserDialog1.SelectedPath
    End Sub

    ''' <summary>
    ''' Declining: with TERMINER the program ends, otherwise only this window closes.
    ''' </summary>
    Private Sub btnAnnuler_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAnnuler.Click
        FERMER()
    End Sub

    ''' <summary>
    ''' Copies the database file into the folder chosen, e.g. ObteRio_2024-03-31_17-45-09.db, and
    ''' says where it went. A failed copy is reported and the window stays, even with TERMINER.
    ''' </summary>
    Private Sub btnValider_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnValider.Click
        If txtDossier.Text = "" Then
            MsgBox("Veuillez choisir le dossier de sauvegarde.")
            Exit Sub
        End If
        Dim DESTINATION As String = IO.Path.Combine(txtDossier.Text, IO.Path.GetFileNameWithoutExtension(My.Settings.lblPathMDB) _
            & "_" & Format(Now, "yyyy-MM-dd_HH-mm-ss") & IO.Path.GetExtension(My.Settings.lblPathMDB))
        Try
            IO.File.Copy(My.Settings.lblPathMDB, DESTINATION)
        Catch ex As Exception
            MsgBox("La sauvegarde a échoué :" & vbNewLine & ex.Message)
            Exit Sub
        End Try
        MsgBox("La base de données a été sauvegardée sous :" & vbNewLine & DESTINATION)
        FERMER()
    End Sub

    Private Sub FERMER()
        ' Application.Exit closes every window as the main window's close button does, so the
        ' settings are saved on the way out, which End would skip.
        If TERMINER = True Then
            Application.Exit()
        Else
            Me.Close()
        End If
    End Sub

End Class
