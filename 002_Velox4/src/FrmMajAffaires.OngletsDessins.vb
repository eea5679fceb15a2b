' Handles the line and drawing tab of the affair editing form: clearing and reading the row-0
' property grid, pricing a line, saving line tables through their adapters, guarding tab changes
' against unsaved edits, and editing drawing widths and heights. Thumbnail clicks and tree node
' names are turned into the line numbers Numero1, NumeroVar and Numero2, which ActiverLigne takes
' in that order. State is shared through form fields: bModificationLigne marks pending line edits,
' TraitementEnCours blocks edit flags while values are recalculated, and Borne and Priorite rank
' the measurement bounds. Measurement handlers must keep TraitementEnCours set around any
' recalculation, or programmatic value changes count as user edits.
Imports Infragistics.Win.UltraWinToolbars
Imports System.IO
Imports Infragistics.Win
Imports Velox4.d_mod_Imperial
Imports Infragistics.Win.UltraWinTabControl
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinExplorerBar
Imports Velox4.DF_Travail
Imports Velox4.DocumentVelox

Partial Public Class FrmMajAffaires
    Inherits System.Windows.Forms.Form

#Region "Calcul du prix imposé de la ligne"
    ''' <summary>
    ''' Passes gamme and decor text and plus-values from row 0 of the grid, plus discount and
    ''' exchange rate, to the dialog; Val turns non-numeric text into 0. A form shown with
    ''' ShowDialog is only hidden when closed, so Dispose is needed to free it.
    ''' </summary>
    Private Sub CalculPrixImpose()
        FrmCalculPrixImpose.MtGamme = upropLignes.prop_ReadText(Mt_Grid_Gamme, 0)
        FrmCalculPrixImpose.MtDecor = upropLignes.prop_ReadText(Mt_Grid_Decor, 0)
        FrmCalculPrixImpose.MsPlusValueGamme = upropLignes.prop_ReadValue(Mt_Grid_PlusValueGamme, 0)
        FrmCalculPrixImpose.MsPlusValueDecor = upropLignes.prop_ReadValue(Mt_Grid_PlusValueDecor, 0)
        FrmCalculPrixImpose.MsRemiseGamme = Val(TxtRemiseGamme.Text)
        FrmCalculPrixImpose.MsTauxDevise = Val(TxtCoursDevise.Text)
        FrmCalculPrixImpose.ShowDialog(Me)
        FrmCalculPrixImpose.Dispose()
    End Sub
#End Region

    ''' <summary>
    ''' Sends only changed rows to the database, then reloads every line of the affair into the
    ''' caller's table through the ByRef parameter. Returns True only if at least one row was
    ''' written; with no changes nothing is sent or reloaded and the result is False.
    ''' </summary>
    Public Function UpdateLignes(ByVal NumAffaire As Integer, ByRef DtLignes As Velox300.tbl_LignesDataTable, ByRef TaLignes As Velox300TableAdapters.tbl_LignesTableAdapter, Optional ByVal Drs As DataRowState = -1) As Boolean
        Dim nb As Integer
        Dim DtInter As DataTable = Nothing
        ' -1 is not a DataRowState value, so it serves as the default meaning "all changes"; any
        ' other value keeps only rows in that state.
        If Drs = -1 Then DtInter = DtLignes.GetChanges() Else DtInter = DtLignes.GetChanges(Drs)
        If DtInter IsNot Nothing Then
            nb = TaLignes.Update(CType(DtInter, Velox300.tbl_LignesDataTable))
            ' Update ran on the copy returned by GetChanges, so the rows of the original table
            ' still carry their pending states; reloading replaces them.
            DtLignes = TaLignes.GetDataBylAffaire(NumAffaire)
        End If
        Return nb > 0
    End Function

    ''' <summary>
    ''' Same change filtering as UpdateLignes, but with no reload: after the update the caller's
    ''' table still holds its rows as modified, because only the copy was written.
    ''' </summary>
    Public Function UpdateWorkLignes(ByRef DtLignes As tbl_WorkLignesDataTable, ByRef TaLignes As DF_TravailTableAdapters.tbl_WorkLignesTableAdapter, Optional ByVal Drs As DataRowState = -1) As Boolean
        Dim nb As Integer
        Dim DtInter As DataTable = Nothing
        If Drs = -1 Then DtInter = DtLignes.GetChanges() _
                    Else DtInter = DtLignes.GetChanges(Drs)
        If DtInter IsNot Nothing Then nb = TaLignes.Update(CType(DtInter, tbl_WorkLignesDataTable))
        Return nb > 0
    End Function

    ''' <summary>
    ''' Drops the first three characters and splits the rest on "_"; exactly three parts are read in
    ''' the order Num1, NumVar, Num2, e.g. "ABC12_0_3" gives Num1 12, NumVar 0, Num2 3. Shorter
    ''' names or another part count leave the ByRef values as they were.
    ''' </summary>
    Private Sub NodeNameToNumero(ByVal NodeName As String, ByRef Num1 As Short, ByRef Num2 As Short, ByRef NumVar As Short)
        If NodeName.Length > 3 Then
            NodeName = NodeName.Substring(3)
            Dim list() As String = NodeName.Split("_"c)
            If list IsNot Nothing Then
                If list.Length = 3 Then
                    Num1 = CInt(list(0))
                    NumVar = CInt(list(1))
                    Num2 = CInt(list(2))
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Blanks the drawing name and resets every row-0 property to empty, zero or False, except
    ''' Remarque, which is set to True.
    ''' </summary>
    Private Sub ClearLigne()
        TxtDessin.Text = String.Empty
        upropLignes.prop_DisplayValue(Mt_Grid_Numerotation, 0, String.Empty, 0, Nothing)
        upropLignes.prop_DisplayValue(Mt_Grid_Reference, 0, String.Empty, 0, Nothing)
        upropLignes.prop_DisplayValue(Mt_Grid_Description, 0, String.Empty, 0, Nothing)
        upropLignes.prop_DisplayValue(Mt_Grid_ApresTotal, 0, False, 0, Nothing)
        upropLignes.prop_DisplayValue(Mt_Grid_SurDevis, 0, "", 0, Nothing)
        upropLignes.prop_DisplayValue(Mt_Grid_Regroupement, 0, "", 0, Nothing)
        upropLignes.prop_DisplayValue(Mt_Grid_Remarque, 0, True, 0, Nothing)
        upropLignes.prop_DisplayValue(Mt_Grid_Situation, 0, "", 0, Nothing)
        upropLignes.prop_DisplayValue(Mt_Grid_Gamme, 0, "", 0, Nothing)
        upropLignes.prop_DisplayValue(Mt_Grid_Decor, 0, "", 0, Nothing)
        ' Only one pair of dimensions is cleared: the secondary fields in the imperial entry
        ' modes, the primary fields otherwise.
        Select Case Ge_Saisie_Imperiale
            Case dsiMesures.Imperiale, dsiMesures.ImperialeEtCnv
                upropLignes.prop_DisplayValue(Mt_Grid_Dimension1Sec, 0, 0, 0, Nothing)
                upropLignes.prop_DisplayValue(Mt_Grid_Dimension2Sec, 0, 0, 0, Nothing)
            Case Else
                upropLignes.prop_DisplayValue(Mt_Grid_Dimension1, 0, 0, 0, Nothing)
                upropLignes.prop_DisplayValue(Mt_Grid_Dimension2, 0, 0, 0, Nothing)
        End Select
        ShowCoteMetImp(0, 0)
        upropLignes.prop_DisplayValue(Mt_Grid_Quantite, 0, 0, 0, Nothing)
        upropLignes.prop_DisplayValue(Mt_Grid_NonRemise, 0, False, 0, Nothing)
        upropLignes.prop_DisplayValue(Mt_Grid_BrutUnitaire, 0, 0, 0, Nothing)
        upropLignes.prop_DisplayValue(Mt_Grid_BrutAvecOptions, 0, 0, 0, Nothing)
        upropLignes.prop_DisplayValue(Mt_Grid_BrutImpose, 0, 0, 0, Nothing)
        upropLignes.prop_DisplayValue(Mt_Grid_BrutTotal, 0, 0, 0, Nothing)
        upropLignes.prop_DisplayValue(Mt_Grid_NetUnitaire, 0, 0, 0, Nothing)
        upropLignes.prop_DisplayValue(Mt_Grid_NetAvecOptions, 0, 0, 0, Nothing)
        upropLignes.prop_DisplayValue(Mt_Grid_NetImpose, 0, 0, 0, Nothing)
        upropLignes.prop_DisplayValue(Mt_Grid_NetTotal, 0, 0, 0, Nothing)
    End Sub

#Region "Sauvegarde image dessin"
    ''' <summary>
    ''' Runs only when a current Ligne exists; the file is read into bytes through v_FiletoBIN, and
    ''' a missing file clears binVLX, so the stored drawing is dropped rather than left stale.
    ''' </summary>
    Private Sub SauverDessin()
        'sauvegarde image dessin
        If dsiDATA.RecordExist(Ligne) Then
            If File.Exists(GtFichierVLX) Then
                Ligne.binVLX = evralixCompression.v_FiletoBIN(GtFichierVLX)
            Else
                Ligne.binVLX = Nothing
            End If
        End If
    End Sub
#End Region

#Region "Verif lorsqu'on change d'onglet"
    ''' <summary>
    ''' Returns whether the tab change may go ahead. With no pending edit it returns True without
    ''' asking; Yes saves, No redisplays the line through AfficherLigne and ShowHideCotes, and
    ''' Cancel or any other answer blocks the change.
    ''' </summary>
    Private Function zVerificationChangerTab() As Boolean
        If bModificationLigne Then
            Select Case d_Message(d_TraduitTexte("ModificationsNonSauvees!Sauver?"), "", Msg_Icons.Question, Msg_Buttons.YesNoCancel, Msg_DefaultButtons.Default_Button1, Msg_Style.Application)
                Case MsgBoxResult.Yes
                    SauverLigne()
                    Return True
                Case MsgBoxResult.No
                    AfficherLigne()
                    ShowHideCotes()
                    Return True
                Case MsgBoxResult.Cancel
                    Return False
                Case Else
                    Return False
            End Select
        Else
            Return True
        End If
    End Function
    ''' <summary>
    ''' Same prompt as zVerificationChangerTab, but No returns True without redisplaying, so the
    ''' edited values stay on screen.
    ''' </summary>
    Public Function zVerificationSauverLigne() As Boolean
        If bModificationLigne Then
            Select Case d_Message(d_TraduitTexte("ModificationsNonSauvees!Sauver?"), "", Msg_Icons.Question, Msg_Buttons.YesNoCancel, Msg_DefaultButtons.Default_Button1, Msg_Style.Application)
                Case MsgBoxResult.Yes
                    SauverLigne()
                    Return True
                Case MsgBoxResult.No
                    Return True
                Case MsgBoxResult.Cancel
                    Return False
                Case Else
                    Return False
            End Select
        Else
            Return True
        End If
    End Function
