' A plain stand-in for Stimulsoft.Report.Components and Stimulsoft.Base.Drawing (Stimulsoft
' Reports.Net): the component tree of a report template (pages, bands, sub-reports, texts, rich
' texts, images), with the layout the plain engine in StiEngine.vb reads (centimetres).
Imports System.Drawing

Namespace Global.Stimulsoft.Base.Drawing

    Public Structure SizeD
        Public Width As Double
        Public Height As Double
        Public Sub New(ByVal width As Double, ByVal height As Double)
            Me.Width = width
            Me.Height = height
        End Sub
    End Structure

End Namespace

Namespace Global.Stimulsoft.Report.Components

    <Flags()> Public Enum StiBorderSides
        None = 0
        Top = 1
        Left = 2
        Right = 4
        Bottom = 8
        All = 15
    End Enum

    Public Enum StiPenStyle
        Solid = 0
    End Enum

    Public Class StiBorder
        Friend Sides As StiBorderSides
        Friend Color As Color = Color.Black
        Friend Size As Double = 1
        Public Sub New()
        End Sub
        Public Sub New(ByVal side As StiBorderSides, ByVal color As Color, ByVal size As Double, ByVal style As StiPenStyle)
            Sides = side
            Me.Color = color
            Me.Size = size
        End Sub
    End Class

    Public Class StiMargins
        Friend Left, Right, Top, Bottom As Double
        Public Sub New(ByVal left As Double, ByVal right As Double, ByVal top As Double, ByVal bottom As Double)
            Me.Left = left : Me.Right = right : Me.Top = top : Me.Bottom = bottom
        End Sub
    End Class

    ''' <summary>Every component: a name, an enabled flag, a place in its band (cm) and children.</summary>
    Public Class StiComponent
        Public Property Name As String = ""
        Public Property Enabled As Boolean = True
        Friend Left, Top, Width, Height As Double
        Private ReadOnly MComponents As New StiComponentsCollection
        Public ReadOnly Property Components As StiComponentsCollection
            Get
                Return MComponents
            End Get
        End Property
        ''' <summary>All the components below this one, at any depth, in order.</summary>
        Public Function GetComponents() As StiComponentsCollection
            Dim res As New StiComponentsCollection
            For Each c As StiComponent In MComponents
                res.Add(c)
                For Each d As StiComponent In c.GetComponents()
                    res.Add(d)
                Next
            Next
            Return res
        End Function
    End Class

    Public Class StiComponentsCollection
        Inherits System.Collections.ObjectModel.Collection(Of StiComponent)
        ''' <summary>The component of that name, or Nothing.</summary>
        Default Public Overloads ReadOnly Property Item(ByVal name As String) As StiComponent
            Get
                For Each c As StiComponent In Me
                    If c.Name = name Then Return c
                Next
                Return Nothing
            End Get
        End Property
        Public Overloads Sub Remove(ByVal comps As StiComponentsCollection)
            For Each c As StiComponent In comps
                MyBase.Remove(c)
            Next
        End Sub
    End Class

    Public Class StiPage
        Inherits StiComponent
        Public Property Margins As New StiMargins(1, 1, 1, 1)
        Public Sub New()
            Width = 21 : Height = 29.7
        End Sub
        ''' <summary>Bands are laid out from the margins when rendered, so there is nothing to move.</summary>
        Public Sub DockToContainer()
        End Sub
    End Class

    Public Class StiPagesCollection
        Inherits System.Collections.ObjectModel.Collection(Of StiPage)
    End Class

    Public Class StiBand
        Inherits StiComponent
        Public Property Border As New StiBorder
        Public Property NewPageBefore As Boolean
        Public Property NewPageAfter As Boolean
        Public Property SkipFirst As Boolean = True
        ''' <summary>Page headers and footers of the main page: AllPages, OnlyFirstPage or ExceptFirstPage.</summary>
        Friend PrintOn As String = ""
    End Class

    Public Class StiDataBand
        Inherits StiBand
        ''' <summary>Name of the registered source whose rows repeat the band; empty prints it once.</summary>
        Friend DataSourceName As String = ""
    End Class

    Public Class StiPageHeaderBand
        Inherits StiBand
    End Class

    Public Class StiPageFooterBand
        Inherits StiBand
    End Class

    Public Class StiReportTitleBand
        Inherits StiBand
    End Class

    Public Class StiReportSummaryBand
        Inherits StiBand
    End Class

    ''' <summary>Prints the bands of its own page where it stands.</summary>
    Public Class StiSubReport
        Inherits StiComponent
        Public Property SubReportPage As StiPage
    End Class

    ''' <summary>A text: {Source.Column}, {Variable} and {Format("fmt", expr)} are filled in when rendered.</summary>
    Public Class StiText
        Inherits StiComponent
        Public Property Text As String = ""
        Public Property Font As Font = New Font("Arial", 8)
        Friend Align As StringAlignment = StringAlignment.Near
    End Class

    Public Class StiRichText
        Inherits StiComponent
        Public Property RtfText As String = ""
    End Class

    Public Class StiImage
        Inherits StiComponent
        Public Property Image As Image
        Public Property MaxSize As Stimulsoft.Base.Drawing.SizeD
        ''' <summary>Source.Column holding the image of each row, e.g. Items.Drawing.</summary>
        Friend DataColumn As String = ""
    End Class

End Namespace
