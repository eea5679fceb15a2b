' A plain stand-in for Stimulsoft.Report (Stimulsoft Reports.Net): the report, which loads and
' saves its template as plain XML (StiEngine.vb), holds the registered data and variables,
' renders plainly, prints through System.Drawing.Printing (a PrintFileName writes the pages'
' texts to that file) and shows its template in a plain window as its designer.
Imports System.Collections.Generic
Imports System.Data
Imports System.Linq
Imports System.Drawing
Imports System.Drawing.Printing
Imports System.IO
Imports System.Windows.Forms
Imports Stimulsoft.Report.Components
Imports Stimulsoft.Report.Dictionary

Namespace Global.Stimulsoft.Report.Engine
    Public Enum StiEngineVersion
        EngineV1 = 0
        EngineV2 = 1
    End Enum
End Namespace

Namespace Global.Stimulsoft.Report

    Public Enum StiReportUnitType
        Centimeters = 0
    End Enum

    Public Enum StiReportLanguageType
        CSharp = 0
        VB = 1
    End Enum

    Public Enum StiCalculationMode
        Compilation = 0
    End Enum

    Public Enum StiGlobalGuiStyle
        VistaMetro = 1
        Office2010Black = 2
    End Enum

    ''' <summary>Look settings of the designer and viewer; the plain stand-in only keeps them.</summary>
    Public NotInheritable Class StiOptions
        Public NotInheritable Class Windows
            Public Shared GlobalGuiStyle As StiGlobalGuiStyle
        End Class
        Public NotInheritable Class Designer
            Public Shared AllowSaveToSourceCodeForSilverlight, CanCustomizeRibbon, CanDesignerChangeReportFileName,
                CodeTabVisible, DontSaveDesignerConfig, HtmlPreviewReportVisible, PreviewReportVisible,
                SaveReportWhenDontAskSaveReport, ShowDesignerControlMainMenu, ShowDesignerInTaskbar As Boolean
            Public NotInheritable Class Ribbon
                Public Shared ShowMainMenuCheckForIssues, ShowMainMenuClose, ShowMainMenuExit, ShowMainMenuNew,
                    ShowMainMenuOptions, ShowMainMenuRecentFiles, ShowMainMenuReportNew, ShowMainMenuReportOpen,
                    ShowMainMenuReportOpenFromGoogleDocs, ShowMainMenuReportSaveAs, ShowMainMenuReportSaveAsToGoogleDocs,
                    ShowMainMenuReportSetup, ShowTabHome, ShowTabLayout, ShowTabPage As Boolean
            End Class
        End Class
    End Class

    ''' <summary>The plain stand-in has no translated designer texts: nothing to load.</summary>
    Public NotInheritable Class StiConfig
        Public Shared Sub LoadLocalization(ByVal file As String)
        End Sub
        Public Shared Sub LoadDefaultLocalization()
        End Sub
    End Class

    Public Class StiReport
        Public Property ReportName As String = "Report"
        Public Property ReportAlias As String
        Public Property ReportGuid As String
        Public Property ReportSource As String
        Public Property ReportUnit As StiReportUnitType
        Public Property ScriptLanguage As StiReportLanguageType
        Public Property UseProgressInThread As Boolean
        Public Property EngineVersion As Engine.StiEngineVersion
        Public Property ReferencedAssemblies As String()
        Public Property CalculationMode As StiCalculationMode
        ''' <summary>The path given to Load.</summary>
        Public Property ReportFile As String = ""
        Public ReadOnly Property Pages As New StiPagesCollection
        Public Property Dictionary As StiDictionary
        ''' <summary>Registered data by name: DataTables, or objects shown as one row of their properties.</summary>
        Friend ReadOnly DataStore As New System.Collections.Generic.Dictionary(Of String, Object)(StringComparer.OrdinalIgnoreCase)
        ''' <summary>The pages made by Render, Nothing before.</summary>
        Friend RenderedPages As System.Collections.Generic.List(Of StiRenderedPage)
        Friend Viewer As Global.Stimulsoft.Report.Viewer.StiViewerControl

        Public Sub New()
            Dictionary = New StiDictionary(Me)
            Pages.Add(New StiPage With {.Name = "Page1"})
        End Sub

        ''' <summary>The first component of that name on any page or sub-report page, or Nothing.</summary>
        Public Function GetComponentByName(ByVal name As String) As StiComponent
            For Each p As StiPage In Pages
                Dim c As StiComponent = FindIn(p, name)
                If c IsNot Nothing Then Return c
            Next
            Return Nothing
        End Function

        Private Shared Function FindIn(ByVal c As StiComponent, ByVal name As String) As StiComponent
            If c.Name = name Then Return c
            Dim sr As StiSubReport = TryCast(c, StiSubReport)
            If sr IsNot Nothing AndAlso sr.SubReportPage IsNot Nothing Then
                Dim r As StiComponent = FindIn(sr.SubReportPage, name)
                If r IsNot Nothing Then Return r
            End If
            For Each child As StiComponent In c.Components
                Dim r As StiComponent = FindIn(child, name)
                If r IsNot Nothing Then Return r
            Next
            Return Nothing
        End Function

        ''' <summary>Replaces the whole report (pages, data, variables) by the template in the file.</summary>
        Public Sub Load(ByVal path As String)
            Dim text As String = File.ReadAllText(path)
            Pages.Clear()
            DataStore.Clear()
            Dictionary = New StiDictionary(Me)
            RenderedPages = Nothing
            StiTemplate.Read(Me, text)
            ReportFile = path
        End Sub

        Public Sub Save(ByVal path As String)
            File.WriteAllText(path, StiTemplate.Write(Me))
        End Sub

        Public Sub RegData(ByVal name As String, ByVal data As Object)
            DataStore(name) = data
        End Sub

        Public Sub RegData(ByVal data As DataSet)
            For Each t As DataTable In data.Tables
                DataStore(t.TableName) = t
            Next
        End Sub

        ''' <summary>The registered data of that name (or data source alias) as a table, or Nothing.</summary>
        Friend Function GetTable(ByVal name As String) As DataTable
            Dim data As Object = Nothing
            If Not DataStore.TryGetValue(name, data) Then
                Dim src As StiDataTableSource = Dictionary.DataSources.Find(Function(s) String.Equals(s.Alias, name, StringComparison.OrdinalIgnoreCase))
                If src IsNot Nothing AndAlso DataStore.ContainsKey(src.Name) Then Return GetTable(src.Name)
                Return Nothing
            End If
            If TypeOf data Is DataTable Then Return CType(data, DataTable)
            Dim t As New DataTable(name)
            Dim props = data.GetType().GetProperties().Where(Function(p) p.CanRead AndAlso p.GetIndexParameters().Length = 0).ToList()
            For Each p In props
                t.Columns.Add(p.Name, GetType(Object))
            Next
            Dim row As DataRow = t.NewRow()
            For Each p In props
                row(p.Name) = If(p.GetValue(data, Nothing), DBNull.Value)
            Next
            t.Rows.Add(row)
            Return t
        End Function

        Public Sub ResetRenderedState()
            RenderedPages = Nothing
        End Sub

        Public Sub Render(Optional ByVal showProgress As Boolean = True)
            RenderedPages = New StiRenderer(Me).Run()
            If Viewer IsNot Nothing Then Viewer.ShowPages()
        End Sub

        ''' <summary>
        ''' Prints the rendered pages (rendering first if needed). With a PrintFileName (or
        ''' PrintToFile) the pages' texts are written to that file, once per copy.
        ''' </summary>
        Public Sub Print(ByVal showPrintDialog As Boolean, ByVal printerSettings As PrinterSettings)
            If RenderedPages Is Nothing Then Render(False)
            If printerSettings.PrintToFile OrElse Not String.IsNullOrEmpty(printerSettings.PrintFileName) Then
                Dim sb As New System.Text.StringBuilder
                For copy As Integer = 1 To Math.Max(1, CInt(printerSettings.Copies))
                    sb.Append(StiRenderer.PagesText(RenderedPages))
                Next
                File.WriteAllText(printerSettings.PrintFileName, sb.ToString())
                Return
            End If
            Using doc As New PrintDocument
                doc.PrinterSettings = printerSettings
                doc.DocumentName = ReportName
                Dim index As Integer = 0
                AddHandler doc.PrintPage, Sub(sender As Object, e As PrintPageEventArgs)
                                              e.Graphics.PageUnit = GraphicsUnit.Pixel
                                              StiRenderer.DrawPage(e.Graphics, RenderedPages(index), e.Graphics.DpiX / 25.4F, 0, 0)
                                              index += 1
                                              e.HasMorePages = index < RenderedPages.Count
                                          End Sub
                If showPrintDialog Then
                    Using dlg As New PrintDialog With {.Document = doc}
                        If dlg.ShowDialog() <> DialogResult.OK Then Return
                    End Using
                End If
                doc.Print()
            End Using
        End Sub

        ''' <summary>The plain designer: the template's text, read-only, in a modal window.</summary>
        Public Sub Design()
            Using f As New Form With {.Text = ReportName & " - " & ReportFile, .Size = New Size(800, 600)}
                f.Controls.Add(New TextBox With {.Multiline = True, .ReadOnly = True, .ScrollBars = ScrollBars.Both,
                                                 .WordWrap = False, .Dock = DockStyle.Fill, .Text = StiTemplate.Write(Me)})
                f.ShowDialog()
            End Using
        End Sub
    End Class

End Namespace
