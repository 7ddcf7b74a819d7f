''' <summary>
''' The estimate and the order form, run on slot 1 as the main window's print items do.
''' </summary>
Public Class ReportTests
    Inherits MainWindowTest

    ''' <summary>
    ''' Each test fills the main window and copies it into slot 1, which the reports print from.
    ''' </summary>
    Public Sub New()
        ObjMain.txtCustomerName.Text = "山田太郎"
        ObjMain.txtCarShamei.Text = "ホンダ"
        ObjMain.txtCarShashu.Text = "フィット"
        S_Enter(ObjMain, ObjMain.txtSharyoHontaiKakaku, "2000000", ObjMain.txtPayGenkin, "500000")
        Call S_WorkSetFrmMainForm()
    End Sub

    Private Shared Function F_Texts(ByVal InReport As DataDynamics.ActiveReports.ActiveReport3) As String()
        ' Only the first page's item texts are collected.
        Return InReport.Document.Pages(0).Items.Select(Function(x) x.Text).ToArray()
    End Function

    <Fact>
    Public Sub TheEstimatePrintsCustomerCarAmountsCompanyAndTrialLabel()
        Dim ObjReport As New Rpt_EstAE02
        ObjReport.Run()
        Dim StrTexts() As String = F_Texts(ObjReport)
        Assert.Contains("山田太郎", StrTexts)
        Assert.Contains("2,000,000", StrTexts)
        ' 2,000,000 plus 10% tax is 2,200,000.
        Assert.Contains("2,200,000", StrTexts)
        Assert.Contains(StrTexts, Function(x) x.Contains("東京都千代田区千代田１－１"))
        ' The trial label appears because the program runs as a trial (see MainWindowTests).
        Assert.Contains("評価版", StrTexts)
    End Sub

    <Fact>
    Public Sub TheOrderFormPrintsCustomerCarAmountsCompanyAndTrialLabel()
        Dim ObjReport As New Rpt_EstAO02
        ObjReport.Run()
        Dim StrTexts() As String = F_Texts(ObjReport)
        Assert.Contains("山田太郎", StrTexts)
        Assert.Contains(StrTexts, Function(x) x.Contains("フィット"))
        Assert.Contains("2,000,000", StrTexts)
        Assert.Contains(StrTexts, Function(x) x.Contains("東京都千代田区千代田１－１"))
        Assert.Contains("評価版", StrTexts)
    End Sub

End Class
