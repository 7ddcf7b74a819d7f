' Option Compare Text makes any string comparison in this file ignore case and use text sort
' order. The module keeps one large record as many parallel module-level arrays that share one
' index: parts rows, vehicle data, prices and taxes, fees, insurance, payment plan, trade-in
' vehicle, customer, documents and equipment. S_WorkInit puts a single index back to its starting
' values. S_WorkCopy overwrites one index with the values at another, so a caller can duplicate or
' move a record without touching each field. Both routines walk the same indexed fields in nearly
' the same order. A few plain, non-array fields and the change flag are reset only by S_WorkInit.
Option Compare Text

Partial Module MjVariable
	'【　WorkCellの初期化ルーチン　】

	Public Sub S_WorkInit(ByVal InIntTargetIndex As Integer)

		' Resets the record at InIntTargetIndex to its starting values. The index must lie within
		' the bounds of every per-record array, or the first assignment below throws
		' IndexOutOfRangeException. Not every field starts empty: the quotation date is today,
		' formatted with P_DateFormat(4, ...); the new/used flag comes from
		' P_GetPrintMarginInfo(10); doors start at 4 and displacement at "0.00". Every tax rate
		' starts at PubCDbl税率, the tax handling mode at PubPubIntC税処理 and the rounding mode at
		' PubIntPubIntC端数処理. A
		' field added to the record needs a default here and a copy line in S_WorkCopy, or that
		' field carries stale data from a previous use.
		Dim IntFor1 As Integer					'ループカウンタ

		'部品情報
		For IntFor1 = 0 To 17
			' The five PubStrFusokuhin arrays are cleared together for each of the 18 rows (0
			' through 17), so a row never mixes values from an old use with a new one. The second
			' dimension of each array needs an upper bound of at least 17, or the loop throws
			' before it finishes.
			PubStrFusokuhinNm(InIntTargetIndex, IntFor1) = ""
			' This column and the three below it start at 0, while the first column starts as an
			' empty string. Code that tests a row for "empty" has to allow for both kinds of start
			' value.
			PubStrFusokuhinCD(InIntTargetIndex, IntFor1) = 0
			PubStrFusokuhinSU(InIntTargetIndex, IntFor1) = 0
			PubStrFusokuhinUnitPrice(InIntTargetIndex, IntFor1) = 0
			' The loop always clears all 18 rows, even ones the previous record never filled, so
			' the row count needs no tracking.
			PubStrFusokuhinMeisaiKin(InIntTargetIndex, IntFor1) = 0
		Next IntFor1

		'注文番号
		PubStr注文番号(InIntTargetIndex) = ""
		'見積日付
		PubStr見積日付(InIntTargetIndex) = MidaVoStringProc.P_DateFormat(4, Today)
		'注文日付
		PubStr注文日付(InIntTargetIndex) = ""
		'新中区分
		PubStr新中区分(InIntTargetIndex) = MidaVoTranslator.P_GetPrintMarginInfo(10)
		'参照車両KEY
		PubInt参照車両KEY(InIntTargetIndex) = 0
		'車名
		PubStr車名(InIntTargetIndex) = ""
		'車種
		PubStr車種(InIntTargetIndex) = ""
		'グレード
		PubStrグレード(InIntTargetIndex) = ""
		'型式
		PubStr型式(InIntTargetIndex) = ""
		'装備品
		PubStr装備品(InIntTargetIndex) = ""
		'ドア
		PubIntドア(InIntTargetIndex) = 4
		'排気量
		PubStr排気量(InIntTargetIndex) = "0.00"
		'排気量単位
		PubStr排気量単位(InIntTargetIndex) = MidaVoTranslator.P_TransGetInitHaikiryo()
		'変速機
		PubStr変速器(InIntTargetIndex) = ""
		'陸運局
		PubStr陸運局(InIntTargetIndex) = ""
		'番号1
		PubStr番号1(InIntTargetIndex) = ""
		'記号
		PubStr記号(InIntTargetIndex) = ""
		'番号2
		PubStr番号2(InIntTargetIndex) = ""
		'使用
		PubStr仕様区分(InIntTargetIndex) = ""
		'点検記録簿有無
		PubStr点検記録簿有無(InIntTargetIndex) = "2"
        'Re.I3の対応
		'整備区分
		PubStrShuHukuUmu(InIntTargetIndex) = "2"
		'年式
		PubStr元号(InIntTargetIndex) = "2"
		'年式詳細
		PubStrNenshiki_Keishiki(InIntTargetIndex) = ""
		'車台ＮＯ
		PubStr車台番号(InIntTargetIndex) = ""
		'希望納期
		PubStr希望納期(InIntTargetIndex) = ""
		'車庫から試験場までの距離
		PubStrSokoKyori(InIntTargetIndex) = ""
		'塗色
		PubStr塗色(InIntTargetIndex) = ""
		'車検期限
		PubStr車検有効期限(InIntTargetIndex) = ""
		'車両本体金額
		PubDecSharyoHontaiKin(InIntTargetIndex) = 0
		'予備1
		PubStr予備1(InIntTargetIndex) = ""
		'予備1金額
		PubDecYobi1Kin(InIntTargetIndex) = 0
		'車両本体消費税率
		PubDblSharyoHontaiTaxRitsu(InIntTargetIndex) = PubCDbl税率
		'車両本体課税対象金額
		PubDecSahryoHontaiKazeiTaishoKin(InIntTargetIndex) = 0
		'車両本体消費税額
		PubDecSharyoHontaiTaxKin(InIntTargetIndex) = 0
		'附属品消費税率
		PubDblFuzokuhinTaxRitsu(InIntTargetIndex) = PubCDbl税率
		'附属品金額
		PubDecFuzokuhinKin(InIntTargetIndex) = 0
		'附属品税額
		PubDecFuzokuhinTaxKin(InIntTargetIndex) = 0
		'特別仕様書消費税率
		PubDblTokubetsuTaxRitsu(InIntTargetIndex) = PubCDbl税率
		'特別仕様書金額
		PubDecTokubetsuKin(InIntTargetIndex) = 0
		'特別仕様書消費税額
		PubDecTokubetsuTaxKin(InIntTargetIndex) = 0
		'予備2
		PubStr予備2(InIntTargetIndex) = ""
		'予備2金額
		PubDecYobi2Money(InIntTargetIndex) = 0
		'予備2消費税額
		PubDecYobi2TaxKin(InIntTargetIndex) = 0
		'予備2消費税率
		PubDblYobi2TaxRitsu(InIntTargetIndex) = PubCDbl税率
		'現金販売価格金額
		PubDecGenkinHanbaiKakakuKin(InIntTargetIndex) = 0
		'検査登録代行手数料
		PubDecKensaTorokuDaikoHiyo(InIntTargetIndex) = 0
		'車庫証明代行手数料
		PubDecShakoShomeiDaikoHiyo(InIntTargetIndex) = 0
		'納車費用
		PubDecNoshaHiyo(InIntTargetIndex) = 0
		'下取車預り手数料
		PubDecShitadorishaDaikoHiyo(InIntTargetIndex) = 0
		'下取車査定料
		PubDecShitadoriSateiryo(InIntTargetIndex) = 0
		'車両本体課税対象費用額
		PubDecShokeihiKazeiYobiKin1(InIntTargetIndex) = 0
		'車両本体消費税率(消費税対象外課税)２
		PubStrShokeihiKazeiYobiNm2(InIntTargetIndex) = ""
		'車両本体課税対象費用額
		PubDecShokeihiKazeiYobiKin2(InIntTargetIndex) = 0
		'車両本体消費税率(消費税対象外課税)３
		PubStrShokeihiKazeiYobiNm3(InIntTargetIndex) = ""
		'車両本体課税対象費用額
		PubDecShokeihiKazeiYobiKin3(InIntTargetIndex) = 0
		'車両本体消費税率(消費税対象外課税)４
		PubStrShokeihiKazeiYobiNm4(InIntTargetIndex) = ""
		'車両本体課税対象費用額
		PubDecShokeihiKazeiYobiKin4(InIntTargetIndex) = 0
		'車両本体消費税率(消費税対象外課税)１
		PubStrShokeihiKazeiYobiNm1(InIntTargetIndex) = ""
		'消費税率
		PubDblShohiyouKazeiTaxRitsu(InIntTargetIndex) = PubCDbl税率
		'消費税額
		PubDecShohiyoKazeiTaxKin(InIntTargetIndex) = 0
		'消費税額
		PubDecShohiyoKazeiTotalKin(InIntTargetIndex) = 0
		'検査登録
		PubDec検査登録(InIntTargetIndex) = 0
		'車庫証明
		PubDec車庫証明(InIntTargetIndex) = 0
		'下取り預り
		PubDec下取車預法定費用(InIntTargetIndex) = 0
		'非課税他1名称
		PubStr非課税他1名称(InIntTargetIndex) = ""
		'非課税他1金額
		PubDec非課税他1(InIntTargetIndex) = 0
		'非課税他2名称
		PubStr非課税他2名称(InIntTargetIndex) = ""
		'非課税他2金額
		PubDec非課税他2(InIntTargetIndex) = 0
		'非課税他3名称
		PubStr非課税他3名称(InIntTargetIndex) = ""
		'非課税他3金額
		PubDec非課税他3(InIntTargetIndex) = 0
		'非課税他4名称
		PubStr非課税他4名称(InIntTargetIndex) = ""
		'非課税他4金額
		PubDec非課税他4(InIntTargetIndex) = 0
		'消費税課税計
		PubDecShohiyoHikazeiTotalKin(InIntTargetIndex) = 0
		'自動車税開始月
		PubInt自動車税開始月(InIntTargetIndex) = 0
		'自動車税額
		PubDec自動車税額(InIntTargetIndex) = 0
		'自動車取得税
		PubDec自動車取得税(InIntTargetIndex) = 0
		'自動車重量税
		PubDec自動車重量税(InIntTargetIndex) = 0
		'下取車未納自動車税
		PubDec下取車未納自動車税(InIntTargetIndex) = 0
		'自賠責保険料
		PubDec自賠責保険料(InIntTargetIndex) = 0
		'自賠責保険月数
		PubDec自賠責保険月数(InIntTargetIndex) = 0
		'ＪＡＦ
		PubDecJAF(InIntTargetIndex) = 0
		'任意保険種類
		PubStr任意保険種類(InIntTargetIndex) = ""
		'任意車両免責金額
		PubDec任意車両免責(InIntTargetIndex) = 0
		'任意車両種類
		PubInt任意車両種類(InIntTargetIndex) = 0
		'任意車両保険金額
		PubDec任意車両保険金(InIntTargetIndex) = 0
		'任意保険用年齢
		PubStr任意保険年齢(InIntTargetIndex) = ""
		'任意対人区分
		PubStr任意対人区分(InIntTargetIndex) = ""
		'任意対人種類
		PubInt任意対人種類(InIntTargetIndex) = 0
		'任意対人保険金額
		PubDec任意対人保険金(InIntTargetIndex) = 0
		'任意対物区分
		PubStr任意対物区分(InIntTargetIndex) = ""
		'任意対物免責
		PubDec任意対物免責(InIntTargetIndex) = 0
		'任意対物種類
		PubInt任意対物種類(InIntTargetIndex) = 0
		'任意対物保険金額
		PubDec任意対物保険金(InIntTargetIndex) = 0
		'任意搭乗者保険種類
		PubInt任意搭乗者種類(InIntTargetIndex) = 0
		'任意搭乗者保険金額
		PubDec任意搭乗者保険金(InIntTargetIndex) = 0
		'任意保険金額
		PubDecW任意保険金合計(InIntTargetIndex) = 0
		'消費税込みオールトータル金額
		PubDecShohiyoAllTotalKin(InIntTargetIndex) = 0
		'税掛かりオールトータル金額
		PubDecTaxAllTotalKin(InIntTargetIndex) = 0
		'総合計金額
		PubDecSogokeiKin(InIntTargetIndex) = 0
		'現金
		PubDecW現金(InIntTargetIndex) = 0
		'申込金
		PubDecW申込金(InIntTargetIndex) = 0
		'申込金日付
		PubStr申込金日付(InIntTargetIndex) = ""
		'下取車査定額金額
		PubDecW下取車査定額(InIntTargetIndex) = 0
		'下取車価格
		PubDecW下取車価格(InIntTargetIndex) = 0
		'課税事業者区分
		PubStr課税事業者区分(InIntTargetIndex) = "0"
		'下取車消費税額
		PubDecShitadorishaTaxKin(InIntTargetIndex) = 0
		'下取車残債額
		PubDecW下取車残債額(InIntTargetIndex) = 0
		'頭金合計
		PubDecW頭金合計(InIntTargetIndex) = 0
		'割賦元金
		PubDecW割賦元金(InIntTargetIndex) = 0
		'割賦手数料
		PubDecW割賦手数料(InIntTargetIndex) = 0
		'支払条件予備
		PubStrW支払条件予備(InIntTargetIndex) = ""
		'ご予算
		PubDecWご予算(InIntTargetIndex) = 0
		'支払金額
		PubDecW支払金合計(InIntTargetIndex) = 0
		'支払回数
		PubIntW支払回数(InIntTargetIndex) = 0
		'手数料率
		PubDblW手数料率(InIntTargetIndex) = 0
		'第１回分割支払金額
		PubDecW第1回分割支払金(InIntTargetIndex) = 0
		'第１支払回数
		PubIntW第1回分割支払回数(InIntTargetIndex) = 0
		'第２回分割支払金額
		PubDecW第2回分割支払金(InIntTargetIndex) = 0
		'第２支払回数
		PubIntW第2回分割支払回数(InIntTargetIndex) = 0
		'賞与等名目分割支払金額
		PubDecW賞与月加算分割支払金(InIntTargetIndex) = 0
		'賞与等名目支払回数
		PubIntW賞与月加算分割支払回数(InIntTargetIndex) = 0
		'支払方法区分
		PubStrW支払方法区分(InIntTargetIndex) = ""
		'支払区分
		Dim StrBasePay As String = MidaVoFunc.P_RegistryGet("L001", "1")
		' A space is appended before trimming, so a Nothing result from the registry read becomes
		' "" rather than failing. IsNumeric("") is False, which sends a missing or blank value to
		' the fallback below. For example, a stored "2" becomes "2 ", trims to "2" and passes the
		' check; "abc" or "" fails it.
		If IsNumeric(Trim(StrBasePay & Space(1))) Then
			' Fix drops any fractional part before the Integer conversion. For example, "2" gives
			' 2 and "2.9" gives 2. Fix works on the untrimmed string, which converts the same way
			' because the check above has already shown it is numeric. A numeric value outside the
			' Integer range still passes IsNumeric, but then makes CInt throw OverflowException.
			PubIntW分割払種類(InIntTargetIndex) = CInt(Fix(StrBasePay))
		Else
			' When the stored value is absent, blank or not numeric, the payment type starts at 1.
			' This value is chosen independently of the calculation type, which is also set to 1
			' further down.
			PubIntW分割払種類(InIntTargetIndex) = 1
		End If
		'支払回数
		PubIntW支払回数2(InIntTargetIndex) = 0
		'支払開始日付
		PubStrW支払開始日付(InIntTargetIndex) = ""
		'支払満了日付
		PubStrW支払満了日付(InIntTargetIndex) = ""
		'支払日
		PubStrW支払日(InIntTargetIndex) = 0
		'金融機関名
		PubStrW金融機関名(InIntTargetIndex) = ""
		'金融機関支店名
		PubStrW金融機関支店名(InIntTargetIndex) = ""
		'ボーナス返済月1
		PubIntWボーナス返済月1(InIntTargetIndex) = 0
		'ボーナス返済月2
		PubIntボーナス返済月2(InIntTargetIndex) = 0
		'割賦計算区分
		PubIntW割賦計算区分(InIntTargetIndex) = 1
		'下取車名
		PubStr下取車名(InIntTargetIndex) = ""
		'下取車車種
		PubStr下取車種(InIntTargetIndex) = ""
		'下取車年式元号
		PubStr下取車年式元号(InIntTargetIndex) = "0"
		'下取車年式
		PubStr下取車年式(InIntTargetIndex) = ""
		'下取車型式
		PubStr下取車型式(InIntTargetIndex) = ""
		'下取車車台番号
		PubStr下取車車台番号(InIntTargetIndex) = ""
		'下取車陸運局
		PubStr下取車陸運局(InIntTargetIndex) = ""
		'下取車番号1
		PubStr下取車番号1(InIntTargetIndex) = ""
		'下取車記号
		PubStr下取車記号(InIntTargetIndex) = ""
		'下取車番号2
		PubStr下取車番号2(InIntTargetIndex) = ""
		'下取車走行距離
		PubInt下取車走行距離(InIntTargetIndex) = 0
		'下取車査定日
		PubStr下取車査定日(InIntTargetIndex) = ""
		'下取車車検満了日
		PubStr下取車車検満了日(InIntTargetIndex) = ""
		'下取車所有者
		PubStrW下取車所有者名(InIntTargetIndex) = ""
		'下取車使用者
		PubStrW下取車使用者名(InIntTargetIndex) = ""
		'下取車残債支払方法
		PubStrW下取車残債支払方法(InIntTargetIndex) = ""
		'下取車自賠責未経過額
		PubDecW下取車自賠責未経過額(InIntTargetIndex) = 0
		'下取車自動車税未経過額
		PubDecW下取車自動車税未経過額(InIntTargetIndex) = 0
		'下取車リサイクル料金
		PubDecShitadoriRecycleKin(InIntTargetIndex) = 0
		' The trade-in tax rate starts at PubCDbl税率, like every other tax-rate slot in the record.
		' S_WorkCopy copies this field earlier in its list, next to the trade-in tax amount. The
		' order does not matter because no assignment in either routine reads another field of the
		' target record.
		PubDblShitadorishaTaxRitsu(InIntTargetIndex) = PubCDbl税率
		'登録名義人
		PubStrW登録名義人(InIntTargetIndex) = ""
		'登録名義人郵便番号
		PubStrW登録名義人_POST_NO(InIntTargetIndex) = ""
		'登録名義人住所
		PubStrW登録名義人住所(InIntTargetIndex) = ""
		'紹介者名
		PubStrW紹介者名(InIntTargetIndex) = ""
		'紹介者郵便番号
		PubStrW紹介者_POST_NO(InIntTargetIndex) = ""
		'紹介者住所
		PubStrW紹介者住所(InIntTargetIndex) = ""
		'備考
		PubStrW備考(InIntTargetIndex) = ""
		'印鑑証明書
		PubIntW印鑑証明書(InIntTargetIndex) = 0
		'住民票
		PubIntW住民票(InIntTargetIndex) = 0
		'下取車納税証明
		PubIntW下取車納税証明(InIntTargetIndex) = 0
		'保証人印鑑証明
		PubIntW保証人印鑑証明(InIntTargetIndex) = 0
		'自認書承諾書
		PubIntW自認書_承諾書(InIntTargetIndex) = 0
		'委任状
		PubIntW委任状(InIntTargetIndex) = 0
		'譲渡証明
		PubIntW譲渡証明(InIntTargetIndex) = 0
		'担当者
		PubStrW担当者(InIntTargetIndex) = ""
		'顧客番号
		PubIntW顧客番号(InIntTargetIndex) = 0
		'氏名
		PubStrW氏名(InIntTargetIndex) = ""
		' The kana name is cleared together with the name just above, so the two never describe
		' different people after a reset.
		PubStrW氏名カナ(InIntTargetIndex) = ""
		'郵便番号
		PubStrW郵便番号(InIntTargetIndex) = ""
		'住所1
		PubStrW住所1(InIntTargetIndex) = ""
		'住所2
		PubStrW住所2(InIntTargetIndex) = ""
		'電話番号
		PubStrW電話番号(InIntTargetIndex) = ""
		'FAX番号
		PubStrWFAX番号(InIntTargetIndex) = ""
		'売上日付
		PubStrW売上日付(InIntTargetIndex) = ""
		' Both deposit-date fields start empty, not as today's date. Only the quotation date is
		' filled in at initialisation.
		PubStrW割賦元金入金日付(InIntTargetIndex) = ""
		' This field carries no Pub...W prefix, unlike its neighbour, but it is still indexed by
		' record and reset the same way.
		PubStr現金入金日付(InIntTargetIndex) = ""
		'入金完了日付
		PubStrW入金完了日付(InIntTargetIndex) = ""
		'ＯＰエアコン
		PubStrWE_AC(InIntTargetIndex) = ""
		'ABS
		PubStrWE_ABS(InIntTargetIndex) = ""
		'パワーステアリング
		PubStrWE_PS(InIntTargetIndex) = ""
		'パワーウィンドウ
		PubStrWE_PW(InIntTargetIndex) = ""
		'エアバック
		PubStrWE_AW(InIntTargetIndex) = ""
		'集中ロック
		PubStrWE_ST(InIntTargetIndex) = ""
		'テレビ
		PubStrWE_TV(InIntTargetIndex) = ""
		'アンブレーキ
		PubStrWE_AB(InIntTargetIndex) = ""
		' PubStrWE_FOG is reset to an empty string like every other PubStrWE_ equipment field in
		' this block. Any code that tests these fields sees an unset value until a user sets it.
		PubStrWE_FOG(InIntTargetIndex) = ""
		'その他装備Ａ
		PubStrWE_1(InIntTargetIndex) = ""
		'その他装備Ｂ
		PubStrWE_2(InIntTargetIndex) = ""
		'その他装備Ｃ
		PubStrWE_3(InIntTargetIndex) = ""
		'型式指定番号
		PubStr型式指定番号(InIntTargetIndex) = ""
		'類別
		PubStrW類別(InIntTargetIndex) = ""
		'担当者CODE
		PubInt担当者CODE(InIntTargetIndex) = 0
		'割賦契約NO
		PubStrW割賦契約NO(InIntTargetIndex) = ""
		'下取車引取日付
		PubStrW下取車引取日付(InIntTargetIndex) = ""
		'割賦バックマージン
		PubDec割賦バックマージン(InIntTargetIndex) = 0
		' This count starts at 0, the same as the other count fields in the payment block above.
		PubIntW賞与通常回数(InIntTargetIndex) = 0
		' This flag starts as an empty string rather than 0. Code that reads it should treat "" as
		' the value of an untouched record.
		PubDecW現金入金有無FLG(InIntTargetIndex) = ""
		'自動車種別
		PubStrW自動車種別(InIntTargetIndex) = ""
		'用途
		PubStrW用途(InIntTargetIndex) = ""
		'自家・事業区分
		PubStrW自家_事業区分(InIntTargetIndex) = ""
		'最大積載量
		PubIntW最大積載量(InIntTargetIndex) = 0
		'車両総重量１
		PubIntW車両総重量1(InIntTargetIndex) = 0
		'車両総重量２
		PubIntW車両総重量2(InIntTargetIndex) = 0
		'乗車定員１
		PubInt乗車定員1(InIntTargetIndex) = 0
		'乗車定員２
		PubInt乗車定員2(InIntTargetIndex) = 0

		'消費税率
		PubDbl税率(InIntTargetIndex) = PubCDbl税率
		'消費税処理
		PubInt税処理(InIntTargetIndex) = PubPubIntC税処理
		'端数処理
		PubInt端数処理(InIntTargetIndex) = PubIntPubIntC端数処理
		' From here on the fields are single values, not arrays. Resetting any one index therefore
		' also clears these creation and update stamps for the whole module, not just for the
		' record at InIntTargetIndex.
		PubStrW作成日付 = ""
		' The creator field is cleared together with the creation date, so the two are never left
		' out of step after a reset.
		PubStrW作成者 = ""
		' The update date is likewise a shared value, not a per-record one.
		PubStrW更新日付 = ""
		' The updater field is cleared along with the update date above it.
		PubStrW更新者 = ""
		' The change flag is cleared last, so a freshly reset record counts as unchanged.
		' S_WorkCopy never assigns this flag or the four stamps above, so after a copy they keep
		' whatever values they had before.
		PubBlnChangeFlg = False
	End Sub
	'【ＣＥＬＬ間のコピールーチン】

	Public Sub S_WorkCopy(ByVal InIntSourceIndex As Integer, ByVal InIntTargetIndex As Integer)

		' Both indices must lie within every per-record array, or the first assignment throws. If
		' the source equals the target, each field is assigned to itself and nothing changes.
		' Every indexed field that S_WorkInit resets is assigned here as well, so the target needs
		' no S_WorkInit call beforehand. The copy reads only source slots and writes only target
		' slots, one field at a time.
		Dim IntFor2 As Integer		'ループカウンタコピー先

		'部品情報
		For IntFor2 = 0 To 17
			' All 18 part rows are copied, including empty ones. Rows the source never used
			' therefore overwrite any leftover rows in the target, and the target ends up with
			' exactly the source's parts list.
			PubStrFusokuhinNm(InIntTargetIndex, IntFor2) = PubStrFusokuhinNm(InIntSourceIndex, IntFor2)
			' This column is copied with a plain assignment, like the four next to it, so the
			' target gets the source's value as it stands and it is not converted again.
			PubStrFusokuhinCD(InIntTargetIndex, IntFor2) = PubStrFusokuhinCD(InIntSourceIndex, IntFor2)
			PubStrFusokuhinSU(InIntTargetIndex, IntFor2) = PubStrFusokuhinSU(InIntSourceIndex, IntFor2)
			PubStrFusokuhinUnitPrice(InIntTargetIndex, IntFor2) = PubStrFusokuhinUnitPrice(InIntSourceIndex, IntFor2)
			' The line amount is copied as stored rather than recomputed from quantity and unit
			' price. The target therefore shows the same total as the source, even if that total
			' was edited by hand.
			PubStrFusokuhinMeisaiKin(InIntTargetIndex, IntFor2) = PubStrFusokuhinMeisaiKin(InIntSourceIndex, IntFor2)
		Next IntFor2

		'注文番号
		PubStr注文番号(InIntTargetIndex) = PubStr注文番号(InIntSourceIndex)
		'見積日付
		PubStr見積日付(InIntTargetIndex) = PubStr見積日付(InIntSourceIndex)
		'注文日付
		PubStr注文日付(InIntTargetIndex) = PubStr注文日付(InIntSourceIndex)
		'新中区分
		PubStr新中区分(InIntTargetIndex) = PubStr新中区分(InIntSourceIndex)
		'参照車両KEY
		PubInt参照車両KEY(InIntTargetIndex) = PubInt参照車両KEY(InIntSourceIndex)
		'車名
		PubStr車名(InIntTargetIndex) = PubStr車名(InIntSourceIndex)
		'車種
		PubStr車種(InIntTargetIndex) = PubStr車種(InIntSourceIndex)
		'グレード
		PubStrグレード(InIntTargetIndex) = PubStrグレード(InIntSourceIndex)
		'型式
		PubStr型式(InIntTargetIndex) = PubStr型式(InIntSourceIndex)
		'装備品
		PubStr装備品(InIntTargetIndex) = PubStr装備品(InIntSourceIndex)
		'ドア
		PubIntドア(InIntTargetIndex) = PubIntドア(InIntSourceIndex)
		'排気量
		PubStr排気量(InIntTargetIndex) = PubStr排気量(InIntSourceIndex)
		'排気量単位
		PubStr排気量単位(InIntTargetIndex) = PubStr排気量単位(InIntSourceIndex)
		'変速機
		PubStr変速器(InIntTargetIndex) = PubStr変速器(InIntSourceIndex)
		'陸運局
		PubStr陸運局(InIntTargetIndex) = PubStr陸運局(InIntSourceIndex)
		'番号1
		PubStr番号1(InIntTargetIndex) = PubStr番号1(InIntSourceIndex)
		'記号
		PubStr記号(InIntTargetIndex) = PubStr記号(InIntSourceIndex)
		'番号2
		PubStr番号2(InIntTargetIndex) = PubStr番号2(InIntSourceIndex)
		'使用
		PubStr仕様区分(InIntTargetIndex) = PubStr仕様区分(InIntSourceIndex)
		'点検記録簿有無
		PubStr点検記録簿有無(InIntTargetIndex) = PubStr点検記録簿有無(InIntSourceIndex)
		'Re.I3の対応
		'整備区分
		PubStrShuHukuUmu(InIntTargetIndex) = PubStrShuHukuUmu(InIntSourceIndex)
		'年式
		PubStr元号(InIntTargetIndex) = PubStr元号(InIntSourceIndex)
		'年式詳細
		PubStrNenshiki_Keishiki(InIntTargetIndex) = PubStrNenshiki_Keishiki(InIntSourceIndex)
		'車台ＮＯ
		PubStr車台番号(InIntTargetIndex) = PubStr車台番号(InIntSourceIndex)
		'希望納期
		PubStr希望納期(InIntTargetIndex) = PubStr希望納期(InIntSourceIndex)
		'車庫から試験場までの距離
		PubStrSokoKyori(InIntTargetIndex) = PubStrSokoKyori(InIntSourceIndex)
		'塗色
		PubStr塗色(InIntTargetIndex) = PubStr塗色(InIntSourceIndex)
		'車検期限
		PubStr車検有効期限(InIntTargetIndex) = PubStr車検有効期限(InIntSourceIndex)
		'車両本体金額
		PubDecSharyoHontaiKin(InIntTargetIndex) = PubDecSharyoHontaiKin(InIntSourceIndex)
		'予備1
		PubStr予備1(InIntTargetIndex) = PubStr予備1(InIntSourceIndex)
		'予備1金額
		PubDecYobi1Kin(InIntTargetIndex) = PubDecYobi1Kin(InIntSourceIndex)
		'車両本体消費税率
		PubDblSharyoHontaiTaxRitsu(InIntTargetIndex) = PubDblSharyoHontaiTaxRitsu(InIntSourceIndex)
		'車両本体課税対象金額
		PubDecSahryoHontaiKazeiTaishoKin(InIntTargetIndex) = PubDecSahryoHontaiKazeiTaishoKin(InIntSourceIndex)
		'車両本体消費税額
		PubDecSharyoHontaiTaxKin(InIntTargetIndex) = PubDecSharyoHontaiTaxKin(InIntSourceIndex)
		'附属品消費税率
		PubDblFuzokuhinTaxRitsu(InIntTargetIndex) = PubDblFuzokuhinTaxRitsu(InIntSourceIndex)
		'附属品金額
		PubDecFuzokuhinKin(InIntTargetIndex) = PubDecFuzokuhinKin(InIntSourceIndex)
		'附属品税額
		PubDecFuzokuhinTaxKin(InIntTargetIndex) = PubDecFuzokuhinTaxKin(InIntSourceIndex)
		'特別仕様書消費税率
		PubDblTokubetsuTaxRitsu(InIntTargetIndex) = PubDblTokubetsuTaxRitsu(InIntSourceIndex)
		'特別仕様書金額
		PubDecTokubetsuKin(InIntTargetIndex) = PubDecTokubetsuKin(InIntSourceIndex)
		'特別仕様書消費税額
		PubDecTokubetsuTaxKin(InIntTargetIndex) = PubDecTokubetsuTaxKin(InIntSourceIndex)
		'予備2
		PubStr予備2(InIntTargetIndex) = PubStr予備2(InIntSourceIndex)
		'予備2金額
		PubDecYobi2Money(InIntTargetIndex) = PubDecYobi2Money(InIntSourceIndex)
		'予備2消費税額
		PubDecYobi2TaxKin(InIntTargetIndex) = PubDecYobi2TaxKin(InIntSourceIndex)
		'予備2消費税率
		PubDblYobi2TaxRitsu(InIntTargetIndex) = PubDblYobi2TaxRitsu(InIntSourceIndex)
		'現金販売価格金額
		PubDecGenkinHanbaiKakakuKin(InIntTargetIndex) = PubDecGenkinHanbaiKakakuKin(InIntSourceIndex)
		'検査登録代行手数料
		PubDecKensaTorokuDaikoHiyo(InIntTargetIndex) = PubDecKensaTorokuDaikoHiyo(InIntSourceIndex)
		'車庫証明代行手数料
		PubDecShakoShomeiDaikoHiyo(InIntTargetIndex) = PubDecShakoShomeiDaikoHiyo(InIntSourceIndex)
		'納車費用
		PubDecNoshaHiyo(InIntTargetIndex) = PubDecNoshaHiyo(InIntSourceIndex)
		'下取車預り手数料
		PubDecShitadorishaDaikoHiyo(InIntTargetIndex) = PubDecShitadorishaDaikoHiyo(InIntSourceIndex)
		'下取車査定料
		PubDecShitadoriSateiryo(InIntTargetIndex) = PubDecShitadoriSateiryo(InIntSourceIndex)
		'車両本体課税対象費用額
		PubDecShokeihiKazeiYobiKin1(InIntTargetIndex) = PubDecShokeihiKazeiYobiKin1(InIntSourceIndex)
		'車両本体消費税率(消費税対象外課税)２
		PubStrShokeihiKazeiYobiNm2(InIntTargetIndex) = PubStrShokeihiKazeiYobiNm2(InIntSourceIndex)
		'車両本体課税対象費用額
		PubDecShokeihiKazeiYobiKin2(InIntTargetIndex) = PubDecShokeihiKazeiYobiKin2(InIntSourceIndex)
		'車両本体消費税率(消費税対象外課税)３
		PubStrShokeihiKazeiYobiNm3(InIntTargetIndex) = PubStrShokeihiKazeiYobiNm3(InIntSourceIndex)
		'車両本体課税対象費用額
		PubDecShokeihiKazeiYobiKin3(InIntTargetIndex) = PubDecShokeihiKazeiYobiKin3(InIntSourceIndex)
		'車両本体消費税率(消費税対象外課税)４
		PubStrShokeihiKazeiYobiNm4(InIntTargetIndex) = PubStrShokeihiKazeiYobiNm4(InIntSourceIndex)
		'車両本体課税対象費用額
		PubDecShokeihiKazeiYobiKin4(InIntTargetIndex) = PubDecShokeihiKazeiYobiKin4(InIntSourceIndex)
		'車両本体消費税率(消費税対象外課税)１
		PubStrShokeihiKazeiYobiNm1(InIntTargetIndex) = PubStrShokeihiKazeiYobiNm1(InIntSourceIndex)
		'消費税率
		PubDblShohiyouKazeiTaxRitsu(InIntTargetIndex) = PubDblShohiyouKazeiTaxRitsu(InIntSourceIndex)
		'消費税額
		PubDecShohiyoKazeiTaxKin(InIntTargetIndex) = PubDecShohiyoKazeiTaxKin(InIntSourceIndex)
		'消費税額
		PubDecShohiyoKazeiTotalKin(InIntTargetIndex) = PubDecShohiyoKazeiTotalKin(InIntSourceIndex)
		'検査登録
		PubDec検査登録(InIntTargetIndex) = PubDec検査登録(InIntSourceIndex)
		'車庫証明
		PubDec車庫証明(InIntTargetIndex) = PubDec車庫証明(InIntSourceIndex)
		'下取り預り
		PubDec下取車預法定費用(InIntTargetIndex) = PubDec下取車預法定費用(InIntSourceIndex)
		'非課税他1名称
		PubStr非課税他1名称(InIntTargetIndex) = PubStr非課税他1名称(InIntSourceIndex)
		'非課税他1金額
		PubDec非課税他1(InIntTargetIndex) = PubDec非課税他1(InIntSourceIndex)
		'非課税他2名称
		PubStr非課税他2名称(InIntTargetIndex) = PubStr非課税他2名称(InIntSourceIndex)
		'非課税他2金額
		PubDec非課税他2(InIntTargetIndex) = PubDec非課税他2(InIntSourceIndex)
		'非課税他3名称
		PubStr非課税他3名称(InIntTargetIndex) = PubStr非課税他3名称(InIntSourceIndex)
		'非課税他3金額
		PubDec非課税他3(InIntTargetIndex) = PubDec非課税他3(InIntSourceIndex)
		'非課税他4名称
		PubStr非課税他4名称(InIntTargetIndex) = PubStr非課税他4名称(InIntSourceIndex)
		'非課税他4金額
		PubDec非課税他4(InIntTargetIndex) = PubDec非課税他4(InIntSourceIndex)
		'消費税課税計
		PubDecShohiyoHikazeiTotalKin(InIntTargetIndex) = PubDecShohiyoHikazeiTotalKin(InIntSourceIndex)
		'自動車税開始月
		PubInt自動車税開始月(InIntTargetIndex) = PubInt自動車税開始月(InIntSourceIndex)
		'自動車税額
		PubDec自動車税額(InIntTargetIndex) = PubDec自動車税額(InIntSourceIndex)
		'自動車取得税
		PubDec自動車取得税(InIntTargetIndex) = PubDec自動車取得税(InIntSourceIndex)
		'自動車重量税
		PubDec自動車重量税(InIntTargetIndex) = PubDec自動車重量税(InIntSourceIndex)
		'下取車未納自動車税
		PubDec下取車未納自動車税(InIntTargetIndex) = PubDec下取車未納自動車税(InIntSourceIndex)
		'自賠責保険料
		PubDec自賠責保険料(InIntTargetIndex) = PubDec自賠責保険料(InIntSourceIndex)
		'自賠責保険月数
		PubDec自賠責保険月数(InIntTargetIndex) = PubDec自賠責保険月数(InIntSourceIndex)
		'ＪＡＦ
		PubDecJAF(InIntTargetIndex) = PubDecJAF(InIntSourceIndex)
		'任意保険種類
		PubStr任意保険種類(InIntTargetIndex) = PubStr任意保険種類(InIntSourceIndex)
		'任意車両免責金額
		PubDec任意車両免責(InIntTargetIndex) = PubDec任意車両免責(InIntSourceIndex)
		'任意車両種類
		PubInt任意車両種類(InIntTargetIndex) = PubInt任意車両種類(InIntSourceIndex)
		'任意車両保険金額
		PubDec任意車両保険金(InIntTargetIndex) = PubDec任意車両保険金(InIntSourceIndex)
		'任意保険用年齢
		PubStr任意保険年齢(InIntTargetIndex) = PubStr任意保険年齢(InIntSourceIndex)
		'任意対人区分
		PubStr任意対人区分(InIntTargetIndex) = PubStr任意対人区分(InIntSourceIndex)
		'任意対人種類
		PubInt任意対人種類(InIntTargetIndex) = PubInt任意対人種類(InIntSourceIndex)
		'任意対人保険金額
		PubDec任意対人保険金(InIntTargetIndex) = PubDec任意対人保険金(InIntSourceIndex)
		'任意対物区分
		PubStr任意対物区分(InIntTargetIndex) = PubStr任意対物区分(InIntSourceIndex)
		'任意対物免責
		PubDec任意対物免責(InIntTargetIndex) = PubDec任意対物免責(InIntSourceIndex)
		'任意対物種類
		PubInt任意対物種類(InIntTargetIndex) = PubInt任意対物種類(InIntSourceIndex)
		'任意対物保険金額
		PubDec任意対物保険金(InIntTargetIndex) = PubDec任意対物保険金(InIntSourceIndex)
		'任意搭乗者保険種類
		PubInt任意搭乗者種類(InIntTargetIndex) = PubInt任意搭乗者種類(InIntSourceIndex)
		'任意搭乗者保険金額
		PubDec任意搭乗者保険金(InIntTargetIndex) = PubDec任意搭乗者保険金(InIntSourceIndex)
		'任意保険金額
		PubDecW任意保険金合計(InIntTargetIndex) = PubDecW任意保険金合計(InIntSourceIndex)
		'消費税込みオールトータル金額
		PubDecShohiyoAllTotalKin(InIntTargetIndex) = PubDecShohiyoAllTotalKin(InIntSourceIndex)
		'税掛かりオールトータル金額
		PubDecTaxAllTotalKin(InIntTargetIndex) = PubDecTaxAllTotalKin(InIntSourceIndex)
		'総合計金額
		PubDecSogokeiKin(InIntTargetIndex) = PubDecSogokeiKin(InIntSourceIndex)
		'現金
		PubDecW現金(InIntTargetIndex) = PubDecW現金(InIntSourceIndex)
		'申込金
		PubDecW申込金(InIntTargetIndex) = PubDecW申込金(InIntSourceIndex)
		'申込金日付
		PubStr申込金日付(InIntTargetIndex) = PubStr申込金日付(InIntSourceIndex)
		'下取車査定額金額
		PubDecW下取車査定額(InIntTargetIndex) = PubDecW下取車査定額(InIntSourceIndex)
		'下取車価格
		PubDecW下取車価格(InIntTargetIndex) = PubDecW下取車価格(InIntSourceIndex)
		'課税事業者区分
		PubStr課税事業者区分(InIntTargetIndex) = PubStr課税事業者区分(InIntSourceIndex)
		'下取車消費税額
		PubDecShitadorishaTaxKin(InIntTargetIndex) = PubDecShitadorishaTaxKin(InIntSourceIndex)
		'下取車消費税率
		PubDblShitadorishaTaxRitsu(InIntTargetIndex) = PubDblShitadorishaTaxRitsu(InIntSourceIndex)
		'下取車リサイクル料金
		PubDecShitadoriRecycleKin(InIntTargetIndex) = PubDecShitadoriRecycleKin(InIntSourceIndex)
		'下取車残債額
		PubDecW下取車残債額(InIntTargetIndex) = PubDecW下取車残債額(InIntSourceIndex)
		'頭金合計
		PubDecW頭金合計(InIntTargetIndex) = PubDecW頭金合計(InIntSourceIndex)
		'割賦元金
		PubDecW割賦元金(InIntTargetIndex) = PubDecW割賦元金(InIntSourceIndex)
		'割賦手数料
		PubDecW割賦手数料(InIntTargetIndex) = PubDecW割賦手数料(InIntSourceIndex)
		'支払条件予備
		PubStrW支払条件予備(InIntTargetIndex) = PubStrW支払条件予備(InIntSourceIndex)
		'ご予算
		PubDecWご予算(InIntTargetIndex) = PubDecWご予算(InIntSourceIndex)
		'支払金額
		PubDecW支払金合計(InIntTargetIndex) = PubDecW支払金合計(InIntSourceIndex)
		'支払回数
		PubIntW支払回数(InIntTargetIndex) = PubIntW支払回数(InIntSourceIndex)
		'手数料率
		PubDblW手数料率(InIntTargetIndex) = PubDblW手数料率(InIntSourceIndex)
		'第１回分割支払金額
		PubDecW第1回分割支払金(InIntTargetIndex) = PubDecW第1回分割支払金(InIntSourceIndex)
		'第１支払回数
		PubIntW第1回分割支払回数(InIntTargetIndex) = PubIntW第1回分割支払回数(InIntSourceIndex)
		'第２回分割支払金額
		PubDecW第2回分割支払金(InIntTargetIndex) = PubDecW第2回分割支払金(InIntSourceIndex)
		'第２支払回数
		PubIntW第2回分割支払回数(InIntTargetIndex) = PubIntW第2回分割支払回数(InIntSourceIndex)
		'賞与等名目分割支払金額
		PubDecW賞与月加算分割支払金(InIntTargetIndex) = PubDecW賞与月加算分割支払金(InIntSourceIndex)
		'賞与等名目支払回数
		PubIntW賞与月加算分割支払回数(InIntTargetIndex) = PubIntW賞与月加算分割支払回数(InIntSourceIndex)
		'支払方法区分
		PubStrW支払方法区分(InIntTargetIndex) = PubStrW支払方法区分(InIntSourceIndex)
		'支払区分
		PubIntW分割払種類(InIntTargetIndex) = PubIntW分割払種類(InIntSourceIndex)
		'支払回数
		PubIntW支払回数2(InIntTargetIndex) = PubIntW支払回数2(InIntSourceIndex)
		'支払開始日付
		PubStrW支払開始日付(InIntTargetIndex) = PubStrW支払開始日付(InIntSourceIndex)
		'支払満了日付
		PubStrW支払満了日付(InIntTargetIndex) = PubStrW支払満了日付(InIntSourceIndex)
		'支払日
		PubStrW支払日(InIntTargetIndex) = PubStrW支払日(InIntSourceIndex)
		'金融機関名
		PubStrW金融機関名(InIntTargetIndex) = PubStrW金融機関名(InIntSourceIndex)
		'金融機関支店名
		PubStrW金融機関支店名(InIntTargetIndex) = PubStrW金融機関支店名(InIntSourceIndex)
		'ボーナス返済月1
		PubIntWボーナス返済月1(InIntTargetIndex) = PubIntWボーナス返済月1(InIntSourceIndex)
		'ボーナス返済月2
		PubIntボーナス返済月2(InIntTargetIndex) = PubIntボーナス返済月2(InIntSourceIndex)
		'割賦計算区分
		PubIntW割賦計算区分(InIntTargetIndex) = PubIntW割賦計算区分(InIntSourceIndex)
		'下取車名
		PubStr下取車名(InIntTargetIndex) = PubStr下取車名(InIntSourceIndex)
		'下取車車種
		PubStr下取車種(InIntTargetIndex) = PubStr下取車種(InIntSourceIndex)
		'下取車年式元号
		PubStr下取車年式元号(InIntTargetIndex) = PubStr下取車年式元号(InIntSourceIndex)
		'下取車年式
		PubStr下取車年式(InIntTargetIndex) = PubStr下取車年式(InIntSourceIndex)
		'下取車型式
		PubStr下取車型式(InIntTargetIndex) = PubStr下取車型式(InIntSourceIndex)
		'下取車車台番号
		PubStr下取車車台番号(InIntTargetIndex) = PubStr下取車車台番号(InIntSourceIndex)
		'下取車陸運局
		PubStr下取車陸運局(InIntTargetIndex) = PubStr下取車陸運局(InIntSourceIndex)
		'下取車番号1
		PubStr下取車番号1(InIntTargetIndex) = PubStr下取車番号1(InIntSourceIndex)
		'下取車記号
		PubStr下取車記号(InIntTargetIndex) = PubStr下取車記号(InIntSourceIndex)
		'下取車番号2
		PubStr下取車番号2(InIntTargetIndex) = PubStr下取車番号2(InIntSourceIndex)
		'下取車走行距離
		PubInt下取車走行距離(InIntTargetIndex) = PubInt下取車走行距離(InIntSourceIndex)
		'下取車査定日
		PubStr下取車査定日(InIntTargetIndex) = PubStr下取車査定日(InIntSourceIndex)
		'下取車車検満了日
		PubStr下取車車検満了日(InIntTargetIndex) = PubStr下取車車検満了日(InIntSourceIndex)
		'下取車所有者
		PubStrW下取車所有者名(InIntTargetIndex) = PubStrW下取車所有者名(InIntSourceIndex)
		'下取車使用者
		PubStrW下取車使用者名(InIntTargetIndex) = PubStrW下取車使用者名(InIntSourceIndex)
		'下取車残債支払方法
		PubStrW下取車残債支払方法(InIntTargetIndex) = PubStrW下取車残債支払方法(InIntSourceIndex)
		'下取車自賠責未経過額
		PubDecW下取車自賠責未経過額(InIntTargetIndex) = PubDecW下取車自賠責未経過額(InIntSourceIndex)
		'下取車自動車税未経過額
		PubDecW下取車自動車税未経過額(InIntTargetIndex) = PubDecW下取車自動車税未経過額(InIntSourceIndex)
		'登録名義人
		PubStrW登録名義人(InIntTargetIndex) = PubStrW登録名義人(InIntSourceIndex)
		'登録名義人郵便番号
		PubStrW登録名義人_POST_NO(InIntTargetIndex) = PubStrW登録名義人_POST_NO(InIntSourceIndex)
		'登録名義人住所
		PubStrW登録名義人住所(InIntTargetIndex) = PubStrW登録名義人住所(InIntSourceIndex)
		'紹介者名
		PubStrW紹介者名(InIntTargetIndex) = PubStrW紹介者名(InIntSourceIndex)
		'紹介者郵便番号
		PubStrW紹介者_POST_NO(InIntTargetIndex) = PubStrW紹介者_POST_NO(InIntSourceIndex)
		'紹介者住所
		PubStrW紹介者住所(InIntTargetIndex) = PubStrW紹介者住所(InIntSourceIndex)
		'備考
		PubStrW備考(InIntTargetIndex) = PubStrW備考(InIntSourceIndex)
		'印鑑証明書
		PubIntW印鑑証明書(InIntTargetIndex) = PubIntW印鑑証明書(InIntSourceIndex)
		'住民票
		PubIntW住民票(InIntTargetIndex) = PubIntW住民票(InIntSourceIndex)
		'下取車納税証明
		PubIntW下取車納税証明(InIntTargetIndex) = PubIntW下取車納税証明(InIntSourceIndex)
		'保証人印鑑証明
		PubIntW保証人印鑑証明(InIntTargetIndex) = PubIntW保証人印鑑証明(InIntSourceIndex)
		'自認書承諾書
		PubIntW自認書_承諾書(InIntTargetIndex) = PubIntW自認書_承諾書(InIntSourceIndex)
		'委任状
		PubIntW委任状(InIntTargetIndex) = PubIntW委任状(InIntSourceIndex)
		'譲渡証明
		PubIntW譲渡証明(InIntTargetIndex) = PubIntW譲渡証明(InIntSourceIndex)
		'担当者
		PubStrW担当者(InIntTargetIndex) = PubStrW担当者(InIntSourceIndex)
		'顧客番号
		PubIntW顧客番号(InIntTargetIndex) = PubIntW顧客番号(InIntSourceIndex)
		'氏名
		PubStrW氏名(InIntTargetIndex) = PubStrW氏名(InIntSourceIndex)
		' The kana name is copied right after the name, so the target never pairs one person's
		' name with another's reading.
		PubStrW氏名カナ(InIntTargetIndex) = PubStrW氏名カナ(InIntSourceIndex)
		'郵便番号
		PubStrW郵便番号(InIntTargetIndex) = PubStrW郵便番号(InIntSourceIndex)
		'住所1
		PubStrW住所1(InIntTargetIndex) = PubStrW住所1(InIntSourceIndex)
		'住所2
		PubStrW住所2(InIntTargetIndex) = PubStrW住所2(InIntSourceIndex)
		'電話番号
		PubStrW電話番号(InIntTargetIndex) = PubStrW電話番号(InIntSourceIndex)
		'FAX番号
		PubStrWFAX番号(InIntTargetIndex) = PubStrWFAX番号(InIntSourceIndex)
		'売上日付
		PubStrW売上日付(InIntTargetIndex) = PubStrW売上日付(InIntSourceIndex)
		' Both deposit dates are copied as they stand. A copied record therefore keeps the
		' source's payment history, unlike S_WorkInit, which clears these dates.
		PubStrW割賦元金入金日付(InIntTargetIndex) = PubStrW割賦元金入金日付(InIntSourceIndex)
		' This field carries no W prefix but is still per-record, so it is copied here along with
		' the other dates.
		PubStr現金入金日付(InIntTargetIndex) = PubStr現金入金日付(InIntSourceIndex)
		'入金完了日付
		PubStrW入金完了日付(InIntTargetIndex) = PubStrW入金完了日付(InIntSourceIndex)
		'ＯＰエアコン
		PubStrWE_AC(InIntTargetIndex) = PubStrWE_AC(InIntSourceIndex)
		'ABS
		PubStrWE_ABS(InIntTargetIndex) = PubStrWE_ABS(InIntSourceIndex)
		'パワーステアリング
		PubStrWE_PS(InIntTargetIndex) = PubStrWE_PS(InIntSourceIndex)
		'パワーウィンドウ
		PubStrWE_PW(InIntTargetIndex) = PubStrWE_PW(InIntSourceIndex)
		'エアバック
		PubStrWE_AW(InIntTargetIndex) = PubStrWE_AW(InIntSourceIndex)
		'集中ロック
		PubStrWE_ST(InIntTargetIndex) = PubStrWE_ST(InIntSourceIndex)
		'テレビ
		PubStrWE_TV(InIntTargetIndex) = PubStrWE_TV(InIntSourceIndex)
		'アンブレーキ
		PubStrWE_AB(InIntTargetIndex) = PubStrWE_AB(InIntSourceIndex)
		' PubStrWE_FOG is copied like the other PubStrWE_ equipment strings. An empty source value
		' gives an empty target value.
		PubStrWE_FOG(InIntTargetIndex) = PubStrWE_FOG(InIntSourceIndex)
		'その他装備Ａ
		PubStrWE_1(InIntTargetIndex) = PubStrWE_1(InIntSourceIndex)
		'その他装備Ｂ
		PubStrWE_2(InIntTargetIndex) = PubStrWE_2(InIntSourceIndex)
		'その他装備Ｃ
		PubStrWE_3(InIntTargetIndex) = PubStrWE_3(InIntSourceIndex)
		'型式指定
		PubStr型式指定番号(InIntTargetIndex) = PubStr型式指定番号(InIntSourceIndex)
		'類別
		PubStrW類別(InIntTargetIndex) = PubStrW類別(InIntSourceIndex)
		'担当者CODE
		PubInt担当者CODE(InIntTargetIndex) = PubInt担当者CODE(InIntSourceIndex)
		'割賦契約NO
		PubStrW割賦契約NO(InIntTargetIndex) = PubStrW割賦契約NO(InIntSourceIndex)
		'下取車引取日付
		PubStrW下取車引取日付(InIntTargetIndex) = PubStrW下取車引取日付(InIntSourceIndex)
		'割賦バックマージン
		PubDec割賦バックマージン(InIntTargetIndex) = PubDec割賦バックマージン(InIntSourceIndex)
		' The count is copied unchanged; no payment figure is recalculated for the target.
		PubIntW賞与通常回数(InIntTargetIndex) = PubIntW賞与通常回数(InIntSourceIndex)
		' The flag is copied as is, so a source still holding S_WorkInit's empty-string start
		' value gives the target that same empty string.
		PubDecW現金入金有無FLG(InIntTargetIndex) = PubDecW現金入金有無FLG(InIntSourceIndex)
		'自動車種別
		PubStrW自動車種別(InIntTargetIndex) = PubStrW自動車種別(InIntSourceIndex)
		'用途
		PubStrW用途(InIntTargetIndex) = PubStrW用途(InIntSourceIndex)
		'自家・事業区分
		PubStrW自家_事業区分(InIntTargetIndex) = PubStrW自家_事業区分(InIntSourceIndex)
		'最大積載量
		PubIntW最大積載量(InIntTargetIndex) = PubIntW最大積載量(InIntSourceIndex)
		'車両総重量１
		PubIntW車両総重量1(InIntTargetIndex) = PubIntW車両総重量1(InIntSourceIndex)
		'車両総重量２
		PubIntW車両総重量2(InIntTargetIndex) = PubIntW車両総重量2(InIntSourceIndex)
		'乗車定員１
		PubInt乗車定員1(InIntTargetIndex) = PubInt乗車定員1(InIntSourceIndex)
		'乗車定員２
		PubInt乗車定員2(InIntTargetIndex) = PubInt乗車定員2(InIntSourceIndex)
		'消費税率
		PubDbl税率(InIntTargetIndex) = PubDbl税率(InIntSourceIndex)
		'消費税処理
		PubInt税処理(InIntTargetIndex) = PubInt税処理(InIntSourceIndex)
		'端数処理
		PubInt端数処理(InIntTargetIndex) = PubInt端数処理(InIntSourceIndex)

	End Sub

End Module
