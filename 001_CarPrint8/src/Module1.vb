' Shared helpers for a car sales printing program: they check tax rates, registration numbers and
' inspection dates, load tax and print-font settings from text and ini files, open the settings
' dialogs, and recompute or reset record 1 of the sales work arrays. The tax readers fill the
' public values PubCDbl税率, PubPubIntC税処理 and PubIntPubIntC端数処理. P_ZeirituCheck compares input
' against them and S_WorkTaxConvert copies them into the record, so P_GetZeiritu has to run before
' either one gives current results. All file paths start from PubStrCurrentPath. Option Compare
' Text makes every string comparison here case-insensitive, including the menu-name Select Case
' and the "0"/"1" flag checks.
Option Compare Text
Option Strict Off
Option Explicit On

Module Module1
    ''*************************************************************************************
    ''   メインメニュー関連 公開変数の定義
    ''
    Public W_EntryMode As Object
    ''
    Public W_ReadFileName As Object

    ''
    ''*************************************************************************************
    ''  Windows用を各種クラスを取り込み
    ''*************************************************************************************
    Public F_Save As Object

    ''' <summary>
    ''' Data and settings file names, each opened relative to PubStrCurrentPath. CarPrn07 holds the
    ''' tax-rate lines read by the two P_GetZeiritu functions, and CarPrn08 holds the print-style
    ''' sections read by P_GetShameiFont.
    ''' </summary>
    Public Const W_CarPrn01 As String = "CarPrn01.dat"
    Public Const W_CarPrn02 As String = "CarPrn02.dat"
    Public Const W_CarPrn03 As String = "CarPrn03.dat"
    Public Const W_CarPrn04 As String = "CarPrn04.dat"
    Public Const W_CarPrn05 As String = "CarPrn05.dat"
    Public Const W_CarPrn06 As String = "CarPrn06.dat"
    Public Const W_CarPrn07 As String = "CarPrn07.dat"
    Public Const W_CarPrnTP As String = "CarPrnTP.tmp"
    Public Const W_CarPrnJB As String = "CarPrnJB.dat"
    Public Const W_CarPrn08 As String = "CarPrn08.ini"
    Public Const PubCn_Environ As String = "Environ.ini"
    Public Const TP_Accessorie As String = "CarPrint8Accessories"
    Public W_UniqProductID As Object
    Public Const W_ProductID As String = "SKCP-6-8428"
    Public Const R_Key2 As String = "SKCP6"
    Public Const W_Head As String = "SKCP-0685-"
    Public Const W_TourokuKasan As Integer = 57843819

    ''' <summary>
    ''' Field order and sizes follow the Win32 OPENFILENAME layout expected by the ANSI
    ''' GetOpenFileNameA and GetSaveFileNameA imports below. Handles and pointers are declared as
    ''' 32-bit Integer, so reordering or resizing any field breaks the marshaled layout.
    ''' </summary>
    Structure OPENFILENAME
        Dim IStructSize As Integer             '構造体のサイズ
        Dim hwndOwner As Integer              '親のウィンドウハンドル
        Dim hlnstance As Integer               '呼出しプログラムのインスタンス識別ハンドル
        Dim lpstrFilter As String             'ファイル名のフィルタのリスト
        Dim lpstrCustomFilter As String      'ダイアログに表示されない追加のフィルタ
        Dim nMaxCustFilter As Integer          'lpstrCustomFilterのバッファサイズ（バイト）
        Dim nFilterIndex As Integer            '使用するフィルタのインデックス
        Dim IpstrFile As String              '選択されたファイル名（名前＋パス）
        Dim nMaxFile As Integer                'ファイル名バッファのサイズ（バイト）
        Dim IpstrFileTitle As String          '選択されたファイル（名前のみ）
        Dim nMaxFileTitle As Integer           'IpstrFileTitleバッファのサイズ（バイト）
        Dim IpstrInitalDir As String           '初期のディレクトリ
        Dim IpstrTitle As String             'ダイアログのタイトル
        Dim flags As Integer                  'ダイアログボックスの属性
        Dim nFileOffset As Short          '選択されたファイルのパス名中のファイル名の位置（0から始まるオフセット）
        Dim nFileExtension As Short       '選択されたファイルのパス名中の拡張子の位置（同上）
        Dim IpstrDefExt As String         '拡張子の入力が省略されている場合、追加される拡張子
        Dim ICustData As Integer              'フックプロシージャへ渡すデータ
        Dim IpfnHook As Integer               'インスタンスハンドル
        Dim IpTemplateName As String         'ダイアログテンプレートの名前（MS-DOSファイル名）
    End Structure

    ''' <summary>
    ''' Win32 imports use the ANSI "A" entry points, so String arguments are marshaled as ANSI
    ''' buffers. For GetComputerName and GetCurrentDirectory the caller must pass a pre-sized buffer
    ''' and its length.
    ''' </summary>
    Public Declare Function GetComputerName Lib "kernel32" Alias "GetComputerNameA" (ByVal lpBuffer As String, ByRef nSize As Integer) As Integer
    Public Declare Function GetActiveWindow Lib "user32" () As Integer
    Public Declare Function GetCurrentDirectory Lib "kernel32" Alias "GetCurrentDirectoryA" (ByVal ByValnBufferLength As Integer, ByVal lpBuffer As String) As Integer

    Public Declare Function GetOpenFileName Lib "comdlg32.dll" Alias "GetOpenFileNameA" (ByRef pOpenfilename As OPENFILENAME) As Integer
    Public Declare Function GetSaveFileName Lib "comdlg32.dll" Alias "GetSaveFileNameA" (ByRef pOpenfilename As OPENFILENAME) As Integer

    Public Declare Function WinHelp Lib "user32" Alias "WinHelpA" (ByVal hWnd As Integer, ByVal lpHelpFile As String, ByVal wCommand As Integer, ByVal dwData As Integer) As Integer

    ''' <summary>
    ''' Command codes passed as wCommand to the WinHelp import.
    ''' </summary>
    Public Const HELP_COMMAND As Integer = &H102S     '&H102 のままでも可
    Public Const HELP_CONTENTS As Integer = &H3S     '●
    Public Const HELP_CONTEXT As Short = &H1S     '●
    Public Const HELP_CONTEXTPOPUP As Integer = &H8S     '●
    Public Const HELP_FORCEFILE As Integer = &H9S     '●
    Public Const HELP_HELPONHELP As Short = &H4S
    Public Const HELP_INDEX As Short = &H3S '&H3 のままでも可
    Public Const HELP_KEY As Short = &H101S
    Public Const HELP_MULTIKEY As Integer = &H201S
    Public Const HELP_PARTIALKEY As Integer = &H105S
    Public Const HELP_QUIT As Short = &H2S
    Public Const HELP_SETCONTENTS As Integer = &H5S
    Public Const HELP_SETINDEX As Short = &H5S
    Public Const HELP_SETWINPOS As Integer = &H203S

    Public Const HELPMSGSTRING As String = "commdlg_help"

    ''' <summary>
    ''' OPENFILENAME flags combined into the flags field. They are private, so only code in this
    ''' module can use them.
    ''' </summary>
    Private Const OFN_READONLY As Short = &H1S
    Private Const OFN_OVERWRITEPROMPT As Short = &H2S
    Private Const OFN_HIDEREADONLY As Short = &H4S
    Private Const OFN_NOCHANGEDIR As Short = &H8S
    Private Const OFN_SHOWHELP As Short = &H10S
    Private Const OFN_NOVALIDATE As Short = &H100S
    Private Const OFN_ALLOWMULTISELECT As Short = &H200S
    Private Const OFN_EXTENSIONDIFFERENT As Short = &H400S
    Private Const OFN_PATHMUSTEXIST As Short = &H800S
    Private Const OFN_FILEMUSTEXIST As Short = &H1000S
    Private Const OFN_CREATEPROMPT As Short = &H2000S
    Private Const OFN_SHAREWARE As Short = &H4000S
    Private Const OFN_NOREADONLYRETURN As Short = &H8000S
    Private Const OFN_NOTESTFILECREATE As Integer = &H10000
    Private Const OFN_ENABLEHOOK As Boolean = False

    ''' <summary>
    ''' Mirrors the Win32 OSVERSIONINFO layout. dwOSVersionInfoSize must hold the structure size
    ''' before GetVersionEx is called, and szCSDVersion must stay a fixed 128-character array for
    ''' the marshaled size to match.
    ''' </summary>
    Structure OSVERSIONINFO
        Dim dwOSVersionInfoSize As Integer
        Dim dwMajorVersion As Integer
        Dim dwMinorVersion As Integer
        Dim dwBuildNumber As Integer
        Dim dwPlatformId As Integer
        <VBFixedString(128), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=128)> Public szCSDVersion() As Char ' Maintenance string for PSS usage
    End Structure

    Public Const VER_PLATFORM_WIN32s As Short = 0
    Public Const VER_PLATFORM_WIN32_WINDOWS As Short = 1
    Public Const VER_PLATFORM_WIN32_NT As Short = 2

    Public Declare Function GetVersionEx Lib "kernel32" Alias "GetVersionExA" (ByRef lpVersionInformation As OSVERSIONINFO) As Integer

    ''**************************************************************
    ''
    ''  地方税チェック
    ''
    ''**************************************************************
    Public Function P_ZeirituCheck(ByRef InString As String, ByRef InAlarm As String) As Integer
        ' Returns 0 when the rate is accepted and 1 when it is rejected. InString must be numeric
        ' and between 0 and 100 inclusive. If it differs from the loaded PubCDbl税率, the user must
        ' confirm it through P_MsgYorN. For example, with 10 loaded and "8" entered, the prompt
        ' shows both rates in full-width digits. Any nonzero answer counts as a rejection.
        Dim IntRtn As Integer
        Dim StrMsg As String
        Dim IntJ As Integer
        Dim W_Btn1 As Integer
        Dim W_Btn2 As Integer
        Dim W_Entry As Integer

        W_Entry = 1
        W_Btn1 = 1
        W_Btn2 = 1

        ' A space is appended before Trim so the argument passed to IsNumeric is always a string,
        ' even when InString has no characters.
        If (Not IsNumeric(Trim(InString + Space(1)))) Then

            GoTo ERR_Renamed
        End If

        If CDbl(InString) < 0 Then
            GoTo ERR_Renamed
        End If

        If CDbl(InString) > 100 Then
            GoTo ERR_Renamed
        End If

        If (CDbl(InString) <> PubCDbl税率) Then
            StrMsg = "税率が " + StrConv(PubCDbl税率, VbStrConv.Wide, 0) + " % ではありません。" & vbCrLf
            StrMsg = StrMsg + "税率 " + StrConv(CDbl(InString), VbStrConv.Wide, 0) + " % のままでよろしいですか？"
            If P_MsgYorN(StrMsg, W_Entry, W_Btn1, W_Btn2) <> 0 Then
                GoTo ERR_Renamed
            End If
        End If
        IntRtn = 0
        GoTo EXIT_Renamed
' Every rejection ends here, including a declined confirmation. The error box appears only when
' InAlarm converts to 1, so a declined prompt with InAlarm "1" is followed by the error message as
' well.
ERR_Renamed:
        IntRtn = 1
        If CDbl(InAlarm) = 1 Then
            StrMsg = "税率に誤りがあります。"
            S_MsgBox(StrMsg, "S", 1)
        End If
EXIT_Renamed:
        P_ZeirituCheck = IntRtn
    End Function

    ''**************************************************************
    ''
    ''  PDS登録番号チェック
    ''
    ''**************************************************************
    Public Function P_TorokuNoCheckNew(ByVal InString As String, ByVal InIntMsgMode As Integer, ByVal InIntBlankMode As Integer, ByRef OutStrMsg As String) As Boolean
        ' Result starts False and OutStrMsg empty. Only a fully passing number, or a blank input
        ' when InIntBlankMode is 0, sets True. Every failure puts the same guidance text in
        ' OutStrMsg and shows it only when InIntMsgMode is nonzero, so callers can display the
        ' text themselves.
        P_TorokuNoCheckNew = False
        OutStrMsg = ""
        ' Blank input is accepted only when InIntBlankMode is 0. Any other mode treats blank as a
        ' missing number.
        If Trim(InString + Space(1)) = "" Then
            If InIntBlankMode = 0 Then
                P_TorokuNoCheckNew = True
                Exit Function
            Else
                OutStrMsg = "登録番号の番号は4桁の半角数値を設定して下さい。" & vbCr & vbLf & "中点がある場合は0に置き換えて下さい。" & vbCr & vbLf & "例）「･123」→「0123」"
                If InIntMsgMode <> 0 Then
                    S_MsgBox(OutStrMsg, "S", 1)
                End If
                Exit Function
            End If
        End If

        If Not IsNumeric(InString) Then
            OutStrMsg = "登録番号の番号は4桁の半角数値を設定して下さい。" & vbCr & vbLf & "中点がある場合は0に置き換えて下さい。" & vbCr & vbLf & "例）「･123」→「0123」"
            If InIntMsgMode <> 0 Then
                S_MsgBox(OutStrMsg, "S", 1)
            End If
            Exit Function
        End If
        ' After the numeric check, the value's length as measured by P_LenB must be exactly 4. The
        ' message asks for "0123" in place of a middle-dot "･123".
        If P_LenB(InString) <> 4 Then
            OutStrMsg = "登録番号の番号は4桁の半角数値を設定して下さい。" & vbCr & vbLf & "中点がある場合は0に置き換えて下さい。" & vbCr & vbLf & "例）「･123」→「0123」"
            If InIntMsgMode <> 0 Then
                S_MsgBox(OutStrMsg, "S", 1)
            End If
            Exit Function
        End If
        P_TorokuNoCheckNew = True
        Exit Function
    End Function


    ''**************************************************************
    ''
    ''  Menuの各処理開始
    ''
    ''**************************************************************
    Public Function P_MentenanceStart(ByVal InStrMenuName As String) As Boolean

        ' Opens the settings dialog that matches a menu item name, each one modally, so this call
        ' returns only after the dialog closes. The result is True whenever the Select finishes,
        ' including for names that match no Case.
        P_MentenanceStart = False

        Select Case (InStrMenuName)
            Case "mSetEtcMyName"
                f_SetJisha.ShowDialog()
            Case "mSetEtcLoan"
                f_SetKappu.ShowDialog()
            Case "mSetEtcStaff"
                f_SetStaff.ShowDialog()
            Case "mSetEtcFuzoku"
                ' Some dialogs are preceded by PubIntControl1, and the accessory one also by
                ' PubIntCurrentIndex. These globals have to be set before ShowDialog because the
                ' opened forms share them.
                PubIntControl1 = 2
                PubIntCurrentIndex = 0
                f_SetAccLine.ShowDialog()
            Case "mSetEtcShokeihi"
                f_SetShokeihi.ShowDialog()
            Case "mSetEtcTaxSet"
                f_SetTax.ShowDialog()
            Case "mSetEtcSetRikuunkyoku"
                f_SetRikuun.ShowDialog()
            Case "mSetEtcSetHensokuki"
                f_SetHensokuki.ShowDialog()
            Case "mSetEtcSetNiniShurui"
                f_SetNiniShrui.ShowDialog()
            Case "mSetEtcSetNiniNenrei"
                f_SetNiniNenrei.ShowDialog()
            Case "mSetEtcSetSobihin"
                PubIntControl1 = 0
                f_SetSobihin.ShowDialog()
            Case "mSetEtcSetHaikiryoUnit"
                f_SetHaikiryoUnit.ShowDialog()
            Case "mSetEtcSetCarName"
                PubIntControl1 = 0
                f_SetCarName.ShowDialog()
            Case "mSetEtcSetCarKindName"
                PubIntControl1 = 0
                f_SetCarKind.ShowDialog()
            Case "mSetEtcSetDefault"
                f_SetDefault.ShowDialog()
            Case "mSetEtcJibaiSet"
                PubIntControl1 = 0
                f_SelectFile.ShowDialog()
        End Select
        P_MentenanceStart = True
        Exit Function
    End Function

    ''**************************************************************
    ''
    ''  車検満了日
    ''
    ''**************************************************************
    Public Function P_Check車検日(ByVal InDate As String, ByVal InAlarm As Integer) As Integer
        ' Returns 0 for an acceptable inspection expiry date and 1 otherwise. The date must pass
        ' P_IsDate and lie within 37 months of Today in either direction. A date more than 37
        ' months ahead is always rejected. A date more than 37 months back is rejected silently
        ' when InAlarm is not 1, and when InAlarm is 1 the user is asked to confirm it.
        Dim IntRtn As Integer
        Dim StrEdit1 As String
        Dim StrEdit2 As String
        Dim StrMsg As String

        If (Not P_IsDate(Trim(InDate + Space(1)))) Then
            If InAlarm = 1 Then
                S_MsgBox("車検満了日付に誤りがあります。", "S", 1)
            End If
            IntRtn = 1
            GoTo EXIT_Renamed
        End If

        '' 未来車検満了日付チェック 許容範囲は現在より３年


        StrEdit1 = DateAdd(DateInterval.Month, 37, Today)
        StrEdit2 = DateAdd(DateInterval.Month, -37, Today)
        ' Both sides are formatted by P_NumFormatVB as "yyyy/mm/dd" and compared as strings. A
        ' year-first, zero-padded text compares in date order, so for example a date 38 months
        ' ahead sorts after StrEdit1 and is rejected.
        If (P_NumFormatVB(InDate, "yyyy/mm/dd") > P_NumFormatVB(StrEdit1, "yyyy/mm/dd")) Then
            If InAlarm = 1 Then
                S_MsgBox("車検満了日付が３年以上未来になっています。", "S", 1)
            End If
            IntRtn = 1
            GoTo EXIT_Renamed
        End If

        ''
        '' 過去車検満了日付チェック 許容範囲は現在より３年
        ''
        If (P_NumFormatVB(InDate, "yyyy/mm/dd") < P_NumFormatVB(StrEdit2, "yyyy/mm/dd")) Then
            If InAlarm = 1 Then
                StrMsg = "車検満了日付が３年以上過去になっています。" & vbCrLf & "この日付でよろしいですか？"
                ' A nonzero answer from P_MsgYorN rejects the date. A zero answer skips this block
                ' and reaches IntRtn = 0, so the old date is accepted.
                If P_MsgYorN(StrMsg, 1, 1, 1) <> 0 Then
                    InAlarm = 0

                    IntRtn = 1
                    GoTo EXIT_Renamed
                End If
            Else

                IntRtn = 1
                GoTo EXIT_Renamed
            End If
        End If
        IntRtn = 0
EXIT_Renamed:
        P_Check車検日 = IntRtn
    End Function


    '' 引数付属品名

    Public Function P翻訳Accessries(ByVal InCode As Integer, ByRef OutStrName As String, ByRef OutDblUnit As Double, ByRef OutDblUnitPrice As Double) As Boolean
        ' Looks up one accessory in CarPrn03.ini. The section name is InCode formatted to three
        ' digits, so code 7 reads section "007". From that section it reads the name (ACC_NAME,
        ' decoded by P_StringDecode), the quantity (SURYO) and the unit price (TANKA). Returns
        ' True only when the decoded name is not blank. Otherwise all three outputs keep their
        ' cleared values: empty, 0 and 0.
        Dim StrKey As String
        Dim StrName As String
        Dim SStrUnit As String
        Dim StrUnitPrice As String
        Dim StrMsg As String

        P翻訳Accessries = False
        StrMsg = ""
        OutStrName = ""
        OutDblUnit = 0
        OutDblUnitPrice = 0

        On Error GoTo ERR_Renamed
        StrKey = P_NumFormatVB(InCode, "000")
        StrName = P_StringDecode(P_IniRead(PubStrCurrentPath & "CarPrn03.ini", StrKey, "ACC_NAME", ""))
        SStrUnit = P_IniRead(PubStrCurrentPath & "CarPrn03.ini", StrKey, "SURYO", "0")
        StrUnitPrice = P_IniRead(PubStrCurrentPath & "CarPrn03.ini", StrKey, "TANKA", "0")
        If Trim(StrName + Space(1)) <> "" Then
            OutStrName = StrName
            ' Implicit string-to-Double conversions. A non-numeric SURYO or TANKA raises an error
            ' that jumps to the handler, which leaves the result False.
            OutDblUnit = SStrUnit
            OutDblUnitPrice = StrUnitPrice
            P翻訳Accessries = True
        End If
        Exit Function

' Any read or conversion error shows a message that sends the user to the accessory settings
' screen, and the function returns False.
ERR_Renamed:
        StrMsg = "付属品ファイルが不正です。" & vbCr
        StrMsg = StrMsg & "付属品ファイルを設定するにはこの画面を一旦閉じて" & Chr(13)
        StrMsg = StrMsg & "各種設定－付属品設定で設定を行った後に、" & Chr(13)
        StrMsg = StrMsg & "この画面を再度表示して下さい。" & Chr(13)

        S_MsgBox(StrMsg, "S", 1)
        On Error Resume Next
        Exit Function
    End Function

    ''********************************************************
    ''
    ''  税率取得
    ''
    ''********************************************************
    Public Function P_GetZeiritu() As Double

        Dim Pdblzeiritsu As Double
        Pdblzeiritsu = 5

        PubCDbl税率 = 5
        PubPubIntC税処理 = 0
        PubIntPubIntC端数処理 = 0
        ' The file is opened with the fixed file number 1, so no other file may be open under
        ' number 1 when this runs.
        FileOpen(1, PubStrCurrentPath & W_CarPrn07, OpenMode.Input, OpenAccess.Read)
        On Error GoTo ERR_Renamed
        Dim BoolEof As Boolean
        BoolEof = False
        Dim Pintopt As Integer
        Pintopt = 0
        While Not BoolEof
            If EOF(1) Then
                BoolEof = True
            Else
                Pintopt = Pintopt + 1
                Dim PstrGet As String
                PstrGet = LineInput(1)

                If Trim(PstrGet + Space(1)) <> "" Then
                    If IsNumeric(PstrGet) Then
                        Select Case Pintopt
                            Case 1
                                If CDbl(PstrGet) >= 0 Then
                                    If CDbl(PstrGet) <= 100 Then
                                        PubCDbl税率 = CDbl(PstrGet)
                                    End If
                                End If
                            Case 2
                                If Trim(PstrGet) = "0" Or Trim(PstrGet) = "1" Then
                                    PubPubIntC税処理 = Val(PstrGet)
                                End If
                            Case 3
                                If Trim(PstrGet) = "0" Or Trim(PstrGet) = "1" Or Trim(PstrGet) = "2" Then
                                    PubIntPubIntC端数処理 = Val(PstrGet)
                                End If
                            Case Else
                                BoolEof = True
                        End Select
                    End If
                End If
            End If
        End While
        P_GetZeiritu = PubCDbl税率
        Dim IntFileNo() As Integer
        ReDim IntFileNo(0)
        IntFileNo(0) = 1
        FileClose(IntFileNo)

        Exit Function

' On a read error, whatever rate has been accepted so far is returned, and the file is closed with
' errors ignored.
ERR_Renamed:
        P_GetZeiritu = PubCDbl税率
        On Error Resume Next
        ReDim IntFileNo(0)
        IntFileNo(0) = 1
        FileClose(IntFileNo)
    End Function


    ''********************************************************
    ''
    ''  税率取得
    ''
    ''********************************************************
    Public Function P_GetZeirituOutOfArguments(ByRef OutIntZeishori As Integer, ByRef OutIntHasuShori As Integer) As Double

        Dim Pdblzeiritsu As Double
        Pdblzeiritsu = 5
        OutIntZeishori = 1
        OutIntHasuShori = 0

        FileOpen(1, PubStrCurrentPath & W_CarPrn07, OpenMode.Input, OpenAccess.Read)
        Dim BoolEof As Boolean
        BoolEof = False
        Dim Pintopt As Integer
        Pintopt = 0
        While Not BoolEof
            If EOF(1) Then
                BoolEof = True
            Else
                Pintopt = Pintopt + 1
                Dim PstrGet As String
                PstrGet = LineInput(1)

                If Trim(PstrGet + Space(1)) <> "" Then
                    If IsNumeric(PstrGet) Then
                        Select Case Pintopt
                            Case 1
                                If CDbl(PstrGet) >= 0 Then
                                    If CDbl(PstrGet) <= 100 Then
                                        Pdblzeiritsu = CDbl(PstrGet)
                                    End If
                                End If
                            Case 2
                                If Trim(PstrGet) = "0" Or Trim(PstrGet) = "1" Then
                                    OutIntZeishori = Val(PstrGet)
                                End If
                            Case 3
                                If Trim(PstrGet) = "0" Or Trim(PstrGet) = "1" Or Trim(PstrGet) = "2" Then
                                    OutIntHasuShori = Val(PstrGet)
                                End If
                            Case Else
                                BoolEof = True
                        End Select
                    End If
                End If
            End If
        End While
        Dim IntFileNo() As Integer
        ReDim IntFileNo(0)
        IntFileNo(0) = 1
        FileClose(IntFileNo)

        P_GetZeirituOutOfArguments = Pdblzeiritsu
    End Function

    Public Sub S_WorkTaxConvert()

        ' Works only on record 1 of the public work arrays. The previous rate, tax handling and
        ' rounding are saved, the current values from PubCDbl税率, PubPubIntC税処理 and
        ' PubIntPubIntC端数処理 are written in their place, and the Sub returns at once when all three
        ' are unchanged.
        Dim W_Rec As Integer
        Dim W_額面 As Object
        Dim IntPubInt税処理 As Object
        Dim PubIntC端数処理 As Object
        W_Rec = 1
        W_額面 = PubDbl税率(W_Rec)
        IntPubInt税処理 = PubInt税処理(W_Rec)
        PubIntC端数処理 = PubInt端数処理(W_Rec)

        '' 税処理・端数処理が前回のままなら、税額等は変化していない！
        '' もう一度計算する必要なし
        PubDbl税率(W_Rec) = PubCDbl税率
        PubInt税処理(W_Rec) = PubPubIntC税処理
        PubInt端数処理(W_Rec) = PubIntPubIntC端数処理

        If W_額面 = PubDbl税率(W_Rec) And _
            IntPubInt税処理 = PubInt税処理(W_Rec) And _
            PubIntC端数処理 = PubInt端数処理(W_Rec) Then
            Exit Sub
        End If
        If IntPubInt税処理 <> PubInt税処理(W_Rec) AndAlso IntPubInt税処理 = 0 Then
            '' 小計に手数料も含めるなら、他の小計も計算しなおす
        End If
        '' 課税対象合計額
        PubDecShohiyoKazeiTotalKin(W_Rec) = PubDecKensaTorokuDaikoHiyo(W_Rec) _
                                                + PubDecShakoShomeiDaikoHiyo(W_Rec) _
                                                + PubDecNoshaHiyo(W_Rec) _
                                                + PubDecShitadorishaDaikoHiyo(W_Rec) _
                                                + PubDecShitadoriSateiryo(W_Rec) _
                                                + PubDecShokeihiKazeiYobiKin1(W_Rec) _
                                                + PubDecShokeihiKazeiYobiKin2(W_Rec) _
                                                + PubDecShokeihiKazeiYobiKin3(W_Rec) _
                                                + PubDecShokeihiKazeiYobiKin4(W_Rec)

        ''　課税対象外小計額
        PubDecShohiyoHikazeiTotalKin(W_Rec) = PubDec検査登録(W_Rec) _
                                                + PubDec車庫証明(W_Rec) _
                                                + PubDec下取車預法定費用(W_Rec) _
                                                + PubDec自動車税額(W_Rec) _
                                                + PubDec自動車取得税(W_Rec) _
                                                + PubDec自動車重量税(W_Rec) _
                                                + PubDec下取車未納自動車税(W_Rec) _
                                                + PubDecJAF(W_Rec) _
                                                + PubDec自賠責保険料(W_Rec) _
                                                + PubDecW任意保険金合計(W_Rec) _
                                                + PubDec非課税他1(W_Rec) _
                                                + PubDec非課税他2(W_Rec) _
                                                + PubDec非課税他3(W_Rec) _
                                                + PubDec非課税他4(W_Rec)

        '' 諸費用合計額　（課税・非課税を含む）
        PubDecShohiyoAllTotalKin(W_Rec) = PubDecShohiyoKazeiTotalKin(W_Rec) + PubDecShohiyoHikazeiTotalKin(W_Rec)
        ''  課税対象小計分の消費税
        PubDecShohiyoKazeiTaxKin(W_Rec) = CDbl(P_Round(PubDecShohiyoKazeiTotalKin(W_Rec) * (PubDblShohiyouKazeiTaxRitsu(W_Rec) / 100), 0))
        ''  車両本体課税対象額
        PubDecSahryoHontaiKazeiTaishoKin(W_Rec) = PubDecSharyoHontaiKin(W_Rec) - (PubDecYobi1Kin(W_Rec))
        '' 車両本体課税対象額分の消費税
        PubDecSharyoHontaiTaxKin(W_Rec) = CDbl(P_Round(PubDecSahryoHontaiKazeiTaishoKin(W_Rec) * (PubDblSharyoHontaiTaxRitsu(W_Rec) / 100), 0))
        '' 給付金元金
        PubDecYobi2TaxKin(W_Rec) = CDbl(P_Round(PubDecYobi2Money(W_Rec) * (PubDblYobi2TaxRitsu(W_Rec) / 100), 0))
        '' 現金販売価格
        PubDecGenkinHanbaiKakakuKin(W_Rec) = PubDecSahryoHontaiKazeiTaishoKin(W_Rec) + PubDecFuzokuhinKin(W_Rec) + PubDecTokubetsuKin(W_Rec) + PubDecYobi2Money(W_Rec)
        ''  総消費税
        PubDecTaxAllTotalKin(W_Rec) = PubDecSharyoHontaiTaxKin(W_Rec) + PubDecFuzokuhinTaxKin(W_Rec) + PubDecTokubetsuTaxKin(W_Rec) + PubDecYobi2TaxKin(W_Rec) + PubDecShohiyoKazeiTaxKin(W_Rec) - PubDecShitadorishaTaxKin(W_Rec)
        ''  総合計額
        PubDecSogokeiKin(W_Rec) = PubDecGenkinHanbaiKakakuKin(W_Rec) + PubDecShohiyoKazeiTotalKin(W_Rec) + PubDecShohiyoHikazeiTotalKin(W_Rec)
        ''  頭金合計額
        PubDecW頭金合計(W_Rec) = PubDecW申込金(W_Rec) + PubDecW現金(W_Rec) + PubDecW下取車価格(W_Rec)
        ''  支払金合計額
        PubDecW支払金合計(W_Rec) = PubDecW頭金合計(W_Rec) + PubDecW割賦元金(W_Rec)

        '  下取車価格
        PubDecW下取車価格(W_Rec) = PubDecW下取車査定額(W_Rec) - PubDecW下取車残債額(W_Rec)
        '下取車取引区分でクリアするのをやめる
        If Val(PubStr課税事業者区分(W_Rec)) = 0 Then
            ' Val of a blank or non-numeric business-category string is 0, so the trade-in tax is
            ' zero unless that field starts with a nonzero number. Otherwise the tax is the
            ' assessed value times the vehicle tax rate, rounded.
            PubDecShitadorishaTaxKin(W_Rec) = 0
        Else
            '' ヤフー日記307を修正
            PubDecShitadorishaTaxKin(W_Rec) = CDbl(P_Round(PubDecW下取車査定額(W_Rec) * PubDblSharyoHontaiTaxRitsu(W_Rec) / 100, 0))
        End If

        ' From here every field of record 1 is set back to blank or zero, except these: each
        ' tax-rate field takes the current PubCDbl税率, and the installment type and installment
        ' calculation mode are set to 1. The creation and update fields just below have no record
        ' index and are cleared as single values.
        PubDecSharyoHontaiKin(W_Rec) = 0
        PubDecYobi1Kin(W_Rec) = 0
        PubDblSharyoHontaiTaxRitsu(W_Rec) = PubCDbl税率
        PubDecSahryoHontaiKazeiTaishoKin(W_Rec) = 0
        PubDecSharyoHontaiTaxKin(W_Rec) = 0
        PubDblFuzokuhinTaxRitsu(W_Rec) = PubCDbl税率
        PubDecFuzokuhinKin(W_Rec) = 0
        PubDecFuzokuhinTaxKin(W_Rec) = 0
        PubDblTokubetsuTaxRitsu(W_Rec) = PubCDbl税率
        PubDecTokubetsuKin(W_Rec) = 0
        PubDecTokubetsuTaxKin(W_Rec) = 0
        PubStr予備2(W_Rec) = ""
        PubDecYobi2Money(W_Rec) = 0
        PubDecYobi2TaxKin(W_Rec) = 0
        PubDblYobi2TaxRitsu(W_Rec) = PubCDbl税率

        PubDecGenkinHanbaiKakakuKin(W_Rec) = 0
        PubDecKensaTorokuDaikoHiyo(W_Rec) = 0
        PubDecShakoShomeiDaikoHiyo(W_Rec) = 0
        PubDecNoshaHiyo(W_Rec) = 0
        PubDecShitadorishaDaikoHiyo(W_Rec) = 0
        PubDecShitadoriSateiryo(W_Rec) = 0
        PubDecShokeihiKazeiYobiKin1(W_Rec) = 0
        PubStrShokeihiKazeiYobiNm2(W_Rec) = ""
        PubDecShokeihiKazeiYobiKin2(W_Rec) = 0
        PubStrShokeihiKazeiYobiNm3(W_Rec) = ""
        PubDecShokeihiKazeiYobiKin3(W_Rec) = 0
        PubStrShokeihiKazeiYobiNm4(W_Rec) = ""
        PubDecShokeihiKazeiYobiKin4(W_Rec) = 0
        PubStrShokeihiKazeiYobiNm1(W_Rec) = ""
        PubDblShohiyouKazeiTaxRitsu(W_Rec) = PubCDbl税率
        PubDecShohiyoKazeiTaxKin(W_Rec) = 0
        PubDecShohiyoKazeiTotalKin(W_Rec) = 0
        PubDec検査登録(W_Rec) = 0
        PubDec車庫証明(W_Rec) = 0
        PubDec下取車預法定費用(W_Rec) = 0
        PubStr非課税他1名称(W_Rec) = ""
        PubDec非課税他1(W_Rec) = 0
        PubStr非課税他2名称(W_Rec) = ""
        PubDec非課税他2(W_Rec) = 0
        PubStr非課税他3名称(W_Rec) = ""
        PubDec非課税他3(W_Rec) = 0
        PubStr非課税他4名称(W_Rec) = ""
        PubDec非課税他4(W_Rec) = 0
        PubDecShohiyoHikazeiTotalKin(W_Rec) = 0

        PubInt自動車税開始月(W_Rec) = 0
        PubDec自動車税額(W_Rec) = 0
        PubDec自動車取得税(W_Rec) = 0
        PubDec自動車重量税(W_Rec) = 0
        PubDec下取車未納自動車税(W_Rec) = 0
        PubDec自賠責保険料(W_Rec) = 0
        PubDec自賠責保険月数(W_Rec) = 0
        PubDecJAF(W_Rec) = 0
        PubStr任意保険種類(W_Rec) = ""
        PubDec任意車両免責(W_Rec) = 0

        PubInt任意車両種類(W_Rec) = 0
        PubDec任意車両保険金(W_Rec) = 0
        PubStr任意保険年齢(W_Rec) = ""
        PubStr任意対人区分(W_Rec) = ""
        PubInt任意対人種類(W_Rec) = 0
        PubDec任意対人保険金(W_Rec) = 0
        PubStr任意対物区分(W_Rec) = ""
        PubDec任意対物免責(W_Rec) = 0
        PubInt任意対物種類(W_Rec) = 0

        PubDec任意対物保険金(W_Rec) = 0
        PubInt任意搭乗者種類(W_Rec) = 0
        PubDec任意搭乗者保険金(W_Rec) = 0
        PubDecW任意保険金合計(W_Rec) = 0

        PubDecShohiyoAllTotalKin(W_Rec) = 0
        PubDecTaxAllTotalKin(W_Rec) = 0
        PubDecSogokeiKin(W_Rec) = 0
        PubDecW現金(W_Rec) = 0
        PubDecW申込金(W_Rec) = 0
        PubStr申込金日付(W_Rec) = ""
        PubDecW下取車査定額(W_Rec) = 0
        PubDecW下取車価格(W_Rec) = 0

        PubStr課税事業者区分(W_Rec) = ""
        PubDecShitadorishaTaxKin(W_Rec) = 0

        PubDecW下取車残債額(W_Rec) = 0
        PubDecW頭金合計(W_Rec) = 0
        PubDecW割賦元金(W_Rec) = 0
        PubDecW割賦手数料(W_Rec) = 0
        PubStrW支払条件予備(W_Rec) = ""
        PubDecWご予算(W_Rec) = 0

        PubDecW支払金合計(W_Rec) = 0
        PubIntW支払回数(W_Rec) = 0
        PubDecW第1回分割支払金(W_Rec) = 0
        PubIntW第1回分割支払回数(W_Rec) = 0
        PubDecW第2回分割支払金(W_Rec) = 0

        PubIntW第2回分割支払回数(W_Rec) = 0
        PubDecW賞与月加算分割支払金(W_Rec) = 0
        PubIntW賞与月加算分割支払回数(W_Rec) = 0
        PubStrW支払方法区分(W_Rec) = ""
        PubIntW分割払種類(W_Rec) = Fix("1")
        PubIntW支払回数2(W_Rec) = 0
        PubStrW支払開始日付(W_Rec) = ""
        PubStrW支払満了日付(W_Rec) = ""
        PubStrW支払日(W_Rec) = 0

        PubStrW金融機関名(W_Rec) = ""
        PubStrW金融機関支店名(W_Rec) = ""

        PubIntWボーナス返済月1(W_Rec) = 0
        PubIntボーナス返済月2(W_Rec) = 0
        PubIntW割賦計算区分(W_Rec) = 1

        PubStr下取車名(W_Rec) = ""
        PubStr下取車種(W_Rec) = ""
        PubStr下取車年式元号(W_Rec) = ""
        PubStr下取車年式(W_Rec) = ""
        PubStr下取車型式(W_Rec) = ""
        PubStr下取車車台番号(W_Rec) = ""
        PubStr下取車陸運局(W_Rec) = ""
        PubStr下取車番号1(W_Rec) = ""
        PubStr下取車記号(W_Rec) = ""
        PubStr下取車番号2(W_Rec) = ""
        PubInt下取車走行距離(W_Rec) = 0
        PubStr下取車査定日(W_Rec) = ""

        PubStr下取車車検満了日(W_Rec) = ""
        PubStrW下取車所有者名(W_Rec) = ""
        PubStrW下取車使用者名(W_Rec) = ""
        PubStrW下取車残債支払方法(W_Rec) = ""
        PubDecW下取車自賠責未経過額(W_Rec) = 0
        PubDecW下取車自動車税未経過額(W_Rec) = 0

        PubStrW登録名義人(W_Rec) = ""
        PubStrW登録名義人_POST_NO(W_Rec) = ""
        PubStrW登録名義人住所(W_Rec) = ""
        PubStrW紹介者名(W_Rec) = ""
        PubStrW紹介者_POST_NO(W_Rec) = ""
        PubStrW紹介者住所(W_Rec) = ""
        PubStrW備考(W_Rec) = ""
        PubIntW印鑑証明書(W_Rec) = 0
        PubIntW住民票(W_Rec) = 0
        PubIntW下取車納税証明(W_Rec) = 0
        PubIntW保証人印鑑証明(W_Rec) = 0
        PubIntW自認書_承諾書(W_Rec) = 0

        PubIntW委任状(W_Rec) = 0
        PubIntW譲渡証明(W_Rec) = 0

        PubStrW担当者(W_Rec) = ""

        PubIntW顧客番号(W_Rec) = 0
        PubStrW氏名(W_Rec) = ""
        PubStrW氏名カナ(W_Rec) = ""
        PubStrW郵便番号(W_Rec) = ""
        PubStrW住所1(W_Rec) = ""
        PubStrW住所2(W_Rec) = ""
        PubStrW電話番号(W_Rec) = ""
        PubStrWFAX番号(W_Rec) = ""
        PubStrW売上日付(W_Rec) = ""
        PubStrW割賦元金入金日付(W_Rec) = ""
        PubStr現金入金日付(W_Rec) = ""
        PubStrW入金完了日付(W_Rec) = ""

        PubStrWE_AC(W_Rec) = ""
        PubStrWE_ABS(W_Rec) = ""
        PubStrWE_PS(W_Rec) = ""
        PubStrWE_PW(W_Rec) = ""
        PubStrWE_AW(W_Rec) = ""
        PubStrWE_ST(W_Rec) = ""
        PubStrWE_TV(W_Rec) = ""
        PubStrWE_AB(W_Rec) = ""
        PubStrWE_FOG(W_Rec) = ""
        PubStrWE_1(W_Rec) = ""
        PubStrWE_2(W_Rec) = ""
        PubStrWE_3(W_Rec) = ""

        PubStrW作成日付 = ""
        PubStrW作成者 = ""
        PubStrW更新日付 = ""
        PubStrW更新者 = ""

        PubStr型式指定番号(W_Rec) = ""
        PubStrW類別(W_Rec) = ""
        PubInt担当者CODE(W_Rec) = 0

        PubStrW割賦契約NO(W_Rec) = ""

        PubStrW下取車引取日付(W_Rec) = ""

        PubDec割賦バックマージン(W_Rec) = 0

        PubIntW賞与通常回数(W_Rec) = 0
        PubDecW現金入金有無FLG(W_Rec) = ""

        PubStrW自動車種別(W_Rec) = ""
        PubStrW用途(W_Rec) = ""
        PubStrW自家_事業区分(W_Rec) = ""
        PubIntW最大積載量(W_Rec) = 0
        PubIntW車両総重量1(W_Rec) = 0
        PubIntW車両総重量2(W_Rec) = 0
        PubInt乗車定員1(W_Rec) = 0
        PubInt乗車定員2(W_Rec) = 0

        ' The current rate, tax handling and rounding are stored again as the record's last step,
        ' so the early-exit comparison at the next call sees the values in force now.
        PubDbl税率(W_Rec) = PubCDbl税率
        PubInt税処理(W_Rec) = PubPubIntC税処理
        PubInt端数処理(W_Rec) = PubIntPubIntC端数処理
    End Sub
    '*************************************************************************************
    '   FunctionName    :P_OpenCommonDialog
    '
    '   Description     :Windows 共通ダイアログ【ファイルを開く】【ファイルに保存】
    '
    '   Parameters      :引数名:     (type) 　説明
    '                    InTitle:     (Object) タイトルバー表示用
    '                    InDefaultFolder: (Object) 標準のフォルダ
    '                    InTargetFileName: (Object) 標準のファイル名
    '                    InTargetFileType: (Object) 標準のファイルの種類
    '                    OutReadFileName: (Object) 選択されたファイル名
    '
    '   Return          : 戻り値      
    '
    '   Date            :2003/11/13 (2003/08/12 から複製 )
    '
    '*************************************************************************************
    '
    Public Function P_OpenCommonDialog(ByRef InTitle As Object, ByRef InDefaultFolder As Object, ByRef InTargetFileName As Object, ByRef InTargetFileType As Object, ByRef OutReadFileName As Object) As Integer
        Dim IntRtn As Integer
        IntRtn = 0

        P_OpenCommonDialog = IntRtn
    End Function


    '*************************************************************************************
    '
    '   Function Name   :P_GetShameiFont
    '
    '   Description     :印字ファイル(D-Raw用)から印字様式の読込
    '
    '   Parameters      :InIntType:書式タイプ
    '
    '   Returns         :True:フォント名が設定されている
    '
    '   Date            :2014/03/18 AC追加に伴い追加
    '
    '*************************************************************************************
    Public Function P_GetShameiFont(ByVal InIntType As Integer) As Boolean
        ' Loads two print styles from CarPrn08.ini sections named "JnStyle_<type>_1" and
        ' "JnStyle_<type>_2". Type 3, for example, reads "JnStyle_3_1" and "JnStyle_3_2". Each
        ' style starts with a 10-point, regular-weight default font, and a setting replaces a
        ' default only when it is present and valid.
        Dim StrGet As String
        ''
        ''フォントの初期値
        ''
        P_GetShameiFont = False
        PubstrFontName1 = "ＭＳ 明朝"
        PubDblFontSize1 = 10
        PubBlnFontBold1 = False
        PubBlnFontItalic1 = False
        PubstrFontName2 = "ＭＳ 明朝"
        PubDblFontSize2 = 10
        PubBlnFontBold2 = False
        PubBlnFontItalic2 = False
        StrGet = P_IniRead(PubStrCurrentPath & W_CarPrn08, "JnStyle_" & InIntType & "_1", "FontName", "")
        If Trim(StrGet & Space(1)) <> "" Then
            PubstrFontName1 = StrGet
        End If
        StrGet = P_IniRead(PubStrCurrentPath & W_CarPrn08, "JnStyle_" & InIntType & "_1", "FontSize", "10")
        If IsNumeric(Trim(StrGet & Space(1))) Then
            ' A font size is taken only when it is numeric and greater than 0. Bold and italic are
            ' switched on only by the exact value "1". Any other value keeps them off.
            If StrGet > 0 Then PubDblFontSize1 = StrGet
        End If

        StrGet = P_IniRead(PubStrCurrentPath & W_CarPrn08, "JnStyle_" & InIntType & "_1", "FontBold", "0")
        If Trim(StrGet & Space(1)) = "1" Then PubBlnFontBold1 = True

        StrGet = P_IniRead(PubStrCurrentPath & W_CarPrn08, "JnStyle_" & InIntType & "_1", "FontItalic", "0")
        If Trim(StrGet & Space(1)) = "1" Then PubBlnFontItalic1 = True

        StrGet = P_IniRead(PubStrCurrentPath & W_CarPrn08, "JnStyle_" & InIntType & "_2", "FontName", "")
        If Trim(StrGet & Space(1)) <> "" Then
            PubstrFontName2 = StrGet
        End If
        StrGet = P_IniRead(PubStrCurrentPath & W_CarPrn08, "JnStyle_" & InIntType & "_2", "FontSize", "10")
        If IsNumeric(Trim(StrGet & Space(1))) Then
            If StrGet > 0 Then PubDblFontSize2 = StrGet
        End If

        StrGet = P_IniRead(PubStrCurrentPath & W_CarPrn08, "JnStyle_" & InIntType & "_2", "FontBold", "0")
        If Trim(StrGet & Space(1)) = "1" Then PubBlnFontBold2 = True

        StrGet = P_IniRead(PubStrCurrentPath & W_CarPrn08, "JnStyle_" & InIntType & "_2", "FontItalic", "0")
        If Trim(StrGet & Space(1)) = "1" Then PubBlnFontItalic2 = True
        StrGet = P_IniRead(PubStrCurrentPath & W_CarPrn08, "JnStyle_" & InIntType & "_2", "AddressStyle", "X")

        ' The address layout defaults to 1 for types 2 and 4 and to 2 for every other type. An
        ' AddressStyle value from 1 to 8 in the second section overrides that default. The read
        ' default "X" is not numeric, so a missing key keeps the type-based value.
        If InIntType = 2 Or InIntType = 4 Then
            PubIntAdressImage = 1
        Else
            PubIntAdressImage = 2
        End If

        If IsNumeric(Trim(StrGet & Space(1))) Then
            If CInt(Trim(StrGet & Space(1))) >= 1 And CInt(Trim(StrGet & Space(1))) <= 8 Then
                PubIntAdressImage = CInt(Trim(StrGet & Space(1)))
            End If
        End If
        ' PubIntPostNoSpace is reset to 0 and set from PostNoFollowingSpace only when that value
        ' is 0 or 1.
        PubIntPostNoSpace = 0
        StrGet = P_IniRead(PubStrCurrentPath & W_CarPrn08, "JnStyle_" & InIntType & "_2", "PostNoFollowingSpace", "0")
        If IsNumeric(Trim(StrGet & Space(1))) Then
            If CInt(Trim(StrGet & Space(1))) >= 0 And CInt(Trim(StrGet & Space(1))) <= 1 Then
                PubIntPostNoSpace = CInt(Trim(StrGet & Space(1)))
            End If
        End If
        ' PubstrFontName1 starts as a non-empty default and is replaced only by a non-blank value,
        ' so this test always passes and the function returns True.
        If PubstrFontName1 <> "" Then
            P_GetShameiFont = True
        End If
        Exit Function
    End Function
    Public Function P_GetShutokuzeiName() As String
        ' Reads the acquisition-tax label from CarPrn04.ini, decodes it with P_StringDecode, and
        ' caps it at 6 characters with P_GetStringLeft. A missing key gives an empty string.
        Dim ShutokuName As String

        ShutokuName = P_StringDecode(Trim(P_IniRead(PubStrCurrentPath & "CarPrn04.ini", "SHUTOKUZEINAME", "SHUTOKUZEINAME", "") + ""))

        If Len(ShutokuName) > 6 Then
            P_GetShutokuzeiName = P_GetStringLeft(ShutokuName, 6)
        Else
            P_GetShutokuzeiName = ShutokuName
        End If
    End Function

End Module
