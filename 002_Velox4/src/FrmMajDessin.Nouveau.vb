' Handles starting a blank frame drawing, loading a saved drawing picked from a list dialog, and
' discarding the current drawing. Nouveau switches the toolbars to geometry mode and calls
' CreeNouveau, which resets the shared drawing state and calls InitialiseDessin to give every cell
' default values. InitialiseDessin then calls InitMesures, which splits the entered width and
' height into evenly spaced column and row positions. ListeDessins loads the chosen file, sets the
' toolbar toggles from the loaded values, and redraws through AnalyseForme and Retrace. The arrays
' and flags these methods fill (Actif, Mesure, Borne, NTot, bModifie) are shared with the rest of
' the form.
Imports Velox4.v_mod_Dessin
Imports Velox4.d_mod_Images
Imports Velox4.d_mod_Apartement_Burotique
Imports Velox4.d_mod_Messages
Imports Velox4.d_mod_Guillotine

Partial Public Class FrmMajDessin
    Inherits System.Windows.Forms.Form

    Private WithEvents Utb As Infragistics.Win.UltraWinToolbars.UltraToolbarsManager
    Private WithEvents _FrmMajDessin_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Private WithEvents _FrmMajDessin_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Private WithEvents _FrmMajDessin_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Private WithEvents _FrmMajDessin_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Private WithEvents Usb As Infragistics.Win.UltraWinStatusBar.UltraStatusBar
    Private WithEvents GrpPlanchettes As Infragistics.Win.Misc.UltraGroupBox
    Private WithEvents ScrPlanchettesPos As Infragistics.Win.UltraWinScrollBar.UltraScrollBar
    Private WithEvents BtnOkPlanchettes As Infragistics.Win.Misc.UltraButton
    Private WithEvents LblAngle As Infragistics.Win.Misc.UltraLabel
    Private WithEvents LblPosition As Infragistics.Win.Misc.UltraLabel
    Private WithEvents ScrPlanchettesAng As Infragistics.Win.UltraWinScrollBar.UltraScrollBar
    Private WithEvents LblVer As Infragistics.Win.Misc.UltraLabel
    Private WithEvents BtnOKBois As Infragistics.Win.Misc.UltraButton
    Private WithEvents LblEp As Infragistics.Win.Misc.UltraLabel
    Private WithEvents LblHor As Infragistics.Win.Misc.UltraLabel

