Public Class fNiniHoken
    Inherits System.Windows.Forms.Form
End Class
