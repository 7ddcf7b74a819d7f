' Fills Windows Forms combo boxes with fixed choice lists and with lists read line by line from
' .dat files under PubStrCurrentPath, and maps a selected index back to its text. The fixed lists
' come from comma-separated constants that are split at run time. The P_TransComboConst functions
' split those same constants again, so a combo's SelectedIndex lines up with the split position
' only while the combo was filled by the matching S_SetComboBox routine and the constant is
' unchanged. The file-based routines all use VB file number 1 and close it before they return, so
' they cannot be nested or run at the same time. P_SearchComboText finds an item by its text for
' callers that restore a saved value.
Option Strict On
Option Explicit On
Imports Microsoft.VisualBasic.FileIO.FileSystem
Imports System.IO
Imports Microsoft.Win32
Imports System.Management
Imports System.Runtime.InteropServices
Imports System.Drawing.Printing
Imports System.Text


Module ComMjComboBox

    ''' <summary>
    ''' The three Gengo constants are parallel lists: each begins with an empty entry, so index 0 is
    ''' blank. Index 1 is S, 2 is H and 3 is R in every list. For example, index 2 gives "H(平成)"
    ''' from this list, "平成" from TransData1 and "H" from TransData2.
    ''' </summary>
    Private Const ObjCnGroupGengoData As String = ",S(昭和),H(平成),R(令和)"
    Private Const ObjCnGroupGengoTransData1 As String = ",昭和,平成,令和"
    Private Const ObjCnGroupGengoTransData2 As String = ",S,H,R"

    ''' <summary>
    ''' Split gives three entries: "", "新車", "中古車". Index 0 stands for no selection.
    ''' </summary>
    Private Const ObjCnGroupShinChuData As String = ",新車,中古車"

    ''' <summary>
    ''' The trailing comma makes Split return four entries: "", "現状", "整備" and a final "". The combo
    ''' therefore ends with a second blank item at index 3.
    ''' </summary>
    Private Const ObjCnGroupHanbanShiyoData As String = ",現状,整備,"

    ''' <summary>
    ''' Split gives "無", "有" and a single space. Unlike most other lists, index 0 here is 無, not
    ''' blank. The same layout is used by the ShuHukuUmu constant below.
    ''' </summary>
    Private Const ObjCnGroupTenkenboUmuData As String = "無,有, "
    Private Const ObjCnGroupShuHukuUmuData As String = "無,有, "


    ''' <summary>
    ''' There is no leading comma, so index 0 is 非課税 and index 1 is 課税. This list has no blank
    ''' entry.
    ''' </summary>
    Private Const ObjCnGroupKazeiJgoyoKbn As String = "非課税,課税"

    ''' <summary>
    ''' Split gives "", "無制限", "金額". Index 0 is blank.
    ''' </summary>
    Private Const ObjCnGroupNiniHokenKingakuShurui As String = ",無制限,金額"

    ''' <summary>
    ''' This is the first item of every car name list built by S_SetComboBox_CAR_NAME.
    ''' P_SetComboBox_CAR_NAME_GridCombo writes the same text as a literal in mode 0, so both places
    ''' must change together.
    ''' </summary>
    Public Const PubCnCarKindMisettei As String = "　未設定　"

    '############################################################################
    '#Function Name      : Function P_SearchComboText(ByVal strObjName As ComboBox, _
    '#                               ByVal InString As String) As String
    '#Function Purpose   : 予定しているコンボ内容かどうか？（指定文字列の存在チェック）
    '#---------------------------------------------------------------------------
    '#              In  :       strObjName     -  呼び出し側のコンボオブジェクト
    '#                          InString     -  検索する文字列
    '#             Out  :       returnString   - Comboのインデックス
    '#---------------------------------------------------------------------------
    '#Date               : 20080228
    '#                   :
    '############################################################################
    Public Function P_SearchComboText(ByVal sObj As ComboBox, ByVal InString As String) As Integer

        Dim RtnValue As Integer
        Dim Cnt1 As Integer

        ' The function returns -1 when no item matches, including when the combo has no items.
        P_SearchComboText = -1 '初期設定

        For Cnt1 = 0 To sObj.Items.Count - 1
            ' Appending one space before Trim makes a Nothing item or argument compare as "". So a
            ' Nothing InString matches the first blank item. Spaces at either end are ignored on
            ' both sides.
            If Trim(sObj.Items(Cnt1).ToString & Space(1)) = Trim(InString & Space(1)) Then
                P_SearchComboText = Cnt1
                ' Setting the counter past the last index ends the For loop after this pass. The
                ' first matching index wins when there are duplicates.
                Cnt1 = sObj.Items.Count
            End If
        Next Cnt1

    End Function

    '----------------------------------------------------------------------------------------------*
    '     関数名  :   S_SetComboBox_Gengo(ByVal sObj As System.Windows.Forms.ComboBox)
    '   機能      :   初回登録年月日の元号のコンボボックス項目作成　　　
    '             :    
    '   返り値    :    
    '             :      
    'Histry 　　 :   20080228
    '               
    '             :    
    '             :    
    '----------------------------------------------------------------------------------------------*
    Public Sub S_SetComboBox_Gengo(ByRef sObj As System.Windows.Forms.ComboBox)

        Dim i As Integer = 0
        Dim Tmpstr() As String   '作業文字列配列
        Dim CntFor As Integer

        ' DropDownList stops free typing, and Clear removes old items. This keeps the item
        ' positions equal to the constant's split positions, which the P_TransComboConst functions
        ' rely on.
        sObj.DropDownStyle = ComboBoxStyle.DropDownList
        sObj.Items.Clear()

        '構成の作成
        Tmpstr = ObjCnGroupGengoData.Split(CChar(","))
        ' Every split entry is added, blanks included. For the Gengo list the combo gets four
        ' items: "", "S(昭和)", "H(平成)", "R(令和)".
        For CntFor = Tmpstr.GetLowerBound(0) To Tmpstr.GetUpperBound(0)
            i = i + 1
            sObj.Items.Add(Tmpstr(CntFor).ToString & "")
        Next CntFor

    End Sub

    '----------------------------------------------------------------------------------------------*
    '     関数名  :   S_SetComboBox_ShinChu(ByVal sObj As System.Windows.Forms.ComboBox)
    '   機能      :   新中区分のコンボボックス項目作成　　　
    '             :    
    '   返り値    :    
    '             :      
    'Histry 　　 :   20080228
    '             :    
    '             :    
    '             :    
    '----------------------------------------------------------------------------------------------*
    Public Sub S_SetComboBox_ShinChu(ByRef sObj As System.Windows.Forms.ComboBox)

        ' The error handler is empty, so any failure leaves the combo with whatever items it
        ' already had and returns without a message.
        On Error GoTo Error_Renamed

        Dim i As Integer = 0
        Dim Tmpstr() As String   '作業文字列配列
        Dim CntFor As Integer

        sObj.DropDownStyle = ComboBoxStyle.DropDownList
        sObj.Items.Clear()

        '構成の作成
        Tmpstr = ObjCnGroupShinChuData.Split(CChar(","))
        For CntFor = Tmpstr.GetLowerBound(0) To Tmpstr.GetUpperBound(0)
            i = i + 1
            sObj.Items.Add(Tmpstr(CntFor).ToString & "")
        Next CntFor

        Exit Sub

