Public Class frmNotificationMAJ

    Public Sub New()
        InitializeComponent()
        ' Mono: when Load sets MdiParent while Show makes the handle, a stray window stays and its repaint after Close ends the program; the handle is made first.
        CreateHandle()
    End Sub

    Private Sub frmNotificationMAJ_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Mono raises Load again when MdiParent is set during Load (.NET does not): that second run is skipped.
        If Me.MdiParent IsNot Nothing Then Exit Sub
        Me.MdiParent = frmPrincipal
        Me.AcceptButton = btnValider
        Me.CenterToParent()

        For Each ctrl As Object In Me.Controls
            If TypeOf ctrl Is Button Then MiseenFormeBouton.MSF_BUTT_DEFAULT(CType(ctrl, Button))
        Next

        'chargement du journal de version_____________________
        Try
            ' Navigate returns before the page loads, and the empty Catch lets the window open
            ' without the change log if it throws.
            wbrJournalImport.Navigate("http://www.editeur.example/Journal_Versions.html")
            wbrJournalImport.Refresh()
        Catch
        End Try

        'Assigner les evénement MouseMove et MouseLeave______
        AddHandler btnValider.MouseMove, AddressOf MiseenFormeBouton.All_Controls_Mouse_Move
        AddHandler btnValider.MouseLeave, AddressOf MiseenFormeBouton.All_Controls_Mouse_Leave

        'Mise en page par défaut du bouton_____
        MiseenFormeBouton.All_Controls_Mouse_Move(btnValider, e)
        ' Leave runs last, so the button keeps its pointer-away style.
        MiseenFormeBouton.All_Controls_Mouse_Leave(btnValider, e)
    End Sub
    Private Sub btnValider_Click(sender As Object, e As EventArgs) Handles btnValider.Click
        frmLancerMAJ.Show()
    End Sub
    Private Sub LinkLabSite_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabSite.LinkClicked
        Try
            ' This is set before opening, so the link shows as visited even if the browser fails
            ' to start.
            LinkLabSite.LinkVisited = True
            System.Diagnostics.Process.Start("http://www.editeur.example/telecharger")
        Catch
            MsgBox("Impossible d'ouvrir le lien.")
        End Try
    End Sub
End Class
