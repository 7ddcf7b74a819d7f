' Declares the controls of a Windows Forms form as fields, builds them through InitializeComponent
' when the form is created, and releases them in Dispose. Most text boxes are Public WithEvents
' fields, so other modules can read and fill them directly, while event handlers in other parts of
' the partial class can attach through Handles clauses. The labels, the button and the menu items
' are Friend, so they are reachable only within this assembly.
Option Strict Off
Option Explicit On

Imports CarPrint8.modPublic
Imports CarPrint8.cConvDate
Imports CarPrint8.modPrint

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Friend Class fTradein
    Inherits System.Windows.Forms.Form

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Public, so code outside the form can set tooltip text on any of its controls.
    ''' </summary>
    Public ToolTip1 As System.Windows.Forms.ToolTip
    ''' <summary>
    ''' WithEvents lets a handler declared with Handles on this field stay attached even if the
    ''' field is later assigned a different TextBox.
    ''' </summary>
    Public WithEvents txtShitadoriCarTax As System.Windows.Forms.TextBox
    Public WithEvents txtShidaroriCarShashu As System.Windows.Forms.TextBox
    Public WithEvents txtShitadoriCarKatashiki As System.Windows.Forms.TextBox
    Public WithEvents txtShitadoriCarShiyosha As System.Windows.Forms.TextBox
    Public WithEvents txtShitadoriCarZansaiPayHoho As System.Windows.Forms.TextBox
    Public WithEvents txtShitadoriCarZansaigaku As System.Windows.Forms.TextBox
    Public WithEvents txtShitadoriCarJidoshaZeiZan As System.Windows.Forms.TextBox
    Public WithEvents txtShitadoriCarJibaisekiZan As System.Windows.Forms.TextBox
    Public WithEvents txtShitadoriCarDaikoHiyo As System.Windows.Forms.TextBox
    Public WithEvents txtShitadoriCarSateiryokin As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Friend WithEvents labels are reachable from this assembly only, and can still raise events
    ''' to Handles clauses.
    ''' </summary>
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    ''' <summary>
    ''' Declared WithEvents so a Click handler can be bound to it with a Handles clause.
    ''' </summary>
    Friend WithEvents CmdGetShadaiHead As System.Windows.Forms.Button
    ''' <summary>
    ''' The menu strip and the ToolStripMenuItem fields below are declared WithEvents, so each
    ''' item's Click can be handled individually.
    ''' </summary>
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents mSetEtcSetRikuunkyoku As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mSetEtcSetHensokuki As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mSetEtcSetNiniShurui As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mSetEtcSetNiniNenrei As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mSetEtcSetSobihin As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mSetEtcSetHaikiryoUnit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mSetEtcSetCarName As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mSetEtcSetCarKindName As System.Windows.Forms.ToolStripMenuItem

    ''' <summary>
    ''' A Boolean field starts as False until some code assigns it.
    ''' </summary>
    Private ObjBlnCheck As Boolean

    ''' <summary>
    ''' The control fields stay Nothing until InitializeComponent assigns them, so it must run
    ''' before the form is shown or its fields are read.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
    End Sub

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
        ' Disposing is True when Dispose is called explicitly and False from the finalizer, so the
        ' contained components are released only in the first case. The IsNot Nothing test covers
        ' a form whose components container was never created.
        If Disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' Called in both cases, so the base Form still releases its own resources.
        MyBase.Dispose(Disposing)
    End Sub

End Class