Error_Renamed:

    End Sub

    '----------------------------------------------------------------------------------------------*
    '     関数名  :   S_SetComboBox_Shiyoukubun(ByVal sObj As System.Windows.Forms.ComboBox)
    '   機能      :   使用区分のコンボボックス項目作成　　　
    '             :    
    '   返り値    :    
    '             :      
    'Histry 　　 :   20080228
    '             :    
    '             :    
    '             :    
    '----------------------------------------------------------------------------------------------*
    Public Sub S_SetComboBox_ShiyouKubun(ByRef sObj As System.Windows.Forms.ComboBox)

        On Error GoTo Error_Renamed

        Dim i As Integer = 0
        Dim Tmpstr() As String   '作業文字列配列
        Dim CntFor As Integer

        sObj.DropDownStyle = ComboBoxStyle.DropDownList
        sObj.Items.Clear()

        '構成の作成
        Tmpstr = ObjCnGroupHanbanShiyoData.Split(CChar(","))
        ' All four split entries are added, so the combo shows a blank first item and a blank last
        ' item.
        For CntFor = Tmpstr.GetLowerBound(0) To Tmpstr.GetUpperBound(0)
            i = i + 1
            sObj.Items.Add(Tmpstr(CntFor).ToString & "")
        Next CntFor

        Exit Sub

