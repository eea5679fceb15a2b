''' <summary>
''' Shows the product classification in two read-only tree views: material, then range, then family
''' in TvwMGF, and material, then range, then colour in TvwMGD. On load, RemplirOutLine fills each
''' tree from the shared data tables, sorting each level alphabetically. Selecting a node in either
''' tree records that tree in MbTvwActif. The toolbar's collapse-all and expand-all commands then
''' act only on that tree.
''' </summary>
Public Class FrmVueClassification

    ''' <summary>
    ''' False, the default, makes the toolbar commands act on TvwMGF. True makes them act on TvwMGD.
    ''' Only the two AfterSelect handlers change it.
    ''' </summary>
    Private MbTvwActif As Boolean

#Region " Sous Procedures nécessaires à l'activation de la fiche "

    Private Sub BtnFermer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnFermer.Click
        Me.Close()
    End Sub


    ''' <summary>
    ''' Calls d_FrmModalUnLoad, the counterpart of the d_FrmModalLoad call made in Load.
    ''' </summary>
    Private Sub FrmVueClassification_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        '-01- GESTION_DES_BOUTONS_MODAL
        'TrtForms
        d_mod_TrtForms.d_FrmModalUnLoad(Me)
    End Sub

    ''' <summary>
    ''' Both trees are filled between d_DebutAttente and d_FinalAttente, so the whole fill runs
    ''' inside that bracket.
    ''' </summary>
    Private Sub FrmVueClassification_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'DebutAttente
        d_mod_TrtForms.d_DebutAttente(False)

        '-01- GESTION_DES_BOUTONS_MODAL
        'TrtForms
        d_mod_TrtForms.d_FrmModalLoad(Me)

        '-03- GESTION_DES_ICONES_DE_LA_FORME
        Me.Icon = FrmMajAffaires.Icon

        ' True chooses families for the third level and False chooses colours, so each tree gets
        ' the same two upper levels.
        RemplirOutLine(TvwMGF, True)
        RemplirOutLine(TvwMGD, False)

        'FinAttente
        d_mod_TrtForms.d_FinalAttente()
    End Sub

