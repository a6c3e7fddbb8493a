Public Class frmMAJ_BDD

    Private Sub btnPasser_Click(sender As Object, e As EventArgs) Handles btnPasser.Click
        Me.Close()
    End Sub

    Public Sub New()
        InitializeComponent()
        ' Mono: when Load sets MdiParent while Show makes the handle, a stray window stays and its repaint after Close ends the program; the handle is made first.
        CreateHandle()
    End Sub

    Private Sub frmMAJ_BDD_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Mono raises Load again when MdiParent is set during Load (.NET does not): that second run is skipped.
        If Me.MdiParent IsNot Nothing Then Exit Sub
        ' The parent has to be set before CenterToParent, which centers the window on it.
        Me.MdiParent = frmPrincipal
        Me.CenterToParent()
        ' Enter closes the window, skipping the wait.
        Me.AcceptButton = btnPasser

        Call MiseenFormeBouton.MSF_BUTT_DEFAULT(btnPasser)

        'Assigné les evénnéments mouse de tous les boutons_______________________ 
        AddHandler btnPasser.MouseMove, AddressOf MiseenFormeBouton.All_Controls_Mouse_Move
        AddHandler btnPasser.MouseLeave, AddressOf MiseenFormeBouton.All_Controls_Mouse_Leave
    End Sub
End Class
