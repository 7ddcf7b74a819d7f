''' <summary>
''' The program's start up to the main window, and the estimate on it. The main window is the
''' program's own instance (My.Forms.faMain), which every screen and module writes to.
''' </summary>
Public Class MainWindowTests
    Inherits MainWindowTest

    <Fact>
    Public Sub StartRunsAsTrialAndShowsTodaysBlankEstimate()
        ' Started without its settings file, the program reports this and runs as a trial, which
        ' the title shows.
        Assert.Contains("環境設定ファイル無し(*2)", ObjDriver.Messages)
        Assert.True(PubBlnDemo)
        Assert.Contains("評価版", ObjMain.Text)
        Assert.Equal(Date.Today.ToString("yyyy/MM/dd"), ObjMain.txtDateEsimate.Text)
        ' These are the default tax settings: tax added on top (外税), rounded down (切捨て), at 10%.
        Assert.Equal("[消費税設定]  処理方法：外税  端数処理：切捨て  税率：10%", ObjMain.lblTaxInfo.Text)
        Assert.Contains("cc", ObjMain.CmbHaikiryoUnit.Items.Cast(Of String))
        Assert.Equal("0", ObjMain.txtSharyoHontaiKakaku.Text)
        Assert.Equal("一致", ObjMain.lblPayKafuzoku.Text)
    End Sub

    <Fact>
    Public Sub AmountsRecalculateTotalsTaxAndShortfall()
        S_Enter(ObjMain, ObjMain.txtSharyoHontaiKakaku, "2000000", ObjMain.txtYobi1Money, "100000", ObjMain.txtPayGenkin, "1000000", ObjMain.txtYobi2Money, "")

        Assert.Equal("0", ObjMain.txtYobi2Money.Text)
        Assert.Equal("2,000,000", ObjMain.txtSharyoHontaiKakaku.Text)
        ' 2,000,000 less the 100,000 in txtYobi1Money gives a taxable 1,900,000. Tax at 10% is
        ' 190,000, so the total with tax is 2,090,000. Paying 1,000,000 leaves 1,000,000 −
        ' 2,090,000 = −1,090,000, so 不足.
        Assert.Equal("1,900,000", ObjMain.lblSahryoHontaiKazeiTaishoGaku.Text)
        Assert.Equal("190,000", ObjMain.lblSharyoHontaiTaxKin.Text)
        Assert.Equal("190,000", ObjMain.lblTaxKinAllKei.Text)
        Assert.Equal("1,900,000", ObjMain.lblSogokeiKin.Text)
        Assert.Equal("2,090,000", ObjMain.lblSogokeiZeikomiKin.Text)
        Assert.Equal("1,000,000", ObjMain.lblPayTotalKin.Text)
        Assert.Equal("-1,090,000", ObjMain.lblPayOverOrMinus.Text)
        Assert.Equal("不足", ObjMain.lblPayKafuzoku.Text)
        Assert.True(ObjMain.CmdNebikiShiharaigaku.Enabled)
        ' With no trade-in and no budget entered, the test expects only the payment discount to be
        ' enabled.
        Assert.False(ObjMain.CmdNebikiShitadori.Enabled)
        Assert.False(ObjMain.CmdNebikiYosan.Enabled)
    End Sub

    <Fact>
    Public Sub AnAmountThatIsNotMoneyIsRefusedWithItsMessage()
        S_Enter(ObjMain, ObjMain.txtSharyoHontaiKakaku, "12a")
        Assert.Contains("金額値に誤りがあります。", ObjDriver.Messages)
        Assert.Equal("12a", ObjMain.txtSharyoHontaiKakaku.Text)
        S_Enter(ObjMain, ObjMain.txtSharyoHontaiKakaku, "0")
    End Sub

    <Fact>
    Public Sub DiscountButtonsTakeUpTheDifference()
        S_Enter(ObjMain, ObjMain.txtSharyoHontaiKakaku, "2000000", ObjMain.txtPayGenkin, "1000000")
        ObjMain.CmdNebikiShiharaigaku.PerformClick()
        Assert.Equal("一致", ObjMain.lblPayKafuzoku.Text)
        ' The discount lowers the total with tax to the 1,000,000 paid.
        Assert.Equal("1,000,000", ObjMain.lblSogokeiZeikomiKin.Text)

        S_Enter(ObjMain, ObjMain.txtYobi1Money, "0", ObjMain.txtGoyosanKin, "1650000")
        Assert.Equal("不足", ObjMain.lblKafusoku.Text)
        ' The budget button sets the total with tax to the 1,650,000 budget.
        ObjMain.CmdNebikiYosan.PerformClick()
        Assert.Equal("一致", ObjMain.lblKafusoku.Text)
        Assert.Equal("1,650,000", ObjMain.lblSogokeiZeikomiKin.Text)

        ' A trade-in name in slot 1 is what the test needs to enable the trade-in button.
        PubStr下取車名(1) = "下取車"
        S_Enter(ObjMain, ObjMain.txtGoyosanKin, "0")
        Assert.True(ObjMain.CmdNebikiShitadori.Enabled)
        ObjMain.CmdNebikiShitadori.PerformClick()
        Assert.Equal("一致", ObjMain.lblPayKafuzoku.Text)
        ' The trade-in takes up 1,650,000 − 1,000,000 in cash = 650,000.
        Assert.Equal("650,000", ObjMain.txtPayShitadoriCarKin.Text)
    End Sub

    Public Overrides Sub Dispose()
        ' The main window instance is shared by later tests, so the trade-in name set in slot 1 is
        ' cleared.
        PubStr下取車名(1) = ""
        MyBase.Dispose()
    End Sub

End Class
