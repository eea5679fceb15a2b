' Drives the article form's range, material, family and decor lists, the moves between the loaded
' articles, and the saving of the form's values. Choosing a range fixes the material, and the
' range and material together build the filter strings for the family and decor lists. Moving
' between articles goes through ListArticles by IndiceArt and always sets v_mod_DbVelox.Garticle
' before calling AfficherArticle. NouveauArticle clears the controls and sets MbNewArt, so the
' next SauverArticle creates a new row, inserts it and reloads the list. The public SauverArticle
' writes to Garticle and saves it; the private overload only fills the row it is given.
Imports Infragistics.Win.UltraWinToolbars

Partial Public Class FrmMajArticles
    Inherits System.Windows.Forms.Form

#Region " Changement de matière ou gamme suivant la gamme ou la matière"

    'Niveau 2
    Private Sub ChargeMatieres()
        ' iGamme is an Int16 taking a Val result, so a non-numeric range reads as 0 and a negative
        ' one is forced to 0 just below.
        Dim iGamme As Int16
        Dim liMats As List(Of Short)

        If Val(TxtGamme.Value) >= 0 Then
            iGamme = Val(TxtGamme.Value)
        Else
            iGamme = 0
        End If

        ' Range 0 lists every material. The material box is reset only when the option is below 2
        ' or equal to 4, so with option 2 or 3 the material already entered is kept.
        If iGamme = 0 Then
            'Toutes les mat.
            zListeMatieres(CboMatiere, String.Empty)
            If Val(TxtOption.Value) < 2 Or Val(TxtOption.Value) = 4 Then
                TxtMatiere.Value = 0
            End If
        Else
            ' Every selected row shares the same iGamme, so the stable ordering keeps table order
            ' and the first matching range row decides the material.
            Dim fff = From UneGamme In DataTableGammes Where (UneGamme.iGamme = iGamme) Order By UneGamme.iGamme Select UneGamme.iMatiereValeur
            liMats = fff.ToList
            If dsiDATA.RecordExist(liMats) Then
                If liMats.Count > 0 Then
                    ' iGamme is reused to hold the material. For example, if range 3's first row
                    ' has iMatiereValeur 7, TxtMatiere becomes 7 and the list is filtered with
                    ' "iMatiere=7".
                    iGamme = liMats.Item(0)
                    TxtMatiere.Value = iGamme
                    zListeMatieres(CboMatiere, "iMatiere=" & iGamme)
                End If
            End If
        End If
    End Sub

    'NIVEAU 3
    Private Sub ChargeFamilles()
        ' Builds a filter expression in which "True" matches every row and a row value of 0 means
        ' the row fits any range or material.
        Dim iGamme As Int16
        Dim iMat As Int16
        Dim Gamme As String
        Dim mat As String
        Dim Filtre As String

        iGamme = Val(TxtGamme.Value)
        iMat = Val(TxtMatiere.Value)

        If iGamme = 0 Then
            Gamme = "True"
        Else
            Gamme = "(iGammeValeur=0 OR iGammeValeur=" & iGamme & ")"
        End If

        If iMat = 0 Then
            mat = "True"
        Else
            mat = "(iMatiereValeur=0 OR iMatiereValeur=" & iMat & ")"
        End If

        ' For example, range 3 with material 0 gives "(iGammeValeur=0 OR iGammeValeur=3) AND
        ' True".
        Filtre = Gamme & " AND " & mat
        'Le 15/12/2006
        zListeFamilles(CboFamille, Filtre)
    End Sub

    'Niveau 4
    Private Sub ChargeCouleurs()
        Dim iGamme As Int16
        Dim iMat As Int16
        Dim Gamme As String
        Dim mat As String
        Dim Filtre As String

        iGamme = Val(TxtGamme.Value)
        iMat = Val(TxtMatiere.Value)

        ' The decor list is refiltered only when the current Garticle's stored iUtilisation is 0,
        ' 1, 2 or 4. This reads the row's value, not TxtOption, and for any other value the combo
        ' is left as it was.
        Select Case v_mod_DbVelox.Garticle.iUtilisation
            Case 0, 1, 2, 4
                If iGamme = 0 Then
                    Gamme = "True"
                Else
                    Gamme = "(iGammeValeur=0 OR iGammeValeur=" & iGamme & ")"
                End If

                If iMat = 0 Then
                    mat = "True"
                Else
                    mat = "(iMatiereValeur=0 OR iMatiereValeur=" & iMat & ")"
                End If

                ' Uses the same range and material rules as ChargeFamilles, so the families and
                ' decors offered follow the same choice.
                Filtre = Gamme & " AND " & mat

                'Le 15/12/2006
                zListeCouleurs(CboDecor, Filtre)
            Case Else
                Exit Sub
        End Select
    End Sub

