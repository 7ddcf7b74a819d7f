' Partial ActiveReports report class adding a page-footer Format handler that does nothing.
Option Strict Off
Option Explicit On
Partial Public Class Rpt_EstAO02
    Inherits DataDynamics.ActiveReports.ActiveReport3

    ''' <summary>
    ''' Called as the page footer is formatted; the empty body changes nothing.
    ''' </summary>
    Private Sub PageFooter_Format(ByVal sender As System.Object, ByVal e As EventArgs) Handles PageFooter.Format


    End Sub


End Class
