Imports System.IO
Imports System.Data.OleDb

Partial Public Class FrmMajAffaires
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Kept by zActiveDimensions: mu is set once the labels are translated, mv, mw and mx hold the
    ''' last height, width and length state, mLargeur and mz to nd the translated labels. A member
    ''' named "my" would hide the My namespace, and with it the forms' default instances.
    ''' </summary>
    Private mu, mv, mw, mx As Boolean
    Private mLargeur, mz, na, nb, nc, nd As String

#Region "Modification de la ligne"
    ''' <summary>
    ''' A line is being added: the job's lines change, so leaving the job asks to save it.
    ''' </summary>
    Private Sub zModification()
        bModificationLignes = True
        Modification(True)
    End Sub

    ''' <summary>
    ''' Marks the current line as changed or not and switches its save tool; a changed line also
    ''' changes the job. Calls made while AfficherLigne fills the grid are ignored, it sets the
    ''' final state itself.
    ''' </summary>
    Private Sub zModification(ByVal bValeur As Boolean)
        If AffichageEnCours Then Exit Sub
        bModificationLigne = bValeur
        zModificationTB(bValeur, Onglet.Lignes)
        If bValeur Then zModification()
    End Sub

    ''' <summary>
    ''' After the tree is rebuilt no line has unsaved edits.
    ''' </summary>
    Private Sub zInitModificationFalse()
        bModificationLigne = False
        UtbLignes.Tools("id_sauver").SharedProps.Enabled = False
    End Sub
#End Region

