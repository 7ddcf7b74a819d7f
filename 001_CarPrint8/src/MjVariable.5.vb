' Recalculates the money figures of a vehicle sales quote: first the taxable and non-taxable
' miscellaneous cost totals and their consumption tax, kept in module arrays, then the main form's
' derived labels, then the discount buttons that can be used. S_ReCalc_fMain reads form text and a
' few module arrays and writes each derived label. Later steps read those labels back with CDbl,
' so the order of its assignments matters. It ends by calling S_faMain_NebikiBtnControl, which
' reads the differences it just wrote. Both tax paths follow the same two flags: PubInt税処理(1),
' where 0 means amounts exclude tax and any other value means they include it, and PubInt端数処理(1),
' which picks how the tax is rounded.
Option Compare Text

Imports System.Data.OleDb
Imports CarPrint8.MidaVo
Imports CarPrint8.MidaVoFunc
Imports CarPrint8.MidaVoStringProc

Partial Module MjVariable
    '-------------------
    '--- 代行手数料関連 ---

    '-------------------
    '--- 消費税関連 ---

    '-------------------
    '--- 税金関連 ---
    '20050205修正↑

    Public Sub S_ReCalc_ShokeihiWork(ByVal IntTbl As Integer)
        '***************************************************************************
        '関 数 名：S_ReCalc_ShokeihiWork
        '機能　　：消費税課税、非課税項目の再計算を行う
        '***************************************************************************
        Dim DblDBLWork As Double

        ' Sums the taxable fee items for slot IntTbl. The total is stored before the tax step
        ' because that step reads it back from the array.
        DblDBLWork = 0
        DblDBLWork = DblDBLWork + PubDecKensaTorokuDaikoHiyo(IntTbl)
        DblDBLWork = DblDBLWork + PubDecShakoShomeiDaikoHiyo(IntTbl)
        DblDBLWork = DblDBLWork + PubDecNoshaHiyo(IntTbl)
        DblDBLWork = DblDBLWork + PubDecShitadorishaDaikoHiyo(IntTbl)
        DblDBLWork = DblDBLWork + PubDecShitadoriSateiryo(IntTbl)
        DblDBLWork = DblDBLWork + PubDecShokeihiKazeiYobiKin1(IntTbl)
        DblDBLWork = DblDBLWork + PubDecShokeihiKazeiYobiKin2(IntTbl)
        DblDBLWork = DblDBLWork + PubDecShokeihiKazeiYobiKin3(IntTbl)
        DblDBLWork = DblDBLWork + PubDecShokeihiKazeiYobiKin4(IntTbl)
        PubDecShohiyoKazeiTotalKin(IntTbl) = DblDBLWork     '総合計出力のため

        DblDBLWork = 0
        ' With 税処理 0 the total is treated as tax-exclusive, so tax = total × rate/100. Otherwise
        ' it is tax-inclusive and the tax part is total/(100+rate) × rate. Example at rate 10 and
        ' total 10,000: exclusive gives 1,000, and inclusive gives 10,000/110×10 ≈ 909.09, which
        ' Int turns into 909.
        If PubInt税処理(1) = 0 Then 'Int→Dbl
            ' 端数処理 0 uses Int, which drops the fraction toward negative infinity, while 1 and 2 go
            ' to P_Round and P_RoundUp. Any other value matches no Case and leaves the tax at 0.
            Select Case PubInt端数処理(1)
                Case 0
                    DblDBLWork = Int(PubDecShohiyoKazeiTotalKin(IntTbl) * (PubDblShohiyouKazeiTaxRitsu(IntTbl) / 100))
                Case 1
                    DblDBLWork = P_Round(PubDecShohiyoKazeiTotalKin(IntTbl) * (PubDblShohiyouKazeiTaxRitsu(IntTbl) / 100), 1)
                Case 2
                    DblDBLWork = P_RoundUp(PubDecShohiyoKazeiTotalKin(IntTbl) * (PubDblShohiyouKazeiTaxRitsu(IntTbl) / 100))
            End Select
        Else
            Select Case PubInt端数処理(1)
                Case 0
                    DblDBLWork = Int(PubDecShohiyoKazeiTotalKin(IntTbl) / (100 + PubDblShohiyouKazeiTaxRitsu(IntTbl)) * PubDblShohiyouKazeiTaxRitsu(IntTbl))
                Case 1
                    DblDBLWork = P_Round(PubDecShohiyoKazeiTotalKin(IntTbl) / (100 + PubDblShohiyouKazeiTaxRitsu(IntTbl)) * PubDblShohiyouKazeiTaxRitsu(IntTbl), 1)
                Case 2
                    DblDBLWork = P_RoundUp(PubDecShohiyoKazeiTotalKin(IntTbl) / (100 + PubDblShohiyouKazeiTaxRitsu(IntTbl)) * PubDblShohiyouKazeiTaxRitsu(IntTbl))
            End Select
        End If
        PubDecShohiyoKazeiTaxKin(IntTbl) = DblDBLWork     '総合計出力のため

        ' Sums the non-taxable items into their own total; no tax is computed on them.
        DblDBLWork = 0
        DblDBLWork = DblDBLWork + PubDec検査登録(IntTbl)
        DblDBLWork = DblDBLWork + PubDec車庫証明(IntTbl)
        DblDBLWork = DblDBLWork + PubDec下取車預法定費用(IntTbl)
        DblDBLWork = DblDBLWork + PubDec自動車税額(IntTbl)
        DblDBLWork = DblDBLWork + PubDec自動車取得税(IntTbl)
        DblDBLWork = DblDBLWork + PubDec自動車重量税(IntTbl)
        DblDBLWork = DblDBLWork + PubDec下取車未納自動車税(IntTbl)
        DblDBLWork = DblDBLWork + PubDecJAF(IntTbl)
        DblDBLWork = DblDBLWork + PubDec自賠責保険料(IntTbl)

        DblDBLWork = DblDBLWork + PubDecW任意保険金合計(IntTbl)

        DblDBLWork = DblDBLWork + PubDec非課税他1(IntTbl)
        DblDBLWork = DblDBLWork + PubDec非課税他2(IntTbl)
        DblDBLWork = DblDBLWork + PubDec非課税他3(IntTbl)
        DblDBLWork = DblDBLWork + PubDec非課税他4(IntTbl)
        PubDecShohiyoHikazeiTotalKin(IntTbl) = DblDBLWork     '総合計出力のため

        ' The combined total is taxable plus non-taxable and does not include the tax computed
        ' above.
        PubDecShohiyoAllTotalKin(1) = PubDecShohiyoKazeiTotalKin(IntTbl) + PubDecShohiyoHikazeiTotalKin(IntTbl)

        Exit Sub

    End Sub

    ''' <summary>
    ''' Recomputes the main form's derived amounts. Each figure is formatted with "#,##0" and read
    ''' back with CDbl by later steps, so a label must be set before any step that reads it. The
    ''' miscellaneous-cost labels (lblShohiyouKazeiKinKei, lblShohiyouHiKazeiKinKei,
    ''' lblShohiyouKazeiTaxKin) are read as they stand and are not recomputed here. CDbl raises an
    ''' exception on text that is not a number, such as an empty box. The vehicle's taxable base is
    ''' its price less txtYobi1Money, and the total tax subtracts the trade-in tax.
    ''' </summary>
    Public Sub S_ReCalc_fMain()
        '***************************************************************************
        '関 数 名：S_ReCalc_fMain
        '機能　　：fMainフォームの再計算を行う
        '***************************************************************************
        Const conMaxItemCnt As Integer = 1   '項目の配列は１個対応(うろこタイプは2個対応)
        ' Running total, reused for both grand totals.
        Dim dblDBLWork As Double
        ' Set to 1 and used only to index the module payment-total update.
        Dim IntTbl As Integer

        '２０２００６検収　start
        ' Taxフォームとも連動した計算処理に　
        '2020225検収　start
        IntTbl = 1
        '2020225検収　end

        '売上額の再計算
        faMain.lblSahryoHontaiKazeiTaishoGaku.Text = P_NumFormatVB((CDbl(faMain.txtSharyoHontaiKakaku.Text) - CDbl(faMain.txtYobi1Money.Text)), "#,##0")


        '車両本体消費税額の計算
        faMain.lblSharyoHontaiTaxKin.Text = P_NumFormatVB(P_GetShohizeigaku(faMain.lblSahryoHontaiKazeiTaishoGaku.Text, faMain.txtSharyoHontaiTaxRitsu.Text, CStr(PubInt端数処理(1)), CStr(PubInt税処理(1))), "#,##0")

        '付属品額の消費税額
        faMain.lblFuzokuTaxKin.Text = P_NumFormatVB(P_GetShohizeigaku(faMain.lblFuzokuKin.Text, faMain.lblFuzokuTaxRitsu.Text, CStr(PubInt端数処理(1)), CStr(PubInt税処理(1))), "#,##0")

        '付属品(特別)額の消費税額
        faMain.lblFuzokuTokubetsuTaxKin.Text = P_NumFormatVB(P_GetShohizeigaku(faMain.lblFuzokuTokubetsuKin.Text, faMain.lblFuzokuTokubetsuTaxRitsu.Text, CStr(PubInt端数処理(1)), CStr(PubInt税処理(1))), "#,##0")

        '予備２の消費税額
        faMain.lblYobi2TaxKin.Text = P_NumFormatVB(P_GetShohizeigaku(faMain.txtYobi2Money.Text, faMain.txtYobi2TaxRitsu.Text, CStr(PubInt端数処理(1)), CStr(PubInt税処理(1))), "#,##0")

        '現金販売金額計の計算（改）
        faMain.lblGenkinHanbaiKinKei.Text = P_NumFormatVB((CDbl(faMain.lblSahryoHontaiKazeiTaishoGaku.Text) + CDbl(faMain.lblFuzokuKin.Text) + CDbl(faMain.lblFuzokuTokubetsuKin.Text) + CDbl(faMain.txtYobi2Money.Text)), "#,##0")

        '下取車消費税額の計算
        faMain.lblShitadoriCarTax.Text = P_NumFormatVB(PubDecShitadorishaTaxKin(1), "#,##0")

        '下取車消費税率の表示
        faMain.txtShitadorishaTaxRitsu.Text = P_NumFormatVB(PubDblShitadorishaTaxRitsu(1), "#,##0.0")

        '消費税額計の表示
        faMain.lblTaxKinAllKei.Text = P_NumFormatVB((CDbl(faMain.lblSharyoHontaiTaxKin.Text) + CDbl(faMain.lblFuzokuTaxKin.Text) + CDbl(faMain.lblFuzokuTokubetsuTaxKin.Text) + CDbl(faMain.lblYobi2TaxKin.Text) + CDbl(faMain.lblShohiyouKazeiTaxKin.Text) - CDbl(faMain.lblShitadoriCarTax.Text)), "#,##0")

        '総合計金額の表示
        If PubInt税処理(1) = 0 Then
            ' In tax-exclusive mode the summed amounts give the pre-tax total, and the tax is
            ' added to get the tax-inclusive total. For example, a sum of 1,100,000 with tax of
            ' 100,000 gives 1,100,000 and 1,200,000.
            dblDBLWork = 0
            dblDBLWork = dblDBLWork + CDbl(faMain.lblGenkinHanbaiKinKei.Text)
            dblDBLWork = dblDBLWork + CDbl(faMain.lblShohiyouKazeiKinKei.Text)
            dblDBLWork = dblDBLWork + CDbl(faMain.lblShohiyouHiKazeiKinKei.Text)
            faMain.lblSogokeiKin.Text = P_NumFormatVB(dblDBLWork, "#,##0")

            dblDBLWork = dblDBLWork + CDbl(faMain.lblTaxKinAllKei.Text)

            faMain.lblSogokeiZeikomiKin.Text = P_NumFormatVB(dblDBLWork, "#,##0")
        Else
            ' In tax-inclusive mode the same sum is already the tax-inclusive total, and the tax
            ' is subtracted to get the pre-tax total. The same figures give 1,100,000 and
            ' 1,000,000.
            dblDBLWork = 0
            dblDBLWork = dblDBLWork + CDbl(faMain.lblGenkinHanbaiKinKei.Text)

            dblDBLWork = dblDBLWork + CDbl(faMain.lblShohiyouKazeiKinKei.Text)
            dblDBLWork = dblDBLWork + CDbl(faMain.lblShohiyouHiKazeiKinKei.Text)
            faMain.lblSogokeiZeikomiKin.Text = P_NumFormatVB(dblDBLWork, "#,##0")

            dblDBLWork = dblDBLWork - CDbl(faMain.lblTaxKinAllKei.Text)
            faMain.lblSogokeiKin.Text = P_NumFormatVB(dblDBLWork, "#,##0")

        End If

        '２０２００２２４検収　start
        '頭金(支払)の計算
        faMain.lblPayAtamaKin.Text = P_NumFormatVB(CDbl(faMain.txtPayMousikomiKin.Text) + CDbl(faMain.txtPayGenkin.Text) + CDbl(faMain.txtPayShitadoriCarKin.Text), "#,##0")

        '支払金額計の計算
        faMain.lblPayTotalKin.Text = P_NumFormatVB(CDbl(faMain.lblPayAtamaKin.Text) + CDbl(faMain.lblPayKappuKin.Text), "#,##0")

        ' Keeps the module payment total in step using module arrays rather than the form labels
        ' computed above.
        PubDecW支払金合計(IntTbl) = PubDecW頭金合計(IntTbl) + PubDecW割賦元金(IntTbl)

        ' end

        '支払総額比較 
        faMain.lblPayOverOrMinus.Text = P_NumFormatVB(CDbl(faMain.lblPayTotalKin.Text) - CDbl(faMain.lblSogokeiZeikomiKin.Text), "#,##0")

        '予算不足額
        faMain.lblYosanKafusoku.Text = P_NumFormatVB(0, "#,##0")
        ' The shortfall stays 0 unless a nonzero numeric budget is entered. It is then budget
        ' minus the tax-inclusive total, so a negative value means the quote exceeds the budget.
        If IsNumeric(faMain.txtGoyosanKin.Text) = True Then
            If CDbl(faMain.txtGoyosanKin.Text) <> 0 Then
                faMain.lblYosanKafusoku.Text = P_NumFormatVB(CDbl(faMain.txtGoyosanKin.Text) - CDbl(faMain.lblSogokeiZeikomiKin.Text), "#,##0")
            End If
        End If

        ' Must come last, since the button logic reads lblPayOverOrMinus and lblYosanKafusoku as
        ' written above.
        Call S_faMain_NebikiBtnControl()
    End Sub
    ''' <summary>
    ''' Sets the status labels and discount buttons from the two differences that S_ReCalc_fMain
    ''' computes, always for slot 1. FromOle takes OLE colours in BGR order: &amp;HFF0000 is blue
    ''' for 一致, &amp;H8000 is green for 超過, &amp;HFF is red for 不足.
    ''' </summary>
    Public Sub S_faMain_NebikiBtnControl()
        '***************************************************************************
        'System   : CarPrint8
        '機能：ねびき機能の項目の色づけを行う
        '***************************************************************************

        Const ix As Integer = 1
        ' Re-enabled on every call so an earlier disable does not stick; only the trade-in
        ' branches below can turn it off again.
        faMain.txtPayShitadoriCarKin.Enabled = True
        '頭金(支払)の台帳／契約不一致の表示を行う
        If IsNumeric(faMain.lblPayOverOrMinus.Text) = True Then
            ' The text is converted to a number for the comparison, and zero means the payment
            ' matches the tax-inclusive total, so no discount button is needed. If the text is not
            ' numeric, this whole block is skipped and the buttons keep their previous state.
            If faMain.lblPayOverOrMinus.Text = 0 Then
                faMain.lblPayKafuzoku.Text = "一致"
                faMain.CmdNebikiShiharaigaku.Enabled = False
                faMain.CmdNebikiShitadori.Enabled = False
                faMain.lblPayKafuzoku.BackColor = System.Drawing.ColorTranslator.FromOle(&HFF0000)
                '２０１８１０２４検収　start
            ElseIf CDbl(faMain.lblPayOverOrMinus.Text) > 0 Then

                '２０１８１０２４検収　end
                faMain.lblPayKafuzoku.Text = "超過"
                ' Payment exceeds the total. A trade-in counts as present if its name is not blank
                ' or its appraisal is not 0. Space(1) is appended before Trim, so a Nothing name
                ' still yields an empty string.
                faMain.CmdNebikiShiharaigaku.Enabled = True
                '２０２００３０９検収　start
                If (Trim(PubStr下取車名(ix) + Space(1)) <> "") Or (PubDecW下取車査定額(ix) <> 0) Then
                    ' With a trade-in present, the trade-in discount is offered only when 課税事業者区分
                    ' is "0". Otherwise both its button and the trade-in payment box are locked.
                    If PubStr課税事業者区分(ix) = "0" Then
                        faMain.CmdNebikiShitadori.Enabled = True
                    Else
                        faMain.CmdNebikiShitadori.Enabled = False
                        faMain.txtPayShitadoriCarKin.Enabled = False
                    End If
                Else
                    faMain.CmdNebikiShitadori.Enabled = False
                End If
                '２０２００３０９検収　end
                faMain.lblPayKafuzoku.BackColor = System.Drawing.ColorTranslator.FromOle(&H8000)
            Else
                ' A negative difference means the payment falls short of the total. The same
                ' trade-in rules apply as in the 超過 case.
                faMain.lblPayKafuzoku.Text = "不足"
                faMain.CmdNebikiShiharaigaku.Enabled = True
                '２０２００３０９検収　start
                If (Trim(PubStr下取車名(ix) + Space(1)) <> "") Or (PubDecW下取車査定額(ix) <> 0) Then
                    If PubStr課税事業者区分(ix) = "0" Then
                        faMain.CmdNebikiShitadori.Enabled = True
                    Else
                        faMain.CmdNebikiShitadori.Enabled = False
                        faMain.txtPayShitadoriCarKin.Enabled = False
                    End If
                Else
                    faMain.CmdNebikiShitadori.Enabled = False
                End If
                '２０２００３０９検収　end
                faMain.lblPayKafuzoku.BackColor = System.Drawing.ColorTranslator.FromOle(&HFF&)
            End If
        End If

        '予算と見積額の不足額の表示を行う
        faMain.lblKafusoku.Text = ""
        ' The budget status is reset to blank and white, with its button off, on every call. This
        ' clears stale state once the budget is removed or set to 0.
        faMain.lblKafusoku.BackColor = System.Drawing.ColorTranslator.FromOle(&HFFFFFF)
        faMain.CmdNebikiYosan.Enabled = False   '２０１８１０１６検収
        If IsNumeric(faMain.txtGoyosanKin.Text) = True Then
            If CDbl(faMain.txtGoyosanKin.Text) <> 0 Then
                If IsNumeric(faMain.lblYosanKafusoku.Text) = True Then
                    ' lblYosanKafusoku is budget minus total. At 0 the two match. A positive value
                    ' means the budget exceeds the quote, and the button stays off. A negative
                    ' value means the quote exceeds the budget, which is the only case that
                    ' enables the budget discount.
                    If CDbl(faMain.lblYosanKafusoku.Text) = 0 Then
                        faMain.lblKafusoku.Text = "一致"
                        faMain.CmdNebikiYosan.Enabled = False
                        faMain.lblKafusoku.BackColor = System.Drawing.ColorTranslator.FromOle(&HFF0000)
                    ElseIf CDbl(faMain.lblYosanKafusoku.Text) > 0 Then
                        faMain.lblKafusoku.Text = "超過"
                        faMain.CmdNebikiYosan.Enabled = False
                        faMain.lblKafusoku.BackColor = System.Drawing.ColorTranslator.FromOle(&H8000)
                    Else
                        faMain.lblKafusoku.Text = "不足"
                        '２０１８１００２検収 start
                        faMain.CmdNebikiYosan.Enabled = True  '不足の時にtrue
                        '２０１８１００２検収 end
                        faMain.lblKafusoku.BackColor = System.Drawing.ColorTranslator.FromOle(&HFF)
                    End If
                End If
            End If
        End If
    End Sub

End Module