#End Region

    ''' <summary>
    ''' Redraws through MontreDessin on every resize of the picture box.
    ''' </summary>
    Private Sub PicDessin_SizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles PicDessin.SizeChanged
        MontreDessin()
    End Sub

#Region "Gestion de l'affichage des dessins"
    ''' <summary>
    ''' iCompteur is a work line's lCompteur; the first work line with that counter is activated.
    ''' When none matches, FirstOrDefault yields Nothing and the RecordExist check skips activation.
    ''' </summary>
    Private Sub ResumeImgClick(ByVal iCompteur As Integer)
        Dim Apk As Integer
        Apk = Val(iCompteur)
        If dsiDATA.DataTableExists(v_mod_DbWork.DataTableWorkLignes) Then
            'On cherche l'élément de la liste qui a l'Id et on active la ligne du dessin
            Dim NumeroL = (From Wl As tbl_WorkLignesRow In v_mod_DbWork.DataTableWorkLignes
                           Where Wl.lCompteur = Apk
                           Select Wl.iNumero1, Wl.iNumero2, Wl.iNumeroVar).FirstOrDefault
            If dsiDATA.RecordExist(NumeroL) Then
                ActiverLigne(NumeroL.iNumero1, NumeroL.iNumeroVar, NumeroL.iNumero2)
            End If
        End If
    End Sub
    Private Sub PicVLX_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Tag is read late-bound and must hold a value convertible to the line counter.
        ResumeImgClick(sender.Tag)
    End Sub

    ''' <summary>
    ''' Hover feedback on a thumbnail; PicVLX_MouseLeave restores it.
    ''' </summary>
    Private Sub PicVLX_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim Pct As PictureBox = CType(sender, PictureBox)
        Pct.BorderStyle = BorderStyle.FixedSingle
        Pct.BackColor = Office2007ColorTable.Colors.HighlightNotPressedGradientDark
    End Sub

    Private Sub PicVLX_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim pct As PictureBox = CType(sender, PictureBox)
        ' Restores the resting look: no border and the window background color.
        pct.BorderStyle = BorderStyle.None
        pct.BackColor = SystemColors.Window
    End Sub