#Region "EntetesMenus"

  ''' <summary>
  ''' Asks for confirmation, with No as the default button. If MiAppelDessin is 0, it resets the
  ''' crossbar settings and dimensions and leaves the form open. If it is 1, 2 or 3, it closes the
  ''' form, and when it is 2 it first deletes the drawing file at GtFichierVLX.
  ''' </summary>
  Public Sub AnnulerDessin()

    If d_Message(d_TraduitTexte("PerdreDes"), "", Msg_Icons.Question, Msg_Buttons.YesNo, Msg_DefaultButtons.Default_Button2, Msg_Style.Application) = MsgBoxResult.Yes Then
      Select Case MiAppelDessin
        Case 0
          CroisDefaut = False
          CroisTravHorFil = 0
          CroisTravVerFil = 0
          NombreCotes(0) = -1
          NombreCotes(1) = -1
          AfficheMesures(PicElement, False)
          InitialiseEcran()

        Case 1, 2, 3

          If MiAppelDessin = 2 Then
            If System.IO.File.Exists(GtFichierVLX) Then
              System.IO.File.Delete(GtFichierVLX)
            End If
          End If

          ' Cleared before Close, so the form closes with the drawing marked as unmodified.
          bModifie = False
          Close()

      End Select
    End If
  End Sub

  Private Sub ListeDessins()

    Dim Rep As String

    CroisDefaut = True

    ' GtRepertoire is kept here and emptied while the list dialog is open. It is restored at the
    ' end whether or not a drawing was chosen.
    Rep = GtRepertoire

    GtRepertoire = String.Empty

    FrmListeDessins.ShowDialog(Me)

    If FrmListeDessins.GbDessinOk = True Then

      Img = New Bitmap(PicElement.ClientSize.Width, PicElement.ClientSize.Height)

      ValeursCroisSauvees = False

      PicDessin.Visible = False

      NouveauEnCours = False

      LitFichierDessin(GtFichierVLX)

      LargHautModifie = False
      MesureLModifiee = False
      MesureHModifiee = False

      DessinAvecCotes = True

      GeometrieModifiable = False
      PicElement.Enabled = True

      AfficheMesures(PicElement, False)

      ' Each toggle mirrors a value read from the file. Any nonzero value counts as checked.
      CType(Utb.Tools("id_vueint/ext"), Infragistics.Win.UltraWinToolbars.StateButtonTool).Checked = (VueExterieure <> 0)
      CType(Utb.Tools("id_battement"), Infragistics.Win.UltraWinToolbars.StateButtonTool).Checked = (BattementLarge <> 0)
      CType(Utb.Tools("id_dormant"), Infragistics.Win.UltraWinToolbars.StateButtonTool).Checked = ChassisVELOXVisible

      AnalyseForme()

      Retrace(True, False, PicElement, True, -1, False, Nothing, Nothing, True, False)

      Utb.Toolbars("Dessin").Visible = True
      Utb.Toolbars("Geometrie").Visible = False

      ' Calls the resize handler directly so the layout is rebuilt for the loaded drawing before
      ' it is shown.
      FrmMajDessin_Resize(Me, New System.EventArgs())
      PicDessin.Visible = True
      bModifie = True
      Utb.Toolbars("Geometrie").Visible = False
      OuvrantsFrappe()

      SauverSupprimerEnabled()

    End If

    ' The list dialog is disposed after every use, whether or not a drawing was picked.
    FrmListeDessins.Dispose()

    GtRepertoire = Rep

  End Sub

  Private Sub Nouveau()
    Img = New Bitmap(PicElement.ClientSize.Width, PicElement.ClientSize.Height)
    PicDessin.Visible = False
    Utb.Toolbars("Dessin").Visible = False
    Utb.Toolbars("Ouvrants").Visible = False
    Utb.Toolbars("Portes").Visible = False
    Utb.Toolbars("Coulissants").Visible = False
    Utb.Toolbars("Geometrie").Visible = True
    PicDessin.Visible = True
    CreeNouveau()
    SauverSupprimerDisabled()
  End Sub

  Private Sub CreeNouveau()
    Dim I As Short

    InitialiseEcran()
    NouveauEnCours = True
    FauxCintre = False
    Volet = 0
    CroisDefaut = False
    CroisTravHorFil = 0
    CroisTravVerFil = 0
    NombreCotes(0) = -1
    NombreCotes(1) = -1
    CreateTxtCote(False)
    AfficheMesures(PicElement, False)
    ' There are Nl times Nh cells. The loop below runs up to NTot inclusive, so Actif needs NTot+1
    ' entries. For example, Nl=3 and Nh=2 clears indices 0 through 6.
    NTot = CShort(Nl * Nh)
    For I = 0 To NTot
      Actif(I) = False
    Next
    ' PicElement stays disabled while the drawing is rebuilt and is turned back on after the
    ' redraw.
    PicElement.Enabled = False
    ModifLHAutorisee = True
    DessinAvecCotes = False
    Priorite = 0
    InitialiseDessin()
    GrpCroisillons.Visible = False
    GeometrieModifiable = True
    AnalyseForme()
    Retrace(True, False, PicElement, True, -1, False, Nothing, Nothing, True, False)
    PicElement.Enabled = True
  End Sub

#End Region

  Private Sub InitialiseDessin()
  Dim I, H As Short
  Dim C As Short
  Dim Lar, Hau As Integer

    I = 0
    H = 0
    For C = 0 To NTot - 1
      Gauche(C) = I
      Haut(C) = H
      Largeur(C) = 1
      Hauteur(C) = 1
      Actif(C) = False
      Contour(C) = 0
      GenreOuvrant(C) = 0
      LargeurForme(C) = 0
      PositionHor(C) = 0
      CasSpeciaux(C) = 0
      CroisNombreH(C) = 0
      CroisNombreV(C) = 0
      CroisFilH(C) = 0
      CroisFilV(C) = 0
      CroisAutorises(C) = True
      PlanchTaux(C) = -100
      PlanchAngle(C) = 0
      DessinPerso(C) = String.Empty
      I = (I + 1) Mod Nl
      If I = 0 Then
        H = H + 1
      End If
    Next C
    AnalyseForme()
    ' The default size is a base plus a per-element step for each cell beyond the first. For
    ' example, base 500, step 400, Maximum 3 and Minimum 0 give 500+400*2=1300. Int truncates any
    ' fraction.
    Lar = Int(LargeurStandardBase + LargeurStandardElement * (Maximum(0) - Minimum(0) - 1))
    Hau = Int(HauteurStandardBase + HauteurStandardElement * (Maximum(1) - Minimum(1) - 1))
    CheckMinValue(TxtLargeur, CStr(Lar))
    CheckMinValue(TxtHauteur, CStr(Hau))
    InitMesures()
    Retrace(True, False, PicElement, True, -1, False, Nothing, Nothing, True, False)
    ' Cleared so a freshly initialised drawing does not count as modified.
    bModifie = False
  End Sub

  ''' <summary>
  ''' Borne(M,0,2) holds the total width when M is 0 and the total height when M is 1. Imperial
  ''' input is converted to decimal before Val parses it.
  ''' </summary>
  Private Sub InitMesures()
  Dim M, C As Short
  Dim Pas As Single

    Priorite = 1
    If (Ge_Saisie_Imperiale = dsiMesures.Imperiale) Or (Ge_Saisie_Imperiale = dsiMesures.ImperialeEtCnv) Then
      Borne(0, 0, 2) = CShort(Val(DecimalfromImperial(TxtLargeur.Text, Gb_Saisie_UniteDeMesureAvecPied)))
      Borne(1, 0, 2) = CShort(Val(DecimalfromImperial(TxtHauteur.Text, Gb_Saisie_UniteDeMesureAvecPied)))
    Else
      Borne(0, 0, 2) = CShort(Val(TxtLargeur.Text))
      Borne(1, 0, 2) = CShort(Val(TxtHauteur.Text))
    End If
    For M = 0 To 1
      Pas = 0.0
      Borne(M, 0, 3) = Priorite
      For C = 0 To Maximum(M)
        Pas = C
        ' Spaces the positions evenly and rounds them to the nearest unit by adding 0.5 before
        ' Int. For example, a total of 1000 with Maximum 3 gives 0, 333, 667 and 1000.
        Pas = CSng(0.5 + Borne(M, 0, 2) * Pas / Maximum(M))
        Mesure(M, C) = CShort(Int(Pas))
        MesurePri(M, C) = 0
      Next
      ' Each bound after bound 0 gets its length from the difference between the measures at its
      ' two end indices, and its priority is reset to 0. Bound 0 keeps Priorite 1.
      For C = 1 To NBorne(M)
        Borne(M, C, 2) = CShort(Mesure(M, Borne(M, C, 1)) - Mesure(M, Borne(M, C, 0)))
        Borne(M, C, 3) = 0
      Next
    Next
    AfficheMesures(PicElement, False)
  End Sub

End Class
