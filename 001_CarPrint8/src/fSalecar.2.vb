' Lets the user edit one vehicle-for-sale record, with the save decided when the form closes. Load
' fixes the tab order, fills every combo box, loads the fields through P_FormSet and then sets
' ObjBlnCheck to True. Any close (button, F12 or window close) goes through FormClosing. If
' P_CheckChenge returns True and ObjBlnCheck is still True, P_DataCheck must pass before P_Update
' runs. Cancel clears ObjBlnCheck, so that close skips the check and the save. KeyPreview sends
' function keys to the button handlers, Enter moves focus forward, and entering a field selects
' its text and sets its IME mode.
Option Compare Text
#Region "Imports"
Imports CP8GETNTP.MjGetNtp
Imports CP8GETEV.MjEventSystem
Imports CarPrint8.ComLibrary
Imports CarPrint8.MidaVo.MjSubroutine
Imports CarPrint8.MidaVo.MjEigo
Imports CarPrint8.MidaVo.MjMonth
Imports CarPrint8.MidaVo
Imports CarPrint8.ComMjComboBox
Imports CarPrint8.MidaVoText

#End Region
Partial Friend Class fSalecar
	Inherits System.Windows.Forms.Form

	''' <summary>
	''' Declared WithEvents so the Handles clauses below can bind to these controls.
	''' </summary>
	Public WithEvents CmbRikuunKyoku As System.Windows.Forms.ComboBox
	Public WithEvents CmbHaikiryoUnit As System.Windows.Forms.ComboBox
	Public WithEvents CmdCancel As System.Windows.Forms.Button
	Public WithEvents mSetEtc As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents mSetEtcLoan As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents mSetEtcStaff As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents mSetEtcFuzoku As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents mSetEtcShokeihi As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents mSetEtcJibaiSet As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents CmbShuHukuUmu As System.Windows.Forms.ComboBox
	Public WithEvents Label27 As System.Windows.Forms.Label


	''' <summary>
	''' Closing raises FormClosing, so leaving through this button still validates and saves while
	''' ObjBlnCheck is True.
	''' </summary>
	Private Sub CmdExit_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmdExit.Click
		Me.Close()
	End Sub


	Private Sub CmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdCancel.Click

		' Any result other than 0 leaves the form open and changes nothing.
		If MidaVoMsgBox.P_MsgYorN("入力値を反映せずに終了しますが、よろしいですか？", 1, 1, 1) <> 0 Then Exit Sub

		' Clearing the flag before closing makes FormClosing skip the check and the save, so the
		' edits are dropped.
		ObjBlnCheck = False
		Me.Close()

	End Sub

	'車台番号の頭文字取得処理実行
	Private Sub CmdGetShadaiHead_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdGetShadaiHead.Click

		'車台頭番取得
		txtShadaiBango.Text = MidaVoTranslator.P_GetShadaiNoHeadFrmKatashiki(txtKatashiki.Text)

	End Sub

	Private Sub fSalecar_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

		' A False result lets the close finish with no validation or save.
		If P_CheckChenge() = False Then Exit Sub

		If ObjBlnCheck = True Then
			If P_DataCheck() = False Then
				' Cancelling keeps the form open so the user can correct the input; nothing is
				' saved.
				e.Cancel = True
				Exit Sub
			End If

			' Runs only after validation passes, while the form is still open.
			P_Update()
		End If

	End Sub


	Private Sub fSalecar_FormClosed(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
		' Releases the form's resources once it has closed; this instance cannot be shown again.
		Me.Dispose()
	End Sub


	Private Sub fSalecar_KeyDown(ByVal sender As System.Object, _
					  ByVal e As System.Windows.Forms.KeyEventArgs) _
			  Handles Me.KeyDown

		'ctrlキーが押されたか調べる
		Dim b_Ctrl As Short
		Dim KeyCode As Short = e.KeyCode
		' Modifier flags sit above the low 16 bits of KeyData, so this is 0 only with no modifier.
		' For example, Shift+F3 gives &H10072 \ &H10000 = 1. Ctrl+Shift and Alt also give non-zero
		' values.
		Dim Shift As Short = e.KeyData \ &H10000

		'※KeyEventArgs.Alt,Control,Shiftは
		'　.NET Framework 1.1以降に対応

		If (e.Modifiers = Keys.Control) Then
			' Set only when Control is the sole modifier, because Modifiers must equal
			' Keys.Control exactly. Ctrl+Shift therefore falls into the Shift branch.
			b_Ctrl = 1
		Else
			b_Ctrl = 0
		End If

		If b_Ctrl = 0 Then
			' Unmodified keys: F3 fills the chassis prefix, F9 cancels and F12 exits. The other
			' cases do nothing.
			If Shift = 0 Then
				Select Case KeyCode
					Case System.Windows.Forms.Keys.F1
					Case System.Windows.Forms.Keys.F2
					Case System.Windows.Forms.Keys.F3
						' Calling the click handler directly runs exactly what a button click
						' would.
						CmdGetShadaiHead_Click(CmdGetShadaiHead, e)
					Case System.Windows.Forms.Keys.F4
					Case System.Windows.Forms.Keys.F5
					Case System.Windows.Forms.Keys.F6

					Case System.Windows.Forms.Keys.F7
					Case System.Windows.Forms.Keys.F8
					Case System.Windows.Forms.Keys.F9
						CmdCancel_Click(CmdCancel, e)
					Case System.Windows.Forms.Keys.F10

					Case System.Windows.Forms.Keys.F11
					Case System.Windows.Forms.Keys.F12
						CmdExit_Click(CmdExit, e)

				End Select
			Else
				'************
				'Shiftは使用不可
				'************
				Select Case KeyCode
					' Shift, Alt and combined modifiers have no actions; these empty cases consume
					' nothing.
					Case System.Windows.Forms.Keys.F1
					Case System.Windows.Forms.Keys.F2
					Case System.Windows.Forms.Keys.F3
					Case System.Windows.Forms.Keys.F4
					Case System.Windows.Forms.Keys.F5
					Case System.Windows.Forms.Keys.F6
				End Select
			End If
		Else
			' With Ctrl alone, only Ctrl+F5 does anything.
			Select Case KeyCode
				Case System.Windows.Forms.Keys.F11

				Case System.Windows.Forms.Keys.F12

				Case System.Windows.Forms.Keys.F1

				Case System.Windows.Forms.Keys.F2

				Case System.Windows.Forms.Keys.F3

				Case System.Windows.Forms.Keys.F4

				Case System.Windows.Forms.Keys.F5
					S_SetFromNrkHojoPre()
				Case System.Windows.Forms.Keys.F6

				Case System.Windows.Forms.Keys.F7

				Case System.Windows.Forms.Keys.F8

				Case System.Windows.Forms.Keys.F9

				Case System.Windows.Forms.Keys.F10

			End Select
		End If

	End Sub

	Private Sub fSalecar_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load

		'フォームタイトル
		Me.Text = "販売車両設定"
		' Lets the form's KeyDown see keys before the focused control does, so the function keys
		' work from any field.
		Me.KeyPreview = True

		' Tab stops are numbered in sequence from 0. A field inserted into this list pushes every
		' later field down by one automatically.
		Dim PnTabIndex As Integer = 0

		'***** タブインデックス設定 *****

		'新中区分
		CmbShinChuKbn.TabIndex = PnTabIndex
		PnTabIndex = PnTabIndex + 1
		'車名
		txtCarShamei.TabIndex = PnTabIndex
		PnTabIndex = PnTabIndex + 1
		'車種
		txtCarShashu.TabIndex = PnTabIndex
		PnTabIndex = PnTabIndex + 1
		'グレード
		txtGrade.TabIndex = PnTabIndex
		PnTabIndex = PnTabIndex + 1
		'色
		txtColor.TabIndex = PnTabIndex
		PnTabIndex = PnTabIndex + 1
		'排気量
		txtHaikiryo.TabIndex = PnTabIndex
		PnTabIndex = PnTabIndex + 1
		'排気量ユニット
		CmbHaikiryoUnit.TabIndex = PnTabIndex
		PnTabIndex = PnTabIndex + 1
		'ドア数
		txtDoor.TabIndex = PnTabIndex
		PnTabIndex = PnTabIndex + 1
		'変速機
		CmbHensokuki.TabIndex = PnTabIndex
		PnTabIndex = PnTabIndex + 1
		'型式
		txtKatashiki.TabIndex = PnTabIndex
		PnTabIndex = PnTabIndex + 1
		'装備品
		txtSobihin.TabIndex = PnTabIndex
		PnTabIndex = PnTabIndex + 1
		'車両本体価格
		txtSharyoHontaiKin.TabIndex = PnTabIndex
		PnTabIndex = PnTabIndex + 1
		'自動車取得税金
		txtJidoushaShtokuTaxkin.TabIndex = PnTabIndex
		PnTabIndex = PnTabIndex + 1
		'陸運局
		CmbRikuunKyoku.TabIndex = PnTabIndex
		PnTabIndex = PnTabIndex + 1
		'一連指定番号１
		txtNumber1.TabIndex = PnTabIndex
		PnTabIndex = PnTabIndex + 1
		'一連指定番号記号
		txtNumberKigo.TabIndex = PnTabIndex
		PnTabIndex = PnTabIndex + 1
		'一連指定番号２
		txtNumber2.TabIndex = PnTabIndex
		PnTabIndex = PnTabIndex + 1
		'車台番号
		txtShadaiBango.TabIndex = PnTabIndex
		PnTabIndex = PnTabIndex + 1
		'元号
		CmbGengo.TabIndex = PnTabIndex
		PnTabIndex = PnTabIndex + 1
		'年式型式
		txtNenshiki_Katashiki.TabIndex = PnTabIndex
		PnTabIndex = PnTabIndex + 1
		'走行距離
		txtSokoKyori.TabIndex = PnTabIndex
		PnTabIndex = PnTabIndex + 1
		'車検有効期限
		txtShakenYukoKigen.TabIndex = PnTabIndex
		PnTabIndex = PnTabIndex + 1
		'点検簿有無
		CmbTenkenboUmu.TabIndex = PnTabIndex
		PnTabIndex = PnTabIndex + 1
		'使用区分
		CmbSiyoKubun.TabIndex = PnTabIndex
		' The repair-history combo is last, at index 24 (25 fields numbered 0 to 24). No increment
		' follows it.
		PnTabIndex = PnTabIndex + 1
		'修復歴有無
		CmbShuHukuUmu.TabIndex = PnTabIndex

		'***** コンボボックス設定 *****

		'元号
		S_SetComboBox_Gengo(CmbGengo)
		S_SetComboBox_ShinChu(Me.CmbShinChuKbn)		'新中区分
		S_SetComboBox_ShiyouKubun(Me.CmbSiyoKubun)		'使用区分
		S_SetComboBox_TenkenboUmu(Me.CmbTenkenboUmu)	'点検簿
		S_SetComboBox_Hensokuki(Me.CmbHensokuki)		'変速機
		S_SetComboBox_HaikiryoUnit(Me.CmbHaikiryoUnit)	'排気量

		S_SetComboBox_Rikuunkyoku(Me.CmbRikuunKyoku)	'陸運局
		S_SetComboBox_ShuHukuUmu(Me.CmbShuHukuUmu)		'修復歴

		' Runs only after every combo list is filled. If it fails, a message is shown but the form
		' still opens and ObjBlnCheck is still set to True.
		If P_FormSet() = False Then
			Call MidaVoMsgBox.S_MsgBox("P_FormSetError", "S", 1)
		End If

		' Set last, so the save-on-close path is armed only after loading has finished.
		ObjBlnCheck = True

	End Sub


	'** 汎用関数 **

	Private Sub S_TextBoxSelectAll(ByVal eventSender As System.Object, ByVal e As System.EventArgs) Handles txtNumber1.Enter, txtNumber2.Enter, txtNumberKigo.Enter, txtShadaiBango.Enter, txtKatashiki.Enter, txtSobihin.Enter, txtCarShamei.Enter, txtCarShashu.Enter, txtGrade.Enter, txtHaikiryo.Enter, txtNenshiki_Katashiki.Enter, txtColor.Enter, txtShakenYukoKigen.Enter, txtSokoKyori.Enter, txtSharyoHontaiKin.Enter, txtDoor.Enter, txtJidoushaShtokuTaxkin.Enter

		'******************************
		'入力項目をすべて選択状態にする
		'******************************
		Dim tx As TextBox = CType(eventSender, TextBox)
		' Runs on Enter, so moving in by Tab or by the Enter key leaves the whole value selected
		' and ready to be typed over.
		tx.SelectAll()

	End Sub

	Private Sub TextBox_IME_CONTROL_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtNumber1.GotFocus, txtNumber2.GotFocus, txtNumberKigo.GotFocus, txtShadaiBango.GotFocus, txtKatashiki.GotFocus, txtSobihin.GotFocus, txtCarShamei.GotFocus, txtCarShashu.GotFocus, txtGrade.GotFocus, txtHaikiryo.GotFocus, txtNenshiki_Katashiki.GotFocus, txtColor.GotFocus, txtShakenYukoKigen.GotFocus, txtSokoKyori.GotFocus, txtSharyoHontaiKin.GotFocus, txtDoor.GotFocus, txtJidoushaShtokuTaxkin.GotFocus

		'***************************************
		'テキストボックス編集制御(日本語編集 or 半角英字)
		'***************************************
		Dim tx As TextBox = CType(sender, TextBox)

		'** コントロール名取得
		Select Case CType(sender, TextBox).Name
			' Numeric, number-plate digit and date-like fields disable the IME, so input stays
			' half-width.
			Case txtHaikiryo.Name, txtDoor.Name, txtSharyoHontaiKin.Name, txtJidoushaShtokuTaxkin.Name, txtNumber1.Name, txtNumber2.Name, txtNenshiki_Katashiki.Name, txtSokoKyori.Name, txtShakenYukoKigen.Name 				'英数字
				tx.ImeMode = System.Windows.Forms.ImeMode.Disable
			Case txtCarShamei.Name, txtCarShashu.Name, txtGrade.Name, txtColor.Name, txtSobihin.Name, CmbRikuunKyoku.Name, txtNumberKigo.Name	'漢字
				' Name and description fields open in Hiragana input for Japanese text.
				tx.ImeMode = System.Windows.Forms.ImeMode.Hiragana
			Case txtKatashiki.Name, txtShadaiBango.Name				'型式
				' Off, unlike Disable, leaves the IME available for the user to switch on in model
				' and chassis fields.
				tx.ImeMode = System.Windows.Forms.ImeMode.Off
		End Select

	End Sub

	Private Sub TextBox_IME_CONTROL_COMBO_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmbRikuunKyoku.GotFocus, CmbHensokuki.GotFocus, CmbHaikiryoUnit.GotFocus

		'***************************************
		'テキストボックス編集制御(日本語編集 or 半角英字)
		'***************************************
		Dim tx As ComboBox = CType(sender, ComboBox)

		'** コントロール名取得
		Select Case CType(sender, ComboBox).Name
			' Combo-box counterpart of the text-box IME rule. Because of Option Compare Text,
			' these name matches ignore case.
			Case CmbRikuunKyoku.Name							'漢字
				tx.ImeMode = System.Windows.Forms.ImeMode.Hiragana
			Case CmbHensokuki.Name, CmbHaikiryoUnit.Name		'英数字
				tx.ImeMode = System.Windows.Forms.ImeMode.Off
		End Select

	End Sub

	'############################################################################################################
	'■機能：Enterキー押下で自動的にフォーカスを移動する
	'■引数：ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs
	'■戻値：なし
	'############################################################################################################
	Private Sub S_EnterKeyToNextControl(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles _
				 CmbTenkenboUmu.KeyPress, _
				 CmbSiyoKubun.KeyPress, _
				 txtNumber1.KeyPress, _
				 txtNumber2.KeyPress, _
				 txtNumberKigo.KeyPress, _
				 txtShadaiBango.KeyPress, _
				 txtKatashiki.KeyPress, _
				 txtSobihin.KeyPress, _
				 txtCarShamei.KeyPress, _
				 txtCarShashu.KeyPress, _
				 txtGrade.KeyPress, _
				 txtHaikiryo.KeyPress, _
				 txtNenshiki_Katashiki.KeyPress, _
				 txtColor.KeyPress, _
				 txtShakenYukoKigen.KeyPress, _
				 txtSokoKyori.KeyPress, _
				 txtSharyoHontaiKin.KeyPress, _
				 txtDoor.KeyPress, _
				 txtJidoushaShtokuTaxkin.KeyPress, _
				 CmbRikuunKyoku.KeyPress, _
				 CmbHensokuki.KeyPress, _
				 CmbHaikiryoUnit.KeyPress, _
				 CmbGengo.KeyPress, _
				 CmbShinChuKbn.KeyPress, _
				 CmbShuHukuUmu.KeyPress

		' Only the Return character acts here; any other key passes through untouched.
		If e.KeyChar = Microsoft.VisualBasic.ChrW(Keys.Return) Then

			'次のコントロールへフォーカスを移動する
			Me.SelectNextControl(CType(sender, Control), True, True, True, True)
			' Marks the key as handled so the control does not also process the Return character.
			e.Handled = True

		End If

	End Sub

End Class
