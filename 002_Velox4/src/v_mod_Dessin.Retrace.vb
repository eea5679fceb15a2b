' Redraws a window elevation into an off-screen bitmap and redistributes its dimension chains when
' the overall size changes. RepartirHorsTout takes a new overall width and height and spreads each
' change over the segments of that axis held in Borne. It then rebuilds the mark positions in
' Mesure and recomputes every segment length from them. Retrace creates Img at the size of the
' target PictureBox and sets the scale with CalculEchelle. It converts the millimetre sizes
' declared here into pixels through Echelle and InitEpaisseur, then hands everything to
' RetraceElev and RetraceVolet before showing the result. RadianVersDegre and TraiterBalayage turn
' angles into degrees and into a start and sweep pair.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports System.Math

Partial Module v_mod_Dessin
    ''' <summary>
    ''' Rebuilt by every Retrace call at the client size of the target PictureBox, drawn on through
    ''' G, then assigned as that box's Image.
    ''' </summary>
    Public Img As Bitmap

    ''' <summary>
    ''' These millimetre sizes are module state, and Retrace and InitEpaisseur convert them to
    ''' pixels with Echelle, so they must be set before drawing.
    ''' </summary>
    Public EpaisseurDormantmm As Short
    Public EpaisseurOuvrantmm As Short 'Epaisseur ouvrant AVEC paumelle
    Public EpaisseurParclosesmm As Short 'Epaisseur de parcloses C'Est ici
    Public EpaisseurOuvrantBatmm As Short 'Epaisseur de l'ouvrant doit etre iniatialisé dès le debut puisque c'est des contantes qd même
    Public EpaisseurTraversesOuvrantmm As Short
    'UPGRADE_WARNING: Le type de EpaisseurTrait a été mis à jour de Integer à Short. Cliquez pour plus d'informations.

    Public LargeurPaumellemm As Short
    Public HauteurPaumellemm As Short

    Public LargeurPoigneemm As Short
    Public HauteurPoigneemm As Short

    Public LCachePoigneemm As Short
    Public HCachePoigneemm As Short

    ''' <summary>
    ''' Overwritten with 30 at the start of every Retrace, so a value set elsewhere does not survive
    ''' a redraw.
    ''' </summary>
    Public TailleSigleVitragemm As Short

    ''' <summary>
    ''' Both counters are reset to zero whenever Retrace is called with Dessiner true.
    ''' </summary>
    Public NCroisVer As Short
    ' valeurs utilisées pour creer les croisillons
    Public NCroisHor As Short

    ''' <summary>
    ''' Sets Borne(0,0,2) and Borne(1,0,2) to the new width and height, then processes only the axes
    ''' whose size changed. On each of those axes it spreads the difference over one chain of
    ''' segments, moves the marks in Mesure, and recomputes all segment lengths. If any length falls
    ''' below EpaisseurDormantmm, it calls SauveCotes(0) and shows an error message.
    ''' </summary>
    Public Sub RepartirHorsTout(ByVal NouvelleLargeur As Short, ByVal NouvelleHauteur As Short)

        ' These arrays are static but cleared at the start of each axis pass. CoteTmp counts the
        ' zero-valued segments per chain, and CoteTmp1 keeps the sorted position where each chain
        ' starts; both are indexed by chain number 0 to 9.
        Static CoteTmp(9) As Short
        Static CoteTmp1(9) As Short

        SauveCotes(-1)

        Dim Cpt1 As Short
        Dim Cpt2 As Short
        Dim Cpt3 As Short
        Dim Cpt4 As Short
        Dim Largeur As Short
        Dim Hauteur As Short
        Dim LargeurOld As Short
        Dim HauteurOld As Short
        Dim HermetiqueOld As Short
        Dim HermetiqueActif As Short
        Dim HermetiqueNew As Short
        Dim Temp As Short
        Dim ValeurEgale As Short
        Dim Nombre As Short
        Dim Parite As Short
        Dim LaBorneMaxi As Short
        Dim PlusPetiteValeur As Short
        Dim Valeur As Short
        Dim Valeur1 As Short
        Dim Valeur2 As Short
        Dim Valeur3 As Short
        Dim ValeurRetire As Single
        Dim ValeurRestante As Short
        Dim HoraireActif As Short

        ' Borne(axis, 0, 2) holds the overall length of an axis (0 is the width, 1 the height);
        ' the old values are kept to compute the change.
        LargeurOld = Borne(0, 0, 2)
        HauteurOld = Borne(1, 0, 2)

        Largeur = NouvelleLargeur
        Hauteur = NouvelleHauteur

        Borne(0, 0, 2) = Largeur
        Borne(1, 0, 2) = Hauteur

        ' The loop runs from HermetiqueOld to HermetiqueNew. An unchanged width starts it at 1, an
        ' unchanged height stops it at 0, and with both unchanged it runs 1 To 0 and does nothing.
        If LargeurOld = Largeur Then HermetiqueOld = 1 Else HermetiqueOld = 0
        If HauteurOld = Hauteur Then HermetiqueNew = 0 Else HermetiqueNew = 1

        For HermetiqueActif = HermetiqueOld To HermetiqueNew
            Array.Clear(CoteTmp, 0, CoteTmp.Length)
            Array.Clear(CoteTmp1, 0, CoteTmp1.Length)

            Parite = 0
            HoraireActif = 0
            Cpt4 = 0
            PlusPetiteValeur = 32767
            If NombreCotes(HermetiqueActif) >= 0 Then
                For Cpt2 = 0 To NombreCotes(HermetiqueActif)
                    ' A segment whose start mark (field 0) lies before the previous segment's end
                    ' mark (field 1) begins a new chain, so its sorted position is recorded in
                    ' CoteTmp1.
                    If Cpt2 > 0 Then If Borne(HermetiqueActif, QuelleBorne(HermetiqueActif, Cpt2), 0) < Borne(HermetiqueActif, QuelleBorne(HermetiqueActif, Cpt2 - 1), 1) Then Cpt4 = Cpt4 + 1 : CoteTmp1(Cpt4) = Cpt2
                    ' Tracks the smallest field-3 value and the chain where it first appears; the
                    ' strict less-than makes the earliest chain win a tie.
                    If Borne(HermetiqueActif, QuelleBorne(HermetiqueActif, Cpt2), 3) < PlusPetiteValeur Then PlusPetiteValeur = Borne(HermetiqueActif, QuelleBorne(HermetiqueActif, Cpt2), 3) : LaBorneMaxi = CoteTmp1(Cpt4)
                    If Borne(HermetiqueActif, QuelleBorne(HermetiqueActif, Cpt2), 3) = 0 Then CoteTmp(Cpt4) = CoteTmp(Cpt4) + 1
                Next
                ' When some segment has value 0, the chain holding the most zero-valued segments
                ' is chosen instead, and the strict greater-than keeps the earlier chain on a tie.
                If PlusPetiteValeur = 0 Then
                    Valeur = 0
                    For Cpt4 = 0 To UBound(CoteTmp)
                        If CoteTmp(Cpt4) > Valeur Then Valeur = CoteTmp(Cpt4) : LaBorneMaxi = CoteTmp1(Cpt4)
                    Next
                End If

                ' This second pass covers only the chosen chain. It counts the segments carrying
                ' the smallest value in ValeurEgale and sums their lengths in Nombre.
                Cpt2 = LaBorneMaxi
                ValeurEgale = 0
                Nombre = 0
                Do
                    If Borne(HermetiqueActif, QuelleBorne(HermetiqueActif, Cpt2), 3) = PlusPetiteValeur Then
                        ValeurEgale = ValeurEgale + 1
                        'UPGRADE_WARNING: La conversion de Borne(,,) vers Integer puede producir un Overflow. Haga clic aquí para obtener más información: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="ADB4EEBB-000F-4C27-BAA4-C758D67E4C22"'
                        Nombre = (Nombre + Borne(HermetiqueActif, QuelleBorne(HermetiqueActif, Cpt2), 2))
                    End If
                    Cpt2 = Cpt2 + 1
                Loop Until Cpt2 > NombreCotes(HermetiqueActif) Or Borne(HermetiqueActif, QuelleBorne(HermetiqueActif, Cpt2), 0) < Borne(HermetiqueActif, QuelleBorne(HermetiqueActif, Cpt2 - 1), 1)

                If HermetiqueActif = 0 Then
                    ' ValeurRetire is 1 plus the change per unit of summed length. Example:
                    ' lengths 400 and 600 with the width going from 1000 to 1100 give Nombre 1000,
                    ' ValeurRetire 1.1 and ValeurRestante 100.
                    ValeurRetire = 1 + ((Largeur - LargeurOld) / Nombre)
                    ValeurRestante = Largeur - LargeurOld
                Else
                    ValeurRetire = 1 + ((Hauteur - HauteurOld) / Nombre)
                    ValeurRestante = Hauteur - HauteurOld
                End If

                Cpt2 = LaBorneMaxi
                Do
                    Temp = QuelleBorne(HermetiqueActif, Cpt2)
                    If Borne(HermetiqueActif, Temp, 3) = PlusPetiteValeur Then
                        ' Each matching segment except the last gets a rounded share, Int(0.5 +
                        ' 0.1 * 400) = 40 in the example. The last one takes what remains (60), so
                        ' the shares add up exactly to the change.
                        If ValeurEgale > 1 Then
                            'UPGRADE_WARNING: La conversion de Borne(,,) vers Integer puede producir un Overflow. Haga clic aquí para obtener más información: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="ADB4EEBB-000F-4C27-BAA4-C758D67E4C22"'
                            Valeur = (VB.Int(0.5 + ((ValeurRetire - 1) * Borne(HermetiqueActif, Temp, 2))))
                        Else
                            Valeur = ValeurRestante
                        End If
                        ValeurRestante = ValeurRestante - Valeur
                        ValeurEgale = ValeurEgale - 1
                        'UPGRADE_WARNING: La conversion de Borne(,,) vers Integer puede producir un Overflow. Haga clic aquí para obtener más información: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="ADB4EEBB-000F-4C27-BAA4-C758D67E4C22"'
                        Borne(HermetiqueActif, Temp, 2) = Borne(HermetiqueActif, Temp, 2) + Valeur
                    End If
                    ' Runs for every segment of the chain, changed or not: each end mark gets its
                    ' start mark's position plus the segment length, so the chain must be walked
                    ' from its first mark onward.
                    Mesure(HermetiqueActif, Borne(HermetiqueActif, Temp, 1)) = Mesure(HermetiqueActif, Borne(HermetiqueActif, Temp, 0)) + Borne(HermetiqueActif, Temp, 2)
                    Cpt2 = Cpt2 + 1
                Loop Until Cpt2 > NombreCotes(HermetiqueActif) Or Borne(HermetiqueActif, QuelleBorne(HermetiqueActif, Cpt2), 0) < Borne(HermetiqueActif, QuelleBorne(HermetiqueActif, Cpt2 - 1), 1)

            Else
                ' With no segments listed, only the mark Maximum(axis) is set to the overall
                ' length.
                Mesure(HermetiqueActif, Maximum(HermetiqueActif)) = Borne(HermetiqueActif, 0, 2)
            End If

            ' Recomputes every segment length from the moved marks, including segments outside the
            ' chosen chain.
            For Cpt1 = 1 To NBorne(HermetiqueActif)
                'UPGRADE_WARNING: La conversion de Borne(,,) vers Integer puede producir un Overflow. Haga clic aquí para obtener más información: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="ADB4EEBB-000F-4C27-BAA4-C758D67E4C22"'
                Borne(HermetiqueActif, Cpt1, 2) = (Mesure(HermetiqueActif, Borne(HermetiqueActif, Cpt1, 1)) - Mesure(HermetiqueActif, Borne(HermetiqueActif, Cpt1, 0)))
                If Borne(HermetiqueActif, Cpt1, 2) < EpaisseurDormantmm Then HoraireActif = 1
            Next

            ' The other axis is still processed afterwards if it is pending.
            If HoraireActif = 1 Then
                SauveCotes(0)
                d_Message(d_TraduitTexte("DimensionsIncorrectes!"), "", Msg_Icons.Critical, Msg_Buttons.OkOnly, Msg_DefaultButtons.Default_Button1, Msg_Style.Application)
            End If
        Next
    End Sub

    ''' <summary>
    ''' Draws the whole elevation into a fresh bitmap for Ou. It computes the scale and the pixel
    ''' sizes of the parts, then delegates to RetraceElev and RetraceVolet, and adds printed
    ''' dimensions when GbDrawForDocument is set. Ou is hidden while drawing and shown again once
    ''' its Image is replaced.
    ''' </summary>
    Public Sub Retrace(ByVal Saisie As Boolean, ByVal Imprime As Boolean, ByRef Ou As PictureBox, ByVal Dessiner As Boolean, Optional ByVal Index As Short = -1, Optional ByVal bDessinAffaire As Boolean = False, Optional ByRef TxtLargeur As TextBox = Nothing, Optional ByRef TxtHauteur As TextBox = Nothing, Optional bCanDrawFauxCintre As Boolean = True, Optional ByVal bCoteForDoc As Boolean = False)

        Dim Stylo As Pen
        Dim Pinceau As SolidBrush
        Dim TrameH(5) As Short

        ' These static buffers keep their contents between calls and are passed by reference to
        ' RetraceElev.
        Static CptParclosesOuvrant(1) As Short
        Static CptParclosesDormant(1) As Short
        Static i(1) As Short
        Static Barre(15, 1) As Short
        Static CoordTmp(25) As Integer
        Static CoordTmpCotes(25) As Integer

        Dim EpOuvrant, EpOuvrantbat, EpDormant, EpParcloses As Short
        Dim LargPaumelle As Short
        Dim HautPaumelle As Short

        Dim LargPoignee As Short
        Dim HautPoignee As Short

        Dim LargCachePoignee As Short
        Dim HautCachePoignee As Short

        Dim TailleSigleVitrage As Short

        Dim TypeFenetre As Short

        Dim EpaisseurDormant As Short
        Dim EpaisseurOuvrant As Short
        Dim EpaisseurOuvrantBat As Short
        Dim EpaisseurParcloses As Short

        Dim EpaisseurTraverses As Short
        Dim EpaisseurTraversesOuvrant As Short

        Dim EpTrait As Short   'epaisseur de trait
        Dim LeTag As Short

        TypeFenetre = -1

        ' The pen width comes from EpaisseurTrait; the pen and the brush are disposed at the end.
        Stylo = New Pen(Color.Black, EpaisseurTrait)
        Pinceau = New SolidBrush(Stylo.Color)

        Dim CoordFixa As Short
        Dim CoordMenu As Short

        'Déclaration de l'image (ou Surface de travail) 
        Img = New Bitmap(Ou.ClientSize.Width, Ou.ClientSize.Height)
        ' The bitmap gets GResolution on both axes, and G, replaced on each call, draws in pixels
        ' with anti-aliasing.
        Img.SetResolution(GResolution, GResolution)
        G = Graphics.FromImage(Img)
        G.PageUnit = GraphicsUnit.Pixel
        G.SmoothingMode = Drawing2D.SmoothingMode.AntiAlias

        ' For on-screen drawing with no index, ImgDesPerso on FrmMajDessin is hidden.
        If (Not Imprime) And (Index = -1) Then FrmMajDessin.ImgDesPerso.Visible = False
        X0 = 0
        Y0 = 0
        ' Echelle must be set here, before any of the millimetre-to-pixel conversions below.
        CalculEchelle(Imprime, Ou, 0) 'Echelle du dessin
        TailleSigleVitragemm = 30

        ' Each product is stored in a Short, so the pixel size is rounded to a whole number.
        LargPaumelle = LargeurPaumellemm * Echelle
        HautPaumelle = HauteurPaumellemm * Echelle

        LargPoignee = LargeurPoigneemm * Echelle
        HautPoignee = HauteurPoigneemm * Echelle

        LargCachePoignee = LCachePoigneemm * Echelle
        HautCachePoignee = HCachePoigneemm * Echelle

        TailleSigleVitrage = TailleSigleVitragemm * Echelle

        InitEpaisseur(EpaisseurOuvrant, EpaisseurOuvrantBat, EpaisseurParcloses, EpaisseurDormant, EpaisseurTraverses, EpaisseurTraversesOuvrant, EpTrait)

        LeTag = 0

        If Dessiner Then NCroisVer = 0 : NCroisHor = 0
        Ou.Visible = False

        RetraceElev(Stylo, EpaisseurOuvrant, EpaisseurOuvrantBat, EpaisseurParcloses, CptParclosesOuvrant, CptParclosesDormant, i, LeTag, Barre, LargPaumelle, TrameH, HautPaumelle, LargPoignee, HautPoignee, LargCachePoignee, HautCachePoignee, TailleSigleVitrage, EpaisseurDormant, EpaisseurTraverses, EpaisseurTraversesOuvrant, EpTrait, Saisie, Imprime, Ou, Dessiner, Index, CoordTmp, CoordTmpCotes, bDessinAffaire, TxtLargeur, TxtHauteur, bCanDrawFauxCintre)
        RetraceVolet(Stylo, EpaisseurDormant)

        ' TypeFenetre is set to -1 above and never changed, so printing the dimensions depends
        ' only on GbDrawForDocument.
        If TypeFenetre = -1 Then
            If GbDrawForDocument = True Then RetraceCotesImp()
        End If

        Ou.Image = Img
        Ou.Visible = True
        Stylo.Dispose()
        Pinceau.Dispose()
    End Sub

    ''' <summary>
    ''' Returns pixel thicknesses through its ByRef arguments. Each comes from a millimetre size
    ''' times Echelle, and the frame is zero when ChassisVELOXVisible is set. The transom thickness
    ''' is half the frame. Small results are then clamped to a minimum stroke, with a line width of
    ''' 1.
    ''' </summary>
    Private Sub InitEpaisseur(ByRef EpaisseurOuvrant As Short, ByRef EpaisseurOuvrantBat As Short, ByRef EpaisseurParcloses As Short, ByRef EpDo As Short, ByRef EpTr As Short, ByRef EpTrOuv As Short, ByRef EpTrait As Short)
        Dim CoefVitrage As Short
        Dim CoefCales As Short
        Dim EpaisseurDormant As Short
        'On initialise les épaisseurs
        If Not ChassisVELOXVisible Then EpaisseurDormant = EpaisseurDormantmm * Echelle Else EpaisseurDormant = 0
        EpTrOuv = EpaisseurTraversesOuvrantmm * Echelle
        EpaisseurOuvrant = EpaisseurOuvrantmm * Echelle
        EpaisseurOuvrantBat = EpaisseurOuvrantBatmm * Echelle
        EpaisseurParcloses = EpaisseurParclosesmm * Echelle

        'UPGRADE_WARNING: Int() a été mis à niveau vers VB.Int() qui a un nouveau comportement. Cliquez pour plus d'informations.
        EpDo = Int(EpaisseurDormant)

        ' Halves the frame and rounds odd values up: 5 gives Int(3.49) = 3, and 4 gives Int(2.99)
        ' = 2.
        EpTr = Int(0.99 + EpaisseurDormant / 2)
        EpTrait = 1
        CoefVitrage = 1
        CoefCales = 1
        ' With EpTrait and CoefVitrage both 1, EpDo and EpTr keep positive values and drop values
        ' of 0 or below to 0. The four tests after them turn a thickness of exactly 1 pixel into 2
        ' and anything of 0 or below into 0.
        If EpDo < (2 * CoefVitrage) * EpTrait Then If EpDo >= (CoefVitrage * EpTrait) Then EpDo = 1 Else EpDo = 0
        If EpTr < (CoefVitrage * EpTrait) Then If EpTr >= (CoefVitrage * EpTrait) / 2 Then EpTr = CoefVitrage * EpTrait Else EpTr = 0
        If EpaisseurOuvrant < (2 * CoefVitrage) * EpTrait Then If EpaisseurOuvrant >= (CoefVitrage * EpTrait) Then EpaisseurOuvrant = 2 * CoefVitrage * EpTrait Else EpaisseurOuvrant = 0
        If EpaisseurOuvrantBat < (2 * CoefVitrage) * EpTrait Then If EpaisseurOuvrantBat >= (CoefVitrage * EpTrait) Then EpaisseurOuvrantBat = 2 * CoefVitrage * EpTrait Else EpaisseurOuvrantBat = 0
        If EpaisseurParcloses < (2 * CoefVitrage) * EpTrait Then If EpaisseurParcloses >= (CoefVitrage * EpTrait) Then EpaisseurParcloses = 2 * CoefVitrage * EpTrait Else EpaisseurParcloses = 0
        If EpTrOuv < (2 * CoefVitrage) * EpTrait Then If EpTrOuv >= (CoefVitrage * EpTrait) Then EpTrOuv = 2 * CoefVitrage * EpTrait Else EpTrOuv = 0
    End Sub

    ''' <summary>
    ''' Converts radians to degrees with the sign reversed, so PI/2 gives -90.
    ''' </summary>
    Private Function RadianVersDegre(ByVal AngleRadian As Single) As Single
        Return -(180 * AngleRadian / System.Math.PI)
    End Function

    ''' <summary>
    ''' Brings both angles into 0 to 360 by whole turns, then replaces AngleFin with the sweep from
    ''' start to end, which can be negative. For example, start -30 and end 30 become 330 and 30,
    ''' giving a sweep of -300.
    ''' </summary>
    Private Sub TraiterBalayage(ByRef AngleDebut As Single, ByRef AngleFin As Single)
        Do While AngleDebut < 0
            AngleDebut = AngleDebut + 360
        Loop
        Do While AngleDebut > 360
            AngleDebut = AngleDebut - 360
        Loop
        Do While AngleFin < 0
            AngleFin = AngleFin + 360
        Loop
        Do While AngleFin > 360
            AngleFin = AngleFin - 360
        Loop
        AngleFin = AngleFin - AngleDebut
    End Sub
End Module
