''' <summary>
''' Dialog that lets the user choose a grid size, in rows by columns, either by clicking a cell of
''' FgCases or by using the NumHaut and NumLarg up-downs. Both paths paint every cell from (1,1) to
''' the chosen cell red, and keep the grid selection and the up-downs in step. The caller must run
''' InitComponents before the form is shown, because the border pen and the starting cell are set
''' there. OK writes the chosen size to NbCasesHaut, NbCasesLarg and NbCasesTot, while Fermer sets
''' all three to 0.
''' </summary>
Public Class FrmNombreCases
    Private Stylo As Pen
    Private bFormShown As Boolean
    Private NbCasesMaxCote As Short
    Private NbCasesLargStand As Short
    Private NbCaseshautStand As Short
    Private Const MaxNbrCols As Short = 9

    Public Sub InitComponents(ByVal MaxCote As Short, ByVal LargStand As Short, ByVal HautStand As Short)
        Dim I As Short

        NbCasesMaxCote = MaxCote : NbCasesLargStand = LargStand : NbCaseshautStand = HautStand

        With FgCases
            For I = 1 To MaxNbrCols
                .Cols(I).Caption = I : .Rows(I).Caption = I
            Next
            .Row = NbCaseshautStand : .Col = NbCasesLargStand
        End With

        ' The pen takes the grid's own border colour so redrawn outlines match. FormClosing
        ' disposes it, so this method must have run before the form closes.
        Stylo = New Pen(FgCases.GetCellStyleDisplay(1, 1).Border.Color)
        NumHaut.Value = FgCases.Row : NumLarg.Value = FgCases.Col
    End Sub
    Private Sub BtnFermer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnFermer.Click
        ' Zero values tell the caller the dialog was cancelled.
        NbCasesHaut = 0 : NbCasesLarg = 0 : NbCasesTot = 0
        Me.Close()
    End Sub
    Private Sub BtnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOk.Click
        NbCasesHaut = Convert.ToInt16(NumHaut.Value) : NbCasesLarg = Convert.ToInt16(NumLarg.Value)
        ' For example, 3 rows by 4 columns gives NbCasesTot = 12.
        NbCasesTot = NbCasesHaut * NbCasesLarg
        Me.Close()
    End Sub
    Private Sub FrmNombreCases_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Stylo.Dispose() : d_FrmModalUnLoad(Me)
    End Sub
    Private Sub FrmNombreCases_Shown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Shown
        ' bFormShown turns on only here, so the ValueChanged events raised when InitComponents
        ' sets the up-downs are ignored.
        BtnOk.Focus() : bFormShown = True : FgMouseClick()
    End Sub
    Private Sub FrmNombreCases_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        d_DebutAttente(False) : d_FrmModalLoad(Me) : Icon = FrmMajAffaires.Icon
        FgCases.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.Office2007Silver : d_FinAttente()
    End Sub
    Private Sub ClearFgBackColor()
        Dim Rect As RectangleF

        ' Painting through CreateGraphics is not kept by the grid, so the whole NbCasesMaxCote
        ' square is whitened before each red repaint.
        With FgCases.CreateGraphics
            For j As Short = 1 To NbCasesMaxCote
                For i As Short = 1 To NbCasesMaxCote
                    Rect = FgCases.GetCellRect(j, i)
                    .FillRectangle(Brushes.White, Rect) : .DrawRectangle(Stylo, Rect.X, Rect.Y, Rect.Width, Rect.Height)
                Next
            Next : .Dispose()
        End With : Application.DoEvents()
    End Sub
    Private Sub SetFgBackColor(ByVal RowMax As Short, ByVal ColMax As Short, ByVal Brosse As SolidBrush)
        Dim Rect As RectangleF

        With FgCases.CreateGraphics
            For j As Short = 1 To RowMax
                For i As Short = 1 To ColMax
                    Rect = FgCases.GetCellRect(j, i)
                    .FillRectangle(Brosse, Rect)
                    .DrawRectangle(Stylo, Rect.X, Rect.Y, Rect.Width, Rect.Height)
                Next
            Next : .Dispose()
        End With : Application.DoEvents()
    End Sub
    Private Sub FgMouseClick()
        With FgCases
            ' Redraw stays True while the up-downs are set. The ValueChanged events this raises
            ' then skip UpDownChanged, and resetting Redraw to False marks the grid as idle again.
            .Redraw = True : NumHaut.Value = .Row : NumLarg.Value = .Col
            .Select(.Row, .Col) : ClearFgBackColor() : SetFgBackColor(.Row, .Col, Brushes.Red) : .Redraw = False
        End With
    End Sub
    Private Sub FgCases_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles FgCases.MouseClick
        FgMouseClick()
    End Sub
    Private Sub UpDownChanged()
        If FgCases.Redraw <> True Then
            With FgCases
                .Redraw = True : .Row = NumHaut.Value : .Col = NumLarg.Value
                .Select(.Row, .Col) : ClearFgBackColor() : SetFgBackColor(.Row, .Col, Brushes.Red) : .Redraw = False
            End With
        End If
    End Sub
    Private Sub NumUpDow_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumLarg.ValueChanged, NumHaut.ValueChanged
        If bFormShown Then UpDownChanged()
    End Sub
End Class