Error_Renamed:

    End Sub

    '----------------------------------------------------------------------------------------------*
    '     関数名  :    Sub   S_SetCmbBPrinterList(ByRef sObj As System.Windows.Forms.ComboBox)
    '   機能      :     （共通）プリンタ使用可能一覧をコンボボックスに表示する
    '             :    
    '   返り値    :    
    '             :      
    'Histry 　　 :  20080228
    '             :    
    '             :    
    '             :    
    '----------------------------------------------------------------------------------------------*
    Public Sub S_SetCmboBoxPrinterList(ByRef sObj As System.Windows.Forms.ComboBox)

        'コンボボックス初期化
        Dim SetPa As System.Drawing.Printing.PageSettings = New System.Drawing.Printing.PageSettings()
        Dim i As Integer
        Dim temp As String
        Dim tempary() As String

        i = 0
        ' Slot 0 of tempary is kept free for the default printer. Installed printers fill slots 1
        ' to i.
        ReDim Preserve tempary(i)
        ' SetStringValue runs parallel to tempary. It holds 0 for the default printer and 1 for
        ' the others, and its slot 0 is unused.
        Dim SetStringValue(i) As Integer
        For Each temp In System.Drawing.Printing.PrinterSettings.InstalledPrinters
            If Trim(temp & Space(1)) <> "" Then
                i = i + 1
                ReDim Preserve tempary(i)
                ReDim Preserve SetStringValue(i)
                tempary(i) = temp
                ' A new PageSettings takes the default printer, so its PrinterName is the name
                ' compared here.
                If temp = SetPa.PrinterSettings.PrinterName Then
                    SetStringValue(i) = 0
                Else
                    SetStringValue(i) = 1
                End If
            End If
        Next

        '既定のプリンタを一番先頭に移動する
        For k As Integer = 1 To i
            If SetStringValue(k) = 0 Then
                tempary(0) = tempary(k)
                tempary(k) = ""
                ' Setting k past i ends the loop at the first default found.
                k = i + 1
            End If
        Next

        sObj.DropDownStyle = ComboBoxStyle.DropDownList
        sObj.Items.Clear()
        ' A blank item always comes first. With the example above the combo holds "", B, A, C.
        sObj.Items.Add("")
        For j As Integer = 0 To UBound(tempary)
            ' Blank slots are skipped. This drops the blanked old position of the default printer,
            ' and also slot 0 when no installed printer matched the default name.
            If Trim(tempary(j) & Space(1)) <> "" Then
                sObj.Items.Add(tempary(j) & "")
            End If
        Next j

    End Sub

    '----------------------------------------------------------------------------------------------*
    '     関数名  :   S_SetComboBox_Staff(ByVal sObj As System.Windows.Forms.ComboBox)
    '   機能      :   担当者のコンボボックス項目を取得するプログラムを呼び出し処理する　　　
    '             :    
    '   返り値    :    
    '             :      
    'Histry 　　 :  20080228
    '----------------------------------------------------------------------------------------------*
    Public Sub S_SetComboBox_Staff(ByRef sObj As System.Windows.Forms.ComboBox)

        Dim i As Integer = 0
        Dim Tmpstr, TmpItem As String   '作業文字列配列

        ' The wait cursor is set before the file is read. This routine does not set it back
        ' itself.
        Cursor.Current = Cursors.WaitCursor
        sObj.DropDownStyle = ComboBoxStyle.DropDownList
        sObj.Items.Clear()
        i = i + 1
        sObj.Items.Add("")
        'ファイルオープン
        Try
            ' If the file cannot be opened, the routine leaves silently and the combo holds only
            ' the blank item.
            FileOpen(1, PubStrCurrentPath & "CarPrn02.dat", OpenMode.Input, OpenAccess.Read)
        Catch ex As Exception
            Exit Sub
        End Try

        '構成の作成
        Try
            Do While Not EOF(1)
                TmpItem = LineInput(1)
                If (Trim(TmpItem & Space(1))) <> "" Then    '回収項目にデータが入っていない場合は書き込まない
                    ' Each non-blank line goes through P_StringDecode before it is added. Blank
                    ' lines are skipped and do not create items.
                    Tmpstr = P_StringDecode(TmpItem & "")     '１行取得
                    i = i + 1
                    sObj.Items.Add(Tmpstr)
                End If
            Loop
        Catch ex As Exception
            ' On a read error the file is closed and the items added so far stay in the combo.
            FileClose(1)
            Exit Sub
        End Try

        'ファイルクローズ
        FileClose(1)
        Try

        Catch ex As Exception

        End Try


    End Sub


    '----------------------------------------------------------------------------------------------*
    '     関数名  :   S_SetComboBox_TenkenboUmu(ByVal sObj As System.Windows.Forms.ComboBox)
    '   機能      :   点検簿有のコンボボックス項目作成　　　
    '             :    
    '   返り値    :    
    '             :      
    'Histry 　　 :  20080228
    '             :    
    '             :    
    '             :    
    '----------------------------------------------------------------------------------------------*
    Public Sub S_SetComboBox_TenkenboUmu(ByRef sObj As System.Windows.Forms.ComboBox)

        On Error GoTo Error_Renamed

        Dim i As Integer = 0
        Dim Tmpstr() As String   '作業文字列配列
        Dim CntFor As Integer

        sObj.DropDownStyle = ComboBoxStyle.DropDownList
        sObj.Items.Clear()

        '構成の作成
        Tmpstr = ObjCnGroupTenkenboUmuData.Split(CChar(","))
        For CntFor = Tmpstr.GetLowerBound(0) To Tmpstr.GetUpperBound(0)
            i = i + 1
            sObj.Items.Add(Tmpstr(CntFor).ToString & "")
        Next CntFor

        Exit Sub

Error_Renamed:


    End Sub

    '----------------------------------------------------------------------------------------------*
    '     関数名  :   S_SetComboBox_ShuHukuUmu(ByVal sObj As System.Windows.Forms.ComboBox)
    '   機能      :   修復歴有のコンボボックス項目作成　　　
    '             :    
    '   返り値    :    
    '             :      
    'Histry 　　 :  20080228
    '             :    
    '             :    
    '             :    
    '----------------------------------------------------------------------------------------------*
    Public Sub S_SetComboBox_ShuHukuUmu(ByRef sObj As System.Windows.Forms.ComboBox)

        On Error GoTo Error_Renamed

        Dim i As Integer = 0
        Dim Tmpstr() As String   '作業文字列配列
        Dim CntFor As Integer

        sObj.DropDownStyle = ComboBoxStyle.DropDownList
        sObj.Items.Clear()

        '構成の作成
        Tmpstr = ObjCnGroupShuHukuUmuData.Split(CChar(","))

        For CntFor = Tmpstr.GetLowerBound(0) To Tmpstr.GetUpperBound(0)
            i = i + 1
            sObj.Items.Add(Tmpstr(CntFor).ToString & "")
        Next CntFor

        Exit Sub

