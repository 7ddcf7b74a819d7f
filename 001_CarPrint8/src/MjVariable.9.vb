' Loads a saved print file into shared module arrays, choosing a reader by file extension.
' P_OpenFile sends CPV files to P_OpenFileUnicode and CPT files to P_OpenFileANSI. Both readers
' pass each line, with its line position, to P_OpenFileSetVariableFrmReadFile, which fills slot 0
' of the Pub arrays. After reading, both readers apply the same rule for the tax rate and the same
' warning for short files.
Option Compare Text
Option Strict Off
Option Explicit On

Imports System.IO
Imports CarPrint8.MidaVoStringProc
Imports CarPrint8.MidaVoMsgBox
Imports System.Text
Imports Microsoft.VisualBasic.Compatibility.VB6
Partial Module MjVariable
    '--- 現在　仮実装

    Public Function P_OpenFile(ByVal InStrFileName As String) As Boolean
        'OpenFile()関数はファイルをテキストファイルのみ
        Dim StrExt As String

        ' Stays False for any extension other than CPV or CPT, so other files are rejected without
        ' being opened.
        P_OpenFile = False

        StrExt = P_GetFileExtMark(InStrFileName)
        ' With Option Compare Text these comparisons ignore case; CPV files are read as UTF-16
        ' text and CPT files through file number 1.
        If StrConv(StrExt, VbStrConv.Uppercase, 0) = "CPV" Then              'ファイル名の拡張子が"CPV"
            If P_OpenFileUnicode(InStrFileName) = True Then
                P_OpenFile = True
            End If
        ElseIf StrConv(StrExt, VbStrConv.Uppercase, 0) = "CPT" Then          'ファイル名の拡張子が"CPT"
            'ファイルオープン
            If P_OpenFileANSI(InStrFileName) = True Then
                P_OpenFile = True
            End If
        End If
    End Function

    Public Function P_OpenFileANSI(ByRef FileName As String) As Boolean
        Dim strShiwakePmCode As String
        Dim i, LngCount, PubIntPrintMeisaiToDataIndex As Integer
        Dim ObjArrayFileNo() As Integer

        ' Every value parsed from this file is stored at index 0 of the shared arrays.
        PubIntPrintMeisaiToDataIndex = 0
        'ファイルオープン
        On Error Resume Next
        ' File number 1 is fixed, so it must not already be open; with Resume Next, a failure
        ' shows up in Err rather than as an exception.
        FileOpen(1, FileName, OpenMode.Input, OpenAccess.Read)
        If Err.Number <> 0 Then
            'ファイルがない場合
            MsgBox(FileName & " " & "ﾌｧｲﾙを開けません。")
            P_OpenFileANSI = False
            Exit Function
        End If

        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
        ' These defaults are set before parsing so that lines read later can overwrite them.
        PubDbl税率(PubIntPrintMeisaiToDataIndex) = PubCDbl税率
        PubInt税処理(PubIntPrintMeisaiToDataIndex) = 0
        PubInt端数処理(PubIntPrintMeisaiToDataIndex) = 0
        PubStrShokeihiKazeiYobiNm1(PubIntPrintMeisaiToDataIndex) = "預り行政書士料"
        LngCount = 0

        While EOF(1) = False
            strShiwakePmCode = LineInput(1)         '1レコード分のデータを読み込む

            ' On a rejected line the file is closed and the function returns False, its default
            ' value.
            If P_OpenFileSetVariableFrmReadFile(PubIntPrintMeisaiToDataIndex, LngCount, strShiwakePmCode) = False Then
                ReDim ObjArrayFileNo(0)
                ObjArrayFileNo(0) = 1
                Call FileClose(ObjArrayFileNo)
                Exit Function
            End If

            LngCount = LngCount + 1
        End While
        'レコード数替わりのカウント数
        If LngCount - 1 < 303 Then
            PubDblShitadorishaTaxRitsu(PubIntPrintMeisaiToDataIndex) = PubDblSharyoHontaiTaxRitsu(PubIntPrintMeisaiToDataIndex)
        End If


        ' A short file only gets a warning and still returns True; 289 lines triggers both this
        ' warning and the copy above.
        If LngCount < 290 Then
            Call S_MsgBox("データが欠落しています。", "S", 1)
        End If

        'ファイルクローズ
        ReDim ObjArrayFileNo(0)
        ObjArrayFileNo(0) = 1
        Call FileClose(ObjArrayFileNo)         'ファイルをクローズする
        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default


        P_OpenFileANSI = True

    End Function

    '--- Unicodeでの修正
    Public Function P_OpenFileUnicode(ByVal InStrFileName As String) As Boolean
        P_OpenFileUnicode = False

        Dim IntI, IntRecordCount As Integer
        Dim sr As System.IO.StreamReader
        Dim myName, myArgv As String
        Dim myInt As Integer

        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
        'ファイルオープン処理 
        Try
            sr = New System.IO.StreamReader(InStrFileName, _
                System.Text.Encoding.GetEncoding("unicode"))
            IntRecordCount = 0
            IntI = 0
            While sr.Peek() > -1
                myName = sr.ReadLine()
                ' Blank lines are not parsed but still advance IntI, so positions match the
                ' physical lines.
                If Trim(myName + Space(1)) <> "" Then
                    If P_OpenFileSetVariableFrmReadFile(IntRecordCount, IntI, myName) = False Then
                        sr.Close()
                        Exit Function
                    End If
                End If
                IntI = IntI + 1
            End While
            sr.Close()

            If IntI - 1 < 303 Then
                PubDblShitadorishaTaxRitsu(IntRecordCount) = PubDblSharyoHontaiTaxRitsu(IntRecordCount)
            End If

        Catch
            myArgv = InStrFileName & " ファイルを開けません。"
            myInt = 1
            Call S_MsgBox(myArgv, "S", myInt)
            Exit Function
        End Try

        If IntI < 290 Then
            myArgv = "データが欠落しています。"
            myInt = 1
            Call S_MsgBox(myArgv, "S", myInt)
        End If

        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default

        '終了
        P_OpenFileUnicode = True
    End Function

End Module