#End Region

    ''' <summary>
    ''' IndexOfKey returns -1 for a key missing from the image list, so callers get -1 for any image
    ''' that is not loaded.
    ''' </summary>
    Private Sub GetImgIndex(ByRef imOption As Short, ByRef imStandard As Short, ByRef imHorsTarif As Short, ByRef imStandardVar As Short, ByRef imHorsTarifVar As Short)
        imOption = ImlLignes.Images.IndexOfKey("option")
        imStandard = ImlLignes.Images.IndexOfKey("repere")
        imHorsTarif = ImlLignes.Images.IndexOfKey("horstarif")
        imStandardVar = ImlLignes.Images.IndexOfKey("repere_variante")
        imHorsTarifVar = ImlLignes.Images.IndexOfKey("horstarif_variante")
    End Sub

    ''' <summary>
    ''' Prompts only once the form is shown and only when moving to tab 0 while the save tool is
    ''' enabled. On refusal, tab 1 is reselected and the tab appearances are reset.
    ''' </summary>
    Private Sub Utc_SelectedTabChanging(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinTabControl.SelectedTabChangingEventArgs) Handles Utc.SelectedTabChanging
        If MbShowOK Then
            If e.Tab.Index = 0 And UtbLignes.Tools("id_sauver").SharedProps.Enabled Then
                e.Cancel = Not zVerificationChangerTab()
                If e.Cancel Then
                    Utc.SelectedTab = Utc.Tabs(1)
                    Utc.Tabs(0).ResetActiveAppearance()
                    Utc.Tabs(1).ResetHotTrackAppearance()
                End If
            End If
        End If
    End Sub

    Private Sub SelectTabChanged()
        ' A Static local keeps its value across calls, so InitSplitDistance runs only the first
        ' time tab 1 is selected; the tree gets focus on every tab change.
        Static bFirst As Boolean = True

        If Utc.SelectedTab.Index = 1 Then
            'Reinit de la position des splitters
            If bFirst Then
                bFirst = False
                InitSplitDistance()
            End If
        End If
        Tvw.Focus()
    End Sub

    Private Sub Utc_SelectedTabChanged(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinTabControl.SelectedTabChangedEventArgs) Handles Utc.SelectedTabChanged
        SelectTabChanged()
    End Sub