Error_Renamed:


    End Sub


    '----------------------------------------------------------------------------------------------*
    '     関数名  :   S_SetComboBox_NiniHokenKingakuShrui(ByVal sObj As System.Windows.Forms.ComboBox)
    '   機能      :   任意保険金額種類のコンボボックス項目作成　　　
    '             :    
    '   返り値    :    
    '             :      
    'Histry 　　 :  20080228
    '             :    
    '             :    
    '             :    
    '----------------------------------------------------------------------------------------------*
    Public Sub S_SetComboBox_NiniKingakuShrui(ByRef sObj As System.Windows.Forms.ComboBox)

        On Error GoTo Error_Renamed

        Dim i As Integer = 0
        Dim Tmpstr() As String   '作業文字列配列
        Dim CntFor As Integer

        sObj.DropDownStyle = ComboBoxStyle.DropDownList
        sObj.Items.Clear()

        '構成の作成
        Tmpstr = ObjCnGroupNiniHokenKingakuShurui.Split(CChar(","))
        For CntFor = Tmpstr.GetLowerBound(0) To Tmpstr.GetUpperBound(0)
            i = i + 1
            sObj.Items.Add(Tmpstr(CntFor).ToString & "")
        Next CntFor

        Exit Sub

Error_Renamed:

    End Sub


    '----------------------------------------------------------------------------------------------*
    '     関数名  :   S_SetCmboNiniGenteiShrui(ByRef sObj As System.Windows.Forms.ComboBox)
    '   機能      :   任意保険登録限定種類項目作成　　　
    '             :    
    '   返り値    :    
    '             :      
    'Histry 　　 :   20080228
    '             :    
    '             :    
    '             :    
    '----------------------------------------------------------------------------------------------*
    Public Sub S_SetComboNiniGenteiShurui(ByRef sObj As System.Windows.Forms.ComboBox)

        ' The wait cursor is set before On Error, so both the normal path and the error path set
        ' it back to Default.
        Cursor.Current = Cursors.WaitCursor
        On Error GoTo Error_Renamed

        Dim i As Integer = 0
        Dim Tmpstr As String  '作業文字列

        sObj.DropDownStyle = ComboBoxStyle.DropDownList
        sObj.Items.Clear()
        ' A blank first item lets the user clear the choice. File lines start at index 1.
        sObj.Items.Add("")
        ' A missing or unreadable CarPrn13.dat jumps to Error_Renamed. That path shows the message
        ' and keeps any items already added.
        FileOpen(1, PubStrCurrentPath & "CarPrn13.dat", OpenMode.Input, OpenAccess.Read)

        Do Until EOF(1)

            Tmpstr = LineInput(1)
            If Trim(Tmpstr & Space(1)) <> "" Then    '回収項目にデータが入っていない場合は書き込まない
                ' The line is trimmed before decoding, so leading and trailing spaces never reach
                ' the combo.
                sObj.Items.Add(P_StringDecode(Trim(Tmpstr & Space(1))))
            End If

        Loop

        FileClose(1)        'ファイルクローズ
        Cursor.Current = Cursors.Default
        Exit Sub

Error_Renamed:

        ' The message lines are joined with Chr(13) and passed to MidaVoMsgBox.S_MsgBox.
        Tmpstr = "任意保険限定種類ファイルが不正です。" & Chr(13)
        Tmpstr = Tmpstr & "任意保険限定種類ファイルを設定するにはこの画面を一旦閉じて" & Chr(13)
        Tmpstr = Tmpstr & "各種設定－任意保険限定種類設定で設定を行った後に、" & Chr(13)
        Tmpstr = Tmpstr & "この画面を再度表示して下さい。" & Chr(13)

        Call MidaVoMsgBox.S_MsgBox(Tmpstr, "S", 1)

        ' Resume Next lets FileClose run even when the error came from FileOpen and file 1 was
        ' never opened.
        On Error Resume Next
        FileClose(1)
        Cursor.Current = Cursors.Default

    End Sub

    '----------------------------------------------------------------------------------------------*
    '     関数名  :   S_SetComboBox_NiniShrui(ByVal sObj As System.Windows.Forms.ComboBox)
    '   機能      :   任意保険種類項目作成　　　
    '             :    
    '   返り値    :    
    '             :      
    'Histry 　　 :  20080228
    '             :    
    '             :    
    '             :    
    '----------------------------------------------------------------------------------------------*
    Public Sub S_SetComboNiniShurui(ByRef sObj As System.Windows.Forms.ComboBox)

        Cursor.Current = Cursors.WaitCursor
        On Error GoTo Error_Renamed

        Dim i As Integer = 0
        Dim Tmpstr As String  '作業文字列

        sObj.DropDownStyle = ComboBoxStyle.DropDownList
        sObj.Items.Clear()
        sObj.Items.Add("")

        '構成の作成
        FileOpen(1, PubStrCurrentPath & "CarPrn12.dat", OpenMode.Input, OpenAccess.Read)

        Do Until EOF(1)

            Tmpstr = LineInput(1)
            If Trim(Tmpstr & Space(1)) <> "" Then    '回収項目にデータが入っていない場合は書き込まない
                sObj.Items.Add(P_StringDecode(Trim(Tmpstr & Space(1))))
            End If

        Loop

        FileClose(1)        'ファイルクローズ
        Cursor.Current = Cursors.Default
        Exit Sub


