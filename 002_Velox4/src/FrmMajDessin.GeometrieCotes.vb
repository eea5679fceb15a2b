Option Explicit On

Partial Public Class FrmMajDessin
    Inherits System.Windows.Forms.Form

    ' Ecran d'origine de l'appelant, remis à la fermeture
    Private MtEcranDOrigine As String

    ' Modèles d'ouvrants par barre d'outils : un GenreOuvrant par vantail, séparés par ";"
    ' (vantaux attribués de gauche à droite aux éléments actifs)
    Private Shared ReadOnly MtOuvrantsFrappe() As String = {"0", "1", "18", "2", "4", "3", "6", "5", "3;4", "3;6", "5;4", "15;16", "8", "5;6", "13", "14", "12", "12", "11", "22", "21"}
    Private Shared ReadOnly MtOuvrantsPortes() As String = {"102", "101;102", "101", "103;104", "104", "103", "101", "101;102", "102"}
    Private Shared ReadOnly MtOuvrantsCoulissants() As String = {"205;206", "206;205", "205;209", "209;206", "205;209;206", "209;205;206", "205;206;205;206", "206;205;206;205", "205;205", "206;206", "205;209;209;206", "209;209"}

#Region "Chargement"
    Private Sub FrmMajDessin_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Call d_FrmModalLoad(Me)
        ' Les cotes ne sont tracées (RetraceElev) que pour l'écran "Dessin"
        MtEcranDOrigine = GtEcranDOrigine
        GtEcranDOrigine = "Dessin"
        InitComponent()
        InitEcran()
        bModifie = False
        Select Case MiAppelDessin
            Case 0
                ' Bibliothèque : écran vide, Nouveau ou Ouvrir depuis le menu
                InitialiseEcran()
                AfficheBarres(False)
                SauverSupprimerDisabled()
            Case 1, 3
                ' DXF ou modification : le dessin de la ligne, aux cotes de la ligne
                OuvrirDessinLigne()
            Case 2
                ' Création depuis une ligne
                InitialiseEcran()
                AfficheBarres(False)
                SauverSupprimerDisabled()
                FrmNombresCase()
                If NbCasesTot <> 0 Then
                    CheckMinValue(TxtLargeur, CStr(LitCote(FrmMajAffaires.AffTxtLargeur.Text)))
                    CheckMinValue(TxtHauteur, CStr(LitCote(FrmMajAffaires.AffTxtHauteur.Text)))
                    InitMesures()
                    Retrace(True, False, PicElement, True, -1, False, Nothing, Nothing, True, False)
                    bModifie = False
                End If
        End Select
    End Sub

    Private Sub FrmMajDessin_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        GtEcranDOrigine = MtEcranDOrigine
    End Sub

    Private Sub InitEcran()
        ' La zone de dessin occupe l'intérieur du panneau
        With PnlGbl.DisplayRectangle
            Moves(PicDessin, .Left, .Top, .Width, .Height)
        End With
        If Img Is Nothing Then Img = New Bitmap(Math.Max(1, PicElement.ClientSize.Width), Math.Max(1, PicElement.ClientSize.Height))
    End Sub

    Private Sub AfficheBarres(ByVal bDessin As Boolean)
        Utb.Toolbars("Geometrie").Visible = False
        Utb.Toolbars("Ouvrants").Visible = False
        Utb.Toolbars("Portes").Visible = False
        Utb.Toolbars("Coulissants").Visible = False
        Utb.Toolbars("Dessin").Visible = bDessin
    End Sub

    Private Sub OuvrirDessinLigne()
        Dim L, H As Short

        GtRepertoire = String.Empty
        If Not System.IO.File.Exists(GtFichierVLX) Then
            InitialiseEcran()
            AfficheBarres(False)
            Exit Sub
        End If
        Img = New Bitmap(Math.Max(1, PicElement.ClientSize.Width), Math.Max(1, PicElement.ClientSize.Height))
        NouveauEnCours = False
        LitFichierDessin(GtFichierVLX)
        LargHautModifie = False
        MesureLModifiee = False
        MesureHModifiee = False
        DessinAvecCotes = True
        GeometrieModifiable = False
        PicElement.Enabled = True

        ' Les cotes hors tout de la ligne sont réparties sur le dessin
        L = LitCote(FrmMajAffaires.AffTxtLargeur.Text)
        H = LitCote(FrmMajAffaires.AffTxtHauteur.Text)
        If L >= GMinCote And H >= GMinCote Then RepartirHorsTout(L, H)

        AfficheMesures(PicElement, False)
        CType(Utb.Tools("id_vueint/ext"), Infragistics.Win.UltraWinToolbars.StateButtonTool).Checked = (VueExterieure <> 0)
        CType(Utb.Tools("id_battement"), Infragistics.Win.UltraWinToolbars.StateButtonTool).Checked = (BattementLarge <> 0)
        CType(Utb.Tools("id_dormant"), Infragistics.Win.UltraWinToolbars.StateButtonTool).Checked = ChassisVELOXVisible
        AnalyseForme()
        Retrace(True, False, PicElement, True, -1, False, Nothing, Nothing, True, False)
        OuvrantsFrappe()
        SauverSupprimerEnabled()
        bModifie = False
    End Sub

    ' Image.Save(chemin) remet le chemin tel quel à GDI+ ; par un flux il passe par les E/S .NET
    Private Sub EnregistreImage(ByVal Image As Image, ByVal Fichier As String)
        Using Flux As New System.IO.FileStream(Fichier, System.IO.FileMode.Create)
            Image.Save(Flux, System.Drawing.Imaging.ImageFormat.Png)
        End Using
    End Sub

    ''' <summary>
    ''' Texte d'une cote (métrique ou impériale) en mm ; 0 si illisible.
    ''' </summary>
    Private Function LitCote(ByVal Texte As String) As Short
        Dim Valeur As Single
        If (Ge_Saisie_Imperiale = dsiMesures.Imperiale) Or (Ge_Saisie_Imperiale = dsiMesures.ImperialeEtCnv) Then
            Valeur = Val(DecimalfromImperial(Texte, Gb_Saisie_UniteDeMesureAvecPied))
        Else
            Valeur = Val(Texte)
        End If
        If Valeur < 0 Or Valeur > GMaxCote Then Return 0
        Return CShort(Int(Valeur))
    End Function
#End Region

#Region "Ouvrants"
    Private Sub OuvrantsFrappe()
        bFrappe = True
        bPorte = False
        bCoulissant = False
        Utb.Toolbars("Dessin").Visible = True
        Utb.Toolbars("Coulissants").Visible = False
        Utb.Toolbars("Portes").Visible = False
        Utb.Toolbars("Ouvrants").Visible = True
    End Sub

    ''' <summary>
    ''' Pose sur les éléments actifs le modèle Index de la barre affichée (frappe, portes ou
    ''' coulissants). Un modèle à plusieurs vantaux les répartit de gauche à droite : battement
    ''' (CasSpeciaux 1 et 2) en frappe, rails 4 et 5 alternés en coulissant.
    ''' </summary>
    Private Sub DessinOuvrants(ByVal Index As Short)
        Dim Modeles() As String
        Dim Vantaux() As String
        Dim i, j, NbActifs, Cas As Short

        If PremierActif < 0 Then Exit Sub
        If bPorte Then
            Modeles = MtOuvrantsPortes
        ElseIf bCoulissant Then
            Modeles = MtOuvrantsCoulissants
        Else
            Modeles = MtOuvrantsFrappe
        End If
        If Index >= Modeles.Length Then Exit Sub
        Vantaux = Modeles(Index).Split(";"c)

        For i = PremierActif To DernierActif
            If Actif(i) And CasSpeciaux(i) >= 0 Then NbActifs += 1
        Next
        For i = PremierActif To DernierActif
            If Actif(i) And CasSpeciaux(i) >= 0 Then
                GenreOuvrant(i) = CShort(Vantaux(j Mod Vantaux.Length))
                Cas = 0
                If bCoulissant Then
                    Cas = 4 + j Mod 2
                ElseIf Vantaux.Length > 1 And NbActifs > 1 Then
                    Cas = 1 + j Mod 2
                End If
                ' La dizaine (10 = forme liée) est gardée
                CasSpeciaux(i) = (CasSpeciaux(i) \ 10) * 10 + Cas
                j += 1
            End If
            Actif(i) = False
        Next

        AnalyseForme()
        Retrace(True, False, PicElement, True, -1, False, Nothing, Nothing, True, False)
        bModifie = True
    End Sub

    ''' <summary>
    ''' Petits bois : 0 ouvre le réglage pour l'élément actif, 1 les retire des éléments actifs,
    ''' 99 pose le croisillonnage par défaut sur tous les éléments.
    ''' </summary>
    Private Sub DessinPtBois(ByVal Index As Short)
        Dim FilantsH, FilantsV As Boolean
        Dim LargVit, HautVit As Short
        Dim i As Short

        Select Case Index
            Case 0
                If PremierActif < 0 Then Exit Sub
                If CasSpeciaux(PremierActif) >= 10 Then Exit Sub
                If CroisNombreH(PremierActif) = 0 And CroisNombreV(PremierActif) = 0 Then
                    If ValeursCroisSauvees Then
                        NlCrois = oldNLCrois
                        NHCrois = oldNHCrois
                        LargeurCroisillons = oldLargeurCrois
                    Else
                        CalculDefautCroisillons(FilantsH, FilantsV, LargVit, HautVit)
                    End If
                    CroisNombreV(PremierActif) = NlCrois
                    CroisNombreH(PremierActif) = NHCrois
                End If
                TxtN4.Value = Math.Max(TxtN4.Minimum, Math.Min(TxtN4.Maximum, LargeurCroisillons))
                PositionnerGrpBox(GrpCroisillons)
                GrpCroisillons.Visible = True
                GrpCroisillons.BringToFront()
                PicElement.Enabled = False
                ' RetraceCotes recopie les valeurs de l'élément dans le groupe
                Retrace(True, False, PicElement, True, -1, False, Nothing, Nothing, True, False)

            Case 1
                If PremierActif < 0 Then Exit Sub
                For i = PremierActif To DernierActif
                    If Actif(i) Then
                        CroisNombreH(i) = 0
                        CroisNombreV(i) = 0
                        CroisFilH(i) = 0
                        CroisFilV(i) = 0
                        Actif(i) = False
                    End If
                Next
                AnalyseForme()
                Retrace(True, False, PicElement, True, -1, False, Nothing, Nothing, True, False)

            Case 99
                For i = 0 To NTot - 1
                    Actif(i) = False
                Next
                For i = 0 To NTot - 1
                    If CasSpeciaux(i) >= 0 And CasSpeciaux(i) < 10 Then
                        Actif(i) = True
                        AnalyseForme()
                        CalculDefautCroisillons(FilantsH, FilantsV, LargVit, HautVit)
                        CroisNombreV(i) = NlCrois
                        CroisNombreH(i) = NHCrois
                        CroisAutorises(i) = True
                        Actif(i) = False
                    End If
                Next
                AnalyseForme()
                Retrace(True, False, PicElement, True, -1, False, Nothing, Nothing, True, False)
        End Select
        bModifie = True
    End Sub
