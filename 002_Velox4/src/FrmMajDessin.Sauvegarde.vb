' Edits, saves and deletes drawings in the drawing editor form, and keeps its screen in step with
' those changes. Selection state is shared across the methods: PremierActif, DernierActif and the
' Actif array mark the chosen elements, and most edits end with AnalyseForme followed by Retrace
' on PicElement. DessinNumeroEnregistrement holds the id of the saved row (0 means none), and
' NouveauEnCours marks a drawing that has not been stored yet. SauverDessin either writes BMP and
' VLX files and pushes them into the drawings table through TableAdapterDessins, or, when
' MiAppelDessin is 1 to 3, hands only the VLX file to FrmMajAffaires and closes. Resize work is
' held back until Shown sets MbShownOK.
Partial Public Class FrmMajDessin
    Inherits System.Windows.Forms.Form

#Region "Variables locales"

#End Region

#Region "Methodes"

    ''' <summary>
    ''' Places a dialog group box next to the first selected element. Each edge is computed as the
    ''' X0/Y0 offset, plus both picture box offsets, plus Echelle times the Mesure value; for
    ''' example X0=10, PicDessin.Left=0, PicElement.Left=5, Echelle=0.5 and Mesure=200 give
    ''' 10+0+5+100=115. The Short locals overflow on large values, and that exception is caught
    ''' below.
    ''' </summary>
    Private Sub PositionnerGrpBox(ByRef UGrpBox As Infragistics.Win.Misc.UltraGroupBox)

        Dim lPosXCoteInf As Short
        Dim lPosXCoteSup As Short
        Dim lPosYCoteInf As Short
        Dim lPosYCoteSup As Short

        ' With no selection, the box is not moved at all and keeps wherever it last was.
        If PremierActif < 0 Then
            Exit Sub
        End If

        ' This fallback corner is what remains if the computation below throws.
        UGrpBox.Left = 3
        UGrpBox.Top = 3

        Try

            lPosXCoteInf = X0 + PicDessin.Left + PicElement.Left + Echelle * Mesure(0, Gauche(PremierActif))
            lPosXCoteSup = X0 + PicDessin.Left + PicElement.Left + Echelle * Mesure(0, Gauche(PremierActif) + Largeur(PremierActif))
            lPosYCoteInf = Y0 + PicDessin.Top + PicElement.Top + Echelle * Mesure(1, Haut(PremierActif))

            ' An element on the top row (Haut=0) with a shutter present has its top edge pushed
            ' down by the shutter width, scaled to pixels.
            If Haut(PremierActif) = 0 And Volet <> 0 Then
                lPosYCoteInf = lPosYCoteInf + Echelle * LargeurVoletmm
            End If

            lPosYCoteSup = Y0 + PicDessin.Top + PicElement.Top + Echelle * Mesure(1, Haut(PremierActif) + Hauteur(PremierActif))

            ' If the box would spill past the panel on both axes, it goes above and to the left of
            ' the element's top-left corner, clamped to 3. If it spills on one axis only, that
            ' axis is pinned 3 pixels from the panel edge; for example, panel height 400, box
            ' height 100 and Y 350 give 450>400, so Y = 400-100-3 = 297.
            If lPosYCoteSup + UGrpBox.Height > PnlGbl.DisplayRectangle.Height Or lPosXCoteSup + UGrpBox.Width > PnlGbl.DisplayRectangle.Width Then
                If lPosYCoteSup + UGrpBox.Height > PnlGbl.DisplayRectangle.Height And lPosXCoteSup + UGrpBox.Width > PnlGbl.DisplayRectangle.Width Then
                    lPosXCoteSup = lPosXCoteInf - UGrpBox.Width
                    lPosYCoteSup = lPosYCoteInf - UGrpBox.Height
                    If lPosXCoteSup < 3 Then
                        lPosXCoteSup = 3
                    End If
                    If lPosYCoteSup < 3 Then
                        lPosYCoteSup = 3
                    End If
                Else
                    If lPosYCoteSup + UGrpBox.Height > PnlGbl.DisplayRectangle.Height Then
                        lPosYCoteSup = PnlGbl.DisplayRectangle.Height - UGrpBox.Height - 3
                    Else
                        lPosXCoteSup = PnlGbl.DisplayRectangle.Width - UGrpBox.Width - 3
                    End If
                End If

            End If
            UGrpBox.Left = lPosXCoteSup
            UGrpBox.Top = lPosYCoteSup

        Catch ex As Exception
            ' The error is reported only when GbVisualBasic is set; otherwise it is swallowed and
            ' the box stays at 3,3.
            If GbVisualBasic Then
                MessageBox.Show(ex.Message, "PositionnerGrpBox", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Rebuilds every dimension text box on PicElement: CreateTxtCote makes them, then the X boxes
    ''' and the Y boxes are added. NombreCotes holds the highest index and the loops are inclusive,
    ''' so a value of -1 adds no boxes. Each box is red when column 3 of its bound is nonzero and
    ''' black otherwise.
    ''' </summary>
    Public Sub AfficheMesures(ByRef PicElement As PictureBox, Optional bDepuisAffaire As Boolean = False)
        Dim i As Integer
        Static lv As Short
        Static lw As Short
        Dim llongueur As Integer

        ' The static counters are zeroed only on the first call, guarded by bDejaExecute.
        If bDejaExecute = False Then
            lv = 0
            lw = 0
            bDejaExecute = True
        End If
        LargeurMaxCotes = 0
        HauteurMaxCotes = 0
        ' Removes every child control of PicElement, not just the dimension boxes, before they are
        ' added again.
        PicElement.Controls.Clear()
        CreateTxtCote(bDepuisAffaire)

        llongueur = NombreCotes(0)
        For i = 0 To llongueur
            ' QuelleBorne maps dimension i to the bound row whose column 2 is the value passed to
            ' CheckMinValue.
            CheckMinValue(GTxtCoteX(i), Borne(0, QuelleBorne(0, i), 2))
            If Borne(0, QuelleBorne(0, i), 3) = 0 Then
                GTxtCoteX(i).ForeColor = Color.FromArgb(0, 0, 0)
            Else
                GTxtCoteX(i).ForeColor = Color.FromArgb(255, 0, 0)
            End If
            GTxtCoteX(i).SelectionStart = 0
            ' Once the loop ends, HauteurMaxCotes holds the height of the last X box.
            HauteurMaxCotes = GTxtCoteX(i).Height

            PicElement.Controls.Add(GTxtCoteX(i))
        Next i

        llongueur = NombreCotes(1)
        For i = 0 To llongueur
            CheckMinValue(GTxtCoteY(i), Borne(1, QuelleBorne(1, i), 2))
            If Borne(1, QuelleBorne(1, i), 3) = 0 Then
                GTxtCoteY(i).ForeColor = Color.FromArgb(0, 0, 0)
            Else
                GTxtCoteY(i).ForeColor = Color.FromArgb(255, 0, 0)
            End If
            ' LargeurMaxCotes keeps the widest Y box, starting from the 0 set above.
            If LargeurMaxCotes < GTxtCoteY(i).Width Then
                LargeurMaxCotes = GTxtCoteY(i).Width
            End If
            PicElement.Controls.Add(GTxtCoteY(i))
        Next i

        ' The overall width and height boxes are checked against bound row 0 of each axis.
        CheckMinValue(TxtLargeur, Borne(0, 0, 2))
        CheckMinValue(TxtHauteur, Borne(1, 0, 2))

        lv = NombreCotes(0)
        lw = NombreCotes(1)

    End Sub

    ''' <summary>
    ''' Puts the editor back to an empty state: it hides the dimensions and the overall size boxes,
    ''' unchecks the id_dormant tool, clears the image and disables PicElement. Nl and Nh are
    ''' overwritten only when the cell counts are positive, so a count of zero keeps the previous
    ''' grid.
    ''' </summary>
    Private Sub InitialiseEcran()

        If NbCasesLarg > 0 Then
            Nl = NbCasesLarg
        End If
        If NbCasesHaut > 0 Then
            Nh = NbCasesHaut
        End If
        DessinAvecCotes = False
        ChassisVELOXVisible = False
        CType(Utb.Tools("id_dormant"), Infragistics.Win.UltraWinToolbars.StateButtonTool).Checked = False
        PicElement.Image = Nothing
        PicElement.BackColor = SystemColors.Window
        ImgDesPerso.Visible = False
        PicElement.Enabled = False
        TxtLargeur.Visible = False
        TxtHauteur.Visible = False

    End Sub

    ''' <summary>
    ''' Switches to door mode by setting bPorte, clearing the other two mode flags, and showing only
    ''' the Dessin and Portes toolbars.
    ''' </summary>
    Private Sub OuvrantsPorte()
        bPorte = True
        bFrappe = False
        bCoulissant = False
        Utb.Toolbars("Dessin").Visible = True
        Utb.Toolbars("Coulissants").Visible = False
        Utb.Toolbars("Ouvrants").Visible = False
        Utb.Toolbars("Portes").Visible = True
    End Sub

    ''' <summary>
    ''' Switches to sliding mode, the same way as OuvrantsPorte but with the Coulissants toolbar.
    ''' </summary>
    Private Sub OuvrantsCoulissant()
        bFrappe = False
        bCoulissant = True
        bPorte = False
        Utb.Toolbars("Dessin").Visible = True
        Utb.Toolbars("Ouvrants").Visible = False
        Utb.Toolbars("Portes").Visible = False
        Utb.Toolbars("Coulissants").Visible = True
    End Sub

    ''' <summary>
    ''' Case 0 is the standalone editor, and cases 1 to 3 are calls made from the affair form.
    ''' </summary>
    Private Sub SauverDessin(SauverSous As Boolean)
        Dim ds As DataTable
        Dim anc_dessinaveccotes As Boolean
        Dim bOk As Boolean
        Dim lpos As Integer
        Dim ldbrow As Velox300.tbl_DessinsRow

        Select Case MiAppelDessin

            Case 0

                ' Dimensions are hidden and the selection is cleared so that the saved bitmap
                ' shows neither. DessinAvecCotes is restored afterwards, but the selection is not.
                anc_dessinaveccotes = DessinAvecCotes
                DessinAvecCotes = False

                If PremierActif >= 0 Then
                    For i As Short = PremierActif To DernierActif
                        Actif(i) = False
                    Next i
                End If

                PicSauveDessin.Image = Nothing

                Retrace(False, False, PicSauveDessin, True, -1, False, Nothing, Nothing, True, False)
                ' The image stored is Img as it stands after the Retrace call into PicSauveDessin.
                PicSauveDessin.Image = Img
                PicSauveDessin.Visible = False
                DessinAvecCotes = anc_dessinaveccotes

                ' There are three paths. A new drawing inserts a row. A plain save of an existing
                ' drawing asks for confirmation, then updates its row. Save-as inserts a fresh row
                ' with a new id.
                If NouveauEnCours = True Then

                    ' The returned id serves as both IdDessin and the name; for example, 42 gives
                    ' "42.VLX".
                    lpos = ChercheNouveauDessin(NTot)

                    ' Both files must be written before v_FiletoBIN reads them back into the row.
                    EnregistreImage(PicSauveDessin.Image, GtFichierBMP)
                    EcritFichierDessin(GtFichierVLX)

                    NouveauEnCours = False

                    v_LireDessin(0)
                    ldbrow = DataTableDessins.Newtbl_DessinsRow
                    ldbrow.IdDessin = lpos
                    ldbrow.tNom = lpos.ToString + ".VLX"
                    ldbrow.binBMP = evralixCompression.v_FiletoBIN(GtFichierBMP)
                    ldbrow.binVLX = evralixCompression.v_FiletoBIN(GtFichierVLX)
                    ldbrow.iNbre_Elements = NTot
                    DessinNumeroEnregistrement = ldbrow.IdDessin

                    DataTableDessins.Addtbl_DessinsRow(ldbrow)

                    ' Only the Added rows are sent. The table is then reloaded, which replaces the
                    ' DataTableDessins object with the database contents.
                    ds = DataTableDessins.GetChanges(DataRowState.Added)
                    If Not ds Is Nothing Then
                        TableAdapterDessins.Update(ds)
                        DataTableDessins = TableAdapterDessins.GetData
                    End If

                Else

                    If SauverSous = False Then
                        If d_Message(d_TraduitTexte("DesEcrase"), "", Msg_Icons.Question, Msg_Buttons.OkCancel, Msg_DefaultButtons.Default_Button2, Msg_Style.Application) <> MsgBoxResult.Ok Then
                        Else
                            EnregistreImage(PicSauveDessin.Image, GtFichierBMP)
                            EcritFichierDessin(GtFichierVLX)

                            ' If no row matches DessinNumeroEnregistrement, the files are still
                            ' rewritten but the database is left unchanged.
                            ldbrow = DataTableDessins.FindByIdDessin(DessinNumeroEnregistrement)

                            If Not ldbrow Is Nothing Then
                                With ldbrow
                                    ' The two-argument form of v_FiletoBIN is given the row's
                                    ' existing binBMP and binVLX fields. Only Modified rows are
                                    ' then pushed, below.
                                    evralixCompression.v_FiletoBIN(.binBMP, GtFichierBMP)
                                    evralixCompression.v_FiletoBIN(.binVLX, GtFichierVLX)
                                End With

                                ds = DataTableDessins.GetChanges(DataRowState.Modified)
                                If Not ds Is Nothing Then
                                    TableAdapterDessins.Update(ds)
                                    DataTableDessins = TableAdapterDessins.GetData()
                                End If
                            End If
                        End If
                    Else
                        lpos = ChercheNouveauDessin(NTot)

                        EnregistreImage(PicSauveDessin.Image, GtFichierBMP)
                        EcritFichierDessin(GtFichierVLX)

                        ldbrow = DataTableDessins.Newtbl_DessinsRow
                        ldbrow.IdDessin = lpos
                        ldbrow.tNom = lpos.ToString + ".VLX"
                        ldbrow.binBMP = evralixCompression.v_FiletoBIN(GtFichierBMP)
                        ldbrow.binVLX = evralixCompression.v_FiletoBIN(GtFichierVLX)
                        ldbrow.iNbre_Elements = NTot
                        DessinNumeroEnregistrement = ldbrow.IdDessin

                        DataTableDessins.Addtbl_DessinsRow(ldbrow)

                        ds = DataTableDessins.GetChanges(DataRowState.Added)
                        If Not ds Is Nothing Then
                            TableAdapterDessins.Update(ds)
                            DataTableDessins = TableAdapterDessins.GetData()
                        End If
                    End If
                End If

                ' The editor view is redrawn with the restored dimension setting.
                AnalyseForme()
                Retrace(True, False, PicElement, True, -1, False, Nothing, Nothing, True, False)
                bModifie = False

            ' This path writes only the VLX file, with no bitmap and no database row. It passes
            ' the overall width and height, Borne(0,0,2) and Borne(1,0,2), to
            ' FrmMajAffaires.zUpdateDessin.
            Case 1, 2, 3

                If PremierActif >= 0 Then
                    For i As Short = PremierActif To DernierActif
                        Actif(i) = False
                    Next i
                End If

                If MiAppelDessin = 2 Then
                    If DessinAvecCotes = False Then
                        ' recalcul des cotes pour prendre en compte l'ajout de croisillons
                        LargHautModifie = False
                        ' All three modification flags are cleared before MesuresCalc recomputes
                        ' the dimensions.
                        MesureLModifiee = False
                        MesureHModifiee = False
                        MesuresCalc()
                        DessinAvecCotes = True
                        AnalyseForme()
                        Retrace(True, False, PicElement, True, -1, False, Nothing, Nothing, True, False)
                    End If
                End If

                EcritFichierDessin(GtFichierVLX)
                FrmMajAffaires.zUpdateDessin(GtFichierVLX, Borne(0, 0, 2), Borne(1, 0, 2))

                ' PicDessin is redrawn without dimensions before the form closes.
                DessinAvecCotes = False
                Retrace(True, False, PicDessin, True, -1, False, Nothing, Nothing, True, False)
                If (MiAppelDessin = 1) Then
                    ' mise à jour du prix de l'élément
                    bOk = FrmMajAffaires.AffichePrix(Garticle, False)
                End If
                bModifie = False
                ' MiAppelDessin is reset before Close, so a later Shown treats the form as
                ' standalone.
                MiAppelDessin = 0

                Close()

        End Select

    End Sub

    ''' <summary>
    ''' Enables the five save, delete and undo tools as a group; SauverSupprimerDisabled is its
    ''' exact counterpart.
    ''' </summary>
    Private Sub SauverSupprimerEnabled()

        With Utb
            .Tools("id_sauver").SharedProps.Enabled = True
            .Tools("id_sauversous").SharedProps.Enabled = True
            .Tools("id_supprimer").SharedProps.Enabled = True
            .Tools("id_annuler").SharedProps.Enabled = True
            .Tools("id_annulerpriorites").SharedProps.Enabled = True
        End With

    End Sub

    Private Sub SauverSupprimerDisabled()

        With Utb
            .Tools("id_sauver").SharedProps.Enabled = False
            .Tools("id_sauversous").SharedProps.Enabled = False
            .Tools("id_supprimer").SharedProps.Enabled = False
            .Tools("id_annuler").SharedProps.Enabled = False
            .Tools("id_annulerpriorites").SharedProps.Enabled = False
        End With

    End Sub

    Private Sub SupprimerDessin()
        Dim ds As DataTable
        Dim ldbrow As Velox300.tbl_DessinsRow
        Dim sNomDessin As String

        ' An id of 0 means no stored drawing, so there is nothing to delete.
        If DessinNumeroEnregistrement = 0 Then
            Exit Sub
        End If

        ldbrow = DataTableDessins.FindByIdDessin(DessinNumeroEnregistrement)

        If Not ldbrow Is Nothing Then
            sNomDessin = d_TraduitTexte("SupprDess") + vbLf
            ' The prompt shows the name and the id; for example, "[42.VLX (42) ]".
            sNomDessin = sNomDessin & "[" & d_Vaut(ldbrow.tNom) & " (" & ldbrow.IdDessin & ") ]"
            If d_Message(sNomDessin, "", Msg_Icons.Question, Msg_Buttons.YesNo, Msg_DefaultButtons.Default_Button2, Msg_Style.Application) = MsgBoxResult.Yes Then
                ' For an unsaved new drawing, the database is left alone, but the screen is still
                ' reset below.
                If Not NouveauEnCours Then
                    ' Delete only marks the row; GetChanges(Deleted) sends the deletion, and the
                    ' row is then removed from the in-memory table.
                    ldbrow.Delete()
                    ds = DataTableDessins.GetChanges(DataRowState.Deleted)
                    If Not ds Is Nothing Then
                        TableAdapterDessins.Update(ds)
                    End If
                    DataTableDessins.Removetbl_DessinsRow(ldbrow)
                    DessinNumeroEnregistrement = 0
                End If
                ' Setting both counts to -1 makes AfficheMesures add no dimension boxes, leaving
                ' PicElement empty.
                NombreCotes(0) = -1
                NombreCotes(1) = -1
                AfficheMesures(PicElement, False)
                InitialiseEcran()
            End If
        End If

    End Sub

    ''' <summary>
    ''' Applies the crossbar dialog to the first selected element only. PicElement is re-enabled
    ''' even when nothing is selected.
    ''' </summary>
    Private Sub BtnOKBois_Click(sender As Object, e As EventArgs) Handles BtnOKBois.Click

        GrpCroisillons.Visible = False

        If PremierActif >= 0 Then

            ' Val reads the leading number, so text that is not numeric gives 0. TxtN2 feeds the
            ' vertical count and TxtN3 the horizontal count.
            NlCrois = Val(TxtN2.Value)
            NHCrois = Val(TxtN3.Value)
            LargeurCroisillons = Val(TxtN4.Value)

            CroisNombreH(PremierActif) = NHCrois
            CroisNombreV(PremierActif) = NlCrois
            CroisAutorises(PremierActif) = True


            ' Grid row 3 sets the through-bar flags of this element, and row 2 sets the global
            ' crossbar flags. Column 1 is horizontal and column 2 is vertical, and -1 stands for
            ' checked.
            If FgFilants.GetCellCheck(3, 1) = C1.Win.C1FlexGrid.CheckEnum.Checked Then
                CroisFilH(PremierActif) = -1
            Else
                CroisFilH(PremierActif) = 0
            End If

            If FgFilants.GetCellCheck(3, 2) = C1.Win.C1FlexGrid.CheckEnum.Checked Then
                CroisFilV(PremierActif) = -1
            Else
                CroisFilV(PremierActif) = 0
            End If

            If FgFilants.GetCellCheck(2, 1) = C1.Win.C1FlexGrid.CheckEnum.Checked Then
                CroisTravHorFil = -1
            Else
                CroisTravHorFil = 0
            End If

            If FgFilants.GetCellCheck(2, 2) = C1.Win.C1FlexGrid.CheckEnum.Checked Then
                CroisTravVerFil = -1
            Else
                CroisTravVerFil = 0
            End If

            Actif(PremierActif) = False

            ' The old* copies keep the values just applied, with ValeursCroisSauvees marking them
            ' as set.
            ValeursCroisSauvees = True
            oldNLCrois = NlCrois
            oldNHCrois = NHCrois
            oldLargeurCrois = LargeurCroisillons

            If FgFilants.GetCellCheck(3, 1) = C1.Win.C1FlexGrid.CheckEnum.Checked Then
                oldFillantHorCrois = -1
            Else
                oldFillantHorCrois = 0
            End If

            If FgFilants.GetCellCheck(3, 2) = C1.Win.C1FlexGrid.CheckEnum.Checked Then
                oldFillantVerCrois = -1
            Else
                oldFillantVerCrois = 0
            End If

            If FgFilants.GetCellCheck(2, 1) = C1.Win.C1FlexGrid.CheckEnum.Checked Then
                oldTravHorCrois = -1
            Else
                oldTravHorCrois = 0
            End If

            If FgFilants.GetCellCheck(2, 2) = C1.Win.C1FlexGrid.CheckEnum.Checked Then
                oldTravVerCrois = -1
            Else
                oldTravVerCrois = 0
            End If

            AnalyseForme()
            Retrace(True, False, PicElement, True, -1, False, Nothing, Nothing, True, False)

        End If

        PicElement.Enabled = True

    End Sub

    Private Sub BtnOkPlanchettes_Click(sender As Object, e As EventArgs) Handles BtnOkPlanchettes.Click

        GrpPlanchettes.Visible = False

        ' A checked panel box sets the rate to -101 and the angle to 0; otherwise both are left
        ' unchanged.
        If ChkPanneau.Checked = True Then
            PlanchTaux(PremierActif) = -101
            PlanchAngle(PremierActif) = 0
        End If

        Actif(PremierActif) = False

        AnalyseForme()
        Retrace(True, False, PicElement, True, -1, False, Nothing, Nothing, True, False)

        PicElement.Enabled = True

    End Sub

    Private Sub GeoReInitialiser()

        CreeNouveau()

    End Sub

    ''' <summary>
    ''' Index 0 sets the false arch and 1 clears it; any other index changes nothing but still
    ''' redraws.
    ''' </summary>
    Private Sub DessinFauxCintre(Index As Short)

        Select Case Index
            Case 0
                FauxCintre = True
            Case 1
                FauxCintre = False
        End Select

        AnalyseForme()
        Retrace(True, False, PicElement, True, -1, False, Nothing, Nothing, True, False)

    End Sub

    ''' <summary>
    ''' Volet is shared by both sides: 2 is right, 1 is left and 0 is none, so choosing one side
    ''' replaces the other. PositionnerGrpBox also reads this value.
    ''' </summary>
    Private Sub DessinVoletD(Index As Short)

        Select Case Index
            Case 0
                Volet = 2
            Case 1
                Volet = 0
        End Select

        AnalyseForme()
        Retrace(True, False, PicElement, True, -1, False, Nothing, Nothing, True, False)

    End Sub

    Private Sub DessinVoletG(Index As Short)

        Select Case Index
            Case 0
                Volet = 1
            Case 1
                Volet = 0
        End Select

        AnalyseForme()
        Retrace(True, False, PicElement, True, -1, False, Nothing, Nothing, True, False)

    End Sub

    Private Sub FrmMajDessin_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        ' Resize does nothing until this flag is set, so layout cannot run before the form is
        ' shown.
        MbShownOK = True

        ' A form opened from the affair form gets one forced layout pass on first display.
        If MiAppelDessin > 0 Then
            FrmMajDessin_Resize(sender, e)
        End If
        ' A 10×10 thumbnail of the drawing at display time is kept in MImgCmpOld.
        MImgCmpOld = Img.GetThumbnailImage(10, 10, Nothing, Nothing)
    End Sub

    Private Function GetNbrToolBarVisible() As Short
        ' Counts the visible toolbars by filtering Utb.Toolbars with LINQ.
        Return CShort(Utb.Toolbars.Where(Function(Tb) Tb.Visible).Count)
    End Function

    Private Sub FrmMajDessin_Resize(sender As Object, e As EventArgs) Handles Me.Resize

        If Me.WindowState <> FormWindowState.Minimized Then
            If MbShownOK Then
                ' The relayout runs only when more than two toolbars are visible.
                If GetNbrToolBarVisible() > 2 Then
                    ' PicDessin is hidden while InitEcran and Retrace rebuild it. The group boxes
                    ' are repositioned afterwards because their place depends on the new scale and
                    ' offsets.
                    PicDessin.Visible = False
                    InitEcran()
                    Retrace(True, False, PicElement, True, -1, False, Nothing, Nothing, True, False)
                    PicDessin.Visible = True
                    PositionnerGrpBox(GrpCroisillons)
                    PositionnerGrpBox(GrpPlanchettes)
                End If
            End If
        End If

    End Sub

#End Region

End Class
