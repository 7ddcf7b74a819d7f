' Holds the program-wide state that other code shares through module-level variables: run mode,
' file name, printer, margin and font settings, tax display text, user fields, and a large block
' of two-slot arrays for vehicle, price, tax, insurance, payment, trade-in and customer fields. It
' also declares Win32 constants and ANSI entry points for the common file dialogs, WinHelp, the
' active window, the current directory and the OS version. S_InitializeVariable is the only code
' here that assigns PubStrCurrentPath, PubStrPostNoPath, PubStrDataPath and the four tax strings,
' so they stay Nothing until it runs. It works out the application folder, makes sure a PostNo
' folder and the default Data folder exist, takes a data path from P_RegistryGet, and fills in the
' tax text. Option Compare Text makes every string = and <> in this file a case-insensitive text
' comparison.
Option Compare Text

Partial Module MjVariable

    '-------------------------------------------------
    '   定数宣言
    '-------------------------------------------------
    Public Const PubCnstBlnDeveloper As Boolean = False ' Developer Activete

    '-------------------------------------------------
    '   Public変数定義
    '-------------------------------------------------
    Public PubStrEntryMode As String         '処理モード
    Public PubStrReadFileName As String      '読込ファイル名
    Public PubInt_FlgSave As Integer        '保存の有無

    Public PubBlnChangeFlg As Boolean       '変更有り無し

    Public PubIntReportType As Integer      '印刷したレポートのタイプ
    Public PubBlnCashJunbi As Boolean       '現金入金準備ford条件
    Public PubBlnRightDate As Boolean       '正しい日付の判定

    Public PubIntControl1 As Integer        '見積書発行開始年度
    Public PubIntControl2 As Integer        '契約書発行開始年度

    Public PubBlnPrintFlg As Boolean

    '値ナシ時のアットマーク置換対応(2007.05.01)
    Public PubDblTopMargine As Double
    Public PubDblLeftMargine As Double

    ''' <summary>
    ''' In VB.NET one As clause types every name in the list, so both variables here are String. The
    ''' same holds for the other comma lists in this module.
    ''' </summary>
    Public PubStrUsingPrinter, PubStrDefaultPrinter As String
    Public PubStrOrientation As String

    '帳票の社名フォント・住所の印字形式（Module1.P_GetShameiFont が CarPrn08.ini から設定）
    Public PubstrFontName1, PubstrFontName2 As String
    Public PubDblFontSize1, PubDblFontSize2 As Double
    Public PubBlnFontBold1, PubBlnFontBold2 As Boolean
    Public PubBlnFontItalic1, PubBlnFontItalic2 As Boolean
    Public PubIntAdressImage As Integer
    Public PubIntPostNoSpace As Integer

    '帳票ID（プリンタ：MidaVoTranslator.P_TransGetDefaultFile、余白：P_GetPrintMarginInfo のキー）
    Public Enum REPORT_ID
        ''' <summary>
        ''' The members carry explicit values because the number itself is the lookup key.
        ''' Renumbering a member would point that report at another printer or margin entry.
        ''' </summary>
        Rpt_Est = 2
        Rpt_EstAO = 3
    End Enum
    Public PubStrSagakuOver As String
    Public PubStrSagakuMinus As String

    Public PubStrTaxStringSoto As String    '税抜き表示文字
    Public PubStrTaxStringNaka As String    '税込み表示文字
    Public PubStrTaxStringSoto2 As String   '税抜き表示文字(2008.06.12追加)
    Public PubStrTaxStringNaka2 As String   '税込み表示文字(2008.06.12追加)

    'コンテントメニュー用
    Public PubStrArg0, PubStrArg1, PubStrArg2, PubStrArg3, PubStrArg4, PubStrArg5 As String

    Public PubStr_ProductID As String
    Public PubStr_UseStart, PubStr_UseFinish As String

    Public PubStr_UserName1, PubStr_UserName2 As String
    Public PubStr_PostNo, PubStr_Pref, PubStr_City As String

    Public PubStr_UseStart_2, PubStr_UseFinish_2 As String

    Public PubStr_UserName1_2, PubStr_UserName2_2 As String
    Public PubStr_PostNo_2, PubStr_Pref_2, PubStr_City_2 As String

    Public PubStrLimitMaxDate As String
    Public PubStrCurrentPostNo As String
    Public PubStrCurrentPath As String
    Public PubStrDataPath As String
    Public PubStrPostNoPath As String

    Public PubCDbl税率 As Double
    Public PubIntPubIntC端数処理 As Integer

    Public PubIntCurrentIndex As Integer

    Public PubStrJobControl1 As String
    Public PubStrJobControl2 As String

    Public PubStrW作成日付 As String
    Public PubStrW作成者 As String
    Public PubStrW更新日付 As String
    Public PubStrW更新者 As String

    '-------------------------------------------------
    '   Win32 API 定義
    '
    ' GetOpenFileName/GetSaveFileName flags 
    Const OFN_READONLY As Short = &H1s
    ''' <summary>
    ''' Module-level Const declarations with no access modifier are Private, so these OFN flags can
    ''' be seen only inside MjVariable and its partial parts. Flags are combined with Or into the
    ''' dialog structure's flags field.
    ''' </summary>
    Const OFN_OVERWRITEPROMPT As Short = &H2s
    Const OFN_HIDEREADONLY As Short = &H4s
    Const OFN_NOCHANGEDIR As Short = &H8s
    Const OFN_SHOWHELP As Short = &H10s
    Const OFN_NOVALIDATE As Short = &H100s
    Const OFN_ALLOWMULTISELECT As Short = &H200s
    Const OFN_EXTENSIONDIFFERENT As Short = &H400s
    Const OFN_PATHMUSTEXIST As Short = &H800s
    Const OFN_FILEMUSTEXIST As Short = &H1000s
    Const OFN_CREATEPROMPT As Short = &H2000s
    Const OFN_SHAREWARE As Short = &H4000s
    ''' <summary>
    ''' The s suffix keeps the hex bit pattern as a Short, so this constant's numeric value is
    ''' -32768, not 32768.
    ''' </summary>
    Const OFN_NOREADONLYRETURN As Short = &H8000s
    ''' <summary>
    ''' 65536 does not fit in a Short, which is why this flag alone is declared Integer.
    ''' </summary>
    Const OFN_NOTESTFILECREATE As Integer = &H10000
    Const OFN_ENABLEHOOK As Boolean = False

    ' WinHelp Constants
    Public Const HELP_COMMAND As Integer = &H102
    ''' <summary>
    ''' HELP_CONTENTS and HELP_INDEX share the value 3, so WinHelp gets the same command whichever
    ''' name is passed.
    ''' </summary>
    Public Const HELP_CONTENTS As Integer = &H3
    ''' <summary>
    ''' With HELP_CONTEXT, the dwData argument of WinHelp carries the numeric topic identifier to
    ''' show.
    ''' </summary>
    Public Const HELP_CONTEXT As Short = &H1                '/* Display topic in ulTopic */
    Public Const HELP_CONTEXTPOPUP As Integer = &H8
    Public Const HELP_FORCEFILE As Integer = &H9
    Public Const HELP_HELPONHELP As Short = &H4             '/* Help on help file */
    Public Const HELP_INDEX As Short = &H3              '/* Index */
    Public Const HELP_KEY As Short = &H101S
    Public Const HELP_MULTIKEY As Integer = &H201
    Public Const HELP_PARTIALKEY As Integer = &H105
    ''' <summary>
    ''' HELP_QUIT tells WinHelp that the calling window no longer needs the help file.
    ''' </summary>
    Public Const HELP_QUIT As Short = &H2
    Public Const HELP_SETCONTENTS As Integer = &H5
    ''' <summary>
    ''' HELP_SETINDEX and HELP_SETCONTENTS are both 5 and are therefore the same command.
    ''' </summary>
    Public Const HELP_SETINDEX As Short = &H5
    Public Const HELP_SETWINPOS As Integer = &H203
    ''' <summary>
    ''' This is the name of the registered window message that the common dialogs send to their
    ''' owner when the user presses the dialog's Help button.
    ''' </summary>
    Public Const HELPMSGSTRING As String = "commdlg_help"

    ' GetVersionEx constants
    Public Const VER_PLATFORM_WIN32s As Short = 0
    ''' <summary>
    ''' These match dwPlatformId returned by GetVersionEx: 0 for Win32s, 1 for the Windows 95 family
    ''' and 2 for the NT family.
    ''' </summary>
    Public Const VER_PLATFORM_WIN32_WINDOWS As Short = 1
    Public Const VER_PLATFORM_WIN32_NT As Short = 2

    ''' <summary>
    ''' 96 is the Windows logical DPI at 100% scaling, used as the reference resolution.
    ''' </summary>
    Public Const CnIntDevDpiValue As Integer = 96

    ''' <summary>
    ''' Nothing in this module assigns these two fields, so they stay 0 until other code sets them.
    ''' </summary>
    Public PubIntNowDpiValue As Integer
    Public PubDblAdjustFactor As Double

    ''' <summary>
    ''' Returns the handle of the active window attached to the calling thread's message queue, as
    ''' an Integer, or 0 when there is none.
    ''' </summary>
    Declare Function GetActiveWindow Lib "user32" () As Integer

    ''' <summary>
    ''' The caller must pass a String already padded to at least nBufferLength characters, because
    ''' the API writes into that buffer. The return value is the number of characters copied, or the
    ''' size needed if the buffer is too small.
    ''' </summary>
    Declare Function GetCurrentDirectory Lib "kernel32" Alias "GetCurrentDirectoryA" (ByVal ByValnBufferLength As Integer, ByVal lpBuffer As String) As Integer

    ''' <summary>
    ''' The structure is passed ByRef so the dialog can write the chosen path back into it. A
    ''' non-zero return means the user confirmed; zero means cancel or error.
    ''' </summary>
    Declare Function GetOpenFileName Lib "comdlg32.dll" Alias "GetOpenFileNameA" (ByRef pOpenfilename As OPENFILENAME) As Integer

    ''' <summary>
    ''' Same contract as GetOpenFileName, but it shows the Save dialog, where OFN_OVERWRITEPROMPT
    ''' and OFN_CREATEPROMPT apply.
    ''' </summary>
    Declare Function GetSaveFileName Lib "comdlg32.dll" Alias "GetSaveFileNameA" (ByRef pOpenfilename As OPENFILENAME) As Integer

    ''' <summary>
    ''' wCommand takes one of the HELP_ constants above, and the meaning of dwData depends on that
    ''' command.
    ''' </summary>
    Declare Function WinHelp Lib "user32" Alias "WinHelpA" (ByVal hWnd As Integer, ByVal lpHelpFile As String, ByVal wCommand As Integer, ByVal dwData As Integer) As Integer

    ''' <summary>
    ''' The caller must set the structure's size field before the call; otherwise the API fails and
    ''' returns 0.
    ''' </summary>
    Declare Function GetVersionEx Lib "kernel32" Alias "GetVersionExA" (ByRef lpVersionInformation As OSVERSIONINFO) As Integer

    '-------------------------------------------------
    '   Public配列定義
    '-------------------------------------------------

    Public PubStr注文番号(1) As String                   '注文番号
    ''' <summary>
    ''' Each array from here to the accessory block is declared with upper bound 1, so it has
    ''' exactly two elements, index 0 and index 1. As module fields they start as Nothing, 0 or
    ''' False until code fills them.
    ''' </summary>
    Public PubStr見積日付(1) As String                   '見積日付
    Public PubStr注文日付(1) As String                   '注文日付
    Public PubStr新中区分(1) As String                   '新中区分
    Public PubInt参照車両KEY(1) As Integer               '参照車両KEY
    Public PubStr車名(1) As String                       '車名
    Public PubStr車種(1) As String                       '車種
    Public PubStrグレード(1) As String                   'グレード
    Public PubStr型式(1) As String                       '型式
    Public PubStr装備品(1) As String                     '装備品
    Public PubIntドア(1) As Integer                       'ドア
    Public PubStr排気量(1) As String                     '排気量
    Public PubStr排気量単位(1) As String                 '排気量単位
    Public PubStr変速器(1) As String                     '変速器
    Public PubStr陸運局(1) As String                     '陸運局
    Public PubStr番号1(1) As String                      '番号1
    Public PubStr記号(1) As String                       '記号
    Public PubStr番号2(1) As String                      '番号2
    Public PubStr仕様区分(1) As String                   '仕様区分
    Public PubStr点検記録簿有無(1) As String             '点検記録簿有無
    Public PubStrShuHukuUmu(1) As String                '車種変換検査有無
    Public PubStr元号(1) As String                       '元号
    Public PubStrNenshiki_Keishiki(1) As String          '西暦年式or経過年数(経過月数)
    Public PubStr車台番号(1) As String                   '車台番号
    Public PubStr希望納期(1) As String                   '希望納期
    Public PubStrSokoKyori(1) As String                   'システム設定連携対応
    Public PubStr塗色(1) As String                       '塗色
    Public PubStr車検有効期限(1) As String               '車検有効期限
    ''' <summary>
    ''' Money amounts in this block are Decimal so yen sums add up without binary rounding, while
    ''' tax rates such as the one below are Double.
    ''' </summary>
    Public PubDecSharyoHontaiKin(1) As Decimal           '車両本体金額
    Public PubStr予備1(1) As String                     '予備1
    Public PubDecYobi1Kin(1) As Decimal                  '予備1金額
    Public PubDblSharyoHontaiTaxRitsu(1) As Double       '車両本体税率
    Public PubDecSahryoHontaiKazeiTaishoKin(1) As Decimal   '車両本体課税対象額
    Public PubDecSharyoHontaiTaxKin(1) As Decimal            '車両本体内消費税
    Public PubDblFuzokuhinTaxRitsu(1) As Double              '付属品内消費税率
    Public PubDecFuzokuhinKin(1) As Decimal              '付属品単価合計
    Public PubDecFuzokuhinTaxKin(1) As Decimal           '付属品内消費税
    Public PubDblTokubetsuTaxRitsu(1) As Double          '特別仕様内消費税率
    Public PubDecTokubetsuKin(1) As Decimal              '特別仕様単価合計
    Public PubDecTokubetsuTaxKin(1) As Decimal           '特別仕様内消費税
    Public PubStr予備2(1) As String                     '予備2
    Public PubDecYobi2Money(1) As Decimal                '予備2金額
    Public PubDecYobi2TaxKin(1) As Decimal                '予備2内消費税
    Public PubDblYobi2TaxRitsu(1) As Double                   '予備2内消費税率
    Public PubDecGenkinHanbaiKakakuKin(1) As Decimal         '現金販売価額
    Public PubDecKensaTorokuDaikoHiyo(1) As Decimal          '検査登録代行費用
    Public PubDecShakoShomeiDaikoHiyo(1) As Decimal           '車庫代行費用
    Public PubDecNoshaHiyo(1) As Decimal                          '納車費用
    Public PubDecShitadorishaDaikoHiyo(1) As Decimal           '下取車預かり車庫証明等代行費用
    Public PubDecShitadoriSateiryo(1) As Decimal                      '下取車査定料
    Public PubStrShokeihiKazeiYobiNm1(1) As String              '諸費用課税予備名1
    Public PubDecShokeihiKazeiYobiKin1(1) As Decimal            '諸費用課税予備金額1
    Public PubStrShokeihiKazeiYobiNm2(1) As String              '諸費用課税予備名2
    Public PubDecShokeihiKazeiYobiKin2(1) As Decimal            '諸費用課税予備金額2
    Public PubStrShokeihiKazeiYobiNm3(1) As String              '諸費用課税予備名3
    Public PubDecShokeihiKazeiYobiKin3(1) As Decimal            '諸費用課税予備金額3
    Public PubStrShokeihiKazeiYobiNm4(1) As String              '諸費用課税予備名4
    Public PubDecShokeihiKazeiYobiKin4(1) As Decimal            '諸費用課税予備金額4
    Public PubDblShohiyouKazeiTaxRitsu(1) As Double              '消費(課税)諸費用税率
    Public PubDecShohiyoKazeiTaxKin(1) As Decimal               '消費(課税)諸費用内消費税額
    Public PubDecShohiyoKazeiTotalKin(1) As Decimal             '消費(課税)諸費用合計額
    Public PubDec検査登録(1) As Decimal                     '検査登録
    Public PubDec車庫証明(1) As Decimal                     '車庫証明
    Public PubDec下取車預法定費用(1) As Decimal                 '下取車預法定費用         
    Public PubStr非課税他1名称(1) As String                    '非課税他1名称
    Public PubDec非課税他1(1) As Decimal                    '非課税他1
    Public PubStr非課税他2名称(1) As String                    '非課税他2名称
    Public PubDec非課税他2(1) As Decimal                    '非課税他2
    Public PubStr非課税他3名称(1) As String                    '非課税他3名称
    Public PubDec非課税他3(1) As Decimal                    '非課税他3
    Public PubStr非課税他4名称(1) As String                    '非課税他4名称
    Public PubDec非課税他4(1) As Decimal                    '非課税他4
    Public PubDecShohiyoHikazeiTotalKin(1) As Decimal            '消費(非課税)諸費用合計額
    Public PubInt自動車税開始月(1) As Integer                   '自動車税開始月
    Public PubDec自動車税額(1) As Decimal                   '自動車税額
    Public PubDec自動車取得税(1) As Decimal                 '自動車取得税
    Public PubDec自動車重量税(1) As Decimal                 '自動車重量税
    Public PubDec下取車未納自動車税(1) As Decimal         '下取車未納自動車税
    Public PubDec自賠責保険料(1) As Decimal               '自賠責保険料
    ''' <summary>
    ''' Despite the Dec prefix, this array is declared Integer, so it holds whole months only.
    ''' </summary>
    Public PubDec自賠責保険月数(1) As Integer                  '自賠責保険月数
    Public PubDecJAF(1) As Decimal                               'JAF  
    Public PubStr任意保険種類(1) As String                       '任意保険種類
    Public PubDec任意車両免責(1) As Decimal                     '任意車両免責
    Public PubInt任意車両種類(1) As Integer                     '任意車両種類 2008.06.16修正(String=>Integer)
    Public PubDec任意車両保険金(1) As Decimal                  '任意車両保険金
    Public PubStr任意保険年齢(1) As String                     '任意保険年齢
    Public PubStr任意対人区分(1) As String                     '任意対人区分 2008.06.16修正(Integer=>String)
    Public PubInt任意対人種類(1) As Integer                     '任意対人種類
    Public PubDec任意対人保険金(1) As Decimal                 '任意対人保険金
    Public PubStr任意対物区分(1) As String                     '任意対物区分 2008.06.16修正(Integer=>String)
    Public PubDec任意対物免責(1) As Decimal                    '任意対物免責
    Public PubInt任意対物種類(1) As Integer                    '任意対物種類
    Public PubDec任意対物保険金(1) As Decimal                '任意対物保険金
    Public PubInt任意搭乗者種類(1) As Integer                  '任意搭乗者種類
    Public PubDec任意搭乗者保険金(1) As Decimal              '任意搭乗者保険金
    Public PubDecW任意保険金合計(1) As Decimal                 '任意保険金合計
    Public PubDecShohiyoAllTotalKin(1) As Decimal     '消費諸費用総合計額
    Public PubDecTaxAllTotalKin(1) As Decimal         '非課税諸費用総合計
    Public PubDecSogokeiKin(1) As Decimal             '総合計額
    Public PubDecW現金(1) As Decimal                                   '現金
    Public PubDecW申込金(1) As Decimal                                 '申込金
    Public PubStr申込金日付(1) As String                                '申込金日付
    Public PubDecW下取車査定額(1) As Decimal                           '下取車査定額
    Public PubDecW下取車価格(1) As Decimal                             '下取車価格
    Public PubStr課税事業者区分(1) As String                            '課税事業者区分
    Public PubDecShitadorishaTaxKin(1) As Decimal          '下取車内消費税額
    Public PubDblShitadorishaTaxRitsu(1) As Double          '下取車内消費税率
    Public PubDecW下取車残債額(1) As Decimal                           '下取車残債額
    Public PubDecW頭金合計(1) As Decimal                               '頭金合計
    Public PubStrW支払条件予備(1) As String                           '支払条件予備
    Public PubDecWご予算(1) As Decimal                                 'ご予算
    Public PubDecW支払金合計(1) As Decimal                             '支払金合計
    Public PubDecW割賦元金(1) As Decimal                               '割賦元金
    Public PubDecW割賦手数料(1) As Decimal                             '割賦手数料
    Public PubIntW支払回数(1) As Integer                               '支払回数
    Public PubDblW手数料率(1) As Double                                '手数料率
    Public PubDecW第1回分割支払金(1) As Decimal                        '第1回分割支払金
    Public PubIntW第1回分割支払回数(1) As Integer                      '第1回分割支払回数
    Public PubDecW第2回分割支払金(1) As Decimal                        '第2回分割支払金
    Public PubIntW第2回分割支払回数(1) As Integer                      '第2回分割支払回数
    Public PubDecW賞与月加算分割支払金(1) As Decimal                     '賞与月加算分割支払金
    Public PubIntW賞与月加算分割支払回数(1) As Integer                    '賞与月加算分割支払回数
    Public PubStrW支払方法区分(1) As String                                '支払方法区分
    Public PubIntW分割払種類(1) As Integer                                 '分割払種類
    Public PubIntW支払回数2(1) As Integer                                  '支払回数
    Public PubStrW支払開始日付(1) As String                                '支払開始日付
    Public PubStrW支払満了日付(1) As String                                '支払満了日付
    ''' <summary>
    ''' Despite the Str prefix, this array is declared Integer; assigning text to it forces a
    ''' numeric conversion.
    ''' </summary>
    Public PubStrW支払日(1) As Integer                                  '支払日
    Public PubStrW金融機関名(1) As String                                  '金融機関名
    Public PubStrW金融機関支店名(1) As String                              '金融機関支店名
    Public PubIntWボーナス返済月1(1) As Integer                            'ボーナス返済月1
    Public PubIntボーナス返済月2(1) As Integer                            'ボーナス返済月2
    Public PubIntW割賦計算区分(1) As Integer                               '割賦計算区分
    Public PubDec割賦バックマージン(1) As Decimal                         '割賦バックマージン
    Public PubIntW賞与通常回数(1) As Integer             '賞与通常回数　応急
    Public PubStrW割賦契約NO(1) As String
    Public PubStr下取車名(1) As String                                 '下取車名
    Public PubStr下取車種(1) As String                                 '下取車種
    Public PubStr下取車年式元号(1) As String                               '下取車年式元号
    Public PubStr下取車年式(1) As String                               '下取車年式
    Public PubStr下取車型式(1) As String                               '下取車型式
    Public PubStr下取車車台番号(1) As String                             '下取車車台番号
    Public PubStr下取車陸運局(1) As String                               '下取車陸運局
    Public PubStr下取車番号1(1) As String                               '下取車番号1
    Public PubStr下取車記号(1) As String                               '下取車記号
    Public PubStr下取車番号2(1) As String                               '下取車番号2
    Public PubInt下取車走行距離(1) As Integer                           '下取車走行距離
    Public PubStr下取車査定日(1) As String                            '下取車査定年月日
    Public PubStr下取車車検満了日(1) As String                            '下取車車検満了日
    Public PubStrW下取車所有者名(1) As String                              '下取車所有者名
    Public PubStrW下取車使用者名(1) As String                              '下取車使用者名
    Public PubStrW下取車残債支払方法(1) As String                          '下取車残債支払方法
    Public PubDecW下取車自賠責未経過額(1) As Decimal                       '下取車自賠責未経過額
    Public PubDecW下取車自動車税未経過額(1) As Decimal                     '下取車自動車税未経過額
    Public PubDecShitadoriRecycleKin(1) As Decimal                    '下取車リサイクル金額
    Public PubStrW登録名義人(1) As String                                  '登録名義人
    Public PubStrW登録名義人_POST_NO(1) As String                              '登録名義人郵便番号
    Public PubStrW登録名義人住所(1) As String                              '登録名義人住所
    Public PubStrW紹介者名(1) As String                                    '紹介者名
    Public PubStrW紹介者_POST_NO(1) As String                                  '紹介者郵便番号
    Public PubStrW紹介者住所(1) As String                                  '紹介者住所
    Public PubStrW備考(1) As String                                        '備考
    Public PubIntW印鑑証明書(1) As Integer                                   '印鑑証明書
    Public PubIntW住民票(1) As Integer                                     '住民票
    Public PubIntW下取車納税証明(1) As Integer                              '下取車納税証明
    Public PubIntW保証人印鑑証明(1) As Integer                              '保証人印鑑証明
    Public PubIntW自認書_承諾書(1) As Integer                              '自認書_承諾書
    Public PubIntW委任状(1) As Integer                                     '委任状
    Public PubIntW譲渡証明(1) As Integer                                   '譲渡証明
    Public PubStrW担当者(1) As String                                      '担当者
    Public PubIntW顧客番号(1) As Integer                                    '顧客番号
    Public PubStrW氏名(1) As String                                        '氏名
    Public PubStrW氏名カナ(1) As String                                    '氏名カナ
    Public PubStrW郵便番号(1) As String                                    '郵便番号
    Public PubStrW住所1(1) As String                                      '住所1
    Public PubStrW住所2(1) As String                                      '住所2
    Public PubStrW電話番号(1) As String                                    '電話番号
    Public PubStrWFAX番号(1) As String                                     'FAX番号
    Public PubStrW売上日付(1) As String                                    '売上計上日付
    Public PubStrW割賦元金入金日付(1) As String                            '割賦元金入金日付
    Public PubStr現金入金日付(1) As String                            '現金入金日付
    Public PubStrW入金完了日付(1) As String                                '入金完了日付
    Public PubStrWE_AC(1) As String                                    'エアコン
    Public PubStrWE_ABS(1) As String                                   'ABS
    Public PubStrWE_PS(1) As String                                    'P/S
    Public PubStrWE_PW(1) As String                                    'P/W
    Public PubStrWE_AW(1) As String                                    'AW
    Public PubStrWE_ST(1) As String                                    'スライドルーフ
    Public PubStrWE_TV(1) As String                                    'TV
    Public PubStrWE_AB(1) As String                                    'AB
    Public PubStrWE_FOG(1) As String                                   'フォグランプ
    Public PubStrWE_1(1) As String                                     '予備１
    Public PubStrWE_2(1) As String                                     '予備2
    Public PubStrWE_3(1) As String                                     '予備3
    Public PubStr型式指定番号(1) As String                               '型式指定番号
    Public PubStrW類別(1) As String                                        '類別
    Public PubInt担当者CODE(1) As Integer                              '担当者CODE
    Public PubStrW下取車引取日付(1) As String                          '下取車引取日付

    ''' <summary>
    ''' Despite the Dec prefix, this flag array is declared String.
    ''' </summary>
    Public PubDecW現金入金有無FLG(1) As String                       '現金入金有無FLG
    Public PubStrW自動車種別(1) As String                                  '自動車種別
    Public PubStrW用途(1) As String                                        '用途
    Public PubStrW自家_事業区分(1) As String                               '自家／事業区分
    Public PubIntW最大積載量(1) As Integer                              '最大積載量
    Public PubIntW車両総重量1(1) As Integer                             '車両総重量
    Public PubIntW車両総重量2(1) As Integer                             '　〃　　
    Public PubInt乗車定員1(1) As Integer                                '乗車定員
    Public PubInt乗車定員2(1) As Integer                                '　〃　

    '付属品
    Public PubStrFusokuhinNm(1, 17) As String                                      '名　称
    ''' <summary>
    ''' Each accessory array has bounds (1, 17): 2 slots × 18 rows = 36 cells, and the same row
    ''' index links name, code, quantity, unit price and line amount. Code and quantity are Integer
    ''' despite the Str prefix.
    ''' </summary>
    Public PubStrFusokuhinCD(1, 17) As Integer                                     'コード
    Public PubStrFusokuhinSU(1, 17) As Integer                                     '数　量
    ''' <summary>
    ''' Unit price and line amount are Decimal, like the other money arrays.
    ''' </summary>
    Public PubStrFusokuhinUnitPrice(1, 17) As Decimal                              '単　価
    Public PubStrFusokuhinMeisaiKin(1, 17) As Decimal                              '明細金額

    ''' <summary>
    ''' These per-slot rate, rounding and tax-handling arrays sit beside the scalar PubCDbl税率 and
    ''' PubIntPubIntC端数処理 declared above. Both forms exist, so check which one a caller reads before
    ''' changing either.
    ''' </summary>
    Public PubDbl税率(1) As Double                                                ' 消費税率
    Public PubInt端数処理(1) As Integer                                            ' 端数処理
    Public PubInt税処理(1) As Integer                                         '税処理

    '================================================================================
    '      機能概要：変数初期化処理
    '      引　数　：なし
    '      戻り値　：なし
    '================================================================================
    Public Sub S_InitializeVariable()
        ' Working values for the registry lookup: StrArgument2 is the key name and StrArgument1
        ' the value passed with it.
        Dim StrArgument1 As String
        Dim StrArgument2 As String
        Dim StrDataPath As String

        '------------------------------------------------------------
        '   カレントドライブ・ディレクトリの取得
        '------------------------------------------------------------
        PubStrCurrentPath = My.Application.Info.DirectoryPath
        ' Guarantees a trailing backslash so later paths can be built by plain concatenation. For
        ' example, C:\Tools\App becomes C:\Tools\App\, while a root such as C:\ already ends in
        ' one and is left as it is.
        If Microsoft.VisualBasic.Right(PubStrCurrentPath, 1) <> "\" Then
            PubStrCurrentPath = PubStrCurrentPath & "\"
        End If

        '------------------------------------------------------------
        '   PostNo宣言
        '------------------------------------------------------------
        If Dir(PubStrCurrentPath & "PostNo", FileAttribute.Directory) = "" Then
            ' Dir with FileAttribute.Directory returns "" only when nothing of that name is found.
            ' An existing plain file named PostNo also returns its name, and then no folder is
            ' created.
            Try
                MkDir(PubStrCurrentPath & "PostNo")
            Catch ex As Exception
                ' A failed MkDir is reported through S_MsgBox and execution continues, so
                ' PubStrPostNoPath below is still set even if the folder does not exist.
                Call S_MsgBox("S_InitializeVariable ERROR" & vbCrLf & "MkDir = " & PubStrCurrentPath & "PostNo", "S", 1)
            End Try
        End If
        ' This is assigned on every path through the method. Callers can add a file name directly
        ' because it ends with a backslash.
        PubStrPostNoPath = PubStrCurrentPath & "PostNo\"

        '------------------------------------------------------------
        '   DataPath宣言
        '------------------------------------------------------------
        StrArgument2 = "DataP"
        ' "0" is passed along with the key "DataP", and a returned "0" is treated below as meaning
        ' no data path has been set.
        StrArgument1 = "0"
        StrDataPath = P_RegistryGet(StrArgument2, StrArgument1)

        ' Only in this default case is the path built under the application folder, for example
        ' C:\Tools\App\Data. A non-"0" registry value is used exactly as returned.
        If StrDataPath = "0" Then
            StrDataPath = PubStrCurrentPath & "Data"
            ' The Data folder is created only for the default path; a path that comes from the
            ' registry is neither checked nor created here.
            If Dir(StrDataPath, FileAttribute.Directory) = "" Then
                Try
                    MkDir(StrDataPath)
                Catch ex As Exception
                    ' As with PostNo, a failure only shows a message, and the default path is
                    ' still used for PubStrDataPath.
                    Call S_MsgBox("S_InitializeVariable ERROR" & vbCrLf & "MkDir = " & StrDataPath, "S", 1)
                End Try
            End If
        End If
        ' A backslash is always appended to whichever value was chosen, so PubStrDataPath ends in
        ' one when the chosen value did not.
        PubStrDataPath = StrDataPath & "\"

        '------------------------------------------------------------
        '   個別変数宣言(課税事業者区分 対応(2008.06.12))
        '------------------------------------------------------------
        PubStrTaxStringSoto = "※価格等は税抜金額で表示しています"
        ' The Soto strings say prices are shown excluding tax and the Naka strings say they
        ' include tax. The "2" versions carry the same text split across two lines with vbCrLf.
        ' These are the only assignments in this module, so the four strings stay Nothing until
        ' this method runs.
        PubStrTaxStringNaka = "※価格等は税込金額で表示しています"
        PubStrTaxStringSoto2 = "※価格等は税抜金額で" & vbCrLf & "表示しています"
        PubStrTaxStringNaka2 = "※価格等は税込金額で" & vbCrLf & "表示しています"

    End Sub
End Module
