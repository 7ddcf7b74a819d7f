' Fills two lookup arrays that are not local to the method, so the values placed in them outlive
' the call and are visible to the rest of the class. The one method allocates each array anew with
' ReDim and assigns one named value per slot. It completes the older array before it allocates the
' newer one. Position is the only key: the old table keeps its values in a hand-set permuted order
' and the new table in numeric order. ObjIntCntOLD and ObjIntCntNew are read here and never set.
' ObjIntCntOLD picks a slot in each array and ObjIntCntNew one in the new array, so they must hold
' 486 and 549 beforehand for slots 1 to each upper bound all to be filled.
Imports System.Math
Imports System.Data.SqlClient

Partial Public Class f_SelJidoshaZei
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Rebuilds both lookup tables from the fixed rate constants, the old schedule first and then
    ''' the new. Each table is used from index 1, with index 0 left at the element default. The old
    ''' entries come from the CbjCnStrJidoshaZeiOld constants and the new ones from the
    ''' ObjCnStrJidoshaZeiNew constants. The prefixes differ, so a search by one prefix finds only
    ''' one set. In the old table, position is set by line order. In the new table, position equals
    ''' the constant's number.
    ''' </summary>
    Private Sub S_SetHairetsuZeiData()

        ' ReDim without Preserve allocates a new array of 487 elements, indexes 0 to 486, on every
        ' call. Earlier contents are dropped, and any reference still held to the previous array
        ' keeps its old values. Index 0 is never assigned here and keeps the element type's
        ' default, so the filled range is 1 to 486.
        ReDim ObjStrOldJidoshaZeiWork(486)
        ' Index 1 is the lowest slot any literal line writes. Index 0 of either table is touched
        ' only if a counter variable used at the end of a table holds 0. Through index 80 the two
        ' tables agree by suffix, so index 50 yields Old0050 here and New0050 once the new table
        ' is filled.
        ObjStrOldJidoshaZeiWork(001) = CbjCnStrJidoshaZeiOld0001
        ObjStrOldJidoshaZeiWork(002) = CbjCnStrJidoshaZeiOld0002
        ObjStrOldJidoshaZeiWork(003) = CbjCnStrJidoshaZeiOld0003
        ObjStrOldJidoshaZeiWork(004) = CbjCnStrJidoshaZeiOld0004
        ObjStrOldJidoshaZeiWork(005) = CbjCnStrJidoshaZeiOld0005
        ObjStrOldJidoshaZeiWork(006) = CbjCnStrJidoshaZeiOld0006
        ObjStrOldJidoshaZeiWork(007) = CbjCnStrJidoshaZeiOld0007
        ObjStrOldJidoshaZeiWork(008) = CbjCnStrJidoshaZeiOld0008
        ' Literal indexes carry leading zeros, as in 009, only to line the columns up. Visual
        ' Basic reads an integer literal with leading zeros as plain decimal, so 009 is 9 and 010
        ' is 10; octal would need the &O prefix. Adding or dropping the zeros moves no entry.
        ObjStrOldJidoshaZeiWork(009) = CbjCnStrJidoshaZeiOld0009

        ' Slots 1 to 80 hold Old0001 to Old0080 in step, so here slot n holds Old n.
        ObjStrOldJidoshaZeiWork(010) = CbjCnStrJidoshaZeiOld0010
        ObjStrOldJidoshaZeiWork(011) = CbjCnStrJidoshaZeiOld0011
        ObjStrOldJidoshaZeiWork(012) = CbjCnStrJidoshaZeiOld0012
        ObjStrOldJidoshaZeiWork(013) = CbjCnStrJidoshaZeiOld0013
        ObjStrOldJidoshaZeiWork(014) = CbjCnStrJidoshaZeiOld0014
        ObjStrOldJidoshaZeiWork(015) = CbjCnStrJidoshaZeiOld0015
        ' The ReDim bound of 486, the number of old assignment lines and the value ObjIntCntOLD
        ' must hold all describe the same count of entries. A literal index above the bound still
        ' compiles, because ReDim sets the size at run time, and fails only when its line
        ' executes, with IndexOutOfRangeException. A literal index that repeats an earlier one
        ' replaces that entry without any error, because the later line wins.
        ObjStrOldJidoshaZeiWork(016) = CbjCnStrJidoshaZeiOld0016
        ObjStrOldJidoshaZeiWork(017) = CbjCnStrJidoshaZeiOld0017
        ObjStrOldJidoshaZeiWork(018) = CbjCnStrJidoshaZeiOld0018
        ObjStrOldJidoshaZeiWork(019) = CbjCnStrJidoshaZeiOld0019

        ObjStrOldJidoshaZeiWork(020) = CbjCnStrJidoshaZeiOld0020
        ObjStrOldJidoshaZeiWork(021) = CbjCnStrJidoshaZeiOld0021
        ObjStrOldJidoshaZeiWork(022) = CbjCnStrJidoshaZeiOld0022
        ObjStrOldJidoshaZeiWork(023) = CbjCnStrJidoshaZeiOld0023
        ObjStrOldJidoshaZeiWork(024) = CbjCnStrJidoshaZeiOld0024
        ObjStrOldJidoshaZeiWork(025) = CbjCnStrJidoshaZeiOld0025
        ObjStrOldJidoshaZeiWork(026) = CbjCnStrJidoshaZeiOld0026
        ObjStrOldJidoshaZeiWork(027) = CbjCnStrJidoshaZeiOld0027
        ObjStrOldJidoshaZeiWork(028) = CbjCnStrJidoshaZeiOld0028
        ObjStrOldJidoshaZeiWork(029) = CbjCnStrJidoshaZeiOld0029

        ' No line in this method reads either table. Each right-hand side is a
        ' CbjCnStrJidoshaZeiOld or ObjCnStrJidoshaZeiNew name, so what the tables hold after the
        ' call depends only on the values behind those names, the order of these lines and the two
        ' counter variables. A second call with the same counters and values rebuilds both tables
        ' with the same entry in every slot.
        ObjStrOldJidoshaZeiWork(030) = CbjCnStrJidoshaZeiOld0030
        ObjStrOldJidoshaZeiWork(031) = CbjCnStrJidoshaZeiOld0031
        ObjStrOldJidoshaZeiWork(032) = CbjCnStrJidoshaZeiOld0032
        ObjStrOldJidoshaZeiWork(033) = CbjCnStrJidoshaZeiOld0033
        ObjStrOldJidoshaZeiWork(034) = CbjCnStrJidoshaZeiOld0034
        ObjStrOldJidoshaZeiWork(035) = CbjCnStrJidoshaZeiOld0035
        ObjStrOldJidoshaZeiWork(036) = CbjCnStrJidoshaZeiOld0036
        ObjStrOldJidoshaZeiWork(037) = CbjCnStrJidoshaZeiOld0037
        ObjStrOldJidoshaZeiWork(038) = CbjCnStrJidoshaZeiOld0038
        ObjStrOldJidoshaZeiWork(039) = CbjCnStrJidoshaZeiOld0039

        ObjStrOldJidoshaZeiWork(040) = CbjCnStrJidoshaZeiOld0040
        ObjStrOldJidoshaZeiWork(041) = CbjCnStrJidoshaZeiOld0041
        ObjStrOldJidoshaZeiWork(042) = CbjCnStrJidoshaZeiOld0042
        ObjStrOldJidoshaZeiWork(043) = CbjCnStrJidoshaZeiOld0043
        ObjStrOldJidoshaZeiWork(044) = CbjCnStrJidoshaZeiOld0044
        ObjStrOldJidoshaZeiWork(045) = CbjCnStrJidoshaZeiOld0045
        ObjStrOldJidoshaZeiWork(046) = CbjCnStrJidoshaZeiOld0046
        ObjStrOldJidoshaZeiWork(047) = CbjCnStrJidoshaZeiOld0047
        ObjStrOldJidoshaZeiWork(048) = CbjCnStrJidoshaZeiOld0048
        ObjStrOldJidoshaZeiWork(049) = CbjCnStrJidoshaZeiOld0049

        ObjStrOldJidoshaZeiWork(050) = CbjCnStrJidoshaZeiOld0050
        ObjStrOldJidoshaZeiWork(051) = CbjCnStrJidoshaZeiOld0051
        ObjStrOldJidoshaZeiWork(052) = CbjCnStrJidoshaZeiOld0052
        ObjStrOldJidoshaZeiWork(053) = CbjCnStrJidoshaZeiOld0053
        ObjStrOldJidoshaZeiWork(054) = CbjCnStrJidoshaZeiOld0054
        ObjStrOldJidoshaZeiWork(055) = CbjCnStrJidoshaZeiOld0055
        ObjStrOldJidoshaZeiWork(056) = CbjCnStrJidoshaZeiOld0056
        ObjStrOldJidoshaZeiWork(057) = CbjCnStrJidoshaZeiOld0057
        ObjStrOldJidoshaZeiWork(058) = CbjCnStrJidoshaZeiOld0058
        ObjStrOldJidoshaZeiWork(059) = CbjCnStrJidoshaZeiOld0059

        ObjStrOldJidoshaZeiWork(060) = CbjCnStrJidoshaZeiOld0060
        ObjStrOldJidoshaZeiWork(061) = CbjCnStrJidoshaZeiOld0061
        ObjStrOldJidoshaZeiWork(062) = CbjCnStrJidoshaZeiOld0062
        ObjStrOldJidoshaZeiWork(063) = CbjCnStrJidoshaZeiOld0063
        ObjStrOldJidoshaZeiWork(064) = CbjCnStrJidoshaZeiOld0064
        ObjStrOldJidoshaZeiWork(065) = CbjCnStrJidoshaZeiOld0065
        ObjStrOldJidoshaZeiWork(066) = CbjCnStrJidoshaZeiOld0066
        ObjStrOldJidoshaZeiWork(067) = CbjCnStrJidoshaZeiOld0067
        ObjStrOldJidoshaZeiWork(068) = CbjCnStrJidoshaZeiOld0068
        ObjStrOldJidoshaZeiWork(069) = CbjCnStrJidoshaZeiOld0069

        ObjStrOldJidoshaZeiWork(070) = CbjCnStrJidoshaZeiOld0070
        ObjStrOldJidoshaZeiWork(071) = CbjCnStrJidoshaZeiOld0071
        ObjStrOldJidoshaZeiWork(072) = CbjCnStrJidoshaZeiOld0072
        ObjStrOldJidoshaZeiWork(073) = CbjCnStrJidoshaZeiOld0073
        ObjStrOldJidoshaZeiWork(074) = CbjCnStrJidoshaZeiOld0074
        ObjStrOldJidoshaZeiWork(075) = CbjCnStrJidoshaZeiOld0075
        ObjStrOldJidoshaZeiWork(076) = CbjCnStrJidoshaZeiOld0076
        ObjStrOldJidoshaZeiWork(077) = CbjCnStrJidoshaZeiOld0077
        ObjStrOldJidoshaZeiWork(078) = CbjCnStrJidoshaZeiOld0078
        ObjStrOldJidoshaZeiWork(079) = CbjCnStrJidoshaZeiOld0079

        ' Slot 80 closes the identity stretch. Beyond it, an old constant's slot comes from its
        ' run's offset. For suffixes 484 to 488 subtract 403, for 431 to 470 subtract 345, and for
        ' 471 to 483 subtract 263. For 246 to 269 subtract 120, for 287 to 310 subtract 137, for
        ' 229 to 245 subtract 55, and for 270 to 286 subtract 79. Worked: Old0300 lies in 287 to
        ' 310, so its slot is 300 − 137 = 163.
        ObjStrOldJidoshaZeiWork(080) = CbjCnStrJidoshaZeiOld0080
        ' From slot 81 on, the slot number no longer matches the suffix of the constant it holds.
        ' For example, slot 81 holds Old0484, slot 86 holds Old0431 and slot 253 holds Old0081.
        ' The order of these lines, not the suffixes, decides which constant sits at each index.
        ' Inserting, removing or moving one line shifts every later position by one. Slots 81 to
        ' 85 take Old0484 to Old0488.
        ObjStrOldJidoshaZeiWork(081) = CbjCnStrJidoshaZeiOld0484
        ' Slot 82 holds Old0485 under slot = suffix − 403: 485 − 403 = 82, and 488 − 403 = 85 ends
        ' the five-entry run. Old0484 to Old0488 therefore sit at lower indexes than Old0431 to
        ' Old0483, although their suffixes are higher.
        ObjStrOldJidoshaZeiWork(082) = CbjCnStrJidoshaZeiOld0485
        ObjStrOldJidoshaZeiWork(083) = CbjCnStrJidoshaZeiOld0486
        ObjStrOldJidoshaZeiWork(084) = CbjCnStrJidoshaZeiOld0487
        ObjStrOldJidoshaZeiWork(085) = CbjCnStrJidoshaZeiOld0488
        ' Slots 86 to 125 take the run Old0431 to Old0470, so slot = suffix − 345. For example,
        ' slot 100 holds Old0445.
        ObjStrOldJidoshaZeiWork(086) = CbjCnStrJidoshaZeiOld0431
        ObjStrOldJidoshaZeiWork(087) = CbjCnStrJidoshaZeiOld0432
        ObjStrOldJidoshaZeiWork(088) = CbjCnStrJidoshaZeiOld0433
        ObjStrOldJidoshaZeiWork(089) = CbjCnStrJidoshaZeiOld0434

        ' Index 90 gives Old0435 here (435 − 345) but New0090 in the new table. From index 81 to
        ' the end of the old table, no slot holds the constant whose suffix equals its index. The
        ' same index therefore reaches same-numbered constants in both tables only below 81.
        ObjStrOldJidoshaZeiWork(090) = CbjCnStrJidoshaZeiOld0435
        ObjStrOldJidoshaZeiWork(091) = CbjCnStrJidoshaZeiOld0436
        ObjStrOldJidoshaZeiWork(092) = CbjCnStrJidoshaZeiOld0437
        ObjStrOldJidoshaZeiWork(093) = CbjCnStrJidoshaZeiOld0438
        ObjStrOldJidoshaZeiWork(094) = CbjCnStrJidoshaZeiOld0439
        ObjStrOldJidoshaZeiWork(095) = CbjCnStrJidoshaZeiOld0440
        ObjStrOldJidoshaZeiWork(096) = CbjCnStrJidoshaZeiOld0441
        ObjStrOldJidoshaZeiWork(097) = CbjCnStrJidoshaZeiOld0442
        ObjStrOldJidoshaZeiWork(098) = CbjCnStrJidoshaZeiOld0443
        ObjStrOldJidoshaZeiWork(099) = CbjCnStrJidoshaZeiOld0444

        ObjStrOldJidoshaZeiWork(100) = CbjCnStrJidoshaZeiOld0445
        ObjStrOldJidoshaZeiWork(101) = CbjCnStrJidoshaZeiOld0446
        ObjStrOldJidoshaZeiWork(102) = CbjCnStrJidoshaZeiOld0447
        ObjStrOldJidoshaZeiWork(103) = CbjCnStrJidoshaZeiOld0448
        ObjStrOldJidoshaZeiWork(104) = CbjCnStrJidoshaZeiOld0449
        ObjStrOldJidoshaZeiWork(105) = CbjCnStrJidoshaZeiOld0450
        ObjStrOldJidoshaZeiWork(106) = CbjCnStrJidoshaZeiOld0451
        ObjStrOldJidoshaZeiWork(107) = CbjCnStrJidoshaZeiOld0452
        ObjStrOldJidoshaZeiWork(108) = CbjCnStrJidoshaZeiOld0453
        ObjStrOldJidoshaZeiWork(109) = CbjCnStrJidoshaZeiOld0454

        ' Slot 110 holds Old0455 (455 − 345). The forty-entry run stops at slot 125 with Old0470.
        ' The next suffix, Old0471, is not at 126 but at 208, so walking the indexes upward from
        ' 86 leaves the suffix sequence after slot 125.
        ObjStrOldJidoshaZeiWork(110) = CbjCnStrJidoshaZeiOld0455
        ObjStrOldJidoshaZeiWork(111) = CbjCnStrJidoshaZeiOld0456
        ObjStrOldJidoshaZeiWork(112) = CbjCnStrJidoshaZeiOld0457
        ObjStrOldJidoshaZeiWork(113) = CbjCnStrJidoshaZeiOld0458
        ObjStrOldJidoshaZeiWork(114) = CbjCnStrJidoshaZeiOld0459
        ObjStrOldJidoshaZeiWork(115) = CbjCnStrJidoshaZeiOld0460
        ObjStrOldJidoshaZeiWork(116) = CbjCnStrJidoshaZeiOld0461
        ObjStrOldJidoshaZeiWork(117) = CbjCnStrJidoshaZeiOld0462
        ObjStrOldJidoshaZeiWork(118) = CbjCnStrJidoshaZeiOld0463
        ObjStrOldJidoshaZeiWork(119) = CbjCnStrJidoshaZeiOld0464

        ObjStrOldJidoshaZeiWork(120) = CbjCnStrJidoshaZeiOld0465
        ObjStrOldJidoshaZeiWork(121) = CbjCnStrJidoshaZeiOld0466
        ObjStrOldJidoshaZeiWork(122) = CbjCnStrJidoshaZeiOld0467
        ObjStrOldJidoshaZeiWork(123) = CbjCnStrJidoshaZeiOld0468
        ObjStrOldJidoshaZeiWork(124) = CbjCnStrJidoshaZeiOld0469
        ObjStrOldJidoshaZeiWork(125) = CbjCnStrJidoshaZeiOld0470
        ' Slots 126 to 149 take Old0246 to Old0269.
        ObjStrOldJidoshaZeiWork(126) = CbjCnStrJidoshaZeiOld0246
        ' Slot 127 holds Old0247 under slot = suffix − 120: 247 − 120 = 127, and 269 − 120 = 149
        ' ends the run. Old0245, the suffix just below this run, sits at slot 190, higher than
        ' every slot of the run.
        ObjStrOldJidoshaZeiWork(127) = CbjCnStrJidoshaZeiOld0247
        ObjStrOldJidoshaZeiWork(128) = CbjCnStrJidoshaZeiOld0248
        ObjStrOldJidoshaZeiWork(129) = CbjCnStrJidoshaZeiOld0249

        ObjStrOldJidoshaZeiWork(130) = CbjCnStrJidoshaZeiOld0250
        ObjStrOldJidoshaZeiWork(131) = CbjCnStrJidoshaZeiOld0251
        ObjStrOldJidoshaZeiWork(132) = CbjCnStrJidoshaZeiOld0252
        ObjStrOldJidoshaZeiWork(133) = CbjCnStrJidoshaZeiOld0253
        ObjStrOldJidoshaZeiWork(134) = CbjCnStrJidoshaZeiOld0254
        ObjStrOldJidoshaZeiWork(135) = CbjCnStrJidoshaZeiOld0255
        ObjStrOldJidoshaZeiWork(136) = CbjCnStrJidoshaZeiOld0256
        ObjStrOldJidoshaZeiWork(137) = CbjCnStrJidoshaZeiOld0257
        ObjStrOldJidoshaZeiWork(138) = CbjCnStrJidoshaZeiOld0258
        ObjStrOldJidoshaZeiWork(139) = CbjCnStrJidoshaZeiOld0259

        ' Old0229 to Old0310 form one unbroken suffix range, yet the range is split into four
        ' runs. In suffix order they sit at slots 174 to 190, 126 to 149, 191 to 207 and 150 to
        ' 173. Worked: Old0260 is in the second piece, so it is here at 260 − 120 = 140.
        ObjStrOldJidoshaZeiWork(140) = CbjCnStrJidoshaZeiOld0260
        ObjStrOldJidoshaZeiWork(141) = CbjCnStrJidoshaZeiOld0261
        ObjStrOldJidoshaZeiWork(142) = CbjCnStrJidoshaZeiOld0262
        ObjStrOldJidoshaZeiWork(143) = CbjCnStrJidoshaZeiOld0263
        ObjStrOldJidoshaZeiWork(144) = CbjCnStrJidoshaZeiOld0264
        ObjStrOldJidoshaZeiWork(145) = CbjCnStrJidoshaZeiOld0265
        ObjStrOldJidoshaZeiWork(146) = CbjCnStrJidoshaZeiOld0266
        ObjStrOldJidoshaZeiWork(147) = CbjCnStrJidoshaZeiOld0267
        ObjStrOldJidoshaZeiWork(148) = CbjCnStrJidoshaZeiOld0268
        ObjStrOldJidoshaZeiWork(149) = CbjCnStrJidoshaZeiOld0269

        ' Slots 150 to 173 take Old0287 to Old0310. Old0270 to Old0286 come later, at slots 191 to
        ' 207.
        ObjStrOldJidoshaZeiWork(150) = CbjCnStrJidoshaZeiOld0287
        ' Slot 151 holds Old0288 under slot = suffix − 137: 288 − 137 = 151, and 310 − 137 = 173.
        ' This run and the one at 126 to 149 are both 24 entries long and meet without a gap, so
        ' together they fill slots 126 to 173.
        ObjStrOldJidoshaZeiWork(151) = CbjCnStrJidoshaZeiOld0288
        ObjStrOldJidoshaZeiWork(152) = CbjCnStrJidoshaZeiOld0289
        ObjStrOldJidoshaZeiWork(153) = CbjCnStrJidoshaZeiOld0290
        ObjStrOldJidoshaZeiWork(154) = CbjCnStrJidoshaZeiOld0291
        ObjStrOldJidoshaZeiWork(155) = CbjCnStrJidoshaZeiOld0292
        ObjStrOldJidoshaZeiWork(156) = CbjCnStrJidoshaZeiOld0293
        ObjStrOldJidoshaZeiWork(157) = CbjCnStrJidoshaZeiOld0294
        ObjStrOldJidoshaZeiWork(158) = CbjCnStrJidoshaZeiOld0295
        ObjStrOldJidoshaZeiWork(159) = CbjCnStrJidoshaZeiOld0296

        ' Each run begins one slot after the previous run ends, and each line places exactly one
        ' constant. The slot number reached therefore equals the count of constants placed so far.
        ' By slot 173 that is 80 + 5 + 40 + 24 + 24 = 173, and the same check over all runs
        ' reaches 486 at the last line.
        ObjStrOldJidoshaZeiWork(160) = CbjCnStrJidoshaZeiOld0297
        ObjStrOldJidoshaZeiWork(161) = CbjCnStrJidoshaZeiOld0298
        ObjStrOldJidoshaZeiWork(162) = CbjCnStrJidoshaZeiOld0299
        ObjStrOldJidoshaZeiWork(163) = CbjCnStrJidoshaZeiOld0300
        ObjStrOldJidoshaZeiWork(164) = CbjCnStrJidoshaZeiOld0301
        ObjStrOldJidoshaZeiWork(165) = CbjCnStrJidoshaZeiOld0302
        ObjStrOldJidoshaZeiWork(166) = CbjCnStrJidoshaZeiOld0303
        ObjStrOldJidoshaZeiWork(167) = CbjCnStrJidoshaZeiOld0304
        ObjStrOldJidoshaZeiWork(168) = CbjCnStrJidoshaZeiOld0305
        ObjStrOldJidoshaZeiWork(169) = CbjCnStrJidoshaZeiOld0306

        ObjStrOldJidoshaZeiWork(170) = CbjCnStrJidoshaZeiOld0307
        ObjStrOldJidoshaZeiWork(171) = CbjCnStrJidoshaZeiOld0308
        ObjStrOldJidoshaZeiWork(172) = CbjCnStrJidoshaZeiOld0309
        ObjStrOldJidoshaZeiWork(173) = CbjCnStrJidoshaZeiOld0310
        ' Slots 174 to 190 go back to Old0229 to Old0245, which precede the runs placed just
        ' above.
        ObjStrOldJidoshaZeiWork(174) = CbjCnStrJidoshaZeiOld0229
        ' Slot 175 holds Old0230 under slot = suffix − 55: 230 − 55 = 175, and 245 − 55 = 190. The
        ' suffix just after this run, Old0246, is found 64 slots lower, at 126.
        ObjStrOldJidoshaZeiWork(175) = CbjCnStrJidoshaZeiOld0230
        ObjStrOldJidoshaZeiWork(176) = CbjCnStrJidoshaZeiOld0231
        ObjStrOldJidoshaZeiWork(177) = CbjCnStrJidoshaZeiOld0232
        ObjStrOldJidoshaZeiWork(178) = CbjCnStrJidoshaZeiOld0233
        ObjStrOldJidoshaZeiWork(179) = CbjCnStrJidoshaZeiOld0234

        ' Index 180 gives Old0235 here and New0180 in the new table. This run and the one at 191
        ' to 207 hold 34 entries between them. Those entries are the suffixes on either side of
        ' the Old0246 to Old0269 block placed at 126.
        ObjStrOldJidoshaZeiWork(180) = CbjCnStrJidoshaZeiOld0235
        ObjStrOldJidoshaZeiWork(181) = CbjCnStrJidoshaZeiOld0236
        ObjStrOldJidoshaZeiWork(182) = CbjCnStrJidoshaZeiOld0237
        ObjStrOldJidoshaZeiWork(183) = CbjCnStrJidoshaZeiOld0238
        ObjStrOldJidoshaZeiWork(184) = CbjCnStrJidoshaZeiOld0239
        ObjStrOldJidoshaZeiWork(185) = CbjCnStrJidoshaZeiOld0240
        ObjStrOldJidoshaZeiWork(186) = CbjCnStrJidoshaZeiOld0241
        ObjStrOldJidoshaZeiWork(187) = CbjCnStrJidoshaZeiOld0242
        ObjStrOldJidoshaZeiWork(188) = CbjCnStrJidoshaZeiOld0243
        ObjStrOldJidoshaZeiWork(189) = CbjCnStrJidoshaZeiOld0244

        ObjStrOldJidoshaZeiWork(190) = CbjCnStrJidoshaZeiOld0245
        ' Slots 191 to 207 take Old0270 to Old0286. This closes the gap between the runs at slots
        ' 126 to 149 and 150 to 173.
        ObjStrOldJidoshaZeiWork(191) = CbjCnStrJidoshaZeiOld0270
        ' Slot 192 holds Old0271 under slot = suffix − 79: 271 − 79 = 192, and 286 − 79 = 207. At
        ' the step from slot 190 to slot 191, the suffix jumps by 25, from Old0245 to Old0270.
        ObjStrOldJidoshaZeiWork(192) = CbjCnStrJidoshaZeiOld0271
        ObjStrOldJidoshaZeiWork(193) = CbjCnStrJidoshaZeiOld0272
        ObjStrOldJidoshaZeiWork(194) = CbjCnStrJidoshaZeiOld0273
        ObjStrOldJidoshaZeiWork(195) = CbjCnStrJidoshaZeiOld0274
        ObjStrOldJidoshaZeiWork(196) = CbjCnStrJidoshaZeiOld0275
        ObjStrOldJidoshaZeiWork(197) = CbjCnStrJidoshaZeiOld0276
        ObjStrOldJidoshaZeiWork(198) = CbjCnStrJidoshaZeiOld0277
        ObjStrOldJidoshaZeiWork(199) = CbjCnStrJidoshaZeiOld0278

        ObjStrOldJidoshaZeiWork(200) = CbjCnStrJidoshaZeiOld0279
        ObjStrOldJidoshaZeiWork(201) = CbjCnStrJidoshaZeiOld0280
        ObjStrOldJidoshaZeiWork(202) = CbjCnStrJidoshaZeiOld0281
        ObjStrOldJidoshaZeiWork(203) = CbjCnStrJidoshaZeiOld0282
        ObjStrOldJidoshaZeiWork(204) = CbjCnStrJidoshaZeiOld0283
        ObjStrOldJidoshaZeiWork(205) = CbjCnStrJidoshaZeiOld0284
        ObjStrOldJidoshaZeiWork(206) = CbjCnStrJidoshaZeiOld0285
        ObjStrOldJidoshaZeiWork(207) = CbjCnStrJidoshaZeiOld0286
        ' Slots 208 to 220 take Old0471 to Old0483, which continue the run at slots 86 to 125.
        ObjStrOldJidoshaZeiWork(208) = CbjCnStrJidoshaZeiOld0471
        ' Slot 209 holds Old0472 under slot = suffix − 263: 472 − 263 = 209, and 483 − 263 = 220.
        ' With slots 86 to 125, this covers Old0431 to Old0483 in two pieces. The next suffix,
        ' Old0484, is back at slot 81.
        ObjStrOldJidoshaZeiWork(209) = CbjCnStrJidoshaZeiOld0472

        ObjStrOldJidoshaZeiWork(210) = CbjCnStrJidoshaZeiOld0473
        ObjStrOldJidoshaZeiWork(211) = CbjCnStrJidoshaZeiOld0474
        ObjStrOldJidoshaZeiWork(212) = CbjCnStrJidoshaZeiOld0475
        ObjStrOldJidoshaZeiWork(213) = CbjCnStrJidoshaZeiOld0476
        ObjStrOldJidoshaZeiWork(214) = CbjCnStrJidoshaZeiOld0477
        ObjStrOldJidoshaZeiWork(215) = CbjCnStrJidoshaZeiOld0478
        ObjStrOldJidoshaZeiWork(216) = CbjCnStrJidoshaZeiOld0479
        ObjStrOldJidoshaZeiWork(217) = CbjCnStrJidoshaZeiOld0480
        ObjStrOldJidoshaZeiWork(218) = CbjCnStrJidoshaZeiOld0481
        ObjStrOldJidoshaZeiWork(219) = CbjCnStrJidoshaZeiOld0482

        ObjStrOldJidoshaZeiWork(220) = CbjCnStrJidoshaZeiOld0483
        ' Slots 221 to 236 take Old0139 to Old0154.
        ObjStrOldJidoshaZeiWork(221) = CbjCnStrJidoshaZeiOld0139
        ' Slot 222 holds Old0140 under slot = suffix + 82: 140 + 82 = 222, and 154 + 82 = 236.
        ' From slot 221 up to slot 478, each index is larger than the suffix of the constant it
        ' holds, so the offsets for these runs are added rather than subtracted.
        ObjStrOldJidoshaZeiWork(222) = CbjCnStrJidoshaZeiOld0140
        ObjStrOldJidoshaZeiWork(223) = CbjCnStrJidoshaZeiOld0141
        ObjStrOldJidoshaZeiWork(224) = CbjCnStrJidoshaZeiOld0142
        ObjStrOldJidoshaZeiWork(225) = CbjCnStrJidoshaZeiOld0143
        ObjStrOldJidoshaZeiWork(226) = CbjCnStrJidoshaZeiOld0144
        ObjStrOldJidoshaZeiWork(227) = CbjCnStrJidoshaZeiOld0145
        ObjStrOldJidoshaZeiWork(228) = CbjCnStrJidoshaZeiOld0146
        ' Ten old constants are never placed in this table: Old0093, Old0096, Old0109, Old0123,
        ' Old0137, Old0167, Old0170, Old0183, Old0197 and Old0211. That is why runs from here to
        ' slot 358 skip a number now and then. For example, slot 264 holds Old0092 and slot 265
        ' holds Old0094. 496 constants less these ten gives the 486 filled slots, and no constant
        ' appears twice.
        ObjStrOldJidoshaZeiWork(229) = CbjCnStrJidoshaZeiOld0147

        ' From slot 221 onward, an old constant's slot follows from its suffix. For 139 to 154 add
        ' 82, for 213 to 228 add 24, for 311 to 342 add 48, for 375 to 430 add 16, and for 343 to
        ' 374 add 104. For 489 to 494 subtract the suffix from 973, and Old0495 is at 485. Numbers
        ' 81 to 212 outside 139 to 154 use the falling offset of the stretch from slot 253.
        ' Worked: Old0148 is at 148 + 82 = 230.
        ObjStrOldJidoshaZeiWork(230) = CbjCnStrJidoshaZeiOld0148
        ObjStrOldJidoshaZeiWork(231) = CbjCnStrJidoshaZeiOld0149
        ObjStrOldJidoshaZeiWork(232) = CbjCnStrJidoshaZeiOld0150
        ObjStrOldJidoshaZeiWork(233) = CbjCnStrJidoshaZeiOld0151
        ObjStrOldJidoshaZeiWork(234) = CbjCnStrJidoshaZeiOld0152
        ObjStrOldJidoshaZeiWork(235) = CbjCnStrJidoshaZeiOld0153
        ObjStrOldJidoshaZeiWork(236) = CbjCnStrJidoshaZeiOld0154
        ' Slots 237 to 252 take Old0213 to Old0228.
        ObjStrOldJidoshaZeiWork(237) = CbjCnStrJidoshaZeiOld0213
        ' Slot 238 holds Old0214 under slot = suffix + 24: 214 + 24 = 238, and 228 + 24 = 252.
        ' Old0212 sits far above at 358 and Old0229 far below at 174, so this run's neighbours by
        ' suffix are not its neighbours by index.
        ObjStrOldJidoshaZeiWork(238) = CbjCnStrJidoshaZeiOld0214
        ObjStrOldJidoshaZeiWork(239) = CbjCnStrJidoshaZeiOld0215

        ObjStrOldJidoshaZeiWork(240) = CbjCnStrJidoshaZeiOld0216
        ObjStrOldJidoshaZeiWork(241) = CbjCnStrJidoshaZeiOld0217
        ObjStrOldJidoshaZeiWork(242) = CbjCnStrJidoshaZeiOld0218
        ObjStrOldJidoshaZeiWork(243) = CbjCnStrJidoshaZeiOld0219
        ObjStrOldJidoshaZeiWork(244) = CbjCnStrJidoshaZeiOld0220
        ObjStrOldJidoshaZeiWork(245) = CbjCnStrJidoshaZeiOld0221
        ObjStrOldJidoshaZeiWork(246) = CbjCnStrJidoshaZeiOld0222
        ObjStrOldJidoshaZeiWork(247) = CbjCnStrJidoshaZeiOld0223
        ObjStrOldJidoshaZeiWork(248) = CbjCnStrJidoshaZeiOld0224
        ObjStrOldJidoshaZeiWork(249) = CbjCnStrJidoshaZeiOld0225

        ObjStrOldJidoshaZeiWork(250) = CbjCnStrJidoshaZeiOld0226
        ObjStrOldJidoshaZeiWork(251) = CbjCnStrJidoshaZeiOld0227
        ObjStrOldJidoshaZeiWork(252) = CbjCnStrJidoshaZeiOld0228
        ' Slots 253 to 358 cover Old0081 to Old0212 in ascending order, apart from the ten numbers
        ' left out. Old0139 to Old0154 are not in this stretch because they already sit at slots
        ' 221 to 236.
        ObjStrOldJidoshaZeiWork(253) = CbjCnStrJidoshaZeiOld0081
        ' From slot 253, the offset from suffix to slot starts at +172 (81 + 172 = 253). It drops
        ' by one at each left-out number and by sixteen where Old0139 to Old0154 are passed over.
        ' Worked: Old0092 + 172 = 264, then Old0094 + 171 = 265, then Old0097 + 170 = 267.
        ObjStrOldJidoshaZeiWork(254) = CbjCnStrJidoshaZeiOld0082
        ObjStrOldJidoshaZeiWork(255) = CbjCnStrJidoshaZeiOld0083
        ObjStrOldJidoshaZeiWork(256) = CbjCnStrJidoshaZeiOld0084
        ObjStrOldJidoshaZeiWork(257) = CbjCnStrJidoshaZeiOld0085
        ObjStrOldJidoshaZeiWork(258) = CbjCnStrJidoshaZeiOld0086
        ObjStrOldJidoshaZeiWork(259) = CbjCnStrJidoshaZeiOld0087

        ObjStrOldJidoshaZeiWork(260) = CbjCnStrJidoshaZeiOld0088
        ObjStrOldJidoshaZeiWork(261) = CbjCnStrJidoshaZeiOld0089
        ObjStrOldJidoshaZeiWork(262) = CbjCnStrJidoshaZeiOld0090
        ObjStrOldJidoshaZeiWork(263) = CbjCnStrJidoshaZeiOld0091
        ObjStrOldJidoshaZeiWork(264) = CbjCnStrJidoshaZeiOld0092
        ObjStrOldJidoshaZeiWork(265) = CbjCnStrJidoshaZeiOld0094
        ' After Old0138 at slot 305, the run jumps to Old0155, because Old0139 to Old0154 were
        ' placed at slots 221 to 236.
        ObjStrOldJidoshaZeiWork(266) = CbjCnStrJidoshaZeiOld0095
        ' Old0096 is left out, so slot 267 holds Old0097 and the offset becomes +170. It stays
        ' +170 through Old0108, at 108 + 170 = 278.
        ObjStrOldJidoshaZeiWork(267) = CbjCnStrJidoshaZeiOld0097
        ObjStrOldJidoshaZeiWork(268) = CbjCnStrJidoshaZeiOld0098
        ObjStrOldJidoshaZeiWork(269) = CbjCnStrJidoshaZeiOld0099

        ObjStrOldJidoshaZeiWork(270) = CbjCnStrJidoshaZeiOld0100
        ObjStrOldJidoshaZeiWork(271) = CbjCnStrJidoshaZeiOld0101
        ObjStrOldJidoshaZeiWork(272) = CbjCnStrJidoshaZeiOld0102
        ObjStrOldJidoshaZeiWork(273) = CbjCnStrJidoshaZeiOld0103
        ObjStrOldJidoshaZeiWork(274) = CbjCnStrJidoshaZeiOld0104
        ObjStrOldJidoshaZeiWork(275) = CbjCnStrJidoshaZeiOld0105
        ObjStrOldJidoshaZeiWork(276) = CbjCnStrJidoshaZeiOld0106
        ObjStrOldJidoshaZeiWork(277) = CbjCnStrJidoshaZeiOld0107
        ObjStrOldJidoshaZeiWork(278) = CbjCnStrJidoshaZeiOld0108
        ' Old0109 is left out, so slot 279 holds Old0110 at offset +169. That offset lasts through
        ' Old0122, at 122 + 169 = 291.
        ObjStrOldJidoshaZeiWork(279) = CbjCnStrJidoshaZeiOld0110

        ObjStrOldJidoshaZeiWork(280) = CbjCnStrJidoshaZeiOld0111
        ObjStrOldJidoshaZeiWork(281) = CbjCnStrJidoshaZeiOld0112
        ObjStrOldJidoshaZeiWork(282) = CbjCnStrJidoshaZeiOld0113
        ObjStrOldJidoshaZeiWork(283) = CbjCnStrJidoshaZeiOld0114
        ObjStrOldJidoshaZeiWork(284) = CbjCnStrJidoshaZeiOld0115
        ObjStrOldJidoshaZeiWork(285) = CbjCnStrJidoshaZeiOld0116
        ObjStrOldJidoshaZeiWork(286) = CbjCnStrJidoshaZeiOld0117
        ObjStrOldJidoshaZeiWork(287) = CbjCnStrJidoshaZeiOld0118
        ObjStrOldJidoshaZeiWork(288) = CbjCnStrJidoshaZeiOld0119
        ObjStrOldJidoshaZeiWork(289) = CbjCnStrJidoshaZeiOld0120

        ObjStrOldJidoshaZeiWork(290) = CbjCnStrJidoshaZeiOld0121
        ObjStrOldJidoshaZeiWork(291) = CbjCnStrJidoshaZeiOld0122
        ' Old0123 is left out, so slot 292 holds Old0124 at offset +168. That offset lasts through
        ' Old0136, at 136 + 168 = 304.
        ObjStrOldJidoshaZeiWork(292) = CbjCnStrJidoshaZeiOld0124
        ObjStrOldJidoshaZeiWork(293) = CbjCnStrJidoshaZeiOld0125
        ObjStrOldJidoshaZeiWork(294) = CbjCnStrJidoshaZeiOld0126
        ObjStrOldJidoshaZeiWork(295) = CbjCnStrJidoshaZeiOld0127
        ObjStrOldJidoshaZeiWork(296) = CbjCnStrJidoshaZeiOld0128
        ObjStrOldJidoshaZeiWork(297) = CbjCnStrJidoshaZeiOld0129
        ObjStrOldJidoshaZeiWork(298) = CbjCnStrJidoshaZeiOld0130
        ObjStrOldJidoshaZeiWork(299) = CbjCnStrJidoshaZeiOld0131

        ObjStrOldJidoshaZeiWork(300) = CbjCnStrJidoshaZeiOld0132
        ObjStrOldJidoshaZeiWork(301) = CbjCnStrJidoshaZeiOld0133
        ObjStrOldJidoshaZeiWork(302) = CbjCnStrJidoshaZeiOld0134
        ObjStrOldJidoshaZeiWork(303) = CbjCnStrJidoshaZeiOld0135
        ObjStrOldJidoshaZeiWork(304) = CbjCnStrJidoshaZeiOld0136
        ' Old0137 is left out, so Old0138 lands at 138 + 167 = 305, the last entry before the
        ' sixteen-number jump.
        ObjStrOldJidoshaZeiWork(305) = CbjCnStrJidoshaZeiOld0138
        ' The offset falls here from +167 to +151: sixteen for Old0139 to Old0154, and none for a
        ' left-out number. Worked: 155 + 151 = 306, and the offset holds through Old0166 at 166 +
        ' 151 = 317.
        ObjStrOldJidoshaZeiWork(306) = CbjCnStrJidoshaZeiOld0155
        ObjStrOldJidoshaZeiWork(307) = CbjCnStrJidoshaZeiOld0156
        ObjStrOldJidoshaZeiWork(308) = CbjCnStrJidoshaZeiOld0157
        ObjStrOldJidoshaZeiWork(309) = CbjCnStrJidoshaZeiOld0158

        ObjStrOldJidoshaZeiWork(310) = CbjCnStrJidoshaZeiOld0159
        ObjStrOldJidoshaZeiWork(311) = CbjCnStrJidoshaZeiOld0160
        ObjStrOldJidoshaZeiWork(312) = CbjCnStrJidoshaZeiOld0161
        ObjStrOldJidoshaZeiWork(313) = CbjCnStrJidoshaZeiOld0162
        ObjStrOldJidoshaZeiWork(314) = CbjCnStrJidoshaZeiOld0163
        ObjStrOldJidoshaZeiWork(315) = CbjCnStrJidoshaZeiOld0164
        ObjStrOldJidoshaZeiWork(316) = CbjCnStrJidoshaZeiOld0165
        ObjStrOldJidoshaZeiWork(317) = CbjCnStrJidoshaZeiOld0166
        ' Old0167 is left out, so Old0168 lands at 168 + 150 = 318. Old0170 is left out too, so
        ' slot 320, two slots on, holds Old0171 at offset +149.
        ObjStrOldJidoshaZeiWork(318) = CbjCnStrJidoshaZeiOld0168
        ObjStrOldJidoshaZeiWork(319) = CbjCnStrJidoshaZeiOld0169

        ObjStrOldJidoshaZeiWork(320) = CbjCnStrJidoshaZeiOld0171
        ObjStrOldJidoshaZeiWork(321) = CbjCnStrJidoshaZeiOld0172
        ObjStrOldJidoshaZeiWork(322) = CbjCnStrJidoshaZeiOld0173
        ObjStrOldJidoshaZeiWork(323) = CbjCnStrJidoshaZeiOld0174
        ObjStrOldJidoshaZeiWork(324) = CbjCnStrJidoshaZeiOld0175
        ObjStrOldJidoshaZeiWork(325) = CbjCnStrJidoshaZeiOld0176
        ObjStrOldJidoshaZeiWork(326) = CbjCnStrJidoshaZeiOld0177
        ObjStrOldJidoshaZeiWork(327) = CbjCnStrJidoshaZeiOld0178
        ObjStrOldJidoshaZeiWork(328) = CbjCnStrJidoshaZeiOld0179
        ObjStrOldJidoshaZeiWork(329) = CbjCnStrJidoshaZeiOld0180

        ObjStrOldJidoshaZeiWork(330) = CbjCnStrJidoshaZeiOld0181
        ObjStrOldJidoshaZeiWork(331) = CbjCnStrJidoshaZeiOld0182
        ' Old0183 is left out, so Old0184 lands at 184 + 148 = 332. The offset +148 holds through
        ' Old0196 at slot 344.
        ObjStrOldJidoshaZeiWork(332) = CbjCnStrJidoshaZeiOld0184
        ObjStrOldJidoshaZeiWork(333) = CbjCnStrJidoshaZeiOld0185
        ObjStrOldJidoshaZeiWork(334) = CbjCnStrJidoshaZeiOld0186
        ObjStrOldJidoshaZeiWork(335) = CbjCnStrJidoshaZeiOld0187
        ObjStrOldJidoshaZeiWork(336) = CbjCnStrJidoshaZeiOld0188
        ObjStrOldJidoshaZeiWork(337) = CbjCnStrJidoshaZeiOld0189
        ObjStrOldJidoshaZeiWork(338) = CbjCnStrJidoshaZeiOld0190
        ObjStrOldJidoshaZeiWork(339) = CbjCnStrJidoshaZeiOld0191

        ObjStrOldJidoshaZeiWork(340) = CbjCnStrJidoshaZeiOld0192
        ObjStrOldJidoshaZeiWork(341) = CbjCnStrJidoshaZeiOld0193
        ObjStrOldJidoshaZeiWork(342) = CbjCnStrJidoshaZeiOld0194
        ObjStrOldJidoshaZeiWork(343) = CbjCnStrJidoshaZeiOld0195
        ObjStrOldJidoshaZeiWork(344) = CbjCnStrJidoshaZeiOld0196
        ' Old0197 is left out, so Old0198 lands at 198 + 147 = 345. The offset +147 holds through
        ' Old0210 at slot 357.
        ObjStrOldJidoshaZeiWork(345) = CbjCnStrJidoshaZeiOld0198
        ObjStrOldJidoshaZeiWork(346) = CbjCnStrJidoshaZeiOld0199
        ObjStrOldJidoshaZeiWork(347) = CbjCnStrJidoshaZeiOld0200
        ObjStrOldJidoshaZeiWork(348) = CbjCnStrJidoshaZeiOld0201
        ObjStrOldJidoshaZeiWork(349) = CbjCnStrJidoshaZeiOld0202

        ObjStrOldJidoshaZeiWork(350) = CbjCnStrJidoshaZeiOld0203
        ObjStrOldJidoshaZeiWork(351) = CbjCnStrJidoshaZeiOld0204
        ObjStrOldJidoshaZeiWork(352) = CbjCnStrJidoshaZeiOld0205
        ObjStrOldJidoshaZeiWork(353) = CbjCnStrJidoshaZeiOld0206
        ObjStrOldJidoshaZeiWork(354) = CbjCnStrJidoshaZeiOld0207
        ObjStrOldJidoshaZeiWork(355) = CbjCnStrJidoshaZeiOld0208
        ObjStrOldJidoshaZeiWork(356) = CbjCnStrJidoshaZeiOld0209
        ObjStrOldJidoshaZeiWork(357) = CbjCnStrJidoshaZeiOld0210
        ' Old0211 is left out, so the stretch ends with Old0212 at 212 + 146 = 358. The offset has
        ' fallen from +172 to +146, 26 in all: ten for the left-out numbers and sixteen for
        ' Old0139 to Old0154.
        ObjStrOldJidoshaZeiWork(358) = CbjCnStrJidoshaZeiOld0212
        ' Slots 359 to 390 take Old0311 to Old0342.
        ObjStrOldJidoshaZeiWork(359) = CbjCnStrJidoshaZeiOld0311

        ' Slot 360 holds Old0312 under slot = suffix + 48: 312 + 48 = 360, and 342 + 48 = 390.
        ' Old0310, the suffix just before this run, is at slot 173, so the step from Old0310 to
        ' Old0311 spans 186 slots.
        ObjStrOldJidoshaZeiWork(360) = CbjCnStrJidoshaZeiOld0312
        ObjStrOldJidoshaZeiWork(361) = CbjCnStrJidoshaZeiOld0313
        ObjStrOldJidoshaZeiWork(362) = CbjCnStrJidoshaZeiOld0314
        ObjStrOldJidoshaZeiWork(363) = CbjCnStrJidoshaZeiOld0315
        ObjStrOldJidoshaZeiWork(364) = CbjCnStrJidoshaZeiOld0316
        ObjStrOldJidoshaZeiWork(365) = CbjCnStrJidoshaZeiOld0317
        ObjStrOldJidoshaZeiWork(366) = CbjCnStrJidoshaZeiOld0318
        ObjStrOldJidoshaZeiWork(367) = CbjCnStrJidoshaZeiOld0319
        ObjStrOldJidoshaZeiWork(368) = CbjCnStrJidoshaZeiOld0320
        ObjStrOldJidoshaZeiWork(369) = CbjCnStrJidoshaZeiOld0321

        ' Slots 359 to 478 are filled by three runs whose suffixes together cover Old0311 to
        ' Old0430 with no gap. They are placed in the order 311 to 342, 375 to 430, then 343 to
        ' 374. Index 370 here gives Old0322, against New0370 in the new table.
        ObjStrOldJidoshaZeiWork(370) = CbjCnStrJidoshaZeiOld0322
        ObjStrOldJidoshaZeiWork(371) = CbjCnStrJidoshaZeiOld0323
        ObjStrOldJidoshaZeiWork(372) = CbjCnStrJidoshaZeiOld0324
        ObjStrOldJidoshaZeiWork(373) = CbjCnStrJidoshaZeiOld0325
        ObjStrOldJidoshaZeiWork(374) = CbjCnStrJidoshaZeiOld0326
        ObjStrOldJidoshaZeiWork(375) = CbjCnStrJidoshaZeiOld0327
        ObjStrOldJidoshaZeiWork(376) = CbjCnStrJidoshaZeiOld0328
        ObjStrOldJidoshaZeiWork(377) = CbjCnStrJidoshaZeiOld0329
        ObjStrOldJidoshaZeiWork(378) = CbjCnStrJidoshaZeiOld0330
        ObjStrOldJidoshaZeiWork(379) = CbjCnStrJidoshaZeiOld0331

        ObjStrOldJidoshaZeiWork(380) = CbjCnStrJidoshaZeiOld0332
        ObjStrOldJidoshaZeiWork(381) = CbjCnStrJidoshaZeiOld0333
        ObjStrOldJidoshaZeiWork(382) = CbjCnStrJidoshaZeiOld0334
        ObjStrOldJidoshaZeiWork(383) = CbjCnStrJidoshaZeiOld0335
        ObjStrOldJidoshaZeiWork(384) = CbjCnStrJidoshaZeiOld0336
        ObjStrOldJidoshaZeiWork(385) = CbjCnStrJidoshaZeiOld0337
        ObjStrOldJidoshaZeiWork(386) = CbjCnStrJidoshaZeiOld0338
        ObjStrOldJidoshaZeiWork(387) = CbjCnStrJidoshaZeiOld0339
        ObjStrOldJidoshaZeiWork(388) = CbjCnStrJidoshaZeiOld0340
        ObjStrOldJidoshaZeiWork(389) = CbjCnStrJidoshaZeiOld0341

        ObjStrOldJidoshaZeiWork(390) = CbjCnStrJidoshaZeiOld0342
        ' Slots 391 to 446 take Old0375 to Old0430, ahead of Old0343 to Old0374.
        ObjStrOldJidoshaZeiWork(391) = CbjCnStrJidoshaZeiOld0375
        ' Slot 392 holds Old0376 under slot = suffix + 16: 376 + 16 = 392, and 430 + 16 = 446. At
        ' 56 entries, this run is longer than any other except the identity stretch of 80 and the
        ' stretch of 106 from slot 253.
        ObjStrOldJidoshaZeiWork(392) = CbjCnStrJidoshaZeiOld0376
        ObjStrOldJidoshaZeiWork(393) = CbjCnStrJidoshaZeiOld0377
        ObjStrOldJidoshaZeiWork(394) = CbjCnStrJidoshaZeiOld0378
        ObjStrOldJidoshaZeiWork(395) = CbjCnStrJidoshaZeiOld0379
        ObjStrOldJidoshaZeiWork(396) = CbjCnStrJidoshaZeiOld0380
        ObjStrOldJidoshaZeiWork(397) = CbjCnStrJidoshaZeiOld0381
        ObjStrOldJidoshaZeiWork(398) = CbjCnStrJidoshaZeiOld0382
        ObjStrOldJidoshaZeiWork(399) = CbjCnStrJidoshaZeiOld0383

        ObjStrOldJidoshaZeiWork(400) = CbjCnStrJidoshaZeiOld0384
        ObjStrOldJidoshaZeiWork(401) = CbjCnStrJidoshaZeiOld0385
        ObjStrOldJidoshaZeiWork(402) = CbjCnStrJidoshaZeiOld0386
        ObjStrOldJidoshaZeiWork(403) = CbjCnStrJidoshaZeiOld0387
        ObjStrOldJidoshaZeiWork(404) = CbjCnStrJidoshaZeiOld0388
        ObjStrOldJidoshaZeiWork(405) = CbjCnStrJidoshaZeiOld0389
        ObjStrOldJidoshaZeiWork(406) = CbjCnStrJidoshaZeiOld0390
        ObjStrOldJidoshaZeiWork(407) = CbjCnStrJidoshaZeiOld0391
        ObjStrOldJidoshaZeiWork(408) = CbjCnStrJidoshaZeiOld0392
        ObjStrOldJidoshaZeiWork(409) = CbjCnStrJidoshaZeiOld0393

        ObjStrOldJidoshaZeiWork(410) = CbjCnStrJidoshaZeiOld0394
        ObjStrOldJidoshaZeiWork(411) = CbjCnStrJidoshaZeiOld0395
        ObjStrOldJidoshaZeiWork(412) = CbjCnStrJidoshaZeiOld0396
        ObjStrOldJidoshaZeiWork(413) = CbjCnStrJidoshaZeiOld0397
        ObjStrOldJidoshaZeiWork(414) = CbjCnStrJidoshaZeiOld0398
        ObjStrOldJidoshaZeiWork(415) = CbjCnStrJidoshaZeiOld0399
        ObjStrOldJidoshaZeiWork(416) = CbjCnStrJidoshaZeiOld0400
        ObjStrOldJidoshaZeiWork(417) = CbjCnStrJidoshaZeiOld0401
        ObjStrOldJidoshaZeiWork(418) = CbjCnStrJidoshaZeiOld0402
        ObjStrOldJidoshaZeiWork(419) = CbjCnStrJidoshaZeiOld0403

        ' Index 420 gives Old0404 here and New0420 in the new table. Old0420 itself is at 420 + 16
        ' = 436.
        ObjStrOldJidoshaZeiWork(420) = CbjCnStrJidoshaZeiOld0404
        ObjStrOldJidoshaZeiWork(421) = CbjCnStrJidoshaZeiOld0405
        ObjStrOldJidoshaZeiWork(422) = CbjCnStrJidoshaZeiOld0406
        ObjStrOldJidoshaZeiWork(423) = CbjCnStrJidoshaZeiOld0407
        ObjStrOldJidoshaZeiWork(424) = CbjCnStrJidoshaZeiOld0408
        ObjStrOldJidoshaZeiWork(425) = CbjCnStrJidoshaZeiOld0409
        ObjStrOldJidoshaZeiWork(426) = CbjCnStrJidoshaZeiOld0410
        ObjStrOldJidoshaZeiWork(427) = CbjCnStrJidoshaZeiOld0411
        ObjStrOldJidoshaZeiWork(428) = CbjCnStrJidoshaZeiOld0412
        ObjStrOldJidoshaZeiWork(429) = CbjCnStrJidoshaZeiOld0413

        ObjStrOldJidoshaZeiWork(430) = CbjCnStrJidoshaZeiOld0414
        ObjStrOldJidoshaZeiWork(431) = CbjCnStrJidoshaZeiOld0415
        ObjStrOldJidoshaZeiWork(432) = CbjCnStrJidoshaZeiOld0416
        ObjStrOldJidoshaZeiWork(433) = CbjCnStrJidoshaZeiOld0417
        ObjStrOldJidoshaZeiWork(434) = CbjCnStrJidoshaZeiOld0418
        ObjStrOldJidoshaZeiWork(435) = CbjCnStrJidoshaZeiOld0419
        ObjStrOldJidoshaZeiWork(436) = CbjCnStrJidoshaZeiOld0420
        ObjStrOldJidoshaZeiWork(437) = CbjCnStrJidoshaZeiOld0421
        ObjStrOldJidoshaZeiWork(438) = CbjCnStrJidoshaZeiOld0422
        ObjStrOldJidoshaZeiWork(439) = CbjCnStrJidoshaZeiOld0423

        ' This run ends at slot 446 with Old0430. The next suffix, Old0431, is at slot 86, 360
        ' slots lower.
        ObjStrOldJidoshaZeiWork(440) = CbjCnStrJidoshaZeiOld0424
        ObjStrOldJidoshaZeiWork(441) = CbjCnStrJidoshaZeiOld0425
        ObjStrOldJidoshaZeiWork(442) = CbjCnStrJidoshaZeiOld0426
        ObjStrOldJidoshaZeiWork(443) = CbjCnStrJidoshaZeiOld0427
        ObjStrOldJidoshaZeiWork(444) = CbjCnStrJidoshaZeiOld0428
        ObjStrOldJidoshaZeiWork(445) = CbjCnStrJidoshaZeiOld0429
        ObjStrOldJidoshaZeiWork(446) = CbjCnStrJidoshaZeiOld0430
        ' Slots 447 to 478 take Old0343 to Old0374, which were passed over at slot 391.
        ObjStrOldJidoshaZeiWork(447) = CbjCnStrJidoshaZeiOld0343
        ' Slot 448 holds Old0344 under slot = suffix + 104: 344 + 104 = 448, and 374 + 104 = 478.
        ' Old0342 sits at 390, so the suffixes 342 and 343 are 57 slots apart.
        ObjStrOldJidoshaZeiWork(448) = CbjCnStrJidoshaZeiOld0344
        ObjStrOldJidoshaZeiWork(449) = CbjCnStrJidoshaZeiOld0345

        ObjStrOldJidoshaZeiWork(450) = CbjCnStrJidoshaZeiOld0346
        ObjStrOldJidoshaZeiWork(451) = CbjCnStrJidoshaZeiOld0347
        ObjStrOldJidoshaZeiWork(452) = CbjCnStrJidoshaZeiOld0348
        ObjStrOldJidoshaZeiWork(453) = CbjCnStrJidoshaZeiOld0349
        ObjStrOldJidoshaZeiWork(454) = CbjCnStrJidoshaZeiOld0350
        ObjStrOldJidoshaZeiWork(455) = CbjCnStrJidoshaZeiOld0351
        ObjStrOldJidoshaZeiWork(456) = CbjCnStrJidoshaZeiOld0352
        ObjStrOldJidoshaZeiWork(457) = CbjCnStrJidoshaZeiOld0353
        ObjStrOldJidoshaZeiWork(458) = CbjCnStrJidoshaZeiOld0354
        ObjStrOldJidoshaZeiWork(459) = CbjCnStrJidoshaZeiOld0355

        ' Index 460 gives Old0356 here and New0460 in the new table. Slot 478, where this run
        ' ends, is the last old index whose constant has a smaller suffix than the index. Slots
        ' 479 to 486 all hold suffixes above their index.
        ObjStrOldJidoshaZeiWork(460) = CbjCnStrJidoshaZeiOld0356
        ObjStrOldJidoshaZeiWork(461) = CbjCnStrJidoshaZeiOld0357
        ObjStrOldJidoshaZeiWork(462) = CbjCnStrJidoshaZeiOld0358
        ObjStrOldJidoshaZeiWork(463) = CbjCnStrJidoshaZeiOld0359
        ObjStrOldJidoshaZeiWork(464) = CbjCnStrJidoshaZeiOld0360
        ObjStrOldJidoshaZeiWork(465) = CbjCnStrJidoshaZeiOld0361
        ObjStrOldJidoshaZeiWork(466) = CbjCnStrJidoshaZeiOld0362
        ObjStrOldJidoshaZeiWork(467) = CbjCnStrJidoshaZeiOld0363
        ObjStrOldJidoshaZeiWork(468) = CbjCnStrJidoshaZeiOld0364
        ObjStrOldJidoshaZeiWork(469) = CbjCnStrJidoshaZeiOld0365

        ObjStrOldJidoshaZeiWork(470) = CbjCnStrJidoshaZeiOld0366
        ObjStrOldJidoshaZeiWork(471) = CbjCnStrJidoshaZeiOld0367
        ObjStrOldJidoshaZeiWork(472) = CbjCnStrJidoshaZeiOld0368
        ObjStrOldJidoshaZeiWork(473) = CbjCnStrJidoshaZeiOld0369
        ObjStrOldJidoshaZeiWork(474) = CbjCnStrJidoshaZeiOld0370
        ObjStrOldJidoshaZeiWork(475) = CbjCnStrJidoshaZeiOld0371
        ObjStrOldJidoshaZeiWork(476) = CbjCnStrJidoshaZeiOld0372
        ObjStrOldJidoshaZeiWork(477) = CbjCnStrJidoshaZeiOld0373
        ObjStrOldJidoshaZeiWork(478) = CbjCnStrJidoshaZeiOld0374
        ' Slots 479 to 484 run downward, Old0494 to Old0489. Sorting or renumbering this run
        ' reverses which constant each of these six indexes returns.
        ObjStrOldJidoshaZeiWork(479) = CbjCnStrJidoshaZeiOld0494

        ' Slot 480 holds Old0493 under slot = 973 − suffix: 973 − 493 = 480, and 973 − 489 = 484.
        ' This is the only run in either table where the suffix falls as the index rises.
        ObjStrOldJidoshaZeiWork(480) = CbjCnStrJidoshaZeiOld0493
        ObjStrOldJidoshaZeiWork(481) = CbjCnStrJidoshaZeiOld0492
        ObjStrOldJidoshaZeiWork(482) = CbjCnStrJidoshaZeiOld0491
        ObjStrOldJidoshaZeiWork(483) = CbjCnStrJidoshaZeiOld0490
        ' If ObjIntCntOLD held 484, the variable-indexed write that closes this table would run
        ' after this line and replace Old0489 with Old0496 at slot 484. Old0489 would then end up
        ' in no slot, and slot 486 would keep its default.
        ObjStrOldJidoshaZeiWork(484) = CbjCnStrJidoshaZeiOld0489
        ' After the downward run, slot 485 takes Old0495 and the final slot takes Old0496.
        ObjStrOldJidoshaZeiWork(485) = CbjCnStrJidoshaZeiOld0495
        ' The last old slot is written through ObjIntCntOLD, not a literal. The entry reaches slot
        ' 486, the upper bound set by the ReDim above, only while ObjIntCntOLD holds 486. With a
        ' smaller value, Old0496 overwrites an earlier entry and slot 486 keeps its default. With
        ' a larger or negative value, the write throws IndexOutOfRangeException.
        ObjStrOldJidoshaZeiWork(ObjIntCntOLD) = CbjCnStrJidoshaZeiOld0496

        ' The new table gets 550 elements, indexes 0 to 549. Index 0 is left at its default and
        ' slots 1 to 549 are filled. Here the slot number equals the constant's suffix throughout,
        ' so slot n holds New n. The two tables differ in length, 486 filled slots against 549, so
        ' no single index addresses every entry of both. If any write in the old table threw,
        ' execution never reaches this ReDim, and the new table still holds whatever it held
        ' before the call.
        ReDim ObjStrNewJidoshaZeiWork(549)
        ' Each literal index in this table matches the suffix on its line, and the literals run
        ' upward one per line from 1 to 548 with a single break at 486. Checking an entry here
        ' needs only its index and suffix compared, whereas in the old table the order of the
        ' lines decides.
        ObjStrNewJidoshaZeiWork(001) = ObjCnStrJidoshaZeiNew0001
        ObjStrNewJidoshaZeiWork(002) = ObjCnStrJidoshaZeiNew0002
        ObjStrNewJidoshaZeiWork(003) = ObjCnStrJidoshaZeiNew0003
        ObjStrNewJidoshaZeiWork(004) = ObjCnStrJidoshaZeiNew0004

        ObjStrNewJidoshaZeiWork(005) = ObjCnStrJidoshaZeiNew0005
        ObjStrNewJidoshaZeiWork(006) = ObjCnStrJidoshaZeiNew0006
        ObjStrNewJidoshaZeiWork(007) = ObjCnStrJidoshaZeiNew0007
        ObjStrNewJidoshaZeiWork(008) = ObjCnStrJidoshaZeiNew0008
        ObjStrNewJidoshaZeiWork(009) = ObjCnStrJidoshaZeiNew0009
        ObjStrNewJidoshaZeiWork(010) = ObjCnStrJidoshaZeiNew0010
        ObjStrNewJidoshaZeiWork(011) = ObjCnStrJidoshaZeiNew0011
        ObjStrNewJidoshaZeiWork(012) = ObjCnStrJidoshaZeiNew0012
        ObjStrNewJidoshaZeiWork(013) = ObjCnStrJidoshaZeiNew0013
        ObjStrNewJidoshaZeiWork(014) = ObjCnStrJidoshaZeiNew0014
        ObjStrNewJidoshaZeiWork(015) = ObjCnStrJidoshaZeiNew0015
        ObjStrNewJidoshaZeiWork(016) = ObjCnStrJidoshaZeiNew0016
        ObjStrNewJidoshaZeiWork(017) = ObjCnStrJidoshaZeiNew0017
        ObjStrNewJidoshaZeiWork(018) = ObjCnStrJidoshaZeiNew0018
        ObjStrNewJidoshaZeiWork(019) = ObjCnStrJidoshaZeiNew0019
        ObjStrNewJidoshaZeiWork(020) = ObjCnStrJidoshaZeiNew0020
        ObjStrNewJidoshaZeiWork(021) = ObjCnStrJidoshaZeiNew0021
        ObjStrNewJidoshaZeiWork(022) = ObjCnStrJidoshaZeiNew0022
        ObjStrNewJidoshaZeiWork(023) = ObjCnStrJidoshaZeiNew0023
        ObjStrNewJidoshaZeiWork(024) = ObjCnStrJidoshaZeiNew0024
        ObjStrNewJidoshaZeiWork(025) = ObjCnStrJidoshaZeiNew0025
        ObjStrNewJidoshaZeiWork(026) = ObjCnStrJidoshaZeiNew0026

        ObjStrNewJidoshaZeiWork(027) = ObjCnStrJidoshaZeiNew0027
        ObjStrNewJidoshaZeiWork(028) = ObjCnStrJidoshaZeiNew0028
        ObjStrNewJidoshaZeiWork(029) = ObjCnStrJidoshaZeiNew0029
        ObjStrNewJidoshaZeiWork(030) = ObjCnStrJidoshaZeiNew0030
        ObjStrNewJidoshaZeiWork(031) = ObjCnStrJidoshaZeiNew0031
        ObjStrNewJidoshaZeiWork(032) = ObjCnStrJidoshaZeiNew0032
        ObjStrNewJidoshaZeiWork(033) = ObjCnStrJidoshaZeiNew0033
        ObjStrNewJidoshaZeiWork(034) = ObjCnStrJidoshaZeiNew0034
        ObjStrNewJidoshaZeiWork(035) = ObjCnStrJidoshaZeiNew0035
        ObjStrNewJidoshaZeiWork(036) = ObjCnStrJidoshaZeiNew0036
        ObjStrNewJidoshaZeiWork(037) = ObjCnStrJidoshaZeiNew0037
        ObjStrNewJidoshaZeiWork(038) = ObjCnStrJidoshaZeiNew0038
        ObjStrNewJidoshaZeiWork(039) = ObjCnStrJidoshaZeiNew0039
        ObjStrNewJidoshaZeiWork(040) = ObjCnStrJidoshaZeiNew0040
        ObjStrNewJidoshaZeiWork(041) = ObjCnStrJidoshaZeiNew0041
        ObjStrNewJidoshaZeiWork(042) = ObjCnStrJidoshaZeiNew0042
        ObjStrNewJidoshaZeiWork(043) = ObjCnStrJidoshaZeiNew0043
        ObjStrNewJidoshaZeiWork(044) = ObjCnStrJidoshaZeiNew0044
        ObjStrNewJidoshaZeiWork(045) = ObjCnStrJidoshaZeiNew0045
        ObjStrNewJidoshaZeiWork(046) = ObjCnStrJidoshaZeiNew0046
        ObjStrNewJidoshaZeiWork(047) = ObjCnStrJidoshaZeiNew0047
        ObjStrNewJidoshaZeiWork(048) = ObjCnStrJidoshaZeiNew0048

        ObjStrNewJidoshaZeiWork(049) = ObjCnStrJidoshaZeiNew0049
        ObjStrNewJidoshaZeiWork(050) = ObjCnStrJidoshaZeiNew0050
        ObjStrNewJidoshaZeiWork(051) = ObjCnStrJidoshaZeiNew0051
        ObjStrNewJidoshaZeiWork(052) = ObjCnStrJidoshaZeiNew0052
        ObjStrNewJidoshaZeiWork(053) = ObjCnStrJidoshaZeiNew0053
        ObjStrNewJidoshaZeiWork(054) = ObjCnStrJidoshaZeiNew0054
        ObjStrNewJidoshaZeiWork(055) = ObjCnStrJidoshaZeiNew0055
        ObjStrNewJidoshaZeiWork(056) = ObjCnStrJidoshaZeiNew0056

        ObjStrNewJidoshaZeiWork(057) = ObjCnStrJidoshaZeiNew0057
        ObjStrNewJidoshaZeiWork(058) = ObjCnStrJidoshaZeiNew0058
        ObjStrNewJidoshaZeiWork(059) = ObjCnStrJidoshaZeiNew0059
        ObjStrNewJidoshaZeiWork(060) = ObjCnStrJidoshaZeiNew0060
        ObjStrNewJidoshaZeiWork(061) = ObjCnStrJidoshaZeiNew0061
        ObjStrNewJidoshaZeiWork(062) = ObjCnStrJidoshaZeiNew0062
        ObjStrNewJidoshaZeiWork(063) = ObjCnStrJidoshaZeiNew0063
        ObjStrNewJidoshaZeiWork(064) = ObjCnStrJidoshaZeiNew0064
        ObjStrNewJidoshaZeiWork(065) = ObjCnStrJidoshaZeiNew0065
        ObjStrNewJidoshaZeiWork(066) = ObjCnStrJidoshaZeiNew0066
        ObjStrNewJidoshaZeiWork(067) = ObjCnStrJidoshaZeiNew0067
        ObjStrNewJidoshaZeiWork(068) = ObjCnStrJidoshaZeiNew0068

        ObjStrNewJidoshaZeiWork(069) = ObjCnStrJidoshaZeiNew0069
        ObjStrNewJidoshaZeiWork(070) = ObjCnStrJidoshaZeiNew0070
        ObjStrNewJidoshaZeiWork(071) = ObjCnStrJidoshaZeiNew0071
        ObjStrNewJidoshaZeiWork(072) = ObjCnStrJidoshaZeiNew0072
        ObjStrNewJidoshaZeiWork(073) = ObjCnStrJidoshaZeiNew0073
        ObjStrNewJidoshaZeiWork(074) = ObjCnStrJidoshaZeiNew0074
        ObjStrNewJidoshaZeiWork(075) = ObjCnStrJidoshaZeiNew0075
        ObjStrNewJidoshaZeiWork(076) = ObjCnStrJidoshaZeiNew0076
        ObjStrNewJidoshaZeiWork(077) = ObjCnStrJidoshaZeiNew0077
        ObjStrNewJidoshaZeiWork(078) = ObjCnStrJidoshaZeiNew0078
        ObjStrNewJidoshaZeiWork(079) = ObjCnStrJidoshaZeiNew0079
        ObjStrNewJidoshaZeiWork(080) = ObjCnStrJidoshaZeiNew0080
        ' Index 81 gives New0081 here and Old0484 in the old table. Old0081 is at 253 there (81 +
        ' 172), so from this suffix on, an old constant's number and its index part company.
        ObjStrNewJidoshaZeiWork(081) = ObjCnStrJidoshaZeiNew0081
        ObjStrNewJidoshaZeiWork(082) = ObjCnStrJidoshaZeiNew0082
        ObjStrNewJidoshaZeiWork(083) = ObjCnStrJidoshaZeiNew0083
        ObjStrNewJidoshaZeiWork(084) = ObjCnStrJidoshaZeiNew0084

        ObjStrNewJidoshaZeiWork(085) = ObjCnStrJidoshaZeiNew0085
        ObjStrNewJidoshaZeiWork(086) = ObjCnStrJidoshaZeiNew0086
        ObjStrNewJidoshaZeiWork(087) = ObjCnStrJidoshaZeiNew0087
        ObjStrNewJidoshaZeiWork(088) = ObjCnStrJidoshaZeiNew0088
        ObjStrNewJidoshaZeiWork(089) = ObjCnStrJidoshaZeiNew0089
        ObjStrNewJidoshaZeiWork(090) = ObjCnStrJidoshaZeiNew0090
        ObjStrNewJidoshaZeiWork(091) = ObjCnStrJidoshaZeiNew0091
        ObjStrNewJidoshaZeiWork(092) = ObjCnStrJidoshaZeiNew0092

        ' New0093 is placed at index 93, whereas Old0093 is one of the ten old names assigned to
        ' no slot. A suffix present in one table need not be present in the other.
        ObjStrNewJidoshaZeiWork(093) = ObjCnStrJidoshaZeiNew0093
        ObjStrNewJidoshaZeiWork(094) = ObjCnStrJidoshaZeiNew0094
        ObjStrNewJidoshaZeiWork(095) = ObjCnStrJidoshaZeiNew0095
        ObjStrNewJidoshaZeiWork(096) = ObjCnStrJidoshaZeiNew0096
        ObjStrNewJidoshaZeiWork(097) = ObjCnStrJidoshaZeiNew0097
        ObjStrNewJidoshaZeiWork(098) = ObjCnStrJidoshaZeiNew0098
        ObjStrNewJidoshaZeiWork(099) = ObjCnStrJidoshaZeiNew0099
        ' New0100 sits at index 100, while Old0100 is at 270 in the old table (100 + 170). For
        ' every suffix above 80 that both tables hold, the two indexes differ, because the new
        ' index equals the suffix and the old one never does above slot 80.
        ObjStrNewJidoshaZeiWork(100) = ObjCnStrJidoshaZeiNew0100
        ObjStrNewJidoshaZeiWork(101) = ObjCnStrJidoshaZeiNew0101
        ObjStrNewJidoshaZeiWork(102) = ObjCnStrJidoshaZeiNew0102
        ObjStrNewJidoshaZeiWork(103) = ObjCnStrJidoshaZeiNew0103
        ObjStrNewJidoshaZeiWork(104) = ObjCnStrJidoshaZeiNew0104
        ObjStrNewJidoshaZeiWork(105) = ObjCnStrJidoshaZeiNew0105

        ObjStrNewJidoshaZeiWork(106) = ObjCnStrJidoshaZeiNew0106
        ObjStrNewJidoshaZeiWork(107) = ObjCnStrJidoshaZeiNew0107
        ObjStrNewJidoshaZeiWork(108) = ObjCnStrJidoshaZeiNew0108
        ObjStrNewJidoshaZeiWork(109) = ObjCnStrJidoshaZeiNew0109
        ObjStrNewJidoshaZeiWork(110) = ObjCnStrJidoshaZeiNew0110
        ObjStrNewJidoshaZeiWork(111) = ObjCnStrJidoshaZeiNew0111
        ObjStrNewJidoshaZeiWork(112) = ObjCnStrJidoshaZeiNew0112
        ObjStrNewJidoshaZeiWork(113) = ObjCnStrJidoshaZeiNew0113
        ObjStrNewJidoshaZeiWork(114) = ObjCnStrJidoshaZeiNew0114
        ObjStrNewJidoshaZeiWork(115) = ObjCnStrJidoshaZeiNew0115
        ObjStrNewJidoshaZeiWork(116) = ObjCnStrJidoshaZeiNew0116
        ObjStrNewJidoshaZeiWork(117) = ObjCnStrJidoshaZeiNew0117
        ObjStrNewJidoshaZeiWork(118) = ObjCnStrJidoshaZeiNew0118
        ObjStrNewJidoshaZeiWork(119) = ObjCnStrJidoshaZeiNew0119
        ObjStrNewJidoshaZeiWork(120) = ObjCnStrJidoshaZeiNew0120

        ObjStrNewJidoshaZeiWork(121) = ObjCnStrJidoshaZeiNew0121
        ObjStrNewJidoshaZeiWork(122) = ObjCnStrJidoshaZeiNew0122
        ObjStrNewJidoshaZeiWork(123) = ObjCnStrJidoshaZeiNew0123
        ObjStrNewJidoshaZeiWork(124) = ObjCnStrJidoshaZeiNew0124
        ObjStrNewJidoshaZeiWork(125) = ObjCnStrJidoshaZeiNew0125
        ObjStrNewJidoshaZeiWork(126) = ObjCnStrJidoshaZeiNew0126
        ObjStrNewJidoshaZeiWork(127) = ObjCnStrJidoshaZeiNew0127
        ObjStrNewJidoshaZeiWork(128) = ObjCnStrJidoshaZeiNew0128
        ObjStrNewJidoshaZeiWork(129) = ObjCnStrJidoshaZeiNew0129
        ObjStrNewJidoshaZeiWork(130) = ObjCnStrJidoshaZeiNew0130

        ObjStrNewJidoshaZeiWork(131) = ObjCnStrJidoshaZeiNew0131
        ObjStrNewJidoshaZeiWork(132) = ObjCnStrJidoshaZeiNew0132
        ObjStrNewJidoshaZeiWork(133) = ObjCnStrJidoshaZeiNew0133
        ObjStrNewJidoshaZeiWork(134) = ObjCnStrJidoshaZeiNew0134
        ObjStrNewJidoshaZeiWork(135) = ObjCnStrJidoshaZeiNew0135
        ObjStrNewJidoshaZeiWork(136) = ObjCnStrJidoshaZeiNew0136
        ObjStrNewJidoshaZeiWork(137) = ObjCnStrJidoshaZeiNew0137
        ObjStrNewJidoshaZeiWork(138) = ObjCnStrJidoshaZeiNew0138
        ObjStrNewJidoshaZeiWork(139) = ObjCnStrJidoshaZeiNew0139
        ObjStrNewJidoshaZeiWork(140) = ObjCnStrJidoshaZeiNew0140
        ObjStrNewJidoshaZeiWork(141) = ObjCnStrJidoshaZeiNew0141
        ObjStrNewJidoshaZeiWork(142) = ObjCnStrJidoshaZeiNew0142
        ObjStrNewJidoshaZeiWork(143) = ObjCnStrJidoshaZeiNew0143
        ObjStrNewJidoshaZeiWork(144) = ObjCnStrJidoshaZeiNew0144
        ObjStrNewJidoshaZeiWork(145) = ObjCnStrJidoshaZeiNew0145
        ObjStrNewJidoshaZeiWork(146) = ObjCnStrJidoshaZeiNew0146
        ObjStrNewJidoshaZeiWork(147) = ObjCnStrJidoshaZeiNew0147
        ObjStrNewJidoshaZeiWork(148) = ObjCnStrJidoshaZeiNew0148
        ObjStrNewJidoshaZeiWork(149) = ObjCnStrJidoshaZeiNew0149
        ' New0150 is at index 150. Old0150 is at 232 in the old table (150 + 82), inside the
        ' sixteen-entry run placed ahead of Old0081. Index 150 of the old table holds Old0287.
        ObjStrNewJidoshaZeiWork(150) = ObjCnStrJidoshaZeiNew0150

        ObjStrNewJidoshaZeiWork(151) = ObjCnStrJidoshaZeiNew0151
        ObjStrNewJidoshaZeiWork(152) = ObjCnStrJidoshaZeiNew0152
        ObjStrNewJidoshaZeiWork(153) = ObjCnStrJidoshaZeiNew0153
        ObjStrNewJidoshaZeiWork(154) = ObjCnStrJidoshaZeiNew0154
        ObjStrNewJidoshaZeiWork(155) = ObjCnStrJidoshaZeiNew0155
        ObjStrNewJidoshaZeiWork(156) = ObjCnStrJidoshaZeiNew0156
        ObjStrNewJidoshaZeiWork(157) = ObjCnStrJidoshaZeiNew0157
        ObjStrNewJidoshaZeiWork(158) = ObjCnStrJidoshaZeiNew0158
        ObjStrNewJidoshaZeiWork(159) = ObjCnStrJidoshaZeiNew0159
        ObjStrNewJidoshaZeiWork(160) = ObjCnStrJidoshaZeiNew0160
        ObjStrNewJidoshaZeiWork(161) = ObjCnStrJidoshaZeiNew0161
        ObjStrNewJidoshaZeiWork(162) = ObjCnStrJidoshaZeiNew0162
        ObjStrNewJidoshaZeiWork(163) = ObjCnStrJidoshaZeiNew0163
        ObjStrNewJidoshaZeiWork(164) = ObjCnStrJidoshaZeiNew0164
        ObjStrNewJidoshaZeiWork(165) = ObjCnStrJidoshaZeiNew0165

        ObjStrNewJidoshaZeiWork(166) = ObjCnStrJidoshaZeiNew0166
        ObjStrNewJidoshaZeiWork(167) = ObjCnStrJidoshaZeiNew0167
        ObjStrNewJidoshaZeiWork(168) = ObjCnStrJidoshaZeiNew0168
        ObjStrNewJidoshaZeiWork(169) = ObjCnStrJidoshaZeiNew0169
        ObjStrNewJidoshaZeiWork(170) = ObjCnStrJidoshaZeiNew0170
        ObjStrNewJidoshaZeiWork(171) = ObjCnStrJidoshaZeiNew0171
        ObjStrNewJidoshaZeiWork(172) = ObjCnStrJidoshaZeiNew0172
        ObjStrNewJidoshaZeiWork(173) = ObjCnStrJidoshaZeiNew0173
        ObjStrNewJidoshaZeiWork(174) = ObjCnStrJidoshaZeiNew0174
        ObjStrNewJidoshaZeiWork(175) = ObjCnStrJidoshaZeiNew0175
        ObjStrNewJidoshaZeiWork(176) = ObjCnStrJidoshaZeiNew0176
        ObjStrNewJidoshaZeiWork(177) = ObjCnStrJidoshaZeiNew0177
        ObjStrNewJidoshaZeiWork(178) = ObjCnStrJidoshaZeiNew0178
        ObjStrNewJidoshaZeiWork(179) = ObjCnStrJidoshaZeiNew0179
        ObjStrNewJidoshaZeiWork(180) = ObjCnStrJidoshaZeiNew0180

        ObjStrNewJidoshaZeiWork(181) = ObjCnStrJidoshaZeiNew0181
        ObjStrNewJidoshaZeiWork(182) = ObjCnStrJidoshaZeiNew0182
        ObjStrNewJidoshaZeiWork(183) = ObjCnStrJidoshaZeiNew0183
        ObjStrNewJidoshaZeiWork(184) = ObjCnStrJidoshaZeiNew0184
        ObjStrNewJidoshaZeiWork(185) = ObjCnStrJidoshaZeiNew0185
        ObjStrNewJidoshaZeiWork(186) = ObjCnStrJidoshaZeiNew0186
        ObjStrNewJidoshaZeiWork(187) = ObjCnStrJidoshaZeiNew0187
        ObjStrNewJidoshaZeiWork(188) = ObjCnStrJidoshaZeiNew0188
        ObjStrNewJidoshaZeiWork(189) = ObjCnStrJidoshaZeiNew0189
        ObjStrNewJidoshaZeiWork(190) = ObjCnStrJidoshaZeiNew0190

        ObjStrNewJidoshaZeiWork(191) = ObjCnStrJidoshaZeiNew0191
        ObjStrNewJidoshaZeiWork(192) = ObjCnStrJidoshaZeiNew0192
        ObjStrNewJidoshaZeiWork(193) = ObjCnStrJidoshaZeiNew0193
        ObjStrNewJidoshaZeiWork(194) = ObjCnStrJidoshaZeiNew0194
        ObjStrNewJidoshaZeiWork(195) = ObjCnStrJidoshaZeiNew0195
        ObjStrNewJidoshaZeiWork(196) = ObjCnStrJidoshaZeiNew0196
        ObjStrNewJidoshaZeiWork(197) = ObjCnStrJidoshaZeiNew0197
        ObjStrNewJidoshaZeiWork(198) = ObjCnStrJidoshaZeiNew0198
        ObjStrNewJidoshaZeiWork(199) = ObjCnStrJidoshaZeiNew0199
        ' New0200 is at index 200. Old0200 is at 347 in the old table (200 + 147), and the old
        ' table's index 200 holds Old0279.
        ObjStrNewJidoshaZeiWork(200) = ObjCnStrJidoshaZeiNew0200
        ObjStrNewJidoshaZeiWork(201) = ObjCnStrJidoshaZeiNew0201

        ObjStrNewJidoshaZeiWork(202) = ObjCnStrJidoshaZeiNew0202
        ObjStrNewJidoshaZeiWork(203) = ObjCnStrJidoshaZeiNew0203
        ObjStrNewJidoshaZeiWork(204) = ObjCnStrJidoshaZeiNew0204
        ObjStrNewJidoshaZeiWork(205) = ObjCnStrJidoshaZeiNew0205
        ObjStrNewJidoshaZeiWork(206) = ObjCnStrJidoshaZeiNew0206
        ObjStrNewJidoshaZeiWork(207) = ObjCnStrJidoshaZeiNew0207
        ObjStrNewJidoshaZeiWork(208) = ObjCnStrJidoshaZeiNew0208
        ObjStrNewJidoshaZeiWork(209) = ObjCnStrJidoshaZeiNew0209
        ObjStrNewJidoshaZeiWork(210) = ObjCnStrJidoshaZeiNew0210
        ObjStrNewJidoshaZeiWork(211) = ObjCnStrJidoshaZeiNew0211
        ObjStrNewJidoshaZeiWork(212) = ObjCnStrJidoshaZeiNew0212

        ObjStrNewJidoshaZeiWork(213) = ObjCnStrJidoshaZeiNew0213
        ObjStrNewJidoshaZeiWork(214) = ObjCnStrJidoshaZeiNew0214
        ObjStrNewJidoshaZeiWork(215) = ObjCnStrJidoshaZeiNew0215
        ObjStrNewJidoshaZeiWork(216) = ObjCnStrJidoshaZeiNew0216
        ObjStrNewJidoshaZeiWork(217) = ObjCnStrJidoshaZeiNew0217
        ObjStrNewJidoshaZeiWork(218) = ObjCnStrJidoshaZeiNew0218
        ObjStrNewJidoshaZeiWork(219) = ObjCnStrJidoshaZeiNew0219
        ObjStrNewJidoshaZeiWork(220) = ObjCnStrJidoshaZeiNew0220
        ObjStrNewJidoshaZeiWork(221) = ObjCnStrJidoshaZeiNew0221
        ObjStrNewJidoshaZeiWork(222) = ObjCnStrJidoshaZeiNew0222
        ObjStrNewJidoshaZeiWork(223) = ObjCnStrJidoshaZeiNew0223
        ObjStrNewJidoshaZeiWork(224) = ObjCnStrJidoshaZeiNew0224
        ObjStrNewJidoshaZeiWork(225) = ObjCnStrJidoshaZeiNew0225
        ObjStrNewJidoshaZeiWork(226) = ObjCnStrJidoshaZeiNew0226
        ObjStrNewJidoshaZeiWork(227) = ObjCnStrJidoshaZeiNew0227
        ObjStrNewJidoshaZeiWork(228) = ObjCnStrJidoshaZeiNew0228

        ObjStrNewJidoshaZeiWork(229) = ObjCnStrJidoshaZeiNew0229
        ObjStrNewJidoshaZeiWork(230) = ObjCnStrJidoshaZeiNew0230
        ObjStrNewJidoshaZeiWork(231) = ObjCnStrJidoshaZeiNew0231
        ObjStrNewJidoshaZeiWork(232) = ObjCnStrJidoshaZeiNew0232
        ObjStrNewJidoshaZeiWork(233) = ObjCnStrJidoshaZeiNew0233
        ObjStrNewJidoshaZeiWork(234) = ObjCnStrJidoshaZeiNew0234
        ObjStrNewJidoshaZeiWork(235) = ObjCnStrJidoshaZeiNew0235
        ObjStrNewJidoshaZeiWork(236) = ObjCnStrJidoshaZeiNew0236
        ObjStrNewJidoshaZeiWork(237) = ObjCnStrJidoshaZeiNew0237
        ObjStrNewJidoshaZeiWork(238) = ObjCnStrJidoshaZeiNew0238
        ObjStrNewJidoshaZeiWork(239) = ObjCnStrJidoshaZeiNew0239
        ObjStrNewJidoshaZeiWork(240) = ObjCnStrJidoshaZeiNew0240
        ObjStrNewJidoshaZeiWork(241) = ObjCnStrJidoshaZeiNew0241
        ObjStrNewJidoshaZeiWork(242) = ObjCnStrJidoshaZeiNew0242
        ObjStrNewJidoshaZeiWork(243) = ObjCnStrJidoshaZeiNew0243
        ObjStrNewJidoshaZeiWork(244) = ObjCnStrJidoshaZeiNew0244

        ObjStrNewJidoshaZeiWork(245) = ObjCnStrJidoshaZeiNew0245
        ObjStrNewJidoshaZeiWork(246) = ObjCnStrJidoshaZeiNew0246
        ObjStrNewJidoshaZeiWork(247) = ObjCnStrJidoshaZeiNew0247
        ObjStrNewJidoshaZeiWork(248) = ObjCnStrJidoshaZeiNew0248
        ObjStrNewJidoshaZeiWork(249) = ObjCnStrJidoshaZeiNew0249
        ' New0250 is at index 250. Old0250 is at 130 in the old table (250 − 120), one of the old
        ' suffixes kept at an index below its own number.
        ObjStrNewJidoshaZeiWork(250) = ObjCnStrJidoshaZeiNew0250
        ObjStrNewJidoshaZeiWork(251) = ObjCnStrJidoshaZeiNew0251
        ObjStrNewJidoshaZeiWork(252) = ObjCnStrJidoshaZeiNew0252
        ObjStrNewJidoshaZeiWork(253) = ObjCnStrJidoshaZeiNew0253
        ObjStrNewJidoshaZeiWork(254) = ObjCnStrJidoshaZeiNew0254
        ObjStrNewJidoshaZeiWork(255) = ObjCnStrJidoshaZeiNew0255
        ObjStrNewJidoshaZeiWork(256) = ObjCnStrJidoshaZeiNew0256
        ObjStrNewJidoshaZeiWork(257) = ObjCnStrJidoshaZeiNew0257
        ObjStrNewJidoshaZeiWork(258) = ObjCnStrJidoshaZeiNew0258
        ObjStrNewJidoshaZeiWork(259) = ObjCnStrJidoshaZeiNew0259
        ObjStrNewJidoshaZeiWork(260) = ObjCnStrJidoshaZeiNew0260

        ObjStrNewJidoshaZeiWork(261) = ObjCnStrJidoshaZeiNew0261
        ObjStrNewJidoshaZeiWork(262) = ObjCnStrJidoshaZeiNew0262
        ObjStrNewJidoshaZeiWork(263) = ObjCnStrJidoshaZeiNew0263
        ObjStrNewJidoshaZeiWork(264) = ObjCnStrJidoshaZeiNew0264
        ObjStrNewJidoshaZeiWork(265) = ObjCnStrJidoshaZeiNew0265
        ObjStrNewJidoshaZeiWork(266) = ObjCnStrJidoshaZeiNew0266
        ObjStrNewJidoshaZeiWork(267) = ObjCnStrJidoshaZeiNew0267
        ObjStrNewJidoshaZeiWork(268) = ObjCnStrJidoshaZeiNew0268
        ObjStrNewJidoshaZeiWork(269) = ObjCnStrJidoshaZeiNew0269
        ObjStrNewJidoshaZeiWork(270) = ObjCnStrJidoshaZeiNew0270
        ObjStrNewJidoshaZeiWork(271) = ObjCnStrJidoshaZeiNew0271
        ObjStrNewJidoshaZeiWork(272) = ObjCnStrJidoshaZeiNew0272
        ObjStrNewJidoshaZeiWork(273) = ObjCnStrJidoshaZeiNew0273
        ObjStrNewJidoshaZeiWork(274) = ObjCnStrJidoshaZeiNew0274
        ObjStrNewJidoshaZeiWork(275) = ObjCnStrJidoshaZeiNew0275

        ObjStrNewJidoshaZeiWork(276) = ObjCnStrJidoshaZeiNew0276
        ObjStrNewJidoshaZeiWork(277) = ObjCnStrJidoshaZeiNew0277
        ObjStrNewJidoshaZeiWork(278) = ObjCnStrJidoshaZeiNew0278
        ObjStrNewJidoshaZeiWork(279) = ObjCnStrJidoshaZeiNew0279
        ObjStrNewJidoshaZeiWork(280) = ObjCnStrJidoshaZeiNew0280
        ObjStrNewJidoshaZeiWork(281) = ObjCnStrJidoshaZeiNew0281
        ObjStrNewJidoshaZeiWork(282) = ObjCnStrJidoshaZeiNew0282
        ObjStrNewJidoshaZeiWork(283) = ObjCnStrJidoshaZeiNew0283
        ObjStrNewJidoshaZeiWork(284) = ObjCnStrJidoshaZeiNew0284
        ObjStrNewJidoshaZeiWork(285) = ObjCnStrJidoshaZeiNew0285
        ObjStrNewJidoshaZeiWork(286) = ObjCnStrJidoshaZeiNew0286
        ObjStrNewJidoshaZeiWork(287) = ObjCnStrJidoshaZeiNew0287
        ObjStrNewJidoshaZeiWork(288) = ObjCnStrJidoshaZeiNew0288
        ObjStrNewJidoshaZeiWork(289) = ObjCnStrJidoshaZeiNew0289
        ObjStrNewJidoshaZeiWork(290) = ObjCnStrJidoshaZeiNew0290

        ObjStrNewJidoshaZeiWork(291) = ObjCnStrJidoshaZeiNew0291
        ObjStrNewJidoshaZeiWork(292) = ObjCnStrJidoshaZeiNew0292
        ObjStrNewJidoshaZeiWork(293) = ObjCnStrJidoshaZeiNew0293
        ObjStrNewJidoshaZeiWork(294) = ObjCnStrJidoshaZeiNew0294
        ObjStrNewJidoshaZeiWork(295) = ObjCnStrJidoshaZeiNew0295
        ObjStrNewJidoshaZeiWork(296) = ObjCnStrJidoshaZeiNew0296
        ObjStrNewJidoshaZeiWork(297) = ObjCnStrJidoshaZeiNew0297
        ObjStrNewJidoshaZeiWork(298) = ObjCnStrJidoshaZeiNew0298
        ObjStrNewJidoshaZeiWork(299) = ObjCnStrJidoshaZeiNew0299
        ' New0300 is at index 300. Old0300 is at 163 in the old table (300 − 137), and the old
        ' table's index 300 holds Old0132.
        ObjStrNewJidoshaZeiWork(300) = ObjCnStrJidoshaZeiNew0300
        ObjStrNewJidoshaZeiWork(301) = ObjCnStrJidoshaZeiNew0301

        ObjStrNewJidoshaZeiWork(302) = ObjCnStrJidoshaZeiNew0302
        ObjStrNewJidoshaZeiWork(303) = ObjCnStrJidoshaZeiNew0303
        ObjStrNewJidoshaZeiWork(304) = ObjCnStrJidoshaZeiNew0304
        ObjStrNewJidoshaZeiWork(305) = ObjCnStrJidoshaZeiNew0305
        ObjStrNewJidoshaZeiWork(306) = ObjCnStrJidoshaZeiNew0306
        ObjStrNewJidoshaZeiWork(307) = ObjCnStrJidoshaZeiNew0307
        ObjStrNewJidoshaZeiWork(308) = ObjCnStrJidoshaZeiNew0308
        ObjStrNewJidoshaZeiWork(309) = ObjCnStrJidoshaZeiNew0309
        ObjStrNewJidoshaZeiWork(310) = ObjCnStrJidoshaZeiNew0310
        ObjStrNewJidoshaZeiWork(311) = ObjCnStrJidoshaZeiNew0311
        ObjStrNewJidoshaZeiWork(312) = ObjCnStrJidoshaZeiNew0312
        ObjStrNewJidoshaZeiWork(313) = ObjCnStrJidoshaZeiNew0313
        ObjStrNewJidoshaZeiWork(314) = ObjCnStrJidoshaZeiNew0314
        ObjStrNewJidoshaZeiWork(315) = ObjCnStrJidoshaZeiNew0315
        ObjStrNewJidoshaZeiWork(316) = ObjCnStrJidoshaZeiNew0316
        ObjStrNewJidoshaZeiWork(317) = ObjCnStrJidoshaZeiNew0317
        ObjStrNewJidoshaZeiWork(318) = ObjCnStrJidoshaZeiNew0318
        ObjStrNewJidoshaZeiWork(319) = ObjCnStrJidoshaZeiNew0319
        ObjStrNewJidoshaZeiWork(320) = ObjCnStrJidoshaZeiNew0320

        ObjStrNewJidoshaZeiWork(321) = ObjCnStrJidoshaZeiNew0321
        ObjStrNewJidoshaZeiWork(322) = ObjCnStrJidoshaZeiNew0322
        ObjStrNewJidoshaZeiWork(323) = ObjCnStrJidoshaZeiNew0323
        ObjStrNewJidoshaZeiWork(324) = ObjCnStrJidoshaZeiNew0324
        ObjStrNewJidoshaZeiWork(325) = ObjCnStrJidoshaZeiNew0325
        ObjStrNewJidoshaZeiWork(326) = ObjCnStrJidoshaZeiNew0326
        ObjStrNewJidoshaZeiWork(327) = ObjCnStrJidoshaZeiNew0327
        ObjStrNewJidoshaZeiWork(328) = ObjCnStrJidoshaZeiNew0328
        ObjStrNewJidoshaZeiWork(329) = ObjCnStrJidoshaZeiNew0329
        ObjStrNewJidoshaZeiWork(330) = ObjCnStrJidoshaZeiNew0330
        ObjStrNewJidoshaZeiWork(331) = ObjCnStrJidoshaZeiNew0331
        ObjStrNewJidoshaZeiWork(332) = ObjCnStrJidoshaZeiNew0332
        ObjStrNewJidoshaZeiWork(333) = ObjCnStrJidoshaZeiNew0333
        ObjStrNewJidoshaZeiWork(334) = ObjCnStrJidoshaZeiNew0334
        ObjStrNewJidoshaZeiWork(335) = ObjCnStrJidoshaZeiNew0335
        ObjStrNewJidoshaZeiWork(336) = ObjCnStrJidoshaZeiNew0336
        ObjStrNewJidoshaZeiWork(337) = ObjCnStrJidoshaZeiNew0337
        ObjStrNewJidoshaZeiWork(338) = ObjCnStrJidoshaZeiNew0338
        ObjStrNewJidoshaZeiWork(339) = ObjCnStrJidoshaZeiNew0339
        ObjStrNewJidoshaZeiWork(340) = ObjCnStrJidoshaZeiNew0340

        ObjStrNewJidoshaZeiWork(341) = ObjCnStrJidoshaZeiNew0341
        ObjStrNewJidoshaZeiWork(342) = ObjCnStrJidoshaZeiNew0342
        ObjStrNewJidoshaZeiWork(343) = ObjCnStrJidoshaZeiNew0343
        ObjStrNewJidoshaZeiWork(344) = ObjCnStrJidoshaZeiNew0344
        ObjStrNewJidoshaZeiWork(345) = ObjCnStrJidoshaZeiNew0345
        ObjStrNewJidoshaZeiWork(346) = ObjCnStrJidoshaZeiNew0346
        ObjStrNewJidoshaZeiWork(347) = ObjCnStrJidoshaZeiNew0347
        ObjStrNewJidoshaZeiWork(348) = ObjCnStrJidoshaZeiNew0348
        ObjStrNewJidoshaZeiWork(349) = ObjCnStrJidoshaZeiNew0349
        ' New0350 is at index 350. Old0350 is at 454 in the old table (350 + 104), and the old
        ' table's index 350 holds Old0203.
        ObjStrNewJidoshaZeiWork(350) = ObjCnStrJidoshaZeiNew0350
        ObjStrNewJidoshaZeiWork(351) = ObjCnStrJidoshaZeiNew0351
        ObjStrNewJidoshaZeiWork(352) = ObjCnStrJidoshaZeiNew0352
        ObjStrNewJidoshaZeiWork(353) = ObjCnStrJidoshaZeiNew0353
        ObjStrNewJidoshaZeiWork(354) = ObjCnStrJidoshaZeiNew0354
        ObjStrNewJidoshaZeiWork(355) = ObjCnStrJidoshaZeiNew0355
        ObjStrNewJidoshaZeiWork(356) = ObjCnStrJidoshaZeiNew0356
        ObjStrNewJidoshaZeiWork(357) = ObjCnStrJidoshaZeiNew0357
        ObjStrNewJidoshaZeiWork(358) = ObjCnStrJidoshaZeiNew0358
        ObjStrNewJidoshaZeiWork(359) = ObjCnStrJidoshaZeiNew0359
        ObjStrNewJidoshaZeiWork(360) = ObjCnStrJidoshaZeiNew0360

        ObjStrNewJidoshaZeiWork(361) = ObjCnStrJidoshaZeiNew0361
        ObjStrNewJidoshaZeiWork(362) = ObjCnStrJidoshaZeiNew0362
        ObjStrNewJidoshaZeiWork(363) = ObjCnStrJidoshaZeiNew0363
        ObjStrNewJidoshaZeiWork(364) = ObjCnStrJidoshaZeiNew0364
        ObjStrNewJidoshaZeiWork(365) = ObjCnStrJidoshaZeiNew0365
        ObjStrNewJidoshaZeiWork(366) = ObjCnStrJidoshaZeiNew0366
        ObjStrNewJidoshaZeiWork(367) = ObjCnStrJidoshaZeiNew0367
        ObjStrNewJidoshaZeiWork(368) = ObjCnStrJidoshaZeiNew0368
        ObjStrNewJidoshaZeiWork(369) = ObjCnStrJidoshaZeiNew0369
        ObjStrNewJidoshaZeiWork(370) = ObjCnStrJidoshaZeiNew0370
        ObjStrNewJidoshaZeiWork(371) = ObjCnStrJidoshaZeiNew0371
        ObjStrNewJidoshaZeiWork(372) = ObjCnStrJidoshaZeiNew0372
        ObjStrNewJidoshaZeiWork(373) = ObjCnStrJidoshaZeiNew0373
        ObjStrNewJidoshaZeiWork(374) = ObjCnStrJidoshaZeiNew0374
        ObjStrNewJidoshaZeiWork(375) = ObjCnStrJidoshaZeiNew0375
        ObjStrNewJidoshaZeiWork(376) = ObjCnStrJidoshaZeiNew0376
        ObjStrNewJidoshaZeiWork(377) = ObjCnStrJidoshaZeiNew0377
        ObjStrNewJidoshaZeiWork(378) = ObjCnStrJidoshaZeiNew0378
        ObjStrNewJidoshaZeiWork(379) = ObjCnStrJidoshaZeiNew0379
        ObjStrNewJidoshaZeiWork(380) = ObjCnStrJidoshaZeiNew0380

        ObjStrNewJidoshaZeiWork(381) = ObjCnStrJidoshaZeiNew0381
        ObjStrNewJidoshaZeiWork(382) = ObjCnStrJidoshaZeiNew0382
        ObjStrNewJidoshaZeiWork(383) = ObjCnStrJidoshaZeiNew0383
        ObjStrNewJidoshaZeiWork(384) = ObjCnStrJidoshaZeiNew0384
        ObjStrNewJidoshaZeiWork(385) = ObjCnStrJidoshaZeiNew0385
        ObjStrNewJidoshaZeiWork(386) = ObjCnStrJidoshaZeiNew0386
        ObjStrNewJidoshaZeiWork(387) = ObjCnStrJidoshaZeiNew0387
        ObjStrNewJidoshaZeiWork(388) = ObjCnStrJidoshaZeiNew0388
        ObjStrNewJidoshaZeiWork(389) = ObjCnStrJidoshaZeiNew0389
        ObjStrNewJidoshaZeiWork(390) = ObjCnStrJidoshaZeiNew0390
        ObjStrNewJidoshaZeiWork(391) = ObjCnStrJidoshaZeiNew0391
        ObjStrNewJidoshaZeiWork(392) = ObjCnStrJidoshaZeiNew0392
        ObjStrNewJidoshaZeiWork(393) = ObjCnStrJidoshaZeiNew0393
        ObjStrNewJidoshaZeiWork(394) = ObjCnStrJidoshaZeiNew0394
        ObjStrNewJidoshaZeiWork(395) = ObjCnStrJidoshaZeiNew0395
        ObjStrNewJidoshaZeiWork(396) = ObjCnStrJidoshaZeiNew0396
        ObjStrNewJidoshaZeiWork(397) = ObjCnStrJidoshaZeiNew0397
        ObjStrNewJidoshaZeiWork(398) = ObjCnStrJidoshaZeiNew0398
        ObjStrNewJidoshaZeiWork(399) = ObjCnStrJidoshaZeiNew0399
        ' New0400 is at index 400. Old0400 is at 416 in the old table (400 + 16), and the old
        ' table's index 400 holds Old0384.
        ObjStrNewJidoshaZeiWork(400) = ObjCnStrJidoshaZeiNew0400

        ObjStrNewJidoshaZeiWork(401) = ObjCnStrJidoshaZeiNew0401
        ObjStrNewJidoshaZeiWork(402) = ObjCnStrJidoshaZeiNew0402
        ObjStrNewJidoshaZeiWork(403) = ObjCnStrJidoshaZeiNew0403
        ObjStrNewJidoshaZeiWork(404) = ObjCnStrJidoshaZeiNew0404
        ObjStrNewJidoshaZeiWork(405) = ObjCnStrJidoshaZeiNew0405
        ObjStrNewJidoshaZeiWork(406) = ObjCnStrJidoshaZeiNew0406
        ObjStrNewJidoshaZeiWork(407) = ObjCnStrJidoshaZeiNew0407
        ObjStrNewJidoshaZeiWork(408) = ObjCnStrJidoshaZeiNew0408
        ObjStrNewJidoshaZeiWork(409) = ObjCnStrJidoshaZeiNew0409
        ObjStrNewJidoshaZeiWork(410) = ObjCnStrJidoshaZeiNew0410
        ObjStrNewJidoshaZeiWork(411) = ObjCnStrJidoshaZeiNew0411
        ObjStrNewJidoshaZeiWork(412) = ObjCnStrJidoshaZeiNew0412
        ObjStrNewJidoshaZeiWork(413) = ObjCnStrJidoshaZeiNew0413
        ObjStrNewJidoshaZeiWork(414) = ObjCnStrJidoshaZeiNew0414
        ObjStrNewJidoshaZeiWork(415) = ObjCnStrJidoshaZeiNew0415
        ObjStrNewJidoshaZeiWork(416) = ObjCnStrJidoshaZeiNew0416
        ObjStrNewJidoshaZeiWork(417) = ObjCnStrJidoshaZeiNew0417
        ObjStrNewJidoshaZeiWork(418) = ObjCnStrJidoshaZeiNew0418
        ObjStrNewJidoshaZeiWork(419) = ObjCnStrJidoshaZeiNew0419
        ObjStrNewJidoshaZeiWork(420) = ObjCnStrJidoshaZeiNew0420

        ObjStrNewJidoshaZeiWork(421) = ObjCnStrJidoshaZeiNew0421
        ObjStrNewJidoshaZeiWork(422) = ObjCnStrJidoshaZeiNew0422
        ObjStrNewJidoshaZeiWork(423) = ObjCnStrJidoshaZeiNew0423
        ObjStrNewJidoshaZeiWork(424) = ObjCnStrJidoshaZeiNew0424
        ObjStrNewJidoshaZeiWork(425) = ObjCnStrJidoshaZeiNew0425
        ObjStrNewJidoshaZeiWork(426) = ObjCnStrJidoshaZeiNew0426
        ObjStrNewJidoshaZeiWork(427) = ObjCnStrJidoshaZeiNew0427
        ObjStrNewJidoshaZeiWork(428) = ObjCnStrJidoshaZeiNew0428
        ObjStrNewJidoshaZeiWork(429) = ObjCnStrJidoshaZeiNew0429
        ObjStrNewJidoshaZeiWork(430) = ObjCnStrJidoshaZeiNew0430
        ObjStrNewJidoshaZeiWork(431) = ObjCnStrJidoshaZeiNew0431
        ObjStrNewJidoshaZeiWork(432) = ObjCnStrJidoshaZeiNew0432
        ObjStrNewJidoshaZeiWork(433) = ObjCnStrJidoshaZeiNew0433
        ObjStrNewJidoshaZeiWork(434) = ObjCnStrJidoshaZeiNew0434
        ObjStrNewJidoshaZeiWork(435) = ObjCnStrJidoshaZeiNew0435
        ObjStrNewJidoshaZeiWork(436) = ObjCnStrJidoshaZeiNew0436
        ObjStrNewJidoshaZeiWork(437) = ObjCnStrJidoshaZeiNew0437
        ObjStrNewJidoshaZeiWork(438) = ObjCnStrJidoshaZeiNew0438
        ObjStrNewJidoshaZeiWork(439) = ObjCnStrJidoshaZeiNew0439
        ObjStrNewJidoshaZeiWork(440) = ObjCnStrJidoshaZeiNew0440

        ObjStrNewJidoshaZeiWork(441) = ObjCnStrJidoshaZeiNew0441
        ObjStrNewJidoshaZeiWork(442) = ObjCnStrJidoshaZeiNew0442
        ObjStrNewJidoshaZeiWork(443) = ObjCnStrJidoshaZeiNew0443
        ObjStrNewJidoshaZeiWork(444) = ObjCnStrJidoshaZeiNew0444
        ObjStrNewJidoshaZeiWork(445) = ObjCnStrJidoshaZeiNew0445
        ObjStrNewJidoshaZeiWork(446) = ObjCnStrJidoshaZeiNew0446
        ObjStrNewJidoshaZeiWork(447) = ObjCnStrJidoshaZeiNew0447
        ObjStrNewJidoshaZeiWork(448) = ObjCnStrJidoshaZeiNew0448
        ObjStrNewJidoshaZeiWork(449) = ObjCnStrJidoshaZeiNew0449
        ' New0450 is at index 450. Old0450 is at 105 in the old table (450 − 345), and the old
        ' table's index 450 holds Old0346.
        ObjStrNewJidoshaZeiWork(450) = ObjCnStrJidoshaZeiNew0450
        ObjStrNewJidoshaZeiWork(451) = ObjCnStrJidoshaZeiNew0451
        ObjStrNewJidoshaZeiWork(452) = ObjCnStrJidoshaZeiNew0452
        ObjStrNewJidoshaZeiWork(453) = ObjCnStrJidoshaZeiNew0453
        ObjStrNewJidoshaZeiWork(454) = ObjCnStrJidoshaZeiNew0454
        ObjStrNewJidoshaZeiWork(455) = ObjCnStrJidoshaZeiNew0455
        ObjStrNewJidoshaZeiWork(456) = ObjCnStrJidoshaZeiNew0456
        ObjStrNewJidoshaZeiWork(457) = ObjCnStrJidoshaZeiNew0457
        ObjStrNewJidoshaZeiWork(458) = ObjCnStrJidoshaZeiNew0458
        ObjStrNewJidoshaZeiWork(459) = ObjCnStrJidoshaZeiNew0459
        ObjStrNewJidoshaZeiWork(460) = ObjCnStrJidoshaZeiNew0460

        ObjStrNewJidoshaZeiWork(461) = ObjCnStrJidoshaZeiNew0461
        ObjStrNewJidoshaZeiWork(462) = ObjCnStrJidoshaZeiNew0462
        ObjStrNewJidoshaZeiWork(463) = ObjCnStrJidoshaZeiNew0463
        ObjStrNewJidoshaZeiWork(464) = ObjCnStrJidoshaZeiNew0464
        ObjStrNewJidoshaZeiWork(465) = ObjCnStrJidoshaZeiNew0465
        ObjStrNewJidoshaZeiWork(466) = ObjCnStrJidoshaZeiNew0466
        ObjStrNewJidoshaZeiWork(467) = ObjCnStrJidoshaZeiNew0467
        ObjStrNewJidoshaZeiWork(468) = ObjCnStrJidoshaZeiNew0468
        ObjStrNewJidoshaZeiWork(469) = ObjCnStrJidoshaZeiNew0469
        ObjStrNewJidoshaZeiWork(470) = ObjCnStrJidoshaZeiNew0470
        ObjStrNewJidoshaZeiWork(471) = ObjCnStrJidoshaZeiNew0471
        ObjStrNewJidoshaZeiWork(472) = ObjCnStrJidoshaZeiNew0472
        ObjStrNewJidoshaZeiWork(473) = ObjCnStrJidoshaZeiNew0473
        ObjStrNewJidoshaZeiWork(474) = ObjCnStrJidoshaZeiNew0474
        ObjStrNewJidoshaZeiWork(475) = ObjCnStrJidoshaZeiNew0475
        ObjStrNewJidoshaZeiWork(476) = ObjCnStrJidoshaZeiNew0476
        ObjStrNewJidoshaZeiWork(477) = ObjCnStrJidoshaZeiNew0477
        ObjStrNewJidoshaZeiWork(478) = ObjCnStrJidoshaZeiNew0478
        ObjStrNewJidoshaZeiWork(479) = ObjCnStrJidoshaZeiNew0479
        ObjStrNewJidoshaZeiWork(480) = ObjCnStrJidoshaZeiNew0480

        ObjStrNewJidoshaZeiWork(481) = ObjCnStrJidoshaZeiNew0481
        ObjStrNewJidoshaZeiWork(482) = ObjCnStrJidoshaZeiNew0482
        ObjStrNewJidoshaZeiWork(483) = ObjCnStrJidoshaZeiNew0483
        ObjStrNewJidoshaZeiWork(484) = ObjCnStrJidoshaZeiNew0484
        ' If ObjIntCntOLD held 485, the write just below would run after this line and replace
        ' New0485 with New0486, leaving slot 486 at its default. The old-table write through
        ' ObjIntCntOLD has already succeeded by the time control gets here, so that variable then
        ' held a value from 0 to 486. While it keeps that value, this write cannot reach the
        ' literal slots 487 to 549.
        ObjStrNewJidoshaZeiWork(485) = ObjCnStrJidoshaZeiNew0485
        ' This slot of the new table is written through ObjIntCntOLD, the same variable that
        ' closes the old table. New0486 reaches slot 486 only while ObjIntCntOLD equals 486. Any
        ' other value overwrites another new entry and leaves slot 486 at its default, or throws
        ' IndexOutOfRangeException if it is outside 0 to 549. A change to ObjIntCntOLD therefore
        ' moves this write as well as the last old one.
        ObjStrNewJidoshaZeiWork(ObjIntCntOLD) = ObjCnStrJidoshaZeiNew0486
        ' After the variable-indexed slot, the literal indexes resume at 487 and keep slot n
        ' holding New n up to 548.
        ObjStrNewJidoshaZeiWork(487) = ObjCnStrJidoshaZeiNew0487
        ' Index 488 and every index above it exist only in the new table. The old table's upper
        ' bound is 486, so reading it at 488 throws IndexOutOfRangeException. Old0488 itself is at
        ' slot 85 of the old table (488 − 403).
        ObjStrNewJidoshaZeiWork(488) = ObjCnStrJidoshaZeiNew0488
        ObjStrNewJidoshaZeiWork(489) = ObjCnStrJidoshaZeiNew0489
        ObjStrNewJidoshaZeiWork(490) = ObjCnStrJidoshaZeiNew0490
        ObjStrNewJidoshaZeiWork(491) = ObjCnStrJidoshaZeiNew0491
        ObjStrNewJidoshaZeiWork(492) = ObjCnStrJidoshaZeiNew0492
        ObjStrNewJidoshaZeiWork(493) = ObjCnStrJidoshaZeiNew0493
        ObjStrNewJidoshaZeiWork(494) = ObjCnStrJidoshaZeiNew0494
        ObjStrNewJidoshaZeiWork(495) = ObjCnStrJidoshaZeiNew0495
        ObjStrNewJidoshaZeiWork(496) = ObjCnStrJidoshaZeiNew0496
        ObjStrNewJidoshaZeiWork(497) = ObjCnStrJidoshaZeiNew0497
        ObjStrNewJidoshaZeiWork(498) = ObjCnStrJidoshaZeiNew0498
        ObjStrNewJidoshaZeiWork(499) = ObjCnStrJidoshaZeiNew0499
        ' No old line names a suffix above 0496, so New0500 has no same-numbered old entry. The
        ' same holds for every constant from New0497 to New0549. It also holds for New0093 and the
        ' nine other numbers the old table leaves out.
        ObjStrNewJidoshaZeiWork(500) = ObjCnStrJidoshaZeiNew0500

        ObjStrNewJidoshaZeiWork(501) = ObjCnStrJidoshaZeiNew0501
        ObjStrNewJidoshaZeiWork(502) = ObjCnStrJidoshaZeiNew0502
        ObjStrNewJidoshaZeiWork(503) = ObjCnStrJidoshaZeiNew0503
        ObjStrNewJidoshaZeiWork(504) = ObjCnStrJidoshaZeiNew0504
        ObjStrNewJidoshaZeiWork(505) = ObjCnStrJidoshaZeiNew0505
        ObjStrNewJidoshaZeiWork(506) = ObjCnStrJidoshaZeiNew0506
        ObjStrNewJidoshaZeiWork(507) = ObjCnStrJidoshaZeiNew0507
        ObjStrNewJidoshaZeiWork(508) = ObjCnStrJidoshaZeiNew0508
        ObjStrNewJidoshaZeiWork(509) = ObjCnStrJidoshaZeiNew0509
        ObjStrNewJidoshaZeiWork(510) = ObjCnStrJidoshaZeiNew0510
        ObjStrNewJidoshaZeiWork(511) = ObjCnStrJidoshaZeiNew0511
        ObjStrNewJidoshaZeiWork(512) = ObjCnStrJidoshaZeiNew0512
        ObjStrNewJidoshaZeiWork(513) = ObjCnStrJidoshaZeiNew0513
        ObjStrNewJidoshaZeiWork(514) = ObjCnStrJidoshaZeiNew0514
        ObjStrNewJidoshaZeiWork(515) = ObjCnStrJidoshaZeiNew0515
        ObjStrNewJidoshaZeiWork(516) = ObjCnStrJidoshaZeiNew0516
        ObjStrNewJidoshaZeiWork(517) = ObjCnStrJidoshaZeiNew0517
        ObjStrNewJidoshaZeiWork(518) = ObjCnStrJidoshaZeiNew0518
        ObjStrNewJidoshaZeiWork(519) = ObjCnStrJidoshaZeiNew0519
        ObjStrNewJidoshaZeiWork(520) = ObjCnStrJidoshaZeiNew0520

        ObjStrNewJidoshaZeiWork(521) = ObjCnStrJidoshaZeiNew0521
        ObjStrNewJidoshaZeiWork(522) = ObjCnStrJidoshaZeiNew0522
        ObjStrNewJidoshaZeiWork(523) = ObjCnStrJidoshaZeiNew0523
        ObjStrNewJidoshaZeiWork(524) = ObjCnStrJidoshaZeiNew0524
        ObjStrNewJidoshaZeiWork(525) = ObjCnStrJidoshaZeiNew0525
        ObjStrNewJidoshaZeiWork(526) = ObjCnStrJidoshaZeiNew0526
        ObjStrNewJidoshaZeiWork(527) = ObjCnStrJidoshaZeiNew0527
        ObjStrNewJidoshaZeiWork(528) = ObjCnStrJidoshaZeiNew0528
        ObjStrNewJidoshaZeiWork(529) = ObjCnStrJidoshaZeiNew0529
        ObjStrNewJidoshaZeiWork(530) = ObjCnStrJidoshaZeiNew0530
        ObjStrNewJidoshaZeiWork(531) = ObjCnStrJidoshaZeiNew0531
        ObjStrNewJidoshaZeiWork(532) = ObjCnStrJidoshaZeiNew0532
        ObjStrNewJidoshaZeiWork(533) = ObjCnStrJidoshaZeiNew0533
        ObjStrNewJidoshaZeiWork(534) = ObjCnStrJidoshaZeiNew0534
        ObjStrNewJidoshaZeiWork(535) = ObjCnStrJidoshaZeiNew0535
        ObjStrNewJidoshaZeiWork(536) = ObjCnStrJidoshaZeiNew0536
        ObjStrNewJidoshaZeiWork(537) = ObjCnStrJidoshaZeiNew0537
        ObjStrNewJidoshaZeiWork(538) = ObjCnStrJidoshaZeiNew0538
        ObjStrNewJidoshaZeiWork(539) = ObjCnStrJidoshaZeiNew0539
        ObjStrNewJidoshaZeiWork(540) = ObjCnStrJidoshaZeiNew0540

        ObjStrNewJidoshaZeiWork(541) = ObjCnStrJidoshaZeiNew0541
        ObjStrNewJidoshaZeiWork(542) = ObjCnStrJidoshaZeiNew0542
        ObjStrNewJidoshaZeiWork(543) = ObjCnStrJidoshaZeiNew0543
        ObjStrNewJidoshaZeiWork(544) = ObjCnStrJidoshaZeiNew0544
        ObjStrNewJidoshaZeiWork(545) = ObjCnStrJidoshaZeiNew0545
        ObjStrNewJidoshaZeiWork(546) = ObjCnStrJidoshaZeiNew0546
        ObjStrNewJidoshaZeiWork(547) = ObjCnStrJidoshaZeiNew0547
        ' If ObjIntCntNew held 548, the write below would run after this line and replace New0548
        ' with New0549, leaving slot 549 at its default. A value of 486 would replace New0486,
        ' written just before through ObjIntCntOLD. A value of 0 would put New0549 into index 0,
        ' the one slot no literal line touches.
        ObjStrNewJidoshaZeiWork(548) = ObjCnStrJidoshaZeiNew0548
        ' The last new slot is written through ObjIntCntNew. New0549 reaches slot 549, the upper
        ' bound set at the ReDim for this table, only while ObjIntCntNew holds 549. A smaller
        ' value overwrites an earlier entry and leaves slot 549 at its default. A larger or
        ' negative value throws IndexOutOfRangeException.
        ObjStrNewJidoshaZeiWork(ObjIntCntNew) = ObjCnStrJidoshaZeiNew0549

    End Sub

End Class
