' Edits one accessory entry in a settings form and saves it to CarPrn03.ini. On load, the incoming
' values from PubStrArg1 to PubStrArg4 are copied into two sets of boxes: the _0 boxes are edited,
' and the _1 boxes keep the originals. Closing the form is where saving happens. If any _0 value
' differs from its _1 copy, P_DataCheck validates and reformats the input, then P_Update writes
' it. Success is recorded by setting the shared PubStrArg0 to "1".
Option Compare Text
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Imports Microsoft.VisualBasic.Compatibility

Friend Class f_SetAccessorie
	Inherits System.Windows.Forms.Form
	
	''' <summary>
	''' Taken from the designed size in Load; Resize uses it and the height below to stop the window
	''' shrinking.
	''' </summary>
	Dim ObjIntMinWidth As Integer 'ウインドウ幅の最小値を保持する
	Dim ObjIntMinHeight As Integer 'ウインドウ高さの最小値を保持する
	
	Private Sub CmdExit_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmdExit.Click
		Me.Close()
	End Sub
	
	Private Sub f_SetAccessorie_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
		Dim WowStr As String
		
		' The _1 boxes still hold the loaded values, so when all three pairs match, the form
		' closes without checking or writing anything.
		If _付属品名_0.Text = _付属品名_1.Text And _付属品数_0.Text = _付属品数_1.Text And txtFuzokuhinUnitPrice_0.Text = txtFuzokuhinUnitPrice_1.Text Then
			'項目の変更がなにも行われていない
		Else
			'せってい出来るか
			If Not P_DataCheck Then
				' Cancelling keeps the form open so the user can correct the field that
				' P_DataCheck focused.
				e.Cancel = True
				Exit Sub
			End If
			
			If P_Update = False Then
				
				' The close is not cancelled after a failed write, so the edit is lost once this
				' message is dismissed.
				WowStr = "設定に失敗しました。"
				MidaVoMsgBox.S_MsgBox(WowStr, "S", 1)
				
			Else
				
				PubStrArg0 = "1"
				
			End If
		End If
	End Sub
	
	Private Sub SetAccessorie_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
		Dim CtrlFlg As Short
		Dim KeyCode As Short = e.KeyCode
		' Modifier flags sit above the low 16 bits of KeyData. For example, Shift+F12 is &H1007B,
		' which divides to 1, so this is non-zero whenever any modifier is held.
		Dim Shift As Short = e.KeyData \ &H10000
		
		If e.Modifiers = System.Windows.Forms.Keys.Control Then
			CtrlFlg = 1
		Else
			CtrlFlg = 0
		End If
		
		If CtrlFlg = 0 Then
			If Shift = 0 Then
				Select Case KeyCode
					Case System.Windows.Forms.Keys.F1
					Case System.Windows.Forms.Keys.F2
					Case System.Windows.Forms.Keys.F3
					Case System.Windows.Forms.Keys.F4
					Case System.Windows.Forms.Keys.F5
					Case System.Windows.Forms.Keys.F6
					Case System.Windows.Forms.Keys.F7
					Case System.Windows.Forms.Keys.F8
					Case System.Windows.Forms.Keys.F9
					Case System.Windows.Forms.Keys.F10
					Case System.Windows.Forms.Keys.F11
					Case System.Windows.Forms.Keys.F12
						' Only F12 pressed with no modifiers does anything; it takes the same path
						' as the Exit button, including the save in FormClosing.
						CmdExit_Click(CmdExit, e)
				End Select
			Else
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
			Select Case KeyCode
				Case System.Windows.Forms.Keys.F11
				Case System.Windows.Forms.Keys.F12
				Case System.Windows.Forms.Keys.F1
				Case System.Windows.Forms.Keys.F2
				Case System.Windows.Forms.Keys.F3
				Case System.Windows.Forms.Keys.F4
				Case System.Windows.Forms.Keys.F5
				Case System.Windows.Forms.Keys.F6
				Case System.Windows.Forms.Keys.F7
				Case System.Windows.Forms.Keys.F8
				Case System.Windows.Forms.Keys.F9
				Case System.Windows.Forms.Keys.F10
			End Select
		End If
	End Sub
	
	Private Sub SetAccessorie_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		
		'フォームの初期設定
		With Me
			
			.Text = "付属品設定"
			' KeyPreview lets the form's KeyDown see function keys even when a text box has focus.
			.KeyPreview = True
			
			'ウインドウの大きさの最小値を記憶する
			ObjIntMinWidth = .Width
			ObjIntMinHeight = .Height
			
			' Closes file number 1 if it is open.
			FileClose(1)
			
			付属品CODE.Text = PubStrArg1
			付属品名(0).Text = PubStrArg2
			付属品名(1).Text = PubStrArg2
			付属品数(0).Text = PubStrArg3
			付属品数(1).Text = PubStrArg3
			付属品単価(0).Text = PubStrArg4
			付属品単価(1).Text = PubStrArg4
			
		End With
	End Sub
	
	Private Sub SetAccessorie_FormClosed(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
		Me.Dispose()
	End Sub
	
	Private Sub f_SetAccessorie_Resize(sender As Object, e As System.EventArgs) Handles Me.Resize
		
		' Setting Width or Height raises Resize again; errors from that re-entry are ignored.
		On Error Resume Next
		
		'現在のウインドウの幅が最小値を下回っている場合は最小値を設定する
		If Me.Width < ObjIntMinWidth Then
			Me.Width = ObjIntMinWidth
		End If
		
		'現在のウインドウの高さが最小値を下回っている場合は最小値を設定する
		If Me.Height < ObjIntMinHeight Then
			Me.Height = ObjIntMinHeight
		End If
		
		On Error GoTo 0
	End Sub
	
	Private Sub txtFuzokuhinUnitPrice_0_Leave(sender As Object, e As System.EventArgs) Handles txtFuzokuhinUnitPrice_0.Leave
		
		' Appending a space before Trim gives IsNumeric a non-null string. VB.Int rounds down, so
		' "1234.7" becomes 1,234 here.
		If IsNumeric(Trim(txtFuzokuhinUnitPrice_0.Text & Space(1))) Then txtFuzokuhinUnitPrice_0.Text = MidaVoStringProc.P_NumFormatVB(VB.Int(txtFuzokuhinUnitPrice_0.Text), "#,##0")
		
	End Sub
	
	'項目に入った時点で入力モードを自動変更する
	Private Sub txtImeControl_GotFocus(sender As Object, e As System.EventArgs) Handles _付属品数_0.GotFocus, _付属品名_0.GotFocus, txtFuzokuhinUnitPrice_0.GotFocus
		Dim WowStr As String
		Dim WowObj As System.Windows.Forms.TextBox
		
		'＊＊＊ 現在の入力モードの保持を行う ＊＊＊
		If sender.GetType().Name = "ComboBox" Then
			WowStr = CType(sender, System.Windows.Forms.ComboBox).Name
		Else
			WowStr = CType(sender, System.Windows.Forms.TextBox).Name
			Select Case WowStr
				Case _付属品名_0.Name
					WowObj = CType(sender, System.Windows.Forms.TextBox)
					' The name field opens in Hiragana input. Count and price have the IME
					' disabled so only direct digits are typed.
					WowObj.ImeMode = System.Windows.Forms.ImeMode.Hiragana
				Case _付属品数_0.Name, txtFuzokuhinUnitPrice_0.Name
					WowObj = CType(sender, System.Windows.Forms.TextBox)
					WowObj.ImeMode = System.Windows.Forms.ImeMode.Disable
				Case Else
					WowObj = CType(sender, System.Windows.Forms.TextBox)
					WowObj.ImeMode = System.Windows.Forms.ImeMode.Off
			End Select
		End If
		
	End Sub
	
	'エンターキー操作により、タブオーダーに従い移動する
	Private Sub S_EnterKeyToNextControl(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles _付属品数_0.KeyPress, _付属品名_0.KeyPress, txtFuzokuhinUnitPrice_0.KeyPress
		If e.KeyChar = Chr(13) Then 'エンター
			' This moves forward through tab stops, enters nested containers, and wraps from the
			' last control to the first.
			Me.SelectNextControl(CType(sender, System.Windows.Forms.Control), True, True, True, True)
			' Marking the key handled stops the Enter character from reaching the text box.
			e.Handled = True
		End If
	End Sub
	
	'コントロールがアクティブになった時点で、値を選択状態にする
	Private Sub S_SelectAllEnter(sender As Object, e As System.EventArgs) Handles _付属品数_0.Enter, _付属品名_0.Enter, txtFuzokuhinUnitPrice_0.Enter
		
		If sender.GetType().Name = "ComboBox" Then
			Dim WowObjCom As System.Windows.Forms.ComboBox
			WowObjCom = CType(sender, System.Windows.Forms.ComboBox)
			WowObjCom.SelectAll()
		Else
			Dim WowObjTxt As System.Windows.Forms.TextBox
			WowObjTxt = CType(sender, System.Windows.Forms.TextBox)
			WowObjTxt.SelectAll()
		End If
		
	End Sub
	
	Private Function P_DataCheck() As Boolean '入力されたデータに誤りがないか
		
		Dim WowBln As Boolean
		Dim WowVar, WowVarF As String
		Dim WowInt2, WowInt4 As Integer
		
		' Every early Exit Function leaves the result False, with focus on the field that failed.
		WowBln = False
		
		'名称の長さ,文字数のチェック
		WowVar = _付属品名_0.Text & ""
		If MidaVoFunc.P_CheckLength(WowVar, 28, 1) <> 0 Then
			_付属品名_0.Focus()
			Exit Function
		End If
		
		'付属品名の入力がない場合は、データを無効化していいか聞く
		If Trim(_付属品名_0.Text & Space(1)) = vbNullString Then
			WowVar = "名称入力をしない場合、このデータは無効となりますが、" & vbCr
			WowVar = WowVar & "よろしいですか？"
			
			' A non-zero answer sends the user back to the name. Otherwise count and price are
			' zeroed, so the zero-count prompt below is also shown.
			If MidaVoMsgBox.P_MsgYorN(WowVar, 1, 1, 1) <> 0 Then
				_付属品名_0.Focus()
				Exit Function
			Else
				_付属品数_0.Text = "0"
				txtFuzokuhinUnitPrice_0.Text = "0"
				CmdExit.Focus()
			End If
		End If
		
		'付属品数の誤りチェック
		If Not IsNumeric(Trim(_付属品数_0.Text & Space(1))) Then
			WowVar = "付属品数に誤りがあります。"
			MidaVoMsgBox.S_MsgBox(WowVar, "S", 1)
			_付属品数_0.Focus()
			Exit Function
		Else
			' The text is compared to a number by implicit conversion, so "-1" is rejected here.
			If _付属品数_0.Text < 0 Then
				WowVar = "付属品数に誤りがあります。"
				MidaVoMsgBox.S_MsgBox(WowVar, "S", 1)
				_付属品数_0.Focus()
				Exit Function
				'ゼロの場合はデータの無効化
			ElseIf _付属品数_0.Text = 0 Then
				WowVar = "数が０の場合、このデータは無効となりますが、" & vbCr
				WowVar = WowVar & "よろしいですか？"
				
				If MidaVoMsgBox.P_MsgYorN(WowVar, 1, 1, 1) <> 0 Then
					_付属品数_0.Focus()
					Exit Function
				Else
					付属品名(0).Text = ""
					付属品単価(0).Text = 0
					CmdExit.Focus()
				End If
			End If
			
			'小数点指定によるフォーマットの設定
			WowInt2 = MidaVoStringProc.P_NumGetShosuKeta((_付属品数_0.Text))
			
			' The decimal count decides the format suffix. For example, a count of 2 builds ".00",
			' giving "#,##0.00"; a count of 0 gives "#,##0".
			If WowInt2 = 0 Then
				WowVarF = ""
			Else
				WowVarF = "."
				For WowInt4 = 1 To WowInt2
					WowVarF = WowVarF & "0"
				Next WowInt4
			End If
			
			'フォーマット変更
			_付属品数_0.Text = MidaVoStringProc.P_NumFormatVB(CDbl(_付属品数_0.Text), "#,##0" & WowVarF)
		End If
		
		'単価の誤りチェック
		If Trim(txtFuzokuhinUnitPrice_0.Text & Space(1)) = "" Then txtFuzokuhinUnitPrice_0.Text = "0"
		' An empty price was set to "0" on the line above, so the currency check always receives
		' some text.
		If P_CurrencyCheck(txtFuzokuhinUnitPrice_0.Text & "", 1, 1, 1) = False Then
			txtFuzokuhinUnitPrice_0.Focus()
			Exit Function
		Else
			' Decimals are dropped in the same way as on leaving the price box.
			txtFuzokuhinUnitPrice_0.Text = MidaVoStringProc.P_NumFormatVB(VB.Int(txtFuzokuhinUnitPrice_0.Text), "#,##0")
		End If
		
		WowBln = True
		
		P_DataCheck = WowBln
		
	End Function
	
	Private Function P_Update() As Boolean
		'新しいデータで書き換える
		
		P_Update = False
		
		' The wait cursor stays set if a write fails, because the early exits skip the reset
		' below.
		System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
		
		'付属品名
		If P_IniWrite(PubStrCurrentPath & "CarPrn03.ini", 付属品CODE.Text, "ACC_NAME", MidaVoUnicode.P_StringEncode(_付属品名_0.Text & "")) = False Then
			Exit Function
			'付属品数
		ElseIf P_IniWrite(PubStrCurrentPath & "CarPrn03.ini", 付属品CODE.Text, "SURYO", _付属品数_0.Text & "") = False Then 
			Exit Function
			'付属品単価
		ElseIf P_IniWrite(PubStrCurrentPath & "CarPrn03.ini", 付属品CODE.Text, "TANKA", txtFuzokuhinUnitPrice_0.Text & "") = False Then 
			Exit Function
		End If
		
		System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
		
		' True only after all three keys have been written.
		P_Update = True
		
	End Function
End Class
