' Edits the expense default values (the form title is 諸経費既定値設定) for two target types, chosen with
' RbtnOption1 and RbtnOption2. Each type has nine 課税金額 amounts, four 課税予備名 names, eight 非課税金額
' amounts and four 非課税予備名 names, and one shared name is held in txtJidoshaShutokuZeiName. Load
' builds the text box arrays, then P_FormSet reads both types from CarPrn04.ini into the ObjStr
' buffers, and S_ChanteTypeToForm copies one type's buffer row into the boxes. Switching the radio
' button validates the boxes with P_DataCheck, saves them to the old row and shows the new row.
' Closing validates again, and P_Update then writes both rows back to the INI file.
Option Compare Text
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports Microsoft.Win32
Friend Class f_SetShokeihi
	Inherits System.Windows.Forms.Form
	
	'********************************************************************************
	'*  機能       :  Function   P_FormSet()           :フォームの初期設定処理
	'
	'             :  Function   P_DataCheck() As Boolean     :データチェック
	'
	'             :  Function   P_Update() As Boolean:設定ファイル更新処理
	'*
	'*  ＩＮＰＵＴ :     :
	'*  ＯＵＴＰＵＴ:     :
	'*
	'*  備考：　　　
	'********************************************************************************
	'
	'Form固有のモジュール変数
	Dim ObjBlnFirstFlg As Boolean 'Formload中フラグ
	
	''' <summary>
	''' Buffer row (0 or 1) whose values are on screen now. S_ChanteTypeToForm saves the boxes into
	''' this row before it shows another row.
	''' </summary>
	Dim OldIntTargetType As Integer '対象選択の前回値
	
	''' <summary>
	''' Control arrays filled in Load, so the loops can reach the boxes by index. Index 0 of each
	''' array is the lowest-numbered box of its group.
	''' </summary>
	Dim ObjTxt課税金額() As System.Windows.Forms.TextBox
	Dim ObjTxt課税予備名() As System.Windows.Forms.TextBox
	Dim ObjTxt非課税金額() As System.Windows.Forms.TextBox
	Dim ObjTxt非課税予備名() As System.Windows.Forms.TextBox
	
	''' <summary>
	''' These are inclusive upper bounds, not counts: 8 means indexes 0 to 8, which is nine boxes.
	''' The loops and the ObjStr second dimension both depend on them.
	''' </summary>
	Const ObjTxt課税金額Max As Integer = 8
	Const ObjTxt課税予備名Max As Integer = 3
	Const ObjTxt非課税金額Max As Integer = 7
	Const ObjTxt非課税予備名Max As Integer = 3
	
	''' <summary>
	''' The first dimension is the target type (0 for RbtnOption1, 1 for RbtnOption2). The second
	''' dimension matches the index in the matching ObjTxt array.
	''' </summary>
	Dim ObjStr課税金額(1, ObjTxt課税金額Max) As String
	Dim ObjStr課税予備名(1, ObjTxt課税予備名Max) As String
	Dim ObjStr非課税金額(1, ObjTxt非課税金額Max) As String
	Dim ObjStr非課税予備名(1, ObjTxt非課税予備名Max) As String
	
	''' <summary>
	''' The size at load time becomes the minimum size enforced by the Resize handler.
	''' </summary>
	Dim ObjIntMinWidth As Integer
	Dim ObjIntMinHeight As Integer
	
	'********************************************************************************
	'*  機能       :  閉じるｘ押下時
	'
	'
	'*
	'*  ＩＮＰＵＴ :     :
	'*             :
	'*  ＯＵＴＰＵＴ:     :
	'*             :
	'*
	'*  備考：　　　
	'********************************************************************************
	Private Sub CmdExit_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmdExit.Click
		
		' Close raises FormClosing, which validates and saves. The F12 key also reaches here.
		Call Me.Close()
		
	End Sub
	
	Private Sub f_SetShokeihi_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
		
		' A failed check keeps the form open. P_DataCheck has already moved focus to the box at
		' fault.
		If P_DataCheck = False Then
			' Under Option Strict Off the 1 converts to True, so the close is cancelled.
			e.Cancel = 1
			Exit Sub
		End If
		
		' A failed save is only reported; the close still goes ahead.
		If P_Update() = False Then
			
			Call MidaVoMsgBox.S_MsgBox("諸経費既定値の設定に失敗しました。", "S", 1)
			
		End If
		
	End Sub
	
	'********************************************************************************
	'*  機能       : F10(画面印刷):F11(RESERVE):F12(終了)                             *
	'*                                                                              *
	'********************************************************************************
	Private Sub SetShokeihi_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
		
		'Form の KeyPreview プロパティを True に設定してください。
		Dim KeyCode As Short = e.KeyCode
		' Dividing by &H10000 keeps every modifier bit, not only Shift. For example, Shift+F12
		' gives &H1007B \ &H10000 = 1, and Ctrl+Shift gives 3.
		Dim Shift As Short = e.KeyData \ &H10000
		Dim CtrlKey As Short
		
		' The match is exact, so Ctrl alone sets CtrlKey to 1. Ctrl+Shift leaves CtrlKey at 0 and
		' takes the Shift branch.
		If e.Modifiers = System.Windows.Forms.Keys.Control Then
			CtrlKey = CShort(1)
		Else
			CtrlKey = CShort(0)
		End If
		
		If CtrlKey = 0 Then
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
						' Only an unmodified F12 does anything here; it closes the form through
						' the normal closing path.
						Call CmdExit_Click(Me.CmdExit, e)
					Case Else
				End Select
			Else
				' With any modifier held, these keys are accepted but do nothing.
				Select Case KeyCode
					Case System.Windows.Forms.Keys.F1
					Case System.Windows.Forms.Keys.F2
					Case System.Windows.Forms.Keys.F3
					Case System.Windows.Forms.Keys.F4
					Case System.Windows.Forms.Keys.F5
					Case System.Windows.Forms.Keys.F6
				End Select
			End If
		Else '~END   If CtrlKey = 0 Then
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
				Case Else
			End Select
		End If
	End Sub
	
	'********************************************************************************
	'*  機能       : Load  : フォームの初期処理
	'*                                                                              *
	'********************************************************************************
	Private Sub SetShokeihi_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		
		Dim FuncRtn As Boolean 'ファンクションの戻り値
		
		Dim RegKey As Microsoft.Win32.RegistryKey
		
		
		Dim ObjCollControl As Collection
		Dim ForIntCnt As Integer
		
		Dim Index As Integer
		
		'タイトル設定
		Me.Text = "諸経費既定値設定"
		
		' Without KeyPreview, the KeyDown handler would not see function keys pressed while a text
		' box has focus.
		Me.KeyPreview = True
		
		' Captured before any resize, so the designer size becomes the floor.
		ObjIntMinWidth = Me.Width
		ObjIntMinHeight = Me.Height
		
		Grp対象.TabIndex = 0
		RbtnOption1.TabIndex = 1
		RbtnOption2.TabIndex = 2
		
		' In each row with a name, the name box comes before its amount box. Enter
		' (S_EnterKeyToNextControl) follows this same tab order.
		txt課税金額1.TabIndex = 3
		txt課税金額2.TabIndex = 4
		txt課税金額3.TabIndex = 5
		txt課税金額4.TabIndex = 6
		txt課税金額5.TabIndex = 7
		txt課税予備名6.TabIndex = 8
		txt課税金額6.TabIndex = 9
		txt課税予備名7.TabIndex = 10
		txt課税金額7.TabIndex = 11
		txt課税予備名8.TabIndex = 12
		txt課税金額8.TabIndex = 13
		txt課税予備名9.TabIndex = 14
		txt課税金額9.TabIndex = 15
		
		txt非課税金額1.TabIndex = 16
		txt非課税金額2.TabIndex = 17
		txt非課税金額3.TabIndex = 18
		txt非課税金額4.TabIndex = 19
		txt非課税予備名5.TabIndex = 20
		txt非課税金額5.TabIndex = 21
		txt非課税予備名6.TabIndex = 22
		txt非課税金額6.TabIndex = 23
		txt非課税予備名7.TabIndex = 24
		txt非課税金額7.TabIndex = 25
		
		txt非課税予備名8.TabIndex = 26
		txt非課税金額8.TabIndex = 27
		
		txtJidoshaShutokuZeiName.TabIndex = 28
		
		' The name boxes start at 6 (課税) and 5 (非課税), so ObjTxt課税予備名(0) sits beside ObjTxt課税金額(5),
		' and ObjTxt非課税予備名(0) sits beside ObjTxt非課税金額(4).
		ReDim ObjTxt課税金額(8)
		ObjTxt課税金額(0) = txt課税金額1
		ObjTxt課税金額(1) = txt課税金額2
		ObjTxt課税金額(2) = txt課税金額3
		ObjTxt課税金額(3) = txt課税金額4
		ObjTxt課税金額(4) = txt課税金額5
		ObjTxt課税金額(5) = txt課税金額6
		ObjTxt課税金額(6) = txt課税金額7
		ObjTxt課税金額(7) = txt課税金額8
		ObjTxt課税金額(8) = txt課税金額9
		
		
		ReDim ObjTxt課税予備名(3)
		ObjTxt課税予備名(0) = txt課税予備名6
		ObjTxt課税予備名(1) = txt課税予備名7
		ObjTxt課税予備名(2) = txt課税予備名8
		ObjTxt課税予備名(3) = txt課税予備名9
		
		
		ReDim ObjTxt非課税金額(7)
		ObjTxt非課税金額(0) = txt非課税金額1
		ObjTxt非課税金額(1) = txt非課税金額2
		ObjTxt非課税金額(2) = txt非課税金額3
		ObjTxt非課税金額(3) = txt非課税金額4
		ObjTxt非課税金額(4) = txt非課税金額5
		ObjTxt非課税金額(5) = txt非課税金額6
		ObjTxt非課税金額(6) = txt非課税金額7
		ObjTxt非課税金額(7) = txt非課税金額8
		
		ReDim ObjTxt非課税予備名(3)
		ObjTxt非課税予備名(0) = txt非課税予備名5
		ObjTxt非課税予備名(1) = txt非課税予備名6
		ObjTxt非課税予備名(2) = txt非課税予備名7
		ObjTxt非課税予備名(3) = txt非課税予備名8
		
		' Clears every box. P_FormSet and S_ChanteTypeToForm then fill them again.
		For Index = LBound(ObjTxt課税金額) To UBound(ObjTxt課税金額)
			ObjTxt課税金額(Index).Text = ""
		Next Index
		
		For Index = LBound(ObjTxt課税予備名) To UBound(ObjTxt課税予備名)
			ObjTxt課税予備名(Index).Text = ""
		Next Index
		
		For Index = LBound(ObjTxt非課税金額) To UBound(ObjTxt非課税金額)
			ObjTxt非課税金額(Index).Text = ""
		Next Index
		
		For Index = LBound(ObjTxt非課税予備名) To UBound(ObjTxt非課税予備名)
			ObjTxt非課税予備名(Index).Text = ""
		Next Index
		
		' If this raises CheckedChanged, OldIntTargetType is still 0, so S_ChanteTypeToForm
		' returns early. The value 1 is set only afterwards.
		RbtnOption1.Checked = True
		OldIntTargetType = 1
		
		' While the flag is True, S_ChanteTypeToForm skips validation and saving. The boxes hold
		' nothing worth keeping yet.
		ObjBlnFirstFlg = True
		
		Call P_FormSet()
		
		' With the flag set, this shows buffer row 0 and sets OldIntTargetType to 0, replacing the
		' 1 set above.
		Call S_ChanteTypeToForm()
		
		ObjBlnFirstFlg = False
		
	End Sub
	
	'********************************************************************************
	'*  機能       : Unload
	'*                                                                              *
	'********************************************************************************
	Private Sub SetShokeihi_FormClosed(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
		
		' Dispose runs after the close has gone through, so FormClosing has already run its check
		' and save.
		Me.Dispose()
		
	End Sub
	
	Private Sub f_SetShokeihi_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Resize
		
		' Errors raised while setting the size are ignored, and error trapping is switched off
		' again at the end.
		On Error Resume Next
		' Each dimension is checked on its own, so a window that shrinks in only one direction is
		' corrected only in that direction.
		If Me.Width < ObjIntMinWidth Then
			Me.Width = ObjIntMinWidth
		End If
		If Me.Height < ObjIntMinHeight Then
			Me.Height = ObjIntMinHeight
		End If
		On Error GoTo 0
		
	End Sub
	
	Private Sub txt課税金額1_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt課税金額9.Leave, txt非課税金額8.Leave, txt非課税金額7.Leave, txt非課税金額6.Leave, txt非課税金額5.Leave, txt非課税金額4.Leave, txt非課税金額3.Leave, txt非課税金額2.Leave, txt非課税金額1.Leave, txt課税金額8.Leave, txt課税金額7.Leave, txt課税金額6.Leave, txt課税金額5.Leave, txt課税金額4.Leave, txt課税金額3.Leave, txt課税金額2.Leave, txt課税金額1.Leave
		
		Dim Txt As System.Windows.Forms.TextBox
		Txt = CType(sender, System.Windows.Forms.TextBox)
		
		' Appending a space and trimming turns a blank box into an empty string, which IsNumeric
		' rejects. Such text is left as typed, and P_DataCheck reports it later.
		If IsNumeric(Trim(Txt.Text & Space(1))) Then
			' For example, 12345 is shown as 12,345, and that formatted text is what later reaches
			' the buffer and the INI file.
			Txt.Text = MidaVoStringProc.P_NumFormatVB(Trim(Txt.Text & Space(1)), "#,##0")
		End If
		
	End Sub
	
	'********************************************************************************
	'*  機能       : GotFocus   : イメコントロール（IMEモード変更用）
	'*                                                                              *
	'********************************************************************************
	Private Sub txtImeControl_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtJidoshaShutokuZeiName.GotFocus, txt非課税予備名8.GotFocus, txt非課税予備名7.GotFocus, txt非課税予備名6.GotFocus, txt非課税予備名5.GotFocus, txt非課税金額8.GotFocus, txt非課税金額7.GotFocus, txt非課税金額6.GotFocus, txt非課税金額5.GotFocus, txt非課税金額4.GotFocus, txt非課税金額3.GotFocus, txt非課税金額2.GotFocus, txt非課税金額1.GotFocus, txt課税予備名9.GotFocus, txt課税予備名8.GotFocus, txt課税予備名7.GotFocus, txt課税予備名6.GotFocus, txt課税金額9.GotFocus, txt課税金額8.GotFocus, txt課税金額7.GotFocus, txt課税金額6.GotFocus, txt課税金額5.GotFocus, txt課税金額4.GotFocus, txt課税金額3.GotFocus, txt課税金額2.GotFocus, txt課税金額1.GotFocus
		
		Dim TxtName1 As String
		
		' For a ComboBox, only its name is read; its IME mode is left unchanged.
		If sender.GetType.Name = "ComboBox" Then
			TxtName1 = CStr(CType(sender, System.Windows.Forms.ComboBox).Name)
		Else
			TxtName1 = CStr(CType(sender, System.Windows.Forms.TextBox).Name)
			
			Select Case TxtName1
				
				' Name boxes get Hiragana input. Amount boxes have IME disabled, so only direct
				' keyboard digits arrive.
				Case txt課税予備名6.Name, txt課税予備名7.Name, txt課税予備名8.Name, txt課税予備名9.Name, txt非課税予備名5.Name, txt非課税予備名6.Name, txt非課税予備名7.Name, txt非課税予備名8.Name, txtJidoshaShutokuZeiName.Name
					
					CType(sender, System.Windows.Forms.TextBox).ImeMode = System.Windows.Forms.ImeMode.Hiragana
					
				Case txt課税金額1.Name, txt課税金額2.Name, txt課税金額3.Name, txt課税金額4.Name, txt課税金額5.Name, txt課税金額6.Name, txt課税金額7.Name, txt課税金額8.Name, txt課税金額9.Name, txt非課税金額1.Name, txt非課税金額2.Name, txt非課税金額3.Name, txt非課税金額4.Name, txt非課税金額5.Name, txt非課税金額6.Name, txt非課税金額7.Name, txt非課税金額8.Name
					CType(sender, System.Windows.Forms.TextBox).ImeMode = System.Windows.Forms.ImeMode.Disable
					
				Case Else
					
					CType(sender, System.Windows.Forms.TextBox).ImeMode = System.Windows.Forms.ImeMode.Off
					
			End Select
		End If
		
	End Sub
	
	'********************************************************************************
	'*  機能       : KeyPress   : テキストボックス以外でEnterを押すとTab動作させる）
	'*                                                                              *
	'********************************************************************************
	Private Sub S_EnterKeyToNextControl(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtJidoshaShutokuZeiName.KeyPress, txt非課税予備名8.KeyPress, txt非課税予備名7.KeyPress, txt非課税予備名6.KeyPress, txt非課税予備名5.KeyPress, txt非課税金額8.KeyPress, txt非課税金額7.KeyPress, txt非課税金額6.KeyPress, txt非課税金額5.KeyPress, txt非課税金額4.KeyPress, txt非課税金額3.KeyPress, txt非課税金額2.KeyPress, txt非課税金額1.KeyPress, txt課税予備名9.KeyPress, txt課税予備名8.KeyPress, txt課税予備名7.KeyPress, txt課税予備名6.KeyPress, txt課税金額9.KeyPress, txt課税金額8.KeyPress, txt課税金額7.KeyPress, txt課税金額6.KeyPress, txt課税金額5.KeyPress, txt課税金額4.KeyPress, txt課税金額3.KeyPress, txt課税金額2.KeyPress, txt課税金額1.KeyPress, RbtnOption2.KeyPress, RbtnOption1.KeyPress
		' Enter moves to the next tab stop, wrapping after the last control.
		If e.KeyChar = Chr(13) Then
			Me.SelectNextControl(CType(sender, System.Windows.Forms.Control), True, True, True, True)
			' Marking the key handled stops the Enter character from going on to the control.
			e.Handled = True
		End If
	End Sub
	
	'********************************************************************************
	'*  機能       : S_SelectAllEnter   : テキストボックスにフォーカスが来たとき全選択
	'*                                                                              *
	'********************************************************************************
	Private Sub S_SelectAllEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtJidoshaShutokuZeiName.Enter, txt非課税予備名8.Enter, txt非課税予備名7.Enter, txt非課税予備名6.Enter, txt非課税予備名5.Enter, txt非課税金額8.Enter, txt非課税金額7.Enter, txt非課税金額6.Enter, txt非課税金額5.Enter, txt非課税金額4.Enter, txt非課税金額3.Enter, txt非課税金額2.Enter, txt非課税金額1.Enter, txt課税予備名9.Enter, txt課税予備名8.Enter, txt課税予備名7.Enter, txt課税予備名6.Enter, txt課税金額9.Enter, txt課税金額8.Enter, txt課税金額7.Enter, txt課税金額6.Enter, txt課税金額5.Enter, txt課税金額4.Enter, txt課税金額3.Enter, txt課税金額2.Enter, txt課税金額1.Enter
		' Selecting all text on entry lets a typed value replace the old one.
		If sender.GetType.Name = "ComboBox" Then
			CType(sender, System.Windows.Forms.ComboBox).SelectAll()
		Else
			CType(sender, System.Windows.Forms.TextBox).SelectAll()
		End If
	End Sub
	
	Private Sub RbtnOption_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles RbtnOption2.CheckedChanged, RbtnOption1.CheckedChanged
		
		
		' CheckedChanged fires on both buttons when the choice moves. Only the newly checked one
		' goes on. Checked is resolved late-bound, which Option Strict Off permits.
		If eventSender.Checked Then
			
			Call S_ChanteTypeToForm()
			
		End If
	End Sub
	
	''' <summary>
	''' Copies the boxes into the buffer row of the previous type, then loads the row of the
	''' selected type. On first load it only loads row 0. Both P_Update and the radio buttons rely
	''' on this to bring edits into the buffers.
	''' </summary>
	Public Sub S_ChanteTypeToForm()
		
		Dim ForIntCnt As Integer
		Dim IntMcFunction As Integer
		
		If ObjBlnFirstFlg = False Then
			
			' RbtnOption1 maps to row 0 and RbtnOption2 to row 1. If the selected row is already
			' shown, nothing changes.
			If RbtnOption1.Checked Then
				If OldIntTargetType = 0 Then
					Exit Sub
				Else
					IntMcFunction = 0
				End If
			Else
				If OldIntTargetType = 1 Then
					Exit Sub
				Else
					IntMcFunction = 1
				End If
			End If
			
			
			'************************************
			'*************************************
			'チェックを行ってみる
			
			If P_DataCheck Then
				
			Else
				
				' Setting the old button back raises CheckedChanged again. That call computes the
				' same row as OldIntTargetType and returns at once, so it does not loop.
				If OldIntTargetType = 0 Then
					RbtnOption1.Checked = True
				Else
					RbtnOption2.Checked = True
				End If
				
				Exit Sub
			End If
			
			
			
			' The boxes are saved under the old row before they are overwritten. Appending an
			' empty string stores text rather than Nothing.
			For ForIntCnt = 0 To ObjTxt課税金額Max
				
				ObjStr課税金額(OldIntTargetType, ForIntCnt) = ObjTxt課税金額(ForIntCnt).Text & ""
				
			Next ForIntCnt
			
			For ForIntCnt = 0 To ObjTxt課税予備名Max
				
				ObjStr課税予備名(OldIntTargetType, ForIntCnt) = ObjTxt課税予備名(ForIntCnt).Text & ""
				
			Next ForIntCnt
			
			For ForIntCnt = 0 To ObjTxt非課税金額Max
				
				ObjStr非課税金額(OldIntTargetType, ForIntCnt) = ObjTxt非課税金額(ForIntCnt).Text & ""
				
			Next ForIntCnt
			
			For ForIntCnt = 0 To ObjTxt非課税予備名Max
				
				ObjStr非課税予備名(OldIntTargetType, ForIntCnt) = ObjTxt非課税予備名(ForIntCnt).Text & ""
				
			Next ForIntCnt
			
		Else
			
			' On first load, row 0 is always shown, whichever button is checked.
			IntMcFunction = 0
			
		End If
		
		' Reloads every box from the chosen row. Values were already formatted when they were
		' saved.
		For ForIntCnt = 0 To ObjTxt課税金額Max
			
			ObjTxt課税金額(ForIntCnt).Text = ObjStr課税金額(IntMcFunction, ForIntCnt)
			
		Next ForIntCnt
		
		For ForIntCnt = 0 To ObjTxt課税予備名Max
			
			ObjTxt課税予備名(ForIntCnt).Text = ObjStr課税予備名(IntMcFunction, ForIntCnt)
			
		Next ForIntCnt
		
		For ForIntCnt = 0 To ObjTxt非課税金額Max
			
			ObjTxt非課税金額(ForIntCnt).Text = ObjStr非課税金額(IntMcFunction, ForIntCnt)
			
		Next ForIntCnt
		
		For ForIntCnt = 0 To ObjTxt非課税予備名Max
			
			ObjTxt非課税予備名(ForIntCnt).Text = ObjStr非課税予備名(IntMcFunction, ForIntCnt)
			
		Next ForIntCnt
		
		' Recording the new row is what makes the next switch save into the right place.
		OldIntTargetType = IntMcFunction
		
	End Sub
	
	'********************************************************************************
	'*  機能       : Function   P_DataCheck() As Boolean     :データチェック
	'*                                    :
	'*  ＩＮＰＵＴ :     :
	'*  ＯＵＴＰＵＴ:     :
	'*  備考：　　　　:サーバー側へのチェックは行っておりません（クライアント側のみ）
	'********************************************************************************
	Private Function P_DataCheck() As Boolean
		
		Dim ForIntCnt As Integer
		Dim StrErrMsg As String
		
		' The result stays False at every early exit, so True is returned only after all groups
		' and the name have passed.
		P_DataCheck = False
		
		For ForIntCnt = 0 To ObjTxt課税金額Max
			
			' Only the boxes on screen are checked; the other buffer row is not. A blank amount
			' box fails, so every amount needs at least 0.
			If IsNumeric(Trim(ObjTxt課税金額(ForIntCnt).Text & Space(1))) Then
				' Valid amounts are rewritten in #,##0 form, so saved values carry thousands
				' separators.
				ObjTxt課税金額(ForIntCnt).Text = MidaVoStringProc.P_NumFormatVB(Trim(ObjTxt課税金額(ForIntCnt).Text), "#,##0")
			Else
				Call MidaVoMsgBox.S_MsgBox("数値を設定して下さい。", "S", 1)
				ObjTxt課税金額(ForIntCnt).Focus()
				Exit Function
			End If
			
		Next ForIntCnt
		
		For ForIntCnt = 0 To ObjTxt課税予備名Max
			
			' P_CheckLength is called with 20 and 1; any non-zero result counts as a failure. No
			' message is shown here; focus only moves to the box.
			If MidaVoFunc.P_CheckLength(ObjTxt課税予備名(ForIntCnt).Text, 20, 1) = 0 Then
			Else
				ObjTxt課税予備名(ForIntCnt).Focus()
				Exit Function
			End If
			
		Next ForIntCnt
		
		
		For ForIntCnt = 0 To ObjTxt非課税金額Max
			
			If IsNumeric(Trim(ObjTxt非課税金額(ForIntCnt).Text & Space(1))) Then
				ObjTxt非課税金額(ForIntCnt).Text = MidaVoStringProc.P_NumFormatVB(Trim(ObjTxt非課税金額(ForIntCnt).Text), "#,##0")
			Else
				Call MidaVoMsgBox.S_MsgBox("数値を設定して下さい。", "S", 1)
				ObjTxt非課税金額(ForIntCnt).Focus()
				Exit Function
			End If
			
		Next ForIntCnt
		
		For ForIntCnt = 0 To ObjTxt非課税予備名Max
			
			If MidaVoFunc.P_CheckLength(ObjTxt非課税予備名(ForIntCnt).Text, 20, 1) = 0 Then
			Else
				ObjTxt非課税予備名(ForIntCnt).Focus()
				Exit Function
			End If
			
		Next ForIntCnt
		
		' The trimmed text is written back to the box, so the length check and the later save both
		' use it.
		txtJidoshaShutokuZeiName.Text = Trim(txtJidoshaShutokuZeiName.Text & "")
		' The limit is six characters after trimming; for example, seven characters are refused
		' with a message.
		If Len(txtJidoshaShutokuZeiName.Text) > 6 Then
			Call MidaVoMsgBox.S_MsgBox("自動車取得税名称設定は６文字以内の文字列を設定して下さい。", "S", 1)
			txtJidoshaShutokuZeiName.Focus()
			Exit Function
		Else
			
		End If
		
		P_DataCheck = True
		
	End Function
	
	'********************************************************************************
	'*  機能       : Function   P_FormSet()           :フォームの初期設定処理
	'*                                    :フォーム初期処理
	'*  ＩＮＰＵＴ :     :
	'*  ＯＵＴＰＵＴ:     :
	'*  備考：
	'********************************************************************************
	Private Function P_FormSet() As Boolean
		Dim ForIntCntMen As Integer
		Dim ForIntCntControl As Integer
		Dim StrCmtName As String
		Dim StrCmtString As String
		Dim StrIniFile As String
		
		' The wait cursor is restored only on the successful path.
		System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
		
		On Error GoTo P_FormSet_Err
		
		P_FormSet = False
		
		'設定ファイルから読み込み(ファイルがない場合はデフォルト値)
		
		For ForIntCntMen = 0 To ObjTxt課税金額Max
			' Defaults for the boxes, 0 for amounts and blank for names. The load step then
			' replaces them from buffer row 0.
			ObjTxt課税金額(ForIntCntMen).Text = "0"
		Next ForIntCntMen
		
		For ForIntCntMen = 0 To ObjTxt課税予備名Max
			ObjTxt課税予備名(ForIntCntMen).Text = ""
		Next ForIntCntMen
		
		
		For ForIntCntMen = 0 To ObjTxt非課税金額Max
			ObjTxt非課税金額(ForIntCntMen).Text = "0"
		Next ForIntCntMen
		
		For ForIntCntMen = 0 To ObjTxt非課税予備名Max
			
			ObjTxt非課税予備名(ForIntCntMen).Text = ""
			
		Next ForIntCntMen
		
		'初期値設定
		For ForIntCntControl = 0 To 1
			' Both buffer rows start at 0 and blank. If the INI file is missing or a key is empty,
			' these are the values shown and later saved.
			For ForIntCntMen = 0 To ObjTxt課税金額Max
				ObjStr課税金額(ForIntCntControl, ForIntCntMen) = "0"
			Next ForIntCntMen
			For ForIntCntMen = 0 To ObjTxt課税予備名Max
				ObjStr課税予備名(ForIntCntControl, ForIntCntMen) = ""
			Next ForIntCntMen
			For ForIntCntMen = 0 To ObjTxt非課税金額Max
				ObjStr非課税金額(ForIntCntControl, ForIntCntMen) = "0"
			Next ForIntCntMen
			For ForIntCntMen = 0 To ObjTxt非課税予備名Max
				ObjStr非課税予備名(ForIntCntControl, ForIntCntMen) = ""
			Next ForIntCntMen
		Next ForIntCntControl
		' Dir with FileAttribute.Hidden also finds a hidden file. With no file the function
		' returns False, but Load ignores the result, and txtJidoshaShutokuZeiName stays blank.
		If Dir(MjVariable.PubStrCurrentPath & "CarPrn04.ini", FileAttribute.Hidden) = "" Then
			Exit Function
		End If
		
		
		' From here on, read errors go to P_FormSet_Err.
		On Error GoTo P_FormSet_Err
		
		
		' The INI section passed to P_IniRead is the row number itself, 0 or 1, so each section
		' fills the buffer row with the same number.
		For ForIntCntControl = 0 To 1
			
			For ForIntCntMen = 0 To ObjTxt課税金額Max
				
				' Key names are 0-based: K_MONEY0 holds txt課税金額1, and K_NAME0 holds txt課税予備名6.
				StrCmtName = "K_MONEY" & ForIntCntMen
				
				StrCmtString = MjAPI.P_IniRead(MjVariable.PubStrCurrentPath & "CarPrn04.ini", ForIntCntControl, StrCmtName, "")
				
				' A missing or non-numeric value becomes "0". For example, an empty read gives " "
				' after the space is appended, which is not numeric, so 0 is stored.
				If IsNumeric(Trim(StrCmtString & Space(1))) Then
					ObjStr課税金額(ForIntCntControl, ForIntCntMen) = StrCmtString
				Else
					ObjStr課税金額(ForIntCntControl, ForIntCntMen) = "0"
				End If
				
			Next ForIntCntMen
			
			For ForIntCntMen = 0 To ObjTxt非課税金額Max
				
				StrCmtName = "H_MONEY" & ForIntCntMen
				
				StrCmtString = MjAPI.P_IniRead(MjVariable.PubStrCurrentPath & "CarPrn04.ini", ForIntCntControl, StrCmtName, "")
				
				If IsNumeric(Trim(StrCmtString & Space(1))) Then
					ObjStr非課税金額(ForIntCntControl, ForIntCntMen) = StrCmtString
				Else
					ObjStr非課税金額(ForIntCntControl, ForIntCntMen) = "0"
				End If
				
			Next ForIntCntMen
			
			For ForIntCntMen = 0 To ObjTxt課税予備名Max
				
				StrCmtName = "K_NAME" & ForIntCntMen
				
				StrCmtString = MjAPI.P_IniRead(MjVariable.PubStrCurrentPath & "CarPrn04.ini", ForIntCntControl, StrCmtName, "")
				
				' Names are trimmed and then passed through P_StringDecode, the counterpart of the
				' P_StringEncode used when saving.
				ObjStr課税予備名(ForIntCntControl, ForIntCntMen) = MidaVoUnicode.P_StringDecode(Trim(StrCmtString & Space(1)))
				
			Next ForIntCntMen
			
			For ForIntCntMen = 0 To ObjTxt非課税予備名Max
				
				StrCmtName = "H_NAME" & ForIntCntMen
				
				StrCmtString = MjAPI.P_IniRead(MjVariable.PubStrCurrentPath & "CarPrn04.ini", ForIntCntControl, StrCmtName, "")
				
				ObjStr非課税予備名(ForIntCntControl, ForIntCntMen) = MidaVoUnicode.P_StringDecode(Trim(StrCmtString & Space(1)))
				
			Next ForIntCntMen
			
		Next ForIntCntControl
		
		' The shared name is read after both rows have been loaded.
		txtJidoshaShutokuZeiName.Text = P_GetShutokuzeiName
		
		P_FormSet = True
		
		System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
		
		Exit Function
		
