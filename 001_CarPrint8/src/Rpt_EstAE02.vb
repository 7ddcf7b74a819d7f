' Declares the designer-generated part of an ActiveReports 3 report class: the labels it lays out,
' and private state for paging and data access. The labels cover the heading, customer and user
' details, vehicle details, tax information, and a block of numbered name, quantity and amount
' labels with a total. The fields hold a break count starting from page two, the current number
' being processed, a page count for the previous sheet, a per-page limit on detail lines, a
' database connection and a string table. Because the class is Partial, every other declaration of
' Rpt_EstAE02 shares these labels and fields.
Imports DataDynamics.ActiveReports
<Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Rpt_EstAE02
    Inherits DataDynamics.ActiveReports.ActiveReport3

#Region " ActiveReports Designer で生成されたコード "
    ''' <summary>
    ''' The lblTokubetsuNm, lblTokubetsuSu and lblTokubetsuKin groups each use the suffixes 6 to 9.
    ''' A new suffix therefore needs a label in each group and a matching designer setup, or code
    ''' that addresses the groups by suffix will find a gap. Friend WithEvents lets any code in the
    ''' assembly set these labels and attach handlers to them through Handles clauses.
    ''' </summary>
    Friend WithEvents lblTokubetsuNm6 As DataDynamics.ActiveReports.Label
    Friend WithEvents lblTokubetsuNm7 As DataDynamics.ActiveReports.Label
    Friend WithEvents lblTokubetsuNm8 As DataDynamics.ActiveReports.Label
    Friend WithEvents lblTokubetsuNm9 As DataDynamics.ActiveReports.Label
    Friend WithEvents lblTokubetsuSu6 As DataDynamics.ActiveReports.Label
    Friend WithEvents lblTokubetsuSu7 As DataDynamics.ActiveReports.Label
    Friend WithEvents lblTokubetsuSu8 As DataDynamics.ActiveReports.Label
    Friend WithEvents lblTokubetsuSu9 As DataDynamics.ActiveReports.Label
    Friend WithEvents lblTokubetsuKin6 As DataDynamics.ActiveReports.Label
    Friend WithEvents lblTokubetsuKin7 As DataDynamics.ActiveReports.Label
    Friend WithEvents lblTokubetsuKin8 As DataDynamics.ActiveReports.Label
    Friend WithEvents lblTokubetsuKin9 As DataDynamics.ActiveReports.Label
    ''' <summary>
    ''' The total label sits outside the numbered groups, so it needs its own assignment rather than
    ''' being reached through a suffix.
    ''' </summary>
    Friend WithEvents lblTokubetsuKinTotal As DataDynamics.ActiveReports.Label
    Friend WithEvents lblJidoshaZeiMonth As DataDynamics.ActiveReports.Label
    Friend WithEvents lblPrintDate As DataDynamics.ActiveReports.Label
    Friend WithEvents lblUserName1 As DataDynamics.ActiveReports.Label
    Friend WithEvents lblUserName2 As DataDynamics.ActiveReports.Label
    Friend WithEvents lblShinChuuKbn As DataDynamics.ActiveReports.Label
    Friend WithEvents lblName As DataDynamics.ActiveReports.Label
    Friend WithEvents lblPostNo As DataDynamics.ActiveReports.Label
    Friend WithEvents lblAdress As DataDynamics.ActiveReports.Label
    Friend WithEvents lblTel As DataDynamics.ActiveReports.Label
    Friend WithEvents lblFax As DataDynamics.ActiveReports.Label
    Friend WithEvents lblEstimateDay As DataDynamics.ActiveReports.Label
    Friend WithEvents lblTaxKbn As DataDynamics.ActiveReports.Label
    Friend WithEvents lblOrderNo As DataDynamics.ActiveReports.Label
    Friend WithEvents lblUserAdress1 As DataDynamics.ActiveReports.Label
    Friend WithEvents lblUserAdress2 As DataDynamics.ActiveReports.Label
    Friend WithEvents lblUserTelFax As DataDynamics.ActiveReports.Label
    Friend WithEvents lblUserNmTopInfo As DataDynamics.ActiveReports.Label
    Friend WithEvents lblCarName As DataDynamics.ActiveReports.Label
    Friend WithEvents lblKatashiki As DataDynamics.ActiveReports.Label
    Friend WithEvents lblDoor As DataDynamics.ActiveReports.Label
    Friend WithEvents lblHensokuki As DataDynamics.ActiveReports.Label
    Friend WithEvents lblGrade As DataDynamics.ActiveReports.Label
    Friend WithEvents lblTorokuNo As DataDynamics.ActiveReports.Label
    Friend WithEvents lblShakenbi As DataDynamics.ActiveReports.Label
    Friend WithEvents lblNenshiki As DataDynamics.ActiveReports.Label
    Friend WithEvents lblHaikiryo As DataDynamics.ActiveReports.Label
    Friend WithEvents lblColor As DataDynamics.ActiveReports.Label
    Friend WithEvents lblSokoKyori As DataDynamics.ActiveReports.Label
    Friend WithEvents lblShadaiBango As DataDynamics.ActiveReports.Label
    Friend WithEvents lblTenkenBo As DataDynamics.ActiveReports.Label
    Friend WithEvents lblShiyou As DataDynamics.ActiveReports.Label
    Friend WithEvents lblTaxInfo As DataDynamics.ActiveReports.Label
    Friend WithEvents lblFuzokuNm1 As DataDynamics.ActiveReports.Label
    Friend WithEvents lblNebiki As DataDynamics.ActiveReports.Label
    Friend WithEvents lblKazeitaishoRitsu As DataDynamics.ActiveReports.Label
    Friend WithEvents lblFuzokuhinRitsu As DataDynamics.ActiveReports.Label
    Friend WithEvents lblTokubetsuShiyouRitsu As DataDynamics.ActiveReports.Label
    Friend WithEvents lblHontaiYobi As DataDynamics.ActiveReports.Label
    Friend WithEvents lblKazeiYobiN1 As DataDynamics.ActiveReports.Label
    Friend WithEvents lblKazeiYobiN2 As DataDynamics.ActiveReports.Label
    Friend WithEvents lblKazeiYobiN3 As DataDynamics.ActiveReports.Label