#Region "Gestion des appelations libres sans origine"
    ''' <summary>
    ''' Returns the tLibelle values of rows with origin "APP", sorted, each followed by "|", e.g.
    ''' "A|B|"; with no match the result is an empty string. It gives the same result as
    ''' zListeLibre("APP").
    ''' </summary>
    Private Function zListeAppellations() As String
        Dim strListe As String = String.Empty
        Dim [Lib] As List(Of String)

        [Lib] = (From Libelle In v_mod_DbVelox.DataTableDivers
                  Where Libelle.tOrigine.Equals("APP")
                  Order By Libelle.tLibelle
                  Select Libelle.tLibelle).ToList
        For i As Integer = 0 To [Lib].Count - 1
            strListe = strListe & [Lib](i) & "|"
        Next
        Return strListe
    End Function
    ''' <summary>
    ''' Same pipe-terminated sorted list as zListeAppellations, for any origin code.
    ''' </summary>
    Private Function zListeLibre(ByVal Origine As String) As String
        Dim strListe As String = String.Empty
        Dim [Lib] As List(Of String)

        [Lib] = (From Libelle In v_mod_DbVelox.DataTableDivers
                  Where Libelle.tOrigine.Equals(Origine)
                  Order By Libelle.tLibelle
                  Select Libelle.tLibelle).ToList
        For i As Integer = 0 To [Lib].Count - 1
            strListe = strListe & [Lib](i) & "|"
        Next
        Return strListe
    End Function
