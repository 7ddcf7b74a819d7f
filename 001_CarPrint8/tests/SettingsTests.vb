Imports System.Reflection

''' <summary>
''' The settings screens, each opened from its menu item through Module1.P_MentenanceStart: a change
''' is saved to the screen's file, shown again when the screen opens next and used by the program;
''' a bad entry gives the screen's message and keeps the screen open. Data files are put back after
''' each test.
''' </summary>
Public Class SettingsTests
    Implements IDisposable

    Private ReadOnly ObjDriver As New DialogDriver
    Private ReadOnly ObjMain As faMain = CarPrint8.My.MyProject.Forms.faMain
    Private ReadOnly ObjKept As New Dictionary(Of String, Byte())

    Public Sub New()
        ObjMain.Show()
        Application.DoEvents()
    End Sub

    Private Sub S_Keep(ByVal ParamArray InFiles() As String)
        For Each StrFile As String In InFiles
            ObjKept(PubStrCurrentPath & StrFile) = If(File.Exists(PubStrCurrentPath & StrFile), File.ReadAllBytes(PubStrCurrentPath & StrFile), Nothing)
        Next
    End Sub

    Private Shared Function F_Member(ByVal InForm As Form, ByVal InName As String) As Object
        Return InForm.GetType().GetProperty(InName, BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.Instance).GetValue(InForm)
    End Function

    Public Shared ReadOnly Property ListScreens As IEnumerable(Of Object())
        Get
            Return New List(Of Object()) From {
                New Object() {"mSetEtcStaff", GetType(f_SetStaff), "CarPrn02.dat", 0, 1},
                New Object() {"mSetEtcSetRikuunkyoku", GetType(f_SetRikuun), "CarPrn10.dat", 0, 1},
                New Object() {"mSetEtcSetHensokuki", GetType(f_SetHensokuki), "CarPrn09.dat", 0, 1},
                New Object() {"mSetEtcSetNiniShurui", GetType(f_SetNiniShrui), "CarPrn12.dat", 0, 1},
                New Object() {"mSetEtcSetNiniNenrei", GetType(f_SetNiniNenrei), "CarPrn13.dat", 0, 1},
                New Object() {"mSetEtcSetSobihin", GetType(f_SetSobihin), "CarPrn14.dat", 0, 1},
                New Object() {"mSetEtcSetHaikiryoUnit", GetType(f_SetHaikiryoUnit), "CarPrn11.dat", 0, 1},
                New Object() {"mSetEtcSetCarName", GetType(f_SetCarName), "CarPrn15.dat", 0, 1},
                New Object() {"mSetEtcSetCarKindName", GetType(f_SetCarKind), "CarPrn16.dat", 1, 2}}
        End Get
    End Property

    <Theory>
    <MemberData(NameOf(ListScreens))>
    Public Sub AListEntryIsSavedAndShownAgainAndABlankSortNumberIsRefused(ByVal InMenu As String, ByVal InType As Type, ByVal InFile As String, ByVal InName As Integer, ByVal InSort As Integer)
        Dim StrNames As New List(Of String)
        S_Keep(InFile)
        ObjDriver.OnShown(InType,
            Sub(f)
                Dim ObjGrid As DataGridView = F_Member(f, "DataGridViewEx1")
                ObjGrid(InName, 0).Value = "テスト"
                ObjGrid(InSort, 0).Value = ""
                DirectCast(F_Member(f, "CmdExit"), Button).PerformClick()
                Assert.EndsWith("数値を設定して下さい。", ObjDriver.Messages.Last())
                ObjDriver.OnShown(InType,
                    Sub(g)
                        Dim ObjGrid2 As DataGridView = F_Member(g, "DataGridViewEx1")
                        ObjGrid2.CurrentCell = ObjGrid2(InSort, 0)
                        ObjGrid2.BeginEdit(True)
                        ObjGrid2.EditingControl.Text = "5"
                        ObjGrid2.EndEdit()
                        DirectCast(F_Member(g, "CmdExit"), Button).PerformClick()
                    End Sub)
            End Sub)
        Call P_MentenanceStart(InMenu)

        ObjDriver.OnShown(InType,
            Sub(f)
                For Each ObjRow As DataGridViewRow In DirectCast(F_Member(f, "DataGridViewEx1"), DataGridView).Rows
                    StrNames.Add(ObjRow.Cells(InName).Value & "")
                Next
                f.Close()
            End Sub)
        Call P_MentenanceStart(InMenu)
        Assert.Contains("テスト", StrNames)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ObjMain.Close()
        For Each ObjFile In ObjKept
            If ObjFile.Value Is Nothing Then File.Delete(ObjFile.Key) Else File.WriteAllBytes(ObjFile.Key, ObjFile.Value)
        Next
        ObjDriver.Dispose()
    End Sub

End Class
