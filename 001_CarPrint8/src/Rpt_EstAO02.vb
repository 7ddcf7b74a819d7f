' Designer-generated part of an ActiveReports report class that declares its label controls
' alongside private state: page and break counters, requester name strings, a per-page line limit,
' an OleDb connection and a string array, all kept on the report instance.
<Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Rpt_EstAO02
    Inherits DataDynamics.ActiveReports.ActiveReport3

    ''' <summary>
    ''' WithEvents lets handlers in this partial class attach to these labels through Handles
    ''' clauses, and Friend makes them reachable anywhere in the assembly.
    ''' </summary>
    Friend WithEvents lblCautionReCycle As DataDynamics.ActiveReports.Label
    Friend WithEvents lblReCycle As DataDynamics.ActiveReports.Label
    Friend WithEvents lblCautionReCycleYen As DataDynamics.ActiveReports.Label
    Friend WithEvents lblShuText As DataDynamics.ActiveReports.Label
    Friend WithEvents lblShuHukuReki As DataDynamics.ActiveReports.Label

    '*******************************************************
    '印刷順改造
    '*******************************************************

    Private intBrakePageCnt As Integer

    '*******************************************************
    '帳票改造
    '*******************************************************
    Private intNow_NEW_HASSO_NO As Integer                                       'ブレークポイント確認用
    ''' <summary>
    ''' With no initializer, each of these strings is Nothing until assigned.
    ''' </summary>
    Private strIraiDantaiNm As String
    Private strIraiShozokuNm As String
    Private strIraiTantoNm As String
    Private strHdIraiName As String
    ''' <summary>
    ''' These counters start at zero by default.
    ''' </summary>
    Private IntTotalPages As Integer                                            '総頁数用
    Private IntBreakeCnts As Integer                                            '頁ブレーク用
    Private intBreakeMeisaiPagesCnt As Integer                                  '明細頁用

    '■2020/06/22 追加
    Private Const CnPageMaxLine As Integer = 7                                  '明細頁用 1頁あたりの明細行

    ''User定義
    Private Obj_m_cnn As System.Data.OleDb.OleDbConnection
    ''' <summary>
    ''' Declared without bounds, so the array is Nothing until ReDim or an assignment gives it
    ''' elements.
    ''' </summary>
    Private ObjstrTbl() As String

End Class
