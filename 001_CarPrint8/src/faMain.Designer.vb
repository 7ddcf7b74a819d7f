<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class faMain
    Inherits System.Windows.Forms.Form

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    Private components As System.ComponentModel.IContainer

    'お客様・日付
    Friend WithEvents txtCustomerName As New TextBox
    Friend WithEvents txtCustomerPostNo As New TextBox
    Friend WithEvents CmdPostNo As New Button
    Friend WithEvents txtCustomerAdress1 As New TextBox
    Friend WithEvents txtCustomerAdress2 As New TextBox
    Friend WithEvents txtCustomerTel As New TextBox
    Friend WithEvents txtCustomerFax As New TextBox
    Friend WithEvents txtDateEsimate As New TextBox
    Friend WithEvents txtDateOrder As New TextBox
    Friend WithEvents txtDateDelivery As New TextBox
    '販売車両
    Friend WithEvents txtCarShamei As New TextBox
    Friend WithEvents txtCarShashu As New TextBox
    Friend WithEvents txtGrade As New TextBox
    Friend WithEvents txtColor As New TextBox
    Friend WithEvents CmbGengo As New ComboBox
    Friend WithEvents txtNenshikiKatashiki As New TextBox
    Friend WithEvents txtHaikiryo As New TextBox
    Friend WithEvents CmbHaikiryoUnit As New ComboBox
    Friend WithEvents txtSokoKyori As New TextBox
    Friend WithEvents txtShakenLimitDate As New TextBox
    Friend WithEvents CmbShinChuKbnNm As New ComboBox
    Friend WithEvents txtShinChuKbn As New TextBox
    Friend WithEvents txtBiko As New TextBox
    '金額
    Friend WithEvents txtSharyoHontaiKakaku As New TextBox
    Friend WithEvents txtYobi1Money As New TextBox
    Friend WithEvents lblSahryoHontaiKazeiTaishoGaku As New Label
    Friend WithEvents txtSharyoHontaiTaxRitsu As New TextBox
    Friend WithEvents lblSharyoHontaiTaxKin As New Label
    Friend WithEvents lblFuzokuKin As New Label
    Friend WithEvents lblFuzokuTaxRitsu As New Label
    Friend WithEvents lblFuzokuTaxKin As New Label
    Friend WithEvents lblFuzokuTokubetsuKin As New Label
    Friend WithEvents lblFuzokuTokubetsuTaxRitsu As New Label
    Friend WithEvents lblFuzokuTokubetsuTaxKin As New Label
    Friend WithEvents txtYobi2Nm As New TextBox
    Friend WithEvents txtYobi2Money As New TextBox
    Friend WithEvents txtYobi2TaxRitsu As New TextBox
    Friend WithEvents lblYobi2TaxKin As New Label
    Friend WithEvents lblGenkinHanbaiKinKei As New Label
    Friend WithEvents lblShohiyouKazeiKinKei As New Label
    Friend WithEvents lblShohiyouKazeiTaxRitsu As New Label
    Friend WithEvents lblShohiyouKazeiTaxKin As New Label
    Friend WithEvents lblShohiyouHiKazeiKinKei As New Label
    Friend WithEvents lblShitadoriCarTax As New Label
    Friend WithEvents txtShitadorishaTaxRitsu As New TextBox
    Friend WithEvents lblTaxKinAllKei As New Label
    Friend WithEvents Label52 As New Label
    Friend WithEvents lblSogokeiKin As New Label
    Friend WithEvents lblSogokeiZeikomiKin As New Label
    Friend WithEvents lblTaxKbn As New Label
    Friend WithEvents lblTaxInfo As New Label
    'お支払い
    Friend WithEvents txtPayMousikomiKin As New TextBox
    Friend WithEvents txtDateRequest As New TextBox
    Friend WithEvents txtPayGenkin As New TextBox
    Friend WithEvents txtPayShitadoriCarKin As New TextBox
    Friend WithEvents lblPayAtamaKin As New Label
    Friend WithEvents lblPayKappuKin As New Label
    Friend WithEvents lblPayTotalKin As New Label
    Friend WithEvents lblPayOverOrMinus As New Label
    Friend WithEvents lblPayKafuzoku As New Label
    Friend WithEvents CmdNebikiShiharaigaku As New Button
    Friend WithEvents CmdNebikiShitadori As New Button
    Friend WithEvents txtGoyosanKin As New TextBox
    Friend WithEvents lblYosanKafusoku As New Label
    Friend WithEvents lblKafusoku As New Label
    Friend WithEvents CmdNebikiYosan As New Button
    Friend WithEvents txtLicenseInfo As New TextBox
    '各画面
    Friend WithEvents CmdSalecar As New Button
    Friend WithEvents CmdShokeihi As New Button
    Friend WithEvents CmdTradein As New Button
    Friend WithEvents OpenFileDialog1 As New OpenFileDialog
    Friend WithEvents SaveFileDialog1 As New SaveFileDialog
    'メニュー
    Friend WithEvents MenuStrip1 As New MenuStrip
    Friend WithEvents mFile As New ToolStripMenuItem("ファイル(&F)")
    Friend WithEvents mFileNew As New ToolStripMenuItem("新規作成(&N)")
    Friend WithEvents mFileOpen As New ToolStripMenuItem("開く(&O)...")
    Friend WithEvents mFileSave As New ToolStripMenuItem("保存(&S)...")
    Friend WithEvents mFilePrintEstimate As New ToolStripMenuItem("見積書印刷(&P)")
    Friend WithEvents mFilePrintOrder As New ToolStripMenuItem("注文書印刷(&R)")
    Friend WithEvents mFileRegist As New ToolStripMenuItem("ライセンスファイル更新(&L)...")
    Friend WithEvents mFileExit As New ToolStripMenuItem("終了(&X)")
    Friend WithEvents mSetEtc As New ToolStripMenuItem("各種設定(&M)")

    ' 見出しの左に置く。InWidth は入力欄・表示欄の幅
    Private Sub S_Place(ByVal InCaption As String, ByVal InControl As Control, ByVal InX As Integer, ByVal InY As Integer, ByVal InWidth As Integer)
        If InCaption <> "" Then
            Me.Controls.Add(New Label With {.Text = InCaption, .Location = New Point(InX, InY + 3), .AutoSize = True})
        End If
        InControl.Location = New Point(InX + 110, InY)
        InControl.Width = InWidth
        If TypeOf InControl Is Label Then
            InControl.Height = 21
            InControl.Text = "0"
            CType(InControl, Label).BorderStyle = BorderStyle.Fixed3D
            CType(InControl, Label).TextAlign = ContentAlignment.MiddleRight
        End If
        Me.Controls.Add(InControl)
    End Sub

    ' 右隣に置く
    Private Sub S_PlaceNext(ByVal InControl As Control, ByVal InBefore As Control, ByVal InWidth As Integer)
        S_Place("", InControl, InBefore.Right + 4 - 110, InBefore.Top, InWidth)
    End Sub

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.SuspendLayout()

        Me.MenuStrip1.Items.AddRange(New ToolStripItem() {mFile, mSetEtc})
        Me.mFile.DropDownItems.AddRange(New ToolStripItem() {mFileNew, mFileOpen, mFileSave, New ToolStripSeparator, mFilePrintEstimate, mFilePrintOrder, New ToolStripSeparator, mFileRegist, New ToolStripSeparator, mFileExit})
        ' 設定画面：項目名は Module1.P_MentenanceStart が受け取る名前
        For Each StrItem As String In New String() {"mSetEtcMyName:自社情報設定(&A)", "mSetEtcLoan:割賦手数料設定(&B)", "mSetEtcStaff:担当者設定(&C)", "mSetEtcFuzoku:付属品設定(&D)", "mSetEtcShokeihi:諸経費既定値設定(&E)", "mSetEtcTaxSet:消費税設定(&F)", "mSetEtcJibaiSet:自賠責データ更新(&G)", "mSetEtcSetRikuunkyoku:陸運局設定(&H)", "mSetEtcSetHensokuki:変速器設定(&I)", "mSetEtcSetNiniShurui:任意保険種類設定(&J)", "mSetEtcSetNiniNenrei:任意保険運転者限定種類設定(&K)", "mSetEtcSetSobihin:装備品種類設定(&L)", "mSetEtcSetHaikiryoUnit:排気量単位設定(&M)", "mSetEtcSetCarName:車名設定(&N)", "mSetEtcSetCarKindName:車種設定(&O)", "mSetEtcSetDefault:初期値等設定(&0)"}
            Dim ObjItem As New ToolStripMenuItem(StrItem.Split(":"c)(1)) With {.Name = StrItem.Split(":"c)(0)}
            AddHandler ObjItem.Click, AddressOf MenuSetEtc_Click
            Me.mSetEtc.DropDownItems.Add(ObjItem)
        Next
        Me.Controls.Add(Me.MenuStrip1)
        Me.MainMenuStrip = Me.MenuStrip1

        '左列：お客様・日付・販売車両
        S_Place("お客様名", txtCustomerName, 10, 35, 200)
        S_Place("郵便番号", txtCustomerPostNo, 10, 60, 80)
        CmdPostNo.Text = "住所検索"
        S_PlaceNext(CmdPostNo, txtCustomerPostNo, 80)
        S_Place("住所１", txtCustomerAdress1, 10, 85, 200)
        S_Place("住所２", txtCustomerAdress2, 10, 110, 200)
        S_Place("電話番号", txtCustomerTel, 10, 135, 120)
        S_Place("FAX番号", txtCustomerFax, 10, 160, 120)
        S_Place("見積日付", txtDateEsimate, 10, 190, 100)
        S_Place("注文日付", txtDateOrder, 10, 215, 100)
        S_Place("納車希望日", txtDateDelivery, 10, 240, 100)
        CmdSalecar.Text = "販売車両..."
        S_Place("", CmdSalecar, 10, 270, 100)
        S_Place("新車/中古車", CmbShinChuKbnNm, 10, 300, 100)
        S_PlaceNext(txtShinChuKbn, CmbShinChuKbnNm, 30)
        txtShinChuKbn.Visible = False
        S_Place("車名", txtCarShamei, 10, 325, 200)
        S_Place("車種", txtCarShashu, 10, 350, 200)
        S_Place("グレード", txtGrade, 10, 375, 200)
        S_Place("塗色", txtColor, 10, 400, 200)
        S_Place("年式", CmbGengo, 10, 425, 70)
        S_PlaceNext(txtNenshikiKatashiki, CmbGengo, 50)
        S_Place("排気量", txtHaikiryo, 10, 450, 70)
        S_PlaceNext(CmbHaikiryoUnit, txtHaikiryo, 60)
        S_Place("走行距離(km)", txtSokoKyori, 10, 475, 100)
        S_Place("車検満了日", txtShakenLimitDate, 10, 500, 100)
        S_Place("備考", txtBiko, 10, 530, 200)
        txtBiko.Multiline = True
        txtBiko.Height = 60

        '中列：金額
        S_Place("車両本体価格", txtSharyoHontaiKakaku, 340, 35, 100)
        S_Place("値引き", txtYobi1Money, 340, 60, 100)
        S_Place("課税対象額", lblSahryoHontaiKazeiTaishoGaku, 340, 85, 100)
        S_Place("税率(%) / 消費税", txtSharyoHontaiTaxRitsu, 340, 110, 40)
        S_PlaceNext(lblSharyoHontaiTaxKin, txtSharyoHontaiTaxRitsu, 80)
        S_Place("付属品", lblFuzokuKin, 340, 140, 100)
        S_Place("税率(%) / 消費税", lblFuzokuTaxRitsu, 340, 165, 40)
        S_PlaceNext(lblFuzokuTaxKin, lblFuzokuTaxRitsu, 80)
        S_Place("特別仕様", lblFuzokuTokubetsuKin, 340, 195, 100)
        S_Place("税率(%) / 消費税", lblFuzokuTokubetsuTaxRitsu, 340, 220, 40)
        S_PlaceNext(lblFuzokuTokubetsuTaxKin, lblFuzokuTokubetsuTaxRitsu, 80)
        S_Place("予備(名称)", txtYobi2Nm, 340, 250, 100)
        S_PlaceNext(txtYobi2Money, txtYobi2Nm, 80)
        S_Place("税率(%) / 消費税", txtYobi2TaxRitsu, 340, 275, 40)
        S_PlaceNext(lblYobi2TaxKin, txtYobi2TaxRitsu, 80)
        S_Place("現金販売価格", lblGenkinHanbaiKinKei, 340, 305, 100)
        CmdShokeihi.Text = "諸費用..."
        S_Place("", CmdShokeihi, 340, 335, 100)
        S_Place("諸費用(課税)", lblShohiyouKazeiKinKei, 340, 365, 100)
        S_Place("税率(%) / 消費税", lblShohiyouKazeiTaxRitsu, 340, 390, 40)
        S_PlaceNext(lblShohiyouKazeiTaxKin, lblShohiyouKazeiTaxRitsu, 80)
        S_Place("諸費用(非課税)", lblShohiyouHiKazeiKinKei, 340, 415, 100)
        S_Place("下取車消費税", lblShitadoriCarTax, 340, 445, 100)
        S_Place("下取車税率(%)", txtShitadorishaTaxRitsu, 340, 470, 40)
        txtShitadorishaTaxRitsu.ReadOnly = True
        S_Place("消費税合計", lblTaxKinAllKei, 340, 500, 100)
        Label52.Location = New Point(340, 528)
        Label52.AutoSize = True
        Label52.Text = "税抜価格計"
        Me.Controls.Add(Label52)
        S_Place("", lblSogokeiKin, 340, 525, 100)
        S_Place("お支払総額", lblSogokeiZeikomiKin, 340, 550, 100)
        S_Place("", lblTaxKbn, 340, 580, 100)
        lblTaxKbn.BorderStyle = BorderStyle.None
        lblTaxKbn.TextAlign = ContentAlignment.MiddleLeft
        lblTaxInfo.Location = New Point(10, 610)
        lblTaxInfo.AutoSize = True
        Me.Controls.Add(lblTaxInfo)

        '右列：お支払い・ご予算
        S_Place("申込金", txtPayMousikomiKin, 680, 35, 100)
        S_Place("申込金日付", txtDateRequest, 680, 60, 100)
        S_Place("現金", txtPayGenkin, 680, 85, 100)
        CmdTradein.Text = "下取車..."
        S_Place("", CmdTradein, 680, 110, 100)
        S_Place("下取車価格", txtPayShitadoriCarKin, 680, 135, 100)
        S_Place("頭金計", lblPayAtamaKin, 680, 165, 100)
        S_Place("割賦元金", lblPayKappuKin, 680, 190, 100)
        S_Place("お支払合計", lblPayTotalKin, 680, 215, 100)
        S_Place("過不足額", lblPayOverOrMinus, 680, 240, 100)
        S_PlaceNext(lblPayKafuzoku, lblPayOverOrMinus, 40)
        lblPayKafuzoku.Text = ""
        lblPayKafuzoku.TextAlign = ContentAlignment.MiddleCenter
        lblPayKafuzoku.ForeColor = Color.White
        CmdNebikiShiharaigaku.Text = "支払額で値引"
        S_Place("", CmdNebikiShiharaigaku, 680, 265, 100)
        CmdNebikiShitadori.Text = "下取車で調整"
        S_Place("", CmdNebikiShitadori, 680, 290, 100)
        S_Place("ご予算", txtGoyosanKin, 680, 325, 100)
        S_Place("予算過不足額", lblYosanKafusoku, 680, 350, 100)
        S_PlaceNext(lblKafusoku, lblYosanKafusoku, 40)
        lblKafusoku.Text = ""
        lblKafusoku.TextAlign = ContentAlignment.MiddleCenter
        lblKafusoku.ForeColor = Color.White
        CmdNebikiYosan.Text = "予算で値引"
        S_Place("", CmdNebikiYosan, 680, 375, 100)
        txtLicenseInfo.Location = New Point(940, 35)
        txtLicenseInfo.Width = 30
        Me.Controls.Add(txtLicenseInfo)
        txtLicenseInfo.Multiline = True
        txtLicenseInfo.ReadOnly = True
        txtLicenseInfo.Height = 300

        Me.AutoScaleMode = AutoScaleMode.None
        Me.ClientSize = New Size(980, 640)
        Me.KeyPreview = True
        Me.Name = "faMain"
        Me.Text = "カープリント８"
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub

End Class
