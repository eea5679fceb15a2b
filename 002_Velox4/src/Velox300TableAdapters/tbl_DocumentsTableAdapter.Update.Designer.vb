Option Strict Off
Option Explicit On

Namespace Velox300TableAdapters
    
    Partial Public Class tbl_DocumentsTableAdapter
        Inherits Velox300TableAdapter(Of Velox300.tbl_DocumentsDataTable)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Update, true)>  _
        Public Overloads Overridable Function Update( _
                    ByVal Id As Global.System.Nullable(Of Integer),  _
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
            If (Id.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(0).Value = CType(Id.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(0).Value = Global.System.DBNull.Value
            End If
            If (tNomDocument Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(1).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(1).Value = CType(tNomDocument,String)
            End If
            If (tDescription Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(2).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(2).Value = CType(tDescription,String)
            End If
            If (oLangue.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(3).Value = CType(oLangue.Value,Byte)
            Else
                Me.Adapter.UpdateCommand.Parameters(3).Value = Global.System.DBNull.Value
            End If
            If (oNbrExemplaire.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(4).Value = CType(oNbrExemplaire.Value,Byte)
            Else
                Me.Adapter.UpdateCommand.Parameters(4).Value = Global.System.DBNull.Value
            End If
            If (tPolice Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(5).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(5).Value = CType(tPolice,String)
            End If
            If (sMargeHaut.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(6).Value = CType(sMargeHaut.Value,Single)
            Else
                Me.Adapter.UpdateCommand.Parameters(6).Value = Global.System.DBNull.Value
            End If
            If (sMargeDroit.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(7).Value = CType(sMargeDroit.Value,Single)
            Else
                Me.Adapter.UpdateCommand.Parameters(7).Value = Global.System.DBNull.Value
            End If
            If (sMargeBas.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(8).Value = CType(sMargeBas.Value,Single)
            Else
                Me.Adapter.UpdateCommand.Parameters(8).Value = Global.System.DBNull.Value
            End If
            If (sMargeGauche.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(9).Value = CType(sMargeGauche.Value,Single)
            Else
                Me.Adapter.UpdateCommand.Parameters(9).Value = Global.System.DBNull.Value
            End If
            If (tNomSociete Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(10).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(10).Value = CType(tNomSociete,String)
            End If
            If (tAdresse Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(11).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(11).Value = CType(tAdresse,String)
            End If
            If (tCodePostal Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(12).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(12).Value = CType(tCodePostal,String)
            End If
            If (tLocalite Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(13).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(13).Value = CType(tLocalite,String)
            End If
            If (tTelephone Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(14).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(14).Value = CType(tTelephone,String)
            End If
            If (tFax Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(15).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(15).Value = CType(tFax,String)
            End If
            If (tEmail Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(16).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(16).Value = CType(tEmail,String)
            End If
            If (tSiteWeb Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(17).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(17).Value = CType(tSiteWeb,String)
            End If
            If (tLogo Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(18).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(18).Value = CType(tLogo,String)
            End If
            If (tNomSignataire Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(19).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(19).Value = CType(tNomSignataire,String)
            End If
            Me.Adapter.UpdateCommand.Parameters(20).Value = CType(bUtiliserRespDossier,Boolean)
            If (oTypeEntetePage1.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(21).Value = CType(oTypeEntetePage1.Value,Byte)
            Else
                Me.Adapter.UpdateCommand.Parameters(21).Value = Global.System.DBNull.Value
            End If
            If (iBordBasEntetePage1.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(22).Value = CType(iBordBasEntetePage1.Value,Short)
            Else
                Me.Adapter.UpdateCommand.Parameters(22).Value = Global.System.DBNull.Value
            End If
            If (oTypeEntetePageSuivante.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(23).Value = CType(oTypeEntetePageSuivante.Value,Byte)
            Else
                Me.Adapter.UpdateCommand.Parameters(23).Value = Global.System.DBNull.Value
            End If
            If (tEntetePageSuivanteRTF Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(24).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(24).Value = CType(tEntetePageSuivanteRTF,String)
            End If
            If (iBordEntetePageSuivante.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(25).Value = CType(iBordEntetePageSuivante.Value,Short)
            Else
                Me.Adapter.UpdateCommand.Parameters(25).Value = Global.System.DBNull.Value
            End If
            If (oTypeIntro.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(26).Value = CType(oTypeIntro.Value,Byte)
            Else
                Me.Adapter.UpdateCommand.Parameters(26).Value = Global.System.DBNull.Value
            End If
            If (iBordBasIntro.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(27).Value = CType(iBordBasIntro.Value,Short)
            Else
                Me.Adapter.UpdateCommand.Parameters(27).Value = Global.System.DBNull.Value
            End If
            Me.Adapter.UpdateCommand.Parameters(28).Value = CType(bIntroSautPageApres,Boolean)
            If (tIntroRTF Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(29).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(29).Value = CType(tIntroRTF,String)
            End If
            If (oIntroResume.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(30).Value = CType(oIntroResume.Value,Byte)
            Else
                Me.Adapter.UpdateCommand.Parameters(30).Value = Global.System.DBNull.Value
            End If
            If (iBordBasResume.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(31).Value = CType(iBordBasResume.Value,Short)
            Else
                Me.Adapter.UpdateCommand.Parameters(31).Value = Global.System.DBNull.Value
            End If
            Me.Adapter.UpdateCommand.Parameters(32).Value = CType(bResumeSautPageApres,Boolean)
            If (oTypeCorps.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(33).Value = CType(oTypeCorps.Value,Byte)
            Else
                Me.Adapter.UpdateCommand.Parameters(33).Value = Global.System.DBNull.Value
            End If
            If (iBordHautCorps.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(34).Value = CType(iBordHautCorps.Value,Short)
            Else
                Me.Adapter.UpdateCommand.Parameters(34).Value = Global.System.DBNull.Value
            End If
            If (iBordDroitCorps.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(35).Value = CType(iBordDroitCorps.Value,Short)
            Else
                Me.Adapter.UpdateCommand.Parameters(35).Value = Global.System.DBNull.Value
            End If
            If (iBordBasCorps.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(36).Value = CType(iBordBasCorps.Value,Short)
            Else
                Me.Adapter.UpdateCommand.Parameters(36).Value = Global.System.DBNull.Value
            End If
            If (iBordGaucheCorps.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(37).Value = CType(iBordGaucheCorps.Value,Short)
            Else
                Me.Adapter.UpdateCommand.Parameters(37).Value = Global.System.DBNull.Value
            End If
            Me.Adapter.UpdateCommand.Parameters(38).Value = CType(bCorpsSautPageApres,Boolean)
            If (oTypeCloture.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(39).Value = CType(oTypeCloture.Value,Byte)
            Else
                Me.Adapter.UpdateCommand.Parameters(39).Value = Global.System.DBNull.Value
            End If
            If (iBordHautCloture.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(40).Value = CType(iBordHautCloture.Value,Short)
            Else
                Me.Adapter.UpdateCommand.Parameters(40).Value = Global.System.DBNull.Value
            End If
            Me.Adapter.UpdateCommand.Parameters(41).Value = CType(bClotureSautPageApres,Boolean)
            If (tClotureRTF Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(42).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(42).Value = CType(tClotureRTF,String)
            End If
            If (oTypeDessinAnnexe.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(43).Value = CType(oTypeDessinAnnexe.Value,Byte)
            Else
                Me.Adapter.UpdateCommand.Parameters(43).Value = Global.System.DBNull.Value
            End If
            Me.Adapter.UpdateCommand.Parameters(44).Value = CType(bDessinAnnexeSautPageApres,Boolean)
            If (oTypeAttestation.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(45).Value = CType(oTypeAttestation.Value,Byte)
            Else
                Me.Adapter.UpdateCommand.Parameters(45).Value = Global.System.DBNull.Value
            End If
            If (tAttestationRTF Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(46).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(46).Value = CType(tAttestationRTF,String)
            End If
            If (oTypeBasPage1.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(47).Value = CType(oTypeBasPage1.Value,Byte)
            Else
                Me.Adapter.UpdateCommand.Parameters(47).Value = Global.System.DBNull.Value
            End If
            If (tBasPage1RTF Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(48).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(48).Value = CType(tBasPage1RTF,String)
            End If
            If (iBordBasPage1.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(49).Value = CType(iBordBasPage1.Value,Short)
            Else
                Me.Adapter.UpdateCommand.Parameters(49).Value = Global.System.DBNull.Value
            End If
            If (oTypeBasPageSuivante.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(50).Value = CType(oTypeBasPageSuivante.Value,Byte)
            Else
                Me.Adapter.UpdateCommand.Parameters(50).Value = Global.System.DBNull.Value
            End If
            If (tBasPageSuivanteRTF Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(51).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(51).Value = CType(tBasPageSuivanteRTF,String)
            End If
            If (iBordHautPagSuivante.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(52).Value = CType(iBordHautPagSuivante.Value,Short)
            Else
                Me.Adapter.UpdateCommand.Parameters(52).Value = Global.System.DBNull.Value
            End If
            If (tCheminFichierMRT Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(53).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(53).Value = CType(tCheminFichierMRT,String)
            End If
            If (tTypeMiseEnPage Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(54).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(54).Value = CType(tTypeMiseEnPage,String)
            End If
            If (oTypeResume.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(55).Value = CType(oTypeResume.Value,Byte)
            Else
                Me.Adapter.UpdateCommand.Parameters(55).Value = Global.System.DBNull.Value
            End If
            If (tTitreSignataire Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(56).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(56).Value = CType(tTitreSignataire,String)
            End If
            If (tResumeDebutRTF Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(57).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(57).Value = CType(tResumeDebutRTF,String)
            End If
            If (iEchelleDessin.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(58).Value = CType(iEchelleDessin.Value,Short)
            Else
                Me.Adapter.UpdateCommand.Parameters(58).Value = Global.System.DBNull.Value
            End If
            Me.Adapter.UpdateCommand.Parameters(59).Value = CType(bCoteDessin,Boolean)
            If (sLargeurMax.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(60).Value = CType(sLargeurMax.Value,Single)
            Else
                Me.Adapter.UpdateCommand.Parameters(60).Value = Global.System.DBNull.Value
            End If
            If (sHauteurMax.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(61).Value = CType(sHauteurMax.Value,Single)
            Else
                Me.Adapter.UpdateCommand.Parameters(61).Value = Global.System.DBNull.Value
            End If
            If (Original_Id.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(62).Value = CType(Original_Id.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(62).Value = Global.System.DBNull.Value
            End If
            If (Original_tNomDocument Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(63).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(64).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(63).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(64).Value = CType(Original_tNomDocument,String)
            End If
            If (Original_oLangue.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(65).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(66).Value = CType(Original_oLangue.Value,Byte)
            Else
                Me.Adapter.UpdateCommand.Parameters(65).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(66).Value = Global.System.DBNull.Value
            End If
            If (Original_oNbrExemplaire.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(67).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(68).Value = CType(Original_oNbrExemplaire.Value,Byte)
            Else
                Me.Adapter.UpdateCommand.Parameters(67).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(68).Value = Global.System.DBNull.Value
            End If
            If (Original_tPolice Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(69).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(70).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(69).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(70).Value = CType(Original_tPolice,String)
            End If
            If (Original_sMargeHaut.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(71).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(72).Value = CType(Original_sMargeHaut.Value,Single)
            Else
                Me.Adapter.UpdateCommand.Parameters(71).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(72).Value = Global.System.DBNull.Value
            End If
            If (Original_sMargeDroit.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(73).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(74).Value = CType(Original_sMargeDroit.Value,Single)
            Else
                Me.Adapter.UpdateCommand.Parameters(73).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(74).Value = Global.System.DBNull.Value
            End If
            If (Original_sMargeBas.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(75).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(76).Value = CType(Original_sMargeBas.Value,Single)
            Else
                Me.Adapter.UpdateCommand.Parameters(75).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(76).Value = Global.System.DBNull.Value
            End If
            If (Original_sMargeGauche.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(77).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(78).Value = CType(Original_sMargeGauche.Value,Single)
            Else
                Me.Adapter.UpdateCommand.Parameters(77).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(78).Value = Global.System.DBNull.Value
            End If
            If (Original_tNomSociete Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(79).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(80).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(79).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(80).Value = CType(Original_tNomSociete,String)
            End If
            If (Original_tAdresse Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(81).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(82).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(81).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(82).Value = CType(Original_tAdresse,String)
            End If
            If (Original_tCodePostal Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(83).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(84).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(83).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(84).Value = CType(Original_tCodePostal,String)
            End If
            If (Original_tLocalite Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(85).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(86).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(85).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(86).Value = CType(Original_tLocalite,String)
            End If
            If (Original_tTelephone Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(87).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(88).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(87).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(88).Value = CType(Original_tTelephone,String)
            End If
            If (Original_tFax Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(89).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(90).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(89).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(90).Value = CType(Original_tFax,String)
            End If
            If (Original_tEmail Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(91).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(92).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(91).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(92).Value = CType(Original_tEmail,String)
            End If
            If (Original_tSiteWeb Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(93).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(94).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(93).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(94).Value = CType(Original_tSiteWeb,String)
            End If
            If (Original_tNomSignataire Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(95).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(96).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(95).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(96).Value = CType(Original_tNomSignataire,String)
            End If
            Me.Adapter.UpdateCommand.Parameters(97).Value = CType(0,Object)
            Me.Adapter.UpdateCommand.Parameters(98).Value = CType(Original_bUtiliserRespDossier,Boolean)
            If (Original_oTypeEntetePage1.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(99).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(100).Value = CType(Original_oTypeEntetePage1.Value,Byte)
            Else
                Me.Adapter.UpdateCommand.Parameters(99).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(100).Value = Global.System.DBNull.Value
            End If
            If (Original_iBordBasEntetePage1.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(101).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(102).Value = CType(Original_iBordBasEntetePage1.Value,Short)
            Else
                Me.Adapter.UpdateCommand.Parameters(101).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(102).Value = Global.System.DBNull.Value
            End If
            If (Original_oTypeEntetePageSuivante.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(103).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(104).Value = CType(Original_oTypeEntetePageSuivante.Value,Byte)
            Else
                Me.Adapter.UpdateCommand.Parameters(103).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(104).Value = Global.System.DBNull.Value
            End If
            If (Original_iBordEntetePageSuivante.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(105).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(106).Value = CType(Original_iBordEntetePageSuivante.Value,Short)
            Else
                Me.Adapter.UpdateCommand.Parameters(105).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(106).Value = Global.System.DBNull.Value
            End If
            If (Original_oTypeIntro.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(107).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(108).Value = CType(Original_oTypeIntro.Value,Byte)
            Else
                Me.Adapter.UpdateCommand.Parameters(107).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(108).Value = Global.System.DBNull.Value
            End If
            If (Original_iBordBasIntro.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(109).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(110).Value = CType(Original_iBordBasIntro.Value,Short)
            Else
                Me.Adapter.UpdateCommand.Parameters(109).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(110).Value = Global.System.DBNull.Value
            End If
            Me.Adapter.UpdateCommand.Parameters(111).Value = CType(0,Object)
            Me.Adapter.UpdateCommand.Parameters(112).Value = CType(Original_bIntroSautPageApres,Boolean)
            If (Original_oIntroResume.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(113).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(114).Value = CType(Original_oIntroResume.Value,Byte)
            Else
                Me.Adapter.UpdateCommand.Parameters(113).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(114).Value = Global.System.DBNull.Value
            End If
            If (Original_iBordBasResume.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(115).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(116).Value = CType(Original_iBordBasResume.Value,Short)
            Else
                Me.Adapter.UpdateCommand.Parameters(115).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(116).Value = Global.System.DBNull.Value
            End If
            Me.Adapter.UpdateCommand.Parameters(117).Value = CType(0,Object)
            Me.Adapter.UpdateCommand.Parameters(118).Value = CType(Original_bResumeSautPageApres,Boolean)
            If (Original_oTypeCorps.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(119).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(120).Value = CType(Original_oTypeCorps.Value,Byte)
            Else
                Me.Adapter.UpdateCommand.Parameters(119).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(120).Value = Global.System.DBNull.Value
            End If
            If (Original_iBordHautCorps.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(121).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(122).Value = CType(Original_iBordHautCorps.Value,Short)
            Else
                Me.Adapter.UpdateCommand.Parameters(121).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(122).Value = Global.System.DBNull.Value
            End If
            If (Original_iBordDroitCorps.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(123).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(124).Value = CType(Original_iBordDroitCorps.Value,Short)
            Else
                Me.Adapter.UpdateCommand.Parameters(123).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(124).Value = Global.System.DBNull.Value
            End If
            If (Original_iBordBasCorps.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(125).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(126).Value = CType(Original_iBordBasCorps.Value,Short)
            Else
                Me.Adapter.UpdateCommand.Parameters(125).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(126).Value = Global.System.DBNull.Value
            End If
            If (Original_iBordGaucheCorps.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(127).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(128).Value = CType(Original_iBordGaucheCorps.Value,Short)
            Else
                Me.Adapter.UpdateCommand.Parameters(127).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(128).Value = Global.System.DBNull.Value
            End If
            Me.Adapter.UpdateCommand.Parameters(129).Value = CType(0,Object)
            Me.Adapter.UpdateCommand.Parameters(130).Value = CType(Original_bCorpsSautPageApres,Boolean)
            If (Original_oTypeCloture.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(131).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(132).Value = CType(Original_oTypeCloture.Value,Byte)
            Else
                Me.Adapter.UpdateCommand.Parameters(131).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(132).Value = Global.System.DBNull.Value
            End If
            If (Original_iBordHautCloture.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(133).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(134).Value = CType(Original_iBordHautCloture.Value,Short)
            Else
                Me.Adapter.UpdateCommand.Parameters(133).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(134).Value = Global.System.DBNull.Value
            End If
            Me.Adapter.UpdateCommand.Parameters(135).Value = CType(0,Object)
            Me.Adapter.UpdateCommand.Parameters(136).Value = CType(Original_bClotureSautPageApres,Boolean)
            If (Original_oTypeDessinAnnexe.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(137).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(138).Value = CType(Original_oTypeDessinAnnexe.Value,Byte)
            Else
                Me.Adapter.UpdateCommand.Parameters(137).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(138).Value = Global.System.DBNull.Value
            End If
            Me.Adapter.UpdateCommand.Parameters(139).Value = CType(0,Object)
            Me.Adapter.UpdateCommand.Parameters(140).Value = CType(Original_bDessinAnnexeSautPageApres,Boolean)
            If (Original_oTypeAttestation.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(141).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(142).Value = CType(Original_oTypeAttestation.Value,Byte)
            Else
                Me.Adapter.UpdateCommand.Parameters(141).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(142).Value = Global.System.DBNull.Value
            End If
            If (Original_oTypeBasPage1.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(143).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(144).Value = CType(Original_oTypeBasPage1.Value,Byte)
            Else
                Me.Adapter.UpdateCommand.Parameters(143).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(144).Value = Global.System.DBNull.Value
            End If
            If (Original_iBordBasPage1.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(145).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(146).Value = CType(Original_iBordBasPage1.Value,Short)
            Else
                Me.Adapter.UpdateCommand.Parameters(145).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(146).Value = Global.System.DBNull.Value
            End If
            If (Original_oTypeBasPageSuivante.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(147).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(148).Value = CType(Original_oTypeBasPageSuivante.Value,Byte)
            Else
                Me.Adapter.UpdateCommand.Parameters(147).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(148).Value = Global.System.DBNull.Value
            End If
            If (Original_iBordHautPagSuivante.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(149).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(150).Value = CType(Original_iBordHautPagSuivante.Value,Short)
            Else
                Me.Adapter.UpdateCommand.Parameters(149).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(150).Value = Global.System.DBNull.Value
            End If
            If (Original_tTypeMiseEnPage Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(151).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(152).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(151).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(152).Value = CType(Original_tTypeMiseEnPage,String)
            End If
            If (Original_oTypeResume.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(153).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(154).Value = CType(Original_oTypeResume.Value,Byte)
            Else
                Me.Adapter.UpdateCommand.Parameters(153).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(154).Value = Global.System.DBNull.Value
            End If
            If (Original_tTitreSignataire Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(155).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(156).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(155).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(156).Value = CType(Original_tTitreSignataire,String)
            End If
            If (Original_iEchelleDessin.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(157).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(158).Value = CType(Original_iEchelleDessin.Value,Short)
            Else
                Me.Adapter.UpdateCommand.Parameters(157).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(158).Value = Global.System.DBNull.Value
            End If
            Me.Adapter.UpdateCommand.Parameters(159).Value = CType(0,Object)
            Me.Adapter.UpdateCommand.Parameters(160).Value = CType(Original_bCoteDessin,Boolean)
            If (Original_sLargeurMax.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(161).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(162).Value = CType(Original_sLargeurMax.Value,Single)
            Else
                Me.Adapter.UpdateCommand.Parameters(161).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(162).Value = Global.System.DBNull.Value
            End If
            If (Original_sHauteurMax.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(163).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(164).Value = CType(Original_sHauteurMax.Value,Single)
            Else
                Me.Adapter.UpdateCommand.Parameters(163).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(164).Value = Global.System.DBNull.Value
            End If
            Dim previousConnectionState As Global.System.Data.ConnectionState = Me.Adapter.UpdateCommand.Connection.State
            If ((Me.Adapter.UpdateCommand.Connection.State And Global.System.Data.ConnectionState.Open)  _
                        <> Global.System.Data.ConnectionState.Open) Then
                Me.Adapter.UpdateCommand.Connection.Open
            End If
            Try 
                Dim returnValue As Integer = Me.Adapter.UpdateCommand.ExecuteNonQuery
                Return returnValue
            Finally
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    Me.Adapter.UpdateCommand.Connection.Close
                End If
            End Try
        End Function
        
    End Class
    
End Namespace
