''' <summary>
''' Shows a configurable message dialog that reads everything from shared public variables and
''' writes the user's choice back to one. Load takes the message, title, button layout type, icon
''' letter and auto-close interval from those variables. Button_Click stores a result code in
''' PubIntMsgBoxReturn and then closes the form. Callers must therefore set the inputs before
''' showing the form and read the result after it closes. The Y and N keys act as the first and
''' third buttons, and unmodified F1–F12 send Escape.
''' </summary>
Public Class ComFrmMsgBox

    Private Sub ComFrmMsgBox_Activated(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Activated

        Dim ObjButton() As Button = {Button1, Button2, Button3}
        ' Runs on every activation, so focus goes back to the default button whenever the form
        ' regains focus. PubIntMsgBoxDefBtn is used directly as an index, so it must be 0 to 2.
        ObjButton(PubIntMsgBoxDefBtn).Focus()

    End Sub

    Private Sub ComFrmMsgBox_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        Me.Dispose()
    End Sub

    Private Sub frm_Main_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Dim ShortKeycode As Short
        Dim ShortShift As Short
        Dim iControlKeyDown As Short
        Dim iFindFlag As Short

        '-----------------------------------------------
        'KeyDownイベント発生時にPC側のキーコードを取得
        '例えば、スペースキーは32
        ShortKeycode = e.KeyCode

        'KeyDownイベント発生時にPC側のCtrl+Shift引数を取得
        ShortShift = e.KeyData \ &H10000

        'KeyDownイベント発生時にPC側のCtrl引数を取得
        'アクセスキー時用に定数化　 1：Ctrl
        iControlKeyDown = IIf(e.Modifiers = Keys.Control, 1, 0)

        'KeyPus　が 0　なら、入力処理を行うか=1設定
        iFindFlag = IIf(iControlKeyDown = 0, 1, 0)

        'iFindFlag　が 0　なら、入力処理を行うか=1設定
        iFindFlag = IIf(ShortShift = 0, iFindFlag, 0)

        'keycodeがF1～F12までなら"ESC"を送信
        If iFindFlag = 1 Then
            ' This point is reached only when no modifier key is held. ShortShift is the high word
            ' of KeyData, which is nonzero for any Shift, Ctrl or Alt combination. Codes 112 to
            ' 123 are F1 to F12, so pressing F5 alone sends an Escape keystroke.
            Select Case ShortKeycode
                Case 112 To 123
                    SendKeys.Send("{ESC}")
            End Select
        End If
        '-----------------------------------------------

    End Sub

    Private Sub ComFrmMsgBox_KeyUp(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyUp
        Select Case e.KeyCode
            ' This relies on KeyPreview being set in Load, so the key reaches the form even when a
            ' button has focus. Y acts as Button1 for every layout type, so in type 1 it closes
            ' the form without setting a return value.
            Case Keys.Y
                '"はい"
                Button_Click(Button1, e)
            Case Keys.N
                '"いいえ"
                Button_Click(Button3, e)
        End Select
    End Sub

    '　バックグランド画面　起動時の初期処理（Activeは使わない！）
    Private Sub ComFrmMsgBox_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim ObjButton() As Button = {Button1, Button2, Button3}
        Dim i As Short

        '----------------------------------------------------------------------------------
        ' 画面項目のプロパティ設定
        Me.KeyPreview = True
        Me.ControlBox = False

        ' メッセージを設定し、表示
        TextBox1.Enabled = False
        TextBox1.Text = PubStrMsgBoxMsgString

        Me.Text = PubStrMsgBoxTitleString

        ' The interval is in milliseconds. For example, 3000 closes the form after three seconds
        ' through Timer1_Tick, while zero keeps it open until a button is used.
        If PubIntMsgInterval = 0 Then
            Timer1.Enabled = False
        Else
            Timer1.Enabled = True
            Timer1.Interval = PubIntMsgInterval
        End If

        ' Every button starts out blank, visible and in tab order 0 to 2. A type other than 1 to 3
        ' therefore leaves three empty buttons.
        For i = 0 To ObjButton.Length - 1
            ObjButton(i).Text = ""
            ObjButton(i).TabIndex = i
            ObjButton(i).Visible = True
            ObjButton(i).TabStop = True
        Next

        ' Type 1 shows only the middle OK button. Type 2 is yes/no. Type 3 adds the middle
        ' alternative button.
        Select Case PubIntMsgBoxType
            Case 1
                ObjButton(0).Visible = False
                ObjButton(2).Visible = False
                ObjButton(0).TabStop = False
                ObjButton(2).Visible = False

                ObjButton(1).Text = "OK"

            Case 2
                ObjButton(0).Text = "(Y)はい"
                ObjButton(2).Text = "(N)いいえ"
                ObjButton(1).Visible = False

            Case 3
                ObjButton(0).Text = "(Y)はい"
                ObjButton(1).Text = "別処理"
                ObjButton(2).Text = "(N)いいえ"
        End Select

        PictureBIKKURI.Visible = False
        PictureINFO.Visible = False
        PictureQUESTION.Visible = False
        PictureSTOP.Visible = False

        ' Any letter other than S, I, Q or E leaves all four pictures hidden.
        Select Case PubStrMsgBoxICON
            Case "S"
                PictureSTOP.Visible = True
            Case "I"
                PictureINFO.Visible = True
            Case "Q"
                PictureQUESTION.Visible = True
            Case "E"
                PictureBIKKURI.Visible = True
        End Select

        ' The text can be selected and scrolled but not edited.
        TextBox1.Enabled = True
        TextBox1.ReadOnly = True


    End Sub

    Private Sub Button_Click(sender As Object, e As EventArgs) Handles Button1.Click, Button2.Click, Button3.Click
        Select Case PubIntMsgBoxType
            Case 1
                '処理なし

            Case 2
                ' The button is identified by comparing control names. Yes gives 0 and no gives 1.
                Select Case DirectCast(sender, Button).Name
                    Case Button1.Name
                        PubIntMsgBoxReturn = 0
                    Case Button3.Name
                        PubIntMsgBoxReturn = 1
                End Select

            Case 3
                Select Case DirectCast(sender, Button).Name
                    Case Button1.Name
                        PubIntMsgBoxReturn = 0
                    Case Button3.Name
                        PubIntMsgBoxReturn = 1
                    Case Button2.Name
                        ' In type 3 only, the middle alternative button returns 2.
                        PubIntMsgBoxReturn = 2
                End Select
        End Select

        '終処理
        Me.Close()

    End Sub

    Private Sub Timer1_Tick(sender As System.Object, e As System.EventArgs) Handles Timer1.Tick

        ' An auto-close leaves PubIntMsgBoxReturn unchanged from its value before the form was
        ' shown.
        Me.Close()

    End Sub


End Class
