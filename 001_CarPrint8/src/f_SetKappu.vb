Public Class f_SetKappu
    Inherits System.Windows.Forms.Form
End Class
