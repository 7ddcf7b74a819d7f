' Gathers the values of the main estimate form into slot 1 of shared module-level arrays and then
' recomputes the derived amounts from them. S_WorkSetFrmMainForm reads text boxes, combo boxes and
' labels on faMain, turns blank or non-numeric money entries into 0, and finishes by calling
' S_WorkRecalcCommon. S_WorkRecalcCommon reads only the arrays, so it can also run on its own once
' they hold current values. It sums the expense groups, computes each consumption tax from the
' mode in PubInt税処理 and the rounding code in PubInt端数処理, and rebuilds the sale, grand and payment
' totals. Option Compare Text makes the string comparisons here case-insensitive.
Option Compare Text

Partial Module MjVariable
    '----車両課情報
    '   (2)車両課(単価)
    '(3)支払情報

    '(4)納車情報

    '--------------------------------------------------------------------
    '端数処理係数

    '税処理係数

    Public Sub S_WorkSetFrmMainForm()

        ' Copies form input into index 1 of each shared array; S_WorkRecalcCommon reads only that
        ' slot.
        PubStr車名(1) = faMain.txtCarShamei.Text.ToString
        PubStr車種(1) = faMain.txtCarShashu.Text '2016/09/02 車種追加に伴う変更点
        PubStrグレード(1) = faMain.txtGrade.Text
        PubStr塗色(1) = faMain.txtColor.Text
        ' Stores the combo position, not its text, so an unselected combo becomes the string "-1".
        PubStr元号(1) = faMain.CmbGengo.SelectedIndex
        ' Appending a space and then trimming leaves the box value with its leading and trailing
        ' spaces removed; an empty box gives an empty string.
        PubStrNenshiki_Keishiki(1) = Trim(faMain.txtNenshikiKatashiki.Text + Space(1))
        ' Mileage is kept only when the text parses as a number; otherwise it becomes an empty
        ' string rather than 0.
        If IsNumeric(faMain.txtSokoKyori.Text) Then
            PubStrSokoKyori(1) = faMain.txtSokoKyori.Text
        Else
            PubStrSokoKyori(1) = ""
        End If
        PubStr排気量(1) = faMain.txtHaikiryo.Text
        PubStr排気量単位(1) = faMain.CmbHaikiryoUnit.Text

        PubStrNenshiki_Keishiki(1) = Trim(faMain.txtNenshikiKatashiki.Text + Space(1))
        PubStr車検有効期限(1) = faMain.txtShakenLimitDate.Text

        PubStr見積日付(1) = faMain.txtDateEsimate.Text
        PubStr注文日付(1) = faMain.txtDateOrder.Text
        PubStr新中区分(1) = faMain.CmbShinChuKbnNm.SelectedIndex
        PubStr希望納期(1) = faMain.txtDateDelivery.Text
        PubStr車検有効期限(1) = faMain.txtShakenLimitDate.Text

        ' Blank or non-numeric money boxes become 0, so the arithmetic in S_WorkRecalcCommon
        ' always has a number.
        If Not IsNumeric(faMain.txtSharyoHontaiKakaku.Text) Then PubDecSharyoHontaiKin(1) = 0 Else PubDecSharyoHontaiKin(1) = faMain.txtSharyoHontaiKakaku.Text
        If Not IsNumeric(faMain.txtYobi1Money.Text) Then PubDecYobi1Kin(1) = 0 Else PubDecYobi1Kin(1) = faMain.txtYobi1Money.Text

        ' The taxable base, cash sale total and both expense totals read from labels here are
        ' recomputed from their component amounts when S_WorkRecalcCommon runs at the end.
        PubDecSahryoHontaiKazeiTaishoKin(1) = faMain.lblSahryoHontaiKazeiTaishoGaku.Text
        PubDblSharyoHontaiTaxRitsu(1) = faMain.txtSharyoHontaiTaxRitsu.Text
        PubDblFuzokuhinTaxRitsu(1) = faMain.lblFuzokuTaxRitsu.Text
        PubDecFuzokuhinKin(1) = faMain.lblFuzokuKin.Text
        PubDecFuzokuhinTaxKin(1) = faMain.lblFuzokuTaxKin.Text
        PubDblTokubetsuTaxRitsu(1) = faMain.lblFuzokuTokubetsuTaxRitsu.Text
        PubDecTokubetsuKin(1) = faMain.lblFuzokuTokubetsuKin.Text
        PubDecTokubetsuTaxKin(1) = faMain.lblFuzokuTokubetsuTaxKin.Text
        PubStr予備2(1) = faMain.txtYobi2Nm.Text
        If Not IsNumeric(faMain.txtYobi2Money.Text) Then PubDecYobi2Money(1) = 0 Else PubDecYobi2Money(1) = faMain.txtYobi2Money.Text
        PubDblYobi2TaxRitsu(1) = faMain.txtYobi2TaxRitsu.Text
        PubDecYobi2TaxKin(1) = faMain.lblYobi2TaxKin.Text

        PubDecGenkinHanbaiKakakuKin(1) = faMain.lblGenkinHanbaiKinKei.Text

        PubDblShohiyouKazeiTaxRitsu(1) = faMain.lblShohiyouKazeiTaxRitsu.Text
        PubDecShohiyoKazeiTaxKin(1) = faMain.lblShohiyouKazeiTaxKin.Text

        PubDecShohiyoKazeiTotalKin(1) = faMain.lblShohiyouKazeiKinKei.Text
        PubDecShohiyoHikazeiTotalKin(1) = faMain.lblShohiyouHiKazeiKinKei.Text

        If Not IsNumeric(faMain.txtPayGenkin.Text) Then PubDecW現金(1) = 0 Else PubDecW現金(1) = faMain.txtPayGenkin.Text
        If Not IsNumeric(faMain.txtPayMousikomiKin.Text) Then PubDecW申込金(1) = 0 Else PubDecW申込金(1) = faMain.txtPayMousikomiKin.Text
        PubStr申込金日付(1) = faMain.txtDateRequest.Text

        If Not IsNumeric(faMain.txtPayShitadoriCarKin.Text) Then PubDecW下取車価格(1) = 0 Else PubDecW下取車価格(1) = faMain.txtPayShitadoriCarKin.Text

        ' Rebuilds the appraisal as remaining loan plus trade-in price, and S_WorkRecalcCommon
        ' later subtracts the loan again. A loan of 200000 and a price of 300000 give 500000, then
        ' 300000 again, so the entered price survives.
        PubDecW下取車査定額(1) = PubDecW下取車残債額(1) + PubDecW下取車価格(1)
        PubDblShitadorishaTaxRitsu(1) = faMain.txtShitadorishaTaxRitsu.Text
        ' For any code other than "0", the label shows the trade-in tax already held in the array.
        ' For "0" the label is left alone, and the recalculation forces that tax to 0.
        If PubStr課税事業者区分(1) <> "0" Then
            faMain.lblShitadoriCarTax.Text = P_NumFormatVB(PubDecShitadorishaTaxKin(1), "#,##0")
        End If
        ' The down payment and total paid read here are rebuilt at the end of S_WorkRecalcCommon,
        ' while the installment principal taken from the label is kept and used there.
        PubDecW頭金合計(1) = faMain.lblPayAtamaKin.Text
        PubDecW割賦元金(1) = faMain.lblPayKappuKin.Text
        If Not IsNumeric(faMain.txtGoyosanKin.Text) Then PubDecWご予算(1) = 0 Else PubDecWご予算(1) = faMain.txtGoyosanKin.Text
        PubDecW支払金合計(1) = faMain.lblPayTotalKin.Text

        PubStrW氏名(1) = faMain.txtCustomerName.Text
        PubStrW郵便番号(1) = faMain.txtCustomerPostNo.Text
        PubStrW住所1(1) = faMain.txtCustomerAdress1.Text
        PubStrW住所2(1) = faMain.txtCustomerAdress2.Text
        PubStrW電話番号(1) = faMain.txtCustomerTel.Text
        PubStrWFAX番号(1) = faMain.txtCustomerFax.Text
        PubStrW備考(1) = faMain.txtBiko.Text

        ' Runs last so the derived amounts reflect the values just copied from the form.
        Call S_WorkRecalcCommon()
    End Sub

    Public Sub S_WorkRecalcCommon()
        '消費税 係数による処理

        PubDecShohiyoKazeiTotalKin(1) = PubDecKensaTorokuDaikoHiyo(1) + PubDecShakoShomeiDaikoHiyo(1) + PubDecNoshaHiyo(1) + PubDecShitadorishaDaikoHiyo(1) + PubDecShitadoriSateiryo(1) + PubDecShokeihiKazeiYobiKin1(1) + PubDecShokeihiKazeiYobiKin2(1) + PubDecShokeihiKazeiYobiKin3(1) + PubDecShokeihiKazeiYobiKin4(1)
        PubDecShohiyoHikazeiTotalKin(1) = PubDec検査登録(1) + PubDec車庫証明(1) + PubDec下取車預法定費用(1) + PubDec自動車税額(1) + PubDec自動車取得税(1) + PubDec自動車重量税(1) + PubDec下取車未納自動車税(1) + PubDecJAF(1) + PubDec自賠責保険料(1) + PubDecW任意保険金合計(1) + PubDec非課税他1(1) + PubDec非課税他2(1) + PubDec非課税他3(1) + PubDec非課税他4(1)
        PubDecShohiyoAllTotalKin(1) = PubDecShohiyoKazeiTotalKin(1) + PubDecShohiyoHikazeiTotalKin(1)

        '消費税外税
        If PubInt税処理(1) = 0 Then '―20180725
            ' A rounding code other than 0, 1 or 2 matches no case and leaves the previous tax
            ' amount unchanged.
            Select Case PubInt端数処理(1) '1997.09.30
                Case 0
                    ' A taxable total of 1234 at rate 8 gives 98.72, which Int cuts to 98.
                    PubDecShohiyoKazeiTaxKin(1) = Int(PubDecShohiyoKazeiTotalKin(1) * (PubDblShohiyouKazeiTaxRitsu(1) / 100))
                Case 1
                    PubDecShohiyoKazeiTaxKin(1) = P_Round(PubDecShohiyoKazeiTotalKin(1) * (PubDblShohiyouKazeiTaxRitsu(1) / 100), 1)
                Case 2
                    PubDecShohiyoKazeiTaxKin(1) = P_RoundUp(PubDecShohiyoKazeiTotalKin(1) * (PubDblShohiyouKazeiTaxRitsu(1) / 100))
            End Select
        Else '内税
            Select Case PubInt端数処理(1)
                Case 0
                    ' Extracts the tax contained in an inclusive amount. For example, 10500 at
                    ' rate 10 gives 10500 / 110 * 10 = 954.54..., which Int cuts to 954.
                    PubDecShohiyoKazeiTaxKin(1) = Int(PubDecShohiyoKazeiTotalKin(1) / (100 + PubDblShohiyouKazeiTaxRitsu(1)) * PubDblShohiyouKazeiTaxRitsu(1))
                Case 1
                    PubDecShohiyoKazeiTaxKin(1) = P_Round(PubDecShohiyoKazeiTotalKin(1) / (100 + PubDblShohiyouKazeiTaxRitsu(1)) * PubDblShohiyouKazeiTaxRitsu(1), 1)
                Case 2
                    PubDecShohiyoKazeiTaxKin(1) = P_RoundUp(PubDecShohiyoKazeiTotalKin(1) / (100 + PubDblShohiyouKazeiTaxRitsu(1)) * PubDblShohiyouKazeiTaxRitsu(1))
            End Select
        End If
        '車両本体課税対象額 = 車両本体額-予備1
        PubDecSahryoHontaiKazeiTaishoKin(1) = PubDecSharyoHontaiKin(1) - PubDecYobi1Kin(1)
        ' Vehicle body tax follows the same mode and rounding rules. Its base is the body price
        ' minus spare amount 1, so spare 1 lowers the taxable base.
        If PubInt税処理(1) = 0 Then '―20180725
            Select Case PubInt端数処理(1) '
                Case 0
                    PubDecSharyoHontaiTaxKin(1) = Int(PubDecSahryoHontaiKazeiTaishoKin(1) * (PubDblSharyoHontaiTaxRitsu(1) / 100))
                Case 1
                    PubDecSharyoHontaiTaxKin(1) = P_Round(PubDecSahryoHontaiKazeiTaishoKin(1) * (PubDblSharyoHontaiTaxRitsu(1) / 100), 1)
                Case 2
                    PubDecSharyoHontaiTaxKin(1) = P_RoundUp(PubDecSahryoHontaiKazeiTaishoKin(1) * (PubDblSharyoHontaiTaxRitsu(1) / 100))
            End Select
        Else '内税
            Select Case PubInt端数処理(1) '
                Case 0
                    PubDecSharyoHontaiTaxKin(1) = Int(PubDecSahryoHontaiKazeiTaishoKin(1) / (100 + PubDblSharyoHontaiTaxRitsu(1)) * PubDblSharyoHontaiTaxRitsu(1))
                Case 1
                    PubDecSharyoHontaiTaxKin(1) = P_Round(PubDecSahryoHontaiKazeiTaishoKin(1) / (100 + PubDblSharyoHontaiTaxRitsu(1)) * PubDblSharyoHontaiTaxRitsu(1), 1)
                Case 2
                    PubDecSharyoHontaiTaxKin(1) = P_RoundUp(PubDecSahryoHontaiKazeiTaishoKin(1) / (100 + PubDblSharyoHontaiTaxRitsu(1)) * PubDblSharyoHontaiTaxRitsu(1))
            End Select
        End If
        ' Spare amount 2 is taxed at its own rate under the same rules.
        If PubInt税処理(1) = 0 Then '―20180725
            Select Case PubInt端数処理(1) '0:切捨て 1:四捨五入 2:切り上げ
                Case 0
                    PubDecYobi2TaxKin(1) = Int((PubDecYobi2Money(1) * (PubDblYobi2TaxRitsu(1) / 100)))
                Case 1
                    PubDecYobi2TaxKin(1) = P_Round((PubDecYobi2Money(1) * (PubDblYobi2TaxRitsu(1) / 100)), 1)
                Case 2
                    PubDecYobi2TaxKin(1) = P_RoundUp((PubDecYobi2Money(1) * (PubDblYobi2TaxRitsu(1) / 100)))
            End Select
        Else
            Select Case PubInt端数処理(1) '0:切捨て 1:四捨五入 2:切り上げ
                Case 0
                    PubDecYobi2TaxKin(1) = Int(PubDecYobi2Money(1) / (100 + PubDblYobi2TaxRitsu(1)) * PubDblYobi2TaxRitsu(1))
                Case 1
                    PubDecYobi2TaxKin(1) = P_Round(PubDecYobi2Money(1) / (100 + PubDblYobi2TaxRitsu(1)) * PubDblYobi2TaxRitsu(1), 1)
                Case 2
                    PubDecYobi2TaxKin(1) = P_RoundUp(PubDecYobi2Money(1) / (100 + PubDblYobi2TaxRitsu(1)) * PubDblYobi2TaxRitsu(1))
            End Select
        End If
        ' Restores the trade-in price as appraisal minus remaining loan, undoing the sum made when
        ' the form was read.
        PubDecW下取車価格(1) = PubDecW下取車査定額(1) - PubDecW下取車残債額(1)

        ' Code "0" zeroes the trade-in tax so that nothing is deducted from the total tax below.
        If PubStr課税事業者区分(1) = "0" Then
            PubDecShitadorishaTaxKin(1) = 0
        End If

        ' The cash sale price is the taxable body base plus accessories, special items and spare
        ' amount 2, with no tax included.
        PubDecGenkinHanbaiKakakuKin(1) = PubDecSahryoHontaiKazeiTaishoKin(1) + PubDecFuzokuhinKin(1) + PubDecTokubetsuKin(1) + PubDecYobi2Money(1)
        ' The trade-in tax is deducted from the total tax. For example, 100000 + 5000 + 0 + 1000 +
        ' 2000 - 3000 = 105000.
        PubDecTaxAllTotalKin(1) = PubDecSharyoHontaiTaxKin(1) + PubDecFuzokuhinTaxKin(1) + PubDecTokubetsuTaxKin(1) + PubDecYobi2TaxKin(1) + PubDecShohiyoKazeiTaxKin(1) - PubDecShitadorishaTaxKin(1)
        If PubInt税処理(1) = 0 Then '―20180725
            ' In add-on mode the grand total leaves tax out. In inclusive mode the total tax is
            ' subtracted, because the component amounts already contain it.
            PubDecSogokeiKin(1) = PubDecGenkinHanbaiKakakuKin(1) + PubDecShohiyoKazeiTotalKin(1) + PubDecShohiyoHikazeiTotalKin(1)
        Else
            PubDecSogokeiKin(1) = PubDecGenkinHanbaiKakakuKin(1) + PubDecShohiyoKazeiTotalKin(1) + PubDecShohiyoHikazeiTotalKin(1) - PubDecTaxAllTotalKin(1) '―20180725
        End If
        ' The down payment is application money plus cash plus trade-in price, and adding the
        ' installment principal gives the total payment. For example, 50000 + 100000 + 300000 =
        ' 450000, and with a principal of 1000000 the total is 1450000.
        PubDecW頭金合計(1) = PubDecW申込金(1) + PubDecW現金(1) + PubDecW下取車価格(1)
        PubDecW支払金合計(1) = PubDecW頭金合計(1) + PubDecW割賦元金(1)
    End Sub
End Module
