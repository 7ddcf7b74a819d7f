' Each test opens a settings screen through its menu item name, with DialogDriver handlers
' registered beforehand to fill in the screen, click its buttons and check the message. It then
' checks the saved file, the reopened screen or the main window. S_Keep records each data file a
' test will change, and Dispose writes the files back or deletes them, so later tests see the
' original data. F_Member reaches a form's controls by name, which lets one theory cover every
' list screen in ListScreens. Handlers for a second showing are registered inside the first, only
' after the bad entry was refused.
Imports System.Reflection

''' <summary>
''' The settings screens, each opened from its menu item through Module1.P_MentenanceStart: a change
''' is saved to the screen's file, shown again when the screen opens next and used by the program;
''' a bad entry gives the screen's message and keeps the screen open. Data files are put back after
''' each test.
''' </summary>
Public Class SettingsTests
    Inherits MainWindowTest
    ''' <summary>
    ''' Keyed by full path; the value is the file's bytes, or Nothing if the file did not exist.
    ''' </summary>
    Private ReadOnly ObjKept As New Dictionary(Of String, Byte())

    Private Sub S_Keep(ByVal ParamArray InFiles() As String)
        For Each StrFile As String In InFiles
            ' Nothing marks a file that was absent, so Dispose deletes it rather than writing it
            ' back.
            ObjKept(PubStrCurrentPath & StrFile) = If(File.Exists(PubStrCurrentPath & StrFile), File.ReadAllBytes(PubStrCurrentPath & StrFile), Nothing)
        Next
    End Sub

    Private Shared Function F_Member(ByVal InForm As Form, ByVal InName As String) As Object
        ' Controls declared WithEvents in VB are properties, so GetProperty finds them; non-public
        ' is included for controls that are not public.
        Return InForm.GetType().GetProperty(InName, BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.Instance).GetValue(InForm)
    End Function

    ''' <summary>
    ''' Each row gives the menu item, screen type, data file, name column and sort column. Only the
    ''' car-kind screen has its name and sort numbers in columns 1 and 2.
    ''' </summary>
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
                ' A name with a blank sort number must be refused when the screen is closed.
                ObjGrid(InSort, 0).Value = ""
                DirectCast(F_Member(f, "CmdExit"), Button).PerformClick()
                Assert.EndsWith("数値を設定して下さい。", ObjDriver.Messages.Last())
                ObjDriver.OnShown(InType,
                    Sub(g)
                        Dim ObjGrid2 As DataGridView = F_Member(g, "DataGridViewEx1")
                        ' The number is typed through the editing control and the edit is ended,
                        ' as a user's entry would be.
                        ObjGrid2.CurrentCell = ObjGrid2(InSort, 0)
                        ObjGrid2.BeginEdit(True)
                        ObjGrid2.EditingControl.Text = "5"
                        ObjGrid2.EndEdit()
                        DirectCast(F_Member(g, "CmdExit"), Button).PerformClick()
                    End Sub)
            End Sub)
        ' The handlers above run while this call shows the screen.
        Call P_MentenanceStart(InMenu)

        ' Reopening the screen and reading every name shows the saved entry is loaded again.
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

    <Fact>
    Public Sub TheCompanyAddressIsPrintedOnTheEstimate()
        S_Keep(PubCn_CarPrn06)
        ObjDriver.OnShown(Of f_SetJisha)(
            Sub(f)
                f.txtAdress1.Text = "大阪府大阪市北区梅田１－１"
                f.CmdExit.PerformClick()
            End Sub)
        Call P_MentenanceStart("mSetEtcMyName")

        Call S_WorkSetFrmMainForm()
        Dim ObjReport As New Rpt_EstAE02
        ObjReport.Run()
        ' The saved company address appears on the estimate printed from slot 1.
        Assert.Contains(ObjReport.Document.Pages(0).Items, Function(x) x.Text.Contains("大阪府大阪市北区梅田１－１"))

        ' An empty company file leaves the details blank instead of holding up the print.
        File.WriteAllText(PubStrCurrentPath & PubCn_CarPrn06, "")
        ' The test passes only if reading the empty file returns within five seconds.
        Assert.True(Threading.Tasks.Task.Run(AddressOf P_JishaJohoRead).Wait(5000))
    End Sub

    <Fact>
    Public Sub ATaxRateOverAHundredIsRefusedAndANewRateRecalculatesTheMainWindow()
        S_Keep(PubCn_CarPrn07)
        S_Enter(ObjMain, ObjMain.txtSharyoHontaiKakaku, "1000000")
        ObjDriver.OnShown(Of f_SetTax)(
            Sub(f)
                ' 101 is outside 0 to 100 and is refused, and the screen stays open for the next
                ' entry.
                f.txtTaxRitsu.Text = "101"
                f.CmdUpdate.PerformClick()
                Assert.Equal("０～１００の数値を入力して下さい。", ObjDriver.Messages.Last())
                ObjDriver.OnShown(Of f_SetTax)(
                    Sub(g)
                        g.txtTaxRitsu.Text = "8"
                        g.CmdUpdate.PerformClick()
                    End Sub)
            End Sub)
        Call P_MentenanceStart("mSetEtcTaxSet")

        ' The program reports that the new rate differs from the window's, then recalculates the
        ' window at 8%.
        Assert.StartsWith("設定した消費税の設定値と画面上の消費税の設定値が異なります。", ObjDriver.Messages.Last())
        Assert.Equal("80,000", ObjMain.lblSharyoHontaiTaxKin.Text)
        ' The first line of the tax file holds the rate.
        Assert.Equal("8", File.ReadAllLines(PubStrCurrentPath & PubCn_CarPrn07)(0))
    End Sub

    <Fact>
    Public Sub FromTaxIncludedToTaxAddedTheOldTaxIsTakenOutOfEachTaxedFee()
        PubDecNoshaHiyo(1) = 11000
        PubDecShitadoriSateiryo(1) = 11000
        ' With 10% included, 11,000 × 100 / 110 = 10,000 is left once the tax is taken out.
        Assert.True(P_ReCalc_fMain_TaxShoriChange(10, 1, 0, 10, 0, 0))
        Assert.Equal(10000D, PubDecNoshaHiyo(1))
        Assert.Equal(10000D, PubDecShitadoriSateiryo(1))
    End Sub

    <Fact>
    Public Sub AFeeDefaultIsKeptAndFilledInByF5AndALongTaxNameIsRefused()
        S_Keep(PubCn_CarPrn04)
        ObjDriver.OnShown(Of f_SetShokeihi)(
            Sub(f)
                f.RbtnOption1.Checked = True
                f.txt課税金額1.Text = "16000"
                f.txtJidoshaShutokuZeiName.Text = "自動車取得税名称"
                f.CmdExit.PerformClick()
                ' 自動車取得税名称 has eight characters, over the six allowed; 環境性能割 has five.
                Assert.StartsWith("自動車取得税名称設定は６文字以内", ObjDriver.Messages.Last())
                ObjDriver.OnShown(Of f_SetShokeihi)(
                    Sub(g)
                        g.txtJidoshaShutokuZeiName.Text = "環境性能割"
                        g.CmdExit.PerformClick()
                    End Sub)
            End Sub)
        Call P_MentenanceStart("mSetEtcShokeihi")

        ObjDriver.OnShown(Of fShokeihi)(
            Sub(f)
                ' The default button fills in the 16,000 saved for this option as a taxed fee.
                f.CmdTeikeiSet_Futu.PerformClick()
                Assert.Equal("16,000", f.txtKensaDaikoHiyo.Text)
                Assert.Equal("環境性能割", f.lblShutokuzeiName.Text.Trim())
                f.CmdExit.PerformClick()
            End Sub)
        ObjMain.CmdShokeihi.PerformClick()
        ' That fee alone is the main window's taxed subtotal.
        Assert.Equal("16,000", ObjMain.lblShohiyouKazeiKinKei.Text)
    End Sub

    <Fact>
    Public Sub AnAccessoryIsSavedUnderItsCode()
        S_Keep(PubCn_CarPrn03)
        ObjDriver.OnShown(Of f_SetAccessorie)(
            Sub(f)
                f._付属品名_0.Text = "フロアマット"
                f._付属品数_0.Text = "1"
                f.txtFuzokuhinUnitPrice_0.Text = "25000"
                f.CmdExit.PerformClick()
            End Sub)
        ObjDriver.OnShown(Of f_SetAccLine)(
            Sub(f)
                ' The line picker is answered with its first entry.
                S_Call(f, "P_Selected", 0)
                f.CmdExit.PerformClick()
            End Sub)
        Call P_MentenanceStart("mSetEtcFuzoku")

        Dim StrName As String = "", DblUnit As Double, DblPrice As Double
        ' Code 1 reads back the name and unit price entered in the first row.
        Assert.True(P翻訳Accessries(1, StrName, DblUnit, DblPrice))
        Assert.Equal("フロアマット", StrName)
        Assert.Equal(25000.0, DblPrice)
    End Sub

    <Fact>
    Public Sub LoanRatesAreSavedInTheirLayoutAndABadRateIsRefused()
        S_Keep(PubCn_CarPrn01)
        ObjDriver.OnShown(Of f_SetKappu)(
            Sub(f)
                f.DataGridView1(1, 0).Value = "abc"
                f.CmdExit.PerformClick()
                ' A non-numeric rate in row No.01 is refused; 2.5 is then accepted on the same
                ' screen.
                Assert.StartsWith("No.01 の手数料率", ObjDriver.Messages.Last())
                f.DataGridView1(1, 0).Value = "2.5"
                f.CmdExit.PerformClick()
            End Sub)
        Call P_MentenanceStart("mSetEtcLoan")

        Dim StrRound As String = "", StrRitsu As String = "", StrBonus As String = ""
        Assert.True(P_KappuFileRead(StrRound, StrRitsu, StrBonus))
        ' Rates are written with two whole digits and four decimals, so 2.5 becomes 02.5000,
        ' followed by the second row's rate.
        Assert.StartsWith("02.5000,02.7700,", StrRitsu)
        ' The file's second line holds row 01 with its rate.
        Assert.Equal("01:02.5000,01", File.ReadAllLines(PubStrCurrentPath & PubCn_CarPrn01)(1))
    End Sub

    <Fact>
    Public Sub TheInitialNewOrUsedValueIsSavedAndUsedForANewEstimate()
        S_Keep(PubCn_CarPrn17)
        ObjDriver.OnShown(Of f_SetDefault)(
            Sub(f)
                f.CmbShinChu.SelectedIndex = 2
                f.CmdExit.PerformClick()
            End Sub)
        Call P_MentenanceStart("mSetEtcSetDefault")

        Assert.Equal("2", P_TransGetDefaultFile(1))
        Call S_WorkInit(1)
        ' A new estimate in slot 1 starts from the saved default.
        Assert.Equal("2", PubStr新中区分(1))
    End Sub

    Public Overrides Sub Dispose()
        For Each ObjFile In ObjKept
            ' Restores each kept file, or deletes one that did not exist, before the main window
            ' closes.
            If ObjFile.Value Is Nothing Then File.Delete(ObjFile.Key) Else File.WriteAllBytes(ObjFile.Key, ObjFile.Value)
        Next
        MyBase.Dispose()
    End Sub

End Class
