' Copies one estimate record, held in module-level arrays at index 1, onto the main form's
' controls: a tax-settings summary, vehicle details, dates, amounts, payments, customer details
' and remarks. Numbers go through P_NumFormatVB with a format pattern, and dates through
' P_DateFormat with style 4. Code values are turned into combo-box indexes. A few amounts are
' derived on the spot: the tax-inclusive total, the payment over/short and the budget over/short.
' The arrays must be filled before the call, and S_faMain_NebikiBtnControl runs last, once every
' control is set.
Option Compare Text
Option Strict Off
Option Explicit On

Partial Module MjVariable

    ''' <summary>
    ''' Tax method flag: 0 shows "外税" (tax added on top) in the first summary; any other value shows
    ''' "内税" (tax included).
    ''' </summary>
    Public PubPubIntC税処理 As Integer '税処理（内税計算か外税計算か）

    '2012.07.11
    Public Sub S_SetForm_fMainFrmWork()

        ' Scratch text, reused for each fragment appended to the tax summary label.
        Dim TanassuWork As String
        Dim IntLoop As Integer


        ' Selects the slot read from every Pub array below.
        IntLoop = 1 '仮：固定値

        '■■■メイン画面へセットする■■■■■■■■

        '消費税関係処理

        faMain.lblTaxInfo.Text = "[消費税設定]  処理方法："

        If (PubPubIntC税処理 = 0) Then
            TanassuWork = "外税"
        Else
            TanassuWork = "内税"
        End If

        ' The plain assignment just above resets the label, so each call builds the summary from
        ' scratch instead of appending to old text.
        faMain.lblTaxInfo.Text = faMain.lblTaxInfo.Text + TanassuWork

        ' Rounding code: 0 is truncate, 1 is round half up, 2 is round up.
        Select Case (PubInt端数処理(IntLoop))
            Case 0
                TanassuWork = "切捨て"
            Case 1
                TanassuWork = "四捨五入"
            Case 2
                TanassuWork = "切上げ"
        End Select

        faMain.lblTaxInfo.Text = faMain.lblTaxInfo.Text + "  端数処理：" + TanassuWork

        ' CStr of the rate plus "%". A rate of 10 gives "  税率：10%".
        faMain.lblTaxInfo.Text = faMain.lblTaxInfo.Text + "  税率：" + CStr(PubDbl税率(IntLoop)) + "%"

        '車輌情報
        faMain.txtCarShamei.Text = PubStr車名(IntLoop)
        faMain.txtCarShashu.Text = PubStr車種(IntLoop)
        faMain.txtGrade.Text = PubStrグレード(IntLoop)
        faMain.txtColor.Text = PubStr塗色(IntLoop)

        ' Appending a space before Trim turns a Nothing or empty entry into "", so IsNumeric
        ' always gets a string. Option Strict Off lets a numeric string such as "2" go straight
        ' into the Integer SelectedIndex.
        If IsNumeric(Trim(PubStr元号(IntLoop) & Space(1))) Then
            faMain.CmbGengo.SelectedIndex = PubStr元号(IntLoop)
        Else
            ' Era letters map to fixed indexes: S to 1, H to 2, anything else to 0. Option Compare
            ' Text also lets lowercase letters match.
            Select Case PubStr元号(IntLoop)
                Case "S"
                    faMain.CmbGengo.SelectedIndex = 1
                Case "H"
                    faMain.CmbGengo.SelectedIndex = 2
                Case Else
                    faMain.CmbGengo.SelectedIndex = 0
            End Select
        End If

        faMain.txtNenshikiKatashiki.Text = PubStrNenshiki_Keishiki(IntLoop)

        '排気量
        If IsNumeric(Trim(PubStr排気量(IntLoop) & Space(1))) Then
            ' A numeric displacement is reformatted with two decimals; any other text is shown as
            ' stored.
            faMain.txtHaikiryo.Text = P_NumFormatVB(PubStr排気量(IntLoop), "0.00")
        Else
            faMain.txtHaikiryo.Text = PubStr排気量(IntLoop)
        End If
        faMain.CmbHaikiryoUnit.Text = PubStr排気量単位(IntLoop)


        ' Unlike displacement, a non-numeric or empty mileage clears the box instead of showing
        ' the raw text.
        If IsNumeric(PubStrSokoKyori(IntLoop)) Then
            faMain.txtSokoKyori.Text = P_NumFormatVB(PubStrSokoKyori(IntLoop), "#,##0")
        Else
            faMain.txtSokoKyori.Text = ""
        End If

        '車検有効期限
        If Trim(PubStr車検有効期限(IntLoop) & Space(1)) <> "" Then
            ' A blank date clears the box rather than being passed to P_DateFormat.
            faMain.txtShakenLimitDate.Text = P_DateFormat(4, PubStr車検有効期限(IntLoop))
        Else
            faMain.txtShakenLimitDate.Text = ""
        End If

        '見積日付
        If Trim(PubStr見積日付(IntLoop) & Space(1)) <> "" Then
            faMain.txtDateEsimate.Text = P_DateFormat(4, PubStr見積日付(IntLoop))
        Else
            faMain.txtDateEsimate.Text = ""
        End If

        '注文日付
        If Trim(PubStr注文日付(IntLoop) & Space(1)) <> "" Then
            faMain.txtDateOrder.Text = P_DateFormat(4, PubStr注文日付(IntLoop))
        Else
            faMain.txtDateOrder.Text = ""
        End If

        '新車・中古車区分（新中区分）
        faMain.txtShinChuKbn.Text = PubStr新中区分(IntLoop)
        ' The text box gets the raw value. A numeric value is truncated by Fix to pick the index,
        ' so "2" selects index 2.
        If IsNumeric(Trim(PubStr新中区分(IntLoop) & Space(1))) Then
            faMain.CmbShinChuKbnNm.SelectedIndex = Fix(Trim(PubStr新中区分(IntLoop) & Space(1)))
        Else
            ' Text values match the names: 新車 (new car) to 1, 中古車 (used car) to 2, anything else
            ' to 0.
            Select Case (PubStr新中区分(IntLoop))
                Case "新車"
                    faMain.CmbShinChuKbnNm.SelectedIndex = 1
                Case "中古車"
                    faMain.CmbShinChuKbnNm.SelectedIndex = 2
                Case Else
                    faMain.CmbShinChuKbnNm.SelectedIndex = 0
            End Select
        End If

        '希望納期
        If Trim(PubStr希望納期(IntLoop) & Space(1)) <> "" Then
            faMain.txtDateDelivery.Text = P_DateFormat(4, PubStr希望納期(IntLoop))
        Else
            faMain.txtDateDelivery.Text = ""
        End If

        '車検有効期限
        If Trim(PubStr車検有効期限(IntLoop) & Space(1)) <> "" Then
            faMain.txtShakenLimitDate.Text = P_DateFormat(4, PubStr車検有効期限(IntLoop))
        Else
            faMain.txtShakenLimitDate.Text = ""
        End If


        '■■車輌関連金額セット
        faMain.txtSharyoHontaiKakaku.Text = P_NumFormatVB(PubDecSharyoHontaiKin(IntLoop), "#,##0")
        faMain.txtYobi1Money.Text = P_NumFormatVB(PubDecYobi1Kin(IntLoop), "#,##0")

        ' Tax rates use one decimal place; money amounts use thousands separators with no
        ' decimals.
        faMain.txtSharyoHontaiTaxRitsu.Text = P_NumFormatVB(CStr(PubDblSharyoHontaiTaxRitsu(IntLoop)), "#,##0.0")

        faMain.lblSahryoHontaiKazeiTaishoGaku.Text = P_NumFormatVB(PubDecSahryoHontaiKazeiTaishoKin(IntLoop), "#,##0")

        faMain.lblSharyoHontaiTaxKin.Text = P_NumFormatVB(PubDecSharyoHontaiTaxKin(IntLoop), "#,##0")

        faMain.lblFuzokuTaxRitsu.Text = P_NumFormatVB(CStr(PubDblFuzokuhinTaxRitsu(IntLoop)), "#,##0.0")
        faMain.lblFuzokuKin.Text = P_NumFormatVB(PubDecFuzokuhinKin(IntLoop), "#,##0")

        faMain.lblFuzokuTaxKin.Text = P_NumFormatVB(PubDecFuzokuhinTaxKin(IntLoop), "#,##0")

        faMain.lblFuzokuTokubetsuTaxRitsu.Text = P_NumFormatVB(CStr(PubDblTokubetsuTaxRitsu(IntLoop)), "#,##0.0")
        faMain.lblFuzokuTokubetsuKin.Text = P_NumFormatVB(PubDecTokubetsuKin(IntLoop), "#,##0")

        faMain.lblFuzokuTokubetsuTaxKin.Text = P_NumFormatVB(PubDecTokubetsuTaxKin(IntLoop), "#,##0")

        faMain.txtYobi2Nm.Text = PubStr予備2(IntLoop)
        faMain.txtYobi2Money.Text = P_NumFormatVB(PubDecYobi2Money(IntLoop), "#,##0")

        faMain.lblYobi2TaxKin.Text = P_NumFormatVB(PubDecYobi2TaxKin(IntLoop), "#,##0")

        faMain.txtYobi2TaxRitsu.Text = P_NumFormatVB(CStr(PubDblYobi2TaxRitsu(IntLoop)), "#,##0.0")

        faMain.lblGenkinHanbaiKinKei.Text = P_NumFormatVB(PubDecGenkinHanbaiKakakuKin(IntLoop), "#,##0")

        '■消費税対象額表示ラベル
        faMain.lblShohiyouKazeiTaxRitsu.Text = P_NumFormatVB(CStr(PubDblShohiyouKazeiTaxRitsu(IntLoop)), "#,##0.0")

        faMain.lblShohiyouKazeiTaxKin.Text = P_NumFormatVB(PubDecShohiyoKazeiTaxKin(IntLoop), "#,##0")

        faMain.lblShohiyouKazeiKinKei.Text = P_NumFormatVB(PubDecShohiyoKazeiTotalKin(IntLoop), "#,##0")

        faMain.lblShohiyouHiKazeiKinKei.Text = P_NumFormatVB(PubDecShohiyoHikazeiTotalKin(IntLoop), "#,##0")

        faMain.lblTaxKinAllKei.Text = P_NumFormatVB(PubDecTaxAllTotalKin(IntLoop), "#,##0")

        faMain.lblSogokeiKin.Text = P_NumFormatVB(PubDecSogokeiKin(IntLoop), "#,##0")

        ' Tax-inclusive grand total is the total plus all tax. For example, 1,000,000 + 100,000
        ' shows 1,100,000.
        faMain.lblSogokeiZeikomiKin.Text = P_NumFormatVB(CStr(PubDecSogokeiKin(IntLoop) + PubDecTaxAllTotalKin(IntLoop)), "#,##0")

        faMain.txtPayGenkin.Text = P_NumFormatVB(PubDecW現金(IntLoop), "#,##0")

        faMain.txtPayMousikomiKin.Text = P_NumFormatVB(PubDecW申込金(IntLoop), "#,##0")

        '申込金・下取車関係（追加開始）H19.5.21
        If Trim(PubStr申込金日付(IntLoop) & Space(1)) <> "" Then
            faMain.txtDateRequest.Text = P_DateFormat(4, PubStr申込金日付(IntLoop))
        Else
            faMain.txtDateRequest.Text = ""
        End If

        faMain.txtPayShitadoriCarKin.Text = P_NumFormatVB(PubDecW下取車価格(IntLoop), "#,##0")

        '中古車消費税額
        faMain.lblShitadoriCarTax.Text = P_NumFormatVB(PubDecShitadorishaTaxKin(IntLoop), "#,##0")

        faMain.txtShitadorishaTaxRitsu.Text = P_NumFormatVB(PubDblShitadorishaTaxRitsu(IntLoop), "#,##0.0")

        '頭金
        faMain.lblPayAtamaKin.Text = P_NumFormatVB(PubDecW頭金合計(IntLoop), "#,##0")

        faMain.lblPayKappuKin.Text = P_NumFormatVB(PubDecW割賦元金(IntLoop), "#,##0")

        'ご予算額
        faMain.txtGoyosanKin.Text = P_NumFormatVB(PubDecWご予算(IntLoop), "#,##0")

        ' Total payments are later compared against the tax-inclusive total to give the over/short
        ' label. For example, 1,200,000 paid against 1,100,000 shows 100,000, and a negative
        ' result means a shortfall.
        faMain.lblPayTotalKin.Text = P_NumFormatVB(PubDecW支払金合計(IntLoop), "#,##0")

        'お客様記入欄コントロールオブジェクトへの表示
        faMain.txtCustomerName.Text = PubStrW氏名(IntLoop)
        faMain.txtCustomerPostNo.Text = PubStrW郵便番号(IntLoop)
        faMain.txtCustomerAdress1.Text = PubStrW住所1(IntLoop)
        faMain.txtCustomerAdress2.Text = PubStrW住所2(IntLoop)
        faMain.txtCustomerTel.Text = PubStrW電話番号(IntLoop)
        faMain.txtCustomerFax.Text = PubStrWFAX番号(IntLoop)

        '4020
        faMain.lblPayOverOrMinus.Text = P_NumFormatVB(CStr(PubDecW支払金合計(IntLoop) - (PubDecSogokeiKin(IntLoop) + PubDecTaxAllTotalKin(IntLoop))), "#,##0")    '4020

        '5928
        'ラベルのオーバー/不足はプロシージャの呼び出し時に計算＆格納しておき
        'セットで表示する（追加）
        '12/22
        faMain.lblSogokeiZeikomiKin.Text = P_NumFormatVB(CStr(PubDecTaxAllTotalKin(IntLoop) + PubDecSogokeiKin(IntLoop)), "#,##0")  '5928

        ' The budget box text, already formatted, is converted with CDbl and used as a condition.
        ' Under Option Strict Off, zero counts as False, so a budget of 0 shows 0. Any other
        ' budget shows the budget minus the tax-inclusive total.
        If CDbl(faMain.txtGoyosanKin.Text) Then
            '予算額が設定されていれば
            faMain.lblYosanKafusoku.Text = P_NumFormatVB(CStr(PubDecWご予算(IntLoop) - (PubDecSogokeiKin(IntLoop) + PubDecTaxAllTotalKin(IntLoop))), "#,##0")  '5928
        Else
            faMain.lblYosanKafusoku.Text = P_NumFormatVB(CStr(0), "#,##0")
        End If

        '税処理区分別処理
        If (PubInt税処理(IntLoop) = 0) Then
            ' The caption of the pre-tax subtotal label follows the tax method. Only the
            ' tax-included method subtracts item ④.
            faMain.lblTaxKbn.Text = "外税計算"
            '12/22
            faMain.Label52.Text = "税抜価格計 (① + ② + ③)"

        Else
            faMain.lblTaxKbn.Text = "内税計算"
            '12/22
            faMain.Label52.Text = "税抜価格計 (①+②+③-④)"

        End If

        '消費税の下取り区分が課対(0)でなければ
        If (PubStr課税事業者区分(IntLoop) = "0") Then  '課税処理

            '課税事業者区分が課税(1)の時
        ElseIf (PubInt税処理(IntLoop) = 1) Then '内税処理      '<----------内税

            ' The trade-in button is disabled only when the business category is not "0" and the
            ' record's tax method is 1. In every other case its Enabled state is left as it was.
            faMain.CmdNebikiShitadori.Enabled = False   '下取り消費税は計算しない
        End If

        '備考
        '右列
        faMain.txtBiko.Text = PubStrW備考(IntLoop)


        '処理設定情報

        faMain.lblTaxInfo.Text = "[消費税設定]  処理方法："

        ' The summary is rebuilt from the record's own tax method, PubInt税処理, so the label's final
        ' text reflects this array rather than PubPubIntC税処理.
        If (PubInt税処理(IntLoop) = 0) Then
            TanassuWork = "外税"
        Else
            TanassuWork = "内税"
        End If

        faMain.lblTaxInfo.Text = faMain.lblTaxInfo.Text + TanassuWork

        Select Case (PubInt端数処理(IntLoop))
            Case 0
                TanassuWork = "切捨て"
            Case 1
                TanassuWork = "四捨五入"
            Case 2
                TanassuWork = "切上げ"
        End Select

        faMain.lblTaxInfo.Text = faMain.lblTaxInfo.Text + "  端数処理：" + TanassuWork

        faMain.lblTaxInfo.Text = faMain.lblTaxInfo.Text + "  税率：" + CStr(PubDbl税率(IntLoop)) + "%"

        ' Runs after all labels and amounts are in place.
        Call S_faMain_NebikiBtnControl()
    End Sub

End Module
