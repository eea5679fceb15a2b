' A plain stand-in for the Stimulsoft Reports.Net engine: reads and writes templates as plain
' XML (one element per component, named by its type), and renders the component tree with the
' registered data into pages of texts, images and lines (millimetres), drawn with System.Drawing.
Imports System.Collections.Generic
Imports System.Data
Imports System.Drawing
Imports System.Globalization
Imports System.IO
Imports System.Linq
Imports System.Text
Imports System.Xml
Imports Stimulsoft.Report.Components

Namespace Global.Stimulsoft.Report

    Friend Class StiPageItem
        Friend Kind As Integer ' 0 text, 1 image, 2 line from the rectangle's top left to its bottom right
        Friend Rect As RectangleF
        Friend Text As String
        Friend Font As Font
        Friend Align As StringAlignment
        Friend Image As Image
    End Class

    Friend Class StiRenderedPage
        Friend Width, Height As Single
        Friend ReadOnly Items As New List(Of StiPageItem)
    End Class

    ''' <summary>
    ''' Lays the bands of each page out one below the other. A data band repeats for each row of
    ''' its source; a sub-report prints the bands of its page where it stands; the page header and
    ''' footer bands of the main page print on each page (PrintOn OnlyFirstPage / ExceptFirstPage).
    ''' </summary>
    Friend Class StiRenderer
        Private ReadOnly Rpt As StiReport
        Private ReadOnly Pages As New List(Of StiRenderedPage)
        Private ReadOnly Rows As New System.Collections.Generic.Dictionary(Of String, DataRow)(StringComparer.OrdinalIgnoreCase)
        Private ReadOnly Tables As New System.Collections.Generic.Dictionary(Of String, DataTable)(StringComparer.OrdinalIgnoreCase)
        Private MainPage As StiPage
        Private Page As StiRenderedPage
        Private Items As List(Of StiPageItem)
        Private Y, PageTop, Bottom, X0, BodyWidth As Single
        Private PendingBreak, InBlock As Boolean
        Private Shared ReadOnly Measure As Graphics = Graphics.FromImage(New Bitmap(1, 1))
        Private Shared ReadOnly RtfFont As New Font("Arial", 10)

        ''' <summary>The font at a scale of pixels per millimetre (everything is drawn in pixels).</summary>
        Friend Shared Function Scaled(ByVal f As Font, ByVal pxPerMm As Single) As Font
            Return New Font(f.FontFamily, f.SizeInPoints * 25.4F / 72 * pxPerMm, f.Style, GraphicsUnit.Pixel)
        End Function

        Friend Sub New(ByVal report As StiReport)
            Rpt = report
        End Sub

        Friend Function Run() As List(Of StiRenderedPage)
            For Each p As StiPage In Rpt.Pages
                MainPage = p
                Page = Nothing
                PendingBreak = False
                For Each band As StiBand In p.Components.OfType(Of StiBand)()
                    If Not IsPageBand(band) Then FlowBand(band)
                Next
                If Page Is Nothing Then NewPage()
            Next
            Return Pages
        End Function

        Private Shared Function IsPageBand(ByVal band As StiBand) As Boolean
            Return TypeOf band Is StiPageHeaderBand OrElse TypeOf band Is StiPageFooterBand
        End Function

        Private Sub NewPage()
            Page = New StiRenderedPage With {.Width = CSng(MainPage.Width * 10), .Height = CSng(MainPage.Height * 10)}
            Pages.Add(Page)
            Dim m As StiMargins = MainPage.Margins
            X0 = CSng(m.Left * 10)
            BodyWidth = Page.Width - CSng((m.Left + m.Right) * 10)
            Dim top As Single = CSng(m.Top * 10)
            Dim bot As Single = Page.Height - CSng(m.Bottom * 10)
            Dim first As Boolean = Pages.Count = 1
            Dim footers As New List(Of StiBand)
            For Each band As StiBand In MainPage.Components.OfType(Of StiBand)()
                If band.Enabled AndAlso IsPageBand(band) AndAlso Not (band.PrintOn = "OnlyFirstPage" AndAlso Not first) AndAlso Not (band.PrintOn = "ExceptFirstPage" AndAlso first) Then
                    If TypeOf band Is StiPageHeaderBand Then
                        PlaceOn(Page.Items, Block(band), X0, top)
                        top += BlockHeight
                    Else
                        footers.Insert(0, band)
                    End If
                End If
            Next
            For Each band As StiBand In footers
                Dim blk As List(Of StiPageItem) = Block(band)
                bot -= BlockHeight
                PlaceOn(Page.Items, blk, X0, bot)
            Next
            Items = Page.Items
            Y = top : PageTop = top : Bottom = bot
        End Sub

        ''' <summary>Height of the last block (mm).</summary>
        Private BlockHeight As Single

        ''' <summary>Renders a band (and its sub-reports) on its own, from y = 0, without page breaks.</summary>
        Private Function Block(ByVal band As StiBand) As List(Of StiPageItem)
            Dim savedItems As List(Of StiPageItem) = Items, savedY As Single = Y, savedIn As Boolean = InBlock, savedBreak As Boolean = PendingBreak
            Items = New List(Of StiPageItem) : Y = 0 : InBlock = True
            FlowBand(band)
            Dim res As List(Of StiPageItem) = Items
            BlockHeight = Y
            Items = savedItems : Y = savedY : InBlock = savedIn : PendingBreak = savedBreak
            Return res
        End Function

        Private Shared Sub PlaceOn(ByVal target As List(Of StiPageItem), ByVal blk As List(Of StiPageItem), ByVal dx As Single, ByVal dy As Single)
            For Each it As StiPageItem In blk
                it.Rect.Offset(dx, dy)
                target.Add(it)
            Next
        End Sub

        Private Sub FlowBand(ByVal band As StiBand)
            If Not band.Enabled Then Return
            Dim db As StiDataBand = TryCast(band, StiDataBand)
            If db Is Nothing OrElse db.DataSourceName = "" Then
                FlowOnce(band, 0)
                Return
            End If
            Dim t As DataTable = Table(db.DataSourceName)
            If t Is Nothing Then Return
            For i As Integer = 0 To t.Rows.Count - 1
                Rows(db.DataSourceName) = t.Rows(i)
                FlowOnce(band, i)
            Next
            Rows.Remove(db.DataSourceName)
        End Sub

        Private Sub FlowOnce(ByVal band As StiBand, ByVal index As Integer)
            Dim skip As Boolean = band.SkipFirst AndAlso index = 0
            If band.NewPageBefore AndAlso Not skip Then PendingBreak = True
            Dim width As Single = BodyWidth
            Dim blk As New List(Of StiPageItem)
            Dim h As Single = CSng(band.Height * 10)
            For Each c As StiComponent In band.Components
                If c.Enabled AndAlso Not TypeOf c Is StiSubReport Then h = Math.Max(h, RenderComponent(c, blk, width))
            Next
            Dim s As StiBorderSides = band.Border.Sides
            If s <> StiBorderSides.None AndAlso h > 0 Then
                If (s And StiBorderSides.Top) <> 0 Then AddLine(blk, 0, 0, width, 0)
                If (s And StiBorderSides.Bottom) <> 0 Then AddLine(blk, 0, h, width, h)
                If (s And StiBorderSides.Left) <> 0 Then AddLine(blk, 0, 0, 0, h)
                If (s And StiBorderSides.Right) <> 0 Then AddLine(blk, width, 0, width, h)
            End If
            If blk.Count > 0 Then Place(blk, h)
            For Each sr As StiSubReport In band.Components.OfType(Of StiSubReport)()
                If sr.Enabled AndAlso sr.SubReportPage IsNot Nothing Then
                    For Each b As StiBand In sr.SubReportPage.Components.OfType(Of StiBand)()
                        FlowBand(b)
                    Next
                End If
            Next
            If band.NewPageAfter AndAlso Not skip Then PendingBreak = True
        End Sub

        Private Shared Sub AddLine(ByVal blk As List(Of StiPageItem), ByVal x1 As Single, ByVal y1 As Single, ByVal x2 As Single, ByVal y2 As Single)
            blk.Add(New StiPageItem With {.Kind = 2, .Rect = RectangleF.FromLTRB(x1, y1, x2, y2)})
        End Sub

        ''' <summary>Puts a band's items below the last one, on a new page when asked or when full.</summary>
        Private Sub Place(ByVal blk As List(Of StiPageItem), ByVal h As Single)
            If Not InBlock Then
                If Page Is Nothing OrElse PendingBreak OrElse (Y + h > Bottom AndAlso Y > PageTop) Then NewPage()
                PendingBreak = False
            End If
            PlaceOn(Items, blk, If(InBlock, 0, X0), Y)
            Y += h
        End Sub

        ''' <summary>Adds the component's item and returns its bottom (mm, from the band's top).</summary>
        Private Function RenderComponent(ByVal c As StiComponent, ByVal blk As List(Of StiPageItem), ByVal bandWidth As Single) As Single
            Dim r As New RectangleF(CSng(c.Left * 10), CSng(c.Top * 10), CSng(c.Width * 10), CSng(c.Height * 10))
            If r.Width <= 0 Then r.Width = bandWidth - r.X
            Dim txt As String = Nothing
            Dim font As Font = RtfFont
            Dim align As StringAlignment = StringAlignment.Near
            If TypeOf c Is StiText Then
                Dim t As StiText = CType(c, StiText)
                txt = Fill(t.Text) : font = t.Font : align = t.Align
            ElseIf TypeOf c Is StiRichText Then
                ' Rich text keeps only its plain text here, drawn in Arial 10 with its fields
                ' filled in; Stimulsoft renders the RTF with its own fonts and formatting.
                txt = Fill(PlainRtf(CType(c, StiRichText).RtfText))
            ElseIf TypeOf c Is StiImage Then
                Dim im As StiImage = CType(c, StiImage)
                Dim img As Image = im.Image
                If im.DataColumn <> "" Then img = TryCast(Eval(im.DataColumn), Image)
                If img Is Nothing Then Return 0
                Dim boxW As Single = r.Width, boxH As Single = If(r.Height > 0, r.Height, 1000)
                If im.MaxSize.Width > 0 Then boxW = CSng(im.MaxSize.Width * 10)
                If im.MaxSize.Height > 0 Then boxH = CSng(im.MaxSize.Height * 10)
                Dim w As Single = img.Width / img.HorizontalResolution * 25.4F
                Dim h As Single = img.Height / img.VerticalResolution * 25.4F
                Dim k As Single = Math.Min(1, Math.Min(boxW / w, boxH / h))
                r.Size = New SizeF(w * k, h * k)
                blk.Add(New StiPageItem With {.Kind = 1, .Rect = r, .Image = img})
                Return r.Bottom
            End If
            If String.IsNullOrEmpty(txt) Then Return 0
            Using f As Font = Scaled(font, 10)
                ' A text here always grows to the height its wrapped text needs at its width, and
                ' never shrinks below its set height; in Stimulsoft a text keeps its set height,
                ' clipping what does not fit, unless CanGrow is set.
                r.Height = Math.Max(r.Height, Measure.MeasureString(txt, f, New SizeF(r.Width * 10, 100000)).Height / 10)
            End Using
            blk.Add(New StiPageItem With {.Kind = 0, .Rect = r, .Text = txt, .Font = font, .Align = align})
            Return r.Bottom
        End Function

        Private Shared Function PlainRtf(ByVal rtf As String) As String
            If rtf Is Nothing OrElse Not rtf.TrimStart().StartsWith("{\rtf") Then Return rtf
            Try
                Using box As New System.Windows.Forms.RichTextBox
                    box.Rtf = rtf
                    Return box.Text
                End Using
            Catch ex As Exception
                Return rtf
            End Try
        End Function

        Private Function Table(ByVal name As String) As DataTable
            Dim t As DataTable = Nothing
            If Not Tables.TryGetValue(name, t) Then
                t = Rpt.GetTable(name)
                Tables(name) = t
            End If
            Return t
        End Function

        ''' <summary>Replaces each {expression} of the text by its value.</summary>
        Private Function Fill(ByVal s As String) As String
            If s Is Nothing Then Return ""
            Dim sb As New StringBuilder
            Dim i As Integer = 0
            While i < s.Length
                If s(i) <> "{"c Then
                    sb.Append(s(i)) : i += 1 : Continue While
                End If
                Dim j As Integer = i + 1, quoted As Boolean = False
                While j < s.Length AndAlso (quoted OrElse s(j) <> "}"c)
                    If s(j) = """"c Then quoted = Not quoted
                    j += 1
                End While
                If j >= s.Length Then
                    sb.Append(s.Substring(i)) : Exit While
                End If
                sb.Append(Convert.ToString(Eval(s.Substring(i + 1, j - i - 1))))
                i = j + 1
            End While
            Return sb.ToString()
        End Function

        ''' <summary>
        ''' "literal", Today, Source.Column (the current row of a data band, else the first row),
        ''' Variable, Format(format, expression, ...). Anything else stays as written, in braces.
        ''' </summary>
        Private Function Eval(ByVal e As String) As Object
            ' Stimulsoft evaluates any expression of its report language between braces, with
            ' operators, functions and typed values. This one understands only the forms named
            ' above and prints anything else as written in its braces, including a Format call
            ' whose format string String.Format rejects.
            e = e.Trim()
            If e.Length >= 2 AndAlso e.StartsWith("""") AndAlso e.EndsWith("""") Then Return e.Substring(1, e.Length - 2).Replace("""""", """")
            If e.StartsWith("Format(", StringComparison.OrdinalIgnoreCase) AndAlso e.EndsWith(")") Then
                Dim args As List(Of String) = SplitArgs(e.Substring(7, e.Length - 8))
                Try
                    Return String.Format(Convert.ToString(Eval(args(0))), args.Skip(1).Select(Function(a) Eval(a)).ToArray())
                Catch ex As FormatException
                End Try
            ElseIf e.Equals("Today", StringComparison.OrdinalIgnoreCase) Then
                Return Date.Today
            ElseIf e.Contains(".") Then
                Dim dot As Integer = e.IndexOf("."c)
                Dim src As String = e.Substring(0, dot), col As String = e.Substring(dot + 1)
                Dim row As DataRow = Nothing
                If Not Rows.TryGetValue(src, row) Then
                    Dim t As DataTable = Table(src)
                    If t IsNot Nothing AndAlso t.Rows.Count > 0 Then row = t.Rows(0)
                End If
                If row IsNot Nothing AndAlso row.Table.Columns.Contains(col) Then Return If(IsDBNull(row(col)), "", row(col))
            Else
                Dim v = Rpt.Dictionary.Variables.FindLast(Function(x) String.Equals(x.Name, e, StringComparison.OrdinalIgnoreCase))
                If v IsNot Nothing Then Return v.Value
            End If
            Return "{" & e & "}"
        End Function

        Private Shared Function SplitArgs(ByVal s As String) As List(Of String)
            Dim res As New List(Of String)
            Dim depth As Integer = 0, quoted As Boolean = False, start As Integer = 0
            For i As Integer = 0 To s.Length - 1
                Select Case s(i)
                    Case """"c : quoted = Not quoted
                    Case "("c : If Not quoted Then depth += 1
                    Case ")"c : If Not quoted Then depth -= 1
                    Case ","c
                        If Not quoted AndAlso depth = 0 Then
                            res.Add(s.Substring(start, i - start)) : start = i + 1
                        End If
                End Select
            Next
            res.Add(s.Substring(start))
            Return res
        End Function

        ''' <summary>Draws a page in pixels: pxPerMm pixels per millimetre, its top left at (x, y).</summary>
        Friend Shared Sub DrawPage(ByVal g As Graphics, ByVal page As StiRenderedPage, ByVal pxPerMm As Single, ByVal x As Single, ByVal y As Single)
            ' Band borders are always black lines here, a quarter millimetre wide but at least one
            ' pixel, and texts are always black, whatever the border's colour, size or style;
            ' Stimulsoft draws borders with their own colour, size and style and texts with their
            ' own brush.
            Using pen As New Pen(Color.Black, Math.Max(1, 0.25F * pxPerMm)), fmt As New StringFormat
                For Each it As StiPageItem In page.Items
                    Dim r As New RectangleF(x + it.Rect.X * pxPerMm, y + it.Rect.Y * pxPerMm, it.Rect.Width * pxPerMm, it.Rect.Height * pxPerMm)
                    Select Case it.Kind
                        Case 0
                            fmt.Alignment = it.Align
                            Using f As Font = Scaled(it.Font, pxPerMm)
                                g.DrawString(it.Text, f, Brushes.Black, r, fmt)
                            End Using
                        Case 1
                            g.DrawImage(it.Image, r)
                        Case 2
                            g.DrawLine(pen, r.Left, r.Top, r.Right, r.Bottom)
                    End Select
                Next
            End Using
        End Sub

        ''' <summary>The texts of the pages, top to bottom; texts side by side are separated by a tab.</summary>
        Friend Shared Function PagesText(ByVal pages As List(Of StiRenderedPage)) As String
            Dim sb As New StringBuilder
            For n As Integer = 0 To pages.Count - 1
                sb.Append("--- Page ").Append(n + 1).AppendLine(" ---")
                Dim lastTop As Single = -1000
                For Each it As StiPageItem In pages(n).Items.Where(Function(x) x.Kind = 0).OrderBy(Function(x) x.Rect.Top).ThenBy(Function(x) x.Rect.Left)
                    If Math.Abs(it.Rect.Top - lastTop) < 1 Then
                        sb.Append(vbTab)
                    ElseIf lastTop > -1000 Then
                        sb.AppendLine()
                    End If
                    sb.Append(String.Join(vbCrLf, it.Text.Split({vbCrLf, vbLf}, StringSplitOptions.None).Select(Function(l) l.TrimEnd())).TrimEnd())
                    lastTop = it.Rect.Top
                Next
                sb.AppendLine()
            Next
            Return sb.ToString()
        End Function
    End Class

    ''' <summary>
    ''' The template text: an StiReport element holding StiPage elements; each component is an
    ''' element named by its type with its properties as attributes (sizes in cm); a sub-report
    ''' holds its page as its child StiPage element.
    ''' </summary>
    Friend Module StiTemplate
        Private ReadOnly Inv As CultureInfo = CultureInfo.InvariantCulture

        ''' <summary>
        ''' Templates here are this plain XML of component elements, not Stimulsoft's own serialized
        ''' template format, so a template saved by Stimulsoft itself does not load: any element
        ''' that has no component class of that name makes Type.GetType throw.
        ''' </summary>
        Friend Sub Read(ByVal report As StiReport, ByVal text As String)
            Dim doc As New XmlDocument
            doc.LoadXml(text)
            If doc.DocumentElement.HasAttribute("ReportName") Then report.ReportName = doc.DocumentElement.GetAttribute("ReportName")
            For Each el As XmlElement In doc.DocumentElement.ChildNodes.OfType(Of XmlElement)()
                report.Pages.Add(CType(ReadComponent(el), StiPage))
            Next
        End Sub

        Private Function Num(ByVal s As String) As Double
            Return Double.Parse(s, Inv)
        End Function

        Private Function ReadComponent(ByVal el As XmlElement) As StiComponent
            Dim c As StiComponent = CType(Activator.CreateInstance(Type.GetType("Stimulsoft.Report.Components." & el.Name, True)), StiComponent)
            For Each a As XmlAttribute In el.Attributes
                Dim v As String = a.Value
                Select Case a.Name
                    Case "Name" : c.Name = v
                    Case "Enabled" : c.Enabled = Boolean.Parse(v)
                    Case "Left" : c.Left = Num(v)
                    Case "Top" : c.Top = Num(v)
                    Case "Width" : c.Width = Num(v)
                    Case "Height" : c.Height = Num(v)
                    Case "Margins"
                        Dim m() As String = v.Split(","c)
                        CType(c, StiPage).Margins = New StiMargins(Num(m(0)), Num(m(1)), Num(m(2)), Num(m(3)))
                    ' Only the border sides are stored; on reading, the colour, size and style are
                    ' always black, 1 and solid, while a Stimulsoft template keeps all of them.
                    Case "Border" : CType(c, StiBand).Border = New StiBorder(CType(Integer.Parse(v), StiBorderSides), Color.Black, 1, StiPenStyle.Solid)
                    Case "NewPageBefore" : CType(c, StiBand).NewPageBefore = Boolean.Parse(v)
                    Case "NewPageAfter" : CType(c, StiBand).NewPageAfter = Boolean.Parse(v)
                    Case "SkipFirst" : CType(c, StiBand).SkipFirst = Boolean.Parse(v)
                    Case "PrintOn" : CType(c, StiBand).PrintOn = v
                    Case "DataSource" : CType(c, StiDataBand).DataSourceName = v
                    Case "Text" : CType(c, StiText).Text = v
                    Case "Font"
                        Dim f() As String = v.Split(";"c)
                        CType(c, StiText).Font = New Font(f(0), CSng(Num(f(1))), CType([Enum].Parse(GetType(FontStyle), f(2)), FontStyle))
                    Case "Align" : CType(c, StiText).Align = CType([Enum].Parse(GetType(StringAlignment), v), StringAlignment)
                    Case "RtfText" : CType(c, StiRichText).RtfText = v
                    Case "DataColumn" : CType(c, StiImage).DataColumn = v
                    Case "MaxSize"
                        Dim m() As String = v.Split(","c)
                        CType(c, StiImage).MaxSize = New Stimulsoft.Base.Drawing.SizeD(Num(m(0)), Num(m(1)))
                    Case "Image" : CType(c, StiImage).Image = Image.FromStream(New MemoryStream(Convert.FromBase64String(v)))
                End Select
            Next
            For Each child As XmlElement In el.ChildNodes.OfType(Of XmlElement)()
                Dim cc As StiComponent = ReadComponent(child)
                If TypeOf c Is StiSubReport AndAlso TypeOf cc Is StiPage Then
                    CType(c, StiSubReport).SubReportPage = CType(cc, StiPage)
                Else
                    c.Components.Add(cc)
                End If
            Next
            Return c
        End Function

        Friend Function Write(ByVal report As StiReport) As String
            Dim sb As New StringBuilder
            Using w As XmlWriter = XmlWriter.Create(sb, New XmlWriterSettings With {.Indent = True, .OmitXmlDeclaration = True})
                w.WriteStartElement("StiReport")
                w.WriteAttributeString("ReportName", report.ReportName)
                For Each p As StiPage In report.Pages
                    WriteComponent(w, p)
                Next
                w.WriteEndElement()
            End Using
            Return sb.ToString()
        End Function

        Private Sub WriteComponent(ByVal w As XmlWriter, ByVal c As StiComponent)
            w.WriteStartElement(c.GetType().Name)
            w.WriteAttributeString("Name", c.Name)
            If Not c.Enabled Then w.WriteAttributeString("Enabled", "False")
            For Each kv In {New KeyValuePair(Of String, Double)("Left", c.Left), New KeyValuePair(Of String, Double)("Top", c.Top),
                            New KeyValuePair(Of String, Double)("Width", c.Width), New KeyValuePair(Of String, Double)("Height", c.Height)}
                If kv.Value <> 0 Then w.WriteAttributeString(kv.Key, kv.Value.ToString(Inv))
            Next
            If TypeOf c Is StiPage Then
                Dim m As StiMargins = CType(c, StiPage).Margins
                w.WriteAttributeString("Margins", String.Join(",", {m.Left, m.Right, m.Top, m.Bottom}.Select(Function(x) x.ToString(Inv))))
            ElseIf TypeOf c Is StiBand Then
                Dim b As StiBand = CType(c, StiBand)
                If b.Border.Sides <> StiBorderSides.None Then w.WriteAttributeString("Border", CInt(b.Border.Sides).ToString())
                If b.NewPageBefore Then w.WriteAttributeString("NewPageBefore", "True")
                If b.NewPageAfter Then w.WriteAttributeString("NewPageAfter", "True")
                If Not b.SkipFirst Then w.WriteAttributeString("SkipFirst", "False")
                If b.PrintOn <> "" Then w.WriteAttributeString("PrintOn", b.PrintOn)
                If TypeOf c Is StiDataBand AndAlso CType(c, StiDataBand).DataSourceName <> "" Then w.WriteAttributeString("DataSource", CType(c, StiDataBand).DataSourceName)
            ElseIf TypeOf c Is StiText Then
                Dim t As StiText = CType(c, StiText)
                w.WriteAttributeString("Font", t.Font.Name & ";" & t.Font.Size.ToString(Inv) & ";" & t.Font.Style.ToString())
                If t.Align <> StringAlignment.Near Then w.WriteAttributeString("Align", t.Align.ToString())
                w.WriteAttributeString("Text", t.Text)
            ElseIf TypeOf c Is StiRichText Then
                w.WriteAttributeString("RtfText", CType(c, StiRichText).RtfText)
            ElseIf TypeOf c Is StiImage Then
                Dim im As StiImage = CType(c, StiImage)
                If im.DataColumn <> "" Then w.WriteAttributeString("DataColumn", im.DataColumn)
                If im.MaxSize.Width <> 0 OrElse im.MaxSize.Height <> 0 Then w.WriteAttributeString("MaxSize", im.MaxSize.Width.ToString(Inv) & "," & im.MaxSize.Height.ToString(Inv))
                If im.Image IsNot Nothing Then
                    Using ms As New MemoryStream
                        im.Image.Save(ms, Imaging.ImageFormat.Png)
                        w.WriteAttributeString("Image", Convert.ToBase64String(ms.ToArray()))
                    End Using
                End If
            End If
            For Each child As StiComponent In c.Components
                WriteComponent(w, child)
            Next
            If TypeOf c Is StiSubReport AndAlso CType(c, StiSubReport).SubReportPage IsNot Nothing Then WriteComponent(w, CType(c, StiSubReport).SubReportPage)
            w.WriteEndElement()
        End Sub
    End Module

End Namespace
