' Redraws a scaled elevation of a frame divided into NTot grid elements. It fills each element's
' background first. Then, element by element, it derives nested contours from the element's grid
' box and the frame, transom, sash and parclose thicknesses, and draws the frame edges,
' planchettes, croisillons, the opening symbol, paumelles, poignée, glass mark and an optional
' false arch. The contour shape (rectangle, sloped top, triangle or arc) is chosen by Contour and
' written to shared coordinates such as XGS, XGO, XGF and XGV, which every later step reads, and
' then summarised in the XO/YO anchor arrays. Croisillons take two passes of the Do loop: the
' first records bar positions in YCroisHor/XCroisVer, and the second draws them. Almost every
' drawing call is skipped when Imprime is True, and the guillotine flags are cleared when the
' redraw ends.
Imports System.IO
Imports System.Math

Imports VB = Microsoft.VisualBasic
Partial Module v_mod_Dessin

    ''' <summary>
    ''' Redraws the whole elevation, or only element Index (plus elements with a negative
    ''' CasSpeciaux) when Dessiner is False. XO/YO are left holding the anchors of the last element
    ''' processed. Of its ByRef arguments, this method itself assigns DeuxiemePasse, Inter,
    ''' YPaumelle, XO and YO, and changes Stylo's colour, width and dash style. The others are only
    ''' read here or passed on. XO and YO are written up to index 25 and Inter at indices 0 and 1,
    ''' so the caller must size them for that. DeuxiemePasse is always False on return.
    ''' </summary>
    Private Sub RetraceElev(ByRef Stylo As Pen, ByRef EpaisseurOuvrant As Short, ByRef EpaisseurOuvrantBat As Short, ByVal EpaisseurParcloses As Short, ByRef Inter() As Short, ByRef XPlanch() As Short, ByRef YPlanch() As Short, ByRef DeuxiemePasse As Boolean, ByRef Segment(,) As Short, ByRef LargeurPaumelle As Short, ByRef YPaumelle() As Short, ByRef HauteurPaumelle As Short, ByRef LargeurPoignee As Short, ByRef HauteurPoignee As Short, ByRef LCachePoignee As Short, ByRef HCachePoignee As Short, ByRef TailleSigleVitrage As Short, ByRef EpDo As Short, ByRef EpTr As Short, ByRef EpTrOuv As Short, ByRef EpTrait As Short, ByVal Saisie As Boolean, ByVal Imprime As Boolean, ByRef Ou As PictureBox, ByVal Dessiner As Boolean, ByVal Index As Short, ByRef XO() As Integer, ByRef YO() As Integer, ByVal bDessinAffaire As Boolean, Optional ByRef TxtLargeur As TextBox = Nothing, Optional ByRef TxtHauteur As TextBox = Nothing, Optional bCanDrawFauxCintre As Boolean = True)

        Dim ChaineImages As String
        ' Highest glass point on screen, the smaller of YIV and YJV. It bounds horizontal
        ' croisillons and is the base for their recorded positions.
        Dim YHautVitrage As Integer
        ' Set once an active element with a negative CasSpeciaux has been filled. From then on, in
        ' this pass, later inactive elements whose CasSpeciaux is 10 or more are not filled.
        Dim bBord As Boolean
        ' Xm and QI are half-angle corrections applied where an arched band of thickness EpSup,
        ' then EpVitSup, meets the chord ends.
        Dim Xm As Single, QI As Single, AngleDepart As Single, AngleBalayage As Single

        ' Décalages des traverses obliques
        Dim DecalOuvJ As Short, DecalOuvI As Short, DecalVitJ As Short, DecalVitI As Short, DecalFeuJ As Short, DecalFeuI As Short

        ' Epaisseurs des ouvrants
        Dim EpOuvSup As Short, EpOuvDroite As Short, EpOuvInf As Short, EpOuvGauche As Short
        ' Tot* values are the frame band plus either the sash band (TotOuv) or the glass band
        ' (TotVit) on one side.
        Dim TotOuvGauche As Short, TotOuvDroite As Short, TotOuvInf As Short, TotOuvSup As Short

        ' Décalages des traits du dormant
        Dim DecalSup As Short, DecalDroite As Short, DecalInf As Short, DecalGauche As Short

        ' Epaisseurs du dormant
        Dim EpSup As Short, EpDroite As Short, EpInf As Short, EpGauche As Short
        ' Glass bands measured from the frame: sash thickness plus EpaisseurParcloses by default.
        Dim EpVitSup As Short, EpVitDroite As Short, EpVitInf As Short, EpVitGauche As Short
        Dim TotVitGauche As Short, TotVitDroite As Short, TotVitInf As Short, TotVitSup As Short

        ' XCentreArc is the horizontal centre shared by every arc, half the scaled total width
        ' from X0. VantailRef is the element whose special case drives the thickness adjustments.
        Dim XCentreArc As Short, VantailRef As Short, VantailVoisin As Short
        ' Each croisillon is drawn as the lines from CroisDebut to CroisFin, stepping by CroisPas
        ' around YCrois or XCrois.
        Dim YCrois As Short, XCrois As Short, PosCrois As Short
        Dim CroisDebut As Short, CroisFin As Short, CroisPas As Short

        ' Calcul des arcs
        Dim AngleArc As Single, AngleOuv As Single, AngleVit As Single, AngleFeu As Single
        ' Per-side angles of the arc contours. They come from d_mod_Geometrie.ASin of (XCentreArc
        ' - x) / radius, an argument that is positive left of the centre and negative right of it.
        Dim AngleDormG As Single, AngleOuvG As Single, AngleVitG As Single, AngleFeuG As Single
        Dim AngleDormD As Single, AngleOuvD As Single, AngleVitD As Single, AngleFeuD As Single
        ' LargeurArc2, FlecheArc2 and RayonDorm keep copies of the arc actually used for the
        ' dormant circle.
        Dim LargeurArc As Single, LargeurArc2 As Single
        Dim CordeOuv As Single, CordeVit As Single, CordeFeu As Single
        ' Radius and rise of each arc. The radius is rebuilt from width W and rise f as ((W/2)^2 +
        ' f^2) / (2f).
        Dim RayonArc As Single, RayonDorm As Single, RayonOuv As Single, RayonVit As Single, RayonFeu As Single
        Dim FlecheArc As Single, FlecheMax As Single, FlecheArc2 As Single, FlecheOuv As Single, FlecheVit As Single, FlecheFeu As Single
        ' AngleCorde is half the central angle of the full-width arc, Atan of half the width over
        ' the distance from centre to chord.
        Dim AngleCorde As Single

        ' Planchettes
        Dim LongueurBalayage As Single, PosPlanch As Single
        Dim Inclinaison As Single, InclinaisonDebut As Single, InclinaisonFin As Single
        ' TauxPlanch is a percentage of the sweep length by which every planchette line is shifted
        ' from its start corner.
        Dim pos As Short, LargeurPlanchettesPix As Short, EpaisseurPlanch As Short, TauxPlanch As Short
        ' TailleSigle is the half-size of the square of anchors 18 to 25 around the glass centre.
        ' It is capped by YNO and XNO so the square stays inside the glass.
        Dim TailleSigle As Short, YNO As Short, XNO As Short
        Dim XP As Short, YP As Short
        Dim nbInter As Short, x_inter As Short, y_inter As Short, x_inter2 As Short, y_inter2 As Short
        Dim PremierX As Short, PremierY As Short, DernierX As Short, DernierY As Short
        ' LongueurDiag is how far the planchette sweep must travel. Position is the step between
        ' two planchette lines along the sweep axis.
        Dim LongueurDiag As Short, Position As Short
        Dim CouleurPlanch As Color

        ' Paumelles et poignées
        Dim VDrepere As Short, VGrepere As Short, YPoignee As Short, NbPaumelles As Short
        Dim iPaumelle As Short
        Dim iSegment As Short

        ' Position of the glass mark's second stroke.
        Dim XSigle As Single, YSigle As Single

        Dim ii As Integer, iLoop As Integer, iCrois As Integer, p As Integer

        ' One or two passes. A second pass follows only a first pass that leaves croisillon
        ' positions recorded, and the loop stops as soon as DeuxiemePasse is False at its end.
        Do
            ' Effaçage de l'écran -----------------------------------------------------------------
            If Dessiner Then
                If Not Imprime Then
                    G.Clear(Ou.BackColor)
                End If
            End If

            'PC 225 - 24/06/2021
            If GtEcranDOrigine = "Dessin" Or Imprime Then RetraceCotes(G, Stylo, Imprime, Ou, bDessinAffaire, TxtLargeur, TxtHauteur)

            ' Raffraichissement de l'écran
            '*************************************************************************************
            bBord = False
            ' Background pass. Every element is filled before any outline is drawn, so no later
            ' fill covers an outline.
            For ii = 0 To NTot - 1
                ' With Dessiner False the test reduces to Index = ii, so only that element is
                ' refilled.
                If Dessiner Or (Not (Dessiner) And Index = ii) Then

                    ' Element box in pixels. The grid indices Gauche/Largeur and Haut/Hauteur are
                    ' looked up in Mesure, scaled by Echelle and offset by X0/Y0. For example,
                    ' Gauche 1 and Largeur 2 span Mesure(0, 1) to Mesure(0, 3).
                    XGD = X0 + Echelle * Mesure(0, Gauche(ii))
                    XDD = X0 + Echelle * Mesure(0, CShort(Gauche(ii) + Largeur(ii)))
                    YHD = Y0 + Echelle * Mesure(1, Haut(ii))
                    YBD = Y0 + Echelle * Mesure(1, CShort(Haut(ii) + Hauteur(ii)))

                    ' Active elements take CouleurActif and inactive ones CouleurInactif. When
                    ' printing, nothing is filled and bBord is never set.
                    If Actif(ii) Then
                        If Not Imprime Then
                            Using PinceauActif As New SolidBrush(CouleurActif)
                                G.FillRectangle(PinceauActif, New Rectangle(XGD, YHD, XDD - XGD, YBD - YHD))
                            End Using

                            ' bBord depends on loop order: it only affects elements with a higher
                            ' index in this pass.
                            If CasSpeciaux(ii) < 0 Then
                                bBord = True
                            End If
                        End If
                    Else
                        ' An inactive element is skipped only when bBord is already set and its
                        ' CasSpeciaux is 10 or more.
                        If Not (bBord And CasSpeciaux(ii) >= 10) Then
                            If Not Imprime Then
                                Using PinceauInactif As New SolidBrush(CouleurInactif)
                                    G.FillRectangle(PinceauInactif, New Rectangle(XGD, YHD, XDD - XGD, YBD - YHD))
                                End Using
                            End If
                        End If
                    End If

                End If
            Next

            ' Affichage du chassis
            '*************************************************************************************
            For iLoop = 0 To NTot - 1
                ' Outline pass. In a single-element update, every element with a negative
                ' CasSpeciaux is processed together with Index.
                If Dessiner Or _
                    (Not (Dessiner) And (Index = iLoop Or CasSpeciaux(iLoop) < 0)) Then

                    ' S coordinates are the raw element box. The D, O, F and V contours are all
                    ' derived from it by outward shifts or inward bands.
                    XGS = X0 + Echelle * Mesure(0, Gauche(iLoop))
                    XDS = X0 + Echelle * Mesure(0, CShort(Gauche(iLoop) + Largeur(iLoop)))
                    YHS = Y0 + Echelle * Mesure(1, Haut(iLoop))
                    ' When Volet is non-zero, the top row starts Echelle * LargeurVoletmm lower,
                    ' and every contour of those elements follows.
                    If (Haut(iLoop) = 0) And Volet <> 0 Then YHS += Echelle * LargeurVoletmm
                    YBS = Y0 + Echelle * Mesure(1, CShort(Haut(iLoop) + Hauteur(iLoop)))

                    ' Left side. An element touching Minimum(0) uses the frame thickness EpDo and
                    ' draws its edge in place. An inner element uses EpTr. It draws its own left
                    ' edge, pushed out by EpTr, only when Present returns a negative value for the
                    ' cell to its left on its bottom row.
                    If Gauche(iLoop) = Minimum(0) Then
                        GD = True
                        EpGauche = EpDo
                        DecalGauche = 0
                    Else
                        EpGauche = EpTr
                        If Present(Gauche(iLoop) - 1, CShort(Haut(iLoop) + Hauteur(iLoop)) - 1) >= 0 Then
                            GD = False
                            DecalGauche = 0
                        Else
                            GD = True
                            DecalGauche = -EpTr
                        End If
                    End If
                    ' Right side mirrors the left. It is outer at Maximum(0); otherwise the cell
                    ' just right of the bottom row is probed.
                    If CShort(Gauche(iLoop) + Largeur(iLoop)) = Maximum(0) Then
                        Dd = True
                        EpDroite = EpDo
                        DecalDroite = 0
                    Else
                        EpDroite = EpTr
                        If Present(CShort(Gauche(iLoop) + Largeur(iLoop)), CShort(Haut(iLoop) + Hauteur(iLoop)) - 1) >= 0 Then
                            Dd = False
                            DecalDroite = 0
                        Else
                            Dd = True
                            DecalDroite = -EpTr
                        End If
                    End If
                    ' Top side. An inner element probes the cell above its right-most column.
                    If Haut(iLoop) = Minimum(1) Then
                        HD = True
                        EpSup = EpDo
                        DecalSup = 0
                    Else
                        EpSup = EpTr
                        If Present(CShort(Gauche(iLoop) + Largeur(iLoop)) - 1, Haut(iLoop) - 1) >= 0 Then
                            HD = False
                            DecalSup = 0
                        Else
                            HD = True
                            DecalSup = -EpTr
                        End If
                    End If
                    ' An outer bottom edge is always flagged for drawing. Its band drops to 0 when
                    ' GenreOuvrant lies strictly between GMinCote and 200.
                    If CShort(Haut(iLoop) + Hauteur(iLoop)) = Maximum(1) Then
                        BD = True
                        DecalInf = 0

                        'PC 81 - 23/04/2018
                        If GenreOuvrant(iLoop) > GMinCote And GenreOuvrant(iLoop) < 200 Then
                            EpInf = 0
                        Else
                            EpInf = EpDo
                        End If
                    Else
                        ' An inner bottom probes the cell below the right-most column, like the
                        ' top.
                        EpInf = EpTr
                        If Present(CShort(Gauche(iLoop) + Largeur(iLoop)) - 1, CShort(Haut(iLoop) + Hauteur(iLoop))) >= 0 Then
                            BD = False
                            DecalInf = 0
                        Else
                            BD = True
                            DecalInf = -EpTr
                        End If
                    End If
                    ' Defaults: a sash band of EpaisseurOuvrant on every side, and a glass band of
                    ' that plus EpaisseurParcloses. The special cases below may override them.
                    EpOuvSup = EpaisseurOuvrant
                    EpOuvInf = EpaisseurOuvrant
                    EpOuvGauche = EpaisseurOuvrant
                    EpOuvDroite = EpaisseurOuvrant
                    EpVitSup = EpaisseurOuvrant + EpaisseurParcloses
                    EpVitInf = EpaisseurOuvrant + EpaisseurParcloses
                    EpVitGauche = EpaisseurOuvrant + EpaisseurParcloses
                    EpVitDroite = EpaisseurOuvrant + EpaisseurParcloses

                    Select Case CasSpeciaux(iLoop)
                        '---------------------------------------------------------------
                        Case 0, 10
                            ' CasSpeciaux 0 or 10 with GenreOuvrant of 1 or less, 18 or 20 has no
                            ' sash band. Its glass sits only EpaisseurParcloses inside the frame.
                            If GenreOuvrant(iLoop) <= 1 Or GenreOuvrant(iLoop) = 18 Or _
                                GenreOuvrant(iLoop) = 20 Then
                                EpOuvSup = 0
                                EpOuvInf = 0
                                EpOuvGauche = 0
                                EpOuvDroite = 0
                                EpVitSup = EpaisseurParcloses
                                EpVitInf = EpaisseurParcloses
                                EpVitGauche = EpaisseurParcloses
                                EpVitDroite = EpaisseurParcloses
                            End If
                            '---------------------------------------------------------------
                        Case 1 To 3, 11 To 13
                            ' Cas IArreteoubattement
                            VantailRef = CShort(iLoop)
                            ' For these cases the thickness adjustments are delegated to
                            ' QuelVantail, with the element as its own reference.
                            QuelVantail(VantailRef, CShort(iLoop), VantailVoisin, EpaisseurOuvrantBat, EpaisseurParcloses, EpOuvGauche, EpOuvDroite, EpGauche, EpVitGauche, EpDroite, EpVitDroite, EpaisseurOuvrant)

                            '---------------------------------------------------------------
                        Case 4 To 6, 14 To 16
                            VantailRef = CShort(iLoop)
                            ' Cases 4 to 6 and 14 to 16 go through ComparaisonDesRails instead.
                            ComparaisonDesRails(VantailRef, EpGauche, EpVitGauche, EpDroite, EpVitDroite, EpaisseurOuvrant)
                            '---------------------------------------------------------------
                        Case Is < 0
                            'écart d'axe : pas de montant
                            BD = False
                            ' A negative CasSpeciaux clears all four outer-edge flags, so none of
                            ' this element's D edges is drawn.
                            GD = False
                            HD = False
                            Dd = False

                            ' The reference index is |CasSpeciaux| - 1; for example, -3 refers to
                            ' element 2. Only a reference whose own CasSpeciaux is in 11 to 13 or
                            ' 14 to 16 changes the thicknesses here.
                            VantailRef = CShort(Math.Abs(CasSpeciaux(iLoop)) - 1)

                            ' Any other value of the reference's CasSpeciaux leaves the defaults
                            ' set above.
                            Select Case CasSpeciaux(VantailRef)
                                '---------------------------------------------------------------
                                Case 11 To 13
                                    ' Cas IArreteoubattement
                                    QuelVantail(VantailRef, CShort(iLoop), VantailVoisin, EpaisseurOuvrantBat, EpaisseurParcloses, EpOuvGauche, EpOuvDroite, EpGauche, EpVitGauche, EpDroite, EpVitDroite, EpaisseurOuvrant)
                                    '---------------------------------------------------------------
                                Case 14 To 16
                                    ComparaisonDesRails(VantailRef, EpGauche, EpVitGauche, EpDroite, EpVitDroite, EpaisseurOuvrant)
                                    '---------------------------------------------------------------
                            End Select
                    End Select


                    ' Elements with CasSpeciaux of 0 or more simply add the frame band to the sash
                    ' and glass bands on each side.
                    If CasSpeciaux(iLoop) >= 0 Then
                        TotVitSup = EpSup + EpVitSup
                        TotVitDroite = EpDroite + EpVitDroite
                        TotVitInf = EpInf + EpVitInf
                        TotVitGauche = EpGauche + EpVitGauche
                        TotOuvSup = EpSup + EpOuvSup
                        TotOuvDroite = EpDroite + EpOuvDroite
                        TotOuvInf = EpInf + EpOuvInf
                        TotOuvGauche = EpGauche + EpOuvGauche
                    Else
                        ' Same bottom rule as for an outer edge, but tested on the referenced
                        ' element's GenreOuvrant.
                        If (GenreOuvrant(Math.Abs(CasSpeciaux(iLoop)) - 1) > GMinCote) And (GenreOuvrant(Math.Abs(CasSpeciaux(iLoop)) - 1) < 200) Then
                            EpInf = 0
                        End If
                        ' A side flagged in GenreOuvrant (bitwise And with TrHaut, TrDroit, TrBas
                        ' or TrGauche) uses half of EpTrOuv in place of frame plus sash. CShort
                        ' rounds halves to even, so EpTrOuv 7 gives 4 and EpTrOuv 5 gives 2.
                        If (GenreOuvrant(iLoop) And TrHaut) Then
                            TotOuvSup = CShort(EpTrOuv / 2)
                            TotVitSup = TotOuvSup + EpaisseurParcloses
                        Else
                            TotVitSup = EpSup + EpVitSup
                            TotOuvSup = EpSup + EpOuvSup
                        End If
                        If (GenreOuvrant(iLoop) And TrDroit) Then
                            TotOuvDroite = CShort(EpTrOuv / 2)
                            TotVitDroite = TotOuvDroite + EpaisseurParcloses
                        Else
                            TotVitDroite = EpDroite + EpVitDroite
                            TotOuvDroite = EpDroite + EpOuvDroite
                        End If

                        If (GenreOuvrant(iLoop) And TrBas) Then
                            TotOuvInf = CShort(EpTrOuv / 2)
                            TotVitInf = TotOuvInf + EpaisseurParcloses
                        Else
                            TotVitInf = EpInf + EpVitInf
                            TotOuvInf = EpInf + EpOuvInf
                        End If

                        If (GenreOuvrant(iLoop) And TrGauche) Then
                            TotOuvGauche = CShort(EpTrOuv / 2)
                            TotVitGauche = TotOuvGauche + EpaisseurParcloses
                        Else
                            TotVitGauche = EpGauche + EpVitGauche
                            TotOuvGauche = EpGauche + EpOuvGauche
                        End If
                        ' The frame bands are replaced by the glass totals. As a result, the O
                        ' contour computed below has the same insets as the V contour for these
                        ' elements.
                        EpSup = TotVitSup
                        EpDroite = TotVitDroite
                        EpInf = TotVitInf
                        EpGauche = TotVitGauche
                    End If
                    ' D contour: the element box pushed outward by EpTr on each side whose edge
                    ' this element draws, since each Decal* is either 0 or -EpTr.
                    YHD = YHS + DecalSup
                    XDD = XDS - DecalDroite
                    YBD = YBS - DecalInf
                    XGD = XGS + DecalGauche

                    ' Calcul des contours du chassis
                    Select Case Contour(iLoop)
                        Case 0
                            YID = YHD
                            YJD = YHD
                            XGO = XGS + EpGauche
                            XDO = XDS - EpDroite
                            YBO = YBS - EpInf
                            YHO = YHS + EpSup
                            YIO = YHO
                            YJO = YHO
                            XGV = XGS + TotVitGauche
                            XDV = XDS - TotVitDroite
                            YBV = YBS - TotVitInf
                            YHV = YHS + TotVitSup
                            YIV = YHV
                            YJV = YHV
                            XGF = XGS + TotOuvGauche
                            XDF = XDS - TotOuvDroite
                            YBF = YBS - TotOuvInf
                            YHF = YHS + TotOuvSup
                            YIF = YHF
                            YJF = YHF
                        Case 1
                            ' Sloped top across LargeurForme. Angle is the slope of Mesure(1,
                            ' HauteurForme) over Mesure(0, LargeurForme).
                            Angle = Atan(Mesure(1, HauteurForme(iLoop)) / Mesure(0, LargeurForme(iLoop)))
                            ' A line parallel to the slope and set EpSup inside it drops EpSup /
                            ' Cos(Angle) vertically. The Tan term moves that drop to where the
                            ' inset side meets the line: it is added on the right and subtracted
                            ' on the left. Int rounds toward negative infinity before CShort.
                            DecalOuvJ = CShort(Int(EpDroite * Tan(Angle) + EpSup / Cos(Angle)))
                            DecalOuvI = CShort(Int(-EpGauche * Tan(Angle) + EpSup / Cos(Angle)))
                            DecalVitJ = CShort(Int(TotVitDroite * Tan(Angle) + TotVitSup / Cos(Angle)))
                            DecalVitI = CShort(Int(-TotVitGauche * Tan(Angle) + TotVitSup / Cos(Angle)))
                            DecalFeuJ = CShort(Int(TotOuvDroite * Tan(Angle) + TotOuvSup / Cos(Angle)))
                            DecalFeuI = CShort(Int(-TotOuvGauche * Tan(Angle) + TotOuvSup / Cos(Angle)))
                            ' The top y is interpolated along the slope. For example, with Echelle
                            ' 0.5, Mesure(1, HauteurForme) 300 and Mesure(0, LargeurForme) 1000, a
                            ' left edge at Mesure 0 gives YIS = YHS + 150, and a right edge at
                            ' Mesure 1000 gives YJS = YHS.
                            YIS = YHS + Echelle * Mesure(1, HauteurForme(iLoop)) * (1 - Mesure(0, Gauche(iLoop)) / Mesure(0, LargeurForme(iLoop)))
                            YJS = YHS + Echelle * Mesure(1, HauteurForme(iLoop)) * (1 - Mesure(0, CShort(Gauche(iLoop) + Largeur(iLoop))) / Mesure(0, LargeurForme(iLoop)))

                            YID = YIS
                            YJD = YJS
                            XGO = XGS + EpGauche
                            XDO = XDS - EpDroite
                            YBO = YBS - EpInf
                            YHO = YHS + DecalOuvJ
                            YIO = YIS + DecalOuvI
                            YJO = YJS + DecalOuvJ
                            XGV = XGS + TotVitGauche
                            XDV = XDS - TotVitDroite
                            YBV = YBS - TotVitInf
                            YHV = YHS + DecalVitJ
                            YIV = YIS + DecalVitI
                            YJV = YJS + DecalVitJ
                            XGF = XGS + TotOuvGauche
                            XDF = XDS - TotOuvDroite
                            YBF = YBS - TotOuvInf
                            YHF = YHS + DecalFeuJ
                            YIF = YIS + DecalFeuI
                            YJF = YJS + DecalFeuJ
                        Case 2
                            ' Sloped top over the last LargeurForme columns. The run goes from
                            ' Mesure(0, Maximum(0) - LargeurForme) to Mesure(0, Maximum(0)), and
                            ' the signs of the Tan terms are swapped compared with Contour 1.
                            Angle = Atan(Mesure(1, HauteurForme(iLoop)) / (Mesure(0, Maximum(0)) - Mesure(0, CShort(Maximum(0) - LargeurForme(iLoop)))))
                            DecalOuvI = CShort(Int(EpGauche * Tan(Angle) + EpSup / Cos(Angle)))
                            DecalOuvJ = CShort(Int(-EpDroite * Tan(Angle) + EpSup / Cos(Angle)))
                            DecalVitI = CShort(Int(TotVitGauche * Tan(Angle) + TotVitSup / Cos(Angle)))
                            DecalVitJ = CShort(Int(-TotVitDroite * Tan(Angle) + TotVitSup / Cos(Angle)))
                            DecalFeuI = CShort(Int(TotOuvGauche * Tan(Angle) + TotOuvSup / Cos(Angle)))
                            DecalFeuJ = CShort(Int(-TotOuvDroite * Tan(Angle) + TotOuvSup / Cos(Angle)))

                            ' YIS starts at YHS at the start of the run and grows in proportion to
                            ' how far along the run the element lies, with PositionHor(iLoop)
                            ' added as a grid offset. An element reaching a quarter of the run
                            ' gets YHS + Echelle * H * 0.25.
                            YIS = YHS + Echelle * Mesure(1, HauteurForme(iLoop)) * (Mesure(0, CShort(CShort(Maximum(0) - LargeurForme(iLoop)) + PositionHor(iLoop))) - Mesure(0, CShort(Maximum(0) - LargeurForme(iLoop)))) / (Mesure(0, Maximum(0)) - Mesure(0, CShort(Maximum(0) - LargeurForme(iLoop))))
                            YJS = YHS + Echelle * Mesure(1, HauteurForme(iLoop)) * (Mesure(0, CShort(CShort(CShort(Maximum(0) - LargeurForme(iLoop)) + PositionHor(iLoop)) + Largeur(iLoop))) - Mesure(0, CShort(Maximum(0) - LargeurForme(iLoop)))) / (Mesure(0, Maximum(0)) - Mesure(0, CShort(Maximum(0) - LargeurForme(iLoop))))
                            YID = YIS
                            YJD = YJS
                            XGO = XGS + EpGauche
                            XDO = XDS - EpDroite
                            YBO = YBS - EpInf
                            ' As in Contour 1, each contour's top corners are offset by its own
                            ' pair of slope drops.
                            YHO = YHS + DecalOuvI
                            YJO = YJS + DecalOuvJ
                            YIO = YIS + DecalOuvI
                            XGV = XGS + TotVitGauche
                            XDV = XDS - TotVitDroite
                            YBV = YBS - TotVitInf
                            YHV = YHS + DecalVitI
                            YJV = YJS + DecalVitJ
                            YIV = YIS + DecalVitI
                            XGF = XGS + TotOuvGauche
                            XDF = XDS - TotOuvDroite
                            YBF = YBS - TotOuvInf
                            YHF = YHS + DecalFeuI
                            YJF = YJS + DecalFeuJ
                            YIF = YIS + DecalFeuI
                        Case 4
                            ' Triangle with its left corner on the bottom (YIS = YBS) and the
                            ' slope of Contour 1. The band along the slope is set horizontally,
                            ' hence the division by Sin and Tan.
                            Angle = Atan(Mesure(1, HauteurForme(iLoop)) / Mesure(0, LargeurForme(iLoop)))
                            ' For example, at a 45-degree Angle with EpGauche 10 and EpInf 10: 10
                            ' / 0.707 + 10 / 1 = 24.1, truncated to 24 pixels right of XGS.
                            DecalOuvI = CShort(Int(EpGauche / Sin(Angle) + EpInf / Tan(Angle)))
                            DecalOuvJ = CShort(Int(EpDroite * Tan(Angle) + EpSup / Cos(Angle)))
                            DecalVitI = CShort(Int(TotVitGauche / Sin(Angle) + TotVitInf / Tan(Angle)))
                            DecalVitJ = CShort(Int(TotVitDroite * Tan(Angle) + TotVitSup / Cos(Angle)))
                            DecalFeuI = CShort(Int(TotOuvGauche / Sin(Angle) + TotOuvInf / Tan(Angle)))
                            DecalFeuJ = CShort(Int(TotOuvDroite * Tan(Angle) + TotOuvSup / Cos(Angle)))
                            YIS = YBS
                            YJS = YHS + Echelle * Mesure(1, HauteurForme(iLoop)) * (1 - Mesure(0, CShort(Gauche(iLoop) + Largeur(iLoop))) / Mesure(0, LargeurForme(iLoop)))
                            YID = YIS
                            YJD = YJS
                            XGO = XGS + DecalOuvI
                            XDO = XDS - EpDroite
                            YBO = YBS - EpInf
                            YHO = YHS + DecalOuvJ
                            ' The inset left corner lies on the inset bottom, so YIO equals YBO
                            ' and the left side line is skipped when the outline is drawn.
                            YIO = YBS - EpInf
                            YJO = YJS + DecalOuvJ
                            XGV = XGS + DecalVitI
                            XDV = XDS - TotVitDroite
                            YBV = YBS - TotVitInf
                            YHV = YHS + DecalVitJ
                            YIV = YBS - TotVitInf
                            YJV = YJS + DecalVitJ
                            XGF = XGS + DecalFeuI
                            XDF = XDS - TotOuvDroite
                            YBF = YBS - TotOuvInf
                            YHF = YHS + DecalFeuJ
                            YIF = YBS - TotOuvInf
                            YJF = YJS + DecalFeuJ
                        Case 6
                            ' Full-width arc. The rise is Echelle * Mesure(1, 1) and the width is
                            ' the scaled Mesure(0, Maximum(0)), independent of this element's own
                            ' box.
                            FlecheArc = Echelle * Mesure(1, 1)
                            LargeurArc = Echelle * Mesure(0, Maximum(0))
                            ' Radius from chord and rise. For example, W 200 and f 50 give (10000
                            ' + 2500) / 100 = 125. A rise of 0 divides by zero and gives an
                            ' infinite Single.
                            RayonArc = ((LargeurArc / 2) ^ 2 + FlecheArc ^ 2) / (2 * FlecheArc)
                            RayonOuv = RayonArc - EpSup
                            FlecheOuv = FlecheArc - EpSup - EpInf
                            ' Chord of each inset arc from its radius and rise, 2 * Sqrt(2Rf -
                            ' f^2). With R 125 and f 50 this returns 200.
                            CordeOuv = 2 * Sqrt(2 * RayonOuv * FlecheOuv - FlecheOuv ^ 2)
                            RayonVit = RayonArc - TotVitSup
                            FlecheVit = FlecheArc - TotVitSup - TotVitInf
                            CordeVit = 2 * Sqrt(2 * RayonVit * FlecheVit - FlecheVit ^ 2)
                            RayonFeu = RayonArc - TotOuvSup
                            FlecheFeu = FlecheArc - TotOuvSup - TotOuvInf
                            CordeFeu = 2 * Sqrt(2 * RayonFeu * FlecheFeu - FlecheFeu ^ 2)
                            RayonDorm = RayonArc
                            FlecheArc2 = FlecheArc
                            LargeurArc2 = LargeurArc
                            ' Stored as Short, so the arc centre is rounded to a whole pixel.
                            XCentreArc = X0 + Echelle * Mesure(0, Maximum(0)) / 2
                            ' Angles of the element's outer sides on the dormant circle. They are
                            ' positive left of the centre and negative right of it.
                            AngleDormG = d_mod_Geometrie.ASin((XCentreArc - XGS) / RayonDorm)
                            AngleDormD = d_mod_Geometrie.ASin((XCentreArc - XDS) / RayonDorm)
                            YBO = YBS - EpInf
                            ' Bottoms are straight insets of the element box, whatever the arc.
                            YBV = YBS - TotVitInf
                            YBF = YBS - TotOuvInf
                            ' Element touching the left edge. The top-left point of every contour
                            ' is put on its own bottom line, and its x is where that contour's
                            ' circle crosses that bottom y (ACos of the vertical distance below
                            ' the centre row Y0 + RayonArc).
                            If Gauche(iLoop) = Minimum(0) Then
                                YID = YBD
                                YIO = YBO
                                AngleOuvG = d_mod_Geometrie.ACos((Y0 + RayonArc - YBO) / RayonOuv)
                                ' ACos gives no side. The sign is copied from AngleDormG for the O
                                ' contour and from AngleOuvG for the V and F contours.
                                If AngleDormG < 0 Then AngleOuvG = -AngleOuvG
                                XGO = XCentreArc - RayonOuv * Sin(AngleOuvG)
                                YIV = YBV
                                AngleVitG = d_mod_Geometrie.ACos((Y0 + RayonArc - YBV) / RayonVit)
                                If AngleOuvG < 0 Then AngleVitG = -AngleVitG
                                XGV = XCentreArc - RayonVit * Sin(AngleVitG)
                                YIF = YBF
                                AngleFeuG = d_mod_Geometrie.ACos((Y0 + RayonArc - YBF) / RayonFeu)
                                If AngleOuvG < 0 Then AngleFeuG = -AngleFeuG
                                XGV = XCentreArc - RayonVit * Sin(AngleVitG)
                                XGF = XCentreArc - RayonFeu * Sin(AngleFeuG)
                            Else
                                ' Inner division. The x comes from the inset, and the top y is
                                ' read off the circle as Y0 + RayonArc - R * Cos(angle).
                                YID = Y0 + RayonArc * (1 - Cos(AngleDormG))
                                XGO = XGS + EpGauche
                                AngleOuvG = d_mod_Geometrie.ASin((XCentreArc - XGO) / RayonOuv)
                                YIO = Y0 + RayonArc - RayonOuv * Cos(AngleOuvG)
                                XGV = XGS + TotVitGauche
                                AngleVitG = d_mod_Geometrie.ASin((XCentreArc - XGV) / RayonVit)
                                YIV = Y0 + RayonArc - RayonVit * Cos(AngleVitG)
                                XGF = XGS + TotOuvGauche
                                AngleFeuG = d_mod_Geometrie.ASin((XCentreArc - XGF) / RayonFeu)
                                YIF = Y0 + RayonArc - RayonFeu * Cos(AngleFeuG)
                            End If
                            ' The right edge mirrors the left, with signs copied from AngleDormD
                            ' and AngleOuvD.
                            If CShort(Gauche(iLoop) + Largeur(iLoop)) = Maximum(0) Then
                                YJD = YBD
                                YJO = YBO
                                ' Same ACos construction as on the left, measured from the
                                ' right-hand bottom y.
                                AngleOuvD = d_mod_Geometrie.ACos((Y0 + RayonArc - YBO) / RayonOuv)
                                If AngleDormD < 0 Then AngleOuvD = -AngleOuvD
                                XDO = XCentreArc - RayonOuv * Sin(AngleOuvD)
                                YJV = YBV
                                AngleVitD = d_mod_Geometrie.ACos((Y0 + RayonArc - YBV) / RayonVit)
                                If AngleOuvD < 0 Then AngleVitD = -AngleVitD
                                XDV = XCentreArc - RayonVit * Sin(AngleVitD)
                                YJF = YBF
                                AngleFeuD = d_mod_Geometrie.ACos((Y0 + RayonArc - YBF) / RayonFeu)
                                If AngleOuvD < 0 Then AngleFeuD = -AngleFeuD
                                XDF = XCentreArc - RayonFeu * Sin(AngleFeuD)
                            Else
                                YJD = Y0 + RayonArc * (1 - Cos(AngleDormD))
                                XDO = XDS - EpDroite
                                AngleOuvD = d_mod_Geometrie.ASin((XCentreArc - XDO) / RayonOuv)
                                YJO = Y0 + RayonArc - RayonOuv * Cos(AngleOuvD)
                                XDV = XDS - TotVitDroite
                                AngleVitD = d_mod_Geometrie.ASin((XCentreArc - XDV) / RayonVit)
                                YJV = Y0 + RayonArc - RayonVit * Cos(AngleVitD)
                                XDF = XDS - TotOuvDroite
                                AngleFeuD = d_mod_Geometrie.ASin((XCentreArc - XDF) / RayonFeu)
                                YJF = Y0 + RayonArc - RayonFeu * Cos(AngleFeuD)
                            End If
                        ' Mirror of Contour 4: the right corner lies on the bottom (YJS = YBS),
                        ' and the slope is the one of Contour 2 over the last LargeurForme
                        ' columns.
                        Case 5
                            Angle = Atan(Mesure(1, HauteurForme(iLoop)) / (Mesure(0, Maximum(0)) - Mesure(0, CShort(Maximum(0) - LargeurForme(iLoop)))))
                            DecalOuvJ = CShort(Int(EpDroite / Sin(Angle) + EpInf / Tan(Angle)))
                            DecalOuvI = CShort(Int(EpGauche * Tan(Angle) + EpSup / Cos(Angle)))
                            DecalVitJ = CShort(Int(TotVitDroite / Sin(Angle) + TotVitInf / Tan(Angle)))
                            DecalVitI = CShort(Int(TotVitGauche * Tan(Angle) + TotVitSup / Cos(Angle)))
                            DecalFeuJ = CShort(Int(TotOuvDroite / Sin(Angle) + TotOuvInf / Tan(Angle)))
                            DecalFeuI = CShort(Int(TotOuvGauche * Tan(Angle) + TotOuvSup / Cos(Angle)))
                            YJS = YBS
                            YIS = YHS + Echelle * Mesure(1, HauteurForme(iLoop)) * (Mesure(0, CShort(CShort(Maximum(0) - LargeurForme(iLoop)) + PositionHor(iLoop))) - Mesure(0, CShort(Maximum(0) - LargeurForme(iLoop)))) / (Mesure(0, Maximum(0)) - Mesure(0, CShort(Maximum(0) - LargeurForme(iLoop))))
                            YID = YIS
                            YJD = YJS
                            XDO = XDS - DecalOuvJ
                            XGO = XGS + EpGauche
                            YBO = YBS - EpInf
                            YHO = YHS + DecalOuvI
                            YJO = YBO
                            YIO = YIS + DecalOuvI
                            XDV = XDS - DecalVitJ
                            XGV = XGS + TotVitGauche
                            YBV = YBS - TotVitInf
                            YHV = YHS + DecalVitI
                            YJV = YBV
                            YIV = YIS + DecalVitI
                            XDF = XDS - DecalFeuJ
                            XGF = XGS + TotOuvGauche
                            YBF = YBS - TotOuvInf
                            YHF = YHS + DecalFeuI
                            YJF = YBF
                            YIF = YIS + DecalFeuI
                        Case 3
                            ' Segmental arc over the full width. The radius is built as in Contour
                            ' 6, but every side is a plain vertical inset and the top points are
                            ' always read off the circles.
                            FlecheArc = Echelle * Mesure(1, 1)
                            LargeurArc = Echelle * Mesure(0, Maximum(0))
                            RayonArc = ((LargeurArc / 2) ^ 2 + FlecheArc ^ 2) / (2 * FlecheArc)
                            ' When the rise equals the radius, the arc is a half circle and the
                            ' Atan denominator would be 0, so the half-angle is set to PI/2
                            ' directly. For example, W 200 and f 100 give R 100.
                            If RayonArc - FlecheArc = 0 Then
                                AngleCorde = Math.PI / 2
                            Else
                                AngleCorde = Atan(LargeurArc / 2 / (RayonArc - FlecheArc))
                            End If
                            ' Half-angle correction where the EpSup band meets the chord end.
                            ' AngleOuv and QI repeat the same construction one band further in,
                            ' with EpVitSup.
                            Xm = EpSup * Tan((Math.PI / 2 - AngleCorde) / 2)
                            RayonDorm = RayonArc
                            FlecheArc2 = FlecheArc
                            LargeurArc2 = LargeurArc
                            AngleArc = AngleCorde
                            RayonOuv = RayonArc - EpSup
                            ' AngleOuv is the angle on the O circle at which the corrected chord
                            ' end lies.
                            AngleOuv = d_mod_Geometrie.ACos((RayonArc * Cos(AngleCorde) - Xm) / RayonOuv)
                            QI = EpVitSup * Tan((Math.PI / 2 - AngleOuv) / 2)
                            RayonVit = RayonArc - TotVitSup
                            AngleVit = d_mod_Geometrie.ACos((RayonOuv * Cos(AngleOuv) - QI) / RayonVit)
                            RayonFeu = RayonArc - TotOuvSup
                            AngleFeu = d_mod_Geometrie.ACos((RayonOuv * Cos(AngleOuv) - QI) / RayonFeu)
                            XCentreArc = X0 + Echelle * Mesure(0, Maximum(0)) / 2
                            AngleDormG = d_mod_Geometrie.ASin((XCentreArc - XGS) / RayonDorm)
                            AngleDormD = d_mod_Geometrie.ASin((XCentreArc - XDS) / RayonDorm)

                            ' Dormant top corners lie on the outer circle at the element's side x.
                            ' The inset contours use their own radii around the same centre row Y0
                            ' + RayonArc.
                            YID = Y0 + RayonArc * (1 - Cos(AngleDormG))
                            YJD = Y0 + RayonArc * (1 - Cos(AngleDormD))
                            XGO = XGS + EpGauche
                            XDO = XDS - EpDroite
                            YBO = YBS - EpInf
                            ' Each inset contour has its own side angles, because the same x lies
                            ' at a different angle on a smaller circle.
                            AngleOuvG = d_mod_Geometrie.ASin((XCentreArc - XGO) / RayonOuv)
                            AngleOuvD = d_mod_Geometrie.ASin((XCentreArc - XDO) / RayonOuv)
                            YIO = Y0 + RayonArc - RayonOuv * Cos(AngleOuvG)
                            YJO = Y0 + RayonArc - RayonOuv * Cos(AngleOuvD)
                            XGV = XGS + TotVitGauche
                            XDV = XDS - TotVitDroite
                            YBV = YBS - TotVitInf
                            AngleVitG = d_mod_Geometrie.ASin((XCentreArc - XGV) / RayonVit)
                            AngleVitD = d_mod_Geometrie.ASin((XCentreArc - XDV) / RayonVit)
                            YIV = Y0 + RayonArc - RayonVit * Cos(AngleVitG)
                            YJV = Y0 + RayonArc - RayonVit * Cos(AngleVitD)
                            XGF = XGS + TotOuvGauche
                            XDF = XDS - TotOuvDroite
                            YBF = YBS - TotOuvInf
                            AngleFeuG = d_mod_Geometrie.ASin((XCentreArc - XGF) / RayonFeu)
                            AngleFeuD = d_mod_Geometrie.ASin((XCentreArc - XDF) / RayonFeu)
                            YIF = Y0 + RayonArc - RayonFeu * Cos(AngleFeuG)
                            YJF = Y0 + RayonArc - RayonFeu * Cos(AngleFeuD)
                    End Select

                    'Modif Velox du 14/04/05
                    If CasSpeciaux(iLoop) >= 0 Then
                        ' O and D outlines are drawn only for elements with CasSpeciaux of 0 or
                        ' more, and only when ChassisVELOXVisible is False.
                        If ChassisVELOXVisible = False Then

                            If Not Imprime Then
                                Stylo.Color = Couleurchassis
                                G.DrawLine(Stylo, XGO, YBO, XDO, YBO)
                            End If

                            ' A side is skipped when it has zero length. This happens when a
                            ' corner sits on the bottom, as in Contours 4 and 5 or an arc element
                            ' at the frame edge.
                            If (YIO <> YBO) Then
                                If Not Imprime Then
                                    Stylo.Color = Couleurchassis
                                    G.DrawLine(Stylo, XGO, YBO, XGO, YIO)
                                End If
                            End If

                            If (YJO <> YBO) Then
                                If Not Imprime Then
                                    Stylo.Color = Couleurchassis
                                    G.DrawLine(Stylo, XDO, YBO, XDO, YJO)
                                End If
                            End If

                            ' Top of the O contour: a straight line for flat and sloped shapes, or
                            ' an arc of radius RayonOuv for Contours 3 and 6.
                            Select Case Contour(iLoop)
                                Case 0, 1, 2, 4, 5
                                    If Not Imprime Then
                                        Stylo.Color = Couleurchassis
                                        G.DrawLine(Stylo, XGO, YIO, XDO, YJO)
                                    End If
                                Case 3, 6
                                    If Not Imprime Then
                                        ' The sweep is built from the left angle and the start
                                        ' from the right angle, both offset by PI/2 and passed
                                        ' through RadianVersDegre, then through TraiterBalayage
                                        ' before the arc call.
                                        AngleBalayage = RadianVersDegre(Math.PI / 2 + AngleOuvG)
                                        AngleDepart = RadianVersDegre(Math.PI / 2 + AngleOuvD)
                                        TraiterBalayage(AngleDepart, AngleBalayage)
                                        ' The arc's bounding square is centred on (XCentreArc, YHS
                                        ' + RayonArc + 2).
                                        G.DrawArc(Stylo, New RectangleF(XCentreArc - RayonOuv, YHS + RayonArc + 2 - RayonOuv, RayonOuv * 2, RayonOuv * 2), AngleDepart, AngleBalayage)
                                    End If
                            End Select

                            ' D edges are drawn only on sides whose flag is set. The bottom is
                            ' lengthened 2 pixels to the right, and the sides reach 2 pixels above
                            ' their top point.
                            If BD Then
                                If Not Imprime Then
                                    Stylo.Color = Couleurchassis
                                    G.DrawLine(Stylo, XGD, YBD, XDD + 2, YBD)
                                End If
                            End If

                            If GD Then
                                If YID <> YBD Then
                                    If Not Imprime Then
                                        Stylo.Color = Couleurchassis
                                        ' Skipped when the top-left point is on the bottom line,
                                        ' as for a left-edge element of an arc.
                                        G.DrawLine(Stylo, XGD, YBD, XGD, YID - 2)
                                    End If
                                End If
                            End If

                            If Dd Then
                                If YJD <> YBD Then
                                    If Not Imprime Then
                                        Stylo.Color = Couleurchassis
                                        G.DrawLine(Stylo, XDD, YBD, XDD, YJD - 2)
                                    End If
                                End If
                            End If

                            If HD Then

                                Select Case Contour(iLoop)
                                    Case 0, 1, 2, 4, 5
                                        If Not Imprime Then
                                            Stylo.Color = Couleurchassis
                                            G.DrawLine(Stylo, XGD, YID, XDD, YJD)
                                        End If
                                    Case 3, 6
                                        If Not Imprime Then
                                            AngleBalayage = RadianVersDegre(Math.PI / 2 + AngleDormG)
                                            AngleDepart = RadianVersDegre(Math.Abs(Math.PI / 2 + AngleDormD))
                                            TraiterBalayage(AngleDepart, AngleBalayage)
                                            G.DrawArc(Stylo, New RectangleF(XCentreArc - RayonDorm, YHS + RayonArc + 2 - RayonDorm, RayonDorm * 2, RayonDorm * 2), AngleDepart, AngleBalayage)
                                        End If
                                End Select
                            End If
                        End If
                    End If

                    'Modif Velox du 14/04/05
                    If ChassisVELOXVisible = False Then
                        ' Planchette style chosen from |PlanchTaux|. Values below GMinCote use the
                        ' configured width and the single angle PlanchAngle, given in degrees and
                        ' negated when converted to radians. The 101 style is a fixed 4-pixel grey
                        ' pattern at -PI/4 and +PI/4.
                        Select Case Math.Abs(PlanchTaux(iLoop))
                            Case Is < GMinCote
                                '-------------------------------------------------------------
                                LargeurPlanchettesPix = CShort(LargeurPlanchettesmm * Echelle)
                                CouleurPlanch = Couleurchassis
                                EpaisseurPlanch = EpaisseurTraitCrois
                                TauxPlanch = PlanchTaux(iLoop)
                                InclinaisonDebut = -PlanchAngle(iLoop) * Math.PI / 180
                                InclinaisonFin = InclinaisonDebut
                                '-------------------------------------------------------------
                            Case 101
                                ' The 101 style ignores the element's own rate and angle.
                                LargeurPlanchettesPix = 4
                                CouleurPlanch = Color.FromArgb(180, 184, 186)
                                EpaisseurPlanch = 1
                                TauxPlanch = 0
                                InclinaisonDebut = -Math.PI / 4
                                InclinaisonFin = Math.PI / 4
                        End Select

                        ' Traitement des planchettes
                        If Math.Abs(PlanchTaux(iLoop)) <> GMinCote Then
                            ' A single iteration when InclinaisonDebut equals InclinaisonFin. The
                            ' 101 style gets two iterations, -PI/4 then +PI/4, whose lines cross.
                            For Inclinaison = InclinaisonDebut To InclinaisonFin Step Math.PI / 2
                                Select Case Contour(iLoop)
                                    Case 3, 6
                                        ' Arched glass. The sweep starts from the bottom corner on
                                        ' the left for negative inclinations and on the right
                                        ' otherwise, and aims at the opposite side at YHS.
                                        PremierY = CShort(YBV)
                                        DernierY = CShort(YHS)
                                        If Inclinaison < 0 Then
                                            PremierX = CShort(XGV)
                                            DernierX = CShort(XDV)
                                        Else
                                            PremierX = CShort(XDV)
                                            DernierX = CShort(XGV)
                                        End If
                                        ' The sweep is bounded by the distance
                                        ' d_mod_Geometrie.Distance returns between the two corners
                                        ' for this inclination.
                                        LongueurDiag = CShort(d_mod_Geometrie.Distance(PremierX, PremierY, DernierX, DernierY, Inclinaison))

                                        ' Shallow lines (|angle| < PI/4) are stepped vertically
                                        ' and steep ones horizontally, so the magnitude of the Cos
                                        ' or Sin divisor stays at least about 0.707.
                                        If (Math.Abs(Inclinaison) < Math.PI / 4) Then
                                            ' Converts the perpendicular spacing into a step along
                                            ' the sweep axis. For example, width 10 at 30 degrees
                                            ' gives 10 / 0.866 = 11.5, rounded to 12.
                                            Position = CShort(LargeurPlanchettesPix / Cos(Inclinaison))
                                            LongueurBalayage = LongueurDiag / Cos(Inclinaison)
                                            For PosPlanch = 0 To LongueurBalayage Step Position
                                                ' Inter is reset to -1 for each line, so an endpoint
                                                ' found for the previous line is never reused.
                                                For pos = 0 To 1
                                                    Inter(pos) = -1
                                                Next

                                                ' The glass arc is tested first: the line is cut
                                                ' against the circle of centre (XCentreArc, YHS +
                                                ' RayonArc) and radius RayonVit, limited to the
                                                ' angles of the glass arc ends. Each returned point
                                                ' goes through TesterIntersections.
                                                d_mod_Geometrie.IntersectionArc(PremierX, PremierY - LongueurBalayage * TauxPlanch / 100 - PosPlanch, Inclinaison, XCentreArc, YHS + RayonArc, RayonVit, Math.PI / 2 + AngleVitD, Math.PI / 2 + AngleVitG, x_inter, y_inter, x_inter2, y_inter2, nbInter)

                                                Select Case nbInter
                                                    Case 2
                                                        XP = x_inter
                                                        YP = y_inter
                                                        TesterIntersections(Inter, XPlanch, YPlanch, XP, YP)
                                                        XP = x_inter2
                                                        YP = y_inter2
                                                        TesterIntersections(Inter, XPlanch, YPlanch, XP, YP)
                                                    Case 1
                                                        XP = x_inter
                                                        YP = y_inter
                                                        TesterIntersections(Inter, XPlanch, YPlanch, XP, YP)
                                                End Select
                                                ' The straight boundaries are tested in the order
                                                ' right side, bottom, left side, and each one only
                                                ' while Inter(1) is still -1. An Intersection result
                                                ' of nbInter = 0 is the one whose point is passed
                                                ' on.
                                                If Inter(1) = -1 Then
                                                    d_mod_Geometrie.Intersection(PremierX, PremierY - LongueurBalayage * TauxPlanch / 100 - PosPlanch, Inclinaison, XDV, YJV, XDV, YBV, XP, YP, nbInter)
                                                    If nbInter = 0 Then
                                                        TesterIntersections(Inter, XPlanch, YPlanch, XP, YP)
                                                    End If

                                                    If Inter(1) = -1 Then
                                                        d_mod_Geometrie.Intersection(PremierX, PremierY - LongueurBalayage * TauxPlanch / 100 - PosPlanch, Inclinaison, XDV, YBV, XGV, YBV, XP, YP, nbInter)
                                                        If nbInter = 0 Then
                                                            TesterIntersections(Inter, XPlanch, YPlanch, XP, YP)
                                                        End If
                                                        If Inter(1) = -1 Then
                                                            d_mod_Geometrie.Intersection(PremierX, PremierY - LongueurBalayage * TauxPlanch / 100 - PosPlanch, Inclinaison, XGV, YBV, XGV, YIV, XP, YP, nbInter)
                                                            If nbInter = 0 Then
                                                                TesterIntersections(Inter, XPlanch, YPlanch, XP, YP)
                                                            End If
                                                        End If
                                                    End If
                                                End If

                                                ' A line is drawn only once Inter(1) has become 0,
                                                ' between the two points held in XPlanch/YPlanch.
                                                If Inter(1) = 0 Then
                                                    If Not Imprime Then
                                                        Stylo.Color = CouleurPlanch
                                                        G.DrawLine(Stylo, CInt(XPlanch(0)), CInt(YPlanch(0)), CInt(XPlanch(1)), CInt(YPlanch(1)))
                                                    End If
                                                End If
                                            Next
                                        Else
                                            ' Steep lines: same clipping chain, but the start is
                                            ' moved left along x instead of lifted along y.
                                            Position = CShort(LargeurPlanchettesPix / Sin(Inclinaison))
                                            LongueurBalayage = LongueurDiag / Sin(Inclinaison)
                                            For PosPlanch = 0 To LongueurBalayage Step Position
                                                For pos = 0 To 1
                                                    Inter(pos) = -1
                                                Next

                                                ' The same TauxPlanch shift applies, here subtracted
                                                ' from PremierX.
                                                d_mod_Geometrie.IntersectionArc(PremierX - LongueurBalayage * TauxPlanch / 100 - PosPlanch, PremierY, Inclinaison, XCentreArc, YHS + RayonArc, RayonVit, Math.PI / 2 + AngleVitD, Math.PI / 2 + AngleVitG, x_inter, y_inter, x_inter2, y_inter2, nbInter)

                                                Select Case nbInter
                                                    Case 2
                                                        XP = x_inter
                                                        YP = y_inter
                                                        TesterIntersections(Inter, XPlanch, YPlanch, XP, YP)
                                                        XP = x_inter2
                                                        YP = y_inter2
                                                        TesterIntersections(Inter, XPlanch, YPlanch, XP, YP)
                                                    Case 1
                                                        XP = x_inter
                                                        YP = y_inter
                                                        TesterIntersections(Inter, XPlanch, YPlanch, XP, YP)
                                                End Select

                                                If Inter(1) = -1 Then
                                                    ' Right side, then bottom, then left side, each only
                                                    ' while Inter(1) is still -1.
                                                    d_mod_Geometrie.Intersection(PremierX - LongueurBalayage * TauxPlanch / 100 - PosPlanch, PremierY, Inclinaison, XDV, YJV, XDV, YBV, XP, YP, nbInter)
                                                    If nbInter = 0 Then
                                                        TesterIntersections(Inter, XPlanch, YPlanch, XP, YP)
                                                    End If

                                                    If Inter(1) = -1 Then
                                                        d_mod_Geometrie.Intersection(PremierX - LongueurBalayage * TauxPlanch / 100 - PosPlanch, PremierY, Inclinaison, XDV, YBV, XGV, YBV, XP, YP, nbInter)
                                                        If nbInter = 0 Then
                                                            TesterIntersections(Inter, XPlanch, YPlanch, XP, YP)
                                                        End If
                                                        If Inter(1) = -1 Then
                                                            d_mod_Geometrie.Intersection(PremierX - LongueurBalayage * TauxPlanch / 100 - PosPlanch, PremierY, Inclinaison, XGV, YBV, XGV, YIV, XP, YP, nbInter)
                                                            If nbInter = 0 Then
                                                                TesterIntersections(Inter, XPlanch, YPlanch, XP, YP)
                                                            End If
                                                        End If
                                                    End If
                                                End If

                                                If Inter(1) = 0 Then
                                                    If Not Imprime Then
                                                        Stylo.Color = CouleurPlanch
                                                        G.DrawLine(Stylo, CInt(XPlanch(0)), CInt(YPlanch(0)), CInt(XPlanch(1)), CInt(YPlanch(1)))
                                                    End If
                                                End If
                                            Next
                                        End If
                                    Case Else

                                        'Planchette en biais
                                        Angle = Atan((YIV - YJV) / (XDV - XGV))
                                        PremierY = CShort(YBV)
                                        If Inclinaison < 0 Then
                                            PremierX = CShort(XGV)
                                        Else
                                            PremierX = CShort(XDV)
                                        End If
                                        ' Inclinations below the top's slope end at the right top
                                        ' corner, others at the left top corner. The start is the
                                        ' bottom corner on the side given by the inclination's
                                        ' sign.
                                        If Inclinaison < Angle Then
                                            DernierX = CShort(XDV)
                                            DernierY = CShort(YJV)
                                        Else
                                            DernierX = CShort(XGV)
                                            DernierY = CShort(YIV)
                                        End If
                                        LongueurDiag = CShort(d_mod_Geometrie.Distance(PremierX, PremierY, DernierX, DernierY, Inclinaison))
                                        If (Math.Abs(Inclinaison) < Math.PI / 4) Then
                                            Position = CShort(LargeurPlanchettesPix / Cos(Inclinaison))
                                            LongueurBalayage = LongueurDiag / Cos(Inclinaison)
                                            For PosPlanch = 0 To LongueurBalayage Step Position
                                                For pos = 0 To 1
                                                    Inter(pos) = -1
                                                Next
                                                ' The top line and the right side are always tested
                                                ' for each line. The bottom and the left side are
                                                ' tested only while Inter(1) is still -1.
                                                d_mod_Geometrie.Intersection(PremierX, PremierY - LongueurBalayage * TauxPlanch / 100 - PosPlanch, Inclinaison, XGV, YIV, XDV, YJV, XP, YP, nbInter)
                                                If nbInter = 0 Then
                                                    TesterIntersections(Inter, XPlanch, YPlanch, XP, YP)
                                                End If
                                                d_mod_Geometrie.Intersection(PremierX, PremierY - LongueurBalayage * TauxPlanch / 100 - PosPlanch, Inclinaison, XDV, YJV, XDV, YBV, XP, YP, nbInter)
                                                If nbInter = 0 Then
                                                    TesterIntersections(Inter, XPlanch, YPlanch, XP, YP)
                                                End If
                                                If Inter(1) = -1 Then
                                                    d_mod_Geometrie.Intersection(PremierX, PremierY - LongueurBalayage * TauxPlanch / 100 - PosPlanch, Inclinaison, XDV, YBV, XGV, YBV, XP, YP, nbInter)
                                                    If nbInter = 0 Then
                                                        TesterIntersections(Inter, XPlanch, YPlanch, XP, YP)
                                                    End If
                                                    If Inter(1) = -1 Then
                                                        d_mod_Geometrie.Intersection(PremierX, PremierY - LongueurBalayage * TauxPlanch / 100 - PosPlanch, Inclinaison, XGV, YBV, XGV, YIV, XP, YP, nbInter)
                                                        If nbInter = 0 Then
                                                            TesterIntersections(Inter, XPlanch, YPlanch, XP, YP)
                                                        End If
                                                    End If
                                                End If

                                                If Inter(1) = 0 Then
                                                    If Not Imprime Then
                                                        Stylo.Color = CouleurPlanch
                                                        G.DrawLine(Stylo, CInt(XPlanch(0)), CInt(YPlanch(0)), CInt(XPlanch(1)), CInt(YPlanch(1)))
                                                    End If
                                                End If
                                            Next
                                        Else
                                            ' Steep version of the same sweep, shifting the start
                                            ' along x.
                                            Position = CShort(LargeurPlanchettesPix / Sin(Inclinaison))
                                            LongueurBalayage = LongueurDiag / Sin(Inclinaison)
                                            For PosPlanch = 0 To LongueurBalayage Step Position
                                                For pos = 0 To 1
                                                    Inter(pos) = -1
                                                Next
                                                d_mod_Geometrie.Intersection(PremierX - LongueurBalayage * TauxPlanch / 100 - PosPlanch, PremierY, Inclinaison, XGV, YIV, XDV, YJV, XP, YP, nbInter)
                                                If nbInter = 0 Then
                                                    TesterIntersections(Inter, XPlanch, YPlanch, XP, YP)
                                                End If
                                                d_mod_Geometrie.Intersection(PremierX - LongueurBalayage * TauxPlanch / 100 - PosPlanch, PremierY, Inclinaison, XDV, YJV, XDV, YBV, XP, YP, nbInter)
                                                If nbInter = 0 Then
                                                    TesterIntersections(Inter, XPlanch, YPlanch, XP, YP)
                                                End If
                                                If Inter(1) = -1 Then
                                                    d_mod_Geometrie.Intersection(PremierX - LongueurBalayage * TauxPlanch / 100 - PosPlanch, PremierY, Inclinaison, XDV, YBV, XGV, YBV, XP, YP, nbInter)
                                                    If nbInter = 0 Then
                                                        TesterIntersections(Inter, XPlanch, YPlanch, XP, YP)
                                                    End If
                                                    If Inter(1) = -1 Then
                                                        d_mod_Geometrie.Intersection(PremierX - LongueurBalayage * TauxPlanch / 100 - PosPlanch, PremierY, Inclinaison, XGV, YBV, XGV, YIV, XP, YP, nbInter)
                                                        If nbInter = 0 Then
                                                            TesterIntersections(Inter, XPlanch, YPlanch, XP, YP)
                                                        End If
                                                    End If
                                                End If

                                                If Inter(1) = 0 Then
                                                    If Not Imprime Then
                                                        Stylo.Color = CouleurPlanch
                                                        G.DrawLine(Stylo, CInt(XPlanch(0)), CInt(YPlanch(0)), CInt(XPlanch(1)), CInt(YPlanch(1)))
                                                    End If
                                                End If
                                            Next
                                        End If
                                End Select
                                ' The pen colour is restored after each inclination, because the
                                ' planchette colour can differ from Couleurchassis.
                                Stylo.Color = Couleurchassis
                            Next
                        End If

                        YHautVitrage = YIV
                        If YJV < YIV Then YHautVitrage = YJV

                        ' This pass only draws from the lists filled by the previous pass and by
                        ' the through-transom rules after the element loop; it records nothing.
                        If DeuxiemePasse Then
                            ' Après la seconde passe, on trace les croisillons

                            If LargeurCroisillons < 2 Then LargeurCroisillons = 2
                            ' LargeurCroisillons is raised to 2 in place, so the change persists
                            ' for later calls. The pen width is set for croisillons here and
                            ' returns to EpaisseurTrait below.
                            Stylo.Width = EpaisseurTraitCrois

                            ' Tracé des croisillons HORIZONTAUX ------------------
                            If CroisAutorises(iLoop) And CasSpeciaux(iLoop) < 10 Then

                                ' Horizontal and vertical croisillons are both drawn only for
                                ' elements with CroisAutorises and a CasSpeciaux below 10.
                                For iCrois = 0 To NCroisHor - 1

                                    YCrois = YCroisHor(iCrois)
                                    ' Each bar is drawn as lines at the centre minus and plus
                                    ' Int(LargeurCroisillons / 2), with a step of twice that.
                                    ' Width 5 gives offsets -2 and +2, and widths 2 and 3 both
                                    ' give -1 and +1.
                                    CroisDebut = CShort(YCrois - Int(LargeurCroisillons / 2))
                                    CroisFin = CShort(YCrois + Int(LargeurCroisillons / 2))
                                    CroisPas = CShort(2 * Int(LargeurCroisillons / 2))

                                    For PosCrois = CroisDebut To CroisFin Step CroisPas
                                        ' A line is kept only strictly inside the glass height. It
                                        ' must also belong to this element, or to every element
                                        ' when recorded as -1.
                                        If PosCrois > YHautVitrage And PosCrois < YBV And (CroisElementH(iCrois) = iLoop Or CroisElementH(iCrois) = -1) Then

                                            Select Case Contour(iLoop)
                                                Case 0
                                                    If Not Imprime Then
                                                        Stylo.Color = Couleurchassis
                                                        G.DrawLine(Stylo, XGV, PosCrois, XDV, PosCrois)
                                                    End If

                                                ' Above YIV, the line starts on the sloped top
                                                ' instead of at XGV.
                                                Case 1
                                                    If PosCrois > YIV Then
                                                        If Not Imprime Then
                                                            Stylo.Color = Couleurchassis
                                                            G.DrawLine(Stylo, XGV, PosCrois, XDV, PosCrois)
                                                        End If
                                                    Else
                                                        If Not Imprime Then
                                                            Stylo.Color = Couleurchassis
                                                            ' x on the slope by linear interpolation. For
                                                            ' example, XGV 0, XDV 100, YIV 200, YJV 100 and
                                                            ' PosCrois 150 give a start at x 50.
                                                            G.DrawLine(Stylo, CSng(XGV + (XDV - XGV) * ((YIV - PosCrois) / (YIV - YJV))), CSng(PosCrois), CSng(XDV), CSng(PosCrois))
                                                        End If
                                                    End If
                                                ' Mirror case: above YJV, the line ends on the
                                                ' sloped top.
                                                Case 2
                                                    If PosCrois > YJV Then
                                                        If Not Imprime Then
                                                            Stylo.Color = Couleurchassis
                                                            G.DrawLine(Stylo, XGV, PosCrois, XDV, PosCrois)
                                                        End If
                                                    Else
                                                        If Not Imprime Then
                                                            Stylo.Color = Couleurchassis
                                                            G.DrawLine(Stylo, CSng(XDV - (XDV - XGV) * ((YJV - PosCrois) / (YJV - YIV))), CSng(PosCrois), CSng(XGV), CSng(PosCrois))
                                                        End If
                                                    End If
                                                ' Triangles always start or end on the slope,
                                                ' because one corner lies on the bottom.
                                                Case 4
                                                    If Not Imprime Then
                                                        Stylo.Color = Couleurchassis
                                                        G.DrawLine(Stylo, XGV + CSng((XDV - XGV) * ((YIV - PosCrois) / (YIV - YJV))), CSng(PosCrois), CSng(XDV), CSng(PosCrois))
                                                    End If

                                                Case 5
                                                    If Not Imprime Then
                                                        Stylo.Color = Couleurchassis
                                                        G.DrawLine(Stylo, XDV - CSng((XDV - XGV) * ((YJV - PosCrois) / (YJV - YIV))), CSng(PosCrois), CSng(XGV), CSng(PosCrois))
                                                    End If

                                                ' Arched glass. A horizontal line (angle 0 through y
                                                ' PosCrois) is cut by the glass arc, then by the
                                                ' right and left sides while Inter(1) is still -1.
                                                ' The bottom is not tested.
                                                Case Else
                                                    For pos = 0 To 1
                                                        Inter(pos) = -1
                                                    Next
                                                    d_mod_Geometrie.IntersectionArc(0, PosCrois, 0, XCentreArc, YHS + RayonArc, RayonVit, Math.PI / 2 + AngleVitD, Math.PI / 2 + AngleVitG, x_inter, y_inter, x_inter2, y_inter2, nbInter)
                                                    Select Case nbInter
                                                        Case 2
                                                            XP = x_inter
                                                            YP = y_inter
                                                            TesterIntersections(Inter, XPlanch, YPlanch, XP, YP)
                                                            XP = x_inter2
                                                            YP = y_inter2
                                                            TesterIntersections(Inter, XPlanch, YPlanch, XP, YP)
                                                        Case 1
                                                            XP = x_inter
                                                            YP = y_inter
                                                            TesterIntersections(Inter, XPlanch, YPlanch, XP, YP)
                                                    End Select

                                                    ' Sides are tried only when the arc gave fewer than
                                                    ' two kept points.
                                                    If Inter(1) = -1 Then
                                                        d_mod_Geometrie.Intersection(0, PosCrois, 0, XDV, YJV, XDV, YBV, XP, YP, nbInter)
                                                        If nbInter = 0 Then
                                                            TesterIntersections(Inter, XPlanch, YPlanch, XP, YP)
                                                        End If

                                                        If Inter(1) = -1 Then
                                                            d_mod_Geometrie.Intersection(0, PosCrois, 0, XGV, YBV, XGV, YIV, XP, YP, nbInter)
                                                            If nbInter = 0 Then
                                                                TesterIntersections(Inter, XPlanch, YPlanch, XP, YP)
                                                            End If
                                                        End If
                                                    End If

                                                    If Inter(1) = 0 Then
                                                        If Not Imprime Then
                                                            Stylo.Color = Couleurchassis
                                                            G.DrawLine(Stylo, CInt(XPlanch(0)), CInt(YPlanch(0)), CInt(XPlanch(1)), CInt(YPlanch(1)))
                                                        End If
                                                    End If
                                            End Select
                                        End If
                                    Next
                                Next

                                ' Tracé des croisillons VERTICAUX -------------------
                                For iCrois = 0 To NCroisVer - 1
                                    XCrois = XCroisVer(iCrois)
                                    CroisDebut = CShort(XCrois - Int(LargeurCroisillons / 2))
                                    CroisFin = CShort(XCrois + Int(LargeurCroisillons / 2))
                                    CroisPas = CShort(2 * Int(LargeurCroisillons / 2))

                                    For PosCrois = CroisDebut To CroisFin Step CroisPas
                                        If PosCrois > XGV And PosCrois < XDV And (CroisElementV(iCrois) = iLoop Or CroisElementV(iCrois) = -1) Then

                                            Select Case Contour(iLoop)
                                                Case 0
                                                    If Not Imprime Then
                                                        Stylo.Color = Couleurchassis
                                                        G.DrawLine(Stylo, PosCrois, YBV, PosCrois, YHV)
                                                    End If

                                                ' The vertical bar's top lies on the glass slope,
                                                ' interpolated between YJV at XDV and YIV at XGV.
                                                Case 1, 4
                                                    If Not Imprime Then
                                                        Stylo.Color = Couleurchassis
                                                        G.DrawLine(Stylo, CSng(PosCrois), CSng(YBV), CSng(PosCrois), CSng(YJV + (YIV - YJV) * ((XDV - PosCrois) / (XDV - XGV))))
                                                    End If
                                                ' Same interpolation measured from XGV, for tops
                                                ' falling to the right.
                                                Case 2, 5
                                                    If Not Imprime Then
                                                        Stylo.Color = Couleurchassis
                                                        G.DrawLine(Stylo, CSng(PosCrois), CSng(YBV), CSng(PosCrois), CSng(YIV + (YJV - YIV) * ((PosCrois - XGV) / (XDV - XGV))))
                                                    End If

                                                Case Else
                                                    For pos = 0 To 1
                                                        Inter(pos) = -1
                                                    Next
                                                    ' Arched glass. A vertical line through PosCrois is
                                                    ' cut by the arc, and its point is passed on only
                                                    ' when exactly one is returned. The bottom line
                                                    ' supplies the other end.
                                                    d_mod_Geometrie.IntersectionArc(PosCrois, 0, Math.PI / 2, XCentreArc, YHS + RayonArc, RayonVit, Math.PI / 2 + AngleVitD, Math.PI / 2 + AngleVitG, x_inter, y_inter, x_inter2, y_inter2, nbInter)
                                                    If nbInter <> 1 Then
                                                    Else
                                                        XP = x_inter
                                                        YP = y_inter
                                                        TesterIntersections(Inter, XPlanch, YPlanch, XP, YP)
                                                    End If
                                                    ' The bottom is always tested here, whatever the arc
                                                    ' returned.
                                                    d_mod_Geometrie.Intersection(PosCrois, 0, Math.PI / 2, XDV, YBV, XGV, YBV, XP, YP, nbInter)
                                                    If nbInter = 0 Then
                                                        TesterIntersections(Inter, XPlanch, YPlanch, XP, YP)
                                                    End If
                                                    If Inter(1) = 0 Then
                                                        If Not Imprime Then
                                                            Stylo.Color = Couleurchassis
                                                            G.DrawLine(Stylo, CInt(XPlanch(0)), CInt(YPlanch(0)), CInt(XPlanch(1)), CInt(YPlanch(1)))
                                                        End If
                                                    End If
                                            End Select
                                        End If
                                    Next
                                Next

                            End If
                            ' The width is restored even when no bar was drawn.
                            Stylo.Width = EpaisseurTrait

                        ElseIf Dessiner Then
                            ' Pendant la première passe, on mémorise les positions des croisillons
                            ' dans les deux tableaux XCroisVer et YCroisHor

                            If CroisNombreH(iLoop) > 0 Then

                                ' First pass: the element's bars are spread evenly over the glass
                                ' height and appended at index NCroisHor. For example, two bars
                                ' with YHautVitrage 100 and YBV 400 land at 200 and 300.
                                For p = 1 To CroisNombreH(iLoop)
                                    YCroisHor(NCroisHor) = CShort(YHautVitrage + (YBV - YHautVitrage) / (CroisNombreH(iLoop) + 1) * p)
                                    ' With CroisFilH the bar is stored as -1, so every element
                                    ' draws it; otherwise only this element draws it.
                                    If CroisFilH(iLoop) Then
                                        CroisElementH(NCroisHor) = -1
                                    Else
                                        CroisElementH(NCroisHor) = CShort(iLoop)
                                    End If
                                    NCroisHor += 1
                                Next

                            End If

                            If CroisNombreV(iLoop) > 0 Then

                                For p = 1 To CroisNombreV(iLoop)
                                    ' Vertical bars are spread the same way from XGV to XDV.
                                    XCroisVer(NCroisVer) = CShort(XGV + (XDV - XGV) / (CroisNombreV(iLoop) + 1) * p)
                                    If CroisFilV(iLoop) Then
                                        CroisElementV(NCroisVer) = -1
                                    Else
                                        CroisElementV(NCroisVer) = CShort(iLoop)
                                    End If
                                    NCroisVer += 1
                                Next
                            End If
                        End If

                        ' V outline, plus the F outline when GererParcloses, for CasSpeciaux below
                        ' 10. The bottom is drawn first, then the sides when they have non-zero
                        ' height, then the top line or arc.
                        If CasSpeciaux(iLoop) < 10 Then
                            If Not Imprime Then
                                G.DrawLine(Stylo, XGV, YBV, XDV, YBV)
                                If GererParcloses Then
                                    G.DrawLine(Stylo, XGF, YBF, XDF, YBF)
                                End If
                            End If

                            ' Zero-height sides are skipped, as for the O outline.
                            If YIV <> YBV Then
                                If Not Imprime Then
                                    Stylo.Color = Couleurchassis
                                    G.DrawLine(Stylo, XGV, YBV, XGV, YIV)
                                    If GererParcloses Then
                                        G.DrawLine(Stylo, XGF, YBF, XGF, YIF)
                                    End If
                                End If

                            End If

                            If YJV <> YBV Then
                                If Not Imprime Then
                                    G.DrawLine(Stylo, XDV, YBV, XDV, YJV)
                                    If GererParcloses Then
                                        G.DrawLine(Stylo, XDF, YBF, XDF, YJF)
                                    End If
                                End If

                            End If

                            ' The top follows the shape, as for the O contour.
                            Select Case Contour(iLoop)
                                Case 0, 1, 2, 4, 5
                                    If Not Imprime Then
                                        Stylo.Color = Couleurchassis
                                        G.DrawLine(Stylo, XGV, YIV, XDV, YJV)
                                        If GererParcloses Then
                                            G.DrawLine(Stylo, XGF, YIF, XDF, YJF)
                                        End If

                                    End If
                                Case 3, 6
                                    If Not Imprime Then

                                        ' For the glass arc the start comes from the left angle
                                        ' and the sweep from the right angle, the reverse of the O
                                        ' and F arcs, before TraiterBalayage.
                                        AngleDepart = RadianVersDegre(Math.PI / 2 + AngleVitG)
                                        AngleBalayage = RadianVersDegre(Math.PI / 2 + AngleVitD)
                                        TraiterBalayage(AngleDepart, AngleBalayage)
                                        ' Same bounding-square centre as the other arcs, with
                                        ' radius RayonVit.
                                        G.DrawArc(Stylo, New RectangleF(XCentreArc - RayonVit, YHS + RayonArc + 2 - RayonVit, RayonVit * 2, RayonVit * 2), AngleDepart, AngleBalayage)

                                        If GererParcloses Then
                                            ' The F arc uses the same centre with radius RayonFeu.
                                            AngleBalayage = RadianVersDegre(Math.PI / 2 + AngleFeuG)
                                            AngleDepart = RadianVersDegre(Math.PI / 2 + AngleFeuD)
                                            TraiterBalayage(AngleDepart, AngleBalayage)
                                            G.DrawArc(Stylo, New RectangleF(XCentreArc - RayonFeu, YHS + RayonArc + 2 - RayonFeu, RayonFeu * 2, RayonFeu * 2), AngleDepart, AngleBalayage)
                                        End If
                                    End If
                            End Select
                        End If
                    End If


                    ' Anchors 1 to 4 are the O contour corners: top-left, top-right, bottom-right,
                    ' bottom-left. Segment rows, image placement, paumelles and the poignée all
                    ' refer to XO/YO by these indices.
                    XO(1) = XGO
                    YO(1) = YIO
                    XO(2) = XDO
                    YO(2) = YJO
                    XO(3) = XDO
                    YO(3) = YBO
                    XO(4) = XGO
                    YO(4) = YBO

                    ' Anchors 5 to 8 are the mid-points of the top, right, bottom and left sides.
                    ' The top mid-point averages YIO and YJO, so it lies on a sloped top line.
                    XO(5) = (XDO + XGO) / 2
                    YO(5) = (YIO + YJO) / 2
                    XO(6) = XDO
                    YO(6) = (YJO + YBO) / 2
                    XO(7) = (XDO + XGO) / 2
                    YO(7) = YBO
                    XO(8) = XGO
                    YO(8) = (YIO + YBO) / 2
                    ' Anchors 9 to 16 are quarter points, each halfway between a corner and a side
                    ' mid-point, going clockwise from the top-left.
                    XO(9) = (XGO + XO(5)) / 2
                    YO(9) = (YIO + YO(5)) / 2
                    XO(10) = (XDO + XO(5)) / 2
                    YO(10) = (YJO + YO(5)) / 2
                    XO(11) = XDO
                    YO(11) = (YJO + YO(6)) / 2
                    XO(12) = XDO
                    YO(12) = (YBO + YO(6)) / 2
                    XO(13) = (XDO + XO(7)) / 2
                    YO(13) = YBO
                    XO(14) = (XGO + XO(7)) / 2
                    YO(14) = YBO
                    XO(15) = XGO
                    YO(15) = (YBO + YO(8)) / 2
                    XO(16) = XGO
                    YO(16) = (YO(8) + YIO) / 2
                    ' Anchor 17 is the glass centre: midway across the glass, and halfway between
                    ' the mean glass top and the glass bottom.
                    XO(17) = (XGV + XDV) / 2
                    YO(17) = ((YIV + YJV) / 2 + YBV) / 2
                    XO(18) = XO(17)
                    ' YNO and XNO are half the distances from anchor 17 to the glass bottom and to
                    ' the glass right side.
                    YNO = CShort((YBV - YO(17)) / 2)
                    XNO = CShort((XDV - XO(17)) / 2)
                    ' TailleSigle starts at NTotMax1 and is capped by both. Anchors 18 to 21 lie
                    ' above, right of, below and left of 17 at that distance. Anchors 22, 24 and
                    ' 25 are the top-left, bottom-right and bottom-left corners of that square,
                    ' and 23 has the same coordinates as 19.
                    TailleSigle = NTotMax1
                    If TailleSigle > YNO Then TailleSigle = YNO
                    If TailleSigle > XNO Then TailleSigle = XNO
                    YO(18) = YO(17) - TailleSigle
                    XO(19) = XO(17) + TailleSigle
                    YO(19) = YO(17)
                    XO(20) = XO(17)
                    YO(20) = YO(17) + TailleSigle
                    XO(21) = XO(17) - TailleSigle
                    YO(21) = YO(17)
                    XO(22) = XO(21)
                    YO(22) = YO(18)
                    XO(23) = XO(19)
                    YO(23) = YO(17)
                    XO(24) = XO(19)
                    YO(24) = YO(20)
                    XO(25) = XO(21)
                    YO(25) = YO(20)
                    ' For sloped tops, the right and left mid-points are given the same height:
                    ' the left one's in Contour 1 and the right one's in Contour 2.
                    Select Case Contour(iLoop)
                        Case 1
                            'VChangement pour crois manuelle
                            YO(6) = YO(8)
                        Case 2
                            'VChangement pour crois manuelle
                            YO(8) = YO(6)
                        ' Triangle with the left corner on the bottom. Anchors on the collapsed
                        ' left side move to the slope or the bottom: 8 becomes the top mid-point,
                        ' 16 the top-left quarter point, 7 the bottom-right corner, and anchor 2
                        ' drops to the height of 11.
                        Case 4
                            YO(2) = YO(11)
                            XO(8) = XO(5)
                            YO(8) = YO(5)
                            XO(4) = XO(14)
                            XO(16) = XO(9)
                            YO(16) = YO(9)
                            XO(11) = XO(10)
                            YO(11) = YO(10)
                            XO(7) = XO(3)
                            YO(7) = YO(3)
                        ' Mirror adjustments for the triangle with its right corner on the bottom.
                        Case 5
                            YO(1) = YO(16)
                            'VChangement pour croiss manuelle
                            XO(6) = XO(5)
                            YO(6) = YO(5)
                            XO(3) = XO(13)
                            XO(16) = XO(9)
                            YO(16) = YO(9)
                            XO(11) = XO(10)
                            YO(11) = YO(10)
                            XO(7) = XO(4)
                            YO(7) = YO(4)
                        Case 3, 6
                            ' Arched shapes: the top mid-point is moved onto the O circle at its
                            ' x.
                            YO(5) = Y0 + RayonArc - RayonOuv * Cos(d_mod_Geometrie.ASin((XCentreArc - XO(5)) / RayonOuv))
                    End Select

                    If CasSpeciaux(iLoop) >= 0 Then
                        ' Affichage d'une image
                        '*************************************************************************************
                        If v_mod_DbVelox.DSIRTrim(DessinPerso(iLoop)) <> "" Then
                            If Not (Imprime) Then
                                If Dessiner Then
                                    FrmMajDessin.ImgDesPerso.Visible = False
                                    If (Saisie = True) Then
                                        ' With Saisie, the image control is laid over anchors 1, 2
                                        ' and 4 with 2 pixels trimmed. The control stays hidden
                                        ' here, and the image is drawn into the picture directly.
                                        FrmMajDessin.ImgDesPerso.Left = XO(1)
                                        FrmMajDessin.ImgDesPerso.Width = XO(2) - XO(1) - 2
                                        FrmMajDessin.ImgDesPerso.Top = YO(1)

                                        FrmMajDessin.ImgDesPerso.Height = YO(4) - YO(1) - 2
                                    End If

                                    ChaineImages = GtCheminImages + Trim(DessinPerso(iLoop))
                                    If (File.Exists(ChaineImages)) Then
                                        Dim AncienneImage As System.Drawing.Image = FrmMajDessin.ImgDesPerso.Image
                                        ' ReadAllBytes reads and closes the file before decoding,
                                        ' so the displayed image does not hold the file open. The
                                        ' previous image is disposed only after the new one is in
                                        ' place.
                                        FrmMajDessin.ImgDesPerso.Image = System.Drawing.Image.FromStream(New MemoryStream(File.ReadAllBytes(ChaineImages)))
                                        If AncienneImage IsNot Nothing Then AncienneImage.Dispose()
                                        G.DrawImage(FrmMajDessin.ImgDesPerso.Image, New Rectangle(XO(1), YO(1), XO(2) - XO(1), YO(4) - YO(1)))
                                    Else
                                        ' A missing file clears the control's image, and nothing
                                        ' is drawn for this element.
                                        FrmMajDessin.ImgDesPerso.Image = Nothing
                                    End If
                                End If
                            End If
                        Else
                            '*** Affichage Chassis VELOX
                            If (Not (Imprime)) Then FrmMajDessin.ImgDesPerso.Visible = False
                            If ChassisVELOXVisible = False Then

                                ' Puis par ouvrant ------
                                SigleOuvrant(GenreOuvrant(iLoop), Segment)

                                ' SigleOuvrant fills Segment for this GenreOuvrant. Rows are read
                                ' until column 0 is 0. Column 0 holds the start anchor, negative
                                ' for a dashed stroke, and column 1 holds the end anchor.
                                iSegment = 0
                                Do While Segment(iSegment, 0) <> 0
                                    ' The dash style is only changed on screen.
                                    If Segment(iSegment, 0) > 0 Then
                                        If Not Imprime Then
                                            Stylo.DashStyle = System.Drawing.Drawing2D.DashStyle.Solid
                                        End If
                                    Else
                                        If Not Imprime Then
                                            Stylo.DashStyle = System.Drawing.Drawing2D.DashStyle.Dash
                                        End If
                                    End If

                                    ' An |anchor| below GMinCote means a straight stroke between
                                    ' two anchors; larger values draw an arc.
                                    If Math.Abs(Segment(iSegment, 0)) < GMinCote Then
                                        If Not Imprime Then
                                            Stylo.Color = Couleurchassis
                                            ' With a guillotine flag set, rows 2, 3 and 4 are
                                            ' combined in fixed ways instead of using the current
                                            ' row, and those same strokes are repeated for every
                                            ' straight row.
                                            If Not GbGuillotineB And Not GbGuillotineH Then
                                                G.DrawLine(Stylo, XO(Math.Abs(Segment(iSegment, 0))), YO(Math.Abs(Segment(iSegment, 0))), XO(Segment(iSegment, 1)), YO(Segment(iSegment, 1)))
                                            Else
                                                If GbGuillotineB Then
                                                    G.DrawLine(Stylo, XO(Math.Abs(Segment(3, 1))), YO(Math.Abs(Segment(3, 1))), XO(Segment(4, 1)), YO(Segment(4, 1)))
                                                    G.DrawLine(Stylo, XO(Math.Abs(Segment(2, 0))), YO(Math.Abs(Segment(2, 0))), XO(Segment(4, 1)), YO(Segment(4, 1)))
                                                    G.DrawLine(Stylo, XO(Math.Abs(Segment(2, 1))), YO(Math.Abs(Segment(2, 1))), XO(Segment(4, 1)), YO(Segment(4, 1)))
                                                End If
                                                If GbGuillotineH Then
                                                    G.DrawLine(Stylo, XO(Math.Abs(Segment(3, 1))), YO(Math.Abs(Segment(3, 1))), XO(Segment(4, 1)), YO(Segment(4, 1)))
                                                    G.DrawLine(Stylo, XO(Math.Abs(Segment(2, 0))), YO(Math.Abs(Segment(2, 0))), XO(Segment(3, 1)), YO(Segment(3, 1)))
                                                    G.DrawLine(Stylo, XO(Math.Abs(Segment(2, 1))), YO(Math.Abs(Segment(2, 1))), XO(Segment(3, 1)), YO(Segment(3, 1)))
                                                End If
                                            End If
                                        End If

                                    Else
                                        'ARC
                                        If Math.Abs(Segment(iSegment, 0)) = 118 Then
                                            ' Arc stroke. The rise runs from anchor 1 down to
                                            ' anchor 11 for the value 118, and to anchor 8
                                            ' otherwise, minus Echelle * 20. The chord is the O
                                            ' width, and the radius uses the chord-and-rise
                                            ' formula.
                                            FlecheVit = (YO(11) - YO(1)) - Echelle * 20
                                        Else
                                            FlecheVit = (YO(8) - YO(1)) - Echelle * 20
                                        End If
                                        CordeVit = XO(2) - XO(1)
                                        RayonVit = ((CordeVit / 2) ^ 2 + FlecheVit ^ 2) / (2 * FlecheVit)

                                        ' The arc is symmetric about anchor 5, so the right angle
                                        ' is the negated left angle.
                                        AngleVitG = d_mod_Geometrie.ASin((XO(5) - XO(1)) / RayonVit)
                                        AngleVitD = -AngleVitG
                                        If Not Imprime Then
                                            AngleBalayage = RadianVersDegre(Math.PI / 2 + AngleVitG)
                                            AngleDepart = RadianVersDegre(Math.PI / 2 + AngleVitD)
                                            TraiterBalayage(AngleDepart, AngleBalayage)
                                            ' Any exception from the arc call is caught, and the
                                            ' stroke is skipped.
                                            Try
                                                G.DrawArc(Stylo, New RectangleF(XO(5) - RayonVit, YO(5) + Echelle * 20, RayonVit * 2, RayonVit * 2), AngleDepart, AngleBalayage)
                                            Catch ex As Exception

                                            End Try
                                        End If

                                    End If

                                    If Not Imprime Then    'pointillés chassis 29102009
                                        Stylo.DashStyle = System.Drawing.Drawing2D.DashStyle.Solid
                                    End If
                                    iSegment += 1
                                Loop

                                ' Affichage des paumelles
                                '*************************************************************************************

                                NbPaumelles = 0
                                ' NbPaumelles and YPoignee start at 0, so GenreOuvrant values
                                ' other than 3 to 6 draw neither. VDrepere is the paumelle x and
                                ' VGrepere the poignée x.
                                YPoignee = 0
                                Select Case GenreOuvrant(iLoop)
                                    ' Paumelles on the left side, centred on anchor 1's x less
                                    ' half their width, and the poignée half a sash band inside
                                    ' the right side.
                                    Case 3
                                        ' PC 76 - 15/05/2018
                                        VDrepere = CShort(XO(1) - LargeurPaumelle / 2)

                                        ' The poignée is placed only when CasSpeciaux is 0 or 10.
                                        ' Otherwise YPoignee stays 0 and VGrepere is not used.
                                        If CasSpeciaux(iLoop) = 0 Or CasSpeciaux(iLoop) = 10 Then
                                            VGrepere = CShort(XO(2) - EpaisseurOuvrant / 2)
                                            ' CalculHauteurPoignee receives the right side's
                                            ' height divided by Echelle. A non-zero result is
                                            ' scaled back and measured up from anchor 3.
                                            YPoignee = CalculHauteurPoignee(CShort((YO(3) - YO(2)) / Echelle))
                                            If YPoignee <> 0 Then
                                                YPoignee = CShort(YO(3) - YPoignee * Echelle)
                                            End If
                                        End If
                                        ' The count comes from the left side's height. The first
                                        ' and last paumelles sit PositionPremPaumelle * Echelle
                                        ' from the ends, and the others are spaced evenly between
                                        ' them.
                                        NbPaumelles = CalculNombrePaumelles(CShort((YO(4) - YO(1)) / Echelle))
                                        If NbPaumelles <> 0 Then
                                            YPaumelle(1) = CShort(YO(1) + PositionPremPaumelle * Echelle)
                                            YPaumelle(NbPaumelles) = CShort(YO(4) - PositionPremPaumelle * Echelle)
                                            For iPaumelle = 2 To NbPaumelles - 1
                                                ' For example, with three paumelles, the first at
                                                ' 100 and the last at 500, the middle one lands at
                                                ' 100 + (1 * 400) / 2 = 300.
                                                YPaumelle(iPaumelle) = CShort(YPaumelle(1) + ((iPaumelle - 1) * (YPaumelle(NbPaumelles) - YPaumelle(1))) / (NbPaumelles - 1))
                                            Next
                                        End If
                                    ' Mirror of case 3: paumelles on the right side and the
                                    ' poignée near the left side, each measured on the opposite
                                    ' side.
                                    Case 4
                                        VDrepere = CShort(XO(2) + LargeurPaumelle / 2)
                                        VGrepere = CShort(XO(1) + EpaisseurOuvrant / 2)
                                        ' Handle height comes from the left side, counted up from
                                        ' anchor 4.
                                        YPoignee = CalculHauteurPoignee(CShort((YO(4) - YO(1)) / Echelle))
                                        If YPoignee <> 0 Then
                                            YPoignee = CShort(YO(4) - YPoignee * Echelle)
                                        End If

                                        'PC 80 - 13/04/2018
                                        If CasSpeciaux(iLoop) <> 0 Then
                                            ' For an element with a special case, a left neighbour
                                            ' from ChercheVoisinDeGauche whose GenreOuvrant is 5
                                            ' removes the poignée. A result of -1 is treated as no
                                            ' neighbour.
                                            ChercheVoisinDeGauche(VantailVoisin, CShort(iLoop))
                                            If VantailVoisin <> -1 Then
                                                If GenreOuvrant(VantailVoisin) = 5 Then
                                                    YPoignee = 0
                                                End If
                                            End If
                                        End If

                                        ' Paumelles are counted on the right side, between anchors
                                        ' 2 and 3.
                                        NbPaumelles = CalculNombrePaumelles(CShort((YO(3) - YO(2)) / Echelle))
                                        If NbPaumelles <> 0 Then
                                            YPaumelle(1) = CShort(YO(2) + PositionPremPaumelle * Echelle)
                                            YPaumelle(NbPaumelles) = CShort(YO(3) - PositionPremPaumelle * Echelle)
                                            For iPaumelle = 2 To NbPaumelles - 1
                                                YPaumelle(iPaumelle) = CShort(YPaumelle(1) + ((iPaumelle - 1) * (YPaumelle(NbPaumelles) - YPaumelle(1))) / (NbPaumelles - 1))
                                            Next
                                        End If
                                    Case 5
                                        VDrepere = CShort(XO(1) - LargeurPaumelle / 2)
                                        VGrepere = CShort(XO(2) - EpaisseurOuvrant / 2)
                                        YPoignee = CalculHauteurPoignee(CShort((YO(3) - YO(2)) / Echelle))
                                        If YPoignee <> 0 Then
                                            YPoignee = CShort(YO(3) - YPoignee * Echelle)
                                        End If

                                        ' Cases 5 and 6 always get exactly two paumelles, each
                                        ' centred HauteurPaumelle / 2 inside an end of the side.
                                        NbPaumelles = 2
                                        YPaumelle(1) = CShort(YO(1) + HauteurPaumelle / 2)
                                        YPaumelle(NbPaumelles) = CShort(YO(4) - HauteurPaumelle / 2)
                                    Case 6
                                        VDrepere = CShort(XO(2) + LargeurPaumelle / 2)
                                        VGrepere = CShort(XO(1) + EpaisseurOuvrant / 2)
                                        YPoignee = CalculHauteurPoignee(CShort((YO(4) - YO(1)) / Echelle))
                                        If YPoignee <> 0 Then
                                            YPoignee = CShort(YO(4) - YPoignee * Echelle)
                                        End If
                                        NbPaumelles = 2
                                        ' Same two-paumelle layout on the right side.
                                        YPaumelle(1) = CShort(YO(2) + HauteurPaumelle / 2)
                                        YPaumelle(NbPaumelles) = CShort(YO(3) - HauteurPaumelle / 2)
                                End Select

                                ' Drawing is left to DessinePaumelle and DessinePoignee, which
                                ' receive Imprime and the target control.
                                If NbPaumelles > 0 Then
                                    For iPaumelle = 1 To NbPaumelles
                                        DessinePaumelle(G, Stylo, Imprime, Ou, VDrepere, YPaumelle(iPaumelle), LargeurPaumelle, HauteurPaumelle)
                                    Next
                                End If

                                'Tracer des poignees.
                                'Octobre 06
                                If YPoignee <> 0 Then
                                    ' Called only when a non-zero poignée height was set above.
                                    DessinePoignee(G, Stylo, Imprime, Ou, VGrepere, YPoignee, LargeurPoignee, HauteurPoignee, LCachePoignee, HCachePoignee)
                                End If
                            End If '*** Affichage chassis VELOX
                        End If
                    End If

                    ' Tracer du sigle vitrage
                    '*************************************************************************************
                    If Not ChassisVELOXVisible And Math.Abs(PlanchTaux(iLoop)) = GMinCote And v_mod_DbVelox.DSIRTrim(DessinPerso(iLoop)) = "" Then
                        ' The glass mark is drawn only with no planchettes, no custom image,
                        ' CasSpeciaux not above 3, and ChassisVELOXVisible False.
                        If Not (CasSpeciaux(iLoop) > 3) Then
                            Select Case SigleVitrage
                                Case 0  ' "Aucun"
                                Case 1  ' "MH"
                                    ' A vertical stroke of length TailleSigleVitrage down from
                                    ' anchor 18, crossed at its middle by a horizontal stroke of
                                    ' the same length.
                                    If Not Imprime Then
                                        Stylo.Color = Couleurchassis
                                        ' The pen keeps whatever width and dash style are current.
                                        G.DrawLine(Stylo, XO(18), YO(18), XO(18), YO(18) + TailleSigleVitrage)
                                        XSigle = CSng(XO(18) - TailleSigleVitrage / 2)
                                        YSigle = CSng(YO(18) + TailleSigleVitrage / 2)
                                        G.DrawLine(Stylo, XSigle, YSigle, XSigle + TailleSigleVitrage, YSigle)
                                    End If
                                Case 2  ' "ML"
                                    If Not Imprime Then
                                        Stylo.Color = Couleurchassis
                                        G.DrawLine(Stylo, XO(18), YO(18), XO(18) - TailleSigleVitrage, YO(18) + TailleSigleVitrage)
                                        ' Two parallel diagonals of size TailleSigleVitrage; the
                                        ' second starts 0.8 * TailleSigleVitrage right of anchor
                                        ' 18.
                                        XSigle = CSng(XO(18) + 0.8 * TailleSigleVitrage)
                                        G.DrawLine(Stylo, XSigle, CSng(YO(18)), XSigle - TailleSigleVitrage, CSng(YO(18) + TailleSigleVitrage))
                                    End If
                            End Select
                        End If
                    End If

                    ' Dessiner du faux cintre -----------------------------------
                    If CasSpeciaux(iLoop) >= 0 And Haut(iLoop) = 0 Then
                        ' FauxCintre adds an arc inside the glass of top-row elements. The rise is
                        ' the smallest of three limits: a third of Echelle * Mesure(1, 1) less the
                        ' top bands, a ninth of the scaled Mesure(1, Maximum(1)) less the same
                        ' bands, and half the width less twice those bands.
                        If FauxCintre Then
                            ' For example, with scaled values 330 and 930 and top bands of 30,
                            ' both 300 / 3 and 900 / 9 give 100. A width of 600 allows 300 - 60 =
                            ' 240, so the rise stays 100.
                            FlecheArc = (Echelle * Mesure(1, 1) - EpSup - EpaisseurOuvrant) / 3
                            FlecheMax = (Echelle * Mesure(1, Maximum(1)) - EpSup - EpaisseurOuvrant) / 9
                            ' Each limit can only lower the rise, never raise it.
                            If FlecheMax < FlecheArc Then FlecheArc = FlecheMax

                            FlecheMax = Echelle * Mesure(0, Maximum(0)) / 2 - 2 * (EpSup + EpaisseurOuvrant)
                            If FlecheMax < FlecheArc Then FlecheArc = FlecheMax

                            LargeurArc = Echelle * Mesure(0, Maximum(0))
                            ' Same radius and half-angle construction as Contour 3. These
                            ' assignments overwrite the shared contour coordinates after this
                            ' element's XO/YO are already built.
                            RayonArc = ((LargeurArc / 2) ^ 2 + FlecheArc ^ 2) / (2 * FlecheArc)
                            If RayonArc - FlecheArc = 0 Then
                                AngleCorde = Math.PI / 2
                            Else
                                AngleCorde = Atan(LargeurArc / 2 / (RayonArc - FlecheArc))
                            End If
                            ' Half-angle correction as for Contour 3, based on the final rise.
                            Xm = EpSup * Tan((Math.PI / 2 - AngleCorde) / 2)
                            RayonDorm = RayonArc
                            FlecheArc2 = FlecheArc
                            LargeurArc2 = LargeurArc
                            AngleArc = AngleCorde
                            RayonOuv = RayonArc - EpSup
                            AngleOuv = d_mod_Geometrie.ACos((RayonArc * Cos(AngleCorde) - Xm) / RayonOuv)
                            QI = EpVitSup * Tan((Math.PI / 2 - AngleOuv) / 2)
                            ' The glass circle here sits EpSup + EpaisseurOuvrant inside the
                            ' dormant circle.
                            RayonVit = RayonArc - EpSup - EpaisseurOuvrant
                            AngleVit = d_mod_Geometrie.ACos((RayonOuv * Cos(AngleOuv) - QI) / RayonVit)
                            ' The centre is at mid-width as for the other arcs, so the false arch
                            ' is symmetric across the whole frame.
                            XCentreArc = X0 + Echelle * Mesure(0, Maximum(0)) / 2
                            AngleDormG = d_mod_Geometrie.ASin((XCentreArc - XGS) / RayonDorm)
                            AngleDormD = d_mod_Geometrie.ASin((XCentreArc - XDS) / RayonDorm)

                            ' Dormant top points and the O and V contours are recomputed on the
                            ' new circles.
                            YID = Y0 + RayonArc * (1 - Cos(AngleDormG))
                            YJD = Y0 + RayonArc * (1 - Cos(AngleDormD))
                            XGO = XGS + EpGauche
                            XDO = XDS - EpDroite
                            YBO = YBS - EpInf
                            AngleOuvG = d_mod_Geometrie.ASin((XCentreArc - XGO) / RayonOuv)
                            AngleOuvD = d_mod_Geometrie.ASin((XCentreArc - XDO) / RayonOuv)
                            ' The top y of each side is read off its own circle.
                            YIO = Y0 + RayonArc - RayonOuv * Cos(AngleOuvG)
                            YJO = Y0 + RayonArc - RayonOuv * Cos(AngleOuvD)
                            XGV = XGS + TotVitGauche
                            XDV = XDS - TotVitDroite
                            YBV = YBS - TotVitInf
                            AngleVitG = d_mod_Geometrie.ASin((XCentreArc - XGV) / RayonVit)
                            AngleVitD = d_mod_Geometrie.ASin((XCentreArc - XDV) / RayonVit)
                            YIV = Y0 + RayonArc - RayonVit * Cos(AngleVitG)
                            YJV = Y0 + RayonArc - RayonVit * Cos(AngleVitD)
                            ' Only the glass arc is drawn, using the same bounding-square centre
                            ' row as the other arcs.
                            If Not Imprime Then
                                AngleBalayage = RadianVersDegre(Math.PI / 2 + AngleVitG)
                                AngleDepart = RadianVersDegre(Math.PI / 2 + AngleVitD)
                                TraiterBalayage(AngleDepart, AngleBalayage)
                                G.DrawArc(Stylo, New RectangleF(XCentreArc - RayonVit, YHS + RayonArc + 2 - RayonVit, RayonVit * 2, RayonVit * 2), AngleDepart, AngleBalayage)
                            End If

                        End If
                    End If
                End If
            Next

            ' Ligne de croisillonnage systématique à mi Hauteur ou à mi Largeur --------
            If (Not (DeuxiemePasse)) And (Dessiner) Then

                ' Si croisillon sur Traverse Horizontale Filante
                If CroisTravHorFil Then
                    ' After a first full pass, CroisTravHorFil adds a shared bar (-1) at every
                    ' scaled Mesure(1, p) for p from 1 to Maximum(1).
                    For p = 1 To Maximum(1)
                        ' Appended after the per-element bars, at the current fill level
                        ' NCroisHor.
                        YCroisHor(NCroisHor) = CShort(Y0 + Echelle * Mesure(1, p))
                        CroisElementH(NCroisHor) = -1
                        NCroisHor += 1
                    Next p
                End If

                ' Si croisillon sur Traverse Verticale
                If CroisTravVerFil Then

                    ' CroisTravVerFil does the same for every scaled Mesure(0, p).
                    For p = 1 To Maximum(0)
                        ' Shared with all elements, like a through bar.
                        XCroisVer(NCroisVer) = CShort(X0 + Echelle * Mesure(0, p))
                        CroisElementV(NCroisVer) = -1
                        NCroisVer += 1
                    Next
                End If
            End If
            ' A second pass is requested only after a first pass that leaves bars recorded. The
            ' counters are never lowered here, so any count already above 0 also triggers it.
            ' After the second pass DeuxiemePasse becomes False and the loop ends.
            If NCroisVer + NCroisHor > 0 And Not (DeuxiemePasse) Then
                ' Retracer mais avec croisillons
                ' et avec positionnement des planchettes systematiques.
                DeuxiemePasse = True
            Else
                DeuxiemePasse = False
            End If
        Loop Until DeuxiemePasse = False
        ' The guillotine flags apply to a single redraw; they are cleared whichever path the loop
        ' took.
        GbGuillotineH = False
        GbGuillotineB = False
    End Sub

End Module
