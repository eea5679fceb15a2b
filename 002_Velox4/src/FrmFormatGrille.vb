' Edits one named grid-import format at a time. The toolbar combo picks the name,
' v_LireFormatGrille loads the shared GformatGrille record, AfficheFormat copies it onto the
' controls, and SauverFormat writes the controls back through TableAdapterFormatGrilles. BtnOk and
' the "id_annuler" tool both act as an unsaved-changes flag: edits turn them on, while loading and
' saving turn them off. Load must fill the combos before Shown runs ComboCloseUp, because
' CboImport is only assigned in InitCbo.
Imports Velox300
Public Class FrmFormatGrille

#Region "Declarations"
    ''' <summary>
    ''' Assigned in InitCbo from the toolbar tool "id_cbo", so it is Nothing until Load has run.
    ''' </summary>
    Private CboImport As Infragistics.Win.UltraWinToolbars.ComboBoxTool
#End Region

	''' <summary>
	''' Does nothing when no record exists, so the controls keep the previous format's values. Grid
	''' rows 1 to 3 are dimensions, price outside the grid and grid price. Column 1 holds the column
	''' number and column 2 the line number. Direction 0 checks column 3 and direction 1 checks
	''' column 4.
	''' </summary>
	Private Sub AfficheFormat()
		If dsiDATA.RecordExist(GformatGrille) Then
			ChkImportDim.Checked = GformatGrille.bImportDim
			ChkImportPrix.Checked = GformatGrille.bImportPrix
			FgCel(1, 1) = GformatGrille.iColDim
			FgCel(1, 2) = GformatGrille.iLigDim
			FgCel(2, 1) = GformatGrille.iColPrix
			FgCel(2, 2) = GformatGrille.iLigPrix
			FgCel(3, 1) = GformatGrille.iColGrille
			FgCel(3, 2) = GformatGrille.iLigGrille
            ' Clears the old format's directions first, so that a direction value other than 0 or
            ' 1 leaves both boxes unchecked.
            ClearCheck()
            Select Case GformatGrille.iSensDim
                Case 0
                    FgCel.SetCellCheck(1, 3, C1.Win.C1FlexGrid.CheckEnum.Checked)
                Case 1
                    FgCel.SetCellCheck(1, 4, C1.Win.C1FlexGrid.CheckEnum.Checked)
            End Select
            Select Case GformatGrille.iSensPrix
                Case 0
                    FgCel.SetCellCheck(2, 3, C1.Win.C1FlexGrid.CheckEnum.Checked)
                Case 1
                    FgCel.SetCellCheck(2, 4, C1.Win.C1FlexGrid.CheckEnum.Checked)
            End Select
			d_lstSetListIndex(CboSeparateur, GformatGrille.iSepar)
			d_lstSetListIndex(CboFinLine, GformatGrille.iFinLigne)
			d_lstSetListIndex(CboEncadrement, GformatGrille.iCadrage)
		End If
	End Sub

	''' <summary>
	''' Re-reads the record by the combo's current name so that Update overwrites that stored row.
	''' If no record exists, nothing is saved and BtnOk stays enabled.
	''' </summary>
	Private Sub SauverFormat()
		v_LireFormatGrille(CboImport.Text)
		If dsiDATA.RecordExist(GformatGrille) Then
			GformatGrille.bImportDim = ChkImportDim.Checked
			GformatGrille.bImportPrix = ChkImportPrix.Checked
			GformatGrille.iColDim = FgCel.Item(1, 1)
			GformatGrille.iLigDim = FgCel.Item(1, 2)
			GformatGrille.iColPrix = FgCel.Item(2, 1)
			GformatGrille.iLigPrix = FgCel.Item(2, 2)
			GformatGrille.iColGrille = FgCel.Item(3, 1)
			GformatGrille.iLigGrille = FgCel.Item(3, 2)
            ' A cell check of 1 means checked. Any other state, including neither box checked,
            ' saves direction 1.
            If FgCel.GetCellCheck(1, 3) = 1 Then
                GformatGrille.iSensDim = 0
            Else
                GformatGrille.iSensDim = 1
            End If
            If FgCel.GetCellCheck(2, 3) = 1 Then
                GformatGrille.iSensPrix = 0
            Else
                GformatGrille.iSensPrix = 1
            End If
            ' SelectedIndex -1 means no choice, so 0 is stored. 0 matches none of the values,
            ' which start at 1, that InitCbo adds.
            If CboSeparateur.SelectedIndex <> -1 Then
                GformatGrille.iSepar = CboSeparateur.Value
            Else
                GformatGrille.iSepar = 0
            End If
            If CboFinLine.SelectedIndex <> -1 Then
                GformatGrille.iFinLigne = CboFinLine.Value
            Else
                GformatGrille.iFinLigne = 0
            End If
            If CboEncadrement.SelectedIndex <> -1 Then
                GformatGrille.iCadrage = CboEncadrement.Value
            Else
                GformatGrille.iCadrage = 0
            End If
            TableAdapterFormatGrilles.Update(GformatGrille)
            BtnOk.Enabled = False
        End If
	End Sub

	''' <summary>
	''' Runs on Shown and whenever the toolbar dropdown closes, so each pick reloads and redisplays
	''' the chosen format.
	''' </summary>
	Private Sub ComboCloseUp()
		v_LireFormatGrille(CboImport.Text)
		AfficheFormat()
		' The comparison is case-sensitive after trimming. The CHACAL format is displayed but
		' every editing control is locked.
		If CboImport.Text.Trim.Equals("CHACAL") Then
			GrpOption.Enabled = False
			GrpCellule.Enabled = False
			CboSeparateur.Enabled = False
			CboFinLine.Enabled = False
			CboEncadrement.Enabled = False
		Else
			GrpOption.Enabled = True
			GrpCellule.Enabled = True
			CboSeparateur.Enabled = True
			CboFinLine.Enabled = True
			CboEncadrement.Enabled = True
		End If
		' Resets the flags after AfficheFormat, because filling the checkboxes and combos raises
		' their change handlers, which set these flags.
		BtnOk.Enabled = False
		Utb.Tools.Item("id_annuler").SharedProps.Enabled = False
	End Sub

	Private Sub Utb_AfterToolCloseup(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolDropdownEventArgs) Handles Utb.AfterToolCloseup
		ComboCloseUp()
		BtnFermer.Focus()
	End Sub

	Private Sub Utb_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles Utb.ToolClick
        ' Only the cancel tool is handled. It redisplays the in-memory record, which is the last
        ' one loaded or saved.
        Select Case e.Tool.Key
            Case "id_annuler"
                AfficheFormat()
                BtnOk.Enabled = False
                Utb.Tools.Item("id_annuler").SharedProps.Enabled = False
        End Select
	End Sub


#Region "FormEvents"

	Private Sub BtnOk_Click(sender As System.Object, e As System.EventArgs) Handles BtnOk.Click
		SauverFormat()
	End Sub

	Private Sub FrmFormatGrille_Shown(sender As Object, e As System.EventArgs) Handles MyBase.Shown
		ComboCloseUp()
	End Sub

	Private Sub FrmFormatGrille_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
		d_FrmModalLoad(Me)
		Icon = FrmMajAffaires.Icon
		FgCel.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.Office2007Silver
		InitTrad()
		InitCbo()
	End Sub

    Private Sub FrmFormatGrille_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Only asks when there are unsaved changes. Yes saves and closes, No closes, and Cancel
        ' keeps the form open.
        If BtnOk.Enabled Then
            Select Case d_Message(d_TraduitTexte("ModificationsNonSauvees!Sauver?"), "", Msg_Icons.Question, Msg_Buttons.YesNoCancel, Msg_DefaultButtons.Default_Button1, Msg_Style.Application)
                Case DialogResult.Yes
                    SauverFormat()
                Case DialogResult.No
                    e.Cancel = False
                Case DialogResult.Cancel
                    e.Cancel = True
            End Select
        End If
        ' Modal unload only happens when the close actually proceeds.
        If Not e.Cancel Then d_FrmModalUnLoad(Me)
    End Sub

#End Region

#Region "PrivateMethods"

	''' <summary>
	''' Labels the three grid rows and titles the column and line number columns, then starts with
	''' no direction checked.
	''' </summary>
	Private Sub InitTrad()
		FgCel.Item(1, 0) = d_TraduitTexte("DimensionsGrille")
		FgCel.Item(2, 0) = d_TraduitTexte("PrixHorsGrille")
		FgCel.Item(3, 0) = d_TraduitTexte("PrixGrille")
		FgCel.Cols(1).Caption = d_TraduitTexte("C")
		FgCel.Cols(2).Caption = d_TraduitTexte("L")
        ClearCheck()
	End Sub

	''' <summary>
	''' Selecting index 0 makes CHACAL the format shown first, so the form opens with editing
	''' locked.
	''' </summary>
	Private Sub InitCbo()
		CboImport = CType(Utb.Tools("id_cbo"), Infragistics.Win.UltraWinToolbars.ComboBoxTool)
		CboImport.ValueList.ValueListItems.Add("CHACAL", "CHACAL")
		CboImport.ValueList.ValueListItems.Add("EXCEL", "EXCEL")
		CboImport.ValueList.ValueListItems.Add("1", "1")
		CboImport.ValueList.ValueListItems.Add("2", "2")
		CboImport.ValueList.ValueListItems.Add("3", "3")
		CboSeparateur.ValueList.ValueListItems.Add(1, " ")
		CboSeparateur.ValueList.ValueListItems.Add(2, ";")
		CboSeparateur.ValueList.ValueListItems.Add(3, ",")
		CboSeparateur.ValueList.ValueListItems.Add(4, "Tab")
		CboFinLine.ValueList.ValueListItems.Add(1, "CR LF")
		CboFinLine.ValueList.ValueListItems.Add(2, "CR")
		CboEncadrement.ValueList.ValueListItems.Add(1, " ")
		' Chr(34) is the double-quote character.
		CboEncadrement.ValueList.ValueListItems.Add(2, Chr(34))
		CboEncadrement.ValueList.ValueListItems.Add(3, "'")
		CboImport.SelectedIndex = 0
	End Sub

    Private Sub ClearCheck()
        ' Starts at 1 to skip the header row, which holds column captions.
        For iLig = 1 To FgCel.Rows.Count - 1
            FgCel.SetCellCheck(iLig, 3, C1.Win.C1FlexGrid.CheckEnum.Unchecked)
            FgCel.SetCellCheck(iLig, 4, C1.Win.C1FlexGrid.CheckEnum.Unchecked)
        Next
    End Sub
#End Region

#Region "ControlsEvents"

    ''' <summary>
    ''' Keeps columns 3 and 4 mutually exclusive. Checking one unchecks the other, and unchecking
    ''' one checks the other, so after an edit each row has exactly one direction. For example,
    ''' unchecking column 3 (state 2) checks column 4. Any cell edit marks the format as changed.
    ''' </summary>
    Private Sub FgCel_AfterEdit(sender As System.Object, e As C1.Win.C1FlexGrid.RowColEventArgs) Handles FgCel.AfterEdit
        Select Case e.Col
            Case 3
                If FgCel.GetCellCheck(e.Row, 3) = 1 Then FgCel.SetCellCheck(e.Row, 4, C1.Win.C1FlexGrid.CheckEnum.Unchecked)
                If FgCel.GetCellCheck(e.Row, 3) = 2 Then FgCel.SetCellCheck(e.Row, 4, C1.Win.C1FlexGrid.CheckEnum.Checked)
            Case 4
                If FgCel.GetCellCheck(e.Row, 4) = 1 Then FgCel.SetCellCheck(e.Row, 3, C1.Win.C1FlexGrid.CheckEnum.Unchecked)
                If FgCel.GetCellCheck(e.Row, 4) = 2 Then FgCel.SetCellCheck(e.Row, 3, C1.Win.C1FlexGrid.CheckEnum.Checked)
        End Select
        BtnOk.Enabled = True
        Utb.Tools.Item("id_annuler").SharedProps.Enabled = True
	End Sub

    Private Sub FgCel_BeforeEdit(sender As System.Object, e As C1.Win.C1FlexGrid.RowColEventArgs) Handles FgCel.BeforeEdit
         ' The grid price row has no stored direction, so its direction cells cannot be edited.
         If e.Row = 3 And (e.Col = 3 Or e.Col = 4) Then e.Cancel = True
	End Sub


    'Related a l'afichage de la check de prix de vente
    Private Sub FgCel_Paint(sender As Object, e As System.Windows.Forms.PaintEventArgs) Handles FgCel.Paint
        ' Runs after the grid paints and covers both direction cells of row 3 with white and a
        ' cross image placed one third across. This hides checkboxes that BeforeEdit already makes
        ' uneditable.
        With e.Graphics
            Dim Cellule As RectangleF = CType(FgCel.GetCellRect(3, 3, False), RectangleF)
            .FillRectangle(Brushes.White, Cellule)
            .DrawImage(Iml.Images.Item("Cross.ico"), Cellule.X + Cellule.Width / 3, Cellule.Y)
            Cellule = CType(FgCel.GetCellRect(3, 4, False), RectangleF)
            .FillRectangle(Brushes.White, Cellule)
            .DrawImage(Iml.Images.Item("Cross.ico"), Cellule.X + Cellule.Width / 3, Cellule.Y)
        End With
	End Sub
	''' <summary>
	''' Either import checkbox marks the format as changed.
	''' </summary>
	Private Sub Chk_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles ChkImportDim.CheckedChanged, ChkImportPrix.CheckedChanged
		BtnOk.Enabled = True
		Utb.Tools.Item("id_annuler").SharedProps.Enabled = True
	End Sub

	''' <summary>
	''' A change in any of the three combos marks the format as changed, including changes made by
	''' AfficheFormat itself.
	''' </summary>
	Private Sub AllCbo_ValueChanged(sender As System.Object, e As System.EventArgs) Handles CboEncadrement.ValueChanged, CboFinLine.ValueChanged, CboSeparateur.ValueChanged
		BtnOk.Enabled = True
		Utb.Tools.Item("id_annuler").SharedProps.Enabled = True
	End Sub

#End Region

End Class