Error_Renamed:
        Tmpstr = "任意保険種類ファイルが不正です。" & Chr(13)
        Tmpstr = Tmpstr & "任意保険種類ファイルを設定するにはこの画面を一旦閉じて" & Chr(13)
        Tmpstr = Tmpstr & "各種設定－任意保険種類設定で設定を行った後に、" & Chr(13)
        Tmpstr = Tmpstr & "この画面を再度表示して下さい。" & Chr(13)

        Call MidaVoMsgBox.S_MsgBox(Tmpstr, "S", 1)

        On Error Resume Next
        FileClose(1)
        Cursor.Current = Cursors.Default

    End Sub

    '----------------------------------------------------------------------------------------------*
    '     関数名  :   S_SetComboBox_Hensokuki(ByVal sObj As System.Windows.Forms.ComboBox)
    '   機能      :   変速機設定項目作成　　　
    '             :    
    '   返り値    :    
    '             :      
    'Histry 　　 :  20080228
    '             :    
    '             :    
    '             :    
    '----------------------------------------------------------------------------------------------*
    Public Sub S_SetComboBox_Hensokuki(ByRef sObj As System.Windows.Forms.ComboBox)

        Cursor.Current = Cursors.WaitCursor
        On Error GoTo Error_Renamed

        Dim i As Integer = 0
        Dim Tmpstr As String  '作業文字列配列

        sObj.DropDownStyle = ComboBoxStyle.DropDownList
        sObj.Items.Clear()
        sObj.Items.Add("")

        '構成の作成
        FileOpen(1, PubStrCurrentPath & "CarPrn09.dat", OpenMode.Input, OpenAccess.Read)
        Do Until EOF(1)

            Tmpstr = LineInput(1)

            '「%L」を含めた結果の格納方法を修正
            If Trim(Tmpstr & Space(1)) <> "" Then    '回収項目にデータが入っていない場合は書き込まない
                ' The line is trimmed, decoded, and then trimmed again. Spaces produced by the
                ' decode step are removed before the item is added.
                Tmpstr = P_StringDecode((Trim(Tmpstr & Space(1))))
                sObj.Items.Add(Trim(Tmpstr & Space(1)))
            End If
        Loop

        FileClose(1)        'ファイルクローズ
        Cursor.Current = Cursors.Default

        Exit Sub

Error_Renamed:
        Tmpstr = "変速機設定ファイルが不正です。" & Chr(13)
        Tmpstr = Tmpstr & "変速機設定ファイルを設定するにはこの画面を一旦閉じて" & Chr(13)
        Tmpstr = Tmpstr & "各種設定－変速機設定で設定を行った後に、" & Chr(13)
        Tmpstr = Tmpstr & "この画面を再度表示して下さい。" & Chr(13)

        Call MidaVoMsgBox.S_MsgBox(Tmpstr, "S", 1)

        On Error Resume Next
        FileClose(1)
        Cursor.Current = Cursors.Default

    End Sub

    '----------------------------------------------------------------------------------------------*
    '     関数名  :   S_SetComboBox_Rikuunkyoku(ByVal sObj As System.Windows.Forms.ComboBox)
    '   機能      :   陸運局設定項目作成　　　
    '             :    
    '   返り値    :    
    '             :      
    'Histry 　　 :  20080228
    '                                            
    '             :    
    '             :    
    '             :    
    '----------------------------------------------------------------------------------------------*
    Public Sub S_SetComboBox_Rikuunkyoku(ByRef sObj As System.Windows.Forms.ComboBox)

        Cursor.Current = Cursors.WaitCursor
        On Error GoTo Error_Renamed

        Dim Tmpstr As String  '作業文字列配列

        sObj.DropDownStyle = ComboBoxStyle.DropDownList
        sObj.Items.Clear()
        sObj.Items.Add("")

        '構成の作成
        FileOpen(1, PubStrCurrentPath & "CarPrn10.dat", OpenMode.Input, OpenAccess.Read)

        Do Until EOF(1)

            Tmpstr = LineInput(1)

            If Trim(Tmpstr & Space(1)) <> "" Then    '回収項目にデータが入っていない場合は書き込まない
                sObj.Items.Add(P_StringDecode(Trim(Tmpstr & Space(1))))
            End If

        Loop

        FileClose(1)        'ファイルクローズ
        Cursor.Current = Cursors.Default

        Exit Sub

Error_Renamed:
        Tmpstr = "陸運局設定ファイルが不正です。" & Chr(13)
        Tmpstr = Tmpstr & "陸運局設定ファイルを設定するにはこの画面を一旦閉じて" & Chr(13)
        Tmpstr = Tmpstr & "各種設定－変速機設定で設定を行った後に、" & Chr(13)
        Tmpstr = Tmpstr & "この画面を再度表示して下さい。" & Chr(13)

        Call MidaVoMsgBox.S_MsgBox(Tmpstr, "S", 1)

        On Error Resume Next
        FileClose(1)
        Cursor.Current = Cursors.Default

    End Sub

    '----------------------------------------------------------------------------------------------*
    '     関数名  :   S_SetComboBox_CAR_NAME(ByVal sObj As System.Windows.Forms.ComboBox,
    '             :                          ByVal InIntMode As Integer)
    '   機能      :   車名項目作成　　　
    '             :    
    '   返り値    :    
    '             :      
    'Histry 　　 :   20080228
    '             :    
    '                                             
    '             :    
    '             :    
    '----------------------------------------------------------------------------------------------*
    Public Sub S_SetComboBox_CAR_NAME(ByRef sObj As System.Windows.Forms.ComboBox, _
                                      ByVal InIntMode As Integer)

        Cursor.Current = Cursors.WaitCursor
        On Error GoTo Error_Renamed

        Dim Tmpstr As String  '作業文字列配列

        sObj.DropDownStyle = ComboBoxStyle.DropDownList
        sObj.Items.Clear()

        ' Mode 0 adds "ALL" before the unset item, so file entries start at index 2. Any other
        ' mode starts file entries at index 1.
        If InIntMode = 0 Then
            sObj.Items.Add("ALL")
            sObj.Items.Add(PubCnCarKindMisettei)
        Else
            sObj.Items.Add(PubCnCarKindMisettei)
        End If

        '構成の作成
        FileOpen(1, PubStrCurrentPath & "CarPrn15.dat", OpenMode.Input, OpenAccess.Read)

        Do Until EOF(1)

            Tmpstr = LineInput(1)
            If Trim(Tmpstr & Space(1)) <> "" Then    '回収項目にデータが入っていない場合は書き込まない
                Tmpstr = P_StringDecode((Trim(Tmpstr & Space(1))))
                ' The decoded name is trimmed again before it is added. This matches the Hensokuki
                ' routine.
                sObj.Items.Add(Trim(Tmpstr & Space(1)))
            End If

        Loop

        FileClose(1)        'ファイルクローズ
        Cursor.Current = Cursors.Default
        Exit Sub

