Public Class frmMAJ_BDD

    Private Sub btnPasser_Click(sender As Object, e As EventArgs) Handles btnPasser.Click
        Me.Close()
    End Sub

    Private Sub frmMAJ_BDD_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Mono raises Load again when MdiParent is set during Load (.NET does not): that second run is skipped.
        If Me.MdiParent IsNot Nothing Then Exit Sub
        ' The parent has to be set before CenterToParent, which centers the window on it.
        ' Mono keeps a stale window, which fails once the form is closed, for a form made an MDI child while it is shown (.NET does not): it becomes one right after.
        Me.BeginInvoke(New MethodInvoker(Sub()
                                             Me.MdiParent = frmPrincipal
                                             Me.CenterToParent()
                                         End Sub))
        ' Enter closes the window, skipping the wait.
        Me.AcceptButton = btnPasser

        Call MiseenFormeBouton.MSF_BUTT_DEFAULT(btnPasser)

        'Assigné les evénnéments mouse de tous les boutons_______________________ 
        AddHandler btnPasser.MouseMove, AddressOf MiseenFormeBouton.All_Controls_Mouse_Move
        AddHandler btnPasser.MouseLeave, AddressOf MiseenFormeBouton.All_Controls_Mouse_Leave
    End Sub
End Class
