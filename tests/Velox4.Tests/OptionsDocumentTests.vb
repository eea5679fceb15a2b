Imports System.Windows.Forms
Imports C1.Win.C1FlexGrid

' The options window (FrmOptions) saving an enterprise and a station flag, the log window (FrmLog)
' and the new-document wizard (FrmAssNouvDoc) run from FrmMajDocument, behind the licence check on
' a scratch install.
Public Class OptionsDocumentTests

    ' The grid row of flag Cle, or -1.
    Private Function Ligne(ByVal F As FrmOptions, ByVal Cle As String) As Integer
        ' Row 0 is skipped as the heading row, and the key is compared as text against column 1,
        ' so the first matching row wins and a grid with no data rows gives -1.
        For i As Integer = 1 To F.FgOptions.Rows.Count - 1
            If CStr(F.FgOptions(i, 1)) = Cle Then Return i
        Next
        Return -1
    End Function

    <Fact>
    Public Sub Options_FlagEntrepriseEtFlagStation_Sauves()
        DemarreVelox()
        ' The same edit runs twice, each on a fresh form: first on the enterprise flags (False),
        ' then on the station flags (True).
        For Each Station As Boolean In {False, True}
            Dim F As New FrmOptions With {.GFbFlagStation = Station}
            F.Show()
            ' Letting the queued messages run gives the form time to fill its grid before the grid
            ' is searched.
            Application.DoEvents()
            ' Only the flags of the chosen kind are listed.
            Assert.Equal(-1, Ligne(F, If(Station, "E_Affaires_NumSite", "S_Log_CheminBD")))
            ' Each pass edits a numeric flag of its own kind in column 7, the column that also
            ' holds the check boxes below.
            Dim Cle As String = If(Station, "S_Log_LangueEcran", "E_Affaires_NumSite")
            Dim L As Integer = Ligne(F, Cle)
            Assert.True(L > 0)
            ' StartEditing must succeed, or the text "3" would never reach the cell.
            Assert.True(F.FgOptions.StartEditing(L, 7))
            F.FgOptions.Editor.Text = "3"
            F.FgOptions.FinishEditing()
            ' Finishing the edit marks the form as changed, which enables Ok; once Ok has saved,
            ' Ok is disabled again.
            Assert.True(F.BtnOk.Enabled)
            ' A Yes/No flag is a check box.
            Dim B As Integer = Ligne(F, If(Station, "S_Log_ToucheTABgridCell", "E_Affichage_HxL"))
            Assert.Equal(CheckEnum.Unchecked, F.FgOptions.GetCellCheck(B, 7))
            ' ToggleCheck is called by name, as a click would call it, and turns the unchecked
            ' flag on.
            Appel(F.FgOptions, "ToggleCheck", B, 7)
            F.BtnOk.PerformClick()
            Assert.False(F.BtnOk.Enabled)
            F.Close()
            ' Read after Close, the flags give back what Ok saved: 3 and True.
            Assert.Equal(3, CInt(ReadFlag(Cle)))
            Assert.True(CBool(ReadFlag(If(Station, "S_Log_ToucheTABgridCell", "E_Affichage_HxL"))))
        Next
        ' The value must be "3" in each ini file, under that file's own section; the empty default
        ' makes a missing key fail the compare.
        Assert.Equal("3", CStr(d_cls_IniFiles.ReadIniStation(vbString, "Station flags", "S_Log_LangueEcran", "")))
        Assert.Equal("3", CStr(d_cls_IniFiles.ReadIniSociete(vbString, "Enterprise flags", "E_Affaires_NumSite", "")))
    End Sub

    <Fact>
    Public Sub Log_MontreLeFichierDonne()
        Dim Dir As String = DemarreVelox()
        ' The log under the install's Tmp folder has accented text and a trailing CRLF, so the
        ' window must show the file unchanged, character for character.
        Dim Fichier As String = Path.Combine(Dir, "Tmp", "Velox.LOG")
        File.WriteAllText(Fichier, "Grille 1 : importée" & vbCrLf)
        Dim F As New FrmLog With {.MtFileName = Fichier}
        F.Show()
        Application.DoEvents()
        Assert.Equal("Grille 1 : importée" & vbCrLf, F.TxtLog.Text)
        F.Close()
    End Sub

    <Fact>
    Public Sub Assistant_NouveauDocument_MontreDansFrmMajDocument()
        DemarreVelox()
        ' The documents window works on the main window's current quote (one with its client).
        Global.Velox4.My.MyProject.Forms.FrmMajAffaires.Show()
        Application.DoEvents()
        ' Job 2 for DUPONT becomes Gaffaire and is stored, together with its client row.
        Dim Affaires As New Velox300.tbl_AffairesDataTable
        Gaffaire = Affaires.Newtbl_AffairesRow
        Gaffaire.lNumero = 2
        Gaffaire.tClient = "DUPONT"
        Gaffaire.dCreation = Now
        Gaffaire.dModification = Now
        Affaires.Addtbl_AffairesRow(Gaffaire)
        TableAdapterAffaires.Update(Affaires)
        Dim Clients As New Velox300.tbl_ClientsDataTable
        Dim Client As Velox300.tbl_ClientsRow = Clients.Newtbl_ClientsRow
        Client.tAbrege = "DUPONT"
        Clients.Addtbl_ClientsRow(Client)
        TableAdapterClients.Update(Clients)
        Dim Doc As New FrmMajDocument
        Doc.Show()
        Application.DoEvents()
        ' Etapes gathers the tab titles as the wizard is handled, and NomApercu takes the
        ' preview's company name at the last step.
        Dim Etapes As New List(Of String), NomApercu As String = Nothing
        ' The wizard is gone through as a user would: automatic preview on, company name on its
        ' step, Suivant up to the last step, the document's name, Terminer.
        Dim Messages As List(Of String) = Repondre(Sub() Appel(Doc, "AssistantNouveau"),
            Function(Fen As Form)
                Dim A As FrmAssNouvDoc = TryCast(Fen, FrmAssNouvDoc)
                ' Returning False each time lets Repondre go on until the wizard closes; other
                ' forms, and the wizard while hidden, are ignored.
                If A Is Nothing OrElse Not A.Visible Then Return False
                Etapes.Add(A.Utab.SelectedTab.Text)
                A.ChkApercuAuto.Checked = True
                If A.Utab.SelectedTab.Index = 1 Then A.TxtNomSoc.Text = "Menuiserie Test"
                ' While Suivant is enabled the handler moves on a step; once it is disabled, the
                ' handler reads the preview, names the document and clicks Terminer.
                If A.BtnSuiv.Enabled Then
                    A.BtnSuiv.PerformClick()
                Else
                    NomApercu = CType(A.StiRapport.GetComponentByName("stiTxtNom0"), Stimulsoft.Report.Components.StiText).Text
                    A.TxtNomDoc.Text = "Nouveau test"
                    A.BtnAnnEnd.PerformClick()
                End If
                Return False
            End Function)
        ' Distinct is used because the handler can run more than once on the same step.
        Assert.Equal(8, Etapes.Distinct.Count)
        Assert.Equal("Menuiserie Test", NomApercu)
        Dim Row As Velox300.tbl_DocumentsRow = (From D In GDataTableDocuments Where D.tNomDocument = "Nouveau test").Single
        Assert.Equal("*SDevis", Row.tTypeMiseEnPage)
        Assert.Equal("Menuiserie Test", Row.tNomSociete)
        Assert.Equal(1, CInt(dsiDATA.ExecuteScalar(GcnVelox, "SELECT COUNT(*) FROM tbl_Documents WHERE tNomDocument = 'Nouveau test'", False)))
        Assert.Equal("Nouveau test", Doc.UpropDoc.prop_ReadText("NomDoc", 0))
        Assert.Equal(CStr(Row.Id), Doc.UpropDoc.prop_ReadText("IdDoc", 0))
        ' A message box shown during the wizard fails the test, and the failure lists the texts.
        Assert.True(Messages.Count = 0, String.Join(" | ", Messages))
        Doc.Close()
        Global.Velox4.My.MyProject.Forms.FrmMajAffaires = Nothing
    End Sub

End Class
