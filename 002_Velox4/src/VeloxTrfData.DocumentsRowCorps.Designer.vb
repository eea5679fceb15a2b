Partial Public Class VeloxTrfData
    Inherits Global.System.Data.DataSet
    
    Partial Public Class tbl_DocumentsRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property oIntroResume() As Byte
            Get
                Try 
                    Return CType(Me(Me.tabletbl_Documents.oIntroResumeColumn),Byte)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'oIntroResume' in table 'tbl_Documents' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_Documents.oIntroResumeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property iBordBasResume() As Short
            Get
                Try 
                    Return CType(Me(Me.tabletbl_Documents.iBordBasResumeColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'iBordBasResume' in table 'tbl_Documents' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_Documents.iBordBasResumeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property bResumeSautPageApres() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tabletbl_Documents.bResumeSautPageApresColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'bResumeSautPageApres' in table 'tbl_Documents' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_Documents.bResumeSautPageApresColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property oTypeCorps() As Byte
            Get
                Try 
                    Return CType(Me(Me.tabletbl_Documents.oTypeCorpsColumn),Byte)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'oTypeCorps' in table 'tbl_Documents' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_Documents.oTypeCorpsColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property iBordHautCorps() As Short
            Get
                Try 
                    Return CType(Me(Me.tabletbl_Documents.iBordHautCorpsColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'iBordHautCorps' in table 'tbl_Documents' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_Documents.iBordHautCorpsColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property iBordDroitCorps() As Short
            Get
                Try 
                    Return CType(Me(Me.tabletbl_Documents.iBordDroitCorpsColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'iBordDroitCorps' in table 'tbl_Documents' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_Documents.iBordDroitCorpsColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property iBordBasCorps() As Short
            Get
                Try 
                    Return CType(Me(Me.tabletbl_Documents.iBordBasCorpsColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'iBordBasCorps' in table 'tbl_Documents' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_Documents.iBordBasCorpsColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property iBordGaucheCorps() As Short
            Get
                Try 
                    Return CType(Me(Me.tabletbl_Documents.iBordGaucheCorpsColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'iBordGaucheCorps' in table 'tbl_Documents' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_Documents.iBordGaucheCorpsColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property bCorpsSautPageApres() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tabletbl_Documents.bCorpsSautPageApresColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'bCorpsSautPageApres' in table 'tbl_Documents' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_Documents.bCorpsSautPageApresColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property oTypeCloture() As Byte
            Get
                Try 
                    Return CType(Me(Me.tabletbl_Documents.oTypeClotureColumn),Byte)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'oTypeCloture' in table 'tbl_Documents' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_Documents.oTypeClotureColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property iBordHautCloture() As Short
            Get
                Try 
                    Return CType(Me(Me.tabletbl_Documents.iBordHautClotureColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'iBordHautCloture' in table 'tbl_Documents' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_Documents.iBordHautClotureColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property bClotureSautPageApres() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tabletbl_Documents.bClotureSautPageApresColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'bClotureSautPageApres' in table 'tbl_Documents' is DBNull.",  _
                            e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_Documents.bClotureSautPageApresColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property tClotureRTF() As String
            Get
                Try 
                    Return CType(Me(Me.tabletbl_Documents.tClotureRTFColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'tClotureRTF' in table 'tbl_Documents' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_Documents.tClotureRTFColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property oTypeDessinAnnexe() As Byte
            Get
                Try 
                    Return CType(Me(Me.tabletbl_Documents.oTypeDessinAnnexeColumn),Byte)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'oTypeDessinAnnexe' in table 'tbl_Documents' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_Documents.oTypeDessinAnnexeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property bDessinAnnexeSautPageApres() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tabletbl_Documents.bDessinAnnexeSautPageApresColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'bDessinAnnexeSautPageApres' in table 'tbl_Documents' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_Documents.bDessinAnnexeSautPageApresColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property oTypeAttestation() As Byte
            Get
                Try 
                    Return CType(Me(Me.tabletbl_Documents.oTypeAttestationColumn),Byte)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'oTypeAttestation' in table 'tbl_Documents' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_Documents.oTypeAttestationColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property tAttestationRTF() As String
            Get
                Try 
                    Return CType(Me(Me.tabletbl_Documents.tAttestationRTFColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'tAttestationRTF' in table 'tbl_Documents' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_Documents.tAttestationRTFColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property oTypeBasPage1() As Byte
            Get
                Try 
                    Return CType(Me(Me.tabletbl_Documents.oTypeBasPage1Column),Byte)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'oTypeBasPage1' in table 'tbl_Documents' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_Documents.oTypeBasPage1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property tBasPage1RTF() As String
            Get
                Try 
                    Return CType(Me(Me.tabletbl_Documents.tBasPage1RTFColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'tBasPage1RTF' in table 'tbl_Documents' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_Documents.tBasPage1RTFColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property iBordBasPage1() As Short
            Get
                Try 
                    Return CType(Me(Me.tabletbl_Documents.iBordBasPage1Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'iBordBasPage1' in table 'tbl_Documents' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_Documents.iBordBasPage1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property oTypeBasPageSuivante() As Byte
            Get
                Try 
                    Return CType(Me(Me.tabletbl_Documents.oTypeBasPageSuivanteColumn),Byte)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'oTypeBasPageSuivante' in table 'tbl_Documents' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_Documents.oTypeBasPageSuivanteColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property tBasPageSuivanteRTF() As String
            Get
                Try 
                    Return CType(Me(Me.tabletbl_Documents.tBasPageSuivanteRTFColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'tBasPageSuivanteRTF' in table 'tbl_Documents' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_Documents.tBasPageSuivanteRTFColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property iBordHautPagSuivante() As Short
            Get
                Try 
                    Return CType(Me(Me.tabletbl_Documents.iBordHautPagSuivanteColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'iBordHautPagSuivante' in table 'tbl_Documents' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_Documents.iBordHautPagSuivanteColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property tCheminFichierMRT() As String
            Get
                Try 
                    Return CType(Me(Me.tabletbl_Documents.tCheminFichierMRTColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'tCheminFichierMRT' in table 'tbl_Documents' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_Documents.tCheminFichierMRTColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property tTypeMiseEnPage() As String
            Get
                Try 
                    Return CType(Me(Me.tabletbl_Documents.tTypeMiseEnPageColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'tTypeMiseEnPage' in table 'tbl_Documents' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_Documents.tTypeMiseEnPageColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property oTypeResume() As Byte
            Get
                Try 
                    Return CType(Me(Me.tabletbl_Documents.oTypeResumeColumn),Byte)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'oTypeResume' in table 'tbl_Documents' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_Documents.oTypeResumeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property tTitreSignataire() As String
            Get
                Try 
                    Return CType(Me(Me.tabletbl_Documents.tTitreSignataireColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'tTitreSignataire' in table 'tbl_Documents' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_Documents.tTitreSignataireColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property tResumeDebutRTF() As String
            Get
                Try 
                    Return CType(Me(Me.tabletbl_Documents.tResumeDebutRTFColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'tResumeDebutRTF' in table 'tbl_Documents' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_Documents.tResumeDebutRTFColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property iEchelleDessin() As Short
            Get
                Try 
                    Return CType(Me(Me.tabletbl_Documents.iEchelleDessinColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'iEchelleDessin' in table 'tbl_Documents' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_Documents.iEchelleDessinColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property bCoteDessin() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tabletbl_Documents.bCoteDessinColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'bCoteDessin' in table 'tbl_Documents' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_Documents.bCoteDessinColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property sLargeurMax() As Single
            Get
                Try 
                    Return CType(Me(Me.tabletbl_Documents.sLargeurMaxColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'sLargeurMax' in table 'tbl_Documents' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_Documents.sLargeurMaxColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property sHauteurMax() As Single
            Get
                Try 
                    Return CType(Me(Me.tabletbl_Documents.sHauteurMaxColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'sHauteurMax' in table 'tbl_Documents' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_Documents.sHauteurMaxColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IstNomDocumentNull() As Boolean
            Return Me.IsNull(Me.tabletbl_Documents.tNomDocumentColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SettNomDocumentNull()
            Me(Me.tabletbl_Documents.tNomDocumentColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IstDescriptionNull() As Boolean
            Return Me.IsNull(Me.tabletbl_Documents.tDescriptionColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SettDescriptionNull()
            Me(Me.tabletbl_Documents.tDescriptionColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsoLangueNull() As Boolean
            Return Me.IsNull(Me.tabletbl_Documents.oLangueColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetoLangueNull()
            Me(Me.tabletbl_Documents.oLangueColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsoNbrExemplaireNull() As Boolean
            Return Me.IsNull(Me.tabletbl_Documents.oNbrExemplaireColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetoNbrExemplaireNull()
            Me(Me.tabletbl_Documents.oNbrExemplaireColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IstPoliceNull() As Boolean
            Return Me.IsNull(Me.tabletbl_Documents.tPoliceColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SettPoliceNull()
            Me(Me.tabletbl_Documents.tPoliceColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IssMargeHautNull() As Boolean
            Return Me.IsNull(Me.tabletbl_Documents.sMargeHautColumn)
        End Function
        
    End Class
    
End Class
