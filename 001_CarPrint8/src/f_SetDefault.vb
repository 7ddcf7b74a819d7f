Public Class f_SetDefault
    Inherits System.Windows.Forms.Form
End Class
