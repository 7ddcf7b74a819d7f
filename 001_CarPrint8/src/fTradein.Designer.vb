Partial Class fTradein
	Inherits System.Windows.Forms.Form
#Region "Windows フォーム デザイナで生成されたコード "
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(components)
		Me.txtShidaroriCarShamei = New System.Windows.Forms.TextBox
		Me.CmdSateiryo1 = New System.Windows.Forms.Button
		Me.CmdSateiryo2 = New System.Windows.Forms.Button
		Me.CmdShitadoriDaiko1 = New System.Windows.Forms.Button
		Me.CmdShitadoriDaiko2 = New System.Windows.Forms.Button
		Me.CmdGetShadaiHead = New System.Windows.Forms.Button
		Me.CmdShitadoriHoteiHiyo1 = New System.Windows.Forms.Button
		Me.CmdShitadoriHoteiHiyo2 = New System.Windows.Forms.Button
		Me.txtShitadoriCarTax = New System.Windows.Forms.TextBox
		Me.txtShidaroriCarShashu = New System.Windows.Forms.TextBox
		Me.txtShitadoriCarKatashiki = New System.Windows.Forms.TextBox
		Me.txtShitadoriCarShiyosha = New System.Windows.Forms.TextBox
		Me.txtShitadoriCarZansaiPayHoho = New System.Windows.Forms.TextBox
		Me.txtShitadoriCarZansaigaku = New System.Windows.Forms.TextBox
		Me.txtShitadoriCarJidoshaZeiZan = New System.Windows.Forms.TextBox
		Me.txtShitadoriCarJibaisekiZan = New System.Windows.Forms.TextBox
		Me.txtShitadoriCarDaikoHiyo = New System.Windows.Forms.TextBox
		Me.txtShitadoriCarSateiryokin = New System.Windows.Forms.TextBox
		Me.txtShitadoriCarSateiDay = New System.Windows.Forms.TextBox
		Me.CmbShitadoriCarGengo = New System.Windows.Forms.ComboBox
		Me.txtShitadoriCarSateigaku = New System.Windows.Forms.TextBox
		Me.txtShitadoriCarSokoKyori = New System.Windows.Forms.TextBox
		Me.txtShitadoriCarShakenDay = New System.Windows.Forms.TextBox
		Me.txtShitadoriCarNenshiki = New System.Windows.Forms.TextBox
		Me.txtShitadoriCarShoyusha = New System.Windows.Forms.TextBox
		Me.txtShitadoriCarNo1 = New System.Windows.Forms.TextBox
		Me.txtShitadoriCarNoKigo = New System.Windows.Forms.TextBox
		Me.txtShitadoriCarNo2 = New System.Windows.Forms.TextBox
		Me.txtShitadoriCarShdaiNo = New System.Windows.Forms.TextBox
		Me.CmbKazeiJigyoshaKbn = New System.Windows.Forms.ComboBox
		Me.Label11 = New System.Windows.Forms.Label
		Me.Label10 = New System.Windows.Forms.Label
		Me.Label7 = New System.Windows.Forms.Label
		Me.Label5 = New System.Windows.Forms.Label
		Me.Label15 = New System.Windows.Forms.Label
		Me.Label39 = New System.Windows.Forms.Label
		Me.Label37 = New System.Windows.Forms.Label
		Me.Label34 = New System.Windows.Forms.Label
		Me.lblShitadoriCarKakaku = New System.Windows.Forms.Label
		Me.Label31 = New System.Windows.Forms.Label
		Me.Label30 = New System.Windows.Forms.Label
		Me.Label29 = New System.Windows.Forms.Label
		Me.Label8 = New System.Windows.Forms.Label
		Me.Label4 = New System.Windows.Forms.Label
		Me.Label27 = New System.Windows.Forms.Label
		Me.Label1 = New System.Windows.Forms.Label
		Me.Label26 = New System.Windows.Forms.Label
		Me.Label36 = New System.Windows.Forms.Label
		Me.Label25 = New System.Windows.Forms.Label
		Me.Label12 = New System.Windows.Forms.Label
		Me.Label9 = New System.Windows.Forms.Label
		Me.Label6 = New System.Windows.Forms.Label
		Me.Label3 = New System.Windows.Forms.Label
		Me.Label2 = New System.Windows.Forms.Label
		Me.Label13 = New System.Windows.Forms.Label
		Me.Label17 = New System.Windows.Forms.Label
		Me.Label18 = New System.Windows.Forms.Label
		Me.Label19 = New System.Windows.Forms.Label
		Me.Label20 = New System.Windows.Forms.Label
		Me.Label21 = New System.Windows.Forms.Label
		Me.Label22 = New System.Windows.Forms.Label
		Me.Label24 = New System.Windows.Forms.Label
		Me.CmdCancel = New System.Windows.Forms.Button
		Me.CmdExit = New System.Windows.Forms.Button
		Me.CmbShitadoriCarNoRikuun = New System.Windows.Forms.ComboBox
		Me.Label14 = New System.Windows.Forms.Label
		Me.Label16 = New System.Windows.Forms.Label
		Me.MenuStrip1 = New System.Windows.Forms.MenuStrip
		Me.mSetEtc = New System.Windows.Forms.ToolStripMenuItem
		Me.mSetEtcLoan = New System.Windows.Forms.ToolStripMenuItem
		Me.mSetEtcStaff = New System.Windows.Forms.ToolStripMenuItem
		Me.mSetEtcFuzoku = New System.Windows.Forms.ToolStripMenuItem
		Me.mSetEtcShokeihi = New System.Windows.Forms.ToolStripMenuItem
		Me.mSetEtcJibaiSet = New System.Windows.Forms.ToolStripMenuItem
		Me.mSetEtcSetRikuunkyoku = New System.Windows.Forms.ToolStripMenuItem
		Me.mSetEtcSetHensokuki = New System.Windows.Forms.ToolStripMenuItem
		Me.mSetEtcSetNiniShurui = New System.Windows.Forms.ToolStripMenuItem
		Me.mSetEtcSetNiniNenrei = New System.Windows.Forms.ToolStripMenuItem
		Me.mSetEtcSetSobihin = New System.Windows.Forms.ToolStripMenuItem
		Me.mSetEtcSetHaikiryoUnit = New System.Windows.Forms.ToolStripMenuItem
		Me.mSetEtcSetCarName = New System.Windows.Forms.ToolStripMenuItem
		Me.mSetEtcSetCarKindName = New System.Windows.Forms.ToolStripMenuItem
		Me.txtShitadoriCarAzukariHoteiHiyo = New System.Windows.Forms.TextBox
		Me.Label23 = New System.Windows.Forms.Label
		Me.txtShitadoriCarTaxRitsu = New System.Windows.Forms.TextBox
		Me.txtShitadoriRecycleKin = New System.Windows.Forms.TextBox
		Me.Label35 = New System.Windows.Forms.Label
		Me.lblShitadoriCarZanTotal = New System.Windows.Forms.Label
		Me.Label28 = New System.Windows.Forms.Label
		Me.lblOutRecycle = New System.Windows.Forms.Label
		Me.Label33 = New System.Windows.Forms.Label
		Me.Label38 = New System.Windows.Forms.Label
		Me.Label40 = New System.Windows.Forms.Label
		Me.Label32 = New System.Windows.Forms.Label
		Me.MenuStrip1.SuspendLayout()
		Me.SuspendLayout()
		'
		'txtShidaroriCarShamei
		'
		Me.txtShidaroriCarShamei.AcceptsReturn = True
		Me.txtShidaroriCarShamei.BackColor = System.Drawing.SystemColors.Window
		Me.txtShidaroriCarShamei.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtShidaroriCarShamei.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
		Me.txtShidaroriCarShamei.ImeMode = System.Windows.Forms.ImeMode.Hiragana
		Me.txtShidaroriCarShamei.Location = New System.Drawing.Point(100, 180)
		Me.txtShidaroriCarShamei.MaxLength = 0
		Me.txtShidaroriCarShamei.Name = "txtShidaroriCarShamei"
		Me.txtShidaroriCarShamei.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtShidaroriCarShamei.Size = New System.Drawing.Size(267, 19)
		Me.txtShidaroriCarShamei.TabIndex = 4
		Me.txtShidaroriCarShamei.Text = "Text1"
		Me.ToolTip1.SetToolTip(Me.txtShidaroriCarShamei, "※車名にカーソルを置いて[CTRL]＋[F5](またはホイールをクリック)で選択入力画面が表示されます。")
		'
		'CmdSateiryo1
		'
		Me.CmdSateiryo1.BackColor = System.Drawing.SystemColors.Control
		Me.CmdSateiryo1.Cursor = System.Windows.Forms.Cursors.Default
		Me.CmdSateiryo1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.CmdSateiryo1.Location = New System.Drawing.Point(210, 90)
		Me.CmdSateiryo1.Name = "CmdSateiryo1"
		Me.CmdSateiryo1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.CmdSateiryo1.Size = New System.Drawing.Size(110, 25)
		Me.CmdSateiryo1.TabIndex = 264
		Me.CmdSateiryo1.TabStop = False
		Me.CmdSateiryo1.Text = "F1:↑設定値普通"
		Me.ToolTip1.SetToolTip(Me.CmdSateiryo1, "諸費用設定値の普通自動車の下取車査定料を設定します。")
		Me.CmdSateiryo1.UseVisualStyleBackColor = False
		'
		'CmdSateiryo2
		'
		Me.CmdSateiryo2.BackColor = System.Drawing.SystemColors.Control
		Me.CmdSateiryo2.Cursor = System.Windows.Forms.Cursors.Default
		Me.CmdSateiryo2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.CmdSateiryo2.Location = New System.Drawing.Point(320, 90)
		Me.CmdSateiryo2.Name = "CmdSateiryo2"
		Me.CmdSateiryo2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.CmdSateiryo2.Size = New System.Drawing.Size(110, 25)
		Me.CmdSateiryo2.TabIndex = 263
		Me.CmdSateiryo2.TabStop = False
		Me.CmdSateiryo2.Text = "F2:↑設定値軽四"
		Me.ToolTip1.SetToolTip(Me.CmdSateiryo2, "諸費用設定値の軽四自動車の下取車査定料を設定します。")
		Me.CmdSateiryo2.UseVisualStyleBackColor = False
		'
		'CmdShitadoriDaiko1
		'
		Me.CmdShitadoriDaiko1.BackColor = System.Drawing.SystemColors.Control
		Me.CmdShitadoriDaiko1.Cursor = System.Windows.Forms.Cursors.Default
		Me.CmdShitadoriDaiko1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.CmdShitadoriDaiko1.Location = New System.Drawing.Point(210, 145)
		Me.CmdShitadoriDaiko1.Name = "CmdShitadoriDaiko1"
		Me.CmdShitadoriDaiko1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.CmdShitadoriDaiko1.Size = New System.Drawing.Size(110, 25)
		Me.CmdShitadoriDaiko1.TabIndex = 266
		Me.CmdShitadoriDaiko1.TabStop = False
		Me.CmdShitadoriDaiko1.Text = "F5:↑設定値普通"
		Me.ToolTip1.SetToolTip(Me.CmdShitadoriDaiko1, "諸費用設定値の普通自動車の下取車代行費用を設定します。")
		Me.CmdShitadoriDaiko1.UseVisualStyleBackColor = False
		'
		'CmdShitadoriDaiko2
		'
		Me.CmdShitadoriDaiko2.BackColor = System.Drawing.SystemColors.Control
		Me.CmdShitadoriDaiko2.Cursor = System.Windows.Forms.Cursors.Default
		Me.CmdShitadoriDaiko2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.CmdShitadoriDaiko2.Location = New System.Drawing.Point(320, 145)
		Me.CmdShitadoriDaiko2.Name = "CmdShitadoriDaiko2"
		Me.CmdShitadoriDaiko2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.CmdShitadoriDaiko2.Size = New System.Drawing.Size(110, 25)
		Me.CmdShitadoriDaiko2.TabIndex = 265
		Me.CmdShitadoriDaiko2.TabStop = False
		Me.CmdShitadoriDaiko2.Text = "F6:↑設定値軽四"
		Me.ToolTip1.SetToolTip(Me.CmdShitadoriDaiko2, "諸費用設定値の軽四自動車の下取車代行費用を設定します。")
		Me.CmdShitadoriDaiko2.UseVisualStyleBackColor = False
		'
		'CmdGetShadaiHead
		'
		Me.CmdGetShadaiHead.Location = New System.Drawing.Point(220, 280)
		Me.CmdGetShadaiHead.Name = "CmdGetShadaiHead"
		Me.CmdGetShadaiHead.Size = New System.Drawing.Size(200, 20)
		Me.CmdGetShadaiHead.TabIndex = 267
		Me.CmdGetShadaiHead.TabStop = False
		Me.CmdGetShadaiHead.Text = "F3:↑型式から車台番号頭取得"
		Me.ToolTip1.SetToolTip(Me.CmdGetShadaiHead, "F3:↑型式から車台番号の先頭部分を取得する")
		Me.CmdGetShadaiHead.UseVisualStyleBackColor = True
		'
		'CmdShitadoriHoteiHiyo1
		'
		Me.CmdShitadoriHoteiHiyo1.BackColor = System.Drawing.SystemColors.Control
		Me.CmdShitadoriHoteiHiyo1.Cursor = System.Windows.Forms.Cursors.Default
		Me.CmdShitadoriHoteiHiyo1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.CmdShitadoriHoteiHiyo1.Location = New System.Drawing.Point(440, 90)
		Me.CmdShitadoriHoteiHiyo1.Name = "CmdShitadoriHoteiHiyo1"
		Me.CmdShitadoriHoteiHiyo1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.CmdShitadoriHoteiHiyo1.Size = New System.Drawing.Size(110, 25)
		Me.CmdShitadoriHoteiHiyo1.TabIndex = 272
		Me.CmdShitadoriHoteiHiyo1.TabStop = False
		Me.CmdShitadoriHoteiHiyo1.Text = "F7:↑設定値普通"
		Me.ToolTip1.SetToolTip(Me.CmdShitadoriHoteiHiyo1, "諸費用設定値の普通自動車の下取車代行費用を設定します。")
		Me.CmdShitadoriHoteiHiyo1.UseVisualStyleBackColor = False
		'
		'CmdShitadoriHoteiHiyo2
		'
		Me.CmdShitadoriHoteiHiyo2.BackColor = System.Drawing.SystemColors.Control
		Me.CmdShitadoriHoteiHiyo2.Cursor = System.Windows.Forms.Cursors.Default
		Me.CmdShitadoriHoteiHiyo2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.CmdShitadoriHoteiHiyo2.Location = New System.Drawing.Point(550, 90)
		Me.CmdShitadoriHoteiHiyo2.Name = "CmdShitadoriHoteiHiyo2"
		Me.CmdShitadoriHoteiHiyo2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.CmdShitadoriHoteiHiyo2.Size = New System.Drawing.Size(110, 25)
		Me.CmdShitadoriHoteiHiyo2.TabIndex = 271
		Me.CmdShitadoriHoteiHiyo2.TabStop = False
		Me.CmdShitadoriHoteiHiyo2.Text = "F8:↑設定値軽四"
		Me.ToolTip1.SetToolTip(Me.CmdShitadoriHoteiHiyo2, "諸費用設定値の軽四自動車の下取車代行費用を設定します。")
		Me.CmdShitadoriHoteiHiyo2.UseVisualStyleBackColor = False
		'
		'txtShitadoriCarTax
		'
		Me.txtShitadoriCarTax.AcceptsReturn = True
		Me.txtShitadoriCarTax.BackColor = System.Drawing.SystemColors.Window
		Me.txtShitadoriCarTax.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtShitadoriCarTax.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
		Me.txtShitadoriCarTax.ImeMode = System.Windows.Forms.ImeMode.Disable
		Me.txtShitadoriCarTax.Location = New System.Drawing.Point(427, 420)
		Me.txtShitadoriCarTax.MaxLength = 0
		Me.txtShitadoriCarTax.Name = "txtShitadoriCarTax"
		Me.txtShitadoriCarTax.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtShitadoriCarTax.Size = New System.Drawing.Size(100, 19)
		Me.txtShitadoriCarTax.TabIndex = 24
		Me.txtShitadoriCarTax.Text = "Text1"
		Me.txtShitadoriCarTax.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'txtShidaroriCarShashu
		'
		Me.txtShidaroriCarShashu.AcceptsReturn = True
		Me.txtShidaroriCarShashu.BackColor = System.Drawing.SystemColors.Window
		Me.txtShidaroriCarShashu.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtShidaroriCarShashu.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
		Me.txtShidaroriCarShashu.ImeMode = System.Windows.Forms.ImeMode.Hiragana
		Me.txtShidaroriCarShashu.Location = New System.Drawing.Point(100, 200)
		Me.txtShidaroriCarShashu.MaxLength = 0
		Me.txtShidaroriCarShashu.Name = "txtShidaroriCarShashu"
		Me.txtShidaroriCarShashu.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtShidaroriCarShashu.Size = New System.Drawing.Size(267, 19)
		Me.txtShidaroriCarShashu.TabIndex = 5
		Me.txtShidaroriCarShashu.Text = "Text2"
		'
		'txtShitadoriCarKatashiki
		'
		Me.txtShitadoriCarKatashiki.AcceptsReturn = True
		Me.txtShitadoriCarKatashiki.BackColor = System.Drawing.SystemColors.Window
		Me.txtShitadoriCarKatashiki.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtShitadoriCarKatashiki.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
		Me.txtShitadoriCarKatashiki.ImeMode = System.Windows.Forms.ImeMode.Off
		Me.txtShitadoriCarKatashiki.Location = New System.Drawing.Point(460, 220)
		Me.txtShitadoriCarKatashiki.MaxLength = 0
		Me.txtShitadoriCarKatashiki.Name = "txtShitadoriCarKatashiki"
		Me.txtShitadoriCarKatashiki.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtShitadoriCarKatashiki.Size = New System.Drawing.Size(267, 19)
		Me.txtShitadoriCarKatashiki.TabIndex = 8
		Me.txtShitadoriCarKatashiki.Text = "Text3"
		'
		'txtShitadoriCarShiyosha
		'
		Me.txtShitadoriCarShiyosha.AcceptsReturn = True
		Me.txtShitadoriCarShiyosha.BackColor = System.Drawing.SystemColors.Window
		Me.txtShitadoriCarShiyosha.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtShitadoriCarShiyosha.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
		Me.txtShitadoriCarShiyosha.ImeMode = System.Windows.Forms.ImeMode.Hiragana
		Me.txtShitadoriCarShiyosha.Location = New System.Drawing.Point(407, 494)
		Me.txtShitadoriCarShiyosha.MaxLength = 0
		Me.txtShitadoriCarShiyosha.Name = "txtShitadoriCarShiyosha"
		Me.txtShitadoriCarShiyosha.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtShitadoriCarShiyosha.Size = New System.Drawing.Size(214, 19)
		Me.txtShitadoriCarShiyosha.TabIndex = 27
		Me.txtShitadoriCarShiyosha.Text = "Text3"
		'
		'txtShitadoriCarZansaiPayHoho
		'
		Me.txtShitadoriCarZansaiPayHoho.AcceptsReturn = True
		Me.txtShitadoriCarZansaiPayHoho.BackColor = System.Drawing.SystemColors.Window
		Me.txtShitadoriCarZansaiPayHoho.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtShitadoriCarZansaiPayHoho.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
		Me.txtShitadoriCarZansaiPayHoho.ImeMode = System.Windows.Forms.ImeMode.Hiragana
		Me.txtShitadoriCarZansaiPayHoho.Location = New System.Drawing.Point(294, 380)
		Me.txtShitadoriCarZansaiPayHoho.MaxLength = 0
		Me.txtShitadoriCarZansaiPayHoho.Name = "txtShitadoriCarZansaiPayHoho"
		Me.txtShitadoriCarZansaiPayHoho.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtShitadoriCarZansaiPayHoho.Size = New System.Drawing.Size(200, 19)
		Me.txtShitadoriCarZansaiPayHoho.TabIndex = 21
		Me.txtShitadoriCarZansaiPayHoho.Text = "Text3"
		'
		'txtShitadoriCarZansaigaku
		'
		Me.txtShitadoriCarZansaigaku.AcceptsReturn = True
		Me.txtShitadoriCarZansaigaku.BackColor = System.Drawing.SystemColors.Window
		Me.txtShitadoriCarZansaigaku.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtShitadoriCarZansaigaku.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
		Me.txtShitadoriCarZansaigaku.ImeMode = System.Windows.Forms.ImeMode.Disable
		Me.txtShitadoriCarZansaigaku.Location = New System.Drawing.Point(100, 380)
		Me.txtShitadoriCarZansaigaku.MaxLength = 0
		Me.txtShitadoriCarZansaigaku.Name = "txtShitadoriCarZansaigaku"
		Me.txtShitadoriCarZansaigaku.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtShitadoriCarZansaigaku.Size = New System.Drawing.Size(100, 19)
		Me.txtShitadoriCarZansaigaku.TabIndex = 20
		Me.txtShitadoriCarZansaigaku.Text = "Text1"
		Me.txtShitadoriCarZansaigaku.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'txtShitadoriCarJidoshaZeiZan
		'
		Me.txtShitadoriCarJidoshaZeiZan.AcceptsReturn = True
		Me.txtShitadoriCarJidoshaZeiZan.BackColor = System.Drawing.SystemColors.Window
		Me.txtShitadoriCarJidoshaZeiZan.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtShitadoriCarJidoshaZeiZan.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
		Me.txtShitadoriCarJidoshaZeiZan.ImeMode = System.Windows.Forms.ImeMode.Disable
		Me.txtShitadoriCarJidoshaZeiZan.Location = New System.Drawing.Point(387, 320)
		Me.txtShitadoriCarJidoshaZeiZan.MaxLength = 0
		Me.txtShitadoriCarJidoshaZeiZan.Name = "txtShitadoriCarJidoshaZeiZan"
		Me.txtShitadoriCarJidoshaZeiZan.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtShitadoriCarJidoshaZeiZan.Size = New System.Drawing.Size(100, 19)
		Me.txtShitadoriCarJidoshaZeiZan.TabIndex = 17
		Me.txtShitadoriCarJidoshaZeiZan.Text = "Text1"
		Me.txtShitadoriCarJidoshaZeiZan.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'txtShitadoriCarJibaisekiZan
		'
		Me.txtShitadoriCarJibaisekiZan.AcceptsReturn = True
		Me.txtShitadoriCarJibaisekiZan.BackColor = System.Drawing.SystemColors.Window
		Me.txtShitadoriCarJibaisekiZan.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtShitadoriCarJibaisekiZan.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
		Me.txtShitadoriCarJibaisekiZan.ImeMode = System.Windows.Forms.ImeMode.Disable
		Me.txtShitadoriCarJibaisekiZan.Location = New System.Drawing.Point(194, 320)
		Me.txtShitadoriCarJibaisekiZan.MaxLength = 0
		Me.txtShitadoriCarJibaisekiZan.Name = "txtShitadoriCarJibaisekiZan"
		Me.txtShitadoriCarJibaisekiZan.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtShitadoriCarJibaisekiZan.Size = New System.Drawing.Size(100, 19)
		Me.txtShitadoriCarJibaisekiZan.TabIndex = 16
		Me.txtShitadoriCarJibaisekiZan.Text = "Text1"
		Me.txtShitadoriCarJibaisekiZan.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'txtShitadoriCarDaikoHiyo
		'
		Me.txtShitadoriCarDaikoHiyo.AcceptsReturn = True
		Me.txtShitadoriCarDaikoHiyo.BackColor = System.Drawing.SystemColors.Window
		Me.txtShitadoriCarDaikoHiyo.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtShitadoriCarDaikoHiyo.ForeColor = System.Drawing.Color.Black
		Me.txtShitadoriCarDaikoHiyo.ImeMode = System.Windows.Forms.ImeMode.Disable
		Me.txtShitadoriCarDaikoHiyo.Location = New System.Drawing.Point(320, 120)
		Me.txtShitadoriCarDaikoHiyo.MaxLength = 0
		Me.txtShitadoriCarDaikoHiyo.Name = "txtShitadoriCarDaikoHiyo"
		Me.txtShitadoriCarDaikoHiyo.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtShitadoriCarDaikoHiyo.Size = New System.Drawing.Size(110, 19)
		Me.txtShitadoriCarDaikoHiyo.TabIndex = 3
		Me.txtShitadoriCarDaikoHiyo.Text = "Text1"
		Me.txtShitadoriCarDaikoHiyo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'txtShitadoriCarSateiryokin
		'
		Me.txtShitadoriCarSateiryokin.AcceptsReturn = True
		Me.txtShitadoriCarSateiryokin.BackColor = System.Drawing.SystemColors.Window
		Me.txtShitadoriCarSateiryokin.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtShitadoriCarSateiryokin.ForeColor = System.Drawing.Color.Black
		Me.txtShitadoriCarSateiryokin.ImeMode = System.Windows.Forms.ImeMode.Disable
		Me.txtShitadoriCarSateiryokin.Location = New System.Drawing.Point(320, 65)
		Me.txtShitadoriCarSateiryokin.MaxLength = 0
		Me.txtShitadoriCarSateiryokin.Name = "txtShitadoriCarSateiryokin"
		Me.txtShitadoriCarSateiryokin.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtShitadoriCarSateiryokin.Size = New System.Drawing.Size(110, 19)
		Me.txtShitadoriCarSateiryokin.TabIndex = 2
		Me.txtShitadoriCarSateiryokin.Text = "Text1"
		Me.txtShitadoriCarSateiryokin.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'txtShitadoriCarSateiDay
		'
		Me.txtShitadoriCarSateiDay.AcceptsReturn = True
		Me.txtShitadoriCarSateiDay.BackColor = System.Drawing.SystemColors.Window
		Me.txtShitadoriCarSateiDay.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtShitadoriCarSateiDay.ForeColor = System.Drawing.Color.Black
		Me.txtShitadoriCarSateiDay.ImeMode = System.Windows.Forms.ImeMode.Disable
		Me.txtShitadoriCarSateiDay.Location = New System.Drawing.Point(100, 65)
		Me.txtShitadoriCarSateiDay.MaxLength = 0
		Me.txtShitadoriCarSateiDay.Name = "txtShitadoriCarSateiDay"
		Me.txtShitadoriCarSateiDay.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtShitadoriCarSateiDay.Size = New System.Drawing.Size(100, 19)
		Me.txtShitadoriCarSateiDay.TabIndex = 1
		Me.txtShitadoriCarSateiDay.Text = "Text2"
		Me.txtShitadoriCarSateiDay.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		'
		'CmbShitadoriCarGengo
		'
		Me.CmbShitadoriCarGengo.BackColor = System.Drawing.SystemColors.Window
		Me.CmbShitadoriCarGengo.Cursor = System.Windows.Forms.Cursors.Default
		Me.CmbShitadoriCarGengo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
		Me.CmbShitadoriCarGengo.ImeMode = System.Windows.Forms.ImeMode.Disable
		Me.CmbShitadoriCarGengo.Items.AddRange(New Object() {"H", "S"})
		Me.CmbShitadoriCarGengo.Location = New System.Drawing.Point(100, 220)
		Me.CmbShitadoriCarGengo.Name = "CmbShitadoriCarGengo"
		Me.CmbShitadoriCarGengo.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.CmbShitadoriCarGengo.Size = New System.Drawing.Size(67, 20)
		Me.CmbShitadoriCarGengo.TabIndex = 6
		Me.CmbShitadoriCarGengo.Text = "Combo1"
		'
		'txtShitadoriCarSateigaku
		'
		Me.txtShitadoriCarSateigaku.AcceptsReturn = True
		Me.txtShitadoriCarSateigaku.BackColor = System.Drawing.SystemColors.Window
		Me.txtShitadoriCarSateigaku.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtShitadoriCarSateigaku.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
		Me.txtShitadoriCarSateigaku.ImeMode = System.Windows.Forms.ImeMode.Disable
		Me.txtShitadoriCarSateigaku.Location = New System.Drawing.Point(100, 360)
		Me.txtShitadoriCarSateigaku.MaxLength = 0
		Me.txtShitadoriCarSateigaku.Name = "txtShitadoriCarSateigaku"
		Me.txtShitadoriCarSateigaku.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtShitadoriCarSateigaku.Size = New System.Drawing.Size(100, 19)
		Me.txtShitadoriCarSateigaku.TabIndex = 19
		Me.txtShitadoriCarSateigaku.Text = "Text1"
		Me.txtShitadoriCarSateigaku.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'txtShitadoriCarSokoKyori
		'
		Me.txtShitadoriCarSokoKyori.AcceptsReturn = True
		Me.txtShitadoriCarSokoKyori.BackColor = System.Drawing.SystemColors.Window
		Me.txtShitadoriCarSokoKyori.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtShitadoriCarSokoKyori.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
		Me.txtShitadoriCarSokoKyori.ImeMode = System.Windows.Forms.ImeMode.Disable
		Me.txtShitadoriCarSokoKyori.Location = New System.Drawing.Point(474, 260)
		Me.txtShitadoriCarSokoKyori.MaxLength = 0
		Me.txtShitadoriCarSokoKyori.Name = "txtShitadoriCarSokoKyori"
		Me.txtShitadoriCarSokoKyori.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtShitadoriCarSokoKyori.Size = New System.Drawing.Size(100, 19)
		Me.txtShitadoriCarSokoKyori.TabIndex = 14
		Me.txtShitadoriCarSokoKyori.Text = "Text2"
		Me.txtShitadoriCarSokoKyori.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'txtShitadoriCarShakenDay
		'
		Me.txtShitadoriCarShakenDay.AcceptsReturn = True
		Me.txtShitadoriCarShakenDay.BackColor = System.Drawing.SystemColors.Window
		Me.txtShitadoriCarShakenDay.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtShitadoriCarShakenDay.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
		Me.txtShitadoriCarShakenDay.ImeMode = System.Windows.Forms.ImeMode.Disable
		Me.txtShitadoriCarShakenDay.Location = New System.Drawing.Point(100, 290)
		Me.txtShitadoriCarShakenDay.MaxLength = 0
		Me.txtShitadoriCarShakenDay.Name = "txtShitadoriCarShakenDay"
		Me.txtShitadoriCarShakenDay.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtShitadoriCarShakenDay.Size = New System.Drawing.Size(100, 19)
		Me.txtShitadoriCarShakenDay.TabIndex = 15
		Me.txtShitadoriCarShakenDay.Text = "Text2"
		Me.txtShitadoriCarShakenDay.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		'
		'txtShitadoriCarNenshiki
		'
		Me.txtShitadoriCarNenshiki.AcceptsReturn = True
		Me.txtShitadoriCarNenshiki.BackColor = System.Drawing.SystemColors.Window
		Me.txtShitadoriCarNenshiki.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtShitadoriCarNenshiki.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
		Me.txtShitadoriCarNenshiki.ImeMode = System.Windows.Forms.ImeMode.Disable
		Me.txtShitadoriCarNenshiki.Location = New System.Drawing.Point(167, 220)
		Me.txtShitadoriCarNenshiki.MaxLength = 0
		Me.txtShitadoriCarNenshiki.Name = "txtShitadoriCarNenshiki"
		Me.txtShitadoriCarNenshiki.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtShitadoriCarNenshiki.Size = New System.Drawing.Size(67, 19)
		Me.txtShitadoriCarNenshiki.TabIndex = 7
		Me.txtShitadoriCarNenshiki.Text = "Text2"
		Me.txtShitadoriCarNenshiki.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'txtShitadoriCarShoyusha
		'
		Me.txtShitadoriCarShoyusha.AcceptsReturn = True
		Me.txtShitadoriCarShoyusha.BackColor = System.Drawing.SystemColors.Window
		Me.txtShitadoriCarShoyusha.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtShitadoriCarShoyusha.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
		Me.txtShitadoriCarShoyusha.ImeMode = System.Windows.Forms.ImeMode.Hiragana
		Me.txtShitadoriCarShoyusha.Location = New System.Drawing.Point(100, 494)
		Me.txtShitadoriCarShoyusha.MaxLength = 0
		Me.txtShitadoriCarShoyusha.Name = "txtShitadoriCarShoyusha"
		Me.txtShitadoriCarShoyusha.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtShitadoriCarShoyusha.Size = New System.Drawing.Size(214, 19)
		Me.txtShitadoriCarShoyusha.TabIndex = 26
		Me.txtShitadoriCarShoyusha.Text = "Text3"
		'
		'txtShitadoriCarNo1
		'
		Me.txtShitadoriCarNo1.AcceptsReturn = True
		Me.txtShitadoriCarNo1.BackColor = System.Drawing.SystemColors.Window
		Me.txtShitadoriCarNo1.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtShitadoriCarNo1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
		Me.txtShitadoriCarNo1.ImeMode = System.Windows.Forms.ImeMode.Disable
		Me.txtShitadoriCarNo1.Location = New System.Drawing.Point(314, 240)
		Me.txtShitadoriCarNo1.MaxLength = 0
		Me.txtShitadoriCarNo1.Name = "txtShitadoriCarNo1"
		Me.txtShitadoriCarNo1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtShitadoriCarNo1.Size = New System.Drawing.Size(67, 19)
		Me.txtShitadoriCarNo1.TabIndex = 10
		Me.txtShitadoriCarNo1.Text = "Text3"
		Me.txtShitadoriCarNo1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		'
		'txtShitadoriCarNoKigo
		'
		Me.txtShitadoriCarNoKigo.AcceptsReturn = True
		Me.txtShitadoriCarNoKigo.BackColor = System.Drawing.SystemColors.Window
		Me.txtShitadoriCarNoKigo.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtShitadoriCarNoKigo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
		Me.txtShitadoriCarNoKigo.ImeMode = System.Windows.Forms.ImeMode.Hiragana
		Me.txtShitadoriCarNoKigo.Location = New System.Drawing.Point(447, 240)
		Me.txtShitadoriCarNoKigo.MaxLength = 0
		Me.txtShitadoriCarNoKigo.Name = "txtShitadoriCarNoKigo"
		Me.txtShitadoriCarNoKigo.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtShitadoriCarNoKigo.Size = New System.Drawing.Size(67, 19)
		Me.txtShitadoriCarNoKigo.TabIndex = 11
		Me.txtShitadoriCarNoKigo.Text = "Text3"
		Me.txtShitadoriCarNoKigo.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		'
		'txtShitadoriCarNo2
		'
		Me.txtShitadoriCarNo2.AcceptsReturn = True
		Me.txtShitadoriCarNo2.BackColor = System.Drawing.SystemColors.Window
		Me.txtShitadoriCarNo2.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtShitadoriCarNo2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
		Me.txtShitadoriCarNo2.ImeMode = System.Windows.Forms.ImeMode.Disable
		Me.txtShitadoriCarNo2.Location = New System.Drawing.Point(580, 240)
		Me.txtShitadoriCarNo2.MaxLength = 0
		Me.txtShitadoriCarNo2.Name = "txtShitadoriCarNo2"
		Me.txtShitadoriCarNo2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtShitadoriCarNo2.Size = New System.Drawing.Size(67, 19)
		Me.txtShitadoriCarNo2.TabIndex = 12
		Me.txtShitadoriCarNo2.Text = "Text3"
		Me.txtShitadoriCarNo2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		'
		'txtShitadoriCarShdaiNo
		'
		Me.txtShitadoriCarShdaiNo.AcceptsReturn = True
		Me.txtShitadoriCarShdaiNo.BackColor = System.Drawing.SystemColors.Window
		Me.txtShitadoriCarShdaiNo.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtShitadoriCarShdaiNo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
		Me.txtShitadoriCarShdaiNo.ImeMode = System.Windows.Forms.ImeMode.Off
		Me.txtShitadoriCarShdaiNo.Location = New System.Drawing.Point(100, 260)
		Me.txtShitadoriCarShdaiNo.MaxLength = 0
		Me.txtShitadoriCarShdaiNo.Name = "txtShitadoriCarShdaiNo"
		Me.txtShitadoriCarShdaiNo.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtShitadoriCarShdaiNo.Size = New System.Drawing.Size(280, 19)
		Me.txtShitadoriCarShdaiNo.TabIndex = 13
		Me.txtShitadoriCarShdaiNo.Text = "Text3"
		'
		'CmbKazeiJigyoshaKbn
		'
		Me.CmbKazeiJigyoshaKbn.BackColor = System.Drawing.SystemColors.Window
		Me.CmbKazeiJigyoshaKbn.Cursor = System.Windows.Forms.Cursors.Default
		Me.CmbKazeiJigyoshaKbn.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
		Me.CmbKazeiJigyoshaKbn.ImeMode = System.Windows.Forms.ImeMode.Disable
		Me.CmbKazeiJigyoshaKbn.Location = New System.Drawing.Point(100, 420)
		Me.CmbKazeiJigyoshaKbn.Name = "CmbKazeiJigyoshaKbn"
		Me.CmbKazeiJigyoshaKbn.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.CmbKazeiJigyoshaKbn.Size = New System.Drawing.Size(94, 20)
		Me.CmbKazeiJigyoshaKbn.TabIndex = 23
		Me.CmbKazeiJigyoshaKbn.Text = "Combo1"
		'
		'Label11
		'
		Me.Label11.BackColor = System.Drawing.SystemColors.Control
		Me.Label11.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label11.ForeColor = System.Drawing.Color.Blue
		Me.Label11.Location = New System.Drawing.Point(98, 443)
		Me.Label11.Name = "Label11"
		Me.Label11.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label11.Size = New System.Drawing.Size(613, 17)
		Me.Label11.TabIndex = 60
		Me.Label11.Text = "※消費税の初期値は下取車価格から　リサイクル預託金相当額を減じた金額から算出しています"
		'
		'Label10
		'
		Me.Label10.BackColor = System.Drawing.SystemColors.Control
		Me.Label10.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label10.ForeColor = System.Drawing.Color.Blue
		Me.Label10.Location = New System.Drawing.Point(207, 364)
		Me.Label10.Name = "Label10"
		Me.Label10.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label10.Size = New System.Drawing.Size(334, 17)
		Me.Label10.TabIndex = 59
		Me.Label10.Text = "←上記の未経過額を考慮した金額を入力して下さい。"
		'
		'Label7
		'
		Me.Label7.BackColor = System.Drawing.SystemColors.Control
		Me.Label7.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.Label7.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
		Me.Label7.Location = New System.Drawing.Point(100, 320)
		Me.Label7.Name = "Label7"
		Me.Label7.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label7.Size = New System.Drawing.Size(94, 20)
		Me.Label7.TabIndex = 58
		Me.Label7.Text = "自賠責"
		Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'Label5
		'
		Me.Label5.BackColor = System.Drawing.SystemColors.Control
		Me.Label5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
		Me.Label5.Location = New System.Drawing.Point(7, 200)
		Me.Label5.Name = "Label5"
		Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label5.Size = New System.Drawing.Size(94, 20)
		Me.Label5.TabIndex = 40
		Me.Label5.Text = "車種"
		Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'Label15
		'
		Me.Label15.BackColor = System.Drawing.SystemColors.Control
		Me.Label15.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.Label15.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label15.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
		Me.Label15.Location = New System.Drawing.Point(367, 220)
		Me.Label15.Name = "Label15"
		Me.Label15.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label15.Size = New System.Drawing.Size(94, 20)
		Me.Label15.TabIndex = 36
		Me.Label15.Text = "型式"
		Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'Label39
		'
		Me.Label39.BackColor = System.Drawing.SystemColors.Control
		Me.Label39.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.Label39.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label39.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
		Me.Label39.Location = New System.Drawing.Point(314, 494)
		Me.Label39.Name = "Label39"
		Me.Label39.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label39.Size = New System.Drawing.Size(94, 20)
		Me.Label39.TabIndex = 57
		Me.Label39.Text = "使用者名"
		Me.Label39.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'Label37
		'
		Me.Label37.BackColor = System.Drawing.SystemColors.Control
		Me.Label37.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.Label37.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label37.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
		Me.Label37.Location = New System.Drawing.Point(334, 420)
		Me.Label37.Name = "Label37"
		Me.Label37.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label37.Size = New System.Drawing.Size(94, 20)
		Me.Label37.TabIndex = 56
		Me.Label37.Text = "消費税"
		Me.Label37.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'Label34
		'
		Me.Label34.BackColor = System.Drawing.SystemColors.Control
		Me.Label34.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.Label34.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label34.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
		Me.Label34.Location = New System.Drawing.Point(194, 420)
		Me.Label34.Name = "Label34"
		Me.Label34.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label34.Size = New System.Drawing.Size(94, 20)
		Me.Label34.TabIndex = 55
		Me.Label34.Text = "税率（％）"
		Me.Label34.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'lblShitadoriCarKakaku
		'
		Me.lblShitadoriCarKakaku.BackColor = System.Drawing.SystemColors.Control
		Me.lblShitadoriCarKakaku.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.lblShitadoriCarKakaku.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblShitadoriCarKakaku.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
		Me.lblShitadoriCarKakaku.Location = New System.Drawing.Point(100, 400)
		Me.lblShitadoriCarKakaku.Name = "lblShitadoriCarKakaku"
		Me.lblShitadoriCarKakaku.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblShitadoriCarKakaku.Size = New System.Drawing.Size(100, 20)
		Me.lblShitadoriCarKakaku.TabIndex = 22
		Me.lblShitadoriCarKakaku.Text = "残債額"
		Me.lblShitadoriCarKakaku.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'Label31
		'
		Me.Label31.BackColor = System.Drawing.SystemColors.Control
		Me.Label31.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.Label31.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label31.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
		Me.Label31.Location = New System.Drawing.Point(7, 400)
		Me.Label31.Name = "Label31"
		Me.Label31.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label31.Size = New System.Drawing.Size(94, 20)
		Me.Label31.TabIndex = 54
		Me.Label31.Text = "下取車価格"
		Me.Label31.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'Label30
		'
		Me.Label30.BackColor = System.Drawing.SystemColors.Control
		Me.Label30.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.Label30.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label30.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
		Me.Label30.Location = New System.Drawing.Point(200, 380)
		Me.Label30.Name = "Label30"
		Me.Label30.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label30.Size = New System.Drawing.Size(94, 20)
		Me.Label30.TabIndex = 53
		Me.Label30.Text = "残債支払方法"
		Me.Label30.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'Label29
		'
		Me.Label29.BackColor = System.Drawing.SystemColors.Control
		Me.Label29.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.Label29.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label29.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
		Me.Label29.Location = New System.Drawing.Point(7, 380)
		Me.Label29.Name = "Label29"
		Me.Label29.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label29.Size = New System.Drawing.Size(94, 20)
		Me.Label29.TabIndex = 52
		Me.Label29.Text = "残債額"
		Me.Label29.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'Label8
		'
		Me.Label8.BackColor = System.Drawing.SystemColors.Control
		Me.Label8.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.Label8.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
		Me.Label8.Location = New System.Drawing.Point(294, 320)
		Me.Label8.Name = "Label8"
		Me.Label8.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label8.Size = New System.Drawing.Size(94, 20)
		Me.Label8.TabIndex = 50
		Me.Label8.Text = "車税"
		Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'Label4
		'
		Me.Label4.BackColor = System.Drawing.SystemColors.Control
		Me.Label4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
		Me.Label4.Location = New System.Drawing.Point(7, 320)
		Me.Label4.Name = "Label4"
		Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label4.Size = New System.Drawing.Size(94, 20)
		Me.Label4.TabIndex = 49
		Me.Label4.Text = "未超過額"
		Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'Label27
		'
		Me.Label27.BackColor = System.Drawing.SystemColors.Control
		Me.Label27.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.Label27.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label27.ForeColor = System.Drawing.Color.Black
		Me.Label27.Location = New System.Drawing.Point(210, 120)
		Me.Label27.Name = "Label27"
		Me.Label27.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label27.Size = New System.Drawing.Size(110, 20)
		Me.Label27.TabIndex = 48
		Me.Label27.Text = "下取車代行費用"
		Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'Label1
		'
		Me.Label1.BackColor = System.Drawing.SystemColors.Control
		Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label1.ForeColor = System.Drawing.Color.Black
		Me.Label1.Location = New System.Drawing.Point(210, 65)
		Me.Label1.Name = "Label1"
		Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label1.Size = New System.Drawing.Size(110, 20)
		Me.Label1.TabIndex = 47
		Me.Label1.Text = "下取車査定料"
		Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'Label26
		'
		Me.Label26.BackColor = System.Drawing.SystemColors.Control
		Me.Label26.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.Label26.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label26.ForeColor = System.Drawing.Color.Black
		Me.Label26.Location = New System.Drawing.Point(7, 65)
		Me.Label26.Name = "Label26"
		Me.Label26.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label26.Size = New System.Drawing.Size(94, 20)
		Me.Label26.TabIndex = 46
		Me.Label26.Text = "査定日"
		Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'Label36
		'
		Me.Label36.BackColor = System.Drawing.SystemColors.Control
		Me.Label36.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.Label36.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label36.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
		Me.Label36.Location = New System.Drawing.Point(574, 260)
		Me.Label36.Name = "Label36"
		Me.Label36.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label36.Size = New System.Drawing.Size(47, 20)
		Me.Label36.TabIndex = 45
		Me.Label36.Text = "Km"
		Me.Label36.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'Label25
		'
		Me.Label25.BackColor = System.Drawing.SystemColors.Control
		Me.Label25.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.Label25.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label25.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
		Me.Label25.Location = New System.Drawing.Point(7, 360)
		Me.Label25.Name = "Label25"
		Me.Label25.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label25.Size = New System.Drawing.Size(94, 20)
		Me.Label25.TabIndex = 44
		Me.Label25.Text = "査定額"
		Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'Label12
		'
		Me.Label12.BackColor = System.Drawing.SystemColors.Control
		Me.Label12.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.Label12.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label12.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
		Me.Label12.Location = New System.Drawing.Point(380, 260)
		Me.Label12.Name = "Label12"
		Me.Label12.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label12.Size = New System.Drawing.Size(94, 20)
		Me.Label12.TabIndex = 43
		Me.Label12.Text = "走行距離"
		Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'Label9
		'
		Me.Label9.BackColor = System.Drawing.SystemColors.Control
		Me.Label9.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.Label9.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
		Me.Label9.Location = New System.Drawing.Point(7, 290)
		Me.Label9.Name = "Label9"
		Me.Label9.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label9.Size = New System.Drawing.Size(94, 20)
		Me.Label9.TabIndex = 42
		Me.Label9.Text = "車検満了日"
		Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'Label6
		'
		Me.Label6.BackColor = System.Drawing.SystemColors.Control
		Me.Label6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.Label6.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
		Me.Label6.Location = New System.Drawing.Point(7, 220)
		Me.Label6.Name = "Label6"
		Me.Label6.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label6.Size = New System.Drawing.Size(94, 20)
		Me.Label6.TabIndex = 41
		Me.Label6.Text = "年式"
		Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'Label3
		'
		Me.Label3.BackColor = System.Drawing.SystemColors.Control
		Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
		Me.Label3.Location = New System.Drawing.Point(7, 180)
		Me.Label3.Name = "Label3"
		Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label3.Size = New System.Drawing.Size(94, 20)
		Me.Label3.TabIndex = 39
		Me.Label3.Text = "車名"
		Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'Label2
		'
		Me.Label2.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
		Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label2.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label2.ForeColor = System.Drawing.Color.Yellow
		Me.Label2.Location = New System.Drawing.Point(7, 35)
		Me.Label2.Name = "Label2"
		Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label2.Size = New System.Drawing.Size(720, 20)
		Me.Label2.TabIndex = 38
		Me.Label2.Text = "下取車"
		Me.Label2.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'Label13
		'
		Me.Label13.BackColor = System.Drawing.SystemColors.Control
		Me.Label13.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.Label13.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label13.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
		Me.Label13.Location = New System.Drawing.Point(7, 494)
		Me.Label13.Name = "Label13"
		Me.Label13.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label13.Size = New System.Drawing.Size(94, 20)
		Me.Label13.TabIndex = 37
		Me.Label13.Text = "所有者名"
		Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'Label17
		'
		Me.Label17.BackColor = System.Drawing.SystemColors.Control
		Me.Label17.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.Label17.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label17.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
		Me.Label17.Location = New System.Drawing.Point(7, 240)
		Me.Label17.Name = "Label17"
		Me.Label17.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label17.Size = New System.Drawing.Size(94, 20)
		Me.Label17.TabIndex = 35
		Me.Label17.Text = "登録番号"
		Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'Label18
		'
		Me.Label18.BackColor = System.Drawing.SystemColors.Control
		Me.Label18.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.Label18.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label18.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
		Me.Label18.Location = New System.Drawing.Point(100, 240)
		Me.Label18.Name = "Label18"
		Me.Label18.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label18.Size = New System.Drawing.Size(67, 20)
		Me.Label18.TabIndex = 34
		Me.Label18.Text = "陸運局"
		Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'Label19
		'
		Me.Label19.BackColor = System.Drawing.SystemColors.Control
		Me.Label19.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.Label19.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label19.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
		Me.Label19.Location = New System.Drawing.Point(247, 240)
		Me.Label19.Name = "Label19"
		Me.Label19.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label19.Size = New System.Drawing.Size(67, 20)
		Me.Label19.TabIndex = 33
		Me.Label19.Text = "番号1"
		Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'Label20
		'
		Me.Label20.BackColor = System.Drawing.SystemColors.Control
		Me.Label20.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.Label20.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label20.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
		Me.Label20.Location = New System.Drawing.Point(380, 240)
		Me.Label20.Name = "Label20"
		Me.Label20.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label20.Size = New System.Drawing.Size(67, 20)
		Me.Label20.TabIndex = 32
		Me.Label20.Text = "記号"
		Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'Label21
		'
		Me.Label21.BackColor = System.Drawing.SystemColors.Control
		Me.Label21.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.Label21.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label21.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
		Me.Label21.Location = New System.Drawing.Point(514, 240)
		Me.Label21.Name = "Label21"
		Me.Label21.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label21.Size = New System.Drawing.Size(67, 20)
		Me.Label21.TabIndex = 31
		Me.Label21.Text = "番号2"
		Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'Label22
		'
		Me.Label22.BackColor = System.Drawing.SystemColors.Control
		Me.Label22.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.Label22.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label22.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
		Me.Label22.Location = New System.Drawing.Point(7, 260)
		Me.Label22.Name = "Label22"
		Me.Label22.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label22.Size = New System.Drawing.Size(94, 20)
		Me.Label22.TabIndex = 30
		Me.Label22.Text = "車台番号"
		Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'Label24
		'
		Me.Label24.BackColor = System.Drawing.SystemColors.Control
		Me.Label24.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.Label24.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label24.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
		Me.Label24.Location = New System.Drawing.Point(7, 420)
		Me.Label24.Name = "Label24"
		Me.Label24.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label24.Size = New System.Drawing.Size(94, 20)
		Me.Label24.TabIndex = 29
		Me.Label24.Text = "課税区分"
		Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'CmdCancel
		'
		Me.CmdCancel.BackColor = System.Drawing.SystemColors.Control
		Me.CmdCancel.Cursor = System.Windows.Forms.Cursors.Default
		Me.CmdCancel.ForeColor = System.Drawing.SystemColors.ControlText
		Me.CmdCancel.Location = New System.Drawing.Point(548, 520)
		Me.CmdCancel.Name = "CmdCancel"
		Me.CmdCancel.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.CmdCancel.Size = New System.Drawing.Size(70, 25)
		Me.CmdCancel.TabIndex = 259
		Me.CmdCancel.TabStop = False
		Me.CmdCancel.Text = "F9:中止"
		Me.CmdCancel.UseVisualStyleBackColor = False
		'
		'CmdExit
		'
		Me.CmdExit.BackColor = System.Drawing.SystemColors.Control
		Me.CmdExit.Cursor = System.Windows.Forms.Cursors.Default
		Me.CmdExit.ForeColor = System.Drawing.SystemColors.ControlText
		Me.CmdExit.Location = New System.Drawing.Point(647, 520)
		Me.CmdExit.Name = "CmdExit"
		Me.CmdExit.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.CmdExit.Size = New System.Drawing.Size(70, 25)
		Me.CmdExit.TabIndex = 258
		Me.CmdExit.TabStop = False
		Me.CmdExit.Text = "F12:Exit"
		Me.CmdExit.UseVisualStyleBackColor = False
		'
		'CmbShitadoriCarNoRikuun
		'
		Me.CmbShitadoriCarNoRikuun.BackColor = System.Drawing.SystemColors.Window
		Me.CmbShitadoriCarNoRikuun.Cursor = System.Windows.Forms.Cursors.Default
		Me.CmbShitadoriCarNoRikuun.ForeColor = System.Drawing.SystemColors.WindowText
		Me.CmbShitadoriCarNoRikuun.ImeMode = System.Windows.Forms.ImeMode.Off
		Me.CmbShitadoriCarNoRikuun.Items.AddRange(New Object() {"AT", "MT", "3AT", "4AT", "4MT", "5MT", "CAT", "FAT"})
		Me.CmbShitadoriCarNoRikuun.Location = New System.Drawing.Point(167, 240)
		Me.CmbShitadoriCarNoRikuun.Name = "CmbShitadoriCarNoRikuun"
		Me.CmbShitadoriCarNoRikuun.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.CmbShitadoriCarNoRikuun.Size = New System.Drawing.Size(80, 20)
		Me.CmbShitadoriCarNoRikuun.TabIndex = 260
		Me.CmbShitadoriCarNoRikuun.Text = "Combo1"
		'
		'Label14
		'
		Me.Label14.AutoSize = True
		Me.Label14.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label14.ForeColor = System.Drawing.Color.Navy
		Me.Label14.Location = New System.Drawing.Point(375, 185)
		Me.Label14.Name = "Label14"
		Me.Label14.Size = New System.Drawing.Size(230, 12)
		Me.Label14.TabIndex = 261
		Me.Label14.Text = "※←車名と車種は入力位置にカーソルを置いて"
		Me.Label14.TextAlign = System.Drawing.ContentAlignment.BottomLeft
		'
		'Label16
		'
		Me.Label16.AutoSize = True
		Me.Label16.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label16.ForeColor = System.Drawing.Color.Navy
		Me.Label16.Location = New System.Drawing.Point(375, 200)
		Me.Label16.Name = "Label16"
		Me.Label16.Size = New System.Drawing.Size(300, 12)
		Me.Label16.TabIndex = 262
		Me.Label16.Text = "　　[CTRL]＋[F5](またはホイールクリック)で補助入力できます。"
		'
		'MenuStrip1
		'
		Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mSetEtc})
		Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
		Me.MenuStrip1.Name = "MenuStrip1"
		Me.MenuStrip1.Size = New System.Drawing.Size(742, 24)
		Me.MenuStrip1.TabIndex = 268
		Me.MenuStrip1.Text = "MenuStrip1"
		'
		'mSetEtc
		'
		Me.mSetEtc.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mSetEtcLoan, Me.mSetEtcStaff, Me.mSetEtcFuzoku, Me.mSetEtcShokeihi, Me.mSetEtcJibaiSet, Me.mSetEtcSetRikuunkyoku, Me.mSetEtcSetHensokuki, Me.mSetEtcSetNiniShurui, Me.mSetEtcSetNiniNenrei, Me.mSetEtcSetSobihin, Me.mSetEtcSetHaikiryoUnit, Me.mSetEtcSetCarName, Me.mSetEtcSetCarKindName})
		Me.mSetEtc.MergeAction = System.Windows.Forms.MergeAction.Remove
		Me.mSetEtc.Name = "mSetEtc"
		Me.mSetEtc.ShortcutKeyDisplayString = "Ctrl+O"
		Me.mSetEtc.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.O), System.Windows.Forms.Keys)
		Me.mSetEtc.Size = New System.Drawing.Size(82, 20)
		Me.mSetEtc.Text = "各種設定(&M)"
		'
		'mSetEtcLoan
		'
		Me.mSetEtcLoan.Name = "mSetEtcLoan"
		Me.mSetEtcLoan.Size = New System.Drawing.Size(241, 22)
		Me.mSetEtcLoan.Text = "割賦手数料設定(&B)"
		'
		'mSetEtcStaff
		'
		Me.mSetEtcStaff.Name = "mSetEtcStaff"
		Me.mSetEtcStaff.Size = New System.Drawing.Size(241, 22)
		Me.mSetEtcStaff.Text = "担当者設定(&C)"
		'
		'mSetEtcFuzoku
		'
		Me.mSetEtcFuzoku.Name = "mSetEtcFuzoku"
		Me.mSetEtcFuzoku.Size = New System.Drawing.Size(241, 22)
		Me.mSetEtcFuzoku.Text = "付属品設定(&D)"
		'
		'mSetEtcShokeihi
		'
		Me.mSetEtcShokeihi.Name = "mSetEtcShokeihi"
		Me.mSetEtcShokeihi.Size = New System.Drawing.Size(241, 22)
		Me.mSetEtcShokeihi.Text = "諸経費既定値設定(&E)"
		'
		'mSetEtcJibaiSet
		'
		Me.mSetEtcJibaiSet.Name = "mSetEtcJibaiSet"
		Me.mSetEtcJibaiSet.Size = New System.Drawing.Size(241, 22)
		Me.mSetEtcJibaiSet.Text = "自賠責データ更新(&G)"
		'
		'mSetEtcSetRikuunkyoku
		'
		Me.mSetEtcSetRikuunkyoku.Name = "mSetEtcSetRikuunkyoku"
		Me.mSetEtcSetRikuunkyoku.Size = New System.Drawing.Size(241, 22)
		Me.mSetEtcSetRikuunkyoku.Text = "陸運局設定(&H)"
		'
		'mSetEtcSetHensokuki
		'
		Me.mSetEtcSetHensokuki.Name = "mSetEtcSetHensokuki"
		Me.mSetEtcSetHensokuki.Size = New System.Drawing.Size(241, 22)
		Me.mSetEtcSetHensokuki.Text = "変速器設定(&I)"
		'
		'mSetEtcSetNiniShurui
		'
		Me.mSetEtcSetNiniShurui.Name = "mSetEtcSetNiniShurui"
		Me.mSetEtcSetNiniShurui.Size = New System.Drawing.Size(241, 22)
		Me.mSetEtcSetNiniShurui.Text = "任意保険種類設定(&J)"
		'
		'mSetEtcSetNiniNenrei
		'
		Me.mSetEtcSetNiniNenrei.Name = "mSetEtcSetNiniNenrei"
		Me.mSetEtcSetNiniNenrei.Size = New System.Drawing.Size(241, 22)
		Me.mSetEtcSetNiniNenrei.Text = "任意保険運転者限定種類設定(&K)"
		'
		'mSetEtcSetSobihin
		'
		Me.mSetEtcSetSobihin.Name = "mSetEtcSetSobihin"
		Me.mSetEtcSetSobihin.Size = New System.Drawing.Size(241, 22)
		Me.mSetEtcSetSobihin.Text = "装備品種類設定(&L)"
		'
		'mSetEtcSetHaikiryoUnit
		'
		Me.mSetEtcSetHaikiryoUnit.Name = "mSetEtcSetHaikiryoUnit"
		Me.mSetEtcSetHaikiryoUnit.Size = New System.Drawing.Size(241, 22)
		Me.mSetEtcSetHaikiryoUnit.Text = "排気量単位設定(&M)"
		'
		'mSetEtcSetCarName
		'
		Me.mSetEtcSetCarName.Name = "mSetEtcSetCarName"
		Me.mSetEtcSetCarName.Size = New System.Drawing.Size(241, 22)
		Me.mSetEtcSetCarName.Text = "車名設定(&N)"
		'
		'mSetEtcSetCarKindName
		'
		Me.mSetEtcSetCarKindName.Name = "mSetEtcSetCarKindName"
		Me.mSetEtcSetCarKindName.Size = New System.Drawing.Size(241, 22)
		Me.mSetEtcSetCarKindName.Text = "車種設定(&O)"
		'
		'txtShitadoriCarAzukariHoteiHiyo
		'
		Me.txtShitadoriCarAzukariHoteiHiyo.AcceptsReturn = True
		Me.txtShitadoriCarAzukariHoteiHiyo.BackColor = System.Drawing.SystemColors.Window
		Me.txtShitadoriCarAzukariHoteiHiyo.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtShitadoriCarAzukariHoteiHiyo.ForeColor = System.Drawing.Color.Black
		Me.txtShitadoriCarAzukariHoteiHiyo.ImeMode = System.Windows.Forms.ImeMode.Disable
		Me.txtShitadoriCarAzukariHoteiHiyo.Location = New System.Drawing.Point(550, 65)
		Me.txtShitadoriCarAzukariHoteiHiyo.MaxLength = 0
		Me.txtShitadoriCarAzukariHoteiHiyo.Name = "txtShitadoriCarAzukariHoteiHiyo"
		Me.txtShitadoriCarAzukariHoteiHiyo.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtShitadoriCarAzukariHoteiHiyo.Size = New System.Drawing.Size(110, 19)
		Me.txtShitadoriCarAzukariHoteiHiyo.TabIndex = 269
		Me.txtShitadoriCarAzukariHoteiHiyo.Text = "Text1"
		Me.txtShitadoriCarAzukariHoteiHiyo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'Label23
		'
		Me.Label23.BackColor = System.Drawing.SystemColors.Control
		Me.Label23.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.Label23.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label23.ForeColor = System.Drawing.Color.Black
		Me.Label23.Location = New System.Drawing.Point(440, 65)
		Me.Label23.Name = "Label23"
		Me.Label23.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label23.Size = New System.Drawing.Size(110, 20)
		Me.Label23.TabIndex = 270
		Me.Label23.Text = "下取車預法定費用"
		Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'txtShitadoriCarTaxRitsu
		'
		Me.txtShitadoriCarTaxRitsu.AcceptsReturn = True
		Me.txtShitadoriCarTaxRitsu.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
		Me.txtShitadoriCarTaxRitsu.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtShitadoriCarTaxRitsu.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.txtShitadoriCarTaxRitsu.ForeColor = System.Drawing.Color.Black
		Me.txtShitadoriCarTaxRitsu.ImeMode = System.Windows.Forms.ImeMode.Disable
		Me.txtShitadoriCarTaxRitsu.Location = New System.Drawing.Point(287, 420)
		Me.txtShitadoriCarTaxRitsu.MaxLength = 0
		Me.txtShitadoriCarTaxRitsu.Name = "txtShitadoriCarTaxRitsu"
		Me.txtShitadoriCarTaxRitsu.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtShitadoriCarTaxRitsu.Size = New System.Drawing.Size(47, 19)
		Me.txtShitadoriCarTaxRitsu.TabIndex = 273
		Me.txtShitadoriCarTaxRitsu.TabStop = False
		Me.txtShitadoriCarTaxRitsu.Text = "Text1"
		Me.txtShitadoriCarTaxRitsu.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		'
		'txtShitadoriRecycleKin
		'
		Me.txtShitadoriRecycleKin.AcceptsReturn = True
		Me.txtShitadoriRecycleKin.BackColor = System.Drawing.SystemColors.Window
		Me.txtShitadoriRecycleKin.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtShitadoriRecycleKin.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
		Me.txtShitadoriRecycleKin.ImeMode = System.Windows.Forms.ImeMode.Disable
		Me.txtShitadoriRecycleKin.Location = New System.Drawing.Point(618, 320)
		Me.txtShitadoriRecycleKin.MaxLength = 0
		Me.txtShitadoriRecycleKin.Name = "txtShitadoriRecycleKin"
		Me.txtShitadoriRecycleKin.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtShitadoriRecycleKin.Size = New System.Drawing.Size(80, 19)
		Me.txtShitadoriRecycleKin.TabIndex = 311
		Me.txtShitadoriRecycleKin.Text = "Text1"
		Me.txtShitadoriRecycleKin.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'Label35
		'
		Me.Label35.BackColor = System.Drawing.SystemColors.Control
		Me.Label35.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.Label35.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label35.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
		Me.Label35.Location = New System.Drawing.Point(487, 320)
		Me.Label35.Name = "Label35"
		Me.Label35.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label35.Size = New System.Drawing.Size(130, 19)
		Me.Label35.TabIndex = 312
		Me.Label35.Text = "ﾘｻｲｸﾙ預託金相当額"
		Me.Label35.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'lblShitadoriCarZanTotal
		'
		Me.lblShitadoriCarZanTotal.BackColor = System.Drawing.SystemColors.Control
		Me.lblShitadoriCarZanTotal.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.lblShitadoriCarZanTotal.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblShitadoriCarZanTotal.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
		Me.lblShitadoriCarZanTotal.Location = New System.Drawing.Point(100, 340)
		Me.lblShitadoriCarZanTotal.Name = "lblShitadoriCarZanTotal"
		Me.lblShitadoriCarZanTotal.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblShitadoriCarZanTotal.Size = New System.Drawing.Size(100, 20)
		Me.lblShitadoriCarZanTotal.TabIndex = 18
		Me.lblShitadoriCarZanTotal.Text = "残債額"
		Me.lblShitadoriCarZanTotal.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'Label28
		'
		Me.Label28.BackColor = System.Drawing.SystemColors.Control
		Me.Label28.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.Label28.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label28.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
		Me.Label28.Location = New System.Drawing.Point(7, 340)
		Me.Label28.Name = "Label28"
		Me.Label28.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label28.Size = New System.Drawing.Size(94, 20)
		Me.Label28.TabIndex = 51
		Me.Label28.Text = "未超過額計"
		Me.Label28.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'lblOutRecycle
		'
		Me.lblOutRecycle.BackColor = System.Drawing.SystemColors.Control
		Me.lblOutRecycle.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.lblOutRecycle.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblOutRecycle.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
		Me.lblOutRecycle.Location = New System.Drawing.Point(367, 398)
		Me.lblOutRecycle.Name = "lblOutRecycle"
		Me.lblOutRecycle.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblOutRecycle.Size = New System.Drawing.Size(100, 20)
		Me.lblOutRecycle.TabIndex = 313
		Me.lblOutRecycle.Text = "lblOutRecycle"
		Me.lblOutRecycle.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'Label33
		'
		Me.Label33.BackColor = System.Drawing.SystemColors.Control
		Me.Label33.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.Label33.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label33.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
		Me.Label33.Location = New System.Drawing.Point(201, 398)
		Me.Label33.Name = "Label33"
		Me.Label33.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label33.Size = New System.Drawing.Size(166, 20)
		Me.Label33.TabIndex = 314
		Me.Label33.Text = "査定額 - リサイクル預託金"
		Me.Label33.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'Label38
		'
		Me.Label38.BackColor = System.Drawing.SystemColors.Control
		Me.Label38.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label38.ForeColor = System.Drawing.Color.Blue
		Me.Label38.Location = New System.Drawing.Point(98, 460)
		Me.Label38.Name = "Label38"
		Me.Label38.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label38.Size = New System.Drawing.Size(613, 17)
		Me.Label38.TabIndex = 315
		Me.Label38.Text = "※消費税を手入力による設定もできます" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
		'
		'Label40
		'
		Me.Label40.BackColor = System.Drawing.SystemColors.Control
		Me.Label40.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label40.ForeColor = System.Drawing.Color.Blue
		Me.Label40.Location = New System.Drawing.Point(98, 477)
		Me.Label40.Name = "Label40"
		Me.Label40.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label40.Size = New System.Drawing.Size(613, 17)
		Me.Label40.TabIndex = 316
		Me.Label40.Text = "※査定額、リサイクル預託金、残債額、課税区分、税率の項目から移動すると消費税を再計算します" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
		'
		'Label32
		'
		Me.Label32.BackColor = System.Drawing.SystemColors.Control
		Me.Label32.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label32.ForeColor = System.Drawing.Color.Blue
		Me.Label32.Location = New System.Drawing.Point(485, 341)
		Me.Label32.Name = "Label32"
		Me.Label32.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label32.Size = New System.Drawing.Size(226, 36)
		Me.Label32.TabIndex = 317
		Me.Label32.Text = "↑本画面に下取車ﾘｻｲｸﾙ預託金相当額を　　入力する場合、諸費用入力画面には入力　　しないでください。"
		'
		'fTradein
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.BackColor = System.Drawing.SystemColors.Control
		Me.ClientSize = New System.Drawing.Size(742, 556)
		Me.Controls.Add(Me.Label32)
		Me.Controls.Add(Me.Label40)
		Me.Controls.Add(Me.Label38)
		Me.Controls.Add(Me.lblOutRecycle)
		Me.Controls.Add(Me.Label33)
		Me.Controls.Add(Me.txtShitadoriRecycleKin)
		Me.Controls.Add(Me.Label35)
		Me.Controls.Add(Me.txtShitadoriCarTaxRitsu)
		Me.Controls.Add(Me.CmdShitadoriHoteiHiyo1)
		Me.Controls.Add(Me.CmdShitadoriHoteiHiyo2)
		Me.Controls.Add(Me.txtShitadoriCarAzukariHoteiHiyo)
		Me.Controls.Add(Me.Label23)
		Me.Controls.Add(Me.MenuStrip1)
		Me.Controls.Add(Me.CmdGetShadaiHead)
		Me.Controls.Add(Me.CmdShitadoriDaiko1)
		Me.Controls.Add(Me.CmdShitadoriDaiko2)
		Me.Controls.Add(Me.CmdSateiryo1)
		Me.Controls.Add(Me.CmdSateiryo2)
		Me.Controls.Add(Me.Label16)
		Me.Controls.Add(Me.Label14)
		Me.Controls.Add(Me.CmbShitadoriCarNoRikuun)
		Me.Controls.Add(Me.CmdCancel)
		Me.Controls.Add(Me.CmdExit)
		Me.Controls.Add(Me.txtShitadoriCarTax)
		Me.Controls.Add(Me.txtShidaroriCarShashu)
		Me.Controls.Add(Me.txtShitadoriCarKatashiki)
		Me.Controls.Add(Me.txtShitadoriCarShiyosha)
		Me.Controls.Add(Me.txtShitadoriCarZansaiPayHoho)
		Me.Controls.Add(Me.txtShitadoriCarZansaigaku)
		Me.Controls.Add(Me.txtShitadoriCarJidoshaZeiZan)
		Me.Controls.Add(Me.txtShitadoriCarJibaisekiZan)
		Me.Controls.Add(Me.txtShitadoriCarDaikoHiyo)
		Me.Controls.Add(Me.txtShitadoriCarSateiryokin)
		Me.Controls.Add(Me.txtShitadoriCarSateiDay)
		Me.Controls.Add(Me.CmbShitadoriCarGengo)
		Me.Controls.Add(Me.txtShitadoriCarSateigaku)
		Me.Controls.Add(Me.txtShitadoriCarSokoKyori)
		Me.Controls.Add(Me.txtShitadoriCarShakenDay)
		Me.Controls.Add(Me.txtShitadoriCarNenshiki)
		Me.Controls.Add(Me.txtShidaroriCarShamei)
		Me.Controls.Add(Me.txtShitadoriCarShoyusha)
		Me.Controls.Add(Me.txtShitadoriCarNo1)
		Me.Controls.Add(Me.txtShitadoriCarNoKigo)
		Me.Controls.Add(Me.txtShitadoriCarNo2)
		Me.Controls.Add(Me.txtShitadoriCarShdaiNo)
		Me.Controls.Add(Me.CmbKazeiJigyoshaKbn)
		Me.Controls.Add(Me.Label11)
		Me.Controls.Add(Me.Label10)
		Me.Controls.Add(Me.lblShitadoriCarZanTotal)
		Me.Controls.Add(Me.Label7)
		Me.Controls.Add(Me.Label5)
		Me.Controls.Add(Me.Label15)
		Me.Controls.Add(Me.Label39)
		Me.Controls.Add(Me.Label37)
		Me.Controls.Add(Me.Label34)
		Me.Controls.Add(Me.lblShitadoriCarKakaku)
		Me.Controls.Add(Me.Label31)
		Me.Controls.Add(Me.Label30)
		Me.Controls.Add(Me.Label29)
		Me.Controls.Add(Me.Label28)
		Me.Controls.Add(Me.Label8)
		Me.Controls.Add(Me.Label4)
		Me.Controls.Add(Me.Label27)
		Me.Controls.Add(Me.Label1)
		Me.Controls.Add(Me.Label26)
		Me.Controls.Add(Me.Label36)
		Me.Controls.Add(Me.Label25)
		Me.Controls.Add(Me.Label12)
		Me.Controls.Add(Me.Label9)
		Me.Controls.Add(Me.Label6)
		Me.Controls.Add(Me.Label3)
		Me.Controls.Add(Me.Label2)
		Me.Controls.Add(Me.Label13)
		Me.Controls.Add(Me.Label17)
		Me.Controls.Add(Me.Label18)
		Me.Controls.Add(Me.Label19)
		Me.Controls.Add(Me.Label20)
		Me.Controls.Add(Me.Label21)
		Me.Controls.Add(Me.Label22)
		Me.Controls.Add(Me.Label24)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.Location = New System.Drawing.Point(4, 23)
		Me.Name = "fTradein"
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
		Me.Text = "Form2"
		Me.MenuStrip1.ResumeLayout(False)
		Me.MenuStrip1.PerformLayout()
		Me.ResumeLayout(False)
		Me.PerformLayout()

	End Sub
#End Region
End Class