#Region "Lecture de la ligne"
    ''' <summary>
    ''' Shows the work line of a tree node named "LIG" &amp; zFormatCleLigne. Any other node (the
    ''' summary "LIG", or the "Root" of a new job) leaves no current line and shows the drawings
    ''' strip instead of the line grid.
    ''' </summary>
    Public Sub LireLigne(ByVal NodeName As String)
        Dim Num1 As Short = -1
        Dim Num2, NumVar As Short

        NodeNameToNumero(NodeName, Num1, Num2, NumVar)
        Ligne = Nothing
        If Num1 > -1 AndAlso dsiDATA.DataTableExists(DataTableWorkLignes) Then
            Ligne = (From Wl In DataTableWorkLignes
                     Where Wl.iNumero1 = Num1 And Wl.iNumeroVar = NumVar And Wl.iNumero2 = Num2).FirstOrDefault
        End If

        FgDessin.Visible = Not dsiDATA.RecordExist(Ligne)
        SplitImg.Visible = dsiDATA.RecordExist(Ligne)

        If dsiDATA.RecordExist(Ligne) Then
            ' The prices are worked out from this line's article, or from none.
            v_LireArticle(Ligne.tReference)
            AfficherLigne()
        Else
            ClearLigne()
            zActiverTBLignes(False, False, 0, ActiverColler)
            zInitModificationFalse()
        End If
    End Sub
#End Region

#Region "Prix de la ligne"
    ''' <summary>
    ''' Prices the article at the dimensions, surcharges, exchange rate and supplier discount on
    ''' screen, and shows the gross and net prices of the line. With bMessage a grid error is
    ''' asked about; the result is True when the user keeps it (the price is then 0), so the
    ''' dimensions can be adapted.
    ''' </summary>
    Public Function AffichePrix(ByVal Article As Velox300.tbl_ArticlesRow, ByVal bMessage As Boolean) As Boolean
        Dim Prix, PrixAchat, PrixVente As Single
        Dim Dim1, Dim2 As Single
        Dim PlusValueGamme, PlusValueDecor, CoursDevise, Remise As Single

        If Not dsiDATA.RecordExist(Article) OrElse Not dsiDATA.RecordExist(Ligne) Then Return False

        Select Case Ge_Saisie_Imperiale
            Case dsiMesures.Imperiale, dsiMesures.ImperialeEtCnv
                Dim1 = d_txtNumVal(upropLignes.prop_ReadValue(Mt_Grid_Dimension1Sec, 0))
                Dim2 = d_txtNumVal(upropLignes.prop_ReadValue(Mt_Grid_Dimension2Sec, 0))
            Case Else
                Dim1 = d_txtNumVal(upropLignes.prop_ReadValue(Mt_Grid_Dimension1, 0))
                Dim2 = d_txtNumVal(upropLignes.prop_ReadValue(Mt_Grid_Dimension2, 0))
        End Select
        PlusValueGamme = d_txtNumVal(upropLignes.prop_ReadValue(Mt_Grid_PlusValueGamme, 0))
        PlusValueDecor = d_txtNumVal(upropLignes.prop_ReadValue(Mt_Grid_PlusValueDecor, 0))
        CoursDevise = Val(TxtCoursDevise.Text)
        Remise = Val(TxtRemiseGamme.Text)

        AffichePrix = CalculePrixArticle(Ligne, Prix, PrixAchat, PrixVente, Dim1, Dim2, Article, PlusValueGamme, PlusValueDecor, CoursDevise, Remise, True, bMessage)

        upropLignes.prop_DisplayValue(Mt_Grid_BrutUnitaire, 0, Prix, 0, Nothing)
        upropLignes.prop_DisplayValue(Mt_Grid_BrutAvecOptions, 0, Prix + Ligne.sPrixAvecOptions, 0, Nothing)
        upropLignes.prop_DisplayValue(Mt_Grid_BrutTotal, 0, PrixTot, 0, Nothing)
        AffichePrixNet()
    End Function

    ''' <summary>
    ''' The new quantity changes the line's totals.
    ''' </summary>
    Private Sub zQuantite()
        upropLignes.prop_DisplayValue(Mt_Grid_BrutTotal, 0, PrixTot, 0, Nothing)
        AffichePrixNet()
    End Sub

    ''' <summary>
    ''' An imposed gross price gives the imposed net price and replaces the computed totals.
    ''' </summary>
    Private Sub zPrixImpose()
        upropLignes.prop_DisplayValue(Mt_Grid_BrutTotal, 0, PrixTot, 0, Nothing)
        AffichePrixNet()
    End Sub

    ''' <summary>
    ''' Called by FrmCalculPrixImpose with the selling price it worked out.
    ''' </summary>
    Public Sub zAfficherNouveauPrixImpose(ByVal PrixImpose As Single)
        upropLignes.prop_DisplayValue(Mt_Grid_BrutImpose, 0, PrixImpose, 0, Nothing)
        zPrixImpose()
        zModification(True)
    End Sub

    ''' <summary>
    ''' A line that is not discounted keeps its gross price as net price.
    ''' </summary>
    Private Sub zNonRemise()
        AffichePrixNet()
    End Sub

    ''' <summary>
    ''' Printing after the total moves the line to the end when it is saved (SauverLigne
    ''' renumbers on this change).
    ''' </summary>
    Private Sub zImprimerApres()
        zModification(True)
    End Sub
#End Region

#Region "Article, remarque et description"
    ''' <summary>
    ''' The reference in the grid has changed: the article's values, prices and drawing are loaded
    ''' into the line.
    ''' </summary>
    Private Sub zTraiterArticle()
        zAfficheArticle()
        zActiverDesactiverZones()
    End Sub

    ''' <summary>
    ''' A remark has no range, decor or dimensions (as AfficherLigne shows it); its quantity and
    ''' prices stay.
    ''' </summary>
    Private Sub zActiverRemarque()
        If dsiDATA.RecordExist(Ligne) Then
            If upropLignes.prop_ReadValue(Mt_Grid_Remarque, 0) <> 0 Then
                upropLignes.prop_Disable(Mt_Grid_Gamme)
                upropLignes.prop_Disable(Mt_Grid_Decor)
                zActiveDimensions(False, False, False)
            Else
                If Ligne.iNumero2 = 0 Then upropLignes.prop_Enable(Mt_Grid_Gamme)
                upropLignes.prop_Enable(Mt_Grid_Decor)
                SelectionneDimensions()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Ticking "Description Depuis Article" brings back the article's description; such a line is
    ''' saved without its own label and reads it again from the article (LireFichierLignes).
    ''' </summary>
    Private Sub zDescription()
        If upropLignes.prop_ReadValue(Mt_Grid_DescriptionArticle, 0) <> 0 Then
            upropLignes.prop_DisplayValue(Mt_Grid_Description, 0, EVRALIXTrimEnd(v_LireDescription(upropLignes.prop_ReadText(Mt_Grid_Reference, 0))), 0, Nothing)
        End If
    End Sub

    ''' <summary>
    ''' A description typed by hand is no longer the article's.
    ''' </summary>
    Private Sub zDescriptionManuelle()
        upropLignes.prop_DisplayValue(Mt_Grid_DescriptionArticle, 0, False, 0, Nothing)
    End Sub

    ''' <summary>
    ''' The "..." button of the description opens the note editor on the description.
    ''' </summary>
    Private Sub zEditDescription()
        FrmEditNote.Gt_texteTitre = upropLignes.prop_ReadLabel(Mt_Grid_Description, 0)
        FrmEditNote.Gl_TexteStart = upropLignes.prop_ReadText(Mt_Grid_Description, 0)
        FrmEditNote.ShowDialog(Me)
        If Not FrmEditNote.Gb_Annule Then
            upropLignes.prop_DisplayValue(Mt_Grid_Description, 0, FrmEditNote.Gl_TexteEnd, 0, Nothing)
            zDescriptionManuelle()
        End If
        FrmEditNote.Dispose()
    End Sub
#End Region

#Region "Couper Copier Coller"
    ''' <summary>
    ''' Keeps the current line in tbl_CopieLignes of the work file: a main line with its options,
    ''' or one option. Cutting then removes them from the job, as SupprimerLigne does.
    ''' </summary>
    Private Sub zCouperCopier(ByVal bCouper As Boolean)
        Dim Numero1, NumeroVar, Numero2 As Short
        Const tCondition As String = " WHERE iNumero1=? AND iNumeroVar=? AND (iNumero2=? OR ?=0)"

        If Not dsiDATA.RecordExist(Ligne) OrElse Not zVerificationSauverLigne() Then Exit Sub

        Numero1 = Ligne.iNumero1
        NumeroVar = Ligne.iNumeroVar
        Numero2 = Ligne.iNumero2
        CollerGamme = Ligne.iGammePere
        bCollerOption = Numero2 <> 0

        DeleteAll(GcnWork, "DELETE * FROM tbl_CopieLignes", False)
        ActiverColler = zExecuteLignes("INSERT INTO tbl_CopieLignes SELECT * FROM tbl_WorkLignes" & tCondition, Numero1, NumeroVar, Numero2)

        If bCouper And ActiverColler Then
            zExecuteLignes("DELETE FROM tbl_WorkLignes" & tCondition, Numero1, NumeroVar, Numero2)
            DataTableWorkLignes = TableAdapterWorkLignes.GetData
            CalculerPrixLignes(Numero1, NumeroVar, False)
            RenumeroterLignes(False)
            ListeDesLignes()
            zModification()
            CalculPrixTotalAffaire()
            CalculPrixEcranAffaire()
            ' With no line current, a main line is pasted at once, an option once a line is picked.
            UtbLignes.Tools.Item("id_collerligne").SharedProps.Enabled = Not bCollerOption
        Else
            zActiverDesactiverZones()
        End If
    End Sub

    ''' <summary>
    ''' Runs one statement on the work file for a main line (Numero2 = 0, with its options) or one
    ''' option. Returns True when rows were touched.
    ''' </summary>
    Private Function zExecuteLignes(ByVal Sql As String, ByVal Numero1 As Short, ByVal NumeroVar As Short, ByVal Numero2 As Short) As Boolean
        Dim Cmd As New OleDbCommand(Sql, GcnWork)
        Cmd.Parameters.AddWithValue("Numero1", Numero1)
        Cmd.Parameters.AddWithValue("NumeroVar", NumeroVar)
        Cmd.Parameters.AddWithValue("Numero2", Numero2)
        Cmd.Parameters.AddWithValue("Numero2Bis", Numero2)
        If GcnWork.State <> ConnectionState.Open Then GcnWork.Open()
        zExecuteLignes = Cmd.ExecuteNonQuery() > 0
        dsiDATA.CloseConnection(GcnWork)
    End Function

    ''' <summary>
    ''' Pastes the lines kept by zCouperCopier: a main line comes back at the end of the job with
    ''' its options, an option goes last under the current main line. The pasted line is shown and
    ''' flagged as modified, so the SauverLigne that follows saves and prices it.
    ''' </summary>
    Private Sub Coller()
        Dim Numero1, NumeroVar, Numero2 As Short
        Dim Ordre As Integer
        Dim Wl As DF_Travail.tbl_WorkLignesRow

        If Not ActiverColler Then Exit Sub
        v_OpenDataTableCopieLignes()
        If Not dsiDATA.DataTableExists(DataTableCopieLignes) OrElse DataTableCopieLignes.Rows.Count = 0 Then Exit Sub

        If bCollerOption Then
            If Not dsiDATA.RecordExist(Ligne) Then Exit Sub
            Numero1 = Ligne.iNumero1
            NumeroVar = Ligne.iNumeroVar
            Numero2 = lig_TrouverNumero2LePlusGrand(Numero1, NumeroVar) + 1
            Ordre = lig_TrouverOrdreSaisieSuivant(lig_TrouverOrdreSaisieLePlusGrand(Numero1, NumeroVar))
        Else
            Numero1 = lig_TrouverNumero1LePlusGrand() + 1
            Ordre = lig_TrouverOrdreSaisieLePlusGrand() + 100
        End If

        For Each Copie As DataRow In DataTableCopieLignes.Select(String.Empty, "lOrdreSaisie ASC")
            Wl = DataTableWorkLignes.Newtbl_WorkLignesRow
            For Each Col As DataColumn In DataTableCopieLignes.Columns
                If Col.ColumnName <> "lCompteur" AndAlso DataTableWorkLignes.Columns.Contains(Col.ColumnName) Then Wl(Col.ColumnName) = Copie(Col)
            Next
            Wl.iNumero1 = Numero1
            Wl.iNumeroVar = NumeroVar
            If bCollerOption Then Wl.iNumero2 = Numero2
            Wl.lOrdreSaisie = Ordre
            Ordre += 1
            DataTableWorkLignes.Addtbl_WorkLignesRow(Wl)
        Next
        UpdateWorkLignes(DataTableWorkLignes, TableAdapterWorkLignes, DataRowState.Added)

        RenumeroterLignes(True)
        ListeDesLignes()
        ActiverLigne(Numero1, NumeroVar, Numero2)
        zModification(True)
    End Sub
