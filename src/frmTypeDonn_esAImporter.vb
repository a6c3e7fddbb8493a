Public Class frmTypeDonnéesAImporter
    Inherits System.Windows.Forms.Form
    Public ANNEXE As String
End Class
