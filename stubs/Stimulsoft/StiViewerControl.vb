' A plain stand-in for Stimulsoft.Report.Viewer.StiViewerControl (Stimulsoft Reports.Net): a
' scrolling panel that shows the rendered pages of its report one below the other, zoomed to one
' page or to the page width.
Imports System.Collections.Generic
Imports System.Drawing
Imports System.Windows.Forms

Namespace Global.Stimulsoft.Report.Viewer

    Public Class StiViewerControl
        Inherits Panel

        Private Const Gap As Integer = 10
        Private Const PxPerMm As Single = 96 / 25.4F
        Private MReport As StiReport
        Private MPageWidth As Boolean

        ''' <summary>
        ''' These flags are only stored and nothing in this stub reads them, so no toolbar, status
        ''' bar, buttons or panels ever appear, whereas Stimulsoft's viewer uses them to show or
        ''' hide those parts of its interface.
        ''' </summary>
        Public ShowBookmarksPanel, ShowCloseButton, ShowContextMenu, ShowEditor, ShowFullScreen, ShowOpen,
            ShowPageControl, ShowPageDelete, ShowPageDesign, ShowPageNew, ShowPageViewMode, ShowSave, ShowSaveDocumentFile,
            ShowSendEMailDocumentFile, ShowStatusBar, ShowToolbar, ShowViewModeContinuous, ShowViewModeMultiplePages,
            ShowViewModeSinglePage, ShowZoom, ShowZoomMultiplePages, ShowZoomOnePage, ShowZoomPageWidth, ShowZoomTwoPages,
            IgnoreApplyStyle As Boolean
        ''' <summary>There is no thumbnail pane; the state is kept.</summary>
        Friend ThumbsChecked As Boolean

        Public Sub New()
            AutoScroll = True
            DoubleBuffered = True
        End Sub

        Public Property Report As StiReport
            Get
                Return MReport
            End Get
            Set(ByVal value As StiReport)
                If MReport IsNot Nothing AndAlso MReport.Viewer Is Me Then MReport.Viewer = Nothing
                MReport = value
                If value IsNot Nothing Then value.Viewer = Me
                ShowPages()
            End Set
        End Property

        Public Sub SetThumbsButtonChecked(ByVal value As Boolean)
            ThumbsChecked = value
        End Sub

        Public Sub SetZoomOnePage()
            MPageWidth = False
            ShowPages()
        End Sub

        Public Sub SetZoomPageWidth()
            MPageWidth = True
            ShowPages()
        End Sub

        Private Function Pages() As List(Of StiRenderedPage)
            If MReport Is Nothing OrElse MReport.RenderedPages Is Nothing Then Return New List(Of StiRenderedPage)
            Return MReport.RenderedPages
        End Function

        ''' <summary>Display scale of the pages (1 = real size).</summary>
        Friend Function Zoom() As Single
            Dim p As List(Of StiRenderedPage) = Pages()
            If p.Count = 0 Then Return 1
            Dim z As Single = (ClientSize.Width - 2 * Gap - SystemInformation.VerticalScrollBarWidth) / (p(0).Width * PxPerMm)
            If Not MPageWidth Then z = Math.Min(z, (ClientSize.Height - 2 * Gap) / (p(0).Height * PxPerMm))
            Return Math.Max(0.1F, z)
        End Function

        ''' <summary>Shows the report's rendered pages again.</summary>
        Friend Sub ShowPages()
            Dim z As Single = Zoom(), h As Single = Gap, w As Single = 0
            For Each p As StiRenderedPage In Pages()
                h += p.Height * PxPerMm * z + Gap
                w = Math.Max(w, p.Width * PxPerMm * z + 2 * Gap)
            Next
            AutoScrollMinSize = New Size(CInt(w), CInt(h))
            Invalidate()
        End Sub

        Protected Overrides Sub OnResize(ByVal e As EventArgs)
            MyBase.OnResize(e)
            ShowPages()
        End Sub

        Protected Overrides Sub OnScroll(ByVal se As ScrollEventArgs)
            MyBase.OnScroll(se)
            Invalidate()
        End Sub

        Protected Overrides Sub OnMouseWheel(ByVal e As MouseEventArgs)
            MyBase.OnMouseWheel(e)
            Invalidate()
        End Sub

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim g As Graphics = e.Graphics
            Dim z As Single = Zoom(), y As Single = Gap + AutoScrollPosition.Y
            For Each p As StiRenderedPage In Pages()
                Dim w As Single = p.Width * PxPerMm * z, h As Single = p.Height * PxPerMm * z
                Dim x As Single = Math.Max(Gap, (ClientSize.Width - w) / 2) + AutoScrollPosition.X
                g.FillRectangle(Brushes.White, x, y, w, h)
                g.DrawRectangle(Pens.Gray, x, y, w, h)
                g.SetClip(New RectangleF(x, y, w, h))
                StiRenderer.DrawPage(g, p, PxPerMm * z, x, y)
                g.ResetClip()
                y += h + Gap
            Next
        End Sub
    End Class

End Namespace