#End Region

#Region "Menu"
    ''' <summary>
    ''' The id_menu tool opens the menu of data, options and information screens.
    ''' </summary>
    Private Sub ShowMenu()
        FrmMenu.ShowDialog(Me)
        FrmMenu.Dispose()
        upropAffaire.prop_Combo_ChangeList(Gt_Grid_Document, 0, zListeDocuments)
    End Sub
#End Region

#Region "Bande des dessins"
    ''' <summary>
    ''' Fills the drawings strip shown on the summary node: one cell per line with a drawing, in
    ''' entry order. Each drawing is rendered once into the temp folder; MdicImgRapport keeps its
    ''' file and MdicToolTip the line's number and label, both by line counter.
    ''' </summary>
    Private Sub VLX_SHOW()
        Dim iCellule As Integer
        Dim Vignette As Bitmap
        Dim tFichier As String
        Dim binCourant() As Byte = Nothing

        MdicImgRapport = New Dictionary(Of Integer, String)
        MdicToolTip = New Dictionary(Of String, String)
        FgDessin.Rows.Count = 0
        If MPicVLX IsNot Nothing Then MPicVLX.Visible = False
        If Not dsiDATA.DataTableExists(DataTableWorkLignes) Then Exit Sub

        If File.Exists(GtFichierVLX) Then binCourant = File.ReadAllBytes(GtFichierVLX)
        For Each Wl As DF_Travail.tbl_WorkLignesRow In (From w In DataTableWorkLignes Where Not w.IsbinVLXNull Order By w.lOrdreSaisie).ToList
            Vignette = UnDessin(Wl, False, 3, 3, 0)
            If Vignette IsNot Nothing Then
                tFichier = GtCheminTmp & "Vignette" & Wl.lCompteur & ".png"
                ' Through a stream, so the file name goes the way of the other files (MONO_IOMAP).
                Using Flux As New FileStream(tFichier, FileMode.Create)
                    Vignette.Save(Flux, System.Drawing.Imaging.ImageFormat.Png)
                End Using
                Vignette.Dispose()
                MdicImgRapport(Wl.lCompteur) = tFichier
                MdicToolTip(CStr(Wl.lCompteur)) = Wl.iNumero1 & If(Wl.iNumeroVar > 0, " ( " & Wl.iNumeroVar & " )", "") & " " & EVRALIXTrimEnd(Wl.mLibelle)
                If iCellule Mod FgDessin.Cols.Count = 0 Then FgDessin.Rows.Count += 1
                FgDessin(iCellule \ FgDessin.Cols.Count, iCellule Mod FgDessin.Cols.Count) = Wl.lCompteur
                iCellule += 1
            End If
        Next
        ' UnDessin wrote each drawing in the shared file: the current line's drawing goes back.
        If binCourant IsNot Nothing Then
            File.WriteAllBytes(GtFichierVLX, binCourant)
        ElseIf File.Exists(GtFichierVLX) Then
            File.Delete(GtFichierVLX)
        End If
        FgDessin_Resize(FgDessin, EventArgs.Empty)
    End Sub

    ''' <summary>
    ''' Square cells sharing the strip's width.
    ''' </summary>
    Private Sub FgDessin_Resize(ByVal sender As Object, ByVal e As EventArgs) Handles FgDessin.Resize
        Dim iTaille As Integer = Math.Max(20, FgDessin.ClientSize.Width \ FgDessin.Cols.Count)
        For i As Integer = 0 To FgDessin.Cols.Count - 1
            FgDessin.Cols(i).Width = iTaille
        Next
        For i As Integer = 0 To FgDessin.Rows.Count - 1
            FgDessin.Rows(i).Height = iTaille
        Next
    End Sub

    Private Sub FgDessin_OwnerDrawCell(ByVal sender As Object, ByVal e As C1.Win.C1FlexGrid.OwnerDrawCellEventArgs) Handles FgDessin.OwnerDrawCell
        Dim tFichier As String = Nothing
        Dim Zone As Rectangle
        Dim Echelle As Single

        If MdicImgRapport Is Nothing OrElse Not IsNumeric(FgDessin(e.Row, e.Col)) Then Exit Sub
        If Not MdicImgRapport.TryGetValue(CInt(FgDessin(e.Row, e.Col)), tFichier) OrElse Not File.Exists(tFichier) Then Exit Sub

        e.DrawCell(C1.Win.C1FlexGrid.DrawCellFlags.Background Or C1.Win.C1FlexGrid.DrawCellFlags.Border)
        Using Vignette As Image = Image.FromStream(New MemoryStream(File.ReadAllBytes(tFichier)))
            ' The drawing keeps its proportions, centred in the cell.
            Zone = Rectangle.Inflate(e.Bounds, -2, -2)
            Echelle = Math.Min(Zone.Width / Vignette.Width, Zone.Height / Vignette.Height)
            e.Graphics.DrawImage(Vignette, CInt(Zone.X + (Zone.Width - Vignette.Width * Echelle) / 2), CInt(Zone.Y + (Zone.Height - Vignette.Height * Echelle) / 2), Vignette.Width * Echelle, Vignette.Height * Echelle)
        End Using
        e.Handled = True
    End Sub

    ''' <summary>
    ''' The drawing under the mouse is shown in MPicVLX laid over its cell, with the line's number
    ''' and label as tooltip; the PicVLX handlers highlight it and open its line.
    ''' </summary>
    Private Sub FgDessin_MouseEnterCell(ByVal sender As Object, ByVal e As C1.Win.C1FlexGrid.RowColEventArgs) Handles FgDessin.MouseEnterCell
        Dim tFichier As String = Nothing
        Dim tTexte As String = Nothing

        If MdicImgRapport Is Nothing OrElse Not IsNumeric(FgDessin(e.Row, e.Col)) Then Exit Sub
        If Not MdicImgRapport.TryGetValue(CInt(FgDessin(e.Row, e.Col)), tFichier) OrElse Not File.Exists(tFichier) Then Exit Sub

        If MPicVLX Is Nothing Then
            MPicVLX = New PictureBox With {.SizeMode = PictureBoxSizeMode.Zoom, .BackColor = SystemColors.Window}
            AddHandler MPicVLX.Click, AddressOf PicVLX_Click
            AddHandler MPicVLX.MouseEnter, AddressOf PicVLX_MouseEnter
            AddHandler MPicVLX.MouseLeave, AddressOf PicVLX_MouseLeave
            FgDessin.Controls.Add(MPicVLX)
        End If
        If MPicVLX.Image IsNot Nothing Then MPicVLX.Image.Dispose()
        MPicVLX.Image = Image.FromStream(New MemoryStream(File.ReadAllBytes(tFichier)))
        MPicVLX.Tag = CInt(FgDessin(e.Row, e.Col))
        MPicVLX.Bounds = FgDessin.GetCellRect(e.Row, e.Col)
        MdicToolTip.TryGetValue(CStr(MPicVLX.Tag), tTexte)
        ToolTip.SetToolTip(MPicVLX, tTexte)
        MPicVLX.Visible = True
    End Sub

    ''' <summary>
    ''' Leaving a cell for anything but its MPicVLX takes the picture away.
    ''' </summary>
    Private Sub FgDessin_MouseLeaveCell(ByVal sender As Object, ByVal e As C1.Win.C1FlexGrid.RowColEventArgs) Handles FgDessin.MouseLeaveCell
        If MPicVLX IsNot Nothing AndAlso Not MPicVLX.ClientRectangle.Contains(MPicVLX.PointToClient(Control.MousePosition)) Then
            MPicVLX.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' A click on a drawing opens its line.
    ''' </summary>
    Private Sub FgDessin_MouseClick(ByVal sender As Object, ByVal e As MouseEventArgs) Handles FgDessin.MouseClick
        If FgDessin.MouseRow >= 0 AndAlso FgDessin.MouseCol >= 0 AndAlso IsNumeric(FgDessin(FgDessin.MouseRow, FgDessin.MouseCol)) Then
            ResumeImgClick(CInt(FgDessin(FgDessin.MouseRow, FgDessin.MouseCol)))
        End If
    End Sub
#End Region

End Class