Error_Renamed:
        Tmpstr = "車名設定ファイルが不正です。" & Chr(13)
        Tmpstr = Tmpstr & "車名設定ファイルを設定するにはこの画面を一旦閉じて" & Chr(13)
        Tmpstr = Tmpstr & "各種設定－車名設定で設定を行った後に、" & Chr(13)
        Tmpstr = Tmpstr & "この画面を再度表示して下さい。" & Chr(13)

        Call MidaVoMsgBox.S_MsgBox(Tmpstr, "S", 1)

        On Error Resume Next
        FileClose(1)
        Cursor.Current = Cursors.Default

    End Sub

    '車名設定ファイルの取得
    '20100519 車名一覧リスト取得
    Public Function P_SetComboBox_CAR_NAME_GridCombo(InIntMode As Integer) As String

        Dim Tmpstr As String  '作業文字列配列

        ' The result is built as one tab-separated string instead of combo items. It holds the
        ' same entries, in the same order, that S_SetComboBox_CAR_NAME would add for the same
        ' mode.
        P_SetComboBox_CAR_NAME_GridCombo = ""
        Cursor.Current = Cursors.WaitCursor

        On Error GoTo Error_Renamed
        If InIntMode = 0 Then       'Mode=0 →照会（開始・終了）する
            P_SetComboBox_CAR_NAME_GridCombo = "ALL"
            ' This is the literal text of PubCnCarKindMisettei. Mode 0 therefore yields "ALL", a
            ' tab, then the unset text.
            P_SetComboBox_CAR_NAME_GridCombo = P_SetComboBox_CAR_NAME_GridCombo & vbTab & "　未設定　"
        Else
            P_SetComboBox_CAR_NAME_GridCombo = PubCnCarKindMisettei
        End If

        On Error GoTo Error_Renamed
        '構成の作成
        FileOpen(1, PubStrCurrentPath & "CarPrn15.dat", OpenMode.Input, OpenAccess.Read)

        Do Until EOF(1)
            Tmpstr = LineInput(1)
            If Trim(Tmpstr & Space(1)) <> "" Then    '回収項目にデータが入っていない場合は書き込まない
                Tmpstr = P_StringDecode((Trim(Tmpstr & Space(1))))
                ' Each decoded line is appended after a tab. For example, mode 1 with file lines
                ' "X" and "Y" returns PubCnCarKindMisettei, a tab, "X", a tab, "Y". Decoded names
                ' are not trimmed again here, unlike the combo version.
                P_SetComboBox_CAR_NAME_GridCombo = P_SetComboBox_CAR_NAME_GridCombo & vbTab & Tmpstr
            End If
        Loop

        FileClose(1)        'ファイルクローズ
        Cursor.Current = Cursors.Default
        Exit Function

