Namespace VeloxTrfDataTableAdapters
    
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true),  _
     Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
    Partial Public Class tbl_DocumentsTableAdapter
        Inherits Global.System.ComponentModel.Component
        
        Private WithEvents _adapter As Global.System.Data.OleDb.OleDbDataAdapter
        
        Private _connection As Global.System.Data.OleDb.OleDbConnection
        
        Private _commandCollection() As Global.System.Data.OleDb.OleDbCommand
        
        Protected Friend ReadOnly Property Adapter() As Global.System.Data.OleDb.OleDbDataAdapter
            Get
                If (Me._adapter Is Nothing) Then
                    Me.InitAdapter
                End If
                Return Me._adapter
            End Get
        End Property
        
        Friend Property Connection() As Global.System.Data.OleDb.OleDbConnection
            Get
                Return Me._connection
            End Get
            Set
                Me._connection = value
                If (Not (Me.Adapter.InsertCommand) Is Nothing) Then
                    Me.Adapter.InsertCommand.Connection = value
                End If
                If (Not (Me.Adapter.DeleteCommand) Is Nothing) Then
                    Me.Adapter.DeleteCommand.Connection = value
                End If
                If (Not (Me.Adapter.UpdateCommand) Is Nothing) Then
                    Me.Adapter.UpdateCommand.Connection = value
                End If
                Dim i As Integer = 0
                Do While (i < Me.CommandCollection.Length)
                    If (Not (Me.CommandCollection(i)) Is Nothing) Then
                        CType(Me.CommandCollection(i),Global.System.Data.OleDb.OleDbCommand).Connection = value
                    End If
                    i = (i + 1)
                Loop
            End Set
        End Property
        
        Protected ReadOnly Property CommandCollection() As Global.System.Data.OleDb.OleDbCommand()
            Get
                If (Me._commandCollection Is Nothing) Then
                    Me.InitCommandCollection
                End If
                Return Me._commandCollection
            End Get
        End Property
        
        Private Sub InitAdapter()
            Me._adapter = New Global.System.Data.OleDb.OleDbDataAdapter()
            Dim tableMapping As Global.System.Data.Common.DataTableMapping = New Global.System.Data.Common.DataTableMapping()
            tableMapping.SourceTable = "Table"
            tableMapping.DataSetTable = "tbl_Documents"
            Me._adapter.TableMappings.Add(tableMapping)
            Me._adapter.DeleteCommand = New Global.System.Data.OleDb.OleDbCommand()
            Me._adapter.DeleteCommand.Connection = Me.Connection
            Me._adapter.DeleteCommand.CommandText = "DELETE FROM `tbl_Documents` WHERE ((`Id` = ?))"
            Me._adapter.DeleteCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Original_Id", Global.System.Data.OleDb.OleDbType.[Integer], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "Id", Global.System.Data.DataRowVersion.Original, false, Nothing))
            Me._adapter.InsertCommand = New Global.System.Data.OleDb.OleDbCommand()
            Me._adapter.InsertCommand.Connection = Me.Connection
            Me._adapter.InsertCommand.CommandText = "INSERT INTO `tbl_Documents` (`Id`, `tNomDocument`, `tDescription`, `oLangue`, `o"& _ 
                "NbrExemplaire`, `tPolice`, `sMargeHaut`, `sMargeDroit`, `sMargeBas`, `sMargeGauc"& _ 
                "he`, `tNomSociete`, `tAdresse`, `tCodePostal`, `tLocalite`, `tTelephone`, `tFax`"& _ 
                ", `tEmail`, `tSiteWeb`, `tLogo`, `tNomSignataire`, `bUtiliserRespDossier`, `oTyp"& _ 
                "eEntetePage1`, `iBordBasEntetePage1`, `oTypeEntetePageSuivante`, `tEntetePageSui"& _ 
                "vanteRTF`, `iBordEntetePageSuivante`, `oTypeIntro`, `iBordBasIntro`, `bIntroSaut"& _ 
                "PageApres`, `tIntroRTF`, `oIntroResume`, `iBordBasResume`, `bResumeSautPageApres"& _ 
                "`, `oTypeCorps`, `iBordHautCorps`, `iBordDroitCorps`, `iBordBasCorps`, `iBordGau"& _ 
                "cheCorps`, `bCorpsSautPageApres`, `oTypeCloture`, `iBordHautCloture`, `bClotureS"& _ 
                "autPageApres`, `tClotureRTF`, `oTypeDessinAnnexe`, `bDessinAnnexeSautPageApres`,"& _ 
                " `oTypeAttestation`, `tAttestationRTF`, `oTypeBasPage1`, `tBasPage1RTF`, `iBordB"& _ 
                "asPage1`, `oTypeBasPageSuivante`, `tBasPageSuivanteRTF`, `iBordHautPagSuivante`,"& _ 
                " `tCheminFichierMRT`, `tTypeMiseEnPage`, `oTypeResume`, `tTitreSignataire`, `tRe"& _ 
                "sumeDebutRTF`, `iEchelleDessin`, `bCoteDessin`, `sLargeurMax`, `sHauteurMax`) VA"& _ 
                "LUES (?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?,"& _ 
                " ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?"& _ 
                ", ?, ?, ?, ?, ?, ?, ?, ?, ?, ?)"
            Me._adapter.InsertCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Id", Global.System.Data.OleDb.OleDbType.[Integer], 0, "Id"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("tNomDocument", Global.System.Data.OleDb.OleDbType.WChar, 0, "tNomDocument"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("tDescription", Global.System.Data.OleDb.OleDbType.WChar, 0, "tDescription"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("oLangue", Global.System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "oLangue"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("oNbrExemplaire", Global.System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "oNbrExemplaire"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("tPolice", Global.System.Data.OleDb.OleDbType.WChar, 0, "tPolice"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("sMargeHaut", Global.System.Data.OleDb.OleDbType.[Single], 0, "sMargeHaut"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("sMargeDroit", Global.System.Data.OleDb.OleDbType.[Single], 0, "sMargeDroit"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("sMargeBas", Global.System.Data.OleDb.OleDbType.[Single], 0, "sMargeBas"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("sMargeGauche", Global.System.Data.OleDb.OleDbType.[Single], 0, "sMargeGauche"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("tNomSociete", Global.System.Data.OleDb.OleDbType.WChar, 0, "tNomSociete"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("tAdresse", Global.System.Data.OleDb.OleDbType.WChar, 0, "tAdresse"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("tCodePostal", Global.System.Data.OleDb.OleDbType.WChar, 0, "tCodePostal"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("tLocalite", Global.System.Data.OleDb.OleDbType.WChar, 0, "tLocalite"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("tTelephone", Global.System.Data.OleDb.OleDbType.WChar, 0, "tTelephone"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("tFax", Global.System.Data.OleDb.OleDbType.WChar, 0, "tFax"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("tEmail", Global.System.Data.OleDb.OleDbType.WChar, 0, "tEmail"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("tSiteWeb", Global.System.Data.OleDb.OleDbType.WChar, 0, "tSiteWeb"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("tLogo", Global.System.Data.OleDb.OleDbType.WChar, 0, "tLogo"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("tNomSignataire", Global.System.Data.OleDb.OleDbType.WChar, 0, "tNomSignataire"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("bUtiliserRespDossier", Global.System.Data.OleDb.OleDbType.[Boolean], 0, "bUtiliserRespDossier"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("oTypeEntetePage1", Global.System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "oTypeEntetePage1"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("iBordBasEntetePage1", Global.System.Data.OleDb.OleDbType.SmallInt, 0, "iBordBasEntetePage1"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("oTypeEntetePageSuivante", Global.System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "oTypeEntetePageSuivante"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("tEntetePageSuivanteRTF", Global.System.Data.OleDb.OleDbType.WChar, 0, "tEntetePageSuivanteRTF"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("iBordEntetePageSuivante", Global.System.Data.OleDb.OleDbType.SmallInt, 0, "iBordEntetePageSuivante"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("oTypeIntro", Global.System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "oTypeIntro"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("iBordBasIntro", Global.System.Data.OleDb.OleDbType.SmallInt, 0, "iBordBasIntro"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("bIntroSautPageApres", Global.System.Data.OleDb.OleDbType.[Boolean], 0, "bIntroSautPageApres"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("tIntroRTF", Global.System.Data.OleDb.OleDbType.WChar, 0, "tIntroRTF"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("oIntroResume", Global.System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "oIntroResume"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("iBordBasResume", Global.System.Data.OleDb.OleDbType.SmallInt, 0, "iBordBasResume"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("bResumeSautPageApres", Global.System.Data.OleDb.OleDbType.[Boolean], 0, "bResumeSautPageApres"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("oTypeCorps", Global.System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "oTypeCorps"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("iBordHautCorps", Global.System.Data.OleDb.OleDbType.SmallInt, 0, "iBordHautCorps"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("iBordDroitCorps", Global.System.Data.OleDb.OleDbType.SmallInt, 0, "iBordDroitCorps"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("iBordBasCorps", Global.System.Data.OleDb.OleDbType.SmallInt, 0, "iBordBasCorps"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("iBordGaucheCorps", Global.System.Data.OleDb.OleDbType.SmallInt, 0, "iBordGaucheCorps"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("bCorpsSautPageApres", Global.System.Data.OleDb.OleDbType.[Boolean], 0, "bCorpsSautPageApres"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("oTypeCloture", Global.System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "oTypeCloture"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("iBordHautCloture", Global.System.Data.OleDb.OleDbType.SmallInt, 0, "iBordHautCloture"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("bClotureSautPageApres", Global.System.Data.OleDb.OleDbType.[Boolean], 0, "bClotureSautPageApres"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("tClotureRTF", Global.System.Data.OleDb.OleDbType.WChar, 0, "tClotureRTF"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("oTypeDessinAnnexe", Global.System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "oTypeDessinAnnexe"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("bDessinAnnexeSautPageApres", Global.System.Data.OleDb.OleDbType.[Boolean], 0, "bDessinAnnexeSautPageApres"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("oTypeAttestation", Global.System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "oTypeAttestation"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("tAttestationRTF", Global.System.Data.OleDb.OleDbType.WChar, 0, "tAttestationRTF"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("oTypeBasPage1", Global.System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "oTypeBasPage1"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("tBasPage1RTF", Global.System.Data.OleDb.OleDbType.WChar, 0, "tBasPage1RTF"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("iBordBasPage1", Global.System.Data.OleDb.OleDbType.SmallInt, 0, "iBordBasPage1"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("oTypeBasPageSuivante", Global.System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "oTypeBasPageSuivante"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("tBasPageSuivanteRTF", Global.System.Data.OleDb.OleDbType.WChar, 0, "tBasPageSuivanteRTF"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("iBordHautPagSuivante", Global.System.Data.OleDb.OleDbType.SmallInt, 0, "iBordHautPagSuivante"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("tCheminFichierMRT", Global.System.Data.OleDb.OleDbType.WChar, 0, "tCheminFichierMRT"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("tTypeMiseEnPage", Global.System.Data.OleDb.OleDbType.WChar, 0, "tTypeMiseEnPage"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("oTypeResume", Global.System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "oTypeResume"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("tTitreSignataire", Global.System.Data.OleDb.OleDbType.WChar, 0, "tTitreSignataire"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("tResumeDebutRTF", Global.System.Data.OleDb.OleDbType.WChar, 0, "tResumeDebutRTF"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("iEchelleDessin", Global.System.Data.OleDb.OleDbType.SmallInt, 0, "iEchelleDessin"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("bCoteDessin", Global.System.Data.OleDb.OleDbType.[Boolean], 0, "bCoteDessin"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("sLargeurMax", Global.System.Data.OleDb.OleDbType.[Single], 0, "sLargeurMax"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("sHauteurMax", Global.System.Data.OleDb.OleDbType.[Single], 0, "sHauteurMax"))
            Me._adapter.UpdateCommand = New Global.System.Data.OleDb.OleDbCommand()
            Me._adapter.UpdateCommand.Connection = Me.Connection
            Me._adapter.UpdateCommand.CommandText = "UPDATE `tbl_Documents` SET `Id` = ?, `tNomDocument` = ?, `tDescription` = ?, `oL"& _ 
                "angue` = ?, `oNbrExemplaire` = ?, `tPolice` = ?, `sMargeHaut` = ?, `sMargeDroit`"& _ 
                " = ?, `sMargeBas` = ?, `sMargeGauche` = ?, `tNomSociete` = ?, `tAdresse` = ?, `t"& _ 
                "CodePostal` = ?, `tLocalite` = ?, `tTelephone` = ?, `tFax` = ?, `tEmail` = ?, `t"& _ 
                "SiteWeb` = ?, `tLogo` = ?, `tNomSignataire` = ?, `bUtiliserRespDossier` = ?, `oT"& _ 
                "ypeEntetePage1` = ?, `iBordBasEntetePage1` = ?, `oTypeEntetePageSuivante` = ?, `"& _ 
                "tEntetePageSuivanteRTF` = ?, `iBordEntetePageSuivante` = ?, `oTypeIntro` = ?, `i"& _ 
                "BordBasIntro` = ?, `bIntroSautPageApres` = ?, `tIntroRTF` = ?, `oIntroResume` = "& _ 
                "?, `iBordBasResume` = ?, `bResumeSautPageApres` = ?, `oTypeCorps` = ?, `iBordHau"& _ 
                "tCorps` = ?, `iBordDroitCorps` = ?, `iBordBasCorps` = ?, `iBordGaucheCorps` = ?,"& _ 
                " `bCorpsSautPageApres` = ?, `oTypeCloture` = ?, `iBordHautCloture` = ?, `bClotur"& _ 
                "eSautPageApres` = ?, `tClotureRTF` = ?, `oTypeDessinAnnexe` = ?, `bDessinAnnexeS"& _ 
                "autPageApres` = ?, `oTypeAttestation` = ?, `tAttestationRTF` = ?, `oTypeBasPage1"& _ 
                "` = ?, `tBasPage1RTF` = ?, `iBordBasPage1` = ?, `oTypeBasPageSuivante` = ?, `tBa"& _ 
                "sPageSuivanteRTF` = ?, `iBordHautPagSuivante` = ?, `tCheminFichierMRT` = ?, `tTy"& _ 
                "peMiseEnPage` = ?, `oTypeResume` = ?, `tTitreSignataire` = ?, `tResumeDebutRTF` "& _ 
                "= ?, `iEchelleDessin` = ?, `bCoteDessin` = ?, `sLargeurMax` = ?, `sHauteurMax` ="& _ 
                " ? WHERE ((`Id` = ?))"
            Me._adapter.UpdateCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Id", Global.System.Data.OleDb.OleDbType.[Integer], 0, "Id"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("tNomDocument", Global.System.Data.OleDb.OleDbType.WChar, 0, "tNomDocument"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("tDescription", Global.System.Data.OleDb.OleDbType.WChar, 0, "tDescription"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("oLangue", Global.System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "oLangue"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("oNbrExemplaire", Global.System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "oNbrExemplaire"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("tPolice", Global.System.Data.OleDb.OleDbType.WChar, 0, "tPolice"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("sMargeHaut", Global.System.Data.OleDb.OleDbType.[Single], 0, "sMargeHaut"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("sMargeDroit", Global.System.Data.OleDb.OleDbType.[Single], 0, "sMargeDroit"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("sMargeBas", Global.System.Data.OleDb.OleDbType.[Single], 0, "sMargeBas"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("sMargeGauche", Global.System.Data.OleDb.OleDbType.[Single], 0, "sMargeGauche"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("tNomSociete", Global.System.Data.OleDb.OleDbType.WChar, 0, "tNomSociete"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("tAdresse", Global.System.Data.OleDb.OleDbType.WChar, 0, "tAdresse"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("tCodePostal", Global.System.Data.OleDb.OleDbType.WChar, 0, "tCodePostal"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("tLocalite", Global.System.Data.OleDb.OleDbType.WChar, 0, "tLocalite"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("tTelephone", Global.System.Data.OleDb.OleDbType.WChar, 0, "tTelephone"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("tFax", Global.System.Data.OleDb.OleDbType.WChar, 0, "tFax"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("tEmail", Global.System.Data.OleDb.OleDbType.WChar, 0, "tEmail"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("tSiteWeb", Global.System.Data.OleDb.OleDbType.WChar, 0, "tSiteWeb"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("tLogo", Global.System.Data.OleDb.OleDbType.WChar, 0, "tLogo"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("tNomSignataire", Global.System.Data.OleDb.OleDbType.WChar, 0, "tNomSignataire"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("bUtiliserRespDossier", Global.System.Data.OleDb.OleDbType.[Boolean], 0, "bUtiliserRespDossier"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("oTypeEntetePage1", Global.System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "oTypeEntetePage1"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("iBordBasEntetePage1", Global.System.Data.OleDb.OleDbType.SmallInt, 0, "iBordBasEntetePage1"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("oTypeEntetePageSuivante", Global.System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "oTypeEntetePageSuivante"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("tEntetePageSuivanteRTF", Global.System.Data.OleDb.OleDbType.WChar, 0, "tEntetePageSuivanteRTF"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("iBordEntetePageSuivante", Global.System.Data.OleDb.OleDbType.SmallInt, 0, "iBordEntetePageSuivante"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("oTypeIntro", Global.System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "oTypeIntro"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("iBordBasIntro", Global.System.Data.OleDb.OleDbType.SmallInt, 0, "iBordBasIntro"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("bIntroSautPageApres", Global.System.Data.OleDb.OleDbType.[Boolean], 0, "bIntroSautPageApres"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("tIntroRTF", Global.System.Data.OleDb.OleDbType.WChar, 0, "tIntroRTF"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("oIntroResume", Global.System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "oIntroResume"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("iBordBasResume", Global.System.Data.OleDb.OleDbType.SmallInt, 0, "iBordBasResume"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("bResumeSautPageApres", Global.System.Data.OleDb.OleDbType.[Boolean], 0, "bResumeSautPageApres"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("oTypeCorps", Global.System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "oTypeCorps"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("iBordHautCorps", Global.System.Data.OleDb.OleDbType.SmallInt, 0, "iBordHautCorps"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("iBordDroitCorps", Global.System.Data.OleDb.OleDbType.SmallInt, 0, "iBordDroitCorps"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("iBordBasCorps", Global.System.Data.OleDb.OleDbType.SmallInt, 0, "iBordBasCorps"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("iBordGaucheCorps", Global.System.Data.OleDb.OleDbType.SmallInt, 0, "iBordGaucheCorps"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("bCorpsSautPageApres", Global.System.Data.OleDb.OleDbType.[Boolean], 0, "bCorpsSautPageApres"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("oTypeCloture", Global.System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "oTypeCloture"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("iBordHautCloture", Global.System.Data.OleDb.OleDbType.SmallInt, 0, "iBordHautCloture"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("bClotureSautPageApres", Global.System.Data.OleDb.OleDbType.[Boolean], 0, "bClotureSautPageApres"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("tClotureRTF", Global.System.Data.OleDb.OleDbType.WChar, 0, "tClotureRTF"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("oTypeDessinAnnexe", Global.System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "oTypeDessinAnnexe"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("bDessinAnnexeSautPageApres", Global.System.Data.OleDb.OleDbType.[Boolean], 0, "bDessinAnnexeSautPageApres"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("oTypeAttestation", Global.System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "oTypeAttestation"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("tAttestationRTF", Global.System.Data.OleDb.OleDbType.WChar, 0, "tAttestationRTF"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("oTypeBasPage1", Global.System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "oTypeBasPage1"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("tBasPage1RTF", Global.System.Data.OleDb.OleDbType.WChar, 0, "tBasPage1RTF"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("iBordBasPage1", Global.System.Data.OleDb.OleDbType.SmallInt, 0, "iBordBasPage1"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("oTypeBasPageSuivante", Global.System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "oTypeBasPageSuivante"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("tBasPageSuivanteRTF", Global.System.Data.OleDb.OleDbType.WChar, 0, "tBasPageSuivanteRTF"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("iBordHautPagSuivante", Global.System.Data.OleDb.OleDbType.SmallInt, 0, "iBordHautPagSuivante"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("tCheminFichierMRT", Global.System.Data.OleDb.OleDbType.WChar, 0, "tCheminFichierMRT"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("tTypeMiseEnPage", Global.System.Data.OleDb.OleDbType.WChar, 0, "tTypeMiseEnPage"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("oTypeResume", Global.System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "oTypeResume"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("tTitreSignataire", Global.System.Data.OleDb.OleDbType.WChar, 0, "tTitreSignataire"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("tResumeDebutRTF", Global.System.Data.OleDb.OleDbType.WChar, 0, "tResumeDebutRTF"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("iEchelleDessin", Global.System.Data.OleDb.OleDbType.SmallInt, 0, "iEchelleDessin"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("bCoteDessin", Global.System.Data.OleDb.OleDbType.[Boolean], 0, "bCoteDessin"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("sLargeurMax", Global.System.Data.OleDb.OleDbType.[Single], 0, "sLargeurMax"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("sHauteurMax", Global.System.Data.OleDb.OleDbType.[Single], 0, "sHauteurMax"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Original_Id", Global.System.Data.OleDb.OleDbType.[Integer], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "Id", Global.System.Data.DataRowVersion.Original, false, Nothing))
        End Sub
        
        Private Sub InitCommandCollection()
            Me._commandCollection = New Global.System.Data.OleDb.OleDbCommand(0) {}
            Me._commandCollection(0) = New Global.System.Data.OleDb.OleDbCommand()
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "SELECT Id, tNomDocument, tDescription, oLangue, oNbrExemplaire, tPolice, sMargeH"& _ 
                "aut, sMargeDroit, sMargeBas, sMargeGauche, tNomSociete, tAdresse, tCodePostal, t"& _ 
                "Localite, tTelephone, tFax, tEmail, tSiteWeb, tLogo, tNomSignataire, bUtiliserRe"& _ 
                "spDossier, oTypeEntetePage1, iBordBasEntetePage1, oTypeEntetePageSuivante, tEnte"& _ 
                "tePageSuivanteRTF, iBordEntetePageSuivante, oTypeIntro, iBordBasIntro, bIntroSau"& _ 
                "tPageApres, tIntroRTF, oIntroResume, iBordBasResume, bResumeSautPageApres, oType"& _ 
                "Corps, iBordHautCorps, iBordDroitCorps, iBordBasCorps, iBordGaucheCorps, bCorpsS"& _ 
                "autPageApres, oTypeCloture, iBordHautCloture, bClotureSautPageApres, tClotureRTF"& _ 
                ", oTypeDessinAnnexe, bDessinAnnexeSautPageApres, oTypeAttestation, tAttestationR"& _ 
                "TF, oTypeBasPage1, tBasPage1RTF, iBordBasPage1, oTypeBasPageSuivante, tBasPageSu"& _ 
                "ivanteRTF, iBordHautPagSuivante, tCheminFichierMRT, tTypeMiseEnPage, oTypeResume"& _ 
                ", tTitreSignataire, tResumeDebutRTF, iEchelleDessin, bCoteDessin, sLargeurMax, s"& _ 
                "HauteurMax FROM tbl_Documents"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
        End Sub
        
        Public Overloads Overridable Function GetData() As VeloxTrfData.tbl_DocumentsDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            Dim dataTable As VeloxTrfData.tbl_DocumentsDataTable = New VeloxTrfData.tbl_DocumentsDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
        Public Overloads Overridable Function Update(ByVal dataTable As VeloxTrfData.tbl_DocumentsDataTable) As Integer
            Return Me.Adapter.Update(dataTable)
        End Function
    End Class
    
End Namespace
