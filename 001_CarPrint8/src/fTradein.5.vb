' Validates, stores and recalculates the trade-in vehicle entries on this form. P_DataCheck runs
' every field check in a fixed order. Each failing field is turned red and focused, and its
' message is added to one combined error text; the function returns True only when that text stays
' empty. S_ReCalc fills the derived labels from the textboxes: the remaining total, the price, and
' the amount excluding recycling, which P_DataCheck uses as its tax base. It can also rewrite the
' tax. P_Update copies the textbox and label values into slot 1 of the shared arrays, then
' triggers the recalculation routines and the main form's update.
Option Compare Text
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Partial Friend Class fTradein
    Inherits System.Windows.Forms.Form
#Region "メンバー変数"
#End Region

#Region "関数"
    '************************************************************************************************
    '* プロシージャ名 : データチェック
    '* 
    '* 機能 : テキストボックスの内容をチェックする
    '* 
    '* 引数 : byVal Non
    '* 
    '* 備考 :
    '* 
    '************************************************************************************************
    '               
    Private Function P_DataCheck() As Boolean

		' Receives detail text from the helper checks and is appended under the field's own
		' message when a check fails.
		Dim sErrSetumei As String
		' Accumulates every failing field's message in check order; an empty string at the end is
		' the only success condition.
		Dim sErrMsg As String

		Dim objText As System.Windows.Forms.Control
		' Defaults to failure, so the early exit after showing errors returns False.
		P_DataCheck = False

		sErrSetumei = ""
		sErrMsg = ""

		'査定日=====================================================================
		With txtShitadoriCarSateiDay

			' Each block first resets its control to white, so only failures from this run end up
			' red.
			.BackColor = System.Drawing.Color.White
			' Appending a space before Trim turns Nothing or all-blank text into "". A blank
			' assessment date is allowed and is normalised to an empty Text.
			If VB.Trim(.Text & Space(1)) = "" Then
				.Text = ""
			ElseIf P_IsDate(VB.Trim(.Text & Space(1))) Then
				'条件チェック
				If P_GetLimitDateCheck(0, False, .Text & "", sErrSetumei) = False Then
					.BackColor = System.Drawing.Color.Red
					' Focus is called on every failing field, so focus finally rests on the last
					' failing field in this block order.
					.Focus()
					sErrMsg = sErrMsg &
							  "査定日 に誤りがあります。" & Chr(13) & Chr(10) &
							   sErrSetumei & Chr(13) & Chr(10)
				End If
			Else
				.Focus()
				.BackColor = System.Drawing.Color.Red
				sErrMsg = sErrMsg & "査定日 に誤りがあります。" & vbCrLf
			End If
		End With

		'査定料=====================================================================
		With txtShitadoriCarSateiryokin

			.BackColor = System.Drawing.Color.White
			' All money fields share the same P_CurrencyCheck arguments (0, 1, 0), so they are
			' held to one rule.
			If P_CurrencyCheck(.Text & "", 0, 1, 0) = False Then
				.Focus()
				.BackColor = System.Drawing.Color.Red
				sErrMsg = sErrMsg & "査定料 に誤りがあります。" & vbCrLf
			End If
		End With

		'下取車代行費用=====================================================================
		With txtShitadoriCarDaikoHiyo

			.BackColor = System.Drawing.Color.White
			If P_CurrencyCheck(.Text & "", 0, 1, 0) = False Then
				.Focus()
				.BackColor = System.Drawing.Color.Red
				sErrMsg = sErrMsg & "下取車代行費用 に誤りがあります。" & vbCrLf
			End If
		End With


		'下取車預り法定費用=====================================================================
		With txtShitadoriCarAzukariHoteiHiyo

			.BackColor = System.Drawing.Color.White
			If P_CurrencyCheck(.Text & "", 0, 1, 0) = False Then
				.Focus()
				.BackColor = System.Drawing.Color.Red
				sErrMsg = sErrMsg & "下取車預り法定費用 に誤りがあります。" & vbCrLf
			End If
		End With

		'車名=====================================================================
		With txtShidaroriCarShamei

			.BackColor = System.Drawing.Color.White
			' Length limits are 30 for name, type, owner and user, 20 for model code and loan
			' payment method, and 50 for chassis number.
			If P_CheckLengthOutMsg(.Text, 30, sErrSetumei) = False Then
				.Focus()
				.BackColor = System.Drawing.Color.Red
				sErrMsg = sErrMsg & "車名 に誤りがあります。" & vbCrLf &
						  sErrSetumei & vbCrLf
			End If
		End With

		'車種=====================================================================
		With txtShidaroriCarShashu

			.BackColor = System.Drawing.Color.White
			If P_CheckLengthOutMsg(.Text, 30, sErrSetumei) = False Then
				.Focus()
				.BackColor = System.Drawing.Color.Red
				sErrMsg = sErrMsg & "車種 に誤りがあります。" & vbCrLf &
						  sErrSetumei & vbCrLf
			End If
		End With

		'年式=====================================================================
		With txtShitadoriCarNenshiki
			.BackColor = System.Drawing.Color.White
			' The era combo is reset here because it is judged together with the year in this
			' block.
			CmbShitadoriCarGengo.BackColor = System.Drawing.Color.White

			' Year and era must be both set or both empty. For example, year "5" with a blank era
			' is flagged as an era error below, and an era with a blank year is flagged in the
			' ElseIf further down.
			If VB.Trim(.Text & Space(1)) <> "" Then
				If VB.IsNumeric(VB.Trim(.Text & Space(1))) = False Then
					.Focus()
					.BackColor = System.Drawing.Color.Red
					sErrMsg = sErrMsg & "年式 に誤りがあります。 数値外エラー" _
							  & vbCrLf
				ElseIf CDbl(.Text) <= 0 Then
					.Focus()
					.BackColor = System.Drawing.Color.Red
					sErrMsg = sErrMsg & "年式 に誤りがあります。 数値エラー" _
							  & vbCrLf
				End If

				If VB.Trim(CmbShitadoriCarGengo.Text & Space(1)) = "" Then
					CmbShitadoriCarGengo.BackColor = System.Drawing.Color.Red
					CmbShitadoriCarGengo.Focus()
					sErrMsg = sErrMsg & "元号 に誤りがあります。" & _
							  " 年式設定時は年式の元号を設定して下さい。" & vbCrLf
				Else
					' The era/year range is checked only for numeric years. For combo index 1, a
					' year of 64 passes and 65 fails, and both controls turn red. Other indexes
					' have no upper limit here.
					If VB.IsNumeric(txtShitadoriCarNenshiki.Text) Then
						Select Case CmbShitadoriCarGengo.SelectedIndex
							Case 1
								If CDbl(txtShitadoriCarNenshiki.Text) >= 65 Then
									CmbShitadoriCarGengo.BackColor = System.Drawing.Color.Red
									txtShitadoriCarNenshiki.BackColor = System.Drawing.Color.Red
									txtShitadoriCarNenshiki.Focus()
									sErrMsg = sErrMsg & "年式の元号と年の関係に誤りがあります。" & vbCrLf
								End If
							Case 2
							Case Else
						End Select
					End If
				End If
			ElseIf VB.Trim(CmbShitadoriCarGengo.Text & Space(1)) <> "" Then
				txtShitadoriCarNenshiki.BackColor = System.Drawing.Color.Red
				txtShitadoriCarNenshiki.Focus()
				sErrMsg = sErrMsg & "年式 に誤りがあります。" & _
						  " 年式の元号設定時は年式を設定して下さい。" & vbCrLf
			End If

		End With
		'型式=====================================================================
		With txtShitadoriCarKatashiki
			.BackColor = System.Drawing.Color.White
			If P_CheckLengthOutMsg(.Text, 20, sErrSetumei) = False Then
				.Focus()
				.BackColor = System.Drawing.Color.Red
				sErrMsg = sErrMsg & "型式 に誤りがあります。" & vbCrLf &
						  sErrSetumei & vbCrLf
			End If
		End With

		'ナンバーー分類番号=====================================================================
		With txtShitadoriCarNo1
			.BackColor = System.Drawing.Color.White

			' Blank passes. More than 3 characters in the classification number, or more than 1 in
			' the mark below, is rejected.
			If VB.Len(.Text) > 3 Then
				.Focus()
				.BackColor = System.Drawing.Color.Red
				sErrMsg = sErrMsg & "登録番号-分類番号 に誤りがあります。 文字数超過エラー" _
						  & vbCrLf
			End If
		End With

		'ナンバー-記号チェック=====================================================================
		With txtShitadoriCarNoKigo
			.BackColor = System.Drawing.Color.White

			If VB.Len(txtShitadoriCarNoKigo.Text) > 1 Then
				.Focus()
				.BackColor = System.Drawing.Color.Red
				sErrMsg = sErrMsg & "登録番号-記号 に誤りがあります。 文字数超過エラー" _
						  & vbCrLf
			End If
		End With

		'登録番号-番号=====================================================================
		With txtShitadoriCarNo2

			.BackColor = System.Drawing.Color.White
			' The registration number is validated only when something was entered.
			If VB.Trim(.Text & Space(1)) <> "" Then
				If P_TorokuNoCheckNew(.Text & "", 0, 0, sErrSetumei) = False Then
					.Focus()
					.BackColor = System.Drawing.Color.Red
					sErrMsg = sErrMsg & "登録番号-番号 に誤りがあります。 " & vbCrLf &
							  sErrSetumei & vbCrLf
				End If
			End If
		End With

		'車台番号=====================================================================
		With txtShitadoriCarShdaiNo
			.BackColor = System.Drawing.Color.White

			If P_CheckLengthOutMsg(.Text, 50, sErrSetumei) = False Then
				.BackColor = System.Drawing.Color.Red
				.Focus()
				sErrMsg = sErrMsg & "車台番号 に誤りがあります。" & vbCrLf &
						  sErrSetumei & vbCrLf
			End If
		End With

		'走行距離=====================================================================
		With txtShitadoriCarSokoKyori
			.BackColor = System.Drawing.Color.White

			' Mileage is mandatory: blank text is not numeric and is rejected. Negative values
			' fail, and zero is accepted.
			If VB.IsNumeric(VB.Trim(.Text & Space(1))) = False Then
				.BackColor = System.Drawing.Color.Red
				.Focus()
				sErrMsg = sErrMsg & "走行距離 に誤りがあります。 数値外エラー" _
						  & vbCrLf
			ElseIf CDbl(.Text) < 0 Then
				.BackColor = System.Drawing.Color.Red
				.Focus()
				sErrMsg = sErrMsg & "走行距離 に誤りがあります。 数値エラー" _
						  & vbCrLf
			End If
		End With

		'車検切れ年月日=====================================================================
		With txtShitadoriCarShakenDay

			.BackColor = System.Drawing.Color.White
			' Like the assessment date, a blank inspection-expiry date is allowed. Non-dates fail,
			' and real dates then go through the limit check with 1.
			If VB.Trim(.Text & Space(1)) = "" Then
				.Text = ""
			ElseIf P_IsDate(VB.Trim(.Text & Space(1))) = False Then
				.BackColor = System.Drawing.Color.Red
				.Focus()
				sErrMsg = sErrMsg & "車検満了日 に誤りがあります。" _
						  & vbCrLf
			ElseIf VB.Trim(.Text & Space(1)) <> "" Then
				'条件チェック
				If P_GetLimitDateCheck(1, False, .Text & "", sErrSetumei) = False Then
					.BackColor = System.Drawing.Color.Red
					.Focus()
					sErrMsg = sErrMsg & "車検満了日に誤りがあります。" & vbCrLf &
							   sErrSetumei & vbCrLf
				End If
			End If
		End With

		'自賠責未超過額=====================================================================
		With txtShitadoriCarJibaisekiZan

			.BackColor = System.Drawing.Color.White
			If P_CurrencyCheck(.Text & "", 0, 1, 0) = False Then
				.Focus()
				.BackColor = System.Drawing.Color.Red
				sErrMsg = sErrMsg & "自賠責未超過額 に誤りがあります。" & vbCrLf
			End If
		End With

		'自動車税未超過額=====================================================================
		With txtShitadoriCarJidoshaZeiZan

			.BackColor = System.Drawing.Color.White
			If P_CurrencyCheck(.Text & "", 0, 1, 0) = False Then
				.Focus()
				.BackColor = System.Drawing.Color.Red
				sErrMsg = sErrMsg & "自動車税未超過額 に誤りがあります。" & vbCrLf
			End If
		End With

		'査定額=====================================================================
		With txtShitadoriCarSateigaku

			.BackColor = System.Drawing.Color.White
			If P_CurrencyCheck(.Text & "", 0, 1, 0) = False Then
				.Focus()
				.BackColor = System.Drawing.Color.Red
				sErrMsg = sErrMsg & "査定額 に誤りがあります。" & vbCrLf
			End If
		End With

		'残債額=====================================================================
		With txtShitadoriCarZansaigaku

			.BackColor = System.Drawing.Color.White
			If P_CurrencyCheck(.Text & "", 0, 1, 0) = False Then
				.Focus()
				.BackColor = System.Drawing.Color.Red
				sErrMsg = sErrMsg & "残債額 に誤りがあります。" & vbCrLf
			End If
		End With

		'残債支払方法=====================================================================
		With txtShitadoriCarZansaiPayHoho
			.BackColor = System.Drawing.Color.White
			'文字数チェック
			If P_CheckLengthOutMsg(.Text, 20, sErrSetumei) = False Then
				.Focus()
				.BackColor = System.Drawing.Color.Red
				sErrMsg = sErrMsg & "残債支払方法 に誤りがあります。" & vbCrLf &
						  sErrSetumei & vbCrLf
			End If
		End With

		'消費税=====================================================================
		With txtShitadoriCarTax
			.BackColor = System.Drawing.Color.White

			' Non-numeric tax text, including blank, is overwritten with "0", so this check
			' changes the field itself.
			If VB.IsNumeric(.Text) = False Then
				.Text = CStr(0)
			End If

			' Index 0 of the taxable-business combo counts as not taxable, and any nonzero tax is
			' then an error. With Option Strict Off, the comparison with 0 converts the text to a
			' number.
			If CmbKazeiJigyoshaKbn.SelectedIndex = 0 Then
				If .Text <> 0 Then
					.Focus()
					.BackColor = System.Drawing.Color.Red
					sErrMsg = sErrMsg & "課税事業者で無いのに下取車消費税に入力があります。" & vbCrLf
				End If
			Else
				' The expected tax is computed from lblOutRecycle, the rate and the slot-1
				' rounding settings, and is compared only when it is greater than 0. lblOutRecycle
				' holds the value S_ReCalc last wrote.
				If VB.IsNumeric(Trim(lblOutRecycle.Text & "")) = True Then
					Dim intGaitouTaxGaku As Integer
					intGaitouTaxGaku = P_GetShohizeigaku(lblOutRecycle.Text, txtShitadoriCarTaxRitsu.Text, PubInt端数処理(1), PubInt税処理(1))
					If intGaitouTaxGaku > 0 Then
						' These prompts appear during validation, before the combined error box. A
						' True result from P_MsgYorN flags the field; any other result lets it
						' pass.
						If .Text = 0 Then
							'Taxが０の時は確認を入れる
							Dim sMSg As String
							sMSg = "課税事業者で下取車消費税が未設定ですがこのままでよろしいですか？"
							If P_MsgYorN(sMSg, 0, 1, 1) Then
								.Focus()
								.BackColor = System.Drawing.Color.Red
								sErrMsg = sErrMsg & "課税事業者で下取車消費税が未設定です。" & vbCrLf
							End If
						Else
							' For example, an expected 10,000 against an entered 9,000 shows both
							' amounts formatted as #,##0 and asks the user before deciding.
							If .Text <> intGaitouTaxGaku Then

								'計算上の下取車消費税とTextBoxの消費税額が異なる場合メッセージ表示
								If P_MsgYorN("計算上の下取車消費税は " & P_NumFormatVB(intGaitouTaxGaku.ToString(), "#,##0") & " 円ですが、" & vbCrLf & "設定値の下取車消費税は " & P_NumFormatVB(Trim(.Text & ""), "#,##0") & " 円になっています。" & vbCrLf & "このままでよろしいですか？", 0, 1, 1) Then

									.Focus()
									.BackColor = System.Drawing.Color.Red
									sErrMsg = sErrMsg & "計算消費税と設定消費税が異なります。" & vbCrLf
								End If
							End If
						End If
					End If
				End If
			End If
		End With

		'所有者名=====================================================================
		With txtShitadoriCarShoyusha
			.BackColor = System.Drawing.Color.White

			If P_CheckLengthOutMsg(.Text, 30, sErrSetumei) = False Then
				.Focus()
				.BackColor = System.Drawing.Color.Red
				sErrMsg = sErrMsg & "所有者名 に誤りがあります。" & vbCrLf &
						  sErrSetumei & vbCrLf
			End If
		End With

		'使用者名=====================================================================
		With txtShitadoriCarShiyosha
			.BackColor = System.Drawing.Color.White

			If P_CheckLengthOutMsg(.Text, 30, sErrSetumei) = False Then
				.Focus()
				.BackColor = System.Drawing.Color.Red
				sErrMsg = sErrMsg & "使用者名 に誤りがあります。" & vbCrLf &
						  sErrSetumei & vbCrLf
			End If
		End With

		'============================================================================

		If sErrMsg <> "" Then
			' All collected messages are shown in a single box, and the function exits still
			' False.
			Call S_MsgBox(sErrMsg, "S", 1)
			Exit Function
		End If

		P_DataCheck = True

    End Function

    '************************************************************************************************
    '* プロシージャ名 : データ更新(メモリに保持するだけ)
    '*
    '* 機能 : テキストボックスの内容を更新する。
    '*
    '* 引数 : byVal
    '*
    '* 備考 :
    '*
    '************************************************************************************************
    Private Function P_Update() As Boolean

		' Stores values in memory only; every value goes into slot 1 of the shared Pub arrays.
		P_Update = False
		'各変数に代入===========================================================================
		PubStr下取車査定日(1) = txtShitadoriCarSateiDay.Text
		' Money texts are assigned without explicit conversion. Option Strict Off leaves any
		' conversion the targets need to run time, so these rely on values that P_DataCheck
		' accepted.
		PubDecShitadoriSateiryo(1) = (txtShitadoriCarSateiryokin.Text & "")
		PubDecShitadorishaDaikoHiyo(1) = (txtShitadoriCarDaikoHiyo.Text & "")
		PubDec下取車預法定費用(1) = (txtShitadoriCarAzukariHoteiHiyo.Text & "")
		PubStr下取車名(1) = (txtShidaroriCarShamei.Text & "")
		PubStr下取車種(1) = (txtShidaroriCarShashu.Text & "")
		' The era is stored as the combo's SelectedIndex, while the transport office below is
		' stored as the combo's text.
		PubStr下取車年式元号(1) = CmbShitadoriCarGengo.SelectedIndex
		PubStr下取車年式(1) = (txtShitadoriCarNenshiki.Text & "")
		PubStr下取車型式(1) = (txtShitadoriCarKatashiki.Text & "")
		PubStr下取車陸運局(1) = CmbShitadoriCarNoRikuun.Text & ""
		PubStr下取車番号1(1) = (txtShitadoriCarNo1.Text & "")
		PubStr下取車記号(1) = (txtShitadoriCarNoKigo.Text & "")
		PubStr下取車番号2(1) = (txtShitadoriCarNo2.Text & "")
		PubStr下取車車台番号(1) = (txtShitadoriCarShdaiNo.Text & "")

		' Non-numeric mileage is stored as 0; numeric mileage is stored after passing through
		' P_Kirisute.
		If IsNumeric(txtShitadoriCarSokoKyori.Text) Then
			PubInt下取車走行距離(1) = P_Kirisute(txtShitadoriCarSokoKyori.Text)
		Else
			PubInt下取車走行距離(1) = 0
		End If

		PubStr下取車車検満了日(1) = (txtShitadoriCarShakenDay.Text & "")
		PubDecW下取車自賠責未経過額(1) = txtShitadoriCarJibaisekiZan.Text
		PubDecW下取車自動車税未経過額(1) = txtShitadoriCarJidoshaZeiZan.Text
		PubDecShitadoriRecycleKin(1) = txtShitadoriRecycleKin.Text
		PubDecW下取車査定額(1) = txtShitadoriCarSateigaku.Text
		PubDecW下取車残債額(1) = txtShitadoriCarZansaigaku.Text
		PubStrW下取車残債支払方法(1) = (txtShitadoriCarZansaiPayHoho.Text & "")
		' The price comes from the label that S_ReCalc computes (assessed amount minus remaining
		' loan), so it reflects the last recalculation, not the raw textboxes.
		PubDecW下取車価格(1) = lblShitadoriCarKakaku.Text

		PubStr課税事業者区分(1) = CmbKazeiJigyoshaKbn.SelectedIndex()
		PubDblShitadorishaTaxRitsu(1) = txtShitadoriCarTaxRitsu.Text
		PubDecShitadorishaTaxKin(1) = txtShitadoriCarTax.Text
		PubStrW下取車所有者名(1) = (txtShitadoriCarShoyusha.Text & "")
		PubStrW下取車使用者名(1) = (txtShitadoriCarShiyosha.Text & "")
		' The order matters: the arrays are filled first so that S_ReCalc_ShokeihiWork(1) works on
		' the new values. The main form's trade-in payment box is then set from the stored price,
		' and S_ReCalc_fMain runs last.
		S_ReCalc_ShokeihiWork(1)
		faMain.txtPayShitadoriCarKin.Text = P_NumFormatVB(PubDecW下取車価格(1), "#,##0")

        S_ReCalc_fMain()

        ' No step sets a failure result, so the function returns True whenever no exception
        ' occurs.
        P_Update = True
    End Function

    '************************************************************************************************
    '* プロシージャ名 : 再計算
    '* 
    '* 機能 : 
    '* 
    '* 引数 : byVal
    '* 
    '* 備考 : 
    '* 
    '************************************************************************************************
    '
    '2003/04/09 Upd 引数ありに変更
    '2003/06/20 Upd メイン側からも呼べるように処理を分離

    Private Sub S_ReCalc(ByVal InBlntaxRecalc As Boolean)

		'残債額計算
		If VB.IsNumeric(VB.Trim(txtShitadoriCarJibaisekiZan.Text & Space(1))) = True And VB.IsNumeric(VB.Trim(txtShitadoriCarJidoshaZeiZan.Text & Space(1))) = True And VB.IsNumeric(VB.Trim(txtShitadoriRecycleKin.Text & Space(1))) = True Then
			' Remaining total is insurance unexpired plus vehicle tax unexpired plus recycling.
			' For example, 12,000 + 25,000 + 10,000 = 47,000. If any of the three is non-numeric,
			' the label keeps its previous value.
			lblShitadoriCarZanTotal.Text = P_NumFormatVB(CDbl(VB.Trim(txtShitadoriCarJibaisekiZan.Text & Space(1))) + CDbl(VB.Trim(txtShitadoriCarJidoshaZeiZan.Text & Space(1))) + CDbl(VB.Trim(txtShitadoriRecycleKin.Text & Space(1))), "#,##0")
		End If

		'価格
		If VB.IsNumeric(VB.Trim(txtShitadoriCarSateigaku.Text & Space(1))) = True And VB.IsNumeric(VB.Trim(txtShitadoriCarZansaigaku.Text & Space(1))) = True Then
			' Price is assessed amount minus remaining loan. For example, 500,000 - 200,000 =
			' 300,000, and a larger loan gives a negative price.
			lblShitadoriCarKakaku.Text = P_NumFormatVB(CDbl(VB.Trim(txtShitadoriCarSateigaku.Text & Space(1))) - CDbl(VB.Trim(txtShitadoriCarZansaigaku.Text & Space(1))), "#,##0")
		End If

		If VB.IsNumeric(VB.Trim(txtShitadoriCarSateigaku.Text & Space(1))) = True And VB.IsNumeric(VB.Trim(txtShitadoriRecycleKin.Text & Space(1))) = True And VB.IsNumeric(VB.Trim(txtShitadoriCarZansaigaku.Text & Space(1))) = True Then
			' Assessed amount minus recycling, for example 500,000 - 10,000 = 490,000. P_DataCheck
			' uses this figure as its tax base.
			lblOutRecycle.Text = P_NumFormatVB(CDbl(VB.Trim(txtShitadoriCarSateigaku.Text & Space(1))) - CDbl(VB.Trim(txtShitadoriRecycleKin.Text & Space(1))), "#,##0")
		End If

		'消費税
		If CmbKazeiJigyoshaKbn.SelectedIndex = 0 Then

			' A non-taxable business always forces tax to 0, whatever InBlntaxRecalc is, which
			' keeps P_DataCheck's nonzero-tax rule satisfied.
			txtShitadoriCarTax.Text = CStr(0)
		ElseIf (InBlntaxRecalc = True) Then
			If VB.IsNumeric(txtShitadoriCarTaxRitsu.Text) = True And VB.IsNumeric(txtShitadoriRecycleKin.Text) = True And VB.IsNumeric(txtShitadoriCarSateigaku.Text) = True Then
                ' Recomputes tax only when the caller passes True, so a hand-entered tax survives
                ' otherwise. It uses the same base (assessed minus recycling) and the same slot-1
                ' rounding settings as P_DataCheck.
                txtShitadoriCarTax.Text = P_NumFormatVB(P_GetShohizeigaku(CStr(CDbl(txtShitadoriCarSateigaku.Text) - CDbl(txtShitadoriRecycleKin.Text)), txtShitadoriCarTaxRitsu.Text, PubInt端数処理(1), PubInt税処理(1)), "#,##0")
            End If
		End If

    End Sub

#End Region
End Class
