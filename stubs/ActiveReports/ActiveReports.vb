' Stand-in for DataDynamics ActiveReports 3, a report engine that can't be had here. It is plain, not a
' renderer: running a report raises ReportStart, each section's Format event and ReportEnd, and keeps
' one page holding the visible labels' text at their places (inches); the viewer shows those pages.
Imports System.Collections.Generic
Imports System.ComponentModel
Imports System.Drawing
Imports System.Windows.Forms

Namespace DataDynamics.ActiveReports

    Public Enum TextAlignment
        Left
        Center
        Right
    End Enum

    Public Class Label
        Public Property Name As String = ""
        Public Property Text As String = ""
        Public Property Visible As Boolean = True
        Public Property Font As Font = New Font(FontFamily.GenericSansSerif, 9.0F)
        Public Property Alignment As TextAlignment = TextAlignment.Left
        Public Property Left As Single
        Public Property Top As Single
        Public Property Width As Single
        Public Property Height As Single
    End Class

    Public MustInherit Class Section
        Public Event Format As EventHandler
        Public Property Height As Single
        Public ReadOnly Property Controls As New List(Of Label)

        Friend Sub RaiseFormat()
            RaiseEvent Format(Me, EventArgs.Empty)
        End Sub
    End Class

    Public Class PageHeader
        Inherits Section
    End Class

    Public Class Detail
        Inherits Section
    End Class

    Public Class PageFooter
        Inherits Section
    End Class

    Public Class Margins
        Public Property Top As Single
        Public Property Left As Single
        Public Property Bottom As Single
        Public Property Right As Single
    End Class

    Public Class PageSettings
        Public Property PaperKind As System.Drawing.Printing.PaperKind = System.Drawing.Printing.PaperKind.A4
        Public Property Orientation As Document.PageOrientation = Document.PageOrientation.Portrait
        Public ReadOnly Property Margins As New Margins
    End Class

    Public Class ActiveReport3
        Inherits Component

        Public Event ReportStart As EventHandler
        Public Event ReportEnd As EventHandler

        Public ReadOnly Property PageSettings As New PageSettings
        Public ReadOnly Property Sections As New List(Of Section)
        Public ReadOnly Property Document As New Document.Document

        ' Lays the sections out one below the other on a single page.
        Public Sub Run()
            RaiseEvent ReportStart(Me, EventArgs.Empty)
            Dim ObjPage As New Document.Page
            Dim SngTop As Single = PageSettings.Margins.Top
            For Each ObjSection As Section In Sections
                ' Each section's Format event is raised once for each Run and no data source is
                ' read; ActiveReports instead formats Detail once for each record of its data
                ' source.
                ObjSection.RaiseFormat()
                For Each ObjLabel As Label In ObjSection.Controls
                    If ObjLabel.Visible Then
                        ObjPage.Items.Add(New Document.PageItem(ObjLabel.Text, ObjLabel.Font, ObjLabel.Alignment,
                            New RectangleF(PageSettings.Margins.Left + ObjLabel.Left, SngTop + ObjLabel.Top, ObjLabel.Width, ObjLabel.Height)))
                    End If
                Next
                SngTop += ObjSection.Height
            Next
            Document.Pages.Add(ObjPage)
            RaiseEvent ReportEnd(Me, EventArgs.Empty)
        End Sub
    End Class

End Namespace

Namespace DataDynamics.ActiveReports.Document

    Public Enum PageOrientation
        Portrait
        Landscape
    End Enum

    Public Class PageItem
        Public ReadOnly Text As String
        Public ReadOnly Font As Font
        Public ReadOnly Alignment As TextAlignment
        Public ReadOnly Bounds As RectangleF

        Public Sub New(ByVal Text As String, ByVal Font As Font, ByVal Alignment As TextAlignment, ByVal Bounds As RectangleF)
            Me.Text = Text
            Me.Font = Font
            Me.Alignment = Alignment
            Me.Bounds = Bounds
        End Sub
    End Class

    Public Class Page
        Public ReadOnly Property Items As New List(Of PageItem)
    End Class

    Public Class Document
        Public ReadOnly Property Pages As New List(Of Page)
    End Class

End Namespace

Namespace DataDynamics.ActiveReports.Viewer

    Public Class Toolbar
        Public Property Enabled As Boolean = True
    End Class

    ' Shows the pages of a run report, one below the other, at the screen's resolution.
    Public Class Viewer
        Inherits ScrollableControl

        Private Const CnPageWidth As Single = 8.27F
        Private Const CnPageHeight As Single = 11.69F
        Private ObjDocument As Document.Document

        Public ReadOnly Property Toolbar As New Toolbar

        Public Sub New()
            AutoScroll = True
            BackColor = Color.Gray
            DoubleBuffered = True
        End Sub

        Public Property Document As Document.Document
            Get
                Return ObjDocument
            End Get
            Set(ByVal value As Document.Document)
                ObjDocument = value
                AutoScrollMinSize = New Size(CInt(CnPageWidth * 96) + 20, CInt(CnPageHeight * 96 + 10) * value.Pages.Count + 10)
                Invalidate()
            End Set
        End Property

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            If ObjDocument Is Nothing Then Return
            Dim g As Graphics = e.Graphics
            g.TranslateTransform(AutoScrollPosition.X + 10, AutoScrollPosition.Y + 10)
            For Each ObjPage As Document.Page In ObjDocument.Pages
                ' Each page is drawn at a fixed A4 portrait size of 96 pixels an inch, whatever
                ' PageSettings holds.
                g.FillRectangle(Brushes.White, 0, 0, CnPageWidth * 96, CnPageHeight * 96)
                For Each ObjItem As Document.PageItem In ObjPage.Items
                    Dim r As RectangleF = ObjItem.Bounds
                    Using f As New StringFormat
                        f.Alignment = CType(ObjItem.Alignment, StringAlignment)
                        g.DrawString(ObjItem.Text, ObjItem.Font, Brushes.Black, New RectangleF(r.X * 96, r.Y * 96, r.Width * 96, r.Height * 96), f)
                    End Using
                Next
                g.TranslateTransform(0, CnPageHeight * 96 + 10)
            Next
        End Sub
    End Class

End Namespace
