Public Class frmCrystal
    Inherits System.Windows.Forms.Form
    Public UTILITAIRE As String
End Class
