<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class f_SetShokeihi
#Region "Windows フォーム デザイナで生成されたコード "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'この呼び出しは Windows フォーム デザイナで必要です。
		InitializeComponent()
	End Sub
	'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		If Disposing Then
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(Disposing)
	End Sub
	'Windows フォーム デザイナで必要です。
	Private components As System.ComponentModel.IContainer
	Public ToolTip1 As System.Windows.Forms.ToolTip
	Public WithEvents txt課税予備名6 As System.Windows.Forms.TextBox
	Public WithEvents txt課税金額9 As System.Windows.Forms.TextBox
	Public WithEvents txt課税予備名9 As System.Windows.Forms.TextBox
	Public WithEvents txt非課税金額8 As System.Windows.Forms.TextBox
	Public WithEvents txt非課税予備名8 As System.Windows.Forms.TextBox
	Public WithEvents txt非課税金額7 As System.Windows.Forms.TextBox
	Public WithEvents txt非課税予備名7 As System.Windows.Forms.TextBox
	Public WithEvents txt非課税予備名6 As System.Windows.Forms.TextBox
	Public WithEvents txt非課税予備名5 As System.Windows.Forms.TextBox
	Public WithEvents txt課税予備名8 As System.Windows.Forms.TextBox
	Public WithEvents txt課税予備名7 As System.Windows.Forms.TextBox
	Public WithEvents txt非課税金額6 As System.Windows.Forms.TextBox
	Public WithEvents txt非課税金額5 As System.Windows.Forms.TextBox
	Public WithEvents txt非課税金額4 As System.Windows.Forms.TextBox
	Public WithEvents txt非課税金額3 As System.Windows.Forms.TextBox
	Public WithEvents txt非課税金額2 As System.Windows.Forms.TextBox
	Public WithEvents txt非課税金額1 As System.Windows.Forms.TextBox
	Public WithEvents txt課税金額8 As System.Windows.Forms.TextBox
	Public WithEvents txt課税金額7 As System.Windows.Forms.TextBox
	Public WithEvents txt課税金額6 As System.Windows.Forms.TextBox
	Public WithEvents txt課税金額5 As System.Windows.Forms.TextBox
	Public WithEvents txt課税金額4 As System.Windows.Forms.TextBox
	Public WithEvents txt課税金額3 As System.Windows.Forms.TextBox
	Public WithEvents txt課税金額2 As System.Windows.Forms.TextBox
	Public WithEvents RbtnOption2 As System.Windows.Forms.RadioButton
	Public WithEvents RbtnOption1 As System.Windows.Forms.RadioButton
	Public WithEvents Grp対象 As System.Windows.Forms.GroupBox
	Public WithEvents txt課税金額1 As System.Windows.Forms.TextBox
	Public WithEvents _Label1_11 As System.Windows.Forms.Label
	Public WithEvents _Label1_10 As System.Windows.Forms.Label
	Public WithEvents _Label1_9 As System.Windows.Forms.Label
	Public WithEvents _Label1_8 As System.Windows.Forms.Label
	Public WithEvents _Label1_4 As System.Windows.Forms.Label
	Public WithEvents _Label1_3 As System.Windows.Forms.Label
	Public WithEvents _Label1_2 As System.Windows.Forms.Label
	Public WithEvents _Label1_1 As System.Windows.Forms.Label
	Public WithEvents Label7 As System.Windows.Forms.Label
	Public WithEvents Label4 As System.Windows.Forms.Label
	Public WithEvents Label3 As System.Windows.Forms.Label
	Public WithEvents _Label1_0 As System.Windows.Forms.Label
	Public WithEvents Label1 As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
	Public WithEvents Text1 As Microsoft.VisualBasic.Compatibility.VB6.TextBoxArray
	Public WithEvents 予備名 As Microsoft.VisualBasic.Compatibility.VB6.TextBoxArray
    Public WithEvents CmdExit As System.Windows.Forms.Button
    Public WithEvents lblJidoshaShutokuZeiName2 As System.Windows.Forms.Label
    Public WithEvents lblJidoshaShutokuZeiName As System.Windows.Forms.Label
    Public WithEvents txtJidoshaShutokuZeiName As System.Windows.Forms.TextBox
    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.txt課税予備名6 = New System.Windows.Forms.TextBox
        Me.txt課税金額9 = New System.Windows.Forms.TextBox
        Me.txt課税予備名9 = New System.Windows.Forms.TextBox
        Me.txt非課税金額8 = New System.Windows.Forms.TextBox
        Me.txt非課税予備名8 = New System.Windows.Forms.TextBox
        Me.txt非課税金額7 = New System.Windows.Forms.TextBox
        Me.txt非課税予備名7 = New System.Windows.Forms.TextBox
        Me.txt非課税予備名6 = New System.Windows.Forms.TextBox
        Me.txt非課税予備名5 = New System.Windows.Forms.TextBox
        Me.txt課税予備名8 = New System.Windows.Forms.TextBox
        Me.txt課税予備名7 = New System.Windows.Forms.TextBox
        Me.txt非課税金額6 = New System.Windows.Forms.TextBox
        Me.txt非課税金額5 = New System.Windows.Forms.TextBox
        Me.txt非課税金額4 = New System.Windows.Forms.TextBox
        Me.txt非課税金額3 = New System.Windows.Forms.TextBox
        Me.txt非課税金額2 = New System.Windows.Forms.TextBox
        Me.txt非課税金額1 = New System.Windows.Forms.TextBox
        Me.txt課税金額8 = New System.Windows.Forms.TextBox
        Me.txt課税金額7 = New System.Windows.Forms.TextBox
        Me.txt課税金額6 = New System.Windows.Forms.TextBox
        Me.txt課税金額5 = New System.Windows.Forms.TextBox
        Me.txt課税金額4 = New System.Windows.Forms.TextBox
        Me.txt課税金額3 = New System.Windows.Forms.TextBox
        Me.txt課税金額2 = New System.Windows.Forms.TextBox
        Me.Grp対象 = New System.Windows.Forms.GroupBox
        Me.RbtnOption2 = New System.Windows.Forms.RadioButton
        Me.RbtnOption1 = New System.Windows.Forms.RadioButton
        Me.txt課税金額1 = New System.Windows.Forms.TextBox
        Me._Label1_11 = New System.Windows.Forms.Label
        Me._Label1_10 = New System.Windows.Forms.Label
        Me._Label1_9 = New System.Windows.Forms.Label
        Me._Label1_8 = New System.Windows.Forms.Label
        Me._Label1_4 = New System.Windows.Forms.Label
        Me._Label1_3 = New System.Windows.Forms.Label
        Me._Label1_2 = New System.Windows.Forms.Label
        Me._Label1_1 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me._Label1_0 = New System.Windows.Forms.Label
        Me.Label1 = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(Me.components)
        Me.Text1 = New Microsoft.VisualBasic.Compatibility.VB6.TextBoxArray(Me.components)
        Me.予備名 = New Microsoft.VisualBasic.Compatibility.VB6.TextBoxArray(Me.components)
        Me.CmdExit = New System.Windows.Forms.Button
        Me.lblJidoshaShutokuZeiName2 = New System.Windows.Forms.Label
        Me.lblJidoshaShutokuZeiName = New System.Windows.Forms.Label
        Me.txtJidoshaShutokuZeiName = New System.Windows.Forms.TextBox
        Me.Grp対象.SuspendLayout()
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Text1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.予備名, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'txt課税予備名6
        '
        Me.txt課税予備名6.AcceptsReturn = True
        Me.txt課税予備名6.BackColor = System.Drawing.SystemColors.Window
        Me.txt課税予備名6.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txt課税予備名6.ForeColor = System.Drawing.Color.Blue
        Me.txt課税予備名6.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.予備名.SetIndex(Me.txt課税予備名6, CType(7, Short))
        Me.txt課税予備名6.Location = New System.Drawing.Point(27, 187)
        Me.txt課税予備名6.MaxLength = 0
        Me.txt課税予備名6.Name = "txt課税予備名6"
        Me.txt課税予備名6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txt課税予備名6.Size = New System.Drawing.Size(140, 19)
        Me.txt課税予備名6.TabIndex = 9
        Me.txt課税予備名6.Text = "Text2"
        Me.txt課税予備名6.WordWrap = False
        '
        'txt課税金額9
        '
        Me.txt課税金額9.AcceptsReturn = True
        Me.txt課税金額9.BackColor = System.Drawing.SystemColors.Window
        Me.txt課税金額9.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txt課税金額9.ForeColor = System.Drawing.Color.Blue
        Me.txt課税金額9.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.Text1.SetIndex(Me.txt課税金額9, CType(16, Short))
        Me.txt課税金額9.Location = New System.Drawing.Point(168, 247)
        Me.txt課税金額9.MaxLength = 0
        Me.txt課税金額9.Name = "txt課税金額9"
        Me.txt課税金額9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txt課税金額9.Size = New System.Drawing.Size(100, 19)
        Me.txt課税金額9.TabIndex = 16
        Me.txt課税金額9.Text = "Text1"
        Me.txt課税金額9.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txt課税金額9.WordWrap = False
        '
        'txt課税予備名9
        '
        Me.txt課税予備名9.AcceptsReturn = True
        Me.txt課税予備名9.BackColor = System.Drawing.SystemColors.Window
        Me.txt課税予備名9.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txt課税予備名9.ForeColor = System.Drawing.Color.Blue
        Me.txt課税予備名9.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.予備名.SetIndex(Me.txt課税予備名9, CType(6, Short))
        Me.txt課税予備名9.Location = New System.Drawing.Point(27, 247)
        Me.txt課税予備名9.MaxLength = 0
        Me.txt課税予備名9.Name = "txt課税予備名9"
        Me.txt課税予備名9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txt課税予備名9.Size = New System.Drawing.Size(140, 19)
        Me.txt課税予備名9.TabIndex = 15
        Me.txt課税予備名9.Text = "Text2"
        Me.txt課税予備名9.WordWrap = False
        '
        'txt非課税金額8
        '
        Me.txt非課税金額8.AcceptsReturn = True
        Me.txt非課税金額8.BackColor = System.Drawing.SystemColors.Window
        Me.txt非課税金額8.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txt非課税金額8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.txt非課税金額8.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.Text1.SetIndex(Me.txt非課税金額8, CType(15, Short))
        Me.txt非課税金額8.Location = New System.Drawing.Point(420, 227)
        Me.txt非課税金額8.MaxLength = 0
        Me.txt非課税金額8.Name = "txt非課税金額8"
        Me.txt非課税金額8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txt非課税金額8.Size = New System.Drawing.Size(100, 19)
        Me.txt非課税金額8.TabIndex = 28
        Me.txt非課税金額8.Text = "Text1"
        Me.txt非課税金額8.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txt非課税金額8.WordWrap = False
        '
        'txt非課税予備名8
        '
        Me.txt非課税予備名8.AcceptsReturn = True
        Me.txt非課税予備名8.BackColor = System.Drawing.SystemColors.Window
        Me.txt非課税予備名8.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txt非課税予備名8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.txt非課税予備名8.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.予備名.SetIndex(Me.txt非課税予備名8, CType(5, Short))
        Me.txt非課税予備名8.Location = New System.Drawing.Point(280, 227)
        Me.txt非課税予備名8.MaxLength = 0
        Me.txt非課税予備名8.Name = "txt非課税予備名8"
        Me.txt非課税予備名8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txt非課税予備名8.Size = New System.Drawing.Size(140, 19)
        Me.txt非課税予備名8.TabIndex = 27
        Me.txt非課税予備名8.Text = "Text2"
        Me.txt非課税予備名8.WordWrap = False
        '
        'txt非課税金額7
        '
        Me.txt非課税金額7.AcceptsReturn = True
        Me.txt非課税金額7.BackColor = System.Drawing.SystemColors.Window
        Me.txt非課税金額7.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txt非課税金額7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.txt非課税金額7.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.Text1.SetIndex(Me.txt非課税金額7, CType(14, Short))
        Me.txt非課税金額7.Location = New System.Drawing.Point(420, 207)
        Me.txt非課税金額7.MaxLength = 0
        Me.txt非課税金額7.Name = "txt非課税金額7"
        Me.txt非課税金額7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txt非課税金額7.Size = New System.Drawing.Size(100, 19)
        Me.txt非課税金額7.TabIndex = 26
        Me.txt非課税金額7.Text = "Text1"
        Me.txt非課税金額7.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txt非課税金額7.WordWrap = False
        '
        'txt非課税予備名7
        '
        Me.txt非課税予備名7.AcceptsReturn = True
        Me.txt非課税予備名7.BackColor = System.Drawing.SystemColors.Window
        Me.txt非課税予備名7.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txt非課税予備名7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.txt非課税予備名7.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.予備名.SetIndex(Me.txt非課税予備名7, CType(4, Short))
        Me.txt非課税予備名7.Location = New System.Drawing.Point(280, 207)
        Me.txt非課税予備名7.MaxLength = 0
        Me.txt非課税予備名7.Name = "txt非課税予備名7"
        Me.txt非課税予備名7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txt非課税予備名7.Size = New System.Drawing.Size(140, 19)
        Me.txt非課税予備名7.TabIndex = 25
        Me.txt非課税予備名7.Text = "Text2"
        Me.txt非課税予備名7.WordWrap = False
        '
        'txt非課税予備名6
        '
        Me.txt非課税予備名6.AcceptsReturn = True
        Me.txt非課税予備名6.BackColor = System.Drawing.SystemColors.Window
        Me.txt非課税予備名6.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txt非課税予備名6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.txt非課税予備名6.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.予備名.SetIndex(Me.txt非課税予備名6, CType(3, Short))
        Me.txt非課税予備名6.Location = New System.Drawing.Point(280, 187)
        Me.txt非課税予備名6.MaxLength = 0
        Me.txt非課税予備名6.Name = "txt非課税予備名6"
        Me.txt非課税予備名6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txt非課税予備名6.Size = New System.Drawing.Size(140, 19)
        Me.txt非課税予備名6.TabIndex = 23
        Me.txt非課税予備名6.Text = "Text2"
        Me.txt非課税予備名6.WordWrap = False
        '
        'txt非課税予備名5
        '
        Me.txt非課税予備名5.AcceptsReturn = True
        Me.txt非課税予備名5.BackColor = System.Drawing.SystemColors.Window
        Me.txt非課税予備名5.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txt非課税予備名5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.txt非課税予備名5.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.予備名.SetIndex(Me.txt非課税予備名5, CType(2, Short))
        Me.txt非課税予備名5.Location = New System.Drawing.Point(280, 167)
        Me.txt非課税予備名5.MaxLength = 0
        Me.txt非課税予備名5.Name = "txt非課税予備名5"
        Me.txt非課税予備名5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txt非課税予備名5.Size = New System.Drawing.Size(140, 19)
        Me.txt非課税予備名5.TabIndex = 21
        Me.txt非課税予備名5.Text = "Text2"
        '
        'txt課税予備名8
        '
        Me.txt課税予備名8.AcceptsReturn = True
        Me.txt課税予備名8.BackColor = System.Drawing.SystemColors.Window
        Me.txt課税予備名8.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txt課税予備名8.ForeColor = System.Drawing.Color.Blue
        Me.txt課税予備名8.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.予備名.SetIndex(Me.txt課税予備名8, CType(1, Short))
        Me.txt課税予備名8.Location = New System.Drawing.Point(27, 227)
        Me.txt課税予備名8.MaxLength = 0
        Me.txt課税予備名8.Name = "txt課税予備名8"
        Me.txt課税予備名8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txt課税予備名8.Size = New System.Drawing.Size(140, 19)
        Me.txt課税予備名8.TabIndex = 13
        Me.txt課税予備名8.Text = "Text2"
        Me.txt課税予備名8.WordWrap = False
        '
        'txt課税予備名7
        '
        Me.txt課税予備名7.AcceptsReturn = True
        Me.txt課税予備名7.BackColor = System.Drawing.SystemColors.Window
        Me.txt課税予備名7.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txt課税予備名7.ForeColor = System.Drawing.Color.Blue
        Me.txt課税予備名7.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.予備名.SetIndex(Me.txt課税予備名7, CType(0, Short))
        Me.txt課税予備名7.Location = New System.Drawing.Point(27, 207)
        Me.txt課税予備名7.MaxLength = 0
        Me.txt課税予備名7.Name = "txt課税予備名7"
        Me.txt課税予備名7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txt課税予備名7.Size = New System.Drawing.Size(140, 19)
        Me.txt課税予備名7.TabIndex = 11
        Me.txt課税予備名7.Text = "Text2"
        Me.txt課税予備名7.WordWrap = False
        '
        'txt非課税金額6
        '
        Me.txt非課税金額6.AcceptsReturn = True
        Me.txt非課税金額6.BackColor = System.Drawing.SystemColors.Window
        Me.txt非課税金額6.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txt非課税金額6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.txt非課税金額6.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.Text1.SetIndex(Me.txt非課税金額6, CType(13, Short))
        Me.txt非課税金額6.Location = New System.Drawing.Point(420, 187)
        Me.txt非課税金額6.MaxLength = 0
        Me.txt非課税金額6.Name = "txt非課税金額6"
        Me.txt非課税金額6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txt非課税金額6.Size = New System.Drawing.Size(100, 19)
        Me.txt非課税金額6.TabIndex = 24
        Me.txt非課税金額6.Text = "Text1"
        Me.txt非課税金額6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txt非課税金額6.WordWrap = False
        '
        'txt非課税金額5
        '
        Me.txt非課税金額5.AcceptsReturn = True
        Me.txt非課税金額5.BackColor = System.Drawing.SystemColors.Window
        Me.txt非課税金額5.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txt非課税金額5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.txt非課税金額5.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.Text1.SetIndex(Me.txt非課税金額5, CType(12, Short))
        Me.txt非課税金額5.Location = New System.Drawing.Point(420, 167)
        Me.txt非課税金額5.MaxLength = 0
        Me.txt非課税金額5.Name = "txt非課税金額5"
        Me.txt非課税金額5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txt非課税金額5.Size = New System.Drawing.Size(100, 19)
        Me.txt非課税金額5.TabIndex = 22
        Me.txt非課税金額5.Text = "Text1"
        Me.txt非課税金額5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txt非課税金額4
        '
        Me.txt非課税金額4.AcceptsReturn = True
        Me.txt非課税金額4.BackColor = System.Drawing.SystemColors.Window
        Me.txt非課税金額4.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txt非課税金額4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.txt非課税金額4.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.Text1.SetIndex(Me.txt非課税金額4, CType(11, Short))
        Me.txt非課税金額4.Location = New System.Drawing.Point(420, 147)
        Me.txt非課税金額4.MaxLength = 0
        Me.txt非課税金額4.Name = "txt非課税金額4"
        Me.txt非課税金額4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txt非課税金額4.Size = New System.Drawing.Size(100, 19)
        Me.txt非課税金額4.TabIndex = 20
        Me.txt非課税金額4.Text = "Text1"
        Me.txt非課税金額4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txt非課税金額3
        '
        Me.txt非課税金額3.AcceptsReturn = True
        Me.txt非課税金額3.BackColor = System.Drawing.SystemColors.Window
        Me.txt非課税金額3.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txt非課税金額3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.txt非課税金額3.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.Text1.SetIndex(Me.txt非課税金額3, CType(10, Short))
        Me.txt非課税金額3.Location = New System.Drawing.Point(420, 127)
        Me.txt非課税金額3.MaxLength = 0
        Me.txt非課税金額3.Name = "txt非課税金額3"
        Me.txt非課税金額3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txt非課税金額3.Size = New System.Drawing.Size(100, 19)
        Me.txt非課税金額3.TabIndex = 19
        Me.txt非課税金額3.Text = "Text1"
        Me.txt非課税金額3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txt非課税金額2
        '
        Me.txt非課税金額2.AcceptsReturn = True
        Me.txt非課税金額2.BackColor = System.Drawing.SystemColors.Window
        Me.txt非課税金額2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txt非課税金額2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.txt非課税金額2.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.Text1.SetIndex(Me.txt非課税金額2, CType(9, Short))
        Me.txt非課税金額2.Location = New System.Drawing.Point(420, 107)
        Me.txt非課税金額2.MaxLength = 0
        Me.txt非課税金額2.Name = "txt非課税金額2"
        Me.txt非課税金額2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txt非課税金額2.Size = New System.Drawing.Size(100, 19)
        Me.txt非課税金額2.TabIndex = 18
        Me.txt非課税金額2.Text = "Text1"
        Me.txt非課税金額2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txt非課税金額1
        '
        Me.txt非課税金額1.AcceptsReturn = True
        Me.txt非課税金額1.BackColor = System.Drawing.SystemColors.Window
        Me.txt非課税金額1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txt非課税金額1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.txt非課税金額1.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.Text1.SetIndex(Me.txt非課税金額1, CType(8, Short))
        Me.txt非課税金額1.Location = New System.Drawing.Point(420, 87)
        Me.txt非課税金額1.MaxLength = 0
        Me.txt非課税金額1.Name = "txt非課税金額1"
        Me.txt非課税金額1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txt非課税金額1.Size = New System.Drawing.Size(100, 19)
        Me.txt非課税金額1.TabIndex = 17
        Me.txt非課税金額1.Text = "Text1"
        Me.txt非課税金額1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txt課税金額8
        '
        Me.txt課税金額8.AcceptsReturn = True
        Me.txt課税金額8.BackColor = System.Drawing.SystemColors.Window
        Me.txt課税金額8.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txt課税金額8.ForeColor = System.Drawing.Color.Blue
        Me.txt課税金額8.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.Text1.SetIndex(Me.txt課税金額8, CType(7, Short))
        Me.txt課税金額8.Location = New System.Drawing.Point(167, 227)
        Me.txt課税金額8.MaxLength = 0
        Me.txt課税金額8.Name = "txt課税金額8"
        Me.txt課税金額8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txt課税金額8.Size = New System.Drawing.Size(100, 19)
        Me.txt課税金額8.TabIndex = 14
        Me.txt課税金額8.Text = "Text1"
        Me.txt課税金額8.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txt課税金額8.WordWrap = False
        '
        'txt課税金額7
        '
        Me.txt課税金額7.AcceptsReturn = True
        Me.txt課税金額7.BackColor = System.Drawing.SystemColors.Window
        Me.txt課税金額7.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txt課税金額7.ForeColor = System.Drawing.Color.Blue
        Me.txt課税金額7.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.Text1.SetIndex(Me.txt課税金額7, CType(6, Short))
        Me.txt課税金額7.Location = New System.Drawing.Point(167, 207)
        Me.txt課税金額7.MaxLength = 0
        Me.txt課税金額7.Name = "txt課税金額7"
        Me.txt課税金額7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txt課税金額7.Size = New System.Drawing.Size(100, 19)
        Me.txt課税金額7.TabIndex = 12
        Me.txt課税金額7.Text = "Text1"
        Me.txt課税金額7.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txt課税金額7.WordWrap = False
        '
        'txt課税金額6
        '
        Me.txt課税金額6.AcceptsReturn = True
        Me.txt課税金額6.BackColor = System.Drawing.SystemColors.Window
        Me.txt課税金額6.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txt課税金額6.ForeColor = System.Drawing.Color.Blue
        Me.txt課税金額6.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.Text1.SetIndex(Me.txt課税金額6, CType(5, Short))
        Me.txt課税金額6.Location = New System.Drawing.Point(167, 187)
        Me.txt課税金額6.MaxLength = 0
        Me.txt課税金額6.Name = "txt課税金額6"
        Me.txt課税金額6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txt課税金額6.Size = New System.Drawing.Size(100, 19)
        Me.txt課税金額6.TabIndex = 10
        Me.txt課税金額6.Text = "Text1"
        Me.txt課税金額6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txt課税金額6.WordWrap = False
        '
        'txt課税金額5
        '
        Me.txt課税金額5.AcceptsReturn = True
        Me.txt課税金額5.BackColor = System.Drawing.SystemColors.Window
        Me.txt課税金額5.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txt課税金額5.ForeColor = System.Drawing.Color.Blue
        Me.txt課税金額5.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.Text1.SetIndex(Me.txt課税金額5, CType(4, Short))
        Me.txt課税金額5.Location = New System.Drawing.Point(167, 167)
        Me.txt課税金額5.MaxLength = 0
        Me.txt課税金額5.Name = "txt課税金額5"
        Me.txt課税金額5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txt課税金額5.Size = New System.Drawing.Size(100, 19)
        Me.txt課税金額5.TabIndex = 8
        Me.txt課税金額5.Text = "Text1"
        Me.txt課税金額5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txt課税金額4
        '
        Me.txt課税金額4.AcceptsReturn = True
        Me.txt課税金額4.BackColor = System.Drawing.SystemColors.Window
        Me.txt課税金額4.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txt課税金額4.ForeColor = System.Drawing.Color.Blue
        Me.txt課税金額4.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.Text1.SetIndex(Me.txt課税金額4, CType(3, Short))
        Me.txt課税金額4.Location = New System.Drawing.Point(167, 147)
        Me.txt課税金額4.MaxLength = 0
        Me.txt課税金額4.Name = "txt課税金額4"
        Me.txt課税金額4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txt課税金額4.Size = New System.Drawing.Size(100, 19)
        Me.txt課税金額4.TabIndex = 7
        Me.txt課税金額4.Text = "Text1"
        Me.txt課税金額4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txt課税金額3
        '
        Me.txt課税金額3.AcceptsReturn = True
        Me.txt課税金額3.BackColor = System.Drawing.SystemColors.Window
        Me.txt課税金額3.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txt課税金額3.ForeColor = System.Drawing.Color.Blue
        Me.txt課税金額3.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.Text1.SetIndex(Me.txt課税金額3, CType(2, Short))
        Me.txt課税金額3.Location = New System.Drawing.Point(167, 127)
        Me.txt課税金額3.MaxLength = 0
        Me.txt課税金額3.Name = "txt課税金額3"
        Me.txt課税金額3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txt課税金額3.Size = New System.Drawing.Size(100, 19)
        Me.txt課税金額3.TabIndex = 6
        Me.txt課税金額3.Text = "Text1"
        Me.txt課税金額3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txt課税金額2
        '
        Me.txt課税金額2.AcceptsReturn = True
        Me.txt課税金額2.BackColor = System.Drawing.SystemColors.Window
        Me.txt課税金額2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txt課税金額2.ForeColor = System.Drawing.Color.Blue
        Me.txt課税金額2.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.Text1.SetIndex(Me.txt課税金額2, CType(1, Short))
        Me.txt課税金額2.Location = New System.Drawing.Point(167, 107)
        Me.txt課税金額2.MaxLength = 0
        Me.txt課税金額2.Name = "txt課税金額2"
        Me.txt課税金額2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txt課税金額2.Size = New System.Drawing.Size(100, 19)
        Me.txt課税金額2.TabIndex = 5
        Me.txt課税金額2.Text = "Text1"
        Me.txt課税金額2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Grp対象
        '
        Me.Grp対象.BackColor = System.Drawing.SystemColors.Control
        Me.Grp対象.Controls.Add(Me.RbtnOption2)
        Me.Grp対象.Controls.Add(Me.RbtnOption1)
        Me.Grp対象.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Grp対象.Location = New System.Drawing.Point(125, 27)
        Me.Grp対象.Name = "Grp対象"
        Me.Grp対象.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Grp対象.Size = New System.Drawing.Size(300, 33)
        Me.Grp対象.TabIndex = 1
        Me.Grp対象.TabStop = False
        '
        'RbtnOption2
        '
        Me.RbtnOption2.BackColor = System.Drawing.SystemColors.Control
        Me.RbtnOption2.Cursor = System.Windows.Forms.Cursors.Default
        Me.RbtnOption2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RbtnOption2.Location = New System.Drawing.Point(167, 10)
        Me.RbtnOption2.Name = "RbtnOption2"
        Me.RbtnOption2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RbtnOption2.Size = New System.Drawing.Size(100, 17)
        Me.RbtnOption2.TabIndex = 3
        Me.RbtnOption2.TabStop = True
        Me.RbtnOption2.Text = "軽四"
        Me.RbtnOption2.UseVisualStyleBackColor = False
        '
        'RbtnOption1
        '
        Me.RbtnOption1.BackColor = System.Drawing.SystemColors.Control
        Me.RbtnOption1.Cursor = System.Windows.Forms.Cursors.Default
        Me.RbtnOption1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RbtnOption1.Location = New System.Drawing.Point(7, 10)
        Me.RbtnOption1.Name = "RbtnOption1"
        Me.RbtnOption1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RbtnOption1.Size = New System.Drawing.Size(100, 17)
        Me.RbtnOption1.TabIndex = 2
        Me.RbtnOption1.TabStop = True
        Me.RbtnOption1.Text = "普通・小型"
        Me.RbtnOption1.UseVisualStyleBackColor = False
        '
        'txt課税金額1
        '
        Me.txt課税金額1.AcceptsReturn = True
        Me.txt課税金額1.BackColor = System.Drawing.SystemColors.Window
        Me.txt課税金額1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txt課税金額1.ForeColor = System.Drawing.Color.Blue
        Me.txt課税金額1.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.Text1.SetIndex(Me.txt課税金額1, CType(0, Short))
        Me.txt課税金額1.Location = New System.Drawing.Point(167, 87)
        Me.txt課税金額1.MaxLength = 0
        Me.txt課税金額1.Name = "txt課税金額1"
        Me.txt課税金額1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txt課税金額1.Size = New System.Drawing.Size(100, 19)
        Me.txt課税金額1.TabIndex = 4
        Me.txt課税金額1.Text = "Text1"
        Me.txt課税金額1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        '_Label1_11
        '
        Me._Label1_11.BackColor = System.Drawing.SystemColors.Control
        Me._Label1_11.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me._Label1_11.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_11.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label1.SetIndex(Me._Label1_11, CType(11, Short))
        Me._Label1_11.Location = New System.Drawing.Point(280, 147)
        Me._Label1_11.Name = "_Label1_11"
        Me._Label1_11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_11.Size = New System.Drawing.Size(140, 20)
        Me._Label1_11.TabIndex = 42
        Me._Label1_11.Text = "ＪＡＦ加入料"
        Me._Label1_11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '_Label1_10
        '
        Me._Label1_10.BackColor = System.Drawing.SystemColors.Control
        Me._Label1_10.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me._Label1_10.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label1.SetIndex(Me._Label1_10, CType(10, Short))
        Me._Label1_10.Location = New System.Drawing.Point(280, 127)
        Me._Label1_10.Name = "_Label1_10"
        Me._Label1_10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_10.Size = New System.Drawing.Size(140, 20)
        Me._Label1_10.TabIndex = 41
        Me._Label1_10.Text = "下取車預り法定費用"
        Me._Label1_10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '_Label1_9
        '
        Me._Label1_9.BackColor = System.Drawing.SystemColors.Control
        Me._Label1_9.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me._Label1_9.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label1.SetIndex(Me._Label1_9, CType(9, Short))
        Me._Label1_9.Location = New System.Drawing.Point(280, 107)
        Me._Label1_9.Name = "_Label1_9"
        Me._Label1_9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_9.Size = New System.Drawing.Size(140, 20)
        Me._Label1_9.TabIndex = 40
        Me._Label1_9.Text = "車庫証明預り法定費用"
        Me._Label1_9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '_Label1_8
        '
        Me._Label1_8.BackColor = System.Drawing.SystemColors.Control
        Me._Label1_8.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me._Label1_8.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label1.SetIndex(Me._Label1_8, CType(8, Short))
        Me._Label1_8.Location = New System.Drawing.Point(280, 87)
        Me._Label1_8.Name = "_Label1_8"
        Me._Label1_8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_8.Size = New System.Drawing.Size(140, 20)
        Me._Label1_8.TabIndex = 39
        Me._Label1_8.Text = "検査登録預り法定費用"
        Me._Label1_8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '_Label1_4
        '
        Me._Label1_4.BackColor = System.Drawing.SystemColors.Control
        Me._Label1_4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me._Label1_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_4.ForeColor = System.Drawing.Color.Blue
        Me.Label1.SetIndex(Me._Label1_4, CType(4, Short))
        Me._Label1_4.Location = New System.Drawing.Point(27, 167)
        Me._Label1_4.Name = "_Label1_4"
        Me._Label1_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_4.Size = New System.Drawing.Size(140, 20)
        Me._Label1_4.TabIndex = 38
        Me._Label1_4.Text = "下取車査定料"
        Me._Label1_4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '_Label1_3
        '
        Me._Label1_3.BackColor = System.Drawing.SystemColors.Control
        Me._Label1_3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me._Label1_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_3.ForeColor = System.Drawing.Color.Blue
        Me.Label1.SetIndex(Me._Label1_3, CType(3, Short))
        Me._Label1_3.Location = New System.Drawing.Point(27, 147)
        Me._Label1_3.Name = "_Label1_3"
        Me._Label1_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_3.Size = New System.Drawing.Size(140, 20)
        Me._Label1_3.TabIndex = 37
        Me._Label1_3.Text = "下取車手続代行"
        Me._Label1_3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '_Label1_2
        '
        Me._Label1_2.BackColor = System.Drawing.SystemColors.Control
        Me._Label1_2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me._Label1_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_2.ForeColor = System.Drawing.Color.Blue
        Me.Label1.SetIndex(Me._Label1_2, CType(2, Short))
        Me._Label1_2.Location = New System.Drawing.Point(27, 127)
        Me._Label1_2.Name = "_Label1_2"
        Me._Label1_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_2.Size = New System.Drawing.Size(140, 20)
        Me._Label1_2.TabIndex = 36
        Me._Label1_2.Text = "納車費用"
        Me._Label1_2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '_Label1_1
        '
        Me._Label1_1.BackColor = System.Drawing.SystemColors.Control
        Me._Label1_1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me._Label1_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_1.ForeColor = System.Drawing.Color.Blue
        Me.Label1.SetIndex(Me._Label1_1, CType(1, Short))
        Me._Label1_1.Location = New System.Drawing.Point(27, 107)
        Me._Label1_1.Name = "_Label1_1"
        Me._Label1_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_1.Size = New System.Drawing.Size(140, 20)
        Me._Label1_1.TabIndex = 35
        Me._Label1_1.Text = "車庫証明手続代行費用"
        Me._Label1_1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.SystemColors.Control
        Me.Label7.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label7.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label7.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label7.Location = New System.Drawing.Point(27, 33)
        Me.Label7.Name = "Label7"
        Me.Label7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label7.Size = New System.Drawing.Size(94, 25)
        Me.Label7.TabIndex = 34
        Me.Label7.Text = "対象"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.SystemColors.Control
        Me.Label4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label4.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label4.Location = New System.Drawing.Point(280, 67)
        Me.Label4.Name = "Label4"
        Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label4.Size = New System.Drawing.Size(240, 20)
        Me.Label4.TabIndex = 31
        Me.Label4.Text = "非課税対象"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.SystemColors.Control
        Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Blue
        Me.Label3.Location = New System.Drawing.Point(27, 67)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3.Size = New System.Drawing.Size(240, 20)
        Me.Label3.TabIndex = 30
        Me.Label3.Text = "課税対象"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '_Label1_0
        '
        Me._Label1_0.BackColor = System.Drawing.SystemColors.Control
        Me._Label1_0.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me._Label1_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_0.ForeColor = System.Drawing.Color.Blue
        Me.Label1.SetIndex(Me._Label1_0, CType(0, Short))
        Me._Label1_0.Location = New System.Drawing.Point(27, 87)
        Me._Label1_0.Name = "_Label1_0"
        Me._Label1_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_0.Size = New System.Drawing.Size(140, 20)
        Me._Label1_0.TabIndex = 29
        Me._Label1_0.Text = "検査登録代行費"
        Me._Label1_0.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CmdExit
        '
        Me.CmdExit.BackColor = System.Drawing.SystemColors.Control
        Me.CmdExit.Cursor = System.Windows.Forms.Cursors.Default
        Me.CmdExit.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdExit.Location = New System.Drawing.Point(450, 357)
        Me.CmdExit.Name = "CmdExit"
        Me.CmdExit.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CmdExit.Size = New System.Drawing.Size(70, 25)
        Me.CmdExit.TabIndex = 43
        Me.CmdExit.TabStop = False
        Me.CmdExit.Text = "F12:Exit"
        Me.CmdExit.UseVisualStyleBackColor = False
        '
        'lblJidoshaShutokuZeiName2
        '
        Me.lblJidoshaShutokuZeiName2.BackColor = System.Drawing.SystemColors.Control
        Me.lblJidoshaShutokuZeiName2.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblJidoshaShutokuZeiName2.ForeColor = System.Drawing.Color.Red
        Me.lblJidoshaShutokuZeiName2.Location = New System.Drawing.Point(27, 317)
        Me.lblJidoshaShutokuZeiName2.Name = "lblJidoshaShutokuZeiName2"
        Me.lblJidoshaShutokuZeiName2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblJidoshaShutokuZeiName2.Size = New System.Drawing.Size(170, 65)
        Me.lblJidoshaShutokuZeiName2.TabIndex = 288
        Me.lblJidoshaShutokuZeiName2.Text = "自動車取得税の名称を" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "変更する場合は" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "上記に６文字以内の文字列を" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "設定して下さい" & _
            "。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "空白にすると非出力となります。"
        '
        'lblJidoshaShutokuZeiName
        '
        Me.lblJidoshaShutokuZeiName.BackColor = System.Drawing.SystemColors.Control
        Me.lblJidoshaShutokuZeiName.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblJidoshaShutokuZeiName.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblJidoshaShutokuZeiName.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.lblJidoshaShutokuZeiName.Location = New System.Drawing.Point(27, 273)
        Me.lblJidoshaShutokuZeiName.Name = "lblJidoshaShutokuZeiName"
        Me.lblJidoshaShutokuZeiName.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblJidoshaShutokuZeiName.Size = New System.Drawing.Size(140, 20)
        Me.lblJidoshaShutokuZeiName.TabIndex = 287
        Me.lblJidoshaShutokuZeiName.Text = "自動車取得税名称設定"
        Me.lblJidoshaShutokuZeiName.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtJidoshaShutokuZeiName
        '
        Me.txtJidoshaShutokuZeiName.AcceptsReturn = True
        Me.txtJidoshaShutokuZeiName.BackColor = System.Drawing.SystemColors.Window
        Me.txtJidoshaShutokuZeiName.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtJidoshaShutokuZeiName.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.txtJidoshaShutokuZeiName.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtJidoshaShutokuZeiName.Location = New System.Drawing.Point(27, 293)
        Me.txtJidoshaShutokuZeiName.MaxLength = 0
        Me.txtJidoshaShutokuZeiName.Name = "txtJidoshaShutokuZeiName"
        Me.txtJidoshaShutokuZeiName.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtJidoshaShutokuZeiName.Size = New System.Drawing.Size(140, 19)
        Me.txtJidoshaShutokuZeiName.TabIndex = 286
        Me.txtJidoshaShutokuZeiName.Text = "Text2"
        '
        'f_SetShokeihi
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(532, 396)
        Me.ControlBox = False
        Me.Controls.Add(Me.lblJidoshaShutokuZeiName2)
        Me.Controls.Add(Me.lblJidoshaShutokuZeiName)
        Me.Controls.Add(Me.txtJidoshaShutokuZeiName)
        Me.Controls.Add(Me.CmdExit)
        Me.Controls.Add(Me.txt課税予備名6)
        Me.Controls.Add(Me.txt課税金額9)
        Me.Controls.Add(Me.txt課税予備名9)
        Me.Controls.Add(Me.txt非課税金額8)
        Me.Controls.Add(Me.txt非課税予備名8)
        Me.Controls.Add(Me.txt非課税金額7)
        Me.Controls.Add(Me.txt非課税予備名7)
        Me.Controls.Add(Me.txt非課税予備名6)
        Me.Controls.Add(Me.txt非課税予備名5)
        Me.Controls.Add(Me.txt課税予備名8)
        Me.Controls.Add(Me.txt課税予備名7)
        Me.Controls.Add(Me.txt非課税金額6)
        Me.Controls.Add(Me.txt非課税金額5)
        Me.Controls.Add(Me.txt非課税金額4)
        Me.Controls.Add(Me.txt非課税金額3)
        Me.Controls.Add(Me.txt非課税金額2)
        Me.Controls.Add(Me.txt非課税金額1)
        Me.Controls.Add(Me.txt課税金額8)
        Me.Controls.Add(Me.txt課税金額7)
        Me.Controls.Add(Me.txt課税金額6)
        Me.Controls.Add(Me.txt課税金額5)
        Me.Controls.Add(Me.txt課税金額4)
        Me.Controls.Add(Me.txt課税金額3)
        Me.Controls.Add(Me.txt課税金額2)
        Me.Controls.Add(Me.Grp対象)
        Me.Controls.Add(Me.txt課税金額1)
        Me.Controls.Add(Me._Label1_11)
        Me.Controls.Add(Me._Label1_10)
        Me.Controls.Add(Me._Label1_9)
        Me.Controls.Add(Me._Label1_8)
        Me.Controls.Add(Me._Label1_4)
        Me.Controls.Add(Me._Label1_3)
        Me.Controls.Add(Me._Label1_2)
        Me.Controls.Add(Me._Label1_1)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me._Label1_0)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Location = New System.Drawing.Point(4, 23)
        Me.Name = "f_SetShokeihi"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Form1"
        Me.Grp対象.ResumeLayout(False)
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Text1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.予備名, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
#End Region 
End Class
