' Draws parts of a frame elevation on a Graphics surface and computes the offsets that adjoining
' sashes apply to one another. Positions come from module-level data: Mesure gives the coordinate
' of each grid index along axis 0 (horizontal) and axis 1 (vertical), scaled by Echelle from the
' origin X0, Y0, while Gauche, Haut and Largeur give an element's grid cells. The offset routines
' read CasSpeciaux and GenreOuvrant for an element and its neighbours and fill the caller's ByRef
' variables. The drawing routines change the shared Pen's colour and style, and leave it that way
' for the caller. SauveCotes keeps one snapshot of Borne, Mesure and MesurePri, which a later call
' copies back.
Partial Module v_mod_Dessin


    ''' <summary>
    ''' Set only by SigleOuvrant, which clears it at the start of every call and sets it True for
    ''' Ouvr 23 alone.
    ''' </summary>
    Public GbGuillotineH As Boolean
    ''' <summary>
    ''' Set only by SigleOuvrant, which clears it at the start of every call and sets it True for
    ''' Ouvr 24 alone.
    ''' </summary>
    Public GbGuillotineB As Boolean

    ''' <summary>
    ''' Holds nine entries, indices 0 to 8; inside DessinePoignee the parameter of the same name
    ''' hides this array.
    ''' </summary>
    Public HPoignee(8) As Short

    ''' <summary>
    ''' Both are read by RetraceVolet: LargeurVoletmm is the unscaled depth of the outline it draws
    ''' below Y0, and HauteurPorteFenetre is the height threshold that decides where its dashed line
    ''' stops.
    ''' </summary>
    Public HauteurPorteFenetre, LargeurVoletmm As Short
    '____________________________________________________________________________________________________

    '____________________________________________________________________________________________________
    Public GererBattement As Short


    '____________________________________________________________________________________________________

    Private Couleurchassis As Color = SystemColors.WindowText

    ''' <summary>
    ''' Minimum(0) is the lowest horizontal grid index; ComparaisonDesRails looks for a left
    ''' neighbour only when the element starts to the right of it.
    ''' </summary>
    Public Minimum(1) As Short

    ''' <summary>
    ''' Draws an outline that is open at the bottom, in Couleurchassis and width 1: a top edge from
    ''' X0 to the scaled last horizontal measure, and two sides that drop by LargeurVoletmm
    ''' (scaled). A dashed vertical line is drawn first, half EpDo inside the left edge when Volet
    ''' is 1 and half EpDo inside the right edge for any other non-zero value.
    ''' </summary>
    Private Sub RetraceVolet(ByRef Stylo As Pen, ByVal EpDo As Short)
        ' A Volet of 0 draws nothing and leaves the pen unchanged.
        If Volet = 0 Then Exit Sub
        Dim XX1, YY1, XX2, YY2 As Integer
        Dim XX3, YY3 As Single
        ' The divisions give Doubles, which are rounded with banker's rounding when assigned to
        ' Integer; for example, X0 10 and EpDo 5 give 10 + 2.5, which is stored as 12.
        If Volet = 1 Then XX2 = X0 + EpDo / 2 Else XX2 = X0 + Echelle * Mesure(0, Maximum(0)) - EpDo / 2
        YY1 = Y0 + Echelle * (LargeurVoletmm)
        ' Below HauteurPorteFenetre, the dashed line stops EpDo (unscaled) above the scaled
        ' bottom; otherwise it stops 1100 units before scaling. Example: Echelle 0.1, Y0 0 and a
        ' height of 2200 at or above the threshold give YY2 = 0.1 × 1100 = 110.
        If Mesure(1, Maximum(1)) < HauteurPorteFenetre Then YY2 = Y0 + Echelle * Mesure(1, Maximum(1)) - EpDo Else YY2 = Y0 + Echelle * (Mesure(1, Maximum(1)) - 1100)
        With Stylo
            .Width = 1
            .Color = Couleurchassis
            .DashStyle = Drawing2D.DashStyle.Dash
        End With
        G.DrawLine(Stylo, XX2, YY1, XX2, YY2)

        ' The same pen was left dashed above, so it must be switched back to solid before the
        ' outline is drawn.
        Stylo.DashStyle = Drawing2D.DashStyle.Solid
        XX3 = X0 + Echelle * (Mesure(0, Maximum(0)))
        YY3 = Y0 + Echelle * (LargeurVoletmm)

        G.DrawLine(Stylo, X0, Y0, XX3, Y0)
        G.DrawLine(Stylo, X0, Y0, X0, YY3)
        G.DrawLine(Stylo, XX3, Y0, XX3, YY3)


    End Sub
    ''' <summary>
    ''' Fills side offsets for element QuelElement with opening type GenreOuvrant(i). CasSpeciaux 1
    ''' and 11 fill the right side (DistSOD, DistOFD, DistOVD), and 2 and 12 fill the left side
    ''' (DistSOG, DistOFG, DistOVG); any other value leaves every output untouched. The shift is
    ''' half the difference between EpaisseurOuvrant and EpaisseurOuvrantBat, stored as Short with
    ''' banker's rounding: 68 and 58 give 5, while 69 and 58 give 5.5, which becomes 6.
    ''' </summary>
    Private Sub QuelVantail(ByVal QuelElement As Short, ByVal i As Short, ByRef VoisinDeGauche As Short, ByVal EpaisseurOuvrantBat As Short, ByVal EpaisseurParcloses As Short, _
    ByRef DistOFG As Short, ByRef DistOFD As Short, ByRef DistSOG As Short, ByRef DistOVG As Integer, ByRef DistSOD As Integer, ByRef DistOVD As Integer, ByVal EpaisseurOuvrant As Short)

        Select Case CasSpeciaux(QuelElement)
            Case 1, 11
                ' When GererBattement is 0 or BattementLarge is 1, the right offset is forced to 0
                ' and nothing else is set; Or evaluates both comparisons.
                If GererBattement = 0 Or BattementLarge = 1 Then DistSOD = 0 : Exit Sub
                Select Case GenreOuvrant(i)
                    ' Type 3 takes the positive half difference and also sets DistOFD to
                    ' EpaisseurOuvrantBat and DistOVD to that plus EpaisseurParcloses; type 5
                    ' takes only the negated half difference.
                    Case 3
                        DistSOD = (EpaisseurOuvrant - EpaisseurOuvrantBat) / 2
                        DistOFD = EpaisseurOuvrantBat
                        DistOVD = EpaisseurOuvrantBat + EpaisseurParcloses
                    Case 5
                        DistSOD = -(EpaisseurOuvrant - EpaisseurOuvrantBat) / 2
                    Case Else
                        DistSOD = 0
                End Select
            Case 2, 12
                If GererBattement = 0 Or BattementLarge = 1 Then DistSOG = 0 : Exit Sub
                Select Case GenreOuvrant(i)
                    Case 4
                        ' For type 4, the sign depends on the element directly to the left that
                        ' has CasSpeciaux 1 or 11. Type 3 there gives the negative half
                        ' difference, and type 5 gives the positive one plus DistOVG and DistOFG.
                        ' If no neighbour is found, or it has another type, DistSOG keeps the
                        ' value it had on entry.
                        ChercheVoisinDeGauche(VoisinDeGauche, i)
                        If VoisinDeGauche <> -1 Then
                            If GenreOuvrant(VoisinDeGauche) = 3 Then
                                DistSOG = -(EpaisseurOuvrant - EpaisseurOuvrantBat) / 2
                            End If
                            If GenreOuvrant(VoisinDeGauche) = 5 Then
                                DistSOG = (EpaisseurOuvrant - EpaisseurOuvrantBat) / 2
                                DistOVG = EpaisseurOuvrantBat + EpaisseurParcloses
                                DistOFG = EpaisseurOuvrantBat
                            End If
                        End If
                    Case 6
                        DistSOG = -(EpaisseurOuvrant - EpaisseurOuvrantBat) / 2
                    Case Else
                        DistSOG = 0
                End Select
        End Select
    End Sub
    ''' <summary>
    ''' Compares CasSpeciaux Mod 10 of this element with that of the element present in the grid
    ''' cell just left of it and the cell just right of it, on its top row. A neighbour counts only
    ''' when its value Mod 10 is above 3. Equal values give 0, a smaller neighbour value gives plus
    ''' half EpaisseurOuvrant and clears the matching OV distance, and a larger one gives minus
    ''' half. Example: this element 15, right neighbour 14, EpaisseurOuvrant 68 gives DistSOD = 34
    ''' and DistOVD = 0.
    ''' </summary>
    Private Sub ComparaisonDesRails(ByVal QuelElement As Short, ByRef DistSOG As Short, ByRef DistOVG As Short, ByRef DistSOD As Short, ByRef DistOVD As Short, ByVal EpaisseurOuvrant As Short)

        ' The left comparison runs only when the element does not start at column Minimum(0).
        If Gauche(QuelElement) > Minimum(0) Then
            If CasSpeciaux(Present(Gauche(QuelElement) - 1, Haut(QuelElement))) Mod 10 > 3 Then
                Select Case CasSpeciaux(Present(Gauche(QuelElement) - 1, Haut(QuelElement))) Mod 10
                    Case CasSpeciaux(QuelElement) Mod 10
                        DistSOG = 0
                    Case Is < CasSpeciaux(QuelElement) Mod 10
                        DistSOG = EpaisseurOuvrant / 2 : DistOVG = 0
                    Case Else
                        DistSOG = (-EpaisseurOuvrant) / 2
                End Select
            End If
        End If

        ' The right comparison needs a cell index of 0 or more in the column just past the
        ' element's width, and that column must lie below Maximum(0).
        If Present(Gauche(QuelElement) + Largeur(QuelElement), Haut(QuelElement)) >= 0 Then
            If Gauche(QuelElement) + Largeur(QuelElement) < Maximum(0) And CasSpeciaux(Present(Gauche(QuelElement) + Largeur(QuelElement), Haut(QuelElement))) Mod 10 > 3 Then
                Select Case CasSpeciaux(Present(Gauche(QuelElement) + Largeur(QuelElement), Haut(QuelElement))) Mod 10
                    Case CasSpeciaux(QuelElement) Mod 10
                        DistSOD = 0
                    Case Is < CasSpeciaux(QuelElement) Mod 10
                        DistSOD = EpaisseurOuvrant / 2 : DistOVD = 0
                    Case Else
                        DistSOD = (-EpaisseurOuvrant) / 2
                End Select
            End If
        Else
            ' pas de voisin a droite : rien a comparer
        End If




    End Sub
    ''' <summary>
    ''' Keeps at most two distinct points, in slots 0 and 1 of XPlanch and YPlanch, and marks each
    ''' filled slot by setting Inter to 0. The caller starts with Inter(0) = -1. The first point
    ''' fills slot 0, a later point equal to slot 0 is ignored, and any different point goes into
    ''' slot 1, so a third distinct point replaces the second. Example: (5,5), (5,5), (9,2) leave
    ''' slot 0 = (5,5) and slot 1 = (9,2).
    ''' </summary>
    Private Sub TesterIntersections(ByRef Inter() As Short, ByRef XPlanch() As Short, ByRef YPlanch() As Short, ByVal XInter As Short, ByVal YInter As Short)
        If Inter(0) = -1 Then
            XPlanch(0) = XInter
            YPlanch(0) = YInter
            Inter(0) = 0
        Else
            If XPlanch(0) <> XInter Or YPlanch(0) <> YInter Then
                XPlanch(1) = XInter
                YPlanch(1) = YInter
                Inter(1) = 0
            End If
        End If
    End Sub
    ''' <summary>
    ''' Scans all NTot elements for one that has CasSpeciaux 1 or 11, whose right-edge horizontal
    ''' measure equals element i's left-edge measure and whose top measure matches. Matching uses
    ''' Mesure values, not grid indices. When several elements match, the last in index order wins;
    ''' when none match, the result is -1.
    ''' </summary>
    Private Sub ChercheVoisinDeGauche(ByRef VoisinDeGauche As Short, ByVal i As Short)
        VoisinDeGauche = -1
        For QuelElement As Short = 0 To NTot - 1
            If Mesure(0, Gauche(i)) = Mesure(0, Gauche(QuelElement) + Largeur(QuelElement)) And Mesure(1, Haut(i)) = Mesure(1, Haut(QuelElement)) Then
                If CasSpeciaux(QuelElement) = 1 Or CasSpeciaux(QuelElement) = 11 Then
                    VoisinDeGauche = QuelElement
                End If
            End If
        Next QuelElement
    End Sub
    ''' <summary>
    ''' A non-zero Sauve copies Borne, Mesure and MesurePri for both axes into Static arrays that
    ''' persist between calls; zero copies them back. There is only one snapshot, so each save
    ''' overwrites the last. Both directions loop up to the current NBorne(i) and Maximum(i), so
    ''' NBorne(i) must not exceed GMinCote - 1 and Maximum(i) must not exceed 9.
    ''' </summary>
    Public Sub SauveCotes(ByVal Sauve As Short)
        ' GMinCote is read once, when this Static array is first initialised.
        Static Sauvebornes(1, GMinCote - 1, 4) As Object
        Static SauveMesures(1, 9) As Object
        Static SauveMesuresPri(1, 9) As Object

        Dim i, j As Short
        For i = 0 To 1
            If Sauve Then
                For j = 0 To NBorne(i)
                    For k As Short = 0 To 4
                        Sauvebornes(i, j, k) = Borne(i, j, k)
                    Next k
                Next j
                For j = 0 To Maximum(i)
                    SauveMesures(i, j) = Mesure(i, j)
                    SauveMesuresPri(i, j) = MesurePri(i, j)
                Next j
            Else
                For j = 0 To NBorne(i)
                    For k As Short = 0 To 4
                        Borne(i, j, k) = Sauvebornes(i, j, k)
                    Next k
                Next j
                For j = 0 To Maximum(i)
                    Mesure(i, j) = SauveMesures(i, j)
                    MesurePri(i, j) = SauveMesuresPri(i, j)
                Next j
            End If
        Next i
    End Sub
    ''' <summary>
    ''' Draws a dimension-arrow symbol of size BaseFlecheCotes at OX, OY, turned by Orientation
    ''' degrees, on the G passed in, which hides any other G in scope. Ten points are first laid out
    ''' with the symbol's axis along +Y. Points 1 and 2 form the stem from l to 5l, points 3 to 6
    ''' form two diagonals of half-length 2l crossing at (0, 3l), and points 7 to 10 form short
    ''' strokes near 3.5l.
    ''' </summary>
    Public Sub SigleAxe(ByRef G As Graphics, ByRef Stylo As Pen, ByVal OX As Short, ByVal OY As Short, ByVal Orientation As Short)
        ' dessin de la fleche des cotes

        Dim DX(10) As Short, DY(10), XX, YY, i As Short
        Dim FX As Single

        Dim l As Short
        l = BaseFlecheCotes
        DX(1) = 0
        DX(2) = 0
        ' Each coordinate is rounded to Short on assignment, so the shape snaps to whole units
        ' before rotation; with l at 10, DX(3) is 14 and DY(3) is 16.
        DX(3) = 0 + 2 * l * System.Math.Sin(45 * System.Math.PI / 180)
        DX(4) = 0 - 2 * l * System.Math.Sin(45 * System.Math.PI / 180)
        DX(5) = DX(4)
        DX(6) = DX(3)
        DX(8) = 0 + l * System.Math.Cos(45 * System.Math.PI / 180)
        DX(9) = 0 - l * System.Math.Cos(45 * System.Math.PI / 180)
        DX(7) = DX(8) + l * System.Math.Cos(15 * System.Math.PI / 180)
        DX(10) = DX(9) - l * System.Math.Cos(15 * System.Math.PI / 180)

        DY(1) = l
        DY(2) = l + l * 4
        DY(3) = l + l * 2 * (1 - System.Math.Cos(45 * System.Math.PI / 180))
        DY(4) = l + l * 2 * (1 + System.Math.Cos(45 * System.Math.PI / 180))

        DY(5) = DY(3)
        DY(6) = DY(4)
        DY(8) = l + l * (2 + Math.Cos(45 * System.Math.PI / 180))
        DY(9) = DY(8)
        DY(7) = DY(8) - l * System.Math.Sin(15 * System.Math.PI / 180)
        DY(10) = DY(7)

        ' The angle is Orientation minus 90 degrees. Orientation 90 therefore leaves the layout
        ' unrotated, and Orientation 0 turns point 2 from (0, 5l) to (5l, 0) relative to OX, OY.
        FX = System.Math.PI * Orientation / 180 - System.Math.PI / 2
        For i = 1 To 10
            XX = DX(i) * System.Math.Cos(FX) - DY(i) * System.Math.Sin(FX)
            YY = DX(i) * System.Math.Sin(FX) + DY(i) * System.Math.Cos(FX)
            ' DX and DY are overwritten in place with absolute positions, which are again rounded
            ' to Short.
            DX(i) = OX + XX
            DY(i) = OY + YY
        Next i

        Stylo.Color = CouleurCotes

        ' Draws the pairs 1-2, 3-4, 5-6, 7-8 and 9-10, then the joins 6-7 and 4-10; index 0 is
        ' never used, and only the pen colour is changed.
        For i = 1 To 9 Step 2
            G.DrawLine(Stylo, DX(i), DY(i), DX(i + 1), DY(i + 1))
        Next i
        G.DrawLine(Stylo, DX(6), DY(6), DX(7), DY(7))
        G.DrawLine(Stylo, DX(4), DY(4), DX(10), DY(10))

    End Sub

    ''' <summary>
    ''' Fills Segment, which needs rows 0 to 15 and columns 0 and 1, with pairs of point codes for
    ''' opening type Ouvr, using the codes listed below. Every row is zeroed first, so unused rows
    ''' read 0, and types 1, 2 and 209 and any unlisted value return an all-zero table.
    ''' </summary>
    Public Sub SigleOuvrant(ByVal Ouvr As Short, ByRef Segment(,) As Short)
        ' le format des segments est : 
        'format d'une ligne : 0 : gauche
        '                     1 : haut
        '                     2 : droite
        '                     3 : bas
        '                     4 : bas long
        '                     5 : bas court
        '                     6 : milieu G
        '                     7 : milieu D

        ' format des extremités ou connexions utilisées
        '                      HG HD BD BG
        '                      1  2  3  4
        '                      5  6  7  8
        '                      9  10 11 12
        '            suivant i 13 14 15 16
        '                      17 18 19 20  18 20 Mini
        '                      21 22 23 24

        GbGuillotineH = False
        GbGuillotineB = False

        Segment(0, 0) = 0 : Segment(0, 1) = 0
        Segment(1, 0) = 0 : Segment(1, 1) = 0
        Segment(2, 0) = 0 : Segment(2, 1) = 0
        Segment(3, 0) = 0 : Segment(3, 1) = 0
        Segment(4, 0) = 0 : Segment(4, 1) = 0
        Segment(5, 0) = 0 : Segment(5, 1) = 0
        Segment(6, 0) = 0 : Segment(6, 1) = 0
        Segment(7, 0) = 0 : Segment(7, 1) = 0
        Segment(8, 0) = 0 : Segment(8, 1) = 0
        Segment(9, 0) = 0 : Segment(9, 1) = 0
        Segment(10, 0) = 0 : Segment(10, 1) = 0
        Segment(11, 0) = 0 : Segment(11, 1) = 0
        Segment(12, 0) = 0 : Segment(12, 1) = 0
        Segment(13, 0) = 0 : Segment(13, 1) = 0
        Segment(14, 0) = 0 : Segment(14, 1) = 0
        Segment(15, 0) = 0 : Segment(15, 1) = 0

        Select Case Ouvr
            Case 1 'ouvrant fixe gauche ?
            Case 2, 209 ' ouvrant fixe droit 
            Case 3, 101 ' porte-fenetre gauche
                Segment(0, 0) = 1 : Segment(0, 1) = 6
                Segment(1, 0) = 6 : Segment(1, 1) = 4
            Case 4, 102 ' porte-fenetre droit 
                Segment(0, 0) = 2 : Segment(0, 1) = 8
                Segment(1, 0) = 8 : Segment(1, 1) = 3
            Case 5     ' ouvrant oscillo-battant dormant
                Segment(0, 0) = 1 : Segment(0, 1) = 6
                Segment(1, 0) = 6 : Segment(1, 1) = 4
                Segment(2, 0) = 4 : Segment(2, 1) = 5
                Segment(3, 0) = 5 : Segment(3, 1) = 3
            Case 6     ' ouvrant oscillo-battant 
                Segment(0, 0) = 2 : Segment(0, 1) = 8
                Segment(1, 0) = 8 : Segment(1, 1) = 3
                Segment(2, 0) = 4 : Segment(2, 1) = 5
                Segment(3, 0) = 5 : Segment(3, 1) = 3
            Case 8
                Segment(0, 0) = 4 : Segment(0, 1) = 5
                Segment(1, 0) = 5 : Segment(1, 1) = 3
            Case 11
                Segment(0, 0) = 5 : Segment(0, 1) = 6
                Segment(1, 0) = -6 : Segment(1, 1) = 7
                Segment(2, 0) = -7 : Segment(2, 1) = 8
                Segment(3, 0) = 8 : Segment(3, 1) = 5
            Case 12
                Segment(0, 0) = (-16) : Segment(0, 1) = 7
                Segment(1, 0) = -7 : Segment(1, 1) = 11
            Case 13
                Segment(0, 0) = 5 : Segment(0, 1) = 6
                Segment(1, 0) = 6 : Segment(1, 1) = 7
                Segment(2, 0) = -7 : Segment(2, 1) = 8
                Segment(3, 0) = -8 : Segment(3, 1) = 5
            Case 14
                Segment(0, 0) = -5 : Segment(0, 1) = 6
                Segment(1, 0) = -6 : Segment(1, 1) = 7
                Segment(2, 0) = 7 : Segment(2, 1) = 8
                Segment(3, 0) = 8 : Segment(3, 1) = 5
            Case 15, 103
                Segment(0, 0) = -1 : Segment(0, 1) = 6
                Segment(1, 0) = -6 : Segment(1, 1) = 4
            Case 16, 104
                Segment(0, 0) = -2 : Segment(0, 1) = 8
                Segment(1, 0) = -8 : Segment(1, 1) = 3
            Case 21
                Segment(0, 0) = 4 : Segment(0, 1) = 5
                Segment(1, 0) = 5 : Segment(1, 1) = 3
                Segment(2, 0) = 19 : Segment(2, 1) = 21
                Segment(3, 0) = 21 : Segment(3, 1) = 18
                Segment(4, 0) = 21 : Segment(4, 1) = 20
            Case 22
                Segment(0, 0) = 4 : Segment(0, 1) = 5
                Segment(1, 0) = 5 : Segment(1, 1) = 3
                Segment(2, 0) = 21 : Segment(2, 1) = 19
                Segment(3, 0) = 19 : Segment(3, 1) = 18
                Segment(4, 0) = 19 : Segment(4, 1) = 20
            Case 23
                Segment(0, 0) = 1 : Segment(0, 1) = 1
                Segment(1, 0) = 5 : Segment(1, 1) = 3
                Segment(2, 0) = 19 : Segment(2, 1) = 21
                Segment(3, 0) = 21 : Segment(3, 1) = 18
                Segment(4, 0) = 21 : Segment(4, 1) = 20
                ' Only types 23 and 24 set a guillotine flag; each sets one flag and clears the
                ' other.
                GbGuillotineH = True : GbGuillotineB = False
            Case 24
                Segment(0, 0) = 1 : Segment(0, 1) = 1
                Segment(1, 0) = 5 : Segment(1, 1) = 3
                Segment(2, 0) = 21 : Segment(2, 1) = 19
                Segment(3, 0) = 19 : Segment(3, 1) = 18
                Segment(4, 0) = 19 : Segment(4, 1) = 20
                GbGuillotineH = False : GbGuillotineB = True

            Case 205, 206, 208 ' ouvrant oscillo-battant chassis
                Select Case Ouvr
                    Case 205
                        Segment(0, 0) = 19 : Segment(0, 1) = 21
                        Segment(1, 0) = 21 : Segment(1, 1) = 18
                        Segment(2, 0) = 21 : Segment(2, 1) = 20
                    Case 206
                        Segment(0, 0) = 21 : Segment(0, 1) = 19
                        Segment(1, 0) = 19 : Segment(1, 1) = 18
                        Segment(2, 0) = 19 : Segment(2, 1) = 20
                    Case 208
                        Segment(0, 0) = 21 : Segment(0, 1) = 19
                        Segment(1, 0) = 19 : Segment(1, 1) = 18
                        Segment(2, 0) = 19 : Segment(2, 1) = 20
                        Segment(3, 0) = 25 : Segment(3, 1) = 21
                End Select

            Case 207
                Segment(0, 0) = 19 : Segment(0, 1) = 21
                Segment(1, 0) = 21 : Segment(1, 1) = 18
                Segment(2, 0) = 21 : Segment(2, 1) = 20
                ' la difference entre l'oscillo-battant 5 ou la porte oscillo batt 204
                Segment(3, 0) = 24 : Segment(3, 1) = 19
            Case 18, 20
                ' Only the first cell is filled here; for example, with GMinCote 30, Ouvr 18
                ' stores 48.
                Segment(0, 0) = GMinCote + Ouvr : Segment(0, 1) = 0
            Case Else
                Segment(0, 0) = 0 : Segment(0, 1) = 0
                Segment(1, 0) = 0 : Segment(1, 1) = 0
                Segment(2, 0) = 0 : Segment(2, 1) = 0
                Segment(3, 0) = 0 : Segment(3, 1) = 0
                Segment(4, 0) = 0 : Segment(4, 1) = 0
                Segment(5, 0) = 0 : Segment(5, 1) = 0
                Segment(6, 0) = 0 : Segment(6, 1) = 0
                Segment(7, 0) = 0 : Segment(7, 1) = 0
                Segment(8, 0) = 0 : Segment(8, 1) = 0
                Segment(9, 0) = 0 : Segment(9, 1) = 0
                Segment(10, 0) = 0 : Segment(10, 1) = 0
                Segment(11, 0) = 0 : Segment(11, 1) = 0
                Segment(12, 0) = 0 : Segment(12, 1) = 0
                Segment(13, 0) = 0 : Segment(13, 1) = 0
                Segment(14, 0) = 0 : Segment(14, 1) = 0
                Segment(15, 0) = 0 : Segment(15, 1) = 0
        End Select
        ' In the exterior view only column 0 changes sign, so a code stored negative becomes
        ' positive, and the GMinCote + Ouvr value is negated too; column 1 is left as it is.
        If VueExterieure = 1 Then
            For i As Short = 0 To 15
                Segment(i, 0) = -Segment(i, 0)
            Next i
        End If

    End Sub

    ''' <summary>
    ''' Draws, in Couleurchassis, a Largeur by Hauteur rectangle centred on X0, Y0 with a horizontal
    ''' line through its centre; these parameters hide the module origin. Nothing is drawn when g is
    ''' Nothing or when printing. Example: X0 100, Y0 50, Largeur 10 and Hauteur 20 give a rectangle
    ''' from (95, 40) to (105, 60) and a line at y 50.
    ''' </summary>
    Private Sub DessinePaumelle(ByRef g As Graphics, ByRef Stylo As Pen, ByVal Imprime As Boolean, ByRef Ou As PictureBox, ByVal X0 As Short, ByVal Y0 As Short, ByVal Largeur As Short, ByVal Hauteur As Short)
        Dim X, Y, XX, YY As Single
        X = X0 - Largeur / 2
        Y = Y0 - Hauteur / 2
        XX = X0 - Largeur / 2 + Largeur
        YY = Y0 - Hauteur / 2 + Hauteur
        If g Is Nothing = True Then Exit Sub
        If Imprime = True Then Exit Sub

        Stylo.Color = Couleurchassis
        g.DrawRectangle(Stylo, X, Y, XX - X, YY - Y)
        g.DrawLine(Stylo, CSng(X0 - Largeur / 2), Y0, CSng(X0 + Largeur / 2), Y0)

    End Sub
    ''' <summary>
    ''' Unless printing, outlines a LCache by HCache rectangle centred on X0, Y0, then fills a white
    ''' rectangle over it and outlines that rectangle. The fill covers the first outline wherever
    ''' they overlap, and the last outline redraws the edge. Only Imprime is tested, so g must not
    ''' be Nothing when drawing.
    ''' </summary>
    Private Sub DessinePoignee(ByRef g As Graphics, ByRef Stylo As Pen, ByVal Imprime As Boolean, ByRef Ou As PictureBox, ByVal X0 As Short, ByVal Y0 As Short, ByVal LPoignee As Short, ByVal HPoignee As Short, ByVal LCache As Short, ByVal HCache As Short)
        Dim X, Y, XX, YY As Single

        If Imprime = True Then Exit Sub


        Stylo.Color = Couleurchassis

        X = X0 - LCache / 2
        Y = Y0 - HCache / 2
        XX = X0 - LCache / 2 + LCache
        YY = Y0 - HCache / 2 + HCache

        g.DrawRectangle(Stylo, X, Y, XX - X, YY - Y)

        ' White is set on the pen only to feed the brush, and the colour is set back to
        ' Couleurchassis before the outline.
        Stylo.Color = System.Drawing.Color.White
        X = X0 - LPoignee / 2
        ' The top is placed LPoignee/2 above Y0, and the height is HPoignee; for example, X0 100,
        ' Y0 100, LPoignee 10 and HPoignee 30 span x 95 to 105 and y 95 to 125.
        Y = Y0 - LPoignee / 2
        XX = X0 - LPoignee / 2 + LPoignee
        YY = Y0 - LPoignee / 2 + HPoignee
        Using Pinceau As New SolidBrush(Stylo.Color)
            g.FillRectangle(Pinceau, X, Y, XX - X, YY - Y)
        End Using

        Stylo.Color = Couleurchassis

        X = X0 - LPoignee / 2
        Y = Y0 - LPoignee / 2
        XX = X0 - LPoignee / 2 + LPoignee
        YY = Y0 - LPoignee / 2 + HPoignee

        g.DrawRectangle(Stylo, X, Y, XX - X, YY - Y)

    End Sub




End Module
