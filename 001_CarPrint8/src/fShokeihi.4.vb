' Shows a vehicle-sale miscellaneous-expense entry screen and totals its amount fields into a
' taxable subtotal, a consumption-tax amount and a non-taxable subtotal. P_FormSet fills every
' field and the three total labels from the index-1 slots of shared arrays in MjVariable. S_Recalc
' later rebuilds the three labels from whatever the text boxes hold, reading each one through
' P_TextKin. Until S_Recalc runs, the labels show the stored totals, not sums of the displayed
' fields.
Option Strict Off
Option Explicit On
Partial Friend Class fShokeihi
	Inherits System.Windows.Forms.Form

	''' <summary>
	''' Total labels written by both P_FormSet (stored values) and S_Recalc (computed values), so
	''' whichever ran last decides what they show.
	''' </summary>
	Public WithEvents lblShohiyoHikazeiTotalKin As System.Windows.Forms.Label
    Public WithEvents lblShohiyoKazeiTazKin As System.Windows.Forms.Label
    Public WithEvents lblShohiyoKazeiTotalKin As System.Windows.Forms.Label

	''' <summary>
	''' 画面の金額欄から諸費用の課税対象額小計・消費税額・非課税額小計を計算して表示する。
	''' 計算は S_ReCalc_ShokeihiWork と同じ（数値でない欄は０とみなす）。
	''' </summary>
	Private Sub S_Recalc()
		' Both accumulators start at zero, so all-blank input gives "0" in every label.
		Dim DblKazei As Double = 0
		Dim DblHikazei As Double = 0

		' The nine taxable fields; adding a taxable field to the form means adding it here too, or
		' the subtotal and tax will leave it out. Example: 10,000 and 5,000 with the rest blank
		' gives DblKazei 15000, shown as "15,000".
		For Each ObjText As System.Windows.Forms.TextBox In New System.Windows.Forms.TextBox() {txtKensaDaikoHiyo, txtShakoShomeiDaikoHiyo, txtNoshaHiyo, txtShitadoriCarTetudukiHiyo, txtShitadoriCarSateiRyo, txtKazeiYobiKn1, txtKazeiYobiKn2, txtKazeiYobiKn3, txtKazeiYobiKn4}
			DblKazei = DblKazei + P_TextKin(ObjText)
		Next
		' The fourteen non-taxable fields, summed the same way; none of them feeds the tax
		' calculation.
		For Each ObjText As System.Windows.Forms.TextBox In New System.Windows.Forms.TextBox() {txtKensaTorokuHiyou, txtShakoShomeiRyo, txtShitadoriCarAzukariHoteiHiyo, txtJidoshaZeigaku, txtJidoshaShutokuZeiGaku, txtJidoshaJuryoZeiGaku, txtShitadoriCarMinouJidoushaZeiGaku, txtJAF_Kanyuryo, txtJidoshaJibaisekiHokenKin, txtNiniHokenKin, txtHikazeiYobiKin1, txtHikazeiYobiKin2, txtHikazeiYobiKin3, txtHikazeiYobiKin4}
			DblHikazei = DblHikazei + P_TextKin(ObjText)
		Next

		Me.lblShohiyoKazeiTotalKin.Text = MidaVoStringProc.P_NumFormatVB(DblKazei, "#,##0")
		' The tax is derived from the taxable subtotal alone, using the rate typed in
		' txtShohiyoTaxRitsu (unreadable text counts as 0) and the index-1 entries of the shared
		' rounding and tax-handling settings.
		Me.lblShohiyoKazeiTazKin.Text = MidaVoStringProc.P_NumFormatVB(MidaVoFunc.P_GetShohizeigaku(DblKazei, P_TextKin(txtShohiyoTaxRitsu), MjVariable.PubInt端数処理(1), MjVariable.PubInt税処理(1)), "#,##0")
		Me.lblShohiyoHikazeiTotalKin.Text = MidaVoStringProc.P_NumFormatVB(DblHikazei, "#,##0")
	End Sub

	''' <summary>
	''' Reads a text box as a number, treating anything non-numeric as zero so one bad field cannot
	''' stop the totals from being computed.
	''' </summary>
	Private Function P_TextKin(ByVal InText As System.Windows.Forms.TextBox) As Double
		' Appending a space before trimming turns empty or Nothing text into "", which IsNumeric
		' rejects, giving 0 instead of a conversion error. Example: "abc" and "" both give 0, and
		' "1,000" as written by the "#,##0" format reads back as 1000.
		Return If(IsNumeric(Trim(InText.Text & Space(1))), CDbl(InText.Text), 0)
	End Function

	''' <summary>
	''' Returns True only when every assignment succeeded. Each value comes from index 1 of its
	''' MjVariable array, so those arrays must be filled and sized to at least 2 before this is
	''' called.
	''' </summary>
	Private Function P_FormSet() As Boolean

		' Any runtime error, such as a short array, jumps to the handler and leaves the fields set
		' so far as they are.
		On Error GoTo P_FormSet_Err
		
		' Sets the failure result first, so an error path returns False without setting it again.
		P_FormSet = False

        '検査登録代行手数料
        Me.txtKensaDaikoHiyo.Text = MidaVoStringProc.P_NumFormatVB(MjVariable.PubDecKensaTorokuDaikoHiyo(1), "#,##0")

        '車庫証明代行手数料
        Me.txtShakoShomeiDaikoHiyo.Text = MidaVoStringProc.P_NumFormatVB(MjVariable.PubDecShakoShomeiDaikoHiyo(1), "#,##0")

        '登録等のための手数料（自社）
        Me.txtNoshaHiyo.Text = MidaVoStringProc.P_NumFormatVB(MjVariable.PubDecNoshaHiyo(1), "#,##0")

        '下取車登録等手続費用
        Me.txtShitadoriCarTetudukiHiyo.Text = MidaVoStringProc.P_NumFormatVB(MjVariable.PubDecShitadorishaDaikoHiyo(1), "#,##0")

        '下取車査定料
        Me.txtShitadoriCarSateiRyo.Text = MidaVoStringProc.P_NumFormatVB(MjVariable.PubDecShitadoriSateiryo(1), "#,##0")

        '課税印刷用の他1名称
        Me.txtKazeiYobiNm1.Text = MjVariable.PubStrShokeihiKazeiYobiNm1(1)
        '課税の他1金額
        Me.txtKazeiYobiKn1.Text = MidaVoStringProc.P_NumFormatVB(MjVariable.PubDecShokeihiKazeiYobiKin1(1), "#,##0")

        '課税印刷用の他2名称
        Me.txtKazeiYobiNm2.Text = MjVariable.PubStrShokeihiKazeiYobiNm2(1)
        '課税の他2金額
        Me.txtKazeiYobiKn2.Text = MidaVoStringProc.P_NumFormatVB(MjVariable.PubDecShokeihiKazeiYobiKin2(1), "#,##0")

        '課税印刷用の他3名称
        Me.txtKazeiYobiNm3.Text = MjVariable.PubStrShokeihiKazeiYobiNm3(1)
        '課税の他3金額
        Me.txtKazeiYobiKn3.Text = MidaVoStringProc.P_NumFormatVB(MjVariable.PubDecShokeihiKazeiYobiKin3(1), "#,##0")

        '課税印刷用の他4名称
        Me.txtKazeiYobiNm4.Text = MjVariable.PubStrShokeihiKazeiYobiNm4(1)
        '課税の他4金額
        Me.txtKazeiYobiKn4.Text = MidaVoStringProc.P_NumFormatVB(MjVariable.PubDecShokeihiKazeiYobiKin4(1), "#,##0")

        '課税印刷用の他1名称
        Me.txtKazeiYobiNm1.Text = MjVariable.PubStrShokeihiKazeiYobiNm1(1)

        '消費税対象額-課税対象額小計
        Me.lblShohiyoKazeiTotalKin.Text = MidaVoStringProc.P_NumFormatVB(MjVariable.PubDecShohiyoKazeiTotalKin(1), "#,##0")

        '消費税率
        Me.txtShohiyoTaxRitsu.Text = MidaVoStringProc.P_NumFormatVB(MjVariable.PubDblShohiyouKazeiTaxRitsu(1), "#,##0.0")

        '消費税額（課税対象額小計×消費税率）
        Me.lblShohiyoKazeiTazKin.Text = MidaVoStringProc.P_NumFormatVB(MjVariable.PubDecShohiyoKazeiTaxKin(1), "#,##0")

        '検査登録
        Me.txtKensaTorokuHiyou.Text = MidaVoStringProc.P_NumFormatVB(MjVariable.PubDec検査登録(1), "#,##0")

        '車庫証明
        Me.txtShakoShomeiRyo.Text = MidaVoStringProc.P_NumFormatVB(MjVariable.PubDec車庫証明(1), "#,##0")

        '下取車預法定費用
        Me.txtShitadoriCarAzukariHoteiHiyo.Text = MidaVoStringProc.P_NumFormatVB(MjVariable.PubDec下取車預法定費用(1), "#,##0")

        '自動車税開始月
        Me.txtJidoshaZeiStaMM.Text = CStr(MjVariable.PubInt自動車税開始月(1))

        '自動車税額
        Me.txtJidoshaZeigaku.Text = MidaVoStringProc.P_NumFormatVB(MjVariable.PubDec自動車税額(1), "#,##0")

        '自動車取得税額
        Me.txtJidoshaShutokuZeiGaku.Text = MidaVoStringProc.P_NumFormatVB(MjVariable.PubDec自動車取得税(1), "#,##0")
        '自動車重量税額
        Me.txtJidoshaJuryoZeiGaku.Text = MidaVoStringProc.P_NumFormatVB(MjVariable.PubDec自動車重量税(1), "#,##0")

        '下取車未納自動車税
        Me.txtShitadoriCarMinouJidoushaZeiGaku.Text = MidaVoStringProc.P_NumFormatVB(MjVariable.PubDec下取車未納自動車税(1), "#,##0")


        'JAF加入料
        Me.txtJAF_Kanyuryo.Text = MidaVoStringProc.P_NumFormatVB(MjVariable.PubDecJAF(1), "#,##0")

        '自賠責保険月数
        Me.txtJibaisekiHokenMonths.Text = CStr(MjVariable.PubDec自賠責保険月数(1))
        '自賠責保険料
        Me.txtJidoshaJibaisekiHokenKin.Text = MidaVoStringProc.P_NumFormatVB(MjVariable.PubDec自賠責保険料(1), "#,##0")

        '任意保険の保険料
        Me.txtNiniHokenKin.Text = MidaVoStringProc.P_NumFormatVB(MjVariable.PubDecW任意保険金合計(1), "#,##0")


        '非課税他1名称
        Me.txtHikazeiYobiNm1.Text = MjVariable.PubStr非課税他1名称(1)
        '非課税他1金額
        Me.txtHikazeiYobiKin1.Text = MidaVoStringProc.P_NumFormatVB(MjVariable.PubDec非課税他1(1), "#,##0")

        '非課税他2名称
        Me.txtHikazeiYobiNm2.Text = MjVariable.PubStr非課税他2名称(1)
        '非課税他2金額
        Me.txtHikazeiYobiKin2.Text = MidaVoStringProc.P_NumFormatVB(MjVariable.PubDec非課税他2(1), "#,##0")

        '非課税他3名称
        Me.txtHikazeiYobiNm3.Text = MjVariable.PubStr非課税他3名称(1)
        '非課税他3金額
        Me.txtHikazeiYobiKin3.Text = MidaVoStringProc.P_NumFormatVB(MjVariable.PubDec非課税他3(1), "#,##0")

        '非課税他4名称
        Me.txtHikazeiYobiNm4.Text = MjVariable.PubStr非課税他4名称(1)
        '非課税他4金額
        Me.txtHikazeiYobiKin4.Text = MidaVoStringProc.P_NumFormatVB(MjVariable.PubDec非課税他4(1), "#,##0")

        '消費税対象額-非課税対象額小計
        Me.lblShohiyoHikazeiTotalKin.Text = MidaVoStringProc.P_NumFormatVB(MjVariable.PubDecShohiyoHikazeiTotalKin(1), "#,##0")

        '任意車両保険金額
        Me.txt任意車両保険金.Text = CStr(MjVariable.PubDec任意車両保険金(1))
        '任意搭乗者保険金額
        Me.txt任意搭乗者保険金.Text = CStr(MjVariable.PubDec任意搭乗者保険金(1))
        '任意保険種類
        Me.txt任意保険種類.Text = MjVariable.PubStr任意保険種類(1) & ""
        '任意保険年齢
        Me.txt任意保険年齢.Text = MjVariable.PubStr任意保険年齢(1) & ""
        '任意車両免責
        Me.txt任意車両免責.Text = CStr(MjVariable.PubDec任意車両免責(1))
        '任意対人区分
        Me.txt任意対人区分.Text = MjVariable.PubStr任意対人区分(1) & ""
        '任意対物区分
        Me.txt任意対物区分.Text = MjVariable.PubStr任意対物区分(1) & ""
        '任意車両種類
        Me.txt任意車両種類.Text = CStr(MjVariable.PubInt任意車両種類(1))
        '任意対人種類
        Me.txt任意対人種類.Text = CStr(MjVariable.PubInt任意対人種類(1))
        '任意対物種類
        Me.txt任意対物種類.Text = CStr(MjVariable.PubInt任意対物種類(1))
        '任意搭乗者種類
        Me.txt任意搭乗者種類.Text = CStr(MjVariable.PubInt任意搭乗者種類(1))
		
		' Reached only when no assignment raised an error.
		P_FormSet = True
		Exit Function
		
' The error is dropped without a message, so callers must check the False result to know the form
' may be only partly filled.
P_FormSet_Err: 
		Exit Function
		
	End Function
End Class
