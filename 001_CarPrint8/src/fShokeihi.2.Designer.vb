Partial Class fShokeihi
    Inherits System.Windows.Forms.Form

#Region "Windows フォーム デザイナで生成されたコード "
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(components)
        Me.CmdTeikeiSet_Kei = New System.Windows.Forms.Button
        Me.CmdTeikeiSet_Futu = New System.Windows.Forms.Button
        Me.txtKazeiYobiNm1 = New System.Windows.Forms.TextBox
        Me.txtKazeiYobiNm4 = New System.Windows.Forms.TextBox
        Me.txtKazeiYobiKn4 = New System.Windows.Forms.TextBox
        Me.txtJidoshaJibaisekiHokenKin = New System.Windows.Forms.TextBox
        Me.txtJAF_Kanyuryo = New System.Windows.Forms.TextBox
        Me.txtShitadoriCarMinouJidoushaZeiGaku = New System.Windows.Forms.TextBox
        Me.txtJidoshaJuryoZeiGaku = New System.Windows.Forms.TextBox
        Me.txtJidoshaShutokuZeiGaku = New System.Windows.Forms.TextBox
        Me.txtJidoshaZeigaku = New System.Windows.Forms.TextBox
        Me.txtShitadoriCarAzukariHoteiHiyo = New System.Windows.Forms.TextBox
        Me.txtShakoShomeiRyo = New System.Windows.Forms.TextBox
        Me.txtKensaTorokuHiyou = New System.Windows.Forms.TextBox
        Me.txtHikazeiYobiKin4 = New System.Windows.Forms.TextBox
        Me.txtHikazeiYobiKin3 = New System.Windows.Forms.TextBox
        Me.txtHikazeiYobiKin2 = New System.Windows.Forms.TextBox
        Me.txtHikazeiYobiKin1 = New System.Windows.Forms.TextBox
        Me.txtNiniHokenKin = New System.Windows.Forms.TextBox
        Me.txtHikazeiYobiNm4 = New System.Windows.Forms.TextBox
        Me.txtHikazeiYobiNm3 = New System.Windows.Forms.TextBox
        Me.CmdJibaList = New System.Windows.Forms.Button
        Me.CmdNiniHoken = New System.Windows.Forms.Button
        Me.txtHikazeiYobiNm2 = New System.Windows.Forms.TextBox
        Me.txtHikazeiYobiNm1 = New System.Windows.Forms.TextBox
        Me.txtJibaisekiHokenMonths = New System.Windows.Forms.TextBox
        Me.txtJidoshaZeiStaMM = New System.Windows.Forms.TextBox
        Me.txtShohiyoTaxRitsu = New System.Windows.Forms.TextBox
        Me.txtKazeiYobiKn3 = New System.Windows.Forms.TextBox
        Me.txtKazeiYobiKn2 = New System.Windows.Forms.TextBox
        Me.txtKazeiYobiKn1 = New System.Windows.Forms.TextBox
        Me.txtShitadoriCarSateiRyo = New System.Windows.Forms.TextBox
        Me.txtShitadoriCarTetudukiHiyo = New System.Windows.Forms.TextBox
        Me.txtNoshaHiyo = New System.Windows.Forms.TextBox
        Me.txtShakoShomeiDaikoHiyo = New System.Windows.Forms.TextBox
        Me.txtKensaDaikoHiyo = New System.Windows.Forms.TextBox
        Me.txtKazeiYobiNm2 = New System.Windows.Forms.TextBox
        Me.txtKazeiYobiNm3 = New System.Windows.Forms.TextBox
        Me.Label27 = New System.Windows.Forms.Label
        Me.Label26 = New System.Windows.Forms.Label
        Me.Label25 = New System.Windows.Forms.Label
        Me.Label23 = New System.Windows.Forms.Label
        Me.lblShohiyoHikazeiTotalKin = New System.Windows.Forms.Label
        Me.Label33 = New System.Windows.Forms.Label
        Me.Label32 = New System.Windows.Forms.Label
        Me.Label31 = New System.Windows.Forms.Label
        Me.Label30 = New System.Windows.Forms.Label
        Me.Label29 = New System.Windows.Forms.Label
        Me.Label28 = New System.Windows.Forms.Label
        Me.lblShohiyoKazeiTazKin = New System.Windows.Forms.Label
        Me.lblShohiyoKazeiTotalKin = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label22 = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.lblShutokuzeiName = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.CmdTeikeiSet = New Microsoft.VisualBasic.Compatibility.VB6.ButtonArray(Me.components)
        Me.CmdCancel = New System.Windows.Forms.Button
        Me.CmdExit = New System.Windows.Forms.Button
        Me.txt任意搭乗者保険金 = New System.Windows.Forms.TextBox
        Me.txt任意車両保険金 = New System.Windows.Forms.TextBox
        Me.txt任意保険年齢 = New System.Windows.Forms.TextBox
        Me.txt任意保険種類 = New System.Windows.Forms.TextBox
        Me.txt任意車両種類 = New System.Windows.Forms.TextBox
        Me.txt任意対物区分 = New System.Windows.Forms.TextBox
        Me.txt任意対人区分 = New System.Windows.Forms.TextBox
        Me.txt任意車両免責 = New System.Windows.Forms.TextBox
        Me.txt任意搭乗者種類 = New System.Windows.Forms.TextBox
        Me.txt任意対物種類 = New System.Windows.Forms.TextBox
        Me.txt任意対人種類 = New System.Windows.Forms.TextBox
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
        Me.CmdJdoshaZeiList = New System.Windows.Forms.Button
        Me.CmdJuryoZeiList = New System.Windows.Forms.Button
        CType(Me.CmdTeikeiSet, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'CmdTeikeiSet_Kei
        '
        Me.CmdTeikeiSet_Kei.BackColor = System.Drawing.SystemColors.Control
        Me.CmdTeikeiSet_Kei.Cursor = System.Windows.Forms.Cursors.Default
        Me.CmdTeikeiSet_Kei.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdTeikeiSet.SetIndex(Me.CmdTeikeiSet_Kei, CType(1, Short))
        Me.CmdTeikeiSet_Kei.Location = New System.Drawing.Point(220, 395)
        Me.CmdTeikeiSet_Kei.Name = "CmdTeikeiSet_Kei"
        Me.CmdTeikeiSet_Kei.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CmdTeikeiSet_Kei.Size = New System.Drawing.Size(200, 25)
        Me.CmdTeikeiSet_Kei.TabIndex = 67
        Me.CmdTeikeiSet_Kei.TabStop = False
        Me.CmdTeikeiSet_Kei.Text = "F6: 既定値セット（  軽   四  ）"
        Me.ToolTip1.SetToolTip(Me.CmdTeikeiSet_Kei, "諸経費既定値の設定値を展開します。")
        Me.CmdTeikeiSet_Kei.UseVisualStyleBackColor = False
        '
        'CmdTeikeiSet_Futu
        '
        Me.CmdTeikeiSet_Futu.BackColor = System.Drawing.SystemColors.Control
        Me.CmdTeikeiSet_Futu.Cursor = System.Windows.Forms.Cursors.Default
        Me.CmdTeikeiSet_Futu.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdTeikeiSet.SetIndex(Me.CmdTeikeiSet_Futu, CType(0, Short))
        Me.CmdTeikeiSet_Futu.Location = New System.Drawing.Point(10, 395)
        Me.CmdTeikeiSet_Futu.Name = "CmdTeikeiSet_Futu"
        Me.CmdTeikeiSet_Futu.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CmdTeikeiSet_Futu.Size = New System.Drawing.Size(200, 25)
        Me.CmdTeikeiSet_Futu.TabIndex = 66
        Me.CmdTeikeiSet_Futu.TabStop = False
        Me.CmdTeikeiSet_Futu.Text = "F5: 既定値セット（普通・小型）"
        Me.ToolTip1.SetToolTip(Me.CmdTeikeiSet_Futu, "諸経費既定値の設定値を展開します。")
        Me.CmdTeikeiSet_Futu.UseVisualStyleBackColor = False
        '
        'txtKazeiYobiNm1
        '
        Me.txtKazeiYobiNm1.AcceptsReturn = True
        Me.txtKazeiYobiNm1.BackColor = System.Drawing.SystemColors.Window
        Me.txtKazeiYobiNm1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtKazeiYobiNm1.ForeColor = System.Drawing.Color.Blue
        Me.txtKazeiYobiNm1.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtKazeiYobiNm1.Location = New System.Drawing.Point(54, 180)
        Me.txtKazeiYobiNm1.MaxLength = 0
        Me.txtKazeiYobiNm1.Name = "txtKazeiYobiNm1"
        Me.txtKazeiYobiNm1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtKazeiYobiNm1.Size = New System.Drawing.Size(147, 19)
        Me.txtKazeiYobiNm1.TabIndex = 6
        Me.txtKazeiYobiNm1.Text = "１２３４５６７８９０"
        '
        'txtKazeiYobiNm4
        '
        Me.txtKazeiYobiNm4.AcceptsReturn = True
        Me.txtKazeiYobiNm4.BackColor = System.Drawing.SystemColors.Window
        Me.txtKazeiYobiNm4.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtKazeiYobiNm4.ForeColor = System.Drawing.Color.Blue
        Me.txtKazeiYobiNm4.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtKazeiYobiNm4.Location = New System.Drawing.Point(54, 240)
        Me.txtKazeiYobiNm4.MaxLength = 0
        Me.txtKazeiYobiNm4.Name = "txtKazeiYobiNm4"
        Me.txtKazeiYobiNm4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtKazeiYobiNm4.Size = New System.Drawing.Size(147, 19)
        Me.txtKazeiYobiNm4.TabIndex = 12
        Me.txtKazeiYobiNm4.Text = "１２３４５６７８９０"
        '
        'txtKazeiYobiKn4
        '
        Me.txtKazeiYobiKn4.AcceptsReturn = True
        Me.txtKazeiYobiKn4.BackColor = System.Drawing.SystemColors.Window
        Me.txtKazeiYobiKn4.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtKazeiYobiKn4.ForeColor = System.Drawing.Color.Blue
        Me.txtKazeiYobiKn4.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtKazeiYobiKn4.Location = New System.Drawing.Point(200, 240)
        Me.txtKazeiYobiKn4.MaxLength = 0
        Me.txtKazeiYobiKn4.Name = "txtKazeiYobiKn4"
        Me.txtKazeiYobiKn4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtKazeiYobiKn4.Size = New System.Drawing.Size(94, 19)
        Me.txtKazeiYobiKn4.TabIndex = 13
        Me.txtKazeiYobiKn4.Text = "Text1"
        Me.txtKazeiYobiKn4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtJidoshaJibaisekiHokenKin
        '
        Me.txtJidoshaJibaisekiHokenKin.AcceptsReturn = True
        Me.txtJidoshaJibaisekiHokenKin.BackColor = System.Drawing.SystemColors.Window
        Me.txtJidoshaJibaisekiHokenKin.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtJidoshaJibaisekiHokenKin.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.txtJidoshaJibaisekiHokenKin.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtJidoshaJibaisekiHokenKin.Location = New System.Drawing.Point(494, 240)
        Me.txtJidoshaJibaisekiHokenKin.MaxLength = 0
        Me.txtJidoshaJibaisekiHokenKin.Name = "txtJidoshaJibaisekiHokenKin"
        Me.txtJidoshaJibaisekiHokenKin.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtJidoshaJibaisekiHokenKin.Size = New System.Drawing.Size(94, 19)
        Me.txtJidoshaJibaisekiHokenKin.TabIndex = 25
        Me.txtJidoshaJibaisekiHokenKin.Text = "Text1"
        Me.txtJidoshaJibaisekiHokenKin.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtJAF_Kanyuryo
        '
        Me.txtJAF_Kanyuryo.AcceptsReturn = True
        Me.txtJAF_Kanyuryo.BackColor = System.Drawing.SystemColors.Window
        Me.txtJAF_Kanyuryo.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtJAF_Kanyuryo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.txtJAF_Kanyuryo.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtJAF_Kanyuryo.Location = New System.Drawing.Point(494, 220)
        Me.txtJAF_Kanyuryo.MaxLength = 0
        Me.txtJAF_Kanyuryo.Name = "txtJAF_Kanyuryo"
        Me.txtJAF_Kanyuryo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtJAF_Kanyuryo.Size = New System.Drawing.Size(94, 19)
        Me.txtJAF_Kanyuryo.TabIndex = 23
        Me.txtJAF_Kanyuryo.Text = "Text1"
        Me.txtJAF_Kanyuryo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtShitadoriCarMinouJidoushaZeiGaku
        '
        Me.txtShitadoriCarMinouJidoushaZeiGaku.AcceptsReturn = True
        Me.txtShitadoriCarMinouJidoushaZeiGaku.BackColor = System.Drawing.SystemColors.Window
        Me.txtShitadoriCarMinouJidoushaZeiGaku.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtShitadoriCarMinouJidoushaZeiGaku.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.txtShitadoriCarMinouJidoushaZeiGaku.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtShitadoriCarMinouJidoushaZeiGaku.Location = New System.Drawing.Point(494, 200)
        Me.txtShitadoriCarMinouJidoushaZeiGaku.MaxLength = 0
        Me.txtShitadoriCarMinouJidoushaZeiGaku.Name = "txtShitadoriCarMinouJidoushaZeiGaku"
        Me.txtShitadoriCarMinouJidoushaZeiGaku.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtShitadoriCarMinouJidoushaZeiGaku.Size = New System.Drawing.Size(94, 19)
        Me.txtShitadoriCarMinouJidoushaZeiGaku.TabIndex = 22
        Me.txtShitadoriCarMinouJidoushaZeiGaku.Text = "Text1"
        Me.txtShitadoriCarMinouJidoushaZeiGaku.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtJidoshaJuryoZeiGaku
        '
        Me.txtJidoshaJuryoZeiGaku.AcceptsReturn = True
        Me.txtJidoshaJuryoZeiGaku.BackColor = System.Drawing.SystemColors.Window
        Me.txtJidoshaJuryoZeiGaku.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtJidoshaJuryoZeiGaku.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.txtJidoshaJuryoZeiGaku.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtJidoshaJuryoZeiGaku.Location = New System.Drawing.Point(494, 180)
        Me.txtJidoshaJuryoZeiGaku.MaxLength = 0
        Me.txtJidoshaJuryoZeiGaku.Name = "txtJidoshaJuryoZeiGaku"
        Me.txtJidoshaJuryoZeiGaku.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtJidoshaJuryoZeiGaku.Size = New System.Drawing.Size(94, 19)
        Me.txtJidoshaJuryoZeiGaku.TabIndex = 21
        Me.txtJidoshaJuryoZeiGaku.Text = "Text1"
        Me.txtJidoshaJuryoZeiGaku.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtJidoshaShutokuZeiGaku
        '
        Me.txtJidoshaShutokuZeiGaku.AcceptsReturn = True
        Me.txtJidoshaShutokuZeiGaku.BackColor = System.Drawing.SystemColors.Window
        Me.txtJidoshaShutokuZeiGaku.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtJidoshaShutokuZeiGaku.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.txtJidoshaShutokuZeiGaku.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtJidoshaShutokuZeiGaku.Location = New System.Drawing.Point(494, 160)
        Me.txtJidoshaShutokuZeiGaku.MaxLength = 0
        Me.txtJidoshaShutokuZeiGaku.Name = "txtJidoshaShutokuZeiGaku"
        Me.txtJidoshaShutokuZeiGaku.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtJidoshaShutokuZeiGaku.Size = New System.Drawing.Size(94, 19)
        Me.txtJidoshaShutokuZeiGaku.TabIndex = 20
        Me.txtJidoshaShutokuZeiGaku.Text = "Text1"
        Me.txtJidoshaShutokuZeiGaku.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtJidoshaZeigaku
        '
        Me.txtJidoshaZeigaku.AcceptsReturn = True
        Me.txtJidoshaZeigaku.BackColor = System.Drawing.SystemColors.Window
        Me.txtJidoshaZeigaku.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtJidoshaZeigaku.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.txtJidoshaZeigaku.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtJidoshaZeigaku.Location = New System.Drawing.Point(494, 140)
        Me.txtJidoshaZeigaku.MaxLength = 0
        Me.txtJidoshaZeigaku.Name = "txtJidoshaZeigaku"
        Me.txtJidoshaZeigaku.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtJidoshaZeigaku.Size = New System.Drawing.Size(94, 19)
        Me.txtJidoshaZeigaku.TabIndex = 19
        Me.txtJidoshaZeigaku.Text = "Text1"
        Me.txtJidoshaZeigaku.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtShitadoriCarAzukariHoteiHiyo
        '
        Me.txtShitadoriCarAzukariHoteiHiyo.AcceptsReturn = True
        Me.txtShitadoriCarAzukariHoteiHiyo.BackColor = System.Drawing.SystemColors.Window
        Me.txtShitadoriCarAzukariHoteiHiyo.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtShitadoriCarAzukariHoteiHiyo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.txtShitadoriCarAzukariHoteiHiyo.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtShitadoriCarAzukariHoteiHiyo.Location = New System.Drawing.Point(494, 120)
        Me.txtShitadoriCarAzukariHoteiHiyo.MaxLength = 0
        Me.txtShitadoriCarAzukariHoteiHiyo.Name = "txtShitadoriCarAzukariHoteiHiyo"
        Me.txtShitadoriCarAzukariHoteiHiyo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtShitadoriCarAzukariHoteiHiyo.Size = New System.Drawing.Size(94, 19)
        Me.txtShitadoriCarAzukariHoteiHiyo.TabIndex = 17
        Me.txtShitadoriCarAzukariHoteiHiyo.Text = "Text1"
        Me.txtShitadoriCarAzukariHoteiHiyo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtShakoShomeiRyo
        '
        Me.txtShakoShomeiRyo.AcceptsReturn = True
        Me.txtShakoShomeiRyo.BackColor = System.Drawing.SystemColors.Window
        Me.txtShakoShomeiRyo.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtShakoShomeiRyo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.txtShakoShomeiRyo.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtShakoShomeiRyo.Location = New System.Drawing.Point(494, 100)
        Me.txtShakoShomeiRyo.MaxLength = 0
        Me.txtShakoShomeiRyo.Name = "txtShakoShomeiRyo"
        Me.txtShakoShomeiRyo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtShakoShomeiRyo.Size = New System.Drawing.Size(94, 19)
        Me.txtShakoShomeiRyo.TabIndex = 16
        Me.txtShakoShomeiRyo.Text = "Text1"
        Me.txtShakoShomeiRyo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtKensaTorokuHiyou
        '
        Me.txtKensaTorokuHiyou.AcceptsReturn = True
        Me.txtKensaTorokuHiyou.BackColor = System.Drawing.SystemColors.Window
        Me.txtKensaTorokuHiyou.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtKensaTorokuHiyou.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.txtKensaTorokuHiyou.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtKensaTorokuHiyou.Location = New System.Drawing.Point(494, 80)
        Me.txtKensaTorokuHiyou.MaxLength = 0
        Me.txtKensaTorokuHiyou.Name = "txtKensaTorokuHiyou"
        Me.txtKensaTorokuHiyou.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtKensaTorokuHiyou.Size = New System.Drawing.Size(94, 19)
        Me.txtKensaTorokuHiyou.TabIndex = 15
        Me.txtKensaTorokuHiyou.Text = "Text1"
        Me.txtKensaTorokuHiyou.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtHikazeiYobiKin4
        '
        Me.txtHikazeiYobiKin4.AcceptsReturn = True
        Me.txtHikazeiYobiKin4.BackColor = System.Drawing.SystemColors.Window
        Me.txtHikazeiYobiKin4.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtHikazeiYobiKin4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.txtHikazeiYobiKin4.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtHikazeiYobiKin4.Location = New System.Drawing.Point(494, 340)
        Me.txtHikazeiYobiKin4.MaxLength = 0
        Me.txtHikazeiYobiKin4.Name = "txtHikazeiYobiKin4"
        Me.txtHikazeiYobiKin4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtHikazeiYobiKin4.Size = New System.Drawing.Size(94, 19)
        Me.txtHikazeiYobiKin4.TabIndex = 34
        Me.txtHikazeiYobiKin4.Text = "Text1"
        Me.txtHikazeiYobiKin4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtHikazeiYobiKin3
        '
        Me.txtHikazeiYobiKin3.AcceptsReturn = True
        Me.txtHikazeiYobiKin3.BackColor = System.Drawing.SystemColors.Window
        Me.txtHikazeiYobiKin3.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtHikazeiYobiKin3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.txtHikazeiYobiKin3.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtHikazeiYobiKin3.Location = New System.Drawing.Point(494, 320)
        Me.txtHikazeiYobiKin3.MaxLength = 0
        Me.txtHikazeiYobiKin3.Name = "txtHikazeiYobiKin3"
        Me.txtHikazeiYobiKin3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtHikazeiYobiKin3.Size = New System.Drawing.Size(94, 19)
        Me.txtHikazeiYobiKin3.TabIndex = 32
        Me.txtHikazeiYobiKin3.Text = "Text1"
        Me.txtHikazeiYobiKin3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtHikazeiYobiKin2
        '
        Me.txtHikazeiYobiKin2.AcceptsReturn = True
        Me.txtHikazeiYobiKin2.BackColor = System.Drawing.SystemColors.Window
        Me.txtHikazeiYobiKin2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtHikazeiYobiKin2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.txtHikazeiYobiKin2.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtHikazeiYobiKin2.Location = New System.Drawing.Point(494, 300)
        Me.txtHikazeiYobiKin2.MaxLength = 0
        Me.txtHikazeiYobiKin2.Name = "txtHikazeiYobiKin2"
        Me.txtHikazeiYobiKin2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtHikazeiYobiKin2.Size = New System.Drawing.Size(94, 19)
        Me.txtHikazeiYobiKin2.TabIndex = 30
        Me.txtHikazeiYobiKin2.Text = "Text1"
        Me.txtHikazeiYobiKin2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtHikazeiYobiKin1
        '
        Me.txtHikazeiYobiKin1.AcceptsReturn = True
        Me.txtHikazeiYobiKin1.BackColor = System.Drawing.SystemColors.Window
        Me.txtHikazeiYobiKin1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtHikazeiYobiKin1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.txtHikazeiYobiKin1.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtHikazeiYobiKin1.Location = New System.Drawing.Point(494, 280)
        Me.txtHikazeiYobiKin1.MaxLength = 0
        Me.txtHikazeiYobiKin1.Name = "txtHikazeiYobiKin1"
        Me.txtHikazeiYobiKin1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtHikazeiYobiKin1.Size = New System.Drawing.Size(94, 19)
        Me.txtHikazeiYobiKin1.TabIndex = 28
        Me.txtHikazeiYobiKin1.Text = "Text1"
        Me.txtHikazeiYobiKin1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtNiniHokenKin
        '
        Me.txtNiniHokenKin.AcceptsReturn = True
        Me.txtNiniHokenKin.BackColor = System.Drawing.SystemColors.Window
        Me.txtNiniHokenKin.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtNiniHokenKin.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.txtNiniHokenKin.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtNiniHokenKin.Location = New System.Drawing.Point(494, 260)
        Me.txtNiniHokenKin.MaxLength = 0
        Me.txtNiniHokenKin.Name = "txtNiniHokenKin"
        Me.txtNiniHokenKin.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtNiniHokenKin.Size = New System.Drawing.Size(94, 19)
        Me.txtNiniHokenKin.TabIndex = 26
        Me.txtNiniHokenKin.Text = "Text1"
        Me.txtNiniHokenKin.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtHikazeiYobiNm4
        '
        Me.txtHikazeiYobiNm4.AcceptsReturn = True
        Me.txtHikazeiYobiNm4.BackColor = System.Drawing.SystemColors.Window
        Me.txtHikazeiYobiNm4.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtHikazeiYobiNm4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.txtHikazeiYobiNm4.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtHikazeiYobiNm4.Location = New System.Drawing.Point(347, 340)
        Me.txtHikazeiYobiNm4.MaxLength = 0
        Me.txtHikazeiYobiNm4.Name = "txtHikazeiYobiNm4"
        Me.txtHikazeiYobiNm4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtHikazeiYobiNm4.Size = New System.Drawing.Size(147, 19)
        Me.txtHikazeiYobiNm4.TabIndex = 33
        Me.txtHikazeiYobiNm4.Text = "１２３４５６７８９０"
        '
        'txtHikazeiYobiNm3
        '
        Me.txtHikazeiYobiNm3.AcceptsReturn = True
        Me.txtHikazeiYobiNm3.BackColor = System.Drawing.SystemColors.Window
        Me.txtHikazeiYobiNm3.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtHikazeiYobiNm3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.txtHikazeiYobiNm3.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtHikazeiYobiNm3.Location = New System.Drawing.Point(347, 320)
        Me.txtHikazeiYobiNm3.MaxLength = 0
        Me.txtHikazeiYobiNm3.Name = "txtHikazeiYobiNm3"
        Me.txtHikazeiYobiNm3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtHikazeiYobiNm3.Size = New System.Drawing.Size(147, 19)
        Me.txtHikazeiYobiNm3.TabIndex = 31
        Me.txtHikazeiYobiNm3.Text = "１２３４５６７８９０"
        '
        'CmdJibaList
        '
        Me.CmdJibaList.BackColor = System.Drawing.SystemColors.Control
        Me.CmdJibaList.Cursor = System.Windows.Forms.Cursors.Default
        Me.CmdJibaList.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CmdJibaList.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdJibaList.Location = New System.Drawing.Point(360, 240)
        Me.CmdJibaList.Name = "CmdJibaList"
        Me.CmdJibaList.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CmdJibaList.Size = New System.Drawing.Size(65, 20)
        Me.CmdJibaList.TabIndex = 69
        Me.CmdJibaList.TabStop = False
        Me.CmdJibaList.Text = "F7:表参照"
        Me.CmdJibaList.UseVisualStyleBackColor = False
        '
        'CmdNiniHoken
        '
        Me.CmdNiniHoken.BackColor = System.Drawing.SystemColors.Control
        Me.CmdNiniHoken.Cursor = System.Windows.Forms.Cursors.Default
        Me.CmdNiniHoken.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdNiniHoken.Location = New System.Drawing.Point(300, 260)
        Me.CmdNiniHoken.Name = "CmdNiniHoken"
        Me.CmdNiniHoken.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CmdNiniHoken.Size = New System.Drawing.Size(194, 20)
        Me.CmdNiniHoken.TabIndex = 68
        Me.CmdNiniHoken.TabStop = False
        Me.CmdNiniHoken.Text = "F8: 任意保険詳細設定"
        Me.CmdNiniHoken.UseVisualStyleBackColor = False
        '
        'txtHikazeiYobiNm2
        '
        Me.txtHikazeiYobiNm2.AcceptsReturn = True
        Me.txtHikazeiYobiNm2.BackColor = System.Drawing.SystemColors.Window
        Me.txtHikazeiYobiNm2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtHikazeiYobiNm2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.txtHikazeiYobiNm2.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtHikazeiYobiNm2.Location = New System.Drawing.Point(347, 300)
        Me.txtHikazeiYobiNm2.MaxLength = 0
        Me.txtHikazeiYobiNm2.Name = "txtHikazeiYobiNm2"
        Me.txtHikazeiYobiNm2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtHikazeiYobiNm2.Size = New System.Drawing.Size(147, 19)
        Me.txtHikazeiYobiNm2.TabIndex = 29
        Me.txtHikazeiYobiNm2.Text = "１２３４５６７８９０"
        '
        'txtHikazeiYobiNm1
        '
        Me.txtHikazeiYobiNm1.AcceptsReturn = True
        Me.txtHikazeiYobiNm1.BackColor = System.Drawing.SystemColors.Window
        Me.txtHikazeiYobiNm1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtHikazeiYobiNm1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.txtHikazeiYobiNm1.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtHikazeiYobiNm1.Location = New System.Drawing.Point(347, 280)
        Me.txtHikazeiYobiNm1.MaxLength = 0
        Me.txtHikazeiYobiNm1.Name = "txtHikazeiYobiNm1"
        Me.txtHikazeiYobiNm1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtHikazeiYobiNm1.Size = New System.Drawing.Size(147, 19)
        Me.txtHikazeiYobiNm1.TabIndex = 27
        Me.txtHikazeiYobiNm1.Text = "12345678901234567890"
        '
        'txtJibaisekiHokenMonths
        '
        Me.txtJibaisekiHokenMonths.AcceptsReturn = True
        Me.txtJibaisekiHokenMonths.BackColor = System.Drawing.SystemColors.Window
        Me.txtJibaisekiHokenMonths.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtJibaisekiHokenMonths.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.txtJibaisekiHokenMonths.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtJibaisekiHokenMonths.Location = New System.Drawing.Point(470, 240)
        Me.txtJibaisekiHokenMonths.MaxLength = 0
        Me.txtJibaisekiHokenMonths.Name = "txtJibaisekiHokenMonths"
        Me.txtJibaisekiHokenMonths.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtJibaisekiHokenMonths.Size = New System.Drawing.Size(24, 19)
        Me.txtJibaisekiHokenMonths.TabIndex = 24
        Me.txtJibaisekiHokenMonths.Text = "Text1"
        Me.txtJibaisekiHokenMonths.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtJidoshaZeiStaMM
        '
        Me.txtJidoshaZeiStaMM.AcceptsReturn = True
        Me.txtJidoshaZeiStaMM.BackColor = System.Drawing.SystemColors.Window
        Me.txtJidoshaZeiStaMM.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtJidoshaZeiStaMM.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.txtJidoshaZeiStaMM.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtJidoshaZeiStaMM.Location = New System.Drawing.Point(470, 140)
        Me.txtJidoshaZeiStaMM.MaxLength = 0
        Me.txtJidoshaZeiStaMM.Name = "txtJidoshaZeiStaMM"
        Me.txtJidoshaZeiStaMM.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtJidoshaZeiStaMM.Size = New System.Drawing.Size(24, 19)
        Me.txtJidoshaZeiStaMM.TabIndex = 18
        Me.txtJidoshaZeiStaMM.Text = "99"
        Me.txtJidoshaZeiStaMM.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtShohiyoTaxRitsu
        '
        Me.txtShohiyoTaxRitsu.AcceptsReturn = True
        Me.txtShohiyoTaxRitsu.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtShohiyoTaxRitsu.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtShohiyoTaxRitsu.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtShohiyoTaxRitsu.ForeColor = System.Drawing.Color.Black
        Me.txtShohiyoTaxRitsu.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtShohiyoTaxRitsu.Location = New System.Drawing.Point(200, 280)
        Me.txtShohiyoTaxRitsu.MaxLength = 0
        Me.txtShohiyoTaxRitsu.Name = "txtShohiyoTaxRitsu"
        Me.txtShohiyoTaxRitsu.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtShohiyoTaxRitsu.Size = New System.Drawing.Size(94, 19)
        Me.txtShohiyoTaxRitsu.TabIndex = 14
        Me.txtShohiyoTaxRitsu.TabStop = False
        Me.txtShohiyoTaxRitsu.Text = "Text1"
        Me.txtShohiyoTaxRitsu.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtKazeiYobiKn3
        '
        Me.txtKazeiYobiKn3.AcceptsReturn = True
        Me.txtKazeiYobiKn3.BackColor = System.Drawing.SystemColors.Window
        Me.txtKazeiYobiKn3.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtKazeiYobiKn3.ForeColor = System.Drawing.Color.Blue
        Me.txtKazeiYobiKn3.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtKazeiYobiKn3.Location = New System.Drawing.Point(200, 220)
        Me.txtKazeiYobiKn3.MaxLength = 0
        Me.txtKazeiYobiKn3.Name = "txtKazeiYobiKn3"
        Me.txtKazeiYobiKn3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtKazeiYobiKn3.Size = New System.Drawing.Size(94, 19)
        Me.txtKazeiYobiKn3.TabIndex = 11
        Me.txtKazeiYobiKn3.Text = "Text1"
        Me.txtKazeiYobiKn3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtKazeiYobiKn2
        '
        Me.txtKazeiYobiKn2.AcceptsReturn = True
        Me.txtKazeiYobiKn2.BackColor = System.Drawing.SystemColors.Window
        Me.txtKazeiYobiKn2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtKazeiYobiKn2.ForeColor = System.Drawing.Color.Blue
        Me.txtKazeiYobiKn2.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtKazeiYobiKn2.Location = New System.Drawing.Point(200, 200)
        Me.txtKazeiYobiKn2.MaxLength = 0
        Me.txtKazeiYobiKn2.Name = "txtKazeiYobiKn2"
        Me.txtKazeiYobiKn2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtKazeiYobiKn2.Size = New System.Drawing.Size(94, 19)
        Me.txtKazeiYobiKn2.TabIndex = 9
        Me.txtKazeiYobiKn2.Text = "Text1"
        Me.txtKazeiYobiKn2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtKazeiYobiKn1
        '
        Me.txtKazeiYobiKn1.AcceptsReturn = True
        Me.txtKazeiYobiKn1.BackColor = System.Drawing.SystemColors.Window
        Me.txtKazeiYobiKn1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtKazeiYobiKn1.ForeColor = System.Drawing.Color.Blue
        Me.txtKazeiYobiKn1.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtKazeiYobiKn1.Location = New System.Drawing.Point(200, 180)
        Me.txtKazeiYobiKn1.MaxLength = 0
        Me.txtKazeiYobiKn1.Name = "txtKazeiYobiKn1"
        Me.txtKazeiYobiKn1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtKazeiYobiKn1.Size = New System.Drawing.Size(94, 19)
        Me.txtKazeiYobiKn1.TabIndex = 7
        Me.txtKazeiYobiKn1.Text = "Text1"
        Me.txtKazeiYobiKn1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtShitadoriCarSateiRyo
        '
        Me.txtShitadoriCarSateiRyo.AcceptsReturn = True
        Me.txtShitadoriCarSateiRyo.BackColor = System.Drawing.SystemColors.Window
        Me.txtShitadoriCarSateiRyo.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtShitadoriCarSateiRyo.ForeColor = System.Drawing.Color.Blue
        Me.txtShitadoriCarSateiRyo.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtShitadoriCarSateiRyo.Location = New System.Drawing.Point(200, 160)
        Me.txtShitadoriCarSateiRyo.MaxLength = 0
        Me.txtShitadoriCarSateiRyo.Name = "txtShitadoriCarSateiRyo"
        Me.txtShitadoriCarSateiRyo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtShitadoriCarSateiRyo.Size = New System.Drawing.Size(94, 19)
        Me.txtShitadoriCarSateiRyo.TabIndex = 5
        Me.txtShitadoriCarSateiRyo.Text = "Text1"
        Me.txtShitadoriCarSateiRyo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtShitadoriCarTetudukiHiyo
        '
        Me.txtShitadoriCarTetudukiHiyo.AcceptsReturn = True
        Me.txtShitadoriCarTetudukiHiyo.BackColor = System.Drawing.SystemColors.Window
        Me.txtShitadoriCarTetudukiHiyo.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtShitadoriCarTetudukiHiyo.ForeColor = System.Drawing.Color.Blue
        Me.txtShitadoriCarTetudukiHiyo.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtShitadoriCarTetudukiHiyo.Location = New System.Drawing.Point(200, 140)
        Me.txtShitadoriCarTetudukiHiyo.MaxLength = 0
        Me.txtShitadoriCarTetudukiHiyo.Name = "txtShitadoriCarTetudukiHiyo"
        Me.txtShitadoriCarTetudukiHiyo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtShitadoriCarTetudukiHiyo.Size = New System.Drawing.Size(94, 19)
        Me.txtShitadoriCarTetudukiHiyo.TabIndex = 4
        Me.txtShitadoriCarTetudukiHiyo.Text = "Text1"
        Me.txtShitadoriCarTetudukiHiyo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtNoshaHiyo
        '
        Me.txtNoshaHiyo.AcceptsReturn = True
        Me.txtNoshaHiyo.BackColor = System.Drawing.SystemColors.Window
        Me.txtNoshaHiyo.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtNoshaHiyo.ForeColor = System.Drawing.Color.Blue
        Me.txtNoshaHiyo.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtNoshaHiyo.Location = New System.Drawing.Point(200, 120)
        Me.txtNoshaHiyo.MaxLength = 0
        Me.txtNoshaHiyo.Name = "txtNoshaHiyo"
        Me.txtNoshaHiyo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtNoshaHiyo.Size = New System.Drawing.Size(94, 19)
        Me.txtNoshaHiyo.TabIndex = 3
        Me.txtNoshaHiyo.Text = "Text1"
        Me.txtNoshaHiyo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtShakoShomeiDaikoHiyo
        '
        Me.txtShakoShomeiDaikoHiyo.AcceptsReturn = True
        Me.txtShakoShomeiDaikoHiyo.BackColor = System.Drawing.SystemColors.Window
        Me.txtShakoShomeiDaikoHiyo.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtShakoShomeiDaikoHiyo.ForeColor = System.Drawing.Color.Blue
        Me.txtShakoShomeiDaikoHiyo.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtShakoShomeiDaikoHiyo.Location = New System.Drawing.Point(200, 100)
        Me.txtShakoShomeiDaikoHiyo.MaxLength = 0
        Me.txtShakoShomeiDaikoHiyo.Name = "txtShakoShomeiDaikoHiyo"
        Me.txtShakoShomeiDaikoHiyo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtShakoShomeiDaikoHiyo.Size = New System.Drawing.Size(94, 19)
        Me.txtShakoShomeiDaikoHiyo.TabIndex = 2
        Me.txtShakoShomeiDaikoHiyo.Text = "Text1"
        Me.txtShakoShomeiDaikoHiyo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtKensaDaikoHiyo
        '
        Me.txtKensaDaikoHiyo.AcceptsReturn = True
        Me.txtKensaDaikoHiyo.BackColor = System.Drawing.SystemColors.Window
        Me.txtKensaDaikoHiyo.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtKensaDaikoHiyo.ForeColor = System.Drawing.Color.Blue
        Me.txtKensaDaikoHiyo.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtKensaDaikoHiyo.Location = New System.Drawing.Point(200, 80)
        Me.txtKensaDaikoHiyo.MaxLength = 0
        Me.txtKensaDaikoHiyo.Name = "txtKensaDaikoHiyo"
        Me.txtKensaDaikoHiyo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtKensaDaikoHiyo.Size = New System.Drawing.Size(94, 19)
        Me.txtKensaDaikoHiyo.TabIndex = 1
        Me.txtKensaDaikoHiyo.Text = "Text1"
        Me.txtKensaDaikoHiyo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtKazeiYobiNm2
        '
        Me.txtKazeiYobiNm2.AcceptsReturn = True
        Me.txtKazeiYobiNm2.BackColor = System.Drawing.SystemColors.Window
        Me.txtKazeiYobiNm2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtKazeiYobiNm2.ForeColor = System.Drawing.Color.Blue
        Me.txtKazeiYobiNm2.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtKazeiYobiNm2.Location = New System.Drawing.Point(54, 200)
        Me.txtKazeiYobiNm2.MaxLength = 0
        Me.txtKazeiYobiNm2.Name = "txtKazeiYobiNm2"
        Me.txtKazeiYobiNm2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtKazeiYobiNm2.Size = New System.Drawing.Size(147, 19)
        Me.txtKazeiYobiNm2.TabIndex = 8
        Me.txtKazeiYobiNm2.Text = "12345678901234567890"
        '
        'txtKazeiYobiNm3
        '
        Me.txtKazeiYobiNm3.AcceptsReturn = True
        Me.txtKazeiYobiNm3.BackColor = System.Drawing.SystemColors.Window
        Me.txtKazeiYobiNm3.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtKazeiYobiNm3.ForeColor = System.Drawing.Color.Blue
        Me.txtKazeiYobiNm3.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtKazeiYobiNm3.Location = New System.Drawing.Point(54, 220)
        Me.txtKazeiYobiNm3.MaxLength = 0
        Me.txtKazeiYobiNm3.Name = "txtKazeiYobiNm3"
        Me.txtKazeiYobiNm3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtKazeiYobiNm3.Size = New System.Drawing.Size(147, 19)
        Me.txtKazeiYobiNm3.TabIndex = 10
        Me.txtKazeiYobiNm3.Text = "１２３４５６７８９０"
        '
        'Label27
        '
        Me.Label27.BackColor = System.Drawing.SystemColors.Control
        Me.Label27.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label27.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label27.ForeColor = System.Drawing.Color.Blue
        Me.Label27.Location = New System.Drawing.Point(7, 180)
        Me.Label27.Name = "Label27"
        Me.Label27.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label27.Size = New System.Drawing.Size(47, 20)
        Me.Label27.TabIndex = 73
        Me.Label27.Text = "予備1"
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label26
        '
        Me.Label26.BackColor = System.Drawing.SystemColors.Control
        Me.Label26.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label26.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label26.ForeColor = System.Drawing.Color.Blue
        Me.Label26.Location = New System.Drawing.Point(7, 240)
        Me.Label26.Name = "Label26"
        Me.Label26.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label26.Size = New System.Drawing.Size(47, 20)
        Me.Label26.TabIndex = 72
        Me.Label26.Text = "予備4"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label25
        '
        Me.Label25.BackColor = System.Drawing.SystemColors.Control
        Me.Label25.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label25.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label25.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label25.Location = New System.Drawing.Point(300, 340)
        Me.Label25.Name = "Label25"
        Me.Label25.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label25.Size = New System.Drawing.Size(47, 20)
        Me.Label25.TabIndex = 71
        Me.Label25.Text = "予備4"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label23
        '
        Me.Label23.BackColor = System.Drawing.SystemColors.Control
        Me.Label23.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label23.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label23.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label23.Location = New System.Drawing.Point(300, 320)
        Me.Label23.Name = "Label23"
        Me.Label23.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label23.Size = New System.Drawing.Size(47, 20)
        Me.Label23.TabIndex = 70
        Me.Label23.Text = "予備3"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblShohiyoHikazeiTotalKin
        '
        Me.lblShohiyoHikazeiTotalKin.BackColor = System.Drawing.Color.White
        Me.lblShohiyoHikazeiTotalKin.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblShohiyoHikazeiTotalKin.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblShohiyoHikazeiTotalKin.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.lblShohiyoHikazeiTotalKin.Location = New System.Drawing.Point(494, 360)
        Me.lblShohiyoHikazeiTotalKin.Name = "lblShohiyoHikazeiTotalKin"
        Me.lblShohiyoHikazeiTotalKin.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblShohiyoHikazeiTotalKin.Size = New System.Drawing.Size(94, 20)
        Me.lblShohiyoHikazeiTotalKin.TabIndex = 65
        Me.lblShohiyoHikazeiTotalKin.Text = "Label26"
        Me.lblShohiyoHikazeiTotalKin.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label33
        '
        Me.Label33.BackColor = System.Drawing.SystemColors.Control
        Me.Label33.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label33.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label33.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label33.Location = New System.Drawing.Point(300, 360)
        Me.Label33.Name = "Label33"
        Me.Label33.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label33.Size = New System.Drawing.Size(194, 20)
        Me.Label33.TabIndex = 64
        Me.Label33.Text = "非課税小計"
        Me.Label33.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label32
        '
        Me.Label32.BackColor = System.Drawing.SystemColors.Control
        Me.Label32.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label32.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label32.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label32.Location = New System.Drawing.Point(300, 300)
        Me.Label32.Name = "Label32"
        Me.Label32.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label32.Size = New System.Drawing.Size(47, 20)
        Me.Label32.TabIndex = 63
        Me.Label32.Text = "予備2"
        Me.Label32.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label31
        '
        Me.Label31.BackColor = System.Drawing.SystemColors.Control
        Me.Label31.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label31.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label31.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label31.Location = New System.Drawing.Point(300, 280)
        Me.Label31.Name = "Label31"
        Me.Label31.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label31.Size = New System.Drawing.Size(47, 20)
        Me.Label31.TabIndex = 62
        Me.Label31.Text = "予備1"
        Me.Label31.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label30
        '
        Me.Label30.BackColor = System.Drawing.SystemColors.Control
        Me.Label30.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label30.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label30.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label30.Location = New System.Drawing.Point(425, 240)
        Me.Label30.Name = "Label30"
        Me.Label30.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label30.Size = New System.Drawing.Size(45, 20)
        Me.Label30.TabIndex = 61
        Me.Label30.Text = "月数"
        Me.Label30.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label29
        '
        Me.Label29.BackColor = System.Drawing.SystemColors.Control
        Me.Label29.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label29.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label29.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label29.Location = New System.Drawing.Point(300, 240)
        Me.Label29.Name = "Label29"
        Me.Label29.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label29.Size = New System.Drawing.Size(60, 20)
        Me.Label29.TabIndex = 60
        Me.Label29.Text = "自賠責"
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label28
        '
        Me.Label28.BackColor = System.Drawing.SystemColors.Control
        Me.Label28.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label28.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label28.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label28.Location = New System.Drawing.Point(425, 140)
        Me.Label28.Name = "Label28"
        Me.Label28.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label28.Size = New System.Drawing.Size(45, 20)
        Me.Label28.TabIndex = 59
        Me.Label28.Text = "開始月"
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblShohiyoKazeiTazKin
        '
        Me.lblShohiyoKazeiTazKin.BackColor = System.Drawing.Color.White
        Me.lblShohiyoKazeiTazKin.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblShohiyoKazeiTazKin.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblShohiyoKazeiTazKin.ForeColor = System.Drawing.Color.Blue
        Me.lblShohiyoKazeiTazKin.Location = New System.Drawing.Point(200, 300)
        Me.lblShohiyoKazeiTazKin.Name = "lblShohiyoKazeiTazKin"
        Me.lblShohiyoKazeiTazKin.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblShohiyoKazeiTazKin.Size = New System.Drawing.Size(94, 20)
        Me.lblShohiyoKazeiTazKin.TabIndex = 58
        Me.lblShohiyoKazeiTazKin.Text = "Label26"
        Me.lblShohiyoKazeiTazKin.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblShohiyoKazeiTotalKin
        '
        Me.lblShohiyoKazeiTotalKin.BackColor = System.Drawing.Color.White
        Me.lblShohiyoKazeiTotalKin.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblShohiyoKazeiTotalKin.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblShohiyoKazeiTotalKin.ForeColor = System.Drawing.Color.Blue
        Me.lblShohiyoKazeiTotalKin.Location = New System.Drawing.Point(200, 260)
        Me.lblShohiyoKazeiTotalKin.Name = "lblShohiyoKazeiTotalKin"
        Me.lblShohiyoKazeiTotalKin.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblShohiyoKazeiTotalKin.Size = New System.Drawing.Size(94, 20)
        Me.lblShohiyoKazeiTotalKin.TabIndex = 57
        Me.lblShohiyoKazeiTotalKin.Text = "Label26"
        Me.lblShohiyoKazeiTotalKin.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.SystemColors.Control
        Me.Label10.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label10.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label10.ForeColor = System.Drawing.Color.Blue
        Me.Label10.Location = New System.Drawing.Point(7, 220)
        Me.Label10.Name = "Label10"
        Me.Label10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label10.Size = New System.Drawing.Size(47, 20)
        Me.Label10.TabIndex = 56
        Me.Label10.Text = "予備3"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.SystemColors.Control
        Me.Label9.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label9.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label9.ForeColor = System.Drawing.Color.Blue
        Me.Label9.Location = New System.Drawing.Point(7, 200)
        Me.Label9.Name = "Label9"
        Me.Label9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label9.Size = New System.Drawing.Size(47, 20)
        Me.Label9.TabIndex = 55
        Me.Label9.Text = "予備2"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label22
        '
        Me.Label22.BackColor = System.Drawing.SystemColors.Control
        Me.Label22.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label22.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label22.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label22.Location = New System.Drawing.Point(300, 220)
        Me.Label22.Name = "Label22"
        Me.Label22.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label22.Size = New System.Drawing.Size(194, 20)
        Me.Label22.TabIndex = 53
        Me.Label22.Text = "ＪＡＦ加入料"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label21
        '
        Me.Label21.BackColor = System.Drawing.SystemColors.Control
        Me.Label21.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label21.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label21.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label21.Location = New System.Drawing.Point(300, 200)
        Me.Label21.Name = "Label21"
        Me.Label21.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label21.Size = New System.Drawing.Size(194, 20)
        Me.Label21.TabIndex = 52
        Me.Label21.Text = "下取車未納自動車税"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label20
        '
        Me.Label20.BackColor = System.Drawing.SystemColors.Control
        Me.Label20.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label20.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label20.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label20.Location = New System.Drawing.Point(300, 180)
        Me.Label20.Name = "Label20"
        Me.Label20.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label20.Size = New System.Drawing.Size(60, 20)
        Me.Label20.TabIndex = 51
        Me.Label20.Text = "重量税"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblShutokuzeiName
        '
        Me.lblShutokuzeiName.BackColor = System.Drawing.SystemColors.Control
        Me.lblShutokuzeiName.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblShutokuzeiName.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblShutokuzeiName.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.lblShutokuzeiName.Location = New System.Drawing.Point(300, 160)
        Me.lblShutokuzeiName.Name = "lblShutokuzeiName"
        Me.lblShutokuzeiName.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblShutokuzeiName.Size = New System.Drawing.Size(194, 20)
        Me.lblShutokuzeiName.TabIndex = 50
        Me.lblShutokuzeiName.Text = "取得税"
        Me.lblShutokuzeiName.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label18
        '
        Me.Label18.BackColor = System.Drawing.SystemColors.Control
        Me.Label18.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label18.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label18.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label18.Location = New System.Drawing.Point(300, 140)
        Me.Label18.Name = "Label18"
        Me.Label18.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label18.Size = New System.Drawing.Size(60, 20)
        Me.Label18.TabIndex = 49
        Me.Label18.Text = "自動車税"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label17
        '
        Me.Label17.BackColor = System.Drawing.SystemColors.Control
        Me.Label17.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label17.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label17.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label17.Location = New System.Drawing.Point(300, 120)
        Me.Label17.Name = "Label17"
        Me.Label17.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label17.Size = New System.Drawing.Size(194, 20)
        Me.Label17.TabIndex = 48
        Me.Label17.Text = "下取車(預法定費用)"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label16
        '
        Me.Label16.BackColor = System.Drawing.SystemColors.Control
        Me.Label16.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label16.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label16.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label16.Location = New System.Drawing.Point(300, 100)
        Me.Label16.Name = "Label16"
        Me.Label16.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label16.Size = New System.Drawing.Size(194, 20)
        Me.Label16.TabIndex = 47
        Me.Label16.Text = "車庫証明(預法定費用)"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.SystemColors.Control
        Me.Label15.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label15.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label15.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label15.Location = New System.Drawing.Point(300, 80)
        Me.Label15.Name = "Label15"
        Me.Label15.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label15.Size = New System.Drawing.Size(194, 20)
        Me.Label15.TabIndex = 46
        Me.Label15.Text = "検査登録費用(預法定費用)"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.SystemColors.Control
        Me.Label14.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label14.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label14.ForeColor = System.Drawing.Color.Blue
        Me.Label14.Location = New System.Drawing.Point(7, 300)
        Me.Label14.Name = "Label14"
        Me.Label14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label14.Size = New System.Drawing.Size(194, 20)
        Me.Label14.TabIndex = 45
        Me.Label14.Text = "消費税額"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.SystemColors.Control
        Me.Label13.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label13.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label13.ForeColor = System.Drawing.Color.Blue
        Me.Label13.Location = New System.Drawing.Point(7, 280)
        Me.Label13.Name = "Label13"
        Me.Label13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label13.Size = New System.Drawing.Size(194, 20)
        Me.Label13.TabIndex = 44
        Me.Label13.Text = "税率（％）"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.SystemColors.Control
        Me.Label11.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label11.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label11.ForeColor = System.Drawing.Color.Blue
        Me.Label11.Location = New System.Drawing.Point(7, 260)
        Me.Label11.Name = "Label11"
        Me.Label11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label11.Size = New System.Drawing.Size(194, 20)
        Me.Label11.TabIndex = 43
        Me.Label11.Text = "課税小計"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.SystemColors.Control
        Me.Label7.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label7.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label7.ForeColor = System.Drawing.Color.Blue
        Me.Label7.Location = New System.Drawing.Point(7, 160)
        Me.Label7.Name = "Label7"
        Me.Label7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label7.Size = New System.Drawing.Size(194, 20)
        Me.Label7.TabIndex = 42
        Me.Label7.Text = "下取車査定料"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.SystemColors.Control
        Me.Label6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label6.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label6.ForeColor = System.Drawing.Color.Blue
        Me.Label6.Location = New System.Drawing.Point(7, 140)
        Me.Label6.Name = "Label6"
        Me.Label6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label6.Size = New System.Drawing.Size(194, 20)
        Me.Label6.TabIndex = 41
        Me.Label6.Text = "下取車手続代行費用"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.SystemColors.Control
        Me.Label5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label5.ForeColor = System.Drawing.Color.Blue
        Me.Label5.Location = New System.Drawing.Point(7, 120)
        Me.Label5.Name = "Label5"
        Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label5.Size = New System.Drawing.Size(194, 20)
        Me.Label5.TabIndex = 40
        Me.Label5.Text = "納車費用"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.SystemColors.Control
        Me.Label4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label4.ForeColor = System.Drawing.Color.Blue
        Me.Label4.Location = New System.Drawing.Point(7, 100)
        Me.Label4.Name = "Label4"
        Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label4.Size = New System.Drawing.Size(194, 20)
        Me.Label4.TabIndex = 39
        Me.Label4.Text = "車庫証明手続代行費用"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Yellow
        Me.Label3.Location = New System.Drawing.Point(7, 40)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3.Size = New System.Drawing.Size(580, 20)
        Me.Label3.TabIndex = 38
        Me.Label3.Text = "諸経費"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.SystemColors.Control
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.ForeColor = System.Drawing.Color.Blue
        Me.Label2.Location = New System.Drawing.Point(7, 60)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(287, 20)
        Me.Label2.TabIndex = 37
        Me.Label2.Text = "課税"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.SystemColors.Control
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(300, 60)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(287, 20)
        Me.Label1.TabIndex = 36
        Me.Label1.Text = "非課税"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.SystemColors.Control
        Me.Label12.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label12.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label12.ForeColor = System.Drawing.Color.Blue
        Me.Label12.Location = New System.Drawing.Point(7, 80)
        Me.Label12.Name = "Label12"
        Me.Label12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label12.Size = New System.Drawing.Size(194, 20)
        Me.Label12.TabIndex = 35
        Me.Label12.Text = "検査登録代行費用"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CmdCancel
        '
        Me.CmdCancel.BackColor = System.Drawing.SystemColors.Control
        Me.CmdCancel.Cursor = System.Windows.Forms.Cursors.Default
        Me.CmdCancel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdCancel.Location = New System.Drawing.Point(430, 395)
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
        Me.CmdExit.Location = New System.Drawing.Point(510, 395)
        Me.CmdExit.Name = "CmdExit"
        Me.CmdExit.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CmdExit.Size = New System.Drawing.Size(70, 25)
        Me.CmdExit.TabIndex = 258
        Me.CmdExit.TabStop = False
        Me.CmdExit.Text = "F12:Exit"
        Me.CmdExit.UseVisualStyleBackColor = False
        '
        'txt任意搭乗者保険金
        '
        Me.txt任意搭乗者保険金.AcceptsReturn = True
        Me.txt任意搭乗者保険金.BackColor = System.Drawing.SystemColors.Window
        Me.txt任意搭乗者保険金.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txt任意搭乗者保険金.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt任意搭乗者保険金.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txt任意搭乗者保険金.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txt任意搭乗者保険金.Location = New System.Drawing.Point(155, 377)
        Me.txt任意搭乗者保険金.MaxLength = 0
        Me.txt任意搭乗者保険金.Name = "txt任意搭乗者保険金"
        Me.txt任意搭乗者保険金.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txt任意搭乗者保険金.Size = New System.Drawing.Size(20, 20)
        Me.txt任意搭乗者保険金.TabIndex = 261
        Me.txt任意搭乗者保険金.Text = "Text1"
        Me.txt任意搭乗者保険金.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txt任意搭乗者保険金.Visible = False
        '
        'txt任意車両保険金
        '
        Me.txt任意車両保険金.AcceptsReturn = True
        Me.txt任意車両保険金.BackColor = System.Drawing.SystemColors.Window
        Me.txt任意車両保険金.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txt任意車両保険金.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt任意車両保険金.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txt任意車両保険金.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txt任意車両保険金.Location = New System.Drawing.Point(20, 369)
        Me.txt任意車両保険金.MaxLength = 0
        Me.txt任意車両保険金.Name = "txt任意車両保険金"
        Me.txt任意車両保険金.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txt任意車両保険金.Size = New System.Drawing.Size(20, 20)
        Me.txt任意車両保険金.TabIndex = 260
        Me.txt任意車両保険金.Text = "Text1"
        Me.txt任意車両保険金.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txt任意車両保険金.Visible = False
        '
        'txt任意保険年齢
        '
        Me.txt任意保険年齢.AcceptsReturn = True
        Me.txt任意保険年齢.BackColor = System.Drawing.SystemColors.Window
        Me.txt任意保険年齢.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txt任意保険年齢.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt任意保険年齢.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txt任意保険年齢.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txt任意保険年齢.Location = New System.Drawing.Point(181, 377)
        Me.txt任意保険年齢.MaxLength = 0
        Me.txt任意保険年齢.Name = "txt任意保険年齢"
        Me.txt任意保険年齢.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txt任意保険年齢.Size = New System.Drawing.Size(20, 20)
        Me.txt任意保険年齢.TabIndex = 263
        Me.txt任意保険年齢.Text = "Text1"
        Me.txt任意保険年齢.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txt任意保険年齢.Visible = False
        '
        'txt任意保険種類
        '
        Me.txt任意保険種類.AcceptsReturn = True
        Me.txt任意保険種類.BackColor = System.Drawing.SystemColors.Window
        Me.txt任意保険種類.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txt任意保険種類.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt任意保険種類.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txt任意保険種類.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txt任意保険種類.Location = New System.Drawing.Point(46, 369)
        Me.txt任意保険種類.MaxLength = 0
        Me.txt任意保険種類.Name = "txt任意保険種類"
        Me.txt任意保険種類.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txt任意保険種類.Size = New System.Drawing.Size(20, 20)
        Me.txt任意保険種類.TabIndex = 262
        Me.txt任意保険種類.Text = "Text1"
        Me.txt任意保険種類.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txt任意保険種類.Visible = False
        '
        'txt任意車両種類
        '
        Me.txt任意車両種類.AcceptsReturn = True
        Me.txt任意車両種類.BackColor = System.Drawing.SystemColors.Window
        Me.txt任意車両種類.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txt任意車両種類.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt任意車両種類.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txt任意車両種類.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txt任意車両種類.Location = New System.Drawing.Point(224, 379)
        Me.txt任意車両種類.MaxLength = 0
        Me.txt任意車両種類.Name = "txt任意車両種類"
        Me.txt任意車両種類.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txt任意車両種類.Size = New System.Drawing.Size(20, 20)
        Me.txt任意車両種類.TabIndex = 267
        Me.txt任意車両種類.Text = "Text1"
        Me.txt任意車両種類.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txt任意車両種類.Visible = False
        '
        'txt任意対物区分
        '
        Me.txt任意対物区分.AcceptsReturn = True
        Me.txt任意対物区分.BackColor = System.Drawing.SystemColors.Window
        Me.txt任意対物区分.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txt任意対物区分.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt任意対物区分.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txt任意対物区分.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txt任意対物区分.Location = New System.Drawing.Point(89, 371)
        Me.txt任意対物区分.MaxLength = 0
        Me.txt任意対物区分.Name = "txt任意対物区分"
        Me.txt任意対物区分.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txt任意対物区分.Size = New System.Drawing.Size(20, 20)
        Me.txt任意対物区分.TabIndex = 266
        Me.txt任意対物区分.Text = "Text1"
        Me.txt任意対物区分.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txt任意対物区分.Visible = False
        '
        'txt任意対人区分
        '
        Me.txt任意対人区分.AcceptsReturn = True
        Me.txt任意対人区分.BackColor = System.Drawing.SystemColors.Window
        Me.txt任意対人区分.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txt任意対人区分.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt任意対人区分.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txt任意対人区分.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txt任意対人区分.Location = New System.Drawing.Point(203, 379)
        Me.txt任意対人区分.MaxLength = 0
        Me.txt任意対人区分.Name = "txt任意対人区分"
        Me.txt任意対人区分.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txt任意対人区分.Size = New System.Drawing.Size(20, 20)
        Me.txt任意対人区分.TabIndex = 265
        Me.txt任意対人区分.Text = "Text1"
        Me.txt任意対人区分.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txt任意対人区分.Visible = False
        '
        'txt任意車両免責
        '
        Me.txt任意車両免責.AcceptsReturn = True
        Me.txt任意車両免責.BackColor = System.Drawing.SystemColors.Window
        Me.txt任意車両免責.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txt任意車両免責.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt任意車両免責.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txt任意車両免責.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txt任意車両免責.Location = New System.Drawing.Point(68, 371)
        Me.txt任意車両免責.MaxLength = 0
        Me.txt任意車両免責.Name = "txt任意車両免責"
        Me.txt任意車両免責.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txt任意車両免責.Size = New System.Drawing.Size(20, 20)
        Me.txt任意車両免責.TabIndex = 264
        Me.txt任意車両免責.Text = "Text1"
        Me.txt任意車両免責.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txt任意車両免責.Visible = False
        '
        'txt任意搭乗者種類
        '
        Me.txt任意搭乗者種類.AcceptsReturn = True
        Me.txt任意搭乗者種類.BackColor = System.Drawing.SystemColors.Window
        Me.txt任意搭乗者種類.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txt任意搭乗者種類.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt任意搭乗者種類.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txt任意搭乗者種類.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txt任意搭乗者種類.Location = New System.Drawing.Point(131, 379)
        Me.txt任意搭乗者種類.MaxLength = 0
        Me.txt任意搭乗者種類.Name = "txt任意搭乗者種類"
        Me.txt任意搭乗者種類.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txt任意搭乗者種類.Size = New System.Drawing.Size(20, 20)
        Me.txt任意搭乗者種類.TabIndex = 270
        Me.txt任意搭乗者種類.Text = "Text1"
        Me.txt任意搭乗者種類.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txt任意搭乗者種類.Visible = False
        '
        'txt任意対物種類
        '
        Me.txt任意対物種類.AcceptsReturn = True
        Me.txt任意対物種類.BackColor = System.Drawing.SystemColors.Window
        Me.txt任意対物種類.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txt任意対物種類.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt任意対物種類.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txt任意対物種類.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txt任意対物種類.Location = New System.Drawing.Point(250, 379)
        Me.txt任意対物種類.MaxLength = 0
        Me.txt任意対物種類.Name = "txt任意対物種類"
        Me.txt任意対物種類.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txt任意対物種類.Size = New System.Drawing.Size(20, 20)
        Me.txt任意対物種類.TabIndex = 269
        Me.txt任意対物種類.Text = "Text1"
        Me.txt任意対物種類.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txt任意対物種類.Visible = False
        '
        'txt任意対人種類
        '
        Me.txt任意対人種類.AcceptsReturn = True
        Me.txt任意対人種類.BackColor = System.Drawing.SystemColors.Window
        Me.txt任意対人種類.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txt任意対人種類.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt任意対人種類.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txt任意対人種類.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txt任意対人種類.Location = New System.Drawing.Point(115, 371)
        Me.txt任意対人種類.MaxLength = 0
        Me.txt任意対人種類.Name = "txt任意対人種類"
        Me.txt任意対人種類.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txt任意対人種類.Size = New System.Drawing.Size(20, 20)
        Me.txt任意対人種類.TabIndex = 268
        Me.txt任意対人種類.Text = "Text1"
        Me.txt任意対人種類.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txt任意対人種類.Visible = False
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mSetEtc})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(602, 24)
        Me.MenuStrip1.TabIndex = 271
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
        'CmdJdoshaZeiList
        '
        Me.CmdJdoshaZeiList.BackColor = System.Drawing.SystemColors.Control
        Me.CmdJdoshaZeiList.Cursor = System.Windows.Forms.Cursors.Default
        Me.CmdJdoshaZeiList.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CmdJdoshaZeiList.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdJdoshaZeiList.Location = New System.Drawing.Point(360, 140)
        Me.CmdJdoshaZeiList.Name = "CmdJdoshaZeiList"
        Me.CmdJdoshaZeiList.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CmdJdoshaZeiList.Size = New System.Drawing.Size(65, 20)
        Me.CmdJdoshaZeiList.TabIndex = 272
        Me.CmdJdoshaZeiList.TabStop = False
        Me.CmdJdoshaZeiList.Text = "F1:表参照"
        Me.CmdJdoshaZeiList.UseVisualStyleBackColor = False
        '
        'CmdJuryoZeiList
        '
        Me.CmdJuryoZeiList.BackColor = System.Drawing.SystemColors.Control
        Me.CmdJuryoZeiList.Cursor = System.Windows.Forms.Cursors.Default
        Me.CmdJuryoZeiList.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CmdJuryoZeiList.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdJuryoZeiList.Location = New System.Drawing.Point(360, 180)
        Me.CmdJuryoZeiList.Name = "CmdJuryoZeiList"
        Me.CmdJuryoZeiList.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CmdJuryoZeiList.Size = New System.Drawing.Size(65, 20)
        Me.CmdJuryoZeiList.TabIndex = 273
        Me.CmdJuryoZeiList.TabStop = False
        Me.CmdJuryoZeiList.Text = "F2:表参照"
        Me.CmdJuryoZeiList.UseVisualStyleBackColor = False
        '
        'fShokeihi
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(602, 436)
        Me.Controls.Add(Me.CmdJuryoZeiList)
        Me.Controls.Add(Me.CmdJdoshaZeiList)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.txt任意搭乗者種類)
        Me.Controls.Add(Me.txt任意対物種類)
        Me.Controls.Add(Me.txt任意対人種類)
        Me.Controls.Add(Me.txt任意車両種類)
        Me.Controls.Add(Me.txt任意対物区分)
        Me.Controls.Add(Me.txt任意対人区分)
        Me.Controls.Add(Me.txt任意車両免責)
        Me.Controls.Add(Me.txt任意保険年齢)
        Me.Controls.Add(Me.txt任意保険種類)
        Me.Controls.Add(Me.txt任意搭乗者保険金)
        Me.Controls.Add(Me.txt任意車両保険金)
        Me.Controls.Add(Me.CmdCancel)
        Me.Controls.Add(Me.CmdExit)
        Me.Controls.Add(Me.txtKazeiYobiNm1)
        Me.Controls.Add(Me.txtKazeiYobiNm4)
        Me.Controls.Add(Me.txtKazeiYobiKn4)
        Me.Controls.Add(Me.txtJidoshaJibaisekiHokenKin)
        Me.Controls.Add(Me.txtJAF_Kanyuryo)
        Me.Controls.Add(Me.txtShitadoriCarMinouJidoushaZeiGaku)
        Me.Controls.Add(Me.txtJidoshaJuryoZeiGaku)
        Me.Controls.Add(Me.txtJidoshaShutokuZeiGaku)
        Me.Controls.Add(Me.txtJidoshaZeigaku)
        Me.Controls.Add(Me.txtShitadoriCarAzukariHoteiHiyo)
        Me.Controls.Add(Me.txtShakoShomeiRyo)
        Me.Controls.Add(Me.txtKensaTorokuHiyou)
        Me.Controls.Add(Me.txtHikazeiYobiKin4)
        Me.Controls.Add(Me.txtHikazeiYobiKin3)
        Me.Controls.Add(Me.txtHikazeiYobiKin2)
        Me.Controls.Add(Me.txtHikazeiYobiKin1)
        Me.Controls.Add(Me.txtNiniHokenKin)
        Me.Controls.Add(Me.txtHikazeiYobiNm4)
        Me.Controls.Add(Me.txtHikazeiYobiNm3)
        Me.Controls.Add(Me.CmdJibaList)
        Me.Controls.Add(Me.CmdNiniHoken)
        Me.Controls.Add(Me.CmdTeikeiSet_Kei)
        Me.Controls.Add(Me.CmdTeikeiSet_Futu)
        Me.Controls.Add(Me.txtHikazeiYobiNm2)
        Me.Controls.Add(Me.txtHikazeiYobiNm1)
        Me.Controls.Add(Me.txtJibaisekiHokenMonths)
        Me.Controls.Add(Me.txtJidoshaZeiStaMM)
        Me.Controls.Add(Me.txtShohiyoTaxRitsu)
        Me.Controls.Add(Me.txtKazeiYobiKn3)
        Me.Controls.Add(Me.txtKazeiYobiKn2)
        Me.Controls.Add(Me.txtKazeiYobiKn1)
        Me.Controls.Add(Me.txtShitadoriCarSateiRyo)
        Me.Controls.Add(Me.txtShitadoriCarTetudukiHiyo)
        Me.Controls.Add(Me.txtNoshaHiyo)
        Me.Controls.Add(Me.txtShakoShomeiDaikoHiyo)
        Me.Controls.Add(Me.txtKensaDaikoHiyo)
        Me.Controls.Add(Me.txtKazeiYobiNm2)
        Me.Controls.Add(Me.txtKazeiYobiNm3)
        Me.Controls.Add(Me.Label27)
        Me.Controls.Add(Me.Label26)
        Me.Controls.Add(Me.Label25)
        Me.Controls.Add(Me.Label23)
        Me.Controls.Add(Me.lblShohiyoHikazeiTotalKin)
        Me.Controls.Add(Me.Label33)
        Me.Controls.Add(Me.Label32)
        Me.Controls.Add(Me.Label31)
        Me.Controls.Add(Me.Label30)
        Me.Controls.Add(Me.Label29)
        Me.Controls.Add(Me.Label28)
        Me.Controls.Add(Me.lblShohiyoKazeiTazKin)
        Me.Controls.Add(Me.lblShohiyoKazeiTotalKin)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label22)
        Me.Controls.Add(Me.Label21)
        Me.Controls.Add(Me.Label20)
        Me.Controls.Add(Me.lblShutokuzeiName)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label12)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Location = New System.Drawing.Point(4, 23)
        Me.Name = "fShokeihi"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Form2"
        CType(Me.CmdTeikeiSet, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
#End Region

End Class
