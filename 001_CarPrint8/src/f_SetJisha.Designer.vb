<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class f_SetJisha
#Region "Windows フォーム デザイナで生成されたコード "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'Windows フォーム デザイナで必要です。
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
	Public WithEvents CkPrintKouza As System.Windows.Forms.CheckBox
	Public WithEvents txtBankName As System.Windows.Forms.TextBox
	Public WithEvents txtBankBlanch As System.Windows.Forms.TextBox
	Public WithEvents txtKouzaNo As System.Windows.Forms.TextBox
	Public WithEvents txtKouzaMeigi1 As System.Windows.Forms.TextBox
	Public WithEvents txtKouzaMeigi2 As System.Windows.Forms.TextBox
	Public WithEvents Op_Yokintype0 As System.Windows.Forms.RadioButton
	Public WithEvents Op_Yokintype1 As System.Windows.Forms.RadioButton
	Public WithEvents Frame1 As System.Windows.Forms.Panel
	Public WithEvents CmdExit As System.Windows.Forms.Button
	Public WithEvents txtFax As System.Windows.Forms.TextBox
	Public WithEvents txtTel As System.Windows.Forms.TextBox
	Public WithEvents txtAdress2 As System.Windows.Forms.TextBox
	Public WithEvents txtAdress1 As System.Windows.Forms.TextBox
	Public WithEvents txtPostNo As System.Windows.Forms.TextBox
	Public WithEvents txtShamei2 As System.Windows.Forms.TextBox
	Public WithEvents txtShamei1 As System.Windows.Forms.TextBox
	Public WithEvents _Label2_0 As System.Windows.Forms.Label
	Public WithEvents _Label2_1 As System.Windows.Forms.Label
	Public WithEvents _Label2_2 As System.Windows.Forms.Label
	Public WithEvents _Label2_3 As System.Windows.Forms.Label
	Public WithEvents _Label2_4 As System.Windows.Forms.Label
	Public WithEvents _Label2_5 As System.Windows.Forms.Label
	Public WithEvents _Label2_6 As System.Windows.Forms.Label
	Public WithEvents _Label1_6 As System.Windows.Forms.Label
	Public WithEvents _Label1_5 As System.Windows.Forms.Label
	Public WithEvents _Label1_4 As System.Windows.Forms.Label
	Public WithEvents _Label1_3 As System.Windows.Forms.Label
	Public WithEvents _Label1_2 As System.Windows.Forms.Label
	Public WithEvents _Label1_1 As System.Windows.Forms.Label
	Public WithEvents _Label1_0 As System.Windows.Forms.Label
	'メモ: 以下のプロシージャは、Windows フォーム デザイナで必要です。
	'変更するには、Windows フォーム デザイナを使用します。
	'コード エディタを使って変更しないでください。
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
		Me.txtPrefCity = New System.Windows.Forms.TextBox
		Me.Label3 = New System.Windows.Forms.Label
		Me.txtUserNmTopInfo = New System.Windows.Forms.TextBox
		Me.Label1 = New System.Windows.Forms.Label
		Me.txtInvoice = New System.Windows.Forms.TextBox
		Me.Label2 = New System.Windows.Forms.Label
		Me.CkPrintKouza = New System.Windows.Forms.CheckBox
		Me.txtBankName = New System.Windows.Forms.TextBox
		Me.txtBankBlanch = New System.Windows.Forms.TextBox
		Me.txtKouzaNo = New System.Windows.Forms.TextBox
		Me.txtKouzaMeigi1 = New System.Windows.Forms.TextBox
		Me.txtKouzaMeigi2 = New System.Windows.Forms.TextBox
		Me.Frame1 = New System.Windows.Forms.Panel
		Me.Op_Yokintype0 = New System.Windows.Forms.RadioButton
		Me.Op_Yokintype1 = New System.Windows.Forms.RadioButton
		Me.CmdExit = New System.Windows.Forms.Button
		Me.txtFax = New System.Windows.Forms.TextBox
		Me.txtTel = New System.Windows.Forms.TextBox
		Me.txtAdress2 = New System.Windows.Forms.TextBox
		Me.txtAdress1 = New System.Windows.Forms.TextBox
		Me.txtPostNo = New System.Windows.Forms.TextBox
		Me.txtShamei2 = New System.Windows.Forms.TextBox
		Me.txtShamei1 = New System.Windows.Forms.TextBox
		Me._Label2_0 = New System.Windows.Forms.Label
		Me._Label2_1 = New System.Windows.Forms.Label
		Me._Label2_2 = New System.Windows.Forms.Label
		Me._Label2_3 = New System.Windows.Forms.Label
		Me._Label2_4 = New System.Windows.Forms.Label
		Me._Label2_5 = New System.Windows.Forms.Label
		Me._Label2_6 = New System.Windows.Forms.Label
		Me._Label1_6 = New System.Windows.Forms.Label
		Me._Label1_5 = New System.Windows.Forms.Label
		Me._Label1_4 = New System.Windows.Forms.Label
		Me._Label1_3 = New System.Windows.Forms.Label
		Me._Label1_2 = New System.Windows.Forms.Label
		Me._Label1_1 = New System.Windows.Forms.Label
		Me._Label1_0 = New System.Windows.Forms.Label
		Me.Frame1.SuspendLayout()
		Me.SuspendLayout()
		'
		'txtPrefCity
		'
		Me.txtPrefCity.AcceptsReturn = True
		Me.txtPrefCity.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
		Me.txtPrefCity.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtPrefCity.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.txtPrefCity.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtPrefCity.ImeMode = System.Windows.Forms.ImeMode.Hiragana
		Me.txtPrefCity.Location = New System.Drawing.Point(120, 105)
		Me.txtPrefCity.MaxLength = 0
		Me.txtPrefCity.Name = "txtPrefCity"
		Me.txtPrefCity.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtPrefCity.Size = New System.Drawing.Size(350, 20)
		Me.txtPrefCity.TabIndex = 34
		Me.txtPrefCity.TabStop = False
		Me.txtPrefCity.Text = "Text1"
		'
		'Label3
		'
		Me.Label3.BackColor = System.Drawing.SystemColors.Control
		Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label3.Location = New System.Drawing.Point(10, 105)
		Me.Label3.Name = "Label3"
		Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label3.Size = New System.Drawing.Size(110, 20)
		Me.Label3.TabIndex = 35
		Me.Label3.Text = "都道府県市区町村"
		Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'txtUserNmTopInfo
		'
		Me.txtUserNmTopInfo.AcceptsReturn = True
		Me.txtUserNmTopInfo.BackColor = System.Drawing.SystemColors.Window
		Me.txtUserNmTopInfo.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtUserNmTopInfo.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.txtUserNmTopInfo.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtUserNmTopInfo.ImeMode = System.Windows.Forms.ImeMode.Hiragana
		Me.txtUserNmTopInfo.Location = New System.Drawing.Point(10, 380)
		Me.txtUserNmTopInfo.MaxLength = 0
		Me.txtUserNmTopInfo.Name = "txtUserNmTopInfo"
		Me.txtUserNmTopInfo.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtUserNmTopInfo.Size = New System.Drawing.Size(480, 19)
		Me.txtUserNmTopInfo.TabIndex = 36
		Me.txtUserNmTopInfo.Text = "Text1"
		Me.ToolTip1.SetToolTip(Me.txtUserNmTopInfo, "※文字制限はありませんが、実際に品札して出力の可否を確認して下さい。")
		'
		'Label1
		'
		Me.Label1.BackColor = System.Drawing.SystemColors.Control
		Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label1.Location = New System.Drawing.Point(10, 355)
		Me.Label1.Name = "Label1"
		Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label1.Size = New System.Drawing.Size(480, 20)
		Me.Label1.TabIndex = 37
		Me.Label1.Text = "見積書の社名１の上に出力するキャッチフレーズ等の文字列" & Global.Microsoft.VisualBasic.ChrW(12288)
		Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		Me.ToolTip1.SetToolTip(Me.Label1, "※文字制限はありませんが、実際に品札して出力の可否を確認して下さい。")
		'
		'txtInvoice
		'
		Me.txtInvoice.AcceptsReturn = True
		Me.txtInvoice.BackColor = System.Drawing.SystemColors.Window
		Me.txtInvoice.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtInvoice.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.txtInvoice.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtInvoice.ImeMode = System.Windows.Forms.ImeMode.Hiragana
		Me.txtInvoice.Location = New System.Drawing.Point(160, 405)
		Me.txtInvoice.MaxLength = 0
		Me.txtInvoice.Name = "txtInvoice"
		Me.txtInvoice.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtInvoice.Size = New System.Drawing.Size(250, 19)
		Me.txtInvoice.TabIndex = 38
		Me.txtInvoice.Text = "Text1"
		'
		'Label2
		'
		Me.Label2.BackColor = System.Drawing.SystemColors.Control
		Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label2.Location = New System.Drawing.Point(10, 405)
		Me.Label2.Name = "Label2"
		Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label2.Size = New System.Drawing.Size(150, 20)
		Me.Label2.TabIndex = 39
		Me.Label2.Text = "インボイス登録番号"
		Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'CkPrintKouza
		'
		Me.CkPrintKouza.AutoSize = True
		Me.CkPrintKouza.BackColor = System.Drawing.SystemColors.Control
		Me.CkPrintKouza.Cursor = System.Windows.Forms.Cursors.Default
		Me.CkPrintKouza.ForeColor = System.Drawing.SystemColors.ControlText
		Me.CkPrintKouza.Location = New System.Drawing.Point(190, 232)
		Me.CkPrintKouza.Name = "CkPrintKouza"
		Me.CkPrintKouza.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.CkPrintKouza.Size = New System.Drawing.Size(193, 16)
		Me.CkPrintKouza.TabIndex = 15
		Me.CkPrintKouza.Text = "注文書に振込口座情報を印刷する"
		Me.CkPrintKouza.UseVisualStyleBackColor = False
		'
		'txtBankName
		'
		Me.txtBankName.AcceptsReturn = True
		Me.txtBankName.BackColor = System.Drawing.SystemColors.Window
		Me.txtBankName.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtBankName.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtBankName.ImeMode = System.Windows.Forms.ImeMode.Hiragana
		Me.txtBankName.Location = New System.Drawing.Point(120, 255)
		Me.txtBankName.MaxLength = 0
		Me.txtBankName.Name = "txtBankName"
		Me.txtBankName.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtBankName.Size = New System.Drawing.Size(150, 19)
		Me.txtBankName.TabIndex = 16
		Me.txtBankName.Text = "あいうえおかきくけこ"
		'
		'txtBankBlanch
		'
		Me.txtBankBlanch.AcceptsReturn = True
		Me.txtBankBlanch.BackColor = System.Drawing.SystemColors.Window
		Me.txtBankBlanch.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtBankBlanch.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtBankBlanch.ImeMode = System.Windows.Forms.ImeMode.Hiragana
		Me.txtBankBlanch.Location = New System.Drawing.Point(400, 255)
		Me.txtBankBlanch.MaxLength = 0
		Me.txtBankBlanch.Name = "txtBankBlanch"
		Me.txtBankBlanch.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtBankBlanch.Size = New System.Drawing.Size(150, 19)
		Me.txtBankBlanch.TabIndex = 17
		Me.txtBankBlanch.Text = "Text1"
		'
		'txtKouzaNo
		'
		Me.txtKouzaNo.AcceptsReturn = True
		Me.txtKouzaNo.BackColor = System.Drawing.SystemColors.Window
		Me.txtKouzaNo.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtKouzaNo.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtKouzaNo.ImeMode = System.Windows.Forms.ImeMode.Off
		Me.txtKouzaNo.Location = New System.Drawing.Point(400, 280)
		Me.txtKouzaNo.MaxLength = 0
		Me.txtKouzaNo.Name = "txtKouzaNo"
		Me.txtKouzaNo.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtKouzaNo.Size = New System.Drawing.Size(105, 19)
		Me.txtKouzaNo.TabIndex = 19
		Me.txtKouzaNo.Text = "123456789012345"
		'
		'txtKouzaMeigi1
		'
		Me.txtKouzaMeigi1.AcceptsReturn = True
		Me.txtKouzaMeigi1.BackColor = System.Drawing.SystemColors.Window
		Me.txtKouzaMeigi1.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtKouzaMeigi1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.txtKouzaMeigi1.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtKouzaMeigi1.ImeMode = System.Windows.Forms.ImeMode.Hiragana
		Me.txtKouzaMeigi1.Location = New System.Drawing.Point(120, 305)
		Me.txtKouzaMeigi1.MaxLength = 0
		Me.txtKouzaMeigi1.Name = "txtKouzaMeigi1"
		Me.txtKouzaMeigi1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtKouzaMeigi1.Size = New System.Drawing.Size(250, 19)
		Me.txtKouzaMeigi1.TabIndex = 20
		Me.txtKouzaMeigi1.Text = "あいうえおかきくけこさしすせそ"
		'
		'txtKouzaMeigi2
		'
		Me.txtKouzaMeigi2.AcceptsReturn = True
		Me.txtKouzaMeigi2.BackColor = System.Drawing.SystemColors.Window
		Me.txtKouzaMeigi2.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtKouzaMeigi2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.txtKouzaMeigi2.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtKouzaMeigi2.ImeMode = System.Windows.Forms.ImeMode.Hiragana
		Me.txtKouzaMeigi2.Location = New System.Drawing.Point(120, 330)
		Me.txtKouzaMeigi2.MaxLength = 0
		Me.txtKouzaMeigi2.Name = "txtKouzaMeigi2"
		Me.txtKouzaMeigi2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtKouzaMeigi2.Size = New System.Drawing.Size(250, 19)
		Me.txtKouzaMeigi2.TabIndex = 21
		Me.txtKouzaMeigi2.Text = "Text1"
		'
		'Frame1
		'
		Me.Frame1.BackColor = System.Drawing.SystemColors.Control
		Me.Frame1.Controls.Add(Me.Op_Yokintype0)
		Me.Frame1.Controls.Add(Me.Op_Yokintype1)
		Me.Frame1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Frame1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Frame1.Location = New System.Drawing.Point(120, 280)
		Me.Frame1.Name = "Frame1"
		Me.Frame1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Frame1.Size = New System.Drawing.Size(150, 20)
		Me.Frame1.TabIndex = 18
		Me.Frame1.TabStop = True
		'
		'Op_Yokintype0
		'
		Me.Op_Yokintype0.BackColor = System.Drawing.SystemColors.Control
		Me.Op_Yokintype0.Cursor = System.Windows.Forms.Cursors.Default
		Me.Op_Yokintype0.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Op_Yokintype0.Location = New System.Drawing.Point(10, 2)
		Me.Op_Yokintype0.Name = "Op_Yokintype0"
		Me.Op_Yokintype0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Op_Yokintype0.Size = New System.Drawing.Size(55, 17)
		Me.Op_Yokintype0.TabIndex = 23
		Me.Op_Yokintype0.TabStop = True
		Me.Op_Yokintype0.Text = "普通"
		Me.Op_Yokintype0.UseVisualStyleBackColor = False
		'
		'Op_Yokintype1
		'
		Me.Op_Yokintype1.BackColor = System.Drawing.SystemColors.Control
		Me.Op_Yokintype1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Op_Yokintype1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Op_Yokintype1.Location = New System.Drawing.Point(80, 2)
		Me.Op_Yokintype1.Name = "Op_Yokintype1"
		Me.Op_Yokintype1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Op_Yokintype1.Size = New System.Drawing.Size(50, 17)
		Me.Op_Yokintype1.TabIndex = 22
		Me.Op_Yokintype1.TabStop = True
		Me.Op_Yokintype1.Text = "当座"
		Me.Op_Yokintype1.UseVisualStyleBackColor = False
		'
		'CmdExit
		'
		Me.CmdExit.BackColor = System.Drawing.SystemColors.Control
		Me.CmdExit.Cursor = System.Windows.Forms.Cursors.Default
		Me.CmdExit.ForeColor = System.Drawing.SystemColors.ControlText
		Me.CmdExit.Location = New System.Drawing.Point(500, 410)
		Me.CmdExit.Name = "CmdExit"
		Me.CmdExit.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.CmdExit.Size = New System.Drawing.Size(80, 35)
		Me.CmdExit.TabIndex = 0
		Me.CmdExit.TabStop = False
		Me.CmdExit.Text = "F12:戻る"
		Me.CmdExit.UseVisualStyleBackColor = False
		'
		'txtFax
		'
		Me.txtFax.AcceptsReturn = True
		Me.txtFax.BackColor = System.Drawing.SystemColors.Window
		Me.txtFax.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtFax.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.txtFax.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtFax.ImeMode = System.Windows.Forms.ImeMode.Disable
		Me.txtFax.Location = New System.Drawing.Point(120, 205)
		Me.txtFax.MaxLength = 0
		Me.txtFax.Name = "txtFax"
		Me.txtFax.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtFax.Size = New System.Drawing.Size(147, 20)
		Me.txtFax.TabIndex = 14
		Me.txtFax.Text = "Text1"
		'
		'txtTel
		'
		Me.txtTel.AcceptsReturn = True
		Me.txtTel.BackColor = System.Drawing.SystemColors.Window
		Me.txtTel.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtTel.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.txtTel.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtTel.ImeMode = System.Windows.Forms.ImeMode.Disable
		Me.txtTel.Location = New System.Drawing.Point(120, 180)
		Me.txtTel.MaxLength = 0
		Me.txtTel.Name = "txtTel"
		Me.txtTel.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtTel.Size = New System.Drawing.Size(147, 20)
		Me.txtTel.TabIndex = 12
		Me.txtTel.Text = "Text1"
		'
		'txtAdress2
		'
		Me.txtAdress2.AcceptsReturn = True
		Me.txtAdress2.BackColor = System.Drawing.SystemColors.Window
		Me.txtAdress2.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtAdress2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.txtAdress2.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtAdress2.ImeMode = System.Windows.Forms.ImeMode.Hiragana
		Me.txtAdress2.Location = New System.Drawing.Point(120, 155)
		Me.txtAdress2.MaxLength = 0
		Me.txtAdress2.Name = "txtAdress2"
		Me.txtAdress2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtAdress2.Size = New System.Drawing.Size(350, 20)
		Me.txtAdress2.TabIndex = 10
		Me.txtAdress2.Text = "Text1"
		'
		'txtAdress1
		'
		Me.txtAdress1.AcceptsReturn = True
		Me.txtAdress1.BackColor = System.Drawing.SystemColors.Window
		Me.txtAdress1.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtAdress1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.txtAdress1.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtAdress1.ImeMode = System.Windows.Forms.ImeMode.Hiragana
		Me.txtAdress1.Location = New System.Drawing.Point(120, 130)
		Me.txtAdress1.MaxLength = 0
		Me.txtAdress1.Name = "txtAdress1"
		Me.txtAdress1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtAdress1.Size = New System.Drawing.Size(350, 20)
		Me.txtAdress1.TabIndex = 8
		Me.txtAdress1.Text = "Text1"
		'
		'txtPostNo
		'
		Me.txtPostNo.AcceptsReturn = True
		Me.txtPostNo.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
		Me.txtPostNo.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtPostNo.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.txtPostNo.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtPostNo.ImeMode = System.Windows.Forms.ImeMode.Disable
		Me.txtPostNo.Location = New System.Drawing.Point(120, 80)
		Me.txtPostNo.MaxLength = 0
		Me.txtPostNo.Name = "txtPostNo"
		Me.txtPostNo.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtPostNo.Size = New System.Drawing.Size(100, 20)
		Me.txtPostNo.TabIndex = 6
		Me.txtPostNo.TabStop = False
		Me.txtPostNo.Text = "Text1"
		'
		'txtShamei2
		'
		Me.txtShamei2.AcceptsReturn = True
		Me.txtShamei2.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
		Me.txtShamei2.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtShamei2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.txtShamei2.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtShamei2.ImeMode = System.Windows.Forms.ImeMode.Hiragana
		Me.txtShamei2.Location = New System.Drawing.Point(120, 55)
		Me.txtShamei2.MaxLength = 0
		Me.txtShamei2.Name = "txtShamei2"
		Me.txtShamei2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtShamei2.Size = New System.Drawing.Size(350, 20)
		Me.txtShamei2.TabIndex = 4
		Me.txtShamei2.TabStop = False
		Me.txtShamei2.Text = "Text1"
		'
		'txtShamei1
		'
		Me.txtShamei1.AcceptsReturn = True
		Me.txtShamei1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
		Me.txtShamei1.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtShamei1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.txtShamei1.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtShamei1.ImeMode = System.Windows.Forms.ImeMode.Hiragana
		Me.txtShamei1.Location = New System.Drawing.Point(120, 30)
		Me.txtShamei1.MaxLength = 0
		Me.txtShamei1.Name = "txtShamei1"
		Me.txtShamei1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtShamei1.Size = New System.Drawing.Size(350, 20)
		Me.txtShamei1.TabIndex = 2
		Me.txtShamei1.TabStop = False
		Me.txtShamei1.Text = "Text1"
		'
		'_Label2_0
		'
		Me._Label2_0.BackColor = System.Drawing.SystemColors.Control
		Me._Label2_0.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me._Label2_0.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label2_0.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label2_0.Location = New System.Drawing.Point(10, 255)
		Me._Label2_0.Name = "_Label2_0"
		Me._Label2_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label2_0.Size = New System.Drawing.Size(110, 20)
		Me._Label2_0.TabIndex = 32
		Me._Label2_0.Text = "銀行名"
		Me._Label2_0.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'_Label2_1
		'
		Me._Label2_1.BackColor = System.Drawing.SystemColors.Control
		Me._Label2_1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me._Label2_1.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label2_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label2_1.Location = New System.Drawing.Point(290, 255)
		Me._Label2_1.Name = "_Label2_1"
		Me._Label2_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label2_1.Size = New System.Drawing.Size(110, 20)
		Me._Label2_1.TabIndex = 31
		Me._Label2_1.Text = "支店名"
		Me._Label2_1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'_Label2_2
		'
		Me._Label2_2.BackColor = System.Drawing.SystemColors.Control
		Me._Label2_2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me._Label2_2.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label2_2.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label2_2.Location = New System.Drawing.Point(10, 280)
		Me._Label2_2.Name = "_Label2_2"
		Me._Label2_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label2_2.Size = New System.Drawing.Size(110, 20)
		Me._Label2_2.TabIndex = 30
		Me._Label2_2.Text = "口座種類"
		Me._Label2_2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'_Label2_3
		'
		Me._Label2_3.BackColor = System.Drawing.SystemColors.Control
		Me._Label2_3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me._Label2_3.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label2_3.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label2_3.Location = New System.Drawing.Point(290, 280)
		Me._Label2_3.Name = "_Label2_3"
		Me._Label2_3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label2_3.Size = New System.Drawing.Size(110, 20)
		Me._Label2_3.TabIndex = 29
		Me._Label2_3.Text = "口座番号"
		Me._Label2_3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'_Label2_4
		'
		Me._Label2_4.BackColor = System.Drawing.SystemColors.Control
		Me._Label2_4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me._Label2_4.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label2_4.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._Label2_4.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label2_4.Location = New System.Drawing.Point(10, 230)
		Me._Label2_4.Name = "_Label2_4"
		Me._Label2_4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label2_4.Size = New System.Drawing.Size(175, 20)
		Me._Label2_4.TabIndex = 28
		Me._Label2_4.Text = "振込先銀行口座情報"
		Me._Label2_4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'_Label2_5
		'
		Me._Label2_5.BackColor = System.Drawing.SystemColors.Control
		Me._Label2_5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me._Label2_5.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label2_5.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label2_5.Location = New System.Drawing.Point(10, 305)
		Me._Label2_5.Name = "_Label2_5"
		Me._Label2_5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label2_5.Size = New System.Drawing.Size(110, 20)
		Me._Label2_5.TabIndex = 27
		Me._Label2_5.Text = "名義人1"
		Me._Label2_5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'_Label2_6
		'
		Me._Label2_6.BackColor = System.Drawing.SystemColors.Control
		Me._Label2_6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me._Label2_6.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label2_6.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label2_6.Location = New System.Drawing.Point(10, 330)
		Me._Label2_6.Name = "_Label2_6"
		Me._Label2_6.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label2_6.Size = New System.Drawing.Size(110, 20)
		Me._Label2_6.TabIndex = 26
		Me._Label2_6.Text = "名義人2"
		Me._Label2_6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'_Label1_6
		'
		Me._Label1_6.BackColor = System.Drawing.SystemColors.Control
		Me._Label1_6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me._Label1_6.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label1_6.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label1_6.Location = New System.Drawing.Point(10, 205)
		Me._Label1_6.Name = "_Label1_6"
		Me._Label1_6.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label1_6.Size = New System.Drawing.Size(110, 20)
		Me._Label1_6.TabIndex = 13
		Me._Label1_6.Text = "ＦＡＸ"
		Me._Label1_6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'_Label1_5
		'
		Me._Label1_5.BackColor = System.Drawing.SystemColors.Control
		Me._Label1_5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me._Label1_5.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label1_5.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label1_5.Location = New System.Drawing.Point(10, 180)
		Me._Label1_5.Name = "_Label1_5"
		Me._Label1_5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label1_5.Size = New System.Drawing.Size(110, 20)
		Me._Label1_5.TabIndex = 11
		Me._Label1_5.Text = "ＴＥＬ"
		Me._Label1_5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'_Label1_4
		'
		Me._Label1_4.BackColor = System.Drawing.SystemColors.Control
		Me._Label1_4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me._Label1_4.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label1_4.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label1_4.Location = New System.Drawing.Point(10, 155)
		Me._Label1_4.Name = "_Label1_4"
		Me._Label1_4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label1_4.Size = New System.Drawing.Size(110, 20)
		Me._Label1_4.TabIndex = 9
		Me._Label1_4.Text = "住所2"
		Me._Label1_4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'_Label1_3
		'
		Me._Label1_3.BackColor = System.Drawing.SystemColors.Control
		Me._Label1_3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me._Label1_3.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label1_3.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label1_3.Location = New System.Drawing.Point(10, 130)
		Me._Label1_3.Name = "_Label1_3"
		Me._Label1_3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label1_3.Size = New System.Drawing.Size(110, 20)
		Me._Label1_3.TabIndex = 7
		Me._Label1_3.Text = "住所1"
		Me._Label1_3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'_Label1_2
		'
		Me._Label1_2.BackColor = System.Drawing.SystemColors.Control
		Me._Label1_2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me._Label1_2.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label1_2.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label1_2.Location = New System.Drawing.Point(10, 80)
		Me._Label1_2.Name = "_Label1_2"
		Me._Label1_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label1_2.Size = New System.Drawing.Size(110, 20)
		Me._Label1_2.TabIndex = 5
		Me._Label1_2.Text = "郵便番号"
		Me._Label1_2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'_Label1_1
		'
		Me._Label1_1.BackColor = System.Drawing.SystemColors.Control
		Me._Label1_1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me._Label1_1.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label1_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label1_1.Location = New System.Drawing.Point(10, 55)
		Me._Label1_1.Name = "_Label1_1"
		Me._Label1_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label1_1.Size = New System.Drawing.Size(110, 20)
		Me._Label1_1.TabIndex = 3
		Me._Label1_1.Text = "社名2"
		Me._Label1_1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'_Label1_0
		'
		Me._Label1_0.BackColor = System.Drawing.SystemColors.Control
		Me._Label1_0.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me._Label1_0.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label1_0.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label1_0.Location = New System.Drawing.Point(10, 30)
		Me._Label1_0.Name = "_Label1_0"
		Me._Label1_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label1_0.Size = New System.Drawing.Size(110, 20)
		Me._Label1_0.TabIndex = 1
		Me._Label1_0.Text = "社名1"
		Me._Label1_0.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'f_SetJisha
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.BackColor = System.Drawing.SystemColors.Control
		Me.ClientSize = New System.Drawing.Size(592, 466)
		Me.ControlBox = False
		Me.Controls.Add(Me.txtInvoice)
		Me.Controls.Add(Me.Label2)
		Me.Controls.Add(Me.txtUserNmTopInfo)
		Me.Controls.Add(Me.Label1)
		Me.Controls.Add(Me.Label3)
		Me.Controls.Add(Me.txtPrefCity)
		Me.Controls.Add(Me.CkPrintKouza)
		Me.Controls.Add(Me.txtBankName)
		Me.Controls.Add(Me.txtBankBlanch)
		Me.Controls.Add(Me.txtKouzaNo)
		Me.Controls.Add(Me.txtKouzaMeigi1)
		Me.Controls.Add(Me.txtKouzaMeigi2)
		Me.Controls.Add(Me.Frame1)
		Me.Controls.Add(Me.CmdExit)
		Me.Controls.Add(Me.txtFax)
		Me.Controls.Add(Me.txtTel)
		Me.Controls.Add(Me.txtAdress2)
		Me.Controls.Add(Me.txtAdress1)
		Me.Controls.Add(Me.txtPostNo)
		Me.Controls.Add(Me.txtShamei2)
		Me.Controls.Add(Me.txtShamei1)
		Me.Controls.Add(Me._Label2_0)
		Me.Controls.Add(Me._Label2_1)
		Me.Controls.Add(Me._Label2_2)
		Me.Controls.Add(Me._Label2_3)
		Me.Controls.Add(Me._Label2_4)
		Me.Controls.Add(Me._Label2_5)
		Me.Controls.Add(Me._Label2_6)
		Me.Controls.Add(Me._Label1_6)
		Me.Controls.Add(Me._Label1_5)
		Me.Controls.Add(Me._Label1_4)
		Me.Controls.Add(Me._Label1_3)
		Me.Controls.Add(Me._Label1_2)
		Me.Controls.Add(Me._Label1_1)
		Me.Controls.Add(Me._Label1_0)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.Location = New System.Drawing.Point(4, 23)
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.Name = "f_SetJisha"
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
		Me.Text = "Form2"
		Me.Frame1.ResumeLayout(False)
		Me.ResumeLayout(False)
		Me.PerformLayout()

	End Sub
	Public WithEvents txtPrefCity As System.Windows.Forms.TextBox
	Public WithEvents Label3 As System.Windows.Forms.Label
	Public WithEvents txtUserNmTopInfo As System.Windows.Forms.TextBox
	Public WithEvents Label1 As System.Windows.Forms.Label
	Public WithEvents txtInvoice As System.Windows.Forms.TextBox
	Public WithEvents Label2 As System.Windows.Forms.Label
#End Region 
End Class
