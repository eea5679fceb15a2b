Public Class FrmModificationGlobale

    Private Const Mt_Title_Decor As String = "T1"
    Private Const Mt_Prop_Decor1 As String = "D1"
    Private Const Mt_Prop_NewDecor1 As String = "N1"
    Private Const Mt_Prop_Decor2 As String = "D2"
    Private Const Mt_Prop_NewDecor2 As String = "N2"
    Private Const Mt_Prop_Decor3 As String = "D3"
    Private Const Mt_Prop_NewDecor3 As String = "N3"
    Private Const Mt_Prop_Decor4 As String = "D4"
    Private Const Mt_Prop_NewDecor4 As String = "N4"
    Private Const Mt_Prop_Decor5 As String = "D5"
    Private Const Mt_Prop_NewDecor5 As String = "N5"
    Private Const Mt_Prop_Decor6 As String = "D6"
    Private Const Mt_Prop_NewDecor6 As String = "N6"


    Private Sub Appliquer()
        '---------------------------------------------
        'Applique la modification aux lignes
        '---------------------------------------------
        Dim i As Integer
        Dim ChangementDecor As Boolean
        Dim DecorLoop As New List(Of Integer)(6)
        Dim DecorNew As New List(Of Integer)(6)

        d_mod_TrtForms.d_DebutAttente(False)

        ' Capacity is still the 6 given to the constructor, so this reads six pairs; the keys
        ' "D1".."N6" must stay equal to the Mt_Prop_Decor/NewDecor constants.
        For i = 0 To DecorLoop.Capacity - 1
            ' An unset combo reads as 0, so an empty pair compares old colour 0 with new colour 0.
            DecorLoop.Add(CInt(CtrlProp.prop_ReadValue("D" & CStr(i + 1), 0)))
            DecorNew.Add(CInt(CtrlProp.prop_ReadValue("N" & CStr(i + 1), 0)))
        Next

        'Test de l'existence de la DataTbale WorkLignes
        If dsiDATA.DataTableExists(v_mod_DbWork.DataTableWorkLignes) Then
            'Recherche des lignes a traiter
            Dim qry As List(Of DF_Travail.tbl_WorkLignesRow) = (From Wl In v_mod_DbWork.DataTableWorkLignes
                                                        Order By Wl.lOrdreSaisie Descending
                                                        Select Wl).ToList()
            If dsiDATA.RecordExist(qry) Then
                For iLigne As Integer = 0 To qry.Count - 1
                    For Idx As Integer = 0 To DecorLoop.Count - 1
                        If qry(iLigne).iCouleur = DecorLoop(Idx) Then
                            If CouleurPossible(qry(iLigne).iGamme, DecorNew(Idx)) Then
                                ChangementDecor = True
                                ' The new colour id must fit in a Short or CShort throws an
                                ' OverflowException.
                                qry(iLigne).iCouleur = CShort(DecorNew(Idx))
                                ' Must follow the colour change, because the colour surcharge is
                                ' read from Wl.iCouleur.
                                CalculerPrix(qry(iLigne))
                            End If
                            ' Only the first pair whose old colour matches is tried, even when the
                            ' swap was refused, so a later pair with the same old colour never
                            ' applies and a line is never changed twice.
                            Exit For
                        End If
                    Next
                Next

                ' Runs even when no line changed, whenever the lines table exists and has rows.
                FrmMajAffaires.UpdateWorkLignes(v_mod_DbWork.DataTableWorkLignes, v_mod_DbWork.TableAdapterWorkLignes, DataRowState.Modified)

                ' Totals and the screen figures are recalculated, and the job marked changed, only if
                ' at least one line got a new colour.
                If ChangementDecor Then
                    'Recalculer les lignes de prix
                    v_mod_DiversPrix.CalculerPrixLignes(0, 0, True)
                    FrmMajAffaires.CalculPrixTotalAffaire()
                    FrmMajAffaires.CalculPrixEcranAffaire()
                    CtrlProp.prop_RowChanged_Clear()
                    FrmMajAffaires.bModificationLignes = True
                    FrmMajAffaires.Modification(True)
                End If
            End If
        End If

        d_mod_TrtForms.d_FinAttente()

        ' Also "Rien a traiter" when the lines table is missing or empty, since the flag stays
        ' False.
        If ChangementDecor Then
            d_mod_Messages.d_MessageOk(d_mod_Traductions.d_TraduitTexte("Traitement effectue!"), "", Msg_Icons.Information)
        Else
            d_mod_Messages.d_MessageOk(d_mod_Traductions.d_TraduitTexte("Rien a traiter!"), "", Msg_Icons.Information)
        End If
    End Sub

    ''' <summary>
    ''' Does nothing when the line has no reference or the article row is not found, so the line
    ''' keeps its old price.
    ''' </summary>
    Private Sub CalculerPrix(ByRef Wl As DF_Travail.tbl_WorkLignesRow)
        '------------------------------------------
        'Forcer le recalcul du prix d'une ligne
        Dim iiDim1 As Short
        Dim iiDim2 As Short
        Dim sPrix As Single
        Dim sSupplement As Single
        Dim sFraisPoseLigne As Single
        Dim sPort As Single
        Dim sRemiseFournisseurDef As Single
        Dim iFamille As Integer
        Dim sRemise As Single
        Dim sCoursDeviseFournisseur As Single

        Dim sTarif As Single
        Dim sTarifPoseLigne As Single

        Dim Reference As String

        iiDim1 = Wl.iDimension1
        iiDim2 = Wl.iDimension2
        sPrix = 0
        sSupplement = 0
        sFraisPoseLigne = 0
        sPort = 0
        sRemiseFournisseurDef = 0
        sRemise = 0
        iFamille = 0
        sTarif = 0
        sCoursDeviseFournisseur = 0

        Reference = Wl.tReference
        If Not String.IsNullOrEmpty(Reference) Then

            'Fiche article
            Dim Article As Velox300.tbl_ArticlesRow = v_mod_DbVelox.DataTableArticles.FindBytReference(Reference)
            If dsiDATA.RecordExist(Article) Then
                'Récupération de la famille
                iFamille = Article.iFamille

                'Plus value de la couleur
                Dim Couleur As Velox300.tbl_CouleursRow = v_mod_DbVelox.DataTableCouleurs.FindByiCouleur(Wl.iCouleur)
                If dsiDATA.RecordExist(Couleur) Then
                    sSupplement = Couleur.sPlusValue
                End If
                'Plus value de la gamme
                Dim rGamme As Velox300.tbl_GammesRow = v_mod_DbVelox.DataTableGammes.FindByiGamme(Wl.iGamme)
                If dsiDATA.RecordExist(rGamme) Then ' si enr de Gamme trouvé
                    sPrix = rGamme.sPlusValue 'Récup de la plus value de la gamme
                    sCoursDeviseFournisseur = rGamme.sCoursDevise 'Récup cours devise de la gamme
                    sTarif = rGamme.sRemiseFournisseur          'Récup taux remise 1 de la gamme (Dans cette version c'un % de taux, mais avant pouvait etre un prix)
                    'Remise sur le poste "Fournisseur"
                    Dim Famille As Velox300.tbl_FamillesRow = v_mod_DbVelox.DataTableFamilles.FindByiFamille(iFamille)
                    If dsiDATA.RecordExist(Famille) Then
                        sRemiseFournisseurDef = Famille.sRemiseFournisseur
                    End If
                End If

                'Remise fournisseur
                sRemise = sRemiseFournisseurDef
                ' A family discount below 0.01 counts as none and falls back to the range
                ' discount, e.g. family 0 and range 5 give 5.
                If sRemise < 0.01 Then
                    sRemise = sTarif
                End If

                ' A missing or near-zero exchange rate becomes 1 so the price is not scaled to
                ' zero.
                If sCoursDeviseFournisseur < 0.01 Then
                    sCoursDeviseFournisseur = 1.0!
                End If
                Diagnostics.Debug.Print(Reference & " " & CStr(Wl.sPrix))
                Call v_mod_DiversPrix.CalculePrixArticle(Wl, sPort, sTarifPoseLigne, sFraisPoseLigne, iiDim1, iiDim2, Article, sPrix, sSupplement, sCoursDeviseFournisseur, sRemise, False, False)
                Diagnostics.Debug.Print(CStr(sPort))
            End If
        End If
    End Sub

    ''' <summary>
    ''' Builds a DataTable.Select filter where rows with 0 apply to every range or material. For
    ''' range 12 with material 3: "(iGammeValeur=0 OR iGammeValeur=12) AND (iMatiereValeur=0 OR
    ''' iMatiereValeur=3)". Range 0 sets no range or material condition, and an empty filter selects
    ''' every colour.
    ''' </summary>
    Private Function CouleurPossible(ByVal ValeurGamme As Integer, ByVal Couleur As Integer) As Boolean
        '--------------------------------------------------------------
        'Vérifie si la couleur est autorisée pour la gamme et l'article

        Dim CouleurTrouve As Boolean
        Dim Query As String
        Dim QueryGamme As String
        Dim QueryMatiere As String
        Dim MatiereValeur As Integer = 0

        If ValeurGamme = 0 Then
            QueryGamme = String.Empty
        Else
            QueryGamme = "(iGammeValeur=0 OR iGammeValeur=" & CStr(ValeurGamme) & ")"

            Dim Gamme As Velox300.tbl_GammesRow = v_mod_DbVelox.DataTableGammes.FindByiGamme(ValeurGamme)
            If dsiDATA.RecordExist(Gamme) Then
                ' Material comes from the range row; if the range is not found the material
                ' condition is left out.
                MatiereValeur = Gamme.iMatiereValeur
            End If
        End If

        If MatiereValeur = 0 Then
            QueryMatiere = String.Empty
        Else
            QueryMatiere = "(iMatiereValeur=0 OR iMatiereValeur=" & CStr(MatiereValeur) & ")"
        End If

        Query = QueryGamme
        ' The " AND " joiner is only needed when both parts are present.
        If (Not String.IsNullOrEmpty(Query)) And (Not String.IsNullOrEmpty(QueryMatiere)) Then
            Query = Query & " AND "
        End If
        Query = Query & QueryMatiere

        'Sélection de la couleurs
        'Note: p/r aux ver précédentes, l'ajout des cond sur le num de la gamme et la matière est pr tester le Datatable des couleurs (lesquels sont filtrés par L'én client associé à la commande en cours)
        If dsiDATA.DataTableExists(v_mod_DbVelox.DataTableCouleurs) Then
            Dim rowsCouleurs As List(Of System.Data.DataRow) = v_mod_DbVelox.DataTableCouleurs.Select(Query, "iCouleur ASC").ToList()
            If dsiDATA.RecordExist(rowsCouleurs) Then
                Dim rows As System.Data.DataRow = (From UneCouleur As DataRow In rowsCouleurs
                                                   Where UneCouleur.Item("iCouleur") = Couleur
                                                   Select UneCouleur).FirstOrDefault
                CouleurTrouve = dsiDATA.RecordExist(rows)
            End If
        End If
        ' False when the colours table is missing, the filter returns no rows, or the colour is
        ' not among them.
        Return CouleurTrouve
    End Function

    ''' <summary>
    ''' Keeps the sign of the colour: old -7, change 7, new 9 gives -9. With a nonzero external
    ''' colour that differs in absolute value, the sign is dropped, so -9 with external 4 becomes 9.
    ''' Inside Appliquer this name is hidden by the local Boolean of the same name.
    ''' </summary>
    Private Sub ChangementDecor(ByRef IdDecorElev As Integer, _
                                ByVal IdDecorToChange As Integer, _
                                ByVal IdNewDecor As Integer, _
                                ByVal IdNewDecorExt As Integer)
        '----------------------------------------------------------------
        'Modifie IdDecorElev si c'est la lamme test IdDecorToChange
        'Les couleurs peuvent etre signee "-"
        'IdNewDecorExt est l'idecor couleur Ext du meuble si elle existe. ce champ est positioné à 0 si la couleur Ext n'existe pas

        If Math.Abs(IdDecorElev) = IdDecorToChange Then
            'le signe - utiliser pour définir que la couleur variable ou motif doit etre maintenu comme decor ext
            IdDecorElev = Math.Sign(IdDecorElev) * IdNewDecor
        End If

        If IdNewDecorExt <> 0 Then
            'Forcer la couleur externe du meuble
            If Math.Abs(IdDecorElev) <> Math.Abs(IdNewDecorExt) Then
                IdDecorElev = Math.Abs(IdDecorElev)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Only 0 is replaced; any other id, including a negative one, is kept.
    ''' </summary>
    Private Sub VerifierDecor(ByRef IdDecor As Integer, ByVal IdDecorReference As Integer)
        '-----------------------------------------------------------------
        'Remplacer les nd couleurs B_... par la couleur par défaut (Blanc laque)
        If IdDecor = 0 Then
            IdDecor = IdDecorReference
        End If
    End Sub

    Private Sub FrmModificationGlobale_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'Do not trad this source
        Me.Icon = FrmMajAffaires.Icon
        Call Prop_Add()
        d_mod_TrtForms.d_FrmModalLoad(Me)
    End Sub

    Private Sub Prop_Add()
        'Affichage des propriétés des produits
        Call CtrlProp.prop_Init(d_ctrl_Properties.evralixProp_TypeAffichage.Autre, False, False, True, d_ctrl_Properties.evralixProp_ViewMode.OneCol)

        Call CtrlProp.prop_AddTitle("Decors", Mt_Title_Decor, Nothing)
        ' Each old colour combo is followed by its new colour combo, and both start at 0 with the
        ' same colour list, which is what makes an untouched pair read as 0 and 0.
        Call CtrlProp.prop_AddCombo("Premier", Mt_Prop_Decor1, Nothing, "", 0, v_mod_DbVelox.v_ListeCouleurs_Combolist(0))
        Call CtrlProp.prop_AddCombo("*-->", Mt_Prop_NewDecor1, Nothing, "", 0, v_mod_DbVelox.v_ListeCouleurs_Combolist(0))
        Call CtrlProp.prop_AddCombo("Second", Mt_Prop_Decor2, Nothing, "", 0, v_mod_DbVelox.v_ListeCouleurs_Combolist(0))
        Call CtrlProp.prop_AddCombo("*-->", Mt_Prop_NewDecor2, Nothing, "", 0, v_mod_DbVelox.v_ListeCouleurs_Combolist(0))
        Call CtrlProp.prop_AddCombo("Troisieme", Mt_Prop_Decor3, Nothing, "", 0, v_mod_DbVelox.v_ListeCouleurs_Combolist(0))
        Call CtrlProp.prop_AddCombo("*-->", Mt_Prop_NewDecor3, Nothing, "", 0, v_mod_DbVelox.v_ListeCouleurs_Combolist(0))
        Call CtrlProp.prop_AddCombo("Quatrieme", Mt_Prop_Decor4, Nothing, "", 0, v_mod_DbVelox.v_ListeCouleurs_Combolist(0))
        Call CtrlProp.prop_AddCombo("*-->", Mt_Prop_NewDecor4, Nothing, "", 0, v_mod_DbVelox.v_ListeCouleurs_Combolist(0))
        Call CtrlProp.prop_AddCombo("Cinquieme", Mt_Prop_Decor5, Nothing, "", 0, v_mod_DbVelox.v_ListeCouleurs_Combolist(0))
        Call CtrlProp.prop_AddCombo("*-->", Mt_Prop_NewDecor5, Nothing, "", 0, v_mod_DbVelox.v_ListeCouleurs_Combolist(0))
        Call CtrlProp.prop_AddCombo("Sixieme", Mt_Prop_Decor6, Nothing, "", 0, v_mod_DbVelox.v_ListeCouleurs_Combolist(0))
        Call CtrlProp.prop_AddCombo("*-->", Mt_Prop_NewDecor6, Nothing, "", 0, v_mod_DbVelox.v_ListeCouleurs_Combolist(0))

        Call CtrlProp.prop_End()
    End Sub

    Private Sub FrmModificationGlobale_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Pairs with d_FrmModalLoad in the Load handler.
        d_mod_TrtForms.d_FrmModalUnLoad(Me)
    End Sub

    Private Sub BtnFermer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnFermer.Click
        Me.Close()
    End Sub

    Private Sub BtnAppliquer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnAppliquer.Click
        Call Appliquer()
    End Sub


End Class
