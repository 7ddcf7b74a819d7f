Partial Class f_SelJidoshaZei
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lblSelect = New System.Windows.Forms.Label()
        Me.CmbSelect = New System.Windows.Forms.ComboBox()
        Me.lblInfo = New System.Windows.Forms.Label()
        Me.CmdExit = New System.Windows.Forms.Button()
        Me.CmdF5KeySelect = New System.Windows.Forms.Button()
        Me.lblInfo2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtSaleCarInfo = New System.Windows.Forms.TextBox()
        Me.DataGridViewEx1 = New CarPrint8.DataGridViewEx()
        Me.CmbSelCarType = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        CType(Me.DataGridViewEx1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblSelect
        '
        Me.lblSelect.AutoSize = True
        Me.lblSelect.Font = New System.Drawing.Font("ＭＳ 明朝", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblSelect.Location = New System.Drawing.Point(5, 10)
        Me.lblSelect.Name = "lblSelect"
        Me.lblSelect.Size = New System.Drawing.Size(75, 15)
        Me.lblSelect.TabIndex = 23
        Me.lblSelect.Text = "新旧選択"
        '
        'CmbSelect
        '
        Me.CmbSelect.FormattingEnabled = True
        Me.CmbSelect.Location = New System.Drawing.Point(80, 8)
        Me.CmbSelect.Name = "CmbSelect"
        Me.CmbSelect.Size = New System.Drawing.Size(140, 20)
        Me.CmbSelect.TabIndex = 24
        '
        'lblInfo
        '
        Me.lblInfo.AutoSize = True
        Me.lblInfo.Location = New System.Drawing.Point(10, 545)
        Me.lblInfo.Name = "lblInfo"
        Me.lblInfo.Size = New System.Drawing.Size(144, 12)
        Me.lblInfo.TabIndex = 26
        Me.lblInfo.Text = "削除：車種名称を空白にする"
        '
        'CmdExit
        '
        Me.CmdExit.BackColor = System.Drawing.SystemColors.Control
        Me.CmdExit.Cursor = System.Windows.Forms.Cursors.Default
        Me.CmdExit.ForeColor = System.Drawing.Color.Red
        Me.CmdExit.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.CmdExit.Location = New System.Drawing.Point(710, 532)
        Me.CmdExit.Name = "CmdExit"
        Me.CmdExit.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CmdExit.Size = New System.Drawing.Size(70, 25)
        Me.CmdExit.TabIndex = 25
        Me.CmdExit.TabStop = False
        Me.CmdExit.Text = "F12:Exit"
        Me.CmdExit.UseVisualStyleBackColor = False
        '
        'CmdF5KeySelect
        '
        Me.CmdF5KeySelect.BackColor = System.Drawing.SystemColors.Control
        Me.CmdF5KeySelect.Cursor = System.Windows.Forms.Cursors.Default
        Me.CmdF5KeySelect.ForeColor = System.Drawing.Color.Blue
        Me.CmdF5KeySelect.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.CmdF5KeySelect.Location = New System.Drawing.Point(430, 532)
        Me.CmdF5KeySelect.Name = "CmdF5KeySelect"
        Me.CmdF5KeySelect.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CmdF5KeySelect.Size = New System.Drawing.Size(70, 25)
        Me.CmdF5KeySelect.TabIndex = 27
        Me.CmdF5KeySelect.TabStop = False
        Me.CmdF5KeySelect.Text = "F5:選択"
        Me.CmdF5KeySelect.UseVisualStyleBackColor = False
        '
        'lblInfo2
        '
        Me.lblInfo2.AutoSize = True
        Me.lblInfo2.Location = New System.Drawing.Point(10, 530)
        Me.lblInfo2.Name = "lblInfo2"
        Me.lblInfo2.Size = New System.Drawing.Size(144, 12)
        Me.lblInfo2.TabIndex = 28
        Me.lblInfo2.Text = "削除：車種名称を空白にする"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("ＭＳ 明朝", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label3.Location = New System.Drawing.Point(250, 10)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(77, 12)
        Me.Label3.TabIndex = 36
        Me.Label3.Text = "販売車両情報"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtSaleCarInfo
        '
        Me.txtSaleCarInfo.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtSaleCarInfo.Location = New System.Drawing.Point(330, 5)
        Me.txtSaleCarInfo.Multiline = True
        Me.txtSaleCarInfo.Name = "txtSaleCarInfo"
        Me.txtSaleCarInfo.ReadOnly = True
        Me.txtSaleCarInfo.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtSaleCarInfo.Size = New System.Drawing.Size(450, 55)
        Me.txtSaleCarInfo.TabIndex = 35
        Me.txtSaleCarInfo.TabStop = False
        '
        'DataGridViewEx1
        '
        Me.DataGridViewEx1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridViewEx1.Location = New System.Drawing.Point(5, 70)
        Me.DataGridViewEx1.Name = "DataGridViewEx1"
        Me.DataGridViewEx1.RowTemplate.Height = 21
        Me.DataGridViewEx1.Size = New System.Drawing.Size(780, 450)
        Me.DataGridViewEx1.TabIndex = 16
        '
        'CmbSelCarType
        '
        Me.CmbSelCarType.FormattingEnabled = True
        Me.CmbSelCarType.Location = New System.Drawing.Point(80, 35)
        Me.CmbSelCarType.Name = "CmbSelCarType"
        Me.CmbSelCarType.Size = New System.Drawing.Size(240, 20)
        Me.CmbSelCarType.TabIndex = 38
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("ＭＳ 明朝", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.Location = New System.Drawing.Point(5, 35)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(75, 15)
        Me.Label1.TabIndex = 37
        Me.Label1.Text = "車種選択"
        '
        'f_SelJidoshaZei
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(792, 566)
        Me.Controls.Add(Me.CmbSelCarType)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.txtSaleCarInfo)
        Me.Controls.Add(Me.lblInfo2)
        Me.Controls.Add(Me.CmdF5KeySelect)
        Me.Controls.Add(Me.lblInfo)
        Me.Controls.Add(Me.CmdExit)
        Me.Controls.Add(Me.CmbSelect)
        Me.Controls.Add(Me.lblSelect)
        Me.Controls.Add(Me.DataGridViewEx1)
        Me.Name = "f_SelJidoshaZei"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "f_SelJidoshaZei"
        CType(Me.DataGridViewEx1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents DataGridViewEx1 As CarPrint8.DataGridViewEx
    Friend WithEvents lblSelect As System.Windows.Forms.Label
    Friend WithEvents CmbSelect As System.Windows.Forms.ComboBox
    Friend WithEvents lblInfo As System.Windows.Forms.Label
    Public WithEvents CmdExit As System.Windows.Forms.Button
    Public WithEvents CmdF5KeySelect As System.Windows.Forms.Button
    Friend WithEvents lblInfo2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtSaleCarInfo As System.Windows.Forms.TextBox
    Friend WithEvents CmbSelCarType As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
End Class
