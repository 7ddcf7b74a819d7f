' Shared helpers for text, numbers, dates, file paths and printer choice, callable without the
' module name. Date functions accept either a Date or text and pass through the private P_ToDate,
' which parses text with the current culture; output then uses the invariant culture so the
' separators stay fixed. Most helpers append "" to their input so that Nothing behaves as an empty
' string. The module keeps one piece of state, the printer chosen by P_PrinterSetUsing, which
' P_PrinterGetUsing returns in place of the system default.
Imports System.Globalization

''' <summary>
''' 文字列・数値・日付の共通処理。MidaVoStringProc.X の形でも X だけでも呼べる。
''' 日付の文字列は "yyyy/MM/dd" の形で返すので、文字列のまま大小を比べられる。
''' </summary>
Module MidaVoStringProc

    ''' <summary>
    ''' Empty means no printer has been chosen; only P_PrinterSetUsing sets it, after finding the
    ''' name among the installed printers.
    ''' </summary>
    Private ObjStrUsingPrinter As String = ""

    '**********************************************************
    '■処理概要：数値・日付の書式編集（VB の Format と同じ書式）
    '■備考：空白は空白のまま返す。日付の書式では mm を月として扱う。
    Public Function P_NumFormatVB(ByVal InValue As Object, ByVal InFormat As String) As String
        ' Trim plus "" makes Nothing and whitespace both come out as "", which is returned
        ' unchanged below.
        Dim StrValue As String = Trim(InValue & "")
        Dim DtmWork As Date

        If StrValue = "" Then Return ""
        ' Any format containing "yy" is treated as a date format; mm is rewritten to MM so
        ' "yyyy/mm/dd" gives the month, not minutes. Text that does not parse as a date falls
        ' through and is returned trimmed but unformatted.
        If InFormat.Contains("yy") Then
            If P_ToDate(InValue, DtmWork) Then
                Return DtmWork.ToString(InFormat.Replace("mm", "MM"), CultureInfo.InvariantCulture)
            End If
        ElseIf IsNumeric(StrValue) Then
            ' Numbers go through Decimal, so "12345.6" with "#,##0" gives "12,346".
            Return CDec(StrValue).ToString(InFormat)
        End If
        Return StrValue
    End Function

    '**********************************************************
    '■処理概要：日付の書式編集（日付でなければ空白）
    '  0:yyyy/MM/dd  2:yyyy/MM  3:yyyy/MM/dd  13:yyyy年MM月dd日  201:yyyyMMdd  202:yyyyMMddHHmmss
    Public Function P_DateFormat2(ByVal InDate As Object, ByVal InMode As Integer) As String
        Dim DtmWork As Date

        ' Input that is not a date gives "", so callers can test the result for blank.
        If Not P_ToDate(InDate, DtmWork) Then Return ""
        Select Case InMode
            Case 2
                Return DtmWork.ToString("yyyy/MM", CultureInfo.InvariantCulture)
            Case 13
                Return DtmWork.ToString("yyyy年MM月dd日", CultureInfo.InvariantCulture)
            Case 201
                Return DtmWork.ToString("yyyyMMdd", CultureInfo.InvariantCulture)
            Case 202
                Return DtmWork.ToString("yyyyMMddHHmmss", CultureInfo.InvariantCulture)
            ' Mode 0, mode 3 and any unknown mode all land here.
            Case Else
                Return DtmWork.ToString("yyyy/MM/dd", CultureInfo.InvariantCulture)
        End Select
    End Function

    '**********************************************************
    '■処理概要：日付の書式編集（引数の順が P_DateFormat2 と逆）
    '  4:画面入力用 yyyy/MM/dd  15:yyyyMMdd
    Public Function P_DateFormat(ByVal InMode As Integer, ByVal InDate As Object) As String
        ' Only mode 15 maps to yyyyMMdd; mode 4 and every other mode give yyyy/MM/dd.
        Return P_DateFormat2(InDate, If(InMode = 15, 201, 0))
    End Function

    Public Function P_IsDate(ByVal InDate As Object) As Boolean
        ' The parsed date that P_ToDate passes back is discarded; only the success flag matters.
        Return P_ToDate(InDate, Nothing)
    End Function

    '■戻値：0=正常 1=日付でない
    Public Function P_DateCheck(ByVal InString As String) As Integer
        Return If(P_IsDate(InString), 0, 1)
    End Function

    Private Function P_ToDate(ByVal InDate As Object, ByRef OutDate As Date) As Boolean
        ' A Date value is taken directly with no culture parsing. Anything else is trimmed text
        ' parsed with the current culture, and Nothing becomes "", which fails to parse.
        If TypeOf InDate Is Date Then
            OutDate = InDate
            Return True
        End If
        Return Date.TryParse(Trim(InDate & ""), CultureInfo.CurrentCulture, DateTimeStyles.None, OutDate)
    End Function

    '**********************************************************
    '■処理概要：本日　0:yyyy/MM/dd  1:yyyy/MM/dd HH:mm:ss  100:yyyyMMddHHmmss
    Public Function P_GetDayOfNow(ByVal InMode As Integer) As String
        Select Case InMode
            Case 1
                ' Mode 1 formats the time inline, while mode 100 reuses mode 202 of P_DateFormat2.
                Return Now.ToString("yyyy/MM/dd HH:mm:ss", CultureInfo.InvariantCulture)
            Case 100
                Return P_DateFormat2(Now, 202)
            Case Else
                Return P_DateFormat2(Now, 0)
        End Select
    End Function

    Public ReadOnly Property P_GetSystemDate As String
        Get
            Return P_GetDayOfNow(0)
        End Get
    End Property

    '■処理概要：yyyyMMdd を yyyy/MM/dd にする
    Public Function P_DateFormatFrmYYYYMMDD(ByVal InString As String) As String
        ' No validation is done: "12345678" gives "1234/56/78", and a short input such as "1234"
        ' gives "1234//".
        Return Left(InString, 4) & "/" & Mid(InString, 5, 2) & "/" & Mid(InString, 7, 2)
    End Function

    Public Function P_GetDateAddMonth(ByVal InMonth As Integer, ByVal InDate As Object) As String
        ' CDate throws on text that is not a date, unlike the TryParse-based helpers above.
        ' AddMonths clamps to the month end, so the 31st plus one month gives the last day of a
        ' shorter month.
        Return P_DateFormat2(CDate(InDate).AddMonths(InMonth), 0)
    End Function

    Public Function P_GetDateAddDay(ByVal InDay As Integer, ByVal InDate As Object) As String
        Return P_DateFormat2(CDate(InDate).AddDays(InDay), 0)
    End Function

    '■戻値：InDate1 - InDate2（"d" 日数）
    Public Function P_GetDateDiff(ByVal InInterval As String, ByVal InDate1 As Object, ByVal InDate2 As Object) As Long
        ' The arguments are swapped into DateDiff so the result is InDate1 minus InDate2; with
        ' "d", an InDate1 three days after InDate2 gives 3.
        Return DateDiff(InInterval, CDate(InDate2), CDate(InDate1))
    End Function

    '**********************************************************
    '■処理概要：文字列の切出し（文字単位）
    Public Function P_GetStringLeft(ByVal InString As String, ByVal InLength As Integer) As String
        ' Left, Mid and Right count characters and accept lengths past the end of the string.
        Return Left(InString & "", InLength)
    End Function

    Public Function P_GetStringMid(ByVal InString As String, ByVal InStart As Integer, ByVal InLength As Integer) As String
        Return Mid(InString & "", InStart, InLength)
    End Function

    Public Function P_GetStringRight(ByVal InString As String, ByVal InLength As Integer) As String
        Return Right(InString & "", InLength)
    End Function

    '**********************************************************
    '■処理概要：シフトJISでのバイト数（全角=2）
    Public Function P_LenB(ByVal InString As String) As Integer
        ' Code page 932 is Shift_JIS, so a full-width character counts 2 bytes and ASCII counts 1.
        Return System.Text.Encoding.GetEncoding(932).GetByteCount(InString & "")
    End Function

    '■処理概要：左からInBytesバイトに収まる文字列
    Public Function P_LeftB(ByVal InString As String, ByVal InBytes As Integer) As String
        Dim IntLen As Integer = Len(InString & "")

        ' Characters are dropped one at a time from the right until the byte count fits, so a
        ' full-width character is never split: "アイウ" (6 bytes) limited to 5 gives "アイ".
        Do While P_LenB(Left(InString & "", IntLen)) > InBytes
            IntLen = IntLen - 1
        Loop
        Return Left(InString & "", IntLen)
    End Function

    '**********************************************************
    '■処理概要：端数処理  切捨て・四捨五入（小数第InPlace位を四捨五入）・切上げ
    Public Function P_Kirisute(ByVal InValue As Object) As Double
        ' Fix truncates toward zero: 2.7 gives 2 and -2.7 gives -2.
        Return Fix(CDbl(InValue))
    End Function

    Public Function P_Round(ByVal InValue As Double, Optional ByVal InPlace As Integer = 1) As Double
        ' InPlace is the decimal position being rounded, so InPlace-1 digits are kept. The default
        ' 1 rounds to an integer (2.5 gives 3, -2.5 gives -3), and InPlace 2 keeps one decimal
        ' (1.25 gives 1.3); 0 or less also rounds to an integer.
        Return Math.Round(InValue, Math.Max(InPlace - 1, 0), MidpointRounding.AwayFromZero)
    End Function

    ''' <summary>
    ''' Ceiling is applied to the magnitude and the sign is restored afterwards, so negatives move
    ''' away from zero: 2.1 gives 3 and -2.1 gives -3.
    ''' </summary>
    Public Function P_RoundUp(ByVal InValue As Double) As Double
        ' 浮動小数の誤差（10000.000000000002 など）で１円上がらないよう先に丸める
        Return Math.Sign(InValue) * Math.Ceiling(Math.Round(Math.Abs(InValue), 6))
    End Function

    '■処理概要：小数部の桁数
    Public Function P_NumGetShosuKeta(ByVal InString As String) As Integer
        Dim IntPos As Integer = InStr(Trim(InString & ""), ".")

        ' Counts the characters after the first period: "12.345" gives 3, "12" gives 0, and a
        ' trailing "." gives 0.
        Return If(IntPos = 0, 0, Len(Trim(InString & "")) - IntPos)
    End Function

    '**********************************************************
    '■処理概要：ファイル名の操作
    '■拡張子（ピリオドなし）
    Public Function P_GetFileExtMark(ByVal InFileName As String) As String
        ' Only the last extension is returned, without its dot: "a.tar.gz" gives "gz", and a name
        ' without an extension gives "".
        Return System.IO.Path.GetExtension(InFileName & "").TrimStart("."c)
    End Function

    Public Function P_GetFileName(ByVal InFileName As String) As String
        ' With no separator the position is 0, so Mid starts at 1 and the whole name is returned.
        Return Mid(InFileName & "", P_GetLastSeparator(InFileName) + 1)
    End Function

    '■フォルダ（末尾の区切り付き）とファイル名に分ける
    Public Function P_GetPathFileName(ByVal InFullName As String, ByRef OutDir As String, ByRef OutFileName As String) As Boolean
        Dim IntPos As Integer = P_GetLastSeparator(InFullName)

        ' Returns False when there is no separator or the path ends with one, so both outputs are
        ' non-empty on True. OutDir keeps the trailing separator: "C:\d\f.txt" gives "C:\d\" and
        ' "f.txt".
        If IntPos = 0 Or IntPos = Len(InFullName) Then Return False
        OutDir = Left(InFullName, IntPos)
        OutFileName = Mid(InFullName, IntPos + 1)
        Return True
    End Function

    ' パスの区切りは \ と / のどちらも（Mono では / で返る）
    Private Function P_GetLastSeparator(ByVal InFullName As String) As Integer
        ' Whichever separator occurs last wins; 0 means neither is present.
        Return Math.Max(InStrRev(InFullName & "", "\"), InStrRev(InFullName & "", "/"))
    End Function

    '**********************************************************
    '■処理概要：改行コードを InReplace に置換える
    Public Function P_GetDeleteCrCode(ByVal InString As String, ByVal InReplace As String) As String
        ' CrLf is replaced first, so a Windows line break becomes one InReplace rather than two.
        Return (InString & "").Replace(vbCrLf, InReplace).Replace(vbCr, InReplace).Replace(vbLf, InReplace)
    End Function

    '■処理概要：後ろに InCount 個の空白を付ける
    Public Function P_SetSpaceString(ByVal InString As String, ByVal InCount As Integer) As String
        Return (InString & "") & Space(InCount)
    End Function

    '**********************************************************
    '■処理概要：プログラムのバージョン（InFieldCount 桁）
    Public Function P_GetVersion(ByVal InFieldCount As Integer) As String
        ' InFieldCount chooses how many version fields are joined; 2 gives major.minor, such as
        ' "1.2".
        Return System.Reflection.Assembly.GetExecutingAssembly().GetName().Version.ToString(InFieldCount)
    End Function

    '**********************************************************
    '■処理概要：使用するプリンタ（設定がなければ通常使うプリンタ）
    Public Function P_PrinterGetUsing() As String
        If ObjStrUsingPrinter <> "" Then Return ObjStrUsingPrinter
        ' A new PrinterSettings starts out naming the system default printer.
        Return New System.Drawing.Printing.PrinterSettings().PrinterName
    End Function

    '■戻値：True=設定した False=そのプリンタがない
    Public Function P_PrinterSetUsing(ByVal InPrinterName As String) As Boolean
        ' The name must equal an installed printer's name; if none matches, the earlier choice is
        ' kept and False is returned.
        For Each StrName As String In System.Drawing.Printing.PrinterSettings.InstalledPrinters
            If StrName = InPrinterName Then
                ObjStrUsingPrinter = InPrinterName
                Return True
            End If
        Next
        Return False
    End Function

End Module
