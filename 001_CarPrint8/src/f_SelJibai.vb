Public Class f_SelJibai
    Inherits System.Windows.Forms.Form
End Class
