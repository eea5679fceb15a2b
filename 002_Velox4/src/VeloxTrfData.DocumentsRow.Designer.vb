Option Strict Off
Option Explicit On

Partial Public Class VeloxTrfData
    Inherits Global.System.Data.DataSet
    
    Partial Public Class tbl_MatieresRow
        Inherits Global.System.Data.DataRow
        
        Private tabletbl_Matieres As tbl_MatieresDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SettMatiereNull()
            Me(Me.tabletbl_Matieres.tMatiereColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class tbl_GrpRow
        Inherits Global.System.Data.DataRow
        
        Private tabletbl_Grp As tbl_GrpDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tabletbl_Grp = CType(Me.Table,tbl_GrpDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property IdGrp() As Integer
            Get
                Return CType(Me(Me.tabletbl_Grp.IdGrpColumn),Integer)
            End Get
            Set
                Me(Me.tabletbl_Grp.IdGrpColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property tNomGrp() As String
            Get
                Try 
                    Return CType(Me(Me.tabletbl_Grp.tNomGrpColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'tNomGrp' in table 'tbl_Grp' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_Grp.tNomGrpColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property IdGrpParent() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletbl_Grp.IdGrpParentColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'IdGrpParent' in table 'tbl_Grp' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_Grp.IdGrpParentColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property oOrdre() As Byte
            Get
                Try 
                    Return CType(Me(Me.tabletbl_Grp.oOrdreColumn),Byte)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'oOrdre' in table 'tbl_Grp' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_Grp.oOrdreColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IstNomGrpNull() As Boolean
            Return Me.IsNull(Me.tabletbl_Grp.tNomGrpColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SettNomGrpNull()
            Me(Me.tabletbl_Grp.tNomGrpColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsIdGrpParentNull() As Boolean
            Return Me.IsNull(Me.tabletbl_Grp.IdGrpParentColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetIdGrpParentNull()
            Me(Me.tabletbl_Grp.IdGrpParentColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsoOrdreNull() As Boolean
            Return Me.IsNull(Me.tabletbl_Grp.oOrdreColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetoOrdreNull()
            Me(Me.tabletbl_Grp.oOrdreColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class tbl_DocumentsRow
        Inherits Global.System.Data.DataRow
        
        Private tabletbl_Documents As tbl_DocumentsDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tabletbl_Documents = CType(Me.Table,tbl_DocumentsDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Id() As Integer
            Get
                Return CType(Me(Me.tabletbl_Documents.IdColumn),Integer)
            End Get
            Set
                Me(Me.tabletbl_Documents.IdColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property tNomDocument() As String
            Get
                Try 
                    Return CType(Me(Me.tabletbl_Documents.tNomDocumentColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'tNomDocument' in table 'tbl_Documents' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_Documents.tNomDocumentColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property tDescription() As String
            Get
                Try 
                    Return CType(Me(Me.tabletbl_Documents.tDescriptionColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'tDescription' in table 'tbl_Documents' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_Documents.tDescriptionColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property oLangue() As Byte
            Get
                Try 
                    Return CType(Me(Me.tabletbl_Documents.oLangueColumn),Byte)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'oLangue' in table 'tbl_Documents' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_Documents.oLangueColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property oNbrExemplaire() As Byte
            Get
                Try 
                    Return CType(Me(Me.tabletbl_Documents.oNbrExemplaireColumn),Byte)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'oNbrExemplaire' in table 'tbl_Documents' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_Documents.oNbrExemplaireColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property tPolice() As String
            Get
                Try 
                    Return CType(Me(Me.tabletbl_Documents.tPoliceColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'tPolice' in table 'tbl_Documents' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_Documents.tPoliceColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property sMargeHaut() As Single
            Get
                Try 
                    Return CType(Me(Me.tabletbl_Documents.sMargeHautColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'sMargeHaut' in table 'tbl_Documents' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_Documents.sMargeHautColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property sMargeDroit() As Single
            Get
                Try 
                    Return CType(Me(Me.tabletbl_Documents.sMargeDroitColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'sMargeDroit' in table 'tbl_Documents' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_Documents.sMargeDroitColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property sMargeBas() As Single
            Get
                Try 
                    Return CType(Me(Me.tabletbl_Documents.sMargeBasColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'sMargeBas' in table 'tbl_Documents' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_Documents.sMargeBasColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property sMargeGauche() As Single
            Get
                Try 
                    Return CType(Me(Me.tabletbl_Documents.sMargeGaucheColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'sMargeGauche' in table 'tbl_Documents' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_Documents.sMargeGaucheColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property tNomSociete() As String
            Get
                Try 
                    Return CType(Me(Me.tabletbl_Documents.tNomSocieteColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'tNomSociete' in table 'tbl_Documents' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_Documents.tNomSocieteColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property tAdresse() As String
            Get
                Try 
                    Return CType(Me(Me.tabletbl_Documents.tAdresseColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'tAdresse' in table 'tbl_Documents' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_Documents.tAdresseColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property tCodePostal() As String
            Get
                Try 
                    Return CType(Me(Me.tabletbl_Documents.tCodePostalColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'tCodePostal' in table 'tbl_Documents' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_Documents.tCodePostalColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property tLocalite() As String
            Get
                Try 
                    Return CType(Me(Me.tabletbl_Documents.tLocaliteColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'tLocalite' in table 'tbl_Documents' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_Documents.tLocaliteColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property tTelephone() As String
            Get
                Try 
                    Return CType(Me(Me.tabletbl_Documents.tTelephoneColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'tTelephone' in table 'tbl_Documents' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_Documents.tTelephoneColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property tFax() As String
            Get
                Try 
                    Return CType(Me(Me.tabletbl_Documents.tFaxColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'tFax' in table 'tbl_Documents' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_Documents.tFaxColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property tEmail() As String
            Get
                Try 
                    Return CType(Me(Me.tabletbl_Documents.tEmailColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'tEmail' in table 'tbl_Documents' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_Documents.tEmailColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property tSiteWeb() As String
            Get
                Try 
                    Return CType(Me(Me.tabletbl_Documents.tSiteWebColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'tSiteWeb' in table 'tbl_Documents' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_Documents.tSiteWebColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property tLogo() As String
            Get
                Try 
                    Return CType(Me(Me.tabletbl_Documents.tLogoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'tLogo' in table 'tbl_Documents' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_Documents.tLogoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property tNomSignataire() As String
            Get
                Try 
                    Return CType(Me(Me.tabletbl_Documents.tNomSignataireColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'tNomSignataire' in table 'tbl_Documents' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_Documents.tNomSignataireColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property bUtiliserRespDossier() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tabletbl_Documents.bUtiliserRespDossierColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'bUtiliserRespDossier' in table 'tbl_Documents' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_Documents.bUtiliserRespDossierColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property oTypeEntetePage1() As Byte
            Get
                Try 
                    Return CType(Me(Me.tabletbl_Documents.oTypeEntetePage1Column),Byte)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'oTypeEntetePage1' in table 'tbl_Documents' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_Documents.oTypeEntetePage1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property iBordBasEntetePage1() As Short
            Get
                Try 
                    Return CType(Me(Me.tabletbl_Documents.iBordBasEntetePage1Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'iBordBasEntetePage1' in table 'tbl_Documents' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_Documents.iBordBasEntetePage1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property oTypeEntetePageSuivante() As Byte
            Get
                Try 
                    Return CType(Me(Me.tabletbl_Documents.oTypeEntetePageSuivanteColumn),Byte)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'oTypeEntetePageSuivante' in table 'tbl_Documents' is" & _ 
                            " DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_Documents.oTypeEntetePageSuivanteColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property tEntetePageSuivanteRTF() As String
            Get
                Try 
                    Return CType(Me(Me.tabletbl_Documents.tEntetePageSuivanteRTFColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'tEntetePageSuivanteRTF' in table 'tbl_Documents' is DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_Documents.tEntetePageSuivanteRTFColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property iBordEntetePageSuivante() As Short
            Get
                Try 
                    Return CType(Me(Me.tabletbl_Documents.iBordEntetePageSuivanteColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'iBordEntetePageSuivante' in table 'tbl_Documents' is DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_Documents.iBordEntetePageSuivanteColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property oTypeIntro() As Byte
            Get
                Try 
                    Return CType(Me(Me.tabletbl_Documents.oTypeIntroColumn),Byte)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'oTypeIntro' in table 'tbl_Documents' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_Documents.oTypeIntroColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property iBordBasIntro() As Short
            Get
                Try 
                    Return CType(Me(Me.tabletbl_Documents.iBordBasIntroColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'iBordBasIntro' in table 'tbl_Documents' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_Documents.iBordBasIntroColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property bIntroSautPageApres() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tabletbl_Documents.bIntroSautPageApresColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'bIntroSautPageApres' in table 'tbl_Documents' is DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_Documents.bIntroSautPageApresColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property tIntroRTF() As String
            Get
                Try 
                    Return CType(Me(Me.tabletbl_Documents.tIntroRTFColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'tIntroRTF' in table 'tbl_Documents' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_Documents.tIntroRTFColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
