' Recalculates the vehicle, accessory, fee and trade-in amounts held at index 1 of the module's
' shared arrays, along with every tax and total derived from them, when the consumption-tax rate,
' method or rounding changes. The one function first calls S_WorkSetFrmMainForm, then reads entry
' fields on faMain and the shared arrays. It picks one of four paths from the previous and new
' method: it adds tax into the amounts when the method changes from 0, strips tax at the previous
' settings when it changes from any other value, and takes the amounts as they stand when the
' method is unchanged. Every tax figure comes from P_GetShohizeigaku. Each path then rebuilds the
' tax total, the cash sale price and the grand total, in that order, from sums computed just
' before them. Amounts are rewritten in place, so after the call the shared arrays no longer hold
' the values the caller had.
Option Compare Text

Partial Module MjVariable

    ''' <summary>
    ''' 消費税率 ・ 端数処理による再計算
    ''' </summary>
    ''' <returns>True:正常終了 False:異常終了</returns>
    Function P_ReCalc_fMain_TaxShoriChange( _
        ByVal InDblOldTaxRitsu As Double, _
        ByVal InIntOldTaxShori As Integer, _
        ByVal InIntOldTaxHasuShori As Integer, _
        ByVal InDblNewTaxRitsu As Double, _
        ByVal InIntNewTaxShori As Integer, _
        ByVal InIntNewTaxHasuShori As Integer) As Boolean

        '戻り値
        P_ReCalc_fMain_TaxShoriChange = False

        ' DblWk(1) is the running sum for the accessory and special-fitting totals. It is reset to
        ' 0 before each sum.
        Dim DblWk() As Double = New Double(17) {}
        Dim DblRetStr() As Double = New Double(17) {}
        ' Holds a tax rate despite its name. In the path that strips tax, it first keeps the
        ' previous vehicle rate and later the previous accessory rate, each read before the
        ' matching shared rate is overwritten.
        Dim DblNewStr As Double

        ' Each tax result is stored as Integer before use. A non-integer result would be rounded
        ' on assignment, and a result outside the Integer range raises OverflowException.
        Dim IntNewTaxKin As Integer
        ' Previous special-fitting rate, saved only in the stripping path, so rows 9 to 17 can be
        ' reduced at it after PubDblTokubetsuTaxRitsu(1) already holds the new rate.
        Dim DblTokubetsuTaxRitsu As Double
        ' Previous Yobi2 rate, saved in the stripping path before PubDblYobi2TaxRitsu(1) is
        ' overwritten, so the form amount is reduced at the old rate and then taxed at the new
        ' one.
        Dim DblYobi2TaxRitsu As Double
        ' Previous rate for the nine taxable fees, saved in the stripping path for the same
        ' reason: each fee is reduced at this rate, and their total is then taxed at the new rate.
        Dim DblShohiyoTaxRitsu As Double

        ' Scratch Double reused for every amount in turn, not just the vehicle price. Assigning
        ' trimmed text or an array element to it converts the value implicitly, which is why each
        ' such assignment sits behind an IsNumeric test.
        Dim DblSHP_Temp_KJ_SharyoHontaiKakaku As Double
        ' Row index over 0 to 17 of the detail arrays at index 1, and over the two sub-ranges when
        ' summing.
        Dim i As Integer



        'データセット取得
        S_WorkSetFrmMainForm()

        '計算による企業側MAXとの不一致対応に伴い
        '当面、全てのタイミングでマシン計算を行う 20121109
        '------------------------------------------
        If InIntOldTaxShori <> InIntNewTaxShori Then

            '消費税非課税処理からの変更
            If InIntOldTaxShori = 0 Then

                '車輌本体価格
                If IsNumeric(Trim$(faMain.txtSharyoHontaiKakaku.Text & Space(1))) = True Then

                    ' Previous method was 0. Tax at the new rate, worked out with method "0" and
                    ' the new rounding, is added to each entered amount, so the stored amounts
                    ' include it. For example, if the tax returned on 2,000,000 is 160,000, the
                    ' stored price becomes 2,160,000. Appending a space and trimming turns a
                    ' Nothing text into an empty string, which IsNumeric rejects, so a blank field
                    ' gives 0.
                    DblSHP_Temp_KJ_SharyoHontaiKakaku = Trim$(faMain.txtSharyoHontaiKakaku.Text & Space(1))
                    IntNewTaxKin = P_GetShohizeigaku(DblSHP_Temp_KJ_SharyoHontaiKakaku, InDblNewTaxRitsu, InIntNewTaxHasuShori, "0")
                    ' The result goes straight to the shared array, so PubDecSharyoHontaiKin(1)
                    ' now holds the tax-inclusive price, and the taxable base below is built from
                    ' it rather than from the field text.
                    PubDecSharyoHontaiKin(1) = DblSHP_Temp_KJ_SharyoHontaiKakaku + IntNewTaxKin
                Else
                    ' A blank or non-numeric field stores 0 rather than raising, so the base below
                    ' then reduces to minus the Yobi1 amount.
                    PubDecSharyoHontaiKin(1) = 0
                End If

                'Yobi1 Money
                If IsNumeric(Trim$(faMain.txtYobi1Money.Text & Space(1))) = True Then
                    DblSHP_Temp_KJ_SharyoHontaiKakaku = Trim$(faMain.txtYobi1Money.Text & Space(1))
                    ' Yobi1 gets tax added just as the vehicle price does, with method "0" and the
                    ' new rounding, so both sides of the subtraction below are on the same
                    ' footing.
                    IntNewTaxKin = P_GetShohizeigaku(DblSHP_Temp_KJ_SharyoHontaiKakaku, InDblNewTaxRitsu, InIntNewTaxHasuShori, "0")
                    PubDecYobi1Kin(1) = DblSHP_Temp_KJ_SharyoHontaiKakaku + IntNewTaxKin
                Else
                    PubDecYobi1Kin(1) = 0
                End If

                ' With a 2,000,000 price and a 50,000 Yobi1, if the two calls return 160,000 and
                ' 4,000, this gives 2,160,000 − 54,000 = 2,106,000.
                PubDecSahryoHontaiKazeiTaishoKin(1) = PubDecSharyoHontaiKin(1) - PubDecYobi1Kin(1)
                '課税事業者からの変更
                PubDblSharyoHontaiTaxRitsu(1) = InDblNewTaxRitsu
                ' This reads PubDblSharyoHontaiTaxRitsu(1), so the new rate must be stored on the
                ' line above first. The taxable base is the vehicle price less Yobi1, e.g.
                ' 2,000,000 − 50,000 = 1,950,000.
                IntNewTaxKin = P_GetShohizeigaku(PubDecSahryoHontaiKazeiTaishoKin(1), PubDblSharyoHontaiTaxRitsu(1), InIntNewTaxHasuShori, InIntNewTaxShori)
                ' Vehicle tax is the first of the five amounts added into PubDecTaxAllTotalKin(1)
                ' at the end of this path.
                PubDecSharyoHontaiTaxKin(1) = IntNewTaxKin


                ' Both rates must be stored before the row loop, because the loop reads them from
                ' the shared arrays rather than from InDblNewTaxRitsu.
                PubDblFuzokuhinTaxRitsu(1) = InDblNewTaxRitsu
                PubDblTokubetsuTaxRitsu(1) = InDblNewTaxRitsu
                ' Both rates were just set to the new rate, so rows 0 to 8 and rows 9 to 17 get
                ' the same rate in this branch. The split only decides which stored rate is read.
                For i = 0 To 17
                    If IsNumeric(Trim$(PubStrFusokuhinUnitPrice(1, i) & Space(1))) = True Then
                        ' The element is read into the Double scratch value, which converts
                        ' whatever text or number the row held.
                        DblSHP_Temp_KJ_SharyoHontaiKakaku = PubStrFusokuhinUnitPrice(1, i)
                        If i <= 8 Then
                            ' Each row is taxed with method "0", while the row sums below are
                            ' taxed with InIntNewTaxShori. So each row has tax folded into its own
                            ' price, and each sum is then taxed as a whole.
                            IntNewTaxKin = P_GetShohizeigaku(DblSHP_Temp_KJ_SharyoHontaiKakaku, PubDblFuzokuhinTaxRitsu(1), InIntNewTaxHasuShori, "0")
                        Else
                            IntNewTaxKin = P_GetShohizeigaku(DblSHP_Temp_KJ_SharyoHontaiKakaku, PubDblTokubetsuTaxRitsu(1), InIntNewTaxHasuShori, "0")
                        End If
                        ' Unit prices are rewritten in place, so each pass over them shifts them
                        ' by one tax amount. The line totals and the sums below read these
                        ' rewritten prices, not the values held before the call.
                        PubStrFusokuhinUnitPrice(1, i) = DblSHP_Temp_KJ_SharyoHontaiKakaku + IntNewTaxKin
                    Else
                        ' A non-numeric or empty price becomes numeric 0, so the multiplication
                        ' below always has a number to work with.
                        PubStrFusokuhinUnitPrice(1, i) = 0
                    End If

                    '-2013/08/07 mod START
                    If IsNumeric(Trim$(PubStrFusokuhinSU(1, i) & Space(1))) = True Then
                        '-2013/08/07 mod END
                    Else
                        ' A quantity that is not numeric becomes 0, so its line total is 0. A
                        ' numeric quantity is left as stored.
                        PubStrFusokuhinSU(1, i) = 0
                    End If
                    ' The line total is unit price times quantity, e.g. 5,000 × 3 = 15,000. Rows 0
                    ' to 8 feed the accessory sum and rows 9 to 17 feed the special-fitting sum.
                    PubStrFusokuhinMeisaiKin(1, i) = PubStrFusokuhinUnitPrice(1, i) * PubStrFusokuhinSU(1, i)
                Next i


                'FusokuhinKin
                DblWk(1) = 0
                For i = 0 To 8
                    DblWk(1) = DblWk(1) + PubStrFusokuhinMeisaiKin(1, i)
                Next i

                ' The accessory sum is also one of the four parts of the cash sale price computed
                ' at the end of this path.
                PubDecFuzokuhinKin(1) = DblWk(1)

                ' Tax is worked out once on the summed amount with the new method, not per row, so
                ' rounding applies a single time to the total.
                IntNewTaxKin = P_GetShohizeigaku(PubDecFuzokuhinKin(1), PubDblFuzokuhinTaxRitsu(1), InIntNewTaxHasuShori, InIntNewTaxShori)

                PubDecFuzokuhinTaxKin(1) = IntNewTaxKin


                'TokubetsuKin
                DblWk(1) = 0
                ' Rows 9 to 17 make the special-fitting sum. They do not overlap rows 0 to 8, so
                ' no row is counted in both sums.
                For i = 9 To 17
                    DblWk(1) = DblWk(1) + PubStrFusokuhinMeisaiKin(1, i)
                Next i

                ' Like the accessory sum, this sum feeds both its own tax and the cash sale price.
                PubDecTokubetsuKin(1) = DblWk(1)

                ' The special-fitting rate was stored before the row loop, so this call already
                ' sees the new rate.
                IntNewTaxKin = P_GetShohizeigaku(PubDecTokubetsuKin(1), PubDblTokubetsuTaxRitsu(1), InIntNewTaxHasuShori, InIntNewTaxShori)

                PubDecTokubetsuTaxKin(1) = IntNewTaxKin

                ' Stored before Yobi2 is read, because both tax calls below take the rate from
                ' this array element.
                PubDblYobi2TaxRitsu(1) = InDblNewTaxRitsu

                'Yobi2Money
                If IsNumeric(Trim$(faMain.txtYobi2Money.Text & Space(1))) = True Then
                    ' Yobi2 comes from the form text rather than a shared array and is handled
                    ' like the vehicle price: tax worked out with method "0" is added and the sum
                    ' is stored.
                    DblSHP_Temp_KJ_SharyoHontaiKakaku = Trim$(faMain.txtYobi2Money.Text & Space(1))

                    IntNewTaxKin = P_GetShohizeigaku(DblSHP_Temp_KJ_SharyoHontaiKakaku, PubDblYobi2TaxRitsu(1), InIntNewTaxHasuShori, "0")
                    PubDecYobi2Money(1) = DblSHP_Temp_KJ_SharyoHontaiKakaku + IntNewTaxKin
                Else
                    PubDecYobi2Money(1) = 0
                End If

                ' Tax on Yobi2 is then computed again on that tax-inclusive amount, this time with
                ' the new method. The result becomes the fourth part of the tax total.
                IntNewTaxKin = P_GetShohizeigaku(PubDecYobi2Money(1), PubDblYobi2TaxRitsu(1), InIntNewTaxHasuShori, InIntNewTaxShori)

                PubDecYobi2TaxKin(1) = IntNewTaxKin

                ' One rate covers all nine taxable fees. It is stored first because every fee call
                ' below reads it from the array.
                PubDblShohiyouKazeiTaxRitsu(1) = InDblNewTaxRitsu

                '検査登録代行費用
                If IsNumeric(PubDecKensaTorokuDaikoHiyo(1)) = True Then
                    ' Each taxable fee is rewritten in place with the new-rate tax added. A value
                    ' that is not numeric becomes 0 and adds nothing to the taxable total.
                    DblSHP_Temp_KJ_SharyoHontaiKakaku = PubDecKensaTorokuDaikoHiyo(1)

                    IntNewTaxKin = P_GetShohizeigaku(DblSHP_Temp_KJ_SharyoHontaiKakaku, PubDblShohiyouKazeiTaxRitsu(1), InIntNewTaxHasuShori, "0")
                    PubDecKensaTorokuDaikoHiyo(1) = DblSHP_Temp_KJ_SharyoHontaiKakaku + IntNewTaxKin
                Else
                    PubDecKensaTorokuDaikoHiyo(1) = 0
                End If

                '車庫証明代行費用
                If IsNumeric(PubDecShakoShomeiDaikoHiyo(1)) = True Then
                    ' Each remaining fee repeats the same steps: read the stored value, add tax at
                    ' the shared fee rate with method "0", and write the sum back.
                    DblSHP_Temp_KJ_SharyoHontaiKakaku = PubDecShakoShomeiDaikoHiyo(1)
                    IntNewTaxKin = P_GetShohizeigaku(DblSHP_Temp_KJ_SharyoHontaiKakaku, PubDblShohiyouKazeiTaxRitsu(1), InIntNewTaxHasuShori, "0")
                    PubDecShakoShomeiDaikoHiyo(1) = DblSHP_Temp_KJ_SharyoHontaiKakaku + IntNewTaxKin
                Else
                    PubDecShakoShomeiDaikoHiyo(1) = 0
                End If

                '納車費用
                If IsNumeric(PubDecNoshaHiyo(1)) = True Then
                    DblSHP_Temp_KJ_SharyoHontaiKakaku = PubDecNoshaHiyo(1)

                    IntNewTaxKin = P_GetShohizeigaku(DblSHP_Temp_KJ_SharyoHontaiKakaku, PubDblShohiyouKazeiTaxRitsu(1), InIntNewTaxHasuShori, "0")
                    PubDecNoshaHiyo(1) = DblSHP_Temp_KJ_SharyoHontaiKakaku + IntNewTaxKin
                Else
                    PubDecNoshaHiyo(1) = 0
                End If

                '下取車代行費用
                If IsNumeric(PubDecShitadorishaDaikoHiyo(1)) = True Then
                    DblSHP_Temp_KJ_SharyoHontaiKakaku = PubDecShitadorishaDaikoHiyo(1)

                    IntNewTaxKin = P_GetShohizeigaku(DblSHP_Temp_KJ_SharyoHontaiKakaku, PubDblShohiyouKazeiTaxRitsu(1), InIntNewTaxHasuShori, "0")
                    PubDecShitadorishaDaikoHiyo(1) = DblSHP_Temp_KJ_SharyoHontaiKakaku + IntNewTaxKin
                Else
                    PubDecShitadorishaDaikoHiyo(1) = 0
                End If

                '下取車査定費
                If IsNumeric(PubDecShitadoriSateiryo(1)) = True Then
                    DblSHP_Temp_KJ_SharyoHontaiKakaku = PubDecShitadoriSateiryo(1)

                    IntNewTaxKin = P_GetShohizeigaku(DblSHP_Temp_KJ_SharyoHontaiKakaku, PubDblShohiyouKazeiTaxRitsu(1), InIntNewTaxHasuShori, "0")
                    PubDecShitadoriSateiryo(1) = DblSHP_Temp_KJ_SharyoHontaiKakaku + IntNewTaxKin
                Else
                    PubDecShitadoriSateiryo(1) = 0
                End If

                '消費税課税YobiKin1
                If IsNumeric(PubDecShokeihiKazeiYobiKin1(1)) = True Then
                    DblSHP_Temp_KJ_SharyoHontaiKakaku = PubDecShokeihiKazeiYobiKin1(1)

                    IntNewTaxKin = P_GetShohizeigaku(DblSHP_Temp_KJ_SharyoHontaiKakaku, PubDblShohiyouKazeiTaxRitsu(1), InIntNewTaxHasuShori, "0")
                    PubDecShokeihiKazeiYobiKin1(1) = DblSHP_Temp_KJ_SharyoHontaiKakaku + IntNewTaxKin
                Else
                    PubDecShokeihiKazeiYobiKin1(1) = 0
                End If
                '消費税課税YobiKin2
                If IsNumeric(PubDecShokeihiKazeiYobiKin2(1)) = True Then
                    DblSHP_Temp_KJ_SharyoHontaiKakaku = PubDecShokeihiKazeiYobiKin2(1)

                    IntNewTaxKin = P_GetShohizeigaku(DblSHP_Temp_KJ_SharyoHontaiKakaku, PubDblShohiyouKazeiTaxRitsu(1), InIntNewTaxHasuShori, "0")
                    PubDecShokeihiKazeiYobiKin2(1) = DblSHP_Temp_KJ_SharyoHontaiKakaku + IntNewTaxKin
                Else
                    PubDecShokeihiKazeiYobiKin2(1) = 0
                End If
                '消費税課税YobiKin3
                If IsNumeric(PubDecShokeihiKazeiYobiKin3(1)) = True Then
                    DblSHP_Temp_KJ_SharyoHontaiKakaku = PubDecShokeihiKazeiYobiKin3(1)

                    IntNewTaxKin = P_GetShohizeigaku(DblSHP_Temp_KJ_SharyoHontaiKakaku, PubDblShohiyouKazeiTaxRitsu(1), InIntNewTaxHasuShori, "0")
                    PubDecShokeihiKazeiYobiKin3(1) = DblSHP_Temp_KJ_SharyoHontaiKakaku + IntNewTaxKin
                Else
                    PubDecShokeihiKazeiYobiKin3(1) = 0
                End If
                '消費税課税YobiKin4
                If IsNumeric(PubDecShokeihiKazeiYobiKin4(1)) = True Then
                    DblSHP_Temp_KJ_SharyoHontaiKakaku = PubDecShokeihiKazeiYobiKin4(1)

                    IntNewTaxKin = P_GetShohizeigaku(DblSHP_Temp_KJ_SharyoHontaiKakaku, PubDblShohiyouKazeiTaxRitsu(1), InIntNewTaxHasuShori, "0")
                    PubDecShokeihiKazeiYobiKin4(1) = DblSHP_Temp_KJ_SharyoHontaiKakaku + IntNewTaxKin
                Else
                    PubDecShokeihiKazeiYobiKin4(1) = 0
                End If

                '消費税課税対象計
                PubDecShohiyoKazeiTotalKin(1) = PubDecKensaTorokuDaikoHiyo(1) + PubDecShakoShomeiDaikoHiyo(1) + PubDecNoshaHiyo(1) + PubDecShitadorishaDaikoHiyo(1) + PubDecShitadoriSateiryo(1) + PubDecShokeihiKazeiYobiKin1(1) + PubDecShokeihiKazeiYobiKin2(1) + PubDecShokeihiKazeiYobiKin3(1) + PubDecShokeihiKazeiYobiKin4(1)
                ' Tax on the taxable fees is worked out once on their total with the new method,
                ' after every fee above has been rewritten.
                IntNewTaxKin = P_GetShohizeigaku(PubDecShohiyoKazeiTotalKin(1), PubDblShohiyouKazeiTaxRitsu(1), InIntNewTaxHasuShori, InIntNewTaxShori)
                ' The fee tax is the fifth part of the tax total and is based only on the taxable
                ' fees, not on the non-taxable total.
                PubDecShohiyoKazeiTaxKin(1) = IntNewTaxKin
                ' The non-taxable fee total is not recalculated here. Its current value is added
                ' as it stands.
                PubDecShohiyoAllTotalKin(1) = PubDecShohiyoKazeiTotalKin(1) + PubDecShohiyoHikazeiTotalKin(1)

                ' The trade-in call below does not read this stored rate. It passes
                ' InDblNewTaxRitsu directly, and after this line both hold the same value.
                PubDblShitadorishaTaxRitsu(1) = InDblNewTaxRitsu
                '下取車税金額
                If PubDecW下取車査定額(1) <> 0 And PubStr課税事業者区分(1) <> "0" Then
                    ' Trade-in tax applies only when the appraisal is nonzero and PubStr課税事業者区分(1)
                    ' is not "0". And evaluates both tests. The base is the appraisal less the
                    ' recycle amount, e.g. 300,000 − 10,000 = 290,000. This tax is subtracted, not
                    ' added, in the tax total that follows.
                    PubDecShitadorishaTaxKin(1) = P_GetShohizeigaku(CStr(CDbl(CStr(PubDecW下取車査定額(1))) - CDbl(CStr(PubDecShitadoriRecycleKin(1)))), InDblNewTaxRitsu, InIntNewTaxHasuShori, InIntNewTaxShori)
                Else
                    ' With a zero appraisal or a "0" flag, nothing is subtracted from the tax
                    ' total. The totals that follow must come after every part above: first the
                    ' tax total, then the cash sale price from the four bases, then a grand total
                    ' that in this path subtracts the tax total, e.g. 2,500,000 + 100,000 + 20,000
                    ' − 200,000 = 2,420,000.
                    PubDecShitadorishaTaxKin(1) = 0
                End If
                '税金総合計金額
                PubDecTaxAllTotalKin(1) = PubDecSharyoHontaiTaxKin(1) + PubDecFuzokuhinTaxKin(1) + PubDecTokubetsuTaxKin(1) + PubDecYobi2TaxKin(1) + PubDecShohiyoKazeiTaxKin(1) - PubDecShitadorishaTaxKin(1)
                '現金販売価格金額
                PubDecGenkinHanbaiKakakuKin(1) = PubDecSahryoHontaiKazeiTaishoKin(1) + PubDecFuzokuhinKin(1) + PubDecTokubetsuKin(1) + PubDecYobi2Money(1)
                '総合計金額
                PubDecSogokeiKin(1) = PubDecGenkinHanbaiKakakuKin(1) + PubDecShohiyoKazeiTotalKin(1) + PubDecShohiyoHikazeiTotalKin(1) - PubDecTaxAllTotalKin(1)

                '消費税課税事業者からの消費税率変更
            Else
                'SharyoHontaiKin
                DblNewStr = PubDblSharyoHontaiTaxRitsu(1)

                ' Reached when the method changes from a nonzero value, either to 0 or to another
                ' value. DblNewStr still holds the previous vehicle rate here, because
                ' PubDblSharyoHontaiTaxRitsu(1) is only overwritten after both the vehicle price
                ' and Yobi1 have been reduced.
                If IsNumeric(Trim$(faMain.txtSharyoHontaiKakaku.Text & Space(1))) = True Then
                    DblSHP_Temp_KJ_SharyoHontaiKakaku = Trim$(faMain.txtSharyoHontaiKakaku.Text & Space(1))
                    ' Tax is computed on the entered amount with the previous rate, rounding and
                    ' method, and then subtracted. If the call returns 160,000 on 2,160,000, the
                    ' stored price becomes 2,000,000.
                    IntNewTaxKin = P_GetShohizeigaku(DblSHP_Temp_KJ_SharyoHontaiKakaku, DblNewStr, InIntOldTaxHasuShori, InIntOldTaxShori)
                    PubDecSharyoHontaiKin(1) = DblSHP_Temp_KJ_SharyoHontaiKakaku - IntNewTaxKin
                Else
                    PubDecSharyoHontaiKin(1) = 0
                End If


                'Yobi1 Money
                If IsNumeric(Trim$(faMain.txtYobi1Money.Text & Space(1))) = True Then
                    DblSHP_Temp_KJ_SharyoHontaiKakaku = Trim$(faMain.txtYobi1Money.Text & Space(1))
                    IntNewTaxKin = P_GetShohizeigaku(DblSHP_Temp_KJ_SharyoHontaiKakaku, DblNewStr, InIntOldTaxHasuShori, InIntOldTaxShori)
                    ' Yobi1 is reduced at the same previous vehicle rate held in DblNewStr, with
                    ' the previous rounding and method.
                    PubDecYobi1Kin(1) = DblSHP_Temp_KJ_SharyoHontaiKakaku - IntNewTaxKin
                Else
                    PubDecYobi1Kin(1) = 0
                End If

                ' Both operands are now net of the previous tax, so the new tax below is not
                ' computed on top of the old one.
                PubDecSahryoHontaiKazeiTaishoKin(1) = PubDecSharyoHontaiKin(1) - PubDecYobi1Kin(1)
                '課税事業者からの変更
                PubDblSharyoHontaiTaxRitsu(1) = InDblNewTaxRitsu
                ' The new tax is worked out on the stripped base with the new rate, rounding and
                ' method.
                IntNewTaxKin = P_GetShohizeigaku(PubDecSahryoHontaiKazeiTaishoKin(1), PubDblSharyoHontaiTaxRitsu(1), InIntNewTaxHasuShori, InIntNewTaxShori)
                PubDecSharyoHontaiTaxKin(1) = IntNewTaxKin

                '消費税非課税事業者からの変更
                'FuzokuhinTaxKin
                DblNewStr = PubDblFuzokuhinTaxRitsu(1)
                'TokubetsuTaxKin
                DblTokubetsuTaxRitsu = PubDblTokubetsuTaxRitsu(1)

                ' The previous accessory and special-fitting rates were saved into DblNewStr and
                ' DblTokubetsuTaxRitsu just above. Storing the new rates before saving them would
                ' make the loop below strip tax at the new rate instead of the previous one.
                PubDblFuzokuhinTaxRitsu(1) = InDblNewTaxRitsu
                PubDblTokubetsuTaxRitsu(1) = InDblNewTaxRitsu
                ' The loop zeroes non-numeric prices and quantities as the other paths do, but it
                ' subtracts the previous tax from each unit price instead of adding tax or leaving
                ' the price alone.
                For i = 0 To 17
                    If IsNumeric(Trim$(PubStrFusokuhinUnitPrice(1, i) & Space(1))) = True Then
                        DblSHP_Temp_KJ_SharyoHontaiKakaku = PubStrFusokuhinUnitPrice(1, i)

                        ' Rows 0 to 8 strip tax at the saved accessory rate and rows 9 to 17 at
                        ' the saved special-fitting rate. The two saved rates can differ here.
                        If i <= 8 Then
                            ' Both per-row calls use the previous rounding and method, so each
                            ' stored unit price ends up net of the tax it carried before.
                            IntNewTaxKin = P_GetShohizeigaku(DblSHP_Temp_KJ_SharyoHontaiKakaku, DblNewStr, InIntOldTaxHasuShori, InIntOldTaxShori)
                        Else
                            IntNewTaxKin = P_GetShohizeigaku(DblSHP_Temp_KJ_SharyoHontaiKakaku, DblTokubetsuTaxRitsu, InIntOldTaxHasuShori, InIntOldTaxShori)
                        End If
                        PubStrFusokuhinUnitPrice(1, i) = DblSHP_Temp_KJ_SharyoHontaiKakaku - IntNewTaxKin


                    Else
                        PubStrFusokuhinUnitPrice(1, i) = 0
                    End If

                    If IsNumeric(Trim$(PubStrFusokuhinSU(1, i) & Space(1))) = True Then
                    Else
                        PubStrFusokuhinSU(1, i) = 0
                    End If
                    ' The line total is built from the reduced unit price, so the sums below are
                    ' net amounts as well.
                    PubStrFusokuhinMeisaiKin(1, i) = PubStrFusokuhinUnitPrice(1, i) * PubStrFusokuhinSU(1, i)
                Next i


                'FusokuhinKin
                DblWk(1) = 0
                For i = 0 To 8
                    DblWk(1) = DblWk(1) + PubStrFusokuhinMeisaiKin(1, i)
                Next i

                PubDecFuzokuhinKin(1) = DblWk(1)

                ' The new accessory rate was stored before the loop, so this call taxes the net
                ' sum with the new rate, rounding and method.
                IntNewTaxKin = P_GetShohizeigaku(PubDecFuzokuhinKin(1), PubDblFuzokuhinTaxRitsu(1), InIntNewTaxHasuShori, InIntNewTaxShori)

                PubDecFuzokuhinTaxKin(1) = IntNewTaxKin


                'TokubetsuKin
                DblWk(1) = 0
                For i = 9 To 17
                    DblWk(1) = DblWk(1) + PubStrFusokuhinMeisaiKin(1, i)
                Next i

                PubDecTokubetsuKin(1) = DblWk(1)

                ' The special-fitting sum is taxed the same way, at the new rate stored before the
                ' loop.
                IntNewTaxKin = P_GetShohizeigaku(PubDecTokubetsuKin(1), PubDblTokubetsuTaxRitsu(1), InIntNewTaxHasuShori, InIntNewTaxShori)

                PubDecTokubetsuTaxKin(1) = IntNewTaxKin

                ' The previous Yobi2 rate must be read on this line, before the next line replaces
                ' it.
                DblYobi2TaxRitsu = PubDblYobi2TaxRitsu(1)
                PubDblYobi2TaxRitsu(1) = InDblNewTaxRitsu

                'Yobi2Money
                If IsNumeric(Trim$(faMain.txtYobi2Money.Text & Space(1))) = True Then
                    DblSHP_Temp_KJ_SharyoHontaiKakaku = Trim$(faMain.txtYobi2Money.Text & Space(1))

                    ' Yobi2 from the form is reduced at the saved previous rate, with the previous
                    ' rounding and method.
                    IntNewTaxKin = P_GetShohizeigaku(DblSHP_Temp_KJ_SharyoHontaiKakaku, DblYobi2TaxRitsu, InIntOldTaxHasuShori, InIntOldTaxShori)
                    PubDecYobi2Money(1) = DblSHP_Temp_KJ_SharyoHontaiKakaku - IntNewTaxKin
                Else
                    PubDecYobi2Money(1) = 0
                End If

                ' The new Yobi2 tax is computed on the reduced amount with the new rate, rounding
                ' and method.
                IntNewTaxKin = P_GetShohizeigaku(PubDecYobi2Money(1), PubDblYobi2TaxRitsu(1), InIntNewTaxHasuShori, InIntNewTaxShori)

                PubDecYobi2TaxKin(1) = IntNewTaxKin


                ' The previous rate for taxable fees is saved for the stripping below. The new
                ' rate is then stored for the tax on their total.
                DblShohiyoTaxRitsu = PubDblShohiyouKazeiTaxRitsu(1)
                PubDblShohiyouKazeiTaxRitsu(1) = InDblNewTaxRitsu
                '検査登録代行費用
                If IsNumeric(PubDecKensaTorokuDaikoHiyo(1)) = True Then
                    DblSHP_Temp_KJ_SharyoHontaiKakaku = PubDecKensaTorokuDaikoHiyo(1)

                    ' The fee is reduced by the tax at the saved previous rate, using the previous
                    ' rounding and method. The result is written back in place.
                    IntNewTaxKin = P_GetShohizeigaku(DblSHP_Temp_KJ_SharyoHontaiKakaku, DblShohiyoTaxRitsu, InIntOldTaxHasuShori, InIntOldTaxShori)
                    PubDecKensaTorokuDaikoHiyo(1) = DblSHP_Temp_KJ_SharyoHontaiKakaku - IntNewTaxKin
                Else
                    PubDecKensaTorokuDaikoHiyo(1) = 0
                End If

                '車庫証明代行費用
                If IsNumeric(PubDecShakoShomeiDaikoHiyo(1)) = True Then
                    DblSHP_Temp_KJ_SharyoHontaiKakaku = PubDecShakoShomeiDaikoHiyo(1)

                    ' The other fees repeat this step: each is reduced at DblShohiyoTaxRitsu with
                    ' the previous rounding and method, and then written back.
                    IntNewTaxKin = P_GetShohizeigaku(DblSHP_Temp_KJ_SharyoHontaiKakaku, DblShohiyoTaxRitsu, InIntOldTaxHasuShori, InIntOldTaxShori)
                    PubDecShakoShomeiDaikoHiyo(1) = DblSHP_Temp_KJ_SharyoHontaiKakaku - IntNewTaxKin
                Else
                    PubDecShakoShomeiDaikoHiyo(1) = 0
                End If

                '納車費用
                If IsNumeric(PubDecNoshaHiyo(1)) = True Then
                    DblSHP_Temp_KJ_SharyoHontaiKakaku = PubDecNoshaHiyo(1)

                    IntNewTaxKin = P_GetShohizeigaku(DblSHP_Temp_KJ_SharyoHontaiKakaku, DblShohiyoTaxRitsu, InIntOldTaxHasuShori, InIntOldTaxShori)
                    PubDecNoshaHiyo(1) = DblSHP_Temp_KJ_SharyoHontaiKakaku - IntNewTaxKin
                Else
                    PubDecNoshaHiyo(1) = 0
                End If

                '下取車代行費用
                If IsNumeric(PubDecShitadorishaDaikoHiyo(1)) = True Then
                    DblSHP_Temp_KJ_SharyoHontaiKakaku = PubDecShitadorishaDaikoHiyo(1)

                    IntNewTaxKin = P_GetShohizeigaku(DblSHP_Temp_KJ_SharyoHontaiKakaku, DblShohiyoTaxRitsu, InIntOldTaxHasuShori, InIntOldTaxShori)
                    PubDecShitadorishaDaikoHiyo(1) = DblSHP_Temp_KJ_SharyoHontaiKakaku - IntNewTaxKin
                Else
                    PubDecShitadorishaDaikoHiyo(1) = 0
                End If

                '下取車査定費
                If IsNumeric(PubDecShitadoriSateiryo(1)) = True Then
                    DblSHP_Temp_KJ_SharyoHontaiKakaku = PubDecShitadoriSateiryo(1)

                    IntNewTaxKin = P_GetShohizeigaku(DblSHP_Temp_KJ_SharyoHontaiKakaku, DblShohiyoTaxRitsu, InIntOldTaxHasuShori, InIntOldTaxShori)
                    PubDecShitadoriSateiryo(1) = DblSHP_Temp_KJ_SharyoHontaiKakaku - IntNewTaxKin
                Else
                    PubDecShitadoriSateiryo(1) = 0
                End If

                '消費税課税YobiKin1
                If IsNumeric(PubDecShokeihiKazeiYobiKin1(1)) = True Then
                    DblSHP_Temp_KJ_SharyoHontaiKakaku = PubDecShokeihiKazeiYobiKin1(1)

                    IntNewTaxKin = P_GetShohizeigaku(DblSHP_Temp_KJ_SharyoHontaiKakaku, DblShohiyoTaxRitsu, InIntOldTaxHasuShori, InIntOldTaxShori)
                    PubDecShokeihiKazeiYobiKin1(1) = DblSHP_Temp_KJ_SharyoHontaiKakaku - IntNewTaxKin
                Else
                    PubDecShokeihiKazeiYobiKin1(1) = 0
                End If
                '消費税課税YobiKin2
                If IsNumeric(PubDecShokeihiKazeiYobiKin2(1)) = True Then
                    DblSHP_Temp_KJ_SharyoHontaiKakaku = PubDecShokeihiKazeiYobiKin2(1)

                    IntNewTaxKin = P_GetShohizeigaku(DblSHP_Temp_KJ_SharyoHontaiKakaku, DblShohiyoTaxRitsu, InIntOldTaxHasuShori, InIntOldTaxShori)
                    PubDecShokeihiKazeiYobiKin2(1) = DblSHP_Temp_KJ_SharyoHontaiKakaku - IntNewTaxKin
                Else
                    PubDecShokeihiKazeiYobiKin2(1) = 0
                End If
                '消費税課税YobiKin3
                If IsNumeric(PubDecShokeihiKazeiYobiKin3(1)) = True Then
                    DblSHP_Temp_KJ_SharyoHontaiKakaku = PubDecShokeihiKazeiYobiKin3(1)

                    IntNewTaxKin = P_GetShohizeigaku(DblSHP_Temp_KJ_SharyoHontaiKakaku, DblShohiyoTaxRitsu, InIntOldTaxHasuShori, InIntOldTaxShori)
                    PubDecShokeihiKazeiYobiKin3(1) = DblSHP_Temp_KJ_SharyoHontaiKakaku - IntNewTaxKin
                Else
                    PubDecShokeihiKazeiYobiKin3(1) = 0
                End If
                '消費税課税YobiKin4
                If IsNumeric(PubDecShokeihiKazeiYobiKin4(1)) = True Then
                    DblSHP_Temp_KJ_SharyoHontaiKakaku = PubDecShokeihiKazeiYobiKin4(1)

                    IntNewTaxKin = P_GetShohizeigaku(DblSHP_Temp_KJ_SharyoHontaiKakaku, DblShohiyoTaxRitsu, InIntOldTaxHasuShori, InIntOldTaxShori)
                    PubDecShokeihiKazeiYobiKin4(1) = DblSHP_Temp_KJ_SharyoHontaiKakaku - IntNewTaxKin
                Else
                    PubDecShokeihiKazeiYobiKin4(1) = 0
                End If

                '消費税課税対象計
                PubDecShohiyoKazeiTotalKin(1) = PubDecKensaTorokuDaikoHiyo(1) + PubDecShakoShomeiDaikoHiyo(1) + PubDecNoshaHiyo(1) + PubDecShitadorishaDaikoHiyo(1) + PubDecShitadoriSateiryo(1) + PubDecShokeihiKazeiYobiKin1(1) + PubDecShokeihiKazeiYobiKin2(1) + PubDecShokeihiKazeiYobiKin3(1) + PubDecShokeihiKazeiYobiKin4(1)
                ' Fee tax is recomputed on the reduced total with the new settings.
                IntNewTaxKin = P_GetShohizeigaku(PubDecShohiyoKazeiTotalKin(1), PubDblShohiyouKazeiTaxRitsu(1), InIntNewTaxHasuShori, InIntNewTaxShori)
                PubDecShohiyoKazeiTaxKin(1) = IntNewTaxKin
                ' The non-taxable fee total is again added as it stands, with no tax removed from
                ' it.
                PubDecShohiyoAllTotalKin(1) = PubDecShohiyoKazeiTotalKin(1) + PubDecShohiyoHikazeiTotalKin(1)

                PubDblShitadorishaTaxRitsu(1) = InDblNewTaxRitsu
                '下取車税金額
                If PubDecW下取車査定額(1) <> 0 And PubStr課税事業者区分(1) <> "0" Then
                    ' The appraisal and recycle amounts go through string and Double conversions
                    ' and are subtracted, and the difference is passed as a string. The result is
                    ' stored directly rather than through IntNewTaxKin.
                    PubDecShitadorishaTaxKin(1) = P_GetShohizeigaku(CStr(CDbl(CStr(PubDecW下取車査定額(1))) - CDbl(CStr(PubDecShitadoriRecycleKin(1)))), InDblNewTaxRitsu, InIntNewTaxHasuShori, InIntNewTaxShori)
                Else
                    ' In this path, the grand total that follows is the cash sale price plus both
                    ' fee totals, without subtracting the tax total as the path from method 0
                    ' does.
                    PubDecShitadorishaTaxKin(1) = 0
                End If
                '税金総合計金額
                PubDecTaxAllTotalKin(1) = PubDecSharyoHontaiTaxKin(1) + PubDecFuzokuhinTaxKin(1) + PubDecTokubetsuTaxKin(1) + PubDecYobi2TaxKin(1) + PubDecShohiyoKazeiTaxKin(1) - PubDecShitadorishaTaxKin(1)
                '現金販売価格金額
                PubDecGenkinHanbaiKakakuKin(1) = PubDecSahryoHontaiKazeiTaishoKin(1) + PubDecFuzokuhinKin(1) + PubDecTokubetsuKin(1) + PubDecYobi2Money(1)
                '総合計金額
                PubDecSogokeiKin(1) = PubDecGenkinHanbaiKakakuKin(1) + PubDecShohiyoKazeiTotalKin(1) + PubDecShohiyoHikazeiTotalKin(1)
            End If

            '非課税事業者からの消費税抹消
        ElseIf InIntNewTaxShori = 0 Then

            '車輌本体価格
            If IsNumeric(Trim$(faMain.txtSharyoHontaiKakaku.Text & Space(1))) = True Then
                ' The new method is 0 and differs from the previous one, so amounts are taken
                ' exactly as entered, with no tax added or removed. Only the taxes on the totals
                ' are recomputed, with the new rate, rounding and method.
                PubDecSharyoHontaiKin(1) = CDbl(Trim$(faMain.txtSharyoHontaiKakaku.Text & Space(1)))
            Else
                ' This path runs when the previous and new methods are equal and both 0, since the
                ' first test took every case where they differ, so only the rate or the rounding
                ' can have changed. A blank field stores 0.
                PubDecSharyoHontaiKin(1) = 0
            End If
            'Yobi1 Money
            If IsNumeric(Trim$(faMain.txtYobi1Money.Text & Space(1))) = True Then
                ' IsNumeric has already accepted the trimmed text, and CDbl converts that same
                ' text to a Double.
                PubDecYobi1Kin(1) = CDbl(Trim$(faMain.txtYobi1Money.Text & Space(1)))
            Else
                PubDecYobi1Kin(1) = 0
            End If
            ' Neither operand has had tax added or removed, so the base is the plain difference of
            ' the entered amounts.
            PubDecSahryoHontaiKazeiTaishoKin(1) = PubDecSharyoHontaiKin(1) - PubDecYobi1Kin(1)
            '課税事業者からの変更
            PubDblSharyoHontaiTaxRitsu(1) = InDblNewTaxRitsu
            ' The vehicle tax uses the new settings, and the method passed is 0, the same as
            ' before.
            IntNewTaxKin = P_GetShohizeigaku(PubDecSahryoHontaiKazeiTaishoKin(1), PubDblSharyoHontaiTaxRitsu(1), InIntNewTaxHasuShori, InIntNewTaxShori)
            PubDecSharyoHontaiTaxKin(1) = IntNewTaxKin

            'FusokuhinTaxKin
            For i = 0 To 17
                ' Unit prices are only brought to Double here, with no per-row tax, so no rate is
                ' needed inside this loop.
                If IsNumeric(Trim$(PubStrFusokuhinUnitPrice(1, i) & Space(1))) = True Then
                    ' The stored unit price is converted to Double in place. A value that is not
                    ' numeric becomes 0.
                    PubStrFusokuhinUnitPrice(1, i) = CDbl(PubStrFusokuhinUnitPrice(1, i))
                Else
                    PubStrFusokuhinUnitPrice(1, i) = 0
                End If

                If IsNumeric(Trim$(PubStrFusokuhinSU(1, i) & Space(1))) = True Then

                Else
                    PubStrFusokuhinSU(1, i) = 0
                End If
                ' Line totals come from the unchanged unit prices.
                PubStrFusokuhinMeisaiKin(1, i) = PubStrFusokuhinUnitPrice(1, i) * PubStrFusokuhinSU(1, i)
            Next i

            'FusokuhinKin
            DblWk(1) = 0
            For i = 0 To 8
                DblWk(1) = DblWk(1) + PubStrFusokuhinMeisaiKin(1, i)
            Next i

            PubDecFuzokuhinKin(1) = DblWk(1)

            ' In this path each rate is stored right before its own tax call, since the row loop
            ' above reads none of them.
            PubDblFuzokuhinTaxRitsu(1) = InDblNewTaxRitsu
            IntNewTaxKin = P_GetShohizeigaku(PubDecFuzokuhinKin(1), PubDblFuzokuhinTaxRitsu(1), InIntNewTaxHasuShori, InIntNewTaxShori)

            PubDecFuzokuhinTaxKin(1) = IntNewTaxKin


            'TokubetsuKin
            DblWk(1) = 0
            For i = 9 To 17
                DblWk(1) = DblWk(1) + PubStrFusokuhinMeisaiKin(1, i)
            Next i

            PubDecTokubetsuKin(1) = DblWk(1)

            PubDblTokubetsuTaxRitsu(1) = InDblNewTaxRitsu
            IntNewTaxKin = P_GetShohizeigaku(PubDecTokubetsuKin(1), PubDblTokubetsuTaxRitsu(1), InIntNewTaxHasuShori, InIntNewTaxShori)

            PubDecTokubetsuTaxKin(1) = IntNewTaxKin

            'Yobi2Money
            PubDblYobi2TaxRitsu(1) = InDblNewTaxRitsu
            ' The Yobi2 rate is already stored, and the amount is taken from the form as entered.
            If IsNumeric(Trim$(faMain.txtYobi2Money.Text & Space(1))) = True Then
                PubDecYobi2Money(1) = CDbl(Trim$(faMain.txtYobi2Money.Text & Space(1)))
            Else
                PubDecYobi2Money(1) = 0
            End If

            IntNewTaxKin = P_GetShohizeigaku(PubDecYobi2Money(1), PubDblYobi2TaxRitsu(1), InIntNewTaxHasuShori, InIntNewTaxShori)

            PubDecYobi2TaxKin(1) = IntNewTaxKin

            ' The fee rate is stored before the fees are gathered. The fees themselves keep their
            ' values.
            PubDblShohiyouKazeiTaxRitsu(1) = InDblNewTaxRitsu
            '検査登録代行費用
            If IsNumeric(PubDecKensaTorokuDaikoHiyo(1)) = True Then
                ' The fee is kept at its current value. Only a value that is not numeric is
                ' replaced by 0.
                PubDecKensaTorokuDaikoHiyo(1) = CDbl(PubDecKensaTorokuDaikoHiyo(1))
            Else
                PubDecKensaTorokuDaikoHiyo(1) = 0
            End If

            '車庫証明代行費用
            If IsNumeric(PubDecShakoShomeiDaikoHiyo(1)) = True Then
                PubDecShakoShomeiDaikoHiyo(1) = CDbl(PubDecShakoShomeiDaikoHiyo(1))
            Else
                PubDecShakoShomeiDaikoHiyo(1) = 0
            End If

            '納車費用
            If IsNumeric(PubDecNoshaHiyo(1)) = True Then
                PubDecNoshaHiyo(1) = CDbl(PubDecNoshaHiyo(1))
            Else
                PubDecNoshaHiyo(1) = 0
            End If

            '下取車代行費用
            If IsNumeric(PubDecShitadorishaDaikoHiyo(1)) = True Then
                PubDecShitadorishaDaikoHiyo(1) = CDbl(PubDecShitadorishaDaikoHiyo(1))
            Else
                PubDecShitadorishaDaikoHiyo(1) = 0
            End If

            '下取車査定費
            If IsNumeric(PubDecShitadoriSateiryo(1)) = True Then
                PubDecShitadoriSateiryo(1) = CDbl(PubDecShitadoriSateiryo(1))
            Else
                PubDecShitadoriSateiryo(1) = 0
            End If

            '消費税課税YobiKin1
            If IsNumeric(PubDecShokeihiKazeiYobiKin1(1)) = True Then
                PubDecShokeihiKazeiYobiKin1(1) = CDbl(PubDecShokeihiKazeiYobiKin1(1))
            Else
                PubDecShokeihiKazeiYobiKin1(1) = 0
            End If
            '消費税課税YobiKin2
            If IsNumeric(PubDecShokeihiKazeiYobiKin2(1)) = True Then
                PubDecShokeihiKazeiYobiKin2(1) = CDbl(PubDecShokeihiKazeiYobiKin2(1))
            Else
                PubDecShokeihiKazeiYobiKin2(1) = 0
            End If
            '消費税課税YobiKin3
            If IsNumeric(PubDecShokeihiKazeiYobiKin3(1)) = True Then
                PubDecShokeihiKazeiYobiKin3(1) = CDbl(PubDecShokeihiKazeiYobiKin3(1))
            Else
                PubDecShokeihiKazeiYobiKin3(1) = 0
            End If
            '消費税課税YobiKin4
            If IsNumeric(PubDecShokeihiKazeiYobiKin4(1)) = True Then
                PubDecShokeihiKazeiYobiKin4(1) = CDbl(PubDecShokeihiKazeiYobiKin4(1))
            Else
                PubDecShokeihiKazeiYobiKin4(1) = 0
            End If

            '消費税課税対象計
            PubDecShohiyoKazeiTotalKin(1) = PubDecKensaTorokuDaikoHiyo(1) + PubDecShakoShomeiDaikoHiyo(1) + PubDecNoshaHiyo(1) + PubDecShitadorishaDaikoHiyo(1) + PubDecShitadoriSateiryo(1) + PubDecShokeihiKazeiYobiKin1(1) + PubDecShokeihiKazeiYobiKin2(1) + PubDecShokeihiKazeiYobiKin3(1) + PubDecShokeihiKazeiYobiKin4(1)
            ' Fee tax is computed once on the total of the nine fees as they stand, with the new
            ' settings.
            IntNewTaxKin = P_GetShohizeigaku(PubDecShohiyoKazeiTotalKin(1), PubDblShohiyouKazeiTaxRitsu(1), InIntNewTaxHasuShori, InIntNewTaxShori)
            PubDecShohiyoKazeiTaxKin(1) = IntNewTaxKin
            PubDecShohiyoAllTotalKin(1) = PubDecShohiyoKazeiTotalKin(1) + PubDecShohiyoHikazeiTotalKin(1)

            ' As in the other paths, the trade-in call below takes InDblNewTaxRitsu directly
            ' rather than this stored rate.
            PubDblShitadorishaTaxRitsu(1) = InDblNewTaxRitsu
            '下取車税金額
            If PubDecW下取車査定額(1) <> 0 And PubStr課税事業者区分(1) <> "0" Then
                PubDecShitadorishaTaxKin(1) = P_GetShohizeigaku(CStr(CDbl(CStr(PubDecW下取車査定額(1))) - CDbl(CStr(PubDecShitadoriRecycleKin(1)))), InDblNewTaxRitsu, InIntNewTaxHasuShori, InIntNewTaxShori)
            Else
                ' In this path the grand total that follows does not subtract the tax total, the
                ' same as in the stripping path.
                PubDecShitadorishaTaxKin(1) = 0
            End If
            '税金総合計金額
            PubDecTaxAllTotalKin(1) = PubDecSharyoHontaiTaxKin(1) + PubDecFuzokuhinTaxKin(1) + PubDecTokubetsuTaxKin(1) + PubDecYobi2TaxKin(1) + PubDecShohiyoKazeiTaxKin(1) - PubDecShitadorishaTaxKin(1)
            '現金販売価格金額
            PubDecGenkinHanbaiKakakuKin(1) = PubDecSahryoHontaiKazeiTaishoKin(1) + PubDecFuzokuhinKin(1) + PubDecTokubetsuKin(1) + PubDecYobi2Money(1)
            '総合計金額
            PubDecSogokeiKin(1) = PubDecGenkinHanbaiKakakuKin(1) + PubDecShohiyoKazeiTotalKin(1) + PubDecShohiyoHikazeiTotalKin(1)

        Else

            '車輌本体価格
            If IsNumeric(Trim$(faMain.txtSharyoHontaiKakaku.Text & Space(1))) = True Then
                ' The method is unchanged, so only the rate or the rounding differs. Amounts are
                ' taken as entered and every tax is recomputed from them with the new rate and
                ' rounding.
                PubDecSharyoHontaiKin(1) = CDbl(Trim$(faMain.txtSharyoHontaiKakaku.Text & Space(1)))
            Else
                ' This path runs when the method is the same nonzero value before and after. A
                ' blank field stores 0.
                PubDecSharyoHontaiKin(1) = 0
            End If

            'Yobi1 Money
            If IsNumeric(Trim$(faMain.txtYobi1Money.Text & Space(1))) = True Then
                PubDecYobi1Kin(1) = CDbl(Trim$(faMain.txtYobi1Money.Text & Space(1)))
            Else
                PubDecYobi1Kin(1) = 0
            End If


            ' The base is taken from the entered amounts with no tax removed, unlike the path that
            ' changes away from a nonzero method.
            PubDecSahryoHontaiKazeiTaishoKin(1) = PubDecSharyoHontaiKin(1) - PubDecYobi1Kin(1)
            '課税事業者からの変更
            PubDblSharyoHontaiTaxRitsu(1) = InDblNewTaxRitsu
            IntNewTaxKin = P_GetShohizeigaku(PubDecSahryoHontaiKazeiTaishoKin(1), PubDblSharyoHontaiTaxRitsu(1), InIntNewTaxHasuShori, InIntNewTaxShori)
            PubDecSharyoHontaiTaxKin(1) = IntNewTaxKin

            'FusokuhinTaxKin
            For i = 0 To 17
                If IsNumeric(Trim$(PubStrFusokuhinUnitPrice(1, i) & Space(1))) = True Then
                    ' As in the path where both methods are 0, the price is only converted to
                    ' Double, with no per-row tax.
                    PubStrFusokuhinUnitPrice(1, i) = CDbl(PubStrFusokuhinUnitPrice(1, i))
                Else
                    PubStrFusokuhinUnitPrice(1, i) = 0
                End If

                If IsNumeric(Trim$(PubStrFusokuhinSU(1, i) & Space(1))) = True Then
                Else
                    PubStrFusokuhinSU(1, i) = 0
                End If
                PubStrFusokuhinMeisaiKin(1, i) = PubStrFusokuhinUnitPrice(1, i) * PubStrFusokuhinSU(1, i)
            Next i

            'FusokuhinKin
            DblWk(1) = 0
            For i = 0 To 8
                DblWk(1) = DblWk(1) + PubStrFusokuhinMeisaiKin(1, i)
            Next i

            PubDecFuzokuhinKin(1) = DblWk(1)


            ' Rates are stored just before their own tax calls, as in the previous path.
            PubDblFuzokuhinTaxRitsu(1) = InDblNewTaxRitsu
            IntNewTaxKin = P_GetShohizeigaku(PubDecFuzokuhinKin(1), PubDblFuzokuhinTaxRitsu(1), InIntNewTaxHasuShori, InIntNewTaxShori)

            PubDecFuzokuhinTaxKin(1) = IntNewTaxKin


            'TokubetsuKin
            DblWk(1) = 0
            For i = 9 To 17
                DblWk(1) = DblWk(1) + PubStrFusokuhinMeisaiKin(1, i)
            Next i

            PubDecTokubetsuKin(1) = DblWk(1)


            PubDblTokubetsuTaxRitsu(1) = InDblNewTaxRitsu
            IntNewTaxKin = P_GetShohizeigaku(PubDecTokubetsuKin(1), PubDblTokubetsuTaxRitsu(1), InIntNewTaxHasuShori, InIntNewTaxShori)

            PubDecTokubetsuTaxKin(1) = IntNewTaxKin

            'Yobi2Money
            PubDblYobi2TaxRitsu(1) = InDblNewTaxRitsu
            If IsNumeric(Trim$(faMain.txtYobi2Money.Text & Space(1))) = True Then
                PubDecYobi2Money(1) = CDbl(Trim$(faMain.txtYobi2Money.Text & Space(1)))
            Else
                PubDecYobi2Money(1) = 0
            End If

            IntNewTaxKin = P_GetShohizeigaku(PubDecYobi2Money(1), PubDblYobi2TaxRitsu(1), InIntNewTaxHasuShori, InIntNewTaxShori)

            PubDecYobi2TaxKin(1) = IntNewTaxKin

            ' The fees are brought to Double, and their total is taxed once at this rate.
            PubDblShohiyouKazeiTaxRitsu(1) = InDblNewTaxRitsu
            '検査登録代行費用
            If IsNumeric(PubDecKensaTorokuDaikoHiyo(1)) = True Then
                PubDecKensaTorokuDaikoHiyo(1) = CDbl(PubDecKensaTorokuDaikoHiyo(1))
            Else
                PubDecKensaTorokuDaikoHiyo(1) = 0
            End If

            '車庫証明代行費用
            If IsNumeric(PubDecShakoShomeiDaikoHiyo(1)) = True Then
                PubDecShakoShomeiDaikoHiyo(1) = CDbl(PubDecShakoShomeiDaikoHiyo(1))
            Else
                PubDecShakoShomeiDaikoHiyo(1) = 0
            End If

            '納車費用
            If IsNumeric(PubDecNoshaHiyo(1)) = True Then
                PubDecNoshaHiyo(1) = CDbl(PubDecNoshaHiyo(1))
            Else
                PubDecNoshaHiyo(1) = 0
            End If

            '下取車代行費用
            If IsNumeric(PubDecShitadorishaDaikoHiyo(1)) = True Then
                PubDecShitadorishaDaikoHiyo(1) = CDbl(PubDecShitadorishaDaikoHiyo(1))
            Else
                PubDecShitadorishaDaikoHiyo(1) = 0
            End If

            '下取車査定費
            If IsNumeric(PubDecShitadoriSateiryo(1)) = True Then
                PubDecShitadoriSateiryo(1) = CDbl(PubDecShitadoriSateiryo(1))
            Else
                PubDecShitadoriSateiryo(1) = 0
            End If

            '消費税課税YobiKin1
            If IsNumeric(PubDecShokeihiKazeiYobiKin1(1)) = True Then
                PubDecShokeihiKazeiYobiKin1(1) = CDbl(PubDecShokeihiKazeiYobiKin1(1))
            Else
                PubDecShokeihiKazeiYobiKin1(1) = 0
            End If
            '消費税課税YobiKin2
            If IsNumeric(PubDecShokeihiKazeiYobiKin2(1)) = True Then
                PubDecShokeihiKazeiYobiKin2(1) = CDbl(PubDecShokeihiKazeiYobiKin2(1))
            Else
                PubDecShokeihiKazeiYobiKin2(1) = 0
            End If
            '消費税課税YobiKin3
            If IsNumeric(PubDecShokeihiKazeiYobiKin3(1)) = True Then
                PubDecShokeihiKazeiYobiKin3(1) = CDbl(PubDecShokeihiKazeiYobiKin3(1))
            Else
                PubDecShokeihiKazeiYobiKin3(1) = 0
            End If
            '消費税課税YobiKin4
            If IsNumeric(PubDecShokeihiKazeiYobiKin4(1)) = True Then
                PubDecShokeihiKazeiYobiKin4(1) = CDbl(PubDecShokeihiKazeiYobiKin4(1))
            Else
                PubDecShokeihiKazeiYobiKin4(1) = 0
            End If

            '消費税課税対象計
            PubDecShohiyoKazeiTotalKin(1) = PubDecKensaTorokuDaikoHiyo(1) + PubDecShakoShomeiDaikoHiyo(1) + PubDecNoshaHiyo(1) + PubDecShitadorishaDaikoHiyo(1) + PubDecShitadoriSateiryo(1) + PubDecShokeihiKazeiYobiKin1(1) + PubDecShokeihiKazeiYobiKin2(1) + PubDecShokeihiKazeiYobiKin3(1) + PubDecShokeihiKazeiYobiKin4(1)
            ' Fee tax on the unchanged fee total, with the new rate and rounding and the unchanged
            ' method.
            IntNewTaxKin = P_GetShohizeigaku(PubDecShohiyoKazeiTotalKin(1), PubDblShohiyouKazeiTaxRitsu(1), InIntNewTaxHasuShori, InIntNewTaxShori)
            PubDecShohiyoKazeiTaxKin(1) = IntNewTaxKin
            PubDecShohiyoAllTotalKin(1) = PubDecShohiyoKazeiTotalKin(1) + PubDecShohiyoHikazeiTotalKin(1)

            PubDblShitadorishaTaxRitsu(1) = InDblNewTaxRitsu
            '下取車税金額
            If PubDecW下取車査定額(1) <> 0 And PubStr課税事業者区分(1) <> "0" Then
                ' Same trade-in test and base as the other paths, taxed with the new settings.
                PubDecShitadorishaTaxKin(1) = P_GetShohizeigaku(CStr(CDbl(CStr(PubDecW下取車査定額(1))) - CDbl(CStr(PubDecShitadoriRecycleKin(1)))), InDblNewTaxRitsu, InIntNewTaxHasuShori, InIntNewTaxShori)
            Else
                ' Like the path from method 0, this path's grand total subtracts the tax total.
                ' With the figures used earlier it comes to 2,420,000.
                PubDecShitadorishaTaxKin(1) = 0
            End If
            '税金総合計金額
            PubDecTaxAllTotalKin(1) = PubDecSharyoHontaiTaxKin(1) + PubDecFuzokuhinTaxKin(1) + PubDecTokubetsuTaxKin(1) + PubDecYobi2TaxKin(1) + PubDecShohiyoKazeiTaxKin(1) - PubDecShitadorishaTaxKin(1)
            '現金販売価格金額
            PubDecGenkinHanbaiKakakuKin(1) = PubDecSahryoHontaiKazeiTaishoKin(1) + PubDecFuzokuhinKin(1) + PubDecTokubetsuKin(1) + PubDecYobi2Money(1)
            '総合計金額
            PubDecSogokeiKin(1) = PubDecGenkinHanbaiKakakuKin(1) + PubDecShohiyoKazeiTotalKin(1) + PubDecShohiyoHikazeiTotalKin(1) - PubDecTaxAllTotalKin(1)

        End If

        ' This is the only place the result becomes True. There is no handler, so an exception
        ' raised above reaches the caller rather than producing False.
        P_ReCalc_fMain_TaxShoriChange = True
    End Function


End Module
