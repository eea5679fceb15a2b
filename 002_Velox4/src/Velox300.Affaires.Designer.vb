Option Strict Off
Option Explicit On

Partial Public Class Velox300
    Inherits Global.System.Data.DataSet
    
    Partial Public Class tbl_AffairesDataTable
        Inherits Global.System.Data.TypedTableBase(Of tbl_AffairesRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As tbl_AffairesRow
            Get
                Return CType(Me.Rows(index),tbl_AffairesRow)
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub Addtbl_AffairesRow(ByVal row As tbl_AffairesRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function Addtbl_AffairesRow( _
                    ByVal lNumero As Integer,  _
                    ByVal oEtat As Byte,  _
                    ByVal tResponsable As String,  _
                    ByVal dCreation As Date,  _
                    ByVal dModification As Date,  _
                    ByVal dDevis As Date,  _
                    ByVal mDescription As String,  _
                    ByVal tClient As String,  _
                    ByVal tContact_Chantier As String,  _
                    ByVal tAdresse1_Chantier As String,  _
                    ByVal tAdresse2_Chantier As String,  _
                    ByVal tCodePostal_Chantier As String,  _
                    ByVal tLocalite_Chantier As String,  _
                    ByVal tTel_Chantier As String,  _
                    ByVal tFax_Chantier As String,  _
                    ByVal tMobile_Chantier As String,  _
                    ByVal tEmail_Chantier As String,  _
                    ByVal tReference As String,  _
                    ByVal tReference2 As String,  _
                    ByVal bATransferer As Boolean,  _
                    ByVal curPrixBrut As Decimal,  _
                    ByVal curPrixBrutRemisable As Decimal,  _
                    ByVal sTauxRemise As Single,  _
                    ByVal curMontantRemise As Decimal,  _
                    ByVal curPrixNet As Decimal,  _
                    ByVal curMontantTVA As Decimal,  _
                    ByVal sTauxTVA As Single,  _
                    ByVal curPrixTTC As Decimal,  _
                    ByVal sTauxTPS As Single,  _
                    ByVal curMontantTPS As Decimal,  _
                    ByVal sTauxTVQ As Single,  _
                    ByVal curMontantTVQ As Decimal,  _
                    ByVal curAcompte As Decimal,  _
                    ByVal curPrixAPayer As Decimal,  _
                    ByVal oTypePrix As Byte,  _
                    ByVal tDocument As String,  _
                    ByVal sCoefficientVente As Single,  _
                    ByVal iGammePreferee As Short,  _
                    ByVal iDecorPrefereLP As Short,  _
                    ByVal iDecorPrefereOPT As Short) As tbl_AffairesRow
            Dim rowtbl_AffairesRow As tbl_AffairesRow = CType(Me.NewRow,tbl_AffairesRow)
            Dim columnValuesArray() As Object = New Object() {lNumero, oEtat, tResponsable, dCreation, dModification, dDevis, mDescription, tClient, tContact_Chantier, tAdresse1_Chantier, tAdresse2_Chantier, tCodePostal_Chantier, tLocalite_Chantier, tTel_Chantier, tFax_Chantier, tMobile_Chantier, tEmail_Chantier, tReference, tReference2, bATransferer, curPrixBrut, curPrixBrutRemisable, sTauxRemise, curMontantRemise, curPrixNet, curMontantTVA, sTauxTVA, curPrixTTC, sTauxTPS, curMontantTPS, sTauxTVQ, curMontantTVQ, curAcompte, curPrixAPayer, oTypePrix, tDocument, sCoefficientVente, iGammePreferee, iDecorPrefereLP, iDecorPrefereOPT}
            rowtbl_AffairesRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowtbl_AffairesRow)
            Return rowtbl_AffairesRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function FindBylNumero(ByVal lNumero As Integer) As tbl_AffairesRow
            Return CType(Me.Rows.Find(New Object() {lNumero}),tbl_AffairesRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As tbl_AffairesDataTable = CType(MyBase.Clone,tbl_AffairesDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New tbl_AffairesDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnlNumero = MyBase.Columns("lNumero")
            Me.columnoEtat = MyBase.Columns("oEtat")
            Me.columntResponsable = MyBase.Columns("tResponsable")
            Me.columndCreation = MyBase.Columns("dCreation")
            Me.columndModification = MyBase.Columns("dModification")
            Me.columndDevis = MyBase.Columns("dDevis")
            Me.columnmDescription = MyBase.Columns("mDescription")
            Me.columntClient = MyBase.Columns("tClient")
            Me.columntContact_Chantier = MyBase.Columns("tContact_Chantier")
            Me.columntAdresse1_Chantier = MyBase.Columns("tAdresse1_Chantier")
            Me.columntAdresse2_Chantier = MyBase.Columns("tAdresse2_Chantier")
            Me.columntCodePostal_Chantier = MyBase.Columns("tCodePostal_Chantier")
            Me.columntLocalite_Chantier = MyBase.Columns("tLocalite_Chantier")
            Me.columntTel_Chantier = MyBase.Columns("tTel_Chantier")
            Me.columntFax_Chantier = MyBase.Columns("tFax_Chantier")
            Me.columntMobile_Chantier = MyBase.Columns("tMobile_Chantier")
            Me.columntEmail_Chantier = MyBase.Columns("tEmail_Chantier")
            Me.columntReference = MyBase.Columns("tReference")
            Me.columntReference2 = MyBase.Columns("tReference2")
            Me.columnbATransferer = MyBase.Columns("bATransferer")
            Me.columncurPrixBrut = MyBase.Columns("curPrixBrut")
            Me.columncurPrixBrutRemisable = MyBase.Columns("curPrixBrutRemisable")
            Me.columnsTauxRemise = MyBase.Columns("sTauxRemise")
            Me.columncurMontantRemise = MyBase.Columns("curMontantRemise")
            Me.columncurPrixNet = MyBase.Columns("curPrixNet")
            Me.columncurMontantTVA = MyBase.Columns("curMontantTVA")
            Me.columnsTauxTVA = MyBase.Columns("sTauxTVA")
            Me.columncurPrixTTC = MyBase.Columns("curPrixTTC")
            Me.columnsTauxTPS = MyBase.Columns("sTauxTPS")
            Me.columncurMontantTPS = MyBase.Columns("curMontantTPS")
            Me.columnsTauxTVQ = MyBase.Columns("sTauxTVQ")
            Me.columncurMontantTVQ = MyBase.Columns("curMontantTVQ")
            Me.columncurAcompte = MyBase.Columns("curAcompte")
            Me.columncurPrixAPayer = MyBase.Columns("curPrixAPayer")
            Me.columnoTypePrix = MyBase.Columns("oTypePrix")
            Me.columntDocument = MyBase.Columns("tDocument")
            Me.columnsCoefficientVente = MyBase.Columns("sCoefficientVente")
            Me.columniGammePreferee = MyBase.Columns("iGammePreferee")
            Me.columniDecorPrefereLP = MyBase.Columns("iDecorPrefereLP")
            Me.columniDecorPrefereOPT = MyBase.Columns("iDecorPrefereOPT")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columnlNumero = New Global.System.Data.DataColumn("lNumero", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnlNumero)
            Me.columnoEtat = New Global.System.Data.DataColumn("oEtat", GetType(Byte), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnoEtat)
            Me.columntResponsable = New Global.System.Data.DataColumn("tResponsable", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntResponsable)
            Me.columndCreation = New Global.System.Data.DataColumn("dCreation", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndCreation)
            Me.columndModification = New Global.System.Data.DataColumn("dModification", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndModification)
            Me.columndDevis = New Global.System.Data.DataColumn("dDevis", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndDevis)
            Me.columnmDescription = New Global.System.Data.DataColumn("mDescription", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnmDescription)
            Me.columntClient = New Global.System.Data.DataColumn("tClient", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntClient)
            Me.columntContact_Chantier = New Global.System.Data.DataColumn("tContact_Chantier", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntContact_Chantier)
            Me.columntAdresse1_Chantier = New Global.System.Data.DataColumn("tAdresse1_Chantier", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntAdresse1_Chantier)
            Me.columntAdresse2_Chantier = New Global.System.Data.DataColumn("tAdresse2_Chantier", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntAdresse2_Chantier)
            Me.columntCodePostal_Chantier = New Global.System.Data.DataColumn("tCodePostal_Chantier", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntCodePostal_Chantier)
            Me.columntLocalite_Chantier = New Global.System.Data.DataColumn("tLocalite_Chantier", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntLocalite_Chantier)
            Me.columntTel_Chantier = New Global.System.Data.DataColumn("tTel_Chantier", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntTel_Chantier)
            Me.columntFax_Chantier = New Global.System.Data.DataColumn("tFax_Chantier", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntFax_Chantier)
            Me.columntMobile_Chantier = New Global.System.Data.DataColumn("tMobile_Chantier", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntMobile_Chantier)
            Me.columntEmail_Chantier = New Global.System.Data.DataColumn("tEmail_Chantier", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntEmail_Chantier)
            Me.columntReference = New Global.System.Data.DataColumn("tReference", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntReference)
            Me.columntReference2 = New Global.System.Data.DataColumn("tReference2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntReference2)
            Me.columnbATransferer = New Global.System.Data.DataColumn("bATransferer", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnbATransferer)
            Me.columncurPrixBrut = New Global.System.Data.DataColumn("curPrixBrut", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncurPrixBrut)
            Me.columncurPrixBrutRemisable = New Global.System.Data.DataColumn("curPrixBrutRemisable", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncurPrixBrutRemisable)
            Me.columnsTauxRemise = New Global.System.Data.DataColumn("sTauxRemise", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsTauxRemise)
            Me.columncurMontantRemise = New Global.System.Data.DataColumn("curMontantRemise", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncurMontantRemise)
            Me.columncurPrixNet = New Global.System.Data.DataColumn("curPrixNet", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncurPrixNet)
            Me.columncurMontantTVA = New Global.System.Data.DataColumn("curMontantTVA", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncurMontantTVA)
            Me.columnsTauxTVA = New Global.System.Data.DataColumn("sTauxTVA", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsTauxTVA)
            Me.columncurPrixTTC = New Global.System.Data.DataColumn("curPrixTTC", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncurPrixTTC)
            Me.columnsTauxTPS = New Global.System.Data.DataColumn("sTauxTPS", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsTauxTPS)
            Me.columncurMontantTPS = New Global.System.Data.DataColumn("curMontantTPS", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncurMontantTPS)
            Me.columnsTauxTVQ = New Global.System.Data.DataColumn("sTauxTVQ", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsTauxTVQ)
            Me.columncurMontantTVQ = New Global.System.Data.DataColumn("curMontantTVQ", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncurMontantTVQ)
            Me.columncurAcompte = New Global.System.Data.DataColumn("curAcompte", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncurAcompte)
            Me.columncurPrixAPayer = New Global.System.Data.DataColumn("curPrixAPayer", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncurPrixAPayer)
            Me.columnoTypePrix = New Global.System.Data.DataColumn("oTypePrix", GetType(Byte), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnoTypePrix)
            Me.columntDocument = New Global.System.Data.DataColumn("tDocument", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntDocument)
            Me.columnsCoefficientVente = New Global.System.Data.DataColumn("sCoefficientVente", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsCoefficientVente)
            Me.columniGammePreferee = New Global.System.Data.DataColumn("iGammePreferee", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columniGammePreferee)
            Me.columniDecorPrefereLP = New Global.System.Data.DataColumn("iDecorPrefereLP", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columniDecorPrefereLP)
            Me.columniDecorPrefereOPT = New Global.System.Data.DataColumn("iDecorPrefereOPT", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columniDecorPrefereOPT)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnlNumero}, true))
            Me.columnlNumero.AllowDBNull = false
            Me.columnlNumero.Unique = true
            Me.columnoEtat.DefaultValue = CType(0,Byte)
            Me.columntResponsable.DefaultValue = CType("",String)
            Me.columntResponsable.MaxLength = 64
            Me.columnmDescription.DefaultValue = CType("",String)
            Me.columnmDescription.MaxLength = 536870910
            Me.columntClient.DefaultValue = CType("",String)
            Me.columntClient.MaxLength = 23
            Me.columntContact_Chantier.DefaultValue = CType("",String)
            Me.columntContact_Chantier.MaxLength = 40
            Me.columntAdresse1_Chantier.DefaultValue = CType("",String)
            Me.columntAdresse1_Chantier.MaxLength = 40
            Me.columntAdresse2_Chantier.DefaultValue = CType("",String)
            Me.columntAdresse2_Chantier.MaxLength = 40
            Me.columntCodePostal_Chantier.DefaultValue = CType("",String)
            Me.columntCodePostal_Chantier.MaxLength = 10
            Me.columntLocalite_Chantier.DefaultValue = CType("",String)
            Me.columntLocalite_Chantier.MaxLength = 40
            Me.columntTel_Chantier.DefaultValue = CType("",String)
            Me.columntTel_Chantier.MaxLength = 20
            Me.columntFax_Chantier.DefaultValue = CType("",String)
            Me.columntFax_Chantier.MaxLength = 20
            Me.columntMobile_Chantier.DefaultValue = CType("",String)
            Me.columntMobile_Chantier.MaxLength = 20
            Me.columntEmail_Chantier.DefaultValue = CType("",String)
            Me.columntEmail_Chantier.MaxLength = 536870910
            Me.columntReference.DefaultValue = CType("",String)
            Me.columntReference.MaxLength = 32
            Me.columntReference2.DefaultValue = CType("",String)
            Me.columntReference2.MaxLength = 32
            Me.columnbATransferer.DefaultValue = CType(false,Boolean)
            Me.columncurPrixBrut.DefaultValue = CType(0,Decimal)
            Me.columncurPrixBrutRemisable.DefaultValue = CType(0,Decimal)
            Me.columnsTauxRemise.DefaultValue = CType(0!,Single)
            Me.columncurMontantRemise.DefaultValue = CType(0,Decimal)
            Me.columncurPrixNet.DefaultValue = CType(0,Decimal)
            Me.columncurMontantTVA.DefaultValue = CType(0,Decimal)
            Me.columnsTauxTVA.DefaultValue = CType(0!,Single)
            Me.columncurPrixTTC.DefaultValue = CType(0,Decimal)
            Me.columnsTauxTPS.DefaultValue = CType(0!,Single)
            Me.columncurMontantTPS.DefaultValue = CType(0,Decimal)
            Me.columnsTauxTVQ.DefaultValue = CType(0!,Single)
            Me.columncurMontantTVQ.DefaultValue = CType(0,Decimal)
            Me.columncurAcompte.DefaultValue = CType(0,Decimal)
            Me.columncurPrixAPayer.DefaultValue = CType(0,Decimal)
            Me.columnoTypePrix.DefaultValue = CType(0,Byte)
            Me.columntDocument.DefaultValue = CType("",String)
            Me.columntDocument.MaxLength = 32
            Me.columnsCoefficientVente.DefaultValue = CType(0!,Single)
            Me.columniGammePreferee.DefaultValue = CType(0,Short)
            Me.columniDecorPrefereLP.DefaultValue = CType(0,Short)
            Me.columniDecorPrefereOPT.DefaultValue = CType(0,Short)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Newtbl_AffairesRow() As tbl_AffairesRow
            Return CType(Me.NewRow,tbl_AffairesRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New tbl_AffairesRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(tbl_AffairesRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.tbl_AffairesRowChangedEvent) Is Nothing) Then
                RaiseEvent tbl_AffairesRowChanged(Me, New tbl_AffairesRowChangeEvent(CType(e.Row,tbl_AffairesRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.tbl_AffairesRowChangingEvent) Is Nothing) Then
                RaiseEvent tbl_AffairesRowChanging(Me, New tbl_AffairesRowChangeEvent(CType(e.Row,tbl_AffairesRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.tbl_AffairesRowDeletedEvent) Is Nothing) Then
                RaiseEvent tbl_AffairesRowDeleted(Me, New tbl_AffairesRowChangeEvent(CType(e.Row,tbl_AffairesRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.tbl_AffairesRowDeletingEvent) Is Nothing) Then
                RaiseEvent tbl_AffairesRowDeleting(Me, New tbl_AffairesRowChangeEvent(CType(e.Row,tbl_AffairesRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Removetbl_AffairesRow(ByVal row As tbl_AffairesRow)
            Me.Rows.Remove(row)
        End Sub
        
    End Class
    
End Class
