' Defines the typed table for article rows inside the Velox300 DataSet. It keeps one cached
' DataColumn field per column and gives typed access to the rows. InitClass builds the 42-column
' schema, with defaults, length limits and a primary-key constraint on tReference. InitVars
' rebinds the cached fields by column name on a table whose columns already exist, which Clone
' relies on. NewRowFromBuilder and GetRowType make NewRow return tbl_ArticlesRow, and the base row
' events are raised again as typed events that carry the cast row and its action.
Option Strict Off
Option Explicit On

Partial Public Class Velox300
    Inherits Global.System.Data.DataSet
    
    Partial Public Class tbl_ArticlesDataTable
        Inherits Global.System.Data.TypedTableBase(Of tbl_ArticlesRow)
        
        ''' <summary>
        ''' Each column field is set in two places: in InitClass when the column is created, and in
        ''' InitVars by a name lookup. The typed column properties below return these fields
        ''' directly, so a field still Nothing makes its property return Nothing instead of
        ''' throwing.
        ''' </summary>
        Private columntReference As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' mDescription shares the MaxLength of 536870910 with mGrille, mArticlesLIES and tImage.
        ''' That is far above the limits of 12 to 255 set on the other string columns in InitClass.
        ''' </summary>
        Private columnmDescription As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Like the other Short columns, iMatiere defaults to 0, so a row made by NewRow holds 0
        ''' here rather than DBNull until it is set.
        ''' </summary>
        Private columniMatiere As Global.System.Data.DataColumn
        
        Private columniImprDev As Global.System.Data.DataColumn
        
        Private columniGamme As Global.System.Data.DataColumn
        
        Private columniFamille As Global.System.Data.DataColumn
        
        Private columniCouleur As Global.System.Data.DataColumn
        
        Private columniUtilisation As Global.System.Data.DataColumn
        
        Private columniDimensions As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' lLMin, lLMax, lHMin and lHMax are Integer columns, while iLPas and iHPas beside them are
        ''' Short. The positional Add overload takes parameters of exactly these types.
        ''' </summary>
        Private columnlLMin As Global.System.Data.DataColumn
        
        Private columnlLMax As Global.System.Data.DataColumn
        
        Private columniLPas As Global.System.Data.DataColumn
        
        Private columnlHMin As Global.System.Data.DataColumn
        
        Private columnlHMax As Global.System.Data.DataColumn
        
        Private columniHPas As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' tDessin is capped at 12 characters, the same as tFichGrille.
        ''' </summary>
        Private columntDessin As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' sLargeur through sSurface are the six Single columns, and each one defaults to 0.
        ''' </summary>
        Private columnsLargeur As Global.System.Data.DataColumn
        
        Private columnsForfait As Global.System.Data.DataColumn
        
        Private columnsHauteur As Global.System.Data.DataColumn
        
        Private columnsLongueur As Global.System.Data.DataColumn
        
        Private columnsPerimetre As Global.System.Data.DataColumn
        
        Private columnsSurface As Global.System.Data.DataColumn
        
        Private columnmGrille As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' tFichGrille, tFichGrilleComplet and tFormatFichGrille have separate limits of 12, 255
        ''' and 32 characters.
        ''' </summary>
        Private columntFichGrille As Global.System.Data.DataColumn
        
        Private columntFichGrilleComplet As Global.System.Data.DataColumn
        
        Private columntFormatFichGrille As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' bNonRemise and bPasExact are the only Boolean columns, and both default to False.
        ''' </summary>
        Private columnbNonRemise As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' oFournisseur and oCodeRegroupement are Byte columns, so they hold 0 to 255 and default
        ''' to 0.
        ''' </summary>
        Private columnoFournisseur As Global.System.Data.DataColumn
        
        Private columniComplementLargeur As Global.System.Data.DataColumn
        
        Private columniComplementHauteur As Global.System.Data.DataColumn
        
        Private columnmArticlesLIES As Global.System.Data.DataColumn
        
        Private columniGammeCompatible As Global.System.Data.DataColumn
        
        Private columniMatiereCompatible As Global.System.Data.DataColumn
        
        Private columniFamilleCompatible As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' The four Minimum and Maximum columns are Short, unlike the Integer columns lLMin to
        ''' lHMax. A value above 32767 cannot be stored in them.
        ''' </summary>
        Private columniLargeurMinimum As Global.System.Data.DataColumn
        
        Private columniLargeurMaximum As Global.System.Data.DataColumn
        
        Private columniHauteurMinimum As Global.System.Data.DataColumn
        
        Private columniHauteurMaximum As Global.System.Data.DataColumn
        
        Private columnoCodeRegroupement As Global.System.Data.DataColumn
        
        Private columnbPasExact As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' PtrIdGrp is an Integer column that defaults to 0. No relation or constraint is declared
        ''' on it in this table.
        ''' </summary>
        Private columnPtrIdGrp As Global.System.Data.DataColumn
        
        Private columntImage As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' The column accessors hand out the cached DataColumn objects, for example for typed row
        ''' access or expressions. They are only meaningful after InitClass or InitVars has assigned
        ''' the fields.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property bPasExactColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnbPasExact
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property PtrIdGrpColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPtrIdGrp
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property tImageColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntImage
            End Get
        End Property
        
        ''' <summary>
        ''' Count simply forwards to Rows.Count, which includes rows marked Deleted that have not
        ''' yet been accepted. Browsable(false) hides it from designer property grids.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        ''' <summary>
        ''' The default property lets callers write table(0) to get the first row already cast to
        ''' tbl_ArticlesRow. An index outside 0 to Count-1 throws from the underlying
        ''' DataRowCollection.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As tbl_ArticlesRow
            Get
                Return CType(Me.Rows(index),tbl_ArticlesRow)
            End Get
        End Property
        
        ''' <summary>
        ''' The four typed events are raised by the OnRow overrides below, after the base DataTable
        ''' has raised its own untyped events.
        ''' </summary>
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event tbl_ArticlesRowChanging As tbl_ArticlesRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event tbl_ArticlesRowChanged As tbl_ArticlesRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event tbl_ArticlesRowDeleting As tbl_ArticlesRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event tbl_ArticlesRowDeleted As tbl_ArticlesRowChangeEventHandler
        
        ''' <summary>
        ''' The row must come from Newtbl_ArticlesRow on this same table and be detached. A row that
        ''' already belongs to a table is rejected. A row whose tReference duplicates an existing
        ''' one throws ConstraintException because of Constraint1.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub Addtbl_ArticlesRow(ByVal row As tbl_ArticlesRow)
            Me.Rows.Add(row)
        End Sub
        
        ''' <summary>
        ''' The positional overload builds, fills and adds a row in one call and returns it, so
        ''' callers can keep the row for later edits. Every one of the 42 columns must be supplied,
        ''' so column defaults apply only where ItemArray treats an argument as no value.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function Addtbl_ArticlesRow(ByVal tReference As String, ByVal mDescription As String, ByVal iMatiere As Short, ByVal iImprDev As Short, ByVal iGamme As Short, ByVal iFamille As Short, ByVal iCouleur As Short, ByVal iUtilisation As Short, ByVal iDimensions As Short, ByVal lLMin As Integer, ByVal lLMax As Integer, ByVal iLPas As Short, ByVal lHMin As Integer, ByVal lHMax As Integer, ByVal iHPas As Short, ByVal tDessin As String, ByVal sLargeur As Single, ByVal sForfait As Single, ByVal sHauteur As Single, ByVal sLongueur As Single, ByVal sPerimetre As Single, ByVal sSurface As Single, ByVal mGrille As String, ByVal tFichGrille As String, ByVal tFichGrilleComplet As String, ByVal tFormatFichGrille As String, ByVal bNonRemise As Boolean, ByVal oFournisseur As Byte, ByVal iComplementLargeur As Short, ByVal iComplementHauteur As Short, ByVal mArticlesLIES As String, ByVal iGammeCompatible As Short, ByVal iMatiereCompatible As Short, ByVal iFamilleCompatible As Short, ByVal iLargeurMinimum As Short, ByVal iLargeurMaximum As Short, ByVal iHauteurMinimum As Short, ByVal iHauteurMaximum As Short, ByVal oCodeRegroupement As Byte, ByVal bPasExact As Boolean, ByVal PtrIdGrp As Integer, ByVal tImage As String) As tbl_ArticlesRow
            ' NewRow first fills every column with its DefaultValue from InitClass. The cast
            ' succeeds because NewRowFromBuilder makes this table create tbl_ArticlesRow
            ' instances.
            Dim rowtbl_ArticlesRow As tbl_ArticlesRow = CType(Me.NewRow,tbl_ArticlesRow)
            ' The array order must match the column order fixed by InitClass. tReference is at
            ' index 0 and tImage at index 41. Swapping two parameters of the same type, such as
            ' lLMin and lLMax, stores each value in the wrong column without any error.
            Dim columnValuesArray() As Object = New Object() {tReference, mDescription, iMatiere, iImprDev, iGamme, iFamille, iCouleur, iUtilisation, iDimensions, lLMin, lLMax, iLPas, lHMin, lHMax, iHPas, tDessin, sLargeur, sForfait, sHauteur, sLongueur, sPerimetre, sSurface, mGrille, tFichGrille, tFichGrilleComplet, tFormatFichGrille, bNonRemise, oFournisseur, iComplementLargeur, iComplementHauteur, mArticlesLIES, iGammeCompatible, iMatiereCompatible, iFamilleCompatible, iLargeurMinimum, iLargeurMaximum, iHauteurMinimum, iHauteurMaximum, oCodeRegroupement, bPasExact, PtrIdGrp, tImage}
            ' Values go in through ItemArray before the row joins the table, so the unique-key and
            ' length checks see the final values. A Nothing string argument counts as no value, so
            ' that column keeps its empty-string default.
            rowtbl_ArticlesRow.ItemArray = columnValuesArray
            ' Adding triggers the Constraint1 check. Two calls with the same tReference, such as
            ' "A100" twice, make the second call throw and leave only the first row in the table.
            Me.Rows.Add(rowtbl_ArticlesRow)
            Return rowtbl_ArticlesRow
        End Function
        
        ''' <summary>
        ''' Rows.Find needs a primary key, which Constraint1 supplies on tReference. It returns
        ''' Nothing when no row matches, for example FindBytReference("ZZ") on a table without that
        ''' reference. String matching follows the table's CaseSensitive setting.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function FindBytReference(ByVal tReference As String) As tbl_ArticlesRow
            ' The single key value is wrapped in an array because Rows.Find takes one value per
            ' primary-key column, and here there is exactly one.
            Return CType(Me.Rows.Find(New Object() {tReference}),tbl_ArticlesRow)
        End Function
        
        ''' <summary>
        ''' The base Clone copies the schema and constraints but no rows. It creates the new
        ''' instance through CreateInstance, so the result is a tbl_ArticlesDataTable.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As tbl_ArticlesDataTable = CType(MyBase.Clone,tbl_ArticlesDataTable)
            ' In the copy, the cached column fields are not yet bound to its own columns. InitVars
            ' looks each one up by name so that the typed properties and row accessors work on the
            ' clone.
            cln.InitVars
            Return cln
        End Function
        
        ''' <summary>
        ''' Overriding CreateInstance lets base operations that build a fresh table, such as Clone,
        ''' produce this typed class instead of a plain DataTable.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New tbl_ArticlesDataTable()
        End Function
        
        ''' <summary>
        ''' InitVars only binds existing columns and creates nothing. A name missing from Columns
        ''' leaves its field Nothing, so the names here must stay identical to those used in
        ''' InitClass.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columntReference = MyBase.Columns("tReference")
            Me.columnmDescription = MyBase.Columns("mDescription")
            Me.columniMatiere = MyBase.Columns("iMatiere")
            Me.columniImprDev = MyBase.Columns("iImprDev")
            Me.columniGamme = MyBase.Columns("iGamme")
            Me.columniFamille = MyBase.Columns("iFamille")
            Me.columniCouleur = MyBase.Columns("iCouleur")
            Me.columniUtilisation = MyBase.Columns("iUtilisation")
            Me.columniDimensions = MyBase.Columns("iDimensions")
            Me.columnlLMin = MyBase.Columns("lLMin")
            Me.columnlLMax = MyBase.Columns("lLMax")
            Me.columniLPas = MyBase.Columns("iLPas")
            Me.columnlHMin = MyBase.Columns("lHMin")
            Me.columnlHMax = MyBase.Columns("lHMax")
            Me.columniHPas = MyBase.Columns("iHPas")
            Me.columntDessin = MyBase.Columns("tDessin")
            Me.columnsLargeur = MyBase.Columns("sLargeur")
            Me.columnsForfait = MyBase.Columns("sForfait")
            Me.columnsHauteur = MyBase.Columns("sHauteur")
            Me.columnsLongueur = MyBase.Columns("sLongueur")
            Me.columnsPerimetre = MyBase.Columns("sPerimetre")
            Me.columnsSurface = MyBase.Columns("sSurface")
            Me.columnmGrille = MyBase.Columns("mGrille")
            Me.columntFichGrille = MyBase.Columns("tFichGrille")
            Me.columntFichGrilleComplet = MyBase.Columns("tFichGrilleComplet")
            Me.columntFormatFichGrille = MyBase.Columns("tFormatFichGrille")
            Me.columnbNonRemise = MyBase.Columns("bNonRemise")
            Me.columnoFournisseur = MyBase.Columns("oFournisseur")
            Me.columniComplementLargeur = MyBase.Columns("iComplementLargeur")
            Me.columniComplementHauteur = MyBase.Columns("iComplementHauteur")
            Me.columnmArticlesLIES = MyBase.Columns("mArticlesLIES")
            Me.columniGammeCompatible = MyBase.Columns("iGammeCompatible")
            Me.columniMatiereCompatible = MyBase.Columns("iMatiereCompatible")
            Me.columniFamilleCompatible = MyBase.Columns("iFamilleCompatible")
            Me.columniLargeurMinimum = MyBase.Columns("iLargeurMinimum")
            Me.columniLargeurMaximum = MyBase.Columns("iLargeurMaximum")
            Me.columniHauteurMinimum = MyBase.Columns("iHauteurMinimum")
            Me.columniHauteurMaximum = MyBase.Columns("iHauteurMaximum")
            Me.columnoCodeRegroupement = MyBase.Columns("oCodeRegroupement")
            Me.columnbPasExact = MyBase.Columns("bPasExact")
            Me.columnPtrIdGrp = MyBase.Columns("PtrIdGrp")
            Me.columntImage = MyBase.Columns("tImage")
        End Sub
        
        ''' <summary>
        ''' InitClass creates the columns in a fixed order, and that order sets the ItemArray
        ''' positions used by the positional Add overload. Any added, removed or reordered column
        ''' must be changed in both places.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            ' Each DataColumn is built with a name, a CLR type, no expression and
            ' MappingType.Element, so it is a plain stored value that is written as an XML
            ' element.
            Me.columntReference = New Global.System.Data.DataColumn("tReference", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntReference)
            Me.columnmDescription = New Global.System.Data.DataColumn("mDescription", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnmDescription)
            Me.columniMatiere = New Global.System.Data.DataColumn("iMatiere", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columniMatiere)
            Me.columniImprDev = New Global.System.Data.DataColumn("iImprDev", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columniImprDev)
            Me.columniGamme = New Global.System.Data.DataColumn("iGamme", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columniGamme)
            Me.columniFamille = New Global.System.Data.DataColumn("iFamille", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columniFamille)
            Me.columniCouleur = New Global.System.Data.DataColumn("iCouleur", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columniCouleur)
            Me.columniUtilisation = New Global.System.Data.DataColumn("iUtilisation", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columniUtilisation)
            Me.columniDimensions = New Global.System.Data.DataColumn("iDimensions", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columniDimensions)
            Me.columnlLMin = New Global.System.Data.DataColumn("lLMin", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnlLMin)
            Me.columnlLMax = New Global.System.Data.DataColumn("lLMax", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnlLMax)
            Me.columniLPas = New Global.System.Data.DataColumn("iLPas", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columniLPas)
            Me.columnlHMin = New Global.System.Data.DataColumn("lHMin", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnlHMin)
            Me.columnlHMax = New Global.System.Data.DataColumn("lHMax", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnlHMax)
            Me.columniHPas = New Global.System.Data.DataColumn("iHPas", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columniHPas)
            Me.columntDessin = New Global.System.Data.DataColumn("tDessin", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntDessin)
            Me.columnsLargeur = New Global.System.Data.DataColumn("sLargeur", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsLargeur)
            Me.columnsForfait = New Global.System.Data.DataColumn("sForfait", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsForfait)
            Me.columnsHauteur = New Global.System.Data.DataColumn("sHauteur", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsHauteur)
            Me.columnsLongueur = New Global.System.Data.DataColumn("sLongueur", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsLongueur)
            Me.columnsPerimetre = New Global.System.Data.DataColumn("sPerimetre", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsPerimetre)
            Me.columnsSurface = New Global.System.Data.DataColumn("sSurface", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsSurface)
            Me.columnmGrille = New Global.System.Data.DataColumn("mGrille", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnmGrille)
            Me.columntFichGrille = New Global.System.Data.DataColumn("tFichGrille", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntFichGrille)
            Me.columntFichGrilleComplet = New Global.System.Data.DataColumn("tFichGrilleComplet", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntFichGrilleComplet)
            Me.columntFormatFichGrille = New Global.System.Data.DataColumn("tFormatFichGrille", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntFormatFichGrille)
            Me.columnbNonRemise = New Global.System.Data.DataColumn("bNonRemise", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnbNonRemise)
            Me.columnoFournisseur = New Global.System.Data.DataColumn("oFournisseur", GetType(Byte), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnoFournisseur)
            Me.columniComplementLargeur = New Global.System.Data.DataColumn("iComplementLargeur", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columniComplementLargeur)
            Me.columniComplementHauteur = New Global.System.Data.DataColumn("iComplementHauteur", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columniComplementHauteur)
            Me.columnmArticlesLIES = New Global.System.Data.DataColumn("mArticlesLIES", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnmArticlesLIES)
            Me.columniGammeCompatible = New Global.System.Data.DataColumn("iGammeCompatible", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columniGammeCompatible)
            Me.columniMatiereCompatible = New Global.System.Data.DataColumn("iMatiereCompatible", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columniMatiereCompatible)
            Me.columniFamilleCompatible = New Global.System.Data.DataColumn("iFamilleCompatible", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columniFamilleCompatible)
            Me.columniLargeurMinimum = New Global.System.Data.DataColumn("iLargeurMinimum", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columniLargeurMinimum)
            Me.columniLargeurMaximum = New Global.System.Data.DataColumn("iLargeurMaximum", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columniLargeurMaximum)
            Me.columniHauteurMinimum = New Global.System.Data.DataColumn("iHauteurMinimum", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columniHauteurMinimum)
            Me.columniHauteurMaximum = New Global.System.Data.DataColumn("iHauteurMaximum", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columniHauteurMaximum)
            Me.columnoCodeRegroupement = New Global.System.Data.DataColumn("oCodeRegroupement", GetType(Byte), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnoCodeRegroupement)
            Me.columnbPasExact = New Global.System.Data.DataColumn("bPasExact", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnbPasExact)
            Me.columnPtrIdGrp = New Global.System.Data.DataColumn("PtrIdGrp", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPtrIdGrp)
            Me.columntImage = New Global.System.Data.DataColumn("tImage", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntImage)
            ' Passing true for isPrimaryKey makes Constraint1 also set tReference as the table's
            ' PrimaryKey, which is what FindBytReference depends on.
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columntReference}, true))
            ' tReference may not be DBNull and defaults to the empty string. That means a new row
            ' is never null here, but two rows both left at the default collide on "" under the
            ' unique constraint.
            Me.columntReference.AllowDBNull = false
            Me.columntReference.Unique = true
            Me.columntReference.DefaultValue = CType("",String)
            ' Assigning a tReference longer than 16 characters throws an ArgumentException. For
            ' example, a 17-character reference is rejected, while a 16-character one is stored.
            Me.columntReference.MaxLength = 16
            Me.columnmDescription.DefaultValue = CType("",String)
            ' The 536870910 limit on mDescription, mGrille, mArticlesLIES and tImage is set as
            ' stated here. No shorter check applies to these columns within this table.
            Me.columnmDescription.MaxLength = 536870910
            ' Every numeric column receives an explicit zero of its own type, so the default
            ' matches the column's DataType exactly and a new row never starts as DBNull in these
            ' columns.
            Me.columniMatiere.DefaultValue = CType(0,Short)
            Me.columniImprDev.DefaultValue = CType(0,Short)
            Me.columniGamme.DefaultValue = CType(0,Short)
            Me.columniFamille.DefaultValue = CType(0,Short)
            Me.columniCouleur.DefaultValue = CType(0,Short)
            Me.columniUtilisation.DefaultValue = CType(0,Short)
            Me.columniDimensions.DefaultValue = CType(0,Short)
            ' The Integer columns take CType(0, Integer) rather than a Short zero, keeping the
            ' stored default the same type as the column.
            Me.columnlLMin.DefaultValue = CType(0,Integer)
            Me.columnlLMax.DefaultValue = CType(0,Integer)
            Me.columniLPas.DefaultValue = CType(0,Short)
            Me.columnlHMin.DefaultValue = CType(0,Integer)
            Me.columnlHMax.DefaultValue = CType(0,Integer)
            Me.columniHPas.DefaultValue = CType(0,Short)
            Me.columntDessin.DefaultValue = CType("",String)
            ' tDessin shares the 12-character cap with tFichGrille, so a 13-character value is
            ' rejected on assignment.
            Me.columntDessin.MaxLength = 12
            Me.columnsLargeur.DefaultValue = CType(0,Single)
            Me.columnsForfait.DefaultValue = CType(0,Single)
            Me.columnsHauteur.DefaultValue = CType(0,Single)
            Me.columnsLongueur.DefaultValue = CType(0,Single)
            Me.columnsPerimetre.DefaultValue = CType(0,Single)
            Me.columnsSurface.DefaultValue = CType(0,Single)
            Me.columnmGrille.DefaultValue = CType("",String)
            Me.columnmGrille.MaxLength = 536870910
            Me.columntFichGrille.DefaultValue = CType("",String)
            Me.columntFichGrille.MaxLength = 12
            Me.columntFichGrilleComplet.DefaultValue = CType("",String)
            ' tFichGrilleComplet allows up to 255 characters, while tFormatFichGrille just below
            ' is limited to 32.
            Me.columntFichGrilleComplet.MaxLength = 255
            Me.columntFormatFichGrille.DefaultValue = CType("",String)
            Me.columntFormatFichGrille.MaxLength = 32
            ' The Boolean defaults are False, so a row made by NewRow reads False for bNonRemise
            ' and bPasExact until they are set.
            Me.columnbNonRemise.DefaultValue = CType(false,Boolean)
            Me.columnoFournisseur.DefaultValue = CType(0,Byte)
            Me.columniComplementLargeur.DefaultValue = CType(0,Short)
            Me.columniComplementHauteur.DefaultValue = CType(0,Short)
            Me.columnmArticlesLIES.DefaultValue = CType("",String)
            Me.columnmArticlesLIES.MaxLength = 536870910
            Me.columniGammeCompatible.DefaultValue = CType(0,Short)
            Me.columniMatiereCompatible.DefaultValue = CType(0,Short)
            Me.columniFamilleCompatible.DefaultValue = CType(0,Short)
            Me.columniLargeurMinimum.DefaultValue = CType(0,Short)
            Me.columniLargeurMaximum.DefaultValue = CType(0,Short)
            Me.columniHauteurMinimum.DefaultValue = CType(0,Short)
            Me.columniHauteurMaximum.DefaultValue = CType(0,Short)
            ' oCodeRegroupement defaults to a Byte zero, matching oFournisseur above.
            Me.columnoCodeRegroupement.DefaultValue = CType(0,Byte)
            Me.columnbPasExact.DefaultValue = CType(false,Boolean)
            ' PtrIdGrp defaults to 0, like the other Integer columns.
            Me.columnPtrIdGrp.DefaultValue = CType(0,Integer)
            ' tImage defaults to the empty string and shares the large limit with the other long
            ' text columns.
            Me.columntImage.DefaultValue = CType("",String)
            Me.columntImage.MaxLength = 536870910
        End Sub
        
        ''' <summary>
        ''' Returns a detached row holding every column default. It is not part of Rows and Find
        ''' cannot see it until it is passed to Addtbl_ArticlesRow.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Newtbl_ArticlesRow() As tbl_ArticlesRow
            Return CType(Me.NewRow,tbl_ArticlesRow)
        End Function
        
        ''' <summary>
        ''' The base NewRow calls this override to build its row object. Returning tbl_ArticlesRow
        ''' here is what makes every CType(…, tbl_ArticlesRow) cast in this table succeed.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New tbl_ArticlesRow(builder)
        End Function
        
        ''' <summary>
        ''' Tells the base table which row class it holds, so that typed row arrays are created with
        ''' tbl_ArticlesRow as their element type.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(tbl_ArticlesRow)
        End Function
        
        ''' <summary>
        ''' The base handler runs first, so untyped RowChanged subscribers are notified before typed
        ''' ones. The check on the event's backing field skips building the argument object when no
        ''' typed handler is attached.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.tbl_ArticlesRowChangedEvent) Is Nothing) Then
                RaiseEvent tbl_ArticlesRowChanged(Me, New tbl_ArticlesRowChangeEvent(CType(e.Row,tbl_ArticlesRow), e.Action))
            End If
        End Sub
        
        ''' <summary>
        ''' RowChanging fires before a change is committed to the row. An exception thrown by a
        ''' typed handler propagates and aborts that change.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.tbl_ArticlesRowChangingEvent) Is Nothing) Then
                RaiseEvent tbl_ArticlesRowChanging(Me, New tbl_ArticlesRowChangeEvent(CType(e.Row,tbl_ArticlesRow), e.Action))
            End If
        End Sub
        
        ''' <summary>
        ''' RowDeleted fires after the row has been marked Deleted. Reading its current column
        ''' values from a handler throws, so handlers should rely on the row reference and the
        ''' action only.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.tbl_ArticlesRowDeletedEvent) Is Nothing) Then
                RaiseEvent tbl_ArticlesRowDeleted(Me, New tbl_ArticlesRowChangeEvent(CType(e.Row,tbl_ArticlesRow), e.Action))
            End If
        End Sub
        
        ''' <summary>
        ''' RowDeleting fires while the row's values are still readable, which makes it the place to
        ''' inspect a row before it is removed.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.tbl_ArticlesRowDeletingEvent) Is Nothing) Then
                RaiseEvent tbl_ArticlesRowDeleting(Me, New tbl_ArticlesRowChangeEvent(CType(e.Row,tbl_ArticlesRow), e.Action))
            End If
        End Sub
        
        ''' <summary>
        ''' Rows.Remove acts like Delete followed by AcceptChanges. The row leaves the table at once
        ''' without staying in the Deleted state, so no pending deletion remains for a data adapter
        ''' to send; Delete on the row keeps that state instead.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Removetbl_ArticlesRow(ByVal row As tbl_ArticlesRow)
            Me.Rows.Remove(row)
        End Sub
        
    End Class
    
End Class
