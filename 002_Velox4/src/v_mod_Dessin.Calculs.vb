' Holds the shared state and calculations for a drawing built from elements on a grid of cells,
' where each element has a cell position (Gauche, Haut) and a span (Largeur, Hauteur).
' AnalyseForme shifts the elements so the grid starts at cell 0 and rebuilds the Present occupancy
' map. It then decides whether the active elements fill a full rectangle, and which contour kind
' that rectangle has, reporting the result in FormeActive and the G/H/D/BActif edge flags.
' CalculEchelle uses the measured overall size, the room kept for dimension labels and either the
' picture box or the print area to set Echelle and move X0/Y0. The remaining routines pick a
' handle height and a hinge count from threshold tables, generate an unused drawing id, and
' reformat a dimension typed into a text box.
Option Explicit On
Imports Velox4
Imports System.Windows.Forms
Imports System.Drawing
Imports System.Drawing.Bitmap
Imports System.Drawing.Point
Imports VB = Microsoft.VisualBasic
Imports Velox4.d_mod_Messages
Imports Velox4.v_mod_Types
Imports System.Linq
Imports Sellanix.v_frm_PopupX
Imports Sellanix.v_frm_PopupXTextes
Imports Sellanix.v_frm_PopupXVoletsThermiques
''' <summary>
''' Module de gestion des dessins
''' </summary>
Partial Module v_mod_Dessin
    Public ImgSave As System.Drawing.Bitmap
    ''' <summary>
    ''' Threshold heights searched by CalculHauteurPoignee at indices 0 to 8. Entries of zero or
    ''' less are ignored.
    ''' </summary>
    Public HLimOuvrantPoignee(8) As Short
    ''' <summary>
    ''' Threshold heights searched by CalculNombrePaumelles. Only indices 1 to 4 are read, so index
    ''' 0 has no effect.
    ''' </summary>
    Public HLimOuvrantPaumelles(4) As Short
    ''' <summary>
    ''' First index into Mesure, Minimum and Maximum: Gx selects the horizontal axis and Gy the
    ''' vertical one.
    ''' </summary>
    Public Const Gx As Short = 0
    Public Const Gy As Short = 1
    Public Const NMax As Short = 9
    Public Const NhMax As Short = 9
    Public Const NlMax As Short = 9
    Private Const NhMax1 As Integer = 10
    Private Const NlMax1 As Integer = 10
    Private Const NhCroisMax As Integer = 20
    Private Const NlCroisMax As Integer = 20
    Private Const CroisMax As Short = 40
    Private Const NTotMax As Integer = 99
    Private Const NTotMax1 As Integer = 120
    ''' <summary>
    ''' Pixel margin added to the origin and taken off the usable area by CalculEchelle.
    ''' </summary>
    Private Const Decalage As Short = 2
    ''' <summary>
    ''' On-screen upper limits for Echelle. EchelleMaxiSauve applies to very narrow picture boxes
    ''' and EchelleMaxi to all others, so small drawings are not blown up without limit.
    ''' </summary>
    Private Const EchelleMaxi As Double = 3
    Private Const EchelleMaxiSauve As Double = 1
    ' en mm.
    Public Const GMaxCote As Integer = 32000
    Public HauteurStandardBase As Short
    Public LargeurStandardBase As Short
    Public LargeurStandardElement As Short
    Public HauteurStandardElement As Short
    Public RapportMaxCroisillons As Short
    Public LargeurMaxDefautCroisillons As Short
    Public LargeurPlanchettesmm As Short
    Public EpaisseurTraitCrois As Short
    Public PositionPremPaumelle As Short
    Public SigleVitrage As Short
    Public GererParcloses As Short
    Public DessinSelectionne As Boolean
    Public DessinNumeroEnregistrement As Integer
    Private CouleurFond As Color = SystemColors.Window
    Private CouleurActif As Color = SystemColors.GrayText
    Private CouleurInactif As Color = SystemColors.Window
    Public Const CouleurCoteFixe As Short = 255
    Public Const CouleurCoteFlot As Short = 0
    ''' <summary>
    ''' Contour codes. AnalyseForme counts active elements per code by using Contour(i) directly as
    ''' an index into baserect.
    ''' </summary>
    Public Const Cont_Rect As Short = 0
    Public Const Cont_TrapG As Short = 1
    Public Const Cont_TrapD As Short = 2
    Public Const Cont_CintL As Short = 3
    Public Const Cont_TriG As Short = 4
    Public Const Cont_TriD As Short = 5
    Public Const Cont_CintC As Short = 6
    ''' <summary>
    ''' Border side flags, one bit each, so sides can be combined with Or and tested with And.
    ''' </summary>
    Public Const TrHaut As Integer = 1
    ' binaire 0 0 0 1
    Public Const TrDroit As Integer = 2
    ' binaire 0 0 1 0
    Public Const TrBas As Integer = 4
    ' binaire 0 1 0 0
    Public Const TrGauche As Integer = 8
    ' binaire 1 0 0 0
    Public Const GResolution As Short = 360
    Public CroisDefaut As Boolean
    Public FormeActive As Short
    Public XActif As Short
    Public Yactif As Short
    Public LargeurZoneActive As Short
    Public HauteurZoneActive As Short
    Public GActif As Short
    Public HActif As Short
    Public DActif As Short
    Public BActif As Short
    Public NombreElementsActifs As Short
    Public NHCrois As Short
    ' pour valeurs du choix utilisateurs
    Public NlCrois As Short
    Public ModifLHAutorisee As Boolean
    Public PositionSourisX As Short
    Public PositionSourisY As Short
    Public LargHautModifie As Boolean
    Public MesureLModifiee As Boolean
    Public MesureHModifiee As Boolean
    Public TraitementEnCours As Short
    Public GeometrieModifiable As Boolean
    Public TraitementPlanchettesEnCours As Short
    Public NouveauEnCours As Boolean
    Public LargeurMaxCotes As Short
    Public HauteurMaxCotes As Short
    Public MesureOK(1, NhMax) As Short
    Public XUtil(NhCroisMax, NlCroisMax) As Short
    Public YUtil(NlCroisMax, NhCroisMax) As Short
    Public XCroisVer(CroisMax) As Short
    Public YCroisHor(CroisMax) As Short
    Public CroisElementH(CroisMax) As Short
    Public CroisElementV(CroisMax) As Short
    Public PlacePourCotesVerticales As Short
    Public PlacePourCotesHorizontales As Short
    Public NbCasesTot As Short
    Public NbCasesLarg As Short
    Public NbCasesHaut As Short
    Public FichierDessin As Object
    Dim Angle As Single
    Public ImprEchelle As Short
    Public ImprLMax As Single
    Public ImprHMax As Single
    Public ImprLPos As Single
    Public ImprHPos As Single
    Public ImprLMaxEffectif As Single
    Public ImprHMaxEffectif As Single
    Public GtEcranDOrigine As String
    Dim GD As Boolean
    Dim Dd As Boolean
    Dim BD As Boolean
    Dim HD As Boolean
    Dim XGS As Integer
    Dim XDS As Integer
    Dim YBS As Integer
    Dim YHS As Integer
    Dim YIS As Integer
    Dim YJS As Integer
    Dim XGD As Integer
    Dim XDD As Integer
    Dim YBD As Integer
    Dim YHD As Integer
    Dim YID As Integer
    Dim YJD As Integer
    Dim XGO As Integer
    Dim XDO As Integer
    Dim YBO As Integer
    Dim YHO As Integer
    Dim YIO As Integer
    Dim YJO As Integer
    Dim XGV As Integer
    Dim XDV As Integer
    Dim YBV As Integer
    Dim YHV As Integer
    Dim YIV As Integer
    Dim YJV As Integer
    Dim XGF As Integer
    Dim XDF As Integer
    Dim YBF As Integer
    Dim YHF As Integer
    Dim YIF As Integer
    Dim YJF As Integer
    ''' <summary>
    ''' Marks the elements that make up the active zone. Only these are counted when AnalyseForme
    ''' checks whether the active zone is a full rectangle.
    ''' </summary>
    Public Actif(NTotMax) As Boolean
    Public PixelsParCM As Short = 142 'Constante selon machine
    ''' <summary>
    ''' Evaluated once at module start from the initial PixelsParCM: 142 / 10 = 14.2 becomes 14
    ''' after CShort. Changing PixelsParCM later does not update this value.
    ''' </summary>
    Public PixelsParMM As Short = CShort((PixelsParCM / 10)) 'Constante selon machine
    Public PointsParCM As Single = 28.35 'Constante selon machine
    Public PointsParMM As Single = PointsParCM / 10 'Constante selon machine

    ''' <summary>
    ''' Verifier la validité du dessin en cours
    ''' </summary>
    ''' <remarks>Ajoute le 21/10/2011 pour correction bug NumMat 3083</remarks>
    Public Sub AnalyseForme()
        ' Per-contour-code count of active elements. It is Static, but it is cleared before each
        ' use.
        Static baserect(8) As Short
        Dim nLarg As Short
        Dim nHaut As Short
        Dim NbCases As Short
        Dim NbTotCases As Short
        Dim i As Short
        Dim j As Short
        ' Each pass shifts every element by the minima from the previous pass and recomputes them,
        ' repeating until both minima are 0. With no elements, the loop stops after one pass.
        Do
            If Minimum(0) <> 0 Or Minimum(1) <> 0 Then
                For i = 0 To NTot - 1 Step 1
                    Gauche(i) = CShort(Gauche(i) - Minimum(0))
                    Haut(i) = CShort(Haut(i) - Minimum(1))
                Next i
            End If
            NbCases = 0
            'Ajout pour le traitement des dessins dont la hauteur est à cheval sur 2 ou 3 colonnes
            'et qui sont Actifs sur les 2 colonnes bien que ne formant pas un rectangle plein
            Dim XActifAjout As Short = CShort(GMinCote)
            Dim YActifAjout As Short = CShort(GMinCote)
            Dim LargeurZoneActiveAjout As Short = -1
            Dim HauteurZoneActiveAjout As Short = -1
            Minimum(0) = CShort(GMinCote)
            Minimum(1) = CShort(GMinCote)
            Maximum(0) = -1
            Maximum(1) = -1
            NbTotCases = 0
            GActif = 0
            HActif = 0
            BActif = 0
            DActif = 0

            'Etudier les dessins qui ont plusieurs colonnes et la hauteur du dessin est à cheval sur 2 ou plusieurs colonnes
            For i = 0 To Nl - 1 Step 1
                For j = 0 To Nh - 1 Step 1
                    Present(i, j) = -1
                Next j
            Next i
            For i = 0 To NTot - 1 Step 1
                If Actif(i) Then
                    ' Sums the cell area of each active element, to compare against the area of
                    ' their bounding box.
                    NbTotCases = CShort(NbTotCases + Hauteur(i) * Largeur(i))
                    If Haut(i) < YActifAjout Then YActifAjout = Haut(i)
                    If Haut(i) + Hauteur(i) > HauteurZoneActiveAjout Then HauteurZoneActiveAjout = CShort(Haut(i) + Hauteur(i))
                    If Gauche(i) < XActifAjout Then XActifAjout = Gauche(i)
                    If Gauche(i) + Largeur(i) > LargeurZoneActiveAjout Then LargeurZoneActiveAjout = CShort(Gauche(i) + Largeur(i))
                End If
                ' Overall minimum and maximum are taken over all elements, active or not.
                If Haut(i) < Minimum(1) Then Minimum(1) = Haut(i)
                If Haut(i) + Hauteur(i) > Maximum(1) Then Maximum(1) = CShort(Haut(i) + Hauteur(i))
                If Gauche(i) < Minimum(0) Then Minimum(0) = Gauche(i)
                If Gauche(i) + Largeur(i) > Maximum(0) Then Maximum(0) = CShort(Gauche(i) + Largeur(i))
                ' Later elements overwrite earlier ones where cells overlap.
                For nLarg = 0 To Largeur(i) - 1 Step 1
                    For nHaut = 0 To Hauteur(i) - 1 Step 1
                        Present(CInt(Gauche(i) + nLarg), CInt(Haut(i) + nHaut)) = CShort(i)
                    Next nHaut
                Next nLarg
            Next i
            LargeurZoneActive = CShort(LargeurZoneActiveAjout - XActifAjout)
            HauteurZoneActive = CShort(HauteurZoneActiveAjout - YActifAjout)
            NbCases = CShort(LargeurZoneActive * HauteurZoneActive)
            ' The active elements form a full rectangle only when their summed area equals the
            ' bounding box area. For example, two active 1x2 columns give 4 against a 2x2 box of
            ' 4, so FormeActive is 0. If one is 1x1 instead, the sum is 3 against 4, so
            ' FormeActive is -1. No active element at all also gives -1.
            If NbTotCases = 0 Or (NbTotCases <> NbCases) Then
                FormeActive = -1
            Else
                FormeActive = 0
                ' An edge flag becomes -1 when the active zone reaches that side of the whole
                ' drawing.
                If Minimum(0) = XActifAjout Then GActif = -1
                If Maximum(0) = LargeurZoneActiveAjout Then DActif = -1
                If Minimum(1) = YActifAjout Then HActif = -1
                If Maximum(1) = HauteurZoneActiveAjout Then BActif = -1
                XActif = XActifAjout
                Yactif = YActifAjout
            End If
        Loop Until (Minimum(0) = 0 And Minimum(1) = 0) Or NTot = 0
        NombreElementsActifs = 0
        PremierActif = -1
        DernierActif = 0
        For i = 0 To NTot - 1 Step 1
            If Actif(i) Then
                DernierActif = i
                If PremierActif = -1 Then PremierActif = i
                ' Counts active elements while each one spans the full active height. Once any
                ' does not, the count stays -1.
                If Hauteur(i) <> HauteurZoneActive Or NombreElementsActifs = -1 Then
                    NombreElementsActifs = -1
                Else
                    NombreElementsActifs += 1
                End If
            End If
        Next i
        ' Contour kind is only classified for a full rectangle. An all-rectangular zone keeps code
        ' 0.
        If FormeActive <> -1 Then
            For i = 0 To 8 Step 1
                baserect(i) = 0
            Next i
            For i = PremierActif To DernierActif Step 1
                If Actif(i) Then baserect(Contour(i)) = CShort(baserect(Contour(i)) + 1)
            Next i
            ' Number of active elements with a non-rectangular contour (codes 1 to 6).
            NbCases = CShort(baserect(4) + baserect(5) + baserect(2) + baserect(1) + baserect(3) + +baserect(6))
            If NbCases = 0 Then
                FormeActive = 0
            Else
                ' And binds tighter than Or. So more than one triangle in total, or a left and a
                ' right trapezoid together, rejects the shape.
                If baserect(4) + baserect(5) > 1 Or baserect(1) > 0 And baserect(2) > 0 Then
                    FormeActive = -1
                Else
                    ' Nonzero counts act as True, and later tests override earlier ones: code 6
                    ' wins over 3, then 5, 4, 2 and 1. A triangle next to a rectangular element is
                    ' reported as the matching trapezoid code (4 becomes 1, 5 becomes 2).
                    If baserect(1) Then FormeActive = 1
                    If baserect(2) Then FormeActive = 2
                    If baserect(4) Then If baserect(0) Then FormeActive = 1 Else FormeActive = 4
                    If baserect(5) Then If baserect(0) Then FormeActive = 2 Else FormeActive = 5
                    If baserect(3) Then FormeActive = 3
                    If baserect(6) Then FormeActive = 6
                End If
            End If
        End If
    End Sub

    Public Function CAI(ByVal c As Short, ByVal i As Short) As String
        Return Borne(c, QuelleBorne(c, i), 2).ToString
    End Function

    ''' <summary>
    ''' Sets Echelle, in pixels per measurement unit, to the largest scale at which the overall size
    ''' from Mesure plus the label space fits the target. It moves X0/Y0 by adding to them, so the
    ''' caller must reset them before each call or the origin shifts twice.
    ''' </summary>
    Public Sub CalculEchelle(ByVal Imprime As Boolean, ByRef Ou As PictureBox, Optional ByVal stiEchelle As Single = 0)
        Dim LargeurUtile As Single
        Dim HauteurUtile As Single
        Dim CoefL As Single
        Dim CoefH As Single
        Dim FontCote As Font
        Dim LSave As Int16
        Dim HSave As Int16
        Dim EchelleI As Single

        ' In document mode, the label font size comes from GsTexteCote converted from mm to
        ' points, and the labels are measured with it. On screen, LargeurMaxCotes and
        ' HauteurMaxCotes keep their earlier values.
        If v_mod_Report.GbDrawForDocument Then
            FontCote = New Font("Arial", GsTexteCote * PointsParMM)
        Else
            FontCote = New Font("Arial", 8)
        End If
        ' A zero width or height would divide by zero in the ratios below. In that case a message
        ' is shown and Echelle and X0/Y0 are left unchanged.
        If (Mesure(Gx, Maximum(Gx)) < 1) Or (Mesure(Gy, Maximum(Gy)) < 1) Then
            d_MessageOk(d_TraduitTexte("ErreurDessin"), String.Empty, Msg_Icons.Information)
        Else
            If v_mod_Report.GbDrawForDocument Then
                Dim GraphicMeasures As SizeF
                ' Label space is sized from a five-digit sample string.
                GraphicMeasures = G.MeasureString("99999", FontCote)
                LargeurMaxCotes = CShort(GraphicMeasures.Width)
                HauteurMaxCotes = CShort(GraphicMeasures.Height)
            End If

            If Not DessinAvecCotes Then
                PlacePourCotesVerticales = 0
                PlacePourCotesHorizontales = 0
                X0 = CShort(X0 + Decalage)
                Y0 = CShort(Y0 + Decalage)
            Else
                ' These two values are kept here but never read.
                LSave = Mesure(Gx, Maximum(Gx))
                HSave = Mesure(Gy, Maximum(Gy))
                ' Label room grows with XCourant/YCourant, and the origin moves by about half of
                ' it for the leading side. With DistEntreCoteEtChassis 10, LargeurMaxCotes 30 and
                ' XCourant 2, the vertical room is 20 + 30*4 = 140 and X0 moves by 10 + 2*30 = 70.
                PlacePourCotesVerticales = 2 * DistEntreCoteEtChassis + LargeurMaxCotes * (XCourant + 2)
                X0 = CShort(X0 + DistEntreCoteEtChassis + Int(XCourant / 2 + 1) * LargeurMaxCotes)
                PlacePourCotesHorizontales = 2 * DistEntreCoteEtChassis + HauteurMaxCotes * (YCourant + 2)
                Y0 = CShort(Y0 + DistEntreCoteEtChassis + Int(YCourant / 2 + 1) * HauteurMaxCotes)

                If v_mod_Report.GbDrawForDocument Then
                    PlacePourCotesHorizontales += 5
                    Y0 = CShort(Y0 + 5)

                    ' Extra fixed room is kept in document mode when GererAxe is nonzero.
                    If GererAxe <> 0 Then
                        X0 = CShort(X0 + 28)
                        Y0 = CShort(Y0 + 50)
                        PlacePourCotesVerticales += 28
                        PlacePourCotesHorizontales += 55
                    End If
                Else
                    PlacePourCotesHorizontales += 10
                End If
            End If

            If v_mod_Report.GbDrawForDocument Then
                ' Print area in cm is turned into pixels with PixelsParCM. Math.Abs keeps the
                ' usable size non-negative.
                LargeurUtile = Math.Abs(ImprLMax * PixelsParCM - Decalage - PlacePourCotesVerticales)
                HauteurUtile = Math.Abs(ImprHMax * PixelsParCM - Decalage - PlacePourCotesHorizontales)
                If Not DessinAvecCotes Then
                    LargeurUtile -= (Decalage * 5)
                    HauteurUtile -= (Decalage * 5)
                End If
            Else
                ' On screen the usable area is the client size minus eight margins and the label
                ' room.
                LargeurUtile = Math.Abs(Int(Ou.ClientSize.Width - Decalage * 8 - PlacePourCotesVerticales))
                HauteurUtile = Math.Abs(Int(Ou.ClientSize.Height - Decalage * 8 - PlacePourCotesHorizontales))
            End If

            CoefL = LargeurUtile / Mesure(Gx, Maximum(Gx))
            If v_mod_Report.GbDrawForDocument Then
                CoefH = HauteurUtile / (Mesure(Gy, Maximum(Gy)) + HauteurSol)
            Else
                CoefH = HauteurUtile / Mesure(Gy, Maximum(Gy))
            End If
            ' The smaller ratio is taken so both directions fit. For a usable area of 600x400 and
            ' a drawing of 1200 by 1000, CoefL is 0.5 and CoefH 0.4, so Echelle is 0.4. In
            ' document mode the height also includes HauteurSol.
            If CoefL < CoefH Then
                Echelle = CoefL
            Else
                Echelle = CoefH
            End If

            If v_mod_Report.GbDrawForDocument Then
                ' A nonzero ImprEchelle asks for a fixed 1:ImprEchelle print scale in pixels per
                ' mm, used only if it is smaller than the fitting scale. For example, 14 / 20
                ' gives 0.7.
                If ImprEchelle <> 0 Then
                    EchelleI = CSng(PixelsParMM / ImprEchelle)
                Else
                    EchelleI = Echelle
                End If
                If EchelleI < Echelle Then
                    Echelle = EchelleI
                End If
                ' Printed size actually used, in cm, worked back from the final scale, label room
                ' and margins.
                ImprLMaxEffectif = Echelle * Mesure(Gx, Maximum(Gx)) + 1 + PlacePourCotesVerticales
                If ImprimerSol Then
                    ImprHMaxEffectif = Decalage * 5 + Echelle * (HauteurSol + Mesure(Gy, Maximum(Gy))) + 1 + PlacePourCotesHorizontales
                Else
                    ImprHMaxEffectif = Echelle * Mesure(Gy, Maximum(Gy)) + 1 + PlacePourCotesHorizontales
                End If
                ImprHMaxEffectif += (Decalage * 5)
                ImprLMaxEffectif += (Decalage * 5)
                ImprLMaxEffectif = ImprLMaxEffectif / PixelsParCM
                ImprHMaxEffectif = ImprHMaxEffectif / PixelsParCM
            Else
                ' Picture boxes narrower than 133 pixels are capped at EchelleMaxiSauve, all
                ' others at EchelleMaxi.
                If (Ou.ClientSize.Width < 8 * 16 + 5) Then
                    If Echelle > EchelleMaxiSauve Then
                        Echelle = CSng(EchelleMaxiSauve)
                    End If
                Else
                    If Echelle > EchelleMaxi Then
                        Echelle = CSng(EchelleMaxi)
                    End If
                End If
            End If
        End If
        ' The font is released on every path, including the error path.
        FontCote.Dispose()
    End Sub

    ''' <summary>
    ''' Finds the smallest positive threshold in HLimOuvrantPoignee that is at least HauteurOuvrant,
    ''' keeping the first index on ties. It returns HPoignee at that index if that is below the
    ''' opening height, otherwise 0, and also 0 when no threshold fits. For example, with thresholds
    ''' 800 at index 1 and 1200 at index 2, a height of 1000 picks index 2.
    ''' </summary>
    Public Function CalculHauteurPoignee(ByVal HauteurOuvrant As Short) As Short
        Dim i As Short
        Dim Hpos As Short
        Dim PlusPetit As Short
        Hpos = -1
        PlusPetit = 32767
        For i = 0 To 8 Step 1
            If HauteurOuvrant <= HLimOuvrantPoignee(i) And HLimOuvrantPoignee(i) < PlusPetit And HLimOuvrantPoignee(i) > 0 Then
                PlusPetit = HLimOuvrantPoignee(i)
                Hpos = i
            End If
        Next i
        If Hpos <> -1 Then
            ' Index 0 means a centred handle. HPoignee(0) is overwritten with half the height,
            ' rounded to even by CShort, so 1001 gives 500.
            If Hpos = 0 Then HPoignee(0) = CShort(HauteurOuvrant / 2)
            If HPoignee(Hpos) < HauteurOuvrant Then
                Return CShort(HPoignee(Hpos))
            Else
                Return 0
            End If
        Else
            Return 0
        End If
    End Function

    ''' <summary>
    ''' Uses the same search as CalculHauteurPoignee over indices 1 to 4, returning the index plus
    ''' one (2 to 5), or 0 when no threshold fits. With thresholds 1000 at index 1 and 1800 at index
    ''' 2, a height of 1500 picks index 2 and returns 3.
    ''' </summary>
    Public Function CalculNombrePaumelles(ByVal HauteurOuvrant As Short) As Short
        Dim i As Short
        Dim Hpos As Short
        Dim PlusPetit As Short
        Hpos = 0
        PlusPetit = 32767
        For i = 1 To 4 Step 1
            If HauteurOuvrant <= HLimOuvrantPaumelles(i) And HLimOuvrantPaumelles(i) < PlusPetit And HLimOuvrantPaumelles(i) > 0 Then
                PlusPetit = HLimOuvrantPaumelles(i)
                Hpos = i
            End If
        Next i
        If Hpos <> 0 Then
            Return CShort(Hpos + 1)
        Else
            Return 0
        End If
    End Function

    ''' <summary>
    ''' Builds the id as Nombre * 100000 plus a random suffix from 1 to 99998, so the prefix keeps
    ''' ids for different Nombre values apart.
    ''' </summary>
    Public Function ChercheNouveauDessin(ByVal Nombre As Short) As Integer
        Dim longueur As Integer = CInt(Int(99998 * Rnd()) + 1)
        Dim IdWanted As Integer = Nombre * 100000 + longueur

        'Vérifie fort du temps ou le nouveau n° de dessin existe déjà:
        'Rarissime mais sait-on jamais...
        Dim DessinExist = (From Dessin In DataTableDessins _
                           Where Dessin.IdDessin = IdWanted _
                           Select Dessin)
        Dim total As Short = DessinExist.Count
        Do While total > 0
            ' On a clash the suffix moves on by 98, wrapping within 1 to 99999, and
            ' DataTableDessins is queried again. For example, 99950 becomes (100047 Mod 99999) + 1
            ' = 49.
            longueur = ((longueur + 97) Mod 99999) + 1
            IdWanted = Nombre * 100000 + longueur
            DessinExist = (From Dessin In DataTableDessins _
                                         Where Dessin.IdDessin = IdWanted _
                                         Select Dessin)
            total = DessinExist.Count
        Loop

        Return IdWanted
    End Function

    ''' <summary>
    ''' Rewrites the text box only when the entered value lies within GMinCote to GMaxCote.
    ''' Otherwise the text is left as typed.
    ''' </summary>
    Public Sub CheckMinValue(ByRef CtrlTxt As TextBox, ByVal tValue As String)
        Dim BackReport As String = String.Empty
        ' In imperial modes BackReport holds the other form of the input: numeric text is
        ' formatted as imperial, and imperial text is parsed to a decimal value. In metric mode it
        ' stays empty.
        Select Case Ge_Saisie_Imperiale
            Case dsiMesures.Imperiale, dsiMesures.ImperialeEtCnv
                If IsNumeric((tValue)) Then
                    BackReport = ImperialFromDecimal(CSng(tValue), Gs_Saisie_PrecisionDeMesure, Gb_Saisie_UniteDeMesureAvecPied)
                Else
                    BackReport = CStr(d_mod_Imperial.DecimalfromImperial(tValue, d_mod_Imperial.Gb_Saisie_UniteDeMesureAvecPied))
                End If
        End Select

        If IsNumeric(tValue) Then
            ' Numeric input is shown in imperial form in imperial modes, and otherwise as a whole
            ' number rounded by CInt.
            If CInt(tValue) >= GMinCote And CInt(tValue) <= GMaxCote Then
                If Ge_Saisie_Imperiale = dsiMesures.Imperiale Or Ge_Saisie_Imperiale = dsiMesures.ImperialeEtCnv Then
                    CtrlTxt.Text = BackReport
                Else
                    CtrlTxt.Text = CStr(CInt(tValue))
                End If
            End If
        Else
            ' Non-numeric input is checked through its decimal conversion and, if that is in
            ' range, kept exactly as typed. In metric mode BackReport is empty, so this test never
            ' passes.
            If IsNumeric(BackReport) AndAlso (CInt(BackReport) >= GMinCote) AndAlso (CInt(BackReport) <= GMaxCote) Then
                If Ge_Saisie_Imperiale = dsiMesures.Imperiale Or Ge_Saisie_Imperiale = dsiMesures.ImperialeEtCnv Then
                    CtrlTxt.Text = (tValue)
                Else
                    CtrlTxt.Text = CStr(CInt(tValue))
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Draws a text box holding the given text through the Windows Forms TextBoxRenderer, passing
    ''' State on unchanged as the box state.
    ''' </summary>
    Public Sub DrawTextBox(ByRef G As System.Drawing.Graphics, _
                ByVal Rect As System.Drawing.Rectangle, _
                ByVal tTextToWrite As String, _
                ByVal MyFont As Font, _
                ByVal State As C1.Win.C1FlexGrid.VisualStyle)
        TextBoxRenderer.DrawTextBox(G, Rect, tTextToWrite, MyFont, State)
    End Sub


End Module
