Namespace Velox300TableAdapters
    
    Partial Public Class tbl_DocumentsTableAdapter
        Inherits Velox300TableAdapter(Of Velox300.tbl_DocumentsDataTable)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Update, true)>  _
        Public Overloads Overridable Function Update( _
                    ByVal tNomDocument As String,  _
                    ByVal tDescription As String,  _
                    ByVal oLangue As Global.System.Nullable(Of Byte),  _
                    ByVal oNbrExemplaire As Global.System.Nullable(Of Byte),  _
                    ByVal tPolice As String,  _
                    ByVal sMargeHaut As Global.System.Nullable(Of Single),  _
                    ByVal sMargeDroit As Global.System.Nullable(Of Single),  _
                    ByVal sMargeBas As Global.System.Nullable(Of Single),  _
                    ByVal sMargeGauche As Global.System.Nullable(Of Single),  _
                    ByVal tNomSociete As String,  _
                    ByVal tAdresse As String,  _
                    ByVal tCodePostal As String,  _
                    ByVal tLocalite As String,  _
                    ByVal tTelephone As String,  _
                    ByVal tFax As String,  _
                    ByVal tEmail As String,  _
                    ByVal tSiteWeb As String,  _
                    ByVal tLogo As String,  _
                    ByVal tNomSignataire As String,  _
                    ByVal bUtiliserRespDossier As Boolean,  _
                    ByVal oTypeEntetePage1 As Global.System.Nullable(Of Byte),  _
                    ByVal iBordBasEntetePage1 As Global.System.Nullable(Of Short),  _
                    ByVal oTypeEntetePageSuivante As Global.System.Nullable(Of Byte),  _
                    ByVal tEntetePageSuivanteRTF As String,  _
                    ByVal iBordEntetePageSuivante As Global.System.Nullable(Of Short),  _
                    ByVal oTypeIntro As Global.System.Nullable(Of Byte),  _
                    ByVal iBordBasIntro As Global.System.Nullable(Of Short),  _
                    ByVal bIntroSautPageApres As Boolean,  _
                    ByVal tIntroRTF As String,  _
                    ByVal oIntroResume As Global.System.Nullable(Of Byte),  _
                    ByVal iBordBasResume As Global.System.Nullable(Of Short),  _
                    ByVal bResumeSautPageApres As Boolean,  _
                    ByVal oTypeCorps As Global.System.Nullable(Of Byte),  _
                    ByVal iBordHautCorps As Global.System.Nullable(Of Short),  _
                    ByVal iBordDroitCorps As Global.System.Nullable(Of Short),  _
                    ByVal iBordBasCorps As Global.System.Nullable(Of Short),  _
                    ByVal iBordGaucheCorps As Global.System.Nullable(Of Short),  _
                    ByVal bCorpsSautPageApres As Boolean,  _
                    ByVal oTypeCloture As Global.System.Nullable(Of Byte),  _
                    ByVal iBordHautCloture As Global.System.Nullable(Of Short),  _
                    ByVal bClotureSautPageApres As Boolean,  _
                    ByVal tClotureRTF As String,  _
                    ByVal oTypeDessinAnnexe As Global.System.Nullable(Of Byte),  _
                    ByVal bDessinAnnexeSautPageApres As Boolean,  _
                    ByVal oTypeAttestation As Global.System.Nullable(Of Byte),  _
                    ByVal tAttestationRTF As String,  _
                    ByVal oTypeBasPage1 As Global.System.Nullable(Of Byte),  _
                    ByVal tBasPage1RTF As String,  _
                    ByVal iBordBasPage1 As Global.System.Nullable(Of Short),  _
                    ByVal oTypeBasPageSuivante As Global.System.Nullable(Of Byte),  _
                    ByVal tBasPageSuivanteRTF As String,  _
                    ByVal iBordHautPagSuivante As Global.System.Nullable(Of Short),  _
                    ByVal tCheminFichierMRT As String,  _
                    ByVal tTypeMiseEnPage As String,  _
                    ByVal oTypeResume As Global.System.Nullable(Of Byte),  _
                    ByVal tTitreSignataire As String,  _
                    ByVal tResumeDebutRTF As String,  _
                    ByVal iEchelleDessin As Global.System.Nullable(Of Short),  _
                    ByVal bCoteDessin As Boolean,  _
                    ByVal sLargeurMax As Global.System.Nullable(Of Single),  _
                    ByVal sHauteurMax As Global.System.Nullable(Of Single),  _
                    ByVal Original_Id As Global.System.Nullable(Of Integer),  _
                    ByVal Original_tNomDocument As String,  _
                    ByVal Original_oLangue As Global.System.Nullable(Of Byte),  _
                    ByVal Original_oNbrExemplaire As Global.System.Nullable(Of Byte),  _
                    ByVal Original_tPolice As String,  _
                    ByVal Original_sMargeHaut As Global.System.Nullable(Of Single),  _
                    ByVal Original_sMargeDroit As Global.System.Nullable(Of Single),  _
                    ByVal Original_sMargeBas As Global.System.Nullable(Of Single),  _
                    ByVal Original_sMargeGauche As Global.System.Nullable(Of Single),  _
                    ByVal Original_tNomSociete As String,  _
                    ByVal Original_tAdresse As String,  _
                    ByVal Original_tCodePostal As String,  _
                    ByVal Original_tLocalite As String,  _
                    ByVal Original_tTelephone As String,  _
                    ByVal Original_tFax As String,  _
                    ByVal Original_tEmail As String,  _
                    ByVal Original_tSiteWeb As String,  _
                    ByVal Original_tNomSignataire As String,  _
                    ByVal Original_bUtiliserRespDossier As Boolean,  _
                    ByVal Original_oTypeEntetePage1 As Global.System.Nullable(Of Byte),  _
                    ByVal Original_iBordBasEntetePage1 As Global.System.Nullable(Of Short),  _
                    ByVal Original_oTypeEntetePageSuivante As Global.System.Nullable(Of Byte),  _
                    ByVal Original_iBordEntetePageSuivante As Global.System.Nullable(Of Short),  _
                    ByVal Original_oTypeIntro As Global.System.Nullable(Of Byte),  _
                    ByVal Original_iBordBasIntro As Global.System.Nullable(Of Short),  _
                    ByVal Original_bIntroSautPageApres As Boolean,  _
                    ByVal Original_oIntroResume As Global.System.Nullable(Of Byte),  _
                    ByVal Original_iBordBasResume As Global.System.Nullable(Of Short),  _
                    ByVal Original_bResumeSautPageApres As Boolean,  _
                    ByVal Original_oTypeCorps As Global.System.Nullable(Of Byte),  _
                    ByVal Original_iBordHautCorps As Global.System.Nullable(Of Short),  _
                    ByVal Original_iBordDroitCorps As Global.System.Nullable(Of Short),  _
                    ByVal Original_iBordBasCorps As Global.System.Nullable(Of Short),  _
                    ByVal Original_iBordGaucheCorps As Global.System.Nullable(Of Short),  _
                    ByVal Original_bCorpsSautPageApres As Boolean,  _
                    ByVal Original_oTypeCloture As Global.System.Nullable(Of Byte),  _
                    ByVal Original_iBordHautCloture As Global.System.Nullable(Of Short),  _
                    ByVal Original_bClotureSautPageApres As Boolean,  _
                    ByVal Original_oTypeDessinAnnexe As Global.System.Nullable(Of Byte),  _
                    ByVal Original_bDessinAnnexeSautPageApres As Boolean,  _
                    ByVal Original_oTypeAttestation As Global.System.Nullable(Of Byte),  _
                    ByVal Original_oTypeBasPage1 As Global.System.Nullable(Of Byte),  _
                    ByVal Original_iBordBasPage1 As Global.System.Nullable(Of Short),  _
                    ByVal Original_oTypeBasPageSuivante As Global.System.Nullable(Of Byte),  _
                    ByVal Original_iBordHautPagSuivante As Global.System.Nullable(Of Short),  _
                    ByVal Original_tTypeMiseEnPage As String,  _
                    ByVal Original_oTypeResume As Global.System.Nullable(Of Byte),  _
                    ByVal Original_tTitreSignataire As String,  _
                    ByVal Original_iEchelleDessin As Global.System.Nullable(Of Short),  _
                    ByVal Original_bCoteDessin As Boolean,  _
                    ByVal Original_sLargeurMax As Global.System.Nullable(Of Single),  _
                    ByVal Original_sHauteurMax As Global.System.Nullable(Of Single)) As Integer
            Return Me.Update(Original_Id, tNomDocument, tDescription, oLangue, oNbrExemplaire, tPolice, sMargeHaut, sMargeDroit, sMargeBas, sMargeGauche, tNomSociete, tAdresse, tCodePostal, tLocalite, tTelephone, tFax, tEmail, tSiteWeb, tLogo, tNomSignataire, bUtiliserRespDossier, oTypeEntetePage1, iBordBasEntetePage1, oTypeEntetePageSuivante, tEntetePageSuivanteRTF, iBordEntetePageSuivante, oTypeIntro, iBordBasIntro, bIntroSautPageApres, tIntroRTF, oIntroResume, iBordBasResume, bResumeSautPageApres, oTypeCorps, iBordHautCorps, iBordDroitCorps, iBordBasCorps, iBordGaucheCorps, bCorpsSautPageApres, oTypeCloture, iBordHautCloture, bClotureSautPageApres, tClotureRTF, oTypeDessinAnnexe, bDessinAnnexeSautPageApres, oTypeAttestation, tAttestationRTF, oTypeBasPage1, tBasPage1RTF, iBordBasPage1, oTypeBasPageSuivante, tBasPageSuivanteRTF, iBordHautPagSuivante, tCheminFichierMRT, tTypeMiseEnPage, oTypeResume, tTitreSignataire, tResumeDebutRTF, iEchelleDessin, bCoteDessin, sLargeurMax, sHauteurMax, Original_Id, Original_tNomDocument, Original_oLangue, Original_oNbrExemplaire, Original_tPolice, Original_sMargeHaut, Original_sMargeDroit, Original_sMargeBas, Original_sMargeGauche, Original_tNomSociete, Original_tAdresse, Original_tCodePostal, Original_tLocalite, Original_tTelephone, Original_tFax, Original_tEmail, Original_tSiteWeb, Original_tNomSignataire, Original_bUtiliserRespDossier, Original_oTypeEntetePage1, Original_iBordBasEntetePage1, Original_oTypeEntetePageSuivante, Original_iBordEntetePageSuivante, Original_oTypeIntro, Original_iBordBasIntro, Original_bIntroSautPageApres, Original_oIntroResume, Original_iBordBasResume, Original_bResumeSautPageApres, Original_oTypeCorps, Original_iBordHautCorps, Original_iBordDroitCorps, Original_iBordBasCorps, Original_iBordGaucheCorps, Original_bCorpsSautPageApres, Original_oTypeCloture, Original_iBordHautCloture, Original_bClotureSautPageApres, Original_oTypeDessinAnnexe, Original_bDessinAnnexeSautPageApres, Original_oTypeAttestation, Original_oTypeBasPage1, Original_iBordBasPage1, Original_oTypeBasPageSuivante, Original_iBordHautPagSuivante, Original_tTypeMiseEnPage, Original_oTypeResume, Original_tTitreSignataire, Original_iEchelleDessin, Original_bCoteDessin, Original_sLargeurMax, Original_sHauteurMax)
        End Function
    End Class
    
End Namespace
