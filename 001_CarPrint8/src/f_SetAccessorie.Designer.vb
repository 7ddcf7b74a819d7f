<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class f_SetAccessorie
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
	Public WithEvents txtFuzokuhinUnitPrice_1 As System.Windows.Forms.TextBox
	Public WithEvents _付属品数_1 As System.Windows.Forms.TextBox
	Public WithEvents _付属品名_1 As System.Windows.Forms.TextBox
	Public WithEvents CmdExit As System.Windows.Forms.Button
	Public WithEvents txtFuzokuhinUnitPrice_0 As System.Windows.Forms.TextBox
	Public WithEvents _付属品数_0 As System.Windows.Forms.TextBox
	Public WithEvents _付属品名_0 As System.Windows.Forms.TextBox
	Public WithEvents 付属品CODE As System.Windows.Forms.Label
	Public WithEvents Label1 As System.Windows.Forms.Label
	Public WithEvents Label2 As System.Windows.Forms.Label
	Public WithEvents Label3 As System.Windows.Forms.Label
	Public WithEvents Label4 As System.Windows.Forms.Label
	Public WithEvents 付属品数 As Microsoft.VisualBasic.Compatibility.VB6.TextBoxArray
	Public WithEvents 付属品単価 As Microsoft.VisualBasic.Compatibility.VB6.TextBoxArray
	Public WithEvents 付属品名 As Microsoft.VisualBasic.Compatibility.VB6.TextBoxArray
	'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
	'Windows フォーム デザイナを使用して変更できます。  
	'コード エディタを使って変更しないでください。
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(components)
		Me.txtFuzokuhinUnitPrice_1 = New System.Windows.Forms.TextBox
		Me._付属品数_1 = New System.Windows.Forms.TextBox
		Me._付属品名_1 = New System.Windows.Forms.TextBox
		Me.CmdExit = New System.Windows.Forms.Button
		Me.txtFuzokuhinUnitPrice_0 = New System.Windows.Forms.TextBox
		Me._付属品数_0 = New System.Windows.Forms.TextBox
		Me._付属品名_0 = New System.Windows.Forms.TextBox
		Me.付属品CODE = New System.Windows.Forms.Label
		Me.Label1 = New System.Windows.Forms.Label
		Me.Label2 = New System.Windows.Forms.Label
		Me.Label3 = New System.Windows.Forms.Label
		Me.Label4 = New System.Windows.Forms.Label
		Me.付属品数 = New Microsoft.VisualBasic.Compatibility.VB6.TextBoxArray(components)
		Me.付属品単価 = New Microsoft.VisualBasic.Compatibility.VB6.TextBoxArray(components)
		Me.付属品名 = New Microsoft.VisualBasic.Compatibility.VB6.TextBoxArray(components)
		CType(Me.付属品数, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.付属品単価, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.付属品名, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SuspendLayout()
		Me.txtFuzokuhinUnitPrice_1.AcceptsReturn = True
		Me.txtFuzokuhinUnitPrice_1.BackColor = System.Drawing.SystemColors.Window
		Me.txtFuzokuhinUnitPrice_1.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtFuzokuhinUnitPrice_1.Enabled = False
		Me.txtFuzokuhinUnitPrice_1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.txtFuzokuhinUnitPrice_1.ForeColor = System.Drawing.SystemColors.WindowText
		Me.付属品単価.SetIndex(Me.txtFuzokuhinUnitPrice_1, CType(1, Short))
		Me.txtFuzokuhinUnitPrice_1.Location = New System.Drawing.Point(368, 112)
		Me.txtFuzokuhinUnitPrice_1.MaxLength = 0
		Me.txtFuzokuhinUnitPrice_1.Name = "txtFuzokuhinUnitPrice_1"
		Me.txtFuzokuhinUnitPrice_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtFuzokuhinUnitPrice_1.Size = New System.Drawing.Size(34, 20)
		Me.txtFuzokuhinUnitPrice_1.TabIndex = 10
		Me.txtFuzokuhinUnitPrice_1.Text = "Text4"
		Me.txtFuzokuhinUnitPrice_1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		Me.txtFuzokuhinUnitPrice_1.Visible = False
		Me._付属品数_1.AcceptsReturn = True
		Me._付属品数_1.BackColor = System.Drawing.SystemColors.Window
		Me._付属品数_1.Cursor = System.Windows.Forms.Cursors.IBeam
		Me._付属品数_1.Enabled = False
		Me._付属品数_1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._付属品数_1.ForeColor = System.Drawing.SystemColors.WindowText
		Me.付属品数.SetIndex(Me._付属品数_1, CType(1, Short))
		Me._付属品数_1.Location = New System.Drawing.Point(368, 88)
		Me._付属品数_1.MaxLength = 0
		Me._付属品数_1.Name = "_付属品数_1"
		Me._付属品数_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._付属品数_1.Size = New System.Drawing.Size(34, 20)
		Me._付属品数_1.TabIndex = 9
		Me._付属品数_1.Text = "Text3"
		Me._付属品数_1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		Me._付属品数_1.Visible = False
		Me._付属品名_1.AcceptsReturn = True
		Me._付属品名_1.BackColor = System.Drawing.SystemColors.Window
		Me._付属品名_1.Cursor = System.Windows.Forms.Cursors.IBeam
		Me._付属品名_1.Enabled = False
		Me._付属品名_1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._付属品名_1.ForeColor = System.Drawing.SystemColors.WindowText
		Me.付属品名.SetIndex(Me._付属品名_1, CType(1, Short))
		Me._付属品名_1.Location = New System.Drawing.Point(368, 59)
		Me._付属品名_1.MaxLength = 0
		Me._付属品名_1.Name = "_付属品名_1"
		Me._付属品名_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._付属品名_1.Size = New System.Drawing.Size(34, 20)
		Me._付属品名_1.TabIndex = 8
		Me._付属品名_1.Text = "１２３４５６７８９０１２３４"
		Me._付属品名_1.Visible = False
		Me.CmdExit.BackColor = System.Drawing.SystemColors.Control
		Me.CmdExit.Cursor = System.Windows.Forms.Cursors.Default
		Me.CmdExit.ForeColor = System.Drawing.SystemColors.ControlText
		Me.CmdExit.Location = New System.Drawing.Point(325, 145)
		Me.CmdExit.Name = "CmdExit"
		Me.CmdExit.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.CmdExit.Size = New System.Drawing.Size(70, 25)
		Me.CmdExit.TabIndex = 0
		Me.CmdExit.TabStop = False
		Me.CmdExit.Text = "F12:Exit"
		Me.CmdExit.UseVisualStyleBackColor = False
		Me.txtFuzokuhinUnitPrice_0.AcceptsReturn = True
		Me.txtFuzokuhinUnitPrice_0.BackColor = System.Drawing.SystemColors.Window
		Me.txtFuzokuhinUnitPrice_0.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtFuzokuhinUnitPrice_0.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.txtFuzokuhinUnitPrice_0.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtFuzokuhinUnitPrice_0.ImeMode = System.Windows.Forms.ImeMode.Disable
		Me.付属品単価.SetIndex(Me.txtFuzokuhinUnitPrice_0, CType(0, Short))
		Me.txtFuzokuhinUnitPrice_0.Location = New System.Drawing.Point(140, 114)
		Me.txtFuzokuhinUnitPrice_0.MaxLength = 0
		Me.txtFuzokuhinUnitPrice_0.Name = "txtFuzokuhinUnitPrice_0"
		Me.txtFuzokuhinUnitPrice_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtFuzokuhinUnitPrice_0.Size = New System.Drawing.Size(100, 20)
		Me.txtFuzokuhinUnitPrice_0.TabIndex = 7
		Me.txtFuzokuhinUnitPrice_0.Text = "Text4"
		Me.txtFuzokuhinUnitPrice_0.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		Me._付属品数_0.AcceptsReturn = True
		Me._付属品数_0.BackColor = System.Drawing.SystemColors.Window
		Me._付属品数_0.Cursor = System.Windows.Forms.Cursors.IBeam
		Me._付属品数_0.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._付属品数_0.ForeColor = System.Drawing.SystemColors.WindowText
		Me._付属品数_0.ImeMode = System.Windows.Forms.ImeMode.Disable
		Me.付属品数.SetIndex(Me._付属品数_0, CType(0, Short))
		Me._付属品数_0.Location = New System.Drawing.Point(140, 87)
		Me._付属品数_0.MaxLength = 0
		Me._付属品数_0.Name = "_付属品数_0"
		Me._付属品数_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._付属品数_0.Size = New System.Drawing.Size(100, 20)
		Me._付属品数_0.TabIndex = 6
		Me._付属品数_0.Text = "Text3"
		Me._付属品数_0.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		Me._付属品名_0.AcceptsReturn = True
		Me._付属品名_0.BackColor = System.Drawing.SystemColors.Window
		Me._付属品名_0.Cursor = System.Windows.Forms.Cursors.IBeam
		Me._付属品名_0.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._付属品名_0.ForeColor = System.Drawing.SystemColors.WindowText
		Me._付属品名_0.ImeMode = System.Windows.Forms.ImeMode.Hiragana
		Me.付属品名.SetIndex(Me._付属品名_0, CType(0, Short))
		Me._付属品名_0.Location = New System.Drawing.Point(140, 60)
		Me._付属品名_0.MaxLength = 0
		Me._付属品名_0.Name = "_付属品名_0"
		Me._付属品名_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._付属品名_0.Size = New System.Drawing.Size(209, 20)
		Me._付属品名_0.TabIndex = 5
		Me._付属品名_0.Text = "1234567890123456789012345678"
		Me.付属品CODE.BackColor = System.Drawing.Color.White
		Me.付属品CODE.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.付属品CODE.Cursor = System.Windows.Forms.Cursors.Default
		Me.付属品CODE.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.付属品CODE.ForeColor = System.Drawing.SystemColors.ControlText
		Me.付属品CODE.Location = New System.Drawing.Point(140, 34)
		Me.付属品CODE.Name = "付属品CODE"
		Me.付属品CODE.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.付属品CODE.Size = New System.Drawing.Size(100, 20)
		Me.付属品CODE.TabIndex = 11
		Me.付属品CODE.Text = "CD"
		Me.付属品CODE.TextAlign = System.Drawing.ContentAlignment.TopCenter
		Me.Label1.BackColor = System.Drawing.SystemColors.Control
		Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label1.Location = New System.Drawing.Point(34, 34)
		Me.Label1.Name = "Label1"
		Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label1.Size = New System.Drawing.Size(107, 20)
		Me.Label1.TabIndex = 4
		Me.Label1.Text = "CD"
		Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopCenter
		Me.Label2.BackColor = System.Drawing.SystemColors.Control
		Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label2.Location = New System.Drawing.Point(34, 60)
		Me.Label2.Name = "Label2"
		Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label2.Size = New System.Drawing.Size(107, 20)
		Me.Label2.TabIndex = 3
		Me.Label2.Text = "付属品等名称"
		Me.Label2.TextAlign = System.Drawing.ContentAlignment.TopCenter
		Me.Label3.BackColor = System.Drawing.SystemColors.Control
		Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label3.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label3.Location = New System.Drawing.Point(34, 87)
		Me.Label3.Name = "Label3"
		Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label3.Size = New System.Drawing.Size(107, 20)
		Me.Label3.TabIndex = 2
		Me.Label3.Text = "数"
		Me.Label3.TextAlign = System.Drawing.ContentAlignment.TopCenter
		Me.Label4.BackColor = System.Drawing.SystemColors.Control
		Me.Label4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label4.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label4.Location = New System.Drawing.Point(34, 114)
		Me.Label4.Name = "Label4"
		Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label4.Size = New System.Drawing.Size(107, 20)
		Me.Label4.TabIndex = 1
		Me.Label4.Text = "単価"
		Me.Label4.TextAlign = System.Drawing.ContentAlignment.TopCenter
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.BackColor = System.Drawing.SystemColors.Control
		Me.ClientSize = New System.Drawing.Size(412, 186)
		Me.ControlBox = False
		Me.Controls.Add(Me.txtFuzokuhinUnitPrice_1)
		Me.Controls.Add(Me._付属品数_1)
		Me.Controls.Add(Me._付属品名_1)
		Me.Controls.Add(Me.CmdExit)
		Me.Controls.Add(Me.txtFuzokuhinUnitPrice_0)
		Me.Controls.Add(Me._付属品数_0)
		Me.Controls.Add(Me._付属品名_0)
		Me.Controls.Add(Me.付属品CODE)
		Me.Controls.Add(Me.Label1)
		Me.Controls.Add(Me.Label2)
		Me.Controls.Add(Me.Label3)
		Me.Controls.Add(Me.Label4)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.Location = New System.Drawing.Point(4, 23)
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.Name = "f_SetAccessorie"
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
		Me.Text = "Form2"
		CType(Me.付属品数, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.付属品単価, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.付属品名, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)
		Me.PerformLayout()
	End Sub
#End Region 
End Class
