' A dialog that edits one tax rate, an inclusive/exclusive tax mode and a fraction-rounding mode,
' then applies and saves them. Load fills the controls from Module1.P_GetZeirituOutOfArguments.
' The buttons, or F10 and F12, set ObjBlnUpdateMode and close the form. FormClosing runs
' P_DataCheck and cancels the close if it fails. FormClosed then compares the entries with
' PubDbl税率(1), PubInt税処理(1) and PubInt端数処理(1), may recalculate faMain and update those globals,
' and writes the three values to CarPrn07.dat.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Friend Class f_SetTax
	Inherits System.Windows.Forms.Form
	
	'---------------------------------------------------------------------------------------
	' フォーム内変数定義
	'---------------------------------------------------------------------------------------
	Private ObjOldDblTaxRitu As Double '税率初期値
	Private ObjDblTaxRitu As Double '税率
	Private ObjIntMinWidth As Integer
	Private ObjIntMinHeight As Integer
	''' <summary>
	''' Read by FormClosing and FormClosed to decide whether to validate and save; it stays False
	''' when the window is closed any other way.
	''' </summary>
	Private ObjBlnUpdateMode As Boolean 'True:更新終了
	
	Private Sub CmdButton_Click_1(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmdCancel.Click, CmdUpdate.Click
		'ボタン押下
		Dim ObjStrMsg As String '確認メッセージ
		
		Dim ObjStrName As String '発生元ボタン名
		' Reset on every press, so a declined cancel or a later plain close is never treated as an
		' update.
		ObjBlnUpdateMode = False 
		ObjStrName = CType(sender, System.Windows.Forms.Button).Name
		
		If ObjStrName = Me.CmdCancel.Name Then 
			'終了ボタン押下時
			ObjStrMsg = "更新せずに終了してよろしいですか？"
			' Any non-zero answer means the user declined, so the form stays open.
			If MidaVoMsgBox.P_MsgYorN(ObjStrMsg, 1, 1, 1) <> 0 Then Exit Sub
		ElseIf ObjStrName = Me.CmdUpdate.Name Then 
			'更新終了の場合
			ObjBlnUpdateMode = True
		End If
		
		Me.Close()
	End Sub
	
	
	Private Sub f_SetTax_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
		If ObjBlnUpdateMode = True Then 
			If P_DataCheck() = False Then 
				' Cancelling the close keeps the dialog open for correction. Clearing the flag
				' means a later close through the title bar neither validates nor saves.
				e.Cancel = True
				ObjBlnUpdateMode = False
				Exit Sub
			End If
		End If
	End Sub
	
	Private Sub SetTax_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
		Dim KeyCode As Short = e.KeyCode
		' KeyData divided by &H10000 leaves the modifier bits, so Shift is 1 for Shift, 2 for Ctrl
		' and 4 for Alt. F10 and F12 act only when no modifier is held.
		Dim Shift As Short = e.KeyData \ &H10000
		Dim ctl As Short
		If e.Modifiers = System.Windows.Forms.Keys.Control Then
			ctl = 1
		Else
			ctl = 0
		End If
		If ctl = 0 Then 
			If Shift = 0 Then
				Select Case KeyCode
					Case System.Windows.Forms.Keys.F1 To System.Windows.Forms.Keys.F9
					Case System.Windows.Forms.Keys.F10
						' F10 follows the same path as the update button, and F12 follows the
						' cancel path, including its confirmation.
						Call CmdButton_Click_1(Me.CmdUpdate, e)
					Case System.Windows.Forms.Keys.F11
					Case System.Windows.Forms.Keys.F12
						Call CmdButton_Click_1(Me.CmdCancel, e)
				End Select
			Else
				Select Case KeyCode
					Case System.Windows.Forms.Keys.F1 To System.Windows.Forms.Keys.F6
				End Select
			End If
		Else
			Select Case KeyCode
				Case System.Windows.Forms.Keys.F11
				Case System.Windows.Forms.Keys.F12
				Case System.Windows.Forms.Keys.F1 To System.Windows.Forms.Keys.F10
			End Select
		End If
	End Sub
	
	Private Sub SetTax_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		Me.Text = "消費税率初期値設定"
		'キーイベントが取得できるようにする
		Me.KeyPreview = True

		
		' フォームのサイズを記憶
		ObjIntMinWidth = Me.Width
		' The size at load becomes the minimum that f_SetTax_Resize enforces.
		ObjIntMinHeight = Me.Height

		Me.txtTaxRitsu.TabIndex = 0
		Me.GroupBox1.TabIndex = 1
		Me.RbtnTaxShoriSoto0.TabIndex = 2
		Me.RbtnTaxShoriUchi1.TabIndex = 3
		Me.GroupBox2.TabIndex = 4
		Me.RbtnTaxHasuSute0.TabIndex = 5
		Me.RbtnTaxHasuRound1.TabIndex = 6
		Me.RbtnTaxHasuAge2.TabIndex = 7
		Dim ObjVarData As Double
		Dim ObjIntTaxTextIndexs As Integer 
		' These indexes, passed to P_GetZeirituOutOfArguments, choose the radio buttons below. A
		' tax index of 0 checks RbtnTaxShoriSoto0 and any other value checks RbtnTaxShoriUchi1. A
		' rounding index outside 0 to 2 falls back to RbtnTaxHasuSute0.
		Dim ObjIntTaxHasuIndexs As Integer
		' 消費税率取得
		ObjVarData = Module1.P_GetZeirituOutOfArguments(ObjIntTaxTextIndexs, ObjIntTaxHasuIndexs)
		Me.txtTaxRitsu.Text = ObjVarData
		ObjOldDblTaxRitu = CDbl(Me.txtTaxRitsu.Text)
		'消費税処理
		If ObjIntTaxTextIndexs = 0 Then 
			Me.RbtnTaxShoriSoto0.Checked = True
		Else
			Me.RbtnTaxShoriUchi1.Checked = True
		End If
		'税額端数処理
		Select Case ObjIntTaxHasuIndexs
			Case 0
				Me.RbtnTaxHasuSute0.Checked = True
					
			Case 1
				Me.RbtnTaxHasuRound1.Checked = True
			Case 2
				Me.RbtnTaxHasuAge2.Checked = True
					
			Case Else
				Me.RbtnTaxHasuSute0.Checked = True
		End Select
		
	End Sub
	
	Private Sub SetTax_FormClosed(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
		Dim ObjDblTaxRitsu As Double 
		Dim ObjIntHasu As Integer 
		Dim ObjstrMsg As String
		Dim ObjIntTaxShori As Integer 
		
		'更新されない場合
		If ObjBlnUpdateMode = False Then
			' With no update the form is disposed, leaving the globals and the file untouched.
			Me.Dispose()
			Exit Sub
		End If
		
		Dim ObjBlnReCalc As Boolean 
		'税率取得
		ObjDblTaxRitsu = CDbl(Me.txtTaxRitsu.Text)
		
		'税処理
		If Me.RbtnTaxShoriSoto0.Checked = True Then 
			ObjIntTaxShori = 0
		ElseIf Me.RbtnTaxShoriUchi1.Checked = True Then 
			ObjIntTaxShori = 1
		End If
		
		'端数処理
		If Me.RbtnTaxHasuSute0.Checked = True Then 
			ObjIntHasu = 0
		ElseIf Me.RbtnTaxHasuRound1.Checked = True Then 
			ObjIntHasu = 1
		ElseIf Me.RbtnTaxHasuAge2.Checked = True Then 
			ObjIntHasu = 2
		End If
		
		' The comparison is exact Double equality. If the rate and both modes match the current
		' globals, no prompt appears and nothing is recalculated.
		If ObjDblTaxRitsu = PubDbl税率(1) And ObjIntHasu = PubInt端数処理(1) And ObjIntTaxShori = PubInt税処理(1) Then
			'何も変わっていない場合、計算は行なわない
			ObjBlnReCalc = False
		Else
			ObjstrMsg = "設定した消費税の設定値と画面上の消費税の設定値が異なります。" & vbCrLf & vbCrLf & "設定した消費税の設定値を画面上のデータに反映（再計算）しますか？" & vbCrLf & vbCrLf & "［は　い］：再計算します。" & vbCrLf & vbCrLf & "［いいえ］：画面上の設定値で継続します。"
			If MidaVoMsgBox.P_MsgYorN(ObjstrMsg, 1, 1, 1) <> 0 Then 
				ObjBlnReCalc = False ' 計算は行わない
			Else
				ObjBlnReCalc = True ' 計算は行う
			End If
		End If
		
		
		
		' Reached only when a value changed and the user answered 0 to the prompt. The globals are
		' updated only on this path.
		If ObjBlnReCalc = True Then 
			'foremainにて値があればＯＫようにﾌﾗｸﾞを立てる
			ObjBlnReCalc = False
			If VB.IsNumeric(VB.Trim(faMain.txtSharyoHontaiKakaku.Text & Space(1))) = True Then 
				If CDbl(VB.Trim(faMain.txtSharyoHontaiKakaku.Text & Space(1))) <> 0 Then ObjBlnReCalc = True
			End If
			If VB.IsNumeric(VB.Trim(faMain.txtYobi1Money.Text & Space(1))) = True Then 
				If CDbl(VB.Trim(faMain.txtYobi1Money.Text & Space(1))) <> 0 Then ObjBlnReCalc = True
			End If
			If VB.IsNumeric(VB.Trim(faMain.lblSahryoHontaiKazeiTaishoGaku.Text & Space(1))) = True Then 
				If CDbl(VB.Trim(faMain.lblSahryoHontaiKazeiTaishoGaku.Text & Space(1))) <> 0 Then ObjBlnReCalc = True
			End If
			If VB.IsNumeric(VB.Trim(faMain.lblFuzokuKin.Text & Space(1))) = True Then 
				If CDbl(VB.Trim(faMain.lblFuzokuKin.Text & Space(1))) <> 0 Then ObjBlnReCalc = True
			End If
			If VB.IsNumeric(VB.Trim(faMain.lblFuzokuTokubetsuKin.Text & Space(1))) = True Then 
				If CDbl(VB.Trim(faMain.lblFuzokuTokubetsuKin.Text & Space(1))) <> 0 Then ObjBlnReCalc = True
			End If
			If VB.IsNumeric(VB.Trim(faMain.txtYobi2Money.Text & Space(1))) = True Then 
				If CDbl(VB.Trim(faMain.txtYobi2Money.Text & Space(1))) <> 0 Then ObjBlnReCalc = True
			End If
			If VB.IsNumeric(VB.Trim(faMain.lblShohiyouKazeiKinKei.Text & Space(1))) = True Then 
				If CDbl(VB.Trim(faMain.lblShohiyouKazeiKinKei.Text & Space(1))) <> 0 Then ObjBlnReCalc = True
			End If
			If VB.IsNumeric(VB.Trim(faMain.lblShohiyouHiKazeiKinKei.Text & Space(1))) = True Then 
				If CDbl(VB.Trim(faMain.lblShohiyouHiKazeiKinKei.Text & Space(1))) <> 0 Then ObjBlnReCalc = True
			End If
			If VB.IsNumeric(VB.Trim(faMain.lblTaxKinAllKei.Text & Space(1))) = True Then 
				If CDbl(VB.Trim(faMain.lblTaxKinAllKei.Text & Space(1))) <> 0 Then ObjBlnReCalc = True
			End If
			If VB.IsNumeric(VB.Trim(faMain.lblSogokeiKin.Text & Space(1))) = True Then 
				If CDbl(VB.Trim(faMain.lblSogokeiKin.Text & Space(1))) <> 0 Then ObjBlnReCalc = True
			End If
			If VB.IsNumeric(VB.Trim(faMain.lblSogokeiZeikomiKin.Text & Space(1))) = True Then 
				If CDbl(VB.Trim(faMain.lblSogokeiZeikomiKin.Text & Space(1))) <> 0 Then ObjBlnReCalc = True
			End If
			
			' The old global values are passed first and the new entries second, so faMain's
			' amounts can be converted from one setting to the other. The globals are overwritten
			' only after this call.
			Call P_ReCalc_fMain_TaxShoriChange(PubDbl税率(1), PubInt税処理(1), PubInt端数処理(1), ObjDblTaxRitsu, ObjIntTaxShori, ObjIntHasu)
			
			PubDbl税率(1) = ObjDblTaxRitsu
			PubInt端数処理(1) = ObjIntHasu
			PubInt税処理(1) = ObjIntTaxShori
			
			'メインフレームの表示を設定する
			Call S_SetForm_fMainFrmWork()
		End If
		
		' The file is written whenever the update was confirmed, even when the user chose not to
		' recalculate. In that case the file and the globals can differ.
		On Error GoTo SetTaxData_W_ERR
		' 書き込みモードでファイルをオープン
		FileOpen(1, PubStrCurrentPath & "CarPrn07.dat", OpenMode.Output)
		'01012-08/20　書き込み順変更「税率，税額外税内税，端数処理」
		PrintLine(1, CStr(ObjDblTaxRitsu))
		PrintLine(1, CStr(ObjIntTaxShori))
		PrintLine(1, CStr(ObjIntHasu))
		FileClose(1)
		Me.Dispose()
		Exit Sub
		
SetTaxData_W_ERR: 
		' The message shows the error text and its number. FileClose then runs under Resume Next
		' so that a failed open does not raise a second error.
		ObjstrMsg = "設定値の書き込みに失敗しました。" & vbCrLf & ErrorToString(Err.Number) & vbCrLf & CStr(Err.Number)
		Call MidaVoMsgBox.S_MsgBox(ObjstrMsg, "S", 1)
		On Error Resume Next 
		FileClose(1)
		
		
	End Sub
	
	Private Sub f_SetTax_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
		' フォームのサイズの最小値を制限する
		On Error Resume Next
		' Resume Next keeps a failed resize during minimise or layout from raising an error.
		If Me.Width < ObjIntMinWidth Then Me.Width = ObjIntMinWidth
		If Me.Height < ObjIntMinHeight Then Me.Height = ObjIntMinHeight
		On Error GoTo 0
	End Sub
	
	Private Sub txtImeControl_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTaxRitsu.GotFocus
		Dim ObjTxt As System.Windows.Forms.TextBox
		If CStr(sender.GetType.Name) = "ComboBox" Then
			'コンボボックスの場合
			Dim ObjStrCmbName As String
			ObjStrCmbName = CType(sender, System.Windows.Forms.ComboBox).Name
		Else
			'テキストボックスの場合
			Select Case CStr(CType(sender, System.Windows.Forms.TextBox).Name)
				Case Me.txtTaxRitsu.Name
					ObjTxt = CType(sender, System.Windows.Forms.TextBox)
					' For TextBox senders, input-method conversion is turned off so the rate is
					' typed directly.
					ObjTxt.ImeMode = System.Windows.Forms.ImeMode.Disable '無効
				Case Else
					ObjTxt = CType(sender, System.Windows.Forms.TextBox)
					ObjTxt.ImeMode = System.Windows.Forms.ImeMode.Disable '無効
			End Select
			
		End If
		
	End Sub
	
	Private Sub S_EnterKeyToNextControl(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtTaxRitsu.KeyPress, RbtnTaxShoriSoto0.KeyPress, RbtnTaxShoriUchi1.KeyPress, RbtnTaxHasuAge2.KeyPress, RbtnTaxHasuRound1.KeyPress, RbtnTaxHasuSute0.KeyPress
		If e.KeyChar = Chr(Keys.Return) Then 
			' Focus moves forward through the tab order set in Load and wraps after the last
			' control.
			SelectNextControl(CType(sender, System.Windows.Forms.Control), True, True, True, True)
			'Enterキーを押したときのビープ音を出さないようにする
			e.Handled = True
		End If
	End Sub
	
	Private Sub S_SelectAllEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTaxRitsu.Enter
		
		If CStr(sender.GetType.Name) = "ComboBox" Then 
			'コンボボックスの場合
			Dim ObjCmb As System.Windows.Forms.ComboBox
			ObjCmb = CType(sender, System.Windows.Forms.ComboBox)
			ObjCmb.SelectAll()
		Else
			'テキストボックスの場合
			Dim ObjTxt As System.Windows.Forms.TextBox
			ObjTxt = CType(sender, System.Windows.Forms.TextBox)
			' Selecting the whole text on entry means typing replaces the old rate.
			ObjTxt.SelectAll()
		End If
		
	End Sub
	
	'入力項目のチェック
	Private Function P_DataCheck() As Boolean
		Dim ObjintShosuketa As Integer
		Dim ObjBlnFlg As Boolean
		Dim ObjStrRitsu As String
		ObjBlnFlg = False 
		'税率の入力チェック
		If VB.IsNumeric(VB.Trim(Me.txtTaxRitsu.Text & Space(1))) = False Then
			Call MidaVoMsgBox.S_MsgBox("０～１００の数値を入力して下さい。", "S", 1)
			Me.txtTaxRitsu.Focus()
		ElseIf CDbl(Me.txtTaxRitsu.Text) > 100 Then 
			Call MidaVoMsgBox.S_MsgBox("０～１００の数値を入力して下さい。", "S", 1)
			Me.txtTaxRitsu.Focus()
		ElseIf CDbl(Me.txtTaxRitsu.Text) < 0 Then 
			Call MidaVoMsgBox.S_MsgBox("０～１００の数値を入力して下さい。", "S", 1)
			Me.txtTaxRitsu.Focus()
		Else
			
			' Fix drops the fraction. For "8.5", Fix gives 8, which is not 8.5, so the user is
			' asked to confirm one decimal digit. For "8.0" both sides are 8, and the text is
			' rewritten as "8".
			If VB.Fix(Me.txtTaxRitsu.Text) <> CDbl(Me.txtTaxRitsu.Text) Then
				ObjStrRitsu = Me.txtTaxRitsu.Text
				ObjintShosuketa = MidaVoStringProc.P_NumGetShosuKeta(ObjStrRitsu)
				If ObjintShosuketa > 0 Then
					If MidaVoMsgBox.P_MsgYorN("小数桁が " & CStr(ObjintShosuketa) & " 桁ありますが、よろしいですか？", 1, 1, 1) <> 0 Then
						Me.txtTaxRitsu.Focus()
						' Exiting here leaves the return value at its default, False, so
						' FormClosing cancels the close.
						Exit Function
					End If
				End If
			Else
				Me.txtTaxRitsu.Text = CStr(VB.Fix(Me.txtTaxRitsu.Text)) '小数点の下がなければ整数変換
			End If
			ObjBlnFlg = True
		End If
		' True only when the rate passed every check and any decimal digits were confirmed.
		P_DataCheck = ObjBlnFlg
	End Function
End Class
