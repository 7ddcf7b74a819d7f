Partial Class fSalecar
    Inherits System.Windows.Forms.Form

#Region "Windows フォーム デザイナで生成されたコード "
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(components)
        Me.txtCarShamei = New System.Windows.Forms.TextBox
        Me.CmdGetShadaiHead = New System.Windows.Forms.Button
        Me.CmbTenkenboUmu = New System.Windows.Forms.ComboBox
        Me.CmbSiyoKubun = New System.Windows.Forms.ComboBox
        Me.txtShadaiBango = New System.Windows.Forms.TextBox
        Me.txtNumber2 = New System.Windows.Forms.TextBox
        Me.txtNumberKigo = New System.Windows.Forms.TextBox
        Me.txtNumber1 = New System.Windows.Forms.TextBox
        Me.txtJidoushaShtokuTaxkin = New System.Windows.Forms.TextBox
        Me.txtKatashiki = New System.Windows.Forms.TextBox
        Me.CmbHensokuki = New System.Windows.Forms.ComboBox
        Me.txtSobihin = New System.Windows.Forms.TextBox
        Me.txtDoor = New System.Windows.Forms.TextBox
        Me.txtCarShashu = New System.Windows.Forms.TextBox
        Me.txtGrade = New System.Windows.Forms.TextBox
        Me.txtHaikiryo = New System.Windows.Forms.TextBox
        Me.txtNenshiki_Katashiki = New System.Windows.Forms.TextBox
        Me.txtColor = New System.Windows.Forms.TextBox
        Me.txtShakenYukoKigen = New System.Windows.Forms.TextBox
        Me.txtSokoKyori = New System.Windows.Forms.TextBox
        Me.txtSharyoHontaiKin = New System.Windows.Forms.TextBox
        Me.CmbGengo = New System.Windows.Forms.ComboBox
        Me.CmbShinChuKbn = New System.Windows.Forms.ComboBox
        Me.CmdExit = New System.Windows.Forms.Button
        Me.Label26 = New System.Windows.Forms.Label
        Me.Label24 = New System.Windows.Forms.Label
        Me.Label23 = New System.Windows.Forms.Label
        Me.Label22 = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.lblShutokuzeiName = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label25 = New System.Windows.Forms.Label
        Me.Label36 = New System.Windows.Forms.Label
        Me.CmbRikuunKyoku = New System.Windows.Forms.ComboBox
        Me.CmbHaikiryoUnit = New System.Windows.Forms.ComboBox
        Me.Label28 = New System.Windows.Forms.Label
        Me.CmdCancel = New System.Windows.Forms.Button
        Me.Label30 = New System.Windows.Forms.Label
        Me.Label31 = New System.Windows.Forms.Label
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
        Me.CmbShuHukuUmu = New System.Windows.Forms.ComboBox
        Me.Label27 = New System.Windows.Forms.Label
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'txtCarShamei
        '
        Me.txtCarShamei.AcceptsReturn = True
        Me.txtCarShamei.BackColor = System.Drawing.SystemColors.Window
        Me.txtCarShamei.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtCarShamei.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtCarShamei.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtCarShamei.Location = New System.Drawing.Point(90, 110)
        Me.txtCarShamei.MaxLength = 0
        Me.txtCarShamei.Name = "txtCarShamei"
        Me.txtCarShamei.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtCarShamei.Size = New System.Drawing.Size(267, 19)
        Me.txtCarShamei.TabIndex = 2
        Me.txtCarShamei.Text = "Text1"
        Me.ToolTip1.SetToolTip(Me.txtCarShamei, "※車名にカーソルを置いて[CTRL]＋[F5](またはホイールをクリック)で選択入力画面が表示されます。")
        '
        'CmdGetShadaiHead
        '
        Me.CmdGetShadaiHead.Location = New System.Drawing.Point(380, 390)
        Me.CmdGetShadaiHead.Name = "CmdGetShadaiHead"
        Me.CmdGetShadaiHead.Size = New System.Drawing.Size(200, 20)
        Me.CmdGetShadaiHead.TabIndex = 265
        Me.CmdGetShadaiHead.TabStop = False
        Me.CmdGetShadaiHead.Text = "F3:型式から車台番号頭取得"
        Me.ToolTip1.SetToolTip(Me.CmdGetShadaiHead, "F3:型式から車台番号の先頭部分を取得する")
        Me.CmdGetShadaiHead.UseVisualStyleBackColor = True
        '
        'CmbTenkenboUmu
        '
        Me.CmbTenkenboUmu.BackColor = System.Drawing.SystemColors.Window
        Me.CmbTenkenboUmu.Cursor = System.Windows.Forms.Cursors.Default
        Me.CmbTenkenboUmu.ForeColor = System.Drawing.SystemColors.WindowText
        Me.CmbTenkenboUmu.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.CmbTenkenboUmu.Items.AddRange(New Object() {"有", "無"})
        Me.CmbTenkenboUmu.Location = New System.Drawing.Point(90, 430)
        Me.CmbTenkenboUmu.Name = "CmbTenkenboUmu"
        Me.CmbTenkenboUmu.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CmbTenkenboUmu.Size = New System.Drawing.Size(67, 20)
        Me.CmbTenkenboUmu.TabIndex = 22
        Me.CmbTenkenboUmu.Text = "Combo1"
        '
        'CmbSiyoKubun
        '
        Me.CmbSiyoKubun.BackColor = System.Drawing.SystemColors.Window
        Me.CmbSiyoKubun.Cursor = System.Windows.Forms.Cursors.Default
        Me.CmbSiyoKubun.ForeColor = System.Drawing.SystemColors.WindowText
        Me.CmbSiyoKubun.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.CmbSiyoKubun.Items.AddRange(New Object() {"現状", "整備"})
        Me.CmbSiyoKubun.Location = New System.Drawing.Point(90, 450)
        Me.CmbSiyoKubun.Name = "CmbSiyoKubun"
        Me.CmbSiyoKubun.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CmbSiyoKubun.Size = New System.Drawing.Size(67, 20)
        Me.CmbSiyoKubun.TabIndex = 23
        Me.CmbSiyoKubun.Text = "Combo1"
        '
        'txtShadaiBango
        '
        Me.txtShadaiBango.AcceptsReturn = True
        Me.txtShadaiBango.BackColor = System.Drawing.SystemColors.Window
        Me.txtShadaiBango.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtShadaiBango.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtShadaiBango.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtShadaiBango.Location = New System.Drawing.Point(90, 390)
        Me.txtShadaiBango.MaxLength = 0
        Me.txtShadaiBango.Name = "txtShadaiBango"
        Me.txtShadaiBango.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtShadaiBango.Size = New System.Drawing.Size(280, 19)
        Me.txtShadaiBango.TabIndex = 17
        '
        'txtNumber2
        '
        Me.txtNumber2.AcceptsReturn = True
        Me.txtNumber2.BackColor = System.Drawing.SystemColors.Window
        Me.txtNumber2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtNumber2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtNumber2.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtNumber2.Location = New System.Drawing.Point(530, 370)
        Me.txtNumber2.MaxLength = 0
        Me.txtNumber2.Name = "txtNumber2"
        Me.txtNumber2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtNumber2.Size = New System.Drawing.Size(70, 19)
        Me.txtNumber2.TabIndex = 16
        Me.txtNumber2.Text = "Text3"
        Me.txtNumber2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtNumberKigo
        '
        Me.txtNumberKigo.AcceptsReturn = True
        Me.txtNumberKigo.BackColor = System.Drawing.SystemColors.Window
        Me.txtNumberKigo.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtNumberKigo.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtNumberKigo.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtNumberKigo.Location = New System.Drawing.Point(420, 370)
        Me.txtNumberKigo.MaxLength = 0
        Me.txtNumberKigo.Name = "txtNumberKigo"
        Me.txtNumberKigo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtNumberKigo.Size = New System.Drawing.Size(50, 19)
        Me.txtNumberKigo.TabIndex = 15
        Me.txtNumberKigo.Text = "Text3"
        Me.txtNumberKigo.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtNumber1
        '
        Me.txtNumber1.AcceptsReturn = True
        Me.txtNumber1.BackColor = System.Drawing.SystemColors.Window
        Me.txtNumber1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtNumber1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtNumber1.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtNumber1.Location = New System.Drawing.Point(300, 370)
        Me.txtNumber1.MaxLength = 0
        Me.txtNumber1.Name = "txtNumber1"
        Me.txtNumber1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtNumber1.Size = New System.Drawing.Size(60, 19)
        Me.txtNumber1.TabIndex = 14
        Me.txtNumber1.Text = "Text3"
        Me.txtNumber1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtJidoushaShtokuTaxkin
        '
        Me.txtJidoushaShtokuTaxkin.AcceptsReturn = True
        Me.txtJidoushaShtokuTaxkin.BackColor = System.Drawing.SystemColors.Window
        Me.txtJidoushaShtokuTaxkin.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtJidoushaShtokuTaxkin.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.txtJidoushaShtokuTaxkin.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtJidoushaShtokuTaxkin.Location = New System.Drawing.Point(448, 290)
        Me.txtJidoushaShtokuTaxkin.MaxLength = 0
        Me.txtJidoushaShtokuTaxkin.Name = "txtJidoushaShtokuTaxkin"
        Me.txtJidoushaShtokuTaxkin.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtJidoushaShtokuTaxkin.Size = New System.Drawing.Size(147, 19)
        Me.txtJidoushaShtokuTaxkin.TabIndex = 12
        Me.txtJidoushaShtokuTaxkin.Text = "Text1"
        Me.txtJidoushaShtokuTaxkin.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtKatashiki
        '
        Me.txtKatashiki.AcceptsReturn = True
        Me.txtKatashiki.BackColor = System.Drawing.SystemColors.Window
        Me.txtKatashiki.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtKatashiki.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtKatashiki.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtKatashiki.Location = New System.Drawing.Point(90, 200)
        Me.txtKatashiki.MaxLength = 0
        Me.txtKatashiki.Name = "txtKatashiki"
        Me.txtKatashiki.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtKatashiki.Size = New System.Drawing.Size(267, 19)
        Me.txtKatashiki.TabIndex = 9
        Me.txtKatashiki.Text = "Text3"
        '
        'CmbHensokuki
        '
        Me.CmbHensokuki.BackColor = System.Drawing.SystemColors.Window
        Me.CmbHensokuki.Cursor = System.Windows.Forms.Cursors.Default
        Me.CmbHensokuki.ForeColor = System.Drawing.SystemColors.WindowText
        Me.CmbHensokuki.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.CmbHensokuki.Items.AddRange(New Object() {"AT", "MT", "3AT", "4AT", "4MT", "5MT", "CAT", "FAT"})
        Me.CmbHensokuki.Location = New System.Drawing.Point(560, 170)
        Me.CmbHensokuki.Name = "CmbHensokuki"
        Me.CmbHensokuki.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CmbHensokuki.Size = New System.Drawing.Size(84, 20)
        Me.CmbHensokuki.TabIndex = 8
        Me.CmbHensokuki.Text = "Combo1"
        '
        'txtSobihin
        '
        Me.txtSobihin.AcceptsReturn = True
        Me.txtSobihin.BackColor = System.Drawing.SystemColors.Window
        Me.txtSobihin.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtSobihin.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtSobihin.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtSobihin.Location = New System.Drawing.Point(90, 220)
        Me.txtSobihin.MaxLength = 0
        Me.txtSobihin.Multiline = True
        Me.txtSobihin.Name = "txtSobihin"
        Me.txtSobihin.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtSobihin.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtSobihin.Size = New System.Drawing.Size(627, 40)
        Me.txtSobihin.TabIndex = 10
        Me.txtSobihin.Text = "Text3"
        '
        'txtDoor
        '
        Me.txtDoor.AcceptsReturn = True
        Me.txtDoor.BackColor = System.Drawing.SystemColors.Window
        Me.txtDoor.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtDoor.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtDoor.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtDoor.Location = New System.Drawing.Point(380, 170)
        Me.txtDoor.MaxLength = 0
        Me.txtDoor.Name = "txtDoor"
        Me.txtDoor.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtDoor.Size = New System.Drawing.Size(30, 19)
        Me.txtDoor.TabIndex = 7
        Me.txtDoor.Text = "Text2"
        Me.txtDoor.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtCarShashu
        '
        Me.txtCarShashu.AcceptsReturn = True
        Me.txtCarShashu.BackColor = System.Drawing.SystemColors.Window
        Me.txtCarShashu.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtCarShashu.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtCarShashu.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtCarShashu.Location = New System.Drawing.Point(90, 130)
        Me.txtCarShashu.MaxLength = 0
        Me.txtCarShashu.Name = "txtCarShashu"
        Me.txtCarShashu.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtCarShashu.Size = New System.Drawing.Size(267, 19)
        Me.txtCarShashu.TabIndex = 3
        Me.txtCarShashu.Text = "Text2"
        '
        'txtGrade
        '
        Me.txtGrade.AcceptsReturn = True
        Me.txtGrade.BackColor = System.Drawing.SystemColors.Window
        Me.txtGrade.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtGrade.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtGrade.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtGrade.Location = New System.Drawing.Point(90, 150)
        Me.txtGrade.MaxLength = 0
        Me.txtGrade.Name = "txtGrade"
        Me.txtGrade.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtGrade.Size = New System.Drawing.Size(267, 19)
        Me.txtGrade.TabIndex = 4
        Me.txtGrade.Text = "Text3"
        '
        'txtHaikiryo
        '
        Me.txtHaikiryo.AcceptsReturn = True
        Me.txtHaikiryo.BackColor = System.Drawing.SystemColors.Window
        Me.txtHaikiryo.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtHaikiryo.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtHaikiryo.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtHaikiryo.Location = New System.Drawing.Point(90, 170)
        Me.txtHaikiryo.MaxLength = 0
        Me.txtHaikiryo.Name = "txtHaikiryo"
        Me.txtHaikiryo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtHaikiryo.Size = New System.Drawing.Size(100, 19)
        Me.txtHaikiryo.TabIndex = 6
        Me.txtHaikiryo.Text = "Text3"
        Me.txtHaikiryo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtNenshiki_Katashiki
        '
        Me.txtNenshiki_Katashiki.AcceptsReturn = True
        Me.txtNenshiki_Katashiki.BackColor = System.Drawing.SystemColors.Window
        Me.txtNenshiki_Katashiki.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtNenshiki_Katashiki.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtNenshiki_Katashiki.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtNenshiki_Katashiki.Location = New System.Drawing.Point(160, 410)
        Me.txtNenshiki_Katashiki.MaxLength = 0
        Me.txtNenshiki_Katashiki.Name = "txtNenshiki_Katashiki"
        Me.txtNenshiki_Katashiki.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtNenshiki_Katashiki.Size = New System.Drawing.Size(67, 19)
        Me.txtNenshiki_Katashiki.TabIndex = 19
        Me.txtNenshiki_Katashiki.Text = "Text2"
        Me.txtNenshiki_Katashiki.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtColor
        '
        Me.txtColor.AcceptsReturn = True
        Me.txtColor.BackColor = System.Drawing.SystemColors.Window
        Me.txtColor.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtColor.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtColor.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtColor.Location = New System.Drawing.Point(480, 150)
        Me.txtColor.MaxLength = 0
        Me.txtColor.Name = "txtColor"
        Me.txtColor.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtColor.Size = New System.Drawing.Size(267, 19)
        Me.txtColor.TabIndex = 5
        Me.txtColor.Text = "Text1"
        '
        'txtShakenYukoKigen
        '
        Me.txtShakenYukoKigen.AcceptsReturn = True
        Me.txtShakenYukoKigen.BackColor = System.Drawing.SystemColors.Window
        Me.txtShakenYukoKigen.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtShakenYukoKigen.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtShakenYukoKigen.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtShakenYukoKigen.Location = New System.Drawing.Point(560, 410)
        Me.txtShakenYukoKigen.MaxLength = 0
        Me.txtShakenYukoKigen.Name = "txtShakenYukoKigen"
        Me.txtShakenYukoKigen.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtShakenYukoKigen.Size = New System.Drawing.Size(147, 19)
        Me.txtShakenYukoKigen.TabIndex = 21
        Me.txtShakenYukoKigen.Text = "Text2"
        Me.txtShakenYukoKigen.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtSokoKyori
        '
        Me.txtSokoKyori.AcceptsReturn = True
        Me.txtSokoKyori.BackColor = System.Drawing.SystemColors.Window
        Me.txtSokoKyori.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtSokoKyori.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtSokoKyori.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtSokoKyori.Location = New System.Drawing.Point(320, 410)
        Me.txtSokoKyori.MaxLength = 0
        Me.txtSokoKyori.Name = "txtSokoKyori"
        Me.txtSokoKyori.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtSokoKyori.Size = New System.Drawing.Size(100, 19)
        Me.txtSokoKyori.TabIndex = 20
        Me.txtSokoKyori.Text = "Text2"
        Me.txtSokoKyori.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtSharyoHontaiKin
        '
        Me.txtSharyoHontaiKin.AcceptsReturn = True
        Me.txtSharyoHontaiKin.BackColor = System.Drawing.SystemColors.Window
        Me.txtSharyoHontaiKin.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtSharyoHontaiKin.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.txtSharyoHontaiKin.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtSharyoHontaiKin.Location = New System.Drawing.Point(90, 290)
        Me.txtSharyoHontaiKin.MaxLength = 0
        Me.txtSharyoHontaiKin.Name = "txtSharyoHontaiKin"
        Me.txtSharyoHontaiKin.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtSharyoHontaiKin.Size = New System.Drawing.Size(147, 19)
        Me.txtSharyoHontaiKin.TabIndex = 11
        Me.txtSharyoHontaiKin.Text = "Text1"
        Me.txtSharyoHontaiKin.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'CmbGengo
        '
        Me.CmbGengo.BackColor = System.Drawing.SystemColors.Window
        Me.CmbGengo.Cursor = System.Windows.Forms.Cursors.Default
        Me.CmbGengo.ForeColor = System.Drawing.SystemColors.WindowText
        Me.CmbGengo.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.CmbGengo.Items.AddRange(New Object() {"H", "S"})
        Me.CmbGengo.Location = New System.Drawing.Point(90, 410)
        Me.CmbGengo.Name = "CmbGengo"
        Me.CmbGengo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CmbGengo.Size = New System.Drawing.Size(67, 20)
        Me.CmbGengo.TabIndex = 18
        Me.CmbGengo.Text = "Combo1"
        '
        'CmbShinChuKbn
        '
        Me.CmbShinChuKbn.BackColor = System.Drawing.SystemColors.Window
        Me.CmbShinChuKbn.Cursor = System.Windows.Forms.Cursors.Default
        Me.CmbShinChuKbn.ForeColor = System.Drawing.SystemColors.WindowText
        Me.CmbShinChuKbn.Items.AddRange(New Object() {"新車", "中古車"})
        Me.CmbShinChuKbn.Location = New System.Drawing.Point(90, 90)
        Me.CmbShinChuKbn.Name = "CmbShinChuKbn"
        Me.CmbShinChuKbn.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CmbShinChuKbn.Size = New System.Drawing.Size(67, 20)
        Me.CmbShinChuKbn.TabIndex = 1
        Me.CmbShinChuKbn.Text = "Combo1"
        '
        'CmdExit
        '
        Me.CmdExit.BackColor = System.Drawing.SystemColors.Control
        Me.CmdExit.Cursor = System.Windows.Forms.Cursors.Default
        Me.CmdExit.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdExit.Location = New System.Drawing.Point(650, 450)
        Me.CmdExit.Name = "CmdExit"
        Me.CmdExit.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CmdExit.Size = New System.Drawing.Size(70, 25)
        Me.CmdExit.TabIndex = 0
        Me.CmdExit.TabStop = False
        Me.CmdExit.Text = "F12:Exit"
        Me.CmdExit.UseVisualStyleBackColor = False
        '
        'Label26
        '
        Me.Label26.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label26.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label26.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label26.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label26.ForeColor = System.Drawing.Color.Yellow
        Me.Label26.Location = New System.Drawing.Point(10, 60)
        Me.Label26.Name = "Label26"
        Me.Label26.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label26.Size = New System.Drawing.Size(740, 20)
        Me.Label26.TabIndex = 53
        Me.Label26.Text = "販売対象車両"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label24
        '
        Me.Label24.BackColor = System.Drawing.SystemColors.Control
        Me.Label24.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label24.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label24.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label24.Location = New System.Drawing.Point(10, 430)
        Me.Label24.Name = "Label24"
        Me.Label24.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label24.Size = New System.Drawing.Size(80, 20)
        Me.Label24.TabIndex = 52
        Me.Label24.Text = "点検簿"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label23
        '
        Me.Label23.BackColor = System.Drawing.SystemColors.Control
        Me.Label23.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label23.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label23.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label23.Location = New System.Drawing.Point(10, 450)
        Me.Label23.Name = "Label23"
        Me.Label23.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label23.Size = New System.Drawing.Size(80, 20)
        Me.Label23.TabIndex = 50
        Me.Label23.Text = "販売仕様"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label22
        '
        Me.Label22.BackColor = System.Drawing.SystemColors.Control
        Me.Label22.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label22.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label22.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label22.Location = New System.Drawing.Point(10, 390)
        Me.Label22.Name = "Label22"
        Me.Label22.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label22.Size = New System.Drawing.Size(80, 20)
        Me.Label22.TabIndex = 49
        Me.Label22.Text = "車台番号"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label21
        '
        Me.Label21.BackColor = System.Drawing.SystemColors.Control
        Me.Label21.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label21.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label21.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label21.Location = New System.Drawing.Point(470, 370)
        Me.Label21.Name = "Label21"
        Me.Label21.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label21.Size = New System.Drawing.Size(60, 20)
        Me.Label21.TabIndex = 48
        Me.Label21.Text = "番号2"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label20
        '
        Me.Label20.BackColor = System.Drawing.SystemColors.Control
        Me.Label20.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label20.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label20.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label20.Location = New System.Drawing.Point(360, 370)
        Me.Label20.Name = "Label20"
        Me.Label20.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label20.Size = New System.Drawing.Size(60, 20)
        Me.Label20.TabIndex = 47
        Me.Label20.Text = "記号"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label19
        '
        Me.Label19.BackColor = System.Drawing.SystemColors.Control
        Me.Label19.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label19.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label19.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label19.Location = New System.Drawing.Point(240, 370)
        Me.Label19.Name = "Label19"
        Me.Label19.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label19.Size = New System.Drawing.Size(60, 20)
        Me.Label19.TabIndex = 46
        Me.Label19.Text = "番号1"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label18
        '
        Me.Label18.BackColor = System.Drawing.SystemColors.Control
        Me.Label18.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label18.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label18.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label18.Location = New System.Drawing.Point(90, 370)
        Me.Label18.Name = "Label18"
        Me.Label18.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label18.Size = New System.Drawing.Size(67, 20)
        Me.Label18.TabIndex = 45
        Me.Label18.Text = "陸運局"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label17
        '
        Me.Label17.BackColor = System.Drawing.SystemColors.Control
        Me.Label17.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label17.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label17.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label17.Location = New System.Drawing.Point(10, 370)
        Me.Label17.Name = "Label17"
        Me.Label17.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label17.Size = New System.Drawing.Size(80, 20)
        Me.Label17.TabIndex = 44
        Me.Label17.Text = "登録番号"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblShutokuzeiName
        '
        Me.lblShutokuzeiName.BackColor = System.Drawing.SystemColors.Control
        Me.lblShutokuzeiName.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblShutokuzeiName.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblShutokuzeiName.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.lblShutokuzeiName.Location = New System.Drawing.Point(367, 290)
        Me.lblShutokuzeiName.Name = "lblShutokuzeiName"
        Me.lblShutokuzeiName.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblShutokuzeiName.Size = New System.Drawing.Size(80, 20)
        Me.lblShutokuzeiName.TabIndex = 43
        Me.lblShutokuzeiName.Text = "取得税"
        Me.lblShutokuzeiName.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.SystemColors.Control
        Me.Label15.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label15.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label15.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label15.Location = New System.Drawing.Point(10, 200)
        Me.Label15.Name = "Label15"
        Me.Label15.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label15.Size = New System.Drawing.Size(80, 20)
        Me.Label15.TabIndex = 42
        Me.Label15.Text = "型式"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.SystemColors.Control
        Me.Label14.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label14.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label14.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label14.Location = New System.Drawing.Point(480, 170)
        Me.Label14.Name = "Label14"
        Me.Label14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label14.Size = New System.Drawing.Size(80, 20)
        Me.Label14.TabIndex = 41
        Me.Label14.Text = "変速器"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.SystemColors.Control
        Me.Label13.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label13.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label13.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label13.Location = New System.Drawing.Point(10, 220)
        Me.Label13.Name = "Label13"
        Me.Label13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label13.Size = New System.Drawing.Size(80, 20)
        Me.Label13.TabIndex = 40
        Me.Label13.Text = "装備品"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.SystemColors.Control
        Me.Label11.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label11.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label11.Location = New System.Drawing.Point(300, 170)
        Me.Label11.Name = "Label11"
        Me.Label11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label11.Size = New System.Drawing.Size(80, 20)
        Me.Label11.TabIndex = 39
        Me.Label11.Text = "ドア"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.SystemColors.Control
        Me.Label10.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label10.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label10.Location = New System.Drawing.Point(410, 170)
        Me.Label10.Name = "Label10"
        Me.Label10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label10.Size = New System.Drawing.Size(30, 20)
        Me.Label10.TabIndex = 38
        Me.Label10.Text = "枚"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Yellow
        Me.Label1.Location = New System.Drawing.Point(10, 340)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(740, 20)
        Me.Label1.TabIndex = 37
        Me.Label1.Text = "中古車の場合"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.SystemColors.Control
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(10, 110)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(80, 20)
        Me.Label2.TabIndex = 36
        Me.Label2.Text = "車名"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.SystemColors.Control
        Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(10, 150)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3.Size = New System.Drawing.Size(80, 20)
        Me.Label3.TabIndex = 35
        Me.Label3.Text = "ｸﾞﾚｰﾄﾞ"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.SystemColors.Control
        Me.Label4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(10, 130)
        Me.Label4.Name = "Label4"
        Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label4.Size = New System.Drawing.Size(80, 20)
        Me.Label4.TabIndex = 34
        Me.Label4.Text = "車種"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.SystemColors.Control
        Me.Label5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Location = New System.Drawing.Point(10, 410)
        Me.Label5.Name = "Label5"
        Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label5.Size = New System.Drawing.Size(80, 20)
        Me.Label5.TabIndex = 33
        Me.Label5.Text = "年式"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.SystemColors.Control
        Me.Label6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label6.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label6.Location = New System.Drawing.Point(10, 170)
        Me.Label6.Name = "Label6"
        Me.Label6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label6.Size = New System.Drawing.Size(80, 20)
        Me.Label6.TabIndex = 32
        Me.Label6.Text = "排気量"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.SystemColors.Control
        Me.Label7.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label7.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label7.Location = New System.Drawing.Point(400, 150)
        Me.Label7.Name = "Label7"
        Me.Label7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label7.Size = New System.Drawing.Size(80, 20)
        Me.Label7.TabIndex = 31
        Me.Label7.Text = "塗色"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.SystemColors.Control
        Me.Label8.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label8.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label8.Location = New System.Drawing.Point(480, 410)
        Me.Label8.Name = "Label8"
        Me.Label8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label8.Size = New System.Drawing.Size(80, 20)
        Me.Label8.TabIndex = 30
        Me.Label8.Text = "車検"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.SystemColors.Control
        Me.Label9.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label9.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label9.Location = New System.Drawing.Point(240, 410)
        Me.Label9.Name = "Label9"
        Me.Label9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label9.Size = New System.Drawing.Size(80, 20)
        Me.Label9.TabIndex = 29
        Me.Label9.Text = "走行"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.SystemColors.Control
        Me.Label12.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label12.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label12.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label12.Location = New System.Drawing.Point(10, 290)
        Me.Label12.Name = "Label12"
        Me.Label12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label12.Size = New System.Drawing.Size(80, 20)
        Me.Label12.TabIndex = 28
        Me.Label12.Text = "本体価格"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label25
        '
        Me.Label25.BackColor = System.Drawing.SystemColors.Control
        Me.Label25.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label25.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label25.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label25.Location = New System.Drawing.Point(10, 90)
        Me.Label25.Name = "Label25"
        Me.Label25.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label25.Size = New System.Drawing.Size(80, 20)
        Me.Label25.TabIndex = 26
        Me.Label25.Text = "新中"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label36
        '
        Me.Label36.BackColor = System.Drawing.SystemColors.Control
        Me.Label36.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label36.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label36.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label36.Location = New System.Drawing.Point(420, 410)
        Me.Label36.Name = "Label36"
        Me.Label36.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label36.Size = New System.Drawing.Size(47, 20)
        Me.Label36.TabIndex = 25
        Me.Label36.Text = "Km"
        Me.Label36.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CmbRikuunKyoku
        '
        Me.CmbRikuunKyoku.BackColor = System.Drawing.SystemColors.Window
        Me.CmbRikuunKyoku.Cursor = System.Windows.Forms.Cursors.Default
        Me.CmbRikuunKyoku.ForeColor = System.Drawing.SystemColors.WindowText
        Me.CmbRikuunKyoku.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.CmbRikuunKyoku.Items.AddRange(New Object() {"AT", "MT", "3AT", "4AT", "4MT", "5MT", "CAT", "FAT"})
        Me.CmbRikuunKyoku.Location = New System.Drawing.Point(160, 370)
        Me.CmbRikuunKyoku.Name = "CmbRikuunKyoku"
        Me.CmbRikuunKyoku.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CmbRikuunKyoku.Size = New System.Drawing.Size(80, 20)
        Me.CmbRikuunKyoku.TabIndex = 55
        Me.CmbRikuunKyoku.Text = "Combo1"
        '
        'CmbHaikiryoUnit
        '
        Me.CmbHaikiryoUnit.BackColor = System.Drawing.SystemColors.Window
        Me.CmbHaikiryoUnit.Cursor = System.Windows.Forms.Cursors.Default
        Me.CmbHaikiryoUnit.ForeColor = System.Drawing.SystemColors.WindowText
        Me.CmbHaikiryoUnit.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.CmbHaikiryoUnit.Items.AddRange(New Object() {"新車", "中古車"})
        Me.CmbHaikiryoUnit.Location = New System.Drawing.Point(190, 170)
        Me.CmbHaikiryoUnit.Name = "CmbHaikiryoUnit"
        Me.CmbHaikiryoUnit.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CmbHaikiryoUnit.Size = New System.Drawing.Size(70, 20)
        Me.CmbHaikiryoUnit.TabIndex = 136
        Me.CmbHaikiryoUnit.Text = "Combo1"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label28.ForeColor = System.Drawing.Color.Navy
        Me.Label28.Location = New System.Drawing.Point(90, 270)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(574, 12)
        Me.Label28.TabIndex = 256
        Me.Label28.Text = "※↑入力したい位置にカーソルを置いて[CTRL]＋[F5](またはホイールをクリック)で装備品選択入力画面が表示されます。"
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CmdCancel
        '
        Me.CmdCancel.BackColor = System.Drawing.SystemColors.Control
        Me.CmdCancel.Cursor = System.Windows.Forms.Cursors.Default
        Me.CmdCancel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdCancel.Location = New System.Drawing.Point(551, 450)
        Me.CmdCancel.Name = "CmdCancel"
        Me.CmdCancel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CmdCancel.Size = New System.Drawing.Size(70, 25)
        Me.CmdCancel.TabIndex = 257
        Me.CmdCancel.TabStop = False
        Me.CmdCancel.Text = "F9:中止"
        Me.CmdCancel.UseVisualStyleBackColor = False
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label30.ForeColor = System.Drawing.Color.Navy
        Me.Label30.Location = New System.Drawing.Point(370, 135)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(300, 12)
        Me.Label30.TabIndex = 264
        Me.Label30.Text = "　　[CTRL]＋[F5](またはホイールクリック)で補助入力できます。"
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label31.ForeColor = System.Drawing.Color.Navy
        Me.Label31.Location = New System.Drawing.Point(370, 120)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(230, 12)
        Me.Label31.TabIndex = 263
        Me.Label31.Text = "※←車名と車種は入力位置にカーソルを置いて"
        Me.Label31.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mSetEtc})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(772, 24)
        Me.MenuStrip1.TabIndex = 266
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
        'CmbShuHukuUmu
        '
        Me.CmbShuHukuUmu.BackColor = System.Drawing.SystemColors.Window
        Me.CmbShuHukuUmu.Cursor = System.Windows.Forms.Cursors.Default
        Me.CmbShuHukuUmu.ForeColor = System.Drawing.SystemColors.WindowText
        Me.CmbShuHukuUmu.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.CmbShuHukuUmu.Items.AddRange(New Object() {"有", "無"})
        Me.CmbShuHukuUmu.Location = New System.Drawing.Point(240, 451)
        Me.CmbShuHukuUmu.Name = "CmbShuHukuUmu"
        Me.CmbShuHukuUmu.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CmbShuHukuUmu.Size = New System.Drawing.Size(67, 20)
        Me.CmbShuHukuUmu.TabIndex = 267
        Me.CmbShuHukuUmu.Text = "Combo1"
        '
        'Label27
        '
        Me.Label27.BackColor = System.Drawing.SystemColors.Control
        Me.Label27.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label27.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label27.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label27.Location = New System.Drawing.Point(160, 451)
        Me.Label27.Name = "Label27"
        Me.Label27.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label27.Size = New System.Drawing.Size(80, 20)
        Me.Label27.TabIndex = 268
        Me.Label27.Text = "修復歴"
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'fSalecar
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(772, 486)
        Me.Controls.Add(Me.CmbShuHukuUmu)
        Me.Controls.Add(Me.Label27)
        Me.Controls.Add(Me.CmdGetShadaiHead)
        Me.Controls.Add(Me.Label30)
        Me.Controls.Add(Me.Label31)
        Me.Controls.Add(Me.CmdCancel)
        Me.Controls.Add(Me.Label28)
        Me.Controls.Add(Me.CmbHaikiryoUnit)
        Me.Controls.Add(Me.CmbRikuunKyoku)
        Me.Controls.Add(Me.CmbTenkenboUmu)
        Me.Controls.Add(Me.CmbSiyoKubun)
        Me.Controls.Add(Me.txtShadaiBango)
        Me.Controls.Add(Me.txtNumber2)
        Me.Controls.Add(Me.txtNumberKigo)
        Me.Controls.Add(Me.txtNumber1)
        Me.Controls.Add(Me.txtJidoushaShtokuTaxkin)
        Me.Controls.Add(Me.txtKatashiki)
        Me.Controls.Add(Me.CmbHensokuki)
        Me.Controls.Add(Me.txtSobihin)
        Me.Controls.Add(Me.txtDoor)
        Me.Controls.Add(Me.txtCarShamei)
        Me.Controls.Add(Me.txtCarShashu)
        Me.Controls.Add(Me.txtGrade)
        Me.Controls.Add(Me.txtHaikiryo)
        Me.Controls.Add(Me.txtNenshiki_Katashiki)
        Me.Controls.Add(Me.txtColor)
        Me.Controls.Add(Me.txtShakenYukoKigen)
        Me.Controls.Add(Me.txtSokoKyori)
        Me.Controls.Add(Me.txtSharyoHontaiKin)
        Me.Controls.Add(Me.CmbGengo)
        Me.Controls.Add(Me.CmbShinChuKbn)
        Me.Controls.Add(Me.CmdExit)
        Me.Controls.Add(Me.Label26)
        Me.Controls.Add(Me.Label24)
        Me.Controls.Add(Me.Label23)
        Me.Controls.Add(Me.Label22)
        Me.Controls.Add(Me.Label21)
        Me.Controls.Add(Me.Label20)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.lblShutokuzeiName)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Label25)
        Me.Controls.Add(Me.Label36)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Location = New System.Drawing.Point(4, 23)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "fSalecar"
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