' The return value is not reset on error. The caller gets the entries built before the failure,
' plus the message box.
Error_Renamed:
        Tmpstr = "車名設定ファイルが不正です。" & Chr(13)
        Tmpstr = Tmpstr & "車名設定ファイルを設定するにはこの画面を一旦閉じて" & Chr(13)
        Tmpstr = Tmpstr & "各種設定－車名設定で設定を行った後に、" & Chr(13)
        Tmpstr = Tmpstr & "この画面を再度表示して下さい。" & Chr(13)

        Call MidaVoMsgBox.S_MsgBox(Tmpstr, "S", 1)

        On Error Resume Next
        FileClose(1)
        Cursor.Current = Cursors.Default

        Exit Function

    End Function


    '----------------------------------------------------------------------------------------------*
    '     関数名  :   S_SetComboBox_HaikiryoUnit(ByRef sOBj As System.Windows.Forms.ComboBox)
    '   機能      :   排気量単位のコンボボックス項目作成　　　
    '             :    
    '   返り値    :    
    '             :      
    'Histry 　　 :  20080228
    '             :    
    '             :    
    '             :    
    '----------------------------------------------------------------------------------------------*
    Public Sub S_SetComboBox_HaikiryoUnit(ByRef sObj As System.Windows.Forms.ComboBox)

        Dim Tmpstr As String  '作業文字列配列
        'サブ・エラーメッセージ
        Dim TmpStr1 As String
        Dim TmpStr2 As String

        'サブ・エラーメッセージ用
        Dim TmpMsg As String

        ' ファイルを開くオブジェクト
        Dim sr As StreamReader

        'エラーメッセージ
        TmpMsg = "排気量単位設定ファイルが不正です。" & Chr(13)
        ' The message text is built once up front and shared by every catch block below. Each
        ' block adds its own (*n) tag and the exception message.
        TmpMsg = TmpMsg & "排気量単位設定ファイルを設定するにはこの画面を一旦閉じて" & Chr(13)
        TmpMsg = TmpMsg & "各種設定－変速機設定で設定を行った後に、" & Chr(13)
        TmpMsg = TmpMsg & "この画面を再度表示して下さい。" & Chr(13)

        Cursor.Current = Cursors.WaitCursor

        Try
            '排気量単位選択Comboboxをｸﾘｱ
            sObj.DropDownStyle = ComboBoxStyle.DropDownList
            ' Items are cleared and a blank first item is added, as in the other file-based lists.
            sObj.Items.Clear()
            sObj.Items.Add("")
        Catch ex As Exception
            TmpStr1 = TmpMsg & Chr(13) & Chr(10) & "S_SetComboBox_HaikiryoUnit (*1)" & Chr(13) & Chr(10) & ex.Message
            Call MidaVoMsgBox.S_MsgBox(TmpStr1, "S", 1)
            ' If preparing the combo fails, "ℓ" is added as a fallback unit so the user still has
            ' one choice.
            sObj.Items.Add("ℓ")
            Exit Sub
        End Try

        Try
            'ファイルオープン
        Catch ex As Exception
            TmpStr2 = TmpMsg & Chr(13) & Chr(10) & "S_SetComboBox_HaikiryoUnit (*2)" & Chr(13) & Chr(10) & ex.Message
            Call MidaVoMsgBox.S_MsgBox(TmpStr2, "S", 1)
            sObj.Items.Add("ℓ")
            Exit Sub
        End Try

        ' 構成の作成
        Try
            'CarPrn11.datにサブフォルダを付けるコマンドを追加
            'ファイルオープン
            sr = New StreamReader(PubStrCurrentPath & "CarPrn11.dat", System.Text.Encoding.GetEncoding("unicode"))

            ' CarPrn11.dat is read with a StreamReader using the "unicode" encoding (UTF-16), not
            ' with FileOpen. Peek returns -1 at end of stream, which ends the loop.
            Do While sr.Peek() > -1

                Tmpstr = sr.ReadLine               '１行取得
                If Trim(Tmpstr & Space(1)) <> "" Then
                    ' These lines are only trimmed, not passed through P_StringDecode, so the file
                    ' holds the unit text as it is shown.
                    sObj.Items.Add(Trim(Tmpstr & Space(1)))
                End If
            Loop

            sr.Close()               'ファイルクローズ

        Catch ex As Exception
            TmpStr1 = TmpMsg & Chr(13) & Chr(10) & "S_SetComboBox_HaikiryoUnit (*3)" & Chr(13) & Chr(10) & ex.Message
            Call MidaVoMsgBox.S_MsgBox(TmpStr1, "S", 1)
            ' The reader is closed only if it was created, so a failure in the StreamReader
            ' constructor does not raise a second error here.
            If sr IsNot Nothing Then sr.Close()
            Exit Sub
        End Try

        Try
        Catch ex As Exception
            TmpStr2 = "S_SetComboBox_HaikiryoUnit (*4)" & Chr(13) & Chr(10) & ex.Message
            Call MidaVoMsgBox.S_MsgBox(TmpStr2, "S", 1)
            Exit Sub
        End Try

        Cursor.Current = Cursors.Default

    End Sub

    '----------------------------------------------------------------------------------------------*
    '     関数名  :   S_SetComboBox_KazeiJigyoKbn(ByVal sObj As System.Windows.Forms.ComboBox)
    '   機能      :   課税事業者区分のコンボボックス項目作成　　　
    '             :    
    '   返り値    :    
    '             :      
    'Histry 　　 :   20080228
    '             : 　                                     
    '             :    
    '             :    
    '----------------------------------------------------------------------------------------------*
    Public Sub S_SetComboBox_KazeiJigyoKbn(ByRef sObj As System.Windows.Forms.ComboBox)

        On Error GoTo Error_Renamed

        Dim i As Integer = 0
        Dim Tmpstr() As String   '作業文字列配列
        Dim CntFor As Integer

        sObj.DropDownStyle = ComboBoxStyle.DropDownList
        sObj.Items.Clear()

        '構成の作成
        Tmpstr = ObjCnGroupKazeiJgoyoKbn.Split(CChar(","))
        ' This adds 非課税 at index 0 and 課税 at index 1. There is no blank item, so a caller cannot
        ' represent "not chosen".
        For CntFor = Tmpstr.GetLowerBound(0) To Tmpstr.GetUpperBound(0)
            i = i + 1
            sObj.Items.Add(Tmpstr(CntFor).ToString & "")
        Next CntFor

        Exit Sub

