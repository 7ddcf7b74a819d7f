Public Class f_SelectFile
    Inherits System.Windows.Forms.Form
End Class