#End Region

    ''' <summary>
    ''' A non-zero imposed net price replaces the net price with options; e.g. with quantity 3,
    ''' NetAvecOptions 120 and no imposed price the result is 360, while an imposed 100 gives 300.
    ''' </summary>
    Private Function PrixTotNet() As Single
        Dim Pn As Decimal
        Pn = upropLignes.prop_ReadValue(Mt_Grid_NetImpose, 0)
        If Pn = 0 Then
            Return upropLignes.prop_ReadValue(Mt_Grid_NetAvecOptions, 0) _
                                * upropLignes.prop_ReadValue(Mt_Grid_Quantite, 0)
        Else
            Return Pn * upropLignes.prop_ReadValue(Mt_Grid_Quantite, 0)
        End If
    End Function

    '09.07.2018
    Private Sub PrixTotNetDevis(ByRef Wl As Velox4.DF_Travail.tbl_WorkLignesRow,
                               ByVal LRpt As DocumentVelox.DevisLigne)
        ' Fills the report line's net prices and total from the work line's text price fields.
        ' Option prices (Pns, PNop) count only for rows with iNumero2 = 0; all other rows use
        ' zero.
        Dim Q As Single
        Dim PNop, Pn, Pi, Pntop, Pt, PnOpt, Pns As Decimal
        If Wl.iNumero2 = 0 Then 'variante
            Pns = CDec(d_txtNumVal(Wl.sPrixAvecOptionsNet))
            'Prix net options non incluses
            PNop = CDec(d_txtNumVal(Wl.sPrixOptNonInclNet))
        Else
            Pns = 0
            PNop = 0
        End If

        'prix imposé unitaire HT (val osq : restera pour rétrocompativilité...)
        Pi = CDec(d_txtNumVal(Wl.sPrixImposeNet))
        'prix net unitaire HT
        Pn = CDec(d_txtNumVal(Wl.sPrixNet))
        Q = Wl.sQuantite
        ' Int floors, so Int(Pi * 100) is 0 only for 0 <= Pi < 0.01; in that range the price is
        ' computed as Pn + Pns, otherwise the imposed price Pi is used.
        If Int(Pi * 100) = 0 Then
            'calcul du prix net imposé net avec options
            Pntop = Pn + Pns
        Else
            Pntop = Pi
        End If
        ' Options not included are always added on top. E.g. Pn 100, Pns 20, PNop 5, Pi 0,
        ' quantity 2: Pntop 120, Pt 125, PnOpt 125, total 250; with Pi 110, Pt is 115 and the
        ' total 230.
        Pt = Pntop + PNop
        PnOpt = Pn + Pns + PNop

        LRpt.NetPrice = Wl.sPrixNet
        LRpt.NetPriceWithOption = Wl.sPrixNet + Wl.sPrixAvecOptionsNet
        LRpt.NetPriceSet = Wl.sPrixImposeNet
        LRpt.QtyOptNetUnitPrice = PnOpt
        LRpt.TotalNetPrice = CSng(Pt) * Q
    End Sub

