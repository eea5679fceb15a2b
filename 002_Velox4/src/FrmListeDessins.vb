' Shows every drawing of DataTableDessins as a thumbnail grid in a modal form and lets the user
' pick one. The list is sorted by IdDessin, then InitFg lays the thumbnails out row by row,
' storing each list index as the cell's user data. The OK button or a double-click on the hovered
' cell passes that index to ButtonOK, which writes the drawing's BMP and VLX bytes to GtFichierBMP
' and GtFichierVLX, records its IdDessin in v_mod_Dessin and closes. The Close button instead
' clears that selection and deletes both files. Mouse handlers track the hovered cell for the
' double-click and the gradient highlight, and a width change rebuilds the grid.
Imports C1.Win.C1FlexGrid
Imports System.Drawing.Drawing2D
Imports System.Drawing.Imaging
Imports System.IO

Public Class FrmListeDessins

    ''' <summary>
    ''' Cell user data holds indexes into this list, so it must keep the same order between InitFg
    ''' and ButtonOK.
    ''' </summary>
    Public GImgListeDessin As List(Of Velox300.tbl_DessinsRow)
    ''' <summary>
    ''' Cell under the mouse, or -1 when there is none, set by MouseEnterCell and MouseLeaveCell.
    ''' </summary>
    Dim MiCol As Integer = -1
    Dim MiRow As Integer = -1
    ''' <summary>
    ''' Index of the chosen drawing, and the flag that turns True only once its files have been
    ''' written.
    ''' </summary>
    Public GIndex As Integer = -1
    Public GbDessinOk As Boolean = False

#Region "EVT FOrms load  "
    Private Sub FrmListesDessin_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Icon = FrmMajAffaires.Icon
        Call d_FrmModalLoad(Me)
        Call d_DebutAttente(False)
        ' The list must be loaded before InitFg, which builds the grid from it.
        Call ListeDessins()
        InitFg()
        Call d_FinAttente()
        Call d_FinalAttente()
    End Sub
#End Region
#Region "SUB "
    Private Sub ListeDessins()
        Me.GImgListeDessin = (From Dessin In DataTableDessins Order By Dessin.IdDessin Select Dessin).ToList()

    End Sub
    Private Sub InitFg()

        Dim CurrentCol As Short = 0
        Dim CurrentRow As Short = 0

        Dim HSpace As Short
        Dim Espace As Short = 5
        Dim EspaceV As Short = 25

        Dim Imgsize As New Size(95, 95)


        If DataTableExists(DataTableDessins) AndAlso DataTableDessins.Rows.Count > 0 Then
            '// calcul pour savoir en combien de collones on va devoir mettre
            HSpace = Fix((Me.FgList.ClientSize.Width - SystemInformation.VerticalScrollBarWidth - 2) / (Imgsize.Width + 2 * Espace))
            ' Columns come from the free width divided by 105, which is the 95-pixel image plus 5
            ' pixels on each side. A 560-pixel client with a 17-pixel scroll bar gives Fix(541 /
            ' 105) = 5. A grid narrower than one image still gets one column.
            If HSpace = 0 Then HSpace = 1

            ' FgList
            FgList.Rows.Count = 1
            FgList.Cols.Count = HSpace

            Dim i As Short
            ' j starts at -1 so that the first increment puts drawing 0 in column 0.
            Dim j As Short = -1
            If RecordExist(Me.GImgListeDessin) Then

                FgList.BeginUpdate()
                For i = 0 To Me.GImgListeDessin.Count - 1

                    j += 1
                    ' With 5 columns, drawing 5 reaches j = 5, wraps to column 0 and opens row 1.
                    If j = HSpace Then

                        '// et qd alon fait j augmente pas i

                        j = 0

                        CurrentRow += 1
                        FgList.Rows.Add()
                        FgList.Rows(CurrentRow).Height = Imgsize.Height + EspaceV

                    End If

                    ' Resets the grid to its single first row before placing drawing 0.
                    If i = 0 Then

                        FgList.Rows.Count = 1
                        FgList.Rows(0).Height = Imgsize.Height + EspaceV

                    End If

                    CurrentCol += 1

                    ' The binBMP bytes of the row are decoded into the thumbnail.
                    Img = System.Drawing.Bitmap.FromStream(New MemoryStream(Me.GImgListeDessin(i).binBMP))

                    FgList.SetCellImage(CurrentRow, j, Img)

                    FgList.Rows(CurrentRow).ImageAndText = True
                    FgList.Rows(CurrentRow).Height = Imgsize.Height + 20
                    ' The list index stored here is how ButtonOK and OwnerDrawCell tell a drawing
                    ' cell from an empty trailing cell.
                    FgList.SetUserData(CurrentRow, j, i)
                    FgList.SetCellImage(CurrentRow, j, Img)

                Next

                FgList.EndUpdate()

            End If

            ' Selects the first cell, so OK picks drawing 0 until the user moves.
            FgList.Select(0, 0)

            FgList.AutoSizeCols()

            ' Remembers the width that was laid out, so Resize rebuilds only when it changes.
            FgList.Tag = FgList.Width

        End If

        BtnOk.Enabled = FgList.Rows.Count > 0

    End Sub

    ''' <summary>
    ''' Drops any selection and deletes files a selection may have written, leaving the caller with
    ''' no drawing.
    ''' </summary>
    Private Sub BtnFermer_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnFermer.Click
        v_mod_Dessin.DessinSelectionne = False
        v_mod_Dessin.DessinNumeroEnregistrement = 0

        ' On supprimer les fichiers
        If System.IO.File.Exists(GtFichierBMP) Then System.IO.File.Delete(GtFichierBMP)
        If System.IO.File.Exists(GtFichierVLX) Then System.IO.File.Delete(GtFichierVLX)
    End Sub

    Private Sub FrmListesDessin_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        d_FrmModalUnLoad(Me)
    End Sub
    ''' <summary>
    ''' Cells without user data, such as the empty tail of the last row, are ignored. The row's BMP
    ''' and VLX blobs go to the shared file paths before the selection flags are set.
    ''' </summary>
    Private Sub ButtonOK(ByVal Ligne As Integer, ByVal Colonne As Integer)

        If RecordExist(GImgListeDessin) Then

            ' On ignore cette manip s'il n'y a pas de dessins
            If GImgListeDessin.Count > 0 Then

                ' On recupere l'indice pour retrouver le dessin
                If FgList.GetUserData(Ligne, Colonne) Is Nothing Then Exit Sub
                GIndex = CType(FgList.GetUserData(Ligne, Colonne), Integer)

                ' On converti en fichier
                v_BinToFile(GImgListeDessin(GIndex).binBMP, GtFichierBMP)
                v_BinToFile(GImgListeDessin(GIndex).binVLX, GtFichierVLX)
                v_mod_Dessin.DessinNumeroEnregistrement = GImgListeDessin(GIndex).IdDessin
                Me.GbDessinOk = True
                v_mod_Dessin.DessinSelectionne = True
                Me.Close()

            End If
        End If


    End Sub
#End Region
#Region "EVT BtnOk   "
    Private Sub BtnOk_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnOk.Click
        ' Uses the grid's current cell, unlike double-click, which uses the hovered cell.
        If FgList.IsCellValid(FgList.Row, FgList.Col) Then
            ButtonOK(FgList.Row, FgList.Col)
        End If
    End Sub
#End Region
#Region "EVT FGLIST   "


    Private Sub FgList_MouseEnterCell(ByVal sender As Object, ByVal e As C1.Win.C1FlexGrid.RowColEventArgs) Handles FgList.MouseEnterCell
        MiCol = e.Col
        MiRow = e.Row
    End Sub

    Private Sub FgList_MouseLeaveCell(ByVal sender As Object, ByVal e As C1.Win.C1FlexGrid.RowColEventArgs) Handles FgList.MouseLeaveCell


        Dim RCellRange As C1.Win.C1FlexGrid.CellRange
        ' Clearing the hover position means a double-click outside any cell does nothing.
        MiCol = -1
        MiRow = -1

        If e.Row >= 0 And e.Col >= 0 Then

            RCellRange = FgList.GetCellRange(e.Row, e.Col)

            ' Errors are shown only when GbVisualBasic is set; otherwise they are swallowed.
            Try
                If RCellRange.StyleNew IsNot Nothing Then

                    RCellRange.StyleNew.Clear()
                    RCellRange.StyleNew.BackColor = SystemColors.Window

                End If

            Catch ex As Exception
                If GbVisualBasic Then MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try

        End If

    End Sub

    Private Sub FgList_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles FgList.DoubleClick

        ' The hovered cell is used because a double-click may land before the grid's selection
        ' moves.
        If FgList.IsCellValid(MiRow, MiCol) Then ButtonOK(MiRow, MiCol)


    End Sub


    Private Sub FgList_OwnerDrawCell(ByVal sender As Object, ByVal e As C1.Win.C1FlexGrid.OwnerDrawCellEventArgs) Handles FgList.OwnerDrawCell
        Dim r As New Rectangle
        Dim p As Pen

        With FgList
            ' Only the hovered cell gets custom painting; all other cells paint normally.
            If e.Row = .MouseRow Then
                If e.Col = .MouseCol Then

                    ' Cells without a drawing hold no user data, so they get no
                    ' highlight.
                    If .GetUserData(e.Row, e.Col) IsNot Nothing Then

                        'Bordure autour totoal
                        r = e.Bounds
                        p = New Pen(Infragistics.Win.Office2007ColorTable.Colors.ColorBoxHotTrackedBorder1)

                        ' The gradient reaches half strength at 70% of the height, then full color
                        ' at the bottom.
                        Dim H() As Single = {0.0F, 0.5F, 1.0F}
                        Dim r1() As Single = {0.0F, 0.7F, 1.0F}

                        Dim MonBlend As New Blend
                        MonBlend.Factors = H
                        MonBlend.Positions = r1
                        ' Shrinks the rectangle by 2 so the border drawn later stays inside the
                        ' cell bounds.
                        r.Width = r.Width - 2
                        r.Height = r.Height - 2

                        Dim monDegrade As New LinearGradientBrush(r, Color.White, Infragistics.Win.Office2007ColorTable.Colors.HighlightNotPressedGradientDark, LinearGradientMode.Vertical)
                        monDegrade.Blend = MonBlend

                        e.Graphics.FillRectangle(monDegrade, r)

                        ' The content is drawn after the fill so the thumbnail sits on top of the
                        ' gradient.
                        e.DrawCell(DrawCellFlags.Content)
                        e.Graphics.DrawRectangle(p, r)
                        p.Dispose()
                        monDegrade.Dispose()
                        ' Stops the grid from painting over the custom highlight.
                        e.Handled = True

                    End If

                End If
            End If
        End With


    End Sub

 
    Private Sub FgList_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles FgList.Resize
        ' Compares against the width saved in Tag, so height-only resizes keep the current layout.
        If FgList.Tag <> FgList.Width Then
            InitFg()
        End If
    End Sub
#End Region

End Class