#End Region

    '２ページ目からのCBreake数保持用
    Dim intBrakePageCnt As Integer
    '処理中の発生№保持用
    Dim intNow_NEW_HASSO_NO As Integer
    ''' <summary>
    ''' These four strings stay Nothing until they are assigned, so code that concatenates or
    ''' measures them before then must allow for that.
    ''' </summary>
    Dim strIraiDantaiNm As String
    Dim strIraiShozokuNm As String
    Dim strIraiTantoNm As String
    Dim strHdIraiName As String

    '前葉の必要頁数
    Dim IntTotalPages As Integer
    ''' <summary>
    ''' This count starts at 0 for each report instance and is not reset by any code shown here.
    ''' </summary>
    Private IntBreakeCnts As Integer

    Private intBreakeMeisaiPagesCnt As Integer      '明細部Break時の頁数
    ''' <summary>
    ''' If a page holds at most 7 detail lines, 15 lines take 3 pages: 7, then 7, then 1.
    ''' </summary>
    Private Const CnPageMaxLine = 7                 '１頁辺りの最大明細行数

    ''' <summary>
    ''' The connection is held for the life of the report instance and stays Nothing until something
    ''' assigns it.
    ''' </summary>
    Private Obj_m_cnn As OleDb.OleDbConnection           'NTPDBコネクション  
    ''' <summary>
    ''' The array is Nothing until ReDim or an assignment sizes it, so reading its Length or
    ''' indexing it before that throws.
    ''' </summary>
    Private ObjstrTbl() As String
End Class
