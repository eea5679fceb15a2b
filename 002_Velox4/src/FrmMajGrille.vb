' Edits a grid of prices held as text: values are separated by semicolons, and each row ends with
' a carriage return. Before the form opens, the shared MtGrille, MtFormatImport and
' MtFichierImport pass in the grid text, import format and file name. Loading builds the grid from
' them and from the start and step values in FrmMajArticles.FgInitGrille. Toolbar clicks open or
' import a file, run a two-click linear interpolation over a rectangle, cancel, or call zOk, which
' writes the grid text back to FrmMajArticles. bModification tracks unsaved edits so closing can
' offer to save, and a completed close clears the shared strings.
Imports Infragistics.Win.UltraWinToolbars
Imports C1.Win.C1FlexGrid

Public Class FrmMajGrille
    ''' <summary>
    ''' Corner-picking state: 0 idle, 1 waiting for the top-left cell, 2 waiting for the
    ''' bottom-right cell; set by zCalculer and advanced in AfterRowColChange.
    ''' </summary>
    Dim Interpolation As Byte
    ''' <summary>
    ''' Copied from the computed grid size in TraiterGrille; zOk uses them to know how many cells to
    ''' write back.
    ''' </summary>
    Dim NombreLignes As Short, NombreColonnes As Short
    Dim InterpolationFinCol As Short, InterpolationFinRow As Short
    Dim InterpolationDebutCol As Short, InterpolationDebutRow As Short
    ''' <summary>
    ''' True once any edit, interpolation, import or file choice happens; AnnuleSortie asks to save
    ''' only while this is set.
    ''' </summary>
    Dim bModification As Boolean
    ''' <summary>
    ''' Set only in Shown, so cell edits made while the form is still loading do not resize columns.
    ''' </summary>
    Dim MbLoad As Boolean
    ''' <summary>
    ''' Shared, so the caller sets them before showing the form; FormClosing empties them after a
    ''' completed close.
    ''' </summary>
    Public Shared MtGrille As String
    Public Shared MtFormatImport As String
    Public Shared MtFichierImport As String
    ''' <summary>
    ''' Panel texts saved by zCalculer and put back once the second corner is picked.
    ''' </summary>
    Dim tFichier As String
    Dim tFormat As String
    Dim MCboFormat As ComboBoxTool
    ''' <summary>
    ''' Fills the format list and selects the entry whose text equals MtFormatImport; with no match
    ''' the selection stays at -1.
    ''' </summary>
    Private Sub InitCboFormat()
        MCboFormat = CType(Utb.Tools("id_cboformat"), ComboBoxTool)
        MCboFormat.ValueList.ValueListItems.Add("CHACAL", "CHACAL")
        MCboFormat.ValueList.ValueListItems.Add("EXCEL", "EXCEL")
        MCboFormat.ValueList.ValueListItems.Add("1", "1")
        MCboFormat.ValueList.ValueListItems.Add("2", "2")
        MCboFormat.ValueList.ValueListItems.Add("3", "3")
        MCboFormat.SelectedIndex = -1
        Dim i As Integer
        For i = 0 To MCboFormat.ValueList.ValueListItems.Count - 1
            If MCboFormat.ValueList.ValueListItems.Item(i).DisplayText.Trim.Equals(MtFormatImport) Then
                MCboFormat.SelectedIndex = i
            End If
        Next
    End Sub

    Private Sub InitUsb()
        Usb.Panels.Item("id_format").Text = MtFormatImport
        Usb.Panels.Item("id_Fichier").Text = MtFichierImport
    End Sub

    Private Sub zAnnuler()
        Me.Close()
    End Sub

    ''' <summary>
    ''' Enables OK only on the first change, so repeated edits do not re-touch the toolbar.
    ''' </summary>
    Private Sub Modification()
        If bModification = False Then
            bModification = True
            Utb.Tools("id_ok").SharedProps.Enabled = True
        End If
    End Sub

    Public Sub TraiterGrille()
        Dim ValeurPrix As String = String.Empty
        Dim ValeurLigne As String = String.Empty
        Dim i As Short
        Dim Colonne As Integer, NLigne As Integer
        Dim j As Short
        Dim IncLignePrix As Short
        Dim IncColonnePrix As Short
        Dim InstrResult1 As Short = 1

        ' Sizes come back through GiNbrLig and GiNbrCol; the extra row and column added below hold
        ' the headers.
        Call v_mod_Grilles.CalculeDimensionsGrille(GiNbrLig, GiNbrCol)
        NombreLignes = GiNbrLig
        NombreColonnes = GiNbrCol

        With FrmMajArticles
            Colonne = .FgInitGrille.Item(1, 1)   'PREMIER NOMBRE DE COLONNE DE LA GRILLE
            IncColonnePrix = .FgInitGrille.Item(1, 3)  'PAS ENTRE 2 LIGNES = NOMBRE SAUTS
            NLigne = .FgInitGrille.Item(2, 1)   'PREMIER NOMBRE DE LIGNE
            IncLignePrix = .FgInitGrille.Item(2, 3)   'PAS ENTRE 2 LIGNES DE LA GRILLE
        End With
        With FgGrille
            .Rows.Count = CInt(GiNbrLig + 1)
            .Cols.Count = CInt(GiNbrCol + 1)
            For j = 1 To NombreColonnes
                .Cols.Item(j).DataType = GetType(System.Single)
                ' Header values step linearly, e.g. first 100 and step 50 give 100, 150, 200 for
                ' columns 1 to 3.
                .Item(0, j) = Colonne + (j - 1) * IncColonnePrix
                .Cols.Item(j).Format = "#,##0.00"
            Next j
        End With
        ' DECOMPOSITION DU CONTENU DE LA GRILLE
        ValeurLigne = MtGrille
        If Not String.IsNullOrEmpty(ValeurLigne) Then
            For i = 1 To GiNbrLig
                FgGrille.Item(i, 0) = NLigne + (i - 1) * IncLignePrix
                ' All values but the last in a row end with ";", so they are read here and the
                ' last one is read up to vbCr.
                Dim llong As Short = CShort(GiNbrCol - 1)
                For j = 1 To llong
                    ' A field is taken only while a ";" lies before the next vbCr, so a short row
                    ' never takes values from the next line; if no vbCr remains, InStr returns 0
                    ' and nothing is read.
                    If InStr(InstrResult1, ValeurLigne, ";", CompareMethod.Binary) < InStr(InstrResult1, ValeurLigne, vbCr, CompareMethod.Binary) And InStr(InstrResult1, ValeurLigne, ";", CompareMethod.Binary) > 0 Then
                        ValeurPrix = Mid$(ValeurLigne, InstrResult1, InStr(InstrResult1, ValeurLigne, ";", CompareMethod.Binary) - InstrResult1)
                        FgGrille.Item(i, j) = ValeurPrix
                        InstrResult1 = InStr(InstrResult1, ValeurLigne, ";", CompareMethod.Binary) + 1
                    End If
                Next j
                ' After the loop, j equals GiNbrCol, so the text up to the carriage return fills
                ' the last column. For example, "10;20;30" followed by vbCr with 3 columns gives
                ' 10, 20, 30, and InstrResult1 moves past the vbCr to the next row.
                If InStr(InstrResult1, ValeurLigne, vbCr, CompareMethod.Binary) > 0 Then
                    ValeurPrix = Mid$(ValeurLigne, InstrResult1, InStr(InstrResult1, ValeurLigne, vbCr, CompareMethod.Binary) - InstrResult1)
                    FgGrille.Item(i, j) = ValeurPrix
                    InstrResult1 = InStr(InstrResult1, ValeurLigne, vbCr, CompareMethod.Binary) + 1
                End If
            Next i
        Else
            ' With no grid text, every cell gets ValeurPrix, which is still empty, so only the
            ' headers are filled.
            For i = 1 To GiNbrLig
                FgGrille.Item(i, 0) = NLigne + (i - 1) * IncLignePrix
                For j = 1 To GiNbrCol
                    FgGrille.Item(i, j) = ValeurPrix
                Next j
            Next i
        End If

        Me.FgGrille.AutoSizeCols()

        ' Filling the grid is not a user change, so OK starts disabled.
        bModification = False
        Utb.Tools("id_ok").SharedProps.Enabled = False

    End Sub

    Private Sub TraiterInterpolation()
        Dim Reponse As MsgBoxResult
        Reponse = d_Message(d_TraduitTexte("ConfirmerInterpollation?"), "", Msg_Icons.Question, Msg_Buttons.YesNo, Msg_DefaultButtons.Default_Button2, Msg_Style.Application)
        If Reponse = vbYes Then
            Call d_DebutAttente(False)
            FgGrille.BeginUpdate()
            Dim CelluleRowDeb As Short = InterpolationDebutRow
            Dim CelluleRowFin As Short = InterpolationFinRow
            Dim CelluleColDeb As Short = InterpolationDebutCol
            Dim CelluleColFin As Short = InterpolationFinCol
            ' Nothing is filled unless the second corner lies right of or below the first.
            If CelluleColFin > CelluleColDeb Or CelluleRowFin > CelluleRowDeb Then
                ' The four corners: top-left, top-right, bottom-left and bottom-right of the
                ' chosen rectangle.
                Dim ColDeb As Single = d_txtNumVal(CStr(FgGrille.Item(CelluleRowDeb, CelluleColDeb)))
                Dim ColFin As Single = d_txtNumVal(CStr(FgGrille.Item(CelluleRowDeb, CelluleColFin)))
                Dim LigneDeb As Single = d_txtNumVal(CStr(FgGrille.Item(CelluleRowFin, CelluleColDeb)))
                Dim LigneFin As Single = d_txtNumVal(CStr(FgGrille.Item(CelluleRowFin, CelluleColFin)))
                ' The left and right edge columns are filled first, because the row pass below
                ' reads them as its end points; the check also avoids dividing by a zero row span.
                If CelluleRowDeb <> CelluleRowFin Then
                    For CelluleRow = CelluleRowDeb To CelluleRowFin
                        ' Linear step between the top and bottom values, e.g. 10 at row 1 and 20
                        ' at row 3 gives 15 at row 2.
                        FgGrille.Item(CelluleRow, CelluleColDeb) = System.Math.Round(ColDeb + (CelluleRow - CelluleRowDeb) * (LigneDeb - ColDeb) / (CelluleRowFin - CelluleRowDeb), 2)
                    Next
                End If
                If CelluleRowDeb <> CelluleRowFin Then
                    For CelluleRow = CelluleRowDeb To CelluleRowFin
                        FgGrille.Item(CelluleRow, CelluleColFin) = System.Math.Round(ColFin + (CelluleRow - CelluleRowDeb) * (LigneFin - ColFin) / (CelluleRowFin - CelluleRowDeb), 2)
                    Next
                End If
                Dim ColInter As Single
                Dim LigneInter As Single

                ' Each row is then filled between its left and right values, e.g. 10 and 40 across
                ' columns 1 to 4 give 20 and 30; the interior cells are stored as "0.00" text.
                For CelluleRow = CelluleRowDeb To CelluleRowFin
                    ColInter = d_txtNumVal(CStr(FgGrille.Item(CelluleRow, CelluleColDeb)))
                    LigneInter = d_txtNumVal(CStr(FgGrille.Item(CelluleRow, CelluleColFin)))
                    For Cellule As Short = CelluleColDeb + 1 To CelluleColFin - 1
                        FgGrille.Item(CelluleRow, Cellule) = Format(System.Math.Round(ColInter + (Cellule - CelluleColDeb) * (LigneInter - ColInter) / (CelluleColFin - CelluleColDeb), 2), "0.00")
                    Next
                Next

            End If
            FgGrille.Redraw = True
            FgGrille.AutoSizeCols()
            FgGrille.EndUpdate()
            ' Marks the grid changed even when the rectangle check filled nothing.
            Call Modification()
            Call d_FinAttente()
        End If
    End Sub

    Private Sub zCalculer()
        ' Interpolation is held at 0 while the current cell is moved to 0,0, so AfterRowColChange
        ' does not take that move as the first corner.
        Interpolation = 0
        FgGrille.Col = 0
        FgGrille.Row = 0
        Interpolation = 1

        tFormat = Usb.Panels.Item("id_format").Text
        tFichier = Usb.Panels.Item("id_fichier").Text

        ' Until the second corner is picked the file panel is empty, so zImporter opens the file
        ' dialog first, and zOk saves an empty file name.
        Usb.Panels.Item("id_fichier").Text = String.Empty
        Usb.Panels.Item("id_format").Text = d_TraduitTexte("Etape 1:") & " " & d_TraduitTexte("SelectionnerCoinSuperieurGauche")

    End Sub

    Private Sub zOuvrir()
        ' Static locals keep the last folder and the translated filters between calls, so the
        ' filters are built only once.
        Static RepertoirePrecedent As String
        Static FiltreTous As String, FiltreTextes As String, FiltreCsv As String
        Static FiltresInitialises As Boolean
        If FiltresInitialises = False Then
            FiltresInitialises = True
            FiltreTous = d_TraduitTexte("Tous les fichiers") & " (*.*)"
            FiltreTextes = d_TraduitTexte("Fichiers TEXTES") & " (*.TXT)"
            FiltreCsv = d_TraduitTexte("Fichiers TEXTES + Virgules") & " (*.CSV)"
        End If
        If Not String.IsNullOrEmpty(RepertoirePrecedent) Then
            Ofd.InitialDirectory = RepertoirePrecedent
        End If
        Ofd.FileName = Usb.Panels.Item("id_fichier").Text
        Ofd.Filter = FiltreTous & "|*.*|" & FiltreTextes & "|*.TXT|" & FiltreCsv & "|*.CSV"
        Ofd.Title = d_TraduitTexte("Velox")
        If Ofd.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
            If System.IO.File.Exists(Ofd.FileName) Then
                Usb.Panels.Item("id_fichier").Visible = True
                Usb.Panels.Item("id_fichier").Text = Ofd.FileName
                ' Reads the process working directory after the dialog closes, so the next call
                ' starts in that folder; the working directory is then set back to the application
                ' paths below.
                RepertoirePrecedent = System.IO.Directory.GetCurrentDirectory
                bModification = True
                Utb.Tools("id_ok").SharedProps.Enabled = bModification
            End If
        End If
        Ofd.Dispose()
        ChDrive(GtAppPath)
        My.Computer.FileSystem.CurrentDirectory = GtCheminEXE
    End Sub

    Private Sub zImporter()
        Call d_DebutAttente(False)
        ' Si le nom du fichier n'est pas spécifié l'ouvrir
        If String.IsNullOrEmpty(Usb.Panels.Item("id_fichier").Text.Trim) Then
            ' If the dialog is cancelled the panel stays empty and the import below is skipped.
            Call zOuvrir()
        End If
        If Not String.IsNullOrEmpty(Usb.Panels.Item("id_fichier").Text.Trim) Then
            Dim NbreArticlesImport As Short
            Call Importe(Usb.Panels.Item("id_fichier").Text.Trim, CType(MCboFormat, TextBoxTool).Text.Trim, NbreArticlesImport)
            ' NbreArticlesImport is handed to Importe; a non-zero value after the call is treated
            ' as true and shows the count message.
            If NbreArticlesImport Then
                Dim mess As String = d_TraduitTexte("Importe") & Str(NbreArticlesImport)
                d_Message(mess, "", Msg_Icons.Information, Msg_Buttons.OkOnly, Msg_DefaultButtons.Default_Button1, Msg_Style.Application)
            End If
        End If
        ' Marks the grid changed even when no file was chosen or nothing was imported.
        Call Modification()
        Call d_FinAttente()

    End Sub

    Public Sub zOk()
        Dim ValeurLigne As String = String.Empty

        FgGrille.FinishEditing()
        For i = 1 To NombreLignes
            For j = 1 To NombreColonnes
                ' Builds the same text that TraiterGrille parses: values joined by ";", each row
                ' trimmed of its trailing ";" and ended with vbCr, e.g. 1,2 / 3,4 gives "1;2",
                ' vbCr, "3;4", vbCr.
                ValeurLigne = ValeurLigne & CSng(FgGrille.Item(i, j)) & ";"
            Next
            ValeurLigne = Strings.Left(ValeurLigne, Len(ValeurLigne) - 1)
            ValeurLigne = ValeurLigne & vbCr
        Next i
        With FrmMajArticles
            .TxtGrille.Text = ValeurLigne
            .LblFormatImport.Text = CType(MCboFormat, TextBoxTool).Text
            .LblFichierImport.Text = Usb.Panels.Item("id_fichier").Text
            MtFichierImport = Usb.Panels.Item("id_fichier").Text
        End With
        ' Cleared before Close, so FormClosing does not ask again to save what was just saved.
        bModification = False
        Call Close()

    End Sub

    Private Sub FrmMajGrille_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call d_DebutAttente(False)
        Call d_FrmModalLoad(Me)
        Me.Icon = FrmMajAffaires.Icon
        FgGrille.VisualStyle = VisualStyle.Office2007Silver
        Call InitUsb()
        Call InitCboFormat()
        If Not String.IsNullOrEmpty(MtFormatImport) Then
            MCboFormat.Value = MtFormatImport
        End If
        ' Runs after the format list is ready and leaves OK disabled; the file panel is then set
        ' from MtFichierImport.
        Call TraiterGrille()
        If Not String.IsNullOrEmpty(MtFichierImport) Then
            Usb.Panels.Item("id_fichier").Text = MtFichierImport
        End If
        Call d_FinAttente()
    End Sub

    Private Sub FrmMajGrille_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' The shared strings are cleared only when the close goes ahead; Cancel in AnnuleSortie
        ' keeps the form open.
        If AnnuleSortie() = False Then
            MtGrille = String.Empty
            MtFichierImport = String.Empty
            MtFormatImport = String.Empty
            Call d_FrmModalUnLoad(Me)
        Else
            e.Cancel = True
        End If
    End Sub

    Private Function AnnuleSortie() As Boolean
        AnnuleSortie = False
        If bModification Then
            Dim rep As Byte
            ' Yes saves through zOk, No closes without saving, and Cancel stops the close.
            rep = CByte(MsgBox(d_TraduitTexte("ModificationsNonSauvees!Sauver?"), MsgBoxStyle.YesNoCancel + MsgBoxStyle.Question))
            Select Case rep
                Case vbYes
                    zOk()
                Case vbNo
                Case vbCancel
                    AnnuleSortie = True
            End Select
        End If
    End Function

    Private Sub Utb_ToolClick(sender As Object, e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles Utb.ToolClick

        Select Case e.Tool.Key
            Case "id_ok"
                zOk()
            Case "id_annuler"
                Call zAnnuler()
            Case "id_calculer"
                Call zCalculer()
            Case "id_ouvrir"
                Call zOuvrir()
            Case "id_importer"
                Call zImporter()
        End Select

    End Sub

    Private Sub FgGrille_AfterEdit(ByVal sender As Object, ByVal e As C1.Win.C1FlexGrid.RowColEventArgs) Handles FgGrille.AfterEdit
        Modification()
        If MbLoad Then
            FgGrille.AutoSizeCols(e.Col, e.Col, 0)
        End If
    End Sub

    Private Sub FgGrille_AfterRowColChange(ByVal sender As Object, ByVal e As C1.Win.C1FlexGrid.RangeEventArgs) Handles FgGrille.AfterRowColChange

        ' The state-2 test comes before the state-1 test, so the event that records the first
        ' corner cannot also be taken as the second corner. Interpolation is reset to 0 before
        ' interpolating, so any cell moves during it are ignored.
        If Interpolation = 2 Then
            Beep()
            InterpolationFinCol = CInt(FgGrille.Col)
            InterpolationFinRow = CInt(FgGrille.Row)
            Usb.Panels.Item("id_format").Text = tFormat
            Usb.Panels.Item("id_fichier").Text = tFichier
            Interpolation = 0
            TraiterInterpolation()
            Interpolation = 0
        End If
        If Interpolation = 1 Then
            Beep()
            InterpolationDebutCol = CInt(FgGrille.Col)
            InterpolationDebutRow = CInt(FgGrille.Row)
            Usb.Panels.Item("id_format").Text = d_TraduitTexte("Etape 2:") & " " & d_TraduitTexte("SelectionnerCoinInferieurDroit")
            Interpolation = 2
        End If
    End Sub

    Private Sub FrmMajGrille_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        MbLoad = True
    End Sub

End Class
