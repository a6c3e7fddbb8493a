Public Class frmJournalImport
    Inherits System.Windows.Forms.Form
End Class
