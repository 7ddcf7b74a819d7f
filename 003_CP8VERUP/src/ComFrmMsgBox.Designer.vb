<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ComFrmMsgBox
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ComFrmMsgBox))
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.PictureSTOP = New System.Windows.Forms.PictureBox()
        Me.PictureBIKKURI = New System.Windows.Forms.PictureBox()
        Me.PictureQUESTION = New System.Windows.Forms.PictureBox()
        Me.PictureINFO = New System.Windows.Forms.PictureBox()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        CType(Me.PictureSTOP, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBIKKURI, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureQUESTION, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureINFO, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TextBox1
        '
        Me.TextBox1.BackColor = System.Drawing.SystemColors.Control
        Me.TextBox1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox1.Location = New System.Drawing.Point(60, 10)
        Me.TextBox1.Multiline = True
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.ReadOnly = True
        Me.TextBox1.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBox1.Size = New System.Drawing.Size(450, 300)
        Me.TextBox1.TabIndex = 0
        Me.TextBox1.TabStop = False
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(30, 320)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(120, 40)
        Me.Button1.TabIndex = 1
        Me.Button1.Text = "Button1"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(200, 320)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(120, 40)
        Me.Button2.TabIndex = 2
        Me.Button2.Text = "Button2"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(370, 320)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(120, 40)
        Me.Button3.TabIndex = 3
        Me.Button3.Text = "Button3"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'PictureSTOP
        '
        Me.PictureSTOP.Image = CType(resources.GetObject("PictureSTOP.Image"), System.Drawing.Image)
        Me.PictureSTOP.Location = New System.Drawing.Point(10, 5)
        Me.PictureSTOP.Name = "PictureSTOP"
        Me.PictureSTOP.Size = New System.Drawing.Size(35, 35)
        Me.PictureSTOP.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureSTOP.TabIndex = 4
        Me.PictureSTOP.TabStop = False
        '
        'PictureBIKKURI
        '
        Me.PictureBIKKURI.Image = CType(resources.GetObject("PictureBIKKURI.Image"), System.Drawing.Image)
        Me.PictureBIKKURI.Location = New System.Drawing.Point(10, 5)
        Me.PictureBIKKURI.Name = "PictureBIKKURI"
        Me.PictureBIKKURI.Size = New System.Drawing.Size(35, 35)
        Me.PictureBIKKURI.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBIKKURI.TabIndex = 5
        Me.PictureBIKKURI.TabStop = False
        '
        'PictureQUESTION
        '
        Me.PictureQUESTION.Image = CType(resources.GetObject("PictureQUESTION.Image"), System.Drawing.Image)
        Me.PictureQUESTION.Location = New System.Drawing.Point(10, 5)
        Me.PictureQUESTION.Name = "PictureQUESTION"
        Me.PictureQUESTION.Size = New System.Drawing.Size(35, 35)
        Me.PictureQUESTION.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureQUESTION.TabIndex = 6
        Me.PictureQUESTION.TabStop = False
        '
        'PictureINFO
        '
        Me.PictureINFO.Image = CType(resources.GetObject("PictureINFO.Image"), System.Drawing.Image)
        Me.PictureINFO.Location = New System.Drawing.Point(10, 5)
        Me.PictureINFO.Name = "PictureINFO"
        Me.PictureINFO.Size = New System.Drawing.Size(35, 35)
        Me.PictureINFO.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureINFO.TabIndex = 7
        Me.PictureINFO.TabStop = False
        '
        'Timer1
        '
        '
        'ComFrmMsgBox
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(522, 371)
        Me.Controls.Add(Me.PictureINFO)
        Me.Controls.Add(Me.PictureQUESTION)
        Me.Controls.Add(Me.PictureBIKKURI)
        Me.Controls.Add(Me.PictureSTOP)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.TextBox1)
        Me.Name = "ComFrmMsgBox"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "ComFrmMsgBox"
        CType(Me.PictureSTOP, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBIKKURI, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureQUESTION, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureINFO, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents PictureSTOP As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBIKKURI As System.Windows.Forms.PictureBox
    Friend WithEvents PictureQUESTION As System.Windows.Forms.PictureBox
    Friend WithEvents PictureINFO As System.Windows.Forms.PictureBox
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
End Class
