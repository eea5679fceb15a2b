' Gives code typed, named access to rows of two tables held by the VeloxTrfData DataSet. The
' tbl_DocumentsRow members pair an Is...Null test with a Set...Null writer for several document
' columns, while tbl_ArticlesRow exposes one property per article column. Every read and write
' goes through the DataRow indexer, keyed by a DataColumn object taken from the row's typed table,
' so the DataTable's change tracking, column events and constraints apply to all of them. Most
' article getters throw StrongTypingException when the stored value is DBNull, so a caller must
' know a cell holds a value before reading it.
Partial Public Class VeloxTrfData
    Inherits Global.System.Data.DataSet
    
    Partial Public Class tbl_DocumentsRow
        Inherits Global.System.Data.DataRow
        
        ''' <summary>
        ''' Reports whether the oTypeBasPageSuivante cell holds DBNull. DataRow.IsNull tests only
        ''' for DBNull, so a stored zero or empty string still returns False.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsoTypeBasPageSuivanteNull() As Boolean
            Return Me.IsNull(Me.tabletbl_Documents.oTypeBasPageSuivanteColumn)
        End Function
        
        ''' <summary>
        ''' Clears the cell by storing Convert.DBNull, which is the same object as DBNull.Value,
        ''' after which IsoTypeBasPageSuivanteNull returns True.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetoTypeBasPageSuivanteNull()
            ' The assignment goes through the row indexer like any other write. ColumnChanging and
            ' ColumnChanged fire, and an attached Unchanged row becomes Modified unless the change
            ' is made inside a BeginEdit block.
            Me(Me.tabletbl_Documents.oTypeBasPageSuivanteColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' A cell holding an empty RTF string is not DBNull, so this returns False for it. Code
        ''' that treats both as absent has to look at the text as well.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IstBasPageSuivanteRTFNull() As Boolean
            Return Me.IsNull(Me.tabletbl_Documents.tBasPageSuivanteRTFColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SettBasPageSuivanteRTFNull()
            Me(Me.tabletbl_Documents.tBasPageSuivanteRTFColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' For this numeric column a stored 0 is a real value, distinct from DBNull. Only a cell
        ''' cleared by SetiBordHautPagSuivanteNull or loaded as DBNull returns True.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsiBordHautPagSuivanteNull() As Boolean
            Return Me.IsNull(Me.tabletbl_Documents.iBordHautPagSuivanteColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetiBordHautPagSuivanteNull()
            Me(Me.tabletbl_Documents.iBordHautPagSuivanteColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IstCheminFichierMRTNull() As Boolean
            Return Me.IsNull(Me.tabletbl_Documents.tCheminFichierMRTColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SettCheminFichierMRTNull()
            Me(Me.tabletbl_Documents.tCheminFichierMRTColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IstTypeMiseEnPageNull() As Boolean
            Return Me.IsNull(Me.tabletbl_Documents.tTypeMiseEnPageColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SettTypeMiseEnPageNull()
            Me(Me.tabletbl_Documents.tTypeMiseEnPageColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsoTypeResumeNull() As Boolean
            Return Me.IsNull(Me.tabletbl_Documents.oTypeResumeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetoTypeResumeNull()
            Me(Me.tabletbl_Documents.oTypeResumeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IstTitreSignataireNull() As Boolean
            Return Me.IsNull(Me.tabletbl_Documents.tTitreSignataireColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SettTitreSignataireNull()
            Me(Me.tabletbl_Documents.tTitreSignataireColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IstResumeDebutRTFNull() As Boolean
            Return Me.IsNull(Me.tabletbl_Documents.tResumeDebutRTFColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SettResumeDebutRTFNull()
            Me(Me.tabletbl_Documents.tResumeDebutRTFColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsiEchelleDessinNull() As Boolean
            Return Me.IsNull(Me.tabletbl_Documents.iEchelleDessinColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetiEchelleDessinNull()
            Me(Me.tabletbl_Documents.iEchelleDessinColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsbCoteDessinNull() As Boolean
            Return Me.IsNull(Me.tabletbl_Documents.bCoteDessinColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetbCoteDessinNull()
            Me(Me.tabletbl_Documents.bCoteDessinColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IssLargeurMaxNull() As Boolean
            Return Me.IsNull(Me.tabletbl_Documents.sLargeurMaxColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetsLargeurMaxNull()
            Me(Me.tabletbl_Documents.sLargeurMaxColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IssHauteurMaxNull() As Boolean
            Return Me.IsNull(Me.tabletbl_Documents.sHauteurMaxColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetsHauteurMaxNull()
            Me(Me.tabletbl_Documents.sHauteurMaxColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class tbl_ArticlesRow
        Inherits Global.System.Data.DataRow
        
        ''' <summary>
        ''' The typed table that owns this row, cached once in the constructor so every property can
        ''' reach its DataColumn objects without recasting Me.Table.
        ''' </summary>
        Private tabletbl_Articles As tbl_ArticlesDataTable
        
        ''' <summary>
        ''' The Friend access and the DataRowBuilder parameter mean rows are built by their table,
        ''' for example through NewRow, rather than with New from outside the assembly.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            ' The base constructor binds the row to its table. That binding must happen before
            ' Me.Table is read on the next line.
            MyBase.New(rb)
            ' CType throws InvalidCastException if the builder's table is of another type, so a
            ' row of this class can only belong to a tbl_ArticlesDataTable.
            Me.tabletbl_Articles = CType(Me.Table,tbl_ArticlesDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property tReference() As String
            Get
                ' Unlike the other getters here, this one has no Try. A DBNull cell surfaces as
                ' the raw InvalidCastException from CType instead of StrongTypingException, so
                ' code that catches only StrongTypingException will not catch it.
                Return CType(Me(Me.tabletbl_Articles.tReferenceColumn),String)
            End Get
            Set
                ' The value is handed to the DataColumn, which converts it to the column's data
                ' type. A value the column cannot store raises an ArgumentException from the
                ' DataRow.
                Me(Me.tabletbl_Articles.tReferenceColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property mDescription() As String
            Get
                ' The Try only translates the cast failure caused by DBNull. Any other exception
                ' from the indexer passes through unchanged.
                Try 
                    Return CType(Me(Me.tabletbl_Articles.mDescriptionColumn),String)
                Catch e As Global.System.InvalidCastException
                    ' StrongTypingException keeps the InvalidCastException as its inner exception,
                    ' so the original cast message remains available when diagnosing a failed
                    ' read.
                    Throw New Global.System.Data.StrongTypingException("The value for column 'mDescription' in table 'tbl_Articles' is DBNull.", e)
                End Try
            End Get
            Set
                ' The setter performs no checks of its own. Length limits, nulls and constraints
                ' are enforced by the DataColumn and DataTable, not by this property.
                Me(Me.tabletbl_Articles.mDescriptionColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property iMatiere() As Short
            Get
                Try 
                    Return CType(Me(Me.tabletbl_Articles.iMatiereColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'iMatiere' in table 'tbl_Articles' is DBNull.", e)
                End Try
            End Get
            Set
                ' Writing a Short replaces any DBNull in the cell, after which the getter stops
                ' throwing StrongTypingException.
                Me(Me.tabletbl_Articles.iMatiereColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property iImprDev() As Short
            Get
                Try 
                    ' The same cast-and-translate pattern as iMatiere. Only a DBNull cell turns
                    ' into StrongTypingException.
                    Return CType(Me(Me.tabletbl_Articles.iImprDevColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'iImprDev' in table 'tbl_Articles' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_Articles.iImprDevColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property iGamme() As Short
            Get
                Try 
                    ' CType from Object to Short converts any convertible value, so a cell holding
                    ' another numeric type still reads. A value outside the Short range, such as
                    ' 40000, throws OverflowException, which this Catch does not intercept.
                    Return CType(Me(Me.tabletbl_Articles.iGammeColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'iGamme' in table 'tbl_Articles' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_Articles.iGammeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property iFamille() As Short
            Get
                Try 
                    ' A DBNull cell produces a StrongTypingException whose message names the
                    ' iFamille column and the tbl_Articles table, as written in the Catch below.
                    Return CType(Me(Me.tabletbl_Articles.iFamilleColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'iFamille' in table 'tbl_Articles' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_Articles.iFamilleColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property iCouleur() As Short
            Get
                Try 
                    ' The conversion rules are the same as for the other Short properties: a
                    ' non-null in-range value reads back as stored, and DBNull throws.
                    Return CType(Me(Me.tabletbl_Articles.iCouleurColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'iCouleur' in table 'tbl_Articles' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_Articles.iCouleurColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property iUtilisation() As Short
            Get
                Try 
                    ' Reads iUtilisation as Short. Getting the value never changes the row state.
                    ' Only the setter below marks the row as changed.
                    Return CType(Me(Me.tabletbl_Articles.iUtilisationColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'iUtilisation' in table 'tbl_Articles' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_Articles.iUtilisationColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property iDimensions() As Short
            Get
                Try 
                    ' Reading iDimensions gives a single Short. Nothing here derives it from, or
                    ' checks it against, the separate size columns of the row.
                    Return CType(Me(Me.tabletbl_Articles.iDimensionsColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'iDimensions' in table 'tbl_Articles' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_Articles.iDimensionsColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property lLMin() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletbl_Articles.lLMinColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'lLMin' in table 'tbl_Articles' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_Articles.lLMinColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property lLMax() As Integer
            Get
                ' Nothing in this class checks that lLMax is at least lLMin. Each setter writes
                ' its own cell on its own.
                Try 
                    Return CType(Me(Me.tabletbl_Articles.lLMaxColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'lLMax' in table 'tbl_Articles' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_Articles.lLMaxColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property iLPas() As Short
            Get
                Try 
                    ' Read as Short like the other i-prefixed columns, so a stored value outside
                    ' -32768 to 32767 fails the conversion with OverflowException.
                    Return CType(Me(Me.tabletbl_Articles.iLPasColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'iLPas' in table 'tbl_Articles' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_Articles.iLPasColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property lHMin() As Integer
            Get
                Try 
                    ' lHMin and lHMax follow the same Integer pattern as lLMin and lLMax, and
                    ' iHPas is Short like iLPas.
                    Return CType(Me(Me.tabletbl_Articles.lHMinColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'lHMin' in table 'tbl_Articles' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_Articles.lHMinColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property lHMax() As Integer
            Get
                Try 
                    ' The same rule as for lLMax applies: no ordering against lHMin is enforced
                    ' when either value is written.
                    Return CType(Me(Me.tabletbl_Articles.lHMaxColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'lHMax' in table 'tbl_Articles' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_Articles.lHMaxColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property iHPas() As Short
            Get
                Try 
                    ' DBNull in iHPas throws here, so a row where only the Integer bounds are
                    ' filled can still fail on this read.
                    Return CType(Me(Me.tabletbl_Articles.iHPasColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'iHPas' in table 'tbl_Articles' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_Articles.iHPasColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property tDessin() As String
            Get
                Try 
                    ' A text cell holding an empty string reads back as an empty string. Only
                    ' DBNull makes this getter throw.
                    Return CType(Me(Me.tabletbl_Articles.tDessinColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'tDessin' in table 'tbl_Articles' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_Articles.tDessinColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property sLargeur() As Single
            Get
                Try 
                    Return CType(Me(Me.tabletbl_Articles.sLargeurColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'sLargeur' in table 'tbl_Articles' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_Articles.sLargeurColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property sForfait() As Single
            Get
                Try 
                    ' The same Single precision limit applies. Comparing a value read back here
                    ' with the one written can fail when the original had more digits than Single
                    ' keeps.
                    Return CType(Me(Me.tabletbl_Articles.sForfaitColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'sForfait' in table 'tbl_Articles' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_Articles.sForfaitColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property sHauteur() As Single
            Get
                Try 
                    ' Reads sHauteur as Single through CType. A non-null cell of another numeric
                    ' type is converted rather than rejected.
                    Return CType(Me(Me.tabletbl_Articles.sHauteurColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'sHauteur' in table 'tbl_Articles' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_Articles.sHauteurColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property sLongueur() As Single
            Get
                Try 
                    ' Each Single property reads only its own column. sLongueur is not checked
                    ' against sLargeur or sHauteur.
                    Return CType(Me(Me.tabletbl_Articles.sLongueurColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'sLongueur' in table 'tbl_Articles' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_Articles.sLongueurColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property sPerimetre() As Single
            Get
                Try 
                    ' sPerimetre is stored, not computed. No property here derives it from
                    ' sLargeur or sLongueur, so any relation between them depends on the code that
                    ' sets them.
                    Return CType(Me(Me.tabletbl_Articles.sPerimetreColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'sPerimetre' in table 'tbl_Articles' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_Articles.sPerimetreColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property sSurface() As Single
            Get
                Try 
                    ' sSurface is likewise a stored cell. Updating sLargeur or sHauteur leaves
                    ' this value unchanged.
                    Return CType(Me(Me.tabletbl_Articles.sSurfaceColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'sSurface' in table 'tbl_Articles' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_Articles.sSurfaceColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property mGrille() As String
            Get
                Try 
                    ' Text columns behave like mDescription: any string reads back as stored, and
                    ' DBNull throws StrongTypingException.
                    Return CType(Me(Me.tabletbl_Articles.mGrilleColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'mGrille' in table 'tbl_Articles' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_Articles.mGrilleColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property tFichGrille() As String
            Get
                Try 
                    ' tFichGrille and tFichGrilleComplet are separate cells. Writing one does not
                    ' update the other.
                    Return CType(Me(Me.tabletbl_Articles.tFichGrilleColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'tFichGrille' in table 'tbl_Articles' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_Articles.tFichGrilleColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property tFichGrilleComplet() As String
            Get
                Try 
                    ' The getter returns the stored text as it is, without trimming, path
                    ' normalisation or checks on whether a file exists.
                    Return CType(Me(Me.tabletbl_Articles.tFichGrilleCompletColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'tFichGrilleComplet' in table 'tbl_Articles' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_Articles.tFichGrilleCompletColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property tFormatFichGrille() As String
            Get
                Try 
                    ' Only the stored string is returned. Nothing here validates it against
                    ' tFichGrille or any list of formats.
                    Return CType(Me(Me.tabletbl_Articles.tFormatFichGrilleColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'tFormatFichGrille' in table 'tbl_Articles' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_Articles.tFormatFichGrilleColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property bNonRemise() As Boolean
            Get
                Try 
                    ' A DBNull cell is never read as False. The getter throws
                    ' StrongTypingException instead, so an empty cell stays distinguishable from
                    ' False.
                    Return CType(Me(Me.tabletbl_Articles.bNonRemiseColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'bNonRemise' in table 'tbl_Articles' is DBNull.", e)
                End Try
            End Get
            Set
                ' Assigning True or False overwrites any DBNull. From then on the getter returns
                ' the stored value instead of throwing.
                Me(Me.tabletbl_Articles.bNonRemiseColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
