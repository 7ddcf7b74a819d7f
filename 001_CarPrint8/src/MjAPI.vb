Option Strict Off
Option Explicit On

Module MjAPI
    ''''''''''''''''''''''''''
    '' 定数宣言区

    '  LOGFONT 構造体メンバの大きさ
    Public Const LF_FACESIZE As Short = 32
    Public Const LF_FULLFACESIZE As Short = 64

    '  フォント種
    Public Const TRUETYPE_FONTTYPE As Short = &H4S
    ' メニュー項目情報宣言
    Public Const MNS_NOCHECK As Integer = -2147483648
    'MENUITEM の大きさを含めた、メニューの大きさを設定、取得します。
    Public Const MIM_MAXHEIGHT As Integer = &H1
    ''''''''''''''''''''''''''
    '' フォント種の大きさを設定する構造体

    Public Structure LOGFONT
        Dim lfHeight As Integer      '  高さ
        Dim lfWidth As Integer       '
        Dim lfEscapement As Integer  '  角度
        Dim lfOrientation As Integer '
        Dim lfWeight As Integer      '  太さ
        Dim lfItalic As Byte         '  イタリック体か
        Dim lfUnderline As Byte      '  下線
        Dim lfStrikeOut As Byte      ' 打ち消し線
        Dim lfCharSet As Byte        '  キャラクタセット
        Dim lfOutPrecision As Byte   '
        Dim lfClipPrecision As Byte  '
        Dim lfQuality As Byte        '
        Dim lfPitchAndFamily As Byte '
        <VBFixedArray(32)> Dim lfFaceName() As Byte    '書体名

        Public Sub Initialize()
            ' An upper bound of 32 gives 33 bytes, indices 0 to 32, matching VBFixedArray(32). The
            ' field stays Nothing until this is called.
            ReDim lfFaceName(LF_FACESIZE)
        End Sub
    End Structure
    '      --------------------
    'GetTextMetrics関数で返ってくるテキスト書式。
    Public Structure NEWTEXTMETRIC
        Dim tmHeight As Integer                '文字の高さ
        Dim tmAscent As Integer
        Dim tmDescent As Integer
        Dim tmInternalLeading As Integer
        Dim tmExternalLeading As Integer
        Dim tmAveCharWidth As Integer                'フォント内の文字の平均幅（≒全角幅）
        Dim tmMaxCharWidth As Integer
        Dim tmWeight As Integer                '文字の太さ(400:標準,700:太字）
        Dim tmOverhang As Integer
        Dim tmDigitizedAspectX As Integer
        Dim tmDigitizedAspectY As Integer
        Dim tmFirstChar As Byte
        Dim tmLastChar As Byte
        Dim tmDefaultChar As Byte
        Dim tmBreakChar As Byte
        Dim tmItalic As Byte                '斜体(TRUE:斜体)
        Dim tmUnderlined As Byte                '下線(TRUE:下線)
        Dim tmStruckOut As Byte
        Dim tmPitchAndFamily As Byte
        Dim tmCharSet As Byte
        Dim ntmFlags As Integer
        Dim ntmSizeEM As Integer
        Dim ntmCellHeight As Integer
        Dim ntmAveWidth As Integer
    End Structure
    'インストールされているフォント
    Public fontCount As Integer
    Public fontArray() As String
    Declare Function EnumFontFamilies Lib "gdi32" Alias "EnumFontFamiliesA" (ByVal hDC As Integer, ByVal lpszFamily As String, ByVal lpEnumFontFamProc As Integer, ByRef lParam As Short) As Integer
    ''''''''''''''''''''''''''
    ')'' ＵＮＩＣＯＤＥ文字列のキャラクタ終了を求める関数
    '宣言部
    Declare Function lstrlenW Lib "kernel32" (ByVal lpString As Integer) As Integer

    '  ＩＮＩファイルの読み書き：GetPrivateProfileString / WritePrivateProfileString は stubs/Kernel32Ini

    ' ---------------------------------------------------------------------
    '　機能：クイックソートメソッド（名前順）
    ' ---------------------------------------------------------------------
    Public Sub QSStrings(ByRef sArray() As String, ByRef l As Integer, ByRef r As Integer)
        Dim i As Integer
        Dim j As Integer
        Dim x As String
        Dim y As String

        ' The guards i < r and j > l keep both scans inside the current range.
        i = l
        j = r
        ' The pivot index is rounded with CInt, which rounds halves to even. For example, l=0 and
        ' r=3 gives 1.5, which rounds to 2, and l=0 and r=5 gives 2.5, which also rounds to 2. l
        ' and r are inclusive bounds that must be valid indices, so an empty array cannot be
        ' sorted.
        x = sArray(CInt((l + r) / 2))
        '分割
        Do While (i <= j)
            'より大きい要素を右側へ
            Do While (sArray(i) < x) And (i < r)
                i = i + 1
            Loop

            'より小さい要素を左側へ
            Do While (x < sArray(j)) And (j > l)
                j = j - 1
            Loop

            ' 入替
            If (i <= j) Then
                y = sArray(i)
                sArray(i) = sArray(j)
                sArray(j) = y
                ' Both cursors step past the swapped pair so the outer loop always moves forward.
                i = i + 1
                j = j - 1
            End If
        Loop

        '再帰呼び出し
        If l < j Then Call QSStrings(sArray, l, j)
        ' Each call sorts the parts left of j and right of i. l and r themselves are never
        ' changed.
        If i < r Then Call QSStrings(sArray, i, r)
    End Sub
    ' ''''''''''''''''''''''''''
    ' -------------------------------------------------------------------------------------
    '           INI ファイルの書き込み
    '               I n F i l e F u l l N a m e         : INI ファイル名
    '               I n S t r A p p N a m e            : INI ファイル内の区分け名
    '               I n S t r K e y N a m e            : INI ファイル内のキーワード
    '               I n S t r i n g                    : 書き込みデータ
    '               P - I n i W r i t e                 : 結果
    ' -------------------------------------------------------------------------------------

    Public Function P_IniWrite(ByVal InFileFullName As String, ByVal InStrAppName As String, ByVal InStrKeyName As String, ByVal InString As String) As Boolean
        On Error GoTo L9999
        P_IniWrite = False

        Dim ret As Short

        Dim errMsg As String

        ret = WritePrivateProfileString(InStrAppName, InStrKeyName, InString, InFileFullName)

        ' Only a return of exactly 1 counts as success. Any other value gives False.
        Select Case ret
            Case 1
                P_IniWrite = True
            Case Else
                P_IniWrite = False
        End Select

        Exit Function


