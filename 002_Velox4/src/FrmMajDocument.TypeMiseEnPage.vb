' The code handles edits in the form's document property grid and reloads the page-layout report
' template when the layout type changes. The edit handler dispatches on the edited row key: it
' marks the document dirty, applies border or page-break choices, resolves a block type, or starts
' the layout-type workflow. A layout change can be confirmed first, and then the matching .mrt
' template is loaded from either the system or the data reports folder. The ten block-type combos
' are then refilled from that template. MbShowProp records which grid layout is showing (system or
' perso), so each switch of layout runs once.
Imports System.IO
Imports Infragistics.Win.UltraWinEditors
Imports Stimulsoft.Base
Imports Stimulsoft.Report
Imports Stimulsoft.Report.Components
Imports Stimulsoft.Report.Dialogs
Imports Stimulsoft.Report.Engine
Imports Stimulsoft.Report.Events
Imports Stimulsoft.Report.Export
Imports Stimulsoft.Report.Prints
Imports Stimulsoft.Report.Viewer
Imports Velox_DLL
Imports Velox_ListForm

Partial Public Class FrmMajDocument : Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Loads the template for the layout currently in the grid and refills the block-type combos
    ''' from it. ICboValue 0 selects the system branch, and any other value selects the perso
    ''' branch.
    ''' </summary>
    Private Sub FillCboType(ByVal ICboValue As Integer)

        ' The grid values are read once before branching, so both branches pass the same language,
        ' dimension-drawing flag, maximum sizes and scale to InitReport.
        Dim tNomRpt As String = String.Empty
        ' The displayed text, not the combo value, becomes the template file name.
        Dim tNameTypeMiseEnPage = UpropDoc.prop_ReadText(Mt_Grid_TypeMiseEnPage)
        Dim oHDeco As Boolean = UpropDoc.prop_ReadValue(Mt_Grid_DessCote)
        Dim oHLMaxi As Single = UpropDoc.prop_ReadValue(Mt_Grid_LargMaxi)
        Dim oHHMaxi As Single = UpropDoc.prop_ReadValue(Mt_Grid_HautMaxi)
        Dim oEchel As Short = UpropDoc.prop_ReadValue(Mt_Grid_Echelle)
        Dim oLangue As Byte = UpropDoc.prop_ReadValue(Mt_Grid_LangueDoc)

        If ICboValue = 0 Then

            Try
                ' For example, a layout named Base resolves to the system reports folder followed
                ' by Base.mrt.
                tNomRpt = g_mod_VLX_VarSubs.GtCheminSystemReports & tNameTypeMiseEnPage & ".mrt"
                InitReport(StiRapport, StiViewerCtrl, MDoc, tNomRpt, oLangue, oHDeco, oHLMaxi, oHHMaxi, oEchel, CType(9, StiGlobalGuiStyle), False)
            Catch ex As Exception
                ' Any load failure is reported and ends the method before the combos or grid are
                ' touched.
                MessageBox.Show(ex.Message, Text, MessageBoxButtons.OK, MessageBoxIcon.Stop)
                Exit Sub
            End Try

            ' If the template file is absent, the combos keep their previous lists and the buttons
            ' are not changed.
            If File.Exists(tNomRpt) Then

                ' Each combo is paired with a band name and an index, so one band can feed several
                ' combos. IntroPg1 supplies indexes 0 and 1, and ResumeDeFin supplies indexes 0 to
                ' 2. Each call also receives the form dictionary and the global dictionary for
                ' that block.
                UpropDoc.prop_Combo_ChangeList(Mt_Grid_TypeEntetePg1, 0, GetTypeDeBloc("EntetePg1", 0, StiRapport, Nothing, MDicEntetePg1, GdicHeaderPg1))
                UpropDoc.prop_Combo_ChangeList(Mt_Grid_TypeBasPg1, 0, GetTypeDeBloc("PiedPg1", 0, StiRapport, Nothing, MDicBasPg1, GdicFooterPg1))

                UpropDoc.prop_Combo_ChangeList(Mt_Grid_TypeIntro, 0, GetTypeDeBloc("IntroPg1", 0, StiRapport, Nothing, MDicIntro, GdicIntro))
                UpropDoc.prop_Combo_ChangeList(Mt_Grid_TypeResumeDebut, 0, GetTypeDeBloc("IntroPg1", 1, StiRapport, Nothing, MDicResumeDebut, GdicResDebut))
                UpropDoc.prop_Combo_ChangeList(Mt_Grid_TypeCorps, 0, GetTypeDeBloc("CorpsRpt", 0, StiRapport, Nothing, MDicCorps, GdicCorps))
                UpropDoc.prop_Combo_ChangeList(Mt_Grid_TypeCloture, 0, GetTypeDeBloc("ResumeDeFin", 0, StiRapport, Nothing, MDicCloture, GdicCloture))
                UpropDoc.prop_Combo_ChangeList(Mt_Grid_TypeDessinsAnx, 0, GetTypeDeBloc("ResumeDeFin", 1, StiRapport, Nothing, MDicDessinAnx, GdicDessAnx))
                UpropDoc.prop_Combo_ChangeList(Mt_Grid_TypeAttestation, 0, GetTypeDeBloc("ResumeDeFin", 2, StiRapport, Nothing, MDicAttestation, GdicAttest))

                UpropDoc.prop_Combo_ChangeList(Mt_Grid_TypeEntetePgNext, 0, GetTypeDeBloc("EntetePgNext", 0, StiRapport, Nothing, MDicEntetePgNext, GdicHeaderPgNext))
                UpropDoc.prop_Combo_ChangeList(Mt_Grid_TypeBasPgNext, 0, GetTypeDeBloc("PiedPgNext", 0, StiRapport, Nothing, MDicBasPgNext, GdicFooterPgNext))

                StateBtnPreview(True)
                ' A true flag means the perso grid is showing, so it is swapped for the system
                ' grid and the flag is cleared.
                If MbShowProp Then
                    ShowGridForSystemMRT()
                    MbShowProp = False
                End If
                StateBtnModele(True)

            End If
        Else

            ' NewDic runs before the prefix test, so it runs even when the layout name is not a
            ' perso name.
            NewDic()
            ' Without the perso prefix, tNomRpt stays empty, the later File.Exists test fails, and
            ' nothing else changes.
            If tNameTypeMiseEnPage.StartsWith(TextFunctions.GtPerso) Then

                Try
                    ' Substring skips the prefix plus one more character. For example, the prefix,
                    ' one separator character and then Base give Base.mrt in the data reports
                    ' folder.
                    tNomRpt = GtCheminDataReports & tNameTypeMiseEnPage.Substring(TextFunctions.GtPerso.Length + 1) & ".mrt"
                    InitReport(StiRapport, StiViewerCtrl, MDoc, tNomRpt, oLangue, oHDeco, oHLMaxi, oHHMaxi, oEchel, CType(9, StiGlobalGuiStyle), False)
                Catch ex As Exception
                    ' As in the system branch, a failure here is reported and returns before the
                    ' property grid is switched.
                    MessageBox.Show(ex.Message, Text, MessageBoxButtons.OK, MessageBoxIcon.Stop)
                    Exit Sub
                End Try

                If File.Exists(tNomRpt) Then

                    UpropDoc.prop_Combo_ChangeList(Mt_Grid_TypeEntetePg1, 0, GetTypeDeBloc("EntetePg1", 0, StiRapport, Nothing, MDicEntetePg1, GdicHeaderPg1))
                    UpropDoc.prop_Combo_ChangeList(Mt_Grid_TypeBasPg1, 0, GetTypeDeBloc("PiedPg1", 0, StiRapport, Nothing, MDicBasPg1, GdicFooterPg1))

                    UpropDoc.prop_Combo_ChangeList(Mt_Grid_TypeIntro, 0, GetTypeDeBloc("IntroPg1", 0, StiRapport, Nothing, MDicIntro, GdicIntro))
                    UpropDoc.prop_Combo_ChangeList(Mt_Grid_TypeResumeDebut, 0, GetTypeDeBloc("IntroPg1", 1, StiRapport, Nothing, MDicResumeDebut, GdicResDebut))
                    UpropDoc.prop_Combo_ChangeList(Mt_Grid_TypeCorps, 0, GetTypeDeBloc("CorpsRpt", 0, StiRapport, Nothing, MDicCorps, GdicCorps))
                    UpropDoc.prop_Combo_ChangeList(Mt_Grid_TypeCloture, 0, GetTypeDeBloc("ResumeDeFin", 0, StiRapport, Nothing, MDicCloture, GdicCloture))
                    UpropDoc.prop_Combo_ChangeList(Mt_Grid_TypeDessinsAnx, 0, GetTypeDeBloc("ResumeDeFin", 1, StiRapport, Nothing, MDicDessinAnx, GdicDessAnx))
                    UpropDoc.prop_Combo_ChangeList(Mt_Grid_TypeAttestation, 0, GetTypeDeBloc("ResumeDeFin", 2, StiRapport, Nothing, MDicAttestation, GdicAttest))

                    UpropDoc.prop_Combo_ChangeList(Mt_Grid_TypeEntetePgNext, 0, GetTypeDeBloc("EntetePgNext", 0, StiRapport, Nothing, MDicEntetePgNext, GdicHeaderPgNext))
                    UpropDoc.prop_Combo_ChangeList(Mt_Grid_TypeBasPgNext, 0, GetTypeDeBloc("PiedPgNext", 0, StiRapport, Nothing, MDicBasPgNext, GdicFooterPgNext))

                    ' Only a document already stored gets its saved block types shown again. A new
                    ' document keeps the combos as they were just filled.
                    If dsiDATA.RecordExist(MDoc) Then

                        ' The value displayed for each combo is whatever Contains returns for the
                        ' saved type, checked against the dictionary that was just rebuilt.
                        CheckCboEmpty(Mt_Grid_TypeEntetePg1, d_mod_ListControl.Contains(MDicEntetePg1, MDoc.oTypeEntetePage1))
                        CheckCboEmpty(Mt_Grid_TypeBasPg1, d_mod_ListControl.Contains(MDicBasPg1, MDoc.oTypeBasPage1))

                        CheckCboEmpty(Mt_Grid_TypeIntro, d_mod_ListControl.Contains(MDicIntro, MDoc.oTypeIntro))
                        CheckCboEmpty(Mt_Grid_TypeResumeDebut, d_mod_ListControl.Contains(MDicResumeDebut, MDoc.oTypeResume))
                        CheckCboEmpty(Mt_Grid_TypeCorps, d_mod_ListControl.Contains(MDicCorps, MDoc.oTypeCorps))
                        CheckCboEmpty(Mt_Grid_TypeCloture, d_mod_ListControl.Contains(MDicCloture, MDoc.oTypeCloture))
                        CheckCboEmpty(Mt_Grid_TypeDessinsAnx, d_mod_ListControl.Contains(MDicDessinAnx, MDoc.oTypeDessinAnnexe))
                        CheckCboEmpty(Mt_Grid_TypeAttestation, d_mod_ListControl.Contains(MDicAttestation, MDoc.oTypeAttestation))

                        CheckCboEmpty(Mt_Grid_TypeEntetePgNext, d_mod_ListControl.Contains(MDicEntetePgNext, MDoc.oTypeEntetePageSuivante))
                        CheckCboEmpty(Mt_Grid_TypeBasPgNext, d_mod_ListControl.Contains(MDicBasPgNext, MDoc.oTypeBasPageSuivante))

                    End If

                End If

            End If

            ' This test is outside the prefix test, so it uses the empty path, and fails, when the
            ' name had no perso prefix.
            If File.Exists(tNomRpt) Then

                ' The switch to the perso grid happens only once, while the flag still shows the
                ' system grid.
                If Not MbShowProp Then
                    ShowGridForPersoMRT()
                    MbShowProp = True
                End If

            End If

        End If

    End Sub

    ''' <summary>
    ''' Writes the value into row 0 of the given key, which is the only row these combo calls use.
    ''' </summary>
    Private Sub CheckCboEmpty(ByVal tKey As String, ByVal tValue As String)

        UpropDoc.prop_DisplayValue(tKey, 0, tValue)

    End Sub

    ''' <summary>
    ''' Confirms a layout change and then refills the combos. The prompt appears only when
    ''' MbOpenSaveOK is set, so it is skipped when the layout is first chosen for a new document.
    ''' </summary>
    Private Sub TraiterTypeMiseEnPage()

        Dim bReturn As Boolean
        Dim tNewMiseEnPage = UpropDoc.prop_ReadText(Mt_Grid_TypeMiseEnPage)
        Dim iNewMiseEnPage As Integer = UpropDoc.prop_ReadValue(Mt_Grid_TypeMiseEnPage)

        If MbOpenSaveOK Then '30/12/2015 correction lors du New pas à demander !!!

            ' Reselecting the layout that is already saved in MtOldMiseEnPage asks nothing and
            ' goes straight to the reload.
            If Not tNewMiseEnPage.Equals(MtOldMiseEnPage) Then

                ' The prompt defaults to the second button, No, so pressing Enter keeps the old
                ' layout.
                Dim tReturn = MessageBox.Show(d_TraduitTexte("PasconseilleContinuer?"), Text,
                                  MessageBoxButtons.YesNo, MessageBoxIcon.Asterisk, MessageBoxDefaultButton.Button2)

                ' Any answer other than Yes restores MtOldMiseEnPage in the grid, clears the
                ' pending row change, and returns without reloading.
                If tReturn <> Windows.Forms.DialogResult.Yes Then

                    bReturn = True
                    UpropDoc.prop_DisplayValue(Mt_Grid_TypeMiseEnPage, 0, MtOldMiseEnPage)
                    UpropDoc.prop_RowChanged_Clear()
                    MbGetTextOK = False
                    Exit Sub

                Else

                    ' Choosing a perso layout also enables preview and calls
                    ' HideBtnSaveModele(True).
                    If tNewMiseEnPage.StartsWith(TextFunctions.GtPerso) Then

                        StateBtnPreview(True)
                        HideBtnSaveModele(True)

                    End If

                    StateBtnSave(True) 'OK 30/12/2015

                End If

            End If

        End If

        ' bReturn is set only on refusal, so every other path reaches the reload.
        If Not bReturn Then '15/11/2016 ajout condition 
            iNewMiseEnPage = UpropDoc.prop_ReadValue(Mt_Grid_TypeMiseEnPage)
            ' A combo value of 0 routes to the system branch of FillCboType, and any other value
            ' routes to the perso branch.
            FillCboType(iNewMiseEnPage)
            StateBtnSave(True) 'OK 30/12/2015
        End If

    End Sub

    Private Sub UpropDoc_prop_AfterEdit(ByVal Key As String, ByVal Row As Short, ByVal Text As String) Handles UpropDoc.prop_AfterEdit

        Select Case Key

            Case Mt_Grid_DessCote, Mt_Grid_LargMaxi, Mt_Grid_HautMaxi, Mt_Grid_Echelle

                StateBtnSave(True)

                If Key.Equals(Mt_Grid_Echelle) Then

                    ' The label shows the scale as a ratio, so entering 50 gives the default label
                    ' followed by (1/50).
                    UpropDoc.prop_Label_Change(Mt_Grid_Echelle, MtTxtEchelleDefaut & " (1/" & UpropDoc.prop_ReadText(Mt_Grid_Echelle) & ")")

                End If

            Case Mt_Grid_NomDoc

                ' A name that already exists disables saving and puts the focus back on the name
                ' row until the user changes it.
                If tNomDocumentExiste(UpropDoc.prop_ReadText(Key)) Then

                    StateBtnSave(False)
                    UpropDoc.Focus()
                    UpropDoc.prop_SetCurrentKey(Key, 0)

                Else

                    StateBtnSave(True)

                End If

            Case Mt_Grid_PoliceDoc

                ' The default-font entry is stored as Arial, and any other entry is stored as
                ' typed.
                If UpropDoc.prop_ReadText(Key).Equals(MtPoliceDefault) Then

                    MtFontDoc = "Arial"

                Else

                    MtFontDoc = UpropDoc.prop_ReadText(Key)

                End If

                StateBtnSave(True)

            Case Mt_Grid_TypeMiseEnPage

                TraiterTypeMiseEnPage()

            ' ChkBordure receives the row key, the side to draw, the no-border value and the form
            ' field to update. Headers, the intro and the opening summary use the bottom side.
            Case Mt_Grid_BordEntetePg1

                ChkBordure(Key, v_mod_Report.Bord.Bas, v_mod_Report.Bord.PasDeBord, MoBordEntetePg1)

            Case Mt_Grid_BordEntetePgNext

                ChkBordure(Key, v_mod_Report.Bord.Bas, v_mod_Report.Bord.PasDeBord, MoBordEntetePgNext)

            Case Mt_Grid_BordIntro

                ChkBordure(Key, v_mod_Report.Bord.Bas, v_mod_Report.Bord.PasDeBord, MoBordIntro)

            Case Mt_Grid_BordResumeDebut

                ChkBordure(Key, v_mod_Report.Bord.Bas, v_mod_Report.Bord.PasDeBord, MoBordResumeDebut)

            ' Each body row maps to its own side: top, right, bottom or left.
            Case Mt_Grid_BordCorpsH, Mt_Grid_BordCorpsD, Mt_Grid_BordCorpsB, Mt_Grid_BordCorpsG

                Select Case Key

                    Case Mt_Grid_BordCorpsH

                        ChkBordure(Key, v_mod_Report.Bord.Haut, v_mod_Report.Bord.PasDeBord, MoBordCorpsH)

                    Case Mt_Grid_BordCorpsD

                        ChkBordure(Key, v_mod_Report.Bord.Droite, v_mod_Report.Bord.PasDeBord, MoBordCorpsD)

                    Case Mt_Grid_BordCorpsB

                        ChkBordure(Key, v_mod_Report.Bord.Bas, v_mod_Report.Bord.PasDeBord, MoBordCorpsB)

                    Case Mt_Grid_BordCorpsG

                        ChkBordure(Key, v_mod_Report.Bord.Gauche, v_mod_Report.Bord.PasDeBord, MoBordCorpsG)


                End Select


            ' The closing block and both footers use the top side.
            Case Mt_Grid_BordCloture

                ChkBordure(Key, v_mod_Report.Bord.Haut, v_mod_Report.Bord.PasDeBord, MoBordCloture)

            Case Mt_Grid_BordHBasPg1

                ChkBordure(Key, v_mod_Report.Bord.Haut, v_mod_Report.Bord.PasDeBord, MoBordHBasPg1)

            Case Mt_Grid_BordHBasPgNext

                ChkBordure(Key, v_mod_Report.Bord.Haut, v_mod_Report.Bord.PasDeBord, MoBordHBasPgNext)

            ' CheckSautDePage receives the row key and the form flag to update. The file-manager
            ' option row is routed through it as well.
            Case Mt_Grid_IntroSautPgApres

                CheckSautDePage(Key, MbIntroSautPgApres)

            Case Mt_Grid_ResumeDebutSautPgApres

                CheckSautDePage(Key, MbResumeDebutSautPgApres)

            Case Mt_Grid_CorpsSautPgApres

                CheckSautDePage(Key, MbCorpsSautPgApres)

            Case Mt_Grid_ClotureSautPgApres

                CheckSautDePage(Key, MbClotureSautPgAvant)

            Case Mt_Grid_DessinsAnxSautPgApres

                CheckSautDePage(Key, MbDessinAnxSautPgAvant)

            Case Mt_Grid_UseRespDossier

                CheckSautDePage(Key, MbUseRespDossier)

            ' All ten block-type rows resolve their selection through GetCodeType.
            Case Mt_Grid_TypeEntetePg1, Mt_Grid_TypeEntetePgNext, Mt_Grid_TypeIntro, Mt_Grid_TypeCorps,
             Mt_Grid_TypeCloture, Mt_Grid_TypeResumeDebut, Mt_Grid_TypeDessinsAnx, Mt_Grid_TypeAttestation,
             Mt_Grid_TypeBasPg1, Mt_Grid_TypeBasPgNext

                GetCodeType(Key)

            ' Any row not listed above only marks the document as needing a save.
            Case Else

                StateBtnSave(True)

        End Select

    End Sub


End Class
