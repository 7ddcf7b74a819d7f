''' <summary>
''' The screens that the main window opens, used as a user would: each opens from its button on
''' the main window, takes entries and writes them back when closed.
''' </summary>
Public Class ScreenTests
    Inherits MainWindowTest

    <Fact>
    Public Sub SaleCarTakesAPickedMakeAndModelAndItsPrice()
        ' The make is picked by its row's text through the grid's own selection handler.
        ObjDriver.OnShown(Of f_SetCarName)(Sub(f) S_Call(f, "S_Selected", F_Row(f.DataGridViewEx1, "ホンダ")))
        ObjDriver.OnShown(Of f_SetCarKind)(Sub(f) S_Call(f, "S_Selected", F_Row(f.DataGridViewEx1, "フィット")))
        ObjDriver.OnShown(Of fSalecar)(
            Sub(f)
                ' Ctrl+F5 in each box opens its picker, answered above: the make first, then the
                ' model.
                For Each ObjBox In New TextBox() {f.txtCarShamei, f.txtCarShashu}
                    f.ActiveControl = ObjBox
                    S_Call(f, "fSalecar_KeyDown", f, New KeyEventArgs(Keys.Control Or Keys.F5))
                Next
                S_Enter(f, f.txtSharyoHontaiKin, "1800000", f.txtDoor, "")
                f.CmdExit.PerformClick()
            End Sub)

        ObjMain.CmdSalecar.PerformClick()

        Assert.Equal("ホンダ", ObjMain.txtCarShamei.Text)
        Assert.Equal("フィット", ObjMain.txtCarShashu.Text)
        Assert.Equal("1,800,000", ObjMain.txtSharyoHontaiKakaku.Text)
        ' 1,800,000 × 10% = 180,000, for a total with tax of 1,980,000.
        Assert.Equal("180,000", ObjMain.lblSharyoHontaiTaxKin.Text)
        Assert.Equal("1,980,000", ObjMain.lblSogokeiZeikomiKin.Text)
        Assert.Contains("ドアが未設定ですが、よろしいですか？", ObjDriver.Messages.Last())
        Assert.Equal(0, PubIntドア(1))
    End Sub

    <Fact>
    Public Sub FeesTakeAmountsAndAPickedWeightTaxIntoTheTotals()
        ObjDriver.OnShown(Of f_SelJuryoZei)(Sub(f) S_Call(f, "S_Selected", 3, 2))
        ObjDriver.OnShown(Of fShokeihi)(
            Sub(f)
                ' txtKensaTorokuHiyou is untaxed, so the taxed fees are 15,000 + 5,001 = 20,001.
                ' At 10% rounded down, the tax is 2,000.1 → 2,000.
                S_Enter(f, f.txtKensaDaikoHiyo, "15000", f.txtNoshaHiyo, "5001", f.txtKensaTorokuHiyou, "2000")
                Assert.Equal("20,001", f.lblShohiyoKazeiTotalKin.Text)
                Assert.Equal("2,000", f.lblShohiyoKazeiTazKin.Text)
                f.CmdJuryoZeiList.PerformClick()
                Assert.Equal("22,500", f.txtJidoshaJuryoZeiGaku.Text)
                ' The untaxed fees are 2,000 + 22,500 = 24,500.
                Assert.Equal("24,500", f.lblShohiyoHikazeiTotalKin.Text)
                f.CmdExit.PerformClick()
            End Sub)

        ObjMain.CmdShokeihi.PerformClick()

        Assert.Equal("20,001", ObjMain.lblShohiyouKazeiKinKei.Text)
        Assert.Equal("2,000", ObjMain.lblShohiyouKazeiTaxKin.Text)
        Assert.Equal("24,500", ObjMain.lblShohiyouHiKazeiKinKei.Text)
        ' 20,001 + 2,000 + 24,500 = 46,501.
        Assert.Equal("46,501", ObjMain.lblSogokeiZeikomiKin.Text)
    End Sub

    <Fact>
    Public Sub CarTaxTableGivesTheProratedAmountAndMonthOfTheSchedule()
        ObjDriver.OnShown(Of f_SelJidoshaZei)(
            Sub(f)
                ' The screen opens on the private passenger-car type.
                Assert.Equal("乗用車<自家用>", f.CmbSelCarType.Text)
                f.CmbSelect.SelectedIndex = 0
                f.CmbSelCarType.SelectedIndex = f.CmbSelCarType.Items.IndexOf("軽自動車[四輪以上](自家用乗用)")
                Assert.Equal("7,200", f.DataGridViewEx1.Item(6, 0).Value)
                f.CmbSelect.SelectedIndex = 1
                f.CmbSelCarType.SelectedIndex = 0
                ' 36,000 a year, registered in October: 5 months left, 15,000
                S_Call(f, "S_Selected", 13, F_Row(f.DataGridViewEx1, "1.5リットル超2リットル以下(2019/10～)"))
            End Sub)
        ObjDriver.OnShown(Of fShokeihi)(
            Sub(f)
                f.CmdJdoshaZeiList.PerformClick()
                Assert.Equal("15,000", f.txtJidoshaZeigaku.Text)
                ' The registration month picked on the table goes to the fee screen together with
                ' the amount.
                Assert.Equal("10", f.txtJidoshaZeiStaMM.Text)
                f.CmdExit.PerformClick()
            End Sub)

        ObjMain.CmdShokeihi.PerformClick()

        ' The car tax is untaxed and is the only fee, so it is the untaxed subtotal.
        Assert.Equal("15,000", ObjMain.lblShohiyouHiKazeiKinKei.Text)
    End Sub

    <Fact>
    Public Sub TradeInPriceGoesToThePaymentSide()
        ObjDriver.OnShown(Of fTradein)(
            Sub(f)
                S_Enter(f, f.txtShidaroriCarShamei, "カローラ", f.txtShitadoriCarSateigaku, "300000")
                f.CmdExit.PerformClick()
            End Sub)

        ObjMain.CmdTradein.PerformClick()

        ' The appraisal becomes the trade-in payment and the down-payment total, and enables the
        ' trade-in discount.
        Assert.Equal("300,000", ObjMain.txtPayShitadoriCarKin.Text)
        Assert.Equal("300,000", ObjMain.lblPayAtamaKin.Text)
        Assert.True(ObjMain.CmdNebikiShitadori.Enabled)
    End Sub

    <Fact>
    Public Sub PostcodeLookUpFillsTheAddressAndAsksBeforeReplacingIt()
        ObjDriver.OnShown(Of f_PostNo)(
            Sub(f)
                Assert.Equal("1000001 | 東京都千代田区千代田", f.List1.Items(0))
                f.List1.SelectedIndex = 0
                S_Call(f, "List1_Click", f.List1, EventArgs.Empty)
            End Sub)
        ObjMain.txtCustomerPostNo.Text = "100-0001"
        ObjMain.CmdPostNo.PerformClick()
        ' The code keeps its hyphen after the lookup.
        Assert.Equal("100-0001", ObjMain.txtCustomerPostNo.Text)
        Assert.Equal("東京都千代田区千代田", ObjMain.txtCustomerAdress1.Text)

        ' With an address already filled in, the next lookup asks before replacing it. Answering
        ' No keeps the old address and shows a cancellation message.
        ObjDriver.Yes = False
        ObjDriver.OnShown(Of f_PostNo)(
            Sub(f)
                f.List1.SelectedIndex = f.List1.FindString("1020082")
                S_Call(f, "List1_Click", f.List1, EventArgs.Empty)
            End Sub)
        ObjMain.txtCustomerPostNo.Text = "102"
        ObjMain.CmdPostNo.PerformClick()
        Assert.Equal("入力済の住所を選択した住所に置き換えて宜しいですか？", ObjDriver.Messages(ObjDriver.Messages.Count - 2))
        Assert.Equal("住所の参照入力を中止しました。", ObjDriver.Messages.Last())
        Assert.Equal("東京都千代田区千代田", ObjMain.txtCustomerAdress1.Text)

        ObjDriver.OnShown(Of f_PostNo)(Sub(f) f.CmdExit.PerformClick())
        ObjMain.txtCustomerPostNo.Text = "900-0001"
        ObjMain.CmdPostNo.PerformClick()
        ' For this code, the lookup reports a missing dictionary file instead of opening the list.
        Assert.StartsWith("郵便番号辞書ファイルが存在しません。", ObjDriver.Messages.Last())

        ' A code with no row says so once, however often the window is activated again.
        PubStrCurrentPostNo = "100-9999"
        ' The form is shown directly and its Activated handler is run twice by hand. Assert.Single
        ' then requires exactly one no-data message.
        Using f As New f_PostNo
            f.Show()
            S_Call(f, "PostNo_Activated", f, EventArgs.Empty)
            S_Call(f, "PostNo_Activated", f, EventArgs.Empty)
        End Using
        Assert.Single(ObjDriver.Messages, "対象データは０件です。")
    End Sub

End Class