#End Region

#Region "Prog des boutons de bascule et bouton nouveau "

    Public Sub Debut()
        ' When AnnulerDeplacement returns True the move is dropped and the index, flags and
        ' toolbar stay unchanged.
        If AnnulerDeplacement() = True Then Exit Sub

        If dsiDATA.RecordExist(ListArticles) = True Then
            ' Going to the first article also clears the new-article flags, so a later save
            ' updates a row instead of inserting one.
            IndiceArt = 0
            MbNewArt = False
            bAjout = False
            If ListArticles.Count > 0 Then
                v_mod_DbVelox.Garticle = ListArticles.Item(IndiceArt)
            End If
            ' With none on file, the blank article of the Load.
            AfficherArticle()

            With Utb.Tools
                ' Next and last are enabled without checking the count, even when the list holds a
                ' single article.
                .Item("id_Debut").SharedProps.Enabled = False
                .Item("id_precedent").SharedProps.Enabled = False
                .Item("id_Suivant").SharedProps.Enabled = True
                .Item("id_fin").SharedProps.Enabled = True
            End With
        End If
    End Sub

    Private Sub Fin()
        ' Like every move, this first asks AnnulerDeplacement whether it may leave the current
        ' article.
        If AnnulerDeplacement() = True Then Exit Sub

        MbNewArt = False
        bAjout = False
        ' With an empty list IndiceArt becomes -1 and nothing is shown, but the toolbar below is
        ' still switched to the end-of-list state.
        IndiceArt = ListArticles.Count - 1
        If ListArticles.Count > 0 Then
            v_mod_DbVelox.Garticle = ListArticles.Item(IndiceArt)
            AfficherArticle()
        End If


        With Utb.Tools
            .Item("id_Debut").SharedProps.Enabled = True
            .Item("id_precedent").SharedProps.Enabled = True
            .Item("id_Suivant").SharedProps.Enabled = False
            .Item("id_fin").SharedProps.Enabled = False
        End With
    End Sub

    Public Sub SauverArticle()

        ' This check only selects the second tab and shows the message. Execution goes on to the
        ' save below either way.
        If TxtLargeurMinimum.Value > TxtLargeurMaximum.Value Or TxtHauteurMinimum.Value > TxtHauteurMaximum.Value Then
            Onglets.SelectedTab = Onglets.Tabs(1)
            MessageBox.Show("ProblemeValiditeMinMax", "Velox4", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If

        If MbNewArt = True Then
            ' The new row is detached until Addtbl_ArticlesRow further down, so until then only
            ' Garticle holds it.
            v_mod_DbVelox.Garticle = v_mod_DbVelox.DataTableArticles.Newtbl_ArticlesRow
        End If

        'La propriété garticle de curseur est mise à jour par création du recordband dans jdc
        'seuls quelques champs sont mis à jour car l'utilisateur peut ne pas modifier la totalité.
        v_mod_DbVelox.Garticle.tReference = TxtReference.Text
        v_mod_DbVelox.Garticle.mDescription = TxtDescription.Text
        v_mod_DbVelox.Garticle.iUtilisation = TxtOption.Value
        v_mod_DbVelox.Garticle.iImprDev = TxtImprDev.Value

        v_mod_DbVelox.Garticle.iComplementLargeur = TxtComplementL.Value
        v_mod_DbVelox.Garticle.iComplementHauteur = TxtComplementH.Value
        v_mod_DbVelox.Garticle.iDimensions = CboDimension.Value
        v_mod_DbVelox.Garticle.iGamme = CboGamme.Value
        v_mod_DbVelox.Garticle.iMatiere = CboMatiere.Value
        v_mod_DbVelox.Garticle.iCouleur = CboDecor.Value
        v_mod_DbVelox.Garticle.iFamille = CboFamille.Value
        v_mod_DbVelox.Garticle.iGammeCompatible = CboGammeCompatible.Value
        v_mod_DbVelox.Garticle.iMatiereCompatible = CboMatiereCompatible.Value
        v_mod_DbVelox.Garticle.iFamilleCompatible = CboFamilleCompatible.Value
        v_mod_DbVelox.Garticle.sForfait = TxtPrixForfait.Value
        v_mod_DbVelox.Garticle.sLargeur = TxtPrixLargeur.Value
        v_mod_DbVelox.Garticle.sHauteur = TxtPrixHauteur.Value
        v_mod_DbVelox.Garticle.sLongueur = TxtPrixLongueur.Value
        v_mod_DbVelox.Garticle.sPerimetre = TxtPrixPerimetre.Value
        v_mod_DbVelox.Garticle.sSurface = TxtPrixSurface.Value
        v_mod_DbVelox.Garticle.bPasExact = ChkPasExact.Checked
        v_mod_DbVelox.Garticle.bNonRemise = ChkNonRemise.Checked
        v_mod_DbVelox.Garticle.oCodeRegroupement = TxtRegroupement.Value
        v_mod_DbVelox.Garticle.tDessin = TxtDessin.Text

        ' FgInitGrille holds width in row 1 and height in row 2, with columns 1 to 3 giving
        ' minimum, maximum and step. Unchecking the grid blanks all grid fields so no old grid
        ' stays stored.
        If Me.ChkGrille.Checked Then
            v_mod_DbVelox.Garticle.mGrille = TxtGrille.Text
            v_mod_DbVelox.Garticle.tFichGrilleComplet = LblFichierImport.Text
            v_mod_DbVelox.Garticle.tFormatFichGrille = LblFormatImport.Text
            v_mod_DbVelox.Garticle.lLMin = FgInitGrille.Item(1, 1)
            v_mod_DbVelox.Garticle.lHMin = FgInitGrille.Item(2, 1)
            v_mod_DbVelox.Garticle.lLMax = FgInitGrille.Item(1, 2)
            v_mod_DbVelox.Garticle.lHMax = FgInitGrille.Item(2, 2)
            v_mod_DbVelox.Garticle.iLPas = FgInitGrille.Item(1, 3)
            v_mod_DbVelox.Garticle.iHPas = FgInitGrille.Item(2, 3)
        Else
            v_mod_DbVelox.Garticle.mGrille = String.Empty
            v_mod_DbVelox.Garticle.tFichGrilleComplet = String.Empty
            v_mod_DbVelox.Garticle.tFormatFichGrille = String.Empty
            v_mod_DbVelox.Garticle.lLMin = 0
            v_mod_DbVelox.Garticle.lHMin = 0
            v_mod_DbVelox.Garticle.lLMax = 0
            v_mod_DbVelox.Garticle.lHMax = 0
            v_mod_DbVelox.Garticle.iLPas = 0
            v_mod_DbVelox.Garticle.iHPas = 0
        End If

        ' The range limits are saved as entered, even when minimum exceeds maximum. The group
        ' pointer below reads Tvw.SelectedNode.Name, so a node must be selected before saving;
        ' NouveauArticle makes sure one is.
        v_mod_DbVelox.Garticle.iLargeurMinimum = TxtLargeurMinimum.Value
        v_mod_DbVelox.Garticle.iLargeurMaximum = TxtLargeurMaximum.Value
        v_mod_DbVelox.Garticle.iHauteurMinimum = TxtHauteurMinimum.Value
        v_mod_DbVelox.Garticle.iHauteurMaximum = TxtHauteurMaximum.Value

        'Le 08/08/2006
        v_mod_DbVelox.Garticle.PtrIdGrp = tvw_Subs.Cctrl_KeyValue(Tvw.SelectedNode.Name)

        'Le 16/08/2006
        v_mod_DbVelox.Garticle.tImage = Me.TxtImage.Text


        ' Linked articles are composed only for options 0, 1 and 4; any other option stores an
        ' empty list.
        Select Case TxtOption.Value
            Case 0, 1, 4
                'Le 16/12/2006
                ComposerArticlesLies(v_mod_DbVelox.Garticle)
            Case Else
                v_mod_DbVelox.Garticle.mArticlesLIES = String.Empty

        End Select

        If MbNewArt = True Then
            ' A new row is added to the table and then sent through Update. This branch has no
            ' Try, so an OleDbException here is not caught. RemplirListArticle then rebuilds
            ' ListArticles with the new article.
            v_mod_DbVelox.DataTableArticles.Addtbl_ArticlesRow(v_mod_DbVelox.Garticle)
            v_mod_DbVelox.TableAdapterArticles.Update(v_mod_DbVelox.Garticle)
            RemplirListArticle()
        Else
            Try
                'Le 22/02/2006'
                v_mod_DbVelox.TableAdapterArticles.Update(v_mod_DbVelox.Garticle)
            Catch Erreur As OleDb.OleDbException
                ' GbVisualBasic chooses between a bare message box and one with the Velox4 title
                ' and an error icon.
                If GbVisualBasic Then
                    MessageBox.Show(Erreur.Message)
                Else
                    MessageBox.Show(Erreur.Message, "Velox4", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
            End Try

        End If
        ' Clearing the flag makes the next save update this same row instead of creating another.
        MbNewArt = False

    End Sub

    ''' <summary>
    ''' Copies the form into the row passed in, using the same mapping as the public SauverArticle,
    ''' but performs no Update and does not touch MbNewArt.
    ''' </summary>
    Private Sub SauverArticle(ByRef Art As Velox300.tbl_ArticlesRow, Optional ByVal tReference As String = "")

        If TxtLargeurMinimum.Value > TxtLargeurMaximum.Value Or TxtHauteurMinimum.Value > TxtHauteurMaximum.Value Then
            Onglets.SelectedTab = Onglets.Tabs(1)
            MessageBox.Show("ProblemeValiditeMinMax", "Velox4", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If

        ' A non-empty tReference takes the place of the typed reference. For example, passing ""
        ' keeps TxtReference.Text.
        If String.IsNullOrEmpty(tReference) = False Then
            Art.tReference = tReference
        Else
            Art.tReference = TxtReference.Text
        End If

        Art.mDescription = TxtDescription.Text
        Art.iUtilisation = TxtOption.Value
        Art.iImprDev = TxtImprDev.Value

        Art.iComplementLargeur = TxtComplementL.Value
        Art.iComplementHauteur = TxtComplementH.Value
        Art.iDimensions = CboDimension.Value
        Art.iGamme = CboGamme.Value
        Art.iMatiere = CboMatiere.Value
        Art.iCouleur = CboDecor.Value
        Art.iFamille = CboFamille.Value
        Art.iGammeCompatible = CboGammeCompatible.Value
        Art.iMatiereCompatible = CboMatiereCompatible.Value
        Art.iFamilleCompatible = CboFamilleCompatible.Value
        Art.sForfait = TxtPrixForfait.Value
        Art.sLargeur = TxtPrixLargeur.Value
        Art.sHauteur = TxtPrixHauteur.Value
        Art.sLongueur = TxtPrixLongueur.Value
        Art.sPerimetre = TxtPrixPerimetre.Value
        Art.sSurface = TxtPrixSurface.Value
        Art.bPasExact = ChkPasExact.Checked
        Art.bNonRemise = ChkNonRemise.Checked
        Art.oCodeRegroupement = TxtRegroupement.Value
        Art.tDessin = TxtDessin.Text

        If Me.ChkGrille.Checked Then
            Art.mGrille = TxtGrille.Text
            Art.tFichGrilleComplet = LblFichierImport.Text
            Art.tFormatFichGrille = LblFormatImport.Text
            Art.lLMin = FgInitGrille.Item(1, 1)
            Art.lHMin = FgInitGrille.Item(2, 1)
            Art.lLMax = FgInitGrille.Item(1, 2)
            Art.lHMax = FgInitGrille.Item(2, 2)
            Art.iLPas = FgInitGrille.Item(1, 3)
            Art.iHPas = FgInitGrille.Item(2, 3)
        Else
            Art.mGrille = String.Empty
            Art.tFichGrilleComplet = String.Empty
            Art.tFormatFichGrille = String.Empty
            Art.lLMin = 0
            Art.lHMin = 0
            Art.lLMax = 0
            Art.lHMax = 0
            Art.iLPas = 0
            Art.iHPas = 0
        End If


        'Le 08/08/2006
        Art.PtrIdGrp = tvw_Subs.Cctrl_KeyValue(Tvw.SelectedNode.Name)

        'Le 16/08/2006
        Art.tImage = Me.TxtImage.Text
        Art.iLargeurMinimum = TxtLargeurMinimum.Value
        Art.iLargeurMaximum = TxtLargeurMaximum.Value
        Art.iHauteurMinimum = TxtHauteurMinimum.Value
        Art.iHauteurMaximum = TxtHauteurMaximum.Value


        Select Case TxtOption.Value
            Case 0, 1, 4
                'Le 16/12/2006
                ComposerArticlesLies(Art)
            Case Else
                Art.mArticlesLIES = String.Empty

        End Select

    End Sub

    Private Sub NouveauArticle()
        Dim NodeSup As TreeNode

        ' The selected node is saved before the controls are cleared, so the new article stays in
        ' the same group.
        NodeSup = Tvw.SelectedNode
        ' DepuisFichier is held True while the controls are cleared and MiseAJourEcran runs, and
        ' is set False afterwards.
        DepuisFichier = True

        '***************************************************
        TxtReference.Text = String.Empty
        TxtDescription.Text = String.Empty
        TxtImprDev.Value = 0
        TxtComplementL.Value = 0
        TxtComplementH.Value = 0
        TxtDimension.Value = 0
        TxtPrixForfait.Value = 0
        TxtPrixLargeur.Value = 0
        TxtPrixHauteur.Value = 0
        TxtPrixLongueur.Value = 0
        TxtPrixPerimetre.Value = 0
        TxtPrixSurface.Value = 0
        ChkNonRemise.Checked = False
        ChkGrille.Checked = False
        TxtDessin.Text = String.Empty
        TxtImage.Text = String.Empty
        TxtGrille.Text = String.Empty
        LblFichierImport.Text = String.Empty
        LblFormatImport.Text = String.Empty
        UsbFormatEtFichier()
        ' Clears the same six grid cells that SauverArticle reads as bounds and steps.
        FgInitGrille.Item(1, 1) = 0
        FgInitGrille.Item(1, 2) = 0
        FgInitGrille.Item(1, 3) = 0
        FgInitGrille.Item(2, 1) = 0
        FgInitGrille.Item(2, 2) = 0
        FgInitGrille.Item(2, 3) = 0
        TxtLargeurMinimum.Value = 0
        TxtLargeurMaximum.Value = 0
        TxtHauteurMinimum.Value = 0
        TxtHauteurMaximum.Value = 0
        LstDestination.Items.Clear()

        MiseAJourEcran(True)

        ' These flags make the next SauverArticle build and insert a fresh row instead of
        ' overwriting Garticle.
        MbNewArt = True
        DepuisFichier = False
        bModification = False
        bAjout = True

        'Le 08/08/2006
        Tvw.BeginUpdate()
        ' With no node selected the first root node is chosen, which needs at least one root node.
        ' SauverArticle reads the selection when it sets the group pointer.
        If IsNothing(NodeSup) = True Then
            Tvw.SelectedNode = Tvw.Nodes(0)
        Else
            Tvw.SelectedNode = NodeSup
        End If
        Tvw.EndUpdate()

        ' The toolbar is switched to its editing state only after the flags are set.
        zModificationTB(False)

        TxtReference.Focus()
        TxtReference.Select()
        Me.Text = OldCaption & " - " & GtTexteNouveau

    End Sub


    Private Sub Precedent()
        If AnnulerDeplacement() = True Then Exit Sub

        ' The index is clamped at 0, so pressing previous on the first article just shows it
        ' again.
        IndiceArt -= 1
        MbNewArt = False
        bAjout = False

        If IndiceArt < 0 Then IndiceArt = 0
        If ListArticles.Count > 0 Then
            v_mod_DbVelox.Garticle = ListArticles.Item(IndiceArt)
            AfficherArticle()
        End If

        ' On the first article, next and last are enabled only when more articles follow. For
        ' example, with three articles, going from 1 to 0 gives 0 < 2, which enables them.
        If IndiceArt = 0 Then
            With Utb.Tools
                .Item("id_Debut").SharedProps.Enabled = False
                .Item("id_precedent").SharedProps.Enabled = False
                If IndiceArt < ListArticles.Count - 1 Then
                    .Item("id_Suivant").SharedProps.Enabled = True
                    .Item("id_fin").SharedProps.Enabled = True
                End If
            End With
        Else
            With Utb.Tools
                ' Away from the first article every button is enabled. The last index is not
                ' checked here because moving back always leaves a following article.
                .Item("id_Debut").SharedProps.Enabled = True
                .Item("id_precedent").SharedProps.Enabled = True
                .Item("id_Suivant").SharedProps.Enabled = True
                .Item("id_fin").SharedProps.Enabled = True
            End With
        End If

    End Sub
#End Region

#Region "Suivant suivant matière et gamme"

#End Region

End Class