#End Region

#Region "Géométrie"
    ''' <summary>
    ''' Forme du haut de la zone active : 0 trapèze gauche, 1 trapèze droit, 2 triangle gauche,
    ''' 3 triangle droit, 4 cintre haut, 5 cintre bas. Seuls les éléments du haut de la zone la
    ''' prennent.
    ''' </summary>
    Private Sub GeoForme(ByVal Index As Short)
        Dim Formes() As Short = {Cont_TrapG, Cont_TrapD, Cont_TriG, Cont_TriD, Cont_CintL, Cont_CintC}
        Dim i As Short

        AnalyseForme()
        If FormeActive = -1 Then Exit Sub
        For i = PremierActif To DernierActif
            If Actif(i) Then
                If Haut(i) = Yactif Then
                    Contour(i) = Formes(Index)
                    LargeurForme(i) = LargeurZoneActive
                    PositionHor(i) = Gauche(i) - XActif
                    ' Trapèzes et cintre haut tombent sur la première rangée, les autres sur la zone
                    If Index = 0 Or Index = 1 Or Index = 4 Then
                        HauteurForme(i) = 1
                    Else
                        HauteurForme(i) = HauteurZoneActive
                    End If
                End If
                Actif(i) = False
            End If
        Next
        AnalyseForme()
        Retrace(True, False, PicElement, True, -1, False, Nothing, Nothing, True, False)
    End Sub

    ' Les éléments actifs (rectangle plein) deviennent un seul élément
    Private Sub GeoLier()
        Dim P, z As Short

        AnalyseForme()
        If FormeActive = -1 Or PremierActif < 0 Then Exit Sub
        P = PremierActif
        Gauche(P) = XActif
        Haut(P) = Yactif
        Largeur(P) = LargeurZoneActive
        Hauteur(P) = HauteurZoneActive
        Actif(P) = False
        For z = NTot - 1 To P + 1 Step -1
            If Actif(z) Then SupprimerUnElement(z)
        Next
        AnalyseForme()
        Retrace(True, False, PicElement, True, -1, False, Nothing, Nothing, True, False)
    End Sub

    ' Les éléments actifs sont retirés ; il en reste au moins un
    Private Sub GeoEffacer()
        Dim z As Short

        For z = NTot - 1 To 0 Step -1
            If Actif(z) And NTot > 1 Then SupprimerUnElement(z)
        Next
        For z = 0 To NTot - 1
            Actif(z) = False
        Next
        AnalyseForme()
        InitMesures()
        Retrace(True, False, PicElement, True, -1, False, Nothing, Nothing, True, False)
        Utb.Tools("id_effacer").SharedProps.Enabled = False
    End Sub

    ''' <summary>
    ''' Retire l'élément z de toutes les listes d'éléments. Les zones qui renvoyaient à une forme
    ''' liée (CasSpeciaux = -(indice + 1)) suivent son décalage, et redeviennent normales si
    ''' c'était elle.
    ''' </summary>
    Private Sub SupprimerUnElement(ByVal z As Short)
        Dim i, Ref As Short

        For Each Liste As Array In New Array() {Gauche, Haut, Largeur, Hauteur, Actif, Contour, GenreOuvrant, LargeurForme, HauteurForme, PositionHor, CasSpeciaux,
                                                CroisNombreH, CroisNombreV, CroisFilH, CroisFilV, CroisAutorises, PlanchTaux, PlanchAngle, DessinPerso, Vitrage}
            Array.Copy(Liste, z + 1, Liste, z, NTot - 1 - z)
        Next
        NTot -= 1
        Actif(NTot) = False
        For i = 0 To NTot - 1
            If CasSpeciaux(i) < 0 Then
                Ref = -CasSpeciaux(i) - 1
                If Ref = z Then
                    CasSpeciaux(i) = 0
                    GenreOuvrant(i) = 0
                ElseIf Ref > z Then
                    CasSpeciaux(i) += 1
                End If
            End If
        Next
    End Sub

    ' Fin de la géométrie : les cotes sont créées et la pose des ouvrants commence
    Private Sub GeoTerminer()
        Dim i As Short

        For i = 0 To NTot - 1
            Actif(i) = False
        Next
        AnalyseForme()
        MesuresCalc()
        InitMesures()
        GeometrieModifiable = False
        DessinAvecCotes = True
        PicElement.Enabled = True
        Utb.Toolbars("Geometrie").Visible = False
        OuvrantsFrappe()
        SauverSupprimerEnabled()
        AfficheMesures(PicElement, False)
        Retrace(True, False, PicElement, True, -1, False, Nothing, Nothing, True, False)
        bModifie = True
    End Sub
