' A tool window that routes toolbar clicks by key to help, dialogs, database repair or closing.
' Load registers the form through d_FrmModalLoad and FormClosing undoes it with d_FrmModalUnLoad.
' Repair picks one of two Access files under GtCheminData and asks for confirmation. It compacts
' the file through the late-bound JRO JetEngine COM object into a temporary file under
' GtCheminTmp, then writes the result back over the original. The work runs between d_DebutAttente
' and d_FinAttente, and every exit after the wait starts ends it.
Imports System.io

Public Class FrmTools

    Private Sub FrmTools_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        d_FrmModalUnLoad(Me)
    End Sub

    Private Sub FrmTools_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        InitVelox(2)
        d_FrmModalLoad(Me)

        ' *** Afficher numero de version appli - a partir de Assembly Info

        Usb.Panels("id_version").Text = "Rev " & GtVersion
        Utb.Tools("id_aproposde").SharedProps.Caption = d_TexteAProposDe()
    End Sub


    ''' <summary>
    ''' Each dialog helper shows its form modally with this window as owner and disposes it once the
    ''' dialog closes.
    ''' </summary>
    Private Sub ShowFrmAprop()
        frmAProposDe.ShowDialog(Me)
        frmAProposDe.Dispose()
    End Sub

    Private Sub ShowFrmCompressZIP()
        FrmCompress.ShowDialog(Me)
        FrmCompress.Dispose()
    End Sub

    Private Sub ShowFrmInfosCle()
        frmInfosCles.ShowDialog(Me)
        frmInfosCles.Dispose()
    End Sub


    '*** Reparer Compacter DB

    Private Sub zReparer(ByVal Index As Integer)
        Dim FromDB As String = String.Empty
        Dim ToDB As String = String.Empty
        Dim BackDB As String = String.Empty

        ' Determiner DB To Reparer/Compacter

        Select Case Index
            Case 0 ' Velox400
                FromDB = GtCheminData + "Velox400.mdb"

                ' ToDB and BackDB are still empty here; ReparerDB assigns both itself.
                ReparerDB(FromDB, ToDB, BackDB)
            Case 1 ' Trad400
                FromDB = GtCheminData + "Trad400.mdb"

                ReparerDB(FromDB, ToDB, BackDB)
        End Select
    End Sub

    Private Sub ReparerDB(ByVal FromDB As String, ByVal ToDB As String, ByVal BackDB As String)
        ' A No answer returns before the wait state starts, so no d_FinAttente is needed on that
        ' path.
        If d_Message(FromDB + " : " + d_TraduitTexte("Confirmez-vous traitement?"), "", Msg_Icons.Question, Msg_Buttons.YesNo, Msg_DefaultButtons.Default_Button1, Msg_Style.Application) = MsgBoxResult.No Then
            Exit Sub
        End If

        d_DebutAttente(False)

        Dim dbe As Object = Nothing

        Try
            ' If the COM object cannot be created, the message is shown and the process ends with
            ' exit code -1.
            dbe = CreateObject("JRO.JetEngine")
        Catch ex As Exception ' In case there IS no dbe object
            MsgBox(ex.Message)
            Environment.Exit(-1)
        End Try

        ToDB = GtCheminTmp + "~TMPMDB.MDB"
        ' For example, Velox400.mdb gets the backup name Velox400.mdb.BAK; both it and any
        ' leftover temporary file are deleted first.
        BackDB = FromDB + ".BAK"

        Try
        If IO.File.Exists(ToDB) Then
            IO.File.Delete(ToDB)
        End If

        If IO.File.Exists(BackDB) Then
            IO.File.Delete(BackDB)
        End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
            d_FinAttente()
            Exit Sub
        End Try

        If String.IsNullOrEmpty(ToDB) = False Then
            ' compact and repair the Data Bases
            Try
                ' A failed compaction is only reported; the check on ToDB below decides whether to
                ' continue.
                dbe.CompactDatabase("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & FromDB, "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & ToDB & ";Jet OLEDB:Engine Type=5")
            Catch ex As Exception
                MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
            End Try

            If IO.File.Exists(ToDB) Then ' Si DB reparee existe
                Try
                ' Save FromDb to BackDB
                If FromDB.Substring(0).ToUpper.Equals(ToDB.Substring(0).ToUpper) = True Then
                    IO.File.Move(FromDB, BackDB)
                Else
                    IO.File.Copy(FromDB, BackDB, True)
                End If

                ' Save compacted DB to FromDB
                If ToDB.Substring(0).ToUpper.Equals(FromDB.Substring(0).ToUpper) = True Then
                    IO.File.Move(ToDB, FromDB)
                Else
                    IO.File.Copy(ToDB, FromDB, True)
                End If

                ' The backup is removed once the compacted copy has replaced the original.
                IO.File.Delete(BackDB)
                Catch ex As Exception
                    MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    d_FinAttente()
                    Exit Sub
                End Try
            Else
                MessageBox.Show("Problem with " & FromDB, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
                d_FinAttente()
                Exit Sub
            End If
        End If

        ' Reached only when the replacement succeeded.
        d_FinAttente()

        d_MessageOk(FromDB + " : " + d_TraduitTexte("Reparation/ReductionTerminee!"), "", Msg_Icons.Information)
    End Sub

    '*** Gestion Menu

    Private Sub Utb_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles Utb.ToolClick
        ' The key is lowercased before matching; keys not listed are ignored.
        Select Case CType(e, Infragistics.Win.UltraWinToolbars.ToolEventArgs).Tool.Key.ToLower
            Case "aide" ' Aide
                ShowHelpFile()
            Case "id_aproposde" ' A PRopos De
                ShowFrmAprop()

                ' *** REPARER-COMPACTER

            Case "id_reparervelox" ' Velox400
                zReparer(0) ' DB VELOX400
            Case "id_reparertrad" ' Trad400
                zReparer(1) ' DB TRAD400

            Case "id_donnees"
                ShowFrmCompressZIP()

            Case "id_testcle"
                ShowFrmInfosCle()
            Case "id_quitter"
                Me.Close()
        End Select
    End Sub

End Class
