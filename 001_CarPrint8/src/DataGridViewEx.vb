' Makes Enter act like Tab in the grid by catching it in both the dialog-key and grid-key paths.
Imports System.Windows.Forms
Public Class DataGridViewEx
    Inherits DataGridView
    Protected Overrides Function ProcessDialogKey(ByVal keyData As Keys) _
                As Boolean
        ' Masking off modifiers lets Shift+Enter match too; the full keyData, modifiers included,
        ' still goes to ProcessTabKey.
        If (keyData And Keys.KeyCode) = Keys.Enter Then
            Return ProcessTabKey(keyData)
        End If
        Return MyBase.ProcessDialogKey(keyData)
    End Function

    Protected Overrides Function ProcessDataGridViewKey( _
                  ByVal e As System.Windows.Forms.KeyEventArgs) As Boolean
        If e.KeyCode = Keys.Enter Then Return ProcessTabKey(e.KeyData)
        Return MyBase.ProcessDataGridViewKey(e)
    End Function
End Class
