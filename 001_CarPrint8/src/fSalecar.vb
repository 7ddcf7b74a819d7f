' Declares the designer-managed half of a Windows Forms window for entering a vehicle's details:
' chassis number, plate number parts, model code, grade, doors, equipment, acquisition tax, and
' drop-downs for transmission, usage category and inspection record. The controls are held as
' fields, and the constructor builds them through InitializeComponent before the form is used.
' Dispose releases the shared components container and then the form itself. Option Strict Off
' allows late binding and implicit narrowing conversions in this class.
Option Strict Off
Option Explicit On

Imports System.Data.SqlClient
Imports CarPrint8.clsDefaultValue
Imports CarPrint8.ModCarPrint

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Friend Class fSalecar
    Inherits System.Windows.Forms.Form

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer
    ''' <summary>
    ''' The tooltip and the data-entry controls are Public, so code outside the form can read or
    ''' fill them directly. WithEvents lets handlers in other parts of the class attach with Handles
    ''' clauses.
    ''' </summary>
    Public ToolTip1 As System.Windows.Forms.ToolTip
    Public WithEvents CmbTenkenboUmu As System.Windows.Forms.ComboBox
    Public WithEvents CmbSiyoKubun As System.Windows.Forms.ComboBox
    Public WithEvents txtShadaiBango As System.Windows.Forms.TextBox
    Public WithEvents txtNumber2 As System.Windows.Forms.TextBox
    Public WithEvents txtNumberKigo As System.Windows.Forms.TextBox
    Public WithEvents txtNumber1 As System.Windows.Forms.TextBox
    Public WithEvents txtJidoushaShtokuTaxkin As System.Windows.Forms.TextBox
    Public WithEvents txtKatashiki As System.Windows.Forms.TextBox
    Public WithEvents CmbHensokuki As System.Windows.Forms.ComboBox
    Public WithEvents txtSobihin As System.Windows.Forms.TextBox
    Public WithEvents txtDoor As System.Windows.Forms.TextBox
    Public WithEvents txtCarShamei As System.Windows.Forms.TextBox
    Public WithEvents txtCarShashu As System.Windows.Forms.TextBox
    Public WithEvents txtGrade As System.Windows.Forms.TextBox
    ''' <summary>
    ''' The buttons, labels and menu items are Friend, so they can be reached only from within this
    ''' assembly.
    ''' </summary>
    Friend WithEvents CmdExit As System.Windows.Forms.Button
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents lblShutokuzeiName As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents CmdGetShadaiHead As System.Windows.Forms.Button
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents mSetEtcSetRikuunkyoku As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mSetEtcSetHensokuki As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mSetEtcSetNiniShurui As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mSetEtcSetNiniNenrei As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mSetEtcSetSobihin As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mSetEtcSetHaikiryoUnit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mSetEtcSetCarName As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mSetEtcSetCarKindName As System.Windows.Forms.ToolStripMenuItem

#Region "初期化処理"
	''' <summary>
	''' This private Boolean flag starts as False, like any Boolean field.
	''' </summary>
	Private ObjBlnCheck As Boolean
#End Region

    ''' <summary>
    ''' DebuggerNonUserCode makes the debugger step over this constructor. InitializeComponent must
    ''' run first, because the control fields stay Nothing until it creates them.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form はコンポーネント一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
        ' components is Nothing when the form holds no container-owned components, and this guard
        ' skips the call in that case. When Disposing is False, the call comes from finalization,
        ' and managed objects are left alone.
        If Disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call runs on every path, so the form's window handle and child controls are
        ' released even when components is Nothing.
        MyBase.Dispose(Disposing)
    End Sub

End Class
