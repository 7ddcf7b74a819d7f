' Declares one part of the Rpt_EstAE02 report class, which derives from ActiveReports 3, and holds
' only label fields with no creation, placement or text. Because the fields are declared
' WithEvents, methods anywhere in the class can handle their events through Handles clauses.
Partial Public Class Rpt_EstAE02
    Inherits DataDynamics.ActiveReports.ActiveReport3

    ''' <summary>
    ''' Each field is Private, so only code inside Rpt_EstAE02, in any of its partial parts, can
    ''' reach these labels. Each field stays Nothing until that code assigns a label to it.
    ''' </summary>
    Private WithEvents lblJisoshaZei As DataDynamics.ActiveReports.Label
    Private WithEvents lblJidoshaShutokuZei As DataDynamics.ActiveReports.Label
    Private WithEvents lblJidoshaJuryoZei As DataDynamics.ActiveReports.Label
    Private WithEvents lblShitadoriMinouZei As DataDynamics.ActiveReports.Label
    Private WithEvents lblSharyoHontaiKakaku As DataDynamics.ActiveReports.Label
    Private WithEvents lblHontaiNebiki As DataDynamics.ActiveReports.Label
    Private WithEvents lblKazeiTaishoGaku As DataDynamics.ActiveReports.Label
    Private WithEvents lblFuzokuhin As DataDynamics.ActiveReports.Label
    Private WithEvents lblTokubetsu As DataDynamics.ActiveReports.Label
    Private WithEvents lblHontaiYobiMoney As DataDynamics.ActiveReports.Label
    Private WithEvents lblHontaiTotal As DataDynamics.ActiveReports.Label
    Private WithEvents lblKensaTorokuHiyou As DataDynamics.ActiveReports.Label
    Private WithEvents lblShakoShomei As DataDynamics.ActiveReports.Label
    Private WithEvents lblNoshahiyou As DataDynamics.ActiveReports.Label
    Private WithEvents lblShitadoritetuduki As DataDynamics.ActiveReports.Label
    Private WithEvents lblShitadorisateiryou As DataDynamics.ActiveReports.Label
    Private WithEvents lblKazeiYobiM1 As DataDynamics.ActiveReports.Label
    Private WithEvents lblKazeiYobiM2 As DataDynamics.ActiveReports.Label
End Class
