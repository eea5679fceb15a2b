' A modal dialog confirms a transfer of records from a source database to a destination and lets
' the user pick or create that destination. The caller sets MtDepuis, MtVers and MiNombre before
' showing it, and Load copies them into the controls. After the dialog closes, the caller reads
' MbOKTraitement and MtVers.
Imports System.IO

Public Class FrmImportExportAffairesConfirmer
    Public MtDepuis As String
    Public MtVers As String
    Public MiNombre As Integer
    ''' <summary>
    ''' Load resets this to False, and only an OK click with a non-empty destination sets it True.
    ''' </summary>
    Public MbOKTraitement As Boolean
    Private Sub BtnFermer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnFermer.Click
        Me.Close()
    End Sub
    Private Sub BtnChange_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnChange.Click
        Dim LtDest As String
        Dim LrRes As DialogResult
        Dim LbTrouve As Boolean

        Fbd.Description = d_TraduitTexte("Select path")
        LrRes = Fbd.ShowDialog(Me)
        Select Case LrRes
            Case DialogResult.OK
                LtDest = d_FolderAddBackSlash(Fbd.SelectedPath)
                TxtVers.Text = LtDest
                ' Files are checked in order, Velox400.mdb first and then VeloxTrfAff400.mdb. If
                ' neither exists, the user may create the second one by copying the template file.
                If File.Exists(LtDest & "Velox400.mdb") Then
                    TxtVers.Text = LtDest & "Velox400.mdb"
                    LbTrouve = True
                End If
                If Not LbTrouve Then
                    If File.Exists(LtDest & "VeloxTrfAff400.mdb") Then
                        TxtVers.Text = LtDest & "VeloxTrfAff400.mdb"
                        LbTrouve = True
                    End If
                End If
                If Not LbTrouve Then
                    If d_Message(d_TraduitTexte("Confimez creation de #"), LtDest & "VeloxTrfAff400.mdb", Msg_Icons.Question, Msg_Buttons.YesNo, Msg_DefaultButtons.Default_Button2, Msg_Style.Application) = MsgBoxResult.Yes Then
                        TxtVers.Text = LtDest & "VeloxTrfAff400.mdb"
                        d_FileCopy(GtFichierDf_TransfertAffaires, TxtVers.Text, True)
                    Else
                        ' Declining empties the path, which disables OK through
                        ' TxtVers_TextChanged.
                        TxtVers.Text = String.Empty
                    End If
                End If
        End Select
    End Sub
    Private Sub BtnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOk.Click
        If Not String.IsNullOrEmpty(TxtVers.Text) Then
            MbOKTraitement = True
            MtVers = TxtVers.Text
            ' The chosen path is also stored in the station's ini file under
            ' Divers/FichierTrfAffaires.
            d_cls_IniFiles.WriteIniStation(8, "Divers", "FichierTrfAffaires", TxtVers.Text)
        End If

        Me.Close()
    End Sub
    Private Sub FrmImportExportAffairesConfirmer_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim LiCpt As Integer

        d_FrmModalLoad(Me)
        TxtDepuis.Text = MtDepuis
        TxtVers.Text = MtVers
        ' InStr is 1-based, so only the first "#" is replaced by the count. For example, with
        ' MiNombre 5, "Transfer # jobs" becomes "Transfer 5 jobs".
        LiCpt = InStr(LblDebut.Text.ToUpper, "#")
        If LiCpt <> 0 Then
            Dim LtTxt As String
            LtTxt = Strings.Left(LblDebut.Text, LiCpt - 1)
            LtTxt += CStr(MiNombre)
            LtTxt += Mid$(LblDebut.Text, LiCpt + 1)
            LblDebut.Text = LtTxt
        End If
        MbOKTraitement = False
    End Sub

    Private Sub TxtVers_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtVers.TextChanged
        ' The comparison ignores case and surrounding spaces, so a path that differs from the
        ' source only in letter case still counts as the same file.
        BtnOk.Enabled = Not (String.IsNullOrEmpty(TxtVers.Text.Trim) Or TxtVers.Text.Trim.ToUpper = TxtDepuis.Text.Trim.ToUpper)
    End Sub
    Private Sub FrmImportExportAffairesConfirmer_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        d_FrmModalUnLoad(Me)
    End Sub
End Class
