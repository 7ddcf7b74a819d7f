#Region "Código generado por el Diseñador de Reportes de Microsoft "

Partial Public Class Rpt_EstAE02
    Inherits DataDynamics.ActiveReports.ActiveReport3

    'Requerido por el Diseñador de Reportes de Microsoft 
    'Se puede modificar usando el Diseñador de Reportes. No lo modifique usando el editor de código.
    Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
        MyBase.Dispose(Disposing)
    End Sub

    Private WithEvents PageHeader As DataDynamics.ActiveReports.PageHeader
    Private WithEvents Detail As DataDynamics.ActiveReports.Detail
    Private WithEvents PageFooter As DataDynamics.ActiveReports.PageFooter
End Class
#End Region