' An error leaves the False set at the start as the result.
L9999:
        errMsg = Err.Description & "(Err=" & Err.Number & ")"


    End Function

    ' -------------------------------------------------------------------------------------
    '           INI ファイルの読み込み
    '               I n F i l e F u l l N a m e         : INI ファイル名
    '               I n S t r A p p N a m e            : INI ファイル内の区分け名
    '               I n S t r K e y N a m e            : INI ファイル内のキーワード
    '               I n E r r o r S t r i n g          : 該当データが無い場合エラーとして返すデータ
    '               P - I n i R e a d                   : 結果
    ' -------------------------------------------------------------------------------------

    Public Function P_IniRead(ByVal InFileFullName As String, ByVal InStrAppName As String, ByVal InStrKeyName As String, ByVal InErrorString As String) As String
        On Error GoTo L9999
        ' Setting the fallback first means every early exit returns it.
        P_IniRead = InErrorString

        Dim sBuf As String
        Dim sBufLen As Integer
        Dim ret As Short
        Dim outRet As String
        Dim errMsg As String
        ' The buffer holds 256 characters, so a stored value longer than the buffer can hold comes
        ' back cut short. Filling it with nulls means the text before the first null is exactly
        ' what the call wrote, or nothing if it wrote nothing.
        sBuf = vbNullChar & New String(CType(vbNullChar, Char), 255)
        sBufLen = Len(sBuf)
        '   ＩＮＩファイルの読込

        ret = GetPrivateProfileString(InStrAppName, InStrKeyName, "", sBuf, sBufLen, InFileFullName)
        '   データ存在チェック
        outRet = Left(sBuf.ToString, InStr(sBuf.ToString, vbNullChar) - 1)
        ' A missing key, an empty value and a value made only of spaces all return the caller's
        ' fallback. Only other text is returned as read.
        If Trim(outRet & Space(1)) = "" Then
            P_IniRead = InErrorString
            Exit Function
        End If
        P_IniRead = outRet
        Exit Function


L9999:
        errMsg = Err.Description & "(Err=" & Err.Number & ")"
        ' Any runtime error also returns the fallback, so callers never see an exception from a
        ' failed read.
        P_IniRead = InErrorString


    End Function

End Module