Error_Renamed:

    End Sub

    '----------------------------------------------------------------------------------------------*
    '     関数名  :  P_TransComboConst_Gengo(ByVal InIntSelectedIndex As Integer, _
    '             :                          ByVal InIntOutType As Integer) As String
    '   機能      :   Gengo区分のコンボボックスの選択状態と出力区分で元号を返す　　　
    '             :    
    '   返り値    :    
    '             :      
    'Histry 　　 :   20080228
    '             :    
    '             :    
    '             :    
    '----------------------------------------------------------------------------------------*
    Public Function P_TransComboConst_Gengo(ByVal InIntSelectedIndex As Integer, _
                                            ByVal InIntOutType As Integer) As String

        On Error GoTo Error_Renamed

        Dim Tmpstr() As String    '作業文字列配列

        P_TransComboConst_Gengo = ""


        ' Output type 1 returns the short letter, type 2 returns the era name, and any other value
        ' returns the combo text itself. For example, index 3 with type 2 gives "令和".
        Select Case InIntOutType
            Case 1
                Tmpstr = ObjCnGroupGengoTransData2.Split(CChar(","))
            Case 2
                Tmpstr = ObjCnGroupGengoTransData1.Split(CChar(","))
            Case Else
                '構成の作成
                Tmpstr = ObjCnGroupGengoData.Split(CChar(","))
        End Select

        ' An index outside the split range, such as -1 when nothing is selected, raises an error.
        ' The error handler then returns the "" set above.
        P_TransComboConst_Gengo = Tmpstr(InIntSelectedIndex).ToString & ""
        Exit Function


Error_Renamed:

    End Function

    '----------------------------------------------------------------------------------------------*
    '     関数名  :  P_TransComboConst_ShinChu(ByVal InIntSelectedIndex As Integer) As String
    '   機能      :   Shin/Chu区分のコンボボックスの選択状態と出力区分で Shin/Chu を返す　　　
    '             :    
    '   返り値    :    
    '             :      
    'Histry 　　 :   20080228
    '             :    
    '             :    
    '             :    
    '----------------------------------------------------------------------------------------------*
    Public Function P_TransComboConst_ShinChu(ByVal InIntSelectedIndex As Integer) As String

        On Error GoTo Error_Renamed

        Dim Tmpstr() As String   '作業文字列配列

        P_TransComboConst_ShinChu = ""

        Tmpstr = ObjCnGroupShinChuData.Split(CChar(","))

        ' The index maps to "", 新車 or 中古車. Anything outside 0 to 2 returns "" through the error
        ' handler.
        P_TransComboConst_ShinChu = Tmpstr(InIntSelectedIndex).ToString & ""
        Exit Function

Error_Renamed:

    End Function

    '----------------------------------------------------------------------------------------------*
    '     関数名  :   P_TransComboConst_ShiyouKubun(ByVal InIntSelectedIndex As Integer) As String
    '   機能      :   使用区分のコンボボックスの選択状態と出力区分で 使用区分 を返す　　　
    '             :    
    '   返り値    :    
    '             :      
    'Histry 　　 :   20080228
    '             :    
    '             :    
    '             :    
    '----------------------------------------------------------------------------------------------*
    Public Function P_TransComboConst_ShiyouKubun(ByVal InIntSelectedIndex As Integer) As String

        On Error GoTo Error_Renamed

        Dim Tmpstr() As String   '作業文字列配列

        P_TransComboConst_ShiyouKubun = ""

        Tmpstr = ObjCnGroupHanbanShiyoData.Split(CChar(","))

        ' The index maps to the four split entries. Both index 0 and index 3 return "".
        P_TransComboConst_ShiyouKubun = Tmpstr(InIntSelectedIndex).ToString & ""
        Exit Function


Error_Renamed:

    End Function

    '----------------------------------------------------------------------------------------------*
    '     関数名  :  P_TransComboConst_TenkenboUmu(ByVal InIntSelectedIndex As Integer) As String
    '   機能      :   点検簿有のコンボボックスの選択状態と出力区分で 点検簿有 を返す　　　
    '             :    
    '   返り値    :    
    '             :      
    'Histry 　　 :  20080228
    '             :    
    '             :    
    '             :    
    '----------------------------------------------------------------------------------------------*
    Public Function P_TransComboConst_TenkenboUmu(ByVal InIntSelectedIndex As Integer) As String

        On Error GoTo Error_Renamed

        Dim Tmpstr() As String   '作業文字列配列

        P_TransComboConst_TenkenboUmu = ""

        Tmpstr = ObjCnGroupTenkenboUmuData.Split(CChar(","))

        ' Index 0 returns 無, 1 returns 有, and 2 returns a single space, not "". Other indexes
        ' return "".
        P_TransComboConst_TenkenboUmu = Tmpstr(InIntSelectedIndex).ToString & ""
        Exit Function


Error_Renamed:

    End Function

    '----------------------------------------------------------------------------------------------*
    '     関数名  :   P_TransComboConst_ShuHukuUmu(ByVal InIntSelectedIndex As Integer) As String
    '   機能      :   修復歴有のコンボボックスの選択状態と出力区分で 修復歴有 を返す　　　
    '             :    
    '   返り値    :    
    '             :      
    'Histry 　　 :   20080228
    '             :    
    '             :    
    '             :    
    '----------------------------------------------------------------------------------------------*
    Public Function P_TransComboConst_ShuHukuUmu(ByVal InIntSelectedIndex As Integer) As String

        On Error GoTo Error_Renamed

        Dim Tmpstr() As String   '作業文字列配列

        P_TransComboConst_ShuHukuUmu = ""

        Tmpstr = ObjCnGroupShuHukuUmuData.Split(CChar(","))

        ' The mapping is the same as TenkenboUmu because the two constants hold identical text.
        P_TransComboConst_ShuHukuUmu = Tmpstr(InIntSelectedIndex).ToString & ""
        Exit Function


Error_Renamed:

    End Function

End Module