#End Region

#Region "Cotes"
    ''' <summary>
    ''' Construit les cotes des deux sens d'après la grille : une borne par intervalle entre deux
    ''' lignes voisines, en une seule chaîne, sans priorité. Un sens d'un seul intervalle n'a que
    ''' la cote hors tout (NombreCotes = -1). Les mesures en place sont gardées.
    ''' </summary>
    Private Sub MesuresCalc()
        Dim M, C As Short

        For M = 0 To 1
            NBorne(M) = 0
            NombreCotes(M) = -1
            Borne(M, 0, 0) = 0
            Borne(M, 0, 1) = Maximum(M)
            Borne(M, 0, 2) = Mesure(M, Maximum(M))
            If Maximum(M) > 1 Then
                For C = 0 To Maximum(M) - 1
                    NBorne(M) += 1
                    Borne(M, NBorne(M), 0) = C
                    Borne(M, NBorne(M), 1) = C + 1
                    Borne(M, NBorne(M), 2) = Mesure(M, C + 1) - Mesure(M, C)
                    Borne(M, NBorne(M), 3) = 0
                    Borne(M, NBorne(M), 4) = 0
                    NombreCotes(M) += 1
                    QuelleBorne(M, NombreCotes(M)) = NBorne(M)
                Next
            End If
            ' RetraceCotes lit la case qui suit la dernière cote
            QuelleBorne(M, NombreCotes(M) + 1) = 0
        Next
        RecalculeXCourant()
    End Sub

    ''' <summary>
    ''' Une cote de section (boîte X&lt;n&gt; en largeur, Y&lt;n&gt; en hauteur) a été saisie : elle
    ''' devient prioritaire et l'écart est reporté sur les sections sans priorité de sa chaîne ;
    ''' s'il n'y en a pas, le hors tout change. Depuis une affaire, le fichier dessin est réécrit
    ''' et les cotes hors tout de la ligne suivent.
    ''' </summary>
    Public Sub RecalculeMesures(ByVal Sens As Short, ByVal NomCote As String, ByVal bDepuisAffaire As Boolean)
        Dim N, B, Valeur, Ecart, Debut, Fin, Cpt, Libres, Part, Reste As Short
        Dim Total As Integer
        Dim Erreur As Boolean
        Dim Txt As TextBox

        If NomCote.Length < 2 OrElse Not IsNumeric(NomCote.Substring(1)) Then Exit Sub
        N = CShort(NomCote.Substring(1))
        If N > NombreCotes(Sens) Then Exit Sub
        If Sens = 0 Then Txt = GTxtCoteX(N) Else Txt = GTxtCoteY(N)
        B = QuelleBorne(Sens, N)
        Valeur = LitCote(Txt.Text)
        Ecart = Valeur - Borne(Sens, B, 2)
        If Ecart = 0 Then Exit Sub

        If Valeur >= GMinCote Then
            SauveCotes(-1)
            ' Chaîne de la cote : sections qui se suivent sans revenir en arrière
            Debut = N
            While Debut > 0 AndAlso Borne(Sens, QuelleBorne(Sens, Debut), 0) >= Borne(Sens, QuelleBorne(Sens, Debut - 1), 1)
                Debut -= 1
            End While
            Fin = N
            While Fin < NombreCotes(Sens) AndAlso Borne(Sens, QuelleBorne(Sens, Fin + 1), 0) >= Borne(Sens, QuelleBorne(Sens, Fin), 1)
                Fin += 1
            End While
            For Cpt = Debut To Fin
                If Cpt <> N And Borne(Sens, QuelleBorne(Sens, Cpt), 3) = 0 Then
                    Total += Borne(Sens, QuelleBorne(Sens, Cpt), 2)
                    Libres += 1
                End If
            Next

            Borne(Sens, B, 2) = Valeur
            If Borne(Sens, B, 3) = 0 Then
                Priorite += 1
                Borne(Sens, B, 3) = Priorite
            End If
            ' Chaque section libre prend sa part de l'écart, la dernière le reste
            Reste = -Ecart
            For Cpt = Debut To Fin
                If Cpt <> N And Borne(Sens, QuelleBorne(Sens, Cpt), 3) = 0 Then
                    Libres -= 1
                    If Libres > 0 Then Part = Int(0.5 - CSng(Ecart) * Borne(Sens, QuelleBorne(Sens, Cpt), 2) / Total) Else Part = Reste
                    Reste -= Part
                    Borne(Sens, QuelleBorne(Sens, Cpt), 2) += Part
                End If
            Next
            For Cpt = Debut To Fin
                Mesure(Sens, Borne(Sens, QuelleBorne(Sens, Cpt), 1)) = Mesure(Sens, Borne(Sens, QuelleBorne(Sens, Cpt), 0)) + Borne(Sens, QuelleBorne(Sens, Cpt), 2)
            Next
            For Cpt = 1 To NBorne(Sens)
                Borne(Sens, Cpt, 2) = Mesure(Sens, Borne(Sens, Cpt, 1)) - Mesure(Sens, Borne(Sens, Cpt, 0))
                If Borne(Sens, Cpt, 2) < EpaisseurDormantmm Then Erreur = True
            Next
            Borne(Sens, 0, 2) = Mesure(Sens, Maximum(Sens))
            If Erreur Then
                SauveCotes(0)
                d_Message(d_TraduitTexte("DimensionsIncorrectes!"), "", Msg_Icons.Critical, Msg_Buttons.OkOnly, Msg_DefaultButtons.Default_Button1, Msg_Style.Application)
            End If
        End If

        If bDepuisAffaire Then
            CheckMinValue(FrmMajAffaires.AffTxtLargeur, CStr(Borne(0, 0, 2)))
            CheckMinValue(FrmMajAffaires.AffTxtHauteur, CStr(Borne(1, 0, 2)))
            EcritFichierDessin(GtFichierVLX)
        Else
            AfficheMesures(PicElement, False)
            AnalyseForme()
            Retrace(True, False, PicElement, True, -1, False, Nothing, Nothing, True, False)
            bModifie = True
        End If
    End Sub

    Private Sub AnnulePriorites()
        Dim M, C As Short

        For M = 0 To 1
            For C = 1 To NBorne(M)
                Borne(M, C, 3) = 0
            Next
        Next
        Priorite = 1
        AfficheMesures(PicElement, False)
        Retrace(True, False, PicElement, True, -1, False, Nothing, Nothing, True, False)
        bModifie = True
    End Sub
#End Region

#Region "Cotes de section (boîtes X<n>)"
    Public Sub TxtL_DoubleClick(sender As Object, e As EventArgs)
        Dim i, IndiceBorne As Integer
        i = ExtractNumbers(sender.Name)
        IndiceBorne = v_mod_Dessin.QuelleBorne(0, i)
        If v_mod_Dessin.Borne(0, IndiceBorne, 3) = 0 Then
            v_mod_Dessin.Priorite = v_mod_Dessin.Priorite + 1
            v_mod_Dessin.Borne(0, IndiceBorne, 3) = v_mod_Dessin.Priorite
        Else
            v_mod_Dessin.Borne(0, IndiceBorne, 3) = 0
        End If
        Call AfficheMesures(PicElement, False)
        Call Retrace(True, False, PicElement, True, -1, False, Nothing, Nothing, True, False)
    End Sub

    Public Sub TxtL_Click(sender As Object, e As EventArgs)
        Call dsi_TrtTextBoxes.d_txtGotFocus(sender)
    End Sub

    Public Sub TxtL_GotFocus(sender As Object, e As EventArgs)
        Call dsi_TrtTextBoxes.d_txtGotFocus(sender)
    End Sub

    Public Sub TxtL_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs)
        Call KeyPressMetImp(e)
    End Sub

    Public Sub TxtL_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs)
        If e.KeyCode = Keys.Enter Then
            Call txtL_UltraLostFocus(sender)
            sender.Select
        End If
    End Sub

    Public Sub TxtL_ValueChanged(sender As Object, e As EventArgs)
        If Not TraitementEnCours Then MesureLModifiee = True
    End Sub

    Public Sub TxtH_ValueChanged(sender As Object, e As EventArgs)
        If Not TraitementEnCours Then MesureHModifiee = True
    End Sub

    Private Sub txtL_UltraLostFocus(ByRef TxtBox As TextBox)
        If MesureLModifiee And Not TraitementEnCours Then
            TraitementEnCours = -1
            Call RecalculeMesures(0, TxtBox.Name, False)
            TraitementEnCours = 0
            MesureLModifiee = False
        End If
    End Sub
#End Region

#Region "Largeur et hauteur hors tout"
    Private Sub TxtHauteurLargeur_Click(sender As Object, e As EventArgs) Handles TxtLargeur.Click, TxtHauteur.Click, TxtLargeur.GotFocus, TxtHauteur.GotFocus
        Call dsi_TrtTextBoxes.d_txtGotFocus(CType(sender, TextBox))
    End Sub

    Private Sub TxtHauteurLargeur_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles TxtLargeur.KeyPress, TxtHauteur.KeyPress
        Call KeyPressMetImp(e)
    End Sub

    Private Sub TxtHauteurLargeur_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles TxtLargeur.KeyDown, TxtHauteur.KeyDown
        ' Entrée valide comme la sortie du champ
        If e.KeyCode = Keys.Enter Then ValideLargeurHauteur()
    End Sub

    Private Sub TxtHauteurLargeur_LostFocus(sender As Object, e As EventArgs) Handles TxtLargeur.LostFocus, TxtHauteur.LostFocus
        ValideLargeurHauteur()
    End Sub

    Private Sub TxtHauteurLargeur_TextChanged(sender As Object, e As EventArgs) Handles TxtLargeur.TextChanged, TxtHauteur.TextChanged
        ' Les valeurs écrites pendant un recalcul ne comptent pas comme saisie
        If Not TraitementEnCours Then LargHautModifie = True
    End Sub

    ''' <summary>
    ''' Reporte une largeur ou hauteur hors tout saisie sur les sections, puis retrace. Une valeur
    ''' hors de GMinCote à GMaxCote remet les cotes en place.
    ''' </summary>
    Private Sub ValideLargeurHauteur()
        Dim L, H As Short

        If Not LargHautModifie Or TraitementEnCours Then Exit Sub
        TraitementEnCours = -1
        L = LitCote(TxtLargeur.Text)
        H = LitCote(TxtHauteur.Text)
        If L = Borne(0, 0, 2) And H = Borne(1, 0, 2) Then
            ' Rien de changé
        ElseIf L >= GMinCote And H >= GMinCote Then
            If DessinAvecCotes Then RepartirHorsTout(L, H) Else InitMesures()
            AnalyseForme()
            AfficheMesures(PicElement, False)
            Retrace(True, False, PicElement, True, -1, False, Nothing, Nothing, True, False)
            bModifie = True
        Else
            CheckMinValue(TxtLargeur, CStr(Borne(0, 0, 2)))
            CheckMinValue(TxtHauteur, CStr(Borne(1, 0, 2)))
        End If
        TraitementEnCours = 0
        LargHautModifie = False
    End Sub

    Private Sub PicElement_Paint(sender As Object, e As PaintEventArgs) Handles PicElement.Paint
        ' Sans image posée (écran en cours de reconstruction), le dernier dessin est repeint
        If PicElement.Image Is Nothing AndAlso PicElement.Enabled AndAlso Img IsNot Nothing Then
            e.Graphics.DrawImageUnscaled(Img, 0, 0)
        End If
    End Sub
#End Region

End Class
