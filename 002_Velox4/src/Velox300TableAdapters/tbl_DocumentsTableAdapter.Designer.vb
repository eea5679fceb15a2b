Namespace Velox300TableAdapters
    
    Partial Public Class tbl_DocumentsTableAdapter
        Inherits Velox300TableAdapter(Of Velox300.tbl_DocumentsDataTable)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Insert, true)>  _
        Public Overridable Overloads Function Insert(ByVal Id As Global.System.Nullable(Of Integer), ByVal tNomDocument As String, ByVal tDescription As String, ByVal oLangue As Global.System.Nullable(Of Byte), ByVal oNbrExemplaire As Global.System.Nullable(Of Byte), ByVal tPolice As String, ByVal sMargeHaut As Global.System.Nullable(Of Single), ByVal sMargeDroit As Global.System.Nullable(Of Single), ByVal sMargeBas As Global.System.Nullable(Of Single), ByVal sMargeGauche As Global.System.Nullable(Of Single), ByVal tNomSociete As String, ByVal tAdresse As String, ByVal tCodePostal As String, ByVal tLocalite As String, ByVal tTelephone As String, ByVal tFax As String, ByVal tEmail As String, ByVal tSiteWeb As String, ByVal tLogo As String, ByVal tNomSignataire As String, ByVal bUtiliserRespDossier As Boolean, ByVal oTypeEntetePage1 As Global.System.Nullable(Of Byte), ByVal iBordBasEntetePage1 As Global.System.Nullable(Of Short), ByVal oTypeEntetePageSuivante As Global.System.Nullable(Of Byte), ByVal tEntetePageSuivanteRTF As String, ByVal iBordEntetePageSuivante As Global.System.Nullable(Of Short), ByVal oTypeIntro As Global.System.Nullable(Of Byte), ByVal iBordBasIntro As Global.System.Nullable(Of Short), ByVal bIntroSautPageApres As Boolean, ByVal tIntroRTF As String, ByVal oIntroResume As Global.System.Nullable(Of Byte), ByVal iBordBasResume As Global.System.Nullable(Of Short), ByVal bResumeSautPageApres As Boolean, ByVal oTypeCorps As Global.System.Nullable(Of Byte), ByVal iBordHautCorps As Global.System.Nullable(Of Short), ByVal iBordDroitCorps As Global.System.Nullable(Of Short), ByVal iBordBasCorps As Global.System.Nullable(Of Short), ByVal iBordGaucheCorps As Global.System.Nullable(Of Short), ByVal bCorpsSautPageApres As Boolean, ByVal oTypeCloture As Global.System.Nullable(Of Byte), ByVal iBordHautCloture As Global.System.Nullable(Of Short), ByVal bClotureSautPageApres As Boolean, ByVal tClotureRTF As String, ByVal oTypeDessinAnnexe As Global.System.Nullable(Of Byte), ByVal bDessinAnnexeSautPageApres As Boolean, ByVal oTypeAttestation As Global.System.Nullable(Of Byte), ByVal tAttestationRTF As String, ByVal oTypeBasPage1 As Global.System.Nullable(Of Byte), ByVal tBasPage1RTF As String, ByVal iBordBasPage1 As Global.System.Nullable(Of Short), ByVal oTypeBasPageSuivante As Global.System.Nullable(Of Byte), ByVal tBasPageSuivanteRTF As String, ByVal iBordHautPagSuivante As Global.System.Nullable(Of Short), ByVal tCheminFichierMRT As String, ByVal tTypeMiseEnPage As String, ByVal oTypeResume As Global.System.Nullable(Of Byte), ByVal tTitreSignataire As String, ByVal tResumeDebutRTF As String, ByVal iEchelleDessin As Global.System.Nullable(Of Short), ByVal bCoteDessin As Boolean, ByVal sLargeurMax As Global.System.Nullable(Of Single), ByVal sHauteurMax As Global.System.Nullable(Of Single)) As Integer
            If (Id.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(0).Value = CType(Id.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(0).Value = Global.System.DBNull.Value
            End If
            If (tNomDocument Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(1).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(1).Value = CType(tNomDocument,String)
            End If
            If (tDescription Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(2).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(2).Value = CType(tDescription,String)
            End If
            If (oLangue.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(3).Value = CType(oLangue.Value,Byte)
            Else
                Me.Adapter.InsertCommand.Parameters(3).Value = Global.System.DBNull.Value
            End If
            If (oNbrExemplaire.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(4).Value = CType(oNbrExemplaire.Value,Byte)
            Else
                Me.Adapter.InsertCommand.Parameters(4).Value = Global.System.DBNull.Value
            End If
            If (tPolice Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(5).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(5).Value = CType(tPolice,String)
            End If
            If (sMargeHaut.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(6).Value = CType(sMargeHaut.Value,Single)
            Else
                Me.Adapter.InsertCommand.Parameters(6).Value = Global.System.DBNull.Value
            End If
            If (sMargeDroit.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(7).Value = CType(sMargeDroit.Value,Single)
            Else
                Me.Adapter.InsertCommand.Parameters(7).Value = Global.System.DBNull.Value
            End If
            If (sMargeBas.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(8).Value = CType(sMargeBas.Value,Single)
            Else
                Me.Adapter.InsertCommand.Parameters(8).Value = Global.System.DBNull.Value
            End If
            If (sMargeGauche.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(9).Value = CType(sMargeGauche.Value,Single)
            Else
                Me.Adapter.InsertCommand.Parameters(9).Value = Global.System.DBNull.Value
            End If
            If (tNomSociete Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(10).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(10).Value = CType(tNomSociete,String)
            End If
            If (tAdresse Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(11).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(11).Value = CType(tAdresse,String)
            End If
            If (tCodePostal Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(12).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(12).Value = CType(tCodePostal,String)
            End If
            If (tLocalite Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(13).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(13).Value = CType(tLocalite,String)
            End If
            If (tTelephone Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(14).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(14).Value = CType(tTelephone,String)
            End If
            If (tFax Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(15).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(15).Value = CType(tFax,String)
            End If
            If (tEmail Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(16).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(16).Value = CType(tEmail,String)
            End If
            If (tSiteWeb Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(17).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(17).Value = CType(tSiteWeb,String)
            End If
            If (tLogo Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(18).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(18).Value = CType(tLogo,String)
            End If
            If (tNomSignataire Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(19).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(19).Value = CType(tNomSignataire,String)
            End If
            Me.Adapter.InsertCommand.Parameters(20).Value = CType(bUtiliserRespDossier,Boolean)
            If (oTypeEntetePage1.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(21).Value = CType(oTypeEntetePage1.Value,Byte)
            Else
                Me.Adapter.InsertCommand.Parameters(21).Value = Global.System.DBNull.Value
            End If
            If (iBordBasEntetePage1.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(22).Value = CType(iBordBasEntetePage1.Value,Short)
            Else
                Me.Adapter.InsertCommand.Parameters(22).Value = Global.System.DBNull.Value
            End If
            If (oTypeEntetePageSuivante.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(23).Value = CType(oTypeEntetePageSuivante.Value,Byte)
            Else
                Me.Adapter.InsertCommand.Parameters(23).Value = Global.System.DBNull.Value
            End If
            If (tEntetePageSuivanteRTF Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(24).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(24).Value = CType(tEntetePageSuivanteRTF,String)
            End If
            If (iBordEntetePageSuivante.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(25).Value = CType(iBordEntetePageSuivante.Value,Short)
            Else
                Me.Adapter.InsertCommand.Parameters(25).Value = Global.System.DBNull.Value
            End If
            If (oTypeIntro.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(26).Value = CType(oTypeIntro.Value,Byte)
            Else
                Me.Adapter.InsertCommand.Parameters(26).Value = Global.System.DBNull.Value
            End If
            If (iBordBasIntro.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(27).Value = CType(iBordBasIntro.Value,Short)
            Else
                Me.Adapter.InsertCommand.Parameters(27).Value = Global.System.DBNull.Value
            End If
            Me.Adapter.InsertCommand.Parameters(28).Value = CType(bIntroSautPageApres,Boolean)
            If (tIntroRTF Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(29).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(29).Value = CType(tIntroRTF,String)
            End If
            If (oIntroResume.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(30).Value = CType(oIntroResume.Value,Byte)
            Else
                Me.Adapter.InsertCommand.Parameters(30).Value = Global.System.DBNull.Value
            End If
            If (iBordBasResume.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(31).Value = CType(iBordBasResume.Value,Short)
            Else
                Me.Adapter.InsertCommand.Parameters(31).Value = Global.System.DBNull.Value
            End If
            Me.Adapter.InsertCommand.Parameters(32).Value = CType(bResumeSautPageApres,Boolean)
            If (oTypeCorps.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(33).Value = CType(oTypeCorps.Value,Byte)
            Else
                Me.Adapter.InsertCommand.Parameters(33).Value = Global.System.DBNull.Value
            End If
            If (iBordHautCorps.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(34).Value = CType(iBordHautCorps.Value,Short)
            Else
                Me.Adapter.InsertCommand.Parameters(34).Value = Global.System.DBNull.Value
            End If
            If (iBordDroitCorps.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(35).Value = CType(iBordDroitCorps.Value,Short)
            Else
                Me.Adapter.InsertCommand.Parameters(35).Value = Global.System.DBNull.Value
            End If
            If (iBordBasCorps.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(36).Value = CType(iBordBasCorps.Value,Short)
            Else
                Me.Adapter.InsertCommand.Parameters(36).Value = Global.System.DBNull.Value
            End If
            If (iBordGaucheCorps.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(37).Value = CType(iBordGaucheCorps.Value,Short)
            Else
                Me.Adapter.InsertCommand.Parameters(37).Value = Global.System.DBNull.Value
            End If
            Me.Adapter.InsertCommand.Parameters(38).Value = CType(bCorpsSautPageApres,Boolean)
            If (oTypeCloture.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(39).Value = CType(oTypeCloture.Value,Byte)
            Else
                Me.Adapter.InsertCommand.Parameters(39).Value = Global.System.DBNull.Value
            End If
            If (iBordHautCloture.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(40).Value = CType(iBordHautCloture.Value,Short)
            Else
                Me.Adapter.InsertCommand.Parameters(40).Value = Global.System.DBNull.Value
            End If
            Me.Adapter.InsertCommand.Parameters(41).Value = CType(bClotureSautPageApres,Boolean)
            If (tClotureRTF Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(42).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(42).Value = CType(tClotureRTF,String)
            End If
            If (oTypeDessinAnnexe.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(43).Value = CType(oTypeDessinAnnexe.Value,Byte)
            Else
                Me.Adapter.InsertCommand.Parameters(43).Value = Global.System.DBNull.Value
            End If
            Me.Adapter.InsertCommand.Parameters(44).Value = CType(bDessinAnnexeSautPageApres,Boolean)
            If (oTypeAttestation.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(45).Value = CType(oTypeAttestation.Value,Byte)
            Else
                Me.Adapter.InsertCommand.Parameters(45).Value = Global.System.DBNull.Value
            End If
            If (tAttestationRTF Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(46).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(46).Value = CType(tAttestationRTF,String)
            End If
            If (oTypeBasPage1.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(47).Value = CType(oTypeBasPage1.Value,Byte)
            Else
                Me.Adapter.InsertCommand.Parameters(47).Value = Global.System.DBNull.Value
            End If
            If (tBasPage1RTF Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(48).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(48).Value = CType(tBasPage1RTF,String)
            End If
            If (iBordBasPage1.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(49).Value = CType(iBordBasPage1.Value,Short)
            Else
                Me.Adapter.InsertCommand.Parameters(49).Value = Global.System.DBNull.Value
            End If
            If (oTypeBasPageSuivante.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(50).Value = CType(oTypeBasPageSuivante.Value,Byte)
            Else
                Me.Adapter.InsertCommand.Parameters(50).Value = Global.System.DBNull.Value
            End If
            If (tBasPageSuivanteRTF Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(51).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(51).Value = CType(tBasPageSuivanteRTF,String)
            End If
            If (iBordHautPagSuivante.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(52).Value = CType(iBordHautPagSuivante.Value,Short)
            Else
                Me.Adapter.InsertCommand.Parameters(52).Value = Global.System.DBNull.Value
            End If
            If (tCheminFichierMRT Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(53).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(53).Value = CType(tCheminFichierMRT,String)
            End If
            If (tTypeMiseEnPage Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(54).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(54).Value = CType(tTypeMiseEnPage,String)
            End If
            If (oTypeResume.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(55).Value = CType(oTypeResume.Value,Byte)
            Else
                Me.Adapter.InsertCommand.Parameters(55).Value = Global.System.DBNull.Value
            End If
            If (tTitreSignataire Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(56).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(56).Value = CType(tTitreSignataire,String)
            End If
            If (tResumeDebutRTF Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(57).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(57).Value = CType(tResumeDebutRTF,String)
            End If
            If (iEchelleDessin.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(58).Value = CType(iEchelleDessin.Value,Short)
            Else
                Me.Adapter.InsertCommand.Parameters(58).Value = Global.System.DBNull.Value
            End If
            Me.Adapter.InsertCommand.Parameters(59).Value = CType(bCoteDessin,Boolean)
            If (sLargeurMax.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(60).Value = CType(sLargeurMax.Value,Single)
            Else
                Me.Adapter.InsertCommand.Parameters(60).Value = Global.System.DBNull.Value
            End If
            If (sHauteurMax.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(61).Value = CType(sHauteurMax.Value,Single)
            Else
                Me.Adapter.InsertCommand.Parameters(61).Value = Global.System.DBNull.Value
            End If
            Dim previousConnectionState As Global.System.Data.ConnectionState = Me.Adapter.InsertCommand.Connection.State
            If ((Me.Adapter.InsertCommand.Connection.State And Global.System.Data.ConnectionState.Open)  _
                        <> Global.System.Data.ConnectionState.Open) Then
                Me.Adapter.InsertCommand.Connection.Open
            End If
            Try 
                Dim returnValue As Integer = Me.Adapter.InsertCommand.ExecuteNonQuery
                Return returnValue
            Finally
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    Me.Adapter.InsertCommand.Connection.Close
                End If
            End Try
        End Function
    End Class
    
End Namespace
