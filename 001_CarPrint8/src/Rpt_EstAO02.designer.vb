Partial Public Class Rpt_EstAO02
    Inherits DataDynamics.ActiveReports.ActiveReport3

    'NOTE: The following procedure is required by the ActiveReports Designer
    'It can be modified using the ActiveReports Designer.
    'Do not modify it using the code editor.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        MyBase.Dispose(disposing)
    End Sub
    Private WithEvents PageHeader As DataDynamics.ActiveReports.PageHeader
    Private WithEvents Detail As DataDynamics.ActiveReports.Detail
    Private WithEvents PageFooter As DataDynamics.ActiveReports.PageFooter

    ' レイアウト（位置・大きさはインチ）。値のラベルを埋める順に並べ、付属品・特別仕様の明細は表にする
    Private Sub InitializeComponent()
        Me.PageHeader = New DataDynamics.ActiveReports.PageHeader With {.Height = 0.5F}
        Me.Detail = New DataDynamics.ActiveReports.Detail With {.Height = 9.89F}
        Me.PageFooter = New DataDynamics.ActiveReports.PageFooter With {.Height = 0.2F}
        Me.labelHyoukabanInfo = New DataDynamics.ActiveReports.Label With {.Name = "labelHyoukabanInfo", .Text = "評価版", .Font = New Font(FontFamily.GenericSansSerif, 20.0F, FontStyle.Bold), .Alignment = DataDynamics.ActiveReports.TextAlignment.Center, .Left = 2.00F, .Top = 0.00F, .Width = 4.00F, .Height = 0.40F}
        Me.lblHokenryoView4 = New DataDynamics.ActiveReports.Label With {.Name = "lblHokenryoView4", .Left = 0.05F, .Top = 0.00F, .Width = 1.85F, .Height = 0.18F}
        Me.lblHemo = New DataDynamics.ActiveReports.Label With {.Name = "lblHemo", .Left = 1.95F, .Top = 0.00F, .Width = 1.85F, .Height = 0.18F}
        Me.lblUserName1 = New DataDynamics.ActiveReports.Label With {.Name = "lblUserName1", .Left = 3.85F, .Top = 0.00F, .Width = 1.85F, .Height = 0.18F}
        Me.lblUserName2 = New DataDynamics.ActiveReports.Label With {.Name = "lblUserName2", .Left = 5.75F, .Top = 0.00F, .Width = 1.85F, .Height = 0.18F}
        Me.lblUserAdress1 = New DataDynamics.ActiveReports.Label With {.Name = "lblUserAdress1", .Left = 0.05F, .Top = 0.19F, .Width = 1.85F, .Height = 0.18F}
        Me.lblUserTelFax = New DataDynamics.ActiveReports.Label With {.Name = "lblUserTelFax", .Left = 1.95F, .Top = 0.19F, .Width = 1.85F, .Height = 0.18F}
        Me.lblPrintDate = New DataDynamics.ActiveReports.Label With {.Name = "lblPrintDate", .Left = 3.85F, .Top = 0.19F, .Width = 1.85F, .Height = 0.18F}
        Me.lblName = New DataDynamics.ActiveReports.Label With {.Name = "lblName", .Left = 5.75F, .Top = 0.19F, .Width = 1.85F, .Height = 0.18F}
        Me.lblAdress = New DataDynamics.ActiveReports.Label With {.Name = "lblAdress", .Left = 0.05F, .Top = 0.38F, .Width = 1.85F, .Height = 0.18F}
        Me.lblTel = New DataDynamics.ActiveReports.Label With {.Name = "lblTel", .Left = 1.95F, .Top = 0.38F, .Width = 1.85F, .Height = 0.18F}
        Me.lblKiboNokiDay1 = New DataDynamics.ActiveReports.Label With {.Name = "lblKiboNokiDay1", .Left = 3.85F, .Top = 0.38F, .Width = 1.85F, .Height = 0.18F}
        Me.lblKiboNokiDay2 = New DataDynamics.ActiveReports.Label With {.Name = "lblKiboNokiDay2", .Left = 5.75F, .Top = 0.38F, .Width = 1.85F, .Height = 0.18F}
        Me.lblKiboNokiDay3 = New DataDynamics.ActiveReports.Label With {.Name = "lblKiboNokiDay3", .Left = 0.05F, .Top = 0.57F, .Width = 1.85F, .Height = 0.18F}
        Me.lblOrderDay1 = New DataDynamics.ActiveReports.Label With {.Name = "lblOrderDay1", .Left = 1.95F, .Top = 0.57F, .Width = 1.85F, .Height = 0.18F}
        Me.lblOrderDay2 = New DataDynamics.ActiveReports.Label With {.Name = "lblOrderDay2", .Left = 3.85F, .Top = 0.57F, .Width = 1.85F, .Height = 0.18F}
        Me.lblOrderDay3 = New DataDynamics.ActiveReports.Label With {.Name = "lblOrderDay3", .Left = 5.75F, .Top = 0.57F, .Width = 1.85F, .Height = 0.18F}
        Me.lblTaxKbn = New DataDynamics.ActiveReports.Label With {.Name = "lblTaxKbn", .Left = 0.05F, .Top = 0.76F, .Width = 1.85F, .Height = 0.18F}
        Me.lblOrderNo = New DataDynamics.ActiveReports.Label With {.Name = "lblOrderNo", .Left = 1.95F, .Top = 0.76F, .Width = 1.85F, .Height = 0.18F}
        Me.lblShinChuuKbn = New DataDynamics.ActiveReports.Label With {.Name = "lblShinChuuKbn", .Left = 3.85F, .Top = 0.76F, .Width = 1.85F, .Height = 0.18F}
        Me.lblBiko2 = New DataDynamics.ActiveReports.Label With {.Name = "lblBiko2", .Left = 5.75F, .Top = 0.76F, .Width = 1.85F, .Height = 0.18F}
        Me.lblCarName = New DataDynamics.ActiveReports.Label With {.Name = "lblCarName", .Left = 0.05F, .Top = 0.95F, .Width = 1.85F, .Height = 0.18F}
        Me.lblGrade = New DataDynamics.ActiveReports.Label With {.Name = "lblGrade", .Left = 1.95F, .Top = 0.95F, .Width = 1.85F, .Height = 0.18F}
        Me.lblKatashiki = New DataDynamics.ActiveReports.Label With {.Name = "lblKatashiki", .Left = 3.85F, .Top = 0.95F, .Width = 1.85F, .Height = 0.18F}
        Me.lblDoor = New DataDynamics.ActiveReports.Label With {.Name = "lblDoor", .Left = 5.75F, .Top = 0.95F, .Width = 1.85F, .Height = 0.18F}
        Me.lblHaikiryo = New DataDynamics.ActiveReports.Label With {.Name = "lblHaikiryo", .Left = 0.05F, .Top = 1.14F, .Width = 1.85F, .Height = 0.18F}
        Me.lblHensokuki = New DataDynamics.ActiveReports.Label With {.Name = "lblHensokuki", .Left = 1.95F, .Top = 1.14F, .Width = 1.85F, .Height = 0.18F}
        Me.lblTorokuNo = New DataDynamics.ActiveReports.Label With {.Name = "lblTorokuNo", .Left = 3.85F, .Top = 1.14F, .Width = 1.85F, .Height = 0.18F}
        Me.lblShiyou = New DataDynamics.ActiveReports.Label With {.Name = "lblShiyou", .Left = 5.75F, .Top = 1.14F, .Width = 1.85F, .Height = 0.18F}
        Me.lblTenkenBo = New DataDynamics.ActiveReports.Label With {.Name = "lblTenkenBo", .Left = 0.05F, .Top = 1.33F, .Width = 1.85F, .Height = 0.18F}
        Me.lblShuHukuReki = New DataDynamics.ActiveReports.Label With {.Name = "lblShuHukuReki", .Left = 1.95F, .Top = 1.33F, .Width = 1.85F, .Height = 0.18F}
        Me.lblShuText = New DataDynamics.ActiveReports.Label With {.Name = "lblShuText", .Left = 3.85F, .Top = 1.33F, .Width = 1.85F, .Height = 0.18F}
        Me.lblNenshiki = New DataDynamics.ActiveReports.Label With {.Name = "lblNenshiki", .Left = 5.75F, .Top = 1.33F, .Width = 1.85F, .Height = 0.18F}
        Me.lblShadaiBango = New DataDynamics.ActiveReports.Label With {.Name = "lblShadaiBango", .Left = 0.05F, .Top = 1.52F, .Width = 1.85F, .Height = 0.18F}
        Me.lblSokoKyori = New DataDynamics.ActiveReports.Label With {.Name = "lblSokoKyori", .Left = 1.95F, .Top = 1.52F, .Width = 1.85F, .Height = 0.18F}
        Me.lblColor = New DataDynamics.ActiveReports.Label With {.Name = "lblColor", .Left = 3.85F, .Top = 1.52F, .Width = 1.85F, .Height = 0.18F}
        Me.lblShakenbi1 = New DataDynamics.ActiveReports.Label With {.Name = "lblShakenbi1", .Left = 5.75F, .Top = 1.52F, .Width = 1.85F, .Height = 0.18F}
        Me.lblShakenbi2 = New DataDynamics.ActiveReports.Label With {.Name = "lblShakenbi2", .Left = 0.05F, .Top = 1.71F, .Width = 1.85F, .Height = 0.18F}
        Me.lblShakenbi3 = New DataDynamics.ActiveReports.Label With {.Name = "lblShakenbi3", .Left = 1.95F, .Top = 1.71F, .Width = 1.85F, .Height = 0.18F}
        Me.lblGenkinInfo = New DataDynamics.ActiveReports.Label With {.Name = "lblGenkinInfo", .Left = 3.85F, .Top = 1.71F, .Width = 1.85F, .Height = 0.18F}
        Me.lblTaxInfo = New DataDynamics.ActiveReports.Label With {.Name = "lblTaxInfo", .Left = 5.75F, .Top = 1.71F, .Width = 1.85F, .Height = 0.18F}
        Me.lblSharyoHontaiKakaku = New DataDynamics.ActiveReports.Label With {.Name = "lblSharyoHontaiKakaku", .Left = 0.05F, .Top = 1.90F, .Width = 1.85F, .Height = 0.18F, .Alignment = DataDynamics.ActiveReports.TextAlignment.Right}
        Me.lblNebiki = New DataDynamics.ActiveReports.Label With {.Name = "lblNebiki", .Left = 1.95F, .Top = 1.90F, .Width = 1.85F, .Height = 0.18F}
        Me.lblHontaiNebiki = New DataDynamics.ActiveReports.Label With {.Name = "lblHontaiNebiki", .Left = 3.85F, .Top = 1.90F, .Width = 1.85F, .Height = 0.18F}
        Me.lblKazeitaishoRitsu = New DataDynamics.ActiveReports.Label With {.Name = "lblKazeitaishoRitsu", .Left = 5.75F, .Top = 1.90F, .Width = 1.85F, .Height = 0.18F, .Alignment = DataDynamics.ActiveReports.TextAlignment.Right}
        Me.lblKazeiTaishoGaku = New DataDynamics.ActiveReports.Label With {.Name = "lblKazeiTaishoGaku", .Left = 0.05F, .Top = 2.09F, .Width = 1.85F, .Height = 0.18F, .Alignment = DataDynamics.ActiveReports.TextAlignment.Right}
        Me.lblKazeiTaishoTax = New DataDynamics.ActiveReports.Label With {.Name = "lblKazeiTaishoTax", .Left = 1.95F, .Top = 2.09F, .Width = 1.85F, .Height = 0.18F, .Alignment = DataDynamics.ActiveReports.TextAlignment.Right}
        Me.lblHontaiTotalTax = New DataDynamics.ActiveReports.Label With {.Name = "lblHontaiTotalTax", .Left = 3.85F, .Top = 2.09F, .Width = 1.85F, .Height = 0.18F, .Alignment = DataDynamics.ActiveReports.TextAlignment.Right}
        Me.lblFuzokuhinRitsu = New DataDynamics.ActiveReports.Label With {.Name = "lblFuzokuhinRitsu", .Left = 5.75F, .Top = 2.09F, .Width = 1.85F, .Height = 0.18F, .Alignment = DataDynamics.ActiveReports.TextAlignment.Right}
        Me.lblFuzokuhin = New DataDynamics.ActiveReports.Label With {.Name = "lblFuzokuhin", .Left = 0.05F, .Top = 2.28F, .Width = 1.85F, .Height = 0.18F}
        Me.lblFuzokuhinTax = New DataDynamics.ActiveReports.Label With {.Name = "lblFuzokuhinTax", .Left = 1.95F, .Top = 2.28F, .Width = 1.85F, .Height = 0.18F, .Alignment = DataDynamics.ActiveReports.TextAlignment.Right}
        Me.lblTokubetsuShiyouRitsu = New DataDynamics.ActiveReports.Label With {.Name = "lblTokubetsuShiyouRitsu", .Left = 3.85F, .Top = 2.28F, .Width = 1.85F, .Height = 0.18F, .Alignment = DataDynamics.ActiveReports.TextAlignment.Right}
        Me.lblTokubetsu = New DataDynamics.ActiveReports.Label With {.Name = "lblTokubetsu", .Left = 5.75F, .Top = 2.28F, .Width = 1.85F, .Height = 0.18F}
        Me.lblTokubetsuTax = New DataDynamics.ActiveReports.Label With {.Name = "lblTokubetsuTax", .Left = 0.05F, .Top = 2.47F, .Width = 1.85F, .Height = 0.18F, .Alignment = DataDynamics.ActiveReports.TextAlignment.Right}
        Me.lblHontaiYobi = New DataDynamics.ActiveReports.Label With {.Name = "lblHontaiYobi", .Left = 1.95F, .Top = 2.47F, .Width = 1.85F, .Height = 0.18F}
        Me.lblHontaiYobiMoney = New DataDynamics.ActiveReports.Label With {.Name = "lblHontaiYobiMoney", .Left = 3.85F, .Top = 2.47F, .Width = 1.85F, .Height = 0.18F, .Alignment = DataDynamics.ActiveReports.TextAlignment.Right}
        Me.lblHontaiYobiMoneyTax = New DataDynamics.ActiveReports.Label With {.Name = "lblHontaiYobiMoneyTax", .Left = 5.75F, .Top = 2.47F, .Width = 1.85F, .Height = 0.18F, .Alignment = DataDynamics.ActiveReports.TextAlignment.Right}
        Me.lblHontaiTotal = New DataDynamics.ActiveReports.Label With {.Name = "lblHontaiTotal", .Left = 0.05F, .Top = 2.66F, .Width = 1.85F, .Height = 0.18F, .Alignment = DataDynamics.ActiveReports.TextAlignment.Right}
        Me.lblKensaTorokuHiyou = New DataDynamics.ActiveReports.Label With {.Name = "lblKensaTorokuHiyou", .Left = 1.95F, .Top = 2.66F, .Width = 1.85F, .Height = 0.18F}
        Me.lblShakoShomei = New DataDynamics.ActiveReports.Label With {.Name = "lblShakoShomei", .Left = 3.85F, .Top = 2.66F, .Width = 1.85F, .Height = 0.18F}
        Me.lblNoshahiyou = New DataDynamics.ActiveReports.Label With {.Name = "lblNoshahiyou", .Left = 5.75F, .Top = 2.66F, .Width = 1.85F, .Height = 0.18F}
        Me.lblShitadoritetuduki = New DataDynamics.ActiveReports.Label With {.Name = "lblShitadoritetuduki", .Left = 0.05F, .Top = 2.85F, .Width = 1.85F, .Height = 0.18F}
        Me.lblShitadorisateiryou = New DataDynamics.ActiveReports.Label With {.Name = "lblShitadorisateiryou", .Left = 1.95F, .Top = 2.85F, .Width = 1.85F, .Height = 0.18F}
        Me.lblKazeiYobiM1 = New DataDynamics.ActiveReports.Label With {.Name = "lblKazeiYobiM1", .Left = 3.85F, .Top = 2.85F, .Width = 1.85F, .Height = 0.18F}
        Me.lblKazeiYobiN1 = New DataDynamics.ActiveReports.Label With {.Name = "lblKazeiYobiN1", .Left = 5.75F, .Top = 2.85F, .Width = 1.85F, .Height = 0.18F}
        Me.lblKazeiYobiN2 = New DataDynamics.ActiveReports.Label With {.Name = "lblKazeiYobiN2", .Left = 0.05F, .Top = 3.04F, .Width = 1.85F, .Height = 0.18F}
        Me.lblKazeiYobiM2 = New DataDynamics.ActiveReports.Label With {.Name = "lblKazeiYobiM2", .Left = 1.95F, .Top = 3.04F, .Width = 1.85F, .Height = 0.18F}
        Me.lblKazeiYobiN3 = New DataDynamics.ActiveReports.Label With {.Name = "lblKazeiYobiN3", .Left = 3.85F, .Top = 3.04F, .Width = 1.85F, .Height = 0.18F}
        Me.lblKazeiYobiM3 = New DataDynamics.ActiveReports.Label With {.Name = "lblKazeiYobiM3", .Left = 5.75F, .Top = 3.04F, .Width = 1.85F, .Height = 0.18F}
        Me.lblKazeiYobiN4 = New DataDynamics.ActiveReports.Label With {.Name = "lblKazeiYobiN4", .Left = 0.05F, .Top = 3.23F, .Width = 1.85F, .Height = 0.18F}
        Me.lblKazeiYobiM4 = New DataDynamics.ActiveReports.Label With {.Name = "lblKazeiYobiM4", .Left = 1.95F, .Top = 3.23F, .Width = 1.85F, .Height = 0.18F}
        Me.lblKazeiTax = New DataDynamics.ActiveReports.Label With {.Name = "lblKazeiTax", .Left = 3.85F, .Top = 3.23F, .Width = 1.85F, .Height = 0.18F, .Alignment = DataDynamics.ActiveReports.TextAlignment.Right}
        Me.lblShokeihiKazeiTax = New DataDynamics.ActiveReports.Label With {.Name = "lblShokeihiKazeiTax", .Left = 5.75F, .Top = 3.23F, .Width = 1.85F, .Height = 0.18F, .Alignment = DataDynamics.ActiveReports.TextAlignment.Right}
        Me.lblShokeihiKazeiMoney = New DataDynamics.ActiveReports.Label With {.Name = "lblShokeihiKazeiMoney", .Left = 0.05F, .Top = 3.42F, .Width = 1.85F, .Height = 0.18F, .Alignment = DataDynamics.ActiveReports.TextAlignment.Right}
        Me.lblJidoshaZeiMonth = New DataDynamics.ActiveReports.Label With {.Name = "lblJidoshaZeiMonth", .Left = 1.95F, .Top = 3.42F, .Width = 1.85F, .Height = 0.18F}
        Me.lblJisoshaZei = New DataDynamics.ActiveReports.Label With {.Name = "lblJisoshaZei", .Left = 3.85F, .Top = 3.42F, .Width = 1.85F, .Height = 0.18F}
        Me.lblJidoshaShutokuZei = New DataDynamics.ActiveReports.Label With {.Name = "lblJidoshaShutokuZei", .Left = 5.75F, .Top = 3.42F, .Width = 1.85F, .Height = 0.18F}
        Me.lblJidoshaJuryoZei = New DataDynamics.ActiveReports.Label With {.Name = "lblJidoshaJuryoZei", .Left = 0.05F, .Top = 3.61F, .Width = 1.85F, .Height = 0.18F}
        Me.lblShitadoriMinouZei = New DataDynamics.ActiveReports.Label With {.Name = "lblShitadoriMinouZei", .Left = 1.95F, .Top = 3.61F, .Width = 1.85F, .Height = 0.18F}
        Me.lblJidoshaShozeiTotal = New DataDynamics.ActiveReports.Label With {.Name = "lblJidoshaShozeiTotal", .Left = 3.85F, .Top = 3.61F, .Width = 1.85F, .Height = 0.18F, .Alignment = DataDynamics.ActiveReports.TextAlignment.Right}
        Me.lblJibaiseki = New DataDynamics.ActiveReports.Label With {.Name = "lblJibaiseki", .Left = 5.75F, .Top = 3.61F, .Width = 1.85F, .Height = 0.18F}
        Me.lblNini = New DataDynamics.ActiveReports.Label With {.Name = "lblNini", .Left = 0.05F, .Top = 3.80F, .Width = 1.85F, .Height = 0.18F}
        Me.lblJAF = New DataDynamics.ActiveReports.Label With {.Name = "lblJAF", .Left = 1.95F, .Top = 3.80F, .Width = 1.85F, .Height = 0.18F}
        Me.lblAzukariKensaToroku = New DataDynamics.ActiveReports.Label With {.Name = "lblAzukariKensaToroku", .Left = 3.85F, .Top = 3.80F, .Width = 1.85F, .Height = 0.18F}
        Me.lblAzukariShakoShomei = New DataDynamics.ActiveReports.Label With {.Name = "lblAzukariShakoShomei", .Left = 5.75F, .Top = 3.80F, .Width = 1.85F, .Height = 0.18F}
        Me.lblAzukariSitadori = New DataDynamics.ActiveReports.Label With {.Name = "lblAzukariSitadori", .Left = 0.05F, .Top = 3.99F, .Width = 1.85F, .Height = 0.18F}
        Me.lblHikazeiYobiNm1 = New DataDynamics.ActiveReports.Label With {.Name = "lblHikazeiYobiNm1", .Left = 1.95F, .Top = 3.99F, .Width = 1.85F, .Height = 0.18F}
        Me.lblHikazeiYobiM1 = New DataDynamics.ActiveReports.Label With {.Name = "lblHikazeiYobiM1", .Left = 3.85F, .Top = 3.99F, .Width = 1.85F, .Height = 0.18F}
        Me.lblHikazeiYobiNm2 = New DataDynamics.ActiveReports.Label With {.Name = "lblHikazeiYobiNm2", .Left = 5.75F, .Top = 3.99F, .Width = 1.85F, .Height = 0.18F}
        Me.lblHikazeiYobiM2 = New DataDynamics.ActiveReports.Label With {.Name = "lblHikazeiYobiM2", .Left = 0.05F, .Top = 4.18F, .Width = 1.85F, .Height = 0.18F}
        Me.lblHikazeiYobiNm3 = New DataDynamics.ActiveReports.Label With {.Name = "lblHikazeiYobiNm3", .Left = 1.95F, .Top = 4.18F, .Width = 1.85F, .Height = 0.18F}
        Me.lblHikazeiYobiM3 = New DataDynamics.ActiveReports.Label With {.Name = "lblHikazeiYobiM3", .Left = 3.85F, .Top = 4.18F, .Width = 1.85F, .Height = 0.18F}
        Me.lblHikazeiYobiNm4 = New DataDynamics.ActiveReports.Label With {.Name = "lblHikazeiYobiNm4", .Left = 5.75F, .Top = 4.18F, .Width = 1.85F, .Height = 0.18F}
        Me.lblHikazeiYobiM4 = New DataDynamics.ActiveReports.Label With {.Name = "lblHikazeiYobiM4", .Left = 0.05F, .Top = 4.37F, .Width = 1.85F, .Height = 0.18F}
        Me.lblSonotaTotal = New DataDynamics.ActiveReports.Label With {.Name = "lblSonotaTotal", .Left = 1.95F, .Top = 4.37F, .Width = 1.85F, .Height = 0.18F, .Alignment = DataDynamics.ActiveReports.TextAlignment.Right}
        Me.lblShokeihiTotal = New DataDynamics.ActiveReports.Label With {.Name = "lblShokeihiTotal", .Left = 3.85F, .Top = 4.37F, .Width = 1.85F, .Height = 0.18F, .Alignment = DataDynamics.ActiveReports.TextAlignment.Right}
        Me.lblShohizeiTotal = New DataDynamics.ActiveReports.Label With {.Name = "lblShohizeiTotal", .Left = 5.75F, .Top = 4.37F, .Width = 1.85F, .Height = 0.18F, .Alignment = DataDynamics.ActiveReports.TextAlignment.Right}
        Me.lblGenkinHanbaiKakaku = New DataDynamics.ActiveReports.Label With {.Name = "lblGenkinHanbaiKakaku", .Left = 0.05F, .Top = 4.56F, .Width = 1.85F, .Height = 0.18F, .Alignment = DataDynamics.ActiveReports.TextAlignment.Right}
        Me.lblShidatoriKakaku = New DataDynamics.ActiveReports.Label With {.Name = "lblShidatoriKakaku", .Left = 1.95F, .Top = 4.56F, .Width = 1.85F, .Height = 0.18F, .Alignment = DataDynamics.ActiveReports.TextAlignment.Right}
        Me.lblShitadoriZansaiGaku = New DataDynamics.ActiveReports.Label With {.Name = "lblShitadoriZansaiGaku", .Left = 3.85F, .Top = 4.56F, .Width = 1.85F, .Height = 0.18F, .Alignment = DataDynamics.ActiveReports.TextAlignment.Right}
        Me.lblShitadoriSateigaku = New DataDynamics.ActiveReports.Label With {.Name = "lblShitadoriSateigaku", .Left = 5.75F, .Top = 4.56F, .Width = 1.85F, .Height = 0.18F}
        Me.lblShitadoriTotal = New DataDynamics.ActiveReports.Label With {.Name = "lblShitadoriTotal", .Left = 0.05F, .Top = 4.75F, .Width = 1.85F, .Height = 0.18F, .Alignment = DataDynamics.ActiveReports.TextAlignment.Right}
        Me.lblShitadoriZei = New DataDynamics.ActiveReports.Label With {.Name = "lblShitadoriZei", .Left = 1.95F, .Top = 4.75F, .Width = 1.85F, .Height = 0.18F}
        Me.lblGenkin = New DataDynamics.ActiveReports.Label With {.Name = "lblGenkin", .Left = 3.85F, .Top = 4.75F, .Width = 1.85F, .Height = 0.18F}
        Me.lblMoushikomikin = New DataDynamics.ActiveReports.Label With {.Name = "lblMoushikomikin", .Left = 5.75F, .Top = 4.75F, .Width = 1.85F, .Height = 0.18F}
        Me.lblAtamakin = New DataDynamics.ActiveReports.Label With {.Name = "lblAtamakin", .Left = 0.05F, .Top = 4.94F, .Width = 1.85F, .Height = 0.18F}
        Me.lblKappuGankin = New DataDynamics.ActiveReports.Label With {.Name = "lblKappuGankin", .Left = 1.95F, .Top = 4.94F, .Width = 1.85F, .Height = 0.18F}
        Me.lblShiharaiGokeikin = New DataDynamics.ActiveReports.Label With {.Name = "lblShiharaiGokeikin", .Left = 3.85F, .Top = 4.94F, .Width = 1.85F, .Height = 0.18F}
        Me.lblShitadoriCarName = New DataDynamics.ActiveReports.Label With {.Name = "lblShitadoriCarName", .Left = 5.75F, .Top = 4.94F, .Width = 1.85F, .Height = 0.18F}
        Me.lblShitadoriNenshiki = New DataDynamics.ActiveReports.Label With {.Name = "lblShitadoriNenshiki", .Left = 0.05F, .Top = 5.13F, .Width = 1.85F, .Height = 0.18F}
        Me.lblShitadoriTorokuNo = New DataDynamics.ActiveReports.Label With {.Name = "lblShitadoriTorokuNo", .Left = 1.95F, .Top = 5.13F, .Width = 1.85F, .Height = 0.18F}
        Me.lblShitadoriKatashiki = New DataDynamics.ActiveReports.Label With {.Name = "lblShitadoriKatashiki", .Left = 3.85F, .Top = 5.13F, .Width = 1.85F, .Height = 0.18F}
        Me.lblShitadoriShadaiNo = New DataDynamics.ActiveReports.Label With {.Name = "lblShitadoriShadaiNo", .Left = 5.75F, .Top = 5.13F, .Width = 1.85F, .Height = 0.18F}
        Me.lblShitadoriShakennbi = New DataDynamics.ActiveReports.Label With {.Name = "lblShitadoriShakennbi", .Left = 0.05F, .Top = 5.32F, .Width = 1.85F, .Height = 0.18F}
        Me.lblShidadoriSoko = New DataDynamics.ActiveReports.Label With {.Name = "lblShidadoriSoko", .Left = 1.95F, .Top = 5.32F, .Width = 1.85F, .Height = 0.18F}
        Me.lblShitadoriJibaiMikeika = New DataDynamics.ActiveReports.Label With {.Name = "lblShitadoriJibaiMikeika", .Left = 3.85F, .Top = 5.32F, .Width = 1.85F, .Height = 0.18F}
        Me.lblShitadoriZeiMikeika = New DataDynamics.ActiveReports.Label With {.Name = "lblShitadoriZeiMikeika", .Left = 5.75F, .Top = 5.32F, .Width = 1.85F, .Height = 0.18F}
        Me.lblReCycle = New DataDynamics.ActiveReports.Label With {.Name = "lblReCycle", .Left = 0.05F, .Top = 5.51F, .Width = 1.85F, .Height = 0.18F}
        Me.lblCautionReCycle = New DataDynamics.ActiveReports.Label With {.Name = "lblCautionReCycle", .Left = 1.95F, .Top = 5.51F, .Width = 1.85F, .Height = 0.18F}
        Me.lblCautionReCycleYen = New DataDynamics.ActiveReports.Label With {.Name = "lblCautionReCycleYen", .Left = 3.85F, .Top = 5.51F, .Width = 1.85F, .Height = 0.18F}
        Me.lblShitadoriSateibi = New DataDynamics.ActiveReports.Label With {.Name = "lblShitadoriSateibi", .Left = 5.75F, .Top = 5.51F, .Width = 1.85F, .Height = 0.18F}
        Me.lblShitadoriShoyusha = New DataDynamics.ActiveReports.Label With {.Name = "lblShitadoriShoyusha", .Left = 0.05F, .Top = 5.70F, .Width = 1.85F, .Height = 0.18F}
        Me.lblShiyousha = New DataDynamics.ActiveReports.Label With {.Name = "lblShiyousha", .Left = 1.95F, .Top = 5.70F, .Width = 1.85F, .Height = 0.18F}
        Me.lblKappuTotalKaisu = New DataDynamics.ActiveReports.Label With {.Name = "lblKappuTotalKaisu", .Left = 3.85F, .Top = 5.70F, .Width = 1.85F, .Height = 0.18F}
        Me.lblKappuShokai = New DataDynamics.ActiveReports.Label With {.Name = "lblKappuShokai", .Left = 5.75F, .Top = 5.70F, .Width = 1.85F, .Height = 0.18F}
        Me.lblKappuNikaime = New DataDynamics.ActiveReports.Label With {.Name = "lblKappuNikaime", .Left = 0.05F, .Top = 5.89F, .Width = 1.85F, .Height = 0.18F}
        Me.lblKappuKaisu = New DataDynamics.ActiveReports.Label With {.Name = "lblKappuKaisu", .Left = 1.95F, .Top = 5.89F, .Width = 1.85F, .Height = 0.18F}
        Me.lblKappuBonusJi = New DataDynamics.ActiveReports.Label With {.Name = "lblKappuBonusJi", .Left = 3.85F, .Top = 5.89F, .Width = 1.85F, .Height = 0.18F}
        Me.lblKappuKaisuB = New DataDynamics.ActiveReports.Label With {.Name = "lblKappuKaisuB", .Left = 5.75F, .Top = 5.89F, .Width = 1.85F, .Height = 0.18F}
        Me.lblKappuKikan = New DataDynamics.ActiveReports.Label With {.Name = "lblKappuKikan", .Left = 0.05F, .Top = 6.08F, .Width = 1.85F, .Height = 0.18F}
        Me.lblKappuPayDay = New DataDynamics.ActiveReports.Label With {.Name = "lblKappuPayDay", .Left = 1.95F, .Top = 6.08F, .Width = 1.85F, .Height = 0.18F}
        Me.lblKappuBank = New DataDynamics.ActiveReports.Label With {.Name = "lblKappuBank", .Left = 3.85F, .Top = 6.08F, .Width = 1.85F, .Height = 0.18F}
        Me.lblKappuBonusMonth = New DataDynamics.ActiveReports.Label With {.Name = "lblKappuBonusMonth", .Left = 5.75F, .Top = 6.08F, .Width = 1.85F, .Height = 0.18F}
        Me.lblKappuGankinR = New DataDynamics.ActiveReports.Label With {.Name = "lblKappuGankinR", .Left = 0.05F, .Top = 6.27F, .Width = 1.85F, .Height = 0.18F}
        Me.lblKappuTesuryo = New DataDynamics.ActiveReports.Label With {.Name = "lblKappuTesuryo", .Left = 1.95F, .Top = 6.27F, .Width = 1.85F, .Height = 0.18F}
        Me.lblNiniSharyoMenseki = New DataDynamics.ActiveReports.Label With {.Name = "lblNiniSharyoMenseki", .Left = 3.85F, .Top = 6.27F, .Width = 1.85F, .Height = 0.18F}
        Me.lblNiniSharyoShurui = New DataDynamics.ActiveReports.Label With {.Name = "lblNiniSharyoShurui", .Left = 5.75F, .Top = 6.27F, .Width = 1.85F, .Height = 0.18F}
        Me.lblHokenKingakuView1 = New DataDynamics.ActiveReports.Label With {.Name = "lblHokenKingakuView1", .Left = 0.05F, .Top = 6.46F, .Width = 1.85F, .Height = 0.18F}
        Me.lblNiniSharyoMoney = New DataDynamics.ActiveReports.Label With {.Name = "lblNiniSharyoMoney", .Left = 1.95F, .Top = 6.46F, .Width = 1.85F, .Height = 0.18F, .Alignment = DataDynamics.ActiveReports.TextAlignment.Right}
        Me.lblHokenryoView1 = New DataDynamics.ActiveReports.Label With {.Name = "lblHokenryoView1", .Left = 3.85F, .Top = 6.46F, .Width = 1.85F, .Height = 0.18F}
        Me.lblNiniTaijinKbn = New DataDynamics.ActiveReports.Label With {.Name = "lblNiniTaijinKbn", .Left = 5.75F, .Top = 6.46F, .Width = 1.85F, .Height = 0.18F}
        Me.lblNiniTaijinShurui = New DataDynamics.ActiveReports.Label With {.Name = "lblNiniTaijinShurui", .Left = 0.05F, .Top = 6.65F, .Width = 1.85F, .Height = 0.18F}
        Me.lblHokenKingakuView2 = New DataDynamics.ActiveReports.Label With {.Name = "lblHokenKingakuView2", .Left = 1.95F, .Top = 6.65F, .Width = 1.85F, .Height = 0.18F}
        Me.lblNiniTaijinMoney = New DataDynamics.ActiveReports.Label With {.Name = "lblNiniTaijinMoney", .Left = 3.85F, .Top = 6.65F, .Width = 1.85F, .Height = 0.18F, .Alignment = DataDynamics.ActiveReports.TextAlignment.Right}
        Me.lblHokenryoView2 = New DataDynamics.ActiveReports.Label With {.Name = "lblHokenryoView2", .Left = 5.75F, .Top = 6.65F, .Width = 1.85F, .Height = 0.18F}
        Me.lblNiniTaibutuMoney = New DataDynamics.ActiveReports.Label With {.Name = "lblNiniTaibutuMoney", .Left = 0.05F, .Top = 6.84F, .Width = 1.85F, .Height = 0.18F, .Alignment = DataDynamics.ActiveReports.TextAlignment.Right}
        Me.lblNiniTaibutuKbn = New DataDynamics.ActiveReports.Label With {.Name = "lblNiniTaibutuKbn", .Left = 1.95F, .Top = 6.84F, .Width = 1.85F, .Height = 0.18F}
        Me.lblNiniTaibutuShurui = New DataDynamics.ActiveReports.Label With {.Name = "lblNiniTaibutuShurui", .Left = 3.85F, .Top = 6.84F, .Width = 1.85F, .Height = 0.18F}
        Me.lblHokenKingakuView3 = New DataDynamics.ActiveReports.Label With {.Name = "lblHokenKingakuView3", .Left = 5.75F, .Top = 6.84F, .Width = 1.85F, .Height = 0.18F}
        Me.lblHokenryoView3 = New DataDynamics.ActiveReports.Label With {.Name = "lblHokenryoView3", .Left = 0.05F, .Top = 7.03F, .Width = 1.85F, .Height = 0.18F}
        Me.lblNiniTojoshaKbn = New DataDynamics.ActiveReports.Label With {.Name = "lblNiniTojoshaKbn", .Left = 1.95F, .Top = 7.03F, .Width = 1.85F, .Height = 0.18F}
        Me.lblNiniTojoshaShurui = New DataDynamics.ActiveReports.Label With {.Name = "lblNiniTojoshaShurui", .Left = 3.85F, .Top = 7.03F, .Width = 1.85F, .Height = 0.18F}
        Me.lblHokenKingakuView4 = New DataDynamics.ActiveReports.Label With {.Name = "lblHokenKingakuView4", .Left = 5.75F, .Top = 7.03F, .Width = 1.85F, .Height = 0.18F}
        Me.lblNiniTojoshaMoney = New DataDynamics.ActiveReports.Label With {.Name = "lblNiniTojoshaMoney", .Left = 0.05F, .Top = 7.22F, .Width = 1.85F, .Height = 0.18F, .Alignment = DataDynamics.ActiveReports.TextAlignment.Right}
        Me.lblNiniShurui = New DataDynamics.ActiveReports.Label With {.Name = "lblNiniShurui", .Left = 1.95F, .Top = 7.22F, .Width = 1.85F, .Height = 0.18F}
        Me.lblNiniTotalMoney = New DataDynamics.ActiveReports.Label With {.Name = "lblNiniTotalMoney", .Left = 3.85F, .Top = 7.22F, .Width = 1.85F, .Height = 0.18F, .Alignment = DataDynamics.ActiveReports.TextAlignment.Right}
        Me.lblDocInkanShomeisho = New DataDynamics.ActiveReports.Label With {.Name = "lblDocInkanShomeisho", .Left = 5.75F, .Top = 7.22F, .Width = 1.85F, .Height = 0.18F}
        Me.lblDocJuminHyo = New DataDynamics.ActiveReports.Label With {.Name = "lblDocJuminHyo", .Left = 0.05F, .Top = 7.41F, .Width = 1.85F, .Height = 0.18F}
        Me.lblDocShitadoriCarTax = New DataDynamics.ActiveReports.Label With {.Name = "lblDocShitadoriCarTax", .Left = 1.95F, .Top = 7.41F, .Width = 1.85F, .Height = 0.18F, .Alignment = DataDynamics.ActiveReports.TextAlignment.Right}
        Me.lblDocHoshoninInkanShomei = New DataDynamics.ActiveReports.Label With {.Name = "lblDocHoshoninInkanShomei", .Left = 3.85F, .Top = 7.41F, .Width = 1.85F, .Height = 0.18F}
        Me.lblDocJininshoShodakusho = New DataDynamics.ActiveReports.Label With {.Name = "lblDocJininshoShodakusho", .Left = 5.75F, .Top = 7.41F, .Width = 1.85F, .Height = 0.18F}
        Me.lblDocIninjyou = New DataDynamics.ActiveReports.Label With {.Name = "lblDocIninjyou", .Left = 0.05F, .Top = 7.60F, .Width = 1.85F, .Height = 0.18F}
        Me.lblDocJoutoShomei = New DataDynamics.ActiveReports.Label With {.Name = "lblDocJoutoShomei", .Left = 1.95F, .Top = 7.60F, .Width = 1.85F, .Height = 0.18F}
        Me.lblBottomBiko1 = New DataDynamics.ActiveReports.Label With {.Name = "lblBottomBiko1", .Left = 3.85F, .Top = 7.60F, .Width = 1.85F, .Height = 0.18F}
        Me.lblFuzokuKinTotal = New DataDynamics.ActiveReports.Label With {.Name = "lblFuzokuKinTotal", .Left = 5.75F, .Top = 7.60F, .Width = 1.85F, .Height = 0.18F, .Alignment = DataDynamics.ActiveReports.TextAlignment.Right}
        Me.lblTokubetsuKinTotal = New DataDynamics.ActiveReports.Label With {.Name = "lblTokubetsuKinTotal", .Left = 0.05F, .Top = 7.79F, .Width = 1.85F, .Height = 0.18F, .Alignment = DataDynamics.ActiveReports.TextAlignment.Right}
        Me.lbbShitadorisha = New DataDynamics.ActiveReports.Label With {.Name = "lbbShitadorisha", .Left = 1.95F, .Top = 7.79F, .Width = 1.85F, .Height = 0.18F}
        Me.lblFuzokuNm1 = New DataDynamics.ActiveReports.Label With {.Name = "lblFuzokuNm1", .Left = 0.05F, .Top = 8.08F, .Width = 2.20F, .Height = 0.18F}
        Me.lblFuzokuSu1 = New DataDynamics.ActiveReports.Label With {.Name = "lblFuzokuSu1", .Left = 2.30F, .Top = 8.08F, .Width = 0.40F, .Height = 0.18F, .Alignment = DataDynamics.ActiveReports.TextAlignment.Right}
        Me.lblFuzokuKin1 = New DataDynamics.ActiveReports.Label With {.Name = "lblFuzokuKin1", .Left = 2.75F, .Top = 8.08F, .Width = 0.95F, .Height = 0.18F, .Alignment = DataDynamics.ActiveReports.TextAlignment.Right}
        Me.lblFuzokuNm2 = New DataDynamics.ActiveReports.Label With {.Name = "lblFuzokuNm2", .Left = 0.05F, .Top = 8.27F, .Width = 2.20F, .Height = 0.18F}
        Me.lblFuzokuSu2 = New DataDynamics.ActiveReports.Label With {.Name = "lblFuzokuSu2", .Left = 2.30F, .Top = 8.27F, .Width = 0.40F, .Height = 0.18F, .Alignment = DataDynamics.ActiveReports.TextAlignment.Right}
        Me.lblFuzokuKin2 = New DataDynamics.ActiveReports.Label With {.Name = "lblFuzokuKin2", .Left = 2.75F, .Top = 8.27F, .Width = 0.95F, .Height = 0.18F, .Alignment = DataDynamics.ActiveReports.TextAlignment.Right}
        Me.lblFuzokuNm3 = New DataDynamics.ActiveReports.Label With {.Name = "lblFuzokuNm3", .Left = 0.05F, .Top = 8.46F, .Width = 2.20F, .Height = 0.18F}
        Me.lblFuzokuSu3 = New DataDynamics.ActiveReports.Label With {.Name = "lblFuzokuSu3", .Left = 2.30F, .Top = 8.46F, .Width = 0.40F, .Height = 0.18F, .Alignment = DataDynamics.ActiveReports.TextAlignment.Right}
        Me.lblFuzokuKin3 = New DataDynamics.ActiveReports.Label With {.Name = "lblFuzokuKin3", .Left = 2.75F, .Top = 8.46F, .Width = 0.95F, .Height = 0.18F, .Alignment = DataDynamics.ActiveReports.TextAlignment.Right}
        Me.lblFuzokuNm4 = New DataDynamics.ActiveReports.Label With {.Name = "lblFuzokuNm4", .Left = 0.05F, .Top = 8.65F, .Width = 2.20F, .Height = 0.18F}
        Me.lblFuzokuSu4 = New DataDynamics.ActiveReports.Label With {.Name = "lblFuzokuSu4", .Left = 2.30F, .Top = 8.65F, .Width = 0.40F, .Height = 0.18F, .Alignment = DataDynamics.ActiveReports.TextAlignment.Right}
        Me.lblFuzokuKin4 = New DataDynamics.ActiveReports.Label With {.Name = "lblFuzokuKin4", .Left = 2.75F, .Top = 8.65F, .Width = 0.95F, .Height = 0.18F, .Alignment = DataDynamics.ActiveReports.TextAlignment.Right}
        Me.lblFuzokuNm5 = New DataDynamics.ActiveReports.Label With {.Name = "lblFuzokuNm5", .Left = 0.05F, .Top = 8.84F, .Width = 2.20F, .Height = 0.18F}
        Me.lblFuzokuSu5 = New DataDynamics.ActiveReports.Label With {.Name = "lblFuzokuSu5", .Left = 2.30F, .Top = 8.84F, .Width = 0.40F, .Height = 0.18F, .Alignment = DataDynamics.ActiveReports.TextAlignment.Right}
        Me.lblFuzokuKin5 = New DataDynamics.ActiveReports.Label With {.Name = "lblFuzokuKin5", .Left = 2.75F, .Top = 8.84F, .Width = 0.95F, .Height = 0.18F, .Alignment = DataDynamics.ActiveReports.TextAlignment.Right}
        Me.lblFuzokuNm6 = New DataDynamics.ActiveReports.Label With {.Name = "lblFuzokuNm6", .Left = 0.05F, .Top = 9.03F, .Width = 2.20F, .Height = 0.18F}
        Me.lblFuzokuSu6 = New DataDynamics.ActiveReports.Label With {.Name = "lblFuzokuSu6", .Left = 2.30F, .Top = 9.03F, .Width = 0.40F, .Height = 0.18F, .Alignment = DataDynamics.ActiveReports.TextAlignment.Right}
        Me.lblFuzokuKin6 = New DataDynamics.ActiveReports.Label With {.Name = "lblFuzokuKin6", .Left = 2.75F, .Top = 9.03F, .Width = 0.95F, .Height = 0.18F, .Alignment = DataDynamics.ActiveReports.TextAlignment.Right}
        Me.lblFuzokuNm7 = New DataDynamics.ActiveReports.Label With {.Name = "lblFuzokuNm7", .Left = 0.05F, .Top = 9.22F, .Width = 2.20F, .Height = 0.18F}
        Me.lblFuzokuSu7 = New DataDynamics.ActiveReports.Label With {.Name = "lblFuzokuSu7", .Left = 2.30F, .Top = 9.22F, .Width = 0.40F, .Height = 0.18F, .Alignment = DataDynamics.ActiveReports.TextAlignment.Right}
        Me.lblFuzokuKin7 = New DataDynamics.ActiveReports.Label With {.Name = "lblFuzokuKin7", .Left = 2.75F, .Top = 9.22F, .Width = 0.95F, .Height = 0.18F, .Alignment = DataDynamics.ActiveReports.TextAlignment.Right}
        Me.lblFuzokuNm8 = New DataDynamics.ActiveReports.Label With {.Name = "lblFuzokuNm8", .Left = 0.05F, .Top = 9.41F, .Width = 2.20F, .Height = 0.18F}
        Me.lblFuzokuSu8 = New DataDynamics.ActiveReports.Label With {.Name = "lblFuzokuSu8", .Left = 2.30F, .Top = 9.41F, .Width = 0.40F, .Height = 0.18F, .Alignment = DataDynamics.ActiveReports.TextAlignment.Right}
        Me.lblFuzokuKin8 = New DataDynamics.ActiveReports.Label With {.Name = "lblFuzokuKin8", .Left = 2.75F, .Top = 9.41F, .Width = 0.95F, .Height = 0.18F, .Alignment = DataDynamics.ActiveReports.TextAlignment.Right}
        Me.lblFuzokuNm9 = New DataDynamics.ActiveReports.Label With {.Name = "lblFuzokuNm9", .Left = 0.05F, .Top = 9.60F, .Width = 2.20F, .Height = 0.18F}
        Me.lblFuzokuSu9 = New DataDynamics.ActiveReports.Label With {.Name = "lblFuzokuSu9", .Left = 2.30F, .Top = 9.60F, .Width = 0.40F, .Height = 0.18F, .Alignment = DataDynamics.ActiveReports.TextAlignment.Right}
        Me.lblFuzokuKin9 = New DataDynamics.ActiveReports.Label With {.Name = "lblFuzokuKin9", .Left = 2.75F, .Top = 9.60F, .Width = 0.95F, .Height = 0.18F, .Alignment = DataDynamics.ActiveReports.TextAlignment.Right}
        Me.lblTokubetsuNm1 = New DataDynamics.ActiveReports.Label With {.Name = "lblTokubetsuNm1", .Left = 3.85F, .Top = 8.08F, .Width = 2.20F, .Height = 0.18F}
        Me.lblTokubetsuSu1 = New DataDynamics.ActiveReports.Label With {.Name = "lblTokubetsuSu1", .Left = 6.10F, .Top = 8.08F, .Width = 0.40F, .Height = 0.18F, .Alignment = DataDynamics.ActiveReports.TextAlignment.Right}
        Me.lblTokubetsuKin1 = New DataDynamics.ActiveReports.Label With {.Name = "lblTokubetsuKin1", .Left = 6.55F, .Top = 8.08F, .Width = 0.95F, .Height = 0.18F, .Alignment = DataDynamics.ActiveReports.TextAlignment.Right}
        Me.lblTokubetsuNm2 = New DataDynamics.ActiveReports.Label With {.Name = "lblTokubetsuNm2", .Left = 3.85F, .Top = 8.27F, .Width = 2.20F, .Height = 0.18F}
        Me.lblTokubetsuSu2 = New DataDynamics.ActiveReports.Label With {.Name = "lblTokubetsuSu2", .Left = 6.10F, .Top = 8.27F, .Width = 0.40F, .Height = 0.18F, .Alignment = DataDynamics.ActiveReports.TextAlignment.Right}
        Me.lblTokubetsuKin2 = New DataDynamics.ActiveReports.Label With {.Name = "lblTokubetsuKin2", .Left = 6.55F, .Top = 8.27F, .Width = 0.95F, .Height = 0.18F, .Alignment = DataDynamics.ActiveReports.TextAlignment.Right}
        Me.lblTokubetsuNm3 = New DataDynamics.ActiveReports.Label With {.Name = "lblTokubetsuNm3", .Left = 3.85F, .Top = 8.46F, .Width = 2.20F, .Height = 0.18F}
        Me.lblTokubetsuSu3 = New DataDynamics.ActiveReports.Label With {.Name = "lblTokubetsuSu3", .Left = 6.10F, .Top = 8.46F, .Width = 0.40F, .Height = 0.18F, .Alignment = DataDynamics.ActiveReports.TextAlignment.Right}
        Me.lblTokubetsuKin3 = New DataDynamics.ActiveReports.Label With {.Name = "lblTokubetsuKin3", .Left = 6.55F, .Top = 8.46F, .Width = 0.95F, .Height = 0.18F, .Alignment = DataDynamics.ActiveReports.TextAlignment.Right}
        Me.lblTokubetsuNm4 = New DataDynamics.ActiveReports.Label With {.Name = "lblTokubetsuNm4", .Left = 3.85F, .Top = 8.65F, .Width = 2.20F, .Height = 0.18F}
        Me.lblTokubetsuSu4 = New DataDynamics.ActiveReports.Label With {.Name = "lblTokubetsuSu4", .Left = 6.10F, .Top = 8.65F, .Width = 0.40F, .Height = 0.18F, .Alignment = DataDynamics.ActiveReports.TextAlignment.Right}
        Me.lblTokubetsuKin4 = New DataDynamics.ActiveReports.Label With {.Name = "lblTokubetsuKin4", .Left = 6.55F, .Top = 8.65F, .Width = 0.95F, .Height = 0.18F, .Alignment = DataDynamics.ActiveReports.TextAlignment.Right}
        Me.lblTokubetsuNm5 = New DataDynamics.ActiveReports.Label With {.Name = "lblTokubetsuNm5", .Left = 3.85F, .Top = 8.84F, .Width = 2.20F, .Height = 0.18F}
        Me.lblTokubetsuSu5 = New DataDynamics.ActiveReports.Label With {.Name = "lblTokubetsuSu5", .Left = 6.10F, .Top = 8.84F, .Width = 0.40F, .Height = 0.18F, .Alignment = DataDynamics.ActiveReports.TextAlignment.Right}
        Me.lblTokubetsuKin5 = New DataDynamics.ActiveReports.Label With {.Name = "lblTokubetsuKin5", .Left = 6.55F, .Top = 8.84F, .Width = 0.95F, .Height = 0.18F, .Alignment = DataDynamics.ActiveReports.TextAlignment.Right}
        Me.lblTokubetsuNm6 = New DataDynamics.ActiveReports.Label With {.Name = "lblTokubetsuNm6", .Left = 3.85F, .Top = 9.03F, .Width = 2.20F, .Height = 0.18F}
        Me.lblTokubetsuSu6 = New DataDynamics.ActiveReports.Label With {.Name = "lblTokubetsuSu6", .Left = 6.10F, .Top = 9.03F, .Width = 0.40F, .Height = 0.18F, .Alignment = DataDynamics.ActiveReports.TextAlignment.Right}
        Me.lblTokubetsuKin6 = New DataDynamics.ActiveReports.Label With {.Name = "lblTokubetsuKin6", .Left = 6.55F, .Top = 9.03F, .Width = 0.95F, .Height = 0.18F, .Alignment = DataDynamics.ActiveReports.TextAlignment.Right}
        Me.lblTokubetsuNm7 = New DataDynamics.ActiveReports.Label With {.Name = "lblTokubetsuNm7", .Left = 3.85F, .Top = 9.22F, .Width = 2.20F, .Height = 0.18F}
        Me.lblTokubetsuSu7 = New DataDynamics.ActiveReports.Label With {.Name = "lblTokubetsuSu7", .Left = 6.10F, .Top = 9.22F, .Width = 0.40F, .Height = 0.18F, .Alignment = DataDynamics.ActiveReports.TextAlignment.Right}
        Me.lblTokubetsuKin7 = New DataDynamics.ActiveReports.Label With {.Name = "lblTokubetsuKin7", .Left = 6.55F, .Top = 9.22F, .Width = 0.95F, .Height = 0.18F, .Alignment = DataDynamics.ActiveReports.TextAlignment.Right}
        Me.lblTokubetsuNm8 = New DataDynamics.ActiveReports.Label With {.Name = "lblTokubetsuNm8", .Left = 3.85F, .Top = 9.41F, .Width = 2.20F, .Height = 0.18F}
        Me.lblTokubetsuSu8 = New DataDynamics.ActiveReports.Label With {.Name = "lblTokubetsuSu8", .Left = 6.10F, .Top = 9.41F, .Width = 0.40F, .Height = 0.18F, .Alignment = DataDynamics.ActiveReports.TextAlignment.Right}
        Me.lblTokubetsuKin8 = New DataDynamics.ActiveReports.Label With {.Name = "lblTokubetsuKin8", .Left = 6.55F, .Top = 9.41F, .Width = 0.95F, .Height = 0.18F, .Alignment = DataDynamics.ActiveReports.TextAlignment.Right}
        Me.lblTokubetsuNm9 = New DataDynamics.ActiveReports.Label With {.Name = "lblTokubetsuNm9", .Left = 3.85F, .Top = 9.60F, .Width = 2.20F, .Height = 0.18F}
        Me.lblTokubetsuSu9 = New DataDynamics.ActiveReports.Label With {.Name = "lblTokubetsuSu9", .Left = 6.10F, .Top = 9.60F, .Width = 0.40F, .Height = 0.18F, .Alignment = DataDynamics.ActiveReports.TextAlignment.Right}
        Me.lblTokubetsuKin9 = New DataDynamics.ActiveReports.Label With {.Name = "lblTokubetsuKin9", .Left = 6.55F, .Top = 9.60F, .Width = 0.95F, .Height = 0.18F, .Alignment = DataDynamics.ActiveReports.TextAlignment.Right}
        Me.PageHeader.Controls.AddRange(New DataDynamics.ActiveReports.Label() {Me.labelHyoukabanInfo})
        Me.Detail.Controls.AddRange(New DataDynamics.ActiveReports.Label() {Me.lblHokenryoView4, Me.lblHemo, Me.lblUserName1, Me.lblUserName2, Me.lblUserAdress1, Me.lblUserTelFax, Me.lblPrintDate, Me.lblName, Me.lblAdress, Me.lblTel, Me.lblKiboNokiDay1, Me.lblKiboNokiDay2, Me.lblKiboNokiDay3, Me.lblOrderDay1, Me.lblOrderDay2, Me.lblOrderDay3, Me.lblTaxKbn, Me.lblOrderNo, Me.lblShinChuuKbn, Me.lblBiko2, Me.lblCarName, Me.lblGrade, Me.lblKatashiki, Me.lblDoor, Me.lblHaikiryo, Me.lblHensokuki, Me.lblTorokuNo, Me.lblShiyou, Me.lblTenkenBo, Me.lblShuHukuReki, Me.lblShuText, Me.lblNenshiki, Me.lblShadaiBango, Me.lblSokoKyori, Me.lblColor, Me.lblShakenbi1, Me.lblShakenbi2, Me.lblShakenbi3, Me.lblGenkinInfo, Me.lblTaxInfo, Me.lblSharyoHontaiKakaku, Me.lblNebiki, Me.lblHontaiNebiki, Me.lblKazeitaishoRitsu, Me.lblKazeiTaishoGaku, Me.lblKazeiTaishoTax, Me.lblHontaiTotalTax, Me.lblFuzokuhinRitsu, Me.lblFuzokuhin, Me.lblFuzokuhinTax, Me.lblTokubetsuShiyouRitsu, Me.lblTokubetsu, Me.lblTokubetsuTax, Me.lblHontaiYobi, Me.lblHontaiYobiMoney, Me.lblHontaiYobiMoneyTax, Me.lblHontaiTotal, Me.lblKensaTorokuHiyou, Me.lblShakoShomei, Me.lblNoshahiyou, Me.lblShitadoritetuduki, Me.lblShitadorisateiryou, Me.lblKazeiYobiM1, Me.lblKazeiYobiN1, Me.lblKazeiYobiN2, Me.lblKazeiYobiM2, Me.lblKazeiYobiN3, Me.lblKazeiYobiM3, Me.lblKazeiYobiN4, Me.lblKazeiYobiM4, Me.lblKazeiTax, Me.lblShokeihiKazeiTax, Me.lblShokeihiKazeiMoney, Me.lblJidoshaZeiMonth, Me.lblJisoshaZei, Me.lblJidoshaShutokuZei, Me.lblJidoshaJuryoZei, Me.lblShitadoriMinouZei, Me.lblJidoshaShozeiTotal, Me.lblJibaiseki, Me.lblNini, Me.lblJAF, Me.lblAzukariKensaToroku, Me.lblAzukariShakoShomei, Me.lblAzukariSitadori, Me.lblHikazeiYobiNm1, Me.lblHikazeiYobiM1, Me.lblHikazeiYobiNm2, Me.lblHikazeiYobiM2, Me.lblHikazeiYobiNm3, Me.lblHikazeiYobiM3, Me.lblHikazeiYobiNm4, Me.lblHikazeiYobiM4, Me.lblSonotaTotal, Me.lblShokeihiTotal, Me.lblShohizeiTotal, Me.lblGenkinHanbaiKakaku, Me.lblShidatoriKakaku, Me.lblShitadoriZansaiGaku, Me.lblShitadoriSateigaku, Me.lblShitadoriTotal, Me.lblShitadoriZei, Me.lblGenkin, Me.lblMoushikomikin, Me.lblAtamakin, Me.lblKappuGankin, Me.lblShiharaiGokeikin, Me.lblShitadoriCarName, Me.lblShitadoriNenshiki, Me.lblShitadoriTorokuNo, Me.lblShitadoriKatashiki, Me.lblShitadoriShadaiNo, Me.lblShitadoriShakennbi, Me.lblShidadoriSoko, Me.lblShitadoriJibaiMikeika, Me.lblShitadoriZeiMikeika, Me.lblReCycle, Me.lblCautionReCycle, Me.lblCautionReCycleYen, Me.lblShitadoriSateibi, Me.lblShitadoriShoyusha, Me.lblShiyousha, Me.lblKappuTotalKaisu, Me.lblKappuShokai, Me.lblKappuNikaime, Me.lblKappuKaisu, Me.lblKappuBonusJi, Me.lblKappuKaisuB, Me.lblKappuKikan, Me.lblKappuPayDay, Me.lblKappuBank, Me.lblKappuBonusMonth, Me.lblKappuGankinR, Me.lblKappuTesuryo, Me.lblNiniSharyoMenseki, Me.lblNiniSharyoShurui, Me.lblHokenKingakuView1, Me.lblNiniSharyoMoney, Me.lblHokenryoView1, Me.lblNiniTaijinKbn, Me.lblNiniTaijinShurui, Me.lblHokenKingakuView2, Me.lblNiniTaijinMoney, Me.lblHokenryoView2, Me.lblNiniTaibutuMoney, Me.lblNiniTaibutuKbn, Me.lblNiniTaibutuShurui, Me.lblHokenKingakuView3, Me.lblHokenryoView3, Me.lblNiniTojoshaKbn, Me.lblNiniTojoshaShurui, Me.lblHokenKingakuView4, Me.lblNiniTojoshaMoney, Me.lblNiniShurui, Me.lblNiniTotalMoney, Me.lblDocInkanShomeisho, Me.lblDocJuminHyo, Me.lblDocShitadoriCarTax, Me.lblDocHoshoninInkanShomei, Me.lblDocJininshoShodakusho, Me.lblDocIninjyou, Me.lblDocJoutoShomei, Me.lblBottomBiko1, Me.lblFuzokuKinTotal, Me.lblTokubetsuKinTotal, Me.lbbShitadorisha, Me.lblFuzokuNm1, Me.lblFuzokuSu1, Me.lblFuzokuKin1, Me.lblFuzokuNm2, Me.lblFuzokuSu2, Me.lblFuzokuKin2, Me.lblFuzokuNm3, Me.lblFuzokuSu3, Me.lblFuzokuKin3, Me.lblFuzokuNm4, Me.lblFuzokuSu4, Me.lblFuzokuKin4, Me.lblFuzokuNm5, Me.lblFuzokuSu5, Me.lblFuzokuKin5, Me.lblFuzokuNm6, Me.lblFuzokuSu6, Me.lblFuzokuKin6, Me.lblFuzokuNm7, Me.lblFuzokuSu7, Me.lblFuzokuKin7, Me.lblFuzokuNm8, Me.lblFuzokuSu8, Me.lblFuzokuKin8, Me.lblFuzokuNm9, Me.lblFuzokuSu9, Me.lblFuzokuKin9, Me.lblTokubetsuNm1, Me.lblTokubetsuSu1, Me.lblTokubetsuKin1, Me.lblTokubetsuNm2, Me.lblTokubetsuSu2, Me.lblTokubetsuKin2, Me.lblTokubetsuNm3, Me.lblTokubetsuSu3, Me.lblTokubetsuKin3, Me.lblTokubetsuNm4, Me.lblTokubetsuSu4, Me.lblTokubetsuKin4, Me.lblTokubetsuNm5, Me.lblTokubetsuSu5, Me.lblTokubetsuKin5, Me.lblTokubetsuNm6, Me.lblTokubetsuSu6, Me.lblTokubetsuKin6, Me.lblTokubetsuNm7, Me.lblTokubetsuSu7, Me.lblTokubetsuKin7, Me.lblTokubetsuNm8, Me.lblTokubetsuSu8, Me.lblTokubetsuKin8, Me.lblTokubetsuNm9, Me.lblTokubetsuSu9, Me.lblTokubetsuKin9})
        Me.Sections.AddRange(New DataDynamics.ActiveReports.Section() {Me.PageHeader, Me.Detail, Me.PageFooter})
    End Sub
End Class
