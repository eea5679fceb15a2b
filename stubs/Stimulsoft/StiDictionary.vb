' A plain stand-in for Stimulsoft.Report.Dictionary (Stimulsoft Reports.Net): the report's
' variables and the data sources made from the registered data (one DataTable each).
Imports System.Collections.Generic
Imports System.Data
Imports System.Linq

Namespace Global.Stimulsoft.Report.Dictionary

    Public Class StiVariable
        Friend Category, Name, Value As String
        ''' <summary>
        ''' Stimulsoft's StiVariable keeps the type and read-only flag passed here, but this one
        ''' drops both and holds the value only as text, so every variable is filled into texts as
        ''' that string.
        ''' </summary>
        Public Sub New(ByVal category As String, ByVal name As String, ByVal type As Type, ByVal value As String, ByVal [readOnly] As Boolean)
            Me.Category = category : Me.Name = name : Me.Value = value
        End Sub
    End Class

    Public Class StiDataColumn
        Friend Name As String
        Public Property [Alias] As String
    End Class

    Public Class StiDataColumnsCollection
        Inherits System.Collections.Generic.List(Of StiDataColumn)
        ''' <summary>The column of that name, or Nothing.</summary>
        Default Public Overloads ReadOnly Property Item(ByVal name As String) As StiDataColumn
            Get
                Return Find(Function(c) c.Name = name)
            End Get
        End Property
    End Class

    Public Class StiDataTableSource
        Private ReadOnly MName As String
        Friend ReadOnly Table As DataTable
        Public Property [Alias] As String
        Public ReadOnly Property Columns As New StiDataColumnsCollection
        Friend Sub New(ByVal name As String, ByVal table As DataTable)
            MName = name : [Alias] = name : Me.Table = table
            For Each col As DataColumn In table.Columns
                Columns.Add(New StiDataColumn With {.Name = col.ColumnName, .Alias = col.ColumnName})
            Next
        End Sub
        Public ReadOnly Property Name As String
            Get
                Return MName
            End Get
        End Property
    End Class

    Public Class StiDataSourcesCollection
        Inherits System.Collections.Generic.List(Of StiDataTableSource)
    End Class

    Public Class StiDictionary
        Private ReadOnly MReport As StiReport
        Public ReadOnly Property Variables As New System.Collections.Generic.List(Of StiVariable)
        Public ReadOnly Property DataSources As New StiDataSourcesCollection
        Friend Sub New(ByVal report As StiReport)
            MReport = report
        End Sub
        ''' <summary>Makes one data source for each registered table or object.</summary>
        Public Sub Synchronize()
            DataSources.Clear()
            For Each name As String In MReport.DataStore.Keys
                DataSources.Add(New StiDataTableSource(name, MReport.GetTable(name)))
            Next
        End Sub
    End Class

End Namespace
