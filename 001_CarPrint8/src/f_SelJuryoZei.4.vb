' Fills three string arrays of the form with fixed rows for the type codes 15010 to 15070. The
' first array lists code and label. The second lists the vehicle kinds offered under each code.
' The third holds, per code, weight or use bands with three amounts each. Every row is a single
' string whose fields are joined by vbTab, so a reader must split it and convert the amount fields
' itself. The arrays are tied together only by repeated text: the code and type label appear in
' all three, and the kind text in the last two. The method runs straight through with no branches,
' and each ReDim gives a new array, so only the rows written here remain.
Partial Public Class f_SelJuryoZei
    Inherits System.Windows.Forms.Form

#Region " ｸｯｷｰﾙﾛｼﾞｯｸ(vers8用に変更） "
    ''' <summary>
    ''' Rebuilds the three old-table arrays from literals. Each ReDim throws away what the array
    ''' held, so calling this again gives exactly the rows below and nothing left from an earlier
    ''' run. Index 0 of every array is never set and stays Nothing, so a loop from LBound hits
    ''' Nothing first; start at 1 or skip Nothing. Each bound given to ReDim (7, 52, 891) is the
    ''' last index used, so there are no unused slots at the top.
    ''' </summary>
    Private Sub S_SetObjcectDataTableOld()
        '減免タイプ一覧表
        ReDim ObjStrOldGenmenTypeTbl(7)
        ' Each row is code TAB label, with codes in ascending order from index 1. The same code
        ' and the same label are repeated as the first fields of every row in the two tables
        ' below. Changing a label here without changing it there leaves rows that no longer carry
        ' the text shown for their code.
        ObjStrOldGenmenTypeTbl(1) = "15010" & vbTab & "18年経過車"
        ' For these seven rows the index equals (code − 15000) / 10. For example, (15020 − 15000)
        ' / 10 = 2. This holds only while the codes keep a step of 10 and none is put between two
        ' existing ones. A new code in between would have to shift every later index, and the
        ' ReDim bound would have to rise with it.
        ObjStrOldGenmenTypeTbl(2) = "15020" & vbTab & "13年経過車"
        ' This label, with the half-width parentheses, is repeated verbatim in both tables below.
        ' 15030 is the first code whose rows fill the first amount column and include the 軽(検査対象外)
        ' kinds.
        ObjStrOldGenmenTypeTbl(3) = "15030" & vbTab & "減免適用無(13未満)"
        ' 15040 is the figure the three reduced codes below are measured against. Their labels
        ' name the reduction, not the factor: 25%減 goes with × 0.75, 50%減 with × 0.5 and 75%減 with
        ' × 0.25. Each is applied to the 15040 amount of the same kind, use and band, and the
        ' result is cut down to a multiple of 100.
        ObjStrOldGenmenTypeTbl(4) = "15040" & vbTab & "本則税率"
        ' The rows under 15050, 15060 and 15070 relate to the 15040 passenger rows by a factor of
        ' 0.75, 0.5 and 0.25, cut down to a multiple of 100. Example for 0.5t: 7,500 becomes
        ' 5,600, 3,700 and 1,800.
        ObjStrOldGenmenTypeTbl(5) = "15050" & vbTab & "25%減"
        ' 50%減 is the only reduced code whose 自家用 passenger rows keep a third amount: 1200 at 0.5t
        ' and 7500 at 3t. Under 25%減 and 75%減 that column is written as 0 in the same rows. A
        ' reader that takes the third column for these rows therefore gets a figure only under
        ' this code.
        ObjStrOldGenmenTypeTbl(6) = "15060" & vbTab & "50%減"
        ' Index 7 is the ReDim bound. Adding an eighth code means raising that bound to 8 and
        ' adding the code's rows to both tables below. Nothing in this method counts the rows or
        ' checks the bounds, so each figure is kept in step by hand.
        ObjStrOldGenmenTypeTbl(7) = "15070" & vbTab & "75%減"
        '軽自動車種別コード一覧表
        ReDim ObjStrOldCarTypeTbl(52)
        'コード 経過年 車種
        'コード 経過年 車種
        ObjStrOldCarTypeTbl(1) = "15010" & vbTab & "18年経過車" & vbTab & "トラック"
        ' Each row is code, type label, vehicle kind. Within each code the kinds are listed as
        ' トラック, バス, 乗用, 小型２輪, 特種用途, then the 軽 kinds. ObjStrOldDatTbl lists the same kinds as 乗用,
        ' トラック, 特種用途, バス, 小型２輪, 軽. Neither the order nor the index lines up between the two
        ' tables, so rows can only be paired through the code and kind text.
        ObjStrOldCarTypeTbl(2) = "15010" & vbTab & "18年経過車" & vbTab & "バス(定員11人以上)"
        ' Of the six kinds listed under 15010, four have weight bands in ObjStrOldDatTbl: トラック,
        ' バス, 乗用 and 特種用途. The other two, 小型２輪 and 軽(検査対象車), have rows keyed only by 自家用 or 事業用,
        ' with no tonnage in the band text.
        ObjStrOldCarTypeTbl(3) = "15010" & vbTab & "18年経過車" & vbTab & "乗用(定員10人以下)"
        ' 小型２輪 under 15010 has two detail rows, numbered 121 and 122, at indices 121 and 122. The
        ' index and the number are equal because this code's rows start at index 1. The 自家用 row
        ' fills the second and third amounts, while the 事業用 row fills only the second.
        ObjStrOldCarTypeTbl(4) = "15010" & vbTab & "18年経過車" & vbTab & "小型２輪"
        ' 特種用途 under 15010 has 40 detail rows: 20 whole-tonne bands from 1t to 20t for each use,
        ' at indices 73 to 112. The 自家用 second amount is 12600 per tonne, so 20t gives 252000.
        ObjStrOldCarTypeTbl(5) = "15010" & vbTab & "18年経過車" & vbTab & "特種用途"
        ' 15010 and 15020 list six kinds each, with 軽(検査対象車) as the only 軽 kind. 15030 to 15070
        ' list eight, adding the two 軽(検査対象外) kinds. That gives 2 × 6 + 5 × 8 = 52, the bound
        ' given to ReDim. Adding a kind means raising that bound and moving every later index, or
        ' the next assignment raises IndexOutOfRangeException.
        ObjStrOldCarTypeTbl(6) = "15010" & vbTab & "18年経過車" & vbTab & "軽(検査対象車)"

        ' 15020 lists the same six kinds in the same order as 15010, with no 軽(検査対象外) kind.
        ObjStrOldCarTypeTbl(7) = "15020" & vbTab & "13年経過車" & vbTab & "トラック"
        ' The 15020 entries here sit at indices 7 to 12, six after the 15010 ones. The matching
        ' detail rows are ObjStrOldDatTbl(125) to (248), where the row numbered n is at index 124
        ' + n.
        ObjStrOldCarTypeTbl(8) = "15020" & vbTab & "13年経過車" & vbTab & "バス(定員11人以上)"
        ' The bus detail rows under 15020 are numbered 113 to 120, at indices 237 to 244. Only six
        ' of them carry a figure; the two whose band text ends in トラックに同じ hold 0 in all three
        ' amounts.
        ObjStrOldCarTypeTbl(9) = "15020" & vbTab & "13年経過車" & vbTab & "乗用(定員10人以下)"
        ObjStrOldCarTypeTbl(10) = "15020" & vbTab & "13年経過車" & vbTab & "小型２輪"
        ' 特種用途 under 15020 has the same 40 whole-tonne bands as under 15010. The rate per tonne
        ' falls from 12600 to 11400 for 自家用 and from 5600 to 5400 for 事業用.
        ObjStrOldCarTypeTbl(11) = "15020" & vbTab & "13年経過車" & vbTab & "特種用途"
        ' 軽(検査対象車) under 15020 has two detail rows, numbered 123 and 124. Their figures are 8200
        ' for 自家用 and 5400 for 事業用, both in the second column, against 8800 and 5600 under 15010.
        ObjStrOldCarTypeTbl(12) = "15020" & vbTab & "13年経過車" & vbTab & "軽(検査対象車)"

        ' From 15030 on each code lists eight kinds. The two 軽(検査対象外) entries sit between 特種用途 and
        ' 軽(検査対象車) in every such code.
        ObjStrOldCarTypeTbl(13) = "15030" & vbTab & "減免適用無(13未満)" & vbTab & "トラック"
        ' 15030 is the first code with eight kinds, so its entries take indices 13 to 20, and each
        ' later code starts eight higher: 21, 29, 37, 45. For the code at index k of the type
        ' table with k ≥ 3, the first entry here is 13 + 8 × (k − 3). For example, 15050 is at k =
        ' 5, which gives 29.
        ObjStrOldCarTypeTbl(14) = "15030" & vbTab & "減免適用無(13未満)" & vbTab & "バス(定員11人以上)"
        ' Under 15030 the bus detail rows are numbered 113 to 120 and sit at indices 361 to 368.
        ' The row numbered n is at index 248 + n for every row of this code.
        ObjStrOldCarTypeTbl(15) = "15030" & vbTab & "減免適用無(13未満)" & vbTab & "乗用(定員10人以下)"
        ' Under 15030 小型２輪 is the only kind whose rows fill all three amount columns without
        ' weight bands. The figures are 5,700, 3800 and 1900 for 自家用.
        ObjStrOldCarTypeTbl(16) = "15030" & vbTab & "減免適用無(13未満)" & vbTab & "小型２輪"
        ' Under 15030 特種用途 uses 8200 per tonne for 自家用 and 5200 per tonne for 事業用 in the second
        ' column. Its detail rows are at indices 321 to 360.
        ObjStrOldCarTypeTbl(17) = "15030" & vbTab & "減免適用無(13未満)" & vbTab & "特種用途"
        ' "軽(検査対象外)2輪" uses a half-width 2, while "小型２輪" uses a full-width ２. String comparison
        ' treats these as different characters. Retyping either label in the other width makes it
        ' stop equalling the rows in ObjStrOldDatTbl, which use the same widths as this table.
        ObjStrOldCarTypeTbl(18) = "15030" & vbTab & "減免適用無(13未満)" & vbTab & "軽(検査対象外)2輪"
        ' The その他 kind always follows the 2輪 kind. Its detail rows are numbered 125 and 126 under
        ' 15030 to 15060 and 123 and 124 under 15070. Any lookup by number therefore needs the
        ' code as well.
        ObjStrOldCarTypeTbl(19) = "15030" & vbTab & "減免適用無(13未満)" & vbTab & "軽(検査対象外)その他"
        ' 軽(検査対象車) is the last kind in each code's list. Its detail rows are the only ones with
        ' the use text 自家用乗用, and they appear only from 15030 on.
        ObjStrOldCarTypeTbl(20) = "15030" & vbTab & "減免適用無(13未満)" & vbTab & "軽(検査対象車)"

        ' The 15040 entries take indices 21 to 28. Its detail rows are ObjStrOldDatTbl(378) to
        ' (506), where the row numbered n is at index 377 + n.
        ObjStrOldCarTypeTbl(21) = "15040" & vbTab & "本則税率" & vbTab & "トラック"
        ObjStrOldCarTypeTbl(22) = "15040" & vbTab & "本則税率" & vbTab & "バス(定員11人以上)"
        ' Under 15040 the 乗用 detail rows fill all three columns for 自家用. The figures are 7,500,
        ' 5000 and 2500 per 0.5t, so 3t gives 45,000, 30000 and 15000.
        ObjStrOldCarTypeTbl(23) = "15040" & vbTab & "本則税率" & vbTab & "乗用(定員10人以下)"
        ObjStrOldCarTypeTbl(24) = "15040" & vbTab & "本則税率" & vbTab & "小型２輪"
        ' Under 15040 the 特種用途 rows for 自家用 and 事業用 are the same at every band. Each pair of rows
        ' 20 numbers apart, such as 73 and 93, carries the same 5000 and 2500 for 1t.
        ObjStrOldCarTypeTbl(25) = "15040" & vbTab & "本則税率" & vbTab & "特種用途"
        ' Under 15040 the 軽(検査対象外)2輪 detail rows are numbered 123 and 124 and sit at indices 500
        ' and 501. All of their amounts are 0.
        ObjStrOldCarTypeTbl(26) = "15040" & vbTab & "本則税率" & vbTab & "軽(検査対象外)2輪"
        ObjStrOldCarTypeTbl(27) = "15040" & vbTab & "本則税率" & vbTab & "軽(検査対象外)その他"
        ' Under 15040 軽(検査対象車) has 7,500 in the first column for 自家用乗用 and 5000 in the second
        ' column for both 自家用 and 事業用.
        ObjStrOldCarTypeTbl(28) = "15040" & vbTab & "本則税率" & vbTab & "軽(検査対象車)"

        ' The 15050 entries take indices 29 to 36. Its detail rows are ObjStrOldDatTbl(507) to
        ' (635), where the row numbered n is at index 506 + n.
        ObjStrOldCarTypeTbl(29) = "15050" & vbTab & "25%減" & vbTab & "トラック"
        ObjStrOldCarTypeTbl(30) = "15050" & vbTab & "25%減" & vbTab & "バス(定員11人以上)"
        ' Under 15050 the 自家用 passenger rows fill the first and second columns only. For example,
        ' 0.5t has 5,600 and 3700, and its third amount is 0.
        ObjStrOldCarTypeTbl(31) = "15050" & vbTab & "25%減" & vbTab & "乗用(定員10人以下)"
        ObjStrOldCarTypeTbl(32) = "15050" & vbTab & "25%減" & vbTab & "小型２輪"
        ' 特種用途 under 15050 runs from 3700 / 1800 at 1t to 75000 / 37500 at 20t. These are the
        ' 15040 figures × 0.75, cut down to a multiple of 100.
        ObjStrOldCarTypeTbl(33) = "15050" & vbTab & "25%減" & vbTab & "特種用途"
        ObjStrOldCarTypeTbl(34) = "15050" & vbTab & "25%減" & vbTab & "軽(検査対象外)2輪"
        ObjStrOldCarTypeTbl(35) = "15050" & vbTab & "25%減" & vbTab & "軽(検査対象外)その他"
        ' 軽(検査対象車) under 15050 has 5,600, 3700 and 3700 in its three rows. These are 7,500, 5000
        ' and 5000 × 0.75, cut down to a multiple of 100.
        ObjStrOldCarTypeTbl(36) = "15050" & vbTab & "25%減" & vbTab & "軽(検査対象車)"

        ' The 15060 entries take indices 37 to 44. Its detail rows are ObjStrOldDatTbl(636) to
        ' (764), where the row numbered n is at index 635 + n.
        ObjStrOldCarTypeTbl(37) = "15060" & vbTab & "50%減" & vbTab & "トラック"
        ObjStrOldCarTypeTbl(38) = "15060" & vbTab & "50%減" & vbTab & "バス(定員11人以上)"
        ' Under 15060 the 自家用 passenger rows fill all three columns. At 1t they hold 7,500, 5000
        ' and 2500, which are exactly half of the 15040 figures.
        ObjStrOldCarTypeTbl(39) = "15060" & vbTab & "50%減" & vbTab & "乗用(定員10人以下)"
        ObjStrOldCarTypeTbl(40) = "15060" & vbTab & "50%減" & vbTab & "小型２輪"
        ' Under 15060 小型２輪 keeps its two detail rows, numbers 121 and 122, but every amount in
        ' them is 0.
        ObjStrOldCarTypeTbl(41) = "15060" & vbTab & "50%減" & vbTab & "特種用途"
        ObjStrOldCarTypeTbl(42) = "15060" & vbTab & "50%減" & vbTab & "軽(検査対象外)2輪"
        ObjStrOldCarTypeTbl(43) = "15060" & vbTab & "50%減" & vbTab & "軽(検査対象外)その他"
        ' 軽(検査対象車) under 15060 holds 3,700 for 自家用乗用 and 2500 for the other two rows. These are
        ' the 15040 figures × 0.5, with 3,750 cut to 3,700.
        ObjStrOldCarTypeTbl(44) = "15060" & vbTab & "50%減" & vbTab & "軽(検査対象車)"

        ' 15070 lists all eight kinds even though its rows in ObjStrOldDatTbl are numbered
        ' differently. The list itself does not change with that numbering.
        ObjStrOldCarTypeTbl(45) = "15070" & vbTab & "75%減" & vbTab & "トラック"
        ' The 15070 entries take indices 45 to 52. Its detail rows are ObjStrOldDatTbl(765) to
        ' (891), where the row numbered n is at index 764 + n.
        ObjStrOldCarTypeTbl(46) = "15070" & vbTab & "75%減" & vbTab & "バス(定員11人以上)"
        ObjStrOldCarTypeTbl(47) = "15070" & vbTab & "75%減" & vbTab & "乗用(定員10人以下)"
        ' Under 15070 the 自家用 passenger rows run from 1,800 / 1200 / 0 at 0.5t to 11,200 / 7500 /
        ' 0 at 3t.
        ObjStrOldCarTypeTbl(48) = "15070" & vbTab & "75%減" & vbTab & "小型２輪"
        ObjStrOldCarTypeTbl(49) = "15070" & vbTab & "75%減" & vbTab & "特種用途"
        ' Under 15070 the two 軽(検査対象外)2輪 rows are numbered 121 and 122, the same numbers that
        ' 軽(検査対象外)2輪 never uses under any other code.
        ObjStrOldCarTypeTbl(50) = "15070" & vbTab & "75%減" & vbTab & "軽(検査対象外)2輪"
        ObjStrOldCarTypeTbl(51) = "15070" & vbTab & "75%減" & vbTab & "軽(検査対象外)その他"
        ' This entry at index 52 fills the ReDim bound of ObjStrOldCarTypeTbl. Its detail rows,
        ' numbered 125 to 127, are the last three rows of ObjStrOldDatTbl.
        ObjStrOldCarTypeTbl(52) = "15070" & vbTab & "75%減" & vbTab & "軽(検査対象車)"

        '経過期間　[課税料金],[重課税料金],[軽課税料金]
        '経過期間　[課税料金],[重課税料金],[軽課税料金]
        ReDim ObjStrOldDatTbl(891)
        ' Each row has eight tab-separated fields: code, number within that code, type label,
        ' vehicle kind, use and weight band, then the three amounts named in the comment above.
        ' Split on vbTab gives indices 0 to 7. No label contains a tab, and a new label must not,
        ' or every later field shifts by one. A "0" is written wherever a column has no figure, so
        ' a zero in the data cannot be told apart from an empty cell.
        ObjStrOldDatTbl(1) = "15010" & vbTab & "1" & vbTab & "18年経過車" & vbTab & "乗用(定員10人以下)" & vbTab & "自家用0.5t以下" & vbTab & "0" & vbTab & "12600" & vbTab & "6300"

        ' Bands are in 0.5t steps up to 3t, and each is twice the 0.5t figure per tonne. The 1t
        ' row is 2 × 12600 = 25200.
        ObjStrOldDatTbl(2) = "15010" & vbTab & "2" & vbTab & "18年経過車" & vbTab & "乗用(定員10人以下)" & vbTab & "自家用1t以下" & vbTab & "0" & vbTab & "25200" & vbTab & "12600"
        ' 1.5t is 3 × 12600 = 37800, with a third amount of 37800 / 2 = 18900. Because 12600 is
        ' even, every 自家用 passenger third amount in this code is exactly half the second, with
        ' nothing cut off.
        ObjStrOldDatTbl(3) = "15010" & vbTab & "3" & vbTab & "18年経過車" & vbTab & "乗用(定員10人以下)" & vbTab & "自家用1.5t以下" & vbTab & "0" & vbTab & "37800" & vbTab & "18900"

        ' 2t is 4 × 12600 = 50400. The band label gives only its upper limit, and the row before
        ' gives the lower one, here 1.5t. So this row covers weights above 1.5t up to 2t.
        ObjStrOldDatTbl(4) = "15010" & vbTab & "4" & vbTab & "18年経過車" & vbTab & "乗用(定員10人以下)" & vbTab & "自家用2t以下" & vbTab & "0" & vbTab & "50400" & vbTab & "25200"
        ObjStrOldDatTbl(5) = "15010" & vbTab & "5" & vbTab & "18年経過車" & vbTab & "乗用(定員10人以下)" & vbTab & "自家用2.5t以下" & vbTab & "0" & vbTab & "63000" & vbTab & "31500"
        ' 3t is 6 × 12600 = 75600 and 37800. This is the heaviest passenger band in every code,
        ' and no passenger row has a limit above 3t.
        ObjStrOldDatTbl(6) = "15010" & vbTab & "6" & vbTab & "18年経過車" & vbTab & "乗用(定員10人以下)" & vbTab & "自家用3t以下" & vbTab & "0" & vbTab & "75600" & vbTab & "37800"
        ' 事業用 passenger rows have only the third amount. It is 2800 per 0.5t, so 3t = 6 × 2800 =
        ' 16800.
        ObjStrOldDatTbl(7) = "15010" & vbTab & "7" & vbTab & "18年経過車" & vbTab & "乗用(定員10人以下)" & vbTab & "事業用0.5t以下" & vbTab & "0" & vbTab & "0" & vbTab & "2800"
        ' The 事業用 passenger rows use the same six 0.5t bands as the 自家用 ones. Number n + 6 under
        ' 事業用 therefore covers the same band as number n under 自家用: numbers 8 and 2 both go up to
        ' 1t.
        ObjStrOldDatTbl(8) = "15010" & vbTab & "8" & vbTab & "18年経過車" & vbTab & "乗用(定員10人以下)" & vbTab & "事業用1t以下" & vbTab & "0" & vbTab & "0" & vbTab & "5600"
        ObjStrOldDatTbl(9) = "15010" & vbTab & "9" & vbTab & "18年経過車" & vbTab & "乗用(定員10人以下)" & vbTab & "事業用1.5t以下" & vbTab & "0" & vbTab & "0" & vbTab & "8400"
        ' 2t is 4 × 2800 = 11200. Only the third column holds a figure in these rows, and both
        ' other columns are written as "0".
        ObjStrOldDatTbl(10) = "15010" & vbTab & "10" & vbTab & "18年経過車" & vbTab & "乗用(定員10人以下)" & vbTab & "事業用2t以下" & vbTab & "0" & vbTab & "0" & vbTab & "11200"
        ObjStrOldDatTbl(11) = "15010" & vbTab & "11" & vbTab & "18年経過車" & vbTab & "乗用(定員10人以下)" & vbTab & "事業用2.5t以下" & vbTab & "0" & vbTab & "0" & vbTab & "14000"
        ' 16800 closes the passenger block at number 12. Number 13 starts the truck rows, which
        ' begin at 1t, so no truck row in the table has a 0.5t band.
        ObjStrOldDatTbl(12) = "15010" & vbTab & "12" & vbTab & "18年経過車" & vbTab & "乗用(定員10人以下)" & vbTab & "事業用3t以下" & vbTab & "0" & vbTab & "0" & vbTab & "16800"

        ' Truck 自家用 figures sit in the third column only. They rise by 4400 per band up to 2.5t
        ' (4400, 8800, 13200). At 3t the value is 18900, and from there it rises by 6300 per
        ' tonne. At 29t: 18900 + 26 × 6300 = 182700.
        ObjStrOldDatTbl(13) = "15010" & vbTab & "13" & vbTab & "18年経過車" & vbTab & "トラック" & vbTab & "自家用1t以下" & vbTab & "0" & vbTab & "0" & vbTab & "4400"
        ' 2t is 2 × 4400 = 8800. Trucks have no 0.5t or 1.5t band, and 2.5t is the only half-tonne
        ' band, so three bands sit below 3t: 1t, 2t and 2.5t.
        ObjStrOldDatTbl(14) = "15010" & vbTab & "14" & vbTab & "18年経過車" & vbTab & "トラック" & vbTab & "自家用2t以下" & vbTab & "0" & vbTab & "0" & vbTab & "8800"
        ObjStrOldDatTbl(15) = "15010" & vbTab & "15" & vbTab & "18年経過車" & vbTab & "トラック" & vbTab & "自家用2.5t以下" & vbTab & "0" & vbTab & "0" & vbTab & "13200"
        ' 2.5t is 3 × 4400 = 13200. The step to 3t (18900) is 5700, which is neither the 4400 of
        ' the rows before nor the 6300 of the rows after, so the 3t figure cannot be reached by
        ' extending either run.
        ObjStrOldDatTbl(16) = "15010" & vbTab & "16" & vbTab & "18年経過車" & vbTab & "トラック" & vbTab & "自家用3t以下" & vbTab & "0" & vbTab & "0" & vbTab & "18900"
        ' From 3t the truck 自家用 third amount is 6300 × tonnes. 4t gives 25200, the same as the
        ' 特種用途 自家用 third amount at 4t, ObjStrOldDatTbl(76). That match holds for every band from
        ' 3t to 20t in this code.
        ObjStrOldDatTbl(17) = "15010" & vbTab & "17" & vbTab & "18年経過車" & vbTab & "トラック" & vbTab & "自家用4t以下" & vbTab & "0" & vbTab & "0" & vbTab & "25200"
        ObjStrOldDatTbl(18) = "15010" & vbTab & "18" & vbTab & "18年経過車" & vbTab & "トラック" & vbTab & "自家用5t以下" & vbTab & "0" & vbTab & "0" & vbTab & "31500"
        ObjStrOldDatTbl(19) = "15010" & vbTab & "19" & vbTab & "18年経過車" & vbTab & "トラック" & vbTab & "自家用6t以下" & vbTab & "0" & vbTab & "0" & vbTab & "37800"
        ObjStrOldDatTbl(20) = "15010" & vbTab & "20" & vbTab & "18年経過車" & vbTab & "トラック" & vbTab & "自家用7t以下" & vbTab & "0" & vbTab & "0" & vbTab & "44100"
        ' 8t is 8 × 6300 = 50400. The number field equals the index for every row of 15010, so the
        ' row numbered 21 sits at index 21.
        ObjStrOldDatTbl(21) = "15010" & vbTab & "21" & vbTab & "18年経過車" & vbTab & "トラック" & vbTab & "自家用8t以下" & vbTab & "0" & vbTab & "0" & vbTab & "50400"
        ObjStrOldDatTbl(22) = "15010" & vbTab & "22" & vbTab & "18年経過車" & vbTab & "トラック" & vbTab & "自家用9t以下" & vbTab & "0" & vbTab & "0" & vbTab & "56700"
        ObjStrOldDatTbl(23) = "15010" & vbTab & "23" & vbTab & "18年経過車" & vbTab & "トラック" & vbTab & "自家用10t以下" & vbTab & "0" & vbTab & "0" & vbTab & "63000"
        ObjStrOldDatTbl(24) = "15010" & vbTab & "24" & vbTab & "18年経過車" & vbTab & "トラック" & vbTab & "自家用11t以下" & vbTab & "0" & vbTab & "0" & vbTab & "69300"
        ObjStrOldDatTbl(25) = "15010" & vbTab & "25" & vbTab & "18年経過車" & vbTab & "トラック" & vbTab & "自家用12t以下" & vbTab & "0" & vbTab & "0" & vbTab & "75600"
        ' 13t is 13 × 6300 = 81900. The numbers 13 to 42 cover 30 bands: four up to 3t and 26
        ' whole tonnes from 4t to 29t.
        ObjStrOldDatTbl(26) = "15010" & vbTab & "26" & vbTab & "18年経過車" & vbTab & "トラック" & vbTab & "自家用13t以下" & vbTab & "0" & vbTab & "0" & vbTab & "81900"
        ObjStrOldDatTbl(27) = "15010" & vbTab & "27" & vbTab & "18年経過車" & vbTab & "トラック" & vbTab & "自家用14t以下" & vbTab & "0" & vbTab & "0" & vbTab & "88200"
        ObjStrOldDatTbl(28) = "15010" & vbTab & "28" & vbTab & "18年経過車" & vbTab & "トラック" & vbTab & "自家用15t以下" & vbTab & "0" & vbTab & "0" & vbTab & "94500"
        ObjStrOldDatTbl(29) = "15010" & vbTab & "29" & vbTab & "18年経過車" & vbTab & "トラック" & vbTab & "自家用16t以下" & vbTab & "0" & vbTab & "0" & vbTab & "100800"
        ObjStrOldDatTbl(30) = "15010" & vbTab & "30" & vbTab & "18年経過車" & vbTab & "トラック" & vbTab & "自家用17t以下" & vbTab & "0" & vbTab & "0" & vbTab & "107100"
        ' 18t is 18 × 6300 = 113400, still one band of 6300 above 17t (107100).
        ObjStrOldDatTbl(31) = "15010" & vbTab & "31" & vbTab & "18年経過車" & vbTab & "トラック" & vbTab & "自家用18t以下" & vbTab & "0" & vbTab & "0" & vbTab & "113400"
        ObjStrOldDatTbl(32) = "15010" & vbTab & "32" & vbTab & "18年経過車" & vbTab & "トラック" & vbTab & "自家用19t以下" & vbTab & "0" & vbTab & "0" & vbTab & "119700"
        ObjStrOldDatTbl(33) = "15010" & vbTab & "33" & vbTab & "18年経過車" & vbTab & "トラック" & vbTab & "自家用20t以下" & vbTab & "0" & vbTab & "0" & vbTab & "126000"
        ObjStrOldDatTbl(34) = "15010" & vbTab & "34" & vbTab & "18年経過車" & vbTab & "トラック" & vbTab & "自家用21t以下" & vbTab & "0" & vbTab & "0" & vbTab & "132300"
        ObjStrOldDatTbl(35) = "15010" & vbTab & "35" & vbTab & "18年経過車" & vbTab & "トラック" & vbTab & "自家用22t以下" & vbTab & "0" & vbTab & "0" & vbTab & "138600"
        ' 23t is 23 × 6300 = 144900. Every 自家用 truck figure from 3t to 29t in this code is a whole
        ' multiple of 6300.
        ObjStrOldDatTbl(36) = "15010" & vbTab & "36" & vbTab & "18年経過車" & vbTab & "トラック" & vbTab & "自家用23t以下" & vbTab & "0" & vbTab & "0" & vbTab & "144900"
        ' 自家用 truck third amounts grow by 6300 per tonne from 3t. 25t = 18900 + 22 × 6300 =
        ' 157500.
        ObjStrOldDatTbl(37) = "15010" & vbTab & "37" & vbTab & "18年経過車" & vbTab & "トラック" & vbTab & "自家用24t以下" & vbTab & "0" & vbTab & "0" & vbTab & "151200"
        ObjStrOldDatTbl(38) = "15010" & vbTab & "38" & vbTab & "18年経過車" & vbTab & "トラック" & vbTab & "自家用25t以下" & vbTab & "0" & vbTab & "0" & vbTab & "157500"
        ObjStrOldDatTbl(39) = "15010" & vbTab & "39" & vbTab & "18年経過車" & vbTab & "トラック" & vbTab & "自家用26t以下" & vbTab & "0" & vbTab & "0" & vbTab & "163800"
        ObjStrOldDatTbl(40) = "15010" & vbTab & "40" & vbTab & "18年経過車" & vbTab & "トラック" & vbTab & "自家用27t以下" & vbTab & "0" & vbTab & "0" & vbTab & "170100"
        ObjStrOldDatTbl(41) = "15010" & vbTab & "41" & vbTab & "18年経過車" & vbTab & "トラック" & vbTab & "自家用28t以下" & vbTab & "0" & vbTab & "0" & vbTab & "176400"
        ' 29t is the heaviest truck band, and no truck row under any code or use has a higher
        ' limit. This row closes the 自家用 truck block at number 42.
        ObjStrOldDatTbl(42) = "15010" & vbTab & "42" & vbTab & "18年経過車" & vbTab & "トラック" & vbTab & "自家用29t以下" & vbTab & "0" & vbTab & "0" & vbTab & "182700"

        ' 事業用 trucks use 2800 per tonne in the third column, so 29t is 29 × 2800 = 81200. The 2.5t
        ' band is the only half-tonne band in the truck list.
        ObjStrOldDatTbl(43) = "15010" & vbTab & "43" & vbTab & "18年経過車" & vbTab & "トラック" & vbTab & "事業用1t以下" & vbTab & "0" & vbTab & "0" & vbTab & "2800"
        ' 2t is 2 × 2800 = 5600. From 1t on, each 事業用 truck third amount in this code equals the
        ' 特種用途 事業用 third amount of the same band: 2800, 5600 and 8400 for 1t to 3t.
        ObjStrOldDatTbl(44) = "15010" & vbTab & "44" & vbTab & "18年経過車" & vbTab & "トラック" & vbTab & "事業用2t以下" & vbTab & "0" & vbTab & "0" & vbTab & "5600"
        ' 2.5t is 3 × 2800 = 8400, even though it covers only half a tonne more than 2t. Below 3t
        ' the 事業用 truck rows step by 2800 per band, not per tonne.
        ObjStrOldDatTbl(45) = "15010" & vbTab & "45" & vbTab & "18年経過車" & vbTab & "トラック" & vbTab & "事業用2.5t以下" & vbTab & "0" & vbTab & "0" & vbTab & "8400"
        ' The 3t band repeats the 2.5t figure (8400), so from 2t to 3t the rise is not per tonne.
        ' From 4t on, the figure is again 2800 × tonnes (4t = 11200).
        ObjStrOldDatTbl(46) = "15010" & vbTab & "46" & vbTab & "18年経過車" & vbTab & "トラック" & vbTab & "事業用3t以下" & vbTab & "0" & vbTab & "0" & vbTab & "8400"
        ' 4t is 4 × 2800 = 11200. From here each whole-tonne band adds 2800, so the figure can be
        ' checked as 2800 × tonnes.
        ObjStrOldDatTbl(47) = "15010" & vbTab & "47" & vbTab & "18年経過車" & vbTab & "トラック" & vbTab & "事業用4t以下" & vbTab & "0" & vbTab & "0" & vbTab & "11200"
        ObjStrOldDatTbl(48) = "15010" & vbTab & "48" & vbTab & "18年経過車" & vbTab & "トラック" & vbTab & "事業用5t以下" & vbTab & "0" & vbTab & "0" & vbTab & "14000"
        ObjStrOldDatTbl(49) = "15010" & vbTab & "49" & vbTab & "18年経過車" & vbTab & "トラック" & vbTab & "事業用6t以下" & vbTab & "0" & vbTab & "0" & vbTab & "16800"
        ObjStrOldDatTbl(50) = "15010" & vbTab & "50" & vbTab & "18年経過車" & vbTab & "トラック" & vbTab & "事業用7t以下" & vbTab & "0" & vbTab & "0" & vbTab & "19600"
        ObjStrOldDatTbl(51) = "15010" & vbTab & "51" & vbTab & "18年経過車" & vbTab & "トラック" & vbTab & "事業用8t以下" & vbTab & "0" & vbTab & "0" & vbTab & "22400"
        ' 9t is 9 × 2800 = 25200. As elsewhere under 15010, the first and second columns are
        ' written "0" for 事業用 trucks.
        ObjStrOldDatTbl(52) = "15010" & vbTab & "52" & vbTab & "18年経過車" & vbTab & "トラック" & vbTab & "事業用9t以下" & vbTab & "0" & vbTab & "0" & vbTab & "25200"
        ObjStrOldDatTbl(53) = "15010" & vbTab & "53" & vbTab & "18年経過車" & vbTab & "トラック" & vbTab & "事業用10t以下" & vbTab & "0" & vbTab & "0" & vbTab & "28000"
        ObjStrOldDatTbl(54) = "15010" & vbTab & "54" & vbTab & "18年経過車" & vbTab & "トラック" & vbTab & "事業用11t以下" & vbTab & "0" & vbTab & "0" & vbTab & "30800"
        ObjStrOldDatTbl(55) = "15010" & vbTab & "55" & vbTab & "18年経過車" & vbTab & "トラック" & vbTab & "事業用12t以下" & vbTab & "0" & vbTab & "0" & vbTab & "33600"
        ObjStrOldDatTbl(56) = "15010" & vbTab & "56" & vbTab & "18年経過車" & vbTab & "トラック" & vbTab & "事業用13t以下" & vbTab & "0" & vbTab & "0" & vbTab & "36400"
        ' 14t is 14 × 2800 = 39200, matching the 特種用途 事業用 14t third amount at
        ' ObjStrOldDatTbl(106).
        ObjStrOldDatTbl(57) = "15010" & vbTab & "57" & vbTab & "18年経過車" & vbTab & "トラック" & vbTab & "事業用14t以下" & vbTab & "0" & vbTab & "0" & vbTab & "39200"
        ObjStrOldDatTbl(58) = "15010" & vbTab & "58" & vbTab & "18年経過車" & vbTab & "トラック" & vbTab & "事業用15t以下" & vbTab & "0" & vbTab & "0" & vbTab & "42000"
        ObjStrOldDatTbl(59) = "15010" & vbTab & "59" & vbTab & "18年経過車" & vbTab & "トラック" & vbTab & "事業用16t以下" & vbTab & "0" & vbTab & "0" & vbTab & "44800"
        ObjStrOldDatTbl(60) = "15010" & vbTab & "60" & vbTab & "18年経過車" & vbTab & "トラック" & vbTab & "事業用17t以下" & vbTab & "0" & vbTab & "0" & vbTab & "47600"
        ObjStrOldDatTbl(61) = "15010" & vbTab & "61" & vbTab & "18年経過車" & vbTab & "トラック" & vbTab & "事業用18t以下" & vbTab & "0" & vbTab & "0" & vbTab & "50400"
        ' 19t is 19 × 2800 = 53200.
        ObjStrOldDatTbl(62) = "15010" & vbTab & "62" & vbTab & "18年経過車" & vbTab & "トラック" & vbTab & "事業用19t以下" & vbTab & "0" & vbTab & "0" & vbTab & "53200"
        ' The 事業用 truck third amount equals 2800 × tonnes at every band from 4t: 20t = 56000.
        ObjStrOldDatTbl(63) = "15010" & vbTab & "63" & vbTab & "18年経過車" & vbTab & "トラック" & vbTab & "事業用20t以下" & vbTab & "0" & vbTab & "0" & vbTab & "56000"
        ObjStrOldDatTbl(64) = "15010" & vbTab & "64" & vbTab & "18年経過車" & vbTab & "トラック" & vbTab & "事業用21t以下" & vbTab & "0" & vbTab & "0" & vbTab & "58800"
        ObjStrOldDatTbl(65) = "15010" & vbTab & "65" & vbTab & "18年経過車" & vbTab & "トラック" & vbTab & "事業用22t以下" & vbTab & "0" & vbTab & "0" & vbTab & "61600"
        ObjStrOldDatTbl(66) = "15010" & vbTab & "66" & vbTab & "18年経過車" & vbTab & "トラック" & vbTab & "事業用23t以下" & vbTab & "0" & vbTab & "0" & vbTab & "64400"
        ObjStrOldDatTbl(67) = "15010" & vbTab & "67" & vbTab & "18年経過車" & vbTab & "トラック" & vbTab & "事業用24t以下" & vbTab & "0" & vbTab & "0" & vbTab & "67200"
        ' 25t is 25 × 2800 = 70000.
        ObjStrOldDatTbl(68) = "15010" & vbTab & "68" & vbTab & "18年経過車" & vbTab & "トラック" & vbTab & "事業用25t以下" & vbTab & "0" & vbTab & "0" & vbTab & "70000"
        ObjStrOldDatTbl(69) = "15010" & vbTab & "69" & vbTab & "18年経過車" & vbTab & "トラック" & vbTab & "事業用26t以下" & vbTab & "0" & vbTab & "0" & vbTab & "72800"
        ObjStrOldDatTbl(70) = "15010" & vbTab & "70" & vbTab & "18年経過車" & vbTab & "トラック" & vbTab & "事業用27t以下" & vbTab & "0" & vbTab & "0" & vbTab & "75600"
        ObjStrOldDatTbl(71) = "15010" & vbTab & "71" & vbTab & "18年経過車" & vbTab & "トラック" & vbTab & "事業用28t以下" & vbTab & "0" & vbTab & "0" & vbTab & "78400"
        ' 29t is 29 × 2800 = 81200. This ends the 60 truck rows (numbers 13 to 72), half 自家用 and
        ' half 事業用.
        ObjStrOldDatTbl(72) = "15010" & vbTab & "72" & vbTab & "18年経過車" & vbTab & "トラック" & vbTab & "事業用29t以下" & vbTab & "0" & vbTab & "0" & vbTab & "81200"

        ' 特種用途 rows fill both the second and third columns, with the third always half the second.
        ' 自家用 is 12600 per tonne, so 20t is 252000. 事業用 starts below at 5600 per tonne, so 20t is
        ' 112000. The 特種用途 bands stop at 20t, while trucks go to 29t.
        ObjStrOldDatTbl(73) = "15010" & vbTab & "73" & vbTab & "18年経過車" & vbTab & "特種用途" & vbTab & "自家用1t以下" & vbTab & "0" & vbTab & "12600" & vbTab & "6300"
        ' 2t is 2 × 12600 = 25200, and the third is half of it. A 特種用途 自家用 row at n tonnes carries
        ' the same second amount as the passenger 自家用 row at n / 2 tonnes: 2t here equals the
        ' passenger 1t row, ObjStrOldDatTbl(2).
        ObjStrOldDatTbl(74) = "15010" & vbTab & "74" & vbTab & "18年経過車" & vbTab & "特種用途" & vbTab & "自家用2t以下" & vbTab & "0" & vbTab & "25200" & vbTab & "12600"
        ObjStrOldDatTbl(75) = "15010" & vbTab & "75" & vbTab & "18年経過車" & vbTab & "特種用途" & vbTab & "自家用3t以下" & vbTab & "0" & vbTab & "37800" & vbTab & "18900"
        ObjStrOldDatTbl(76) = "15010" & vbTab & "76" & vbTab & "18年経過車" & vbTab & "特種用途" & vbTab & "自家用4t以下" & vbTab & "0" & vbTab & "50400" & vbTab & "25200"
        ' 5t is 5 × 12600 = 63000 and 31500. The second amount of a 特種用途 row is always exactly
        ' twice the third.
        ObjStrOldDatTbl(77) = "15010" & vbTab & "77" & vbTab & "18年経過車" & vbTab & "特種用途" & vbTab & "自家用5t以下" & vbTab & "0" & vbTab & "63000" & vbTab & "31500"
        ObjStrOldDatTbl(78) = "15010" & vbTab & "78" & vbTab & "18年経過車" & vbTab & "特種用途" & vbTab & "自家用6t以下" & vbTab & "0" & vbTab & "75600" & vbTab & "37800"
        ObjStrOldDatTbl(79) = "15010" & vbTab & "79" & vbTab & "18年経過車" & vbTab & "特種用途" & vbTab & "自家用7t以下" & vbTab & "0" & vbTab & "88200" & vbTab & "44100"
        ObjStrOldDatTbl(80) = "15010" & vbTab & "80" & vbTab & "18年経過車" & vbTab & "特種用途" & vbTab & "自家用8t以下" & vbTab & "0" & vbTab & "100800" & vbTab & "50400"
        ' 9t is 9 × 12600 = 113400 and 56700. The third amount equals the truck 自家用 9t row at
        ' ObjStrOldDatTbl(22).
        ObjStrOldDatTbl(81) = "15010" & vbTab & "81" & vbTab & "18年経過車" & vbTab & "特種用途" & vbTab & "自家用9t以下" & vbTab & "0" & vbTab & "113400" & vbTab & "56700"
        ObjStrOldDatTbl(82) = "15010" & vbTab & "82" & vbTab & "18年経過車" & vbTab & "特種用途" & vbTab & "自家用10t以下" & vbTab & "0" & vbTab & "126000" & vbTab & "63000"
        ObjStrOldDatTbl(83) = "15010" & vbTab & "83" & vbTab & "18年経過車" & vbTab & "特種用途" & vbTab & "自家用11t以下" & vbTab & "0" & vbTab & "138600" & vbTab & "69300"
        ObjStrOldDatTbl(84) = "15010" & vbTab & "84" & vbTab & "18年経過車" & vbTab & "特種用途" & vbTab & "自家用12t以下" & vbTab & "0" & vbTab & "151200" & vbTab & "75600"
        ' 13t is 13 × 12600 = 163800 and 81900.
        ObjStrOldDatTbl(85) = "15010" & vbTab & "85" & vbTab & "18年経過車" & vbTab & "特種用途" & vbTab & "自家用13t以下" & vbTab & "0" & vbTab & "163800" & vbTab & "81900"
        ObjStrOldDatTbl(86) = "15010" & vbTab & "86" & vbTab & "18年経過車" & vbTab & "特種用途" & vbTab & "自家用14t以下" & vbTab & "0" & vbTab & "176400" & vbTab & "88200"
        ObjStrOldDatTbl(87) = "15010" & vbTab & "87" & vbTab & "18年経過車" & vbTab & "特種用途" & vbTab & "自家用15t以下" & vbTab & "0" & vbTab & "189000" & vbTab & "94500"
        ObjStrOldDatTbl(88) = "15010" & vbTab & "88" & vbTab & "18年経過車" & vbTab & "特種用途" & vbTab & "自家用16t以下" & vbTab & "0" & vbTab & "201600" & vbTab & "100800"
        ' 17t is 17 × 12600 = 214200 and 107100.
        ObjStrOldDatTbl(89) = "15010" & vbTab & "89" & vbTab & "18年経過車" & vbTab & "特種用途" & vbTab & "自家用17t以下" & vbTab & "0" & vbTab & "214200" & vbTab & "107100"
        ObjStrOldDatTbl(90) = "15010" & vbTab & "90" & vbTab & "18年経過車" & vbTab & "特種用途" & vbTab & "自家用18t以下" & vbTab & "0" & vbTab & "226800" & vbTab & "113400"
        ObjStrOldDatTbl(91) = "15010" & vbTab & "91" & vbTab & "18年経過車" & vbTab & "特種用途" & vbTab & "自家用19t以下" & vbTab & "0" & vbTab & "239400" & vbTab & "119700"
        ' 20t, at 252000, ends 特種用途 自家用 at number 92. The 事業用 list that follows uses the same 20
        ' bands at numbers 93 to 112, so number n + 20 there covers the same band as number n
        ' here.
        ObjStrOldDatTbl(92) = "15010" & vbTab & "92" & vbTab & "18年経過車" & vbTab & "特種用途" & vbTab & "自家用20t以下" & vbTab & "0" & vbTab & "252000" & vbTab & "126000"
        ' 事業用 特種用途 is 5600 per tonne in the second column, with the third half of it. So 1t is
        ' 5600 / 2800 and 20t is 112000 / 56000.
        ObjStrOldDatTbl(93) = "15010" & vbTab & "93" & vbTab & "18年経過車" & vbTab & "特種用途" & vbTab & "事業用1t以下" & vbTab & "0" & vbTab & "5600" & vbTab & "2800"
        ' 2t is 2 × 5600 = 11200 and 5600.
        ObjStrOldDatTbl(94) = "15010" & vbTab & "94" & vbTab & "18年経過車" & vbTab & "特種用途" & vbTab & "事業用2t以下" & vbTab & "0" & vbTab & "11200" & vbTab & "5600"
        ObjStrOldDatTbl(95) = "15010" & vbTab & "95" & vbTab & "18年経過車" & vbTab & "特種用途" & vbTab & "事業用3t以下" & vbTab & "0" & vbTab & "16800" & vbTab & "8400"
        ObjStrOldDatTbl(96) = "15010" & vbTab & "96" & vbTab & "18年経過車" & vbTab & "特種用途" & vbTab & "事業用4t以下" & vbTab & "0" & vbTab & "22400" & vbTab & "11200"
        ' 4t is 22400 and 11200. The third amount equals the truck 事業用 4t row of this code,
        ' ObjStrOldDatTbl(47).
        ObjStrOldDatTbl(97) = "15010" & vbTab & "97" & vbTab & "18年経過車" & vbTab & "特種用途" & vbTab & "事業用5t以下" & vbTab & "0" & vbTab & "28000" & vbTab & "14000"
        ObjStrOldDatTbl(98) = "15010" & vbTab & "98" & vbTab & "18年経過車" & vbTab & "特種用途" & vbTab & "事業用6t以下" & vbTab & "0" & vbTab & "33600" & vbTab & "16800"
        ObjStrOldDatTbl(99) = "15010" & vbTab & "99" & vbTab & "18年経過車" & vbTab & "特種用途" & vbTab & "事業用7t以下" & vbTab & "0" & vbTab & "39200" & vbTab & "19600"
        ObjStrOldDatTbl(100) = "15010" & vbTab & "100" & vbTab & "18年経過車" & vbTab & "特種用途" & vbTab & "事業用8t以下" & vbTab & "0" & vbTab & "44800" & vbTab & "22400"
        ObjStrOldDatTbl(101) = "15010" & vbTab & "101" & vbTab & "18年経過車" & vbTab & "特種用途" & vbTab & "事業用9t以下" & vbTab & "0" & vbTab & "50400" & vbTab & "25200"
        ' 9t is 9 × 5600 = 50400 and 25200.
        ObjStrOldDatTbl(102) = "15010" & vbTab & "102" & vbTab & "18年経過車" & vbTab & "特種用途" & vbTab & "事業用10t以下" & vbTab & "0" & vbTab & "56000" & vbTab & "28000"
        ObjStrOldDatTbl(103) = "15010" & vbTab & "103" & vbTab & "18年経過車" & vbTab & "特種用途" & vbTab & "事業用11t以下" & vbTab & "0" & vbTab & "61600" & vbTab & "30800"
        ObjStrOldDatTbl(104) = "15010" & vbTab & "104" & vbTab & "18年経過車" & vbTab & "特種用途" & vbTab & "事業用12t以下" & vbTab & "0" & vbTab & "67200" & vbTab & "33600"
        ObjStrOldDatTbl(105) = "15010" & vbTab & "105" & vbTab & "18年経過車" & vbTab & "特種用途" & vbTab & "事業用13t以下" & vbTab & "0" & vbTab & "72800" & vbTab & "36400"
        ObjStrOldDatTbl(106) = "15010" & vbTab & "106" & vbTab & "18年経過車" & vbTab & "特種用途" & vbTab & "事業用14t以下" & vbTab & "0" & vbTab & "78400" & vbTab & "39200"
        ' 14t is 14 × 5600 = 78400 and 39200.
        ObjStrOldDatTbl(107) = "15010" & vbTab & "107" & vbTab & "18年経過車" & vbTab & "特種用途" & vbTab & "事業用15t以下" & vbTab & "0" & vbTab & "84000" & vbTab & "42000"
        ObjStrOldDatTbl(108) = "15010" & vbTab & "108" & vbTab & "18年経過車" & vbTab & "特種用途" & vbTab & "事業用16t以下" & vbTab & "0" & vbTab & "89600" & vbTab & "44800"
        ObjStrOldDatTbl(109) = "15010" & vbTab & "109" & vbTab & "18年経過車" & vbTab & "特種用途" & vbTab & "事業用17t以下" & vbTab & "0" & vbTab & "95200" & vbTab & "47600"
        ObjStrOldDatTbl(110) = "15010" & vbTab & "110" & vbTab & "18年経過車" & vbTab & "特種用途" & vbTab & "事業用18t以下" & vbTab & "0" & vbTab & "100800" & vbTab & "50400"
        ObjStrOldDatTbl(111) = "15010" & vbTab & "111" & vbTab & "18年経過車" & vbTab & "特種用途" & vbTab & "事業用19t以下" & vbTab & "0" & vbTab & "106400" & vbTab & "53200"
        ' 20t gives 112000 and 56000. Trucks go on past 20t but 特種用途 does not, so this table has
        ' no 特種用途 row for a weight above 20t.
        ObjStrOldDatTbl(112) = "15010" & vbTab & "112" & vbTab & "18年経過車" & vbTab & "特種用途" & vbTab & "事業用20t以下" & vbTab & "0" & vbTab & "112000" & vbTab & "56000"

        ' Bus rows carry only the third amount and cover only 1t to 3t for each use. Here 自家用 is
        ' 6300 per tonne and 事業用 is 2800 per tonne. These steps are the same as the truck 事業用
        ' rows, not the truck 自家用 ones.
        ObjStrOldDatTbl(113) = "15010" & vbTab & "113" & vbTab & "18年経過車" & vbTab & "バス(定員11人以上)" & vbTab & "自家用1t以下" & vbTab & "0" & vbTab & "0" & vbTab & "6300"
        ' 2t is 2 × 6300 = 12600. The bus bands are whole tonnes, with no 2.5t band as trucks
        ' have.
        ObjStrOldDatTbl(114) = "15010" & vbTab & "114" & vbTab & "18年経過車" & vbTab & "バス(定員11人以上)" & vbTab & "自家用2t以下" & vbTab & "0" & vbTab & "0" & vbTab & "12600"
        ' 3t is 18900, the same figure as the truck 自家用 3t row at ObjStrOldDatTbl(16). Past 3t the
        ' next row holds text and zeros rather than an amount.
        ObjStrOldDatTbl(115) = "15010" & vbTab & "115" & vbTab & "18年経過車" & vbTab & "バス(定員11人以上)" & vbTab & "自家用3t以下" & vbTab & "0" & vbTab & "0" & vbTab & "18900"
        ' This row's band text refers back to the トラック rows, and all three amounts are 0. It holds
        ' a number (116) but no figure. Reading it as an amount gives 0. The truck rows under the
        ' same code carry the values for heavier bus bands.
        ObjStrOldDatTbl(116) = "15010" & vbTab & "116" & vbTab & "18年経過車" & vbTab & "バス(定員11人以上)" & vbTab & "自家用以下トラックに同じ" & vbTab & "0" & vbTab & "0" & vbTab & "0"
        ' The 事業用 bus figure at 1t is 2800, equal to the truck 事業用 1t row at ObjStrOldDatTbl(43).
        ObjStrOldDatTbl(117) = "15010" & vbTab & "117" & vbTab & "18年経過車" & vbTab & "バス(定員11人以上)" & vbTab & "事業用1t以下" & vbTab & "0" & vbTab & "0" & vbTab & "2800"
        ObjStrOldDatTbl(118) = "15010" & vbTab & "118" & vbTab & "18年経過車" & vbTab & "バス(定員11人以上)" & vbTab & "事業用2t以下" & vbTab & "0" & vbTab & "0" & vbTab & "5600"
        ' 3t is 8400, equal to the truck 事業用 3t row at ObjStrOldDatTbl(46).
        ObjStrOldDatTbl(119) = "15010" & vbTab & "119" & vbTab & "18年経過車" & vbTab & "バス(定員11人以上)" & vbTab & "事業用3t以下" & vbTab & "0" & vbTab & "0" & vbTab & "8400"
        ' Same as row 116: a text-only row with all amounts 0. Under 15010 to 15060 it keeps the
        ' bus 事業用 block at four numbers (117 to 120). That is why 小型２輪 starts at 121 in those
        ' codes.
        ObjStrOldDatTbl(120) = "15010" & vbTab & "120" & vbTab & "18年経過車" & vbTab & "バス(定員11人以上)" & vbTab & "事業用以下トラックに同じ" & vbTab & "0" & vbTab & "0" & vbTab & "0"

        ' 小型２輪 has no weight band; the band field is just 自家用 or 事業用. The 自家用 row fills the second
        ' and third amounts, 5000 and half of that, 2500. The 事業用 row puts its figure in the
        ' second column and leaves the third 0. Most 事業用 rows elsewhere do the opposite.
        ObjStrOldDatTbl(121) = "15010" & vbTab & "121" & vbTab & "18年経過車" & vbTab & "小型２輪" & vbTab & "自家用" & vbTab & "0" & vbTab & "5000" & vbTab & "2500"
        ' 3400 in the second column with the third at 0. For 小型２輪, the 事業用 figure is not half of
        ' the 自家用 one (5000).
        ObjStrOldDatTbl(122) = "15010" & vbTab & "122" & vbTab & "18年経過車" & vbTab & "小型２輪" & vbTab & "事業用" & vbTab & "0" & vbTab & "3400" & vbTab & "0"

        ' Under 15010 and 15020, 軽(検査対象車) has only 自家用 and 事業用 rows, each with a figure in the
        ' second column alone. There is no 自家用乗用 row and no 軽(検査対象外) row. This matches the
        ' six-kind list in ObjStrOldCarTypeTbl for these codes.
        ObjStrOldDatTbl(123) = "15010" & vbTab & "123" & vbTab & "18年経過車" & vbTab & "軽(検査対象車)" & vbTab & "自家用" & vbTab & "0" & vbTab & "8800" & vbTab & "0"
        ' 事業用 is 5600 against 8800 for 自家用. 5600 / 8800 is not a round factor, so neither figure
        ' can be derived from the other. This is the last 15010 row: number 124 at index 124, with
        ' 15020 starting at 125.
        ObjStrOldDatTbl(124) = "15010" & vbTab & "124" & vbTab & "18年経過車" & vbTab & "軽(検査対象車)" & vbTab & "事業用" & vbTab & "0" & vbTab & "5600" & vbTab & "0"


        ' 15020 repeats the 15010 layout row for row, numbered 1 to 124, with smaller steps.
        ' Passenger 自家用 is 11400 per 0.5t, so 3t = 6 × 11400 = 68400, and the third amount is
        ' half, 5700.
        ObjStrOldDatTbl(125) = "15020" & vbTab & "1" & vbTab & "13年経過車" & vbTab & "乗用(定員10人以下)" & vbTab & "自家用0.5t以下" & vbTab & "0" & vbTab & "11400" & vbTab & "5700"
        ' 1t is 2 × 11400 = 22800 and 11400. Every 15020 row sits 124 indices after the 15010 row
        ' with the same number, so 126 − 124 = 2, the 15010 1t row.
        ObjStrOldDatTbl(126) = "15020" & vbTab & "2" & vbTab & "13年経過車" & vbTab & "乗用(定員10人以下)" & vbTab & "自家用1t以下" & vbTab & "0" & vbTab & "22800" & vbTab & "11400"
        ObjStrOldDatTbl(127) = "15020" & vbTab & "3" & vbTab & "13年経過車" & vbTab & "乗用(定員10人以下)" & vbTab & "自家用1.5t以下" & vbTab & "0" & vbTab & "34200" & vbTab & "17100"
        ' 2t is 4 × 11400 = 45600 and 22800.
        ObjStrOldDatTbl(128) = "15020" & vbTab & "4" & vbTab & "13年経過車" & vbTab & "乗用(定員10人以下)" & vbTab & "自家用2t以下" & vbTab & "0" & vbTab & "45600" & vbTab & "22800"
        ObjStrOldDatTbl(129) = "15020" & vbTab & "5" & vbTab & "13年経過車" & vbTab & "乗用(定員10人以下)" & vbTab & "自家用2.5t以下" & vbTab & "0" & vbTab & "57000" & vbTab & "28500"
        ' 3t is 6 × 11400 = 68400 and 34200, at index 124 + 6 = 130.
        ObjStrOldDatTbl(130) = "15020" & vbTab & "6" & vbTab & "13年経過車" & vbTab & "乗用(定員10人以下)" & vbTab & "自家用3t以下" & vbTab & "0" & vbTab & "68400" & vbTab & "34200"
        ' 事業用 passenger under 15020 is 2700 per 0.5t in the third column only. So 3t = 6 × 2700 =
        ' 16200.
        ObjStrOldDatTbl(131) = "15020" & vbTab & "7" & vbTab & "13年経過車" & vbTab & "乗用(定員10人以下)" & vbTab & "事業用0.5t以下" & vbTab & "0" & vbTab & "0" & vbTab & "2700"
        ' 1t is 2 × 2700 = 5400.
        ObjStrOldDatTbl(132) = "15020" & vbTab & "8" & vbTab & "13年経過車" & vbTab & "乗用(定員10人以下)" & vbTab & "事業用1t以下" & vbTab & "0" & vbTab & "0" & vbTab & "5400"
        ObjStrOldDatTbl(133) = "15020" & vbTab & "9" & vbTab & "13年経過車" & vbTab & "乗用(定員10人以下)" & vbTab & "事業用1.5t以下" & vbTab & "0" & vbTab & "0" & vbTab & "8100"
        ObjStrOldDatTbl(134) = "15020" & vbTab & "10" & vbTab & "13年経過車" & vbTab & "乗用(定員10人以下)" & vbTab & "事業用2t以下" & vbTab & "0" & vbTab & "0" & vbTab & "10800"
        ObjStrOldDatTbl(135) = "15020" & vbTab & "11" & vbTab & "13年経過車" & vbTab & "乗用(定員10人以下)" & vbTab & "事業用2.5t以下" & vbTab & "0" & vbTab & "0" & vbTab & "13500"
        ' 3t is 6 × 2700 = 16200, number 12 at index 124 + 12 = 136.
        ObjStrOldDatTbl(136) = "15020" & vbTab & "12" & vbTab & "13年経過車" & vbTab & "乗用(定員10人以下)" & vbTab & "事業用3t以下" & vbTab & "0" & vbTab & "0" & vbTab & "16200"

        ' Under 15020, truck 自家用 rises by 4100 per band to 2.5t (12300). It is 17100 at 3t, then
        ' rises by 5700 per tonne. At 29t: 17100 + 26 × 5700 = 165300.
        ObjStrOldDatTbl(137) = "15020" & vbTab & "13" & vbTab & "13年経過車" & vbTab & "トラック" & vbTab & "自家用1t以下" & vbTab & "0" & vbTab & "0" & vbTab & "4100"
        ' 2t is 2 × 4100 = 8200. The first two bands step by 4100 each.
        ObjStrOldDatTbl(138) = "15020" & vbTab & "14" & vbTab & "13年経過車" & vbTab & "トラック" & vbTab & "自家用2t以下" & vbTab & "0" & vbTab & "0" & vbTab & "8200"
        ' 2.5t is 3 × 4100 = 12300, the same per-band rule that 15010 follows with 4400.
        ObjStrOldDatTbl(139) = "15020" & vbTab & "15" & vbTab & "13年経過車" & vbTab & "トラック" & vbTab & "自家用2.5t以下" & vbTab & "0" & vbTab & "0" & vbTab & "12300"
        ' 3t jumps to 17100 = 3 × 5700, which starts the run per tonne. 17100 also equals the 特種用途
        ' 自家用 3t third amount of this code at ObjStrOldDatTbl(199).
        ObjStrOldDatTbl(140) = "15020" & vbTab & "16" & vbTab & "13年経過車" & vbTab & "トラック" & vbTab & "自家用3t以下" & vbTab & "0" & vbTab & "0" & vbTab & "17100"
        ' 4t is 4 × 5700 = 22800. From here each band adds 5700.
        ObjStrOldDatTbl(141) = "15020" & vbTab & "17" & vbTab & "13年経過車" & vbTab & "トラック" & vbTab & "自家用4t以下" & vbTab & "0" & vbTab & "0" & vbTab & "22800"
        ObjStrOldDatTbl(142) = "15020" & vbTab & "18" & vbTab & "13年経過車" & vbTab & "トラック" & vbTab & "自家用5t以下" & vbTab & "0" & vbTab & "0" & vbTab & "28500"
        ObjStrOldDatTbl(143) = "15020" & vbTab & "19" & vbTab & "13年経過車" & vbTab & "トラック" & vbTab & "自家用6t以下" & vbTab & "0" & vbTab & "0" & vbTab & "34200"
        ObjStrOldDatTbl(144) = "15020" & vbTab & "20" & vbTab & "13年経過車" & vbTab & "トラック" & vbTab & "自家用7t以下" & vbTab & "0" & vbTab & "0" & vbTab & "39900"
        ' 8t is 8 × 5700 = 45600.
        ObjStrOldDatTbl(145) = "15020" & vbTab & "21" & vbTab & "13年経過車" & vbTab & "トラック" & vbTab & "自家用8t以下" & vbTab & "0" & vbTab & "0" & vbTab & "45600"
        ObjStrOldDatTbl(146) = "15020" & vbTab & "22" & vbTab & "13年経過車" & vbTab & "トラック" & vbTab & "自家用9t以下" & vbTab & "0" & vbTab & "0" & vbTab & "51300"
        ObjStrOldDatTbl(147) = "15020" & vbTab & "23" & vbTab & "13年経過車" & vbTab & "トラック" & vbTab & "自家用10t以下" & vbTab & "0" & vbTab & "0" & vbTab & "57000"
        ' 11t is 11 × 5700 = 62700.
        ObjStrOldDatTbl(148) = "15020" & vbTab & "24" & vbTab & "13年経過車" & vbTab & "トラック" & vbTab & "自家用11t以下" & vbTab & "0" & vbTab & "0" & vbTab & "62700"
        ' Under 15020, 小型２輪 is 4600 and 2300 for 自家用, and 3200 in the second column for 事業用. The
        ' layout is the same as the 15010 rows 121 and 122.
        ObjStrOldDatTbl(149) = "15020" & vbTab & "25" & vbTab & "13年経過車" & vbTab & "トラック" & vbTab & "自家用12t以下" & vbTab & "0" & vbTab & "0" & vbTab & "68400"
        ObjStrOldDatTbl(150) = "15020" & vbTab & "26" & vbTab & "13年経過車" & vbTab & "トラック" & vbTab & "自家用13t以下" & vbTab & "0" & vbTab & "0" & vbTab & "74100"
        ObjStrOldDatTbl(151) = "15020" & vbTab & "27" & vbTab & "13年経過車" & vbTab & "トラック" & vbTab & "自家用14t以下" & vbTab & "0" & vbTab & "0" & vbTab & "79800"
        ' 15t is 15 × 5700 = 85500, matching the 特種用途 自家用 15t third amount at
        ' ObjStrOldDatTbl(211).
        ObjStrOldDatTbl(152) = "15020" & vbTab & "28" & vbTab & "13年経過車" & vbTab & "トラック" & vbTab & "自家用15t以下" & vbTab & "0" & vbTab & "0" & vbTab & "85500"
        ' Not used; see 352.
        ObjStrOldDatTbl(153) = "15020" & vbTab & "29" & vbTab & "13年経過車" & vbTab & "トラック" & vbTab & "自家用16t以下" & vbTab & "0" & vbTab & "0" & vbTab & "91200"
        ObjStrOldDatTbl(154) = "15020" & vbTab & "30" & vbTab & "13年経過車" & vbTab & "トラック" & vbTab & "自家用17t以下" & vbTab & "0" & vbTab & "0" & vbTab & "96900"
        ObjStrOldDatTbl(155) = "15020" & vbTab & "31" & vbTab & "13年経過車" & vbTab & "トラック" & vbTab & "自家用18t以下" & vbTab & "0" & vbTab & "0" & vbTab & "102600"
        ' 19t is 19 × 5700 = 108300.
        ObjStrOldDatTbl(156) = "15020" & vbTab & "32" & vbTab & "13年経過車" & vbTab & "トラック" & vbTab & "自家用19t以下" & vbTab & "0" & vbTab & "0" & vbTab & "108300"
        ObjStrOldDatTbl(157) = "15020" & vbTab & "33" & vbTab & "13年経過車" & vbTab & "トラック" & vbTab & "自家用20t以下" & vbTab & "0" & vbTab & "0" & vbTab & "114000"
        ObjStrOldDatTbl(158) = "15020" & vbTab & "34" & vbTab & "13年経過車" & vbTab & "トラック" & vbTab & "自家用21t以下" & vbTab & "0" & vbTab & "0" & vbTab & "119700"
        ObjStrOldDatTbl(159) = "15020" & vbTab & "35" & vbTab & "13年経過車" & vbTab & "トラック" & vbTab & "自家用22t以下" & vbTab & "0" & vbTab & "0" & vbTab & "125400"
        ' 23t is 23 × 5700 = 131100.
        ObjStrOldDatTbl(160) = "15020" & vbTab & "36" & vbTab & "13年経過車" & vbTab & "トラック" & vbTab & "自家用23t以下" & vbTab & "0" & vbTab & "0" & vbTab & "131100"
        ObjStrOldDatTbl(161) = "15020" & vbTab & "37" & vbTab & "13年経過車" & vbTab & "トラック" & vbTab & "自家用24t以下" & vbTab & "0" & vbTab & "0" & vbTab & "136800"
        ObjStrOldDatTbl(162) = "15020" & vbTab & "38" & vbTab & "13年経過車" & vbTab & "トラック" & vbTab & "自家用25t以下" & vbTab & "0" & vbTab & "0" & vbTab & "142500"
        ObjStrOldDatTbl(163) = "15020" & vbTab & "39" & vbTab & "13年経過車" & vbTab & "トラック" & vbTab & "自家用26t以下" & vbTab & "0" & vbTab & "0" & vbTab & "148200"
        ' 27t is 27 × 5700 = 153900.
        ObjStrOldDatTbl(164) = "15020" & vbTab & "40" & vbTab & "13年経過車" & vbTab & "トラック" & vbTab & "自家用27t以下" & vbTab & "0" & vbTab & "0" & vbTab & "153900"
        ' From 15030 on, truck rows fill the second column as well, but only up to 8t. From 9t the
        ' second amount is 0, while the third keeps rising. 自家用 third amounts are 4100 per tonne
        ' from 3t on, so 29t = 29 × 4100 = 118900. The second amount at 8t is 65600, twice the
        ' third.
        ObjStrOldDatTbl(165) = "15020" & vbTab & "41" & vbTab & "13年経過車" & vbTab & "トラック" & vbTab & "自家用28t以下" & vbTab & "0" & vbTab & "0" & vbTab & "159600"
        ' This row closes 15020 truck 自家用 at number 42, index 124 + 42 = 166.
        ObjStrOldDatTbl(166) = "15020" & vbTab & "42" & vbTab & "13年経過車" & vbTab & "トラック" & vbTab & "自家用29t以下" & vbTab & "0" & vbTab & "0" & vbTab & "165300"

        ' 事業用 trucks under 15020 are 2700 per tonne, so 29t = 29 × 2700 = 78300. As under 15010,
        ' the 2.5t and 3t rows share one figure (8100).
        ObjStrOldDatTbl(167) = "15020" & vbTab & "43" & vbTab & "13年経過車" & vbTab & "トラック" & vbTab & "事業用1t以下" & vbTab & "0" & vbTab & "0" & vbTab & "2700"
        ' 2t is 2 × 2700 = 5400.
        ObjStrOldDatTbl(168) = "15020" & vbTab & "44" & vbTab & "13年経過車" & vbTab & "トラック" & vbTab & "事業用2t以下" & vbTab & "0" & vbTab & "0" & vbTab & "5400"
        ObjStrOldDatTbl(169) = "15020" & vbTab & "45" & vbTab & "13年経過車" & vbTab & "トラック" & vbTab & "事業用2.5t以下" & vbTab & "0" & vbTab & "0" & vbTab & "8100"
        ' 3t repeats 8100, so the run per tonne starts at 4t.
        ObjStrOldDatTbl(170) = "15020" & vbTab & "46" & vbTab & "13年経過車" & vbTab & "トラック" & vbTab & "事業用3t以下" & vbTab & "0" & vbTab & "0" & vbTab & "8100"
        ' 4t is 4 × 2700 = 10800.
        ObjStrOldDatTbl(171) = "15020" & vbTab & "47" & vbTab & "13年経過車" & vbTab & "トラック" & vbTab & "事業用4t以下" & vbTab & "0" & vbTab & "0" & vbTab & "10800"
        ObjStrOldDatTbl(172) = "15020" & vbTab & "48" & vbTab & "13年経過車" & vbTab & "トラック" & vbTab & "事業用5t以下" & vbTab & "0" & vbTab & "0" & vbTab & "13500"
        ObjStrOldDatTbl(173) = "15020" & vbTab & "49" & vbTab & "13年経過車" & vbTab & "トラック" & vbTab & "事業用6t以下" & vbTab & "0" & vbTab & "0" & vbTab & "16200"
        ObjStrOldDatTbl(174) = "15020" & vbTab & "50" & vbTab & "13年経過車" & vbTab & "トラック" & vbTab & "事業用7t以下" & vbTab & "0" & vbTab & "0" & vbTab & "18900"
        ObjStrOldDatTbl(175) = "15020" & vbTab & "51" & vbTab & "13年経過車" & vbTab & "トラック" & vbTab & "事業用8t以下" & vbTab & "0" & vbTab & "0" & vbTab & "21600"
        ObjStrOldDatTbl(176) = "15020" & vbTab & "52" & vbTab & "13年経過車" & vbTab & "トラック" & vbTab & "事業用9t以下" & vbTab & "0" & vbTab & "0" & vbTab & "24300"
        ' 10t is 10 × 2700 = 27000.
        ObjStrOldDatTbl(177) = "15020" & vbTab & "53" & vbTab & "13年経過車" & vbTab & "トラック" & vbTab & "事業用10t以下" & vbTab & "0" & vbTab & "0" & vbTab & "27000"
        ObjStrOldDatTbl(178) = "15020" & vbTab & "54" & vbTab & "13年経過車" & vbTab & "トラック" & vbTab & "事業用11t以下" & vbTab & "0" & vbTab & "0" & vbTab & "29700"
        ObjStrOldDatTbl(179) = "15020" & vbTab & "55" & vbTab & "13年経過車" & vbTab & "トラック" & vbTab & "事業用12t以下" & vbTab & "0" & vbTab & "0" & vbTab & "32400"
        ObjStrOldDatTbl(180) = "15020" & vbTab & "56" & vbTab & "13年経過車" & vbTab & "トラック" & vbTab & "事業用13t以下" & vbTab & "0" & vbTab & "0" & vbTab & "35100"
        ObjStrOldDatTbl(181) = "15020" & vbTab & "57" & vbTab & "13年経過車" & vbTab & "トラック" & vbTab & "事業用14t以下" & vbTab & "0" & vbTab & "0" & vbTab & "37800"
        ObjStrOldDatTbl(182) = "15020" & vbTab & "58" & vbTab & "13年経過車" & vbTab & "トラック" & vbTab & "事業用15t以下" & vbTab & "0" & vbTab & "0" & vbTab & "40500"
        ' 16t is 16 × 2700 = 43200.
        ObjStrOldDatTbl(183) = "15020" & vbTab & "59" & vbTab & "13年経過車" & vbTab & "トラック" & vbTab & "事業用16t以下" & vbTab & "0" & vbTab & "0" & vbTab & "43200"
        ObjStrOldDatTbl(184) = "15020" & vbTab & "60" & vbTab & "13年経過車" & vbTab & "トラック" & vbTab & "事業用17t以下" & vbTab & "0" & vbTab & "0" & vbTab & "45900"
        ObjStrOldDatTbl(185) = "15020" & vbTab & "61" & vbTab & "13年経過車" & vbTab & "トラック" & vbTab & "事業用18t以下" & vbTab & "0" & vbTab & "0" & vbTab & "48600"
        ObjStrOldDatTbl(186) = "15020" & vbTab & "62" & vbTab & "13年経過車" & vbTab & "トラック" & vbTab & "事業用19t以下" & vbTab & "0" & vbTab & "0" & vbTab & "51300"
        ObjStrOldDatTbl(187) = "15020" & vbTab & "63" & vbTab & "13年経過車" & vbTab & "トラック" & vbTab & "事業用20t以下" & vbTab & "0" & vbTab & "0" & vbTab & "54000"
        ObjStrOldDatTbl(188) = "15020" & vbTab & "64" & vbTab & "13年経過車" & vbTab & "トラック" & vbTab & "事業用21t以下" & vbTab & "0" & vbTab & "0" & vbTab & "56700"
        ' 22t is 22 × 2700 = 59400.
        ObjStrOldDatTbl(189) = "15020" & vbTab & "65" & vbTab & "13年経過車" & vbTab & "トラック" & vbTab & "事業用22t以下" & vbTab & "0" & vbTab & "0" & vbTab & "59400"
        ObjStrOldDatTbl(190) = "15020" & vbTab & "66" & vbTab & "13年経過車" & vbTab & "トラック" & vbTab & "事業用23t以下" & vbTab & "0" & vbTab & "0" & vbTab & "62100"
        ObjStrOldDatTbl(191) = "15020" & vbTab & "67" & vbTab & "13年経過車" & vbTab & "トラック" & vbTab & "事業用24t以下" & vbTab & "0" & vbTab & "0" & vbTab & "64800"
        ObjStrOldDatTbl(192) = "15020" & vbTab & "68" & vbTab & "13年経過車" & vbTab & "トラック" & vbTab & "事業用25t以下" & vbTab & "0" & vbTab & "0" & vbTab & "67500"
        ObjStrOldDatTbl(193) = "15020" & vbTab & "69" & vbTab & "13年経過車" & vbTab & "トラック" & vbTab & "事業用26t以下" & vbTab & "0" & vbTab & "0" & vbTab & "70200"
        ObjStrOldDatTbl(194) = "15020" & vbTab & "70" & vbTab & "13年経過車" & vbTab & "トラック" & vbTab & "事業用27t以下" & vbTab & "0" & vbTab & "0" & vbTab & "72900"
        ObjStrOldDatTbl(195) = "15020" & vbTab & "71" & vbTab & "13年経過車" & vbTab & "トラック" & vbTab & "事業用28t以下" & vbTab & "0" & vbTab & "0" & vbTab & "75600"
        ' This ends the 15020 trucks at number 72, index 124 + 72 = 196.
        ObjStrOldDatTbl(196) = "15020" & vbTab & "72" & vbTab & "13年経過車" & vbTab & "トラック" & vbTab & "事業用29t以下" & vbTab & "0" & vbTab & "0" & vbTab & "78300"

        ' 特種用途 under 15020 is 11400 per tonne for 自家用 (20t = 228000). 事業用 is 5400 per tonne (20t =
        ' 108000). The third column is always half the second.
        ObjStrOldDatTbl(197) = "15020" & vbTab & "73" & vbTab & "13年経過車" & vbTab & "特種用途" & vbTab & "自家用1t以下" & vbTab & "0" & vbTab & "11400" & vbTab & "5700"
        ' 2t gives 22800 and 11400. As under 15010, the 特種用途 自家用 row at n tonnes matches the
        ' passenger 自家用 row at n / 2 tonnes: 2t here equals the 1t passenger row at index 126.
        ObjStrOldDatTbl(198) = "15020" & vbTab & "74" & vbTab & "13年経過車" & vbTab & "特種用途" & vbTab & "自家用2t以下" & vbTab & "0" & vbTab & "22800" & vbTab & "11400"
        ObjStrOldDatTbl(199) = "15020" & vbTab & "75" & vbTab & "13年経過車" & vbTab & "特種用途" & vbTab & "自家用3t以下" & vbTab & "0" & vbTab & "34200" & vbTab & "17100"
        ObjStrOldDatTbl(200) = "15020" & vbTab & "76" & vbTab & "13年経過車" & vbTab & "特種用途" & vbTab & "自家用4t以下" & vbTab & "0" & vbTab & "45600" & vbTab & "22800"
        ObjStrOldDatTbl(201) = "15020" & vbTab & "77" & vbTab & "13年経過車" & vbTab & "特種用途" & vbTab & "自家用5t以下" & vbTab & "0" & vbTab & "57000" & vbTab & "28500"
        ObjStrOldDatTbl(202) = "15020" & vbTab & "78" & vbTab & "13年経過車" & vbTab & "特種用途" & vbTab & "自家用6t以下" & vbTab & "0" & vbTab & "68400" & vbTab & "34200"
        ObjStrOldDatTbl(203) = "15020" & vbTab & "79" & vbTab & "13年経過車" & vbTab & "特種用途" & vbTab & "自家用7t以下" & vbTab & "0" & vbTab & "79800" & vbTab & "39900"
        ' 8t is 8 × 11400 = 91200 and 45600.
        ObjStrOldDatTbl(204) = "15020" & vbTab & "80" & vbTab & "13年経過車" & vbTab & "特種用途" & vbTab & "自家用8t以下" & vbTab & "0" & vbTab & "91200" & vbTab & "45600"
        ObjStrOldDatTbl(205) = "15020" & vbTab & "81" & vbTab & "13年経過車" & vbTab & "特種用途" & vbTab & "自家用9t以下" & vbTab & "0" & vbTab & "102600" & vbTab & "51300"
        ObjStrOldDatTbl(206) = "15020" & vbTab & "82" & vbTab & "13年経過車" & vbTab & "特種用途" & vbTab & "自家用10t以下" & vbTab & "0" & vbTab & "114000" & vbTab & "57000"
        ObjStrOldDatTbl(207) = "15020" & vbTab & "83" & vbTab & "13年経過車" & vbTab & "特種用途" & vbTab & "自家用11t以下" & vbTab & "0" & vbTab & "125400" & vbTab & "62700"
        ObjStrOldDatTbl(208) = "15020" & vbTab & "84" & vbTab & "13年経過車" & vbTab & "特種用途" & vbTab & "自家用12t以下" & vbTab & "0" & vbTab & "136800" & vbTab & "68400"
        ObjStrOldDatTbl(209) = "15020" & vbTab & "85" & vbTab & "13年経過車" & vbTab & "特種用途" & vbTab & "自家用13t以下" & vbTab & "0" & vbTab & "148200" & vbTab & "74100"
        ' 14t is 14 × 11400 = 159600 and 79800.
        ObjStrOldDatTbl(210) = "15020" & vbTab & "86" & vbTab & "13年経過車" & vbTab & "特種用途" & vbTab & "自家用14t以下" & vbTab & "0" & vbTab & "159600" & vbTab & "79800"
        ObjStrOldDatTbl(211) = "15020" & vbTab & "87" & vbTab & "13年経過車" & vbTab & "特種用途" & vbTab & "自家用15t以下" & vbTab & "0" & vbTab & "171000" & vbTab & "85500"
        ObjStrOldDatTbl(212) = "15020" & vbTab & "88" & vbTab & "13年経過車" & vbTab & "特種用途" & vbTab & "自家用16t以下" & vbTab & "0" & vbTab & "182400" & vbTab & "91200"
        ObjStrOldDatTbl(213) = "15020" & vbTab & "89" & vbTab & "13年経過車" & vbTab & "特種用途" & vbTab & "自家用17t以下" & vbTab & "0" & vbTab & "193800" & vbTab & "96900"
        ObjStrOldDatTbl(214) = "15020" & vbTab & "90" & vbTab & "13年経過車" & vbTab & "特種用途" & vbTab & "自家用18t以下" & vbTab & "0" & vbTab & "205200" & vbTab & "102600"
        ObjStrOldDatTbl(215) = "15020" & vbTab & "91" & vbTab & "13年経過車" & vbTab & "特種用途" & vbTab & "自家用19t以下" & vbTab & "0" & vbTab & "216600" & vbTab & "108300"
        ' 20t gives 228000 and 114000 at number 92. The 事業用 list starts at number 93 with the same
        ' bands.
        ObjStrOldDatTbl(216) = "15020" & vbTab & "92" & vbTab & "13年経過車" & vbTab & "特種用途" & vbTab & "自家用20t以下" & vbTab & "0" & vbTab & "228000" & vbTab & "114000"
        ' 事業用 1t gives 5400 and 2700. The third amount equals the truck 事業用 1t third (2700), and
        ' that match holds band for band.
        ObjStrOldDatTbl(217) = "15020" & vbTab & "93" & vbTab & "13年経過車" & vbTab & "特種用途" & vbTab & "事業用1t以下" & vbTab & "0" & vbTab & "5400" & vbTab & "2700"
        ObjStrOldDatTbl(218) = "15020" & vbTab & "94" & vbTab & "13年経過車" & vbTab & "特種用途" & vbTab & "事業用2t以下" & vbTab & "0" & vbTab & "10800" & vbTab & "5400"
        ObjStrOldDatTbl(219) = "15020" & vbTab & "95" & vbTab & "13年経過車" & vbTab & "特種用途" & vbTab & "事業用3t以下" & vbTab & "0" & vbTab & "16200" & vbTab & "8100"
        ObjStrOldDatTbl(220) = "15020" & vbTab & "96" & vbTab & "13年経過車" & vbTab & "特種用途" & vbTab & "事業用4t以下" & vbTab & "0" & vbTab & "21600" & vbTab & "10800"
        ObjStrOldDatTbl(221) = "15020" & vbTab & "97" & vbTab & "13年経過車" & vbTab & "特種用途" & vbTab & "事業用5t以下" & vbTab & "0" & vbTab & "27000" & vbTab & "13500"
        ObjStrOldDatTbl(222) = "15020" & vbTab & "98" & vbTab & "13年経過車" & vbTab & "特種用途" & vbTab & "事業用6t以下" & vbTab & "0" & vbTab & "32400" & vbTab & "16200"
        ObjStrOldDatTbl(223) = "15020" & vbTab & "99" & vbTab & "13年経過車" & vbTab & "特種用途" & vbTab & "事業用7t以下" & vbTab & "0" & vbTab & "37800" & vbTab & "18900"
        ' 8t gives 43200 and 21600. The third equals the truck 事業用 8t row of this code at
        ' ObjStrOldDatTbl(175).
        ObjStrOldDatTbl(224) = "15020" & vbTab & "100" & vbTab & "13年経過車" & vbTab & "特種用途" & vbTab & "事業用8t以下" & vbTab & "0" & vbTab & "43200" & vbTab & "21600"
        ObjStrOldDatTbl(225) = "15020" & vbTab & "101" & vbTab & "13年経過車" & vbTab & "特種用途" & vbTab & "事業用9t以下" & vbTab & "0" & vbTab & "48600" & vbTab & "24300"
        ObjStrOldDatTbl(226) = "15020" & vbTab & "102" & vbTab & "13年経過車" & vbTab & "特種用途" & vbTab & "事業用10t以下" & vbTab & "0" & vbTab & "54000" & vbTab & "27000"
        ObjStrOldDatTbl(227) = "15020" & vbTab & "103" & vbTab & "13年経過車" & vbTab & "特種用途" & vbTab & "事業用11t以下" & vbTab & "0" & vbTab & "59400" & vbTab & "29700"
        ObjStrOldDatTbl(228) = "15020" & vbTab & "104" & vbTab & "13年経過車" & vbTab & "特種用途" & vbTab & "事業用12t以下" & vbTab & "0" & vbTab & "64800" & vbTab & "32400"
        ObjStrOldDatTbl(229) = "15020" & vbTab & "105" & vbTab & "13年経過車" & vbTab & "特種用途" & vbTab & "事業用13t以下" & vbTab & "0" & vbTab & "70200" & vbTab & "35100"
        ' 14t is 14 × 5400 = 75600 and 37800.
        ObjStrOldDatTbl(230) = "15020" & vbTab & "106" & vbTab & "13年経過車" & vbTab & "特種用途" & vbTab & "事業用14t以下" & vbTab & "0" & vbTab & "75600" & vbTab & "37800"
        ObjStrOldDatTbl(231) = "15020" & vbTab & "107" & vbTab & "13年経過車" & vbTab & "特種用途" & vbTab & "事業用15t以下" & vbTab & "0" & vbTab & "81000" & vbTab & "40500"
        ObjStrOldDatTbl(232) = "15020" & vbTab & "108" & vbTab & "13年経過車" & vbTab & "特種用途" & vbTab & "事業用16t以下" & vbTab & "0" & vbTab & "86400" & vbTab & "43200"
        ObjStrOldDatTbl(233) = "15020" & vbTab & "109" & vbTab & "13年経過車" & vbTab & "特種用途" & vbTab & "事業用17t以下" & vbTab & "0" & vbTab & "91800" & vbTab & "45900"
        ObjStrOldDatTbl(234) = "15020" & vbTab & "110" & vbTab & "13年経過車" & vbTab & "特種用途" & vbTab & "事業用18t以下" & vbTab & "0" & vbTab & "97200" & vbTab & "48600"
        ObjStrOldDatTbl(235) = "15020" & vbTab & "111" & vbTab & "13年経過車" & vbTab & "特種用途" & vbTab & "事業用19t以下" & vbTab & "0" & vbTab & "102600" & vbTab & "51300"
        ' 20t gives 108000 and 54000 at number 112.
        ObjStrOldDatTbl(236) = "15020" & vbTab & "112" & vbTab & "13年経過車" & vbTab & "特種用途" & vbTab & "事業用20t以下" & vbTab & "0" & vbTab & "108000" & vbTab & "54000"

        ' Bus rows under 15020 are 5700 per tonne for 自家用 and 2700 per tonne for 事業用, third column
        ' only, 1t to 3t.
        ObjStrOldDatTbl(237) = "15020" & vbTab & "113" & vbTab & "13年経過車" & vbTab & "バス(定員11人以上)" & vbTab & "自家用1t以下" & vbTab & "0" & vbTab & "0" & vbTab & "5700"
        ' 2t is 2 × 5700 = 11400.
        ObjStrOldDatTbl(238) = "15020" & vbTab & "114" & vbTab & "13年経過車" & vbTab & "バス(定員11人以上)" & vbTab & "自家用2t以下" & vbTab & "0" & vbTab & "0" & vbTab & "11400"
        ' 3t is 17100, equal to the truck 自家用 3t third amount at ObjStrOldDatTbl(140).
        ObjStrOldDatTbl(239) = "15020" & vbTab & "115" & vbTab & "13年経過車" & vbTab & "バス(定員11人以上)" & vbTab & "自家用3t以下" & vbTab & "0" & vbTab & "0" & vbTab & "17100"
        ObjStrOldDatTbl(240) = "15020" & vbTab & "116" & vbTab & "13年経過車" & vbTab & "バス(定員11人以上)" & vbTab & "自家用以下トラックに同じ" & vbTab & "0" & vbTab & "0" & vbTab & "0"
        ' The 事業用 bus figure at 1t is 2700, equal to the truck 事業用 1t row at index 167.
        ObjStrOldDatTbl(241) = "15020" & vbTab & "117" & vbTab & "13年経過車" & vbTab & "バス(定員11人以上)" & vbTab & "事業用1t以下" & vbTab & "0" & vbTab & "0" & vbTab & "2700"
        ObjStrOldDatTbl(242) = "15020" & vbTab & "118" & vbTab & "13年経過車" & vbTab & "バス(定員11人以上)" & vbTab & "事業用2t以下" & vbTab & "0" & vbTab & "0" & vbTab & "5400"
        ' 3t is 8100, equal to the truck 事業用 3t row at ObjStrOldDatTbl(170).
        ObjStrOldDatTbl(243) = "15020" & vbTab & "119" & vbTab & "13年経過車" & vbTab & "バス(定員11人以上)" & vbTab & "事業用3t以下" & vbTab & "0" & vbTab & "0" & vbTab & "8100"
        ObjStrOldDatTbl(244) = "15020" & vbTab & "120" & vbTab & "13年経過車" & vbTab & "バス(定員11人以上)" & vbTab & "事業用以下トラックに同じ" & vbTab & "0" & vbTab & "0" & vbTab & "0"

        ' 小型２輪 自家用 under 15020 is 4600 and 2300, which is 400 and 200 below the 15010 figures of
        ' 5000 and 2500.
        ObjStrOldDatTbl(245) = "15020" & vbTab & "121" & vbTab & "13年経過車" & vbTab & "小型２輪" & vbTab & "自家用" & vbTab & "0" & vbTab & "4600" & vbTab & "2300"
        ' 事業用 is 3200, in the second column only, the same layout as ObjStrOldDatTbl(122) under
        ' 15010.
        ObjStrOldDatTbl(246) = "15020" & vbTab & "122" & vbTab & "13年経過車" & vbTab & "小型２輪" & vbTab & "事業用" & vbTab & "0" & vbTab & "3200" & vbTab & "0"

        ' 8200 is 600 below the 15010 figure (8800). This kind has no 自家用乗用 row under 15020.
        ObjStrOldDatTbl(247) = "15020" & vbTab & "123" & vbTab & "13年経過車" & vbTab & "軽(検査対象車)" & vbTab & "自家用" & vbTab & "0" & vbTab & "8200" & vbTab & "0"
        ' This is the last 15020 row: number 124 at index 124 + 124 = 248, with 15030 starting at
        ' 249.
        ObjStrOldDatTbl(248) = "15020" & vbTab & "124" & vbTab & "13年経過車" & vbTab & "軽(検査対象車)" & vbTab & "事業用" & vbTab & "0" & vbTab & "5400" & vbTab & "0"


        ' From 15030 on, the first amount is written with a thousands separator ("12,300"), while
        ' the second and third amounts never are. Any conversion of this field to a number has to
        ' accept the group separator. Val, for example, stops at the comma and returns 12. Under
        ' 15010 and 15020 this field is always "0", so it only shows up from this block on.
        ObjStrOldDatTbl(249) = "15030" & vbTab & "1" & vbTab & "減免適用無(13未満)" & vbTab & "乗用(定員10人以下)" & vbTab & "自家用0.5t以下" & vbTab & "12,300" & vbTab & "8200" & vbTab & "4100"
        ' 1t gives 24,600 = 2 × 12,300, then 16400 and 8200. In this code the first amount is
        ' exactly 1.5 × the second (24,600 = 1.5 × 16400), and the third is half the second.
        ObjStrOldDatTbl(250) = "15030" & vbTab & "2" & vbTab & "減免適用無(13未満)" & vbTab & "乗用(定員10人以下)" & vbTab & "自家用1t以下" & vbTab & "24,600" & vbTab & "16400" & vbTab & "8200"
        ObjStrOldDatTbl(251) = "15030" & vbTab & "3" & vbTab & "減免適用無(13未満)" & vbTab & "乗用(定員10人以下)" & vbTab & "自家用1.5t以下" & vbTab & "36,900" & vbTab & "24600" & vbTab & "12300"
        ObjStrOldDatTbl(252) = "15030" & vbTab & "4" & vbTab & "減免適用無(13未満)" & vbTab & "乗用(定員10人以下)" & vbTab & "自家用2t以下" & vbTab & "49,200" & vbTab & "32800" & vbTab & "16400"
        ' 2.5t is 5 × 12,300 = 61,500, with 41000 and 20500.
        ObjStrOldDatTbl(253) = "15030" & vbTab & "5" & vbTab & "減免適用無(13未満)" & vbTab & "乗用(定員10人以下)" & vbTab & "自家用2.5t以下" & vbTab & "61,500" & vbTab & "41000" & vbTab & "20500"
        ObjStrOldDatTbl(254) = "15030" & vbTab & "6" & vbTab & "減免適用無(13未満)" & vbTab & "乗用(定員10人以下)" & vbTab & "自家用3t以下" & vbTab & "73,800" & vbTab & "49200" & vbTab & "24600"
        ' Passenger 事業用 rows never have a first or second amount. Under 15030 the third amount is
        ' 2600 per 0.5t, so 3t = 6 × 2600 = 15600.
        ObjStrOldDatTbl(255) = "15030" & vbTab & "7" & vbTab & "減免適用無(13未満)" & vbTab & "乗用(定員10人以下)" & vbTab & "事業用0.5t以下" & vbTab & "0" & vbTab & "0" & vbTab & "2600"
        ' 1t is 2 × 2600 = 5200.
        ObjStrOldDatTbl(256) = "15030" & vbTab & "8" & vbTab & "減免適用無(13未満)" & vbTab & "乗用(定員10人以下)" & vbTab & "事業用1t以下" & vbTab & "0" & vbTab & "0" & vbTab & "5200"
        ObjStrOldDatTbl(257) = "15030" & vbTab & "9" & vbTab & "減免適用無(13未満)" & vbTab & "乗用(定員10人以下)" & vbTab & "事業用1.5t以下" & vbTab & "0" & vbTab & "0" & vbTab & "7800"
        ObjStrOldDatTbl(258) = "15030" & vbTab & "10" & vbTab & "減免適用無(13未満)" & vbTab & "乗用(定員10人以下)" & vbTab & "事業用2t以下" & vbTab & "0" & vbTab & "0" & vbTab & "10400"
        ObjStrOldDatTbl(259) = "15030" & vbTab & "11" & vbTab & "減免適用無(13未満)" & vbTab & "乗用(定員10人以下)" & vbTab & "事業用2.5t以下" & vbTab & "0" & vbTab & "0" & vbTab & "13000"
        ' 3t is 15600, number 12 at index 248 + 12 = 260.
        ObjStrOldDatTbl(260) = "15030" & vbTab & "12" & vbTab & "減免適用無(13未満)" & vbTab & "乗用(定員10人以下)" & vbTab & "事業用3t以下" & vbTab & "0" & vbTab & "0" & vbTab & "15600"

        ' Under 15030 the truck rows carry a second amount from 1t: 6600, with a third of 3300 =
        ' 6600 / 2. The 1t to 2.5t figures step by 6600 and 3300 per band.
        ObjStrOldDatTbl(261) = "15030" & vbTab & "13" & vbTab & "減免適用無(13未満)" & vbTab & "トラック" & vbTab & "自家用1t以下" & vbTab & "0" & vbTab & "6600" & vbTab & "3300"
        ' 2t is 13200 and 6600, two steps of 6600 and 3300.
        ObjStrOldDatTbl(262) = "15030" & vbTab & "14" & vbTab & "減免適用無(13未満)" & vbTab & "トラック" & vbTab & "自家用2t以下" & vbTab & "0" & vbTab & "13200" & vbTab & "6600"
        ' 2.5t is 19800 and 9900, three steps of 3300 in the third column.
        ObjStrOldDatTbl(263) = "15030" & vbTab & "15" & vbTab & "減免適用無(13未満)" & vbTab & "トラック" & vbTab & "自家用2.5t以下" & vbTab & "0" & vbTab & "19800" & vbTab & "9900"
        ' 3t is 24600 and 12300 = 3 × 4100, where the 4100 run per tonne in the third column
        ' starts. The step from 2.5t is 2400, not 3300.
        ObjStrOldDatTbl(264) = "15030" & vbTab & "16" & vbTab & "減免適用無(13未満)" & vbTab & "トラック" & vbTab & "自家用3t以下" & vbTab & "0" & vbTab & "24600" & vbTab & "12300"
        ' Rows 369 and 370 are the only 小型２輪 rows that fill the first column. 5,700 and 4,500 need
        ' a parse that accepts the comma.
        ObjStrOldDatTbl(265) = "15030" & vbTab & "17" & vbTab & "減免適用無(13未満)" & vbTab & "トラック" & vbTab & "自家用4t以下" & vbTab & "0" & vbTab & "32800" & vbTab & "16400"
        ' 5t is 41000 and 20500. From 4t to 8t the truck second amount equals the 特種用途 自家用 second
        ' amount at the same band, so ObjStrOldDatTbl(325) also holds 41000.
        ObjStrOldDatTbl(266) = "15030" & vbTab & "18" & vbTab & "減免適用無(13未満)" & vbTab & "トラック" & vbTab & "自家用5t以下" & vbTab & "0" & vbTab & "41000" & vbTab & "20500"
        ObjStrOldDatTbl(267) = "15030" & vbTab & "19" & vbTab & "減免適用無(13未満)" & vbTab & "トラック" & vbTab & "自家用6t以下" & vbTab & "0" & vbTab & "49200" & vbTab & "24600"
        ObjStrOldDatTbl(268) = "15030" & vbTab & "20" & vbTab & "減免適用無(13未満)" & vbTab & "トラック" & vbTab & "自家用7t以下" & vbTab & "0" & vbTab & "57400" & vbTab & "28700"
        ' 8t gives 65600 and 32800, the last 自家用 truck band here with a second amount.
        ObjStrOldDatTbl(269) = "15030" & vbTab & "21" & vbTab & "減免適用無(13未満)" & vbTab & "トラック" & vbTab & "自家用8t以下" & vbTab & "0" & vbTab & "65600" & vbTab & "32800"
        ' First 自家用 truck band with the second amount 0. From here on only the third column holds
        ' a figure.
        ObjStrOldDatTbl(270) = "15030" & vbTab & "22" & vbTab & "減免適用無(13未満)" & vbTab & "トラック" & vbTab & "自家用9t以下" & vbTab & "0" & vbTab & "0" & vbTab & "36900"
        ' 10t is 10 × 4100 = 41000.
        ObjStrOldDatTbl(271) = "15030" & vbTab & "23" & vbTab & "減免適用無(13未満)" & vbTab & "トラック" & vbTab & "自家用10t以下" & vbTab & "0" & vbTab & "0" & vbTab & "41000"
        ObjStrOldDatTbl(272) = "15030" & vbTab & "24" & vbTab & "減免適用無(13未満)" & vbTab & "トラック" & vbTab & "自家用11t以下" & vbTab & "0" & vbTab & "0" & vbTab & "45100"
        ObjStrOldDatTbl(273) = "15030" & vbTab & "25" & vbTab & "減免適用無(13未満)" & vbTab & "トラック" & vbTab & "自家用12t以下" & vbTab & "0" & vbTab & "0" & vbTab & "49200"
        ObjStrOldDatTbl(274) = "15030" & vbTab & "26" & vbTab & "減免適用無(13未満)" & vbTab & "トラック" & vbTab & "自家用13t以下" & vbTab & "0" & vbTab & "0" & vbTab & "53300"
        ObjStrOldDatTbl(275) = "15030" & vbTab & "27" & vbTab & "減免適用無(13未満)" & vbTab & "トラック" & vbTab & "自家用14t以下" & vbTab & "0" & vbTab & "0" & vbTab & "57400"
        ' 15t is 15 × 4100 = 61500.
        ObjStrOldDatTbl(276) = "15030" & vbTab & "28" & vbTab & "減免適用無(13未満)" & vbTab & "トラック" & vbTab & "自家用15t以下" & vbTab & "0" & vbTab & "0" & vbTab & "61500"
        ObjStrOldDatTbl(277) = "15030" & vbTab & "29" & vbTab & "減免適用無(13未満)" & vbTab & "トラック" & vbTab & "自家用16t以下" & vbTab & "0" & vbTab & "0" & vbTab & "65600"
        ObjStrOldDatTbl(278) = "15030" & vbTab & "30" & vbTab & "減免適用無(13未満)" & vbTab & "トラック" & vbTab & "自家用17t以下" & vbTab & "0" & vbTab & "0" & vbTab & "69700"
        ObjStrOldDatTbl(279) = "15030" & vbTab & "31" & vbTab & "減免適用無(13未満)" & vbTab & "トラック" & vbTab & "自家用18t以下" & vbTab & "0" & vbTab & "0" & vbTab & "73800"
        ObjStrOldDatTbl(280) = "15030" & vbTab & "32" & vbTab & "減免適用無(13未満)" & vbTab & "トラック" & vbTab & "自家用19t以下" & vbTab & "0" & vbTab & "0" & vbTab & "77900"
        ' 20t is 20 × 4100 = 82000, the same as the 特種用途 自家用 20t third amount at
        ' ObjStrOldDatTbl(340).
        ObjStrOldDatTbl(281) = "15030" & vbTab & "33" & vbTab & "減免適用無(13未満)" & vbTab & "トラック" & vbTab & "自家用20t以下" & vbTab & "0" & vbTab & "0" & vbTab & "82000"
        ObjStrOldDatTbl(282) = "15030" & vbTab & "34" & vbTab & "減免適用無(13未満)" & vbTab & "トラック" & vbTab & "自家用21t以下" & vbTab & "0" & vbTab & "0" & vbTab & "86100"
        ObjStrOldDatTbl(283) = "15030" & vbTab & "35" & vbTab & "減免適用無(13未満)" & vbTab & "トラック" & vbTab & "自家用22t以下" & vbTab & "0" & vbTab & "0" & vbTab & "90200"
        ObjStrOldDatTbl(284) = "15030" & vbTab & "36" & vbTab & "減免適用無(13未満)" & vbTab & "トラック" & vbTab & "自家用23t以下" & vbTab & "0" & vbTab & "0" & vbTab & "94300"
        ObjStrOldDatTbl(285) = "15030" & vbTab & "37" & vbTab & "減免適用無(13未満)" & vbTab & "トラック" & vbTab & "自家用24t以下" & vbTab & "0" & vbTab & "0" & vbTab & "98400"
        ' 25t is 25 × 4100 = 102500.
        ObjStrOldDatTbl(286) = "15030" & vbTab & "38" & vbTab & "減免適用無(13未満)" & vbTab & "トラック" & vbTab & "自家用25t以下" & vbTab & "0" & vbTab & "0" & vbTab & "102500"
        ObjStrOldDatTbl(287) = "15030" & vbTab & "39" & vbTab & "減免適用無(13未満)" & vbTab & "トラック" & vbTab & "自家用26t以下" & vbTab & "0" & vbTab & "0" & vbTab & "106600"
        ObjStrOldDatTbl(288) = "15030" & vbTab & "40" & vbTab & "減免適用無(13未満)" & vbTab & "トラック" & vbTab & "自家用27t以下" & vbTab & "0" & vbTab & "0" & vbTab & "110700"
        ObjStrOldDatTbl(289) = "15030" & vbTab & "41" & vbTab & "減免適用無(13未満)" & vbTab & "トラック" & vbTab & "自家用28t以下" & vbTab & "0" & vbTab & "0" & vbTab & "114800"
        ' This ends 自家用 trucks at number 42, index 248 + 42 = 290.
        ObjStrOldDatTbl(290) = "15030" & vbTab & "42" & vbTab & "減免適用無(13未満)" & vbTab & "トラック" & vbTab & "自家用29t以下" & vbTab & "0" & vbTab & "0" & vbTab & "118900"

        ' 事業用 trucks under 15030 are 2600 per tonne in the third column, and the 2.5t and 3t rows
        ' share 7800. The second amount is twice the third up to 8t (41600), then 0 from 9t.
        ObjStrOldDatTbl(291) = "15030" & vbTab & "43" & vbTab & "減免適用無(13未満)" & vbTab & "トラック" & vbTab & "事業用1t以下" & vbTab & "0" & vbTab & "5200" & vbTab & "2600"
        ' 2t gives 10400 and 5200, twice the 1t row.
        ObjStrOldDatTbl(292) = "15030" & vbTab & "44" & vbTab & "減免適用無(13未満)" & vbTab & "トラック" & vbTab & "事業用2t以下" & vbTab & "0" & vbTab & "10400" & vbTab & "5200"
        ' 2.5t gives 15600 and 7800, three steps of 2600 in the third column.
        ObjStrOldDatTbl(293) = "15030" & vbTab & "45" & vbTab & "減免適用無(13未満)" & vbTab & "トラック" & vbTab & "事業用2.5t以下" & vbTab & "0" & vbTab & "15600" & vbTab & "7800"
        ' 3t repeats 15600 and 7800, so 2.5t and 3t return the same amounts.
        ObjStrOldDatTbl(294) = "15030" & vbTab & "46" & vbTab & "減免適用無(13未満)" & vbTab & "トラック" & vbTab & "事業用3t以下" & vbTab & "0" & vbTab & "15600" & vbTab & "7800"
        ' 4t gives 20800 and 10400 = 4 × 2600. From here the third amount is 2600 × tonnes.
        ObjStrOldDatTbl(295) = "15030" & vbTab & "47" & vbTab & "減免適用無(13未満)" & vbTab & "トラック" & vbTab & "事業用4t以下" & vbTab & "0" & vbTab & "20800" & vbTab & "10400"
        ObjStrOldDatTbl(296) = "15030" & vbTab & "48" & vbTab & "減免適用無(13未満)" & vbTab & "トラック" & vbTab & "事業用5t以下" & vbTab & "0" & vbTab & "26000" & vbTab & "13000"
        ObjStrOldDatTbl(297) = "15030" & vbTab & "49" & vbTab & "減免適用無(13未満)" & vbTab & "トラック" & vbTab & "事業用6t以下" & vbTab & "0" & vbTab & "31200" & vbTab & "15600"
        ObjStrOldDatTbl(298) = "15030" & vbTab & "50" & vbTab & "減免適用無(13未満)" & vbTab & "トラック" & vbTab & "事業用7t以下" & vbTab & "0" & vbTab & "36400" & vbTab & "18200"
        ' 8t gives 41600 and 20800, the last 事業用 truck band with a second amount.
        ObjStrOldDatTbl(299) = "15030" & vbTab & "51" & vbTab & "減免適用無(13未満)" & vbTab & "トラック" & vbTab & "事業用8t以下" & vbTab & "0" & vbTab & "41600" & vbTab & "20800"
        ' At 9t the second amount becomes 0, and the third is 9 × 2600 = 23400.
        ObjStrOldDatTbl(300) = "15030" & vbTab & "52" & vbTab & "減免適用無(13未満)" & vbTab & "トラック" & vbTab & "事業用9t以下" & vbTab & "0" & vbTab & "0" & vbTab & "23400"
        ObjStrOldDatTbl(301) = "15030" & vbTab & "53" & vbTab & "減免適用無(13未満)" & vbTab & "トラック" & vbTab & "事業用10t以下" & vbTab & "0" & vbTab & "0" & vbTab & "26000"
        ObjStrOldDatTbl(302) = "15030" & vbTab & "54" & vbTab & "減免適用無(13未満)" & vbTab & "トラック" & vbTab & "事業用11t以下" & vbTab & "0" & vbTab & "0" & vbTab & "28600"
        ObjStrOldDatTbl(303) = "15030" & vbTab & "55" & vbTab & "減免適用無(13未満)" & vbTab & "トラック" & vbTab & "事業用12t以下" & vbTab & "0" & vbTab & "0" & vbTab & "31200"
        ObjStrOldDatTbl(304) = "15030" & vbTab & "56" & vbTab & "減免適用無(13未満)" & vbTab & "トラック" & vbTab & "事業用13t以下" & vbTab & "0" & vbTab & "0" & vbTab & "33800"
        ObjStrOldDatTbl(305) = "15030" & vbTab & "57" & vbTab & "減免適用無(13未満)" & vbTab & "トラック" & vbTab & "事業用14t以下" & vbTab & "0" & vbTab & "0" & vbTab & "36400"
        ' 15t is 15 × 2600 = 39000.
        ObjStrOldDatTbl(306) = "15030" & vbTab & "58" & vbTab & "減免適用無(13未満)" & vbTab & "トラック" & vbTab & "事業用15t以下" & vbTab & "0" & vbTab & "0" & vbTab & "39000"
        ObjStrOldDatTbl(307) = "15030" & vbTab & "59" & vbTab & "減免適用無(13未満)" & vbTab & "トラック" & vbTab & "事業用16t以下" & vbTab & "0" & vbTab & "0" & vbTab & "41600"
        ObjStrOldDatTbl(308) = "15030" & vbTab & "60" & vbTab & "減免適用無(13未満)" & vbTab & "トラック" & vbTab & "事業用17t以下" & vbTab & "0" & vbTab & "0" & vbTab & "44200"
        ObjStrOldDatTbl(309) = "15030" & vbTab & "61" & vbTab & "減免適用無(13未満)" & vbTab & "トラック" & vbTab & "事業用18t以下" & vbTab & "0" & vbTab & "0" & vbTab & "46800"
        ObjStrOldDatTbl(310) = "15030" & vbTab & "62" & vbTab & "減免適用無(13未満)" & vbTab & "トラック" & vbTab & "事業用19t以下" & vbTab & "0" & vbTab & "0" & vbTab & "49400"
        ObjStrOldDatTbl(311) = "15030" & vbTab & "63" & vbTab & "減免適用無(13未満)" & vbTab & "トラック" & vbTab & "事業用20t以下" & vbTab & "0" & vbTab & "0" & vbTab & "52000"
        ' 21t is 21 × 2600 = 54600.
        ObjStrOldDatTbl(312) = "15030" & vbTab & "64" & vbTab & "減免適用無(13未満)" & vbTab & "トラック" & vbTab & "事業用21t以下" & vbTab & "0" & vbTab & "0" & vbTab & "54600"
        ObjStrOldDatTbl(313) = "15030" & vbTab & "65" & vbTab & "減免適用無(13未満)" & vbTab & "トラック" & vbTab & "事業用22t以下" & vbTab & "0" & vbTab & "0" & vbTab & "57200"
        ObjStrOldDatTbl(314) = "15030" & vbTab & "66" & vbTab & "減免適用無(13未満)" & vbTab & "トラック" & vbTab & "事業用23t以下" & vbTab & "0" & vbTab & "0" & vbTab & "59800"
        ObjStrOldDatTbl(315) = "15030" & vbTab & "67" & vbTab & "減免適用無(13未満)" & vbTab & "トラック" & vbTab & "事業用24t以下" & vbTab & "0" & vbTab & "0" & vbTab & "62400"
        ObjStrOldDatTbl(316) = "15030" & vbTab & "68" & vbTab & "減免適用無(13未満)" & vbTab & "トラック" & vbTab & "事業用25t以下" & vbTab & "0" & vbTab & "0" & vbTab & "65000"
        ObjStrOldDatTbl(317) = "15030" & vbTab & "69" & vbTab & "減免適用無(13未満)" & vbTab & "トラック" & vbTab & "事業用26t以下" & vbTab & "0" & vbTab & "0" & vbTab & "67600"
        ObjStrOldDatTbl(318) = "15030" & vbTab & "70" & vbTab & "減免適用無(13未満)" & vbTab & "トラック" & vbTab & "事業用27t以下" & vbTab & "0" & vbTab & "0" & vbTab & "70200"
        ObjStrOldDatTbl(319) = "15030" & vbTab & "71" & vbTab & "減免適用無(13未満)" & vbTab & "トラック" & vbTab & "事業用28t以下" & vbTab & "0" & vbTab & "0" & vbTab & "72800"
        ' This ends 事業用 trucks at number 72, index 248 + 72 = 320.
        ObjStrOldDatTbl(320) = "15030" & vbTab & "72" & vbTab & "減免適用無(13未満)" & vbTab & "トラック" & vbTab & "事業用29t以下" & vbTab & "0" & vbTab & "0" & vbTab & "75400"

        ' 特種用途 under 15030 is 8200 per tonne in the second column (20t = 164000) for 自家用. 事業用 is
        ' 5200 per tonne (20t = 104000). The third is half in both.
        ObjStrOldDatTbl(321) = "15030" & vbTab & "73" & vbTab & "減免適用無(13未満)" & vbTab & "特種用途" & vbTab & "自家用1t以下" & vbTab & "0" & vbTab & "8200" & vbTab & "4100"
        ' 2t is 2 × 8200 = 16400 and 8200.
        ObjStrOldDatTbl(322) = "15030" & vbTab & "74" & vbTab & "減免適用無(13未満)" & vbTab & "特種用途" & vbTab & "自家用2t以下" & vbTab & "0" & vbTab & "16400" & vbTab & "8200"
        ObjStrOldDatTbl(323) = "15030" & vbTab & "75" & vbTab & "減免適用無(13未満)" & vbTab & "特種用途" & vbTab & "自家用3t以下" & vbTab & "0" & vbTab & "24600" & vbTab & "12300"
        ObjStrOldDatTbl(324) = "15030" & vbTab & "76" & vbTab & "減免適用無(13未満)" & vbTab & "特種用途" & vbTab & "自家用4t以下" & vbTab & "0" & vbTab & "32800" & vbTab & "16400"
        ObjStrOldDatTbl(325) = "15030" & vbTab & "77" & vbTab & "減免適用無(13未満)" & vbTab & "特種用途" & vbTab & "自家用5t以下" & vbTab & "0" & vbTab & "41000" & vbTab & "20500"
        ObjStrOldDatTbl(326) = "15030" & vbTab & "78" & vbTab & "減免適用無(13未満)" & vbTab & "特種用途" & vbTab & "自家用6t以下" & vbTab & "0" & vbTab & "49200" & vbTab & "24600"
        ' 7t gives 57400 and 28700, the same as the truck 自家用 7t row of this code at
        ' ObjStrOldDatTbl(268).
        ObjStrOldDatTbl(327) = "15030" & vbTab & "79" & vbTab & "減免適用無(13未満)" & vbTab & "特種用途" & vbTab & "自家用7t以下" & vbTab & "0" & vbTab & "57400" & vbTab & "28700"
        ObjStrOldDatTbl(328) = "15030" & vbTab & "80" & vbTab & "減免適用無(13未満)" & vbTab & "特種用途" & vbTab & "自家用8t以下" & vbTab & "0" & vbTab & "65600" & vbTab & "32800"
        ObjStrOldDatTbl(329) = "15030" & vbTab & "81" & vbTab & "減免適用無(13未満)" & vbTab & "特種用途" & vbTab & "自家用9t以下" & vbTab & "0" & vbTab & "73800" & vbTab & "36900"
        ObjStrOldDatTbl(330) = "15030" & vbTab & "82" & vbTab & "減免適用無(13未満)" & vbTab & "特種用途" & vbTab & "自家用10t以下" & vbTab & "0" & vbTab & "82000" & vbTab & "41000"
        ObjStrOldDatTbl(331) = "15030" & vbTab & "83" & vbTab & "減免適用無(13未満)" & vbTab & "特種用途" & vbTab & "自家用11t以下" & vbTab & "0" & vbTab & "90200" & vbTab & "45100"
        ' 12t gives 98400 and 49200. Trucks at 12t have a second amount of 0, so only the third
        ' column agrees with them.
        ObjStrOldDatTbl(332) = "15030" & vbTab & "84" & vbTab & "減免適用無(13未満)" & vbTab & "特種用途" & vbTab & "自家用12t以下" & vbTab & "0" & vbTab & "98400" & vbTab & "49200"
        ObjStrOldDatTbl(333) = "15030" & vbTab & "85" & vbTab & "減免適用無(13未満)" & vbTab & "特種用途" & vbTab & "自家用13t以下" & vbTab & "0" & vbTab & "106600" & vbTab & "53300"
        ObjStrOldDatTbl(334) = "15030" & vbTab & "86" & vbTab & "減免適用無(13未満)" & vbTab & "特種用途" & vbTab & "自家用14t以下" & vbTab & "0" & vbTab & "114800" & vbTab & "57400"
        ObjStrOldDatTbl(335) = "15030" & vbTab & "87" & vbTab & "減免適用無(13未満)" & vbTab & "特種用途" & vbTab & "自家用15t以下" & vbTab & "0" & vbTab & "123000" & vbTab & "61500"
        ObjStrOldDatTbl(336) = "15030" & vbTab & "88" & vbTab & "減免適用無(13未満)" & vbTab & "特種用途" & vbTab & "自家用16t以下" & vbTab & "0" & vbTab & "131200" & vbTab & "65600"
        ' 17t gives 139400 and 69700. The truck row at ObjStrOldDatTbl(278) has 0 and 69700 for
        ' this band.
        ObjStrOldDatTbl(337) = "15030" & vbTab & "89" & vbTab & "減免適用無(13未満)" & vbTab & "特種用途" & vbTab & "自家用17t以下" & vbTab & "0" & vbTab & "139400" & vbTab & "69700"
        ObjStrOldDatTbl(338) = "15030" & vbTab & "90" & vbTab & "減免適用無(13未満)" & vbTab & "特種用途" & vbTab & "自家用18t以下" & vbTab & "0" & vbTab & "147600" & vbTab & "73800"
        ObjStrOldDatTbl(339) = "15030" & vbTab & "91" & vbTab & "減免適用無(13未満)" & vbTab & "特種用途" & vbTab & "自家用19t以下" & vbTab & "0" & vbTab & "155800" & vbTab & "77900"
        ' 20t gives 164000 and 82000 at number 92.
        ObjStrOldDatTbl(340) = "15030" & vbTab & "92" & vbTab & "減免適用無(13未満)" & vbTab & "特種用途" & vbTab & "自家用20t以下" & vbTab & "0" & vbTab & "164000" & vbTab & "82000"
        ' 事業用 1t gives 5200 and 2600. Twenty bands follow at 5200 per tonne.
        ObjStrOldDatTbl(341) = "15030" & vbTab & "93" & vbTab & "減免適用無(13未満)" & vbTab & "特種用途" & vbTab & "事業用1t以下" & vbTab & "0" & vbTab & "5200" & vbTab & "2600"
        ObjStrOldDatTbl(342) = "15030" & vbTab & "94" & vbTab & "減免適用無(13未満)" & vbTab & "特種用途" & vbTab & "事業用2t以下" & vbTab & "0" & vbTab & "10400" & vbTab & "5200"
        ObjStrOldDatTbl(343) = "15030" & vbTab & "95" & vbTab & "減免適用無(13未満)" & vbTab & "特種用途" & vbTab & "事業用3t以下" & vbTab & "0" & vbTab & "15600" & vbTab & "7800"
        ObjStrOldDatTbl(344) = "15030" & vbTab & "96" & vbTab & "減免適用無(13未満)" & vbTab & "特種用途" & vbTab & "事業用4t以下" & vbTab & "0" & vbTab & "20800" & vbTab & "10400"
        ObjStrOldDatTbl(345) = "15030" & vbTab & "97" & vbTab & "減免適用無(13未満)" & vbTab & "特種用途" & vbTab & "事業用5t以下" & vbTab & "0" & vbTab & "26000" & vbTab & "13000"
        ' 6t gives 31200 and 15600, the same as the truck 事業用 6t row at ObjStrOldDatTbl(297).
        ObjStrOldDatTbl(346) = "15030" & vbTab & "98" & vbTab & "減免適用無(13未満)" & vbTab & "特種用途" & vbTab & "事業用6t以下" & vbTab & "0" & vbTab & "31200" & vbTab & "15600"
        ObjStrOldDatTbl(347) = "15030" & vbTab & "99" & vbTab & "減免適用無(13未満)" & vbTab & "特種用途" & vbTab & "事業用7t以下" & vbTab & "0" & vbTab & "36400" & vbTab & "18200"
        ObjStrOldDatTbl(348) = "15030" & vbTab & "100" & vbTab & "減免適用無(13未満)" & vbTab & "特種用途" & vbTab & "事業用8t以下" & vbTab & "0" & vbTab & "41600" & vbTab & "20800"
        ObjStrOldDatTbl(349) = "15030" & vbTab & "101" & vbTab & "減免適用無(13未満)" & vbTab & "特種用途" & vbTab & "事業用9t以下" & vbTab & "0" & vbTab & "46800" & vbTab & "23400"
        ObjStrOldDatTbl(350) = "15030" & vbTab & "102" & vbTab & "減免適用無(13未満)" & vbTab & "特種用途" & vbTab & "事業用10t以下" & vbTab & "0" & vbTab & "52000" & vbTab & "26000"
        ' 11t gives 57200 and 28600. Here the truck 事業用 row has 0 in the second column and 28600
        ' in the third.
        ObjStrOldDatTbl(351) = "15030" & vbTab & "103" & vbTab & "減免適用無(13未満)" & vbTab & "特種用途" & vbTab & "事業用11t以下" & vbTab & "0" & vbTab & "57200" & vbTab & "28600"
        ObjStrOldDatTbl(352) = "15030" & vbTab & "104" & vbTab & "減免適用無(13未満)" & vbTab & "特種用途" & vbTab & "事業用12t以下" & vbTab & "0" & vbTab & "62400" & vbTab & "31200"
        ObjStrOldDatTbl(353) = "15030" & vbTab & "105" & vbTab & "減免適用無(13未満)" & vbTab & "特種用途" & vbTab & "事業用13t以下" & vbTab & "0" & vbTab & "67600" & vbTab & "33800"
        ObjStrOldDatTbl(354) = "15030" & vbTab & "106" & vbTab & "減免適用無(13未満)" & vbTab & "特種用途" & vbTab & "事業用14t以下" & vbTab & "0" & vbTab & "72800" & vbTab & "36400"
        ObjStrOldDatTbl(355) = "15030" & vbTab & "107" & vbTab & "減免適用無(13未満)" & vbTab & "特種用途" & vbTab & "事業用15t以下" & vbTab & "0" & vbTab & "78000" & vbTab & "39000"
        ' 16t gives 83200 and 41600.
        ObjStrOldDatTbl(356) = "15030" & vbTab & "108" & vbTab & "減免適用無(13未満)" & vbTab & "特種用途" & vbTab & "事業用16t以下" & vbTab & "0" & vbTab & "83200" & vbTab & "41600"
        ObjStrOldDatTbl(357) = "15030" & vbTab & "109" & vbTab & "減免適用無(13未満)" & vbTab & "特種用途" & vbTab & "事業用17t以下" & vbTab & "0" & vbTab & "88400" & vbTab & "44200"
        ObjStrOldDatTbl(358) = "15030" & vbTab & "110" & vbTab & "減免適用無(13未満)" & vbTab & "特種用途" & vbTab & "事業用18t以下" & vbTab & "0" & vbTab & "93600" & vbTab & "46800"
        ObjStrOldDatTbl(359) = "15030" & vbTab & "111" & vbTab & "減免適用無(13未満)" & vbTab & "特種用途" & vbTab & "事業用19t以下" & vbTab & "0" & vbTab & "98800" & vbTab & "49400"
        ' 20t gives 104000 and 52000, number 112 at index 248 + 112 = 360.
        ObjStrOldDatTbl(360) = "15030" & vbTab & "112" & vbTab & "減免適用無(13未満)" & vbTab & "特種用途" & vbTab & "事業用20t以下" & vbTab & "0" & vbTab & "104000" & vbTab & "52000"

        ' Bus rows under 15030 are 4100 per tonne for 自家用 and 2600 per tonne for 事業用. These are
        ' the same steps as the truck third amounts of this code.
        ObjStrOldDatTbl(361) = "15030" & vbTab & "113" & vbTab & "減免適用無(13未満)" & vbTab & "バス(定員11人以上)" & vbTab & "自家用1t以下" & vbTab & "0" & vbTab & "0" & vbTab & "4100"
        ' 2t is 2 × 4100 = 8200.
        ObjStrOldDatTbl(362) = "15030" & vbTab & "114" & vbTab & "減免適用無(13未満)" & vbTab & "バス(定員11人以上)" & vbTab & "自家用2t以下" & vbTab & "0" & vbTab & "0" & vbTab & "8200"
        ' 3t is 12300, equal to the truck 自家用 3t third amount at ObjStrOldDatTbl(264).
        ObjStrOldDatTbl(363) = "15030" & vbTab & "115" & vbTab & "減免適用無(13未満)" & vbTab & "バス(定員11人以上)" & vbTab & "自家用3t以下" & vbTab & "0" & vbTab & "0" & vbTab & "12300"
        ObjStrOldDatTbl(364) = "15030" & vbTab & "116" & vbTab & "減免適用無(13未満)" & vbTab & "バス(定員11人以上)" & vbTab & "自家用以下トラックに同じ" & vbTab & "0" & vbTab & "0" & vbTab & "0"
        ' The 事業用 bus figure at 1t is 2600, equal to the truck 事業用 1t third amount at index 291.
        ObjStrOldDatTbl(365) = "15030" & vbTab & "117" & vbTab & "減免適用無(13未満)" & vbTab & "バス(定員11人以上)" & vbTab & "事業用1t以下" & vbTab & "0" & vbTab & "0" & vbTab & "2600"
        ObjStrOldDatTbl(366) = "15030" & vbTab & "118" & vbTab & "減免適用無(13未満)" & vbTab & "バス(定員11人以上)" & vbTab & "事業用2t以下" & vbTab & "0" & vbTab & "0" & vbTab & "5200"
        ' 3t is 7800, equal to the truck 事業用 3t third amount at ObjStrOldDatTbl(294).
        ObjStrOldDatTbl(367) = "15030" & vbTab & "119" & vbTab & "減免適用無(13未満)" & vbTab & "バス(定員11人以上)" & vbTab & "事業用3t以下" & vbTab & "0" & vbTab & "0" & vbTab & "7800"
        ' This is the last text-only bus row under 15030: number 120 at index 248 + 120 = 368.
        ObjStrOldDatTbl(368) = "15030" & vbTab & "120" & vbTab & "減免適用無(13未満)" & vbTab & "バス(定員11人以上)" & vbTab & "事業用以下トラックに同じ" & vbTab & "0" & vbTab & "0" & vbTab & "0"

        ' Under 15030, 小型２輪 fills the first column too, with a separator (5,700 and 4,500). The
        ' 事業用 row still leaves the third column 0.
        ObjStrOldDatTbl(369) = "15030" & vbTab & "121" & vbTab & "減免適用無(13未満)" & vbTab & "小型２輪" & vbTab & "自家用" & vbTab & "5,700" & vbTab & "3800" & vbTab & "1900"
        ' 4,500 = 1.5 × 3000, the same ratio as the 自家用 row above (5,700 = 1.5 × 3800). The 自家用
        ' third amount, 1900, is half of 3800.
        ObjStrOldDatTbl(370) = "15030" & vbTab & "122" & vbTab & "減免適用無(13未満)" & vbTab & "小型２輪" & vbTab & "事業用" & vbTab & "4,500" & vbTab & "3000" & vbTab & "0"

        ' 軽(検査対象外) rows exist only from 15030 on. In every code, all three of their amounts are 0.
        ' They let the kind show up as a choice but supply no figure.
        ObjStrOldDatTbl(371) = "15030" & vbTab & "123" & vbTab & "減免適用無(13未満)" & vbTab & "軽(検査対象外)2輪" & vbTab & "自家用" & vbTab & "0" & vbTab & "0" & vbTab & "0"
        ' The 2輪 事業用 row is number 124, and all of its amounts are 0.
        ObjStrOldDatTbl(372) = "15030" & vbTab & "124" & vbTab & "減免適用無(13未満)" & vbTab & "軽(検査対象外)2輪" & vbTab & "事業用" & vbTab & "0" & vbTab & "0" & vbTab & "0"

        ' The その他 rows are numbered 125 and 126, at indices 248 + 125 = 373 and 374.
        ObjStrOldDatTbl(373) = "15030" & vbTab & "125" & vbTab & "減免適用無(13未満)" & vbTab & "軽(検査対象外)その他" & vbTab & "自家用" & vbTab & "0" & vbTab & "0" & vbTab & "0"
        ObjStrOldDatTbl(374) = "15030" & vbTab & "126" & vbTab & "減免適用無(13未満)" & vbTab & "軽(検査対象外)その他" & vbTab & "事業用" & vbTab & "0" & vbTab & "0" & vbTab & "0"

        ' 軽(検査対象車) has three rows from 15030 on. 自家用乗用 fills only the first amount, here 9,900
        ' with a separator. 自家用 and 事業用 fill only the second amount. For this kind, the column
        ' holding the figure depends on the row, so reading one fixed column gives 0 for the other
        ' rows.
        ObjStrOldDatTbl(375) = "15030" & vbTab & "127" & vbTab & "減免適用無(13未満)" & vbTab & "軽(検査対象車)" & vbTab & "自家用乗用" & vbTab & "9,900" & vbTab & "0" & vbTab & "0"
        ' 6600 here and 9,900 in the row above keep the ratio 9,900 = 1.5 × 6600, the same as the
        ' passenger rows of this code.
        ObjStrOldDatTbl(376) = "15030" & vbTab & "128" & vbTab & "減免適用無(13未満)" & vbTab & "軽(検査対象車)" & vbTab & "自家用" & vbTab & "0" & vbTab & "6600" & vbTab & "0"
        ' 事業用 is 5200. This is the last 15030 row: number 129 at index 248 + 129 = 377.
        ObjStrOldDatTbl(377) = "15030" & vbTab & "129" & vbTab & "減免適用無(13未満)" & vbTab & "軽(検査対象車)" & vbTab & "事業用" & vbTab & "0" & vbTab & "5200" & vbTab & "0"


        ' 15040 uses the same row numbers as 15030 (1 to 129). The first amount is 7,500 per 0.5t,
        ' so 3t = 6 × 7,500 = 45,000. The second and third are 5000 and 2500 per 0.5t. 15050 to
        ' 15070 can be checked against these figures.
        ObjStrOldDatTbl(378) = "15040" & vbTab & "1" & vbTab & "本則税率" & vbTab & "乗用(定員10人以下)" & vbTab & "自家用0.5t以下" & vbTab & "7,500" & vbTab & "5000" & vbTab & "2500"
        ' 1t gives 15,000, 10000 and 5000, twice the 0.5t row. As under 15030, the first amount is
        ' 1.5 × the second.
        ObjStrOldDatTbl(379) = "15040" & vbTab & "2" & vbTab & "本則税率" & vbTab & "乗用(定員10人以下)" & vbTab & "自家用1t以下" & vbTab & "15,000" & vbTab & "10000" & vbTab & "5000"
        ObjStrOldDatTbl(380) = "15040" & vbTab & "3" & vbTab & "本則税率" & vbTab & "乗用(定員10人以下)" & vbTab & "自家用1.5t以下" & vbTab & "22,500" & vbTab & "15000" & vbTab & "7500"
        ' 2t gives 30,000, 20000 and 10000: 4 × 7,500, 4 × 5000 and 4 × 2500.
        ObjStrOldDatTbl(381) = "15040" & vbTab & "4" & vbTab & "本則税率" & vbTab & "乗用(定員10人以下)" & vbTab & "自家用2t以下" & vbTab & "30,000" & vbTab & "20000" & vbTab & "10000"
        ObjStrOldDatTbl(382) = "15040" & vbTab & "5" & vbTab & "本則税率" & vbTab & "乗用(定員10人以下)" & vbTab & "自家用2.5t以下" & vbTab & "37,500" & vbTab & "25000" & vbTab & "12500"
        ObjStrOldDatTbl(383) = "15040" & vbTab & "6" & vbTab & "本則税率" & vbTab & "乗用(定員10人以下)" & vbTab & "自家用3t以下" & vbTab & "45,000" & vbTab & "30000" & vbTab & "15000"
        ' The 事業用 figure at 0.5t is 2500, the same as the 自家用 0.5t third amount at
        ' ObjStrOldDatTbl(378). Under 15040 the two uses carry equal third amounts at every
        ' passenger band.
        ObjStrOldDatTbl(384) = "15040" & vbTab & "7" & vbTab & "本則税率" & vbTab & "乗用(定員10人以下)" & vbTab & "事業用0.5t以下" & vbTab & "0" & vbTab & "0" & vbTab & "2500"
        ObjStrOldDatTbl(385) = "15040" & vbTab & "8" & vbTab & "本則税率" & vbTab & "乗用(定員10人以下)" & vbTab & "事業用1t以下" & vbTab & "0" & vbTab & "0" & vbTab & "5000"
        ObjStrOldDatTbl(386) = "15040" & vbTab & "9" & vbTab & "本則税率" & vbTab & "乗用(定員10人以下)" & vbTab & "事業用1.5t以下" & vbTab & "0" & vbTab & "0" & vbTab & "7500"
        ' 2t is 4 × 2500 = 10000.
        ObjStrOldDatTbl(387) = "15040" & vbTab & "10" & vbTab & "本則税率" & vbTab & "乗用(定員10人以下)" & vbTab & "事業用2t以下" & vbTab & "0" & vbTab & "0" & vbTab & "10000"
        ObjStrOldDatTbl(388) = "15040" & vbTab & "11" & vbTab & "本則税率" & vbTab & "乗用(定員10人以下)" & vbTab & "事業用2.5t以下" & vbTab & "0" & vbTab & "0" & vbTab & "12500"
        ' 3t is 6 × 2500 = 15000, number 12 at index 377 + 12 = 389.
        ObjStrOldDatTbl(389) = "15040" & vbTab & "12" & vbTab & "本則税率" & vbTab & "乗用(定員10人以下)" & vbTab & "事業用3t以下" & vbTab & "0" & vbTab & "0" & vbTab & "15000"

        ' Under 15040 the truck second amount stops after 3t, five bands earlier than under 15030.
        ' The 2.5t and 3t rows share 15000 and 7500. The third amount is 2500 per tonne from 3t
        ' on, so 29t = 29 × 2500 = 72500.
        ObjStrOldDatTbl(390) = "15040" & vbTab & "13" & vbTab & "本則税率" & vbTab & "トラック" & vbTab & "自家用1t以下" & vbTab & "0" & vbTab & "5000" & vbTab & "2500"
        ' Under 15040, 自家用 trucks have a second amount only up to 3t (15000). From 4t on only the
        ' third column holds a figure.
        ObjStrOldDatTbl(391) = "15040" & vbTab & "14" & vbTab & "本則税率" & vbTab & "トラック" & vbTab & "自家用2t以下" & vbTab & "0" & vbTab & "10000" & vbTab & "5000"
        ' 2.5t gives 15000 and 7500, three steps of 5000 and 2500.
        ObjStrOldDatTbl(392) = "15040" & vbTab & "15" & vbTab & "本則税率" & vbTab & "トラック" & vbTab & "自家用2.5t以下" & vbTab & "0" & vbTab & "15000" & vbTab & "7500"
        ' 3t repeats 15000 and 7500. Since 7500 = 3 × 2500, the 3t figure already fits the run per
        ' tonne that follows.
        ObjStrOldDatTbl(393) = "15040" & vbTab & "16" & vbTab & "本則税率" & vbTab & "トラック" & vbTab & "自家用3t以下" & vbTab & "0" & vbTab & "15000" & vbTab & "7500"
        ' At 4t the second amount becomes 0, and the third is 4 × 2500 = 10000.
        ObjStrOldDatTbl(394) = "15040" & vbTab & "17" & vbTab & "本則税率" & vbTab & "トラック" & vbTab & "自家用4t以下" & vbTab & "0" & vbTab & "0" & vbTab & "10000"
        ObjStrOldDatTbl(395) = "15040" & vbTab & "18" & vbTab & "本則税率" & vbTab & "トラック" & vbTab & "自家用5t以下" & vbTab & "0" & vbTab & "0" & vbTab & "12500"
        ObjStrOldDatTbl(396) = "15040" & vbTab & "19" & vbTab & "本則税率" & vbTab & "トラック" & vbTab & "自家用6t以下" & vbTab & "0" & vbTab & "0" & vbTab & "15000"
        ObjStrOldDatTbl(397) = "15040" & vbTab & "20" & vbTab & "本則税率" & vbTab & "トラック" & vbTab & "自家用7t以下" & vbTab & "0" & vbTab & "0" & vbTab & "17500"
        ObjStrOldDatTbl(398) = "15040" & vbTab & "21" & vbTab & "本則税率" & vbTab & "トラック" & vbTab & "自家用8t以下" & vbTab & "0" & vbTab & "0" & vbTab & "20000"
        ' 9t is 9 × 2500 = 22500.
        ObjStrOldDatTbl(399) = "15040" & vbTab & "22" & vbTab & "本則税率" & vbTab & "トラック" & vbTab & "自家用9t以下" & vbTab & "0" & vbTab & "0" & vbTab & "22500"
        ObjStrOldDatTbl(400) = "15040" & vbTab & "23" & vbTab & "本則税率" & vbTab & "トラック" & vbTab & "自家用10t以下" & vbTab & "0" & vbTab & "0" & vbTab & "25000"
        ObjStrOldDatTbl(401) = "15040" & vbTab & "24" & vbTab & "本則税率" & vbTab & "トラック" & vbTab & "自家用11t以下" & vbTab & "0" & vbTab & "0" & vbTab & "27500"
        ObjStrOldDatTbl(402) = "15040" & vbTab & "25" & vbTab & "本則税率" & vbTab & "トラック" & vbTab & "自家用12t以下" & vbTab & "0" & vbTab & "0" & vbTab & "30000"
        ObjStrOldDatTbl(403) = "15040" & vbTab & "26" & vbTab & "本則税率" & vbTab & "トラック" & vbTab & "自家用13t以下" & vbTab & "0" & vbTab & "0" & vbTab & "32500"
        ' 14t is 14 × 2500 = 35000.
        ObjStrOldDatTbl(404) = "15040" & vbTab & "27" & vbTab & "本則税率" & vbTab & "トラック" & vbTab & "自家用14t以下" & vbTab & "0" & vbTab & "0" & vbTab & "35000"
        ObjStrOldDatTbl(405) = "15040" & vbTab & "28" & vbTab & "本則税率" & vbTab & "トラック" & vbTab & "自家用15t以下" & vbTab & "0" & vbTab & "0" & vbTab & "37500"
        ObjStrOldDatTbl(406) = "15040" & vbTab & "29" & vbTab & "本則税率" & vbTab & "トラック" & vbTab & "自家用16t以下" & vbTab & "0" & vbTab & "0" & vbTab & "40000"
        ObjStrOldDatTbl(407) = "15040" & vbTab & "30" & vbTab & "本則税率" & vbTab & "トラック" & vbTab & "自家用17t以下" & vbTab & "0" & vbTab & "0" & vbTab & "42500"
        ObjStrOldDatTbl(408) = "15040" & vbTab & "31" & vbTab & "本則税率" & vbTab & "トラック" & vbTab & "自家用18t以下" & vbTab & "0" & vbTab & "0" & vbTab & "45000"
        ' 19t is 19 × 2500 = 47500.
        ObjStrOldDatTbl(409) = "15040" & vbTab & "32" & vbTab & "本則税率" & vbTab & "トラック" & vbTab & "自家用19t以下" & vbTab & "0" & vbTab & "0" & vbTab & "47500"
        ObjStrOldDatTbl(410) = "15040" & vbTab & "33" & vbTab & "本則税率" & vbTab & "トラック" & vbTab & "自家用20t以下" & vbTab & "0" & vbTab & "0" & vbTab & "50000"
        ObjStrOldDatTbl(411) = "15040" & vbTab & "34" & vbTab & "本則税率" & vbTab & "トラック" & vbTab & "自家用21t以下" & vbTab & "0" & vbTab & "0" & vbTab & "52500"
        ObjStrOldDatTbl(412) = "15040" & vbTab & "35" & vbTab & "本則税率" & vbTab & "トラック" & vbTab & "自家用22t以下" & vbTab & "0" & vbTab & "0" & vbTab & "55000"
        ObjStrOldDatTbl(413) = "15040" & vbTab & "36" & vbTab & "本則税率" & vbTab & "トラック" & vbTab & "自家用23t以下" & vbTab & "0" & vbTab & "0" & vbTab & "57500"
        ' 24t is 24 × 2500 = 60000.
        ObjStrOldDatTbl(414) = "15040" & vbTab & "37" & vbTab & "本則税率" & vbTab & "トラック" & vbTab & "自家用24t以下" & vbTab & "0" & vbTab & "0" & vbTab & "60000"
        ObjStrOldDatTbl(415) = "15040" & vbTab & "38" & vbTab & "本則税率" & vbTab & "トラック" & vbTab & "自家用25t以下" & vbTab & "0" & vbTab & "0" & vbTab & "62500"
        ObjStrOldDatTbl(416) = "15040" & vbTab & "39" & vbTab & "本則税率" & vbTab & "トラック" & vbTab & "自家用26t以下" & vbTab & "0" & vbTab & "0" & vbTab & "65000"
        ObjStrOldDatTbl(417) = "15040" & vbTab & "40" & vbTab & "本則税率" & vbTab & "トラック" & vbTab & "自家用27t以下" & vbTab & "0" & vbTab & "0" & vbTab & "67500"
        ObjStrOldDatTbl(418) = "15040" & vbTab & "41" & vbTab & "本則税率" & vbTab & "トラック" & vbTab & "自家用28t以下" & vbTab & "0" & vbTab & "0" & vbTab & "70000"
        ' This ends 自家用 trucks at number 42, index 377 + 42 = 419.
        ObjStrOldDatTbl(419) = "15040" & vbTab & "42" & vbTab & "本則税率" & vbTab & "トラック" & vbTab & "自家用29t以下" & vbTab & "0" & vbTab & "0" & vbTab & "72500"

        ' Under 15040, every 事業用 truck row carries the same amounts as the 自家用 row for the same
        ' band. For example, 1t is 0 / 5000 / 2500 in both and 4t is 0 / 0 / 10000 in both.
        ' Changing one side alone makes the two uses differ at that band.
        ObjStrOldDatTbl(420) = "15040" & vbTab & "43" & vbTab & "本則税率" & vbTab & "トラック" & vbTab & "事業用1t以下" & vbTab & "0" & vbTab & "5000" & vbTab & "2500"
        ObjStrOldDatTbl(421) = "15040" & vbTab & "44" & vbTab & "本則税率" & vbTab & "トラック" & vbTab & "事業用2t以下" & vbTab & "0" & vbTab & "10000" & vbTab & "5000"
        ObjStrOldDatTbl(422) = "15040" & vbTab & "45" & vbTab & "本則税率" & vbTab & "トラック" & vbTab & "事業用2.5t以下" & vbTab & "0" & vbTab & "15000" & vbTab & "7500"
        ObjStrOldDatTbl(423) = "15040" & vbTab & "46" & vbTab & "本則税率" & vbTab & "トラック" & vbTab & "事業用3t以下" & vbTab & "0" & vbTab & "15000" & vbTab & "7500"
        ' 4t is 0, 0 and 10000, the same as the 自家用 4t row at ObjStrOldDatTbl(394).
        ObjStrOldDatTbl(424) = "15040" & vbTab & "47" & vbTab & "本則税率" & vbTab & "トラック" & vbTab & "事業用4t以下" & vbTab & "0" & vbTab & "0" & vbTab & "10000"
        ObjStrOldDatTbl(425) = "15040" & vbTab & "48" & vbTab & "本則税率" & vbTab & "トラック" & vbTab & "事業用5t以下" & vbTab & "0" & vbTab & "0" & vbTab & "12500"
        ObjStrOldDatTbl(426) = "15040" & vbTab & "49" & vbTab & "本則税率" & vbTab & "トラック" & vbTab & "事業用6t以下" & vbTab & "0" & vbTab & "0" & vbTab & "15000"
        ObjStrOldDatTbl(427) = "15040" & vbTab & "50" & vbTab & "本則税率" & vbTab & "トラック" & vbTab & "事業用7t以下" & vbTab & "0" & vbTab & "0" & vbTab & "17500"
        ObjStrOldDatTbl(428) = "15040" & vbTab & "51" & vbTab & "本則税率" & vbTab & "トラック" & vbTab & "事業用8t以下" & vbTab & "0" & vbTab & "0" & vbTab & "20000"
        ' 9t is 22500, the same as ObjStrOldDatTbl(399).
        ObjStrOldDatTbl(429) = "15040" & vbTab & "52" & vbTab & "本則税率" & vbTab & "トラック" & vbTab & "事業用9t以下" & vbTab & "0" & vbTab & "0" & vbTab & "22500"
        ObjStrOldDatTbl(430) = "15040" & vbTab & "53" & vbTab & "本則税率" & vbTab & "トラック" & vbTab & "事業用10t以下" & vbTab & "0" & vbTab & "0" & vbTab & "25000"
        ObjStrOldDatTbl(431) = "15040" & vbTab & "54" & vbTab & "本則税率" & vbTab & "トラック" & vbTab & "事業用11t以下" & vbTab & "0" & vbTab & "0" & vbTab & "27500"
        ObjStrOldDatTbl(432) = "15040" & vbTab & "55" & vbTab & "本則税率" & vbTab & "トラック" & vbTab & "事業用12t以下" & vbTab & "0" & vbTab & "0" & vbTab & "30000"
        ObjStrOldDatTbl(433) = "15040" & vbTab & "56" & vbTab & "本則税率" & vbTab & "トラック" & vbTab & "事業用13t以下" & vbTab & "0" & vbTab & "0" & vbTab & "32500"
        ' 14t is 35000.
        ObjStrOldDatTbl(434) = "15040" & vbTab & "57" & vbTab & "本則税率" & vbTab & "トラック" & vbTab & "事業用14t以下" & vbTab & "0" & vbTab & "0" & vbTab & "35000"
        ObjStrOldDatTbl(435) = "15040" & vbTab & "58" & vbTab & "本則税率" & vbTab & "トラック" & vbTab & "事業用15t以下" & vbTab & "0" & vbTab & "0" & vbTab & "37500"
        ObjStrOldDatTbl(436) = "15040" & vbTab & "59" & vbTab & "本則税率" & vbTab & "トラック" & vbTab & "事業用16t以下" & vbTab & "0" & vbTab & "0" & vbTab & "40000"
        ObjStrOldDatTbl(437) = "15040" & vbTab & "60" & vbTab & "本則税率" & vbTab & "トラック" & vbTab & "事業用17t以下" & vbTab & "0" & vbTab & "0" & vbTab & "42500"
        ObjStrOldDatTbl(438) = "15040" & vbTab & "61" & vbTab & "本則税率" & vbTab & "トラック" & vbTab & "事業用18t以下" & vbTab & "0" & vbTab & "0" & vbTab & "45000"
        ObjStrOldDatTbl(439) = "15040" & vbTab & "62" & vbTab & "本則税率" & vbTab & "トラック" & vbTab & "事業用19t以下" & vbTab & "0" & vbTab & "0" & vbTab & "47500"
        ' 20t is 50000.
        ObjStrOldDatTbl(440) = "15040" & vbTab & "63" & vbTab & "本則税率" & vbTab & "トラック" & vbTab & "事業用20t以下" & vbTab & "0" & vbTab & "0" & vbTab & "50000"
        ObjStrOldDatTbl(441) = "15040" & vbTab & "64" & vbTab & "本則税率" & vbTab & "トラック" & vbTab & "事業用21t以下" & vbTab & "0" & vbTab & "0" & vbTab & "52500"
        ObjStrOldDatTbl(442) = "15040" & vbTab & "65" & vbTab & "本則税率" & vbTab & "トラック" & vbTab & "事業用22t以下" & vbTab & "0" & vbTab & "0" & vbTab & "55000"
        ObjStrOldDatTbl(443) = "15040" & vbTab & "66" & vbTab & "本則税率" & vbTab & "トラック" & vbTab & "事業用23t以下" & vbTab & "0" & vbTab & "0" & vbTab & "57500"
        ObjStrOldDatTbl(444) = "15040" & vbTab & "67" & vbTab & "本則税率" & vbTab & "トラック" & vbTab & "事業用24t以下" & vbTab & "0" & vbTab & "0" & vbTab & "60000"
        ' 25t is 62500.
        ObjStrOldDatTbl(445) = "15040" & vbTab & "68" & vbTab & "本則税率" & vbTab & "トラック" & vbTab & "事業用25t以下" & vbTab & "0" & vbTab & "0" & vbTab & "62500"
        ObjStrOldDatTbl(446) = "15040" & vbTab & "69" & vbTab & "本則税率" & vbTab & "トラック" & vbTab & "事業用26t以下" & vbTab & "0" & vbTab & "0" & vbTab & "65000"
        ObjStrOldDatTbl(447) = "15040" & vbTab & "70" & vbTab & "本則税率" & vbTab & "トラック" & vbTab & "事業用27t以下" & vbTab & "0" & vbTab & "0" & vbTab & "67500"
        ObjStrOldDatTbl(448) = "15040" & vbTab & "71" & vbTab & "本則税率" & vbTab & "トラック" & vbTab & "事業用28t以下" & vbTab & "0" & vbTab & "0" & vbTab & "70000"
        ' This ends 事業用 trucks at number 72, index 377 + 72 = 449.
        ObjStrOldDatTbl(449) = "15040" & vbTab & "72" & vbTab & "本則税率" & vbTab & "トラック" & vbTab & "事業用29t以下" & vbTab & "0" & vbTab & "0" & vbTab & "72500"

        ' Under 15040 the 特種用途 自家用 and 事業用 rows are also identical band for band. The second
        ' amount is 5000 per tonne and the third is half of it, so 20t gives 100000 and 50000.
        ObjStrOldDatTbl(450) = "15040" & vbTab & "73" & vbTab & "本則税率" & vbTab & "特種用途" & vbTab & "自家用1t以下" & vbTab & "0" & vbTab & "5000" & vbTab & "2500"
        ' 2t gives 10000 and 5000. Up to 3t these match the truck 自家用 rows of this code; past 3t
        ' the truck second amount is 0, while 特種用途 keeps one.
        ObjStrOldDatTbl(451) = "15040" & vbTab & "74" & vbTab & "本則税率" & vbTab & "特種用途" & vbTab & "自家用2t以下" & vbTab & "0" & vbTab & "10000" & vbTab & "5000"
        ObjStrOldDatTbl(452) = "15040" & vbTab & "75" & vbTab & "本則税率" & vbTab & "特種用途" & vbTab & "自家用3t以下" & vbTab & "0" & vbTab & "15000" & vbTab & "7500"
        ObjStrOldDatTbl(453) = "15040" & vbTab & "76" & vbTab & "本則税率" & vbTab & "特種用途" & vbTab & "自家用4t以下" & vbTab & "0" & vbTab & "20000" & vbTab & "10000"
        ObjStrOldDatTbl(454) = "15040" & vbTab & "77" & vbTab & "本則税率" & vbTab & "特種用途" & vbTab & "自家用5t以下" & vbTab & "0" & vbTab & "25000" & vbTab & "12500"
        ObjStrOldDatTbl(455) = "15040" & vbTab & "78" & vbTab & "本則税率" & vbTab & "特種用途" & vbTab & "自家用6t以下" & vbTab & "0" & vbTab & "30000" & vbTab & "15000"
        ObjStrOldDatTbl(456) = "15040" & vbTab & "79" & vbTab & "本則税率" & vbTab & "特種用途" & vbTab & "自家用7t以下" & vbTab & "0" & vbTab & "35000" & vbTab & "17500"
        ' 8t is 8 × 5000 = 40000 and 20000.
        ObjStrOldDatTbl(457) = "15040" & vbTab & "80" & vbTab & "本則税率" & vbTab & "特種用途" & vbTab & "自家用8t以下" & vbTab & "0" & vbTab & "40000" & vbTab & "20000"
        ObjStrOldDatTbl(458) = "15040" & vbTab & "81" & vbTab & "本則税率" & vbTab & "特種用途" & vbTab & "自家用9t以下" & vbTab & "0" & vbTab & "45000" & vbTab & "22500"
        ObjStrOldDatTbl(459) = "15040" & vbTab & "82" & vbTab & "本則税率" & vbTab & "特種用途" & vbTab & "自家用10t以下" & vbTab & "0" & vbTab & "50000" & vbTab & "25000"
        ObjStrOldDatTbl(460) = "15040" & vbTab & "83" & vbTab & "本則税率" & vbTab & "特種用途" & vbTab & "自家用11t以下" & vbTab & "0" & vbTab & "55000" & vbTab & "27500"
        ObjStrOldDatTbl(461) = "15040" & vbTab & "84" & vbTab & "本則税率" & vbTab & "特種用途" & vbTab & "自家用12t以下" & vbTab & "0" & vbTab & "60000" & vbTab & "30000"
        ObjStrOldDatTbl(462) = "15040" & vbTab & "85" & vbTab & "本則税率" & vbTab & "特種用途" & vbTab & "自家用13t以下" & vbTab & "0" & vbTab & "65000" & vbTab & "32500"
        ' 14t gives 70000 and 35000.
        ObjStrOldDatTbl(463) = "15040" & vbTab & "86" & vbTab & "本則税率" & vbTab & "特種用途" & vbTab & "自家用14t以下" & vbTab & "0" & vbTab & "70000" & vbTab & "35000"
        ObjStrOldDatTbl(464) = "15040" & vbTab & "87" & vbTab & "本則税率" & vbTab & "特種用途" & vbTab & "自家用15t以下" & vbTab & "0" & vbTab & "75000" & vbTab & "37500"
        ObjStrOldDatTbl(465) = "15040" & vbTab & "88" & vbTab & "本則税率" & vbTab & "特種用途" & vbTab & "自家用16t以下" & vbTab & "0" & vbTab & "80000" & vbTab & "40000"
        ObjStrOldDatTbl(466) = "15040" & vbTab & "89" & vbTab & "本則税率" & vbTab & "特種用途" & vbTab & "自家用17t以下" & vbTab & "0" & vbTab & "85000" & vbTab & "42500"
        ObjStrOldDatTbl(467) = "15040" & vbTab & "90" & vbTab & "本則税率" & vbTab & "特種用途" & vbTab & "自家用18t以下" & vbTab & "0" & vbTab & "90000" & vbTab & "45000"
        ObjStrOldDatTbl(468) = "15040" & vbTab & "91" & vbTab & "本則税率" & vbTab & "特種用途" & vbTab & "自家用19t以下" & vbTab & "0" & vbTab & "95000" & vbTab & "47500"
        ' 20t gives 100000 and 50000 at number 92.
        ObjStrOldDatTbl(469) = "15040" & vbTab & "92" & vbTab & "本則税率" & vbTab & "特種用途" & vbTab & "自家用20t以下" & vbTab & "0" & vbTab & "100000" & vbTab & "50000"
        ' 事業用 1t gives 5000 and 2500, equal to the 自家用 1t row at ObjStrOldDatTbl(450).
        ObjStrOldDatTbl(470) = "15040" & vbTab & "93" & vbTab & "本則税率" & vbTab & "特種用途" & vbTab & "事業用1t以下" & vbTab & "0" & vbTab & "5000" & vbTab & "2500"
        ObjStrOldDatTbl(471) = "15040" & vbTab & "94" & vbTab & "本則税率" & vbTab & "特種用途" & vbTab & "事業用2t以下" & vbTab & "0" & vbTab & "10000" & vbTab & "5000"
        ObjStrOldDatTbl(472) = "15040" & vbTab & "95" & vbTab & "本則税率" & vbTab & "特種用途" & vbTab & "事業用3t以下" & vbTab & "0" & vbTab & "15000" & vbTab & "7500"
        ObjStrOldDatTbl(473) = "15040" & vbTab & "96" & vbTab & "本則税率" & vbTab & "特種用途" & vbTab & "事業用4t以下" & vbTab & "0" & vbTab & "20000" & vbTab & "10000"
        ObjStrOldDatTbl(474) = "15040" & vbTab & "97" & vbTab & "本則税率" & vbTab & "特種用途" & vbTab & "事業用5t以下" & vbTab & "0" & vbTab & "25000" & vbTab & "12500"
        ObjStrOldDatTbl(475) = "15040" & vbTab & "98" & vbTab & "本則税率" & vbTab & "特種用途" & vbTab & "事業用6t以下" & vbTab & "0" & vbTab & "30000" & vbTab & "15000"
        ObjStrOldDatTbl(476) = "15040" & vbTab & "99" & vbTab & "本則税率" & vbTab & "特種用途" & vbTab & "事業用7t以下" & vbTab & "0" & vbTab & "35000" & vbTab & "17500"
        ' 8t gives 40000 and 20000, the same as the 自家用 8t row 20 indices earlier.
        ObjStrOldDatTbl(477) = "15040" & vbTab & "100" & vbTab & "本則税率" & vbTab & "特種用途" & vbTab & "事業用8t以下" & vbTab & "0" & vbTab & "40000" & vbTab & "20000"
        ObjStrOldDatTbl(478) = "15040" & vbTab & "101" & vbTab & "本則税率" & vbTab & "特種用途" & vbTab & "事業用9t以下" & vbTab & "0" & vbTab & "45000" & vbTab & "22500"
        ObjStrOldDatTbl(479) = "15040" & vbTab & "102" & vbTab & "本則税率" & vbTab & "特種用途" & vbTab & "事業用10t以下" & vbTab & "0" & vbTab & "50000" & vbTab & "25000"
        ObjStrOldDatTbl(480) = "15040" & vbTab & "103" & vbTab & "本則税率" & vbTab & "特種用途" & vbTab & "事業用11t以下" & vbTab & "0" & vbTab & "55000" & vbTab & "27500"
        ObjStrOldDatTbl(481) = "15040" & vbTab & "104" & vbTab & "本則税率" & vbTab & "特種用途" & vbTab & "事業用12t以下" & vbTab & "0" & vbTab & "60000" & vbTab & "30000"
        ObjStrOldDatTbl(482) = "15040" & vbTab & "105" & vbTab & "本則税率" & vbTab & "特種用途" & vbTab & "事業用13t以下" & vbTab & "0" & vbTab & "65000" & vbTab & "32500"
        ' 14t gives 70000 and 35000.
        ObjStrOldDatTbl(483) = "15040" & vbTab & "106" & vbTab & "本則税率" & vbTab & "特種用途" & vbTab & "事業用14t以下" & vbTab & "0" & vbTab & "70000" & vbTab & "35000"
        ObjStrOldDatTbl(484) = "15040" & vbTab & "107" & vbTab & "本則税率" & vbTab & "特種用途" & vbTab & "事業用15t以下" & vbTab & "0" & vbTab & "75000" & vbTab & "37500"
        ObjStrOldDatTbl(485) = "15040" & vbTab & "108" & vbTab & "本則税率" & vbTab & "特種用途" & vbTab & "事業用16t以下" & vbTab & "0" & vbTab & "80000" & vbTab & "40000"
        ObjStrOldDatTbl(486) = "15040" & vbTab & "109" & vbTab & "本則税率" & vbTab & "特種用途" & vbTab & "事業用17t以下" & vbTab & "0" & vbTab & "85000" & vbTab & "42500"
        ObjStrOldDatTbl(487) = "15040" & vbTab & "110" & vbTab & "本則税率" & vbTab & "特種用途" & vbTab & "事業用18t以下" & vbTab & "0" & vbTab & "90000" & vbTab & "45000"
        ObjStrOldDatTbl(488) = "15040" & vbTab & "111" & vbTab & "本則税率" & vbTab & "特種用途" & vbTab & "事業用19t以下" & vbTab & "0" & vbTab & "95000" & vbTab & "47500"
        ' 20t gives 100000 and 50000, number 112 at index 377 + 112 = 489.
        ObjStrOldDatTbl(489) = "15040" & vbTab & "112" & vbTab & "本則税率" & vbTab & "特種用途" & vbTab & "事業用20t以下" & vbTab & "0" & vbTab & "100000" & vbTab & "50000"

        ' Under 15040, bus 自家用 and 事業用 share 2500 per tonne. This matches the 15040 truck third
        ' column, where 自家用 and 事業用 are also equal.
        ObjStrOldDatTbl(490) = "15040" & vbTab & "113" & vbTab & "本則税率" & vbTab & "バス(定員11人以上)" & vbTab & "自家用1t以下" & vbTab & "0" & vbTab & "0" & vbTab & "2500"
        ' 2t is 2 × 2500 = 5000.
        ObjStrOldDatTbl(491) = "15040" & vbTab & "114" & vbTab & "本則税率" & vbTab & "バス(定員11人以上)" & vbTab & "自家用2t以下" & vbTab & "0" & vbTab & "0" & vbTab & "5000"
        ' 3t is 7500, equal to the truck 3t third amount at ObjStrOldDatTbl(393).
        ObjStrOldDatTbl(492) = "15040" & vbTab & "115" & vbTab & "本則税率" & vbTab & "バス(定員11人以上)" & vbTab & "自家用3t以下" & vbTab & "0" & vbTab & "0" & vbTab & "7500"
        ObjStrOldDatTbl(493) = "15040" & vbTab & "116" & vbTab & "本則税率" & vbTab & "バス(定員11人以上)" & vbTab & "自家用以下トラックに同じ" & vbTab & "0" & vbTab & "0" & vbTab & "0"
        ' The 事業用 bus figure at 1t is 2500, the same as the 自家用 bus row at index 490.
        ObjStrOldDatTbl(494) = "15040" & vbTab & "117" & vbTab & "本則税率" & vbTab & "バス(定員11人以上)" & vbTab & "事業用1t以下" & vbTab & "0" & vbTab & "0" & vbTab & "2500"
        ObjStrOldDatTbl(495) = "15040" & vbTab & "118" & vbTab & "本則税率" & vbTab & "バス(定員11人以上)" & vbTab & "事業用2t以下" & vbTab & "0" & vbTab & "0" & vbTab & "5000"
        ' 3t is 7500, the same as the 事業用 truck 3t third at ObjStrOldDatTbl(423).
        ObjStrOldDatTbl(496) = "15040" & vbTab & "119" & vbTab & "本則税率" & vbTab & "バス(定員11人以上)" & vbTab & "事業用3t以下" & vbTab & "0" & vbTab & "0" & vbTab & "7500"
        ObjStrOldDatTbl(497) = "15040" & vbTab & "120" & vbTab & "本則税率" & vbTab & "バス(定員11人以上)" & vbTab & "事業用以下トラックに同じ" & vbTab & "0" & vbTab & "0" & vbTab & "0"

        ' From 15040 on, 小型２輪 rows are 0 in every column. Only 15010 to 15030 give this kind a
        ' figure.
        ObjStrOldDatTbl(498) = "15040" & vbTab & "121" & vbTab & "本則税率" & vbTab & "小型２輪" & vbTab & "自家用" & vbTab & "0" & vbTab & "0" & vbTab & "0"
        ' The 小型２輪 自家用 row is number 121, at index 377 + 121 = 498.
        ObjStrOldDatTbl(499) = "15040" & vbTab & "122" & vbTab & "本則税率" & vbTab & "小型２輪" & vbTab & "事業用" & vbTab & "0" & vbTab & "0" & vbTab & "0"

        ' The 2輪 自家用 row is number 123, at index 500.
        ObjStrOldDatTbl(500) = "15040" & vbTab & "123" & vbTab & "本則税率" & vbTab & "軽(検査対象外)2輪" & vbTab & "自家用" & vbTab & "0" & vbTab & "0" & vbTab & "0"
        ObjStrOldDatTbl(501) = "15040" & vbTab & "124" & vbTab & "本則税率" & vbTab & "軽(検査対象外)2輪" & vbTab & "事業用" & vbTab & "0" & vbTab & "0" & vbTab & "0"

        ' The その他 rows are numbers 125 and 126, at indices 502 and 503.
        ObjStrOldDatTbl(502) = "15040" & vbTab & "125" & vbTab & "本則税率" & vbTab & "軽(検査対象外)その他" & vbTab & "自家用" & vbTab & "0" & vbTab & "0" & vbTab & "0"
        ObjStrOldDatTbl(503) = "15040" & vbTab & "126" & vbTab & "本則税率" & vbTab & "軽(検査対象外)その他" & vbTab & "事業用" & vbTab & "0" & vbTab & "0" & vbTab & "0"

        ' 7,500 in the first column is the same figure as the 0.5t passenger row of this code. The
        ' 自家用 and 事業用 rows below are both 5000 in the second column.
        ObjStrOldDatTbl(504) = "15040" & vbTab & "127" & vbTab & "本則税率" & vbTab & "軽(検査対象車)" & vbTab & "自家用乗用" & vbTab & "7,500" & vbTab & "0" & vbTab & "0"
        ' 5000 here and 7,500 in the row above keep the ratio 7,500 = 1.5 × 5000, as 9,900 and
        ' 6600 do under 15030.
        ObjStrOldDatTbl(505) = "15040" & vbTab & "128" & vbTab & "本則税率" & vbTab & "軽(検査対象車)" & vbTab & "自家用" & vbTab & "0" & vbTab & "5000" & vbTab & "0"
        ' This is the last 15040 row: number 129 at index 377 + 129 = 506, with 15050 starting at
        ' 507.
        ObjStrOldDatTbl(506) = "15040" & vbTab & "129" & vbTab & "本則税率" & vbTab & "軽(検査対象車)" & vbTab & "事業用" & vbTab & "0" & vbTab & "5000" & vbTab & "0"


        ' The first and second amounts are the 15040 figures × 0.75, cut down to a multiple of
        ' 100. 7,500 × 0.75 = 5,625 gives 5,600. 5000 × 0.75 = 3,750 gives 3,700. At 3t, 45,000 ×
        ' 0.75 = 33,750 gives 33,700. The third amount is 0 here, even though 15040 has 2500 for
        ' this band.
        ObjStrOldDatTbl(507) = "15050" & vbTab & "1" & vbTab & "25%減" & vbTab & "乗用(定員10人以下)" & vbTab & "自家用0.5t以下" & vbTab & "5,600" & vbTab & "3700" & vbTab & "0"
        ' At 1t, 15,000 × 0.75 = 11,250, cut to 11,200, and 10000 × 0.75 = 7500 exactly.
        ObjStrOldDatTbl(508) = "15050" & vbTab & "2" & vbTab & "25%減" & vbTab & "乗用(定員10人以下)" & vbTab & "自家用1t以下" & vbTab & "11,200" & vbTab & "7500" & vbTab & "0"
        ' At 1.5t, 22,500 × 0.75 = 16,875, cut to 16,800, and 15000 × 0.75 = 11,250, cut to
        ' 11,200.
        ObjStrOldDatTbl(509) = "15050" & vbTab & "3" & vbTab & "25%減" & vbTab & "乗用(定員10人以下)" & vbTab & "自家用1.5t以下" & vbTab & "16,800" & vbTab & "11200" & vbTab & "0"
        ' At 2t, 30,000 × 0.75 = 22,500 and 20000 × 0.75 = 15000, both exact.
        ObjStrOldDatTbl(510) = "15050" & vbTab & "4" & vbTab & "25%減" & vbTab & "乗用(定員10人以下)" & vbTab & "自家用2t以下" & vbTab & "22,500" & vbTab & "15000" & vbTab & "0"
        ' At 2.5t, 37,500 × 0.75 = 28,125, cut to 28,100, and 25000 × 0.75 = 18,750, cut to
        ' 18,700. Each amount is cut on its own, so 28,100 is not 1.5 × 18,700 (28,050).
        ObjStrOldDatTbl(511) = "15050" & vbTab & "5" & vbTab & "25%減" & vbTab & "乗用(定員10人以下)" & vbTab & "自家用2.5t以下" & vbTab & "28,100" & vbTab & "18700" & vbTab & "0"
        ' At 3t the second amount is 30000 × 0.75 = 22500 exactly.
        ObjStrOldDatTbl(512) = "15050" & vbTab & "6" & vbTab & "25%減" & vbTab & "乗用(定員10人以下)" & vbTab & "自家用3t以下" & vbTab & "33,700" & vbTab & "22500" & vbTab & "0"
        ' 事業用 passenger figures follow the same rule on the 15040 third column. 2500 × 0.75 =
        ' 1,875 gives 1800. 12500 × 0.75 = 9,375 gives 9300 at 2.5t.
        ObjStrOldDatTbl(513) = "15050" & vbTab & "7" & vbTab & "25%減" & vbTab & "乗用(定員10人以下)" & vbTab & "事業用0.5t以下" & vbTab & "0" & vbTab & "0" & vbTab & "1800"
        ' At 1t, 5000 × 0.75 = 3750, cut to 3700.
        ObjStrOldDatTbl(514) = "15050" & vbTab & "8" & vbTab & "25%減" & vbTab & "乗用(定員10人以下)" & vbTab & "事業用1t以下" & vbTab & "0" & vbTab & "0" & vbTab & "3700"
        ' At 1.5t, 7500 × 0.75 = 5625, cut to 5600.
        ObjStrOldDatTbl(515) = "15050" & vbTab & "9" & vbTab & "25%減" & vbTab & "乗用(定員10人以下)" & vbTab & "事業用1.5t以下" & vbTab & "0" & vbTab & "0" & vbTab & "5600"
        ' At 2t, 10000 × 0.75 = 7500 exactly.
        ObjStrOldDatTbl(516) = "15050" & vbTab & "10" & vbTab & "25%減" & vbTab & "乗用(定員10人以下)" & vbTab & "事業用2t以下" & vbTab & "0" & vbTab & "0" & vbTab & "7500"
        ObjStrOldDatTbl(517) = "15050" & vbTab & "11" & vbTab & "25%減" & vbTab & "乗用(定員10人以下)" & vbTab & "事業用2.5t以下" & vbTab & "0" & vbTab & "0" & vbTab & "9300"
        ' At 3t, 15000 × 0.75 = 11,250 gives 11200. It is the same cut-to-100 rule as the 自家用 rows
        ' above.
        ObjStrOldDatTbl(518) = "15050" & vbTab & "12" & vbTab & "25%減" & vbTab & "乗用(定員10人以下)" & vbTab & "事業用3t以下" & vbTab & "0" & vbTab & "0" & vbTab & "11200"

        ' The third amount follows 15040 × 0.75 cut to 100: at 7t, 17500 × 0.75 = 13,125 gives
        ' 13100. The second amount does not follow that rule. It has figures up to 8t, while 15040
        ' has 0 from 4t on. At 4t this row has 15000 against 0 in 15040, so these figures cannot
        ' be recomputed from 15040 alone.
        ObjStrOldDatTbl(519) = "15050" & vbTab & "13" & vbTab & "25%減" & vbTab & "トラック" & vbTab & "自家用1t以下" & vbTab & "0" & vbTab & "3700" & vbTab & "1800"
        ' At 2t the third amount is 5000 × 0.75 = 3750, cut to 3700, and the second is 10000 ×
        ' 0.75 = 7500.
        ObjStrOldDatTbl(520) = "15050" & vbTab & "14" & vbTab & "25%減" & vbTab & "トラック" & vbTab & "自家用2t以下" & vbTab & "0" & vbTab & "7500" & vbTab & "3700"
        ' At 2.5t, 7500 × 0.75 = 5625, cut to 5600, and 15000 × 0.75 = 11250, cut to 11200.
        ObjStrOldDatTbl(521) = "15050" & vbTab & "15" & vbTab & "25%減" & vbTab & "トラック" & vbTab & "自家用2.5t以下" & vbTab & "0" & vbTab & "11200" & vbTab & "5600"
        ' 3t repeats the 2.5t figures, as the 15040 rows do.
        ObjStrOldDatTbl(522) = "15050" & vbTab & "16" & vbTab & "25%減" & vbTab & "トラック" & vbTab & "自家用3t以下" & vbTab & "0" & vbTab & "11200" & vbTab & "5600"
        ' At 4t the second amount 15000 is 20000 × 0.75, the 15040 特種用途 4t figure, and it equals
        ' the 特種用途 row of this code at ObjStrOldDatTbl(582). The third is 10000 × 0.75 = 7500.
        ObjStrOldDatTbl(523) = "15050" & vbTab & "17" & vbTab & "25%減" & vbTab & "トラック" & vbTab & "自家用4t以下" & vbTab & "0" & vbTab & "15000" & vbTab & "7500"
        ' At 5t, 12500 × 0.75 = 9375, cut to 9300. The second is 25000 × 0.75 = 18750, cut to
        ' 18700.
        ObjStrOldDatTbl(524) = "15050" & vbTab & "18" & vbTab & "25%減" & vbTab & "トラック" & vbTab & "自家用5t以下" & vbTab & "0" & vbTab & "18700" & vbTab & "9300"
        ' At 6t, 15000 × 0.75 = 11250, cut to 11200, and the second is 30000 × 0.75 = 22500.
        ObjStrOldDatTbl(525) = "15050" & vbTab & "19" & vbTab & "25%減" & vbTab & "トラック" & vbTab & "自家用6t以下" & vbTab & "0" & vbTab & "22500" & vbTab & "11200"
        ObjStrOldDatTbl(526) = "15050" & vbTab & "20" & vbTab & "25%減" & vbTab & "トラック" & vbTab & "自家用7t以下" & vbTab & "0" & vbTab & "26200" & vbTab & "13100"
        ObjStrOldDatTbl(527) = "15050" & vbTab & "21" & vbTab & "25%減" & vbTab & "トラック" & vbTab & "自家用8t以下" & vbTab & "0" & vbTab & "30000" & vbTab & "15000"
        ' At 9t the second amount is 0, and the third is 22500 × 0.75 = 16875, cut to 16800.
        ObjStrOldDatTbl(528) = "15050" & vbTab & "22" & vbTab & "25%減" & vbTab & "トラック" & vbTab & "自家用9t以下" & vbTab & "0" & vbTab & "0" & vbTab & "16800"
        ObjStrOldDatTbl(529) = "15050" & vbTab & "23" & vbTab & "25%減" & vbTab & "トラック" & vbTab & "自家用10t以下" & vbTab & "0" & vbTab & "0" & vbTab & "18700"
        ObjStrOldDatTbl(530) = "15050" & vbTab & "24" & vbTab & "25%減" & vbTab & "トラック" & vbTab & "自家用11t以下" & vbTab & "0" & vbTab & "0" & vbTab & "20600"
        ' At 12t, 30000 × 0.75 = 22500 exactly.
        ObjStrOldDatTbl(531) = "15050" & vbTab & "25" & vbTab & "25%減" & vbTab & "トラック" & vbTab & "自家用12t以下" & vbTab & "0" & vbTab & "0" & vbTab & "22500"
        ObjStrOldDatTbl(532) = "15050" & vbTab & "26" & vbTab & "25%減" & vbTab & "トラック" & vbTab & "自家用13t以下" & vbTab & "0" & vbTab & "0" & vbTab & "24300"
        ObjStrOldDatTbl(533) = "15050" & vbTab & "27" & vbTab & "25%減" & vbTab & "トラック" & vbTab & "自家用14t以下" & vbTab & "0" & vbTab & "0" & vbTab & "26200"
        ObjStrOldDatTbl(534) = "15050" & vbTab & "28" & vbTab & "25%減" & vbTab & "トラック" & vbTab & "自家用15t以下" & vbTab & "0" & vbTab & "0" & vbTab & "28100"
        ObjStrOldDatTbl(535) = "15050" & vbTab & "29" & vbTab & "25%減" & vbTab & "トラック" & vbTab & "自家用16t以下" & vbTab & "0" & vbTab & "0" & vbTab & "30000"
        ' At 17t, 42500 × 0.75 = 31875, cut to 31800.
        ObjStrOldDatTbl(536) = "15050" & vbTab & "30" & vbTab & "25%減" & vbTab & "トラック" & vbTab & "自家用17t以下" & vbTab & "0" & vbTab & "0" & vbTab & "31800"
        ObjStrOldDatTbl(537) = "15050" & vbTab & "31" & vbTab & "25%減" & vbTab & "トラック" & vbTab & "自家用18t以下" & vbTab & "0" & vbTab & "0" & vbTab & "33700"
        ObjStrOldDatTbl(538) = "15050" & vbTab & "32" & vbTab & "25%減" & vbTab & "トラック" & vbTab & "自家用19t以下" & vbTab & "0" & vbTab & "0" & vbTab & "35600"
        ObjStrOldDatTbl(539) = "15050" & vbTab & "33" & vbTab & "25%減" & vbTab & "トラック" & vbTab & "自家用20t以下" & vbTab & "0" & vbTab & "0" & vbTab & "37500"
        ObjStrOldDatTbl(540) = "15050" & vbTab & "34" & vbTab & "25%減" & vbTab & "トラック" & vbTab & "自家用21t以下" & vbTab & "0" & vbTab & "0" & vbTab & "39300"
        ' At 22t, 55000 × 0.75 = 41250, cut to 41200.
        ObjStrOldDatTbl(541) = "15050" & vbTab & "35" & vbTab & "25%減" & vbTab & "トラック" & vbTab & "自家用22t以下" & vbTab & "0" & vbTab & "0" & vbTab & "41200"
        ObjStrOldDatTbl(542) = "15050" & vbTab & "36" & vbTab & "25%減" & vbTab & "トラック" & vbTab & "自家用23t以下" & vbTab & "0" & vbTab & "0" & vbTab & "43100"
        ObjStrOldDatTbl(543) = "15050" & vbTab & "37" & vbTab & "25%減" & vbTab & "トラック" & vbTab & "自家用24t以下" & vbTab & "0" & vbTab & "0" & vbTab & "45000"
        ObjStrOldDatTbl(544) = "15050" & vbTab & "38" & vbTab & "25%減" & vbTab & "トラック" & vbTab & "自家用25t以下" & vbTab & "0" & vbTab & "0" & vbTab & "46800"
        ObjStrOldDatTbl(545) = "15050" & vbTab & "39" & vbTab & "25%減" & vbTab & "トラック" & vbTab & "自家用26t以下" & vbTab & "0" & vbTab & "0" & vbTab & "48700"
        ' At 27t, 67500 × 0.75 = 50625, cut to 50600.
        ObjStrOldDatTbl(546) = "15050" & vbTab & "40" & vbTab & "25%減" & vbTab & "トラック" & vbTab & "自家用27t以下" & vbTab & "0" & vbTab & "0" & vbTab & "50600"
        ObjStrOldDatTbl(547) = "15050" & vbTab & "41" & vbTab & "25%減" & vbTab & "トラック" & vbTab & "自家用28t以下" & vbTab & "0" & vbTab & "0" & vbTab & "52500"
        ' At 29t, 72500 × 0.75 = 54375, cut to 54300. This is number 42 at index 506 + 42 = 548.
        ObjStrOldDatTbl(548) = "15050" & vbTab & "42" & vbTab & "25%減" & vbTab & "トラック" & vbTab & "自家用29t以下" & vbTab & "0" & vbTab & "0" & vbTab & "54300"

        ' Under 15050 the 事業用 truck rows carry the same figures as the 自家用 rows band for band (1t:
        ' 3700 / 1800, 8t: 30000 / 15000). This mirrors 15040.
        ObjStrOldDatTbl(549) = "15050" & vbTab & "43" & vbTab & "25%減" & vbTab & "トラック" & vbTab & "事業用1t以下" & vbTab & "0" & vbTab & "3700" & vbTab & "1800"
        ' 2t gives 7500 and 3700, the same as the 自家用 2t row at ObjStrOldDatTbl(520).
        ObjStrOldDatTbl(550) = "15050" & vbTab & "44" & vbTab & "25%減" & vbTab & "トラック" & vbTab & "事業用2t以下" & vbTab & "0" & vbTab & "7500" & vbTab & "3700"
        ObjStrOldDatTbl(551) = "15050" & vbTab & "45" & vbTab & "25%減" & vbTab & "トラック" & vbTab & "事業用2.5t以下" & vbTab & "0" & vbTab & "11200" & vbTab & "5600"
        ObjStrOldDatTbl(552) = "15050" & vbTab & "46" & vbTab & "25%減" & vbTab & "トラック" & vbTab & "事業用3t以下" & vbTab & "0" & vbTab & "11200" & vbTab & "5600"
        ' 4t gives 15000 and 7500, the same as ObjStrOldDatTbl(523).
        ObjStrOldDatTbl(553) = "15050" & vbTab & "47" & vbTab & "25%減" & vbTab & "トラック" & vbTab & "事業用4t以下" & vbTab & "0" & vbTab & "15000" & vbTab & "7500"
        ObjStrOldDatTbl(554) = "15050" & vbTab & "48" & vbTab & "25%減" & vbTab & "トラック" & vbTab & "事業用5t以下" & vbTab & "0" & vbTab & "18700" & vbTab & "9300"
        ObjStrOldDatTbl(555) = "15050" & vbTab & "49" & vbTab & "25%減" & vbTab & "トラック" & vbTab & "事業用6t以下" & vbTab & "0" & vbTab & "22500" & vbTab & "11200"
        ObjStrOldDatTbl(556) = "15050" & vbTab & "50" & vbTab & "25%減" & vbTab & "トラック" & vbTab & "事業用7t以下" & vbTab & "0" & vbTab & "26200" & vbTab & "13100"
        ObjStrOldDatTbl(557) = "15050" & vbTab & "51" & vbTab & "25%減" & vbTab & "トラック" & vbTab & "事業用8t以下" & vbTab & "0" & vbTab & "30000" & vbTab & "15000"
        ' At 9t the second amount is 0 and the third is 16800, the same as the 自家用 row at
        ' ObjStrOldDatTbl(528).
        ObjStrOldDatTbl(558) = "15050" & vbTab & "52" & vbTab & "25%減" & vbTab & "トラック" & vbTab & "事業用9t以下" & vbTab & "0" & vbTab & "0" & vbTab & "16800"
        ObjStrOldDatTbl(559) = "15050" & vbTab & "53" & vbTab & "25%減" & vbTab & "トラック" & vbTab & "事業用10t以下" & vbTab & "0" & vbTab & "0" & vbTab & "18700"
        ObjStrOldDatTbl(560) = "15050" & vbTab & "54" & vbTab & "25%減" & vbTab & "トラック" & vbTab & "事業用11t以下" & vbTab & "0" & vbTab & "0" & vbTab & "20600"
        ObjStrOldDatTbl(561) = "15050" & vbTab & "55" & vbTab & "25%減" & vbTab & "トラック" & vbTab & "事業用12t以下" & vbTab & "0" & vbTab & "0" & vbTab & "22500"
        ObjStrOldDatTbl(562) = "15050" & vbTab & "56" & vbTab & "25%減" & vbTab & "トラック" & vbTab & "事業用13t以下" & vbTab & "0" & vbTab & "0" & vbTab & "24300"
        ObjStrOldDatTbl(563) = "15050" & vbTab & "57" & vbTab & "25%減" & vbTab & "トラック" & vbTab & "事業用14t以下" & vbTab & "0" & vbTab & "0" & vbTab & "26200"
        ' At 15t, 37500 × 0.75 = 28125, cut to 28100.
        ObjStrOldDatTbl(564) = "15050" & vbTab & "58" & vbTab & "25%減" & vbTab & "トラック" & vbTab & "事業用15t以下" & vbTab & "0" & vbTab & "0" & vbTab & "28100"
        ObjStrOldDatTbl(565) = "15050" & vbTab & "59" & vbTab & "25%減" & vbTab & "トラック" & vbTab & "事業用16t以下" & vbTab & "0" & vbTab & "0" & vbTab & "30000"
        ObjStrOldDatTbl(566) = "15050" & vbTab & "60" & vbTab & "25%減" & vbTab & "トラック" & vbTab & "事業用17t以下" & vbTab & "0" & vbTab & "0" & vbTab & "31800"
        ObjStrOldDatTbl(567) = "15050" & vbTab & "61" & vbTab & "25%減" & vbTab & "トラック" & vbTab & "事業用18t以下" & vbTab & "0" & vbTab & "0" & vbTab & "33700"
        ' At 19t, 47500 × 0.75 = 35625, cut to 35600.
        ObjStrOldDatTbl(568) = "15050" & vbTab & "62" & vbTab & "25%減" & vbTab & "トラック" & vbTab & "事業用19t以下" & vbTab & "0" & vbTab & "0" & vbTab & "35600"
        ObjStrOldDatTbl(569) = "15050" & vbTab & "63" & vbTab & "25%減" & vbTab & "トラック" & vbTab & "事業用20t以下" & vbTab & "0" & vbTab & "0" & vbTab & "37500"
        ObjStrOldDatTbl(570) = "15050" & vbTab & "64" & vbTab & "25%減" & vbTab & "トラック" & vbTab & "事業用21t以下" & vbTab & "0" & vbTab & "0" & vbTab & "39300"
        ObjStrOldDatTbl(571) = "15050" & vbTab & "65" & vbTab & "25%減" & vbTab & "トラック" & vbTab & "事業用22t以下" & vbTab & "0" & vbTab & "0" & vbTab & "41200"
        ObjStrOldDatTbl(572) = "15050" & vbTab & "66" & vbTab & "25%減" & vbTab & "トラック" & vbTab & "事業用23t以下" & vbTab & "0" & vbTab & "0" & vbTab & "43100"
        ' At 24t, 60000 × 0.75 = 45000 exactly.
        ObjStrOldDatTbl(573) = "15050" & vbTab & "67" & vbTab & "25%減" & vbTab & "トラック" & vbTab & "事業用24t以下" & vbTab & "0" & vbTab & "0" & vbTab & "45000"
        ObjStrOldDatTbl(574) = "15050" & vbTab & "68" & vbTab & "25%減" & vbTab & "トラック" & vbTab & "事業用25t以下" & vbTab & "0" & vbTab & "0" & vbTab & "46800"
        ObjStrOldDatTbl(575) = "15050" & vbTab & "69" & vbTab & "25%減" & vbTab & "トラック" & vbTab & "事業用26t以下" & vbTab & "0" & vbTab & "0" & vbTab & "48700"
        ObjStrOldDatTbl(576) = "15050" & vbTab & "70" & vbTab & "25%減" & vbTab & "トラック" & vbTab & "事業用27t以下" & vbTab & "0" & vbTab & "0" & vbTab & "50600"
        ObjStrOldDatTbl(577) = "15050" & vbTab & "71" & vbTab & "25%減" & vbTab & "トラック" & vbTab & "事業用28t以下" & vbTab & "0" & vbTab & "0" & vbTab & "52500"
        ' This is number 72 at index 506 + 72 = 578.
        ObjStrOldDatTbl(578) = "15050" & vbTab & "72" & vbTab & "25%減" & vbTab & "トラック" & vbTab & "事業用29t以下" & vbTab & "0" & vbTab & "0" & vbTab & "54300"

        ' 特種用途 under 15050 is the 15040 figure × 0.75 cut to 100. 5000 × 0.75 = 3,750 gives 3700.
        ' 2500 × 0.75 = 1,875 gives 1800. 自家用 and 事業用 are identical.
        ObjStrOldDatTbl(579) = "15050" & vbTab & "73" & vbTab & "25%減" & vbTab & "特種用途" & vbTab & "自家用1t以下" & vbTab & "0" & vbTab & "3700" & vbTab & "1800"
        ' At 2t, 10000 × 0.75 = 7500, and 5000 × 0.75 = 3750, cut to 3700.
        ObjStrOldDatTbl(580) = "15050" & vbTab & "74" & vbTab & "25%減" & vbTab & "特種用途" & vbTab & "自家用2t以下" & vbTab & "0" & vbTab & "7500" & vbTab & "3700"
        ' At 3t, 15000 × 0.75 = 11250, cut to 11200, and 7500 × 0.75 = 5625, cut to 5600.
        ObjStrOldDatTbl(581) = "15050" & vbTab & "75" & vbTab & "25%減" & vbTab & "特種用途" & vbTab & "自家用3t以下" & vbTab & "0" & vbTab & "11200" & vbTab & "5600"
        ObjStrOldDatTbl(582) = "15050" & vbTab & "76" & vbTab & "25%減" & vbTab & "特種用途" & vbTab & "自家用4t以下" & vbTab & "0" & vbTab & "15000" & vbTab & "7500"
        ' At 5t, 25000 × 0.75 = 18750, cut to 18700, and 12500 × 0.75 = 9375, cut to 9300.
        ObjStrOldDatTbl(583) = "15050" & vbTab & "77" & vbTab & "25%減" & vbTab & "特種用途" & vbTab & "自家用5t以下" & vbTab & "0" & vbTab & "18700" & vbTab & "9300"
        ObjStrOldDatTbl(584) = "15050" & vbTab & "78" & vbTab & "25%減" & vbTab & "特種用途" & vbTab & "自家用6t以下" & vbTab & "0" & vbTab & "22500" & vbTab & "11200"
        ObjStrOldDatTbl(585) = "15050" & vbTab & "79" & vbTab & "25%減" & vbTab & "特種用途" & vbTab & "自家用7t以下" & vbTab & "0" & vbTab & "26200" & vbTab & "13100"
        ObjStrOldDatTbl(586) = "15050" & vbTab & "80" & vbTab & "25%減" & vbTab & "特種用途" & vbTab & "自家用8t以下" & vbTab & "0" & vbTab & "30000" & vbTab & "15000"
        ObjStrOldDatTbl(587) = "15050" & vbTab & "81" & vbTab & "25%減" & vbTab & "特種用途" & vbTab & "自家用9t以下" & vbTab & "0" & vbTab & "33700" & vbTab & "16800"
        ' At 10t, 50000 × 0.75 = 37500, and 25000 × 0.75 = 18750, cut to 18700.
        ObjStrOldDatTbl(588) = "15050" & vbTab & "82" & vbTab & "25%減" & vbTab & "特種用途" & vbTab & "自家用10t以下" & vbTab & "0" & vbTab & "37500" & vbTab & "18700"
        ObjStrOldDatTbl(589) = "15050" & vbTab & "83" & vbTab & "25%減" & vbTab & "特種用途" & vbTab & "自家用11t以下" & vbTab & "0" & vbTab & "41200" & vbTab & "20600"
        ObjStrOldDatTbl(590) = "15050" & vbTab & "84" & vbTab & "25%減" & vbTab & "特種用途" & vbTab & "自家用12t以下" & vbTab & "0" & vbTab & "45000" & vbTab & "22500"
        ObjStrOldDatTbl(591) = "15050" & vbTab & "85" & vbTab & "25%減" & vbTab & "特種用途" & vbTab & "自家用13t以下" & vbTab & "0" & vbTab & "48700" & vbTab & "24300"
        ObjStrOldDatTbl(592) = "15050" & vbTab & "86" & vbTab & "25%減" & vbTab & "特種用途" & vbTab & "自家用14t以下" & vbTab & "0" & vbTab & "52500" & vbTab & "26200"
        ' At 15t, 75000 × 0.75 = 56250, cut to 56200, and 37500 × 0.75 = 28125, cut to 28100.
        ObjStrOldDatTbl(593) = "15050" & vbTab & "87" & vbTab & "25%減" & vbTab & "特種用途" & vbTab & "自家用15t以下" & vbTab & "0" & vbTab & "56200" & vbTab & "28100"
        ObjStrOldDatTbl(594) = "15050" & vbTab & "88" & vbTab & "25%減" & vbTab & "特種用途" & vbTab & "自家用16t以下" & vbTab & "0" & vbTab & "60000" & vbTab & "30000"
        ObjStrOldDatTbl(595) = "15050" & vbTab & "89" & vbTab & "25%減" & vbTab & "特種用途" & vbTab & "自家用17t以下" & vbTab & "0" & vbTab & "63700" & vbTab & "31800"
        ObjStrOldDatTbl(596) = "15050" & vbTab & "90" & vbTab & "25%減" & vbTab & "特種用途" & vbTab & "自家用18t以下" & vbTab & "0" & vbTab & "67500" & vbTab & "33700"
        ObjStrOldDatTbl(597) = "15050" & vbTab & "91" & vbTab & "25%減" & vbTab & "特種用途" & vbTab & "自家用19t以下" & vbTab & "0" & vbTab & "71200" & vbTab & "35600"
        ' At 20t both figures are exact: 75000 and 37500, at number 92.
        ObjStrOldDatTbl(598) = "15050" & vbTab & "92" & vbTab & "25%減" & vbTab & "特種用途" & vbTab & "自家用20t以下" & vbTab & "0" & vbTab & "75000" & vbTab & "37500"
        ' 事業用 1t is the same as the 自家用 row at ObjStrOldDatTbl(579): 3700 and 1800.
        ObjStrOldDatTbl(599) = "15050" & vbTab & "93" & vbTab & "25%減" & vbTab & "特種用途" & vbTab & "事業用1t以下" & vbTab & "0" & vbTab & "3700" & vbTab & "1800"
        ObjStrOldDatTbl(600) = "15050" & vbTab & "94" & vbTab & "25%減" & vbTab & "特種用途" & vbTab & "事業用2t以下" & vbTab & "0" & vbTab & "7500" & vbTab & "3700"
        ObjStrOldDatTbl(601) = "15050" & vbTab & "95" & vbTab & "25%減" & vbTab & "特種用途" & vbTab & "事業用3t以下" & vbTab & "0" & vbTab & "11200" & vbTab & "5600"
        ObjStrOldDatTbl(602) = "15050" & vbTab & "96" & vbTab & "25%減" & vbTab & "特種用途" & vbTab & "事業用4t以下" & vbTab & "0" & vbTab & "15000" & vbTab & "7500"
        ObjStrOldDatTbl(603) = "15050" & vbTab & "97" & vbTab & "25%減" & vbTab & "特種用途" & vbTab & "事業用5t以下" & vbTab & "0" & vbTab & "18700" & vbTab & "9300"
        ObjStrOldDatTbl(604) = "15050" & vbTab & "98" & vbTab & "25%減" & vbTab & "特種用途" & vbTab & "事業用6t以下" & vbTab & "0" & vbTab & "22500" & vbTab & "11200"
        ' At 7t, 35000 × 0.75 = 26250, cut to 26200, and 17500 × 0.75 = 13125, cut to 13100.
        ObjStrOldDatTbl(605) = "15050" & vbTab & "99" & vbTab & "25%減" & vbTab & "特種用途" & vbTab & "事業用7t以下" & vbTab & "0" & vbTab & "26200" & vbTab & "13100"
        ObjStrOldDatTbl(606) = "15050" & vbTab & "100" & vbTab & "25%減" & vbTab & "特種用途" & vbTab & "事業用8t以下" & vbTab & "0" & vbTab & "30000" & vbTab & "15000"
        ObjStrOldDatTbl(607) = "15050" & vbTab & "101" & vbTab & "25%減" & vbTab & "特種用途" & vbTab & "事業用9t以下" & vbTab & "0" & vbTab & "33700" & vbTab & "16800"
        ObjStrOldDatTbl(608) = "15050" & vbTab & "102" & vbTab & "25%減" & vbTab & "特種用途" & vbTab & "事業用10t以下" & vbTab & "0" & vbTab & "37500" & vbTab & "18700"
        ObjStrOldDatTbl(609) = "15050" & vbTab & "103" & vbTab & "25%減" & vbTab & "特種用途" & vbTab & "事業用11t以下" & vbTab & "0" & vbTab & "41200" & vbTab & "20600"
        ObjStrOldDatTbl(610) = "15050" & vbTab & "104" & vbTab & "25%減" & vbTab & "特種用途" & vbTab & "事業用12t以下" & vbTab & "0" & vbTab & "45000" & vbTab & "22500"
        ' At 13t, 65000 × 0.75 = 48750, cut to 48700.
        ObjStrOldDatTbl(611) = "15050" & vbTab & "105" & vbTab & "25%減" & vbTab & "特種用途" & vbTab & "事業用13t以下" & vbTab & "0" & vbTab & "48700" & vbTab & "24300"
        ObjStrOldDatTbl(612) = "15050" & vbTab & "106" & vbTab & "25%減" & vbTab & "特種用途" & vbTab & "事業用14t以下" & vbTab & "0" & vbTab & "52500" & vbTab & "26200"
        ObjStrOldDatTbl(613) = "15050" & vbTab & "107" & vbTab & "25%減" & vbTab & "特種用途" & vbTab & "事業用15t以下" & vbTab & "0" & vbTab & "56200" & vbTab & "28100"
        ObjStrOldDatTbl(614) = "15050" & vbTab & "108" & vbTab & "25%減" & vbTab & "特種用途" & vbTab & "事業用16t以下" & vbTab & "0" & vbTab & "60000" & vbTab & "30000"
        ObjStrOldDatTbl(615) = "15050" & vbTab & "109" & vbTab & "25%減" & vbTab & "特種用途" & vbTab & "事業用17t以下" & vbTab & "0" & vbTab & "63700" & vbTab & "31800"
        ObjStrOldDatTbl(616) = "15050" & vbTab & "110" & vbTab & "25%減" & vbTab & "特種用途" & vbTab & "事業用18t以下" & vbTab & "0" & vbTab & "67500" & vbTab & "33700"
        ObjStrOldDatTbl(617) = "15050" & vbTab & "111" & vbTab & "25%減" & vbTab & "特種用途" & vbTab & "事業用19t以下" & vbTab & "0" & vbTab & "71200" & vbTab & "35600"
        ' This is number 112 at index 506 + 112 = 618.
        ObjStrOldDatTbl(618) = "15050" & vbTab & "112" & vbTab & "25%減" & vbTab & "特種用途" & vbTab & "事業用20t以下" & vbTab & "0" & vbTab & "75000" & vbTab & "37500"

        ' At 1t, 2500 × 0.75 = 1875, cut to 1800.
        ObjStrOldDatTbl(619) = "15050" & vbTab & "113" & vbTab & "25%減" & vbTab & "バス(定員11人以上)" & vbTab & "自家用1t以下" & vbTab & "0" & vbTab & "0" & vbTab & "1800"
        ObjStrOldDatTbl(620) = "15050" & vbTab & "114" & vbTab & "25%減" & vbTab & "バス(定員11人以上)" & vbTab & "自家用2t以下" & vbTab & "0" & vbTab & "0" & vbTab & "3700"
        ' At 3t, 7500 × 0.75 = 5625, cut to 5600, equal to the truck 3t third at
        ' ObjStrOldDatTbl(522).
        ObjStrOldDatTbl(621) = "15050" & vbTab & "115" & vbTab & "25%減" & vbTab & "バス(定員11人以上)" & vbTab & "自家用3t以下" & vbTab & "0" & vbTab & "0" & vbTab & "5600"
        ObjStrOldDatTbl(622) = "15050" & vbTab & "116" & vbTab & "25%減" & vbTab & "バス(定員11人以上)" & vbTab & "自家用以下トラックに同じ" & vbTab & "0" & vbTab & "0" & vbTab & "0"
        ' The 事業用 bus figure at 1t is 1800, the same as the 自家用 bus row at index 619.
        ObjStrOldDatTbl(623) = "15050" & vbTab & "117" & vbTab & "25%減" & vbTab & "バス(定員11人以上)" & vbTab & "事業用1t以下" & vbTab & "0" & vbTab & "0" & vbTab & "1800"
        ObjStrOldDatTbl(624) = "15050" & vbTab & "118" & vbTab & "25%減" & vbTab & "バス(定員11人以上)" & vbTab & "事業用2t以下" & vbTab & "0" & vbTab & "0" & vbTab & "3700"
        ObjStrOldDatTbl(625) = "15050" & vbTab & "119" & vbTab & "25%減" & vbTab & "バス(定員11人以上)" & vbTab & "事業用3t以下" & vbTab & "0" & vbTab & "0" & vbTab & "5600"
        ' This is number 120 at index 506 + 120 = 626.
        ObjStrOldDatTbl(626) = "15050" & vbTab & "120" & vbTab & "25%減" & vbTab & "バス(定員11人以上)" & vbTab & "事業用以下トラックに同じ" & vbTab & "0" & vbTab & "0" & vbTab & "0"

        ' 小型２輪 and both 軽(検査対象外) kinds are 0 in every column under 15050, so for them only the
        ' label shows.
        ObjStrOldDatTbl(627) = "15050" & vbTab & "121" & vbTab & "25%減" & vbTab & "小型２輪" & vbTab & "自家用" & vbTab & "0" & vbTab & "0" & vbTab & "0"
        ' This is number 122 at index 628.
        ObjStrOldDatTbl(628) = "15050" & vbTab & "122" & vbTab & "25%減" & vbTab & "小型２輪" & vbTab & "事業用" & vbTab & "0" & vbTab & "0" & vbTab & "0"

        ' The 2輪 rows are numbers 123 and 124, at indices 629 and 630.
        ObjStrOldDatTbl(629) = "15050" & vbTab & "123" & vbTab & "25%減" & vbTab & "軽(検査対象外)2輪" & vbTab & "自家用" & vbTab & "0" & vbTab & "0" & vbTab & "0"
        ObjStrOldDatTbl(630) = "15050" & vbTab & "124" & vbTab & "25%減" & vbTab & "軽(検査対象外)2輪" & vbTab & "事業用" & vbTab & "0" & vbTab & "0" & vbTab & "0"

        ObjStrOldDatTbl(631) = "15050" & vbTab & "125" & vbTab & "25%減" & vbTab & "軽(検査対象外)その他" & vbTab & "自家用" & vbTab & "0" & vbTab & "0" & vbTab & "0"
        ' 3,700 is 7,500 × 0.5 = 3,750 cut to 100. The 自家用 and 事業用 rows below carry 2500, half of
        ' the 5000 in 15040.
        ObjStrOldDatTbl(632) = "15050" & vbTab & "126" & vbTab & "25%減" & vbTab & "軽(検査対象外)その他" & vbTab & "事業用" & vbTab & "0" & vbTab & "0" & vbTab & "0"

        ' Here 事業用 carries the same figure as 自家用. The same holds under 15040, 15050 and 15070,
        ' but not under 15030, where 自家用 is 6600 and 事業用 is 5200.
        ObjStrOldDatTbl(633) = "15050" & vbTab & "127" & vbTab & "25%減" & vbTab & "軽(検査対象車)" & vbTab & "自家用乗用" & vbTab & "5,600" & vbTab & "0" & vbTab & "0"
        ' 3700 is 5000 × 0.75 = 3750, cut down, and the 5,600 above is 7,500 × 0.75 = 5,625, cut
        ' down.
        ObjStrOldDatTbl(634) = "15050" & vbTab & "128" & vbTab & "25%減" & vbTab & "軽(検査対象車)" & vbTab & "自家用" & vbTab & "0" & vbTab & "3700" & vbTab & "0"
        ' This is the last 15050 row: number 129 at index 506 + 129 = 635.
        ObjStrOldDatTbl(635) = "15050" & vbTab & "129" & vbTab & "25%減" & vbTab & "軽(検査対象車)" & vbTab & "事業用" & vbTab & "0" & vbTab & "3700" & vbTab & "0"


        ' Here the factor is 0.5, cut down to a multiple of 100. 7,500 × 0.5 = 3,750 gives 3,700.
        ' 12500 × 0.5 = 6,250 gives 6200 for the third amount at 2.5t. Unlike 15050 and 15070,
        ' this block also fills the third column of the 自家用 passenger rows.
        ObjStrOldDatTbl(636) = "15060" & vbTab & "1" & vbTab & "50%減" & vbTab & "乗用(定員10人以下)" & vbTab & "自家用0.5t以下" & vbTab & "3,700" & vbTab & "2500" & vbTab & "1200"
        ' At 1t, 15,000 × 0.5 = 7,500 and 10000 × 0.5 = 5000, both exact. The third is 5000 × 0.5
        ' = 2500.
        ObjStrOldDatTbl(637) = "15060" & vbTab & "2" & vbTab & "50%減" & vbTab & "乗用(定員10人以下)" & vbTab & "自家用1t以下" & vbTab & "7,500" & vbTab & "5000" & vbTab & "2500"
        ' At 1.5t, 22,500 × 0.5 = 11,250, cut to 11,200, and 7500 × 0.5 = 3750, cut to 3700.
        ObjStrOldDatTbl(638) = "15060" & vbTab & "3" & vbTab & "50%減" & vbTab & "乗用(定員10人以下)" & vbTab & "自家用1.5t以下" & vbTab & "11,200" & vbTab & "7500" & vbTab & "3700"
        ' At 2t all three amounts are exact halves of the 15040 row: 15,000, 10000 and 5000.
        ObjStrOldDatTbl(639) = "15060" & vbTab & "4" & vbTab & "50%減" & vbTab & "乗用(定員10人以下)" & vbTab & "自家用2t以下" & vbTab & "15,000" & vbTab & "10000" & vbTab & "5000"
        ' At 2.5t the first amount is 37,500 × 0.5 = 18,750, cut to 18,700.
        ObjStrOldDatTbl(640) = "15060" & vbTab & "5" & vbTab & "50%減" & vbTab & "乗用(定員10人以下)" & vbTab & "自家用2.5t以下" & vbTab & "18,700" & vbTab & "12500" & vbTab & "6200"
        ' At 3t, 45,000 × 0.5 = 22,500 and 30000 × 0.5 = 15000, both exact.
        ObjStrOldDatTbl(641) = "15060" & vbTab & "6" & vbTab & "50%減" & vbTab & "乗用(定員10人以下)" & vbTab & "自家用3t以下" & vbTab & "22,500" & vbTab & "15000" & vbTab & "7500"
        ' The 事業用 figure at 0.5t is 2500 × 0.5 = 1250, cut to 1200, the same as the 自家用 third
        ' amount at 0.5t.
        ObjStrOldDatTbl(642) = "15060" & vbTab & "7" & vbTab & "50%減" & vbTab & "乗用(定員10人以下)" & vbTab & "事業用0.5t以下" & vbTab & "0" & vbTab & "0" & vbTab & "1200"
        ObjStrOldDatTbl(643) = "15060" & vbTab & "8" & vbTab & "50%減" & vbTab & "乗用(定員10人以下)" & vbTab & "事業用1t以下" & vbTab & "0" & vbTab & "0" & vbTab & "2500"
        ' At 1.5t, 7500 × 0.5 = 3750, cut to 3700.
        ObjStrOldDatTbl(644) = "15060" & vbTab & "9" & vbTab & "50%減" & vbTab & "乗用(定員10人以下)" & vbTab & "事業用1.5t以下" & vbTab & "0" & vbTab & "0" & vbTab & "3700"
        ObjStrOldDatTbl(645) = "15060" & vbTab & "10" & vbTab & "50%減" & vbTab & "乗用(定員10人以下)" & vbTab & "事業用2t以下" & vbTab & "0" & vbTab & "0" & vbTab & "5000"
        ObjStrOldDatTbl(646) = "15060" & vbTab & "11" & vbTab & "50%減" & vbTab & "乗用(定員10人以下)" & vbTab & "事業用2.5t以下" & vbTab & "0" & vbTab & "0" & vbTab & "6200"
        ' At 3t, 15000 × 0.5 = 7500 exactly, so no cutting happens here.
        ObjStrOldDatTbl(647) = "15060" & vbTab & "12" & vbTab & "50%減" & vbTab & "乗用(定員10人以下)" & vbTab & "事業用3t以下" & vbTab & "0" & vbTab & "0" & vbTab & "7500"

        ' Truck third amounts follow 15040 × 0.5 cut to 100: at 7t, 17500 × 0.5 = 8,750 gives
        ' 8700. The second column again has figures up to 8t and is 0 from 9t on.
        ObjStrOldDatTbl(648) = "15060" & vbTab & "13" & vbTab & "50%減" & vbTab & "トラック" & vbTab & "自家用1t以下" & vbTab & "0" & vbTab & "2500" & vbTab & "1200"
        ' At 2t, 10000 × 0.5 = 5000 and 5000 × 0.5 = 2500.
        ObjStrOldDatTbl(649) = "15060" & vbTab & "14" & vbTab & "50%減" & vbTab & "トラック" & vbTab & "自家用2t以下" & vbTab & "0" & vbTab & "5000" & vbTab & "2500"
        ' At 2.5t, 7500 × 0.5 = 3750, cut to 3700.
        ObjStrOldDatTbl(650) = "15060" & vbTab & "15" & vbTab & "50%減" & vbTab & "トラック" & vbTab & "自家用2.5t以下" & vbTab & "0" & vbTab & "7500" & vbTab & "3700"
        ' 3t repeats the 2.5t figures.
        ObjStrOldDatTbl(651) = "15060" & vbTab & "16" & vbTab & "50%減" & vbTab & "トラック" & vbTab & "自家用3t以下" & vbTab & "0" & vbTab & "7500" & vbTab & "3700"
        ' At 4t the second amount 10000 equals the 特種用途 4t row at ObjStrOldDatTbl(711), and the
        ' third is 10000 × 0.5 = 5000.
        ObjStrOldDatTbl(652) = "15060" & vbTab & "17" & vbTab & "50%減" & vbTab & "トラック" & vbTab & "自家用4t以下" & vbTab & "0" & vbTab & "10000" & vbTab & "5000"
        ' At 5t, 12500 × 0.5 = 6250, cut to 6200.
        ObjStrOldDatTbl(653) = "15060" & vbTab & "18" & vbTab & "50%減" & vbTab & "トラック" & vbTab & "自家用5t以下" & vbTab & "0" & vbTab & "12500" & vbTab & "6200"
        ObjStrOldDatTbl(654) = "15060" & vbTab & "19" & vbTab & "50%減" & vbTab & "トラック" & vbTab & "自家用6t以下" & vbTab & "0" & vbTab & "15000" & vbTab & "7500"
        ObjStrOldDatTbl(655) = "15060" & vbTab & "20" & vbTab & "50%減" & vbTab & "トラック" & vbTab & "自家用7t以下" & vbTab & "0" & vbTab & "17500" & vbTab & "8700"
        ObjStrOldDatTbl(656) = "15060" & vbTab & "21" & vbTab & "50%減" & vbTab & "トラック" & vbTab & "自家用8t以下" & vbTab & "0" & vbTab & "20000" & vbTab & "10000"
        ' At 9t the second amount becomes 0, and the third is 22500 × 0.5 = 11250, cut to 11200.
        ObjStrOldDatTbl(657) = "15060" & vbTab & "22" & vbTab & "50%減" & vbTab & "トラック" & vbTab & "自家用9t以下" & vbTab & "0" & vbTab & "0" & vbTab & "11200"
        ObjStrOldDatTbl(658) = "15060" & vbTab & "23" & vbTab & "50%減" & vbTab & "トラック" & vbTab & "自家用10t以下" & vbTab & "0" & vbTab & "0" & vbTab & "12500"
        ObjStrOldDatTbl(659) = "15060" & vbTab & "24" & vbTab & "50%減" & vbTab & "トラック" & vbTab & "自家用11t以下" & vbTab & "0" & vbTab & "0" & vbTab & "13700"
        ' At 12t, 30000 × 0.5 = 15000 exactly.
        ObjStrOldDatTbl(660) = "15060" & vbTab & "25" & vbTab & "50%減" & vbTab & "トラック" & vbTab & "自家用12t以下" & vbTab & "0" & vbTab & "0" & vbTab & "15000"
        ObjStrOldDatTbl(661) = "15060" & vbTab & "26" & vbTab & "50%減" & vbTab & "トラック" & vbTab & "自家用13t以下" & vbTab & "0" & vbTab & "0" & vbTab & "16200"
        ObjStrOldDatTbl(662) = "15060" & vbTab & "27" & vbTab & "50%減" & vbTab & "トラック" & vbTab & "自家用14t以下" & vbTab & "0" & vbTab & "0" & vbTab & "17500"
        ObjStrOldDatTbl(663) = "15060" & vbTab & "28" & vbTab & "50%減" & vbTab & "トラック" & vbTab & "自家用15t以下" & vbTab & "0" & vbTab & "0" & vbTab & "18700"
        ObjStrOldDatTbl(664) = "15060" & vbTab & "29" & vbTab & "50%減" & vbTab & "トラック" & vbTab & "自家用16t以下" & vbTab & "0" & vbTab & "0" & vbTab & "20000"
        ' At 17t, 42500 × 0.5 = 21250, cut to 21200.
        ObjStrOldDatTbl(665) = "15060" & vbTab & "30" & vbTab & "50%減" & vbTab & "トラック" & vbTab & "自家用17t以下" & vbTab & "0" & vbTab & "0" & vbTab & "21200"
        ObjStrOldDatTbl(666) = "15060" & vbTab & "31" & vbTab & "50%減" & vbTab & "トラック" & vbTab & "自家用18t以下" & vbTab & "0" & vbTab & "0" & vbTab & "22500"
        ObjStrOldDatTbl(667) = "15060" & vbTab & "32" & vbTab & "50%減" & vbTab & "トラック" & vbTab & "自家用19t以下" & vbTab & "0" & vbTab & "0" & vbTab & "23700"
        ObjStrOldDatTbl(668) = "15060" & vbTab & "33" & vbTab & "50%減" & vbTab & "トラック" & vbTab & "自家用20t以下" & vbTab & "0" & vbTab & "0" & vbTab & "25000"
        ObjStrOldDatTbl(669) = "15060" & vbTab & "34" & vbTab & "50%減" & vbTab & "トラック" & vbTab & "自家用21t以下" & vbTab & "0" & vbTab & "0" & vbTab & "26200"
        ' At 22t, 55000 × 0.5 = 27500 exactly.
        ObjStrOldDatTbl(670) = "15060" & vbTab & "35" & vbTab & "50%減" & vbTab & "トラック" & vbTab & "自家用22t以下" & vbTab & "0" & vbTab & "0" & vbTab & "27500"
        ObjStrOldDatTbl(671) = "15060" & vbTab & "36" & vbTab & "50%減" & vbTab & "トラック" & vbTab & "自家用23t以下" & vbTab & "0" & vbTab & "0" & vbTab & "28700"
        ObjStrOldDatTbl(672) = "15060" & vbTab & "37" & vbTab & "50%減" & vbTab & "トラック" & vbTab & "自家用24t以下" & vbTab & "0" & vbTab & "0" & vbTab & "30000"
        ObjStrOldDatTbl(673) = "15060" & vbTab & "38" & vbTab & "50%減" & vbTab & "トラック" & vbTab & "自家用25t以下" & vbTab & "0" & vbTab & "0" & vbTab & "31200"
        ObjStrOldDatTbl(674) = "15060" & vbTab & "39" & vbTab & "50%減" & vbTab & "トラック" & vbTab & "自家用26t以下" & vbTab & "0" & vbTab & "0" & vbTab & "32500"
        ' At 27t, 67500 × 0.5 = 33750, cut to 33700.
        ObjStrOldDatTbl(675) = "15060" & vbTab & "40" & vbTab & "50%減" & vbTab & "トラック" & vbTab & "自家用27t以下" & vbTab & "0" & vbTab & "0" & vbTab & "33700"
        ObjStrOldDatTbl(676) = "15060" & vbTab & "41" & vbTab & "50%減" & vbTab & "トラック" & vbTab & "自家用28t以下" & vbTab & "0" & vbTab & "0" & vbTab & "35000"
        ' This is number 42 at index 635 + 42 = 677.
        ObjStrOldDatTbl(677) = "15060" & vbTab & "42" & vbTab & "50%減" & vbTab & "トラック" & vbTab & "自家用29t以下" & vbTab & "0" & vbTab & "0" & vbTab & "36200"

        ' 事業用 1t gives 2500 and 1200, the same as the 自家用 row at ObjStrOldDatTbl(648).
        ObjStrOldDatTbl(678) = "15060" & vbTab & "43" & vbTab & "50%減" & vbTab & "トラック" & vbTab & "事業用1t以下" & vbTab & "0" & vbTab & "2500" & vbTab & "1200"
        ObjStrOldDatTbl(679) = "15060" & vbTab & "44" & vbTab & "50%減" & vbTab & "トラック" & vbTab & "事業用2t以下" & vbTab & "0" & vbTab & "5000" & vbTab & "2500"
        ObjStrOldDatTbl(680) = "15060" & vbTab & "45" & vbTab & "50%減" & vbTab & "トラック" & vbTab & "事業用2.5t以下" & vbTab & "0" & vbTab & "7500" & vbTab & "3700"
        ObjStrOldDatTbl(681) = "15060" & vbTab & "46" & vbTab & "50%減" & vbTab & "トラック" & vbTab & "事業用3t以下" & vbTab & "0" & vbTab & "7500" & vbTab & "3700"
        ObjStrOldDatTbl(682) = "15060" & vbTab & "47" & vbTab & "50%減" & vbTab & "トラック" & vbTab & "事業用4t以下" & vbTab & "0" & vbTab & "10000" & vbTab & "5000"
        ObjStrOldDatTbl(683) = "15060" & vbTab & "48" & vbTab & "50%減" & vbTab & "トラック" & vbTab & "事業用5t以下" & vbTab & "0" & vbTab & "12500" & vbTab & "6200"
        ' 6t gives 15000 and 7500, the same as the 自家用 6t row.
        ObjStrOldDatTbl(684) = "15060" & vbTab & "49" & vbTab & "50%減" & vbTab & "トラック" & vbTab & "事業用6t以下" & vbTab & "0" & vbTab & "15000" & vbTab & "7500"
        ObjStrOldDatTbl(685) = "15060" & vbTab & "50" & vbTab & "50%減" & vbTab & "トラック" & vbTab & "事業用7t以下" & vbTab & "0" & vbTab & "17500" & vbTab & "8700"
        ObjStrOldDatTbl(686) = "15060" & vbTab & "51" & vbTab & "50%減" & vbTab & "トラック" & vbTab & "事業用8t以下" & vbTab & "0" & vbTab & "20000" & vbTab & "10000"
        ObjStrOldDatTbl(687) = "15060" & vbTab & "52" & vbTab & "50%減" & vbTab & "トラック" & vbTab & "事業用9t以下" & vbTab & "0" & vbTab & "0" & vbTab & "11200"
        ObjStrOldDatTbl(688) = "15060" & vbTab & "53" & vbTab & "50%減" & vbTab & "トラック" & vbTab & "事業用10t以下" & vbTab & "0" & vbTab & "0" & vbTab & "12500"
        ' At 11t, 27500 × 0.5 = 13750, cut to 13700.
        ObjStrOldDatTbl(689) = "15060" & vbTab & "54" & vbTab & "50%減" & vbTab & "トラック" & vbTab & "事業用11t以下" & vbTab & "0" & vbTab & "0" & vbTab & "13700"
        ObjStrOldDatTbl(690) = "15060" & vbTab & "55" & vbTab & "50%減" & vbTab & "トラック" & vbTab & "事業用12t以下" & vbTab & "0" & vbTab & "0" & vbTab & "15000"
        ObjStrOldDatTbl(691) = "15060" & vbTab & "56" & vbTab & "50%減" & vbTab & "トラック" & vbTab & "事業用13t以下" & vbTab & "0" & vbTab & "0" & vbTab & "16200"
        ObjStrOldDatTbl(692) = "15060" & vbTab & "57" & vbTab & "50%減" & vbTab & "トラック" & vbTab & "事業用14t以下" & vbTab & "0" & vbTab & "0" & vbTab & "17500"
        ObjStrOldDatTbl(693) = "15060" & vbTab & "58" & vbTab & "50%減" & vbTab & "トラック" & vbTab & "事業用15t以下" & vbTab & "0" & vbTab & "0" & vbTab & "18700"
        ' At 16t, 40000 × 0.5 = 20000 exactly.
        ObjStrOldDatTbl(694) = "15060" & vbTab & "59" & vbTab & "50%減" & vbTab & "トラック" & vbTab & "事業用16t以下" & vbTab & "0" & vbTab & "0" & vbTab & "20000"
        ObjStrOldDatTbl(695) = "15060" & vbTab & "60" & vbTab & "50%減" & vbTab & "トラック" & vbTab & "事業用17t以下" & vbTab & "0" & vbTab & "0" & vbTab & "21200"
        ObjStrOldDatTbl(696) = "15060" & vbTab & "61" & vbTab & "50%減" & vbTab & "トラック" & vbTab & "事業用18t以下" & vbTab & "0" & vbTab & "0" & vbTab & "22500"
        ObjStrOldDatTbl(697) = "15060" & vbTab & "62" & vbTab & "50%減" & vbTab & "トラック" & vbTab & "事業用19t以下" & vbTab & "0" & vbTab & "0" & vbTab & "23700"
        ObjStrOldDatTbl(698) = "15060" & vbTab & "63" & vbTab & "50%減" & vbTab & "トラック" & vbTab & "事業用20t以下" & vbTab & "0" & vbTab & "0" & vbTab & "25000"
        ' At 21t, 52500 × 0.5 = 26250, cut to 26200.
        ObjStrOldDatTbl(699) = "15060" & vbTab & "64" & vbTab & "50%減" & vbTab & "トラック" & vbTab & "事業用21t以下" & vbTab & "0" & vbTab & "0" & vbTab & "26200"
        ObjStrOldDatTbl(700) = "15060" & vbTab & "65" & vbTab & "50%減" & vbTab & "トラック" & vbTab & "事業用22t以下" & vbTab & "0" & vbTab & "0" & vbTab & "27500"
        ObjStrOldDatTbl(701) = "15060" & vbTab & "66" & vbTab & "50%減" & vbTab & "トラック" & vbTab & "事業用23t以下" & vbTab & "0" & vbTab & "0" & vbTab & "28700"
        ObjStrOldDatTbl(702) = "15060" & vbTab & "67" & vbTab & "50%減" & vbTab & "トラック" & vbTab & "事業用24t以下" & vbTab & "0" & vbTab & "0" & vbTab & "30000"
        ObjStrOldDatTbl(703) = "15060" & vbTab & "68" & vbTab & "50%減" & vbTab & "トラック" & vbTab & "事業用25t以下" & vbTab & "0" & vbTab & "0" & vbTab & "31200"
        ObjStrOldDatTbl(704) = "15060" & vbTab & "69" & vbTab & "50%減" & vbTab & "トラック" & vbTab & "事業用26t以下" & vbTab & "0" & vbTab & "0" & vbTab & "32500"
        ObjStrOldDatTbl(705) = "15060" & vbTab & "70" & vbTab & "50%減" & vbTab & "トラック" & vbTab & "事業用27t以下" & vbTab & "0" & vbTab & "0" & vbTab & "33700"
        ObjStrOldDatTbl(706) = "15060" & vbTab & "71" & vbTab & "50%減" & vbTab & "トラック" & vbTab & "事業用28t以下" & vbTab & "0" & vbTab & "0" & vbTab & "35000"
        ' This is number 72 at index 635 + 72 = 707.
        ObjStrOldDatTbl(707) = "15060" & vbTab & "72" & vbTab & "50%減" & vbTab & "トラック" & vbTab & "事業用29t以下" & vbTab & "0" & vbTab & "0" & vbTab & "36200"

        ' 特種用途 under 15060 is 15040 × 0.5 cut to 100: 5000 × 0.5 = 2500. At 7t, 35000 × 0.5 =
        ' 17500, and the third amount is 17500 / 2 = 8,750, cut to 8700.
        ObjStrOldDatTbl(708) = "15060" & vbTab & "73" & vbTab & "50%減" & vbTab & "特種用途" & vbTab & "自家用1t以下" & vbTab & "0" & vbTab & "2500" & vbTab & "1200"
        ' At 2t, 10000 × 0.5 = 5000 and 5000 × 0.5 = 2500.
        ObjStrOldDatTbl(709) = "15060" & vbTab & "74" & vbTab & "50%減" & vbTab & "特種用途" & vbTab & "自家用2t以下" & vbTab & "0" & vbTab & "5000" & vbTab & "2500"
        ' At 3t the amounts are 7500 and 3750, cut to 3700.
        ObjStrOldDatTbl(710) = "15060" & vbTab & "75" & vbTab & "50%減" & vbTab & "特種用途" & vbTab & "自家用3t以下" & vbTab & "0" & vbTab & "7500" & vbTab & "3700"
        ObjStrOldDatTbl(711) = "15060" & vbTab & "76" & vbTab & "50%減" & vbTab & "特種用途" & vbTab & "自家用4t以下" & vbTab & "0" & vbTab & "10000" & vbTab & "5000"
        ObjStrOldDatTbl(712) = "15060" & vbTab & "77" & vbTab & "50%減" & vbTab & "特種用途" & vbTab & "自家用5t以下" & vbTab & "0" & vbTab & "12500" & vbTab & "6200"
        ObjStrOldDatTbl(713) = "15060" & vbTab & "78" & vbTab & "50%減" & vbTab & "特種用途" & vbTab & "自家用6t以下" & vbTab & "0" & vbTab & "15000" & vbTab & "7500"
        ObjStrOldDatTbl(714) = "15060" & vbTab & "79" & vbTab & "50%減" & vbTab & "特種用途" & vbTab & "自家用7t以下" & vbTab & "0" & vbTab & "17500" & vbTab & "8700"
        ObjStrOldDatTbl(715) = "15060" & vbTab & "80" & vbTab & "50%減" & vbTab & "特種用途" & vbTab & "自家用8t以下" & vbTab & "0" & vbTab & "20000" & vbTab & "10000"
        ' At 9t, 45000 × 0.5 = 22500, and 22500 × 0.5 = 11250, cut to 11200.
        ObjStrOldDatTbl(716) = "15060" & vbTab & "81" & vbTab & "50%減" & vbTab & "特種用途" & vbTab & "自家用9t以下" & vbTab & "0" & vbTab & "22500" & vbTab & "11200"
        ObjStrOldDatTbl(717) = "15060" & vbTab & "82" & vbTab & "50%減" & vbTab & "特種用途" & vbTab & "自家用10t以下" & vbTab & "0" & vbTab & "25000" & vbTab & "12500"
        ObjStrOldDatTbl(718) = "15060" & vbTab & "83" & vbTab & "50%減" & vbTab & "特種用途" & vbTab & "自家用11t以下" & vbTab & "0" & vbTab & "27500" & vbTab & "13700"
        ObjStrOldDatTbl(719) = "15060" & vbTab & "84" & vbTab & "50%減" & vbTab & "特種用途" & vbTab & "自家用12t以下" & vbTab & "0" & vbTab & "30000" & vbTab & "15000"
        ObjStrOldDatTbl(720) = "15060" & vbTab & "85" & vbTab & "50%減" & vbTab & "特種用途" & vbTab & "自家用13t以下" & vbTab & "0" & vbTab & "32500" & vbTab & "16200"
        ' At 14t, 70000 × 0.5 = 35000 and 35000 × 0.5 = 17500.
        ObjStrOldDatTbl(721) = "15060" & vbTab & "86" & vbTab & "50%減" & vbTab & "特種用途" & vbTab & "自家用14t以下" & vbTab & "0" & vbTab & "35000" & vbTab & "17500"
        ObjStrOldDatTbl(722) = "15060" & vbTab & "87" & vbTab & "50%減" & vbTab & "特種用途" & vbTab & "自家用15t以下" & vbTab & "0" & vbTab & "37500" & vbTab & "18700"
        ObjStrOldDatTbl(723) = "15060" & vbTab & "88" & vbTab & "50%減" & vbTab & "特種用途" & vbTab & "自家用16t以下" & vbTab & "0" & vbTab & "40000" & vbTab & "20000"
        ObjStrOldDatTbl(724) = "15060" & vbTab & "89" & vbTab & "50%減" & vbTab & "特種用途" & vbTab & "自家用17t以下" & vbTab & "0" & vbTab & "42500" & vbTab & "21200"
        ObjStrOldDatTbl(725) = "15060" & vbTab & "90" & vbTab & "50%減" & vbTab & "特種用途" & vbTab & "自家用18t以下" & vbTab & "0" & vbTab & "45000" & vbTab & "22500"
        ObjStrOldDatTbl(726) = "15060" & vbTab & "91" & vbTab & "50%減" & vbTab & "特種用途" & vbTab & "自家用19t以下" & vbTab & "0" & vbTab & "47500" & vbTab & "23700"
        ' At 20t, 100000 × 0.5 = 50000 and 25000, at number 92.
        ObjStrOldDatTbl(727) = "15060" & vbTab & "92" & vbTab & "50%減" & vbTab & "特種用途" & vbTab & "自家用20t以下" & vbTab & "0" & vbTab & "50000" & vbTab & "25000"
        ' 事業用 1t is the same as the 自家用 row at ObjStrOldDatTbl(708).
        ObjStrOldDatTbl(728) = "15060" & vbTab & "93" & vbTab & "50%減" & vbTab & "特種用途" & vbTab & "事業用1t以下" & vbTab & "0" & vbTab & "2500" & vbTab & "1200"
        ObjStrOldDatTbl(729) = "15060" & vbTab & "94" & vbTab & "50%減" & vbTab & "特種用途" & vbTab & "事業用2t以下" & vbTab & "0" & vbTab & "5000" & vbTab & "2500"
        ObjStrOldDatTbl(730) = "15060" & vbTab & "95" & vbTab & "50%減" & vbTab & "特種用途" & vbTab & "事業用3t以下" & vbTab & "0" & vbTab & "7500" & vbTab & "3700"
        ObjStrOldDatTbl(731) = "15060" & vbTab & "96" & vbTab & "50%減" & vbTab & "特種用途" & vbTab & "事業用4t以下" & vbTab & "0" & vbTab & "10000" & vbTab & "5000"
        ObjStrOldDatTbl(732) = "15060" & vbTab & "97" & vbTab & "50%減" & vbTab & "特種用途" & vbTab & "事業用5t以下" & vbTab & "0" & vbTab & "12500" & vbTab & "6200"
        ObjStrOldDatTbl(733) = "15060" & vbTab & "98" & vbTab & "50%減" & vbTab & "特種用途" & vbTab & "事業用6t以下" & vbTab & "0" & vbTab & "15000" & vbTab & "7500"
        ObjStrOldDatTbl(734) = "15060" & vbTab & "99" & vbTab & "50%減" & vbTab & "特種用途" & vbTab & "事業用7t以下" & vbTab & "0" & vbTab & "17500" & vbTab & "8700"
        ' At 8t, 40000 × 0.5 = 20000 and 10000.
        ObjStrOldDatTbl(735) = "15060" & vbTab & "100" & vbTab & "50%減" & vbTab & "特種用途" & vbTab & "事業用8t以下" & vbTab & "0" & vbTab & "20000" & vbTab & "10000"
        ObjStrOldDatTbl(736) = "15060" & vbTab & "101" & vbTab & "50%減" & vbTab & "特種用途" & vbTab & "事業用9t以下" & vbTab & "0" & vbTab & "22500" & vbTab & "11200"
        ObjStrOldDatTbl(737) = "15060" & vbTab & "102" & vbTab & "50%減" & vbTab & "特種用途" & vbTab & "事業用10t以下" & vbTab & "0" & vbTab & "25000" & vbTab & "12500"
        ObjStrOldDatTbl(738) = "15060" & vbTab & "103" & vbTab & "50%減" & vbTab & "特種用途" & vbTab & "事業用11t以下" & vbTab & "0" & vbTab & "27500" & vbTab & "13700"
        ObjStrOldDatTbl(739) = "15060" & vbTab & "104" & vbTab & "50%減" & vbTab & "特種用途" & vbTab & "事業用12t以下" & vbTab & "0" & vbTab & "30000" & vbTab & "15000"
        ObjStrOldDatTbl(740) = "15060" & vbTab & "105" & vbTab & "50%減" & vbTab & "特種用途" & vbTab & "事業用13t以下" & vbTab & "0" & vbTab & "32500" & vbTab & "16200"
        ' At 14t, the amounts are 35000 and 17500.
        ObjStrOldDatTbl(741) = "15060" & vbTab & "106" & vbTab & "50%減" & vbTab & "特種用途" & vbTab & "事業用14t以下" & vbTab & "0" & vbTab & "35000" & vbTab & "17500"
        ObjStrOldDatTbl(742) = "15060" & vbTab & "107" & vbTab & "50%減" & vbTab & "特種用途" & vbTab & "事業用15t以下" & vbTab & "0" & vbTab & "37500" & vbTab & "18700"
        ObjStrOldDatTbl(743) = "15060" & vbTab & "108" & vbTab & "50%減" & vbTab & "特種用途" & vbTab & "事業用16t以下" & vbTab & "0" & vbTab & "40000" & vbTab & "20000"
        ObjStrOldDatTbl(744) = "15060" & vbTab & "109" & vbTab & "50%減" & vbTab & "特種用途" & vbTab & "事業用17t以下" & vbTab & "0" & vbTab & "42500" & vbTab & "21200"
        ObjStrOldDatTbl(745) = "15060" & vbTab & "110" & vbTab & "50%減" & vbTab & "特種用途" & vbTab & "事業用18t以下" & vbTab & "0" & vbTab & "45000" & vbTab & "22500"
        ObjStrOldDatTbl(746) = "15060" & vbTab & "111" & vbTab & "50%減" & vbTab & "特種用途" & vbTab & "事業用19t以下" & vbTab & "0" & vbTab & "47500" & vbTab & "23700"
        ' This is number 112 at index 635 + 112 = 747.
        ObjStrOldDatTbl(747) = "15060" & vbTab & "112" & vbTab & "50%減" & vbTab & "特種用途" & vbTab & "事業用20t以下" & vbTab & "0" & vbTab & "50000" & vbTab & "25000"

        ' Bus rows under 15060 are 1200, 2500 and 3700 for 1t to 3t. These are 2500, 5000 and 7500
        ' × 0.5, cut to 100. 自家用 and 事業用 are the same.
        ObjStrOldDatTbl(748) = "15060" & vbTab & "113" & vbTab & "50%減" & vbTab & "バス(定員11人以上)" & vbTab & "自家用1t以下" & vbTab & "0" & vbTab & "0" & vbTab & "1200"
        ' At 2t, 5000 × 0.5 = 2500.
        ObjStrOldDatTbl(749) = "15060" & vbTab & "114" & vbTab & "50%減" & vbTab & "バス(定員11人以上)" & vbTab & "自家用2t以下" & vbTab & "0" & vbTab & "0" & vbTab & "2500"
        ' At 3t, 7500 × 0.5 = 3750, cut to 3700, equal to the truck 3t third at
        ' ObjStrOldDatTbl(651).
        ObjStrOldDatTbl(750) = "15060" & vbTab & "115" & vbTab & "50%減" & vbTab & "バス(定員11人以上)" & vbTab & "自家用3t以下" & vbTab & "0" & vbTab & "0" & vbTab & "3700"
        ObjStrOldDatTbl(751) = "15060" & vbTab & "116" & vbTab & "50%減" & vbTab & "バス(定員11人以上)" & vbTab & "自家用以下トラックに同じ" & vbTab & "0" & vbTab & "0" & vbTab & "0"
        ' The 事業用 bus figure at 1t is 1200, the same as the 自家用 bus row at index 748.
        ObjStrOldDatTbl(752) = "15060" & vbTab & "117" & vbTab & "50%減" & vbTab & "バス(定員11人以上)" & vbTab & "事業用1t以下" & vbTab & "0" & vbTab & "0" & vbTab & "1200"
        ObjStrOldDatTbl(753) = "15060" & vbTab & "118" & vbTab & "50%減" & vbTab & "バス(定員11人以上)" & vbTab & "事業用2t以下" & vbTab & "0" & vbTab & "0" & vbTab & "2500"
        ObjStrOldDatTbl(754) = "15060" & vbTab & "119" & vbTab & "50%減" & vbTab & "バス(定員11人以上)" & vbTab & "事業用3t以下" & vbTab & "0" & vbTab & "0" & vbTab & "3700"
        ' This is number 120 at index 635 + 120 = 755.
        ObjStrOldDatTbl(755) = "15060" & vbTab & "120" & vbTab & "50%減" & vbTab & "バス(定員11人以上)" & vbTab & "事業用以下トラックに同じ" & vbTab & "0" & vbTab & "0" & vbTab & "0"

        ' This is number 121 at index 635 + 121 = 756.
        ObjStrOldDatTbl(756) = "15060" & vbTab & "121" & vbTab & "50%減" & vbTab & "小型２輪" & vbTab & "自家用" & vbTab & "0" & vbTab & "0" & vbTab & "0"
        ObjStrOldDatTbl(757) = "15060" & vbTab & "122" & vbTab & "50%減" & vbTab & "小型２輪" & vbTab & "事業用" & vbTab & "0" & vbTab & "0" & vbTab & "0"

        ' The 2輪 rows are numbers 123 and 124, at indices 758 and 759.
        ObjStrOldDatTbl(758) = "15060" & vbTab & "123" & vbTab & "50%減" & vbTab & "軽(検査対象外)2輪" & vbTab & "自家用" & vbTab & "0" & vbTab & "0" & vbTab & "0"
        ObjStrOldDatTbl(759) = "15060" & vbTab & "124" & vbTab & "50%減" & vbTab & "軽(検査対象外)2輪" & vbTab & "事業用" & vbTab & "0" & vbTab & "0" & vbTab & "0"

        ' The その他 rows are numbers 125 and 126, at indices 760 and 761.
        ObjStrOldDatTbl(760) = "15060" & vbTab & "125" & vbTab & "50%減" & vbTab & "軽(検査対象外)その他" & vbTab & "自家用" & vbTab & "0" & vbTab & "0" & vbTab & "0"
        ObjStrOldDatTbl(761) = "15060" & vbTab & "126" & vbTab & "50%減" & vbTab & "軽(検査対象外)その他" & vbTab & "事業用" & vbTab & "0" & vbTab & "0" & vbTab & "0"

        ' 3,700 is 7,500 × 0.5 = 3,750, cut down.
        ObjStrOldDatTbl(762) = "15060" & vbTab & "127" & vbTab & "50%減" & vbTab & "軽(検査対象車)" & vbTab & "自家用乗用" & vbTab & "3,700" & vbTab & "0" & vbTab & "0"
        ' 2500 is 5000 × 0.5 exactly.
        ObjStrOldDatTbl(763) = "15060" & vbTab & "128" & vbTab & "50%減" & vbTab & "軽(検査対象車)" & vbTab & "自家用" & vbTab & "0" & vbTab & "2500" & vbTab & "0"
        ' This is the last 15060 row: number 129 at index 635 + 129 = 764, with 15070 starting at
        ' 765.
        ObjStrOldDatTbl(764) = "15060" & vbTab & "129" & vbTab & "50%減" & vbTab & "軽(検査対象車)" & vbTab & "事業用" & vbTab & "0" & vbTab & "2500" & vbTab & "0"


        ' Here the factor is 0.25, cut down to a multiple of 100. 7,500 × 0.25 = 1,875 gives
        ' 1,800. At 3t, 45,000 × 0.25 = 11,250 gives 11,200. The third amount of 自家用 passenger
        ' rows is 0, as under 15050.
        ObjStrOldDatTbl(765) = "15070" & vbTab & "1" & vbTab & "75%減" & vbTab & "乗用(定員10人以下)" & vbTab & "自家用0.5t以下" & vbTab & "1,800" & vbTab & "1200" & vbTab & "0"
        ' At 1t, 15,000 × 0.25 = 3,750, cut to 3,700, and 10000 × 0.25 = 2500.
        ObjStrOldDatTbl(766) = "15070" & vbTab & "2" & vbTab & "75%減" & vbTab & "乗用(定員10人以下)" & vbTab & "自家用1t以下" & vbTab & "3,700" & vbTab & "2500" & vbTab & "0"
        ' At 1.5t, 22,500 × 0.25 = 5,625, cut to 5,600, and 15000 × 0.25 = 3750, cut to 3700.
        ObjStrOldDatTbl(767) = "15070" & vbTab & "3" & vbTab & "75%減" & vbTab & "乗用(定員10人以下)" & vbTab & "自家用1.5t以下" & vbTab & "5,600" & vbTab & "3700" & vbTab & "0"
        ' At 2t, 30,000 × 0.25 = 7,500 and 20000 × 0.25 = 5000, both exact.
        ObjStrOldDatTbl(768) = "15070" & vbTab & "4" & vbTab & "75%減" & vbTab & "乗用(定員10人以下)" & vbTab & "自家用2t以下" & vbTab & "7,500" & vbTab & "5000" & vbTab & "0"
        ' At 2.5t, 37,500 × 0.25 = 9,375, cut to 9,300, and 25000 × 0.25 = 6250, cut to 6200.
        ObjStrOldDatTbl(769) = "15070" & vbTab & "5" & vbTab & "75%減" & vbTab & "乗用(定員10人以下)" & vbTab & "自家用2.5t以下" & vbTab & "9,300" & vbTab & "6200" & vbTab & "0"
        ' At 3t the second amount is 30000 × 0.25 = 7500. The first column of these six rows
        ' repeats the 15050 事業用 passenger third amounts (1800 to 11200), since 7,500 × 0.25 and
        ' 2500 × 0.75 both give 1,875.
        ObjStrOldDatTbl(770) = "15070" & vbTab & "6" & vbTab & "75%減" & vbTab & "乗用(定員10人以下)" & vbTab & "自家用3t以下" & vbTab & "11,200" & vbTab & "7500" & vbTab & "0"
        ' 事業用 passenger rows: 2500 × 0.25 = 625 gives 600. At 2.5t, 12500 × 0.25 = 3,125 gives
        ' 3100.
        ObjStrOldDatTbl(771) = "15070" & vbTab & "7" & vbTab & "75%減" & vbTab & "乗用(定員10人以下)" & vbTab & "事業用0.5t以下" & vbTab & "0" & vbTab & "0" & vbTab & "600"
        ' At 1t, 5000 × 0.25 = 1250, cut to 1200.
        ObjStrOldDatTbl(772) = "15070" & vbTab & "8" & vbTab & "75%減" & vbTab & "乗用(定員10人以下)" & vbTab & "事業用1t以下" & vbTab & "0" & vbTab & "0" & vbTab & "1200"
        ' At 1.5t, 7500 × 0.25 = 1875, cut to 1800.
        ObjStrOldDatTbl(773) = "15070" & vbTab & "9" & vbTab & "75%減" & vbTab & "乗用(定員10人以下)" & vbTab & "事業用1.5t以下" & vbTab & "0" & vbTab & "0" & vbTab & "1800"
        ' At 2t, 10000 × 0.25 = 2500 exactly.
        ObjStrOldDatTbl(774) = "15070" & vbTab & "10" & vbTab & "75%減" & vbTab & "乗用(定員10人以下)" & vbTab & "事業用2t以下" & vbTab & "0" & vbTab & "0" & vbTab & "2500"
        ObjStrOldDatTbl(775) = "15070" & vbTab & "11" & vbTab & "75%減" & vbTab & "乗用(定員10人以下)" & vbTab & "事業用2.5t以下" & vbTab & "0" & vbTab & "0" & vbTab & "3100"
        ' At 3t, 15000 × 0.25 = 3750 gives 3700.
        ObjStrOldDatTbl(776) = "15070" & vbTab & "12" & vbTab & "75%減" & vbTab & "乗用(定員10人以下)" & vbTab & "事業用3t以下" & vbTab & "0" & vbTab & "0" & vbTab & "3700"

        ' The truck third amount reaches 18100 at 29t: 72500 × 0.25 = 18,125, cut to 18,100. The
        ' second amount stops at 8t, as in 15050 and 15060.
        ObjStrOldDatTbl(777) = "15070" & vbTab & "13" & vbTab & "75%減" & vbTab & "トラック" & vbTab & "自家用1t以下" & vbTab & "0" & vbTab & "1200" & vbTab & "600"
        ' At 2t, 10000 × 0.25 = 2500, and 5000 × 0.25 = 1250, cut to 1200.
        ObjStrOldDatTbl(778) = "15070" & vbTab & "14" & vbTab & "75%減" & vbTab & "トラック" & vbTab & "自家用2t以下" & vbTab & "0" & vbTab & "2500" & vbTab & "1200"
        ' At 2.5t, 15000 × 0.25 = 3750, cut to 3700, and 7500 × 0.25 = 1875, cut to 1800.
        ObjStrOldDatTbl(779) = "15070" & vbTab & "15" & vbTab & "75%減" & vbTab & "トラック" & vbTab & "自家用2.5t以下" & vbTab & "0" & vbTab & "3700" & vbTab & "1800"
        ObjStrOldDatTbl(780) = "15070" & vbTab & "16" & vbTab & "75%減" & vbTab & "トラック" & vbTab & "自家用3t以下" & vbTab & "0" & vbTab & "3700" & vbTab & "1800"
        ' At 4t the second amount 5000 is 20000 × 0.25, the same as the 特種用途 4t row at
        ' ObjStrOldDatTbl(840).
        ObjStrOldDatTbl(781) = "15070" & vbTab & "17" & vbTab & "75%減" & vbTab & "トラック" & vbTab & "自家用4t以下" & vbTab & "0" & vbTab & "5000" & vbTab & "2500"
        ' At 5t, 12500 × 0.25 = 3125, cut to 3100.
        ObjStrOldDatTbl(782) = "15070" & vbTab & "18" & vbTab & "75%減" & vbTab & "トラック" & vbTab & "自家用5t以下" & vbTab & "0" & vbTab & "6200" & vbTab & "3100"
        ObjStrOldDatTbl(783) = "15070" & vbTab & "19" & vbTab & "75%減" & vbTab & "トラック" & vbTab & "自家用6t以下" & vbTab & "0" & vbTab & "7500" & vbTab & "3700"
        ' At 7t, 17500 × 0.25 = 4375, cut to 4300, and the second is 35000 × 0.25 = 8750, cut to
        ' 8700.
        ObjStrOldDatTbl(784) = "15070" & vbTab & "20" & vbTab & "75%減" & vbTab & "トラック" & vbTab & "自家用7t以下" & vbTab & "0" & vbTab & "8700" & vbTab & "4300"
        ObjStrOldDatTbl(785) = "15070" & vbTab & "21" & vbTab & "75%減" & vbTab & "トラック" & vbTab & "自家用8t以下" & vbTab & "0" & vbTab & "10000" & vbTab & "5000"
        ' At 9t the second amount is 0, and 22500 × 0.25 = 5625, cut to 5600.
        ObjStrOldDatTbl(786) = "15070" & vbTab & "22" & vbTab & "75%減" & vbTab & "トラック" & vbTab & "自家用9t以下" & vbTab & "0" & vbTab & "0" & vbTab & "5600"
        ObjStrOldDatTbl(787) = "15070" & vbTab & "23" & vbTab & "75%減" & vbTab & "トラック" & vbTab & "自家用10t以下" & vbTab & "0" & vbTab & "0" & vbTab & "6200"
        ' At 11t, 27500 × 0.25 = 6875, cut to 6800.
        ObjStrOldDatTbl(788) = "15070" & vbTab & "24" & vbTab & "75%減" & vbTab & "トラック" & vbTab & "自家用11t以下" & vbTab & "0" & vbTab & "0" & vbTab & "6800"
        ObjStrOldDatTbl(789) = "15070" & vbTab & "25" & vbTab & "75%減" & vbTab & "トラック" & vbTab & "自家用12t以下" & vbTab & "0" & vbTab & "0" & vbTab & "7500"
        ObjStrOldDatTbl(790) = "15070" & vbTab & "26" & vbTab & "75%減" & vbTab & "トラック" & vbTab & "自家用13t以下" & vbTab & "0" & vbTab & "0" & vbTab & "8100"
        ObjStrOldDatTbl(791) = "15070" & vbTab & "27" & vbTab & "75%減" & vbTab & "トラック" & vbTab & "自家用14t以下" & vbTab & "0" & vbTab & "0" & vbTab & "8700"
        ObjStrOldDatTbl(792) = "15070" & vbTab & "28" & vbTab & "75%減" & vbTab & "トラック" & vbTab & "自家用15t以下" & vbTab & "0" & vbTab & "0" & vbTab & "9300"
        ' At 16t, 40000 × 0.25 = 10000 exactly.
        ObjStrOldDatTbl(793) = "15070" & vbTab & "29" & vbTab & "75%減" & vbTab & "トラック" & vbTab & "自家用16t以下" & vbTab & "0" & vbTab & "0" & vbTab & "10000"
        ObjStrOldDatTbl(794) = "15070" & vbTab & "30" & vbTab & "75%減" & vbTab & "トラック" & vbTab & "自家用17t以下" & vbTab & "0" & vbTab & "0" & vbTab & "10600"
        ObjStrOldDatTbl(795) = "15070" & vbTab & "31" & vbTab & "75%減" & vbTab & "トラック" & vbTab & "自家用18t以下" & vbTab & "0" & vbTab & "0" & vbTab & "11200"
        ObjStrOldDatTbl(796) = "15070" & vbTab & "32" & vbTab & "75%減" & vbTab & "トラック" & vbTab & "自家用19t以下" & vbTab & "0" & vbTab & "0" & vbTab & "11800"
        ObjStrOldDatTbl(797) = "15070" & vbTab & "33" & vbTab & "75%減" & vbTab & "トラック" & vbTab & "自家用20t以下" & vbTab & "0" & vbTab & "0" & vbTab & "12500"
        ' At 21t, 52500 × 0.25 = 13125, cut to 13100.
        ObjStrOldDatTbl(798) = "15070" & vbTab & "34" & vbTab & "75%減" & vbTab & "トラック" & vbTab & "自家用21t以下" & vbTab & "0" & vbTab & "0" & vbTab & "13100"
        ObjStrOldDatTbl(799) = "15070" & vbTab & "35" & vbTab & "75%減" & vbTab & "トラック" & vbTab & "自家用22t以下" & vbTab & "0" & vbTab & "0" & vbTab & "13700"
        ObjStrOldDatTbl(800) = "15070" & vbTab & "36" & vbTab & "75%減" & vbTab & "トラック" & vbTab & "自家用23t以下" & vbTab & "0" & vbTab & "0" & vbTab & "14300"
        ObjStrOldDatTbl(801) = "15070" & vbTab & "37" & vbTab & "75%減" & vbTab & "トラック" & vbTab & "自家用24t以下" & vbTab & "0" & vbTab & "0" & vbTab & "15000"
        ObjStrOldDatTbl(802) = "15070" & vbTab & "38" & vbTab & "75%減" & vbTab & "トラック" & vbTab & "自家用25t以下" & vbTab & "0" & vbTab & "0" & vbTab & "15600"
        ' At 26t, 65000 × 0.25 = 16250, cut to 16200.
        ObjStrOldDatTbl(803) = "15070" & vbTab & "39" & vbTab & "75%減" & vbTab & "トラック" & vbTab & "自家用26t以下" & vbTab & "0" & vbTab & "0" & vbTab & "16200"
        ObjStrOldDatTbl(804) = "15070" & vbTab & "40" & vbTab & "75%減" & vbTab & "トラック" & vbTab & "自家用27t以下" & vbTab & "0" & vbTab & "0" & vbTab & "16800"
        ObjStrOldDatTbl(805) = "15070" & vbTab & "41" & vbTab & "75%減" & vbTab & "トラック" & vbTab & "自家用28t以下" & vbTab & "0" & vbTab & "0" & vbTab & "17500"
        ' This is number 42 at index 764 + 42 = 806.
        ObjStrOldDatTbl(806) = "15070" & vbTab & "42" & vbTab & "75%減" & vbTab & "トラック" & vbTab & "自家用29t以下" & vbTab & "0" & vbTab & "0" & vbTab & "18100"

        ' 事業用 trucks under 15070 carry the same figures as 自家用 at every band. At 29t both are 0 /
        ' 18100.
        ObjStrOldDatTbl(807) = "15070" & vbTab & "43" & vbTab & "75%減" & vbTab & "トラック" & vbTab & "事業用1t以下" & vbTab & "0" & vbTab & "1200" & vbTab & "600"
        ' 2t gives 2500 and 1200, the same as the 自家用 2t row at index 778.
        ObjStrOldDatTbl(808) = "15070" & vbTab & "44" & vbTab & "75%減" & vbTab & "トラック" & vbTab & "事業用2t以下" & vbTab & "0" & vbTab & "2500" & vbTab & "1200"
        ObjStrOldDatTbl(809) = "15070" & vbTab & "45" & vbTab & "75%減" & vbTab & "トラック" & vbTab & "事業用2.5t以下" & vbTab & "0" & vbTab & "3700" & vbTab & "1800"
        ObjStrOldDatTbl(810) = "15070" & vbTab & "46" & vbTab & "75%減" & vbTab & "トラック" & vbTab & "事業用3t以下" & vbTab & "0" & vbTab & "3700" & vbTab & "1800"
        ObjStrOldDatTbl(811) = "15070" & vbTab & "47" & vbTab & "75%減" & vbTab & "トラック" & vbTab & "事業用4t以下" & vbTab & "0" & vbTab & "5000" & vbTab & "2500"
        ObjStrOldDatTbl(812) = "15070" & vbTab & "48" & vbTab & "75%減" & vbTab & "トラック" & vbTab & "事業用5t以下" & vbTab & "0" & vbTab & "6200" & vbTab & "3100"
        ' At 6t, 15000 × 0.25 = 3750, cut to 3700.
        ObjStrOldDatTbl(813) = "15070" & vbTab & "49" & vbTab & "75%減" & vbTab & "トラック" & vbTab & "事業用6t以下" & vbTab & "0" & vbTab & "7500" & vbTab & "3700"
        ObjStrOldDatTbl(814) = "15070" & vbTab & "50" & vbTab & "75%減" & vbTab & "トラック" & vbTab & "事業用7t以下" & vbTab & "0" & vbTab & "8700" & vbTab & "4300"
        ObjStrOldDatTbl(815) = "15070" & vbTab & "51" & vbTab & "75%減" & vbTab & "トラック" & vbTab & "事業用8t以下" & vbTab & "0" & vbTab & "10000" & vbTab & "5000"
        ObjStrOldDatTbl(816) = "15070" & vbTab & "52" & vbTab & "75%減" & vbTab & "トラック" & vbTab & "事業用9t以下" & vbTab & "0" & vbTab & "0" & vbTab & "5600"
        ObjStrOldDatTbl(817) = "15070" & vbTab & "53" & vbTab & "75%減" & vbTab & "トラック" & vbTab & "事業用10t以下" & vbTab & "0" & vbTab & "0" & vbTab & "6200"
        ' At 11t, the figure is 6800, the same as the 自家用 row at ObjStrOldDatTbl(788).
        ObjStrOldDatTbl(818) = "15070" & vbTab & "54" & vbTab & "75%減" & vbTab & "トラック" & vbTab & "事業用11t以下" & vbTab & "0" & vbTab & "0" & vbTab & "6800"
        ObjStrOldDatTbl(819) = "15070" & vbTab & "55" & vbTab & "75%減" & vbTab & "トラック" & vbTab & "事業用12t以下" & vbTab & "0" & vbTab & "0" & vbTab & "7500"
        ObjStrOldDatTbl(820) = "15070" & vbTab & "56" & vbTab & "75%減" & vbTab & "トラック" & vbTab & "事業用13t以下" & vbTab & "0" & vbTab & "0" & vbTab & "8100"
        ObjStrOldDatTbl(821) = "15070" & vbTab & "57" & vbTab & "75%減" & vbTab & "トラック" & vbTab & "事業用14t以下" & vbTab & "0" & vbTab & "0" & vbTab & "8700"
        ObjStrOldDatTbl(822) = "15070" & vbTab & "58" & vbTab & "75%減" & vbTab & "トラック" & vbTab & "事業用15t以下" & vbTab & "0" & vbTab & "0" & vbTab & "9300"
        ' At 16t, the figure is 10000.
        ObjStrOldDatTbl(823) = "15070" & vbTab & "59" & vbTab & "75%減" & vbTab & "トラック" & vbTab & "事業用16t以下" & vbTab & "0" & vbTab & "0" & vbTab & "10000"
        ObjStrOldDatTbl(824) = "15070" & vbTab & "60" & vbTab & "75%減" & vbTab & "トラック" & vbTab & "事業用17t以下" & vbTab & "0" & vbTab & "0" & vbTab & "10600"
        ObjStrOldDatTbl(825) = "15070" & vbTab & "61" & vbTab & "75%減" & vbTab & "トラック" & vbTab & "事業用18t以下" & vbTab & "0" & vbTab & "0" & vbTab & "11200"
        ObjStrOldDatTbl(826) = "15070" & vbTab & "62" & vbTab & "75%減" & vbTab & "トラック" & vbTab & "事業用19t以下" & vbTab & "0" & vbTab & "0" & vbTab & "11800"
        ObjStrOldDatTbl(827) = "15070" & vbTab & "63" & vbTab & "75%減" & vbTab & "トラック" & vbTab & "事業用20t以下" & vbTab & "0" & vbTab & "0" & vbTab & "12500"
        ' At 21t, the figure is 13100.
        ObjStrOldDatTbl(828) = "15070" & vbTab & "64" & vbTab & "75%減" & vbTab & "トラック" & vbTab & "事業用21t以下" & vbTab & "0" & vbTab & "0" & vbTab & "13100"
        ObjStrOldDatTbl(829) = "15070" & vbTab & "65" & vbTab & "75%減" & vbTab & "トラック" & vbTab & "事業用22t以下" & vbTab & "0" & vbTab & "0" & vbTab & "13700"
        ObjStrOldDatTbl(830) = "15070" & vbTab & "66" & vbTab & "75%減" & vbTab & "トラック" & vbTab & "事業用23t以下" & vbTab & "0" & vbTab & "0" & vbTab & "14300"
        ObjStrOldDatTbl(831) = "15070" & vbTab & "67" & vbTab & "75%減" & vbTab & "トラック" & vbTab & "事業用24t以下" & vbTab & "0" & vbTab & "0" & vbTab & "15000"
        ObjStrOldDatTbl(832) = "15070" & vbTab & "68" & vbTab & "75%減" & vbTab & "トラック" & vbTab & "事業用25t以下" & vbTab & "0" & vbTab & "0" & vbTab & "15600"
        ObjStrOldDatTbl(833) = "15070" & vbTab & "69" & vbTab & "75%減" & vbTab & "トラック" & vbTab & "事業用26t以下" & vbTab & "0" & vbTab & "0" & vbTab & "16200"
        ObjStrOldDatTbl(834) = "15070" & vbTab & "70" & vbTab & "75%減" & vbTab & "トラック" & vbTab & "事業用27t以下" & vbTab & "0" & vbTab & "0" & vbTab & "16800"
        ObjStrOldDatTbl(835) = "15070" & vbTab & "71" & vbTab & "75%減" & vbTab & "トラック" & vbTab & "事業用28t以下" & vbTab & "0" & vbTab & "0" & vbTab & "17500"
        ' This is number 72 at index 764 + 72 = 836.
        ObjStrOldDatTbl(836) = "15070" & vbTab & "72" & vbTab & "75%減" & vbTab & "トラック" & vbTab & "事業用29t以下" & vbTab & "0" & vbTab & "0" & vbTab & "18100"

        ' 特種用途 under 15070 is 15040 × 0.25 cut to 100. 5000 × 0.25 = 1250 gives 1200. 2500 × 0.25
        ' = 625 gives 600. At 20t, 100000 × 0.25 = 25000.
        ObjStrOldDatTbl(837) = "15070" & vbTab & "73" & vbTab & "75%減" & vbTab & "特種用途" & vbTab & "自家用1t以下" & vbTab & "0" & vbTab & "1200" & vbTab & "600"
        ' At 2t, 10000 × 0.25 = 2500, and 5000 × 0.25 = 1250, cut to 1200.
        ObjStrOldDatTbl(838) = "15070" & vbTab & "74" & vbTab & "75%減" & vbTab & "特種用途" & vbTab & "自家用2t以下" & vbTab & "0" & vbTab & "2500" & vbTab & "1200"
        ObjStrOldDatTbl(839) = "15070" & vbTab & "75" & vbTab & "75%減" & vbTab & "特種用途" & vbTab & "自家用3t以下" & vbTab & "0" & vbTab & "3700" & vbTab & "1800"
        ObjStrOldDatTbl(840) = "15070" & vbTab & "76" & vbTab & "75%減" & vbTab & "特種用途" & vbTab & "自家用4t以下" & vbTab & "0" & vbTab & "5000" & vbTab & "2500"
        ObjStrOldDatTbl(841) = "15070" & vbTab & "77" & vbTab & "75%減" & vbTab & "特種用途" & vbTab & "自家用5t以下" & vbTab & "0" & vbTab & "6200" & vbTab & "3100"
        ObjStrOldDatTbl(842) = "15070" & vbTab & "78" & vbTab & "75%減" & vbTab & "特種用途" & vbTab & "自家用6t以下" & vbTab & "0" & vbTab & "7500" & vbTab & "3700"
        ' At 7t, 35000 × 0.25 = 8750, cut to 8700, and 17500 × 0.25 = 4375, cut to 4300.
        ObjStrOldDatTbl(843) = "15070" & vbTab & "79" & vbTab & "75%減" & vbTab & "特種用途" & vbTab & "自家用7t以下" & vbTab & "0" & vbTab & "8700" & vbTab & "4300"
        ObjStrOldDatTbl(844) = "15070" & vbTab & "80" & vbTab & "75%減" & vbTab & "特種用途" & vbTab & "自家用8t以下" & vbTab & "0" & vbTab & "10000" & vbTab & "5000"
        ObjStrOldDatTbl(845) = "15070" & vbTab & "81" & vbTab & "75%減" & vbTab & "特種用途" & vbTab & "自家用9t以下" & vbTab & "0" & vbTab & "11200" & vbTab & "5600"
        ObjStrOldDatTbl(846) = "15070" & vbTab & "82" & vbTab & "75%減" & vbTab & "特種用途" & vbTab & "自家用10t以下" & vbTab & "0" & vbTab & "12500" & vbTab & "6200"
        ObjStrOldDatTbl(847) = "15070" & vbTab & "83" & vbTab & "75%減" & vbTab & "特種用途" & vbTab & "自家用11t以下" & vbTab & "0" & vbTab & "13700" & vbTab & "6800"
        ' At 12t, 60000 × 0.25 = 15000 and 30000 × 0.25 = 7500, both exact.
        ObjStrOldDatTbl(848) = "15070" & vbTab & "84" & vbTab & "75%減" & vbTab & "特種用途" & vbTab & "自家用12t以下" & vbTab & "0" & vbTab & "15000" & vbTab & "7500"
        ObjStrOldDatTbl(849) = "15070" & vbTab & "85" & vbTab & "75%減" & vbTab & "特種用途" & vbTab & "自家用13t以下" & vbTab & "0" & vbTab & "16200" & vbTab & "8100"
        ObjStrOldDatTbl(850) = "15070" & vbTab & "86" & vbTab & "75%減" & vbTab & "特種用途" & vbTab & "自家用14t以下" & vbTab & "0" & vbTab & "17500" & vbTab & "8700"
        ObjStrOldDatTbl(851) = "15070" & vbTab & "87" & vbTab & "75%減" & vbTab & "特種用途" & vbTab & "自家用15t以下" & vbTab & "0" & vbTab & "18700" & vbTab & "9300"
        ObjStrOldDatTbl(852) = "15070" & vbTab & "88" & vbTab & "75%減" & vbTab & "特種用途" & vbTab & "自家用16t以下" & vbTab & "0" & vbTab & "20000" & vbTab & "10000"
        ' At 17t, 85000 × 0.25 = 21250, cut to 21200, and 42500 × 0.25 = 10625, cut to 10600.
        ObjStrOldDatTbl(853) = "15070" & vbTab & "89" & vbTab & "75%減" & vbTab & "特種用途" & vbTab & "自家用17t以下" & vbTab & "0" & vbTab & "21200" & vbTab & "10600"
        ObjStrOldDatTbl(854) = "15070" & vbTab & "90" & vbTab & "75%減" & vbTab & "特種用途" & vbTab & "自家用18t以下" & vbTab & "0" & vbTab & "22500" & vbTab & "11200"
        ObjStrOldDatTbl(855) = "15070" & vbTab & "91" & vbTab & "75%減" & vbTab & "特種用途" & vbTab & "自家用19t以下" & vbTab & "0" & vbTab & "23700" & vbTab & "11800"
        ' This is 20t at number 92, index 764 + 92 = 856.
        ObjStrOldDatTbl(856) = "15070" & vbTab & "92" & vbTab & "75%減" & vbTab & "特種用途" & vbTab & "自家用20t以下" & vbTab & "0" & vbTab & "25000" & vbTab & "12500"
        ' 事業用 特種用途 under 15070 equals the 自家用 rows above band for band (1t: 1200 / 600). This is
        ' the same as in 15040, 15050 and 15060.
        ObjStrOldDatTbl(857) = "15070" & vbTab & "93" & vbTab & "75%減" & vbTab & "特種用途" & vbTab & "事業用1t以下" & vbTab & "0" & vbTab & "1200" & vbTab & "600"
        ObjStrOldDatTbl(858) = "15070" & vbTab & "94" & vbTab & "75%減" & vbTab & "特種用途" & vbTab & "事業用2t以下" & vbTab & "0" & vbTab & "2500" & vbTab & "1200"
        ObjStrOldDatTbl(859) = "15070" & vbTab & "95" & vbTab & "75%減" & vbTab & "特種用途" & vbTab & "事業用3t以下" & vbTab & "0" & vbTab & "3700" & vbTab & "1800"
        ObjStrOldDatTbl(860) = "15070" & vbTab & "96" & vbTab & "75%減" & vbTab & "特種用途" & vbTab & "事業用4t以下" & vbTab & "0" & vbTab & "5000" & vbTab & "2500"
        ObjStrOldDatTbl(861) = "15070" & vbTab & "97" & vbTab & "75%減" & vbTab & "特種用途" & vbTab & "事業用5t以下" & vbTab & "0" & vbTab & "6200" & vbTab & "3100"
        ObjStrOldDatTbl(862) = "15070" & vbTab & "98" & vbTab & "75%減" & vbTab & "特種用途" & vbTab & "事業用6t以下" & vbTab & "0" & vbTab & "7500" & vbTab & "3700"
        ObjStrOldDatTbl(863) = "15070" & vbTab & "99" & vbTab & "75%減" & vbTab & "特種用途" & vbTab & "事業用7t以下" & vbTab & "0" & vbTab & "8700" & vbTab & "4300"
        ObjStrOldDatTbl(864) = "15070" & vbTab & "100" & vbTab & "75%減" & vbTab & "特種用途" & vbTab & "事業用8t以下" & vbTab & "0" & vbTab & "10000" & vbTab & "5000"
        ' At 9t the amounts are 11200 and 5600, the same as the 自家用 row at ObjStrOldDatTbl(845).
        ObjStrOldDatTbl(865) = "15070" & vbTab & "101" & vbTab & "75%減" & vbTab & "特種用途" & vbTab & "事業用9t以下" & vbTab & "0" & vbTab & "11200" & vbTab & "5600"
        ObjStrOldDatTbl(866) = "15070" & vbTab & "102" & vbTab & "75%減" & vbTab & "特種用途" & vbTab & "事業用10t以下" & vbTab & "0" & vbTab & "12500" & vbTab & "6200"
        ObjStrOldDatTbl(867) = "15070" & vbTab & "103" & vbTab & "75%減" & vbTab & "特種用途" & vbTab & "事業用11t以下" & vbTab & "0" & vbTab & "13700" & vbTab & "6800"
        ObjStrOldDatTbl(868) = "15070" & vbTab & "104" & vbTab & "75%減" & vbTab & "特種用途" & vbTab & "事業用12t以下" & vbTab & "0" & vbTab & "15000" & vbTab & "7500"
        ObjStrOldDatTbl(869) = "15070" & vbTab & "105" & vbTab & "75%減" & vbTab & "特種用途" & vbTab & "事業用13t以下" & vbTab & "0" & vbTab & "16200" & vbTab & "8100"
        ' At 14t the amounts are 17500 and 8700.
        ObjStrOldDatTbl(870) = "15070" & vbTab & "106" & vbTab & "75%減" & vbTab & "特種用途" & vbTab & "事業用14t以下" & vbTab & "0" & vbTab & "17500" & vbTab & "8700"
        ObjStrOldDatTbl(871) = "15070" & vbTab & "107" & vbTab & "75%減" & vbTab & "特種用途" & vbTab & "事業用15t以下" & vbTab & "0" & vbTab & "18700" & vbTab & "9300"
        ObjStrOldDatTbl(872) = "15070" & vbTab & "108" & vbTab & "75%減" & vbTab & "特種用途" & vbTab & "事業用16t以下" & vbTab & "0" & vbTab & "20000" & vbTab & "10000"
        ObjStrOldDatTbl(873) = "15070" & vbTab & "109" & vbTab & "75%減" & vbTab & "特種用途" & vbTab & "事業用17t以下" & vbTab & "0" & vbTab & "21200" & vbTab & "10600"
        ObjStrOldDatTbl(874) = "15070" & vbTab & "110" & vbTab & "75%減" & vbTab & "特種用途" & vbTab & "事業用18t以下" & vbTab & "0" & vbTab & "22500" & vbTab & "11200"
        ObjStrOldDatTbl(875) = "15070" & vbTab & "111" & vbTab & "75%減" & vbTab & "特種用途" & vbTab & "事業用19t以下" & vbTab & "0" & vbTab & "23700" & vbTab & "11800"
        ' This is number 112 at index 764 + 112 = 876.
        ObjStrOldDatTbl(876) = "15070" & vbTab & "112" & vbTab & "75%減" & vbTab & "特種用途" & vbTab & "事業用20t以下" & vbTab & "0" & vbTab & "25000" & vbTab & "12500"

        ' The 15070 bus block has six rows, 1t to 3t for each use, and no text-only row. This is
        ' the source of the shift in the numbering that follows.
        ObjStrOldDatTbl(877) = "15070" & vbTab & "113" & vbTab & "75%減" & vbTab & "バス(定員11人以上)" & vbTab & "自家用1t以下" & vbTab & "0" & vbTab & "0" & vbTab & "600"
        ' At 2t, 5000 × 0.25 = 1250, cut to 1200.
        ObjStrOldDatTbl(878) = "15070" & vbTab & "114" & vbTab & "75%減" & vbTab & "バス(定員11人以上)" & vbTab & "自家用2t以下" & vbTab & "0" & vbTab & "0" & vbTab & "1200"
        ' At 3t, 7500 × 0.25 = 1875, cut to 1800, equal to the truck 3t third at
        ' ObjStrOldDatTbl(780).
        ObjStrOldDatTbl(879) = "15070" & vbTab & "115" & vbTab & "75%減" & vbTab & "バス(定員11人以上)" & vbTab & "自家用3t以下" & vbTab & "0" & vbTab & "0" & vbTab & "1800"
        ' Under 15070 the bus block has no "以下トラックに同じ" rows, so its 事業用 rows are numbered 116 to
        ' 118. Under every other code the same three rows are 117 to 119. The second field is only
        ' a position inside one code. Matching rows of two codes by that number pairs different
        ' vehicles from 116 on.
        ObjStrOldDatTbl(880) = "15070" & vbTab & "116" & vbTab & "75%減" & vbTab & "バス(定員11人以上)" & vbTab & "事業用1t以下" & vbTab & "0" & vbTab & "0" & vbTab & "600"
        ' The 事業用 bus figure at 2t is 1200, the same as the 自家用 2t bus row.
        ObjStrOldDatTbl(881) = "15070" & vbTab & "117" & vbTab & "75%減" & vbTab & "バス(定員11人以上)" & vbTab & "事業用2t以下" & vbTab & "0" & vbTab & "0" & vbTab & "1200"
        ' 3t is 1800. This is number 118 at index 764 + 118 = 882.
        ObjStrOldDatTbl(882) = "15070" & vbTab & "118" & vbTab & "75%減" & vbTab & "バス(定員11人以上)" & vbTab & "事業用3t以下" & vbTab & "0" & vbTab & "0" & vbTab & "1800"

        ' From here the 15070 numbers run two behind the other codes. 小型２輪 is 119 and 120 here but
        ' 121 and 122 elsewhere. 軽(検査対象外)2輪 is 121 and 122 here but 123 and 124 elsewhere. The
        ' last 軽(検査対象車) row is 127 here and 129 under 15030 to 15060.
        ObjStrOldDatTbl(883) = "15070" & vbTab & "119" & vbTab & "75%減" & vbTab & "小型２輪" & vbTab & "自家用" & vbTab & "0" & vbTab & "0" & vbTab & "0"
        ' The 小型２輪 事業用 row is number 120, at index 884.
        ObjStrOldDatTbl(884) = "15070" & vbTab & "120" & vbTab & "75%減" & vbTab & "小型２輪" & vbTab & "事業用" & vbTab & "0" & vbTab & "0" & vbTab & "0"

        ' 軽(検査対象外) rows under 15070 are numbered 121 to 124, two lower than under 15030 to 15060.
        ' They are zero in every column, as elsewhere.
        ObjStrOldDatTbl(885) = "15070" & vbTab & "121" & vbTab & "75%減" & vbTab & "軽(検査対象外)2輪" & vbTab & "自家用" & vbTab & "0" & vbTab & "0" & vbTab & "0"
        ' The 2輪 事業用 row is number 122, at index 886.
        ObjStrOldDatTbl(886) = "15070" & vbTab & "122" & vbTab & "75%減" & vbTab & "軽(検査対象外)2輪" & vbTab & "事業用" & vbTab & "0" & vbTab & "0" & vbTab & "0"

        ' The その他 自家用 row is number 123, at index 887. Under 15030 to 15060 the number 123 belongs
        ' to 軽(検査対象外)2輪 自家用, so the same number names a different kind here.
        ObjStrOldDatTbl(887) = "15070" & vbTab & "123" & vbTab & "75%減" & vbTab & "軽(検査対象外)その他" & vbTab & "自家用" & vbTab & "0" & vbTab & "0" & vbTab & "0"
        ' The その他 事業用 row is number 124, at index 888.
        ObjStrOldDatTbl(888) = "15070" & vbTab & "124" & vbTab & "75%減" & vbTab & "軽(検査対象外)その他" & vbTab & "事業用" & vbTab & "0" & vbTab & "0" & vbTab & "0"

        ' 1,800 is 7,500 × 0.25 = 1,875 cut to 100. This row is numbered 125, while its
        ' counterparts under 15030 to 15060 are 127.
        ObjStrOldDatTbl(889) = "15070" & vbTab & "125" & vbTab & "75%減" & vbTab & "軽(検査対象車)" & vbTab & "自家用乗用" & vbTab & "1,800" & vbTab & "0" & vbTab & "0"
        ' 1200 is 5000 × 0.25 = 1250, cut down. This is number 126 at index 764 + 126 = 890.
        ObjStrOldDatTbl(890) = "15070" & vbTab & "126" & vbTab & "75%減" & vbTab & "軽(検査対象車)" & vbTab & "自家用" & vbTab & "0" & vbTab & "1200" & vbTab & "0"
        ' This is index 891, the ReDim bound of ObjStrOldDatTbl. 15010 and 15020 have 124 rows
        ' each, 15030 to 15060 have 129 each, and 15070 has 127. So 124 + 124 + 4 × 129 + 127 =
        ' 891. Inserting a row anywhere means renumbering every later index and raising the bound,
        ' or an IndexOutOfRangeException is raised.
        ObjStrOldDatTbl(891) = "15070" & vbTab & "127" & vbTab & "75%減" & vbTab & "軽(検査対象車)" & vbTab & "事業用" & vbTab & "0" & vbTab & "1200" & vbTab & "0"


    End Sub

#End Region

End Class
