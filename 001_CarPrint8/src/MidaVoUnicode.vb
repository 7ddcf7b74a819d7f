' Converts text to and from a list of decimal UTF-16 code values joined by commas, so any
' character can be kept in plain files and restored later. For example, "AB" encodes to "65,66"
' and decodes back to "AB". Option Compare Text makes string comparisons in this module ignore
' case.
Option Compare Text
Option Strict Off
Option Explicit On

Module MidaVoUnicode
    'Unicode操作モジュール
    '
    '【使用要領】コントロールの値にセットするには
    '           値= P_StringEncode(共通String)
    '［使用例］ labelF.Caption = P_StringEncode("全角文字UNI")
    '
    '          コントロールの値を読込むには
    '          値 = P_StringDecode(共通String)
    '   ［使用例］ 値 = P_StringDecode(lableF.Caption)
    '

    '**********************************************************
    '■処理概要：文字列エンコード処理
    '■関連テーブル：
    '■備考：
    Public Function P_StringEncode(ByVal inString As String) As String
        Dim IntLoop As Integer
        Dim StrWork As String
        Dim StrOutput As String
        Dim StrArray() As String

        P_StringEncode = ""
        StrOutput = ""
        ReDim StrArray(0)

        ' Slot 0 is unused, and the codes go into slots 1 to n.
        For IntLoop = 0 To inString.Length - 1
            ReDim Preserve StrArray(IntLoop + 1)
            StrArray(IntLoop + 1) = AscW(MidaVoStringProc.P_GetStringMid(inString, IntLoop + 1, 1))
        Next

        StrWork = ""
        ' After the loop, IntLoop equals the input length. This test therefore skips joining for
        ' an empty string, which returns "".
        If IntLoop > 0 Then
            For IntLoop = 1 To StrArray.Length - 1
                If StrWork <> "" Then
                    StrWork = StrWork & "," & StrArray(IntLoop)
                Else
                    StrWork = StrArray(IntLoop)
                End If
            Next IntLoop
        End If
        StrOutput = StrWork

        P_StringEncode = StrOutput

    End Function


    '**********************************************************
    '■処理概要：文字列デコード処理
    '■関連テーブル：
    '■備考：
    Public Function P_StringDecode(ByVal inString As String) As String
        Dim IntLoop As Integer
        Dim aryString() As String
        Dim StrOutput As String

        P_StringDecode = ""

        aryString = inString.Split(","c)                      '数値データ
        StrOutput = ""

        '引数が空じゃなきゃデコード
        If inString & "" <> "" Then
            ' A piece that is not a number raises an error that is only printed to debug output,
            ' and the characters decoded before it are returned. For example, "65,x" gives "A".
            Try
                For IntLoop = 0 To aryString.Length - 1
                    StrOutput = StrOutput & ChrW(CInt(aryString(IntLoop)))
                Next
            Catch ex As Exception
                Debug.Print(ex.ToString)
            End Try
        End If

        P_StringDecode = StrOutput

    End Function

End Module
