' Handles the trade-in vehicle form: its events, keys and lookups. Preset buttons and F1 to F8
' read a standard or kei amount from CarPrn04.ini into the three fee boxes. Leaving an amount,
' date or tax field reformats it and calls S_ReCalc. On close the form checks and saves its data,
' then pushes the recalculated tax totals to faMain. Ctrl+F5 and the middle mouse button open the
' car-name or car-kind picker dialogs, which exchange values through the shared PubIntControl1,
' PubIntControl2 and PubStrArg0 to PubStrArg2 fields.
Option Compare Text
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic

Partial Friend Class fTradein
	Inherits System.Windows.Forms.Form

	'※※※※※※※※※※※※※※※※※※※※※※※※※※※※※※※※※
	'システム名     : 車販システム
	'機能           : 下取車両設定フォーム
	'
	'
	'ソース名       : fTradein.frm
	'

#Region "下取諸費用設定"
	''' <summary>
	''' One handler serves six buttons in three pairs. The first of each pair uses class code "0"
	''' (ordinary car) and the second uses "1" (kei car). The function-key handler below calls it
	''' directly with a button as sender, so the sender's Name alone decides every branch.
	''' </summary>
	Private Sub CmdShohiyouSettei_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmdSateiryo1.Click, CmdSateiryo2.Click, CmdShitadoriDaiko1.Click, CmdShitadoriDaiko2.Click, CmdShitadoriHoteiHiyo1.Click, CmdShitadoriHoteiHiyo2.Click
		Dim strMes As String
		Dim strIniSec, strGetMoney, strSyaryoKbn As String
		' If the sender matches none of the six names, the prompt shown is this empty string.
		strMes = ""

		'メッセージの設定
		Select Case CType(eventSender, System.Windows.Forms.Button).Name
			' The first Select only builds the confirmation text. The INI lookup and the target
			' box are decided by two later Selects on the same name, so a new button must be added
			' to all three.
			Case CmdSateiryo1.Name
				strMes = "下取車査定料に諸費用規定値に設定した普通自動車の下取車査定料を設定しますか？"

			Case CmdSateiryo2.Name
				strMes = "下取車査定料に諸費用規定値に設定した軽四自動車の下取車査定料を設定しますか？"


			Case CmdShitadoriDaiko1.Name
				strMes = "下取車代行費用に諸費用規定値に設定した普通自動車の下取車代行費用を設定しますか？"

			Case CmdShitadoriDaiko2.Name
				strMes = "下取車代行費用に諸費用規定値に設定した軽四自動車の下取車代行費用を設定しますか？"


			Case CmdShitadoriHoteiHiyo1.Name
				strMes = "下取車預り法定費用に諸費用規定値に設定した普通自動車の下取車預り法定費用を設定しますか？"

			Case CmdShitadoriHoteiHiyo2.Name
				strMes = "下取車預り法定費用に諸費用規定値に設定した軽四自動車の下取車預り法定費用を設定しますか？"


		End Select

		'設定するメッセージを表示
		If MidaVoMsgBox.P_MsgYorN(strMes, 0, 1, 1) = 0 Then
			'メッセージで [OK] が選択された場合

			strIniSec = ""
			' The pair set below is the lookup input for P_IniRead: the class code "0" or "1", and
			' a name shared by both buttons of a pair (K_MONEY4, K_MONEY3 or H_MONEY2).
			strSyaryoKbn = ""

			'iniファイルから対象データを取得する為のパラメータをセット
			Select Case CType(eventSender, System.Windows.Forms.Button).Name
				Case CmdSateiryo1.Name
					strIniSec = "K_MONEY4"
					strSyaryoKbn = "0"

				Case CmdSateiryo2.Name
					strIniSec = "K_MONEY4"
					strSyaryoKbn = "1"

				Case CmdShitadoriDaiko1.Name
					strIniSec = "K_MONEY3"
					strSyaryoKbn = "0"

				Case CmdShitadoriDaiko2.Name
					strIniSec = "K_MONEY3"
					strSyaryoKbn = "1"

				Case CmdShitadoriHoteiHiyo1.Name
					strIniSec = "H_MONEY2"
					strSyaryoKbn = "0"

				Case CmdShitadoriHoteiHiyo2.Name
					strIniSec = "H_MONEY2"
					strSyaryoKbn = "1"

			End Select

			'iniファイルの処理
			strGetMoney = MjAPI.P_IniRead(PubStrCurrentPath & "CarPrn04.ini", strSyaryoKbn, strIniSec, "")

			'金額に数値が設定されていない場合のデータ補間
			If VB.IsNumeric(Trim(strGetMoney & Space(1))) = False Then
				' A missing or non-numeric INI value becomes "0", so the box shows "0" rather than
				' raw text. Appending a space before Trim also turns a Nothing result into "".
				strGetMoney = "0"
			End If

			'コントロールに金額を設定
			Select Case CType(eventSender, System.Windows.Forms.Button).Name
				Case CmdSateiryo1.Name, CmdSateiryo2.Name
					' Both class variants write the same box, formatted with thousands separators;
					' an INI value of 15000 appears as "15,000".
					txtShitadoriCarSateiryokin.Text = MidaVoStringProc.P_NumFormatVB(strGetMoney, "#,##0")

				Case CmdShitadoriDaiko1.Name, CmdShitadoriDaiko2.Name
					txtShitadoriCarDaikoHiyo.Text = MidaVoStringProc.P_NumFormatVB(strGetMoney, "#,##0")

				Case CmdShitadoriHoteiHiyo1.Name, CmdShitadoriHoteiHiyo2.Name
					txtShitadoriCarAzukariHoteiHiyo.Text = MidaVoStringProc.P_NumFormatVB(strGetMoney, "#,##0")

			End Select

		End If

	End Sub
#End Region

#Region "フォームクローズ時の処理"
	''' <summary>
	''' Closing runs in a fixed order: change check, input check, recalculation, save, tax
	''' recalculation, label update and main-form refresh. Each later step relies on the values the
	''' earlier ones produce.
	''' </summary>
	Private Sub fTradein_FormClosing(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

		'データのチェック
		If P_CheckChenge() = False Then
			' When P_CheckChenge returns False, the form closes with no validation or save.
			Exit Sub
		End If

		' ObjBlnCheck is set True only at the end of Load, so a close before then skips the save
		' path.
		If ObjBlnCheck = True Then
			'入力データをチェック
			If P_DataCheck() = False Then
				' Invalid input cancels the close and keeps the form open for correction.
				eventArgs.Cancel = True
				Exit Sub
			End If

			'価格再計算
			Call S_ReCalc(False)

			'データの更新
			If P_Update() = False Then
				' When P_Update fails, control jumps past the tax and display refresh, and the
				' close is not cancelled.
				GoTo SequenceErrorHandler1
			End If

			'消費税額の再計算
			Call MjVariable.S_ReCalc_ShokeihiWork(1)

			'消費税関連設定
			faMain.lblShohiyouKazeiKinKei.Text = MidaVoStringProc.P_NumFormatVB(CStr(PubDecShohiyoKazeiTotalKin(1)), "#,##0")
			' Only slot 1 of the shared tax arrays is copied to faMain, matching the 1 passed to
			' S_ReCalc_ShokeihiWork just above. The rate is shown unformatted while the amounts
			' get "#,##0".
			faMain.lblShohiyouKazeiTaxRitsu.Text = CStr(PubDblShohiyouKazeiTaxRitsu(1))
			faMain.lblShohiyouKazeiTaxKin.Text = MidaVoStringProc.P_NumFormatVB(CStr(PubDecShohiyoKazeiTaxKin(1)), "#,##0")
			faMain.lblShohiyouHiKazeiKinKei.Text = MidaVoStringProc.P_NumFormatVB(CStr(PubDecShohiyoHikazeiTotalKin(1)), "#,##0")

			'見積書表示
			Call MjVariable.S_ReCalc_fMain()

		End If

		' Normal end; the label below is reached only through the GoTo.
		Exit Sub

		'エラー時の処理 
SequenceErrorHandler1:

	End Sub
#End Region

#Region "フォームクローズ後の処理"
	''' <summary>
	''' The form is disposed as soon as it closes, so each later use needs a new instance.
	''' </summary>
	Private Sub fTradein_FormClosed(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
		Me.Dispose()
	End Sub
#End Region

#Region "フォームロード時の処理"
	''' <summary>
	''' The combo lists are loaded before P_FormSet runs. ObjBlnCheck is switched on only after
	''' P_FormSet, so closing validation starts once the form is filled.
	''' </summary>
	Private Sub fTradein_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		Dim i As Integer

		' KeyPreview lets fTradein_KeyDown see the function keys before the focused control does.
		Me.Text = "下取車両設定"
		Me.KeyPreview = True

		'Tabindexセット
		i = 0
		' Tab order runs from 0 to 26 in screen order. The Enter-key handler moves with
		' SelectNextControl, which follows this order, so reordering these lines also changes
		' Enter navigation.
		Me.txtShitadoriCarSateiDay.TabIndex = i
		i = i + 1
		Me.txtShitadoriCarSateiryokin.TabIndex = i
		i = i + 1
		Me.txtShitadoriCarDaikoHiyo.TabIndex = i
		i = i + 1
		Me.txtShitadoriCarAzukariHoteiHiyo.TabIndex = i
		i = i + 1
		Me.txtShidaroriCarShamei.TabIndex = i
		i = i + 1
		Me.txtShidaroriCarShashu.TabIndex = i
		i = i + 1
		Me.CmbShitadoriCarGengo.TabIndex = i
		i = i + 1
		Me.txtShitadoriCarNenshiki.TabIndex = i
		i = i + 1
		Me.txtShitadoriCarKatashiki.TabIndex = i
		i = i + 1
		Me.CmbShitadoriCarNoRikuun.TabIndex = i
		i = i + 1
		Me.txtShitadoriCarNo1.TabIndex = i
		i = i + 1
		Me.txtShitadoriCarNoKigo.TabIndex = i
		i = i + 1
		Me.txtShitadoriCarNo2.TabIndex = i
		i = i + 1
		Me.txtShitadoriCarShdaiNo.TabIndex = i
		i = i + 1
		Me.txtShitadoriCarSokoKyori.TabIndex = i
		i = i + 1
		Me.txtShitadoriCarShakenDay.TabIndex = i
		i = i + 1
		Me.txtShitadoriCarJibaisekiZan.TabIndex = i
		i = i + 1
		Me.txtShitadoriCarJidoshaZeiZan.TabIndex = i
		i = i + 1
		Me.txtShitadoriRecycleKin.TabIndex = i
		i = i + 1
		Me.txtShitadoriCarSateigaku.TabIndex = i
		i = i + 1
		Me.txtShitadoriCarZansaigaku.TabIndex = i
		i = i + 1
		Me.txtShitadoriCarZansaiPayHoho.TabIndex = i
		i = i + 1
		Me.CmbKazeiJigyoshaKbn.TabIndex = i
		i = i + 1
		Me.txtShitadoriCarTaxRitsu.TabIndex = i
		i = i + 1
		Me.txtShitadoriCarTax.TabIndex = i
		i = i + 1
		Me.txtShitadoriCarShoyusha.TabIndex = i
		i = i + 1
		Me.txtShitadoriCarShiyosha.TabIndex = i

		'消費税区分設定
		ComMjComboBox.S_SetComboBox_KazeiJigyoKbn(Me.CmbKazeiJigyoshaKbn)

		'コンボボックスの設定
		ComMjComboBox.S_SetComboBox_Rikuunkyoku(Me.CmbShitadoriCarNoRikuun)

		'コンボボックスの設定
		ComMjComboBox.S_SetComboBox_Gengo(Me.CmbShitadoriCarGengo)

		'フォームのSET
		If P_FormSet() = False Then
			' A failed fill shows an error box but the load continues, and ObjBlnCheck is still
			' set.
			Call MidaVoMsgBox.S_MsgBox("P_FormSetError", "S", 1)
		End If

		' From here on, FormClosing validates and saves.
		ObjBlnCheck = True

		' The rate box stays editable even though it also carries a tooltip.
		txtShitadoriCarTaxRitsu.ReadOnly = False

		'ToolTip の設定
		ToolTip1.InitialDelay = 500
		' Delays are in milliseconds: 0.5 s before the first show, 1 s between tips and 10 s on
		' screen.
		ToolTip1.ReshowDelay = 1000
		ToolTip1.AutoPopDelay = 10000
		ToolTip1.ShowAlways = True

		'税率にToolTipを設定する
		ToolTip1.SetToolTip(txtShitadoriCarTaxRitsu, "マウスで移動して税率を変更できます。")

	End Sub
#End Region

#Region "キー押下時の処理"
	''' <summary>
	''' Function keys stand in for the on-screen buttons by calling their Click handlers with the
	''' matching button as sender.
	''' </summary>
	Private Sub fTradein_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
		Dim KeyCode As Short = e.KeyCode
		' Dividing KeyData by &H10000 leaves only the modifier bits: Shift gives 1, Ctrl gives 2
		' and Alt gives 4. A value of 0 means a bare function key.
		Dim Shift As Short = e.KeyData \ &H10000
		Dim intChkFlg As Short

		' Only Ctrl alone sets the flag. For Ctrl+Shift, Modifiers is not equal to Keys.Control,
		' so the key falls to the modifier branch below and does nothing.
		If (e.Modifiers = Keys.Control) Then
			intChkFlg = 1
		Else
			intChkFlg = 0
		End If

		' A bare key has neither Ctrl nor any other modifier.
		If intChkFlg = 0 Then
			If Shift = 0 Then

				' F1/F2 set the appraisal fee, F5/F6 the agency fee and F7/F8 the held legal fee,
				' each as ordinary then kei. F3 fetches the chassis number head, F9 cancels and
				' F12 exits.
				Select Case KeyCode

						'規定値（普通）
					Case System.Windows.Forms.Keys.F1
						Call CmdShohiyouSettei_Click(Me.CmdSateiryo1, e)

						'規定値（軽四）
					Case System.Windows.Forms.Keys.F2
						Call CmdShohiyouSettei_Click(Me.CmdSateiryo2, e)

						'車台番号呼び出し
					Case System.Windows.Forms.Keys.F3
						Call CmdGetShadaiHead_Click(Me.CmdGetShadaiHead, e)

					' F4, F10 and F11 are listed with no action.
					Case System.Windows.Forms.Keys.F4

						'規定値（普通）
					Case System.Windows.Forms.Keys.F5
						Call CmdShohiyouSettei_Click(Me.CmdShitadoriDaiko1, e)

						'規定値（軽四）
					Case System.Windows.Forms.Keys.F6
						Call CmdShohiyouSettei_Click(Me.CmdShitadoriDaiko2, e)

						'規定値（普通）
					Case System.Windows.Forms.Keys.F7
						Call CmdShohiyouSettei_Click(Me.CmdShitadoriHoteiHiyo1, e)

						'規定値（軽四）
					Case System.Windows.Forms.Keys.F8
						Call CmdShohiyouSettei_Click(Me.CmdShitadoriHoteiHiyo2, e)

					Case System.Windows.Forms.Keys.F9
						' F9 and F12 go through the same handlers as the Cancel and Exit buttons,
						' so closing still runs FormClosing.
						Call CmdCancel_Click(Me.CmdCancel, e)

					Case System.Windows.Forms.Keys.F10

					Case System.Windows.Forms.Keys.F11

					Case System.Windows.Forms.Keys.F12
						Call CmdExit_Click(Me.CmdExit, e)


				End Select

			Else

				' With Shift or Alt held, every listed key is a no-op.
				Select Case KeyCode

					Case System.Windows.Forms.Keys.F1

					Case System.Windows.Forms.Keys.F2

					Case System.Windows.Forms.Keys.F3

					Case System.Windows.Forms.Keys.F4

					Case System.Windows.Forms.Keys.F5

					Case System.Windows.Forms.Keys.F6

				End Select

			End If

		Else

			' In the Ctrl branch only F5 has an action.
			Select Case KeyCode

				Case System.Windows.Forms.Keys.F11

				Case System.Windows.Forms.Keys.F12

				Case System.Windows.Forms.Keys.F1

				Case System.Windows.Forms.Keys.F2

				Case System.Windows.Forms.Keys.F3

				Case System.Windows.Forms.Keys.F4

				' Ctrl+F5 opens a picker only when the car-name or car-kind box has focus;
				' S_SetFromNrkHojoPre ignores other controls.
				Case System.Windows.Forms.Keys.F5
					'地域住所呼び出し
					Call Me.S_SetFromNrkHojoPre()

				Case System.Windows.Forms.Keys.F6

				Case System.Windows.Forms.Keys.F7

				Case System.Windows.Forms.Keys.F8

				Case System.Windows.Forms.Keys.F9

				Case System.Windows.Forms.Keys.F10

			End Select
		End If

	End Sub
#End Region

#Region "コントロールのTEXT内文字選択イベント"
	''' <summary>
	''' Selecting all on entry lets typing replace the whole value. The same boxes are wired to the
	''' IME, Enter-key and (partly) Leave handlers, so new boxes need adding to each list.
	''' </summary>
	Private Sub S_TextBoxSelectAll(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtShitadoriCarTax.Enter, txtShidaroriCarShashu.Enter, txtShitadoriCarKatashiki.Enter, txtShitadoriCarShiyosha.Enter, txtShitadoriCarZansaiPayHoho.Enter, txtShitadoriCarZansaigaku.Enter, txtShitadoriCarJidoshaZeiZan.Enter, txtShitadoriCarJibaisekiZan.Enter, txtShitadoriCarDaikoHiyo.Enter, txtShitadoriCarSateiryokin.Enter, txtShitadoriCarSateiDay.Enter, txtShitadoriCarSateigaku.Enter, txtShitadoriCarSokoKyori.Enter, txtShitadoriCarShakenDay.Enter, txtShitadoriCarNenshiki.Enter, txtShidaroriCarShamei.Enter, txtShitadoriCarShoyusha.Enter, txtShitadoriCarNo1.Enter, txtShitadoriCarNoKigo.Enter, txtShitadoriCarNo2.Enter, txtShitadoriCarShdaiNo.Enter, txtShitadoriCarAzukariHoteiHiyo.Enter, txtShitadoriCarTaxRitsu.Enter, txtShitadoriRecycleKin.Enter
		Dim objTextBox As System.Windows.Forms.TextBox = CType(eventSender, System.Windows.Forms.TextBox)
		objTextBox.SelectAll()
	End Sub
#End Region

#Region "コントロールのIME設定全角イベント"
	''' <summary>
	''' IME mode is set on each focus, grouped by the kind of content each box takes.
	''' </summary>
	Private Sub TextBox_IME_CONTROL_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtShitadoriCarTax.GotFocus, txtShidaroriCarShashu.GotFocus, txtShitadoriCarKatashiki.GotFocus, txtShitadoriCarShiyosha.GotFocus, txtShitadoriCarZansaiPayHoho.GotFocus, txtShitadoriCarZansaigaku.GotFocus, txtShitadoriCarJidoshaZeiZan.GotFocus, txtShitadoriCarJibaisekiZan.GotFocus, txtShitadoriCarDaikoHiyo.GotFocus, txtShitadoriCarSateiryokin.GotFocus, txtShitadoriCarSateiDay.GotFocus, txtShitadoriCarSateigaku.GotFocus, txtShitadoriCarSokoKyori.GotFocus, txtShitadoriCarShakenDay.GotFocus, txtShitadoriCarNenshiki.GotFocus, txtShidaroriCarShamei.GotFocus, txtShitadoriCarShoyusha.GotFocus, txtShitadoriCarNo1.GotFocus, txtShitadoriCarNoKigo.GotFocus, txtShitadoriCarNo2.GotFocus, txtShitadoriCarShdaiNo.GotFocus, txtShitadoriCarAzukariHoteiHiyo.GotFocus, txtShitadoriCarTaxRitsu.GotFocus, txtShitadoriRecycleKin.GotFocus
		Dim txtBox As System.Windows.Forms.TextBox = CType(sender, System.Windows.Forms.TextBox)
		Select Case CType(sender, System.Windows.Forms.TextBox).Name
			' Numbers, dates, amounts and rates get the IME disabled, so only direct half-width
			' input is possible.
			Case txtShitadoriCarSateiDay.Name, txtShitadoriCarSateiryokin.Name, txtShitadoriCarDaikoHiyo.Name, txtShitadoriCarAzukariHoteiHiyo.Name, txtShitadoriCarNenshiki.Name, txtShitadoriCarNo1.Name, txtShitadoriCarNo2.Name, txtShitadoriCarSokoKyori.Name, txtShitadoriCarShakenDay.Name, txtShitadoriCarJibaisekiZan.Name, txtShitadoriCarJidoshaZeiZan.Name, txtShitadoriRecycleKin.Name, txtShitadoriCarSateigaku.Name, txtShitadoriCarZansaigaku.Name, txtShitadoriCarTax.Name, txtShitadoriCarTaxRitsu.Name
				'################################################################################
				'半角英数字入力コントロール
				'################################################################################
				txtBox.ImeMode = System.Windows.Forms.ImeMode.Disable
			' Names, owner, user, plate symbol and repayment method open in hiragana mode.
			Case txtShidaroriCarShamei.Name, txtShidaroriCarShashu.Name, txtShitadoriCarNoKigo.Name, txtShitadoriCarZansaiPayHoho.Name, txtShitadoriCarShoyusha.Name, txtShitadoriCarShiyosha.Name
				'################################################################################
				'ひらがな
				'################################################################################
				txtBox.ImeMode = System.Windows.Forms.ImeMode.Hiragana
			' Model and chassis numbers get the IME turned off but still available.
			Case txtShitadoriCarKatashiki.Name, txtShitadoriCarShdaiNo.Name
				'################################################################################
				'英数字
				'################################################################################
				txtBox.ImeMode = System.Windows.Forms.ImeMode.Off
		End Select

	End Sub
#End Region

#Region "コントロールのIME設定全角（コンボ）イベント"
	''' <summary>
	''' Both combos get the IME turned off on focus; the inner Select only repeats the two names in
	''' the Handles list.
	''' </summary>
	Private Sub TextBox_IME_CONTROL_COMBO_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmbShitadoriCarGengo.GotFocus, CmbShitadoriCarNoRikuun.GotFocus
		Dim ComboBox As System.Windows.Forms.ComboBox = CType(sender, System.Windows.Forms.ComboBox)
		Select Case CType(sender, System.Windows.Forms.ComboBox).Name
			Case CmbShitadoriCarNoRikuun.Name, CmbShitadoriCarGengo.Name
				'################################################################################
				'半角英数字入力コントロール
				'################################################################################
				ComboBox.ImeMode = System.Windows.Forms.ImeMode.Off
		End Select

	End Sub
#End Region

#Region "コントロールのキープレスイベント"
	''' <summary>
	''' Enter acts like Tab for the listed controls, including the three combos.
	''' </summary>
	Private Sub S_EnterKeyToNextControl(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtShitadoriCarTax.KeyPress, txtShidaroriCarShashu.KeyPress, txtShitadoriCarKatashiki.KeyPress, txtShitadoriCarShiyosha.KeyPress, txtShitadoriCarZansaiPayHoho.KeyPress, txtShitadoriCarZansaigaku.KeyPress, txtShitadoriCarJidoshaZeiZan.KeyPress, txtShitadoriCarJibaisekiZan.KeyPress, txtShitadoriCarDaikoHiyo.KeyPress, txtShitadoriCarSateiryokin.KeyPress, txtShitadoriCarSateiDay.KeyPress, CmbShitadoriCarGengo.KeyPress, txtShitadoriCarSateigaku.KeyPress, txtShitadoriCarSokoKyori.KeyPress, txtShitadoriCarShakenDay.KeyPress, txtShitadoriCarNenshiki.KeyPress, txtShidaroriCarShamei.KeyPress, txtShitadoriCarShoyusha.KeyPress, txtShitadoriCarNo1.KeyPress, txtShitadoriCarNoKigo.KeyPress, txtShitadoriCarNo2.KeyPress, txtShitadoriCarShdaiNo.KeyPress, CmbKazeiJigyoshaKbn.KeyPress, CmbShitadoriCarNoRikuun.KeyPress, txtShitadoriCarAzukariHoteiHiyo.KeyPress, txtShitadoriCarTaxRitsu.KeyPress, txtShitadoriRecycleKin.KeyPress
		' Chr(13) is the carriage return that Enter produces.
		If eventArgs.KeyChar = Chr(13) Then
			' The arguments move forward, use tab stops only, search nested controls and wrap
			' after the last control.
			Me.SelectNextControl(CType(eventSender, System.Windows.Forms.Control), True, True, True, True)
			eventArgs.Handled = True
		End If

	End Sub
#End Region

#Region "コントロールのLeaveイベント"
	''' <summary>
	''' Work on leaving a field depends on its runtime type name, so only plain ComboBox and TextBox
	''' instances reach the inner branches.
	''' </summary>
	Private Sub Control_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtShitadoriCarTax.Leave, txtShitadoriCarZansaigaku.Leave, txtShitadoriCarJidoshaZeiZan.Leave, txtShitadoriCarJibaisekiZan.Leave, txtShitadoriCarDaikoHiyo.Leave, txtShitadoriCarSateiryokin.Leave, txtShitadoriCarSateiDay.Leave, CmbShitadoriCarGengo.Leave, txtShitadoriCarSateigaku.Leave, txtShitadoriCarSokoKyori.Leave, txtShitadoriCarShakenDay.Leave, CmbKazeiJigyoshaKbn.Leave, CmbShitadoriCarNoRikuun.Leave, txtShitadoriCarAzukariHoteiHiyo.Leave, txtShitadoriCarTaxRitsu.Leave, txtShitadoriRecycleKin.Leave

		Dim wkString As String
		Dim objTextBox As System.Windows.Forms.TextBox

		' GetType.Name gives the class name without namespace, for example "TextBox".
		wkString = eventSender.GetType.Name

		Select Case wkString

			' The era and transport-bureau combos have empty cases; only the tax-class combo does
			' work.
			Case "ComboBox"
				Select Case CType(eventSender, System.Windows.Forms.ComboBox).Name

						'元号は自動設定
					Case CmbShitadoriCarGengo.Name

						'陸運局の自動設定
					Case CmbShitadoriCarNoRikuun.Name

						'消費税計算区分設定
					Case CmbKazeiJigyoshaKbn.Name

						' Index 1 means the tax amount is entered by hand. Any other index forces
						' the tax to 0 and skips the tax box.
						If CmbKazeiJigyoshaKbn.SelectedIndex = 1 Then
							'取引分の場合

							txtShitadoriCarTax.Enabled = True

							'初期フォーカス
							txtShitadoriCarTax.Focus()
						Else
							'非課税及び課税の場合

							txtShitadoriCarTax.Text = 0

							'初期フォーカス（税率を表示しないため）
							txtShitadoriCarShoyusha.Focus()
							' Focus moves to the owner box before the tax box is disabled, so
							' focus is never left on a disabled control.
							txtShitadoriCarTax.Enabled = False

						End If

						'金額計算処理
						Call S_ReCalc(True)


				End Select

			' Date boxes are normalised with P_DateFormat style 4, and amount boxes get thousands
			' separators. Text that fails the date or number check is left as typed.
			Case "TextBox"
				objTextBox = CType(eventSender, System.Windows.Forms.TextBox)
				Select Case CType(eventSender, System.Windows.Forms.TextBox).Name
					Case txtShitadoriCarSateiDay.Name, txtShitadoriCarShakenDay.Name
						' The Trim with an appended space turns an empty or Nothing Text into ""
						' before the date check.
						If MidaVoStringProc.P_IsDate(Trim(objTextBox.Text & Space(1))) = True Then
							objTextBox.Text = MidaVoStringProc.P_DateFormat(4, Trim(objTextBox.Text & Space(1)))
						End If

					Case txtShitadoriCarSateiryokin.Name, txtShitadoriCarDaikoHiyo.Name, txtShitadoriCarAzukariHoteiHiyo.Name, txtShitadoriCarSokoKyori.Name, txtShitadoriCarJibaisekiZan.Name, txtShitadoriCarJidoshaZeiZan.Name, txtShitadoriRecycleKin.Name, txtShitadoriCarZansaigaku.Name, txtShitadoriCarTax.Name, txtShitadoriCarSateigaku.Name
						' For example "250000" becomes "250,000". Non-numeric text such as "abc"
						' is left unchanged.
						If VB.IsNumeric(Trim(objTextBox.Text & Space(1))) = True Then
							objTextBox.Text = MidaVoStringProc.P_NumFormatVB(Trim(objTextBox.Text & Space(1)), "#,##0")
						End If

						'金額計算処理
						Select Case CType(eventSender, System.Windows.Forms.TextBox).Name
							' Leaving remaining tax, insurance, recycling, outstanding loan or
							' appraisal amounts recalculates twice: first S_ReCalc(True), then
							' S_ReCalc(False). The appraisal fee, agency fee, held fee, mileage
							' and tax boxes are only reformatted.
							Case txtShitadoriCarJidoshaZeiZan.Name, txtShitadoriCarJibaisekiZan.Name, txtShitadoriRecycleKin.Name, txtShitadoriCarZansaigaku.Name, txtShitadoriCarTaxRitsu.Name, txtShitadoriCarSateigaku.Name
								'消費税の場合は後の処理
								If CType(eventSender, System.Windows.Forms.TextBox).Name <> txtShitadoriCarTax.Name Then
									Call S_ReCalc(True)
								End If

								Call S_ReCalc(False)
						End Select

					' The rate is kept to one decimal, so "10" becomes "10.0", before a
					' recalculation with False.
					Case txtShitadoriCarTaxRitsu.Name
						If VB.IsNumeric(Trim(objTextBox.Text & Space(1))) = True Then
							objTextBox.Text = MidaVoStringProc.P_NumFormatVB(Trim(objTextBox.Text & Space(1)), "##0.0")
						End If

						'金額計算処理
						Call S_ReCalc(False)

				End Select

		End Select

	End Sub
#End Region

#Region "TextBoxのクリックイベント"
	''' <summary>
	''' Only the middle button opens a picker: 1 for the car-name box and 2 for the car-kind box.
	''' Left, right and X buttons leave PubIntControl2 at 0.
	''' </summary>
	Private Sub TextBox_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtShidaroriCarShashu.MouseUp, txtShidaroriCarShamei.MouseUp
		'******************************************************
		'処理概要   :TextBoxクリック時処理
		'******************************************************

		PubIntControl2 = 0

		' Visual Basic cases do not fall through, so the empty Left and Right cases do nothing.
		Select Case e.Button
			Case System.Windows.Forms.MouseButtons.Left
			Case System.Windows.Forms.MouseButtons.Right
			Case System.Windows.Forms.MouseButtons.Middle

				Select Case CType(sender, System.Windows.Forms.TextBox).Name

					Case txtShidaroriCarShamei.Name
						PubIntControl2 = 1

					Case txtShidaroriCarShashu.Name
						PubIntControl2 = 2

				End Select

			Case System.Windows.Forms.MouseButtons.XButton1
			Case System.Windows.Forms.MouseButtons.XButton2
		End Select

		' This matches the Ctrl+F5 route, so both paths share S_SetFromNrkHojo.
		If PubIntControl2 <> 0 Then
			Call S_SetFromNrkHojo()
		End If

	End Sub
#End Region

#Region "コンボボックスのプルダウンオープン時処理"
	''' <summary>
	''' On Error Resume Next covers the case where ActiveControl is Nothing when the menu opens. The
	''' focused control then gets its IME disabled.
	''' </summary>
	Private Sub ToolStripMenuItem_DropDownOpening(ByVal sender As Object, ByVal e As System.EventArgs) Handles mSetEtc.DropDownOpening
		On Error Resume Next

		Dim strActiveControlName As String

		'アクティブコントロール名を取得
		strActiveControlName = Me.ActiveControl.Name

		'IMEModeの設定
		Me.ActiveControl.ImeMode = System.Windows.Forms.ImeMode.Disable

		On Error GoTo 0

	End Sub

#End Region

#Region "メニューコマンド処理"
	''' <summary>
	''' Every listed maintenance item first passes through P_MentenanceStart with the menu item's
	''' name. Only the transport-bureau item has follow-up work here.
	''' </summary>
	Private Sub MenuToolBar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mSetEtcLoan.Click, mSetEtcStaff.Click, mSetEtcFuzoku.Click, mSetEtcShokeihi.Click, mSetEtcJibaiSet.Click, mSetEtcSetRikuunkyoku.Click, mSetEtcSetHensokuki.Click, mSetEtcSetNiniShurui.Click, mSetEtcSetNiniNenrei.Click, mSetEtcSetSobihin.Click, mSetEtcSetHaikiryoUnit.Click, mSetEtcSetCarName.Click, mSetEtcSetCarKindName.Click

		Dim strRet As String

		'メンテナンス開始処理
		If Module1.P_MentenanceStart(sender.name.ToString) = False Then
			' A False start result ends the handler with no change.
			Exit Sub
		End If

		Select Case CType(sender, System.Windows.Forms.ToolStripMenuItem).Name

			' The current text is saved before the list is reloaded and then restored afterwards,
			' so the user's entry survives the reload.
			Case mSetEtcSetRikuunkyoku.Name
				'陸運局の設定value
				strRet = CmbShitadoriCarNoRikuun.Text & ""

				Call ComMjComboBox.S_SetComboBox_Rikuunkyoku(Me.CmbShitadoriCarNoRikuun)

				' Setting Text rather than SelectedIndex keeps the value even when it is no longer
				' in the new list.
				CmbShitadoriCarNoRikuun.Text = strRet

		End Select

	End Sub
#End Region

#Region "住所縦検索プレ処理"
	''' <summary>
	''' The active control is matched by its literal name, so renaming either box breaks Ctrl+F5
	''' without an error.
	''' </summary>
	Private Sub S_SetFromNrkHojoPre()

		PubIntControl2 = 0

		' Any other focused control leaves PubIntControl2 at 0, and no dialog opens.
		Select Case Me.ActiveControl.Name

			Case "txtShidaroriCarShamei"
				PubIntControl2 = 1
			Case "txtShidaroriCarShashu"
				PubIntControl2 = 2

		End Select

		If PubIntControl2 <> 0 Then
			Call S_SetFromNrkHojo()
		End If

	End Sub
#End Region

#Region "住所縦検索処理"
	''' <summary>
	''' Results come back through shared fields. PubStrArg0 is cleared first so a blank value after
	''' the modal dialog means nothing was chosen.
	''' </summary>
	Private Sub S_SetFromNrkHojo()

		' Without this reset, a value from an earlier dialog would be written into the boxes
		' again.
		PubStrArg0 = ""

		Select Case PubIntControl2

			Case 1
				PubIntControl1 = 1
				' Mode 2 also passes the current car name in PubStrArg2, so the car-kind picker
				' can start from it. Both modes set PubIntControl1 to 1 first.
				f_SetCarName.ShowDialog()

			Case 2
				PubIntControl1 = 1
				PubStrArg2 = Trim(txtShidaroriCarShamei.Text & Space(1))
				f_SetCarKind.ShowDialog()

		End Select

		' Both boxes are written only when PubStrArg0 is non-empty after the dialog closes.
		If PubStrArg0 <> "" Then

			Select Case PubIntControl2

				Case 1
					txtShidaroriCarShamei.Text = PubStrArg0

				Case 2
					' The car name is overwritten only when PubStrArg0 has non-blank content. If
					' PubStrArg0 is " ", it passes the outer check, the car name is kept, and only
					' the kind is set from PubStrArg1.
					If Trim(PubStrArg0 & Space(1)) <> "" Then
						txtShidaroriCarShamei.Text = PubStrArg0
					End If
					' The kind is always taken from PubStrArg1 in mode 2, even when the name is
					' kept.
					txtShidaroriCarShashu.Text = PubStrArg1

			End Select

		End If

	End Sub
#End Region

End Class
