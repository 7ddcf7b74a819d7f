<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class f_SetTax
#Region "Windows フォーム デザイナによって生成されたコード "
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
	Public WithEvents txtTaxRitsu As System.Windows.Forms.TextBox
	Public WithEvents Label2 As System.Windows.Forms.Label
	Public WithEvents Label1 As System.Windows.Forms.Label
	Public WithEvents Label3 As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
	Public WithEvents Option1 As Microsoft.VisualBasic.Compatibility.VB6.RadioButtonArray
	Public WithEvents Option2 As Microsoft.VisualBasic.Compatibility.VB6.RadioButtonArray
	'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
	'Windows フォーム デザイナを使用して変更できます。
	'コード エディタを使って変更しないでください。
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container()
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(components)
		Me.txtTaxRitsu = New System.Windows.Forms.TextBox()
		Me.Label2 = New System.Windows.Forms.Label()
		Me.Label1 = New System.Windows.Forms.Label()
		Me.Label3 = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(components)
		Me.Option1 = New Microsoft.VisualBasic.Compatibility.VB6.RadioButtonArray(components)
		Me.Option2 = New Microsoft.VisualBasic.Compatibility.VB6.RadioButtonArray(components)
		Me.CmdCancel = New System.Windows.Forms.Button()
		Me.CmdUpdate = New System.Windows.Forms.Button()
		Me.GroupBox1 = New System.Windows.Forms.GroupBox()
		Me.RbtnTaxShoriSoto0 = New System.Windows.Forms.RadioButton()
		Me.RbtnTaxShoriUchi1 = New System.Windows.Forms.RadioButton()
		Me.GroupBox2 = New System.Windows.Forms.GroupBox()
		Me.RbtnTaxHasuAge2 = New System.Windows.Forms.RadioButton()
		Me.RbtnTaxHasuRound1 = New System.Windows.Forms.RadioButton()
		Me.RbtnTaxHasuSute0 = New System.Windows.Forms.RadioButton()
		CType(Me.Label3, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Option1, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Option2, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.GroupBox1.SuspendLayout()
		Me.GroupBox2.SuspendLayout()
		Me.SuspendLayout()
		Me.txtTaxRitsu.AcceptsReturn = True
		Me.txtTaxRitsu.BackColor = System.Drawing.SystemColors.Window
		Me.txtTaxRitsu.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtTaxRitsu.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.txtTaxRitsu.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtTaxRitsu.Location = New System.Drawing.Point(20, 70)
		Me.txtTaxRitsu.MaxLength = 0
		Me.txtTaxRitsu.Name = "txtTaxRitsu"
		Me.txtTaxRitsu.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtTaxRitsu.Size = New System.Drawing.Size(130, 26)
		Me.txtTaxRitsu.TabIndex = 1
		Me.txtTaxRitsu.Text = "Text1"
		Me.txtTaxRitsu.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		Me.Label2.BackColor = System.Drawing.SystemColors.Control
		Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label2.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label2.Location = New System.Drawing.Point(150, 70)
		Me.Label2.Name = "Label2"
		Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label2.Size = New System.Drawing.Size(50, 26)
		Me.Label2.TabIndex = 8
		Me.Label2.Text = "％"
		Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		Me.Label1.BackColor = System.Drawing.SystemColors.Control
		Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label1.Location = New System.Drawing.Point(20, 20)
		Me.Label1.Name = "Label1"
		Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label1.Size = New System.Drawing.Size(400, 33)
		Me.Label1.TabIndex = 7
		Me.Label1.Text = "消費税等の税率、税処理、端数処理初期値設定"
		Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me.CmdCancel.BackColor = System.Drawing.SystemColors.Control
		Me.CmdCancel.Cursor = System.Windows.Forms.Cursors.Default
		Me.CmdCancel.ForeColor = System.Drawing.SystemColors.ControlText
		Me.CmdCancel.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me.CmdCancel.Location = New System.Drawing.Point(480, 230)
		Me.CmdCancel.Name = "CmdCancel"
		Me.CmdCancel.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.CmdCancel.Size = New System.Drawing.Size(90, 25)
		Me.CmdCancel.TabIndex = 15
		Me.CmdCancel.TabStop = False
		Me.CmdCancel.Text = "F12:中止終了"
		Me.CmdCancel.UseVisualStyleBackColor = False
		Me.CmdUpdate.BackColor = System.Drawing.SystemColors.Control
		Me.CmdUpdate.Cursor = System.Windows.Forms.Cursors.Default
		Me.CmdUpdate.ForeColor = System.Drawing.SystemColors.ControlText
		Me.CmdUpdate.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me.CmdUpdate.Location = New System.Drawing.Point(350, 230)
		Me.CmdUpdate.Name = "CmdUpdate"
		Me.CmdUpdate.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.CmdUpdate.Size = New System.Drawing.Size(90, 25)
		Me.CmdUpdate.TabIndex = 16
		Me.CmdUpdate.TabStop = False
		Me.CmdUpdate.Text = "F10:更新終了"
		Me.CmdUpdate.UseVisualStyleBackColor = False
		Me.GroupBox1.Controls.Add(Me.RbtnTaxShoriSoto0)
		Me.GroupBox1.Controls.Add(Me.RbtnTaxShoriUchi1)
		Me.GroupBox1.Location = New System.Drawing.Point(20, 120)
		Me.GroupBox1.Name = "GroupBox1"
		Me.GroupBox1.Size = New System.Drawing.Size(210, 70)
		Me.GroupBox1.TabIndex = 17
		Me.GroupBox1.TabStop = False
		Me.GroupBox1.Text = "税処理"
		Me.RbtnTaxShoriSoto0.BackColor = System.Drawing.SystemColors.Control
		Me.RbtnTaxShoriSoto0.Cursor = System.Windows.Forms.Cursors.Default
		Me.RbtnTaxShoriSoto0.ForeColor = System.Drawing.SystemColors.ControlText
		Me.RbtnTaxShoriSoto0.Location = New System.Drawing.Point(20, 30)
		Me.RbtnTaxShoriSoto0.Name = "RbtnTaxShoriSoto0"
		Me.RbtnTaxShoriSoto0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.RbtnTaxShoriSoto0.Size = New System.Drawing.Size(50, 17)
		Me.RbtnTaxShoriSoto0.TabIndex = 16
		Me.RbtnTaxShoriSoto0.TabStop = True
		Me.RbtnTaxShoriSoto0.Text = "外税"
		Me.RbtnTaxShoriSoto0.UseVisualStyleBackColor = False
		Me.RbtnTaxShoriUchi1.BackColor = System.Drawing.SystemColors.Control
		Me.RbtnTaxShoriUchi1.Cursor = System.Windows.Forms.Cursors.Default
		Me.RbtnTaxShoriUchi1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.RbtnTaxShoriUchi1.Location = New System.Drawing.Point(120, 30)
		Me.RbtnTaxShoriUchi1.Name = "RbtnTaxShoriUchi1"
		Me.RbtnTaxShoriUchi1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.RbtnTaxShoriUchi1.Size = New System.Drawing.Size(50, 17)
		Me.RbtnTaxShoriUchi1.TabIndex = 17
		Me.RbtnTaxShoriUchi1.TabStop = True
		Me.RbtnTaxShoriUchi1.Text = "内税"
		Me.RbtnTaxShoriUchi1.UseVisualStyleBackColor = False
		Me.GroupBox2.Controls.Add(Me.RbtnTaxHasuAge2)
		Me.GroupBox2.Controls.Add(Me.RbtnTaxHasuRound1)
		Me.GroupBox2.Controls.Add(Me.RbtnTaxHasuSute0)
		Me.GroupBox2.Location = New System.Drawing.Point(250, 120)
		Me.GroupBox2.Name = "GroupBox2"
		Me.GroupBox2.Size = New System.Drawing.Size(330, 70)
		Me.GroupBox2.TabIndex = 18
		Me.GroupBox2.TabStop = False
		Me.GroupBox2.Text = "端数処理"
		Me.RbtnTaxHasuAge2.BackColor = System.Drawing.SystemColors.Control
		Me.RbtnTaxHasuAge2.Cursor = System.Windows.Forms.Cursors.Default
		Me.RbtnTaxHasuAge2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.RbtnTaxHasuAge2.Location = New System.Drawing.Point(220, 30)
		Me.RbtnTaxHasuAge2.Name = "RbtnTaxHasuAge2"
		Me.RbtnTaxHasuAge2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.RbtnTaxHasuAge2.Size = New System.Drawing.Size(80, 17)
		Me.RbtnTaxHasuAge2.TabIndex = 9
		Me.RbtnTaxHasuAge2.TabStop = True
		Me.RbtnTaxHasuAge2.Text = "切上げ"
		Me.RbtnTaxHasuAge2.UseVisualStyleBackColor = False
		Me.RbtnTaxHasuRound1.BackColor = System.Drawing.SystemColors.Control
		Me.RbtnTaxHasuRound1.Cursor = System.Windows.Forms.Cursors.Default
		Me.RbtnTaxHasuRound1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.RbtnTaxHasuRound1.Location = New System.Drawing.Point(120, 30)
		Me.RbtnTaxHasuRound1.Name = "RbtnTaxHasuRound1"
		Me.RbtnTaxHasuRound1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.RbtnTaxHasuRound1.Size = New System.Drawing.Size(80, 17)
		Me.RbtnTaxHasuRound1.TabIndex = 8
		Me.RbtnTaxHasuRound1.TabStop = True
		Me.RbtnTaxHasuRound1.Text = "四捨五入"
		Me.RbtnTaxHasuRound1.UseVisualStyleBackColor = False
		Me.RbtnTaxHasuSute0.BackColor = System.Drawing.SystemColors.Control
		Me.RbtnTaxHasuSute0.Cursor = System.Windows.Forms.Cursors.Default
		Me.RbtnTaxHasuSute0.ForeColor = System.Drawing.SystemColors.ControlText
		Me.RbtnTaxHasuSute0.Location = New System.Drawing.Point(20, 30)
		Me.RbtnTaxHasuSute0.Name = "RbtnTaxHasuSute0"
		Me.RbtnTaxHasuSute0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.RbtnTaxHasuSute0.Size = New System.Drawing.Size(80, 17)
		Me.RbtnTaxHasuSute0.TabIndex = 7
		Me.RbtnTaxHasuSute0.TabStop = True
		Me.RbtnTaxHasuSute0.Text = "切捨て"
		Me.RbtnTaxHasuSute0.UseVisualStyleBackColor = False
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.BackColor = System.Drawing.SystemColors.Control
		Me.ClientSize = New System.Drawing.Size(602, 266)
		Me.ControlBox = False
		Me.Controls.Add(Me.GroupBox2)
		Me.Controls.Add(Me.GroupBox1)
		Me.Controls.Add(Me.CmdUpdate)
		Me.Controls.Add(Me.CmdCancel)
		Me.Controls.Add(Me.txtTaxRitsu)
		Me.Controls.Add(Me.Label2)
		Me.Controls.Add(Me.Label1)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.KeyPreview = True
		Me.Location = New System.Drawing.Point(4, 23)
		Me.Name = "f_SetTax"
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
		Me.Text = "SetTax"
		CType(Me.Label3, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Option1, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Option2, System.ComponentModel.ISupportInitialize).EndInit()
		Me.GroupBox1.ResumeLayout(False)
		Me.GroupBox2.ResumeLayout(False)
		Me.ResumeLayout(False)
		Me.PerformLayout()

	End Sub
	Public WithEvents CmdCancel As System.Windows.Forms.Button
	Public WithEvents CmdUpdate As System.Windows.Forms.Button
	Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
	Public WithEvents RbtnTaxShoriSoto0 As System.Windows.Forms.RadioButton
	Public WithEvents RbtnTaxShoriUchi1 As System.Windows.Forms.RadioButton
	Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
	Public WithEvents RbtnTaxHasuAge2 As System.Windows.Forms.RadioButton
	Public WithEvents RbtnTaxHasuRound1 As System.Windows.Forms.RadioButton
	Public WithEvents RbtnTaxHasuSute0 As System.Windows.Forms.RadioButton
#End Region 
End Class