' The error handler shows the same message for any read error, and returns False.
P_FormSet_Err: 
		
		Dim StrErrMsg As String
		
		StrErrMsg = "諸経費ファイルが不正です。" & vbCr
		StrErrMsg = StrErrMsg & "諸経費ファイルを設定するにはこの画面を一旦閉じて" & vbCr
		StrErrMsg = StrErrMsg & "各種設定－諸経費設定で設定を行った後に、" & vbCr
		StrErrMsg = StrErrMsg & "この画面を再度表示して下さい。" & vbCr
		
		Call MidaVoMsgBox.S_MsgBox(StrErrMsg, "S", 1)
		
		On Error Resume Next
		
		' Error trapping is relaxed first, so FileClose(1) raises nothing when file number 1 is
		' not open.
		FileClose(1)
		
		Exit Function
		
	End Function
	
	'********************************************************************************
	'*  機能       : Function   P_Update()     :設定ファイル更新処理
	'*
	'*  ＩＮＰＵＴ :     :
	'*  ＯＵＴＰＵＴ:     :
	'*
	'*  備考：　　　　
	'********************************************************************************
	Private Function P_Update() As Boolean
		
		Dim ForIntCntMen As Integer
		Dim ForIntCntControl As Integer
		Dim StrCmtName As String
		Dim StrCmtString As String
		
		' Stays False unless every write below completes.
		P_Update = False
		
		On Error GoTo P_Update_Err
		
		System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
		
		On Error GoTo P_Update_Err
		
		' Toggling the radio button makes S_ChanteTypeToForm copy the on-screen values into their
		' buffer row. FormClosing has already validated them, so the switch is not refused.
		If RbtnOption1.Checked Then
			RbtnOption2.Checked = True
		Else
			RbtnOption1.Checked = True
		End If
		
		On Error GoTo P_Update_Err
		
		' Both rows are written with the same key layout that P_FormSet reads, using sections 0
		' and 1.
		For ForIntCntControl = 0 To 1
			
			For ForIntCntMen = 0 To ObjTxt課税金額Max
				StrCmtName = "K_MONEY" & ForIntCntMen
				' Amounts are written as stored, separators included, for example 12,345.
				Call MjAPI.P_IniWrite(MjVariable.PubStrCurrentPath & "CarPrn04.ini", ForIntCntControl, StrCmtName, ObjStr課税金額(ForIntCntControl, ForIntCntMen) & "")
			Next ForIntCntMen
			
			For ForIntCntMen = 0 To ObjTxt非課税金額Max
				StrCmtName = "H_MONEY" & ForIntCntMen
				Call MjAPI.P_IniWrite(MjVariable.PubStrCurrentPath & "CarPrn04.ini", ForIntCntControl, StrCmtName, ObjStr非課税金額(ForIntCntControl, ForIntCntMen) & "")
			Next ForIntCntMen
			
			For ForIntCntMen = 0 To ObjTxt課税予備名Max
				StrCmtName = "K_NAME" & ForIntCntMen
				' Names are encoded before writing, so P_FormSet must decode them with
				' P_StringDecode to get the same text back.
				Call MjAPI.P_IniWrite(MjVariable.PubStrCurrentPath & "CarPrn04.ini", ForIntCntControl, StrCmtName, MidaVoUnicode.P_StringEncode(ObjStr課税予備名(ForIntCntControl, ForIntCntMen) & ""))
			Next ForIntCntMen
			
			For ForIntCntMen = 0 To ObjTxt非課税予備名Max
				StrCmtName = "H_NAME" & ForIntCntMen
				Call MjAPI.P_IniWrite(MjVariable.PubStrCurrentPath & "CarPrn04.ini", ForIntCntControl, StrCmtName, MidaVoUnicode.P_StringEncode(ObjStr非課税予備名(ForIntCntControl, ForIntCntMen) & ""))
			Next ForIntCntMen
			
		Next ForIntCntControl
		
		txtJidoshaShutokuZeiName.Text = Trim(txtJidoshaShutokuZeiName.Text & "")
		' The shared name goes in its own SHUTOKUZEINAME section and key, separate from the two
		' type sections.
		Call MjAPI.P_IniWrite(MjVariable.PubStrCurrentPath & "CarPrn04.ini", "SHUTOKUZEINAME", "SHUTOKUZEINAME", MidaVoUnicode.P_StringEncode(txtJidoshaShutokuZeiName.Text & ""))
		On Error GoTo P_Update_Err
		
		P_Update = True
		
		System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
		
		Exit Function
		
' Any write error lands here. A message is shown, the function returns False, and FormClosing then
' reports the failure again.
P_Update_Err: 
		
		Dim StrErrMsg As String
		
		StrErrMsg = "諸経費ファイルが不正です。" & vbCr
		StrErrMsg = StrErrMsg & "諸経費ファイルを設定するにはこの画面を一旦閉じて" & vbCr
		StrErrMsg = StrErrMsg & "各種設定－諸経費設定で設定を行った後に、" & vbCr
		StrErrMsg = StrErrMsg & "この画面を再度表示して下さい。" & vbCr
		
		Call MidaVoMsgBox.S_MsgBox(StrErrMsg, "S", 1)
		
		On Error Resume Next
		
		FileClose(1)
		
		Exit Function
		
	End Function
End Class
