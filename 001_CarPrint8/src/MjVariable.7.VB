Option Compare Text
Option Strict Off
Option Explicit On

Imports System.Data.OleDb
Partial Module MjVariable

#Region "PP 変更チェック (データ変更確認用)"
    ''' <summary>
    ''' PP 変更チェック (データ変更確認用)
    ''' </summary>
    ''' <param name="InIntMode">INPUT 0標準 0以外その他</param>
    ''' <returns>TRUE = 変更なし、または変更を破棄 False = 変更あり</returns>
    ''' <remarks>データ確認用としてのみ使用すること</remarks>
    Public Function P_UpdateCheck(ByVal InIntMode As Integer) As Boolean
        Dim IntCnt As Integer
        Dim IntCnt2 As Integer

        IntCnt = 0
        IntCnt2 = 0

        Do While True
            If Trim(PubStrFusokuhinNm(0, IntCnt2) + Space(1)) <> Trim(PubStrFusokuhinNm(1, IntCnt2) + Space(1)) Then
                IntCnt = IntCnt + 1
            End If
            If Trim(PubStrFusokuhinCD(0, IntCnt2) & Space(1)) <> Trim(PubStrFusokuhinCD(1, IntCnt2) & Space(1)) Then
                IntCnt = IntCnt + 1
            End If
            If Trim(PubStrFusokuhinSU(0, IntCnt2) & Space(1)) <> Trim(PubStrFusokuhinSU(1, IntCnt2) & Space(1)) Then
                IntCnt = IntCnt + 1
            End If
            If Trim(PubStrFusokuhinUnitPrice(0, IntCnt2) & Space(1)) <> Trim(PubStrFusokuhinUnitPrice(1, IntCnt2) & Space(1)) Then
                IntCnt = IntCnt + 1
            End If
            '現状はない21.08.03
            If Trim(PubStrFusokuhinMeisaiKin(0, IntCnt2) & Space(1)) <> Trim(PubStrFusokuhinMeisaiKin(1, IntCnt2) & Space(1)) Then
                IntCnt = IntCnt + 1
            End If
            IntCnt2 = IntCnt2 + 1
            If IntCnt2 > 17 Then
                Exit Do
            End If
        Loop

        If Trim(PubStr注文番号(0) + Space(1)) <> Trim(PubStr注文番号(1) + Space(1)) Then
            IntCnt = IntCnt + 1
        End If
        If P_DateFormat2(Trim(PubStr見積日付(0) + Space(1)), 0) <> P_DateFormat2(Trim(PubStr見積日付(1) + Space(1)), 0) Then
            IntCnt = IntCnt + 1
        End If
        If P_DateFormat2(Trim(PubStr注文日付(0) + Space(1)), 0) <> P_DateFormat2(Trim(PubStr注文日付(1) + Space(1)), 0) Then
            IntCnt = IntCnt + 1
        End If
        If Trim(PubStr新中区分(0) + Space(1)) <> Trim(PubStr新中区分(1) + Space(1)) Then
            IntCnt = IntCnt + 1
        End If
        If Trim(PubInt参照車両KEY(0) & Space(1)) <> Trim(PubInt参照車両KEY(1) & Space(1)) Then
            IntCnt = IntCnt + 1
        End If
        If Trim(PubStr車名(0) + Space(1)) <> Trim(PubStr車名(1) + Space(1)) Then
            IntCnt = IntCnt + 1
        End If
        If Trim(PubStr車種(0) + Space(1)) <> Trim(PubStr車種(1) + Space(1)) Then
            IntCnt = IntCnt + 1
        End If
        If Trim(PubStrグレード(0) + Space(1)) <> Trim(PubStrグレード(1) + Space(1)) Then
            IntCnt = IntCnt + 1
        End If
        If Trim(PubStr型式(0) + Space(1)) <> Trim(PubStr型式(1) + Space(1)) Then
            IntCnt = IntCnt + 1
        End If

        If Trim(PubStr装備品(0) + Space(1)) <> Trim(PubStr装備品(1) + Space(1)) Then
            IntCnt = IntCnt + 1
        End If

        If Trim(PubIntドア(0) & Space(1)) <> Trim(PubIntドア(1) & Space(1)) Then
            IntCnt = IntCnt + 1
        End If
        If Trim(PubStr排気量(0) + Space(1)) <> Trim(PubStr排気量(1) + Space(1)) Then
            IntCnt = IntCnt + 1
        End If
        If Trim(PubStr排気量単位(0) + Space(1)) <> Trim(PubStr排気量単位(1) + Space(1)) Then
            IntCnt = IntCnt + 1
        End If
        If Trim(PubStr変速器(0) + Space(1)) <> Trim(PubStr変速器(1) + Space(1)) Then
            IntCnt = IntCnt + 1
        End If
        If Trim(PubStr陸運局(0) + Space(1)) <> Trim(PubStr陸運局(1) + Space(1)) Then
            IntCnt = IntCnt + 1
        End If
        If Trim(PubStr番号1(0) + Space(1)) <> Trim(PubStr番号1(1) + Space(1)) Then
            IntCnt = IntCnt + 1
        End If
        If Trim(PubStr記号(0) + Space(1)) <> Trim(PubStr記号(1) + Space(1)) Then
            IntCnt = IntCnt + 1
        End If
        If Trim(PubStr番号2(0) + Space(1)) <> Trim(PubStr番号2(1) + Space(1)) Then
            IntCnt = IntCnt + 1
        End If
        If Trim(PubStr仕様区分(0) + Space(1)) <> Trim(PubStr仕様区分(1) + Space(1)) Then
            IntCnt = IntCnt + 1
        End If
        If Trim(PubStr点検記録簿有無(0) + Space(1)) <> Trim(PubStr点検記録簿有無(1) + Space(1)) Then
            IntCnt = IntCnt + 1
        End If
        If Trim(PubStrShuHukuUmu(0) + Space(1)) <> Trim(PubStrShuHukuUmu(1) + Space(1)) Then
            IntCnt = IntCnt + 1
        End If
        If Trim(PubStr元号(0) + Space(1)) <> Trim(PubStr元号(1) + Space(1)) Then
            IntCnt = IntCnt + 1
        End If
        If Trim(PubStrNenshiki_Keishiki(0) + Space(1)) <> Trim(PubStrNenshiki_Keishiki(1) + Space(1)) Then
            IntCnt = IntCnt + 1
        End If
        If Trim(PubStr車台番号(0) + Space(1)) <> Trim(PubStr車台番号(1) + Space(1)) Then
            IntCnt = IntCnt + 1
        End If

        If P_DateFormat2(Trim(PubStr希望納期(0) + Space(1)), 0) <> P_DateFormat2(Trim(PubStr希望納期(1) + Space(1)), 0) Then
            IntCnt = IntCnt + 1
        End If

        If Trim(PubStrSokoKyori(0) + Space(1)) <> Trim(PubStrSokoKyori(1) + Space(1)) Then
            IntCnt = IntCnt + 1
        End If
        If Trim(PubStr塗色(0) + Space(1)) <> Trim(PubStr塗色(1) + Space(1)) Then
            IntCnt = IntCnt + 1
        End If

        If P_DateFormat2(Trim(PubStr車検有効期限(0) + Space(1)), 0) <> P_DateFormat2(Trim(PubStr車検有効期限(1) + Space(1)), 0) Then
            IntCnt = IntCnt + 1
        End If
        If Trim(PubDecSharyoHontaiKin(0) & Space(1)) <> Trim(PubDecSharyoHontaiKin(1) & Space(1)) Then
            IntCnt = IntCnt + 1
        End If
        If Trim(PubStr予備1(0) + Space(1)) <> Trim(PubStr予備1(1) + Space(1)) Then
            IntCnt = IntCnt + 1
        End If
        If Trim(PubDecYobi1Kin(0) & Space(1)) <> Trim(PubDecYobi1Kin(1) & Space(1)) Then
            IntCnt = IntCnt + 1
        End If

        If Trim(PubDblSharyoHontaiTaxRitsu(0) & Space(1)) <> Trim(PubDblSharyoHontaiTaxRitsu(1) & Space(1)) Then
            IntCnt = IntCnt + 1
        End If
        If Trim(PubDecSahryoHontaiKazeiTaishoKin(0) & Space(1)) <> Trim(PubDecSahryoHontaiKazeiTaishoKin(1) & Space(1)) Then
            IntCnt = IntCnt + 1
        End If
        If Trim(PubDecSharyoHontaiTaxKin(0) & Space(1)) <> Trim(PubDecSharyoHontaiTaxKin(1) & Space(1)) Then
            IntCnt = IntCnt + 1
        End If

        '-----------20.02.13-------------
        If Trim(PubDblFuzokuhinTaxRitsu(0) & Space(1)) <> Trim(PubDblFuzokuhinTaxRitsu(1) & Space(1)) Then
            IntCnt = IntCnt + 1
        End If

        If Trim(PubDecFuzokuhinKin(0) & Space(1)) <> Trim(PubDecFuzokuhinKin(1) & Space(1)) Then
            IntCnt = IntCnt + 1
        End If
        If Trim(PubDecFuzokuhinTaxKin(0) & Space(1)) <> Trim(PubDecFuzokuhinTaxKin(1) & Space(1)) Then
            IntCnt = IntCnt + 1
        End If
        If Trim(PubDblTokubetsuTaxRitsu(0) & Space(1)) <> Trim(PubDblTokubetsuTaxRitsu(1) & Space(1)) Then
            IntCnt = IntCnt + 1
        End If
        '---------------67
        If Trim(PubDecTokubetsuKin(0) & Space(1)) <> Trim(PubDecTokubetsuKin(1) & Space(1)) Then
            IntCnt = IntCnt + 1
        End If
        If Trim(PubDecTokubetsuTaxKin(0) & Space(1)) <> Trim(PubDecTokubetsuTaxKin(1) & Space(1)) Then
            IntCnt = IntCnt + 1
        End If

        If Trim(PubStr予備2(0) + Space(1)) <> Trim(PubStr予備2(1) + Space(1)) Then
            IntCnt = IntCnt + 1
        End If
        If Trim(PubDecYobi2Money(0) & Space(1)) <> Trim(PubDecYobi2Money(1) & Space(1)) Then
            IntCnt = IntCnt + 1
        End If
        If Trim(PubDecYobi2TaxKin(0) & Space(1)) <> Trim(PubDecYobi2TaxKin(1) & Space(1)) Then
            IntCnt = IntCnt + 1
        End If
        If Trim(PubDblYobi2TaxRitsu(0) & Space(1)) <> Trim(PubDblYobi2TaxRitsu(1) & Space(1)) Then
            IntCnt = IntCnt + 1
        End If

        If Trim(PubDecGenkinHanbaiKakakuKin(0) & Space(1)) <> Trim(PubDecGenkinHanbaiKakakuKin(1) & Space(1)) Then
            IntCnt = IntCnt + 1
        End If
        If Trim(PubDecKensaTorokuDaikoHiyo(0) & Space(1)) <> Trim(PubDecKensaTorokuDaikoHiyo(1) & Space(1)) Then
            IntCnt = IntCnt + 1
        End If
        If Trim(PubDecShakoShomeiDaikoHiyo(0) & Space(1)) <> Trim(PubDecShakoShomeiDaikoHiyo(1) & Space(1)) Then
            IntCnt = IntCnt + 1
        End If
        If Trim(PubDecNoshaHiyo(0) & Space(1)) <> Trim(PubDecNoshaHiyo(1) & Space(1)) Then
            IntCnt = IntCnt + 1
        End If
        If Trim(PubDecShitadorishaDaikoHiyo(0) & Space(1)) <> Trim(PubDecShitadorishaDaikoHiyo(1) & Space(1)) Then
            IntCnt = IntCnt + 1
        End If
        If Trim(PubDecShitadoriSateiryo(0) & Space(1)) <> Trim(PubDecShitadoriSateiryo(1) & Space(1)) Then
            IntCnt = IntCnt + 1
        End If

        '---------------67
        If Trim(PubDecShokeihiKazeiYobiKin1(0) & Space(1)) <> Trim(PubDecShokeihiKazeiYobiKin1(1) & Space(1)) Then
            IntCnt = IntCnt + 1
        End If
        If Trim(PubStrShokeihiKazeiYobiNm2(0) + Space(1)) <> Trim(PubStrShokeihiKazeiYobiNm2(1) + Space(1)) Then
            IntCnt = IntCnt + 1
        End If
        If Trim(PubDecShokeihiKazeiYobiKin2(0) & Space(1)) <> Trim(PubDecShokeihiKazeiYobiKin2(1) & Space(1)) Then
            IntCnt = IntCnt + 1
        End If
        If Trim(PubStrShokeihiKazeiYobiNm3(0) + Space(1)) <> Trim(PubStrShokeihiKazeiYobiNm3(1) + Space(1)) Then
            IntCnt = IntCnt + 1
        End If
        If Trim(PubDecShokeihiKazeiYobiKin3(0) & Space(1)) <> Trim(PubDecShokeihiKazeiYobiKin3(1) & Space(1)) Then
            IntCnt = IntCnt + 1
        End If
        If Trim(PubStrShokeihiKazeiYobiNm4(0) + Space(1)) <> Trim(PubStrShokeihiKazeiYobiNm4(1) + Space(1)) Then
            IntCnt = IntCnt + 1
        End If
        If Trim(PubDecShokeihiKazeiYobiKin4(0) & Space(1)) <> Trim(PubDecShokeihiKazeiYobiKin4(1) & Space(1)) Then
            IntCnt = IntCnt + 1
        End If
        If Trim(PubStrShokeihiKazeiYobiNm1(0) + Space(1)) <> Trim(PubStrShokeihiKazeiYobiNm1(1) + Space(1)) Then
            IntCnt = IntCnt + 1
        End If
        If Trim(PubDblShohiyouKazeiTaxRitsu(0) & Space(1)) <> Trim(PubDblShohiyouKazeiTaxRitsu(1) & Space(1)) Then
            IntCnt = IntCnt + 1
        End If
        If Trim(PubDecShohiyoKazeiTaxKin(0) & Space(1)) <> Trim(PubDecShohiyoKazeiTaxKin(1) & Space(1)) Then
            IntCnt = IntCnt + 1
        End If
        If Trim(PubDecShohiyoKazeiTotalKin(0) & Space(1)) <> Trim(PubDecShohiyoKazeiTotalKin(1) & Space(1)) Then
            IntCnt = IntCnt + 1
        End If

        If Trim(PubDec検査登録(0) & Space(1)) <> Trim(PubDec検査登録(1) & Space(1)) Then
            IntCnt = IntCnt + 1
        End If
        If Trim(PubDec車庫証明(0) & Space(1)) <> Trim(PubDec車庫証明(1) & Space(1)) Then
            IntCnt = IntCnt + 1
        End If
        If Trim(PubDec下取車預法定費用(0) & Space(1)) <> Trim(PubDec下取車預法定費用(1) & Space(1)) Then
            IntCnt = IntCnt + 1
        End If

        If Trim(PubStr非課税他1名称(0) + Space(1)) <> Trim(PubStr非課税他1名称(1) + Space(1)) Then
            IntCnt = IntCnt + 1
        End If
        If Trim(PubDec非課税他1(0) & Space(1)) <> Trim(PubDec非課税他1(1) & Space(1)) Then
            IntCnt = IntCnt + 1
        End If
        If Trim(PubStr非課税他2名称(0) + Space(1)) <> Trim(PubStr非課税他2名称(1) + Space(1)) Then
            IntCnt = IntCnt + 1
        End If
        If Trim(PubDec非課税他2(0) & Space(1)) <> Trim(PubDec非課税他2(1) & Space(1)) Then
            IntCnt = IntCnt + 1
        End If
        If Trim(PubStr非課税他3名称(0) + Space(1)) <> Trim(PubStr非課税他3名称(1) + Space(1)) Then
            IntCnt = IntCnt + 1
        End If
        If Trim(PubDec非課税他3(0) & Space(1)) <> Trim(PubDec非課税他3(1) & Space(1)) Then
            IntCnt = IntCnt + 1
        End If
        If Trim(PubStr非課税他4名称(0) + Space(1)) <> Trim(PubStr非課税他4名称(1) + Space(1)) Then
            IntCnt = IntCnt + 1
        End If
        If Trim(PubDec非課税他4(0) & Space(1)) <> Trim(PubDec非課税他4(1) & Space(1)) Then
            IntCnt = IntCnt + 1
        End If
        If Trim(PubDecShohiyoHikazeiTotalKin(0) & Space(1)) <> Trim(PubDecShohiyoHikazeiTotalKin(1) & Space(1)) Then
            IntCnt = IntCnt + 1
        End If

        If Trim(PubInt自動車税開始月(0) & Space(1)) <> Trim(PubInt自動車税開始月(1) & Space(1)) Then
            IntCnt = IntCnt + 1
        End If
        If Trim(PubDec自動車税額(0) & Space(1)) <> Trim(PubDec自動車税額(1) & Space(1)) Then
            IntCnt = IntCnt + 1
        End If
        If Trim(PubDec自動車取得税(0) & Space(1)) <> Trim(PubDec自動車取得税(1) & Space(1)) Then
            IntCnt = IntCnt + 1
        End If
        If Trim(PubDec自動車重量税(0) & Space(1)) <> Trim(PubDec自動車重量税(1) & Space(1)) Then
            IntCnt = IntCnt + 1
        End If
        If Trim(PubDec下取車未納自動車税(0) & Space(1)) <> Trim(PubDec下取車未納自動車税(1) & Space(1)) Then
            IntCnt = IntCnt + 1
        End If
        If Trim(PubDec自賠責保険料(0) & Space(1)) <> Trim(PubDec自賠責保険料(1) & Space(1)) Then
            IntCnt = IntCnt + 1
        End If
        If Trim(PubDec自賠責保険月数(0) & Space(1)) <> Trim(PubDec自賠責保険月数(1) & Space(1)) Then
            IntCnt = IntCnt + 1
        End If
        If Trim(PubDecJAF(0) & Space(1)) <> Trim(PubDecJAF(1) & Space(1)) Then
            IntCnt = IntCnt + 1
        End If
        If Trim(PubStr任意保険種類(0) + Space(1)) <> Trim(PubStr任意保険種類(1) + Space(1)) Then
            IntCnt = IntCnt + 1
        End If
        If Trim(PubDec任意車両免責(0) & Space(1)) <> Trim(PubDec任意車両免責(1) & Space(1)) Then
            IntCnt = IntCnt + 1
        End If

        If Trim(PubInt任意車両種類(0) & Space(1)) <> Trim(PubInt任意車両種類(1) & Space(1)) Then
            IntCnt = IntCnt + 1
        End If

        If Trim(PubDec任意車両保険金(0) & Space(1)) <> Trim(PubDec任意車両保険金(1) & Space(1)) Then
            IntCnt = IntCnt + 1
        End If
        If Trim(PubStr任意保険年齢(0) + Space(1)) <> Trim(PubStr任意保険年齢(1) + Space(1)) Then
            IntCnt = IntCnt + 1
        End If
        If Trim(PubStr任意対人区分(0) + Space(1)) <> Trim(PubStr任意対人区分(1) + Space(1)) Then
            IntCnt = IntCnt + 1
        End If
        If Trim(PubInt任意対人種類(0) & Space(1)) <> Trim(PubInt任意対人種類(1) & Space(1)) Then
            IntCnt = IntCnt + 1
        End If
        If Trim(PubDec任意対人保険金(0) & Space(1)) <> Trim(PubDec任意対人保険金(1) & Space(1)) Then
            IntCnt = IntCnt + 1
        End If
        If Trim(PubStr任意対物区分(0) + Space(1)) <> Trim(PubStr任意対物区分(1) + Space(1)) Then
            IntCnt = IntCnt + 1
        End If
        If Trim(PubDec任意対物免責(0) & Space(1)) <> Trim(PubDec任意対物免責(1) & Space(1)) Then
            IntCnt = IntCnt + 1
        End If
        If Trim(PubInt任意対物種類(0) & Space(1)) <> Trim(PubInt任意対物種類(1) & Space(1)) Then
            IntCnt = IntCnt + 1
        End If
        If Trim(PubDec任意対物保険金(0) & Space(1)) <> Trim(PubDec任意対物保険金(1) & Space(1)) Then
            IntCnt = IntCnt + 1
        End If
        If Trim(PubInt任意搭乗者種類(0) & Space(1)) <> Trim(PubInt任意搭乗者種類(1) & Space(1)) Then
            IntCnt = IntCnt + 1
        End If
        If Trim(PubDec任意搭乗者保険金(0) & Space(1)) <> Trim(PubDec任意搭乗者保険金(1) & Space(1)) Then
            IntCnt = IntCnt + 1
        End If
        If Trim(PubDecW任意保険金合計(0) & Space(1)) <> Trim(PubDecW任意保険金合計(1) & Space(1)) Then
            IntCnt = IntCnt + 1
        End If

        If Trim(PubDecShohiyoAllTotalKin(0) & Space(1)) <> Trim(PubDecShohiyoAllTotalKin(1) & Space(1)) Then
            IntCnt = IntCnt + 1
        End If

        If Trim(PubDecTaxAllTotalKin(0) & Space(1)) <> Trim(PubDecTaxAllTotalKin(1) & Space(1)) Then
            IntCnt = IntCnt + 1
        End If

        If Trim(PubDecSogokeiKin(0) & Space(1)) <> Trim(PubDecSogokeiKin(1) & Space(1)) Then
            IntCnt = IntCnt + 1
        End If
        If Trim(PubDecW現金(0) & Space(1)) <> Trim(PubDecW現金(1) & Space(1)) Then
            IntCnt = IntCnt + 1
        End If
        If Trim(PubDecW申込金(0) & Space(1)) <> Trim(PubDecW申込金(1) & Space(1)) Then
            IntCnt = IntCnt + 1
        End If
        If P_DateFormat2(Trim(PubStr申込金日付(0) + Space(1)), 0) <> P_DateFormat2(Trim(PubStr申込金日付(1) + Space(1)), 0) Then
            IntCnt = IntCnt + 1
        End If

        If Trim(PubDecW下取車査定額(0) & Space(1)) <> Trim(PubDecW下取車査定額(1) & Space(1)) Then
            IntCnt = IntCnt + 1
        End If
        If Trim(PubDecW下取車価格(0) & Space(1)) <> Trim(PubDecW下取車価格(1) & Space(1)) Then
            IntCnt = IntCnt + 1
        End If


        If Trim(PubStr課税事業者区分(0) + Space(1)) <> Trim(PubStr課税事業者区分(1) + Space(1)) Then
            IntCnt = IntCnt + 1
        End If

        If Trim(PubDecShitadorishaTaxKin(0) & Space(1)) <> Trim(PubDecShitadorishaTaxKin(1) & Space(1)) Then
            IntCnt = IntCnt + 1
        End If
        If Trim(PubDecW下取車残債額(0) & Space(1)) <> Trim(PubDecW下取車残債額(1) & Space(1)) Then
            IntCnt = IntCnt + 1
        End If

        If Trim(PubDecW頭金合計(0) & Space(1)) <> Trim(PubDecW頭金合計(1) & Space(1)) Then
            IntCnt = IntCnt + 1
        End If
        If Trim(PubDecW割賦元金(0) & Space(1)) <> Trim(PubDecW割賦元金(1) & Space(1)) Then
            IntCnt = IntCnt + 1
        End If
        If Trim(PubDecW割賦手数料(0) & Space(1)) <> Trim(PubDecW割賦手数料(1) & Space(1)) Then
            IntCnt = IntCnt + 1
        End If
        If Trim(PubStrW支払条件予備(0) + Space(1)) <> Trim(PubStrW支払条件予備(1) + Space(1)) Then
            IntCnt = IntCnt + 1
        End If
        If Trim(PubDecWご予算(0) & Space(1)) <> Trim(PubDecWご予算(1) & Space(1)) Then
            IntCnt = IntCnt + 1
        End If
        If Trim(PubDecW支払金合計(0) & Space(1)) <> Trim(PubDecW支払金合計(1) & Space(1)) Then
            IntCnt = IntCnt + 1
        End If
        If Trim(PubIntW支払回数(0) & Space(1)) <> Trim(PubIntW支払回数(1) & Space(1)) Then
            IntCnt = IntCnt + 1
        End If
        If Trim(PubDblW手数料率(0) & Space(1)) <> Trim(PubDblW手数料率(1) & Space(1)) Then
            System.Diagnostics.Debug.Print("PubDblW手数料率=" & PubDblW手数料率(0) & " -> " & PubDblW手数料率(1))
            IntCnt = IntCnt + 1
        End If
        If Trim(PubDecW第1回分割支払金(0) & Space(1)) <> Trim(PubDecW第1回分割支払金(1) & Space(1)) Then
            IntCnt = IntCnt + 1
        End If
        If Trim(PubIntW第1回分割支払回数(0) & Space(1)) <> Trim(PubIntW第1回分割支払回数(1) & Space(1)) Then
            IntCnt = IntCnt + 1
        End If
        If Trim(PubDecW第2回分割支払金(0) & Space(1)) <> Trim(PubDecW第2回分割支払金(1) & Space(1)) Then
            IntCnt = IntCnt + 1
        End If
        If Trim(PubIntW第2回分割支払回数(0) & Space(1)) <> Trim(PubIntW第2回分割支払回数(1) & Space(1)) Then
            IntCnt = IntCnt + 1
        End If
        If Trim(PubDecW賞与月加算分割支払金(0) & Space(1)) <> Trim(PubDecW賞与月加算分割支払金(1) & Space(1)) Then
            IntCnt = IntCnt + 1
        End If
        If Trim(PubIntW賞与月加算分割支払回数(0) & Space(1)) <> Trim(PubIntW賞与月加算分割支払回数(1) & Space(1)) Then
            IntCnt = IntCnt + 1
        End If
        If Trim(PubStrW支払方法区分(0) + Space(1)) <> Trim(PubStrW支払方法区分(1) + Space(1)) Then
            IntCnt = IntCnt + 1
        End If
        If Trim(PubIntW分割払種類(0) & Space(1)) <> Trim(PubIntW分割払種類(1) & Space(1)) Then
            IntCnt = IntCnt + 1
        End If
        If Trim(PubIntW支払回数2(0) & Space(1)) <> Trim(PubIntW支払回数2(1) & Space(1)) Then
            IntCnt = IntCnt + 1
        End If
        If Trim(PubStrW支払開始日付(0) + Space(1)) <> Trim(PubStrW支払開始日付(1) + Space(1)) Then
            IntCnt = IntCnt + 1
        End If
        If Trim(PubStrW支払満了日付(0) + Space(1)) <> Trim(PubStrW支払満了日付(1) + Space(1)) Then
            IntCnt = IntCnt + 1
        End If
        If Trim(PubStrW支払日(0) & Space(1)) <> Trim(PubStrW支払日(1) & Space(1)) Then
            IntCnt = IntCnt + 1
        End If
        If Trim(PubStrW金融機関名(0) + Space(1)) <> Trim(PubStrW金融機関名(1) + Space(1)) Then
            IntCnt = IntCnt + 1
        End If
        If Trim(PubStrW金融機関支店名(0) + Space(1)) <> Trim(PubStrW金融機関支店名(1) + Space(1)) Then
            IntCnt = IntCnt + 1
        End If
        If Trim(PubStrW金融機関支店名(0) + Space(1)) <> Trim(PubStrW金融機関支店名(1) + Space(1)) Then
            IntCnt = IntCnt + 1
        End If


        If Trim(PubIntWボーナス返済月1(0) & Space(1)) <> Trim(PubIntWボーナス返済月1(1) & Space(1)) Then
            IntCnt = IntCnt + 1
        End If
        If Trim(PubIntボーナス返済月2(0) & Space(1)) <> Trim(PubIntボーナス返済月2(1) & Space(1)) Then
            IntCnt = IntCnt + 1
        End If
        If Trim(PubIntW割賦計算区分(0) & Space(1)) <> Trim(PubIntW割賦計算区分(1) & Space(1)) Then
            IntCnt = IntCnt + 1
        End If
        If Trim(PubStr下取車名(0) + Space(1)) <> Trim(PubStr下取車名(1) + Space(1)) Then
            IntCnt = IntCnt + 1
        End If
        If Trim(PubStr下取車種(0) + Space(1)) <> Trim(PubStr下取車種(1) + Space(1)) Then
            IntCnt = IntCnt + 1
        End If
        If Trim(PubStr下取車年式元号(0) + Space(1)) <> Trim(PubStr下取車年式元号(1) + Space(1)) Then
            IntCnt = IntCnt + 1
        End If
        If Trim(PubStr下取車年式(0) + Space(1)) <> Trim(PubStr下取車年式(1) + Space(1)) Then
            IntCnt = IntCnt + 1
        End If
        If Trim(PubStr下取車型式(0) + Space(1)) <> Trim(PubStr下取車型式(1) + Space(1)) Then
            IntCnt = IntCnt + 1
        End If
        If Trim(PubStr下取車車台番号(0) + Space(1)) <> Trim(PubStr下取車車台番号(1) + Space(1)) Then
            IntCnt = IntCnt + 1
        End If
        If Trim(PubStr下取車陸運局(0) + Space(1)) <> Trim(PubStr下取車陸運局(1) + Space(1)) Then
            IntCnt = IntCnt + 1
        End If
        If Trim(PubStr下取車番号1(0) + Space(1)) <> Trim(PubStr下取車番号1(1) + Space(1)) Then
            IntCnt = IntCnt + 1
        End If
        If Trim(PubStr下取車記号(0) + Space(1)) <> Trim(PubStr下取車記号(1) + Space(1)) Then
            IntCnt = IntCnt + 1
        End If
        If Trim(PubStr下取車番号2(0) + Space(1)) <> Trim(PubStr下取車番号2(1) + Space(1)) Then
            IntCnt = IntCnt + 1
        End If
        If Trim(PubInt下取車走行距離(0) & Space(1)) <> Trim(PubInt下取車走行距離(1) & Space(1)) Then
            IntCnt = IntCnt + 1
        End If
        If P_DateFormat2(Trim(PubStr下取車査定日(0) + Space(1)), 0) <> P_DateFormat2(Trim(PubStr下取車査定日(1) + Space(1)), 0) Then
            IntCnt = IntCnt + 1
        End If
        If P_DateFormat2(Trim(PubStr下取車車検満了日(0) + Space(1)), 0) <> P_DateFormat2(Trim(PubStr下取車車検満了日(1) + Space(1)), 0) Then
            IntCnt = IntCnt + 1
        End If

        If Trim(PubStrW下取車所有者名(0) + Space(1)) <> Trim(PubStrW下取車所有者名(1) + Space(1)) Then
            IntCnt = IntCnt + 1
        End If
        If Trim(PubStrW下取車使用者名(0) + Space(1)) <> Trim(PubStrW下取車使用者名(1) + Space(1)) Then
            IntCnt = IntCnt + 1
        End If

        If Trim(PubStrW下取車残債支払方法(0) + Space(1)) <> Trim(PubStrW下取車残債支払方法(1) + Space(1)) Then
            IntCnt = IntCnt + 1
        End If
        If Trim(PubDecW下取車自賠責未経過額(0) & Space(1)) <> Trim(PubDecW下取車自賠責未経過額(1) & Space(1)) Then
            IntCnt = IntCnt + 1
        End If
        If Trim(PubDecW下取車自動車税未経過額(0) & Space(1)) <> Trim(PubDecW下取車自動車税未経過額(1) & Space(1)) Then
            IntCnt = IntCnt + 1
        End If
        If Trim(PubStrW登録名義人(0) + Space(1)) <> Trim(PubStrW登録名義人(1) + Space(1)) Then
            IntCnt = IntCnt + 1
        End If
        If Trim(PubStrW登録名義人_POST_NO(0) + Space(1)) <> Trim(PubStrW登録名義人_POST_NO(1) + Space(1)) Then
            IntCnt = IntCnt + 1
        End If
        If Trim(PubStrW登録名義人住所(0) + Space(1)) <> Trim(PubStrW登録名義人住所(1) + Space(1)) Then
            IntCnt = IntCnt + 1
        End If
        If Trim(PubStrW紹介者名(0) + Space(1)) <> Trim(PubStrW紹介者名(1) + Space(1)) Then
            IntCnt = IntCnt + 1
        End If
        If Trim(PubStrW紹介者_POST_NO(0) + Space(1)) <> Trim(PubStrW紹介者_POST_NO(1) + Space(1)) Then
            IntCnt = IntCnt + 1
        End If
        If Trim(PubStrW紹介者住所(0) + Space(1)) <> Trim(PubStrW紹介者住所(1) + Space(1)) Then
            IntCnt = IntCnt + 1
        End If
        If Trim(PubStrW備考(0) + Space(1)) <> Trim(PubStrW備考(1) + Space(1)) Then
            IntCnt = IntCnt + 1
        End If

        If Trim(PubIntW印鑑証明書(0) & Space(1)) <> Trim(PubIntW印鑑証明書(1) & Space(1)) Then
            IntCnt = IntCnt + 1
        End If
        If Trim(PubIntW住民票(0) & Space(1)) <> Trim(PubIntW住民票(1) & Space(1)) Then
            IntCnt = IntCnt + 1
        End If
        If Trim(PubIntW下取車納税証明(0) & Space(1)) <> Trim(PubIntW下取車納税証明(1) & Space(1)) Then
            IntCnt = IntCnt + 1
        End If
        If Trim(PubIntW保証人印鑑証明(0) & Space(1)) <> Trim(PubIntW保証人印鑑証明(1) & Space(1)) Then
            IntCnt = IntCnt + 1
        End If
        If Trim(PubIntW自認書_承諾書(0) & Space(1)) <> Trim(PubIntW自認書_承諾書(1) & Space(1)) Then
            IntCnt = IntCnt + 1
        End If
        If Trim(PubIntW委任状(0) & Space(1)) <> Trim(PubIntW委任状(1) & Space(1)) Then
            IntCnt = IntCnt + 1
        End If
        If Trim(PubIntW譲渡証明(0) & Space(1)) <> Trim(PubIntW譲渡証明(1) & Space(1)) Then
            IntCnt = IntCnt + 1
        End If
        If Trim(PubStrW担当者(0) + Space(1)) <> Trim(PubStrW担当者(1) + Space(1)) Then
            IntCnt = IntCnt + 1
        End If
        If Trim(PubIntW顧客番号(0) & Space(1)) <> Trim(PubIntW顧客番号(1) & Space(1)) Then
            IntCnt = IntCnt + 1
        End If
        If Trim(PubStrW氏名(0) + Space(1)) <> Trim(PubStrW氏名(1) + Space(1)) Then
            IntCnt = IntCnt + 1
        End If
        If Trim(PubStrW氏名カナ(0) + Space(1)) <> Trim(PubStrW氏名カナ(1) + Space(1)) Then
            IntCnt = IntCnt + 1
        End If
        If Trim(PubStrW郵便番号(0) + Space(1)) <> Trim(PubStrW郵便番号(1) + Space(1)) Then
            IntCnt = IntCnt + 1
        End If
        If Trim(PubStrW住所1(0) + Space(1)) <> Trim(PubStrW住所1(1) + Space(1)) Then
            IntCnt = IntCnt + 1
        End If
        If Trim(PubStrW住所2(0) + Space(1)) <> Trim(PubStrW住所2(1) + Space(1)) Then
            IntCnt = IntCnt + 1
        End If
        If Trim(PubStrW電話番号(0) + Space(1)) <> Trim(PubStrW電話番号(1) + Space(1)) Then
            IntCnt = IntCnt + 1
        End If
        If Trim(PubStrWFAX番号(0) + Space(1)) <> Trim(PubStrWFAX番号(1) + Space(1)) Then
            IntCnt = IntCnt + 1
        End If
        If P_DateFormat2(Trim(PubStrW売上日付(0) + Space(1)), 0) <> P_DateFormat2(Trim(PubStrW売上日付(1) + Space(1)), 0) Then
            IntCnt = IntCnt + 1
        End If
        If P_DateFormat2(Trim(PubStrW割賦元金入金日付(0) + Space(1)), 0) <> P_DateFormat2(Trim(PubStrW割賦元金入金日付(1) + Space(1)), 0) Then
            IntCnt = IntCnt + 1
        End If
        If P_DateFormat2(Trim(PubStr現金入金日付(0) + Space(1)), 0) <> P_DateFormat2(Trim(PubStr現金入金日付(1) + Space(1)), 0) Then
            IntCnt = IntCnt + 1
        End If
        If P_DateFormat2(Trim(PubStrW入金完了日付(0) + Space(1)), 0) <> P_DateFormat2(Trim(PubStrW入金完了日付(1) + Space(1)), 0) Then
            IntCnt = IntCnt + 1
        End If
        If Trim(PubStrWE_AC(0) + Space(1)) <> Trim(PubStrWE_AC(1) + Space(1)) Then
            IntCnt = IntCnt + 1
        End If

        If Trim(PubStrWE_ABS(0) + Space(1)) <> Trim(PubStrWE_ABS(1) + Space(1)) Then
            IntCnt = IntCnt + 1
        End If

        If Trim(PubStrWE_PS(0) + Space(1)) <> Trim(PubStrWE_PS(1) + Space(1)) Then
            IntCnt = IntCnt + 1
        End If

        If Trim(PubStrWE_PW(0) + Space(1)) <> Trim(PubStrWE_PW(1) + Space(1)) Then
            IntCnt = IntCnt + 1
        End If

        If Trim(PubStrWE_AW(0) + Space(1)) <> Trim(PubStrWE_AW(1) + Space(1)) Then
            IntCnt = IntCnt + 1
        End If

        If Trim(PubStrWE_ST(0) + Space(1)) <> Trim(PubStrWE_ST(1) + Space(1)) Then
            IntCnt = IntCnt + 1
        End If

        If Trim(PubStrWE_TV(0) + Space(1)) <> Trim(PubStrWE_TV(1) + Space(1)) Then
            IntCnt = IntCnt + 1
        End If

        If Trim(PubStrWE_AB(0) + Space(1)) <> Trim(PubStrWE_AB(1) + Space(1)) Then
            IntCnt = IntCnt + 1
        End If
        If Trim(PubStrWE_FOG(0) + Space(1)) <> Trim(PubStrWE_FOG(1) + Space(1)) Then
            IntCnt = IntCnt + 1
        End If
        If Trim(PubStrWE_1(0) + Space(1)) <> Trim(PubStrWE_1(1) + Space(1)) Then
            IntCnt = IntCnt + 1
        End If

        If Trim(PubStrWE_2(0) + Space(1)) <> Trim(PubStrWE_2(1) + Space(1)) Then
            IntCnt = IntCnt + 1
        End If

        If Trim(PubStrWE_3(0) + Space(1)) <> Trim(PubStrWE_3(1) + Space(1)) Then
            IntCnt = IntCnt + 1
        End If

        If Trim(PubStr型式指定番号(0) + Space(1)) <> Trim(PubStr型式指定番号(1) + Space(1)) Then
            IntCnt = IntCnt + 1
        End If

        If Trim(PubStrW類別(0) + Space(1)) <> Trim(PubStrW類別(1) + Space(1)) Then
            IntCnt = IntCnt + 1
        End If

        If Trim(PubInt担当者CODE(0) & Space(1)) <> Trim(PubInt担当者CODE(1) & Space(1)) Then
            IntCnt = IntCnt + 1
        End If
        If Trim(PubStrW割賦契約NO(0) + Space(1)) <> Trim(PubStrW割賦契約NO(1) + Space(1)) Then
            IntCnt = IntCnt + 1
        End If
        If P_DateFormat2(Trim(PubStrW下取車引取日付(0) + Space(1)), 0) <> P_DateFormat2(Trim(PubStrW下取車引取日付(1) + Space(1)), 0) Then
            IntCnt = IntCnt + 1
        End If
        If Trim(PubDec割賦バックマージン(0) & Space(1)) <> Trim(PubDec割賦バックマージン(1) & Space(1)) Then
            IntCnt = IntCnt + 1
        End If
        If Trim(PubIntW賞与通常回数(0) & Space(1)) <> Trim(PubIntW賞与通常回数(1) & Space(1)) Then
            IntCnt = IntCnt + 1
        End If

        If Trim(PubDecW現金入金有無FLG(0) + Space(1)) <> Trim(PubDecW現金入金有無FLG(1) + Space(1)) Then
            IntCnt = IntCnt + 1
        End If
        If Trim(PubStrW自動車種別(0) + Space(1)) <> Trim(PubStrW自動車種別(1) + Space(1)) Then
            IntCnt = IntCnt + 1
        End If
        If Trim(PubStrW用途(0) + Space(1)) <> Trim(PubStrW用途(1) + Space(1)) Then
            IntCnt = IntCnt + 1
        End If
        If Trim(PubStrW自家_事業区分(0) + Space(1)) <> Trim(PubStrW自家_事業区分(1) + Space(1)) Then
            IntCnt = IntCnt + 1
        End If
        If Trim(PubIntW最大積載量(0) & Space(1)) <> Trim(PubIntW最大積載量(1) & Space(1)) Then
            IntCnt = IntCnt + 1
        End If
        If Trim(PubIntW車両総重量1(0) & Space(1)) <> Trim(PubIntW車両総重量1(1) & Space(1)) Then
            IntCnt = IntCnt + 1
        End If
        If Trim(PubIntW車両総重量2(0) & Space(1)) <> Trim(PubIntW車両総重量2(1) & Space(1)) Then
            IntCnt = IntCnt + 1
        End If
        If Trim(PubInt乗車定員1(0) & Space(1)) <> Trim(PubInt乗車定員1(1) & Space(1)) Then
            IntCnt = IntCnt + 1
        End If
        If Trim(PubInt乗車定員2(0) & Space(1)) <> Trim(PubInt乗車定員2(1) & Space(1)) Then
            IntCnt = IntCnt + 1
        End If


        If Trim(PubDbl税率(0) & Space(1)) <> Trim(PubDbl税率(1) & Space(1)) Then
            IntCnt = IntCnt + 1
        End If

        If Trim(PubInt税処理(0) & Space(1)) <> Trim(PubInt税処理(1) & Space(1)) Then
            IntCnt = IntCnt + 1
        End If
        If Trim(PubInt端数処理(0) & Space(1)) <> Trim(PubInt端数処理(1) & Space(1)) Then
            IntCnt = IntCnt + 1
        End If
        If Trim(PubDblShitadorishaTaxRitsu(0) & Space(1)) <> Trim(PubDblShitadorishaTaxRitsu(1) & Space(1)) Then
            IntCnt = IntCnt + 1
        End If

        If IntCnt > 0 Then

            If InIntMode = 0 Then
                Dim Msgwk As String
                Msgwk = "編集中のデータを保存しないでよろしいですか？" & vbCrLf & "[はい]=保存しません。　[いいえ]=編集状態に戻ります。"
                If P_MsgYorN(Msgwk, 0, 1, 1) <> 0 Then
                    Exit Function
                End If
            Else
                Exit Function
            End If
        End If
        If InIntMode = 0 Then
            Call S_WorkInit(0)
            Call S_WorkInit(1)
        End If
        P_UpdateCheck = True

    End Function
#End Region
End Module
