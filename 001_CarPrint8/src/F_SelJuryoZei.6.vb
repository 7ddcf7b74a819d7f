' Fills the car-type drop-down from one of three tab-separated tables, picked by the CmbSelect
' index. Only rows whose second field matches the chosen management-type text are kept. It then
' tries to reselect the entry that was shown before the refill, and otherwise selects the first
' item.
Option Strict Off
Option Explicit On

Partial Public Class f_SelJuryoZei
    Inherits System.Windows.Forms.Form

#Region "列挙"
    ''' <summary>
    ''' データグリッド列位置
    ''' </summary>
    ''' <remarks></remarks>
    Enum ObjDataGridViewEx1
        ''' <summary>
        ''' Column positions for the grid, numbered 0 to 5; the year columns run in reverse, with
        ''' Year3 at column 3 and Year1 at column 5.
        ''' </summary>
        GenMenNm = 0         ' 経営その他
        CarKindNm = 1        ' 車種名称
        JuryoTou = 2                 ' 重量
        Year3 = 3                   ' 年度
        Year2 = 4                   ' 年度
        Year1 = 5                   ' 年度
    End Enum

#End Region


    ''' <summary>
    '''  私的区分コンボボックス設定（CmbSelCarType）
    ''' </summary>
    Private Sub S_SetComboPrivateCarType()
        ' SetIndex is True only when the text shown before the refill is found again in the
        ' rebuilt list.
        Dim SetIndex As Boolean
        Dim intLoopCnt As Integer
        Dim strGenMennm As String   ' 経営その他名
        Dim strSelCarTypeMastData() As String   '抽出データ
        Dim strDefSelectName As String          '設定前の区分

        '設定前の区分を退避
        strDefSelectName = CmbSelCarType.Text

        '国産の場合は、保存データ54年9月12日以前
        '輸入の場合は、保存データ54年9月13日以降
        CmbSelCarType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        ' The current text was saved above because clearing the items drops the shown selection.
        CmbSelCarType.Items.Clear()
        ' 私的自家用車
        strGenMennm = Trim$(CmbSelGenMenType.Text & vbNullString)
        ' Index 0 reads the old table and 1 reads table A; any other value, including -1 when
        ' nothing is selected, reads table B.
        Select Case CmbSelect.SelectedIndex
            Case 0
                '剛性データに格納されている経営その他名と検索される経営その他名が同じ時
                '車種名をコンボにつめる
                For intLoopCnt = 0 To UBound(ObjStrOldCarTypeTbl)
                    strSelCarTypeMastData = Split(ObjStrOldCarTypeTbl(intLoopCnt), vbTab)
                    ' Field 1 of each row is the management-type name to match and field 2 is the
                    ' displayed car name; rows with fewer than three fields, such as "a" TAB "b"
                    ' (UBound 1), are skipped.
                    If UBound(strSelCarTypeMastData) >= 2 Then
                        If strGenMennm = Trim$(strSelCarTypeMastData(1) & vbNullString) Then
                            CmbSelCarType.Items.Add(strSelCarTypeMastData(2) & vbNullString)
                        End If
                    End If
                Next intLoopCnt

            Case 1
                '剛性データに格納されている経営その他名と検索される経営その他名が同じ時
                '車種名をコンボにつめる
                For intLoopCnt = 0 To UBound(ObjStrNewCarTypeTblA)
                    strSelCarTypeMastData = Split(ObjStrNewCarTypeTblA(intLoopCnt), vbTab)
                    If UBound(strSelCarTypeMastData) >= 2 Then
                        If strGenMennm = Trim$(strSelCarTypeMastData(1) & vbNullString) Then
                            CmbSelCarType.Items.Add(strSelCarTypeMastData(2) & vbNullString)
                        End If
                    End If
                Next intLoopCnt
            Case Else
                '剛性データに格納されている経営その他名と検索される経営その他名が同じ時
                '車種名をコンボにつめる
                For intLoopCnt = 0 To UBound(ObjStrNewCarTypeTblB)
                    strSelCarTypeMastData = Split(ObjStrNewCarTypeTblB(intLoopCnt), vbTab)
                    If UBound(strSelCarTypeMastData) >= 2 Then
                        If strGenMennm = Trim$(strSelCarTypeMastData(1) & vbNullString) Then
                            CmbSelCarType.Items.Add(strSelCarTypeMastData(2) & vbNullString)
                        End If
                    End If
                Next intLoopCnt
        End Select

        'add 08.12.02 検索時すでに選択されてるコードが存在するかチェックする
        SetIndex = False
        If (strDefSelectName <> "") Then
            For intLoopCnt = 0 To (CmbSelCarType.Items.Count - 1)
                ' Each item is selected in turn so its text can be read through Text, which runs
                ' any selection-change handlers once per visited item.
                CmbSelCarType.SelectedIndex = intLoopCnt
                ' On a match the loop exits with that item left selected.
                If strDefSelectName = Trim(CmbSelCarType.Text & vbNullString) Then
                    SetIndex = True
                    Exit For
                End If
            Next
        End If
        ' Reached when the saved text was empty or is absent from the new list.
        If SetIndex = False Then
            CmbSelCarType.SelectedIndex = 0
        End If
        'add end
    End Sub

End Class
