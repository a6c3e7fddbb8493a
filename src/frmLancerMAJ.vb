Public Class frmLancerMAJ
    Inherits System.Windows.Forms.Form
End Class
