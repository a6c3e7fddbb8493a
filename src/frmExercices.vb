Public Class frmExercices
    Inherits System.Windows.Forms.Form
End Class
