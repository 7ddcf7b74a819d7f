' Looks up addresses for a postal code in a CSV dictionary and copies the one the user picks into
' the customer fields of another form. Load keeps only the digits of PubStrCurrentPostNo and opens
' PN plus two characters plus .csv under PubStrCurrentPath\PostNo\. It gathers the rows whose code
' starts with those digits, sorts them by code, and fills List1 and the Tmp field arrays in the
' same order. If the file is missing or nothing matches, Load only sets strMsg and FlgStatus, and
' Activated shows that message once. A click or Enter in the list runs P_Selected, which fills
' faMain or fOther according to PubStrJobControl1, and then the form closes. Option Compare Text
' makes the = and > string comparisons below text comparisons rather than binary ones.
Option Compare Text

Friend Class f_PostNo
	
	'メッセージ表示用
	Dim strMsg As String
	
	'郵便番号辞書格納用
	Dim strFileTemp As String
	
	''' <summary>
	''' Digits of PubStrCurrentPostNo, at most seven; each dictionary row is matched by this prefix.
	''' </summary>
	Dim strTargetPostNo As String
	''' <summary>
	''' How many leading characters of each row's code are compared, and how many zeros go into
	''' strPairKey.
	''' </summary>
	Dim OjbIntTargetPostNoLen As Integer
	''' <summary>
	''' These four arrays hold the sorted matches; entry i belongs to List1 item i, which P_Selected
	''' relies on when it reads them through List1.SelectedIndex.
	''' </summary>
	Dim ObjStrPostNoTmp() As String
	Dim ObjStrPrefTmp() As String
	Dim ObjStrCityTmp() As String
	Dim ObjStrTownTmp() As String
	''' <summary>
	''' Highest index of the matched rows, or -1 when none matched.
	''' </summary>
	Dim ObjIntTableMax As Integer
	''' <summary>
	''' Set by Load (0 ok, 1 no dictionary file, 2 no matching rows) and read by Activated to decide
	''' whether to show strMsg.
	''' </summary>
	Dim FlgStatus As Integer
	''' <summary>
	''' Once True, Activated no longer shows the status message.
	''' </summary>
	Dim ObjErrMsgFlg As Boolean
	
	''' <summary>
	''' A town value equal to this is shown in parentheses in the list, but is copied without them.
	''' </summary>
	Const C_IkaNashi As String = "以下に掲載がない場合"
	
	
    Private Sub CmdExit_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmdExit.Click

        ' 閉じる
        Me.Close()

    End Sub

    ''' <summary>
    ''' Activated fires each time the form regains focus. ObjErrMsgFlg makes the message of status 1
    ''' or 2 show once.
    ''' </summary>
    Private Sub PostNo_Activated(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Me.Activated
        Select Case FlgStatus
            Case 0
                'Do事項なし

            Case 1, 2
                '郵便番号辞書ファイルが存在しない、または該当の郵便番号がない

                '2012/03/27 ADD START 住所の表示ができていない件対策品
                If Not ObjErrMsgFlg Then
                    ' The flag is set before the box opens, so the Activated that follows closing
                    ' the box finds it set and does not show the message again.
                    ObjErrMsgFlg = True
                    '2012/03/27 ADD END   住所の表示ができていない件対策品

                    MidaVoMsgBox.S_MsgBox(strMsg, "I", 1)

                    '閉じるボタンにフォーカスを設定
                    CmdExit.Focus()

                    '使用しない郵便番号リストを使用不可にする。
                    List1.Enabled = False

                End If

        End Select

    End Sub

    Private Sub f_PostNo_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed

        Me.Dispose()

    End Sub

    Private Sub f_PostNo_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

        Dim KeyCode As Short = e.KeyCode
        ' KeyData divided by &H10000 leaves the modifier bits. For example, Shift+F12 gives
        ' &H1007B \ &H10000 = 1, so any held modifier sends the key to the Else branch.
        Dim Shift As Short = e.KeyData \ &H10000
        Dim CtrlFlg As Short

        ' Modifiers equals Control only when Control is the sole modifier. Ctrl+Shift therefore
        ' gives CtrlFlg 0 and is handled by the Shift branch.
        If e.Modifiers = System.Windows.Forms.Keys.Control Then
            CtrlFlg = 1
        Else
            CtrlFlg = 0
        End If

        If CtrlFlg = 0 Then
            If Shift = 0 Then
                ' Of all the keys listed, only F12 with no modifier does anything: it runs the
                ' same close as the exit button.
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

                    Case System.Windows.Forms.Keys.F12 '閉じる
                        Call CmdExit_Click(CmdExit, e)

                    Case Else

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

                Case Else

            End Select
        End If

    End Sub

    Private Sub PostNo_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load

        Dim LenNum As Integer
        Dim index As Integer

        ' The form sees keys before the focused control, so F12 closes it even while List1 has
        ' focus.
        Me.KeyPreview = True

        '''''''''FlgStatus 状態値　0:初期状態 1:ファイルが存在しない　2:該当データがない

        FlgStatus = 0
        ' Both flags are reset here, so the status message can show once for this load.
        ObjErrMsgFlg = False

        Dim strPairKey As String

        strTargetPostNo = ""

        '郵便番号を参照する場合には存在する、郵便番号をファイルから参照する

        LenNum = Len(PubStrCurrentPostNo)
        ' Keeps only the characters IsNumeric accepts and skips hyphens. For example, "123-4567"
        ' becomes "1234567".
        For index = 1 To LenNum
            If Mid(PubStrCurrentPostNo, index, 1) = "-" Then
                'Do
            Else
                If IsNumeric(Mid(PubStrCurrentPostNo, index, 1)) Then
                    strTargetPostNo = strTargetPostNo & Mid(PubStrCurrentPostNo, index, 1)
                End If
            End If

        Next

        '郵便番号の桁数が7以上の場合は左側7桁のみ
        If Len(strTargetPostNo) > 7 Then
            ' For example, "12345678" is cut to "1234567".
            strTargetPostNo = Microsoft.VisualBasic.Left(strTargetPostNo, 7)
        End If

        OjbIntTargetPostNoLen = Len(strTargetPostNo)

        ' The mask has one zero per digit, e.g. "000" for three digits, and goes with the digits
        ' to P_NumFormatVB. The first two characters of its result name the dictionary file.
        strPairKey = ""

        For index = 1 To OjbIntTargetPostNoLen
            strPairKey = strPairKey & "0"
        Next

        ' The path is joined with no separator, so PubStrCurrentPath must already end with a
        ' backslash.
        strFileTemp = PubStrCurrentPath & "PostNo\" _
              & "PN" & Microsoft.VisualBasic.Left(P_NumFormatVB(strTargetPostNo, strPairKey), 2) & ".csv"

        ' Dir returns an empty string when no file matches. Load then only stores the message and
        ' status; Activated shows them.
        If Dir(strFileTemp) = "" Then
            strMsg = "郵便番号辞書ファイルが存在しません。" & Chr(13)
            strMsg = strMsg & "入力した郵便番号から住所を取得するには" & Chr(13)
            strMsg = strMsg & "PN" & Microsoft.VisualBasic.Left(P_NumFormatVB(strTargetPostNo, strPairKey), 2) & ".csv の郵便番号辞書ファイルが必要です。" & Chr(13)
            FlgStatus = 1

        Else

            Dim ObjStrPostNo() As String
            Dim ObjStrPref() As String
            Dim ObjStrCity() As String
            Dim ObjStrTown() As String

            Dim StrTempPostNo As String
            Dim StrTempPref As String
            Dim StrTempCity As String
            Dim StrTempTown As String
            Dim ObjStrSelPostNoTmp() As String
            Dim strTempString As String
            Dim strLineTemp As String
            Dim TempStrPostNo As String
            Dim TempStrPref As String
            Dim TempStrCity As String
            Dim TempStrTown As String

            ' The arrays start with one empty slot, and index starts at -1, so the first match
            ' goes into slot 0.
            ReDim ObjStrPostNo(0)
            ReDim ObjStrPref(0)
            ReDim ObjStrCity(0)
            ReDim ObjStrTown(0)

            '郵便番号辞書ファイルオープン
            On Error GoTo Err_Renamed
            FileOpen(1, strFileTemp, OpenMode.Input, OpenAccess.Read)

            index = (-1)
            Do While Not EOF(1)

                strLineTemp = LineInput(1)

                ' Appending a space before Trim turns a Nothing line into an empty string, so
                ' blank lines are skipped without error.
                If Trim(strLineTemp & Space(1)) = "" Then
                Else

                    ' Fields 2, 6, 7 and 8 of the comma split are used as code, prefecture, city
                    ' and town.
                    ObjStrSelPostNoTmp = Split(Trim(strLineTemp & Space(1)), ",")

                    StrTempPostNo = Trim(ObjStrSelPostNoTmp(2) & Space(1))
                    If Trim(StrTempPostNo & Space(1)) = "" Then
                    Else
                        ' Strips one double quote from each end. For example, "1234567" in quotes
                        ' becomes 1234567.
                        If Microsoft.VisualBasic.Right(Space(1) & StrTempPostNo, 1) = Chr(34) Then
                            StrTempPostNo = Microsoft.VisualBasic.Left(StrTempPostNo, Len(StrTempPostNo) - 1)
                        End If

                        If Microsoft.VisualBasic.Left(StrTempPostNo, 1) = Chr(34) Then
                            StrTempPostNo = Microsoft.VisualBasic.Right(StrTempPostNo, Len(StrTempPostNo) - 1)
                        End If
                    End If


                    '郵便番号比較
                    If Microsoft.VisualBasic.Left(StrTempPostNo & Space(7), OjbIntTargetPostNoLen) = strTargetPostNo Then

                        index = index + 1

                        ' All four arrays grow together, so one index always describes one row.
                        ReDim Preserve ObjStrPostNo(index)
                        ReDim Preserve ObjStrPref(index)
                        ReDim Preserve ObjStrCity(index)
                        ReDim Preserve ObjStrTown(index)

                        ObjStrPostNo(index) = ""
                        ObjStrPref(index) = ""
                        ObjStrCity(index) = ""
                        ObjStrTown(index) = ""

                        ObjStrPostNo(index) = StrTempPostNo

                        StrTempPref = Trim(ObjStrSelPostNoTmp(6) & Space(1))
                        If Trim(StrTempPref & Space(1)) = "" Then
                        Else
                            If Microsoft.VisualBasic.Right(Space(1) & StrTempPref, 1) = Chr(34) Then
                                StrTempPref = Microsoft.VisualBasic.Left(StrTempPref, Len(StrTempPref) - 1)
                            End If

                            If Microsoft.VisualBasic.Left(StrTempPref, 1) = Chr(34) Then
                                StrTempPref = Microsoft.VisualBasic.Right(StrTempPref, Len(StrTempPref) - 1)
                            End If
                        End If
                        ObjStrPref(index) = StrTempPref

                        StrTempCity = Trim(ObjStrSelPostNoTmp(7) & Space(1))
                        If Trim(StrTempCity & Space(1)) = "" Then
                        Else
                            If Microsoft.VisualBasic.Right(Space(1) & StrTempCity, 1) = Chr(34) Then
                                StrTempCity = Microsoft.VisualBasic.Left(StrTempCity, Len(StrTempCity) - 1)
                            End If

                            If Microsoft.VisualBasic.Left(StrTempCity, 1) = Chr(34) Then
                                StrTempCity = Microsoft.VisualBasic.Right(StrTempCity, Len(StrTempCity) - 1)
                            End If
                        End If
                        ObjStrCity(index) = StrTempCity

                        StrTempTown = Trim(ObjStrSelPostNoTmp(8) & Space(1))
                        If Trim(StrTempTown & Space(1)) = "" Then
                        Else
                            If Microsoft.VisualBasic.Right(Space(1) & StrTempTown, 1) = Chr(34) Then
                                StrTempTown = Microsoft.VisualBasic.Left(StrTempTown, Len(StrTempTown) - 1)
                            End If

                            If Microsoft.VisualBasic.Left(StrTempTown, 1) = Chr(34) Then
                                StrTempTown = Microsoft.VisualBasic.Right(StrTempTown, Len(StrTempTown) - 1)
                            End If
                        End If

                        ObjStrTown(index) = StrTempTown

                    End If

                End If

            Loop

            ' Stays -1 when no row matched, which selects status 2 and skips the list building
            ' below.
            ObjIntTableMax = index

            If index = -1 Then
                strMsg = "対象データは０件です。"
                FlgStatus = 2
            End If

            ' The file is closed before the list is built. The error path closes it separately at
            ' Err_Renamed.
            FileClose(1)

            If ObjIntTableMax >= 0 Then

                'データテーブルの存在しない部分に配列を持たせる
                ReDim ObjStrPostNoTmp(ObjIntTableMax)
                ReDim ObjStrPrefTmp(ObjIntTableMax)
                ReDim ObjStrCityTmp(ObjIntTableMax)
                ReDim ObjStrTownTmp(ObjIntTableMax)

                Dim indexy As Integer

                '郵便番号の昇順にソート
                For index = 0 To ObjIntTableMax - 1
                    For indexy = index + 1 To ObjIntTableMax
                        If Trim(ObjStrPostNo(index) & Space(1)) > Trim(ObjStrPostNo(indexy) & Space(1)) Then

                            TempStrPostNo = ObjStrPostNo(index)
                            TempStrPref = ObjStrPref(index)
                            TempStrCity = ObjStrCity(index)
                            TempStrTown = ObjStrTown(index)

                            ObjStrPostNo(index) = ObjStrPostNo(indexy)
                            ObjStrPref(index) = ObjStrPref(indexy)
                            ObjStrCity(index) = ObjStrCity(indexy)
                            ObjStrTown(index) = ObjStrTown(indexy)

                            ObjStrPostNo(indexy) = TempStrPostNo
                            ObjStrPref(indexy) = TempStrPref
                            ObjStrCity(indexy) = TempStrCity
                            ObjStrTown(indexy) = TempStrTown

                        End If
                    Next
                Next

                ' The rows are copied into the Tmp arrays in the same order they are added to
                ' List1, which keeps list index and array index aligned.
                For index = 0 To ObjIntTableMax

                    ObjStrPostNoTmp(index) = ObjStrPostNo(index)
                    ObjStrPrefTmp(index) = ObjStrPref(index)
                    ObjStrCityTmp(index) = ObjStrCity(index)
                    ObjStrTownTmp(index) = ObjStrTown(index)

                    ' The code is padded or cut to 8 characters before "| ". For example, 1234567
                    ' becomes "1234567 | " followed by prefecture, city and town.
                    strTempString = Microsoft.VisualBasic.Left(ObjStrPostNo(index) & Space(8), 8) _
                                  & "| " _
                                  & ObjStrPref(index) _
                                  & ObjStrCity(index)

                    ' The parentheses go only into the display text; ObjStrTownTmp keeps the plain
                    ' value for P_Selected.
                    If ObjStrTown(index) = C_IkaNashi Then
                        strTempString = strTempString _
                                      & "(" _
                                      & ObjStrTown(index) _
                                      & ")"
                    Else
                        strTempString = strTempString _
                                      & ObjStrTown(index)
                    End If

                    List1.Items.Add((strTempString))

                Next

            End If

            ' Ends the normal path so it does not fall into the error handler.
            Exit Sub
            '郵便番号辞書ファイルエラー
Err_Renamed: 
            ' Shows the error text, its number and a fixed tag, each on its own line.
            MsgBox(ErrorToString(Err.Number) & Chr(13) & Err.Number & Chr(13) & "EDBprint PostNo Form_Load_Err")
            FileClose(1)

        End If

    End Sub


    ''' <summary>
    ''' P_Selected returns False when nothing could be copied, or when the user declines replacing
    ''' the address, and it has already closed the form in the latter case.
    ''' </summary>
    Private Sub List1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles List1.Click

        'リストボックスをセットしました。

        If P_Selected = False Then
            Exit Sub
        End If

        ' The form closes only when P_Selected returned True; on the decline path P_Selected has
        ' already closed it.
        Close()

    End Sub

    ''' <summary>
    ''' Enter in the list does the same as a click: it copies the selected address and closes the
    ''' form.
    ''' </summary>
    Private Sub List1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles List1.KeyPress

        '*****************************************************
        '* List1_KeyPress                                    *
        '*****************************************************

        If e.KeyChar = Chr(13) Then

            'リストボックスをセットしました。

            If P_Selected = False Then
                Exit Sub
            End If

            Close()

        End If

    End Sub

    '----------------------------------------------------
    '選択した住所の取り込み
    '----------------------------------------------------
    Private Function P_Selected() As Boolean

        Dim LenNum As Integer
        Dim str1, str2 As String


        ' The result stays False unless every step below completes.
        P_Selected = False

        ' Any exception, such as SelectedIndex -1 with nothing selected or Tmp arrays that were
        ' never filled, ends in the Catch and returns False. The code is written as its first
        ' three and last four characters joined by a hyphen, e.g. 1234567 becomes "123-4567".
        Try

            ' str1: 郵便番号
            ' str2: 住所１

            str1 = Microsoft.VisualBasic.Left(ObjStrPostNoTmp(List1.SelectedIndex), 3) & "-" & Microsoft.VisualBasic.Right(ObjStrPostNoTmp(List1.SelectedIndex), 4)

            ' Lengths come from P_LenB, limited to 50. For example, if prefecture+city+town
            ' measures 56 and city+town 48, the prefecture is dropped and city+town is used. If
            ' city+town is still over 50, P_LeftB cuts it to 50.
            LenNum = P_LenB(ObjStrPrefTmp(List1.SelectedIndex) _
                          & ObjStrCityTmp(List1.SelectedIndex) _
                          & ObjStrTownTmp(List1.SelectedIndex))
            If LenNum <= 50 Then
                str2 = ObjStrPrefTmp(List1.SelectedIndex) _
                     & ObjStrCityTmp(List1.SelectedIndex) _
                     & ObjStrTownTmp(List1.SelectedIndex)
            Else
                LenNum = P_LenB(ObjStrCityTmp(List1.SelectedIndex) _
                              & ObjStrTownTmp(List1.SelectedIndex))

                If LenNum <= 50 Then
                    str2 = ObjStrCityTmp(List1.SelectedIndex) _
                         & ObjStrTownTmp(List1.SelectedIndex)
                Else
                    str2 = P_LeftB(ObjStrCityTmp(List1.SelectedIndex) _
                                 & ObjStrTownTmp(List1.SelectedIndex), 50)
                End If
            End If

            '画面に表示するデータを作る
            '車登録時
            Select Case PubStrJobControl1

                ' "1" writes to faMain and "2" to fOther. For any other value nothing is written,
                ' yet the function still returns True and the form closes.
                Case "1"


                    ' A non-empty address is replaced only if the user agrees. A non-zero answer
                    ' from P_MsgYorN closes this form and returns False.
                    If Trim(My.Forms.faMain.txtCustomerAdress1.Text & Space(1)) <> "" Then

                        If MidaVoMsgBox.P_MsgYorN("入力済の住所を選択した住所に置き換えて宜しいですか？", 0, 1, 1) <> 0 Then

                            MidaVoMsgBox.S_MsgBox("住所の参照入力を中止しました。", "I", 1)
                            Close()
                            Exit Function
                        End If

                    End If

                    ' PubStrJobControl2 is set to "1" only when the address is actually copied;
                    ' the decline path leaves it unchanged.
                    PubStrJobControl2 = "1"

                    My.Forms.faMain.txtCustomerPostNo.Text = str1   '郵便番号
                    My.Forms.faMain.txtCustomerAdress1.Text = str2   '住所１

                Case "2"


                    ' The same replace check as for faMain, applied to the address on fOther.
                    If Trim(My.Forms.fOther.txtCustomerAdress1.Text & Space(1)) <> "" Then

                        If MidaVoMsgBox.P_MsgYorN("入力済の住所を選択した住所に置き換えて宜しいですか？", 0, 1, 1) <> 0 Then

                            MidaVoMsgBox.S_MsgBox("住所の参照入力を中止しました。", "I", 1)
                            Close()
                            Exit Function
                        End If

                    End If

                    ' As above, set only when the address is actually copied into fOther.
                    PubStrJobControl2 = "1"

                    My.Forms.fOther.txtCustomerPostNo.Text = str1    '郵便番号
                    My.Forms.fOther.txtCustomerAdress1.Text = str2   '住所１

            End Select


        Catch ex As Exception
            ' Returning False keeps the form open, and the fields the exception interrupted stay
            ' as they were.
            Exit Function
        End Try

        ' Reached only when no exception occurred and the user did not decline.
        P_Selected = True

    End Function

End Class