#End Region


    ''' <summary>
    ''' Builds the tree as a root folder, then materials, then a range folder under each material,
    ''' then ranges, then families or colours as leaves. Each node key is the row id as text, and
    ''' both folder nodes use the key "0", so keys repeat across levels.
    ''' </summary>
    Private Sub RemplirOutLine(ByRef Tvw As TreeView, ByVal bMatGamFam As Boolean)
        Dim MatNode As TreeNode
        Dim GamNode As TreeNode
        Dim FamNode As TreeNode

        '-- tbl_Matieres
        Dim iMat As Int16 'Matiere
        Dim iGam As Int16 'Gamme

        Dim TxtToutesMat As String = d_TraduitTexte("Toutes les matieres")
        Dim TxtToutesGam As String = d_TraduitTexte("Toutes les gammes")

        ' Suspends redrawing while many nodes are added. It is paired with the EndUpdate at the
        ' end of the method.
        Tvw.BeginUpdate()

        '-- tbl_Matieres
        If dsiDATA.DataTableExists(DataTableMatieres) Then
            'Avec l'ordre Alphabétique
            Dim tbl_MatieresQuery = From Mat In DataTableMatieres Order By Mat.tMatiere Select Mat
            Dim tbl_MatieresRecord As List(Of Velox300.tbl_MatieresRow) = tbl_MatieresQuery.ToList()
            If dsiDATA.RecordExist(tbl_MatieresRecord) Then
                ' The root folder is created only when RecordExist accepts the sorted material
                ' list. If it does not, the tree stays empty.
                MatNode = Tvw.Nodes.Add("0", TxtToutesMat, "Dossier", "Dossier")
                '-- tbl_Matieres
                For Each Mat As Velox300.tbl_MatieresRow In tbl_MatieresRecord
                    ' A material named "*" gets no node, so its ranges and leaves are never shown.
                    If Not Mat.tMatiere.Equals("*") Then
                        GamNode = MatNode.Nodes.Add(CStr(Mat.iMatiere) & String.Empty, Mat.tMatiere, "Matiere", "Matiere")
                        ' iMat is read by the range and leaf queries. Each query runs immediately
                        ' through ToList, so it uses the current material's value.
                        iMat = Mat.iMatiere
                        '-- tbl_Gammes
                        'Avec l'ordre Alphabétique
                        Dim tbl_GammesQuery = From Gamme As Velox300.tbl_GammesRow In DataTableGammes _
                                              Where Gamme.iMatiereValeur = iMat Or Gamme.iMatiereValeur = 0 Order By Gamme.tGamme Select Gamme
                        ' A range is included when it matches the current material or has
                        ' iMatiereValeur 0. A range with value 0 therefore appears under every
                        ' material.
                        Dim tbl_GammesRecord As List(Of Velox300.tbl_GammesRow) = tbl_GammesQuery.ToList()
                        If dsiDATA.RecordExist(tbl_GammesRecord) Then
                            FamNode = GamNode.Nodes.Add("0", TxtToutesGam, "Dossier", "Dossier")
                            For Each Gamme As Velox300.tbl_GammesRow In tbl_GammesRecord
                                ' Ranges with an empty name get no node and no leaves.
                                If Not Gamme.tGamme.Equals("") Then
                                    With FamNode
                                        Dim Nd As TreeNode = .Nodes.Add(CStr(Gamme.iGamme) & String.Empty, Gamme.tGamme, "Gamme", "Gamme")
                                        iGam = Gamme.iGamme
                                        If bMatGamFam = True Then
                                            '-- tbl_Familles
                                            'Avec l'ordre Alphabétique
                                            Dim tbl_FamillesQuery = From Fam As Velox300.tbl_FamillesRow In DataTableFamilles _
                                                                    Where Fam.iMatiereValeur = iMat And (Fam.iGammeValeur = iGam Or Fam.iGammeValeur = 0) Order By Fam.tFamille Select Fam
                                            ' Families must match the material exactly, and the
                                            ' range either exactly or through 0. With iMat 2 and
                                            ' iGam 5, families (2,5) and (2,0) are included but
                                            ' (0,5) is not.
                                            Dim tbl_FamillesRecord As List(Of Velox300.tbl_FamillesRow) = tbl_FamillesQuery.ToList()
                                            If dsiDATA.RecordExist(tbl_FamillesRecord) Then
                                                For Each Fam As Velox300.tbl_FamillesRow In tbl_FamillesRecord
                                                    Nd.Nodes.Add(CStr(Fam.iFamille) & String.Empty, Fam.tFamille, "Famille", "Famille")
                                                Next
                                            End If
                                        Else
                                            '-- tbl_Couleurs
                                            'Avec l'ordre Alphabétique
                                            Dim tbl_CouleursQuery = From Couleur As Velox300.tbl_CouleursRow In DataTableCouleurs _
                                                                    Where Couleur.iMatiereValeur = iMat And (Couleur.iGammeValeur = iGam Or Couleur.iGammeValeur = 0) Order By Couleur.tCouleur Select Couleur

                                            Dim tbl_CouleursRecord As List(Of Velox300.tbl_CouleursRow) = tbl_CouleursQuery.ToList()
                                            If dsiDATA.RecordExist(tbl_CouleursRecord) Then
                                                For Each Couleur As Velox300.tbl_CouleursRow In tbl_CouleursRecord
                                                    Nd.Nodes.Add(CStr(Couleur.iCouleur) & String.Empty, Couleur.tCouleur, "Couleur", "Couleur")
                                                Next
                                            End If
                                        End If

                                    End With
                                End If
                            Next
                        End If
                    End If
                Next
                ' Only the root folder is expanded, so the material nodes start collapsed.
                MatNode.Expand()
            End If
        End If

        Tvw.EndUpdate()
    End Sub

    ''' <summary>
    ''' Marks TvwMGF as the tree the toolbar commands act on.
    ''' </summary>
    Private Sub TvwMGF_AfterSelect(ByVal sender As System.Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles TvwMGF.AfterSelect
        MbTvwActif = False
    End Sub

    ''' <summary>
    ''' Marks TvwMGD as the tree the toolbar commands act on.
    ''' </summary>
    Private Sub TvwMGD_AfterSelect(ByVal sender As System.Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles TvwMGD.AfterSelect
        MbTvwActif = True
    End Sub

    ''' <summary>
    ''' Tool keys other than these two are ignored.
    ''' </summary>
    Private Sub Utb_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles Utb.ToolClick
        Select Case e.Tool.Key
            Case "id_collapseall"
                CollapseAll()
            Case "id_expandall"
                ExpandAll()
        End Select
    End Sub

    ''' <summary>
    ''' Acts on the last tree that had a selection. Before any selection, it acts on TvwMGF.
    ''' </summary>
    Private Sub CollapseAll()
        If MbTvwActif Then
            TvwMGD.BeginUpdate()
            TvwMGD.CollapseAll()
            TvwMGD.EndUpdate()
        Else
            TvwMGF.BeginUpdate()
            TvwMGF.CollapseAll()
            TvwMGF.EndUpdate()
        End If
    End Sub

    ''' <summary>
    ''' Uses the same choice of tree as CollapseAll, so every level of that tree is opened.
    ''' </summary>
    Private Sub ExpandAll()
        If MbTvwActif Then
            TvwMGD.BeginUpdate()
            TvwMGD.ExpandAll()
            TvwMGD.EndUpdate()
        Else
            TvwMGF.BeginUpdate()
            TvwMGF.ExpandAll()
            TvwMGF.EndUpdate()
        End If
    End Sub

End Class
