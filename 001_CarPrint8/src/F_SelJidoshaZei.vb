' Shows the sale vehicle's details and lets the user either maintain automobile tax amounts or
' pick one, with the mode decided by MjVariable.PubIntControl1 (0 means maintenance). Load fills
' the header text, widens the form to the screen, splits the two car-type lists into arrays,
' builds the tax data and preselects the old or new dataset by today's date. Closing in
' maintenance mode validates, copies the grid into the work area, applies the chosen dataset and
' saves, and stays open if validation fails. The keyboard handler maps F5 to selection and F12 to
' exit.
Imports System.Windows.Forms.Keys

Partial Public Class f_SelJidoshaZei
    ''' <summary>
    ''' Both are set during Load: the height keeps the designer value and the width takes the
    ''' screen-derived width.
    ''' </summary>
    Private ObjIntMinWidth As Integer
    Private ObjIntMinHeight As Integer

    ''' <summary>
    ''' True only when PubIntControl1 is 0, the same test the close and F5 paths repeat directly.
    ''' </summary>
    Private ObjBlnMenteMode As Boolean
    ''' <summary>
    ''' Compared as text against today's formatted date, so the order is right only while both
    ''' strings share this zero-padded year/month/day layout.
    ''' </summary>
    Private Const CnStrNewDataDay = "2016/04/01"
    '旧データ車種
    Private Const ObjCnStrCarTypeOld = "乗用車(自家用),乗用車(営業用),軽自動車[四輪以上](自家用乗用),軽自動車[四輪以上](営業用乗用),軽自動車[四輪以上](自家用貨物),軽自動車[四輪以上](営業用貨物),三輪,特種用途車【キャンピング車】(自家用),小型四輪トラック:貨客兼用車(自家用),小型四輪トラック:貨客兼用車(営業用),小型四輪トラック(自家用),小型四輪トラック(営業用),三輪の小型自動車(自家用),普通トラック:貨客兼用車(自家用),普通トラック:貨客兼用車(営業用),普通トラック(自家用),普通トラック(営業用),通学用バス(自家用),バス【一般乗合用】(営業用),バス【一般乗合用以外】(営業用),バス【通学用以外】(自家用),原付(ミニカー),原付(総排気量50cc以下),原付(総排気量50cc超 90cc以下),原付(総排気量90cc超 125cc以下),二輪(総排気量125cc超 250cc以下),二輪(総排気量250cc超)"
    ''' <summary>
    ''' Filled in Load by splitting on commas in list order; no name contains a comma, so one inside
    ''' a name would shift every later index.
    ''' </summary>
    Private ObjStrTypeNameOld() As String


    '新データ車種
    Private ObjStrTypeNameNew() As String

    Private Const ObjCnStrCarTypeNew = "乗用車<自家用>,乗用車<営業用>,軽自動車[四輪以上]<自家用乗用>,軽自動車[四輪以上]<自家用貨物>,軽自動車[四輪以上]<営業用乗用>,軽自動車[四輪以上]<営業用貨物>,軽自動車[三輪],特種用途車[キャンピング車]<自家用>,特種用途車[その他(普通自動車)]<自家用>,特種用途車[その他(普通自動車)]<営業用>,特種用途車[その他(小型自動車)]<自家用>,特種用途車[その他(小型自動車)]<営業用>,特種用途車[その他(普通被けん引車)]<自家用>,特種用途車[その他(普通被けん引車)]<営業用>,特種用途車[その他(小型被けん引車)]<自家用>,特種用途車[その他(小型被けん引車)]<営業用>,特種用途車[霊柩車]<営業用>,小型四輪トラック[貨客兼用車]<自家用>,小型四輪トラック[貨客兼用車]<営業用>,小型四輪トラック[小型四輪トラック]<自家用>,小型四輪トラック[小型四輪トラック]<営業用>,普通トラック[貨客兼用車]<自家用>,普通トラック[貨客兼用車]<営業用>,普通トラック[普通トラック]<自家用>,普通トラック[普通トラック]<営業用>,原付,小型特殊自動車[農耕等(小特)],小型特殊自動車[その他(小特)],バス[通学用]<自家用>,バス[通学用以外]<自家用>,バス[一般乗合用]<営業用>,バス[一般乗合用以外]<営業用>,二輪の軽自動車(側車付含),二輪の小型自動車,三輪の小型自動車<自家用>,三輪の小型自動車<営業用>,米軍[普通トラック]<自家用>,米軍[普通乗用車]<自家用>,米軍[小型自動車]<自家用>"


    ''' <summary>
    ''' Disposing here releases the form as soon as it has closed.
    ''' </summary>
    Private Sub f_SelJidoshaZei_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        '処理終了
        Me.Dispose()

    End Sub


    ''' <summary>
    ''' In selection mode nothing is saved; in maintenance mode a failed check cancels the close,
    ''' while a failed save only shows a message and still lets the form close.
    ''' </summary>
    Private Sub f_SelJidoshaZei_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        'クリア処理
        Dim StrMsg As String
        Dim strMsgSub As String

        If MjVariable.PubIntControl1 <> 0 Then
            Exit Sub
        End If

        If P_DataCheck() = False Then
            e.Cancel = True
            Exit Sub
        End If

        '設定値をワーク領域に編集
        Call S_SetGridToWork()

        ' Index 0 is the pre-cutover item added first in Load, so False applies the old dataset
        ' and True the new one.
        If Me.CmbSelect.SelectedIndex = 0 Then

            '旧データ処理
            Call S_FormSetFromValue(False)

        Else
            '新データ処理
            Call S_FormSetFromValue(True)
        End If

        '設定値保存処理
        If P_Update() = False Then
            StrMsg = "設定値保存失敗"
            strMsgSub = "S"
            MidaVoMsgBox.S_MsgBox(StrMsg, strMsgSub, 1)
        End If

    End Sub


    Private Sub f_SelJidoshaZei_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        'キーが押された時の処理
        Dim rtn As String
        Dim ObjIntkeycode As Short
        Dim ObjIntshift As Short
        Dim intFLG As Short

        ObjIntkeycode = CShort(e.KeyCode)
        ' KeyData holds the modifier flags above the low 16 bits, so this leaves Shift=1,
        ' Control=2, Alt=4; Ctrl+F11 gives &H2007A \ &H10000 = 2.
        ObjIntshift = CShort((e.KeyData \ &H10000))

        ' Only Control alone sets the flag; Ctrl+Shift falls into the unmodified branch, where the
        ' non-zero shift value means no key acts.
        If e.Modifiers = CType((System.Windows.Forms.Keys.Control), System.Windows.Forms.Keys) Then
            intFLG = 1
        Else
            intFLG = 0
        End If

        ' The second info line is cleared on every key press.
        lblInfo2.Text = ""

        If intFLG = 0 Then
            If ObjIntshift = 0 Then
                Select Case ObjIntkeycode
                    Case System.Windows.Forms.Keys.F1
                    Case System.Windows.Forms.Keys.F2
                    Case System.Windows.Forms.Keys.F3
                    Case System.Windows.Forms.Keys.F4
                    Case System.Windows.Forms.Keys.F5
                        ' F5 does nothing in maintenance mode; in selection mode it acts only when
                        ' the grid has rows and a current row.
                        If MjVariable.PubIntControl1 = 0 Then

                        Else
                            '選択（キーを引き渡す）
                            If (DataGridViewEx1.RowCount > 0) Then
                                If DataGridViewEx1.CurrentCell.RowIndex >= 0 Then
                                    Call CmdF5KeySelect_Click(CmdF5KeySelect, e)
                                Else

                                End If
                            Else

                            End If
                        End If
                    Case System.Windows.Forms.Keys.F6
                    Case System.Windows.Forms.Keys.F7
                    Case System.Windows.Forms.Keys.F8
                    Case System.Windows.Forms.Keys.F9
                    Case System.Windows.Forms.Keys.F10
                    Case System.Windows.Forms.Keys.F11
                    Case System.Windows.Forms.Keys.F12
                        ' F12 goes through the same handler as the exit button, so both close the
                        ' same way.
                        Call CmdExit_Click(CmdExit, e)
                    Case Else

                End Select
            Else
                Select Case ObjIntkeycode
                    Case System.Windows.Forms.Keys.F1
                    Case System.Windows.Forms.Keys.F2
                    Case System.Windows.Forms.Keys.F3
                    Case System.Windows.Forms.Keys.F4
                    Case System.Windows.Forms.Keys.F5
                    Case System.Windows.Forms.Keys.F6
                End Select
            End If
        Else
            Select Case ObjIntkeycode
                Case System.Windows.Forms.Keys.F11
                    rtn = ""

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


    Private Sub f_SelJidoshaZei_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        '初期処理
        KeyPreview = True

        CmbSelect.TabIndex = 0


        '販売車両情報（車名車種、　型式、　排気量、　年式）
        txtSaleCarInfo.Text = "車名車種:" & MjVariable.PubStr車名(1) & Strings.Space(1) & MjVariable.PubStr車種(1)
        ' Only element 1 of each shared array is shown, so it must be filled before this form
        ' opens.
        txtSaleCarInfo.Text = txtSaleCarInfo.Text & vbCrLf & "型　　式:" & MjVariable.PubStr型式(1)
        txtSaleCarInfo.Text = txtSaleCarInfo.Text & vbCrLf & "排 気 量:" & MjVariable.PubStr排気量(1) & Strings.Space(1) & MjVariable.PubStr排気量単位(1)
        ' The era text must be an integer string, because CInt throws on anything else.
        txtSaleCarInfo.Text = txtSaleCarInfo.Text & vbCrLf & "年　　式:" & ComMjComboBox.P_TransComboConst_Gengo(CInt(MjVariable.PubStr元号(1)), 2) & Strings.Space(1) & MjVariable.PubStrNenshiki_Keishiki(1)
        '
        If MjVariable.PubIntControl1 = 0 Then
            Me.Text = "自動車税 設定"
            lblInfo.Text = "金額設定しない項目は０をセットして下さい。"
            ObjBlnMenteMode = True
            CmdF5KeySelect.Visible = False
        Else '選択（引き渡し）
            Me.Text = "自動車税 選択"
            lblInfo.Text = "選択方法：選択したい金額をクリックして下さい。"
            ObjBlnMenteMode = False
        End If
        lblInfo2.Text = ""
        KeyPreview = True
        'フォームサイズの設定（画面サイズより100程度小さい）
        ObjIntMinWidth = Me.Width
        ' On a 1920-pixel-wide screen the form becomes 1820 wide at left 50, leaving 50 pixels on
        ' each side.
        ObjIntMinHeight = Me.Height
        'フォームの幅を設定（画面幅より100程度小さい）
        Me.Width = System.Windows.Forms.Screen.GetBounds(Me).Width - 100
        '現フォームの幅を、最小幅として設定
        ObjIntMinWidth = Me.Width
        'フォーム左位置を設定
        Me.Left = 50
        '車種データ取得
        ObjStrTypeNameOld = ObjCnStrCarTypeOld.Split(CChar(","))
        ObjStrTypeNameNew = ObjCnStrCarTypeNew.Split(CChar(","))

        ' Runs after both type arrays have been filled.
        Call Me.S_SetHairetsuZeiData()

        ' DropDownList blocks typed text, so the index is always one of the two items added below.
        CmbSelect.DropDownStyle = ComboBoxStyle.DropDownList

        CmbSelect.Items.Clear()
        ' This order fixes the mapping that FormClosing relies on: 0 is old and 1 is new.
        CmbSelect.Items.Add("旧:2016/04/01前")
        CmbSelect.Items.Add("新:2016/04/01以降")

        '日付切り替え
        If MidaVoStringProc.P_DateFormat2(Now.ToString, 0) < CnStrNewDataDay Then

            ' Before the cutover date the old dataset is preselected, otherwise the new one; the
            ' user can still change it before closing.
            CmbSelect.SelectedIndex = 0

        Else

            CmbSelect.SelectedIndex = 1
        End If

        lblSelect.Visible = True
        CmbSelect.Visible = True

        If ObjBlnMenteMode = True Then

        Else

        End If

    End Sub

  
End Class
