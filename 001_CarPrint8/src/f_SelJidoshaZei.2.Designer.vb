Partial Public Class f_SelJidoshaZei
    Inherits System.Windows.Forms.Form


    Public Enum ObjDataGridViewEx1
        Renban
        TypeNo
        TypeRenban
        TypeName1
        ZeiType
        TypeName2
        Toroku00
        Toroku04
        Toroku05
        Toroku06
        Toroku07
        Toroku08
        Toroku09
        Toroku10
        Toroku11
        Toroku12
        Toroku01
        Toroku02
        Toroku03

        END_COL
    End Enum
End Class
