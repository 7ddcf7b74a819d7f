' Hard-codes the reference data for a selection screen on this form: five-digit category codes
' with their labels, the vehicle types offered under each code, and one amount row per code, type,
' use and weight class. The three arrays hold tab-joined text and are linked only by matching
' strings. The code in field 0 appears in every entry, and the type text appears in both the type
' table and the rate table, so a caller narrows from code to type to rate row by comparing fields.
' The method keeps no state of its own, and what it builds stays in the arrays after it returns,
' so it must run before anything reads them. Amounts are text spread over three columns, and which
' of those columns a row fills depends on its vehicle type.
Option Strict Off
Option Explicit On

Partial Public Class f_SelJuryoZei
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills the three lookup arrays that this screen reads its weight-based rate choices from. The
    ''' first holds the reduction categories. The second holds the vehicle types under each
    ''' category. The third holds one row per category, vehicle type, use and weight class, with
    ''' three amount columns. Each entry is a single string whose fields are joined by vbTab, so
    ''' readers split on vbTab and get strings back, the amounts included. Every ReDim here runs
    ''' without Preserve, so each call discards whatever the arrays held and rebuilds them from
    ''' these literals, and calling it twice gives the same result. Index 0 is never assigned in any
    ''' of the three arrays and stays Nothing, so the tables are read from index 1 upward. Nothing
    ''' here depends on outside data. The only runtime error possible is an IndexOutOfRangeException
    ''' if a literal index is raised past the bound given to its ReDim.
    ''' </summary>
    Private Sub S_SetObjcectDataTableNewA()
        '新変更税種別テーブル用オブジェクト作成 '2009/09/01変更税種別マイナス500用追加

        '軍転種別テーブル
        ReDim ObjStrNewGenmenTypeTblA(6)
        ' Fields are 0 = five-digit category code and 1 = the label shown to the user. Codes rise
        ' by 10 from slot to slot, ending with 16050 in slot 6, which equals the ReDim bound. The
        ' same code and label pair is repeated in every entry of the other two arrays. Rewording a
        ' label here without changing the matching text in ObjStrNewCarTypeTblA and
        ' ObjStrNewDatTblA leaves the three tables disagreeing. Slots 0 and 1 are not assigned and
        ' hold Nothing after the ReDim, so a loop over this array from its lower bound has to skip
        ' Nothing entries. Adding a category means raising the bound from 6.
        ObjStrNewGenmenTypeTblA(2) = "16010" & vbTab & "75%減" 'CHG 2022/06/23
        ' 50%減 is paired with 16020. Each of the first four codes owns a 146-row block, so 16020's
        ' rate rows sit at indices 146 * 2 + 1 = 293 through 146 * 3 = 438 of ObjStrNewDatTblA.
        ' Its five type entries sit at indices 11 to 15 of ObjStrNewCarTypeTblA.
        ObjStrNewGenmenTypeTblA(3) = "16020" & vbTab & "50%減" 'CHG 2022/06/23
        ' 25%減 is paired with 16030, whose rate rows fill indices 439 to 584. For the same row,
        ' the three reduced codes rise in the order 16010, 16020, 16030. Private passenger 3t, for
        ' example, holds 11,200, then 22,500, then 33,700 in the first column.
        ObjStrNewGenmenTypeTblA(4) = "16030" & vbTab & "25%減" 'CHG 2022/06/23
        ' 本則税率 is paired with 16040, the code whose amounts the reduced codes are fractions of.
        ' Its rows start at 146 * 4 + 1 = 585 but stop at 616, so the 146 * k + row rule does not
        ' carry over to it. With k = 4 and row 33 that rule gives 617, which is already 16050 row
        ' 1.
        ObjStrNewGenmenTypeTblA(5) = "16040" & vbTab & "本則税率" 'CHG 2022/06/23
        ' 16050 is the only category whose vehicle-type and rate entries include the two-wheeled
        ' and non-inspected light types; see the last three entries of the next table and the last
        ' six rate rows.
        ObjStrNewGenmenTypeTblA(6) = "16050" & vbTab & "適用無し" 'CHG 2022/06/23

        '軍転車種一覧テーブル
        ReDim ObjStrNewCarTypeTblA(33)
        ' Fields are 0 = category code, 1 = category label and 2 = vehicle type text. Entries are
        ' grouped by code in the same ascending order as the category table. Within each code the
        ' types keep a fixed order: passenger, special purpose, truck, bus, then light
        ' (inspected). The type text is repeated as field 3 of every rate row, so the two must
        ' stay identical character for character, including the half-width parentheses. For the
        ' five-type codes, the first entry of the k-th code (16000 counted as 0) sits at index 5 *
        ' k + 1.
        ObjStrNewCarTypeTblA(1) = "16000" & vbTab & "免税" & vbTab & "乗用(定員10人以下)" 'CHG 2022/06/23
        ' A type entry holds no row numbers and no amounts. Its rate rows are found by matching
        ' fields 0 and 2 here against fields 0 and 3 of ObjStrNewDatTblA. For 16000 特種用途 that
        ' match returns rows 13 to 64, which in this first block are also indices 13 to 64.
        ObjStrNewCarTypeTblA(2) = "16000" & vbTab & "免税" & vbTab & "特種用途" 'CHG 2022/06/23
        ' Under every 146-row code, トラック owns rows 65 to 82: eighteen rows, nine classes for each
        ' of two uses. Under 16000 these are indices 65 to 82. Under 16030 the same rows are
        ' indices 438 + 65 = 503 to 438 + 82 = 520.
        ObjStrNewCarTypeTblA(3) = "16000" & vbTab & "免税" & vbTab & "トラック" 'CHG 2022/06/23
        ' バス(定員11人以上) owns rows 83 to 144 in each 146-row code. That is sixty-two rows, 31 classes
        ' for each of two uses, and the largest share of the block. Under 16020 they fall at
        ' indices 292 + 83 = 375 to 292 + 144 = 436.
        ObjStrNewCarTypeTblA(4) = "16000" & vbTab & "免税" & vbTab & "バス(定員11人以上)" 'CHG 2022/06/23
        ' The last type in each five-type group is also the last group of rate rows in its code,
        ' rows 145 and 146. So the light rows of 16000 are indices 145 and 146, and those of 16010
        ' are indices 291 and 292, directly before 16020 row 1 at index 293.
        ObjStrNewCarTypeTblA(5) = "16000" & vbTab & "免税" & vbTab & "軽(検査対象車)" 'CHG 2022/06/23
        ' 16010 occupies entries 6 to 10 (5 * 1 + 1 = 6), with the same five types in the same
        ' order.
        ObjStrNewCarTypeTblA(6) = "16010" & vbTab & "75%減" & vbTab & "乗用(定員10人以下)" 'CHG 2022/06/23
        ' 特種用途 is second in every code group of this table. Within the group that starts at 5 * k
        ' + 1 it sits at 5 * k + 2, and k = 1 gives index 7 here. Its 16010 rate rows are indices
        ' 146 + 13 = 159 to 146 + 64 = 210.
        ObjStrNewCarTypeTblA(7) = "16010" & vbTab & "75%減" & vbTab & "特種用途" 'CHG 2022/06/23
        ' 16010 トラック rate rows are indices 211 to 228. Trucks fill only the second amount column,
        ' so the first and third columns of those rows read 0.
        ObjStrNewCarTypeTblA(8) = "16010" & vbTab & "75%減" & vbTab & "トラック" 'CHG 2022/06/23
        ' 16010 バス(定員11人以上) rate rows run from index 229 to 290. Buses fill only the third amount
        ' column, so the first two columns of those rows read 0.
        ObjStrNewCarTypeTblA(9) = "16010" & vbTab & "75%減" & vbTab & "バス(定員11人以上)" 'CHG 2022/06/23
        ' 16010 軽(検査対象車) has two rate rows, at indices 291 (private) and 292 (commercial). In
        ' both, field 4 holds only the use, with no weight class to choose from.
        ObjStrNewCarTypeTblA(10) = "16010" & vbTab & "75%減" & vbTab & "軽(検査対象車)" 'CHG 2022/06/23
        ' 16020 occupies entries 11 to 15.
        ObjStrNewCarTypeTblA(11) = "16020" & vbTab & "50%減" & vbTab & "乗用(定員10人以下)" 'CHG 2022/06/23
        ' 16020 特種用途 rate rows are indices 305 to 356. They hold 26 private classes followed by
        ' the same 26 classes for commercial use, and each row fills the second and third columns.
        ObjStrNewCarTypeTblA(12) = "16020" & vbTab & "50%減" & vbTab & "特種用途" 'CHG 2022/06/23
        ' 16020 トラック rate rows are indices 357 to 374: nine private classes, then nine commercial
        ' classes with the same amounts.
        ObjStrNewCarTypeTblA(13) = "16020" & vbTab & "50%減" & vbTab & "トラック" 'CHG 2022/06/23
        ' 16020 バス(定員11人以上) rate rows are indices 375 to 436, and every non-zero amount in them
        ' sits in the third column.
        ObjStrNewCarTypeTblA(14) = "16020" & vbTab & "50%減" & vbTab & "バス(定員11人以上)" 'CHG 2022/06/23
        ' 16020 軽(検査対象車) rate rows are indices 437 and 438, the end of the 16020 block. Index 439
        ' already belongs to 16030.
        ObjStrNewCarTypeTblA(15) = "16020" & vbTab & "50%減" & vbTab & "軽(検査対象車)" 'CHG 2022/06/23
        ' 16030 occupies entries 16 to 20.
        ObjStrNewCarTypeTblA(16) = "16030" & vbTab & "25%減" & vbTab & "乗用(定員10人以下)" 'CHG 2022/06/23
        ' 16030 特種用途 rate rows are indices 438 + 13 = 451 to 438 + 64 = 502. That range follows
        ' the same 146-row offsets as the other reduced codes.
        ObjStrNewCarTypeTblA(17) = "16030" & vbTab & "25%減" & vbTab & "特種用途" 'CHG 2022/06/23
        ' 16030 トラック rate rows are indices 503 to 520, with amounts in the second column only.
        ObjStrNewCarTypeTblA(18) = "16030" & vbTab & "25%減" & vbTab & "トラック" 'CHG 2022/06/23
        ' 16030 バス(定員11人以上) rate rows are indices 521 to 582, with amounts in the third column
        ' only.
        ObjStrNewCarTypeTblA(19) = "16030" & vbTab & "25%減" & vbTab & "バス(定員11人以上)" 'CHG 2022/06/23
        ' 16030 軽(検査対象車) rate rows are indices 583 and 584. These are the last two rows laid out
        ' on the 146-row pattern before the shorter 16040 block begins.
        ObjStrNewCarTypeTblA(20) = "16030" & vbTab & "25%減" & vbTab & "軽(検査対象車)" 'CHG 2022/06/23
        ' 16040 lists the same five types as the other reduced categories, although its rate rows
        ' cover far fewer weight classes per type: 32 rows instead of 146.
        ObjStrNewCarTypeTblA(21) = "16040" & vbTab & "本則税率" & vbTab & "乗用(定員10人以下)" 'CHG 2022/06/23
        ' Under 16040 this type keeps its second place in the type table, but its rate rows are
        ' only indices 584 + 13 = 597 to 584 + 18 = 602. That gives three classes (1t, 2t, 2.5t)
        ' for each use, against 26 in the other codes.
        ObjStrNewCarTypeTblA(22) = "16040" & vbTab & "本則税率" & vbTab & "特種用途" 'CHG 2022/06/23
        ' 16040 トラック rate rows are indices 603 to 608. That is six rows, where the 146-row codes
        ' give trucks eighteen.
        ObjStrNewCarTypeTblA(23) = "16040" & vbTab & "本則税率" & vbTab & "トラック" 'CHG 2022/06/23
        ' 16040 バス(定員11人以上) rate rows are indices 609 to 614. That is six rows, where the other
        ' codes have sixty-two.
        ObjStrNewCarTypeTblA(24) = "16040" & vbTab & "本則税率" & vbTab & "バス(定員11人以上)" 'CHG 2022/06/23
        ' 16040 軽(検査対象車) rate rows are indices 615 and 616. Index 616 is both the last 16040 row
        ' and the offset added to every 16050 row number.
        ObjStrNewCarTypeTblA(25) = "16040" & vbTab & "本則税率" & vbTab & "軽(検査対象車)" 'CHG 2022/06/23
        ' 16050 is the only category with eight types: the usual five plus three more at entries
        ' 31 to 33. That is why the ReDim bound is 33 = 5 * 5 + 8 rather than 30.
        ObjStrNewCarTypeTblA(26) = "16050" & vbTab & "適用無し" & vbTab & "乗用(定員10人以下)" 'CHG 2022/06/23
        ' 16050 特種用途 rate rows are indices 616 + 13 = 629 to 616 + 64 = 680. 16050 is back on the
        ' 146-row layout, so its rows 1 to 146 mean the same type, use and class as in 16000 to
        ' 16030.
        ObjStrNewCarTypeTblA(27) = "16050" & vbTab & "適用無し" & vbTab & "特種用途" 'CHG 2022/06/23
        ' 16050 トラック rate rows are indices 681 to 698. It is the one truck block whose private and
        ' commercial amounts differ.
        ObjStrNewCarTypeTblA(28) = "16050" & vbTab & "適用無し" & vbTab & "トラック" 'CHG 2022/06/23
        ' 16050 バス(定員11人以上) rate rows are indices 699 to 760, with private and commercial use at
        ' different per-ton figures.
        ObjStrNewCarTypeTblA(29) = "16050" & vbTab & "適用無し" & vbTab & "バス(定員11人以上)" 'CHG 2022/06/23
        ' 16050 軽(検査対象車) rate rows are indices 761 and 762. After them 16050 continues with the
        ' rows for the three extra types.
        ObjStrNewCarTypeTblA(30) = "16050" & vbTab & "適用無し" & vbTab & "軽(検査対象車)" 'CHG 2022/06/23
        ' 小型２輪 uses a full-width ２, while 軽(検査対象外)2輪 on the next line uses a half-width 2. The
        ' rate rows use the same forms. A string comparison treats ２ and 2 as different
        ' characters, so copy these texts exactly instead of retyping them.
        ObjStrNewCarTypeTblA(31) = "16050" & vbTab & "適用無し" & vbTab & "小型２輪" 'CHG 2022/06/23
        ' 軽(検査対象外)2輪 has rate rows 149 and 150, at indices 765 and 766, and both carry 0 in every
        ' amount column.
        ObjStrNewCarTypeTblA(32) = "16050" & vbTab & "適用無し" & vbTab & "軽(検査対象外)2輪" 'CHG 2022/06/23
        ' その他 has rate rows 151 and 152, at indices 767 and 768. This entry is at index 33, the
        ' bound of its ReDim, so a ninth 16050 type needs that bound raised first.
        ObjStrNewCarTypeTblA(33) = "16050" & vbTab & "適用無し" & vbTab & "軽(検査対象外)その他" 'CHG 2022/06/23

        '軍転料金テーブル
        ReDim ObjStrNewDatTblA(768)
        ' Fields after splitting on vbTab are 0 = category code, 1 = row number within that code,
        ' 2 = category label, 3 = vehicle type, 4 = use (自家用 or 事業用) joined to the upper weight
        ' limit, and 5 to 7 = the three amount columns. The row number restarts at 1 for every
        ' code, so the array index equals the row number only in this first block. For 16000 to
        ' 16030 the index is 146 * k + row (k = 0 to 3); for 16040 it is 584 + row, and for 16050
        ' it is 616 + row. Example: 16020 row 13 is index 292 + 13 = 305. The last index must
        ' equal the ReDim bound: 768 = 4 * 146 + 32 + 152. Every 16000 row carries 0 in all three
        ' amount columns.
        ObjStrNewDatTblA(1) = "16000" & vbTab & "1" & vbTab & "免税" & vbTab & "乗用(定員10人以下)" & vbTab & "自家用0.5t以下" & vbTab & "0" & vbTab & "0" & vbTab & "0" 'CHG 2022/06/23
        ' A 0 appears both in exempt rows and in columns a vehicle type does not use, so the value
        ' alone does not tell those two cases apart; the code in field 0 does.
        ObjStrNewDatTblA(2) = "16000" & vbTab & "2" & vbTab & "免税" & vbTab & "乗用(定員10人以下)" & vbTab & "自家用1t以下" & vbTab & "0" & vbTab & "0" & vbTab & "0" 'CHG 2022/06/23
        ' Both use words, 自家用 and 事業用, are three characters long. So in every weighted row the
        ' weight text starts at the fourth character of field 4, and here that text is 1.5t以下.
        ObjStrNewDatTblA(3) = "16000" & vbTab & "3" & vbTab & "免税" & vbTab & "乗用(定員10人以下)" & vbTab & "自家用1.5t以下" & vbTab & "0" & vbTab & "0" & vbTab & "0" 'CHG 2022/06/23
        ' Private passenger rows follow row = 2 * weight in tons in every code that has them. 2t
        ' gives row 4, 0.5t gives row 1 and 3t gives row 6.
        ObjStrNewDatTblA(4) = "16000" & vbTab & "4" & vbTab & "免税" & vbTab & "乗用(定員10人以下)" & vbTab & "自家用2t以下" & vbTab & "0" & vbTab & "0" & vbTab & "0" 'CHG 2022/06/23
        ObjStrNewDatTblA(5) = "16000" & vbTab & "5" & vbTab & "免税" & vbTab & "乗用(定員10人以下)" & vbTab & "自家用2.5t以下" & vbTab & "0" & vbTab & "0" & vbTab & "0" 'CHG 2022/06/23
        ' Row 6 is the heaviest passenger class. No code has a passenger row above 3t, so a
        ' heavier passenger vehicle matches no row in this table.
        ObjStrNewDatTblA(6) = "16000" & vbTab & "6" & vbTab & "免税" & vbTab & "乗用(定員10人以下)" & vbTab & "自家用3t以下" & vbTab & "0" & vbTab & "0" & vbTab & "0" 'CHG 2022/06/23
        ' Passenger cars have six weight classes in 0.5t steps up to 3t. Private use takes rows 1
        ' to 6 and commercial use rows 7 to 12. The full block layout (12 + 52 + 18 + 62 + 2 = 146
        ' rows) is repeated unchanged for 16000, 16010, 16020 and 16030. So in those four codes
        ' the same row number always means the same type, use and class.
        ObjStrNewDatTblA(7) = "16000" & vbTab & "7" & vbTab & "免税" & vbTab & "乗用(定員10人以下)" & vbTab & "事業用0.5t以下" & vbTab & "0" & vbTab & "0" & vbTab & "0" 'CHG 2022/06/23
        ObjStrNewDatTblA(8) = "16000" & vbTab & "8" & vbTab & "免税" & vbTab & "乗用(定員10人以下)" & vbTab & "事業用1t以下" & vbTab & "0" & vbTab & "0" & vbTab & "0" 'CHG 2022/06/23
        ' Commercial passenger rows are the private rows moved down by six, row = 2 * weight + 6.
        ' 1.5t gives row 9 here, which is index 292 + 9 = 301 under 16020.
        ObjStrNewDatTblA(9) = "16000" & vbTab & "9" & vbTab & "免税" & vbTab & "乗用(定員10人以下)" & vbTab & "事業用1.5t以下" & vbTab & "0" & vbTab & "0" & vbTab & "0" 'CHG 2022/06/23
        ObjStrNewDatTblA(10) = "16000" & vbTab & "10" & vbTab & "免税" & vbTab & "乗用(定員10人以下)" & vbTab & "事業用2t以下" & vbTab & "0" & vbTab & "0" & vbTab & "0" 'CHG 2022/06/23
        ObjStrNewDatTblA(11) = "16000" & vbTab & "11" & vbTab & "免税" & vbTab & "乗用(定員10人以下)" & vbTab & "事業用2.5t以下" & vbTab & "0" & vbTab & "0" & vbTab & "0" 'CHG 2022/06/23
        ' Row 12 closes the passenger group. Its counterpart under 16040, at index 596, holds
        ' 15000 in the third column. Under 16050, at index 628, it holds 15600.
        ObjStrNewDatTblA(12) = "16000" & vbTab & "12" & vbTab & "免税" & vbTab & "乗用(定員10人以下)" & vbTab & "事業用3t以下" & vbTab & "0" & vbTab & "0" & vbTab & "0" 'CHG 2022/06/23
        ' Special-purpose vehicles have 26 classes per use: 1t, 2t, 2.5t, 3t, then every ton up to
        ' 25t. Private use takes rows 13 to 38 and commercial use rows 39 to 64. Between 2t and
        ' 3t, 2.5t is the only half-ton step.
        ObjStrNewDatTblA(13) = "16000" & vbTab & "13" & vbTab & "免税" & vbTab & "特種用途" & vbTab & "自家用1t以下" & vbTab & "0" & vbTab & "0" & vbTab & "0" 'CHG 2022/06/23
        ' For whole tons from 3t to 25t, private special-purpose rows follow row = weight + 13, so
        ' 3t is row 16 and 25t is row 38. The 1t, 2t and 2.5t classes take rows 13 to 15 ahead of
        ' that run.
        ObjStrNewDatTblA(14) = "16000" & vbTab & "14" & vbTab & "免税" & vbTab & "特種用途" & vbTab & "自家用2t以下" & vbTab & "0" & vbTab & "0" & vbTab & "0" 'CHG 2022/06/23
        ObjStrNewDatTblA(15) = "16000" & vbTab & "15" & vbTab & "免税" & vbTab & "特種用途" & vbTab & "自家用2.5t以下" & vbTab & "0" & vbTab & "0" & vbTab & "0" 'CHG 2022/06/23
        ObjStrNewDatTblA(16) = "16000" & vbTab & "16" & vbTab & "免税" & vbTab & "特種用途" & vbTab & "自家用3t以下" & vbTab & "0" & vbTab & "0" & vbTab & "0" 'CHG 2022/06/23
        ObjStrNewDatTblA(17) = "16000" & vbTab & "17" & vbTab & "免税" & vbTab & "特種用途" & vbTab & "自家用4t以下" & vbTab & "0" & vbTab & "0" & vbTab & "0" 'CHG 2022/06/23
        ObjStrNewDatTblA(18) = "16000" & vbTab & "18" & vbTab & "免税" & vbTab & "特種用途" & vbTab & "自家用5t以下" & vbTab & "0" & vbTab & "0" & vbTab & "0" 'CHG 2022/06/23
        ObjStrNewDatTblA(19) = "16000" & vbTab & "19" & vbTab & "免税" & vbTab & "特種用途" & vbTab & "自家用6t以下" & vbTab & "0" & vbTab & "0" & vbTab & "0" 'CHG 2022/06/23
        ObjStrNewDatTblA(20) = "16000" & vbTab & "20" & vbTab & "免税" & vbTab & "特種用途" & vbTab & "自家用7t以下" & vbTab & "0" & vbTab & "0" & vbTab & "0" 'CHG 2022/06/23
        ObjStrNewDatTblA(21) = "16000" & vbTab & "21" & vbTab & "免税" & vbTab & "特種用途" & vbTab & "自家用8t以下" & vbTab & "0" & vbTab & "0" & vbTab & "0" 'CHG 2022/06/23
        ObjStrNewDatTblA(22) = "16000" & vbTab & "22" & vbTab & "免税" & vbTab & "特種用途" & vbTab & "自家用9t以下" & vbTab & "0" & vbTab & "0" & vbTab & "0" 'CHG 2022/06/23
        ' 10t here is row 23 (10 + 13). Under 16030 the same class is index 438 + 23 = 461, where
        ' the amounts are 37500 and 18700.
        ObjStrNewDatTblA(23) = "16000" & vbTab & "23" & vbTab & "免税" & vbTab & "特種用途" & vbTab & "自家用10t以下" & vbTab & "0" & vbTab & "0" & vbTab & "0" 'CHG 2022/06/23
        ObjStrNewDatTblA(24) = "16000" & vbTab & "24" & vbTab & "免税" & vbTab & "特種用途" & vbTab & "自家用11t以下" & vbTab & "0" & vbTab & "0" & vbTab & "0" 'CHG 2022/06/23
        ObjStrNewDatTblA(25) = "16000" & vbTab & "25" & vbTab & "免税" & vbTab & "特種用途" & vbTab & "自家用12t以下" & vbTab & "0" & vbTab & "0" & vbTab & "0" 'CHG 2022/06/23
        ObjStrNewDatTblA(26) = "16000" & vbTab & "26" & vbTab & "免税" & vbTab & "特種用途" & vbTab & "自家用13t以下" & vbTab & "0" & vbTab & "0" & vbTab & "0" 'CHG 2022/06/23
        ObjStrNewDatTblA(27) = "16000" & vbTab & "27" & vbTab & "免税" & vbTab & "特種用途" & vbTab & "自家用14t以下" & vbTab & "0" & vbTab & "0" & vbTab & "0" 'CHG 2022/06/23
        ' Row 28 is 15t (15 + 13). The same row under 16050 is index 644, holding 123000 and
        ' 61500, which are fifteen times 8200 and 4100.
        ObjStrNewDatTblA(28) = "16000" & vbTab & "28" & vbTab & "免税" & vbTab & "特種用途" & vbTab & "自家用15t以下" & vbTab & "0" & vbTab & "0" & vbTab & "0" 'CHG 2022/06/23
        ObjStrNewDatTblA(29) = "16000" & vbTab & "29" & vbTab & "免税" & vbTab & "特種用途" & vbTab & "自家用16t以下" & vbTab & "0" & vbTab & "0" & vbTab & "0" 'CHG 2022/06/23
        ObjStrNewDatTblA(30) = "16000" & vbTab & "30" & vbTab & "免税" & vbTab & "特種用途" & vbTab & "自家用17t以下" & vbTab & "0" & vbTab & "0" & vbTab & "0" 'CHG 2022/06/23
        ObjStrNewDatTblA(31) = "16000" & vbTab & "31" & vbTab & "免税" & vbTab & "特種用途" & vbTab & "自家用18t以下" & vbTab & "0" & vbTab & "0" & vbTab & "0" 'CHG 2022/06/23
        ObjStrNewDatTblA(32) = "16000" & vbTab & "32" & vbTab & "免税" & vbTab & "特種用途" & vbTab & "自家用19t以下" & vbTab & "0" & vbTab & "0" & vbTab & "0" 'CHG 2022/06/23
        ' Row 33 is private special-purpose 20t. Under 16020 the same row is index 325, with 50000
        ' and 25000, half of 20 * 5000 and 20 * 2500.
        ObjStrNewDatTblA(33) = "16000" & vbTab & "33" & vbTab & "免税" & vbTab & "特種用途" & vbTab & "自家用20t以下" & vbTab & "0" & vbTab & "0" & vbTab & "0" 'CHG 2022/06/23
        ObjStrNewDatTblA(34) = "16000" & vbTab & "34" & vbTab & "免税" & vbTab & "特種用途" & vbTab & "自家用21t以下" & vbTab & "0" & vbTab & "0" & vbTab & "0" 'CHG 2022/06/23
        ObjStrNewDatTblA(35) = "16000" & vbTab & "35" & vbTab & "免税" & vbTab & "特種用途" & vbTab & "自家用22t以下" & vbTab & "0" & vbTab & "0" & vbTab & "0" 'CHG 2022/06/23
        ObjStrNewDatTblA(36) = "16000" & vbTab & "36" & vbTab & "免税" & vbTab & "特種用途" & vbTab & "自家用23t以下" & vbTab & "0" & vbTab & "0" & vbTab & "0" 'CHG 2022/06/23
        ObjStrNewDatTblA(37) = "16000" & vbTab & "37" & vbTab & "免税" & vbTab & "特種用途" & vbTab & "自家用24t以下" & vbTab & "0" & vbTab & "0" & vbTab & "0" 'CHG 2022/06/23
        ObjStrNewDatTblA(38) = "16000" & vbTab & "38" & vbTab & "免税" & vbTab & "特種用途" & vbTab & "自家用25t以下" & vbTab & "0" & vbTab & "0" & vbTab & "0" 'CHG 2022/06/23
        ' Commercial special-purpose rows are the private rows plus 26. So 1t moves from row 13 to
        ' row 39, and 25t from row 38 to row 64.
        ObjStrNewDatTblA(39) = "16000" & vbTab & "39" & vbTab & "免税" & vbTab & "特種用途" & vbTab & "事業用1t以下" & vbTab & "0" & vbTab & "0" & vbTab & "0" 'CHG 2022/06/23
        ObjStrNewDatTblA(40) = "16000" & vbTab & "40" & vbTab & "免税" & vbTab & "特種用途" & vbTab & "事業用2t以下" & vbTab & "0" & vbTab & "0" & vbTab & "0" 'CHG 2022/06/23
        ObjStrNewDatTblA(41) = "16000" & vbTab & "41" & vbTab & "免税" & vbTab & "特種用途" & vbTab & "事業用2.5t以下" & vbTab & "0" & vbTab & "0" & vbTab & "0" 'CHG 2022/06/23
        ObjStrNewDatTblA(42) = "16000" & vbTab & "42" & vbTab & "免税" & vbTab & "特種用途" & vbTab & "事業用3t以下" & vbTab & "0" & vbTab & "0" & vbTab & "0" 'CHG 2022/06/23
        ObjStrNewDatTblA(43) = "16000" & vbTab & "43" & vbTab & "免税" & vbTab & "特種用途" & vbTab & "事業用4t以下" & vbTab & "0" & vbTab & "0" & vbTab & "0" 'CHG 2022/06/23
        ObjStrNewDatTblA(44) = "16000" & vbTab & "44" & vbTab & "免税" & vbTab & "特種用途" & vbTab & "事業用5t以下" & vbTab & "0" & vbTab & "0" & vbTab & "0" 'CHG 2022/06/23
        ObjStrNewDatTblA(45) = "16000" & vbTab & "45" & vbTab & "免税" & vbTab & "特種用途" & vbTab & "事業用6t以下" & vbTab & "0" & vbTab & "0" & vbTab & "0" 'CHG 2022/06/23
        ObjStrNewDatTblA(46) = "16000" & vbTab & "46" & vbTab & "免税" & vbTab & "特種用途" & vbTab & "事業用7t以下" & vbTab & "0" & vbTab & "0" & vbTab & "0" 'CHG 2022/06/23
        ObjStrNewDatTblA(47) = "16000" & vbTab & "47" & vbTab & "免税" & vbTab & "特種用途" & vbTab & "事業用8t以下" & vbTab & "0" & vbTab & "0" & vbTab & "0" 'CHG 2022/06/23
        ObjStrNewDatTblA(48) = "16000" & vbTab & "48" & vbTab & "免税" & vbTab & "特種用途" & vbTab & "事業用9t以下" & vbTab & "0" & vbTab & "0" & vbTab & "0" 'CHG 2022/06/23
        ' Row 49 is commercial special-purpose 10t (23 + 26). Under 16050, index 665 holds 52000
        ' and 26000 for this class, against 82000 and 41000 for private 10t at index 639.
        ObjStrNewDatTblA(49) = "16000" & vbTab & "49" & vbTab & "免税" & vbTab & "特種用途" & vbTab & "事業用10t以下" & vbTab & "0" & vbTab & "0" & vbTab & "0" 'CHG 2022/06/23
        ObjStrNewDatTblA(50) = "16000" & vbTab & "50" & vbTab & "免税" & vbTab & "特種用途" & vbTab & "事業用11t以下" & vbTab & "0" & vbTab & "0" & vbTab & "0" 'CHG 2022/06/23
        ObjStrNewDatTblA(51) = "16000" & vbTab & "51" & vbTab & "免税" & vbTab & "特種用途" & vbTab & "事業用12t以下" & vbTab & "0" & vbTab & "0" & vbTab & "0" 'CHG 2022/06/23
        ObjStrNewDatTblA(52) = "16000" & vbTab & "52" & vbTab & "免税" & vbTab & "特種用途" & vbTab & "事業用13t以下" & vbTab & "0" & vbTab & "0" & vbTab & "0" 'CHG 2022/06/23
        ObjStrNewDatTblA(53) = "16000" & vbTab & "53" & vbTab & "免税" & vbTab & "特種用途" & vbTab & "事業用14t以下" & vbTab & "0" & vbTab & "0" & vbTab & "0" 'CHG 2022/06/23
        ObjStrNewDatTblA(54) = "16000" & vbTab & "54" & vbTab & "免税" & vbTab & "特種用途" & vbTab & "事業用15t以下" & vbTab & "0" & vbTab & "0" & vbTab & "0" 'CHG 2022/06/23
        ObjStrNewDatTblA(55) = "16000" & vbTab & "55" & vbTab & "免税" & vbTab & "特種用途" & vbTab & "事業用16t以下" & vbTab & "0" & vbTab & "0" & vbTab & "0" 'CHG 2022/06/23
        ObjStrNewDatTblA(56) = "16000" & vbTab & "56" & vbTab & "免税" & vbTab & "特種用途" & vbTab & "事業用17t以下" & vbTab & "0" & vbTab & "0" & vbTab & "0" 'CHG 2022/06/23
        ObjStrNewDatTblA(57) = "16000" & vbTab & "57" & vbTab & "免税" & vbTab & "特種用途" & vbTab & "事業用18t以下" & vbTab & "0" & vbTab & "0" & vbTab & "0" 'CHG 2022/06/23
        ObjStrNewDatTblA(58) = "16000" & vbTab & "58" & vbTab & "免税" & vbTab & "特種用途" & vbTab & "事業用19t以下" & vbTab & "0" & vbTab & "0" & vbTab & "0" 'CHG 2022/06/23
        ObjStrNewDatTblA(59) = "16000" & vbTab & "59" & vbTab & "免税" & vbTab & "特種用途" & vbTab & "事業用20t以下" & vbTab & "0" & vbTab & "0" & vbTab & "0" 'CHG 2022/06/23
        ObjStrNewDatTblA(60) = "16000" & vbTab & "60" & vbTab & "免税" & vbTab & "特種用途" & vbTab & "事業用21t以下" & vbTab & "0" & vbTab & "0" & vbTab & "0" 'CHG 2022/06/23
        ObjStrNewDatTblA(61) = "16000" & vbTab & "61" & vbTab & "免税" & vbTab & "特種用途" & vbTab & "事業用22t以下" & vbTab & "0" & vbTab & "0" & vbTab & "0" 'CHG 2022/06/23
        ObjStrNewDatTblA(62) = "16000" & vbTab & "62" & vbTab & "免税" & vbTab & "特種用途" & vbTab & "事業用23t以下" & vbTab & "0" & vbTab & "0" & vbTab & "0" 'CHG 2022/06/23
        ObjStrNewDatTblA(63) = "16000" & vbTab & "63" & vbTab & "免税" & vbTab & "特種用途" & vbTab & "事業用24t以下" & vbTab & "0" & vbTab & "0" & vbTab & "0" 'CHG 2022/06/23
        ' Row 64 ends the special-purpose rows, and row 65 starts the trucks. Under 16050 this row
        ' is index 680, holding 130000 and 65000, which are 25 * 5200 and 25 * 2600.
        ObjStrNewDatTblA(64) = "16000" & vbTab & "64" & vbTab & "免税" & vbTab & "特種用途" & vbTab & "事業用25t以下" & vbTab & "0" & vbTab & "0" & vbTab & "0" 'CHG 2022/06/23
        ' Trucks have 9 classes per use: 1t, 2t, 2.5t, 3t, then each ton up to 8t. Private use
        ' takes rows 65 to 73 and commercial use rows 74 to 82.
        ObjStrNewDatTblA(65) = "16000" & vbTab & "65" & vbTab & "免税" & vbTab & "トラック" & vbTab & "自家用1t以下" & vbTab & "0" & vbTab & "0" & vbTab & "0" 'CHG 2022/06/23
        ' Private truck rows follow row = weight + 65 for whole tons from 3t to 8t, so 3t is row
        ' 68 and 8t is row 73. The 1t, 2t and 2.5t classes take rows 65 to 67.
        ObjStrNewDatTblA(66) = "16000" & vbTab & "66" & vbTab & "免税" & vbTab & "トラック" & vbTab & "自家用2t以下" & vbTab & "0" & vbTab & "0" & vbTab & "0" 'CHG 2022/06/23
        ObjStrNewDatTblA(67) = "16000" & vbTab & "67" & vbTab & "免税" & vbTab & "トラック" & vbTab & "自家用2.5t以下" & vbTab & "0" & vbTab & "0" & vbTab & "0" 'CHG 2022/06/23
        ObjStrNewDatTblA(68) = "16000" & vbTab & "68" & vbTab & "免税" & vbTab & "トラック" & vbTab & "自家用3t以下" & vbTab & "0" & vbTab & "0" & vbTab & "0" 'CHG 2022/06/23
        ObjStrNewDatTblA(69) = "16000" & vbTab & "69" & vbTab & "免税" & vbTab & "トラック" & vbTab & "自家用4t以下" & vbTab & "0" & vbTab & "0" & vbTab & "0" 'CHG 2022/06/23
        ObjStrNewDatTblA(70) = "16000" & vbTab & "70" & vbTab & "免税" & vbTab & "トラック" & vbTab & "自家用5t以下" & vbTab & "0" & vbTab & "0" & vbTab & "0" 'CHG 2022/06/23
        ObjStrNewDatTblA(71) = "16000" & vbTab & "71" & vbTab & "免税" & vbTab & "トラック" & vbTab & "自家用6t以下" & vbTab & "0" & vbTab & "0" & vbTab & "0" 'CHG 2022/06/23
        ObjStrNewDatTblA(72) = "16000" & vbTab & "72" & vbTab & "免税" & vbTab & "トラック" & vbTab & "自家用7t以下" & vbTab & "0" & vbTab & "0" & vbTab & "0" 'CHG 2022/06/23
        ' Row 73 is the heaviest private truck class. Under 16050 it is index 689 and holds 65600,
        ' which is 8 * 8200.
        ObjStrNewDatTblA(73) = "16000" & vbTab & "73" & vbTab & "免税" & vbTab & "トラック" & vbTab & "自家用8t以下" & vbTab & "0" & vbTab & "0" & vbTab & "0" 'CHG 2022/06/23
        ' Commercial truck rows are the private rows plus 9. 1t goes from row 65 to row 74, and 8t
        ' from row 73 to row 82.
        ObjStrNewDatTblA(74) = "16000" & vbTab & "74" & vbTab & "免税" & vbTab & "トラック" & vbTab & "事業用1t以下" & vbTab & "0" & vbTab & "0" & vbTab & "0" 'CHG 2022/06/23
        ObjStrNewDatTblA(75) = "16000" & vbTab & "75" & vbTab & "免税" & vbTab & "トラック" & vbTab & "事業用2t以下" & vbTab & "0" & vbTab & "0" & vbTab & "0" 'CHG 2022/06/23
        ObjStrNewDatTblA(76) = "16000" & vbTab & "76" & vbTab & "免税" & vbTab & "トラック" & vbTab & "事業用2.5t以下" & vbTab & "0" & vbTab & "0" & vbTab & "0" 'CHG 2022/06/23
        ObjStrNewDatTblA(77) = "16000" & vbTab & "77" & vbTab & "免税" & vbTab & "トラック" & vbTab & "事業用3t以下" & vbTab & "0" & vbTab & "0" & vbTab & "0" 'CHG 2022/06/23
        ObjStrNewDatTblA(78) = "16000" & vbTab & "78" & vbTab & "免税" & vbTab & "トラック" & vbTab & "事業用4t以下" & vbTab & "0" & vbTab & "0" & vbTab & "0" 'CHG 2022/06/23
        ObjStrNewDatTblA(79) = "16000" & vbTab & "79" & vbTab & "免税" & vbTab & "トラック" & vbTab & "事業用5t以下" & vbTab & "0" & vbTab & "0" & vbTab & "0" 'CHG 2022/06/23
        ObjStrNewDatTblA(80) = "16000" & vbTab & "80" & vbTab & "免税" & vbTab & "トラック" & vbTab & "事業用6t以下" & vbTab & "0" & vbTab & "0" & vbTab & "0" 'CHG 2022/06/23
        ObjStrNewDatTblA(81) = "16000" & vbTab & "81" & vbTab & "免税" & vbTab & "トラック" & vbTab & "事業用7t以下" & vbTab & "0" & vbTab & "0" & vbTab & "0" 'CHG 2022/06/23
        ' Row 82 is the last truck row. Under 16030 it is index 520 and holds 30000, three
        ' quarters of 8 * 5000 with nothing to cut.
        ObjStrNewDatTblA(82) = "16000" & vbTab & "82" & vbTab & "免税" & vbTab & "トラック" & vbTab & "事業用8t以下" & vbTab & "0" & vbTab & "0" & vbTab & "0" 'CHG 2022/06/23
        ' Buses have 31 classes per use: 1t, 2t, 2.5t, 3t, then each ton up to 30t. Private use
        ' takes rows 83 to 113 and commercial use rows 114 to 144. This is the widest weight range
        ' of any type.
        ObjStrNewDatTblA(83) = "16000" & vbTab & "83" & vbTab & "免税" & vbTab & "バス(定員11人以上)" & vbTab & "自家用1t以下" & vbTab & "0" & vbTab & "0" & vbTab & "0" 'CHG 2022/06/23
        ' Private bus rows follow row = weight + 83 for whole tons from 3t to 30t, so 10t is row
        ' 93 and 30t is row 113.
        ObjStrNewDatTblA(84) = "16000" & vbTab & "84" & vbTab & "免税" & vbTab & "バス(定員11人以上)" & vbTab & "自家用2t以下" & vbTab & "0" & vbTab & "0" & vbTab & "0" 'CHG 2022/06/23
        ObjStrNewDatTblA(85) = "16000" & vbTab & "85" & vbTab & "免税" & vbTab & "バス(定員11人以上)" & vbTab & "自家用2.5t以下" & vbTab & "0" & vbTab & "0" & vbTab & "0" 'CHG 2022/06/23
        ObjStrNewDatTblA(86) = "16000" & vbTab & "86" & vbTab & "免税" & vbTab & "バス(定員11人以上)" & vbTab & "自家用3t以下" & vbTab & "0" & vbTab & "0" & vbTab & "0" 'CHG 2022/06/23
        ObjStrNewDatTblA(87) = "16000" & vbTab & "87" & vbTab & "免税" & vbTab & "バス(定員11人以上)" & vbTab & "自家用4t以下" & vbTab & "0" & vbTab & "0" & vbTab & "0" 'CHG 2022/06/23
        ObjStrNewDatTblA(88) = "16000" & vbTab & "88" & vbTab & "免税" & vbTab & "バス(定員11人以上)" & vbTab & "自家用5t以下" & vbTab & "0" & vbTab & "0" & vbTab & "0" 'CHG 2022/06/23
        ObjStrNewDatTblA(89) = "16000" & vbTab & "89" & vbTab & "免税" & vbTab & "バス(定員11人以上)" & vbTab & "自家用6t以下" & vbTab & "0" & vbTab & "0" & vbTab & "0" 'CHG 2022/06/23
        ObjStrNewDatTblA(90) = "16000" & vbTab & "90" & vbTab & "免税" & vbTab & "バス(定員11人以上)" & vbTab & "自家用7t以下" & vbTab & "0" & vbTab & "0" & vbTab & "0" 'CHG 2022/06/23
        ObjStrNewDatTblA(91) = "16000" & vbTab & "91" & vbTab & "免税" & vbTab & "バス(定員11人以上)" & vbTab & "自家用8t以下" & vbTab & "0" & vbTab & "0" & vbTab & "0" 'CHG 2022/06/23
        ObjStrNewDatTblA(92) = "16000" & vbTab & "92" & vbTab & "免税" & vbTab & "バス(定員11人以上)" & vbTab & "自家用9t以下" & vbTab & "0" & vbTab & "0" & vbTab & "0" 'CHG 2022/06/23
        ObjStrNewDatTblA(93) = "16000" & vbTab & "93" & vbTab & "免税" & vbTab & "バス(定員11人以上)" & vbTab & "自家用10t以下" & vbTab & "0" & vbTab & "0" & vbTab & "0" 'CHG 2022/06/23
        ObjStrNewDatTblA(94) = "16000" & vbTab & "94" & vbTab & "免税" & vbTab & "バス(定員11人以上)" & vbTab & "自家用11t以下" & vbTab & "0" & vbTab & "0" & vbTab & "0" 'CHG 2022/06/23
        ' Row 95 is private bus 12t. Under 16020 it is index 387 and holds 15000, half of 12 *
        ' 2500.
        ObjStrNewDatTblA(95) = "16000" & vbTab & "95" & vbTab & "免税" & vbTab & "バス(定員11人以上)" & vbTab & "自家用12t以下" & vbTab & "0" & vbTab & "0" & vbTab & "0" 'CHG 2022/06/23
        ObjStrNewDatTblA(96) = "16000" & vbTab & "96" & vbTab & "免税" & vbTab & "バス(定員11人以上)" & vbTab & "自家用13t以下" & vbTab & "0" & vbTab & "0" & vbTab & "0" 'CHG 2022/06/23
        ObjStrNewDatTblA(97) = "16000" & vbTab & "97" & vbTab & "免税" & vbTab & "バス(定員11人以上)" & vbTab & "自家用14t以下" & vbTab & "0" & vbTab & "0" & vbTab & "0" 'CHG 2022/06/23
        ObjStrNewDatTblA(98) = "16000" & vbTab & "98" & vbTab & "免税" & vbTab & "バス(定員11人以上)" & vbTab & "自家用15t以下" & vbTab & "0" & vbTab & "0" & vbTab & "0" 'CHG 2022/06/23
        ObjStrNewDatTblA(99) = "16000" & vbTab & "99" & vbTab & "免税" & vbTab & "バス(定員11人以上)" & vbTab & "自家用16t以下" & vbTab & "0" & vbTab & "0" & vbTab & "0" 'CHG 2022/06/23
        ObjStrNewDatTblA(100) = "16000" & vbTab & "100" & vbTab & "免税" & vbTab & "バス(定員11人以上)" & vbTab & "自家用17t以下" & vbTab & "0" & vbTab & "0" & vbTab & "0" 'CHG 2022/06/23
        ObjStrNewDatTblA(101) = "16000" & vbTab & "101" & vbTab & "免税" & vbTab & "バス(定員11人以上)" & vbTab & "自家用18t以下" & vbTab & "0" & vbTab & "0" & vbTab & "0" 'CHG 2022/06/23
        ObjStrNewDatTblA(102) = "16000" & vbTab & "102" & vbTab & "免税" & vbTab & "バス(定員11人以上)" & vbTab & "自家用19t以下" & vbTab & "0" & vbTab & "0" & vbTab & "0" 'CHG 2022/06/23
        ObjStrNewDatTblA(103) = "16000" & vbTab & "103" & vbTab & "免税" & vbTab & "バス(定員11人以上)" & vbTab & "自家用20t以下" & vbTab & "0" & vbTab & "0" & vbTab & "0" 'CHG 2022/06/23
        ObjStrNewDatTblA(104) = "16000" & vbTab & "104" & vbTab & "免税" & vbTab & "バス(定員11人以上)" & vbTab & "自家用21t以下" & vbTab & "0" & vbTab & "0" & vbTab & "0" 'CHG 2022/06/23
        ObjStrNewDatTblA(105) = "16000" & vbTab & "105" & vbTab & "免税" & vbTab & "バス(定員11人以上)" & vbTab & "自家用22t以下" & vbTab & "0" & vbTab & "0" & vbTab & "0" 'CHG 2022/06/23
        ObjStrNewDatTblA(106) = "16000" & vbTab & "106" & vbTab & "免税" & vbTab & "バス(定員11人以上)" & vbTab & "自家用23t以下" & vbTab & "0" & vbTab & "0" & vbTab & "0" 'CHG 2022/06/23
        ObjStrNewDatTblA(107) = "16000" & vbTab & "107" & vbTab & "免税" & vbTab & "バス(定員11人以上)" & vbTab & "自家用24t以下" & vbTab & "0" & vbTab & "0" & vbTab & "0" 'CHG 2022/06/23
        ' Row 108 is private bus 25t. Under 16050 it is index 724 and holds 102500, which is 25 *
        ' 4100 and the same as private 特種用途 25t in its third column.
        ObjStrNewDatTblA(108) = "16000" & vbTab & "108" & vbTab & "免税" & vbTab & "バス(定員11人以上)" & vbTab & "自家用25t以下" & vbTab & "0" & vbTab & "0" & vbTab & "0" 'CHG 2022/06/23
        ObjStrNewDatTblA(109) = "16000" & vbTab & "109" & vbTab & "免税" & vbTab & "バス(定員11人以上)" & vbTab & "自家用26t以下" & vbTab & "0" & vbTab & "0" & vbTab & "0" 'CHG 2022/06/23
        ObjStrNewDatTblA(110) = "16000" & vbTab & "110" & vbTab & "免税" & vbTab & "バス(定員11人以上)" & vbTab & "自家用27t以下" & vbTab & "0" & vbTab & "0" & vbTab & "0" 'CHG 2022/06/23
        ObjStrNewDatTblA(111) = "16000" & vbTab & "111" & vbTab & "免税" & vbTab & "バス(定員11人以上)" & vbTab & "自家用28t以下" & vbTab & "0" & vbTab & "0" & vbTab & "0" 'CHG 2022/06/23
        ObjStrNewDatTblA(112) = "16000" & vbTab & "112" & vbTab & "免税" & vbTab & "バス(定員11人以上)" & vbTab & "自家用29t以下" & vbTab & "0" & vbTab & "0" & vbTab & "0" 'CHG 2022/06/23
        ObjStrNewDatTblA(113) = "16000" & vbTab & "113" & vbTab & "免税" & vbTab & "バス(定員11人以上)" & vbTab & "自家用30t以下" & vbTab & "0" & vbTab & "0" & vbTab & "0" 'CHG 2022/06/23
        ' Commercial bus rows are the private rows plus 31. 1t moves from row 83 to row 114, the
        ' first commercial bus row in every 146-row code.
        ObjStrNewDatTblA(114) = "16000" & vbTab & "114" & vbTab & "免税" & vbTab & "バス(定員11人以上)" & vbTab & "事業用1t以下" & vbTab & "0" & vbTab & "0" & vbTab & "0" 'CHG 2022/06/23
        ObjStrNewDatTblA(115) = "16000" & vbTab & "115" & vbTab & "免税" & vbTab & "バス(定員11人以上)" & vbTab & "事業用2t以下" & vbTab & "0" & vbTab & "0" & vbTab & "0" 'CHG 2022/06/23
        ObjStrNewDatTblA(116) = "16000" & vbTab & "116" & vbTab & "免税" & vbTab & "バス(定員11人以上)" & vbTab & "事業用2.5t以下" & vbTab & "0" & vbTab & "0" & vbTab & "0" 'CHG 2022/06/23
        ObjStrNewDatTblA(117) = "16000" & vbTab & "117" & vbTab & "免税" & vbTab & "バス(定員11人以上)" & vbTab & "事業用3t以下" & vbTab & "0" & vbTab & "0" & vbTab & "0" 'CHG 2022/06/23
        ObjStrNewDatTblA(118) = "16000" & vbTab & "118" & vbTab & "免税" & vbTab & "バス(定員11人以上)" & vbTab & "事業用4t以下" & vbTab & "0" & vbTab & "0" & vbTab & "0" 'CHG 2022/06/23
        ObjStrNewDatTblA(119) = "16000" & vbTab & "119" & vbTab & "免税" & vbTab & "バス(定員11人以上)" & vbTab & "事業用5t以下" & vbTab & "0" & vbTab & "0" & vbTab & "0" 'CHG 2022/06/23
        ObjStrNewDatTblA(120) = "16000" & vbTab & "120" & vbTab & "免税" & vbTab & "バス(定員11人以上)" & vbTab & "事業用6t以下" & vbTab & "0" & vbTab & "0" & vbTab & "0" 'CHG 2022/06/23
        ObjStrNewDatTblA(121) = "16000" & vbTab & "121" & vbTab & "免税" & vbTab & "バス(定員11人以上)" & vbTab & "事業用7t以下" & vbTab & "0" & vbTab & "0" & vbTab & "0" 'CHG 2022/06/23
        ObjStrNewDatTblA(122) = "16000" & vbTab & "122" & vbTab & "免税" & vbTab & "バス(定員11人以上)" & vbTab & "事業用8t以下" & vbTab & "0" & vbTab & "0" & vbTab & "0" 'CHG 2022/06/23
        ' Row 123 is commercial bus 9t. Under 16050 it is index 739 and holds 23400, which is 9 *
        ' 2600.
        ObjStrNewDatTblA(123) = "16000" & vbTab & "123" & vbTab & "免税" & vbTab & "バス(定員11人以上)" & vbTab & "事業用9t以下" & vbTab & "0" & vbTab & "0" & vbTab & "0" 'CHG 2022/06/23
        ObjStrNewDatTblA(124) = "16000" & vbTab & "124" & vbTab & "免税" & vbTab & "バス(定員11人以上)" & vbTab & "事業用10t以下" & vbTab & "0" & vbTab & "0" & vbTab & "0" 'CHG 2022/06/23
        ObjStrNewDatTblA(125) = "16000" & vbTab & "125" & vbTab & "免税" & vbTab & "バス(定員11人以上)" & vbTab & "事業用11t以下" & vbTab & "0" & vbTab & "0" & vbTab & "0" 'CHG 2022/06/23
        ObjStrNewDatTblA(126) = "16000" & vbTab & "126" & vbTab & "免税" & vbTab & "バス(定員11人以上)" & vbTab & "事業用12t以下" & vbTab & "0" & vbTab & "0" & vbTab & "0" 'CHG 2022/06/23
        ObjStrNewDatTblA(127) = "16000" & vbTab & "127" & vbTab & "免税" & vbTab & "バス(定員11人以上)" & vbTab & "事業用13t以下" & vbTab & "0" & vbTab & "0" & vbTab & "0" 'CHG 2022/06/23
        ObjStrNewDatTblA(128) = "16000" & vbTab & "128" & vbTab & "免税" & vbTab & "バス(定員11人以上)" & vbTab & "事業用14t以下" & vbTab & "0" & vbTab & "0" & vbTab & "0" 'CHG 2022/06/23
        ObjStrNewDatTblA(129) = "16000" & vbTab & "129" & vbTab & "免税" & vbTab & "バス(定員11人以上)" & vbTab & "事業用15t以下" & vbTab & "0" & vbTab & "0" & vbTab & "0" 'CHG 2022/06/23
        ObjStrNewDatTblA(130) = "16000" & vbTab & "130" & vbTab & "免税" & vbTab & "バス(定員11人以上)" & vbTab & "事業用16t以下" & vbTab & "0" & vbTab & "0" & vbTab & "0" 'CHG 2022/06/23
        ObjStrNewDatTblA(131) = "16000" & vbTab & "131" & vbTab & "免税" & vbTab & "バス(定員11人以上)" & vbTab & "事業用17t以下" & vbTab & "0" & vbTab & "0" & vbTab & "0" 'CHG 2022/06/23
        ObjStrNewDatTblA(132) = "16000" & vbTab & "132" & vbTab & "免税" & vbTab & "バス(定員11人以上)" & vbTab & "事業用18t以下" & vbTab & "0" & vbTab & "0" & vbTab & "0" 'CHG 2022/06/23
        ObjStrNewDatTblA(133) = "16000" & vbTab & "133" & vbTab & "免税" & vbTab & "バス(定員11人以上)" & vbTab & "事業用19t以下" & vbTab & "0" & vbTab & "0" & vbTab & "0" 'CHG 2022/06/23
        ObjStrNewDatTblA(134) = "16000" & vbTab & "134" & vbTab & "免税" & vbTab & "バス(定員11人以上)" & vbTab & "事業用20t以下" & vbTab & "0" & vbTab & "0" & vbTab & "0" 'CHG 2022/06/23
        ObjStrNewDatTblA(135) = "16000" & vbTab & "135" & vbTab & "免税" & vbTab & "バス(定員11人以上)" & vbTab & "事業用21t以下" & vbTab & "0" & vbTab & "0" & vbTab & "0" 'CHG 2022/06/23
        ObjStrNewDatTblA(136) = "16000" & vbTab & "136" & vbTab & "免税" & vbTab & "バス(定員11人以上)" & vbTab & "事業用22t以下" & vbTab & "0" & vbTab & "0" & vbTab & "0" 'CHG 2022/06/23
        ObjStrNewDatTblA(137) = "16000" & vbTab & "137" & vbTab & "免税" & vbTab & "バス(定員11人以上)" & vbTab & "事業用23t以下" & vbTab & "0" & vbTab & "0" & vbTab & "0" 'CHG 2022/06/23
        ObjStrNewDatTblA(138) = "16000" & vbTab & "138" & vbTab & "免税" & vbTab & "バス(定員11人以上)" & vbTab & "事業用24t以下" & vbTab & "0" & vbTab & "0" & vbTab & "0" 'CHG 2022/06/23
        ObjStrNewDatTblA(139) = "16000" & vbTab & "139" & vbTab & "免税" & vbTab & "バス(定員11人以上)" & vbTab & "事業用25t以下" & vbTab & "0" & vbTab & "0" & vbTab & "0" 'CHG 2022/06/23
        ObjStrNewDatTblA(140) = "16000" & vbTab & "140" & vbTab & "免税" & vbTab & "バス(定員11人以上)" & vbTab & "事業用26t以下" & vbTab & "0" & vbTab & "0" & vbTab & "0" 'CHG 2022/06/23
        ObjStrNewDatTblA(141) = "16000" & vbTab & "141" & vbTab & "免税" & vbTab & "バス(定員11人以上)" & vbTab & "事業用27t以下" & vbTab & "0" & vbTab & "0" & vbTab & "0" 'CHG 2022/06/23
        ObjStrNewDatTblA(142) = "16000" & vbTab & "142" & vbTab & "免税" & vbTab & "バス(定員11人以上)" & vbTab & "事業用28t以下" & vbTab & "0" & vbTab & "0" & vbTab & "0" 'CHG 2022/06/23
        ObjStrNewDatTblA(143) = "16000" & vbTab & "143" & vbTab & "免税" & vbTab & "バス(定員11人以上)" & vbTab & "事業用29t以下" & vbTab & "0" & vbTab & "0" & vbTab & "0" 'CHG 2022/06/23
        ' Row 144 is the heaviest class in the whole table. No code has a row above 30t for any
        ' type, and special-purpose stops at 25t.
        ObjStrNewDatTblA(144) = "16000" & vbTab & "144" & vbTab & "免税" & vbTab & "バス(定員11人以上)" & vbTab & "事業用30t以下" & vbTab & "0" & vbTab & "0" & vbTab & "0" 'CHG 2022/06/23
        ' Light vehicles subject to inspection have one row per use. Field 4 holds only 自家用 or
        ' 事業用, with no weight and no t以下. Code that reads a weight out of field 4 has to allow for
        ' a text with no number in it.
        ObjStrNewDatTblA(145) = "16000" & vbTab & "145" & vbTab & "免税" & vbTab & "軽(検査対象車)" & vbTab & "自家用" & vbTab & "0" & vbTab & "0" & vbTab & "0" 'CHG 2022/06/23
        ' In this row and in row 145, field 4 equals a use word exactly. An equality test against
        ' 自家用 or 事業用 therefore finds these rows, while the weighted rows need a test that allows
        ' for text after the use word.
        ObjStrNewDatTblA(146) = "16000" & vbTab & "146" & vbTab & "免税" & vbTab & "軽(検査対象車)" & vbTab & "事業用" & vbTab & "0" & vbTab & "0" & vbTab & "0" 'CHG 2022/06/23
        ' 16010 starts at index 147 = 146 + 1. Its amounts equal the 16040 amount for the same
        ' type, use and class, cut to a quarter and truncated down to a whole hundred. For
        ' example, 7,500 / 4 = 1,875 becomes 1,800, and 5000 / 4 = 1,250 becomes 1200.
        ObjStrNewDatTblA(147) = "16010" & vbTab & "1" & vbTab & "75%減" & vbTab & "乗用(定員10人以下)" & vbTab & "自家用0.5t以下" & vbTab & "1,800" & vbTab & "1200" & vbTab & "0" 'CHG 2022/06/23
        ' Each column is truncated on its own, so the exact 1.5 ratio between the first two
        ' columns of 16040 does not survive here: 2500 * 1.5 = 3,750, but this row holds 3,700.
        ' The first amount column is written with a thousands separator ("3,700"), while the
        ' second and third never are, even at six figures (205000 further down). Val stops at the
        ' comma and would read "3,700" as 3, so that column needs a conversion that accepts group
        ' separators, or its commas stripped first.
        ObjStrNewDatTblA(148) = "16010" & vbTab & "2" & vbTab & "75%減" & vbTab & "乗用(定員10人以下)" & vbTab & "自家用1t以下" & vbTab & "3,700" & vbTab & "2500" & vbTab & "0" 'CHG 2022/06/23
        ' Row 3 shows the rule at work. 16040 row 3 holds 22,500 and 15000, a quarter of each is
        ' 5,625 and 3750, and these are stored truncated as 5,600 and 3700.
        ObjStrNewDatTblA(149) = "16010" & vbTab & "3" & vbTab & "75%減" & vbTab & "乗用(定員10人以下)" & vbTab & "自家用1.5t以下" & vbTab & "5,600" & vbTab & "3700" & vbTab & "0" 'CHG 2022/06/23
        ObjStrNewDatTblA(150) = "16010" & vbTab & "4" & vbTab & "75%減" & vbTab & "乗用(定員10人以下)" & vbTab & "自家用2t以下" & vbTab & "7,500" & vbTab & "5000" & vbTab & "0" 'CHG 2022/06/23
        ' Row 5: 37,500 / 4 = 9,375 and 25000 / 4 = 6250, stored as 9,300 and 6200.
        ObjStrNewDatTblA(151) = "16010" & vbTab & "5" & vbTab & "75%減" & vbTab & "乗用(定員10人以下)" & vbTab & "自家用2.5t以下" & vbTab & "9,300" & vbTab & "6200" & vbTab & "0" 'CHG 2022/06/23
        ' Row 6: 45,000 / 4 = 11,250 becomes 11,200, while 30000 / 4 = 7500 is already a whole
        ' hundred. The same row under 16020 holds 22,500 and under 16030 33,700.
        ObjStrNewDatTblA(152) = "16010" & vbTab & "6" & vbTab & "75%減" & vbTab & "乗用(定員10人以下)" & vbTab & "自家用3t以下" & vbTab & "11,200" & vbTab & "7500" & vbTab & "0" 'CHG 2022/06/23
        ' Commercial passenger rows use only the third column; the first two hold 0. Row 12 (3t)
        ' below holds 3700, from 15000 / 4 = 3750 in 16040 row 12.
        ObjStrNewDatTblA(153) = "16010" & vbTab & "7" & vbTab & "75%減" & vbTab & "乗用(定員10人以下)" & vbTab & "事業用0.5t以下" & vbTab & "0" & vbTab & "0" & vbTab & "600" 'CHG 2022/06/23
        ' Row 8: the 16040 commercial 1t amount, 5000, divided by 4 is 1250, which truncates to
        ' 1200. That matches the private 0.5t second column.
        ObjStrNewDatTblA(154) = "16010" & vbTab & "8" & vbTab & "75%減" & vbTab & "乗用(定員10人以下)" & vbTab & "事業用1t以下" & vbTab & "0" & vbTab & "0" & vbTab & "1200" 'CHG 2022/06/23
        ObjStrNewDatTblA(155) = "16010" & vbTab & "9" & vbTab & "75%減" & vbTab & "乗用(定員10人以下)" & vbTab & "事業用1.5t以下" & vbTab & "0" & vbTab & "0" & vbTab & "1800" 'CHG 2022/06/23
        ObjStrNewDatTblA(156) = "16010" & vbTab & "10" & vbTab & "75%減" & vbTab & "乗用(定員10人以下)" & vbTab & "事業用2t以下" & vbTab & "0" & vbTab & "0" & vbTab & "2500" 'CHG 2022/06/23
        ' Row 11: 12500 / 4 = 3125, stored as 3100. The figure sits in the third column like every
        ' other commercial passenger amount.
        ObjStrNewDatTblA(157) = "16010" & vbTab & "11" & vbTab & "75%減" & vbTab & "乗用(定員10人以下)" & vbTab & "事業用2.5t以下" & vbTab & "0" & vbTab & "0" & vbTab & "3100" 'CHG 2022/06/23
        ObjStrNewDatTblA(158) = "16010" & vbTab & "12" & vbTab & "75%減" & vbTab & "乗用(定員10人以下)" & vbTab & "事業用3t以下" & vbTab & "0" & vbTab & "0" & vbTab & "3700" 'CHG 2022/06/23
        ' Special-purpose rows use the second and third columns, with the third about half of the
        ' second (1200 and 600 at 1t). Beyond 2.5t, where 16040 has no rows, the amounts keep the
        ' step of 5000 and 2500 per ton before the cut. 25t therefore holds 31200 and 15600: a
        ' quarter of 125000 and 62500, truncated to hundreds.
        ObjStrNewDatTblA(159) = "16010" & vbTab & "13" & vbTab & "75%減" & vbTab & "特種用途" & vbTab & "自家用1t以下" & vbTab & "0" & vbTab & "1200" & vbTab & "600" 'CHG 2022/06/23
        ' 2t: 10000 / 4 = 2500 needs no cut, but 5000 / 4 = 1250 becomes 1200. So the third column
        ' here falls slightly short of half the second.
        ObjStrNewDatTblA(160) = "16010" & vbTab & "14" & vbTab & "75%減" & vbTab & "特種用途" & vbTab & "自家用2t以下" & vbTab & "0" & vbTab & "2500" & vbTab & "1200" 'CHG 2022/06/23
        ObjStrNewDatTblA(161) = "16010" & vbTab & "15" & vbTab & "75%減" & vbTab & "特種用途" & vbTab & "自家用2.5t以下" & vbTab & "0" & vbTab & "3700" & vbTab & "1800" 'CHG 2022/06/23
        ' The 3t row carries the same amounts as the 2.5t row above, 3700 and 1800. Apart from
        ' private trucks under 16050, the 2.5t and 3t rows hold equal amounts in every code and
        ' type that has both.
        ObjStrNewDatTblA(162) = "16010" & vbTab & "16" & vbTab & "75%減" & vbTab & "特種用途" & vbTab & "自家用3t以下" & vbTab & "0" & vbTab & "3700" & vbTab & "1800" 'CHG 2022/06/23
        ObjStrNewDatTblA(163) = "16010" & vbTab & "17" & vbTab & "75%減" & vbTab & "特種用途" & vbTab & "自家用4t以下" & vbTab & "0" & vbTab & "5000" & vbTab & "2500" 'CHG 2022/06/23
        ' 5t: 25000 / 4 = 6250 and 12500 / 4 = 3125 become 6200 and 3100.
        ObjStrNewDatTblA(164) = "16010" & vbTab & "18" & vbTab & "75%減" & vbTab & "特種用途" & vbTab & "自家用5t以下" & vbTab & "0" & vbTab & "6200" & vbTab & "3100" 'CHG 2022/06/23
        ObjStrNewDatTblA(165) = "16010" & vbTab & "19" & vbTab & "75%減" & vbTab & "特種用途" & vbTab & "自家用6t以下" & vbTab & "0" & vbTab & "7500" & vbTab & "3700" 'CHG 2022/06/23
        ' 7t: 35000 / 4 = 8750 and 17500 / 4 = 4375, stored as 8700 and 4300.
        ObjStrNewDatTblA(166) = "16010" & vbTab & "20" & vbTab & "75%減" & vbTab & "特種用途" & vbTab & "自家用7t以下" & vbTab & "0" & vbTab & "8700" & vbTab & "4300" 'CHG 2022/06/23
        ObjStrNewDatTblA(167) = "16010" & vbTab & "21" & vbTab & "75%減" & vbTab & "特種用途" & vbTab & "自家用8t以下" & vbTab & "0" & vbTab & "10000" & vbTab & "5000" 'CHG 2022/06/23
        ObjStrNewDatTblA(168) = "16010" & vbTab & "22" & vbTab & "75%減" & vbTab & "特種用途" & vbTab & "自家用9t以下" & vbTab & "0" & vbTab & "11200" & vbTab & "5600" 'CHG 2022/06/23
        ObjStrNewDatTblA(169) = "16010" & vbTab & "23" & vbTab & "75%減" & vbTab & "特種用途" & vbTab & "自家用10t以下" & vbTab & "0" & vbTab & "12500" & vbTab & "6200" 'CHG 2022/06/23
        ObjStrNewDatTblA(170) = "16010" & vbTab & "24" & vbTab & "75%減" & vbTab & "特種用途" & vbTab & "自家用11t以下" & vbTab & "0" & vbTab & "13700" & vbTab & "6800" 'CHG 2022/06/23
        ObjStrNewDatTblA(171) = "16010" & vbTab & "25" & vbTab & "75%減" & vbTab & "特種用途" & vbTab & "自家用12t以下" & vbTab & "0" & vbTab & "15000" & vbTab & "7500" 'CHG 2022/06/23
        ' 13t: 65000 / 4 = 16250 and 32500 / 4 = 8125 become 16200 and 8100.
        ObjStrNewDatTblA(172) = "16010" & vbTab & "26" & vbTab & "75%減" & vbTab & "特種用途" & vbTab & "自家用13t以下" & vbTab & "0" & vbTab & "16200" & vbTab & "8100" 'CHG 2022/06/23
        ObjStrNewDatTblA(173) = "16010" & vbTab & "27" & vbTab & "75%減" & vbTab & "特種用途" & vbTab & "自家用14t以下" & vbTab & "0" & vbTab & "17500" & vbTab & "8700" 'CHG 2022/06/23
        ObjStrNewDatTblA(174) = "16010" & vbTab & "28" & vbTab & "75%減" & vbTab & "特種用途" & vbTab & "自家用15t以下" & vbTab & "0" & vbTab & "18700" & vbTab & "9300" 'CHG 2022/06/23
        ObjStrNewDatTblA(175) = "16010" & vbTab & "29" & vbTab & "75%減" & vbTab & "特種用途" & vbTab & "自家用16t以下" & vbTab & "0" & vbTab & "20000" & vbTab & "10000" 'CHG 2022/06/23
        ObjStrNewDatTblA(176) = "16010" & vbTab & "30" & vbTab & "75%減" & vbTab & "特種用途" & vbTab & "自家用17t以下" & vbTab & "0" & vbTab & "21200" & vbTab & "10600" 'CHG 2022/06/23
        ' 18t: 90000 / 4 = 22500 stays as it is, and 45000 / 4 = 11250 becomes 11200.
        ObjStrNewDatTblA(177) = "16010" & vbTab & "31" & vbTab & "75%減" & vbTab & "特種用途" & vbTab & "自家用18t以下" & vbTab & "0" & vbTab & "22500" & vbTab & "11200" 'CHG 2022/06/23
        ObjStrNewDatTblA(178) = "16010" & vbTab & "32" & vbTab & "75%減" & vbTab & "特種用途" & vbTab & "自家用19t以下" & vbTab & "0" & vbTab & "23700" & vbTab & "11800" 'CHG 2022/06/23
        ObjStrNewDatTblA(179) = "16010" & vbTab & "33" & vbTab & "75%減" & vbTab & "特種用途" & vbTab & "自家用20t以下" & vbTab & "0" & vbTab & "25000" & vbTab & "12500" 'CHG 2022/06/23
        ObjStrNewDatTblA(180) = "16010" & vbTab & "34" & vbTab & "75%減" & vbTab & "特種用途" & vbTab & "自家用21t以下" & vbTab & "0" & vbTab & "26200" & vbTab & "13100" 'CHG 2022/06/23
        ObjStrNewDatTblA(181) = "16010" & vbTab & "35" & vbTab & "75%減" & vbTab & "特種用途" & vbTab & "自家用22t以下" & vbTab & "0" & vbTab & "27500" & vbTab & "13700" 'CHG 2022/06/23
        ' 23t: 115000 / 4 = 28750 and 57500 / 4 = 14375 become 28700 and 14300.
        ObjStrNewDatTblA(182) = "16010" & vbTab & "36" & vbTab & "75%減" & vbTab & "特種用途" & vbTab & "自家用23t以下" & vbTab & "0" & vbTab & "28700" & vbTab & "14300" 'CHG 2022/06/23
        ObjStrNewDatTblA(183) = "16010" & vbTab & "37" & vbTab & "75%減" & vbTab & "特種用途" & vbTab & "自家用24t以下" & vbTab & "0" & vbTab & "30000" & vbTab & "15000" 'CHG 2022/06/23
        ObjStrNewDatTblA(184) = "16010" & vbTab & "38" & vbTab & "75%減" & vbTab & "特種用途" & vbTab & "自家用25t以下" & vbTab & "0" & vbTab & "31200" & vbTab & "15600" 'CHG 2022/06/23
        ' Commercial special-purpose rows 39 to 64 repeat the private amounts class for class in
        ' 16010, 16020, 16030 and 16040. Only 16050 gives commercial use different amounts for
        ' this type.
        ObjStrNewDatTblA(185) = "16010" & vbTab & "39" & vbTab & "75%減" & vbTab & "特種用途" & vbTab & "事業用1t以下" & vbTab & "0" & vbTab & "1200" & vbTab & "600" 'CHG 2022/06/23
        ObjStrNewDatTblA(186) = "16010" & vbTab & "40" & vbTab & "75%減" & vbTab & "特種用途" & vbTab & "事業用2t以下" & vbTab & "0" & vbTab & "2500" & vbTab & "1200" 'CHG 2022/06/23
        ObjStrNewDatTblA(187) = "16010" & vbTab & "41" & vbTab & "75%減" & vbTab & "特種用途" & vbTab & "事業用2.5t以下" & vbTab & "0" & vbTab & "3700" & vbTab & "1800" 'CHG 2022/06/23
        ObjStrNewDatTblA(188) = "16010" & vbTab & "42" & vbTab & "75%減" & vbTab & "特種用途" & vbTab & "事業用3t以下" & vbTab & "0" & vbTab & "3700" & vbTab & "1800" 'CHG 2022/06/23
        ObjStrNewDatTblA(189) = "16010" & vbTab & "43" & vbTab & "75%減" & vbTab & "特種用途" & vbTab & "事業用4t以下" & vbTab & "0" & vbTab & "5000" & vbTab & "2500" 'CHG 2022/06/23
        ObjStrNewDatTblA(190) = "16010" & vbTab & "44" & vbTab & "75%減" & vbTab & "特種用途" & vbTab & "事業用5t以下" & vbTab & "0" & vbTab & "6200" & vbTab & "3100" 'CHG 2022/06/23
        ObjStrNewDatTblA(191) = "16010" & vbTab & "45" & vbTab & "75%減" & vbTab & "特種用途" & vbTab & "事業用6t以下" & vbTab & "0" & vbTab & "7500" & vbTab & "3700" 'CHG 2022/06/23
        ObjStrNewDatTblA(192) = "16010" & vbTab & "46" & vbTab & "75%減" & vbTab & "特種用途" & vbTab & "事業用7t以下" & vbTab & "0" & vbTab & "8700" & vbTab & "4300" 'CHG 2022/06/23
        ObjStrNewDatTblA(193) = "16010" & vbTab & "47" & vbTab & "75%減" & vbTab & "特種用途" & vbTab & "事業用8t以下" & vbTab & "0" & vbTab & "10000" & vbTab & "5000" 'CHG 2022/06/23
        ObjStrNewDatTblA(194) = "16010" & vbTab & "48" & vbTab & "75%減" & vbTab & "特種用途" & vbTab & "事業用9t以下" & vbTab & "0" & vbTab & "11200" & vbTab & "5600" 'CHG 2022/06/23
        ObjStrNewDatTblA(195) = "16010" & vbTab & "49" & vbTab & "75%減" & vbTab & "特種用途" & vbTab & "事業用10t以下" & vbTab & "0" & vbTab & "12500" & vbTab & "6200" 'CHG 2022/06/23
        ObjStrNewDatTblA(196) = "16010" & vbTab & "50" & vbTab & "75%減" & vbTab & "特種用途" & vbTab & "事業用11t以下" & vbTab & "0" & vbTab & "13700" & vbTab & "6800" 'CHG 2022/06/23
        ObjStrNewDatTblA(197) = "16010" & vbTab & "51" & vbTab & "75%減" & vbTab & "特種用途" & vbTab & "事業用12t以下" & vbTab & "0" & vbTab & "15000" & vbTab & "7500" 'CHG 2022/06/23
        ObjStrNewDatTblA(198) = "16010" & vbTab & "52" & vbTab & "75%減" & vbTab & "特種用途" & vbTab & "事業用13t以下" & vbTab & "0" & vbTab & "16200" & vbTab & "8100" 'CHG 2022/06/23
        ObjStrNewDatTblA(199) = "16010" & vbTab & "53" & vbTab & "75%減" & vbTab & "特種用途" & vbTab & "事業用14t以下" & vbTab & "0" & vbTab & "17500" & vbTab & "8700" 'CHG 2022/06/23
        ObjStrNewDatTblA(200) = "16010" & vbTab & "54" & vbTab & "75%減" & vbTab & "特種用途" & vbTab & "事業用15t以下" & vbTab & "0" & vbTab & "18700" & vbTab & "9300" 'CHG 2022/06/23
        ObjStrNewDatTblA(201) = "16010" & vbTab & "55" & vbTab & "75%減" & vbTab & "特種用途" & vbTab & "事業用16t以下" & vbTab & "0" & vbTab & "20000" & vbTab & "10000" 'CHG 2022/06/23
        ObjStrNewDatTblA(202) = "16010" & vbTab & "56" & vbTab & "75%減" & vbTab & "特種用途" & vbTab & "事業用17t以下" & vbTab & "0" & vbTab & "21200" & vbTab & "10600" 'CHG 2022/06/23
        ObjStrNewDatTblA(203) = "16010" & vbTab & "57" & vbTab & "75%減" & vbTab & "特種用途" & vbTab & "事業用18t以下" & vbTab & "0" & vbTab & "22500" & vbTab & "11200" 'CHG 2022/06/23
        ObjStrNewDatTblA(204) = "16010" & vbTab & "58" & vbTab & "75%減" & vbTab & "特種用途" & vbTab & "事業用19t以下" & vbTab & "0" & vbTab & "23700" & vbTab & "11800" 'CHG 2022/06/23
        ObjStrNewDatTblA(205) = "16010" & vbTab & "59" & vbTab & "75%減" & vbTab & "特種用途" & vbTab & "事業用20t以下" & vbTab & "0" & vbTab & "25000" & vbTab & "12500" 'CHG 2022/06/23
        ObjStrNewDatTblA(206) = "16010" & vbTab & "60" & vbTab & "75%減" & vbTab & "特種用途" & vbTab & "事業用21t以下" & vbTab & "0" & vbTab & "26200" & vbTab & "13100" 'CHG 2022/06/23
        ObjStrNewDatTblA(207) = "16010" & vbTab & "61" & vbTab & "75%減" & vbTab & "特種用途" & vbTab & "事業用22t以下" & vbTab & "0" & vbTab & "27500" & vbTab & "13700" 'CHG 2022/06/23
        ObjStrNewDatTblA(208) = "16010" & vbTab & "62" & vbTab & "75%減" & vbTab & "特種用途" & vbTab & "事業用23t以下" & vbTab & "0" & vbTab & "28700" & vbTab & "14300" 'CHG 2022/06/23
        ObjStrNewDatTblA(209) = "16010" & vbTab & "63" & vbTab & "75%減" & vbTab & "特種用途" & vbTab & "事業用24t以下" & vbTab & "0" & vbTab & "30000" & vbTab & "15000" 'CHG 2022/06/23
        ObjStrNewDatTblA(210) = "16010" & vbTab & "64" & vbTab & "75%減" & vbTab & "特種用途" & vbTab & "事業用25t以下" & vbTab & "0" & vbTab & "31200" & vbTab & "15600" 'CHG 2022/06/23
        ' Trucks use only the second column. Row 73 (8t) holds 10000, a quarter of the 40000 that
        ' 5000 per ton gives at 8t.
        ObjStrNewDatTblA(211) = "16010" & vbTab & "65" & vbTab & "75%減" & vbTab & "トラック" & vbTab & "自家用1t以下" & vbTab & "0" & vbTab & "1200" & vbTab & "0" 'CHG 2022/06/23
        ' In 16010, 16020 and 16030 the truck amount equals the second column of 特種用途 at the same
        ' class. Here 2t holds 2500 for both.
        ObjStrNewDatTblA(212) = "16010" & vbTab & "66" & vbTab & "75%減" & vbTab & "トラック" & vbTab & "自家用2t以下" & vbTab & "0" & vbTab & "2500" & vbTab & "0" 'CHG 2022/06/23
        ObjStrNewDatTblA(213) = "16010" & vbTab & "67" & vbTab & "75%減" & vbTab & "トラック" & vbTab & "自家用2.5t以下" & vbTab & "0" & vbTab & "3700" & vbTab & "0" 'CHG 2022/06/23
        ' The 3t figure matches 2.5t because both start from 15000 before the cut: the 16040 2.5t
        ' amount and three tons at 5000. 15000 / 4 = 3750 truncates to 3700.
        ObjStrNewDatTblA(214) = "16010" & vbTab & "68" & vbTab & "75%減" & vbTab & "トラック" & vbTab & "自家用3t以下" & vbTab & "0" & vbTab & "3700" & vbTab & "0" 'CHG 2022/06/23
        ObjStrNewDatTblA(215) = "16010" & vbTab & "69" & vbTab & "75%減" & vbTab & "トラック" & vbTab & "自家用4t以下" & vbTab & "0" & vbTab & "5000" & vbTab & "0" 'CHG 2022/06/23
        ObjStrNewDatTblA(216) = "16010" & vbTab & "70" & vbTab & "75%減" & vbTab & "トラック" & vbTab & "自家用5t以下" & vbTab & "0" & vbTab & "6200" & vbTab & "0" 'CHG 2022/06/23
        ' 6t: 30000 / 4 = 7500 falls on a whole hundred, so nothing is cut.
        ObjStrNewDatTblA(217) = "16010" & vbTab & "71" & vbTab & "75%減" & vbTab & "トラック" & vbTab & "自家用6t以下" & vbTab & "0" & vbTab & "7500" & vbTab & "0" 'CHG 2022/06/23
        ObjStrNewDatTblA(218) = "16010" & vbTab & "72" & vbTab & "75%減" & vbTab & "トラック" & vbTab & "自家用7t以下" & vbTab & "0" & vbTab & "8700" & vbTab & "0" 'CHG 2022/06/23
        ObjStrNewDatTblA(219) = "16010" & vbTab & "73" & vbTab & "75%減" & vbTab & "トラック" & vbTab & "自家用8t以下" & vbTab & "0" & vbTab & "10000" & vbTab & "0" 'CHG 2022/06/23
        ' Commercial truck rows repeat the private amounts. For example, row 79 (5t) holds 6200,
        ' from 25000 / 4 = 6250 truncated.
        ObjStrNewDatTblA(220) = "16010" & vbTab & "74" & vbTab & "75%減" & vbTab & "トラック" & vbTab & "事業用1t以下" & vbTab & "0" & vbTab & "1200" & vbTab & "0" 'CHG 2022/06/23
        ObjStrNewDatTblA(221) = "16010" & vbTab & "75" & vbTab & "75%減" & vbTab & "トラック" & vbTab & "事業用2t以下" & vbTab & "0" & vbTab & "2500" & vbTab & "0" 'CHG 2022/06/23
        ObjStrNewDatTblA(222) = "16010" & vbTab & "76" & vbTab & "75%減" & vbTab & "トラック" & vbTab & "事業用2.5t以下" & vbTab & "0" & vbTab & "3700" & vbTab & "0" 'CHG 2022/06/23
        ObjStrNewDatTblA(223) = "16010" & vbTab & "77" & vbTab & "75%減" & vbTab & "トラック" & vbTab & "事業用3t以下" & vbTab & "0" & vbTab & "3700" & vbTab & "0" 'CHG 2022/06/23
        ObjStrNewDatTblA(224) = "16010" & vbTab & "78" & vbTab & "75%減" & vbTab & "トラック" & vbTab & "事業用4t以下" & vbTab & "0" & vbTab & "5000" & vbTab & "0" 'CHG 2022/06/23
        ObjStrNewDatTblA(225) = "16010" & vbTab & "79" & vbTab & "75%減" & vbTab & "トラック" & vbTab & "事業用5t以下" & vbTab & "0" & vbTab & "6200" & vbTab & "0" 'CHG 2022/06/23
        ObjStrNewDatTblA(226) = "16010" & vbTab & "80" & vbTab & "75%減" & vbTab & "トラック" & vbTab & "事業用6t以下" & vbTab & "0" & vbTab & "7500" & vbTab & "0" 'CHG 2022/06/23
        ObjStrNewDatTblA(227) = "16010" & vbTab & "81" & vbTab & "75%減" & vbTab & "トラック" & vbTab & "事業用7t以下" & vbTab & "0" & vbTab & "8700" & vbTab & "0" 'CHG 2022/06/23
        ObjStrNewDatTblA(228) = "16010" & vbTab & "82" & vbTab & "75%減" & vbTab & "トラック" & vbTab & "事業用8t以下" & vbTab & "0" & vbTab & "10000" & vbTab & "0" 'CHG 2022/06/23
        ' Buses use only the third column, at a step of 2500 per ton before the cut. Row 113 (30t)
        ' therefore holds 75000 / 4 = 18750, truncated to 18700.
        ObjStrNewDatTblA(229) = "16010" & vbTab & "83" & vbTab & "75%減" & vbTab & "バス(定員11人以上)" & vbTab & "自家用1t以下" & vbTab & "0" & vbTab & "0" & vbTab & "600" 'CHG 2022/06/23
        ' In every code, a bus amount equals the third column of 特種用途 for the same class and use,
        ' up to 25t where special-purpose stops. At 2t both hold 1200 here, from 5000 / 4 = 1250.
        ObjStrNewDatTblA(230) = "16010" & vbTab & "84" & vbTab & "75%減" & vbTab & "バス(定員11人以上)" & vbTab & "自家用2t以下" & vbTab & "0" & vbTab & "0" & vbTab & "1200" 'CHG 2022/06/23
        ObjStrNewDatTblA(231) = "16010" & vbTab & "85" & vbTab & "75%減" & vbTab & "バス(定員11人以上)" & vbTab & "自家用2.5t以下" & vbTab & "0" & vbTab & "0" & vbTab & "1800" 'CHG 2022/06/23
        ObjStrNewDatTblA(232) = "16010" & vbTab & "86" & vbTab & "75%減" & vbTab & "バス(定員11人以上)" & vbTab & "自家用3t以下" & vbTab & "0" & vbTab & "0" & vbTab & "1800" 'CHG 2022/06/23
        ObjStrNewDatTblA(233) = "16010" & vbTab & "87" & vbTab & "75%減" & vbTab & "バス(定員11人以上)" & vbTab & "自家用4t以下" & vbTab & "0" & vbTab & "0" & vbTab & "2500" 'CHG 2022/06/23
        ObjStrNewDatTblA(234) = "16010" & vbTab & "88" & vbTab & "75%減" & vbTab & "バス(定員11人以上)" & vbTab & "自家用5t以下" & vbTab & "0" & vbTab & "0" & vbTab & "3100" 'CHG 2022/06/23
        ObjStrNewDatTblA(235) = "16010" & vbTab & "89" & vbTab & "75%減" & vbTab & "バス(定員11人以上)" & vbTab & "自家用6t以下" & vbTab & "0" & vbTab & "0" & vbTab & "3700" 'CHG 2022/06/23
        ObjStrNewDatTblA(236) = "16010" & vbTab & "90" & vbTab & "75%減" & vbTab & "バス(定員11人以上)" & vbTab & "自家用7t以下" & vbTab & "0" & vbTab & "0" & vbTab & "4300" 'CHG 2022/06/23
        ObjStrNewDatTblA(237) = "16010" & vbTab & "91" & vbTab & "75%減" & vbTab & "バス(定員11人以上)" & vbTab & "自家用8t以下" & vbTab & "0" & vbTab & "0" & vbTab & "5000" 'CHG 2022/06/23
        ' 9t: 22500 / 4 = 5625, stored as 5600.
        ObjStrNewDatTblA(238) = "16010" & vbTab & "92" & vbTab & "75%減" & vbTab & "バス(定員11人以上)" & vbTab & "自家用9t以下" & vbTab & "0" & vbTab & "0" & vbTab & "5600" 'CHG 2022/06/23
        ObjStrNewDatTblA(239) = "16010" & vbTab & "93" & vbTab & "75%減" & vbTab & "バス(定員11人以上)" & vbTab & "自家用10t以下" & vbTab & "0" & vbTab & "0" & vbTab & "6200" 'CHG 2022/06/23
        ObjStrNewDatTblA(240) = "16010" & vbTab & "94" & vbTab & "75%減" & vbTab & "バス(定員11人以上)" & vbTab & "自家用11t以下" & vbTab & "0" & vbTab & "0" & vbTab & "6800" 'CHG 2022/06/23
        ObjStrNewDatTblA(241) = "16010" & vbTab & "95" & vbTab & "75%減" & vbTab & "バス(定員11人以上)" & vbTab & "自家用12t以下" & vbTab & "0" & vbTab & "0" & vbTab & "7500" 'CHG 2022/06/23
        ObjStrNewDatTblA(242) = "16010" & vbTab & "96" & vbTab & "75%減" & vbTab & "バス(定員11人以上)" & vbTab & "自家用13t以下" & vbTab & "0" & vbTab & "0" & vbTab & "8100" 'CHG 2022/06/23
        ObjStrNewDatTblA(243) = "16010" & vbTab & "97" & vbTab & "75%減" & vbTab & "バス(定員11人以上)" & vbTab & "自家用14t以下" & vbTab & "0" & vbTab & "0" & vbTab & "8700" 'CHG 2022/06/23
        ObjStrNewDatTblA(244) = "16010" & vbTab & "98" & vbTab & "75%減" & vbTab & "バス(定員11人以上)" & vbTab & "自家用15t以下" & vbTab & "0" & vbTab & "0" & vbTab & "9300" 'CHG 2022/06/23
        ObjStrNewDatTblA(245) = "16010" & vbTab & "99" & vbTab & "75%減" & vbTab & "バス(定員11人以上)" & vbTab & "自家用16t以下" & vbTab & "0" & vbTab & "0" & vbTab & "10000" 'CHG 2022/06/23
        ' 17t: 42500 / 4 = 10625, stored as 10600.
        ObjStrNewDatTblA(246) = "16010" & vbTab & "100" & vbTab & "75%減" & vbTab & "バス(定員11人以上)" & vbTab & "自家用17t以下" & vbTab & "0" & vbTab & "0" & vbTab & "10600" 'CHG 2022/06/23
        ObjStrNewDatTblA(247) = "16010" & vbTab & "101" & vbTab & "75%減" & vbTab & "バス(定員11人以上)" & vbTab & "自家用18t以下" & vbTab & "0" & vbTab & "0" & vbTab & "11200" 'CHG 2022/06/23
        ObjStrNewDatTblA(248) = "16010" & vbTab & "102" & vbTab & "75%減" & vbTab & "バス(定員11人以上)" & vbTab & "自家用19t以下" & vbTab & "0" & vbTab & "0" & vbTab & "11800" 'CHG 2022/06/23
        ObjStrNewDatTblA(249) = "16010" & vbTab & "103" & vbTab & "75%減" & vbTab & "バス(定員11人以上)" & vbTab & "自家用20t以下" & vbTab & "0" & vbTab & "0" & vbTab & "12500" 'CHG 2022/06/23
        ObjStrNewDatTblA(250) = "16010" & vbTab & "104" & vbTab & "75%減" & vbTab & "バス(定員11人以上)" & vbTab & "自家用21t以下" & vbTab & "0" & vbTab & "0" & vbTab & "13100" 'CHG 2022/06/23
        ObjStrNewDatTblA(251) = "16010" & vbTab & "105" & vbTab & "75%減" & vbTab & "バス(定員11人以上)" & vbTab & "自家用22t以下" & vbTab & "0" & vbTab & "0" & vbTab & "13700" 'CHG 2022/06/23
        ObjStrNewDatTblA(252) = "16010" & vbTab & "106" & vbTab & "75%減" & vbTab & "バス(定員11人以上)" & vbTab & "自家用23t以下" & vbTab & "0" & vbTab & "0" & vbTab & "14300" 'CHG 2022/06/23
        ObjStrNewDatTblA(253) = "16010" & vbTab & "107" & vbTab & "75%減" & vbTab & "バス(定員11人以上)" & vbTab & "自家用24t以下" & vbTab & "0" & vbTab & "0" & vbTab & "15000" 'CHG 2022/06/23
        ObjStrNewDatTblA(254) = "16010" & vbTab & "108" & vbTab & "75%減" & vbTab & "バス(定員11人以上)" & vbTab & "自家用25t以下" & vbTab & "0" & vbTab & "0" & vbTab & "15600" 'CHG 2022/06/23
        ObjStrNewDatTblA(255) = "16010" & vbTab & "109" & vbTab & "75%減" & vbTab & "バス(定員11人以上)" & vbTab & "自家用26t以下" & vbTab & "0" & vbTab & "0" & vbTab & "16200" 'CHG 2022/06/23
        ObjStrNewDatTblA(256) = "16010" & vbTab & "110" & vbTab & "75%減" & vbTab & "バス(定員11人以上)" & vbTab & "自家用27t以下" & vbTab & "0" & vbTab & "0" & vbTab & "16800" 'CHG 2022/06/23
        ObjStrNewDatTblA(257) = "16010" & vbTab & "111" & vbTab & "75%減" & vbTab & "バス(定員11人以上)" & vbTab & "自家用28t以下" & vbTab & "0" & vbTab & "0" & vbTab & "17500" 'CHG 2022/06/23
        ' 29t: 72500 / 4 = 18125, stored as 18100.
        ObjStrNewDatTblA(258) = "16010" & vbTab & "112" & vbTab & "75%減" & vbTab & "バス(定員11人以上)" & vbTab & "自家用29t以下" & vbTab & "0" & vbTab & "0" & vbTab & "18100" 'CHG 2022/06/23
        ObjStrNewDatTblA(259) = "16010" & vbTab & "113" & vbTab & "75%減" & vbTab & "バス(定員11人以上)" & vbTab & "自家用30t以下" & vbTab & "0" & vbTab & "0" & vbTab & "18700" 'CHG 2022/06/23
        ' Commercial bus rows 114 to 144 hold the same amounts as private rows 83 to 113. For
        ' example, row 141 (27t) holds 16800, from 67500 / 4 = 16875.
        ObjStrNewDatTblA(260) = "16010" & vbTab & "114" & vbTab & "75%減" & vbTab & "バス(定員11人以上)" & vbTab & "事業用1t以下" & vbTab & "0" & vbTab & "0" & vbTab & "600" 'CHG 2022/06/23
        ObjStrNewDatTblA(261) = "16010" & vbTab & "115" & vbTab & "75%減" & vbTab & "バス(定員11人以上)" & vbTab & "事業用2t以下" & vbTab & "0" & vbTab & "0" & vbTab & "1200" 'CHG 2022/06/23
        ObjStrNewDatTblA(262) = "16010" & vbTab & "116" & vbTab & "75%減" & vbTab & "バス(定員11人以上)" & vbTab & "事業用2.5t以下" & vbTab & "0" & vbTab & "0" & vbTab & "1800" 'CHG 2022/06/23
        ObjStrNewDatTblA(263) = "16010" & vbTab & "117" & vbTab & "75%減" & vbTab & "バス(定員11人以上)" & vbTab & "事業用3t以下" & vbTab & "0" & vbTab & "0" & vbTab & "1800" 'CHG 2022/06/23
        ObjStrNewDatTblA(264) = "16010" & vbTab & "118" & vbTab & "75%減" & vbTab & "バス(定員11人以上)" & vbTab & "事業用4t以下" & vbTab & "0" & vbTab & "0" & vbTab & "2500" 'CHG 2022/06/23
        ObjStrNewDatTblA(265) = "16010" & vbTab & "119" & vbTab & "75%減" & vbTab & "バス(定員11人以上)" & vbTab & "事業用5t以下" & vbTab & "0" & vbTab & "0" & vbTab & "3100" 'CHG 2022/06/23
        ObjStrNewDatTblA(266) = "16010" & vbTab & "120" & vbTab & "75%減" & vbTab & "バス(定員11人以上)" & vbTab & "事業用6t以下" & vbTab & "0" & vbTab & "0" & vbTab & "3700" 'CHG 2022/06/23
        ObjStrNewDatTblA(267) = "16010" & vbTab & "121" & vbTab & "75%減" & vbTab & "バス(定員11人以上)" & vbTab & "事業用7t以下" & vbTab & "0" & vbTab & "0" & vbTab & "4300" 'CHG 2022/06/23
        ObjStrNewDatTblA(268) = "16010" & vbTab & "122" & vbTab & "75%減" & vbTab & "バス(定員11人以上)" & vbTab & "事業用8t以下" & vbTab & "0" & vbTab & "0" & vbTab & "5000" 'CHG 2022/06/23
        ObjStrNewDatTblA(269) = "16010" & vbTab & "123" & vbTab & "75%減" & vbTab & "バス(定員11人以上)" & vbTab & "事業用9t以下" & vbTab & "0" & vbTab & "0" & vbTab & "5600" 'CHG 2022/06/23
        ObjStrNewDatTblA(270) = "16010" & vbTab & "124" & vbTab & "75%減" & vbTab & "バス(定員11人以上)" & vbTab & "事業用10t以下" & vbTab & "0" & vbTab & "0" & vbTab & "6200" 'CHG 2022/06/23
        ObjStrNewDatTblA(271) = "16010" & vbTab & "125" & vbTab & "75%減" & vbTab & "バス(定員11人以上)" & vbTab & "事業用11t以下" & vbTab & "0" & vbTab & "0" & vbTab & "6800" 'CHG 2022/06/23
        ObjStrNewDatTblA(272) = "16010" & vbTab & "126" & vbTab & "75%減" & vbTab & "バス(定員11人以上)" & vbTab & "事業用12t以下" & vbTab & "0" & vbTab & "0" & vbTab & "7500" 'CHG 2022/06/23
        ObjStrNewDatTblA(273) = "16010" & vbTab & "127" & vbTab & "75%減" & vbTab & "バス(定員11人以上)" & vbTab & "事業用13t以下" & vbTab & "0" & vbTab & "0" & vbTab & "8100" 'CHG 2022/06/23
        ObjStrNewDatTblA(274) = "16010" & vbTab & "128" & vbTab & "75%減" & vbTab & "バス(定員11人以上)" & vbTab & "事業用14t以下" & vbTab & "0" & vbTab & "0" & vbTab & "8700" 'CHG 2022/06/23
        ObjStrNewDatTblA(275) = "16010" & vbTab & "129" & vbTab & "75%減" & vbTab & "バス(定員11人以上)" & vbTab & "事業用15t以下" & vbTab & "0" & vbTab & "0" & vbTab & "9300" 'CHG 2022/06/23
        ObjStrNewDatTblA(276) = "16010" & vbTab & "130" & vbTab & "75%減" & vbTab & "バス(定員11人以上)" & vbTab & "事業用16t以下" & vbTab & "0" & vbTab & "0" & vbTab & "10000" 'CHG 2022/06/23
        ObjStrNewDatTblA(277) = "16010" & vbTab & "131" & vbTab & "75%減" & vbTab & "バス(定員11人以上)" & vbTab & "事業用17t以下" & vbTab & "0" & vbTab & "0" & vbTab & "10600" 'CHG 2022/06/23
        ObjStrNewDatTblA(278) = "16010" & vbTab & "132" & vbTab & "75%減" & vbTab & "バス(定員11人以上)" & vbTab & "事業用18t以下" & vbTab & "0" & vbTab & "0" & vbTab & "11200" 'CHG 2022/06/23
        ObjStrNewDatTblA(279) = "16010" & vbTab & "133" & vbTab & "75%減" & vbTab & "バス(定員11人以上)" & vbTab & "事業用19t以下" & vbTab & "0" & vbTab & "0" & vbTab & "11800" 'CHG 2022/06/23
        ObjStrNewDatTblA(280) = "16010" & vbTab & "134" & vbTab & "75%減" & vbTab & "バス(定員11人以上)" & vbTab & "事業用20t以下" & vbTab & "0" & vbTab & "0" & vbTab & "12500" 'CHG 2022/06/23
        ObjStrNewDatTblA(281) = "16010" & vbTab & "135" & vbTab & "75%減" & vbTab & "バス(定員11人以上)" & vbTab & "事業用21t以下" & vbTab & "0" & vbTab & "0" & vbTab & "13100" 'CHG 2022/06/23
        ObjStrNewDatTblA(282) = "16010" & vbTab & "136" & vbTab & "75%減" & vbTab & "バス(定員11人以上)" & vbTab & "事業用22t以下" & vbTab & "0" & vbTab & "0" & vbTab & "13700" 'CHG 2022/06/23
        ObjStrNewDatTblA(283) = "16010" & vbTab & "137" & vbTab & "75%減" & vbTab & "バス(定員11人以上)" & vbTab & "事業用23t以下" & vbTab & "0" & vbTab & "0" & vbTab & "14300" 'CHG 2022/06/23
        ObjStrNewDatTblA(284) = "16010" & vbTab & "138" & vbTab & "75%減" & vbTab & "バス(定員11人以上)" & vbTab & "事業用24t以下" & vbTab & "0" & vbTab & "0" & vbTab & "15000" 'CHG 2022/06/23
        ObjStrNewDatTblA(285) = "16010" & vbTab & "139" & vbTab & "75%減" & vbTab & "バス(定員11人以上)" & vbTab & "事業用25t以下" & vbTab & "0" & vbTab & "0" & vbTab & "15600" 'CHG 2022/06/23
        ObjStrNewDatTblA(286) = "16010" & vbTab & "140" & vbTab & "75%減" & vbTab & "バス(定員11人以上)" & vbTab & "事業用26t以下" & vbTab & "0" & vbTab & "0" & vbTab & "16200" 'CHG 2022/06/23
        ObjStrNewDatTblA(287) = "16010" & vbTab & "141" & vbTab & "75%減" & vbTab & "バス(定員11人以上)" & vbTab & "事業用27t以下" & vbTab & "0" & vbTab & "0" & vbTab & "16800" 'CHG 2022/06/23
        ObjStrNewDatTblA(288) = "16010" & vbTab & "142" & vbTab & "75%減" & vbTab & "バス(定員11人以上)" & vbTab & "事業用28t以下" & vbTab & "0" & vbTab & "0" & vbTab & "17500" 'CHG 2022/06/23
        ObjStrNewDatTblA(289) = "16010" & vbTab & "143" & vbTab & "75%減" & vbTab & "バス(定員11人以上)" & vbTab & "事業用29t以下" & vbTab & "0" & vbTab & "0" & vbTab & "18100" 'CHG 2022/06/23
        ObjStrNewDatTblA(290) = "16010" & vbTab & "144" & vbTab & "75%減" & vbTab & "バス(定員11人以上)" & vbTab & "事業用30t以下" & vbTab & "0" & vbTab & "0" & vbTab & "18700" 'CHG 2022/06/23
        ' Light (inspected) private use has the first two columns, 1,800 and 1200, a quarter of
        ' 7,500 and 5000. Commercial use has only the second. Row 146 is the last row of 16010.
        ObjStrNewDatTblA(291) = "16010" & vbTab & "145" & vbTab & "75%減" & vbTab & "軽(検査対象車)" & vbTab & "自家用" & vbTab & "1,800" & vbTab & "1200" & vbTab & "0" 'CHG 2022/06/23
        ObjStrNewDatTblA(292) = "16010" & vbTab & "146" & vbTab & "75%減" & vbTab & "軽(検査対象車)" & vbTab & "事業用" & vbTab & "0" & vbTab & "1200" & vbTab & "0" 'CHG 2022/06/23
        ' 16020 keeps half of the 16040 amount, again truncated to hundreds. In row 1, 7,500 / 2 =
        ' 3,750 becomes 3,700. Row 2 (15,000 / 2 = 7,500) needs no truncation. Index = 292 + row.
        ObjStrNewDatTblA(293) = "16020" & vbTab & "1" & vbTab & "50%減" & vbTab & "乗用(定員10人以下)" & vbTab & "自家用0.5t以下" & vbTab & "3,700" & vbTab & "2500" & vbTab & "0" 'CHG 2022/06/23
        ObjStrNewDatTblA(294) = "16020" & vbTab & "2" & vbTab & "50%減" & vbTab & "乗用(定員10人以下)" & vbTab & "自家用1t以下" & vbTab & "7,500" & vbTab & "5000" & vbTab & "0" 'CHG 2022/06/23
        ' Row 3 at half rate: 22,500 / 2 = 11,250 becomes 11,200, while 15000 / 2 = 7500 is exact.
        ObjStrNewDatTblA(295) = "16020" & vbTab & "3" & vbTab & "50%減" & vbTab & "乗用(定員10人以下)" & vbTab & "自家用1.5t以下" & vbTab & "11,200" & vbTab & "7500" & vbTab & "0" 'CHG 2022/06/23
        ObjStrNewDatTblA(296) = "16020" & vbTab & "4" & vbTab & "50%減" & vbTab & "乗用(定員10人以下)" & vbTab & "自家用2t以下" & vbTab & "15,000" & vbTab & "10000" & vbTab & "0" 'CHG 2022/06/23
        ' Row 5: 37,500 / 2 = 18,750 becomes 18,700, while 25000 / 2 = 12500 is exact.
        ObjStrNewDatTblA(297) = "16020" & vbTab & "5" & vbTab & "50%減" & vbTab & "乗用(定員10人以下)" & vbTab & "自家用2.5t以下" & vbTab & "18,700" & vbTab & "12500" & vbTab & "0" 'CHG 2022/06/23
        ObjStrNewDatTblA(298) = "16020" & vbTab & "6" & vbTab & "50%減" & vbTab & "乗用(定員10人以下)" & vbTab & "自家用3t以下" & vbTab & "22,500" & vbTab & "15000" & vbTab & "0" 'CHG 2022/06/23
        ' Commercial passenger at half: row 7 holds 1200 (from 1250) and row 12 holds 7500.
        ObjStrNewDatTblA(299) = "16020" & vbTab & "7" & vbTab & "50%減" & vbTab & "乗用(定員10人以下)" & vbTab & "事業用0.5t以下" & vbTab & "0" & vbTab & "0" & vbTab & "1200" 'CHG 2022/06/23
        ObjStrNewDatTblA(300) = "16020" & vbTab & "8" & vbTab & "50%減" & vbTab & "乗用(定員10人以下)" & vbTab & "事業用1t以下" & vbTab & "0" & vbTab & "0" & vbTab & "2500" 'CHG 2022/06/23
        ' Row 9: 7500 / 2 = 3750, stored as 3700, at index 292 + 9 = 301.
        ObjStrNewDatTblA(301) = "16020" & vbTab & "9" & vbTab & "50%減" & vbTab & "乗用(定員10人以下)" & vbTab & "事業用1.5t以下" & vbTab & "0" & vbTab & "0" & vbTab & "3700" 'CHG 2022/06/23
        ObjStrNewDatTblA(302) = "16020" & vbTab & "10" & vbTab & "50%減" & vbTab & "乗用(定員10人以下)" & vbTab & "事業用2t以下" & vbTab & "0" & vbTab & "0" & vbTab & "5000" 'CHG 2022/06/23
        ObjStrNewDatTblA(303) = "16020" & vbTab & "11" & vbTab & "50%減" & vbTab & "乗用(定員10人以下)" & vbTab & "事業用2.5t以下" & vbTab & "0" & vbTab & "0" & vbTab & "6200" 'CHG 2022/06/23
        ObjStrNewDatTblA(304) = "16020" & vbTab & "12" & vbTab & "50%減" & vbTab & "乗用(定員10人以下)" & vbTab & "事業用3t以下" & vbTab & "0" & vbTab & "0" & vbTab & "7500" 'CHG 2022/06/23
        ' At 25t, special-purpose private use holds 62500 and 31200, half of 125000 and 62500. The
        ' second value shows the truncation (31250 becomes 31200).
        ObjStrNewDatTblA(305) = "16020" & vbTab & "13" & vbTab & "50%減" & vbTab & "特種用途" & vbTab & "自家用1t以下" & vbTab & "0" & vbTab & "2500" & vbTab & "1200" 'CHG 2022/06/23
        ObjStrNewDatTblA(306) = "16020" & vbTab & "14" & vbTab & "50%減" & vbTab & "特種用途" & vbTab & "自家用2t以下" & vbTab & "0" & vbTab & "5000" & vbTab & "2500" 'CHG 2022/06/23
        ' 2.5t: 15000 / 2 = 7500 and 7500 / 2 = 3750, so the pair stored is 7500 and 3700.
        ObjStrNewDatTblA(307) = "16020" & vbTab & "15" & vbTab & "50%減" & vbTab & "特種用途" & vbTab & "自家用2.5t以下" & vbTab & "0" & vbTab & "7500" & vbTab & "3700" 'CHG 2022/06/23
        ObjStrNewDatTblA(308) = "16020" & vbTab & "16" & vbTab & "50%減" & vbTab & "特種用途" & vbTab & "自家用3t以下" & vbTab & "0" & vbTab & "7500" & vbTab & "3700" 'CHG 2022/06/23
        ObjStrNewDatTblA(309) = "16020" & vbTab & "17" & vbTab & "50%減" & vbTab & "特種用途" & vbTab & "自家用4t以下" & vbTab & "0" & vbTab & "10000" & vbTab & "5000" 'CHG 2022/06/23
        ObjStrNewDatTblA(310) = "16020" & vbTab & "18" & vbTab & "50%減" & vbTab & "特種用途" & vbTab & "自家用5t以下" & vbTab & "0" & vbTab & "12500" & vbTab & "6200" 'CHG 2022/06/23
        ObjStrNewDatTblA(311) = "16020" & vbTab & "19" & vbTab & "50%減" & vbTab & "特種用途" & vbTab & "自家用6t以下" & vbTab & "0" & vbTab & "15000" & vbTab & "7500" 'CHG 2022/06/23
        ObjStrNewDatTblA(312) = "16020" & vbTab & "20" & vbTab & "50%減" & vbTab & "特種用途" & vbTab & "自家用7t以下" & vbTab & "0" & vbTab & "17500" & vbTab & "8700" 'CHG 2022/06/23
        ' 8t: 40000 / 2 and 20000 / 2 are exact, giving 20000 and 10000.
        ObjStrNewDatTblA(313) = "16020" & vbTab & "21" & vbTab & "50%減" & vbTab & "特種用途" & vbTab & "自家用8t以下" & vbTab & "0" & vbTab & "20000" & vbTab & "10000" 'CHG 2022/06/23
        ObjStrNewDatTblA(314) = "16020" & vbTab & "22" & vbTab & "50%減" & vbTab & "特種用途" & vbTab & "自家用9t以下" & vbTab & "0" & vbTab & "22500" & vbTab & "11200" 'CHG 2022/06/23
        ObjStrNewDatTblA(315) = "16020" & vbTab & "23" & vbTab & "50%減" & vbTab & "特種用途" & vbTab & "自家用10t以下" & vbTab & "0" & vbTab & "25000" & vbTab & "12500" 'CHG 2022/06/23
        ObjStrNewDatTblA(316) = "16020" & vbTab & "24" & vbTab & "50%減" & vbTab & "特種用途" & vbTab & "自家用11t以下" & vbTab & "0" & vbTab & "27500" & vbTab & "13700" 'CHG 2022/06/23
        ObjStrNewDatTblA(317) = "16020" & vbTab & "25" & vbTab & "50%減" & vbTab & "特種用途" & vbTab & "自家用12t以下" & vbTab & "0" & vbTab & "30000" & vbTab & "15000" 'CHG 2022/06/23
        ObjStrNewDatTblA(318) = "16020" & vbTab & "26" & vbTab & "50%減" & vbTab & "特種用途" & vbTab & "自家用13t以下" & vbTab & "0" & vbTab & "32500" & vbTab & "16200" 'CHG 2022/06/23
        ObjStrNewDatTblA(319) = "16020" & vbTab & "27" & vbTab & "50%減" & vbTab & "特種用途" & vbTab & "自家用14t以下" & vbTab & "0" & vbTab & "35000" & vbTab & "17500" 'CHG 2022/06/23
        ObjStrNewDatTblA(320) = "16020" & vbTab & "28" & vbTab & "50%減" & vbTab & "特種用途" & vbTab & "自家用15t以下" & vbTab & "0" & vbTab & "37500" & vbTab & "18700" 'CHG 2022/06/23
        ' 15t: 75000 / 2 = 37500 and 37500 / 2 = 18750. Only the second needs the cut, to 18700.
        ObjStrNewDatTblA(321) = "16020" & vbTab & "29" & vbTab & "50%減" & vbTab & "特種用途" & vbTab & "自家用16t以下" & vbTab & "0" & vbTab & "40000" & vbTab & "20000" 'CHG 2022/06/23
        ObjStrNewDatTblA(322) = "16020" & vbTab & "30" & vbTab & "50%減" & vbTab & "特種用途" & vbTab & "自家用17t以下" & vbTab & "0" & vbTab & "42500" & vbTab & "21200" 'CHG 2022/06/23
        ObjStrNewDatTblA(323) = "16020" & vbTab & "31" & vbTab & "50%減" & vbTab & "特種用途" & vbTab & "自家用18t以下" & vbTab & "0" & vbTab & "45000" & vbTab & "22500" 'CHG 2022/06/23
        ObjStrNewDatTblA(324) = "16020" & vbTab & "32" & vbTab & "50%減" & vbTab & "特種用途" & vbTab & "自家用19t以下" & vbTab & "0" & vbTab & "47500" & vbTab & "23700" 'CHG 2022/06/23
        ObjStrNewDatTblA(325) = "16020" & vbTab & "33" & vbTab & "50%減" & vbTab & "特種用途" & vbTab & "自家用20t以下" & vbTab & "0" & vbTab & "50000" & vbTab & "25000" 'CHG 2022/06/23
        ObjStrNewDatTblA(326) = "16020" & vbTab & "34" & vbTab & "50%減" & vbTab & "特種用途" & vbTab & "自家用21t以下" & vbTab & "0" & vbTab & "52500" & vbTab & "26200" 'CHG 2022/06/23
        ObjStrNewDatTblA(327) = "16020" & vbTab & "35" & vbTab & "50%減" & vbTab & "特種用途" & vbTab & "自家用22t以下" & vbTab & "0" & vbTab & "55000" & vbTab & "27500" 'CHG 2022/06/23
        ObjStrNewDatTblA(328) = "16020" & vbTab & "36" & vbTab & "50%減" & vbTab & "特種用途" & vbTab & "自家用23t以下" & vbTab & "0" & vbTab & "57500" & vbTab & "28700" 'CHG 2022/06/23
        ObjStrNewDatTblA(329) = "16020" & vbTab & "37" & vbTab & "50%減" & vbTab & "特種用途" & vbTab & "自家用24t以下" & vbTab & "0" & vbTab & "60000" & vbTab & "30000" 'CHG 2022/06/23
        ObjStrNewDatTblA(330) = "16020" & vbTab & "38" & vbTab & "50%減" & vbTab & "特種用途" & vbTab & "自家用25t以下" & vbTab & "0" & vbTab & "62500" & vbTab & "31200" 'CHG 2022/06/23
        ' Commercial special-purpose repeats the private half-rate amounts, up to 62500 and 31200
        ' at 25t.
        ObjStrNewDatTblA(331) = "16020" & vbTab & "39" & vbTab & "50%減" & vbTab & "特種用途" & vbTab & "事業用1t以下" & vbTab & "0" & vbTab & "2500" & vbTab & "1200" 'CHG 2022/06/23
        ObjStrNewDatTblA(332) = "16020" & vbTab & "40" & vbTab & "50%減" & vbTab & "特種用途" & vbTab & "事業用2t以下" & vbTab & "0" & vbTab & "5000" & vbTab & "2500" 'CHG 2022/06/23
        ObjStrNewDatTblA(333) = "16020" & vbTab & "41" & vbTab & "50%減" & vbTab & "特種用途" & vbTab & "事業用2.5t以下" & vbTab & "0" & vbTab & "7500" & vbTab & "3700" 'CHG 2022/06/23
        ObjStrNewDatTblA(334) = "16020" & vbTab & "42" & vbTab & "50%減" & vbTab & "特種用途" & vbTab & "事業用3t以下" & vbTab & "0" & vbTab & "7500" & vbTab & "3700" 'CHG 2022/06/23
        ObjStrNewDatTblA(335) = "16020" & vbTab & "43" & vbTab & "50%減" & vbTab & "特種用途" & vbTab & "事業用4t以下" & vbTab & "0" & vbTab & "10000" & vbTab & "5000" 'CHG 2022/06/23
        ObjStrNewDatTblA(336) = "16020" & vbTab & "44" & vbTab & "50%減" & vbTab & "特種用途" & vbTab & "事業用5t以下" & vbTab & "0" & vbTab & "12500" & vbTab & "6200" 'CHG 2022/06/23
        ObjStrNewDatTblA(337) = "16020" & vbTab & "45" & vbTab & "50%減" & vbTab & "特種用途" & vbTab & "事業用6t以下" & vbTab & "0" & vbTab & "15000" & vbTab & "7500" 'CHG 2022/06/23
        ObjStrNewDatTblA(338) = "16020" & vbTab & "46" & vbTab & "50%減" & vbTab & "特種用途" & vbTab & "事業用7t以下" & vbTab & "0" & vbTab & "17500" & vbTab & "8700" 'CHG 2022/06/23
        ObjStrNewDatTblA(339) = "16020" & vbTab & "47" & vbTab & "50%減" & vbTab & "特種用途" & vbTab & "事業用8t以下" & vbTab & "0" & vbTab & "20000" & vbTab & "10000" 'CHG 2022/06/23
        ObjStrNewDatTblA(340) = "16020" & vbTab & "48" & vbTab & "50%減" & vbTab & "特種用途" & vbTab & "事業用9t以下" & vbTab & "0" & vbTab & "22500" & vbTab & "11200" 'CHG 2022/06/23
        ObjStrNewDatTblA(341) = "16020" & vbTab & "49" & vbTab & "50%減" & vbTab & "特種用途" & vbTab & "事業用10t以下" & vbTab & "0" & vbTab & "25000" & vbTab & "12500" 'CHG 2022/06/23
        ObjStrNewDatTblA(342) = "16020" & vbTab & "50" & vbTab & "50%減" & vbTab & "特種用途" & vbTab & "事業用11t以下" & vbTab & "0" & vbTab & "27500" & vbTab & "13700" 'CHG 2022/06/23
        ObjStrNewDatTblA(343) = "16020" & vbTab & "51" & vbTab & "50%減" & vbTab & "特種用途" & vbTab & "事業用12t以下" & vbTab & "0" & vbTab & "30000" & vbTab & "15000" 'CHG 2022/06/23
        ObjStrNewDatTblA(344) = "16020" & vbTab & "52" & vbTab & "50%減" & vbTab & "特種用途" & vbTab & "事業用13t以下" & vbTab & "0" & vbTab & "32500" & vbTab & "16200" 'CHG 2022/06/23
        ObjStrNewDatTblA(345) = "16020" & vbTab & "53" & vbTab & "50%減" & vbTab & "特種用途" & vbTab & "事業用14t以下" & vbTab & "0" & vbTab & "35000" & vbTab & "17500" 'CHG 2022/06/23
        ObjStrNewDatTblA(346) = "16020" & vbTab & "54" & vbTab & "50%減" & vbTab & "特種用途" & vbTab & "事業用15t以下" & vbTab & "0" & vbTab & "37500" & vbTab & "18700" 'CHG 2022/06/23
        ObjStrNewDatTblA(347) = "16020" & vbTab & "55" & vbTab & "50%減" & vbTab & "特種用途" & vbTab & "事業用16t以下" & vbTab & "0" & vbTab & "40000" & vbTab & "20000" 'CHG 2022/06/23
        ObjStrNewDatTblA(348) = "16020" & vbTab & "56" & vbTab & "50%減" & vbTab & "特種用途" & vbTab & "事業用17t以下" & vbTab & "0" & vbTab & "42500" & vbTab & "21200" 'CHG 2022/06/23
        ObjStrNewDatTblA(349) = "16020" & vbTab & "57" & vbTab & "50%減" & vbTab & "特種用途" & vbTab & "事業用18t以下" & vbTab & "0" & vbTab & "45000" & vbTab & "22500" 'CHG 2022/06/23
        ObjStrNewDatTblA(350) = "16020" & vbTab & "58" & vbTab & "50%減" & vbTab & "特種用途" & vbTab & "事業用19t以下" & vbTab & "0" & vbTab & "47500" & vbTab & "23700" 'CHG 2022/06/23
        ObjStrNewDatTblA(351) = "16020" & vbTab & "59" & vbTab & "50%減" & vbTab & "特種用途" & vbTab & "事業用20t以下" & vbTab & "0" & vbTab & "50000" & vbTab & "25000" 'CHG 2022/06/23
        ObjStrNewDatTblA(352) = "16020" & vbTab & "60" & vbTab & "50%減" & vbTab & "特種用途" & vbTab & "事業用21t以下" & vbTab & "0" & vbTab & "52500" & vbTab & "26200" 'CHG 2022/06/23
        ObjStrNewDatTblA(353) = "16020" & vbTab & "61" & vbTab & "50%減" & vbTab & "特種用途" & vbTab & "事業用22t以下" & vbTab & "0" & vbTab & "55000" & vbTab & "27500" 'CHG 2022/06/23
        ObjStrNewDatTblA(354) = "16020" & vbTab & "62" & vbTab & "50%減" & vbTab & "特種用途" & vbTab & "事業用23t以下" & vbTab & "0" & vbTab & "57500" & vbTab & "28700" 'CHG 2022/06/23
        ObjStrNewDatTblA(355) = "16020" & vbTab & "63" & vbTab & "50%減" & vbTab & "特種用途" & vbTab & "事業用24t以下" & vbTab & "0" & vbTab & "60000" & vbTab & "30000" 'CHG 2022/06/23
        ObjStrNewDatTblA(356) = "16020" & vbTab & "64" & vbTab & "50%減" & vbTab & "特種用途" & vbTab & "事業用25t以下" & vbTab & "0" & vbTab & "62500" & vbTab & "31200" 'CHG 2022/06/23
        ' Trucks at half rate step by 2500 per ton in the second column, so 8t in row 73 is 20000.
        ' The 2.5t and 3t rows are both 7500.
        ObjStrNewDatTblA(357) = "16020" & vbTab & "65" & vbTab & "50%減" & vbTab & "トラック" & vbTab & "自家用1t以下" & vbTab & "0" & vbTab & "2500" & vbTab & "0" 'CHG 2022/06/23
        ObjStrNewDatTblA(358) = "16020" & vbTab & "66" & vbTab & "50%減" & vbTab & "トラック" & vbTab & "自家用2t以下" & vbTab & "0" & vbTab & "5000" & vbTab & "0" 'CHG 2022/06/23
        ObjStrNewDatTblA(359) = "16020" & vbTab & "67" & vbTab & "50%減" & vbTab & "トラック" & vbTab & "自家用2.5t以下" & vbTab & "0" & vbTab & "7500" & vbTab & "0" 'CHG 2022/06/23
        ObjStrNewDatTblA(360) = "16020" & vbTab & "68" & vbTab & "50%減" & vbTab & "トラック" & vbTab & "自家用3t以下" & vbTab & "0" & vbTab & "7500" & vbTab & "0" 'CHG 2022/06/23
        ObjStrNewDatTblA(361) = "16020" & vbTab & "69" & vbTab & "50%減" & vbTab & "トラック" & vbTab & "自家用4t以下" & vbTab & "0" & vbTab & "10000" & vbTab & "0" 'CHG 2022/06/23
        ' 5t at half rate is 12500. Half of a 5000-per-ton figure is 2500 per ton, always a whole
        ' hundred, so no 16020 truck amount is truncated, the 15000 base of 2.5t and 3t included.
        ObjStrNewDatTblA(362) = "16020" & vbTab & "70" & vbTab & "50%減" & vbTab & "トラック" & vbTab & "自家用5t以下" & vbTab & "0" & vbTab & "12500" & vbTab & "0" 'CHG 2022/06/23
        ObjStrNewDatTblA(363) = "16020" & vbTab & "71" & vbTab & "50%減" & vbTab & "トラック" & vbTab & "自家用6t以下" & vbTab & "0" & vbTab & "15000" & vbTab & "0" 'CHG 2022/06/23
        ObjStrNewDatTblA(364) = "16020" & vbTab & "72" & vbTab & "50%減" & vbTab & "トラック" & vbTab & "自家用7t以下" & vbTab & "0" & vbTab & "17500" & vbTab & "0" 'CHG 2022/06/23
        ObjStrNewDatTblA(365) = "16020" & vbTab & "73" & vbTab & "50%減" & vbTab & "トラック" & vbTab & "自家用8t以下" & vbTab & "0" & vbTab & "20000" & vbTab & "0" 'CHG 2022/06/23
        ' Commercial trucks repeat the private half-rate amounts, 2500 at 1t through 20000 at 8t.
        ObjStrNewDatTblA(366) = "16020" & vbTab & "74" & vbTab & "50%減" & vbTab & "トラック" & vbTab & "事業用1t以下" & vbTab & "0" & vbTab & "2500" & vbTab & "0" 'CHG 2022/06/23
        ObjStrNewDatTblA(367) = "16020" & vbTab & "75" & vbTab & "50%減" & vbTab & "トラック" & vbTab & "事業用2t以下" & vbTab & "0" & vbTab & "5000" & vbTab & "0" 'CHG 2022/06/23
        ObjStrNewDatTblA(368) = "16020" & vbTab & "76" & vbTab & "50%減" & vbTab & "トラック" & vbTab & "事業用2.5t以下" & vbTab & "0" & vbTab & "7500" & vbTab & "0" 'CHG 2022/06/23
        ObjStrNewDatTblA(369) = "16020" & vbTab & "77" & vbTab & "50%減" & vbTab & "トラック" & vbTab & "事業用3t以下" & vbTab & "0" & vbTab & "7500" & vbTab & "0" 'CHG 2022/06/23
        ObjStrNewDatTblA(370) = "16020" & vbTab & "78" & vbTab & "50%減" & vbTab & "トラック" & vbTab & "事業用4t以下" & vbTab & "0" & vbTab & "10000" & vbTab & "0" 'CHG 2022/06/23
        ObjStrNewDatTblA(371) = "16020" & vbTab & "79" & vbTab & "50%減" & vbTab & "トラック" & vbTab & "事業用5t以下" & vbTab & "0" & vbTab & "12500" & vbTab & "0" 'CHG 2022/06/23
        ObjStrNewDatTblA(372) = "16020" & vbTab & "80" & vbTab & "50%減" & vbTab & "トラック" & vbTab & "事業用6t以下" & vbTab & "0" & vbTab & "15000" & vbTab & "0" 'CHG 2022/06/23
        ObjStrNewDatTblA(373) = "16020" & vbTab & "81" & vbTab & "50%減" & vbTab & "トラック" & vbTab & "事業用7t以下" & vbTab & "0" & vbTab & "17500" & vbTab & "0" 'CHG 2022/06/23
        ObjStrNewDatTblA(374) = "16020" & vbTab & "82" & vbTab & "50%減" & vbTab & "トラック" & vbTab & "事業用8t以下" & vbTab & "0" & vbTab & "20000" & vbTab & "0" 'CHG 2022/06/23
        ' Buses at half rate rise by 1250 per ton before truncation: 1t 1200, 2t 2500, 30t 37500.
        ObjStrNewDatTblA(375) = "16020" & vbTab & "83" & vbTab & "50%減" & vbTab & "バス(定員11人以上)" & vbTab & "自家用1t以下" & vbTab & "0" & vbTab & "0" & vbTab & "1200" 'CHG 2022/06/23
        ObjStrNewDatTblA(376) = "16020" & vbTab & "84" & vbTab & "50%減" & vbTab & "バス(定員11人以上)" & vbTab & "自家用2t以下" & vbTab & "0" & vbTab & "0" & vbTab & "2500" 'CHG 2022/06/23
        ObjStrNewDatTblA(377) = "16020" & vbTab & "85" & vbTab & "50%減" & vbTab & "バス(定員11人以上)" & vbTab & "自家用2.5t以下" & vbTab & "0" & vbTab & "0" & vbTab & "3700" 'CHG 2022/06/23
        ObjStrNewDatTblA(378) = "16020" & vbTab & "86" & vbTab & "50%減" & vbTab & "バス(定員11人以上)" & vbTab & "自家用3t以下" & vbTab & "0" & vbTab & "0" & vbTab & "3700" 'CHG 2022/06/23
        ObjStrNewDatTblA(379) = "16020" & vbTab & "87" & vbTab & "50%減" & vbTab & "バス(定員11人以上)" & vbTab & "自家用4t以下" & vbTab & "0" & vbTab & "0" & vbTab & "5000" 'CHG 2022/06/23
        ' 5t: 12500 / 2 = 6250, stored as 6200.
        ObjStrNewDatTblA(380) = "16020" & vbTab & "88" & vbTab & "50%減" & vbTab & "バス(定員11人以上)" & vbTab & "自家用5t以下" & vbTab & "0" & vbTab & "0" & vbTab & "6200" 'CHG 2022/06/23
        ObjStrNewDatTblA(381) = "16020" & vbTab & "89" & vbTab & "50%減" & vbTab & "バス(定員11人以上)" & vbTab & "自家用6t以下" & vbTab & "0" & vbTab & "0" & vbTab & "7500" 'CHG 2022/06/23
        ObjStrNewDatTblA(382) = "16020" & vbTab & "90" & vbTab & "50%減" & vbTab & "バス(定員11人以上)" & vbTab & "自家用7t以下" & vbTab & "0" & vbTab & "0" & vbTab & "8700" 'CHG 2022/06/23
        ObjStrNewDatTblA(383) = "16020" & vbTab & "91" & vbTab & "50%減" & vbTab & "バス(定員11人以上)" & vbTab & "自家用8t以下" & vbTab & "0" & vbTab & "0" & vbTab & "10000" 'CHG 2022/06/23
        ObjStrNewDatTblA(384) = "16020" & vbTab & "92" & vbTab & "50%減" & vbTab & "バス(定員11人以上)" & vbTab & "自家用9t以下" & vbTab & "0" & vbTab & "0" & vbTab & "11200" 'CHG 2022/06/23
        ObjStrNewDatTblA(385) = "16020" & vbTab & "93" & vbTab & "50%減" & vbTab & "バス(定員11人以上)" & vbTab & "自家用10t以下" & vbTab & "0" & vbTab & "0" & vbTab & "12500" 'CHG 2022/06/23
        ObjStrNewDatTblA(386) = "16020" & vbTab & "94" & vbTab & "50%減" & vbTab & "バス(定員11人以上)" & vbTab & "自家用11t以下" & vbTab & "0" & vbTab & "0" & vbTab & "13700" 'CHG 2022/06/23
        ObjStrNewDatTblA(387) = "16020" & vbTab & "95" & vbTab & "50%減" & vbTab & "バス(定員11人以上)" & vbTab & "自家用12t以下" & vbTab & "0" & vbTab & "0" & vbTab & "15000" 'CHG 2022/06/23
        ' 13t: 32500 / 2 = 16250, stored as 16200.
        ObjStrNewDatTblA(388) = "16020" & vbTab & "96" & vbTab & "50%減" & vbTab & "バス(定員11人以上)" & vbTab & "自家用13t以下" & vbTab & "0" & vbTab & "0" & vbTab & "16200" 'CHG 2022/06/23
        ObjStrNewDatTblA(389) = "16020" & vbTab & "97" & vbTab & "50%減" & vbTab & "バス(定員11人以上)" & vbTab & "自家用14t以下" & vbTab & "0" & vbTab & "0" & vbTab & "17500" 'CHG 2022/06/23
        ObjStrNewDatTblA(390) = "16020" & vbTab & "98" & vbTab & "50%減" & vbTab & "バス(定員11人以上)" & vbTab & "自家用15t以下" & vbTab & "0" & vbTab & "0" & vbTab & "18700" 'CHG 2022/06/23
        ObjStrNewDatTblA(391) = "16020" & vbTab & "99" & vbTab & "50%減" & vbTab & "バス(定員11人以上)" & vbTab & "自家用16t以下" & vbTab & "0" & vbTab & "0" & vbTab & "20000" 'CHG 2022/06/23
        ObjStrNewDatTblA(392) = "16020" & vbTab & "100" & vbTab & "50%減" & vbTab & "バス(定員11人以上)" & vbTab & "自家用17t以下" & vbTab & "0" & vbTab & "0" & vbTab & "21200" 'CHG 2022/06/23
        ObjStrNewDatTblA(393) = "16020" & vbTab & "101" & vbTab & "50%減" & vbTab & "バス(定員11人以上)" & vbTab & "自家用18t以下" & vbTab & "0" & vbTab & "0" & vbTab & "22500" 'CHG 2022/06/23
        ObjStrNewDatTblA(394) = "16020" & vbTab & "102" & vbTab & "50%減" & vbTab & "バス(定員11人以上)" & vbTab & "自家用19t以下" & vbTab & "0" & vbTab & "0" & vbTab & "23700" 'CHG 2022/06/23
        ObjStrNewDatTblA(395) = "16020" & vbTab & "103" & vbTab & "50%減" & vbTab & "バス(定員11人以上)" & vbTab & "自家用20t以下" & vbTab & "0" & vbTab & "0" & vbTab & "25000" 'CHG 2022/06/23
        ObjStrNewDatTblA(396) = "16020" & vbTab & "104" & vbTab & "50%減" & vbTab & "バス(定員11人以上)" & vbTab & "自家用21t以下" & vbTab & "0" & vbTab & "0" & vbTab & "26200" 'CHG 2022/06/23
        ObjStrNewDatTblA(397) = "16020" & vbTab & "105" & vbTab & "50%減" & vbTab & "バス(定員11人以上)" & vbTab & "自家用22t以下" & vbTab & "0" & vbTab & "0" & vbTab & "27500" 'CHG 2022/06/23
        ObjStrNewDatTblA(398) = "16020" & vbTab & "106" & vbTab & "50%減" & vbTab & "バス(定員11人以上)" & vbTab & "自家用23t以下" & vbTab & "0" & vbTab & "0" & vbTab & "28700" 'CHG 2022/06/23
        ObjStrNewDatTblA(399) = "16020" & vbTab & "107" & vbTab & "50%減" & vbTab & "バス(定員11人以上)" & vbTab & "自家用24t以下" & vbTab & "0" & vbTab & "0" & vbTab & "30000" 'CHG 2022/06/23
        ObjStrNewDatTblA(400) = "16020" & vbTab & "108" & vbTab & "50%減" & vbTab & "バス(定員11人以上)" & vbTab & "自家用25t以下" & vbTab & "0" & vbTab & "0" & vbTab & "31200" 'CHG 2022/06/23
        ObjStrNewDatTblA(401) = "16020" & vbTab & "109" & vbTab & "50%減" & vbTab & "バス(定員11人以上)" & vbTab & "自家用26t以下" & vbTab & "0" & vbTab & "0" & vbTab & "32500" 'CHG 2022/06/23
        ObjStrNewDatTblA(402) = "16020" & vbTab & "110" & vbTab & "50%減" & vbTab & "バス(定員11人以上)" & vbTab & "自家用27t以下" & vbTab & "0" & vbTab & "0" & vbTab & "33700" 'CHG 2022/06/23
        ObjStrNewDatTblA(403) = "16020" & vbTab & "111" & vbTab & "50%減" & vbTab & "バス(定員11人以上)" & vbTab & "自家用28t以下" & vbTab & "0" & vbTab & "0" & vbTab & "35000" 'CHG 2022/06/23
        ' 29t: 72500 / 2 = 36250, stored as 36200.
        ObjStrNewDatTblA(404) = "16020" & vbTab & "112" & vbTab & "50%減" & vbTab & "バス(定員11人以上)" & vbTab & "自家用29t以下" & vbTab & "0" & vbTab & "0" & vbTab & "36200" 'CHG 2022/06/23
        ObjStrNewDatTblA(405) = "16020" & vbTab & "113" & vbTab & "50%減" & vbTab & "バス(定員11人以上)" & vbTab & "自家用30t以下" & vbTab & "0" & vbTab & "0" & vbTab & "37500" 'CHG 2022/06/23
        ' Commercial buses repeat the private half-rate amounts. For example, 27t holds 33700,
        ' from 67500 / 2 = 33750.
        ObjStrNewDatTblA(406) = "16020" & vbTab & "114" & vbTab & "50%減" & vbTab & "バス(定員11人以上)" & vbTab & "事業用1t以下" & vbTab & "0" & vbTab & "0" & vbTab & "1200" 'CHG 2022/06/23
        ObjStrNewDatTblA(407) = "16020" & vbTab & "115" & vbTab & "50%減" & vbTab & "バス(定員11人以上)" & vbTab & "事業用2t以下" & vbTab & "0" & vbTab & "0" & vbTab & "2500" 'CHG 2022/06/23
        ObjStrNewDatTblA(408) = "16020" & vbTab & "116" & vbTab & "50%減" & vbTab & "バス(定員11人以上)" & vbTab & "事業用2.5t以下" & vbTab & "0" & vbTab & "0" & vbTab & "3700" 'CHG 2022/06/23
        ObjStrNewDatTblA(409) = "16020" & vbTab & "117" & vbTab & "50%減" & vbTab & "バス(定員11人以上)" & vbTab & "事業用3t以下" & vbTab & "0" & vbTab & "0" & vbTab & "3700" 'CHG 2022/06/23
        ObjStrNewDatTblA(410) = "16020" & vbTab & "118" & vbTab & "50%減" & vbTab & "バス(定員11人以上)" & vbTab & "事業用4t以下" & vbTab & "0" & vbTab & "0" & vbTab & "5000" 'CHG 2022/06/23
        ObjStrNewDatTblA(411) = "16020" & vbTab & "119" & vbTab & "50%減" & vbTab & "バス(定員11人以上)" & vbTab & "事業用5t以下" & vbTab & "0" & vbTab & "0" & vbTab & "6200" 'CHG 2022/06/23
        ObjStrNewDatTblA(412) = "16020" & vbTab & "120" & vbTab & "50%減" & vbTab & "バス(定員11人以上)" & vbTab & "事業用6t以下" & vbTab & "0" & vbTab & "0" & vbTab & "7500" 'CHG 2022/06/23
        ObjStrNewDatTblA(413) = "16020" & vbTab & "121" & vbTab & "50%減" & vbTab & "バス(定員11人以上)" & vbTab & "事業用7t以下" & vbTab & "0" & vbTab & "0" & vbTab & "8700" 'CHG 2022/06/23
        ObjStrNewDatTblA(414) = "16020" & vbTab & "122" & vbTab & "50%減" & vbTab & "バス(定員11人以上)" & vbTab & "事業用8t以下" & vbTab & "0" & vbTab & "0" & vbTab & "10000" 'CHG 2022/06/23
        ObjStrNewDatTblA(415) = "16020" & vbTab & "123" & vbTab & "50%減" & vbTab & "バス(定員11人以上)" & vbTab & "事業用9t以下" & vbTab & "0" & vbTab & "0" & vbTab & "11200" 'CHG 2022/06/23
        ObjStrNewDatTblA(416) = "16020" & vbTab & "124" & vbTab & "50%減" & vbTab & "バス(定員11人以上)" & vbTab & "事業用10t以下" & vbTab & "0" & vbTab & "0" & vbTab & "12500" 'CHG 2022/06/23
        ObjStrNewDatTblA(417) = "16020" & vbTab & "125" & vbTab & "50%減" & vbTab & "バス(定員11人以上)" & vbTab & "事業用11t以下" & vbTab & "0" & vbTab & "0" & vbTab & "13700" 'CHG 2022/06/23
        ObjStrNewDatTblA(418) = "16020" & vbTab & "126" & vbTab & "50%減" & vbTab & "バス(定員11人以上)" & vbTab & "事業用12t以下" & vbTab & "0" & vbTab & "0" & vbTab & "15000" 'CHG 2022/06/23
        ObjStrNewDatTblA(419) = "16020" & vbTab & "127" & vbTab & "50%減" & vbTab & "バス(定員11人以上)" & vbTab & "事業用13t以下" & vbTab & "0" & vbTab & "0" & vbTab & "16200" 'CHG 2022/06/23
        ObjStrNewDatTblA(420) = "16020" & vbTab & "128" & vbTab & "50%減" & vbTab & "バス(定員11人以上)" & vbTab & "事業用14t以下" & vbTab & "0" & vbTab & "0" & vbTab & "17500" 'CHG 2022/06/23
        ObjStrNewDatTblA(421) = "16020" & vbTab & "129" & vbTab & "50%減" & vbTab & "バス(定員11人以上)" & vbTab & "事業用15t以下" & vbTab & "0" & vbTab & "0" & vbTab & "18700" 'CHG 2022/06/23
        ObjStrNewDatTblA(422) = "16020" & vbTab & "130" & vbTab & "50%減" & vbTab & "バス(定員11人以上)" & vbTab & "事業用16t以下" & vbTab & "0" & vbTab & "0" & vbTab & "20000" 'CHG 2022/06/23
        ObjStrNewDatTblA(423) = "16020" & vbTab & "131" & vbTab & "50%減" & vbTab & "バス(定員11人以上)" & vbTab & "事業用17t以下" & vbTab & "0" & vbTab & "0" & vbTab & "21200" 'CHG 2022/06/23
        ObjStrNewDatTblA(424) = "16020" & vbTab & "132" & vbTab & "50%減" & vbTab & "バス(定員11人以上)" & vbTab & "事業用18t以下" & vbTab & "0" & vbTab & "0" & vbTab & "22500" 'CHG 2022/06/23
        ObjStrNewDatTblA(425) = "16020" & vbTab & "133" & vbTab & "50%減" & vbTab & "バス(定員11人以上)" & vbTab & "事業用19t以下" & vbTab & "0" & vbTab & "0" & vbTab & "23700" 'CHG 2022/06/23
        ObjStrNewDatTblA(426) = "16020" & vbTab & "134" & vbTab & "50%減" & vbTab & "バス(定員11人以上)" & vbTab & "事業用20t以下" & vbTab & "0" & vbTab & "0" & vbTab & "25000" 'CHG 2022/06/23
        ObjStrNewDatTblA(427) = "16020" & vbTab & "135" & vbTab & "50%減" & vbTab & "バス(定員11人以上)" & vbTab & "事業用21t以下" & vbTab & "0" & vbTab & "0" & vbTab & "26200" 'CHG 2022/06/23
        ObjStrNewDatTblA(428) = "16020" & vbTab & "136" & vbTab & "50%減" & vbTab & "バス(定員11人以上)" & vbTab & "事業用22t以下" & vbTab & "0" & vbTab & "0" & vbTab & "27500" 'CHG 2022/06/23
        ObjStrNewDatTblA(429) = "16020" & vbTab & "137" & vbTab & "50%減" & vbTab & "バス(定員11人以上)" & vbTab & "事業用23t以下" & vbTab & "0" & vbTab & "0" & vbTab & "28700" 'CHG 2022/06/23
        ObjStrNewDatTblA(430) = "16020" & vbTab & "138" & vbTab & "50%減" & vbTab & "バス(定員11人以上)" & vbTab & "事業用24t以下" & vbTab & "0" & vbTab & "0" & vbTab & "30000" 'CHG 2022/06/23
        ObjStrNewDatTblA(431) = "16020" & vbTab & "139" & vbTab & "50%減" & vbTab & "バス(定員11人以上)" & vbTab & "事業用25t以下" & vbTab & "0" & vbTab & "0" & vbTab & "31200" 'CHG 2022/06/23
        ObjStrNewDatTblA(432) = "16020" & vbTab & "140" & vbTab & "50%減" & vbTab & "バス(定員11人以上)" & vbTab & "事業用26t以下" & vbTab & "0" & vbTab & "0" & vbTab & "32500" 'CHG 2022/06/23
        ObjStrNewDatTblA(433) = "16020" & vbTab & "141" & vbTab & "50%減" & vbTab & "バス(定員11人以上)" & vbTab & "事業用27t以下" & vbTab & "0" & vbTab & "0" & vbTab & "33700" 'CHG 2022/06/23
        ObjStrNewDatTblA(434) = "16020" & vbTab & "142" & vbTab & "50%減" & vbTab & "バス(定員11人以上)" & vbTab & "事業用28t以下" & vbTab & "0" & vbTab & "0" & vbTab & "35000" 'CHG 2022/06/23
        ObjStrNewDatTblA(435) = "16020" & vbTab & "143" & vbTab & "50%減" & vbTab & "バス(定員11人以上)" & vbTab & "事業用29t以下" & vbTab & "0" & vbTab & "0" & vbTab & "36200" 'CHG 2022/06/23
        ObjStrNewDatTblA(436) = "16020" & vbTab & "144" & vbTab & "50%減" & vbTab & "バス(定員11人以上)" & vbTab & "事業用30t以下" & vbTab & "0" & vbTab & "0" & vbTab & "37500" 'CHG 2022/06/23
        ' Light (inspected) at half rate: 3,700 and 2500 for private use, and 2500 only for
        ' commercial use. Row 146 closes 16020.
        ObjStrNewDatTblA(437) = "16020" & vbTab & "145" & vbTab & "50%減" & vbTab & "軽(検査対象車)" & vbTab & "自家用" & vbTab & "3,700" & vbTab & "2500" & vbTab & "0" 'CHG 2022/06/23
        ObjStrNewDatTblA(438) = "16020" & vbTab & "146" & vbTab & "50%減" & vbTab & "軽(検査対象車)" & vbTab & "事業用" & vbTab & "0" & vbTab & "2500" & vbTab & "0" 'CHG 2022/06/23
        ' 16030 keeps three quarters of the 16040 amount, truncated to hundreds. Row 1 holds 5,600
        ' from 7,500 * 0.75 = 5,625, and row 3 holds 16,800 from 22,500 * 0.75 = 16,875. Index =
        ' 438 + row. This is the last block laid out with 146 rows.
        ObjStrNewDatTblA(439) = "16030" & vbTab & "1" & vbTab & "25%減" & vbTab & "乗用(定員10人以下)" & vbTab & "自家用0.5t以下" & vbTab & "5,600" & vbTab & "3700" & vbTab & "0" 'CHG 2022/06/23
        ' Row 2 at three quarters: 15,000 * 0.75 = 11,250 becomes 11,200, while 10000 * 0.75 =
        ' 7500 is exact.
        ObjStrNewDatTblA(440) = "16030" & vbTab & "2" & vbTab & "25%減" & vbTab & "乗用(定員10人以下)" & vbTab & "自家用1t以下" & vbTab & "11,200" & vbTab & "7500" & vbTab & "0" 'CHG 2022/06/23
        ObjStrNewDatTblA(441) = "16030" & vbTab & "3" & vbTab & "25%減" & vbTab & "乗用(定員10人以下)" & vbTab & "自家用1.5t以下" & vbTab & "16,800" & vbTab & "11200" & vbTab & "0" 'CHG 2022/06/23
        ObjStrNewDatTblA(442) = "16030" & vbTab & "4" & vbTab & "25%減" & vbTab & "乗用(定員10人以下)" & vbTab & "自家用2t以下" & vbTab & "22,500" & vbTab & "15000" & vbTab & "0" 'CHG 2022/06/23
        ' Row 5: 37,500 * 0.75 = 28,125 and 25000 * 0.75 = 18750 become 28,100 and 18700.
        ObjStrNewDatTblA(443) = "16030" & vbTab & "5" & vbTab & "25%減" & vbTab & "乗用(定員10人以下)" & vbTab & "自家用2.5t以下" & vbTab & "28,100" & vbTab & "18700" & vbTab & "0" 'CHG 2022/06/23
        ObjStrNewDatTblA(444) = "16030" & vbTab & "6" & vbTab & "25%減" & vbTab & "乗用(定員10人以下)" & vbTab & "自家用3t以下" & vbTab & "33,700" & vbTab & "22500" & vbTab & "0" 'CHG 2022/06/23
        ' Commercial passenger at three quarters: row 7 holds 1800 (from 1875) and row 11 holds
        ' 9300 (from 12500 * 0.75 = 9375).
        ObjStrNewDatTblA(445) = "16030" & vbTab & "7" & vbTab & "25%減" & vbTab & "乗用(定員10人以下)" & vbTab & "事業用0.5t以下" & vbTab & "0" & vbTab & "0" & vbTab & "1800" 'CHG 2022/06/23
        ObjStrNewDatTblA(446) = "16030" & vbTab & "8" & vbTab & "25%減" & vbTab & "乗用(定員10人以下)" & vbTab & "事業用1t以下" & vbTab & "0" & vbTab & "0" & vbTab & "3700" 'CHG 2022/06/23
        ' Row 9: 7500 * 0.75 = 5625, stored as 5600, at index 438 + 9 = 447.
        ObjStrNewDatTblA(447) = "16030" & vbTab & "9" & vbTab & "25%減" & vbTab & "乗用(定員10人以下)" & vbTab & "事業用1.5t以下" & vbTab & "0" & vbTab & "0" & vbTab & "5600" 'CHG 2022/06/23
        ObjStrNewDatTblA(448) = "16030" & vbTab & "10" & vbTab & "25%減" & vbTab & "乗用(定員10人以下)" & vbTab & "事業用2t以下" & vbTab & "0" & vbTab & "0" & vbTab & "7500" 'CHG 2022/06/23
        ObjStrNewDatTblA(449) = "16030" & vbTab & "11" & vbTab & "25%減" & vbTab & "乗用(定員10人以下)" & vbTab & "事業用2.5t以下" & vbTab & "0" & vbTab & "0" & vbTab & "9300" 'CHG 2022/06/23
        ObjStrNewDatTblA(450) = "16030" & vbTab & "12" & vbTab & "25%減" & vbTab & "乗用(定員10人以下)" & vbTab & "事業用3t以下" & vbTab & "0" & vbTab & "0" & vbTab & "11200" 'CHG 2022/06/23
        ' Special-purpose at three quarters: 25t holds 93700 and 46800, from 93750 and 46875.
        ObjStrNewDatTblA(451) = "16030" & vbTab & "13" & vbTab & "25%減" & vbTab & "特種用途" & vbTab & "自家用1t以下" & vbTab & "0" & vbTab & "3700" & vbTab & "1800" 'CHG 2022/06/23
        ObjStrNewDatTblA(452) = "16030" & vbTab & "14" & vbTab & "25%減" & vbTab & "特種用途" & vbTab & "自家用2t以下" & vbTab & "0" & vbTab & "7500" & vbTab & "3700" 'CHG 2022/06/23
        ' 2.5t: 15000 * 0.75 = 11250 and 7500 * 0.75 = 5625, stored as 11200 and 5600.
        ObjStrNewDatTblA(453) = "16030" & vbTab & "15" & vbTab & "25%減" & vbTab & "特種用途" & vbTab & "自家用2.5t以下" & vbTab & "0" & vbTab & "11200" & vbTab & "5600" 'CHG 2022/06/23
        ObjStrNewDatTblA(454) = "16030" & vbTab & "16" & vbTab & "25%減" & vbTab & "特種用途" & vbTab & "自家用3t以下" & vbTab & "0" & vbTab & "11200" & vbTab & "5600" 'CHG 2022/06/23
        ObjStrNewDatTblA(455) = "16030" & vbTab & "17" & vbTab & "25%減" & vbTab & "特種用途" & vbTab & "自家用4t以下" & vbTab & "0" & vbTab & "15000" & vbTab & "7500" 'CHG 2022/06/23
        ObjStrNewDatTblA(456) = "16030" & vbTab & "18" & vbTab & "25%減" & vbTab & "特種用途" & vbTab & "自家用5t以下" & vbTab & "0" & vbTab & "18700" & vbTab & "9300" 'CHG 2022/06/23
        ObjStrNewDatTblA(457) = "16030" & vbTab & "19" & vbTab & "25%減" & vbTab & "特種用途" & vbTab & "自家用6t以下" & vbTab & "0" & vbTab & "22500" & vbTab & "11200" 'CHG 2022/06/23
        ' 7t: 35000 * 0.75 = 26250 and 17500 * 0.75 = 13125 become 26200 and 13100.
        ObjStrNewDatTblA(458) = "16030" & vbTab & "20" & vbTab & "25%減" & vbTab & "特種用途" & vbTab & "自家用7t以下" & vbTab & "0" & vbTab & "26200" & vbTab & "13100" 'CHG 2022/06/23
        ObjStrNewDatTblA(459) = "16030" & vbTab & "21" & vbTab & "25%減" & vbTab & "特種用途" & vbTab & "自家用8t以下" & vbTab & "0" & vbTab & "30000" & vbTab & "15000" 'CHG 2022/06/23
        ObjStrNewDatTblA(460) = "16030" & vbTab & "22" & vbTab & "25%減" & vbTab & "特種用途" & vbTab & "自家用9t以下" & vbTab & "0" & vbTab & "33700" & vbTab & "16800" 'CHG 2022/06/23
        ObjStrNewDatTblA(461) = "16030" & vbTab & "23" & vbTab & "25%減" & vbTab & "特種用途" & vbTab & "自家用10t以下" & vbTab & "0" & vbTab & "37500" & vbTab & "18700" 'CHG 2022/06/23
        ' 11t: 55000 * 0.75 = 41250 and 27500 * 0.75 = 20625 become 41200 and 20600.
        ObjStrNewDatTblA(462) = "16030" & vbTab & "24" & vbTab & "25%減" & vbTab & "特種用途" & vbTab & "自家用11t以下" & vbTab & "0" & vbTab & "41200" & vbTab & "20600" 'CHG 2022/06/23
        ObjStrNewDatTblA(463) = "16030" & vbTab & "25" & vbTab & "25%減" & vbTab & "特種用途" & vbTab & "自家用12t以下" & vbTab & "0" & vbTab & "45000" & vbTab & "22500" 'CHG 2022/06/23
        ObjStrNewDatTblA(464) = "16030" & vbTab & "26" & vbTab & "25%減" & vbTab & "特種用途" & vbTab & "自家用13t以下" & vbTab & "0" & vbTab & "48700" & vbTab & "24300" 'CHG 2022/06/23
        ObjStrNewDatTblA(465) = "16030" & vbTab & "27" & vbTab & "25%減" & vbTab & "特種用途" & vbTab & "自家用14t以下" & vbTab & "0" & vbTab & "52500" & vbTab & "26200" 'CHG 2022/06/23
        ObjStrNewDatTblA(466) = "16030" & vbTab & "28" & vbTab & "25%減" & vbTab & "特種用途" & vbTab & "自家用15t以下" & vbTab & "0" & vbTab & "56200" & vbTab & "28100" 'CHG 2022/06/23
        ObjStrNewDatTblA(467) = "16030" & vbTab & "29" & vbTab & "25%減" & vbTab & "特種用途" & vbTab & "自家用16t以下" & vbTab & "0" & vbTab & "60000" & vbTab & "30000" 'CHG 2022/06/23
        ' 17t: 85000 * 0.75 = 63750 and 42500 * 0.75 = 31875 become 63700 and 31800.
        ObjStrNewDatTblA(468) = "16030" & vbTab & "30" & vbTab & "25%減" & vbTab & "特種用途" & vbTab & "自家用17t以下" & vbTab & "0" & vbTab & "63700" & vbTab & "31800" 'CHG 2022/06/23
        ObjStrNewDatTblA(469) = "16030" & vbTab & "31" & vbTab & "25%減" & vbTab & "特種用途" & vbTab & "自家用18t以下" & vbTab & "0" & vbTab & "67500" & vbTab & "33700" 'CHG 2022/06/23
        ObjStrNewDatTblA(470) = "16030" & vbTab & "32" & vbTab & "25%減" & vbTab & "特種用途" & vbTab & "自家用19t以下" & vbTab & "0" & vbTab & "71200" & vbTab & "35600" 'CHG 2022/06/23
        ObjStrNewDatTblA(471) = "16030" & vbTab & "33" & vbTab & "25%減" & vbTab & "特種用途" & vbTab & "自家用20t以下" & vbTab & "0" & vbTab & "75000" & vbTab & "37500" 'CHG 2022/06/23
        ObjStrNewDatTblA(472) = "16030" & vbTab & "34" & vbTab & "25%減" & vbTab & "特種用途" & vbTab & "自家用21t以下" & vbTab & "0" & vbTab & "78700" & vbTab & "39300" 'CHG 2022/06/23
        ObjStrNewDatTblA(473) = "16030" & vbTab & "35" & vbTab & "25%減" & vbTab & "特種用途" & vbTab & "自家用22t以下" & vbTab & "0" & vbTab & "82500" & vbTab & "41200" 'CHG 2022/06/23
        ObjStrNewDatTblA(474) = "16030" & vbTab & "36" & vbTab & "25%減" & vbTab & "特種用途" & vbTab & "自家用23t以下" & vbTab & "0" & vbTab & "86200" & vbTab & "43100" 'CHG 2022/06/23
        ObjStrNewDatTblA(475) = "16030" & vbTab & "37" & vbTab & "25%減" & vbTab & "特種用途" & vbTab & "自家用24t以下" & vbTab & "0" & vbTab & "90000" & vbTab & "45000" 'CHG 2022/06/23
        ObjStrNewDatTblA(476) = "16030" & vbTab & "38" & vbTab & "25%減" & vbTab & "特種用途" & vbTab & "自家用25t以下" & vbTab & "0" & vbTab & "93700" & vbTab & "46800" 'CHG 2022/06/23
        ' Commercial special-purpose repeats the private amounts. For example, 13t holds 48700 and
        ' 24300, from 48750 and 24375.
        ObjStrNewDatTblA(477) = "16030" & vbTab & "39" & vbTab & "25%減" & vbTab & "特種用途" & vbTab & "事業用1t以下" & vbTab & "0" & vbTab & "3700" & vbTab & "1800" 'CHG 2022/06/23
        ObjStrNewDatTblA(478) = "16030" & vbTab & "40" & vbTab & "25%減" & vbTab & "特種用途" & vbTab & "事業用2t以下" & vbTab & "0" & vbTab & "7500" & vbTab & "3700" 'CHG 2022/06/23
        ObjStrNewDatTblA(479) = "16030" & vbTab & "41" & vbTab & "25%減" & vbTab & "特種用途" & vbTab & "事業用2.5t以下" & vbTab & "0" & vbTab & "11200" & vbTab & "5600" 'CHG 2022/06/23
        ObjStrNewDatTblA(480) = "16030" & vbTab & "42" & vbTab & "25%減" & vbTab & "特種用途" & vbTab & "事業用3t以下" & vbTab & "0" & vbTab & "11200" & vbTab & "5600" 'CHG 2022/06/23
        ObjStrNewDatTblA(481) = "16030" & vbTab & "43" & vbTab & "25%減" & vbTab & "特種用途" & vbTab & "事業用4t以下" & vbTab & "0" & vbTab & "15000" & vbTab & "7500" 'CHG 2022/06/23
        ObjStrNewDatTblA(482) = "16030" & vbTab & "44" & vbTab & "25%減" & vbTab & "特種用途" & vbTab & "事業用5t以下" & vbTab & "0" & vbTab & "18700" & vbTab & "9300" 'CHG 2022/06/23
        ObjStrNewDatTblA(483) = "16030" & vbTab & "45" & vbTab & "25%減" & vbTab & "特種用途" & vbTab & "事業用6t以下" & vbTab & "0" & vbTab & "22500" & vbTab & "11200" 'CHG 2022/06/23
        ObjStrNewDatTblA(484) = "16030" & vbTab & "46" & vbTab & "25%減" & vbTab & "特種用途" & vbTab & "事業用7t以下" & vbTab & "0" & vbTab & "26200" & vbTab & "13100" 'CHG 2022/06/23
        ObjStrNewDatTblA(485) = "16030" & vbTab & "47" & vbTab & "25%減" & vbTab & "特種用途" & vbTab & "事業用8t以下" & vbTab & "0" & vbTab & "30000" & vbTab & "15000" 'CHG 2022/06/23
        ObjStrNewDatTblA(486) = "16030" & vbTab & "48" & vbTab & "25%減" & vbTab & "特種用途" & vbTab & "事業用9t以下" & vbTab & "0" & vbTab & "33700" & vbTab & "16800" 'CHG 2022/06/23
        ObjStrNewDatTblA(487) = "16030" & vbTab & "49" & vbTab & "25%減" & vbTab & "特種用途" & vbTab & "事業用10t以下" & vbTab & "0" & vbTab & "37500" & vbTab & "18700" 'CHG 2022/06/23
        ObjStrNewDatTblA(488) = "16030" & vbTab & "50" & vbTab & "25%減" & vbTab & "特種用途" & vbTab & "事業用11t以下" & vbTab & "0" & vbTab & "41200" & vbTab & "20600" 'CHG 2022/06/23
        ObjStrNewDatTblA(489) = "16030" & vbTab & "51" & vbTab & "25%減" & vbTab & "特種用途" & vbTab & "事業用12t以下" & vbTab & "0" & vbTab & "45000" & vbTab & "22500" 'CHG 2022/06/23
        ObjStrNewDatTblA(490) = "16030" & vbTab & "52" & vbTab & "25%減" & vbTab & "特種用途" & vbTab & "事業用13t以下" & vbTab & "0" & vbTab & "48700" & vbTab & "24300" 'CHG 2022/06/23
        ObjStrNewDatTblA(491) = "16030" & vbTab & "53" & vbTab & "25%減" & vbTab & "特種用途" & vbTab & "事業用14t以下" & vbTab & "0" & vbTab & "52500" & vbTab & "26200" 'CHG 2022/06/23
        ObjStrNewDatTblA(492) = "16030" & vbTab & "54" & vbTab & "25%減" & vbTab & "特種用途" & vbTab & "事業用15t以下" & vbTab & "0" & vbTab & "56200" & vbTab & "28100" 'CHG 2022/06/23
        ObjStrNewDatTblA(493) = "16030" & vbTab & "55" & vbTab & "25%減" & vbTab & "特種用途" & vbTab & "事業用16t以下" & vbTab & "0" & vbTab & "60000" & vbTab & "30000" 'CHG 2022/06/23
        ObjStrNewDatTblA(494) = "16030" & vbTab & "56" & vbTab & "25%減" & vbTab & "特種用途" & vbTab & "事業用17t以下" & vbTab & "0" & vbTab & "63700" & vbTab & "31800" 'CHG 2022/06/23
        ObjStrNewDatTblA(495) = "16030" & vbTab & "57" & vbTab & "25%減" & vbTab & "特種用途" & vbTab & "事業用18t以下" & vbTab & "0" & vbTab & "67500" & vbTab & "33700" 'CHG 2022/06/23
        ObjStrNewDatTblA(496) = "16030" & vbTab & "58" & vbTab & "25%減" & vbTab & "特種用途" & vbTab & "事業用19t以下" & vbTab & "0" & vbTab & "71200" & vbTab & "35600" 'CHG 2022/06/23
        ObjStrNewDatTblA(497) = "16030" & vbTab & "59" & vbTab & "25%減" & vbTab & "特種用途" & vbTab & "事業用20t以下" & vbTab & "0" & vbTab & "75000" & vbTab & "37500" 'CHG 2022/06/23
        ObjStrNewDatTblA(498) = "16030" & vbTab & "60" & vbTab & "25%減" & vbTab & "特種用途" & vbTab & "事業用21t以下" & vbTab & "0" & vbTab & "78700" & vbTab & "39300" 'CHG 2022/06/23
        ObjStrNewDatTblA(499) = "16030" & vbTab & "61" & vbTab & "25%減" & vbTab & "特種用途" & vbTab & "事業用22t以下" & vbTab & "0" & vbTab & "82500" & vbTab & "41200" 'CHG 2022/06/23
        ObjStrNewDatTblA(500) = "16030" & vbTab & "62" & vbTab & "25%減" & vbTab & "特種用途" & vbTab & "事業用23t以下" & vbTab & "0" & vbTab & "86200" & vbTab & "43100" 'CHG 2022/06/23
        ObjStrNewDatTblA(501) = "16030" & vbTab & "63" & vbTab & "25%減" & vbTab & "特種用途" & vbTab & "事業用24t以下" & vbTab & "0" & vbTab & "90000" & vbTab & "45000" 'CHG 2022/06/23
        ObjStrNewDatTblA(502) = "16030" & vbTab & "64" & vbTab & "25%減" & vbTab & "特種用途" & vbTab & "事業用25t以下" & vbTab & "0" & vbTab & "93700" & vbTab & "46800" 'CHG 2022/06/23
        ' Trucks at three quarters step by 3750 per ton before truncation: 1t 3700, 3t 11200 (the
        ' same as 2.5t), 8t 30000.
        ObjStrNewDatTblA(503) = "16030" & vbTab & "65" & vbTab & "25%減" & vbTab & "トラック" & vbTab & "自家用1t以下" & vbTab & "0" & vbTab & "3700" & vbTab & "0" 'CHG 2022/06/23
        ObjStrNewDatTblA(504) = "16030" & vbTab & "66" & vbTab & "25%減" & vbTab & "トラック" & vbTab & "自家用2t以下" & vbTab & "0" & vbTab & "7500" & vbTab & "0" 'CHG 2022/06/23
        ObjStrNewDatTblA(505) = "16030" & vbTab & "67" & vbTab & "25%減" & vbTab & "トラック" & vbTab & "自家用2.5t以下" & vbTab & "0" & vbTab & "11200" & vbTab & "0" 'CHG 2022/06/23
        ObjStrNewDatTblA(506) = "16030" & vbTab & "68" & vbTab & "25%減" & vbTab & "トラック" & vbTab & "自家用3t以下" & vbTab & "0" & vbTab & "11200" & vbTab & "0" 'CHG 2022/06/23
        ObjStrNewDatTblA(507) = "16030" & vbTab & "69" & vbTab & "25%減" & vbTab & "トラック" & vbTab & "自家用4t以下" & vbTab & "0" & vbTab & "15000" & vbTab & "0" 'CHG 2022/06/23
        ' 5t: 25000 * 0.75 = 18750, stored as 18700.
        ObjStrNewDatTblA(508) = "16030" & vbTab & "70" & vbTab & "25%減" & vbTab & "トラック" & vbTab & "自家用5t以下" & vbTab & "0" & vbTab & "18700" & vbTab & "0" 'CHG 2022/06/23
        ObjStrNewDatTblA(509) = "16030" & vbTab & "71" & vbTab & "25%減" & vbTab & "トラック" & vbTab & "自家用6t以下" & vbTab & "0" & vbTab & "22500" & vbTab & "0" 'CHG 2022/06/23
        ObjStrNewDatTblA(510) = "16030" & vbTab & "72" & vbTab & "25%減" & vbTab & "トラック" & vbTab & "自家用7t以下" & vbTab & "0" & vbTab & "26200" & vbTab & "0" 'CHG 2022/06/23
        ObjStrNewDatTblA(511) = "16030" & vbTab & "73" & vbTab & "25%減" & vbTab & "トラック" & vbTab & "自家用8t以下" & vbTab & "0" & vbTab & "30000" & vbTab & "0" 'CHG 2022/06/23
        ' Commercial trucks repeat the private amounts. For example, 7t holds 26200, from 35000 *
        ' 0.75 = 26250.
        ObjStrNewDatTblA(512) = "16030" & vbTab & "74" & vbTab & "25%減" & vbTab & "トラック" & vbTab & "事業用1t以下" & vbTab & "0" & vbTab & "3700" & vbTab & "0" 'CHG 2022/06/23
        ObjStrNewDatTblA(513) = "16030" & vbTab & "75" & vbTab & "25%減" & vbTab & "トラック" & vbTab & "事業用2t以下" & vbTab & "0" & vbTab & "7500" & vbTab & "0" 'CHG 2022/06/23
        ObjStrNewDatTblA(514) = "16030" & vbTab & "76" & vbTab & "25%減" & vbTab & "トラック" & vbTab & "事業用2.5t以下" & vbTab & "0" & vbTab & "11200" & vbTab & "0" 'CHG 2022/06/23
        ObjStrNewDatTblA(515) = "16030" & vbTab & "77" & vbTab & "25%減" & vbTab & "トラック" & vbTab & "事業用3t以下" & vbTab & "0" & vbTab & "11200" & vbTab & "0" 'CHG 2022/06/23
        ObjStrNewDatTblA(516) = "16030" & vbTab & "78" & vbTab & "25%減" & vbTab & "トラック" & vbTab & "事業用4t以下" & vbTab & "0" & vbTab & "15000" & vbTab & "0" 'CHG 2022/06/23
        ObjStrNewDatTblA(517) = "16030" & vbTab & "79" & vbTab & "25%減" & vbTab & "トラック" & vbTab & "事業用5t以下" & vbTab & "0" & vbTab & "18700" & vbTab & "0" 'CHG 2022/06/23
        ObjStrNewDatTblA(518) = "16030" & vbTab & "80" & vbTab & "25%減" & vbTab & "トラック" & vbTab & "事業用6t以下" & vbTab & "0" & vbTab & "22500" & vbTab & "0" 'CHG 2022/06/23
        ObjStrNewDatTblA(519) = "16030" & vbTab & "81" & vbTab & "25%減" & vbTab & "トラック" & vbTab & "事業用7t以下" & vbTab & "0" & vbTab & "26200" & vbTab & "0" 'CHG 2022/06/23
        ObjStrNewDatTblA(520) = "16030" & vbTab & "82" & vbTab & "25%減" & vbTab & "トラック" & vbTab & "事業用8t以下" & vbTab & "0" & vbTab & "30000" & vbTab & "0" 'CHG 2022/06/23
        ' Buses at three quarters step by 1875 per ton before truncation: 1t 1800, 29t 54300 (from
        ' 54375), 30t 56200 (from 56250).
        ObjStrNewDatTblA(521) = "16030" & vbTab & "83" & vbTab & "25%減" & vbTab & "バス(定員11人以上)" & vbTab & "自家用1t以下" & vbTab & "0" & vbTab & "0" & vbTab & "1800" 'CHG 2022/06/23
        ObjStrNewDatTblA(522) = "16030" & vbTab & "84" & vbTab & "25%減" & vbTab & "バス(定員11人以上)" & vbTab & "自家用2t以下" & vbTab & "0" & vbTab & "0" & vbTab & "3700" 'CHG 2022/06/23
        ObjStrNewDatTblA(523) = "16030" & vbTab & "85" & vbTab & "25%減" & vbTab & "バス(定員11人以上)" & vbTab & "自家用2.5t以下" & vbTab & "0" & vbTab & "0" & vbTab & "5600" 'CHG 2022/06/23
        ObjStrNewDatTblA(524) = "16030" & vbTab & "86" & vbTab & "25%減" & vbTab & "バス(定員11人以上)" & vbTab & "自家用3t以下" & vbTab & "0" & vbTab & "0" & vbTab & "5600" 'CHG 2022/06/23
        ObjStrNewDatTblA(525) = "16030" & vbTab & "87" & vbTab & "25%減" & vbTab & "バス(定員11人以上)" & vbTab & "自家用4t以下" & vbTab & "0" & vbTab & "0" & vbTab & "7500" 'CHG 2022/06/23
        ObjStrNewDatTblA(526) = "16030" & vbTab & "88" & vbTab & "25%減" & vbTab & "バス(定員11人以上)" & vbTab & "自家用5t以下" & vbTab & "0" & vbTab & "0" & vbTab & "9300" 'CHG 2022/06/23
        ObjStrNewDatTblA(527) = "16030" & vbTab & "89" & vbTab & "25%減" & vbTab & "バス(定員11人以上)" & vbTab & "自家用6t以下" & vbTab & "0" & vbTab & "0" & vbTab & "11200" 'CHG 2022/06/23
        ' 7t: 17500 * 0.75 = 13125, stored as 13100.
        ObjStrNewDatTblA(528) = "16030" & vbTab & "90" & vbTab & "25%減" & vbTab & "バス(定員11人以上)" & vbTab & "自家用7t以下" & vbTab & "0" & vbTab & "0" & vbTab & "13100" 'CHG 2022/06/23
        ObjStrNewDatTblA(529) = "16030" & vbTab & "91" & vbTab & "25%減" & vbTab & "バス(定員11人以上)" & vbTab & "自家用8t以下" & vbTab & "0" & vbTab & "0" & vbTab & "15000" 'CHG 2022/06/23
        ObjStrNewDatTblA(530) = "16030" & vbTab & "92" & vbTab & "25%減" & vbTab & "バス(定員11人以上)" & vbTab & "自家用9t以下" & vbTab & "0" & vbTab & "0" & vbTab & "16800" 'CHG 2022/06/23
        ObjStrNewDatTblA(531) = "16030" & vbTab & "93" & vbTab & "25%減" & vbTab & "バス(定員11人以上)" & vbTab & "自家用10t以下" & vbTab & "0" & vbTab & "0" & vbTab & "18700" 'CHG 2022/06/23
        ObjStrNewDatTblA(532) = "16030" & vbTab & "94" & vbTab & "25%減" & vbTab & "バス(定員11人以上)" & vbTab & "自家用11t以下" & vbTab & "0" & vbTab & "0" & vbTab & "20600" 'CHG 2022/06/23
        ObjStrNewDatTblA(533) = "16030" & vbTab & "95" & vbTab & "25%減" & vbTab & "バス(定員11人以上)" & vbTab & "自家用12t以下" & vbTab & "0" & vbTab & "0" & vbTab & "22500" 'CHG 2022/06/23
        ObjStrNewDatTblA(534) = "16030" & vbTab & "96" & vbTab & "25%減" & vbTab & "バス(定員11人以上)" & vbTab & "自家用13t以下" & vbTab & "0" & vbTab & "0" & vbTab & "24300" 'CHG 2022/06/23
        ObjStrNewDatTblA(535) = "16030" & vbTab & "97" & vbTab & "25%減" & vbTab & "バス(定員11人以上)" & vbTab & "自家用14t以下" & vbTab & "0" & vbTab & "0" & vbTab & "26200" 'CHG 2022/06/23
        ' 15t: 37500 * 0.75 = 28125, stored as 28100.
        ObjStrNewDatTblA(536) = "16030" & vbTab & "98" & vbTab & "25%減" & vbTab & "バス(定員11人以上)" & vbTab & "自家用15t以下" & vbTab & "0" & vbTab & "0" & vbTab & "28100" 'CHG 2022/06/23
        ObjStrNewDatTblA(537) = "16030" & vbTab & "99" & vbTab & "25%減" & vbTab & "バス(定員11人以上)" & vbTab & "自家用16t以下" & vbTab & "0" & vbTab & "0" & vbTab & "30000" 'CHG 2022/06/23
        ObjStrNewDatTblA(538) = "16030" & vbTab & "100" & vbTab & "25%減" & vbTab & "バス(定員11人以上)" & vbTab & "自家用17t以下" & vbTab & "0" & vbTab & "0" & vbTab & "31800" 'CHG 2022/06/23
        ObjStrNewDatTblA(539) = "16030" & vbTab & "101" & vbTab & "25%減" & vbTab & "バス(定員11人以上)" & vbTab & "自家用18t以下" & vbTab & "0" & vbTab & "0" & vbTab & "33700" 'CHG 2022/06/23
        ' 19t: 47500 * 0.75 = 35625, stored as 35600.
        ObjStrNewDatTblA(540) = "16030" & vbTab & "102" & vbTab & "25%減" & vbTab & "バス(定員11人以上)" & vbTab & "自家用19t以下" & vbTab & "0" & vbTab & "0" & vbTab & "35600" 'CHG 2022/06/23
        ObjStrNewDatTblA(541) = "16030" & vbTab & "103" & vbTab & "25%減" & vbTab & "バス(定員11人以上)" & vbTab & "自家用20t以下" & vbTab & "0" & vbTab & "0" & vbTab & "37500" 'CHG 2022/06/23
        ObjStrNewDatTblA(542) = "16030" & vbTab & "104" & vbTab & "25%減" & vbTab & "バス(定員11人以上)" & vbTab & "自家用21t以下" & vbTab & "0" & vbTab & "0" & vbTab & "39300" 'CHG 2022/06/23
        ObjStrNewDatTblA(543) = "16030" & vbTab & "105" & vbTab & "25%減" & vbTab & "バス(定員11人以上)" & vbTab & "自家用22t以下" & vbTab & "0" & vbTab & "0" & vbTab & "41200" 'CHG 2022/06/23
        ObjStrNewDatTblA(544) = "16030" & vbTab & "106" & vbTab & "25%減" & vbTab & "バス(定員11人以上)" & vbTab & "自家用23t以下" & vbTab & "0" & vbTab & "0" & vbTab & "43100" 'CHG 2022/06/23
        ObjStrNewDatTblA(545) = "16030" & vbTab & "107" & vbTab & "25%減" & vbTab & "バス(定員11人以上)" & vbTab & "自家用24t以下" & vbTab & "0" & vbTab & "0" & vbTab & "45000" 'CHG 2022/06/23
        ObjStrNewDatTblA(546) = "16030" & vbTab & "108" & vbTab & "25%減" & vbTab & "バス(定員11人以上)" & vbTab & "自家用25t以下" & vbTab & "0" & vbTab & "0" & vbTab & "46800" 'CHG 2022/06/23
        ObjStrNewDatTblA(547) = "16030" & vbTab & "109" & vbTab & "25%減" & vbTab & "バス(定員11人以上)" & vbTab & "自家用26t以下" & vbTab & "0" & vbTab & "0" & vbTab & "48700" 'CHG 2022/06/23
        ObjStrNewDatTblA(548) = "16030" & vbTab & "110" & vbTab & "25%減" & vbTab & "バス(定員11人以上)" & vbTab & "自家用27t以下" & vbTab & "0" & vbTab & "0" & vbTab & "50600" 'CHG 2022/06/23
        ObjStrNewDatTblA(549) = "16030" & vbTab & "111" & vbTab & "25%減" & vbTab & "バス(定員11人以上)" & vbTab & "自家用28t以下" & vbTab & "0" & vbTab & "0" & vbTab & "52500" 'CHG 2022/06/23
        ObjStrNewDatTblA(550) = "16030" & vbTab & "112" & vbTab & "25%減" & vbTab & "バス(定員11人以上)" & vbTab & "自家用29t以下" & vbTab & "0" & vbTab & "0" & vbTab & "54300" 'CHG 2022/06/23
        ObjStrNewDatTblA(551) = "16030" & vbTab & "113" & vbTab & "25%減" & vbTab & "バス(定員11人以上)" & vbTab & "自家用30t以下" & vbTab & "0" & vbTab & "0" & vbTab & "56200" 'CHG 2022/06/23
        ' Commercial buses repeat the private amounts. For example, 27t holds 50600, from 67500 *
        ' 0.75 = 50625.
        ObjStrNewDatTblA(552) = "16030" & vbTab & "114" & vbTab & "25%減" & vbTab & "バス(定員11人以上)" & vbTab & "事業用1t以下" & vbTab & "0" & vbTab & "0" & vbTab & "1800" 'CHG 2022/06/23
        ObjStrNewDatTblA(553) = "16030" & vbTab & "115" & vbTab & "25%減" & vbTab & "バス(定員11人以上)" & vbTab & "事業用2t以下" & vbTab & "0" & vbTab & "0" & vbTab & "3700" 'CHG 2022/06/23
        ObjStrNewDatTblA(554) = "16030" & vbTab & "116" & vbTab & "25%減" & vbTab & "バス(定員11人以上)" & vbTab & "事業用2.5t以下" & vbTab & "0" & vbTab & "0" & vbTab & "5600" 'CHG 2022/06/23
        ObjStrNewDatTblA(555) = "16030" & vbTab & "117" & vbTab & "25%減" & vbTab & "バス(定員11人以上)" & vbTab & "事業用3t以下" & vbTab & "0" & vbTab & "0" & vbTab & "5600" 'CHG 2022/06/23
        ObjStrNewDatTblA(556) = "16030" & vbTab & "118" & vbTab & "25%減" & vbTab & "バス(定員11人以上)" & vbTab & "事業用4t以下" & vbTab & "0" & vbTab & "0" & vbTab & "7500" 'CHG 2022/06/23
        ObjStrNewDatTblA(557) = "16030" & vbTab & "119" & vbTab & "25%減" & vbTab & "バス(定員11人以上)" & vbTab & "事業用5t以下" & vbTab & "0" & vbTab & "0" & vbTab & "9300" 'CHG 2022/06/23
        ObjStrNewDatTblA(558) = "16030" & vbTab & "120" & vbTab & "25%減" & vbTab & "バス(定員11人以上)" & vbTab & "事業用6t以下" & vbTab & "0" & vbTab & "0" & vbTab & "11200" 'CHG 2022/06/23
        ObjStrNewDatTblA(559) = "16030" & vbTab & "121" & vbTab & "25%減" & vbTab & "バス(定員11人以上)" & vbTab & "事業用7t以下" & vbTab & "0" & vbTab & "0" & vbTab & "13100" 'CHG 2022/06/23
        ObjStrNewDatTblA(560) = "16030" & vbTab & "122" & vbTab & "25%減" & vbTab & "バス(定員11人以上)" & vbTab & "事業用8t以下" & vbTab & "0" & vbTab & "0" & vbTab & "15000" 'CHG 2022/06/23
        ObjStrNewDatTblA(561) = "16030" & vbTab & "123" & vbTab & "25%減" & vbTab & "バス(定員11人以上)" & vbTab & "事業用9t以下" & vbTab & "0" & vbTab & "0" & vbTab & "16800" 'CHG 2022/06/23
        ObjStrNewDatTblA(562) = "16030" & vbTab & "124" & vbTab & "25%減" & vbTab & "バス(定員11人以上)" & vbTab & "事業用10t以下" & vbTab & "0" & vbTab & "0" & vbTab & "18700" 'CHG 2022/06/23
        ObjStrNewDatTblA(563) = "16030" & vbTab & "125" & vbTab & "25%減" & vbTab & "バス(定員11人以上)" & vbTab & "事業用11t以下" & vbTab & "0" & vbTab & "0" & vbTab & "20600" 'CHG 2022/06/23
        ObjStrNewDatTblA(564) = "16030" & vbTab & "126" & vbTab & "25%減" & vbTab & "バス(定員11人以上)" & vbTab & "事業用12t以下" & vbTab & "0" & vbTab & "0" & vbTab & "22500" 'CHG 2022/06/23
        ObjStrNewDatTblA(565) = "16030" & vbTab & "127" & vbTab & "25%減" & vbTab & "バス(定員11人以上)" & vbTab & "事業用13t以下" & vbTab & "0" & vbTab & "0" & vbTab & "24300" 'CHG 2022/06/23
        ObjStrNewDatTblA(566) = "16030" & vbTab & "128" & vbTab & "25%減" & vbTab & "バス(定員11人以上)" & vbTab & "事業用14t以下" & vbTab & "0" & vbTab & "0" & vbTab & "26200" 'CHG 2022/06/23
        ObjStrNewDatTblA(567) = "16030" & vbTab & "129" & vbTab & "25%減" & vbTab & "バス(定員11人以上)" & vbTab & "事業用15t以下" & vbTab & "0" & vbTab & "0" & vbTab & "28100" 'CHG 2022/06/23
        ObjStrNewDatTblA(568) = "16030" & vbTab & "130" & vbTab & "25%減" & vbTab & "バス(定員11人以上)" & vbTab & "事業用16t以下" & vbTab & "0" & vbTab & "0" & vbTab & "30000" 'CHG 2022/06/23
        ObjStrNewDatTblA(569) = "16030" & vbTab & "131" & vbTab & "25%減" & vbTab & "バス(定員11人以上)" & vbTab & "事業用17t以下" & vbTab & "0" & vbTab & "0" & vbTab & "31800" 'CHG 2022/06/23
        ObjStrNewDatTblA(570) = "16030" & vbTab & "132" & vbTab & "25%減" & vbTab & "バス(定員11人以上)" & vbTab & "事業用18t以下" & vbTab & "0" & vbTab & "0" & vbTab & "33700" 'CHG 2022/06/23
        ObjStrNewDatTblA(571) = "16030" & vbTab & "133" & vbTab & "25%減" & vbTab & "バス(定員11人以上)" & vbTab & "事業用19t以下" & vbTab & "0" & vbTab & "0" & vbTab & "35600" 'CHG 2022/06/23
        ObjStrNewDatTblA(572) = "16030" & vbTab & "134" & vbTab & "25%減" & vbTab & "バス(定員11人以上)" & vbTab & "事業用20t以下" & vbTab & "0" & vbTab & "0" & vbTab & "37500" 'CHG 2022/06/23
        ObjStrNewDatTblA(573) = "16030" & vbTab & "135" & vbTab & "25%減" & vbTab & "バス(定員11人以上)" & vbTab & "事業用21t以下" & vbTab & "0" & vbTab & "0" & vbTab & "39300" 'CHG 2022/06/23
        ObjStrNewDatTblA(574) = "16030" & vbTab & "136" & vbTab & "25%減" & vbTab & "バス(定員11人以上)" & vbTab & "事業用22t以下" & vbTab & "0" & vbTab & "0" & vbTab & "41200" 'CHG 2022/06/23
        ObjStrNewDatTblA(575) = "16030" & vbTab & "137" & vbTab & "25%減" & vbTab & "バス(定員11人以上)" & vbTab & "事業用23t以下" & vbTab & "0" & vbTab & "0" & vbTab & "43100" 'CHG 2022/06/23
        ObjStrNewDatTblA(576) = "16030" & vbTab & "138" & vbTab & "25%減" & vbTab & "バス(定員11人以上)" & vbTab & "事業用24t以下" & vbTab & "0" & vbTab & "0" & vbTab & "45000" 'CHG 2022/06/23
        ObjStrNewDatTblA(577) = "16030" & vbTab & "139" & vbTab & "25%減" & vbTab & "バス(定員11人以上)" & vbTab & "事業用25t以下" & vbTab & "0" & vbTab & "0" & vbTab & "46800" 'CHG 2022/06/23
        ObjStrNewDatTblA(578) = "16030" & vbTab & "140" & vbTab & "25%減" & vbTab & "バス(定員11人以上)" & vbTab & "事業用26t以下" & vbTab & "0" & vbTab & "0" & vbTab & "48700" 'CHG 2022/06/23
        ObjStrNewDatTblA(579) = "16030" & vbTab & "141" & vbTab & "25%減" & vbTab & "バス(定員11人以上)" & vbTab & "事業用27t以下" & vbTab & "0" & vbTab & "0" & vbTab & "50600" 'CHG 2022/06/23
        ObjStrNewDatTblA(580) = "16030" & vbTab & "142" & vbTab & "25%減" & vbTab & "バス(定員11人以上)" & vbTab & "事業用28t以下" & vbTab & "0" & vbTab & "0" & vbTab & "52500" 'CHG 2022/06/23
        ObjStrNewDatTblA(581) = "16030" & vbTab & "143" & vbTab & "25%減" & vbTab & "バス(定員11人以上)" & vbTab & "事業用29t以下" & vbTab & "0" & vbTab & "0" & vbTab & "54300" 'CHG 2022/06/23
        ObjStrNewDatTblA(582) = "16030" & vbTab & "144" & vbTab & "25%減" & vbTab & "バス(定員11人以上)" & vbTab & "事業用30t以下" & vbTab & "0" & vbTab & "0" & vbTab & "56200" 'CHG 2022/06/23
        ' Light (inspected) at three quarters: 5,600 and 3700 for private use, 3700 only for
        ' commercial use.
        ObjStrNewDatTblA(583) = "16030" & vbTab & "145" & vbTab & "25%減" & vbTab & "軽(検査対象車)" & vbTab & "自家用" & vbTab & "5,600" & vbTab & "3700" & vbTab & "0" 'CHG 2022/06/23
        ObjStrNewDatTblA(584) = "16030" & vbTab & "146" & vbTab & "25%減" & vbTab & "軽(検査対象車)" & vbTab & "事業用" & vbTab & "0" & vbTab & "3700" & vbTab & "0" 'CHG 2022/06/23
        ' 16040 has only 32 rows, at indices 585 to 616, so past row 15 its row numbers no longer
        ' line up with the other codes. Here rows 13 to 15 are private special-purpose, 16 to 18
        ' commercial special-purpose, 19 to 24 trucks, 25 to 30 buses and 31 to 32 light vehicles.
        ' In the 146-row layout, row 16 is private special-purpose 3t and row 31 is private
        ' special-purpose 18t. Match rows by code together with type and class text, not by row
        ' number alone. Passenger rows 1 to 12 still follow the common layout, at 7,500 and 5000
        ' per 0.5t.
        ObjStrNewDatTblA(585) = "16040" & vbTab & "1" & vbTab & "本則税率" & vbTab & "乗用(定員10人以下)" & vbTab & "自家用0.5t以下" & vbTab & "7,500" & vbTab & "5000" & vbTab & "0" 'CHG 2022/06/23
        ' 16040 row 2 is index 586. Both columns are whole steps, 15,000 = 2 * 7,500 and 10000 = 2
        ' * 5000. In every private passenger row here the second column is two thirds of the
        ' first.
        ObjStrNewDatTblA(586) = "16040" & vbTab & "2" & vbTab & "本則税率" & vbTab & "乗用(定員10人以下)" & vbTab & "自家用1t以下" & vbTab & "15,000" & vbTab & "10000" & vbTab & "0" 'CHG 2022/06/23
        ObjStrNewDatTblA(587) = "16040" & vbTab & "3" & vbTab & "本則税率" & vbTab & "乗用(定員10人以下)" & vbTab & "自家用1.5t以下" & vbTab & "22,500" & vbTab & "15000" & vbTab & "0" 'CHG 2022/06/23
        ObjStrNewDatTblA(588) = "16040" & vbTab & "4" & vbTab & "本則税率" & vbTab & "乗用(定員10人以下)" & vbTab & "自家用2t以下" & vbTab & "30,000" & vbTab & "20000" & vbTab & "0" 'CHG 2022/06/23
        ObjStrNewDatTblA(589) = "16040" & vbTab & "5" & vbTab & "本則税率" & vbTab & "乗用(定員10人以下)" & vbTab & "自家用2.5t以下" & vbTab & "37,500" & vbTab & "25000" & vbTab & "0" 'CHG 2022/06/23
        ObjStrNewDatTblA(590) = "16040" & vbTab & "6" & vbTab & "本則税率" & vbTab & "乗用(定員10人以下)" & vbTab & "自家用3t以下" & vbTab & "45,000" & vbTab & "30000" & vbTab & "0" 'CHG 2022/06/23
        ' Commercial passenger use holds 2500 per 0.5t in the third column only, reaching 15000 at
        ' 3t.
        ObjStrNewDatTblA(591) = "16040" & vbTab & "7" & vbTab & "本則税率" & vbTab & "乗用(定員10人以下)" & vbTab & "事業用0.5t以下" & vbTab & "0" & vbTab & "0" & vbTab & "2500" 'CHG 2022/06/23
        ObjStrNewDatTblA(592) = "16040" & vbTab & "8" & vbTab & "本則税率" & vbTab & "乗用(定員10人以下)" & vbTab & "事業用1t以下" & vbTab & "0" & vbTab & "0" & vbTab & "5000" 'CHG 2022/06/23
        ' Commercial 1.5t: 3 * 2500 = 7500, at index 584 + 9 = 593.
        ObjStrNewDatTblA(593) = "16040" & vbTab & "9" & vbTab & "本則税率" & vbTab & "乗用(定員10人以下)" & vbTab & "事業用1.5t以下" & vbTab & "0" & vbTab & "0" & vbTab & "7500" 'CHG 2022/06/23
        ObjStrNewDatTblA(594) = "16040" & vbTab & "10" & vbTab & "本則税率" & vbTab & "乗用(定員10人以下)" & vbTab & "事業用2t以下" & vbTab & "0" & vbTab & "0" & vbTab & "10000" 'CHG 2022/06/23
        ObjStrNewDatTblA(595) = "16040" & vbTab & "11" & vbTab & "本則税率" & vbTab & "乗用(定員10人以下)" & vbTab & "事業用2.5t以下" & vbTab & "0" & vbTab & "0" & vbTab & "12500" 'CHG 2022/06/23
        ObjStrNewDatTblA(596) = "16040" & vbTab & "12" & vbTab & "本則税率" & vbTab & "乗用(定員10人以下)" & vbTab & "事業用3t以下" & vbTab & "0" & vbTab & "0" & vbTab & "15000" 'CHG 2022/06/23
        ' Special-purpose, truck and bus have only 1t, 2t and 2.5t under 16040. The 2.5t amount is
        ' three times the 1t amount (15000 against 5000), not two and a half times.
        ObjStrNewDatTblA(597) = "16040" & vbTab & "13" & vbTab & "本則税率" & vbTab & "特種用途" & vbTab & "自家用1t以下" & vbTab & "0" & vbTab & "5000" & vbTab & "2500" 'CHG 2022/06/23
        ' In this code the third column is exactly half the second in every special-purpose row,
        ' 10000 and 5000 at 2t, so nothing here is truncated.
        ObjStrNewDatTblA(598) = "16040" & vbTab & "14" & vbTab & "本則税率" & vbTab & "特種用途" & vbTab & "自家用2t以下" & vbTab & "0" & vbTab & "10000" & vbTab & "5000" 'CHG 2022/06/23
        ObjStrNewDatTblA(599) = "16040" & vbTab & "15" & vbTab & "本則税率" & vbTab & "特種用途" & vbTab & "自家用2.5t以下" & vbTab & "0" & vbTab & "15000" & vbTab & "7500" 'CHG 2022/06/23
        ' Commercial special-purpose holds the same 5000 / 10000 / 15000 and 2500 / 5000 / 7500 as
        ' private use.
        ObjStrNewDatTblA(600) = "16040" & vbTab & "16" & vbTab & "本則税率" & vbTab & "特種用途" & vbTab & "事業用1t以下" & vbTab & "0" & vbTab & "5000" & vbTab & "2500" 'CHG 2022/06/23
        ObjStrNewDatTblA(601) = "16040" & vbTab & "17" & vbTab & "本則税率" & vbTab & "特種用途" & vbTab & "事業用2t以下" & vbTab & "0" & vbTab & "10000" & vbTab & "5000" 'CHG 2022/06/23
        ObjStrNewDatTblA(602) = "16040" & vbTab & "18" & vbTab & "本則税率" & vbTab & "特種用途" & vbTab & "事業用2.5t以下" & vbTab & "0" & vbTab & "15000" & vbTab & "7500" 'CHG 2022/06/23
        ' Trucks use the second column only: 5000 / 10000 / 15000, the same for private and
        ' commercial use.
        ObjStrNewDatTblA(603) = "16040" & vbTab & "19" & vbTab & "本則税率" & vbTab & "トラック" & vbTab & "自家用1t以下" & vbTab & "0" & vbTab & "5000" & vbTab & "0" 'CHG 2022/06/23
        ' Truck 2t is row 20 here, while the same type, use and class is row 66 in the 146-row
        ' codes. Only the type and class text connect the two.
        ObjStrNewDatTblA(604) = "16040" & vbTab & "20" & vbTab & "本則税率" & vbTab & "トラック" & vbTab & "自家用2t以下" & vbTab & "0" & vbTab & "10000" & vbTab & "0" 'CHG 2022/06/23
        ObjStrNewDatTblA(605) = "16040" & vbTab & "21" & vbTab & "本則税率" & vbTab & "トラック" & vbTab & "自家用2.5t以下" & vbTab & "0" & vbTab & "15000" & vbTab & "0" 'CHG 2022/06/23
        ' Commercial truck 1t is row 22 here, where the 146-row codes use row 74.
        ObjStrNewDatTblA(606) = "16040" & vbTab & "22" & vbTab & "本則税率" & vbTab & "トラック" & vbTab & "事業用1t以下" & vbTab & "0" & vbTab & "5000" & vbTab & "0" 'CHG 2022/06/23
        ObjStrNewDatTblA(607) = "16040" & vbTab & "23" & vbTab & "本則税率" & vbTab & "トラック" & vbTab & "事業用2t以下" & vbTab & "0" & vbTab & "10000" & vbTab & "0" 'CHG 2022/06/23
        ObjStrNewDatTblA(608) = "16040" & vbTab & "24" & vbTab & "本則税率" & vbTab & "トラック" & vbTab & "事業用2.5t以下" & vbTab & "0" & vbTab & "15000" & vbTab & "0" 'CHG 2022/06/23
        ' Buses use the third column only: 2500 / 5000 / 7500 for both uses.
        ObjStrNewDatTblA(609) = "16040" & vbTab & "25" & vbTab & "本則税率" & vbTab & "バス(定員11人以上)" & vbTab & "自家用1t以下" & vbTab & "0" & vbTab & "0" & vbTab & "2500" 'CHG 2022/06/23
        ' Private bus 2t is row 26 here and row 84 elsewhere. Its amount, 5000, sits in the third
        ' column.
        ObjStrNewDatTblA(610) = "16040" & vbTab & "26" & vbTab & "本則税率" & vbTab & "バス(定員11人以上)" & vbTab & "自家用2t以下" & vbTab & "0" & vbTab & "0" & vbTab & "5000" 'CHG 2022/06/23
        ObjStrNewDatTblA(611) = "16040" & vbTab & "27" & vbTab & "本則税率" & vbTab & "バス(定員11人以上)" & vbTab & "自家用2.5t以下" & vbTab & "0" & vbTab & "0" & vbTab & "7500" 'CHG 2022/06/23
        ObjStrNewDatTblA(612) = "16040" & vbTab & "28" & vbTab & "本則税率" & vbTab & "バス(定員11人以上)" & vbTab & "事業用1t以下" & vbTab & "0" & vbTab & "0" & vbTab & "2500" 'CHG 2022/06/23
        ObjStrNewDatTblA(613) = "16040" & vbTab & "29" & vbTab & "本則税率" & vbTab & "バス(定員11人以上)" & vbTab & "事業用2t以下" & vbTab & "0" & vbTab & "0" & vbTab & "5000" 'CHG 2022/06/23
        ObjStrNewDatTblA(614) = "16040" & vbTab & "30" & vbTab & "本則税率" & vbTab & "バス(定員11人以上)" & vbTab & "事業用2.5t以下" & vbTab & "0" & vbTab & "0" & vbTab & "7500" 'CHG 2022/06/23
        ' Light (inspected) private use holds 7,500 and 5000, and commercial use 5000 in the
        ' second column. Row 32 is the last 16040 row, and 16050 starts at index 617.
        ObjStrNewDatTblA(615) = "16040" & vbTab & "31" & vbTab & "本則税率" & vbTab & "軽(検査対象車)" & vbTab & "自家用" & vbTab & "7,500" & vbTab & "5000" & vbTab & "0" 'CHG 2022/06/23
        ObjStrNewDatTblA(616) = "16040" & vbTab & "32" & vbTab & "本則税率" & vbTab & "軽(検査対象車)" & vbTab & "事業用" & vbTab & "0" & vbTab & "5000" & vbTab & "0" 'CHG 2022/06/23
        ' 16050 rows use index 616 + row and run to row 152, six more than the 146-row layout.
        ' Private passenger amounts grow by 12,300 and 8200 per 0.5t. That is 1.64 times the 16040
        ' amounts (12,300 / 7,500), so the reduced categories are fractions of 16040, not of these
        ' rows.
        ObjStrNewDatTblA(617) = "16050" & vbTab & "1" & vbTab & "適用無し" & vbTab & "乗用(定員10人以下)" & vbTab & "自家用0.5t以下" & vbTab & "12,300" & vbTab & "8200" & vbTab & "0" 'CHG 2022/06/23
        ' 16050 row 2 is index 618. In every private passenger row of this code, the first and
        ' second columns keep an exact 3 : 2 ratio, here 24,600 against 16400.
        ObjStrNewDatTblA(618) = "16050" & vbTab & "2" & vbTab & "適用無し" & vbTab & "乗用(定員10人以下)" & vbTab & "自家用1t以下" & vbTab & "24,600" & vbTab & "16400" & vbTab & "0" 'CHG 2022/06/23
        ObjStrNewDatTblA(619) = "16050" & vbTab & "3" & vbTab & "適用無し" & vbTab & "乗用(定員10人以下)" & vbTab & "自家用1.5t以下" & vbTab & "36,900" & vbTab & "24600" & vbTab & "0" 'CHG 2022/06/23
        ObjStrNewDatTblA(620) = "16050" & vbTab & "4" & vbTab & "適用無し" & vbTab & "乗用(定員10人以下)" & vbTab & "自家用2t以下" & vbTab & "49,200" & vbTab & "32800" & vbTab & "0" 'CHG 2022/06/23
        ObjStrNewDatTblA(621) = "16050" & vbTab & "5" & vbTab & "適用無し" & vbTab & "乗用(定員10人以下)" & vbTab & "自家用2.5t以下" & vbTab & "61,500" & vbTab & "41000" & vbTab & "0" 'CHG 2022/06/23
        ObjStrNewDatTblA(622) = "16050" & vbTab & "6" & vbTab & "適用無し" & vbTab & "乗用(定員10人以下)" & vbTab & "自家用3t以下" & vbTab & "73,800" & vbTab & "49200" & vbTab & "0" 'CHG 2022/06/23
        ' Commercial passenger use holds 2600 per 0.5t, reaching 15600 at 3t, against 2500 per
        ' 0.5t under 16040.
        ObjStrNewDatTblA(623) = "16050" & vbTab & "7" & vbTab & "適用無し" & vbTab & "乗用(定員10人以下)" & vbTab & "事業用0.5t以下" & vbTab & "0" & vbTab & "0" & vbTab & "2600" 'CHG 2022/06/23
        ' Commercial 1t: 2 * 2600 = 5200, at index 616 + 8 = 624.
        ObjStrNewDatTblA(624) = "16050" & vbTab & "8" & vbTab & "適用無し" & vbTab & "乗用(定員10人以下)" & vbTab & "事業用1t以下" & vbTab & "0" & vbTab & "0" & vbTab & "5200" 'CHG 2022/06/23
        ObjStrNewDatTblA(625) = "16050" & vbTab & "9" & vbTab & "適用無し" & vbTab & "乗用(定員10人以下)" & vbTab & "事業用1.5t以下" & vbTab & "0" & vbTab & "0" & vbTab & "7800" 'CHG 2022/06/23
        ObjStrNewDatTblA(626) = "16050" & vbTab & "10" & vbTab & "適用無し" & vbTab & "乗用(定員10人以下)" & vbTab & "事業用2t以下" & vbTab & "0" & vbTab & "0" & vbTab & "10400" 'CHG 2022/06/23
        ObjStrNewDatTblA(627) = "16050" & vbTab & "11" & vbTab & "適用無し" & vbTab & "乗用(定員10人以下)" & vbTab & "事業用2.5t以下" & vbTab & "0" & vbTab & "0" & vbTab & "13000" 'CHG 2022/06/23
        ObjStrNewDatTblA(628) = "16050" & vbTab & "12" & vbTab & "適用無し" & vbTab & "乗用(定員10人以下)" & vbTab & "事業用3t以下" & vbTab & "0" & vbTab & "0" & vbTab & "15600" 'CHG 2022/06/23
        ' Private special-purpose holds 8200 per ton in the second column and 4100 in the third.
        ' 2.5t and 3t are both 24600 and 12300, and 25t reaches 205000 and 102500.
        ObjStrNewDatTblA(629) = "16050" & vbTab & "13" & vbTab & "適用無し" & vbTab & "特種用途" & vbTab & "自家用1t以下" & vbTab & "0" & vbTab & "8200" & vbTab & "4100" 'CHG 2022/06/23
        ' 2t: 2 * 8200 = 16400 and 2 * 4100 = 8200. In every private special-purpose row of 16050
        ' the third column is exactly half the second.
        ObjStrNewDatTblA(630) = "16050" & vbTab & "14" & vbTab & "適用無し" & vbTab & "特種用途" & vbTab & "自家用2t以下" & vbTab & "0" & vbTab & "16400" & vbTab & "8200" 'CHG 2022/06/23
        ObjStrNewDatTblA(631) = "16050" & vbTab & "15" & vbTab & "適用無し" & vbTab & "特種用途" & vbTab & "自家用2.5t以下" & vbTab & "0" & vbTab & "24600" & vbTab & "12300" 'CHG 2022/06/23
        ObjStrNewDatTblA(632) = "16050" & vbTab & "16" & vbTab & "適用無し" & vbTab & "特種用途" & vbTab & "自家用3t以下" & vbTab & "0" & vbTab & "24600" & vbTab & "12300" 'CHG 2022/06/23
        ObjStrNewDatTblA(633) = "16050" & vbTab & "17" & vbTab & "適用無し" & vbTab & "特種用途" & vbTab & "自家用4t以下" & vbTab & "0" & vbTab & "32800" & vbTab & "16400" 'CHG 2022/06/23
        ObjStrNewDatTblA(634) = "16050" & vbTab & "18" & vbTab & "適用無し" & vbTab & "特種用途" & vbTab & "自家用5t以下" & vbTab & "0" & vbTab & "41000" & vbTab & "20500" 'CHG 2022/06/23
        ObjStrNewDatTblA(635) = "16050" & vbTab & "19" & vbTab & "適用無し" & vbTab & "特種用途" & vbTab & "自家用6t以下" & vbTab & "0" & vbTab & "49200" & vbTab & "24600" 'CHG 2022/06/23
        ObjStrNewDatTblA(636) = "16050" & vbTab & "20" & vbTab & "適用無し" & vbTab & "特種用途" & vbTab & "自家用7t以下" & vbTab & "0" & vbTab & "57400" & vbTab & "28700" 'CHG 2022/06/23
        ObjStrNewDatTblA(637) = "16050" & vbTab & "21" & vbTab & "適用無し" & vbTab & "特種用途" & vbTab & "自家用8t以下" & vbTab & "0" & vbTab & "65600" & vbTab & "32800" 'CHG 2022/06/23
        ObjStrNewDatTblA(638) = "16050" & vbTab & "22" & vbTab & "適用無し" & vbTab & "特種用途" & vbTab & "自家用9t以下" & vbTab & "0" & vbTab & "73800" & vbTab & "36900" 'CHG 2022/06/23
        ObjStrNewDatTblA(639) = "16050" & vbTab & "23" & vbTab & "適用無し" & vbTab & "特種用途" & vbTab & "自家用10t以下" & vbTab & "0" & vbTab & "82000" & vbTab & "41000" 'CHG 2022/06/23
        ObjStrNewDatTblA(640) = "16050" & vbTab & "24" & vbTab & "適用無し" & vbTab & "特種用途" & vbTab & "自家用11t以下" & vbTab & "0" & vbTab & "90200" & vbTab & "45100" 'CHG 2022/06/23
        ObjStrNewDatTblA(641) = "16050" & vbTab & "25" & vbTab & "適用無し" & vbTab & "特種用途" & vbTab & "自家用12t以下" & vbTab & "0" & vbTab & "98400" & vbTab & "49200" 'CHG 2022/06/23
        ' 13t: 13 * 8200 = 106600 and 13 * 4100 = 53300, at index 616 + 26 = 642.
        ObjStrNewDatTblA(642) = "16050" & vbTab & "26" & vbTab & "適用無し" & vbTab & "特種用途" & vbTab & "自家用13t以下" & vbTab & "0" & vbTab & "106600" & vbTab & "53300" 'CHG 2022/06/23
        ObjStrNewDatTblA(643) = "16050" & vbTab & "27" & vbTab & "適用無し" & vbTab & "特種用途" & vbTab & "自家用14t以下" & vbTab & "0" & vbTab & "114800" & vbTab & "57400" 'CHG 2022/06/23
        ObjStrNewDatTblA(644) = "16050" & vbTab & "28" & vbTab & "適用無し" & vbTab & "特種用途" & vbTab & "自家用15t以下" & vbTab & "0" & vbTab & "123000" & vbTab & "61500" 'CHG 2022/06/23
        ObjStrNewDatTblA(645) = "16050" & vbTab & "29" & vbTab & "適用無し" & vbTab & "特種用途" & vbTab & "自家用16t以下" & vbTab & "0" & vbTab & "131200" & vbTab & "65600" 'CHG 2022/06/23
        ObjStrNewDatTblA(646) = "16050" & vbTab & "30" & vbTab & "適用無し" & vbTab & "特種用途" & vbTab & "自家用17t以下" & vbTab & "0" & vbTab & "139400" & vbTab & "69700" 'CHG 2022/06/23
        ObjStrNewDatTblA(647) = "16050" & vbTab & "31" & vbTab & "適用無し" & vbTab & "特種用途" & vbTab & "自家用18t以下" & vbTab & "0" & vbTab & "147600" & vbTab & "73800" 'CHG 2022/06/23
        ObjStrNewDatTblA(648) = "16050" & vbTab & "32" & vbTab & "適用無し" & vbTab & "特種用途" & vbTab & "自家用19t以下" & vbTab & "0" & vbTab & "155800" & vbTab & "77900" 'CHG 2022/06/23
        ObjStrNewDatTblA(649) = "16050" & vbTab & "33" & vbTab & "適用無し" & vbTab & "特種用途" & vbTab & "自家用20t以下" & vbTab & "0" & vbTab & "164000" & vbTab & "82000" 'CHG 2022/06/23
        ObjStrNewDatTblA(650) = "16050" & vbTab & "34" & vbTab & "適用無し" & vbTab & "特種用途" & vbTab & "自家用21t以下" & vbTab & "0" & vbTab & "172200" & vbTab & "86100" 'CHG 2022/06/23
        ObjStrNewDatTblA(651) = "16050" & vbTab & "35" & vbTab & "適用無し" & vbTab & "特種用途" & vbTab & "自家用22t以下" & vbTab & "0" & vbTab & "180400" & vbTab & "90200" 'CHG 2022/06/23
        ObjStrNewDatTblA(652) = "16050" & vbTab & "36" & vbTab & "適用無し" & vbTab & "特種用途" & vbTab & "自家用23t以下" & vbTab & "0" & vbTab & "188600" & vbTab & "94300" 'CHG 2022/06/23
        ObjStrNewDatTblA(653) = "16050" & vbTab & "37" & vbTab & "適用無し" & vbTab & "特種用途" & vbTab & "自家用24t以下" & vbTab & "0" & vbTab & "196800" & vbTab & "98400" 'CHG 2022/06/23
        ObjStrNewDatTblA(654) = "16050" & vbTab & "38" & vbTab & "適用無し" & vbTab & "特種用途" & vbTab & "自家用25t以下" & vbTab & "0" & vbTab & "205000" & vbTab & "102500" 'CHG 2022/06/23
        ' Commercial special-purpose holds 5200 and 2600 per ton, less than private use. 16050 is
        ' the only code where the two uses differ for this type.
        ObjStrNewDatTblA(655) = "16050" & vbTab & "39" & vbTab & "適用無し" & vbTab & "特種用途" & vbTab & "事業用1t以下" & vbTab & "0" & vbTab & "5200" & vbTab & "2600" 'CHG 2022/06/23
        ' Commercial 2t: 2 * 5200 = 10400 and 2 * 2600 = 5200. Private use holds 16400 and 8200 at
        ' the same class, so in this code the choice of use changes the amount.
        ObjStrNewDatTblA(656) = "16050" & vbTab & "40" & vbTab & "適用無し" & vbTab & "特種用途" & vbTab & "事業用2t以下" & vbTab & "0" & vbTab & "10400" & vbTab & "5200" 'CHG 2022/06/23
        ObjStrNewDatTblA(657) = "16050" & vbTab & "41" & vbTab & "適用無し" & vbTab & "特種用途" & vbTab & "事業用2.5t以下" & vbTab & "0" & vbTab & "15600" & vbTab & "7800" 'CHG 2022/06/23
        ObjStrNewDatTblA(658) = "16050" & vbTab & "42" & vbTab & "適用無し" & vbTab & "特種用途" & vbTab & "事業用3t以下" & vbTab & "0" & vbTab & "15600" & vbTab & "7800" 'CHG 2022/06/23
        ObjStrNewDatTblA(659) = "16050" & vbTab & "43" & vbTab & "適用無し" & vbTab & "特種用途" & vbTab & "事業用4t以下" & vbTab & "0" & vbTab & "20800" & vbTab & "10400" 'CHG 2022/06/23
        ObjStrNewDatTblA(660) = "16050" & vbTab & "44" & vbTab & "適用無し" & vbTab & "特種用途" & vbTab & "事業用5t以下" & vbTab & "0" & vbTab & "26000" & vbTab & "13000" 'CHG 2022/06/23
        ObjStrNewDatTblA(661) = "16050" & vbTab & "45" & vbTab & "適用無し" & vbTab & "特種用途" & vbTab & "事業用6t以下" & vbTab & "0" & vbTab & "31200" & vbTab & "15600" 'CHG 2022/06/23
        ObjStrNewDatTblA(662) = "16050" & vbTab & "46" & vbTab & "適用無し" & vbTab & "特種用途" & vbTab & "事業用7t以下" & vbTab & "0" & vbTab & "36400" & vbTab & "18200" 'CHG 2022/06/23
        ObjStrNewDatTblA(663) = "16050" & vbTab & "47" & vbTab & "適用無し" & vbTab & "特種用途" & vbTab & "事業用8t以下" & vbTab & "0" & vbTab & "41600" & vbTab & "20800" 'CHG 2022/06/23
        ObjStrNewDatTblA(664) = "16050" & vbTab & "48" & vbTab & "適用無し" & vbTab & "特種用途" & vbTab & "事業用9t以下" & vbTab & "0" & vbTab & "46800" & vbTab & "23400" 'CHG 2022/06/23
        ObjStrNewDatTblA(665) = "16050" & vbTab & "49" & vbTab & "適用無し" & vbTab & "特種用途" & vbTab & "事業用10t以下" & vbTab & "0" & vbTab & "52000" & vbTab & "26000" 'CHG 2022/06/23
        ObjStrNewDatTblA(666) = "16050" & vbTab & "50" & vbTab & "適用無し" & vbTab & "特種用途" & vbTab & "事業用11t以下" & vbTab & "0" & vbTab & "57200" & vbTab & "28600" 'CHG 2022/06/23
        ObjStrNewDatTblA(667) = "16050" & vbTab & "51" & vbTab & "適用無し" & vbTab & "特種用途" & vbTab & "事業用12t以下" & vbTab & "0" & vbTab & "62400" & vbTab & "31200" 'CHG 2022/06/23
        ObjStrNewDatTblA(668) = "16050" & vbTab & "52" & vbTab & "適用無し" & vbTab & "特種用途" & vbTab & "事業用13t以下" & vbTab & "0" & vbTab & "67600" & vbTab & "33800" 'CHG 2022/06/23
        ObjStrNewDatTblA(669) = "16050" & vbTab & "53" & vbTab & "適用無し" & vbTab & "特種用途" & vbTab & "事業用14t以下" & vbTab & "0" & vbTab & "72800" & vbTab & "36400" 'CHG 2022/06/23
        ObjStrNewDatTblA(670) = "16050" & vbTab & "54" & vbTab & "適用無し" & vbTab & "特種用途" & vbTab & "事業用15t以下" & vbTab & "0" & vbTab & "78000" & vbTab & "39000" 'CHG 2022/06/23
        ObjStrNewDatTblA(671) = "16050" & vbTab & "55" & vbTab & "適用無し" & vbTab & "特種用途" & vbTab & "事業用16t以下" & vbTab & "0" & vbTab & "83200" & vbTab & "41600" 'CHG 2022/06/23
        ObjStrNewDatTblA(672) = "16050" & vbTab & "56" & vbTab & "適用無し" & vbTab & "特種用途" & vbTab & "事業用17t以下" & vbTab & "0" & vbTab & "88400" & vbTab & "44200" 'CHG 2022/06/23
        ObjStrNewDatTblA(673) = "16050" & vbTab & "57" & vbTab & "適用無し" & vbTab & "特種用途" & vbTab & "事業用18t以下" & vbTab & "0" & vbTab & "93600" & vbTab & "46800" 'CHG 2022/06/23
        ObjStrNewDatTblA(674) = "16050" & vbTab & "58" & vbTab & "適用無し" & vbTab & "特種用途" & vbTab & "事業用19t以下" & vbTab & "0" & vbTab & "98800" & vbTab & "49400" 'CHG 2022/06/23
        ObjStrNewDatTblA(675) = "16050" & vbTab & "59" & vbTab & "適用無し" & vbTab & "特種用途" & vbTab & "事業用20t以下" & vbTab & "0" & vbTab & "104000" & vbTab & "52000" 'CHG 2022/06/23
        ObjStrNewDatTblA(676) = "16050" & vbTab & "60" & vbTab & "適用無し" & vbTab & "特種用途" & vbTab & "事業用21t以下" & vbTab & "0" & vbTab & "109200" & vbTab & "54600" 'CHG 2022/06/23
        ObjStrNewDatTblA(677) = "16050" & vbTab & "61" & vbTab & "適用無し" & vbTab & "特種用途" & vbTab & "事業用22t以下" & vbTab & "0" & vbTab & "114400" & vbTab & "57200" 'CHG 2022/06/23
        ObjStrNewDatTblA(678) = "16050" & vbTab & "62" & vbTab & "適用無し" & vbTab & "特種用途" & vbTab & "事業用23t以下" & vbTab & "0" & vbTab & "119600" & vbTab & "59800" 'CHG 2022/06/23
        ObjStrNewDatTblA(679) = "16050" & vbTab & "63" & vbTab & "適用無し" & vbTab & "特種用途" & vbTab & "事業用24t以下" & vbTab & "0" & vbTab & "124800" & vbTab & "62400" 'CHG 2022/06/23
        ObjStrNewDatTblA(680) = "16050" & vbTab & "64" & vbTab & "適用無し" & vbTab & "特種用途" & vbTab & "事業用25t以下" & vbTab & "0" & vbTab & "130000" & vbTab & "65000" 'CHG 2022/06/23
        ' Private trucks hold 6600 per ton up to 2.5t (19800) and 8200 per ton from 3t (24600,
        ' then 32800 at 4t). So this is the only block where the 2.5t and 3t amounts differ.
        ObjStrNewDatTblA(681) = "16050" & vbTab & "65" & vbTab & "適用無し" & vbTab & "トラック" & vbTab & "自家用1t以下" & vbTab & "0" & vbTab & "6600" & vbTab & "0" 'CHG 2022/06/23
        ObjStrNewDatTblA(682) = "16050" & vbTab & "66" & vbTab & "適用無し" & vbTab & "トラック" & vbTab & "自家用2t以下" & vbTab & "0" & vbTab & "13200" & vbTab & "0" 'CHG 2022/06/23
        ObjStrNewDatTblA(683) = "16050" & vbTab & "67" & vbTab & "適用無し" & vbTab & "トラック" & vbTab & "自家用2.5t以下" & vbTab & "0" & vbTab & "19800" & vbTab & "0" 'CHG 2022/06/23
        ' From 3t upward, the private truck amount equals the second column of private 特種用途 at the
        ' same class: 24600 for both at 3t and 65600 for both at 8t.
        ObjStrNewDatTblA(684) = "16050" & vbTab & "68" & vbTab & "適用無し" & vbTab & "トラック" & vbTab & "自家用3t以下" & vbTab & "0" & vbTab & "24600" & vbTab & "0" 'CHG 2022/06/23
        ObjStrNewDatTblA(685) = "16050" & vbTab & "69" & vbTab & "適用無し" & vbTab & "トラック" & vbTab & "自家用4t以下" & vbTab & "0" & vbTab & "32800" & vbTab & "0" 'CHG 2022/06/23
        ObjStrNewDatTblA(686) = "16050" & vbTab & "70" & vbTab & "適用無し" & vbTab & "トラック" & vbTab & "自家用5t以下" & vbTab & "0" & vbTab & "41000" & vbTab & "0" 'CHG 2022/06/23
        ObjStrNewDatTblA(687) = "16050" & vbTab & "71" & vbTab & "適用無し" & vbTab & "トラック" & vbTab & "自家用6t以下" & vbTab & "0" & vbTab & "49200" & vbTab & "0" 'CHG 2022/06/23
        ObjStrNewDatTblA(688) = "16050" & vbTab & "72" & vbTab & "適用無し" & vbTab & "トラック" & vbTab & "自家用7t以下" & vbTab & "0" & vbTab & "57400" & vbTab & "0" 'CHG 2022/06/23
        ObjStrNewDatTblA(689) = "16050" & vbTab & "73" & vbTab & "適用無し" & vbTab & "トラック" & vbTab & "自家用8t以下" & vbTab & "0" & vbTab & "65600" & vbTab & "0" 'CHG 2022/06/23
        ' Commercial trucks hold 5200 per ton, with 2.5t and 3t both at 15600 and 8t at 41600.
        ObjStrNewDatTblA(690) = "16050" & vbTab & "74" & vbTab & "適用無し" & vbTab & "トラック" & vbTab & "事業用1t以下" & vbTab & "0" & vbTab & "5200" & vbTab & "0" 'CHG 2022/06/23
        ' Commercial truck 2t holds 10400, the same as the second column of commercial 特種用途 at 2t.
        ' The two types agree at every class from 1t to 8t.
        ObjStrNewDatTblA(691) = "16050" & vbTab & "75" & vbTab & "適用無し" & vbTab & "トラック" & vbTab & "事業用2t以下" & vbTab & "0" & vbTab & "10400" & vbTab & "0" 'CHG 2022/06/23
        ObjStrNewDatTblA(692) = "16050" & vbTab & "76" & vbTab & "適用無し" & vbTab & "トラック" & vbTab & "事業用2.5t以下" & vbTab & "0" & vbTab & "15600" & vbTab & "0" 'CHG 2022/06/23
        ObjStrNewDatTblA(693) = "16050" & vbTab & "77" & vbTab & "適用無し" & vbTab & "トラック" & vbTab & "事業用3t以下" & vbTab & "0" & vbTab & "15600" & vbTab & "0" 'CHG 2022/06/23
        ObjStrNewDatTblA(694) = "16050" & vbTab & "78" & vbTab & "適用無し" & vbTab & "トラック" & vbTab & "事業用4t以下" & vbTab & "0" & vbTab & "20800" & vbTab & "0" 'CHG 2022/06/23
        ObjStrNewDatTblA(695) = "16050" & vbTab & "79" & vbTab & "適用無し" & vbTab & "トラック" & vbTab & "事業用5t以下" & vbTab & "0" & vbTab & "26000" & vbTab & "0" 'CHG 2022/06/23
        ObjStrNewDatTblA(696) = "16050" & vbTab & "80" & vbTab & "適用無し" & vbTab & "トラック" & vbTab & "事業用6t以下" & vbTab & "0" & vbTab & "31200" & vbTab & "0" 'CHG 2022/06/23
        ObjStrNewDatTblA(697) = "16050" & vbTab & "81" & vbTab & "適用無し" & vbTab & "トラック" & vbTab & "事業用7t以下" & vbTab & "0" & vbTab & "36400" & vbTab & "0" 'CHG 2022/06/23
        ObjStrNewDatTblA(698) = "16050" & vbTab & "82" & vbTab & "適用無し" & vbTab & "トラック" & vbTab & "事業用8t以下" & vbTab & "0" & vbTab & "41600" & vbTab & "0" 'CHG 2022/06/23
        ' Private buses hold 4100 per ton in the third column. For example, row 110 (27t) holds
        ' 110700 and row 113 (30t) holds 123000.
        ObjStrNewDatTblA(699) = "16050" & vbTab & "83" & vbTab & "適用無し" & vbTab & "バス(定員11人以上)" & vbTab & "自家用1t以下" & vbTab & "0" & vbTab & "0" & vbTab & "4100" 'CHG 2022/06/23
        ' Private bus 2t: 2 * 4100 = 8200, which equals private 特種用途 2t in its third column.
        ObjStrNewDatTblA(700) = "16050" & vbTab & "84" & vbTab & "適用無し" & vbTab & "バス(定員11人以上)" & vbTab & "自家用2t以下" & vbTab & "0" & vbTab & "0" & vbTab & "8200" 'CHG 2022/06/23
        ObjStrNewDatTblA(701) = "16050" & vbTab & "85" & vbTab & "適用無し" & vbTab & "バス(定員11人以上)" & vbTab & "自家用2.5t以下" & vbTab & "0" & vbTab & "0" & vbTab & "12300" 'CHG 2022/06/23
        ObjStrNewDatTblA(702) = "16050" & vbTab & "86" & vbTab & "適用無し" & vbTab & "バス(定員11人以上)" & vbTab & "自家用3t以下" & vbTab & "0" & vbTab & "0" & vbTab & "12300" 'CHG 2022/06/23
        ObjStrNewDatTblA(703) = "16050" & vbTab & "87" & vbTab & "適用無し" & vbTab & "バス(定員11人以上)" & vbTab & "自家用4t以下" & vbTab & "0" & vbTab & "0" & vbTab & "16400" 'CHG 2022/06/23
        ObjStrNewDatTblA(704) = "16050" & vbTab & "88" & vbTab & "適用無し" & vbTab & "バス(定員11人以上)" & vbTab & "自家用5t以下" & vbTab & "0" & vbTab & "0" & vbTab & "20500" 'CHG 2022/06/23
        ObjStrNewDatTblA(705) = "16050" & vbTab & "89" & vbTab & "適用無し" & vbTab & "バス(定員11人以上)" & vbTab & "自家用6t以下" & vbTab & "0" & vbTab & "0" & vbTab & "24600" 'CHG 2022/06/23
        ObjStrNewDatTblA(706) = "16050" & vbTab & "90" & vbTab & "適用無し" & vbTab & "バス(定員11人以上)" & vbTab & "自家用7t以下" & vbTab & "0" & vbTab & "0" & vbTab & "28700" 'CHG 2022/06/23
        ObjStrNewDatTblA(707) = "16050" & vbTab & "91" & vbTab & "適用無し" & vbTab & "バス(定員11人以上)" & vbTab & "自家用8t以下" & vbTab & "0" & vbTab & "0" & vbTab & "32800" 'CHG 2022/06/23
        ObjStrNewDatTblA(708) = "16050" & vbTab & "92" & vbTab & "適用無し" & vbTab & "バス(定員11人以上)" & vbTab & "自家用9t以下" & vbTab & "0" & vbTab & "0" & vbTab & "36900" 'CHG 2022/06/23
        ObjStrNewDatTblA(709) = "16050" & vbTab & "93" & vbTab & "適用無し" & vbTab & "バス(定員11人以上)" & vbTab & "自家用10t以下" & vbTab & "0" & vbTab & "0" & vbTab & "41000" 'CHG 2022/06/23
        ObjStrNewDatTblA(710) = "16050" & vbTab & "94" & vbTab & "適用無し" & vbTab & "バス(定員11人以上)" & vbTab & "自家用11t以下" & vbTab & "0" & vbTab & "0" & vbTab & "45100" 'CHG 2022/06/23
        ObjStrNewDatTblA(711) = "16050" & vbTab & "95" & vbTab & "適用無し" & vbTab & "バス(定員11人以上)" & vbTab & "自家用12t以下" & vbTab & "0" & vbTab & "0" & vbTab & "49200" 'CHG 2022/06/23
        ObjStrNewDatTblA(712) = "16050" & vbTab & "96" & vbTab & "適用無し" & vbTab & "バス(定員11人以上)" & vbTab & "自家用13t以下" & vbTab & "0" & vbTab & "0" & vbTab & "53300" 'CHG 2022/06/23
        ObjStrNewDatTblA(713) = "16050" & vbTab & "97" & vbTab & "適用無し" & vbTab & "バス(定員11人以上)" & vbTab & "自家用14t以下" & vbTab & "0" & vbTab & "0" & vbTab & "57400" 'CHG 2022/06/23
        ObjStrNewDatTblA(714) = "16050" & vbTab & "98" & vbTab & "適用無し" & vbTab & "バス(定員11人以上)" & vbTab & "自家用15t以下" & vbTab & "0" & vbTab & "0" & vbTab & "61500" 'CHG 2022/06/23
        ObjStrNewDatTblA(715) = "16050" & vbTab & "99" & vbTab & "適用無し" & vbTab & "バス(定員11人以上)" & vbTab & "自家用16t以下" & vbTab & "0" & vbTab & "0" & vbTab & "65600" 'CHG 2022/06/23
        ObjStrNewDatTblA(716) = "16050" & vbTab & "100" & vbTab & "適用無し" & vbTab & "バス(定員11人以上)" & vbTab & "自家用17t以下" & vbTab & "0" & vbTab & "0" & vbTab & "69700" 'CHG 2022/06/23
        ObjStrNewDatTblA(717) = "16050" & vbTab & "101" & vbTab & "適用無し" & vbTab & "バス(定員11人以上)" & vbTab & "自家用18t以下" & vbTab & "0" & vbTab & "0" & vbTab & "73800" 'CHG 2022/06/23
        ObjStrNewDatTblA(718) = "16050" & vbTab & "102" & vbTab & "適用無し" & vbTab & "バス(定員11人以上)" & vbTab & "自家用19t以下" & vbTab & "0" & vbTab & "0" & vbTab & "77900" 'CHG 2022/06/23
        ObjStrNewDatTblA(719) = "16050" & vbTab & "103" & vbTab & "適用無し" & vbTab & "バス(定員11人以上)" & vbTab & "自家用20t以下" & vbTab & "0" & vbTab & "0" & vbTab & "82000" 'CHG 2022/06/23
        ObjStrNewDatTblA(720) = "16050" & vbTab & "104" & vbTab & "適用無し" & vbTab & "バス(定員11人以上)" & vbTab & "自家用21t以下" & vbTab & "0" & vbTab & "0" & vbTab & "86100" 'CHG 2022/06/23
        ObjStrNewDatTblA(721) = "16050" & vbTab & "105" & vbTab & "適用無し" & vbTab & "バス(定員11人以上)" & vbTab & "自家用22t以下" & vbTab & "0" & vbTab & "0" & vbTab & "90200" 'CHG 2022/06/23
        ObjStrNewDatTblA(722) = "16050" & vbTab & "106" & vbTab & "適用無し" & vbTab & "バス(定員11人以上)" & vbTab & "自家用23t以下" & vbTab & "0" & vbTab & "0" & vbTab & "94300" 'CHG 2022/06/23
        ObjStrNewDatTblA(723) = "16050" & vbTab & "107" & vbTab & "適用無し" & vbTab & "バス(定員11人以上)" & vbTab & "自家用24t以下" & vbTab & "0" & vbTab & "0" & vbTab & "98400" 'CHG 2022/06/23
        ObjStrNewDatTblA(724) = "16050" & vbTab & "108" & vbTab & "適用無し" & vbTab & "バス(定員11人以上)" & vbTab & "自家用25t以下" & vbTab & "0" & vbTab & "0" & vbTab & "102500" 'CHG 2022/06/23
        ObjStrNewDatTblA(725) = "16050" & vbTab & "109" & vbTab & "適用無し" & vbTab & "バス(定員11人以上)" & vbTab & "自家用26t以下" & vbTab & "0" & vbTab & "0" & vbTab & "106600" 'CHG 2022/06/23
        ObjStrNewDatTblA(726) = "16050" & vbTab & "110" & vbTab & "適用無し" & vbTab & "バス(定員11人以上)" & vbTab & "自家用27t以下" & vbTab & "0" & vbTab & "0" & vbTab & "110700" 'CHG 2022/06/23
        ObjStrNewDatTblA(727) = "16050" & vbTab & "111" & vbTab & "適用無し" & vbTab & "バス(定員11人以上)" & vbTab & "自家用28t以下" & vbTab & "0" & vbTab & "0" & vbTab & "114800" 'CHG 2022/06/23
        ' 29t: 29 * 4100 = 118900, at index 616 + 112 = 728.
        ObjStrNewDatTblA(728) = "16050" & vbTab & "112" & vbTab & "適用無し" & vbTab & "バス(定員11人以上)" & vbTab & "自家用29t以下" & vbTab & "0" & vbTab & "0" & vbTab & "118900" 'CHG 2022/06/23
        ObjStrNewDatTblA(729) = "16050" & vbTab & "113" & vbTab & "適用無し" & vbTab & "バス(定員11人以上)" & vbTab & "自家用30t以下" & vbTab & "0" & vbTab & "0" & vbTab & "123000" 'CHG 2022/06/23
        ' Commercial buses hold 2600 per ton, with 2.5t and 3t both at 7800 and 30t at 78000.
        ObjStrNewDatTblA(730) = "16050" & vbTab & "114" & vbTab & "適用無し" & vbTab & "バス(定員11人以上)" & vbTab & "事業用1t以下" & vbTab & "0" & vbTab & "0" & vbTab & "2600" 'CHG 2022/06/23
        ' Commercial bus 2t: 2 * 2600 = 5200. Further down, 26t holds 26 * 2600 = 67600.
        ObjStrNewDatTblA(731) = "16050" & vbTab & "115" & vbTab & "適用無し" & vbTab & "バス(定員11人以上)" & vbTab & "事業用2t以下" & vbTab & "0" & vbTab & "0" & vbTab & "5200" 'CHG 2022/06/23
        ObjStrNewDatTblA(732) = "16050" & vbTab & "116" & vbTab & "適用無し" & vbTab & "バス(定員11人以上)" & vbTab & "事業用2.5t以下" & vbTab & "0" & vbTab & "0" & vbTab & "7800" 'CHG 2022/06/23
        ObjStrNewDatTblA(733) = "16050" & vbTab & "117" & vbTab & "適用無し" & vbTab & "バス(定員11人以上)" & vbTab & "事業用3t以下" & vbTab & "0" & vbTab & "0" & vbTab & "7800" 'CHG 2022/06/23
        ObjStrNewDatTblA(734) = "16050" & vbTab & "118" & vbTab & "適用無し" & vbTab & "バス(定員11人以上)" & vbTab & "事業用4t以下" & vbTab & "0" & vbTab & "0" & vbTab & "10400" 'CHG 2022/06/23
        ObjStrNewDatTblA(735) = "16050" & vbTab & "119" & vbTab & "適用無し" & vbTab & "バス(定員11人以上)" & vbTab & "事業用5t以下" & vbTab & "0" & vbTab & "0" & vbTab & "13000" 'CHG 2022/06/23
        ObjStrNewDatTblA(736) = "16050" & vbTab & "120" & vbTab & "適用無し" & vbTab & "バス(定員11人以上)" & vbTab & "事業用6t以下" & vbTab & "0" & vbTab & "0" & vbTab & "15600" 'CHG 2022/06/23
        ObjStrNewDatTblA(737) = "16050" & vbTab & "121" & vbTab & "適用無し" & vbTab & "バス(定員11人以上)" & vbTab & "事業用7t以下" & vbTab & "0" & vbTab & "0" & vbTab & "18200" 'CHG 2022/06/23
        ObjStrNewDatTblA(738) = "16050" & vbTab & "122" & vbTab & "適用無し" & vbTab & "バス(定員11人以上)" & vbTab & "事業用8t以下" & vbTab & "0" & vbTab & "0" & vbTab & "20800" 'CHG 2022/06/23
        ObjStrNewDatTblA(739) = "16050" & vbTab & "123" & vbTab & "適用無し" & vbTab & "バス(定員11人以上)" & vbTab & "事業用9t以下" & vbTab & "0" & vbTab & "0" & vbTab & "23400" 'CHG 2022/06/23
        ObjStrNewDatTblA(740) = "16050" & vbTab & "124" & vbTab & "適用無し" & vbTab & "バス(定員11人以上)" & vbTab & "事業用10t以下" & vbTab & "0" & vbTab & "0" & vbTab & "26000" 'CHG 2022/06/23
        ObjStrNewDatTblA(741) = "16050" & vbTab & "125" & vbTab & "適用無し" & vbTab & "バス(定員11人以上)" & vbTab & "事業用11t以下" & vbTab & "0" & vbTab & "0" & vbTab & "28600" 'CHG 2022/06/23
        ObjStrNewDatTblA(742) = "16050" & vbTab & "126" & vbTab & "適用無し" & vbTab & "バス(定員11人以上)" & vbTab & "事業用12t以下" & vbTab & "0" & vbTab & "0" & vbTab & "31200" 'CHG 2022/06/23
        ObjStrNewDatTblA(743) = "16050" & vbTab & "127" & vbTab & "適用無し" & vbTab & "バス(定員11人以上)" & vbTab & "事業用13t以下" & vbTab & "0" & vbTab & "0" & vbTab & "33800" 'CHG 2022/06/23
        ObjStrNewDatTblA(744) = "16050" & vbTab & "128" & vbTab & "適用無し" & vbTab & "バス(定員11人以上)" & vbTab & "事業用14t以下" & vbTab & "0" & vbTab & "0" & vbTab & "36400" 'CHG 2022/06/23
        ObjStrNewDatTblA(745) = "16050" & vbTab & "129" & vbTab & "適用無し" & vbTab & "バス(定員11人以上)" & vbTab & "事業用15t以下" & vbTab & "0" & vbTab & "0" & vbTab & "39000" 'CHG 2022/06/23
        ObjStrNewDatTblA(746) = "16050" & vbTab & "130" & vbTab & "適用無し" & vbTab & "バス(定員11人以上)" & vbTab & "事業用16t以下" & vbTab & "0" & vbTab & "0" & vbTab & "41600" 'CHG 2022/06/23
        ObjStrNewDatTblA(747) = "16050" & vbTab & "131" & vbTab & "適用無し" & vbTab & "バス(定員11人以上)" & vbTab & "事業用17t以下" & vbTab & "0" & vbTab & "0" & vbTab & "44200" 'CHG 2022/06/23
        ObjStrNewDatTblA(748) = "16050" & vbTab & "132" & vbTab & "適用無し" & vbTab & "バス(定員11人以上)" & vbTab & "事業用18t以下" & vbTab & "0" & vbTab & "0" & vbTab & "46800" 'CHG 2022/06/23
        ObjStrNewDatTblA(749) = "16050" & vbTab & "133" & vbTab & "適用無し" & vbTab & "バス(定員11人以上)" & vbTab & "事業用19t以下" & vbTab & "0" & vbTab & "0" & vbTab & "49400" 'CHG 2022/06/23
        ObjStrNewDatTblA(750) = "16050" & vbTab & "134" & vbTab & "適用無し" & vbTab & "バス(定員11人以上)" & vbTab & "事業用20t以下" & vbTab & "0" & vbTab & "0" & vbTab & "52000" 'CHG 2022/06/23
        ObjStrNewDatTblA(751) = "16050" & vbTab & "135" & vbTab & "適用無し" & vbTab & "バス(定員11人以上)" & vbTab & "事業用21t以下" & vbTab & "0" & vbTab & "0" & vbTab & "54600" 'CHG 2022/06/23
        ObjStrNewDatTblA(752) = "16050" & vbTab & "136" & vbTab & "適用無し" & vbTab & "バス(定員11人以上)" & vbTab & "事業用22t以下" & vbTab & "0" & vbTab & "0" & vbTab & "57200" 'CHG 2022/06/23
        ObjStrNewDatTblA(753) = "16050" & vbTab & "137" & vbTab & "適用無し" & vbTab & "バス(定員11人以上)" & vbTab & "事業用23t以下" & vbTab & "0" & vbTab & "0" & vbTab & "59800" 'CHG 2022/06/23
        ObjStrNewDatTblA(754) = "16050" & vbTab & "138" & vbTab & "適用無し" & vbTab & "バス(定員11人以上)" & vbTab & "事業用24t以下" & vbTab & "0" & vbTab & "0" & vbTab & "62400" 'CHG 2022/06/23
        ObjStrNewDatTblA(755) = "16050" & vbTab & "139" & vbTab & "適用無し" & vbTab & "バス(定員11人以上)" & vbTab & "事業用25t以下" & vbTab & "0" & vbTab & "0" & vbTab & "65000" 'CHG 2022/06/23
        ObjStrNewDatTblA(756) = "16050" & vbTab & "140" & vbTab & "適用無し" & vbTab & "バス(定員11人以上)" & vbTab & "事業用26t以下" & vbTab & "0" & vbTab & "0" & vbTab & "67600" 'CHG 2022/06/23
        ObjStrNewDatTblA(757) = "16050" & vbTab & "141" & vbTab & "適用無し" & vbTab & "バス(定員11人以上)" & vbTab & "事業用27t以下" & vbTab & "0" & vbTab & "0" & vbTab & "70200" 'CHG 2022/06/23
        ObjStrNewDatTblA(758) = "16050" & vbTab & "142" & vbTab & "適用無し" & vbTab & "バス(定員11人以上)" & vbTab & "事業用28t以下" & vbTab & "0" & vbTab & "0" & vbTab & "72800" 'CHG 2022/06/23
        ObjStrNewDatTblA(759) = "16050" & vbTab & "143" & vbTab & "適用無し" & vbTab & "バス(定員11人以上)" & vbTab & "事業用29t以下" & vbTab & "0" & vbTab & "0" & vbTab & "75400" 'CHG 2022/06/23
        ObjStrNewDatTblA(760) = "16050" & vbTab & "144" & vbTab & "適用無し" & vbTab & "バス(定員11人以上)" & vbTab & "事業用30t以下" & vbTab & "0" & vbTab & "0" & vbTab & "78000" 'CHG 2022/06/23
        ' Light (inspected) private use holds 9,900 and 6600, and commercial use 5200 in the
        ' second column only.
        ObjStrNewDatTblA(761) = "16050" & vbTab & "145" & vbTab & "適用無し" & vbTab & "軽(検査対象車)" & vbTab & "自家用" & vbTab & "9,900" & vbTab & "6600" & vbTab & "0" 'CHG 2022/06/23
        ' Commercial light keeps only the second column, 5200, the same figure as commercial truck
        ' 1t in this code.
        ObjStrNewDatTblA(762) = "16050" & vbTab & "146" & vbTab & "適用無し" & vbTab & "軽(検査対象車)" & vbTab & "事業用" & vbTab & "0" & vbTab & "5200" & vbTab & "0" 'CHG 2022/06/23
        ' Rows 147 to 152 exist only under 16050, matching the three extra types in
        ' ObjStrNewCarTypeTblA. As with the light rows, field 4 holds no weight. 小型２輪 keeps its
        ' full-width ２ here, as in the type table.
        ObjStrNewDatTblA(763) = "16050" & vbTab & "147" & vbTab & "適用無し" & vbTab & "小型２輪" & vbTab & "自家用" & vbTab & "5,700" & vbTab & "3800" & vbTab & "0" 'CHG 2022/06/23
        ' Commercial 小型２輪 is the only row with an amount in the first column and zeros in the
        ' other two: 4,500, 0, 0.
        ObjStrNewDatTblA(764) = "16050" & vbTab & "148" & vbTab & "適用無し" & vbTab & "小型２輪" & vbTab & "事業用" & vbTab & "4,500" & vbTab & "0" & vbTab & "0" 'CHG 2022/06/23
        ' Both non-inspected light types carry 0 in all three columns for both uses, the same as
        ' the 16000 rows.
        ObjStrNewDatTblA(765) = "16050" & vbTab & "149" & vbTab & "適用無し" & vbTab & "軽(検査対象外)2輪" & vbTab & "自家用" & vbTab & "0" & vbTab & "0" & vbTab & "0" 'CHG 2022/06/23
        ' Rows 149 and 150 differ only in the row number and in field 4. Their amounts are
        ' identical, 0 in all three columns.
        ObjStrNewDatTblA(766) = "16050" & vbTab & "150" & vbTab & "適用無し" & vbTab & "軽(検査対象外)2輪" & vbTab & "事業用" & vbTab & "0" & vbTab & "0" & vbTab & "0" 'CHG 2022/06/23
        ' Index 768 is the ReDim bound. Another row needs a larger bound first; under 16050 its
        ' row number would be 153.
        ObjStrNewDatTblA(767) = "16050" & vbTab & "151" & vbTab & "適用無し" & vbTab & "軽(検査対象外)その他" & vbTab & "自家用" & vbTab & "0" & vbTab & "0" & vbTab & "0" 'CHG 2022/06/23
        ' Index 768 = 616 + 152 is the last row of 16050 and of the whole table. A loop from 1 to
        ' the upper bound of ObjStrNewDatTblA therefore visits every row once, with index 0 left
        ' out.
        ObjStrNewDatTblA(768) = "16050" & vbTab & "152" & vbTab & "適用無し" & vbTab & "軽(検査対象外)その他" & vbTab & "事業用" & vbTab & "0" & vbTab & "0" & vbTab & "0" 'CHG 2022/06/23

    End Sub

End Class