#Region "Evénements génériques des Textbox des largeurs et hauteurs des dessins vectoriels"
    ''' <summary>
    ''' Click and GotFocus on a width editor both go through d_txtGotFocus.
    ''' </summary>
    Public Sub TxtL_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Call d_txtGotFocus(sender)
    End Sub

    ''' <summary>
    ''' Toggles the priority of this width bound (axis 0): an unranked bound gets the next Priorite
    ''' number, a ranked one goes back to 0. The measurements and the drawing are then redrawn.
    ''' </summary>
    Public Sub TxtL_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs)
        If Borne(0, QuelleBorne(0, sender.Name), 3) = 0 Then
            Priorite = Priorite + 1
            Borne(0, QuelleBorne(0, sender.Name), 3) = Priorite
        Else
            Borne(0, QuelleBorne(0, sender.Name), 3) = 0
        End If
        FrmMajDessin.AfficheMesures(PicDessin, True)
        Retrace(True, False, PicDessin, True, -1, True, AffTxtLargeur, AffTxtHauteur, True, False)
    End Sub

    Public Sub TxtL_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs)
        Call d_txtGotFocus(sender)
    End Sub

    ''' <summary>
    ''' Enter commits the width just as a focus loss would.
    ''' </summary>
    Public Sub TxtL_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        If e.KeyCode = Keys.Enter Then
            txtL_LostFocus(CType(sender, UltraWinEditors.UltraNumericEditor))
        End If
    End Sub

    Public Sub TxtL_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        ' TraitementEnCours is nonzero while values are recalculated, so only user edits set
        ' MesureLModifiee.
        If Not TraitementEnCours Then MesureLModifiee = True
    End Sub

    ''' <summary>
    ''' The flag is held at -1 while RecalculeMesures and TxtLostFocus change editor values, so
    ''' their ValueChanged events set no edit flag; it is then cleared together with
    ''' MesureLModifiee. Width is passed first and axis 0 is used.
    ''' </summary>
    Private Sub txtL_LostFocus(ByRef TxtBox As UltraWinEditors.UltraNumericEditor)
        DessinAvecCotes = True
        TraitementEnCours = -1
        FrmMajDessin.RecalculeMesures(0, TxtBox.Name, True)
        TxtLostFocus(AffTxtLargeur, AffTxtHauteur, 0)
        TraitementEnCours = 0
        MesureLModifiee = False
    End Sub

    Public Sub TxtH_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Call d_txtGotFocus(sender)
    End Sub

    ''' <summary>
    ''' Height counterpart of TxtL_DoubleClick, toggling the priority of the axis-1 bound.
    ''' </summary>
    Public Sub TxtH_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs)
        If Borne(1, QuelleBorne(1, sender.Name), 3) = 0 Then
            Priorite = Priorite + 1
            Borne(1, QuelleBorne(1, sender.Name), 3) = Priorite
        Else
            Borne(1, QuelleBorne(1, sender.Name), 3) = 0
        End If
        FrmMajDessin.AfficheMesures(PicDessin, True)
        Retrace(True, False, PicDessin, True, -1, True, AffTxtLargeur, AffTxtHauteur, True, False)
    End Sub

    Public Sub TxtH_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs)
        Call d_txtGotFocus(sender)
    End Sub

    ''' <summary>
    ''' Enter commits the height just as a focus loss would.
    ''' </summary>
    Public Sub TxtH_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        If e.KeyCode = Keys.Enter Then
            txtH_LostFocus(CType(sender, UltraWinEditors.UltraNumericEditor))
        End If
    End Sub

    Public Sub TxtH_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Skipped during recalculation, so only user edits set MesureHModifiee.
        If Not TraitementEnCours Then MesureHModifiee = True
    End Sub

    ''' <summary>
    ''' Height counterpart of txtL_LostFocus: axis 1, height editor passed first. It does not set
    ''' DessinAvecCotes.
    ''' </summary>
    Private Sub txtH_LostFocus(ByRef TxtBox As UltraWinEditors.UltraNumericEditor)
        TraitementEnCours = -1
        FrmMajDessin.RecalculeMesures(1, TxtBox.Name, True)
        TxtLostFocus(AffTxtHauteur, AffTxtLargeur, 1)
        TraitementEnCours = 0
        MesureHModifiee = False
    End Sub

#End Region
End Class
