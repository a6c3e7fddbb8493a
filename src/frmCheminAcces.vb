Public Class frmCheminAcces
    Inherits System.Windows.Forms.Form
End Class
