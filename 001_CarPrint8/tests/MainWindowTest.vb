Imports System.Reflection

''' <summary>
''' A test that runs the program from its main window (the program's own instance,
''' My.Forms.faMain, which every screen and module writes to), with the dialogs answered by a
''' DialogDriver.
''' </summary>
Public MustInherit Class MainWindowTest
    Implements IDisposable

    Protected ReadOnly ObjDriver As New DialogDriver
    Protected ReadOnly ObjMain As faMain = CarPrint8.My.MyProject.Forms.faMain

    Protected Sub New()
        ObjMain.Show()
        Application.DoEvents()
    End Sub

    ' Runs a form's own handler, as its key or grid click does.
    Friend Shared Sub S_Call(ByVal InForm As Object, ByVal InName As String, ByVal ParamArray InArgs() As Object)
        InForm.GetType().GetMethod(InName, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(InForm, InArgs)
    End Sub

    Friend Shared Function F_Row(ByVal InGrid As DataGridView, ByVal InText As String) As Integer
        Return InGrid.Rows.Cast(Of DataGridViewRow).First(Function(r) r.Cells.Cast(Of DataGridViewCell).Any(Function(c) (c.Value & "") = InText)).Index
    End Function

    ' Types into each box and leaves it for the next, so that its Leave and Validating handlers run.
    Friend Shared Sub S_Enter(ByVal InForm As ContainerControl, ByVal ParamArray InPairs() As Object)
        For IntI As Integer = 0 To InPairs.Length - 1 Step 2
            InForm.ActiveControl = DirectCast(InPairs(IntI), Control)
            InForm.ActiveControl.Text = InPairs(IntI + 1)
            InForm.SelectNextControl(InForm.ActiveControl, True, True, True, True)
        Next
    End Sub

    ' Closing the main window asks before unsaved changes are lost; the answer is Yes.
    Public Overridable Sub Dispose() Implements IDisposable.Dispose
        ObjDriver.Yes = True
        ObjMain.Close()
        ObjDriver.Dispose()
    End Sub

End Class
