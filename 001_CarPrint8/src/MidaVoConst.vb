' Declares shared named constants and performs no work of its own. They cover the product names
' and the data, settings and temporary file names, grouped by the processing stage that uses them.
' They also cover the companion program files, text codes for vehicle and bank account kinds, CSV
' and settings-file key names, registry key and value names, two file header records and an
' extension mark. Other modules refer to these names instead of repeating the literals.
Option Compare Text
Option Explicit On 

Imports Microsoft.VisualBasic

''' <summary>
''' Module members are shared and reachable without qualification across the project, so changing a
''' value here changes it for every caller at once.
''' </summary>
Module MidaVoConst
    '---------------------------------------------------------------------------
    '   定数定義モジュール
    '---------------------------------------------------------------------------
    '（カープリント８/１０共通）
    Public Const PubCnSeihinNmJ As String = "カープリント８"
    Public Const PubCnSeihinNmE As String = "Car Print 8"
    ' データファイル名定義()
    '   起動時処理
    Public Const PubCn_CarPrn01 As String = "CarPrn01.dat" ''蔵書マスタ（当該貸出車輛以外）（コンボボックス用ソース）
    Public Const PubCn_CarPrn02 As String = "CarPrn02.dat" ''貸出種別マスタ
    ''' <summary>
    ''' The extension is part of each constant, .ini for settings files and .dat or .tmp for data,
    ''' so a file that changes its format or extension must be renamed here too.
    ''' </summary>
    Public Const PubCn_CarPrn03 As String = "CarPrn03.ini" ''ＲＤＯデータパス、プログラムパス
    Public Const PubCn_CarPrn04 As String = "CarPrn04.ini" ''直近設定データ（最後に使用した帳票名称）
    '   貸出台帳印刷処理
    Public Const PubCn_CarPrn05 As String = "CarPrn05.dat" ''車両運転免許証番号マスタ
    Public Const PubCn_CarPrn06 As String = "CarPrn06.dat" ''Ｒ共用車マスタ
    '   蔵書マスタ保守処理
    Public Const PubCn_CarPrn07 As String = "CarPrn07.dat" ''蔵書マスタ（修正前）
    Public Const PubCn_CarPrn08 As String = "CarPrn08.ini" ''ＣＳＶファイル取込設定データ
    Public Const PubCn_CarPrn09 As String = "CarPrn09.dat" ''所属マスタ
    Public Const PubCn_CarPrn10 As String = "CarPrn10.dat" ''事務所名称マスタ
    Public Const PubCn_CarPrn11 As String = "CarPrn11.dat" ''Ｒサブファイル（外部システムデータ取込時のみ）
    Public Const PubCn_CarPrn12 As String = "CarPrn12.dat" ''課別マスタ
    '   蔵書マスタ保守処理(インストール時)
    Public Const PubCn_CarPrn13 As String = "CarPrn13.dat" ''所属マスタ　奈尻(再リース用)
    Public Const PubCn_CarPrn14 As String = "CarPrn14.dat" ''事務所名称マスタ奈尻(再リース用)
    Public Const PubCn_CarPrn15 As String = "CarPrn15.dat" ''課別マスタ奈尻(再リース用)
    '   基本情報印刷処理
    Public Const PubCn_CarPrn16 As String = "CarPrn16.dat" ''バージョン管理データ
    '―――取込保留データ用ファイル―――
    Public Const PubCn_CarPrn17 As String = "CarPrn17.ini" ''インポートプログラムパス
    '   ＣＰ８受信
    Public Const PubCn_CarPrnTP As String = "CarPrnTP.tmp" ''取込データファイル
    '　社内ＶＵプログラム用データ
    Public Const PubCn_CarPrnVU As String = "CarPrnVU.dat"
    '読込txtファイル（二重保存防止）
    Public Const PubCn_CarPrnJB As String = "CarPrnJB.dat"
    Public Const PubCnCarPrnJZ1 As String = "CarPrnJZ1.dat"
    Public Const PubCnCarPrnJZ2 As String = "CarPrnJZ2.dat"
    '使用プログラム定義
    Public Const PubCnEtcFile0 As String = "CarPrint8.exe"
    Public Const PubCnEtcFile1 As String = "CP8GETEV.dll"
    Public Const PubCnEtcFile2 As String = "CP8GETNTP.dll"
    Public Const PubCnEtcFile3 As String = "CP8EVRON.DLL"
    Public Const PubCnEtcFile4 As String = "CP8VERUP.exe"
    Public Const PubCnEtcFile5 As String = "CP8HELP.pdf"
    Public Const PubCnEtcFile6 As String = "CP8_URL.ini"

    '新車・中古車区分
    Public Const PubCnStrShinsha As String = "1"   '新車
    Public Const PubCnStrChukosha As String = "2"   '中古車

    '定型テキストデータＣＳＶファイル対応
    ' キー定義
    Public Const PubCnKeyNAME As String = "ACC_NAME"
    Public Const PubCnKeySURYO As String = "SURYO"
    Public Const PubCnKeyTANKA As String = "TANKA"
    Public Const PubCnKeyK_MONEY As String = "K_MONEY"
    Public Const PubCnKeyH_MONEY As String = "H_MONEY"
    Public Const PubCnKeyK_NAME As String = "K_NAME"
    Public Const PubCnKeyH_NAME As String = "H_NAME"
    Public Const PubCnKeySHUTOKUZEINAME As String = "SHUTOKUZEINAME"
    '設定ファイルkey
    Public Const PubCnIniKeyURL As String = "URL_DATA"
    Public Const PubCnIniKeyURL_RECYCLE As String = "RECYCLE"
    Public Const PubCnIniKeyURL_WSTOPPAGE As String = "WSTOPPAGE"
    Public Const PubCnIniKeyURL_WSSUPPLY As String = "WSSUPPLY"
    Public Const PubCnIniKeyURL_WSCP8PAGE As String = "WSCP8PAGE"
    Public Const PubCnIniKeyURL_WSETCPRODUCT As String = "WSETCPRODUCT"
    Public Const PubCnIniKeyURL_WSUPDATELOG As String = "WSUPDATELOG"
    Public Const PubCnIniKeyURL_WSQUESTION As String = "WSQUESTION"
    Public Const PubCnIniKeyURL_WSCP8ONLINEHELP As String = "WSCP8ONLINEHELP"
    'レジストリキー定義
    Public Const PubCnKeyCarPrn17 As String = "CarPrn17"
    Public Const PubCn_IntCP17MaxIdx As Integer = 5
    ''' <summary>
    ''' The default unit is a single non-ASCII character, so any file or output that writes it needs
    ''' an encoding able to hold it.
    ''' </summary>
    Public Const PubCnDefaultHaikiryo As String = "ℓ"

    '（漢字印刷対応２）
    '　レジストリキー定義
    Public Const PubCn_RegKey1 As String = "SystemKbRL_Japan"     'レジストリキー名(コンピュータ固有の設定は不要とする場合)
    Public Const PubCn_RegKey2 As String = "SKCP8"              'レジストリキー名(コンピュータ固有の設定は不要とする場合)
    Public Const PubCn_KeyX1 As String = "X011"                 '使用プリンター
    Public Const PubCn_KeyX2 As String = "X012"                 '設定情報
    Public Const PubCn_KeyD1 As String = "X010"                 'データ格納場所
    Public Const PubCn_KeyD2 As String = "N003"                 '点検・車検ひな形格納フォルダのＰ名
    Public Const PubCn_KeyD3 As String = "N004"                 '陸運局住所等の載ったコマンドボタン接続プログラ
    Public Const PubCn_KeyD4 As String = "N005"                 '一覧表印刷処理_エクセルパスPRG
    Public Const PubCn_KeyI1 As String = "N006"                 'Ｍ車点検・車検ひな形endingパスRODBOX
    Public Const PubCn_KeyP As String = "A010"                  'ＳＱＬサーバー名
    Public Const PubCn_KeyDataP As String = "DataP"             'DataP
    Public Const PubCn_PrgmPath As String = "PrgmP"             'PrgmP
    Public Const PubCn_PrgmVers As String = "PrgmV"             'PrgmV
    Public Const PubCn_RegKeyKindOfLoan As String = "L001"      '貸出区分
    Public Const PubCn_RegKeyNtp As String = "N001"
    Public Const PubCn_RegKeyNtpF As String = "N002"
    ''' <summary>
    ''' The two header records are identical except for their final characters, so telling them
    ''' apart needs a comparison of the whole string, not a prefix.
    ''' </summary>
    Public Const PubCnStr_HeaderRecord As String = "CarPrint SyriVanLimitedCompany2000/07/20"
    Public Const PubCnStr_HeaderRecordNew As String = "CarPrint SyriVanLimitedCompany2010/07/01"
    Public Const PubCnMyExtMark As String = "CPV"

    '行政書士
    Public Const PubCnStrBankFutu0 As String = "0"              '普通
    Public Const PubCnStrBankToza1 As String = "1"              '当座
End Module
