Imports System.Collections.Generic
Imports System.Linq
Imports System.Reflection

''' <summary>
''' Answers the modal dialogs that the program opens during a test, as a user would: it reads each
''' message box and presses Yes (or OK), or No when Yes is False, picks Folder in a folder dialog,
''' and runs the steps given with OnShown when a window of that kind opens.
''' </summary>
Public Class DialogDriver
    Implements IDisposable

    Public ReadOnly Messages As New List(Of String)
    Public Yes As Boolean = True
    Public Folder As String

    Private WithEvents ObjTimer As New Timer With {.Interval = 50}
    Private ReadOnly ObjSteps As New List(Of KeyValuePair(Of Type, Action(Of Form)))
    ' A click that comes before a message box is ready leaves it open, so a box is clicked on every
    ' tick that finds it open but read once.
    Private ReadOnly ObjRead As New HashSet(Of Form)

    Public Sub OnShown(Of T As Form)(ByVal InSteps As Action(Of T))
        OnShown(GetType(T), Sub(f) InSteps(DirectCast(f, T)))
    End Sub

    Public Sub OnShown(ByVal InType As Type, ByVal InSteps As Action(Of Form))
        ObjSteps.Add(New KeyValuePair(Of Type, Action(Of Form))(InType, InSteps))
    End Sub

    Public Sub New()
        ObjTimer.Start()
    End Sub

    Private Sub ObjTimer_Tick(sender As Object, e As EventArgs) Handles ObjTimer.Tick
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
            If TypeOf f Is ComFrmMsgBox AndAlso f.Visible Then
                Dim m = DirectCast(f, ComFrmMsgBox)
                If ObjRead.Add(m) Then Messages.Add(m.TextBox1.Text)
                If m.Button2.Visible AndAlso m.Button2.Text = "OK" Then
                    m.Button2.PerformClick()
                Else
                    If Yes Then m.Button1.PerformClick() Else m.Button3.PerformClick()
                End If
            ElseIf ObjSteps.Exists(Function(x) x.Key Is f.GetType()) AndAlso F_Ready(f) Then
                Dim ObjStep = ObjSteps.First(Function(x) x.Key Is f.GetType())
                Dim ObjForm As Form = f
                ObjSteps.Remove(ObjStep)
                ' Run from the message loop, not in this tick, so that the timer keeps answering the
                ' dialogs that the steps open.
                f.BeginInvoke(New MethodInvoker(
                    Sub()
                        Try
                            ObjStep.Value.Invoke(ObjForm)
                        Catch ex As Exception
                            ' The window may refuse to close, so a failed step ends the test run
                            ' rather than leave it waiting.
                            Console.Error.WriteLine("A step failed on " & ObjForm.Text & ": " & ex.ToString())
                            Environment.Exit(1)
                        End Try
                    End Sub))
            ElseIf f.Text = "Browse For Folder" AndAlso f.Visible Then
                Dim tree = f.Controls.OfType(Of TreeView).First()
                Dim fbd = DirectCast(tree.GetType().GetField("parentDialog", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(tree), FolderBrowserDialog)
                fbd.SelectedPath = Folder
                f.Controls.OfType(Of Button).First(Function(b) b.Text = "OK").PerformClick()
            End If
        Next
    End Sub

    ' A window is ready for its steps once it is active (its Activated handler has run), or a
    ' second after it opened when the window manager leaves it inactive.
    Private ReadOnly ObjSeen As New Dictionary(Of Form, Date)

    Private Function F_Ready(ByVal InForm As Form) As Boolean
        If Not InForm.Visible Then Return False
        If Not ObjSeen.ContainsKey(InForm) Then ObjSeen(InForm) = Date.Now
        Return Form.ActiveForm Is InForm OrElse Date.Now - ObjSeen(InForm) > TimeSpan.FromSeconds(1)
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        ObjTimer.Dispose()
    End Sub
End Class
