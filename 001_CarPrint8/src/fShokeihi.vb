' Declares the designer-side members of a Windows Forms form: public text boxes, labels, a
' VB6-compatibility button array, a menu strip with its items, and private TextBox arrays. The
' constructor calls InitializeComponent, and Dispose releases the components container before the
' base form cleans up. Option Strict Off permits late binding and implicit narrowing conversions
' throughout the class, while Option Explicit On still requires every variable to be declared.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Friend Class fShokeihi
	Inherits System.Windows.Forms.Form
#Region "Windows フォーム デザイナで生成されたコード "
	''' <summary>
	''' The base Form is constructed first, then InitializeComponent runs, so the control fields
	''' below are only meant to be used after this constructor returns.
	''' </summary>
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'この呼び出しは Windows フォーム デザイナで必要です。
		InitializeComponent()
	End Sub
	'Form はコンポーネント一覧をクリーンアップするために dispose をオーバーライドします。
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		' Disposing is True on an explicit Dispose call and False on the finalizer path, where
		' other managed objects must not be touched, so the container is released only in the
		' first case.
		If Disposing Then
			' The check avoids a null reference when no container was ever created.
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		' The base call runs on both paths so the form's own handle and resources are always
		' released.
		MyBase.Dispose(Disposing)
	End Sub
	'Windows フォーム デザイナで必要です。
	Private components As System.ComponentModel.IContainer
	Public ToolTip1 As System.Windows.Forms.ToolTip
	''' <summary>
	''' These text boxes are Public and WithEvents, so other modules can read and set them directly
	''' and event handlers can attach to them through Handles clauses.
	''' </summary>
	Public WithEvents txtKazeiYobiNm1 As System.Windows.Forms.TextBox
	Public WithEvents txtKazeiYobiNm4 As System.Windows.Forms.TextBox
	Public WithEvents txtKazeiYobiKn4 As System.Windows.Forms.TextBox
	Public WithEvents txtJidoshaJibaisekiHokenKin As System.Windows.Forms.TextBox
	Public WithEvents txtJAF_Kanyuryo As System.Windows.Forms.TextBox
	Public WithEvents txtShitadoriCarMinouJidoushaZeiGaku As System.Windows.Forms.TextBox
	Public WithEvents txtJidoshaJuryoZeiGaku As System.Windows.Forms.TextBox
	Public WithEvents txtJidoshaShutokuZeiGaku As System.Windows.Forms.TextBox
	Friend WithEvents Label27 As System.Windows.Forms.Label
	Friend WithEvents Label26 As System.Windows.Forms.Label
	Friend WithEvents Label25 As System.Windows.Forms.Label
	Friend WithEvents Label23 As System.Windows.Forms.Label
	Friend WithEvents Label33 As System.Windows.Forms.Label
	Friend WithEvents Label32 As System.Windows.Forms.Label
	Friend WithEvents Label31 As System.Windows.Forms.Label
	Friend WithEvents Label30 As System.Windows.Forms.Label
	Friend WithEvents Label29 As System.Windows.Forms.Label
	Friend WithEvents Label28 As System.Windows.Forms.Label
	Friend WithEvents Label10 As System.Windows.Forms.Label
	Friend WithEvents Label9 As System.Windows.Forms.Label
	Friend WithEvents Label22 As System.Windows.Forms.Label
	Friend WithEvents Label21 As System.Windows.Forms.Label
	Friend WithEvents Label20 As System.Windows.Forms.Label
	Friend WithEvents lblShutokuzeiName As System.Windows.Forms.Label
	Friend WithEvents Label18 As System.Windows.Forms.Label
	Friend WithEvents Label17 As System.Windows.Forms.Label
	Friend WithEvents Label16 As System.Windows.Forms.Label
	Friend WithEvents Label15 As System.Windows.Forms.Label
	Friend WithEvents Label14 As System.Windows.Forms.Label
	Friend WithEvents Label13 As System.Windows.Forms.Label
	Friend WithEvents Label11 As System.Windows.Forms.Label
	Friend WithEvents Label7 As System.Windows.Forms.Label
	Friend WithEvents Label6 As System.Windows.Forms.Label
	Friend WithEvents Label5 As System.Windows.Forms.Label
	Friend WithEvents Label4 As System.Windows.Forms.Label
	Friend WithEvents Label3 As System.Windows.Forms.Label
	Friend WithEvents Label2 As System.Windows.Forms.Label
	Friend WithEvents Label1 As System.Windows.Forms.Label
	Friend WithEvents Label12 As System.Windows.Forms.Label
	''' <summary>
	''' A ButtonArray groups several buttons under one index, so a single handler can serve them all
	''' and tell them apart by their index.
	''' </summary>
	Friend WithEvents CmdTeikeiSet As Microsoft.VisualBasic.Compatibility.VB6.ButtonArray
	Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
	Friend WithEvents mSetEtcSetRikuunkyoku As System.Windows.Forms.ToolStripMenuItem
	Friend WithEvents mSetEtcSetHensokuki As System.Windows.Forms.ToolStripMenuItem
	Friend WithEvents mSetEtcSetNiniShurui As System.Windows.Forms.ToolStripMenuItem
	Friend WithEvents mSetEtcSetNiniNenrei As System.Windows.Forms.ToolStripMenuItem
	Friend WithEvents mSetEtcSetSobihin As System.Windows.Forms.ToolStripMenuItem
	Friend WithEvents mSetEtcSetHaikiryoUnit As System.Windows.Forms.ToolStripMenuItem
	Friend WithEvents mSetEtcSetCarName As System.Windows.Forms.ToolStripMenuItem
	Friend WithEvents mSetEtcSetCarKindName As System.Windows.Forms.ToolStripMenuItem
#End Region

    ''' <summary>
    ''' Private flag that starts as False, the default for an uninitialised Boolean field.
    ''' </summary>
    Private ObjBlnCheck As Boolean

    '車両入力用（課税）
    Private ObjTextBoxKazeiMoeny(9) As TextBox
    '車両入力用（非課税）
    Private ObjTextBoxHiKazeiMoeny(8) As TextBox
    '車両入力名称用（課税）
    Private ObjTextBoxKazeiYobiNm(4) As TextBox
    '車両入力名称用（非課税）
    Private ObjTextBoxHiKazeiYobiNm(4) As TextBox

End Class
