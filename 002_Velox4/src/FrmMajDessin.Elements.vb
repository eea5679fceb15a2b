' Handles the events of the drawing editor form: closing with change detection, selecting a zone
' by double-click, and the plus/minus actions for multi-zone shapes, custom pictures and slats.
' All state is shared through v_mod_Dessin, whose parallel arrays (Gauche, Haut, Largeur, Hauteur,
' Actif, CasSpeciaux, GenreOuvrant and others) hold one entry per zone up to NTot, with
' PremierActif and DernierActif bounding the current selection. Most actions follow the same
' order: change those arrays, call AnalyseForme to recompute the selection data, then call Retrace
' to redraw PicElement. The mouse-down handler stores the raw pixel position, and the double-click
' handler converts it to drawing units before searching the zones.
Imports System.Drawing
Imports System.Drawing.Drawing2D
Imports Infragistics.Win.UltraWinToolbars
Imports System.IO

Partial Public Class FrmMajDessin
    Inherits System.Windows.Forms.Form

#Region "definitions module vix"

#End Region

    ''' <summary>
    ''' The change check only runs when MiAppelDessin is positive. Otherwise bModifie keeps whatever
    ''' value was set before closing. MImgCmpOld must be at least 10 by 10 pixels, or GetPixel
    ''' throws.
    ''' </summary>
    Private Sub FrmMajDessin_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If MiAppelDessin > 0 Then
            ' The drawing is reduced to a 10 by 10 thumbnail, so only a change that alters one of
            ' these 100 reduced pixels counts as a modification.
            MImgCmpNew = v_mod_Dessin.Img.GetThumbnailImage(10, 10, Nothing, IntPtr.Zero)
            '---------------------------------------------------------------------
            For xb As Integer = 0 To MImgCmpNew.Width - 1
                For YB As Integer = 0 To MImgCmpNew.Height - 1
                    ' bModifie is rewritten for each pixel, so its final value means "first
                    ' difference found" or "all pixels equal". The inner Exit For only leaves the
                    ' row loop, which is why the outer loop tests bModifie again.
                    If MImgCmpOld.GetPixel(xb, YB).Equals(MImgCmpNew.GetPixel(xb, YB)) Then
                        bModifie = False
                    Else
                        bModifie = True : Exit For
                    End If
                Next
                If bModifie Then Exit For
            Next
        End If
        If bModifie Then
            ' Yes means the user accepts losing the changes and the close goes on. No cancels the
            ' close and the form stays open.
            If d_Message(d_TraduitTexte("AbandonDessin"), "", Msg_Icons.Question, Msg_Buttons.YesNo, Msg_DefaultButtons.Default_Button2, Msg_Style.Application) = MsgBoxResult.Yes Then
                bModifie = False
            Else
                e.Cancel = True
            End If
        End If
        ' The graphics object is disposed and the modal form unloaded only when no handler has
        ' cancelled the close.
        If e.Cancel = False Then
            If Not v_mod_Dessin.G Is Nothing Then v_mod_Dessin.G.Dispose()
            d_FrmModalUnLoad(Me)
        End If

    End Sub

    ''' <summary>
    ''' Index 0 (plus) adds a new zone with the active shape, covering the active rectangle, and
    ''' hides the selected zones under it. Index 1 (minus) removes every zone added this way and
    ''' restores the hidden ones. Both branches end with AnalyseForme then Retrace.
    ''' </summary>
    Private Sub GeoMultiVtx(ByVal Index As Short)
        Dim CasUniforme As Short, Iter As Short, PremierVantail As Short, DernierVantail As Short, i As Short
        Select Case Index
            Case 0
                'CLIC SUR +
                'Teste s'il y a au moins 1 zone traitée par cas général (10)
                '-----------------------------------------------------------
                If v_mod_Dessin.PremierActif <> -1 Then
                    ' CasUniforme stays -1 only if no active zone in PremierActif..DernierActif
                    ' already has CasSpeciaux 10 or more. This stops a created zone from being
                    ' covered again.
                    CasUniforme = -1
                    PremierVantail = v_mod_Dessin.PremierActif
                    DernierVantail = v_mod_Dessin.DernierActif
                    For i = PremierVantail To DernierVantail
                        If v_mod_Dessin.Actif(i) Then
                            If v_mod_Dessin.CasSpeciaux(i) >= 10 Then CasUniforme = 0
                        End If
                    Next

                    ' CShort(True) is -1, so the And is non-zero only when FormeActive is set and
                    ' CasUniforme is still -1. For example, FormeActive = 2 with all active cases
                    ' at 0 gives -1 And -1 = -1, and the zone is created.
                    If (CShort(v_mod_Dessin.FormeActive <> -1) And CasUniforme) <> 0 Then
                        'AJOUT sans toucher aux variables globales par ajout de variables locales au nTot c
                        'Création nouvelle forme
                        v_mod_Dessin.Contour(v_mod_Dessin.NTot) = v_mod_Dessin.FormeActive
                        ' The new zone takes its shape width from the first active zone and its
                        ' rectangle from XActif, Yactif, LargeurZoneActive and HauteurZoneActive.
                        v_mod_Dessin.LargeurForme(v_mod_Dessin.NTot) = v_mod_Dessin.LargeurForme(v_mod_Dessin.PremierActif)
                        ' Shapes 1, 2 and 3 get a shape height of 1. Every other shape gets the
                        ' full height of the active zone.
                        If v_mod_Dessin.FormeActive <> 1 And v_mod_Dessin.FormeActive <> 2 And v_mod_Dessin.FormeActive <> 3 Then
                            v_mod_Dessin.HauteurForme(v_mod_Dessin.NTot) = v_mod_Dessin.HauteurZoneActive
                        Else
                            v_mod_Dessin.HauteurForme(v_mod_Dessin.NTot) = 1
                        End If
                        ' The new zone starts unselected, so the following loop and any later
                        ' selection treat it like other zones.
                        v_mod_Dessin.Actif(v_mod_Dessin.NTot) = False
                        v_mod_Dessin.Gauche(v_mod_Dessin.NTot) = v_mod_Dessin.XActif
                        v_mod_Dessin.Haut(v_mod_Dessin.NTot) = v_mod_Dessin.Yactif
                        v_mod_Dessin.Largeur(v_mod_Dessin.NTot) = v_mod_Dessin.LargeurZoneActive
                        v_mod_Dessin.Hauteur(v_mod_Dessin.NTot) = v_mod_Dessin.HauteurZoneActive
                        v_mod_Dessin.GenreOuvrant(v_mod_Dessin.NTot) = 0
                        v_mod_Dessin.PositionHor(v_mod_Dessin.NTot) = v_mod_Dessin.XActif
                        v_mod_Dessin.CroisNombreH(v_mod_Dessin.NTot) = 0
                        v_mod_Dessin.CroisNombreV(v_mod_Dessin.NTot) = 0
                        v_mod_Dessin.CroisFilH(v_mod_Dessin.NTot) = 0
                        v_mod_Dessin.CroisFilV(v_mod_Dessin.NTot) = 0
                        v_mod_Dessin.CroisAutorises(v_mod_Dessin.NTot) = True
                        ' PlanchTaux -100 with angle 0 are the same reset values that the slats
                        ' minus action writes, so the new zone starts without slats.
                        v_mod_Dessin.PlanchTaux(v_mod_Dessin.NTot) = -100
                        v_mod_Dessin.PlanchAngle(v_mod_Dessin.NTot) = 0
                        ' CasSpeciaux 10 tags the zone as created by this action. The minus branch
                        ' deletes exactly the zones carrying this value.
                        v_mod_Dessin.CasSpeciaux(v_mod_Dessin.NTot) = 10
                        ' NTot is incremented only after every field of the slot at index NTot is
                        ' written. The arrays must already have room for that index.
                        v_mod_Dessin.NTot += 1
                        'Hachurage des sections actives pour masquage ancienne géométrie
                        For i = v_mod_Dessin.PremierActif To v_mod_Dessin.DernierActif
                            If v_mod_Dessin.Actif(i) Then
                                ' A hidden zone stores minus (new zone index + 1). For example,
                                ' with NTot 5 before the add, the new zone sits at 5, NTot becomes
                                ' 6 and the hidden zones get -6. The +1 keeps index 0 distinct
                                ' from the normal value 0.
                                v_mod_Dessin.CasSpeciaux(i) = -(v_mod_Dessin.NTot - 1 + 1)
                                v_mod_Dessin.GenreOuvrant(i) = 0
                                ' GenreOuvrant is rebuilt as bit flags, one for each side of the
                                ' hidden zone that does not lie on the edge of the active
                                ' rectangle. A zone sharing the left edge but ending before XActif
                                ' + LargeurZoneActive gets only TrDroit.
                                If v_mod_Dessin.Gauche(i) <> v_mod_Dessin.XActif Then v_mod_Dessin.GenreOuvrant(i) = v_mod_Dessin.GenreOuvrant(i) Or v_mod_Dessin.TrGauche
                                If v_mod_Dessin.Gauche(i) + v_mod_Dessin.Largeur(i) <> v_mod_Dessin.XActif + v_mod_Dessin.LargeurZoneActive Then v_mod_Dessin.GenreOuvrant(i) = v_mod_Dessin.GenreOuvrant(i) Or v_mod_Dessin.TrDroit
                                If v_mod_Dessin.Haut(i) <> v_mod_Dessin.Yactif Then v_mod_Dessin.GenreOuvrant(i) = v_mod_Dessin.GenreOuvrant(i) Or v_mod_Dessin.TrHaut
                                If v_mod_Dessin.Haut(i) + v_mod_Dessin.Hauteur(i) <> v_mod_Dessin.Yactif + v_mod_Dessin.HauteurZoneActive Then v_mod_Dessin.GenreOuvrant(i) = v_mod_Dessin.GenreOuvrant(i) Or v_mod_Dessin.TrBas
                                ' Deselecting the hidden zones leaves nothing selected after the
                                ' add.
                                v_mod_Dessin.Actif(i) = False
                            End If
                        Next i
                    End If
                    'Analyse forme
                    '-------------
                    v_mod_Dessin.AnalyseForme()
                    'Redessin du tronçon
                    '-------------------
                    Call v_mod_Dessin.Retrace(True, False, PicElement, True, -1, False, Nothing, Nothing, True, False)
                End If

            Case 1
                'CLIC SUR -
                'Suppression de toutes les zones hachurées
                '-----------------------------------------
                Dim z As Short = 0
                ' The bound is read again on every pass, so it follows any change
                ' SupprimerUnElement makes to NTot. The loop also does nothing once NTot is 1 or
                ' less.
                Do While z <= v_mod_Dessin.NTot - 1 And v_mod_Dessin.NTot - 1 > 0
                    Select Case v_mod_Dessin.CasSpeciaux(z)
                        Case 10
                            SupprimerUnElement(z)
                            ' z is stepped back so that, after the increment at the end of the
                            ' loop, the same index is examined again.
                            Iter = -1 : z -= 1
                        ' A negative case marks a zone hidden by the plus branch. Resetting it to
                        ' 0 with no side flags shows it again.
                        Case Is < 0
                            v_mod_Dessin.CasSpeciaux(z) = 0
                            v_mod_Dessin.GenreOuvrant(z) = 0
                    End Select
                    z += 1
                Loop
                'Analyse forme
                '-------------
                v_mod_Dessin.AnalyseForme()
                'Redessin du tronçon
                '-------------------
                Call v_mod_Dessin.Retrace(True, False, PicElement, True, -1, False, Nothing, Nothing, True, False)

        End Select

    End Sub

    ''' <summary>
    ''' Returns, through its ByRef arguments, whether any horizontal or vertical muntin is
    ''' continuous (element -1) and the approximate glazing size in mm of the first active zone. It
    ''' then writes default muntin counts into NlCrois and NHCrois.
    ''' </summary>
    Private Sub CalculDefautCroisillons(ByRef IlYADesFilantsHor As Boolean, ByRef IlYADesFilantsVer As Boolean, ByRef LargApproxVit As Short, ByRef HautApproxVit As Short)
        Dim i As Short = 0
        IlYADesFilantsHor = False : IlYADesFilantsVer = False
        ''----------------------------------------------------------------------------
        For i = 0 To v_mod_Dessin.NCroisHor - 1
            If v_mod_Dessin.CroisElementH(i) = -1 Then IlYADesFilantsHor = True
        Next
        For i = 0 To v_mod_Dessin.NCroisVer - 1
            If v_mod_Dessin.CroisElementV(i) = -1 Then IlYADesFilantsVer = True
        Next
        ''--------------------------------------------
        LargApproxVit = v_mod_Dessin.Mesure(0, v_mod_Dessin.Gauche(v_mod_Dessin.PremierActif) + v_mod_Dessin.Largeur(v_mod_Dessin.PremierActif)) - v_mod_Dessin.Mesure(0, v_mod_Dessin.Gauche(v_mod_Dessin.PremierActif)) - 2 * v_mod_Dessin.EpaisseurDormantmm
        ' Two opening thicknesses are also removed when the zone is a normal zone with
        ' GenreOuvrant above 1, or when it is a hidden zone. Continuing the example with
        ' EpaisseurOuvrantmm 80 and GenreOuvrant 2 gives 920.
        If v_mod_Dessin.CasSpeciaux(v_mod_Dessin.PremierActif) >= 0 Then
            If v_mod_Dessin.GenreOuvrant(v_mod_Dessin.PremierActif) > 1 Then LargApproxVit -= 2 * v_mod_Dessin.EpaisseurOuvrantmm
        Else
            LargApproxVit -= 2 * v_mod_Dessin.EpaisseurOuvrantmm
        End If
        ''--------------------------------------------
        HautApproxVit = v_mod_Dessin.Mesure(1, v_mod_Dessin.Haut(v_mod_Dessin.PremierActif) + v_mod_Dessin.Hauteur(v_mod_Dessin.PremierActif)) - v_mod_Dessin.Mesure(1, v_mod_Dessin.Haut(v_mod_Dessin.PremierActif)) - 2 * v_mod_Dessin.EpaisseurDormantmm
        If v_mod_Dessin.CasSpeciaux(v_mod_Dessin.PremierActif) >= 0 Then
            If v_mod_Dessin.GenreOuvrant(v_mod_Dessin.PremierActif) > 1 Then HautApproxVit -= 2 * v_mod_Dessin.EpaisseurOuvrantmm
        Else
            HautApproxVit -= 2 * v_mod_Dessin.EpaisseurOuvrantmm
        End If
        ''--------------------------------------------
        v_mod_Dessin.NlCrois = Int(LargApproxVit / v_mod_Dessin.LargeurMaxDefautCroisillons)
        v_mod_Dessin.NHCrois = 0
        ' Horizontal muntins are added until a pane's height is no more than its width times
        ' RapportMaxCroisillons. With height 1400, width 920/3 ≈ 306.7 and ratio 1.5 (limit 460):
        ' 1400, 700 and 466 exceed the limit, and 350 does not, so NHCrois ends at 3.
        While Int(HautApproxVit / (v_mod_Dessin.NHCrois + 1)) > LargApproxVit / (v_mod_Dessin.NlCrois + 1) * v_mod_Dessin.RapportMaxCroisillons
            v_mod_Dessin.NHCrois += 1
        End While
        ' When continuous muntins already exist in a direction, no default muntins are proposed
        ' for that direction.
        If IlYADesFilantsHor Then v_mod_Dessin.NHCrois = 0
        If IlYADesFilantsVer Then v_mod_Dessin.NlCrois = 0
    End Sub

    ''' <summary>
    ''' Index 0 attaches an image file to the single selected zone and shows it in ImgDesPerso.
    ''' Index 1 removes it. Both require exactly one selected zone and skip zones created by the
    ''' multi-zone action (case 10 or more).
    ''' </summary>
    Private Sub DessinDessinPerso(ByVal Index As Short)
        Dim CheminNomFichier As String

        Select Case Index
            Case 0
                'CLIC SUR +
                'choix et affichage d'une image
                '-------------------------------
                Dim EX As Exception
                If v_mod_Dessin.PremierActif = v_mod_Dessin.DernierActif And v_mod_Dessin.PremierActif >= 0 Then
                    If v_mod_Dessin.CasSpeciaux(v_mod_Dessin.PremierActif) < 10 Then
                        ' PicElement is disabled while the file dialog is open and re-enabled
                        ' afterwards, whatever the user chose.
                        PicElement.Enabled = False
                        'ouverture d'un filedialog
                        '-------------------------
                        ChDrive(GtAppPath.ElementAt(0))
                        ChDir(GtCheminImages)
                        Ofd.Title = d_TraduitTexte("Choisir un Fichier Image")
                        Ofd.FileName = String.Empty
                        Ofd.Filter = "Pictures(*.png;*.bmp;*.ico;*.rle;*.wmf;*.emf;*.gif;*.jpg)|*.png;*.bmp;*.ico;*.rle;*.wmf;*.emf;*.gif;*.jpg"
                        Ofd.FilterIndex = 1
                        Ofd.InitialDirectory = GtCheminData & "images"
                        If Ofd.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
                            If Not ImgDesPerso.Image Is Nothing Then ImgDesPerso.Image.Dispose()
                            ' Reading the bytes into a MemoryStream first means the chosen file is
                            ' not kept open by the Image. This lets File.Copy below overwrite it
                            ' even when source and target are the same file.
                            ImgDesPerso.Image = Image.FromStream(New MemoryStream(File.ReadAllBytes(Ofd.FileName)))
                            v_mod_Dessin.GenreOuvrant(v_mod_Dessin.PremierActif) = 0
                            ' Only the last 12 characters of the file name are kept. For example,
                            ' "photo_facade.png" is stored as "o_facade.png", and that shortened
                            ' name is also the name of the copy.
                            CheminNomFichier = Microsoft.VisualBasic.Right(Ofd.SafeFileName, 12)
                            v_mod_Dessin.DessinPerso(v_mod_Dessin.PremierActif) = CheminNomFichier
                            ' The copy is skipped when the chosen file already is the target,
                            ' using a case-insensitive comparison that ignores surrounding spaces.
                            If Not Ofd.FileName.Trim.ToUpper.Equals((GtCheminImages + CheminNomFichier).Trim.ToUpper) Then
                                'écriture du fichier dans le dossier images VELOX
                                '------------------------------------------------
                                Try
                                    ' The True argument overwrites any existing image of the same
                                    ' shortened name in the images folder.
                                    File.Copy(Ofd.FileName, GtCheminImages + CheminNomFichier, True)
                                Catch EX
                                    ' A copy failure is reported and the zone keeps no picture
                                    ' name.
                                    d_MessageOk(EX.Message, String.Empty, Msg_Icons.Critical)
                                    v_mod_Dessin.DessinPerso(v_mod_Dessin.PremierActif) = ""
                                End Try
                            End If
                        Else
                            ' A cancelled dialog clears the preview but leaves the zone's stored
                            ' picture name unchanged.
                            ImgDesPerso.Image = Nothing
                        End If
                        ChDrive(GtAppPath.ElementAt(0))
                        ChDir(GtAppPath)
                        PicElement.Enabled = True
                    End If
                    ' The zone is deselected whether or not a file was chosen, before the redraw.
                    v_mod_Dessin.Actif(v_mod_Dessin.PremierActif) = False
                End If
                'Analyse forme
                '-------------
                v_mod_Dessin.AnalyseForme()
                'Redessin du tronçon
                '-------------------
                Call v_mod_Dessin.Retrace(True, False, PicElement, True, -1, False, Nothing, Nothing, True, False)
            Case 1
                'CLIC SUR -
                If v_mod_Dessin.PremierActif = v_mod_Dessin.DernierActif And v_mod_Dessin.PremierActif >= 0 Then
                    If v_mod_Dessin.CasSpeciaux(v_mod_Dessin.PremierActif) < 10 Then
                        ' Only a non-blank stored name triggers removal. The stored value must not
                        ' be Nothing, because Trim is called on it first.
                        If Not String.IsNullOrEmpty(v_mod_Dessin.DessinPerso(v_mod_Dessin.PremierActif).Trim) Then
                            PicElement.Enabled = False
                            If Not ImgDesPerso.Image Is Nothing Then
                                ImgDesPerso.Image.Dispose() : ImgDesPerso.Image = Nothing
                            End If
                            v_mod_Dessin.DessinPerso(v_mod_Dessin.PremierActif) = ""
                            PicElement.Enabled = True
                        End If
                    End If
                End If
                'Analyse forme
                '-------------
                v_mod_Dessin.AnalyseForme()
                'Redessin du tronçon
                '-------------------
                Call v_mod_Dessin.Retrace(True, False, PicElement, True, -1, False, Nothing, Nothing, True, False)

        End Select
    End Sub

    ''' <summary>
    ''' Index 0 only opens the slat panel, loading the selected zone's values into the two scroll
    ''' bars. Index 1 resets the zone to no slats and redraws. Both branches need PremierActif to be
    ''' a valid index, equal to DernierActif, and the zone's case below 10.
    ''' </summary>
    Private Sub DessinPlanchettes(ByVal Index As Short)
        Select Case Index
            Case 0
                'CLIC SUR +
                'dessin des planchettes
                '----------------------
                If v_mod_Dessin.PremierActif = v_mod_Dessin.DernierActif Then
                    If v_mod_Dessin.CasSpeciaux(v_mod_Dessin.PremierActif) < 10 Then
                        'positionnement du groupe de boutons
                        '----------------------------------
                        PositionnerGrpBox(GrpPlanchettes)
                        GrpPlanchettes.Visible = True
                        GrpPlanchettes.BringToFront()
                        PicElement.Enabled = False
                        ' While TraitementPlanchettesEnCours is True, ScrPlanchettes_ValueChanged
                        ' ignores value changes. Setting the scroll bars here therefore writes
                        ' nothing back and triggers no redraw.
                        v_mod_Dessin.TraitementPlanchettesEnCours = True
                        ' PlanchTaux -101 is shown as a checked ChkPanneau. The zone's values are
                        ' then reset to -100 and 0 so the scroll bars receive in-range defaults.
                        If v_mod_Dessin.PlanchTaux(v_mod_Dessin.PremierActif) = -101 Then
                            ChkPanneau.Checked = True
                            v_mod_Dessin.PlanchTaux(v_mod_Dessin.PremierActif) = -100
                            v_mod_Dessin.PlanchAngle(v_mod_Dessin.PremierActif) = 0
                        Else
                            ChkPanneau.Checked = False
                        End If
                        ScrPlanchettesPos.Value = v_mod_Dessin.PlanchTaux(v_mod_Dessin.PremierActif)
                        ScrPlanchettesAng.Value = v_mod_Dessin.PlanchAngle(v_mod_Dessin.PremierActif)
                        v_mod_Dessin.TraitementPlanchettesEnCours = False
                    End If
                End If

            Case 1
                'CLIC SUR -
                If v_mod_Dessin.PremierActif = v_mod_Dessin.DernierActif Then
                    If v_mod_Dessin.CasSpeciaux(v_mod_Dessin.PremierActif) < 10 Then
                        ' The guard flag is set before the scroll bars are reset so the change
                        ' handler does not redraw twice. The single redraw happens after
                        ' AnalyseForme.
                        v_mod_Dessin.TraitementPlanchettesEnCours = True
                        ChkPanneau.Checked = False
                        v_mod_Dessin.PlanchTaux(v_mod_Dessin.PremierActif) = -100
                        v_mod_Dessin.PlanchAngle(v_mod_Dessin.PremierActif) = 0
                        ScrPlanchettesPos.Value = v_mod_Dessin.PlanchTaux(v_mod_Dessin.PremierActif)
                        ScrPlanchettesAng.Value = v_mod_Dessin.PlanchAngle(v_mod_Dessin.PremierActif)
                        v_mod_Dessin.TraitementPlanchettesEnCours = False
                        'Analyse forme
                        '-------------
                        v_mod_Dessin.AnalyseForme()
                        'Redessin du tronçon
                        '-------------------
                        Call v_mod_Dessin.Retrace(True, False, PicElement, True, -1, False, Nothing, Nothing, True, False)
                    End If
                End If
        End Select
    End Sub

    Private Sub PicDessin_Resize(sender As Object, e As System.EventArgs) Handles PicDessin.Resize
        With PicElement
            .Left = 4 : .Top = 4
            ' PicElement fills the whole client area of PicDessin, offset by 4 pixels on each
            ' axis.
            .Size = New Size(PicDessin.ClientSize.Width, PicDessin.ClientSize.Height)
        End With
    End Sub

    ''' <summary>
    ''' Uses the pixel position stored by PicElement_MouseDown. The Echelle &gt; 0 test prevents a
    ''' division by zero during the conversion.
    ''' </summary>
    Private Sub PicElement_DoubleClick(sender As Object, e As System.EventArgs) Handles PicElement.DoubleClick
        If v_mod_Dessin.Echelle > 0 Then
            Dim CoteCliqueX As Short, CoteCliqueY As Short, AbscissePasse As Short
            Dim EltModifie As Short, EltsGeometriquesHaut As Short, EltsGeometriquesBas As Short
            '--------------------------------------------
            v_mod_Dessin.PositionSourisX = CShort((v_mod_Dessin.PositionSourisX + 1 - v_mod_Dessin.X0) / v_mod_Dessin.Echelle)
            v_mod_Dessin.PositionSourisY = CShort((v_mod_Dessin.PositionSourisY + 1 - v_mod_Dessin.Y0) / v_mod_Dessin.Echelle)
            ' A click outside the outermost grid lines leaves without changing the selection or
            ' the toolbar.
            If v_mod_Dessin.PositionSourisX < 0 Or v_mod_Dessin.PositionSourisX > v_mod_Dessin.Mesure(0, v_mod_Dessin.Maximum(0)) Or v_mod_Dessin.PositionSourisY < 0 Or v_mod_Dessin.PositionSourisY > v_mod_Dessin.Mesure(1, v_mod_Dessin.Maximum(1)) Then Exit Sub
            '--------------------------------------------
            ' Sélection de la zone active ou d'une zone par Double clic 
            '----------------------------------------------------------------------------
            CoteCliqueX = 0
            ' The scan finds the first grid line at or beyond the click, then steps back one to
            ' get the cell index. With lines at 0, 600 and 1200 and position 402, it stops at 1
            ' and gives cell 0. A click exactly on 0 gives -1, which matches no zone.
            While v_mod_Dessin.PositionSourisX > v_mod_Dessin.Mesure(0, CoteCliqueX)
                CoteCliqueX += 1
            End While
            CoteCliqueX -= 1 'on recule pour suivant l'abscisse
            CoteCliqueY = 0
            While v_mod_Dessin.PositionSourisY > v_mod_Dessin.Mesure(1, CoteCliqueY)
                CoteCliqueY += 1
            End While
            CoteCliqueY -= 1 'on recule pour suivant l'ordonnée
            EltModifie = 0
            EltsGeometriquesHaut = -1 : EltsGeometriquesBas = -1
            '----------------------------------------------------------------------------
            For AbscissePasse = 0 To v_mod_Dessin.NTot - 1
                If CoteCliqueX >= v_mod_Dessin.Gauche(AbscissePasse) And CoteCliqueY >= v_mod_Dessin.Haut(AbscissePasse) Then
                    If CoteCliqueX < v_mod_Dessin.Gauche(AbscissePasse) + v_mod_Dessin.Largeur(AbscissePasse) And CoteCliqueY < v_mod_Dessin.Haut(AbscissePasse) + v_mod_Dessin.Hauteur(AbscissePasse) Then
                        If v_mod_Dessin.CasSpeciaux(AbscissePasse) < 0 Then
                            EltsGeometriquesBas = AbscissePasse
                        Else
                            EltsGeometriquesHaut = AbscissePasse
                        End If
                    End If
                End If
                v_mod_Dessin.Actif(AbscissePasse) = False
            Next AbscissePasse
            'test si sections actives = OK
            '----------------------------------------
            If EltsGeometriquesBas > -1 Then
                v_mod_Dessin.Actif(EltsGeometriquesBas) = Not v_mod_Dessin.Actif(EltsGeometriquesBas)
                EltModifie = CShort(v_mod_Dessin.Actif(EltsGeometriquesBas))
            ElseIf EltsGeometriquesHaut > -1 Then
                v_mod_Dessin.Actif(EltsGeometriquesHaut) = Not v_mod_Dessin.Actif(EltsGeometriquesHaut)
                EltModifie = CShort(v_mod_Dessin.Actif(EltsGeometriquesHaut))
            End If
            ' The erase tool is enabled only when the double-click selected a zone.
            If EltModifie <> 0 Then
                Utb.Tools.Item("id_effacer").SharedProps.Enabled = True
            Else
                Utb.Tools.Item("id_effacer").SharedProps.Enabled = False
            End If
            'Analyse forme
            '-------------
            v_mod_Dessin.AnalyseForme()
            'Redessin du tronçon
            '-------------------
            Call v_mod_Dessin.Retrace(True, False, PicElement, True, -1, False, Nothing, Nothing, True, False)
            '-----------------------------------------------------------------------
            'TEST EN FONCTION DES SECTIONS ACTIVES POUR GESTION DES BOUTONS ACTIFS/INACTIFS
            '------------------------------------------------------------------------------------
            If Not v_mod_Dessin.DessinAvecCotes Then
                If v_mod_Dessin.FormeActive <> -1 Then
                    'Permettre tous les boutons
                    '-------------------------
                    Utb.Tools.Item("id_lier").SharedProps.Enabled = True
                    ' Trapezoids and the top arch need the active zone to span at least 2 grid
                    ' rows. Triangles and the bottom arch need only a valid active shape.
                    If v_mod_Dessin.HauteurZoneActive >= 2 Then
                        Utb.Tools.Item("id_trapezeg").SharedProps.Enabled = True
                        Utb.Tools.Item("id_trapezed").SharedProps.Enabled = True
                        Utb.Tools.Item("id_cintreh").SharedProps.Enabled = True
                    Else
                        Utb.Tools.Item("id_trapezeg").SharedProps.Enabled = False
                        Utb.Tools.Item("id_trapezed").SharedProps.Enabled = False
                        Utb.Tools.Item("id_cintreh").SharedProps.Enabled = False
                    End If
                    Utb.Tools.Item("id_triangleg").SharedProps.Enabled = True
                    Utb.Tools.Item("id_triangled").SharedProps.Enabled = True
                    Utb.Tools.Item("id_cintreb").SharedProps.Enabled = True
                Else
                    'tout inactifs
                    '--------------------
                    Utb.Tools.Item("id_lier").SharedProps.Enabled = False
                    Utb.Tools.Item("id_trapezeg").SharedProps.Enabled = False
                    Utb.Tools.Item("id_trapezed").SharedProps.Enabled = False
                    Utb.Tools.Item("id_triangleg").SharedProps.Enabled = False
                    Utb.Tools.Item("id_triangled").SharedProps.Enabled = False
                    Utb.Tools.Item("id_cintreh").SharedProps.Enabled = False
                    Utb.Tools.Item("id_cintreb").SharedProps.Enabled = False
                End If
            End If
        End If
    End Sub

    Private Sub PicElement_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs) Handles PicElement.MouseDown
        ' The popup opens on a right click only when the geometry cannot be modified.
        If e.Button = Windows.Forms.MouseButtons.Right And Not v_mod_Dessin.GeometrieModifiable Then
            Utb.ShowPopup("id_popup")
        End If
        '-------------------------------------------------------------
        v_mod_Dessin.PositionSourisX = CShort(e.X) : v_mod_Dessin.PositionSourisY = CShort(e.Y)
    End Sub

    Private Sub PicElement_Resize(sender As Object, e As System.EventArgs) Handles PicElement.Resize
    End Sub

    ''' <summary>
    ''' One handler serves both scroll bars, and each change writes both values to the first
    ''' selected zone. The panel box is unchecked because any slat position or angle replaces the
    ''' -101 panel value. Programmatic changes made under the guard flag are skipped.
    ''' </summary>
    Private Sub ScrPlanchettes_ValueChanged(sender As Object, e As EventArgs) Handles ScrPlanchettesPos.ValueChanged, ScrPlanchettesAng.ValueChanged
        If Not v_mod_Dessin.TraitementPlanchettesEnCours Then
            'Validation des valeurs des planchettes (Position ou INCLINAISON)
            '-------------------------------------------------------
            If ChkPanneau.Checked Then ChkPanneau.Checked = False
            v_mod_Dessin.PlanchTaux(v_mod_Dessin.PremierActif) = ScrPlanchettesPos.Value
            v_mod_Dessin.PlanchAngle(v_mod_Dessin.PremierActif) = ScrPlanchettesAng.Value
            'Redessin du tronçon
            '-------------------
            Call v_mod_Dessin.Retrace(True, False, PicElement, False, v_mod_Dessin.PremierActif, False, Nothing, Nothing, True, False)
        End If
    End Sub

    Private Sub Utb_ToolbarModified(sender As Object, e As Infragistics.Win.UltraWinToolbars.ToolbarModifiedEventArgs) Handles Utb.ToolbarModified
        ' The form layout is recomputed through the resize handler only after MbShownOK is set,
        ' with the toolbar's sender and event arguments passed on.
        If MbShownOK Then
            FrmMajDessin_Resize(sender, e)
        End If
    End Sub

End Class
