' Shows a progress trace in a window and copies each line to a log file in the temporary folder.
' Clear opens the file and resets the text. AddItem writes each line to both the file and the
' window. Fin closes the file and enables the toolbar's close, print and save buttons. The file
' number lives in FichierTrace, so Clear must run before any AddItem or Fin.
Imports System.Windows.Forms
Imports Infragistics

Public Class Frmtrace
    Private MbInFormLoad As Boolean
    Private FichierTrace As Byte
    Public MbLoaded As Boolean

    Private Sub x_frm_trace_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        Me.Enabled = False
        d_FrmModalUnLoad(Me)
    End Sub
    Private Sub x_frm_trace_Load(sender As Object, e As EventArgs) Handles Me.Load
        d_FrmModalLoad(Me)
        MbInFormLoad = True
        MbLoaded = True
    End Sub
    Public Sub AddItem(Texte As String)
        PrintLine(FichierTrace, Texte)

        Dim Temp As String = rtfTrace.Text
        ' Only a non-empty box gets a line break first, so the text never starts with a blank
        ' line.
        If Temp <> "" Then
            Temp += vbCrLf & Texte
        Else
            Temp = Texte
        End If
        rtfTrace.Text = Temp
        ' Puts the caret after the last character.
        rtfTrace.SelectionStart = Len(Temp)
    End Sub
    Public Sub Clear(Caption As String)
        ' Each Clear takes a new free file number.
        FichierTrace = CByte(FreeFile())
        FileOpen(FichierTrace, GtCheminTmp & "~Trace.Log", OpenMode.Output)

        Show()
        rtfTrace.Text = ""

        Utb.Tools("id_label").SharedProps.Caption = Caption
        PrintLine(FichierTrace, Caption)

        AddItem(GtCheminTmp & "~Trace.Log")
        AddItem("")
    End Sub
    Public Sub Fin()
        FileClose(FichierTrace)
        Me.Visible = True
        Me.BringToFront()

        ' The close button is only enabled if the toolbar has it. The print and save buttons are
        ' assumed to exist.
        If Me.Utb.Tools.Exists("id_fermer") Then Me.Utb.Tools("id_fermer").SharedProps.Enabled = True
        Me.Utb.Tools("id_print").SharedProps.Enabled = True
        Me.Utb.Tools("id_save").SharedProps.Enabled = True
    End Sub
    Private Sub Utb_ToolClick(sender As Object, e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles Utb.ToolClick
        Select Case LCase(e.Tool.Key)
            Case "id_print"
                d_DebutAttente(False) : d_MessageEnCours()
                ' Stop only breaks into the debugger when GbVisualBasic is true.
                If GbVisualBasic Then Stop
                d_FinAttente()
            Case "id_save"
                ' Saves the window's plain text to Devis.log, a separate file from ~Trace.Log.
                rtfTrace.SaveFile(GtCheminTmp & "Devis.log", RichTextBoxStreamType.PlainText)
            Case "id_fermer" : Me.Close()
        End Select

    End Sub
End Class
