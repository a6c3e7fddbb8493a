Public Class frmSauvegarde
    Inherits System.Windows.Forms.Form
    Public TERMINER As Boolean
End Class
