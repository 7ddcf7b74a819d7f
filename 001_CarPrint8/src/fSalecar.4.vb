' Validates the vehicle-sale entry form and returns True only when its contents may be accepted.
' Problems go into two message buffers: w_msg1 holds warnings that the user can override, and
' w_msg2 holds hard errors. Each control checked is first reset to white, then turned red and
' focused when it fails, so the last failing control ends up with the focus. If any hard error
' exists, only the error box is shown and the result is False. Otherwise the warnings and the
' used-car-only flag are combined into one yes/no prompt whose answer decides the result.
Option Compare Text

Imports VB = Microsoft.VisualBasic
Imports CP8GETNTP
Imports CP8GETEV

Partial Friend Class fSalecar
    Inherits System.Windows.Forms.Form

#Region "データチェック"

    ''' <summary>
    ''' データチェック
    ''' </summary>
    Private Function P_DataCheck() As Boolean

        ' Declared as Object so the same variable can hold both combo boxes and text boxes, with
        ' members such as Text, BackColor and Focus resolved at run time.
        Dim w_ctl As Object
        ' Stays False unless one of the final branches accepts the input, so every error path
        ' returns False without setting it.
        Dim w_flg As Boolean = False
        Dim w_msg1 As String
        Dim w_msg2 As String

        Dim w_msgerr As String
        ' Becomes 1 when any used-car-only field is filled while the category is not index 2; it
        ' adds a confirmation at the end but never causes an error on its own.
        Dim w_KyoriFlg As Integer

        w_msg1 = ""
        w_msg2 = ""

        '新車・中古車の別

        w_ctl = CmbShinChuKbn
        w_ctl.BackColor = Color.White '(背景色クリア)

        ' An index of 0 counts as unset, the same as no selection (-1), so the first list entry
        ' acts as a blank choice; the unit combo below uses < 0 instead, so its first entry is a
        ' real value.
        If w_ctl.SelectedIndex <= 0 Then
            w_msg1 = w_msg1 + "新車・中古車の別が未設定ですが、よろしいですか？" + VB.vbCrLf
            w_ctl.BackColor = Color.Red
            w_ctl.Focus()

        End If

        ''車名

        w_ctl = txtCarShamei
        w_ctl.BackColor = Color.White '(背景色クリア)

        ' Appending a space and trimming turns blank or whitespace-only text into "", so only such
        ' input counts as missing; the warning goes to w_msg1 and can be confirmed away.
        If Trim(w_ctl.Text & VB.Space(1)) = "" Then
            w_msg1 = w_msg1 + "車名が未設定ですが、よろしいですか？" + VB.vbCrLf
            w_ctl.BackColor = Color.Red
            w_ctl.Focus()
        Else
            ' Trimming the stored text here means the later length checks measure the value
            ' without surrounding spaces.
            w_ctl.Text = Trim(w_ctl.Text)

        End If

        '車種

        w_ctl = txtCarShashu
        w_ctl.BackColor = Color.White '(背景色クリア)

        If Trim(w_ctl.Text & VB.Space(1)) = "" Then
            w_msg1 = w_msg1 + "車種が未設定ですが、よろしいですか？" + VB.vbCrLf
            w_ctl.BackColor = Color.Red
            w_ctl.Focus()
        Else
            w_ctl.Text = Trim(w_ctl.Text)

        End If

        'グレード

        w_ctl = txtGrade
        w_ctl.BackColor = Color.White '(背景色クリア)

        ' Grade is not trimmed in this block; it is trimmed later, just before its 30-character
        ' length check.
        If Trim(w_ctl.Text & VB.Space(1)) = "" Then
            w_msg1 = w_msg1 + "グレードが未設定ですが、よろしいですか？" + VB.vbCrLf
            w_ctl.BackColor = Color.Red
            w_ctl.Focus()
        End If

        '塗色

        w_ctl = txtColor
        w_ctl.BackColor = Color.White '(背景色クリア)

        If Trim(w_ctl.Text & VB.Space(1)) = "" Then
            w_msg1 = w_msg1 + "塗色が未設定ですが、よろしいですか？" + VB.vbCrLf
            w_ctl.BackColor = Color.Red
            w_ctl.Focus()
        Else
            w_ctl.Text = Trim(w_ctl.Text)

        End If

        '排気量

        w_ctl = txtHaikiryo
        w_ctl.BackColor = Color.White '(背景色クリア)

        If Trim(w_ctl.Text & VB.Space(1)) = "" Then
            w_msg1 = w_msg1 + "排気量が未設定ですが、よろしいですか？" + VB.vbCrLf
            w_ctl.BackColor = Color.Red
            w_ctl.Focus()
        Else
            w_ctl.Text = Trim(w_ctl.Text)

        End If

        '排気量単位

        w_ctl = CmbHaikiryoUnit
        w_ctl.BackColor = Color.White '(背景色クリア)

        ' Only "no selection" (-1) is flagged here, so index 0 is accepted as a valid unit.
        If w_ctl.SelectedIndex < 0 Then
            w_msg1 = w_msg1 + "排気量単位が未設定ですが、よろしいですか？" + VB.vbCrLf
            w_ctl.BackColor = Color.Red
            w_ctl.Focus()
        End If

        'ドア数

        w_ctl = txtDoor
        w_ctl.BackColor = Color.White '(背景色クリア)

        If Trim(w_ctl.Text & VB.Space(1)) = "" Then
            w_msg1 = w_msg1 + "ドアが未設定ですが、よろしいですか？" + VB.vbCrLf
            w_ctl.BackColor = Color.Red
            w_ctl.Focus()
        ElseIf IsNumeric(Trim(w_ctl.Text & VB.Space(1))) = False Then
            w_msg2 = w_msg2 + "ドア数は9以下の整数値を設定して下さい。(1)" + VB.vbCrLf
            w_ctl.BackColor = Color.Red
            w_ctl.Focus()
        ElseIf CDbl(Trim(w_ctl.Text & VB.Space(1))) > 9 Then
            w_msg2 = w_msg2 + "ドア数は9以下の整数値を設定して下さい。(2)" + VB.vbCrLf
            w_ctl.BackColor = Color.Red
            w_ctl.Focus()
        ElseIf CDbl(Trim(w_ctl.Text & VB.Space(1))) <> Fix(Trim(w_ctl.Text & VB.Space(1))) Then
            w_msg2 = w_msg2 + "ドア数は9以下の整数値を設定して下さい。(3)" + VB.vbCrLf
            w_ctl.BackColor = Color.Red
            w_ctl.Focus()
        Else
            w_ctl.Text = Trim(w_ctl.Text)

        End If

        '変速器

        w_ctl = CmbHensokuki
        w_ctl.BackColor = Color.White '(背景色クリア)

        ' As with the new/used combo, index 0 of the transmission list is treated as unset.
        If w_ctl.SelectedIndex <= 0 Then
            w_msg1 = w_msg1 + "変速器が未設定ですが、よろしいですか？" + VB.vbCrLf
            w_ctl.BackColor = Color.Red
            w_ctl.Focus()
        Else
            w_ctl.Text = Trim(w_ctl.Text)

        End If

        '型式

        w_ctl = txtKatashiki
        w_ctl.BackColor = Color.White '(背景色クリア)

        If Trim(w_ctl.Text & VB.Space(1)) = "" Then
            w_msg1 = w_msg1 + "型式が未設定ですが、よろしいですか？" + VB.vbCrLf
            w_ctl.BackColor = Color.Red
            w_ctl.Focus()
        Else
            w_ctl.Text = Trim(w_ctl.Text)

        End If

        '装備品

        w_ctl = txtSobihin
        w_ctl.BackColor = Color.White '(背景色クリア)

        If Trim(w_ctl.Text & VB.Space(1)) = "" Then
            w_msg1 = w_msg1 + "装備品が未設定ですが、よろしいですか？" + VB.vbCrLf
            w_ctl.BackColor = Color.Red
            w_ctl.Focus()
        Else
            w_ctl.Text = Trim(w_ctl.Text)

        End If


        '本体価格 

        w_ctl = txtSharyoHontaiKin
        w_ctl.BackColor = Color.White '(背景色クリア)

        ' IsNumeric("") is False, so a blank price is a hard error rather than a warning. A
        ' numeric value of 0 or below only produces a confirmation, shown formatted with thousands
        ' separators.
        If IsNumeric(Trim(w_ctl.Text & VB.Space(1))) = False Then
            w_msg2 = w_msg2 + "本体価格は数値を設定して下さい。" + VB.vbCrLf
            w_ctl.BackColor = Color.Red
            w_ctl.Focus()
        Else
            w_ctl.Text = Trim(w_ctl.Text)

            '本体価格が0円だった場合、確認する

            If CDbl(w_ctl.text) <= 0 Then
                w_msg1 = w_msg1 + "本体価格が" + MidaVoStringProc.P_NumFormatVB(w_ctl.text, "#,##0") + " ですが、よろしいですか？" + VB.vbCrLf
                w_ctl.BackColor = Color.Red
                w_ctl.Focus()
            End If
        End If
        '自動車取得税

        w_ctl = txtJidoushaShtokuTaxkin
        w_ctl.BackColor = Color.White '(背景色クリア)

        ' The tax must be numeric. A negative amount only asks for confirmation, and zero passes
        ' without comment.
        If IsNumeric(Trim(w_ctl.Text & VB.Space(1))) = False Then
            w_msg2 = w_msg2 + "自動車取得税は数値を設定して下さい。" + VB.vbCrLf
            w_ctl.BackColor = Color.Red
            w_ctl.Focus()
        Else
            w_ctl.Text = Trim(w_ctl.Text)

            '自動車取得税がマイナスだった場合、確認する

            If CDbl(w_ctl.text) < 0 Then
                w_msg1 = w_msg1 + "自動車取得税が" + MidaVoStringProc.P_NumFormatVB(w_ctl.text, "#,##0") + " ですが、よろしいですか？" + VB.vbCrLf
                w_ctl.BackColor = Color.Red
                w_ctl.Focus()
            End If
        End If

        ' Reset before the used-car field scan, so the flag reflects only the current call.
        w_KyoriFlg = 0

        ' Index 2 of the new/used combo is taken as the used-car category. For any other index,
        ' including unset, each filled used-car field is marked red and sets the flag. No text is
        ' added here; the message is attached at the end.
        If CmbShinChuKbn.SelectedIndex <> 2 Then

            '陸運局
            w_ctl = CmbRikuunKyoku
            w_ctl.BackColor = Color.White '(背景色クリア)

            If Trim(w_ctl.Text & VB.Space(1)) <> "" Then
                w_KyoriFlg = 1
                w_ctl.BackColor = Color.Red
                w_ctl.Focus()
            End If

            '登録番号
            '記号

            w_ctl = txtNumberKigo
            w_ctl.BackColor = Color.White '(背景色クリア)

            If Trim(w_ctl.Text & VB.Space(1)) <> "" Then
                w_KyoriFlg = 1
                w_ctl.BackColor = Color.Red
                w_ctl.Focus()
            End If

            '番号１

            w_ctl = txtNumber1
            w_ctl.BackColor = Color.White '(背景色クリア)

            If Trim(w_ctl.Text & VB.Space(1)) <> "" Then
                w_KyoriFlg = 1
                w_ctl.BackColor = Color.Red
                w_ctl.Focus()
            End If

            '番号２

            w_ctl = txtNumber2
            w_ctl.BackColor = Color.White '(背景色クリア)

            If Trim(w_ctl.Text & VB.Space(1)) <> "" Then
                w_KyoriFlg = 1
                w_ctl.BackColor = Color.Red
                w_ctl.Focus()
            End If

            '車台番号
            w_ctl = txtShadaiBango
            w_ctl.BackColor = Color.White '(背景色クリア)

            If Trim(w_ctl.Text & VB.Space(1)) <> "" Then
                w_KyoriFlg = 1
                w_ctl.BackColor = Color.Red
                w_ctl.Focus()
            End If

            '元号（年式）

            w_ctl = CmbGengo
            w_ctl.BackColor = Color.White '(背景色クリア)

            If Trim(w_ctl.Text & VB.Space(1)) <> "" Then
                w_KyoriFlg = 1
                w_ctl.BackColor = Color.Red
                w_ctl.Focus()
            End If

            ''陸運局
            w_ctl = CmbRikuunKyoku
            w_ctl.BackColor = Color.White '(背景色クリア)

            If Trim(w_ctl.Text & VB.Space(1)) <> "" Then
                w_KyoriFlg = 1
                w_ctl.BackColor = Color.Red
                w_ctl.Focus()
            End If

            '型式（年式）
            w_ctl = txtNenshiki_Katashiki
            w_ctl.BackColor = Color.White '(背景色クリア)

            If Trim(w_ctl.Text & VB.Space(1)) <> "" Then
                w_KyoriFlg = 1
                w_ctl.BackColor = Color.Red
                w_ctl.Focus()
            End If

            ''走行距離

            w_ctl = txtSokoKyori
            w_ctl.BackColor = Color.White '(背景色クリア)

            If Trim(w_ctl.Text & VB.Space(1)) <> "" Then
                w_KyoriFlg = 1
                w_ctl.BackColor = Color.Red
                w_ctl.Focus()
            End If

            ''車検有効期間

            w_ctl = txtShakenYukoKigen
            w_ctl.BackColor = Color.White '(背景色クリア)

            If Trim(w_ctl.Text & VB.Space(1)) <> "" Then
                w_KyoriFlg = 1
                w_ctl.BackColor = Color.Red
                w_ctl.Focus()
            End If

            '点検簿有無
            w_ctl = CmbTenkenboUmu
            w_ctl.BackColor = Color.White '(背景色クリア)

            If Trim(w_ctl.Text & VB.Space(1)) <> "" Then
                w_KyoriFlg = 1
                w_ctl.BackColor = Color.Red
                w_ctl.Focus()
            End If

            '使用区分
            w_ctl = CmbSiyoKubun
            w_ctl.BackColor = Color.White '(背景色クリア)

            If Trim(w_ctl.Text & VB.Space(1)) <> "" Then
                w_KyoriFlg = 1
                w_ctl.BackColor = Color.Red
                w_ctl.Focus()
            End If

        End If

        '' 入力補正

        '' グレード

        w_ctl = txtGrade
        ' Second pass: each field is trimmed and checked for length. w_msgerr is cleared before
        ' every call, so a message left from an earlier field is never appended again.
        w_ctl.Text = Trim(w_ctl.text)

        w_msgerr = ""
        If MidaVoFunc.P_CheckLengthOutMsg(w_ctl.text, 30, w_msgerr) = False Then
            w_msg2 = w_msg2 + "グレードは" + w_msgerr + VB.vbCrLf
            w_ctl.BackColor = Color.Red
            w_ctl.Focus()
        End If

        ''登録番号

        w_ctl = txtNumberKigo
        w_ctl.Text = Trim(w_ctl.text)

        w_msgerr = ""
        ' The registration mark is limited to 2 characters, the shortest limit in these checks.
        If MidaVoFunc.P_CheckLengthOutMsg(w_ctl.text, 2, w_msgerr) = False Then
            w_msg2 = w_msg2 + "登録番号・記号は" + w_msgerr + VB.vbCrLf
            w_ctl.BackColor = Color.Red
            w_ctl.Focus()
        End If

        '' 型式

        w_ctl = txtKatashiki
        w_ctl.Text = Trim(w_ctl.text)

        w_msgerr = ""
        If MidaVoFunc.P_CheckLengthOutMsg(w_ctl.text, 20, w_msgerr) = False Then
            w_msg2 = w_msg2 + "型式は" + w_msgerr + VB.vbCrLf
            w_ctl.BackColor = Color.Red
            w_ctl.Focus()
        End If

        ''車検有効期間(満了日)

        w_ctl = txtShakenYukoKigen
        w_ctl.Text = Trim(w_ctl.text)

        w_msgerr = ""

        ' A blank expiry date is allowed; the date check runs only when text is present, and its
        ' own explanation is appended on a separate line after the fixed message.
        If Trim(w_ctl.text & VB.Space(1)) <> "" Then
            If MjGetRegist.P_GetLimitDateCheck(1, 0, w_ctl.Text & "", w_msgerr) = False Then
                w_ctl.BackColor = Color.Red
                w_ctl.Focus()
                w_msg2 = w_msg2 + "車検満了日に誤りがあります。" + VB.vbCrLf + w_msgerr + VB.vbCrLf
            End If
        End If
        '' 車種

        w_ctl = txtCarShashu
        w_ctl.Text = Trim(w_ctl.text)

        w_msgerr = ""
        If MidaVoFunc.P_CheckLengthOutMsg(w_ctl.text, 50, w_msgerr) = False Then
            w_msg2 = w_msg2 + "車種は" + w_msgerr + VB.vbCrLf
            w_ctl.BackColor = Color.Red
            w_ctl.Focus()
        End If

        '車名

        w_ctl = txtCarShamei
        w_ctl.Text = Trim(w_ctl.text)

        w_msgerr = ""
        If MidaVoFunc.P_CheckLengthOutMsg(w_ctl.text, 50, w_msgerr) = False Then
            w_msg2 = w_msg2 + "車名は" + w_msgerr + VB.vbCrLf
            w_ctl.BackColor = Color.Red
            w_ctl.Focus()
        End If

        ''車台番号

        w_ctl = txtShadaiBango
        w_ctl.Text = Trim(w_ctl.text)

        w_msgerr = ""
        If MidaVoFunc.P_CheckLengthOutMsg(w_ctl.text, 30, w_msgerr) = False Then
            w_msg2 = w_msg2 + "車台番号は" + w_msgerr + VB.vbCrLf
            w_ctl.BackColor = Color.Red
            w_ctl.Focus()
        End If

        '' 装備品

        w_ctl = txtSobihin
        w_ctl.Text = Trim(w_ctl.text)

        w_msgerr = ""
        If MidaVoFunc.P_CheckLengthOutMsg(w_ctl.text, 200, w_msgerr) = False Then
            w_msg2 = w_msg2 + "装備品は" + w_msgerr + VB.vbCrLf
            w_ctl.BackColor = Color.Red
            w_ctl.Focus()
        End If

        ''１ 排気量

        w_ctl = txtHaikiryo
        ' Resetting to white clears any red left by the earlier blank check, and the field turns
        ' red again only when it holds non-numeric text. A blank value leaves just the earlier
        ' warning text.
        w_ctl.BackColor = Color.White '(背景色クリア)
        If Trim(w_ctl.text & VB.Space(1)) <> "" Then
            w_ctl.text = Trim(w_ctl.text & VB.Space(1))
            If IsNumeric(w_ctl.text) = False Then
                w_ctl.BackColor = Color.Red
                w_ctl.Focus()
                w_msg2 = w_msg2 + "排気量は数値を設定して下さい。" + VB.vbCrLf
            End If
        End If


        '' 年式

        w_ctl = txtNenshiki_Katashiki
        ' Year is trimmed before the numeric test, so " 45 " is stored as "45" and passes.
        w_ctl.Text = Trim(w_ctl.Text)

        If Trim(w_ctl.text & VB.Space(1)) <> "" Then
            w_ctl.text = Trim(w_ctl.text & VB.Space(1))
            If IsNumeric(w_ctl.text) = False Then
                w_ctl.BackColor = Color.Red
                w_ctl.Focus()
                w_msg2 = w_msg2 + "年式は数値を設定して下さい。" + VB.vbCrLf
            End If

        End If

        ''１ 元号

        w_ctl = CmbGengo
        ' Era and year are judged together. Both blank is fine. A year without an era is a hard
        ' error. An era without a year is only a warning. An era with a numeric year is
        ' range-checked by era index.
        If Trim(w_ctl.Text & VB.Space(1)) = "" Then
            '' 元号が未設定で年度が未設定ならOK
            If Trim(txtNenshiki_Katashiki.Text & VB.Space(1)) = "" Then
            Else
                '' 元号が未設定で年式が設定されている場合 NG 
                w_ctl.BackColor = Color.Red
                w_ctl.Focus()

                w_msg2 = w_msg2 + "年式設定時は年式の元号を設定して下さい。" + VB.vbCrLf
            End If

        Else
            ''元号が設定されている場合は年式のチェック

            If Trim(txtNenshiki_Katashiki.Text & VB.Space(1)) = "" Then
                '元号が設定されていて、年式は未設定の場合 

                txtNenshiki_Katashiki.BackColor = Color.Red
                txtNenshiki_Katashiki.Focus()
                w_msg1 = w_msg1 + "年式の元号設定済ですが、年が未設定です。" + VB.vbCrLf + _
                    "このままでよろしいですか？" + VB.vbCrLf
            ElseIf IsNumeric(txtNenshiki_Katashiki.Text) = True Then

                ' Only index 1 has a range rule: year 70 gives a hard error and turns both
                ' controls red, while year 15 passes. Indexes 2 and 3 accept any number. A
                ' non-numeric year skips this block, but it was already reported by the year check
                ' above.
                Select Case CmbGengo.SelectedIndex
                    Case 1      '大正
                        ''年式が 65以上だったら 警報
                        If CDbl(txtNenshiki_Katashiki.Text) >= 65 Then
                            CmbGengo.BackColor = Color.Red
                            txtNenshiki_Katashiki.BackColor = Color.Red
                            txtNenshiki_Katashiki.Focus()

                            w_msg2 = w_msg2 + "年式の元号と年の関係に誤りがあります。" + VB.vbCrLf

                        End If

                    Case 2      '昭和
                    Case 3      '平成


                End Select
            End If
        End If

        ''１ 走行距離

        w_ctl = txtSokoKyori
        w_ctl.Text = Trim(w_ctl.text)


        If Trim(w_ctl.text & VB.Space(1)) <> "" Then
            w_ctl.text = Trim(w_ctl.text & VB.Space(1))
            If IsNumeric(w_ctl.text) = False Then
                w_ctl.BackColor = Color.Red
                w_ctl.Focus()

                w_msg2 = w_msg2 + "走行距離は数値を設定して下さい。" + VB.vbCrLf
            End If

        End If

        '' 塗色

        w_ctl = txtColor
        w_ctl.Text = Trim(w_ctl.text)

        w_msgerr = ""
        If MidaVoFunc.P_CheckLengthOutMsg(w_ctl.text, 20, w_msgerr) = False Then
            w_msg2 = w_msg2 + "塗色は" + w_msgerr + VB.vbCrLf
            w_ctl.BackColor = Color.Red
            w_ctl.Focus()
        End If

        '' 登録番号・１桁目
        '' 登録番号・２桁目

        w_ctl = txtNumber1
        w_ctl.Text = Trim(w_ctl.text)

        w_msgerr = ""
        If MidaVoFunc.P_CheckLengthOutMsg(w_ctl.text, 3, w_msgerr) = False Then
            ' A fixed message is used here instead of w_msgerr, so the limit text in the message
            ' does not come from the length helper.
            w_msg2 = w_msg2 + "登録番号１は３桁以下の英数字を設定して下さい。" + VB.vbCrLf
            w_ctl.BackColor = Color.Red
            w_ctl.Focus()
        End If

        w_ctl = txtNumber2
        w_ctl.Text = Trim(w_ctl.text)

        w_msgerr = ""
        If MidaVoFunc.P_CheckLengthOutMsg(w_ctl.text, 4, w_msgerr) = False Then
            w_msg2 = w_msg2 + "登録番号２は４桁以下の数値を設定して下さい。" + VB.vbCrLf
            w_ctl.BackColor = Color.Red
            w_ctl.Focus()
        End If

        ' エラーメッセージで警告
        If w_msg2 <> "" Then
            MidaVoMsgBox.S_MsgBox(w_msg2, "S", 1)
        Else
            If w_msg1 <> "" Then
                '中古車独自の情報の対象
                If w_KyoriFlg > 0 Then
                    ' When there are other warnings, the used-car notice is appended to them, so
                    ' the user answers a single prompt covering everything.
                    w_msg1 = w_msg1 + vbCrLf + "新車・中古車の区分が中古車以外なのに中古車独自の情報が設定されていますが、よろしいですか？"
                End If

                ' A return value of 0 from the yes/no box is treated as acceptance; any other
                ' value leaves the result False.
                If MidaVoMsgBox.P_MsgYorN(w_msg1, 1, 1, 1) = 0 Then
                    w_flg = True
                End If
            Else
                '中古車独自の情報の対象
                If w_KyoriFlg > 0 Then
                    ' With no other warnings, the used-car notice is asked on its own and still
                    ' needs a 0 answer to accept.
                    If MidaVoMsgBox.P_MsgYorN("新車・中古車の区分が中古車以外なのに中古車独自の情報が設定されていますが、よろしいですか？", 1, 1, 1) = 0 Then
                        w_flg = True
                    End If
                Else
                    ' Nothing to report, so the input is accepted without any prompt.
                    w_flg = True
                End If

            End If

        End If

        ' The caller receives True only on the no-issue path or after a confirming answer, and
        ' False after any hard error or a declined prompt.
        P_DataCheck = w_flg

    End Function

#End Region

End Class
