' Places the dimension text boxes around a frame drawing and draws their dimension lines,
' extension lines and arrows, either on screen or for printing. RetraceCotes reads the shared
' tables declared in this module, together with the origin X0/Y0 and the scale Echelle, so all of
' them must be filled before it is called. The tables are Mesure for coordinates, Borne for
' segment ends, QuelleBorne for the index mapping, and NombreCotes and Maximum for each axis. It
' lays out the horizontal boxes, then the vertical ones, then the overall width and height boxes,
' then draws the lines for each axis, and finally copies the crossbar values into FrmMajDessin. In
' print mode the per-dimension boxes keep the positions from the last screen layout. Moves is a
' small helper that sets a picture box's bounds.
Option Strict Off
Option Explicit On
Imports C1.Win.C1FlexGrid
Partial Module v_mod_Dessin
    '---------------------------------------------------------------------------
    Public G As Graphics
    '---------------------------------------------------------------------------

    Public GTxtCoteX() As TextBox   'Tableau de vignettes
    ''' <summary>
    ''' Each axis has one box per dimension index N, GTxtCoteX for horizontal and GTxtCoteY for
    ''' vertical dimensions, and RetraceCotes reads indexes 0 to NombreCotes of that axis, so each
    ''' array needs at least that many entries.
    ''' </summary>
    Public GTxtCoteY() As TextBox   'Tableau de vignettes
    ''' <summary>
    ''' Also sizes the second dimension of the Static scratch tables in RetraceCotes.
    ''' </summary>
    Public Const GMinCote As Integer = 100
    '---------------------------------------------------------------------------
    Public HauteurSol As Short, CroisementCotes As Short, DistEntreCoteEtChassis As Short, EpaisseurTrait As Short, GererSol As Short
    '---------------------------------------------------------------------------
    Public DernierActif As Short, PremierActif As Short
    ''' <summary>
    ''' YCourant and XCourant limit how many rows stack above or left of the frame before the rest
    ''' go below or right: the limit is Int(Courant + 2) / 2, so YCourant = 3 gives 2.5, which
    ''' allows two rows above.
    ''' </summary>
    Public XCourant As Short, YCourant As Short
    ''' <summary>
    ''' A pixel position is X0 + Echelle * Mesure(0, i) or Y0 + Echelle * Mesure(1, i), rounded into
    ''' Short. DessinAvecCotes shows or hides every dimension box and line.
    ''' </summary>
    Public DessinAvecCotes As Boolean, Echelle As Single, X0 As Short, Y0 As Short
    Public CroisTravHorFil As Short, CroisTravVerFil As Short 'si -1 prendre cotes enveloppe  , sinon prendre cotes de travée
    ''' <summary>
    ''' These are scratch coordinates reused by each dimension in turn. Because they live at module
    ''' level, in print mode XLigne2 and YLigne2 keep the value left by the last on-screen pass
    ''' wherever they are not reassigned.
    ''' </summary>
    Public XLigne1 As Short, XLigne2 As Short, XLigne3 As Short, XLigne4 As Short, PosiCourHor As Short, PosiCourVer As Short
    Public YLigne1 As Short, YLigne2 As Short, YLigne3 As Short, YLigne4 As Short

    ''' <summary>
    ''' Imprime selects print mode, which skips box placement and screen-only lines and paints the
    ''' vertical texts with DrawTextBox. With bDessinAffaire the caller's TxtLargeur and TxtHauteur
    ''' are the overall boxes and are added to Ou, so both must be passed; otherwise FrmMajDessin's
    ''' own boxes are used.
    ''' </summary>
    Public Sub RetraceCotes(ByRef G As Graphics, ByRef Stylo As Pen, ByVal Imprime As Boolean,
                ByRef Ou As PictureBox, Optional ByVal bDessinAffaire As Boolean = False,
                Optional ByRef TxtLargeur As TextBox = Nothing, Optional ByRef TxtHauteur As TextBox = Nothing)

        Static BorneLocale(1, GMinCote - 1) As Short, MesureLocale(1, GMinCote - 1) As Short
        Dim N As Short, CoteDebutHor As Short, CoteDebutVer As Short
        Dim CoteFinHor As Short, BasMaxHor As Short, BasMaxVer As Short
        Dim XLargeurSol As Short, XHauteurSol As Short, YLargeurSol As Short, Xpos As Short, LargeurAr As Short
        Dim TxtCote As New TextBox
        Static TheFont As Font = New Font("Arial", 9)
        ' The translated floor-height label is fetched on the first call only and kept in the
        ' Static for later calls.
        Static TraductionHauteurSol As String, FirstTime As Boolean
        '---- Ajout EM43
        If FirstTime = False Then
            FirstTime = True
            TraductionHauteurSol = d_mod_Traductions.d_TraduitTexte("HauteurSol")
        End If
        ' The row counters restart on every call: PosiCotesHor(0) counts rows above the frame and
        ' PosiCotesHor(1) counts rows below it.
        PosiCourHor = 0 : PosiCotesHor(0) = 0 : PosiCotesHor(1) = 0
        ' CoteFinHor is an extra gap of 10 pixels between the outermost row of dimensions and the
        ' overall width or height box.
        CoteDebutHor = -1 : CoteDebutVer = -1 : CoteFinHor = 10 : BasMaxHor = 9999 : BasMaxVer = 9999

        If Not Imprime Then
            If Not GTxtCoteX(0) Is Nothing Then
                TxtCote = GTxtCoteX(0)
                TxtCote.Font = TheFont
            End If
            ' With bDessinAffaire, the caller's boxes receive the texts of FrmMajDessin through
            ' CheckMinValue; otherwise the form's own boxes are simply made visible.
            If bDessinAffaire Then
                CheckMinValue(TxtLargeur, FrmMajDessin.txtLargeur.Text) ''Keep text within the MinimumSize of the textbox to avoid Additional Newlines

                CheckMinValue(TxtHauteur, FrmMajDessin.TxtHauteur.Text)
            Else
                FrmMajDessin.txtLargeur.Visible = True
                FrmMajDessin.TxtHauteur.Visible = True
            End If
        End If

        For N = 0 To NombreCotes(0)
            If Not Imprime Then
                TxtCote = GTxtCoteX(N)
                TxtCote.Font = TheFont
            End If
            ' A dimension whose start bound differs from the previous end bound does not chain on,
            ' so it opens a new row, while chained dimensions share the current row. For example,
            ' with YCourant = 3, breaks one and two go above and the third becomes row 1 below. At
            ' that switch BasMaxHor records N - 1, the last dimension placed above, and
            ' PosiCourHor then stays 1 for the rest of the loop.
            If N > 0 Then
                If Borne(0, QuelleBorne(0, N), 0) <> Borne(0, QuelleBorne(0, N - 1), 1) Then
                    If PosiCotesHor(0) + 1 > Int(YCourant + 2) / 2 Then
                        PosiCourHor = 1 : If N - 1 < BasMaxHor Then BasMaxHor = N - 1
                    Else
                        CoteDebutHor = N
                    End If
                    PosiCotesHor(PosiCourHor) = PosiCotesHor(PosiCourHor) + 1
                End If
            Else
                ' The first dimension always opens a row, and it goes above unless YCourant is
                ' negative (YCourant = -1 gives a limit of 0.5, which 1 exceeds).
                If PosiCotesHor(0) + 1 > Int(YCourant + 2) / 2 Then
                    PosiCourHor = 1
                Else
                    CoteDebutHor = N
                End If
                PosiCotesHor(PosiCourHor) = PosiCotesHor(PosiCourHor) + 1
            End If
            ReDimAuto(TxtCote)
            If Not Imprime Then
                ' The box is centred on the midpoint of its two bound coordinates and clamped at
                ' 0. For example, X0 = 40, Echelle = 0.2, bounds 0 and 1000 and width 30 give 40 +
                ' 0.2 * 500 - 15 = 125.
                TxtCote.Left = X0 + Echelle * ((Mesure(0, Borne(0, QuelleBorne(0, N), 1)) + Mesure(0, Borne(0, QuelleBorne(0, N), 0))) / 2) - TxtCote.Width / 2
                If TxtCote.Left < 0 Then TxtCote.Left = 0
            End If
            If PosiCourHor = 1 Then
                If Not Imprime Then
                    ' Below the frame, row r starts DistEntreCoteEtChassis under the frame's
                    ' bottom edge, plus (r - 1) box heights.
                    TxtCote.Top = Y0 + Echelle * Mesure(1, Maximum(1)) + (PosiCotesHor(1) - 1) * TxtCote.Height + DistEntreCoteEtChassis
                    If TxtCote.Top < 0 Then TxtCote.Top = 0
                End If
            Else
                If Not Imprime Then
                    ' Above the frame, row r sits r box heights plus the gap over Y0. For example,
                    ' Y0 = 50, height 20 and gap 5 put row 1 at 25 and row 2 at 5, and a third row
                    ' would clamp to 0.
                    TxtCote.Top = Y0 - PosiCotesHor(0) * TxtCote.Height - DistEntreCoteEtChassis
                    If TxtCote.Top < 0 Then TxtCote.Top = 0
                End If
            End If
        Next

        ' The overall width box is centred under the whole frame, past every row placed below plus
        ' CoteFinHor, and TxtCote's height is taken as the row height.
        If bDessinAffaire Then
            ReDimAuto(TxtLargeur)
            TxtLargeur.Font = TheFont
            TxtLargeur.Left = X0 + Echelle * Mesure(0, Maximum(0)) / 2 - TxtLargeur.Width / 2
            TxtLargeur.Top = CoteFinHor + Y0 + Echelle * Mesure(1, Maximum(1)) + PosiCotesHor(1) * TxtCote.Height + DistEntreCoteEtChassis
        Else
            ReDimAuto(FrmMajDessin.TxtLargeur)
            FrmMajDessin.TxtLargeur.Font = TheFont
            FrmMajDessin.TxtLargeur.Left = X0 + Echelle * Mesure(0, Maximum(0)) / 2 - FrmMajDessin.txtLargeur.Width / 2
            FrmMajDessin.txtLargeur.Top = CoteFinHor + Y0 + Echelle * Mesure(1, Maximum(1)) + PosiCotesHor(1) * TxtCote.Height + DistEntreCoteEtChassis
        End If

        ' The vertical dimensions use the same stacking driven by XCourant: columns go left of the
        ' frame first (PosiCotesVer(0)) and then right (PosiCotesVer(1)).
        PosiCourVer = 0 : PosiCotesVer(0) = 0 : PosiCotesVer(1) = 0
        If Not Imprime Then TxtCote = GTxtCoteY(0)
        For N = 0 To NombreCotes(1)
            If Not Imprime Then
                TxtCote = GTxtCoteY(N)
                TxtCote.Font = TheFont
            End If
            If N > 0 Then
                If Borne(1, QuelleBorne(1, N), 0) <> Borne(1, QuelleBorne(1, N - 1), 1) Then
                    If PosiCotesVer(0) + 1 > Int(XCourant + 2) / 2 Then
                        PosiCourVer = 1
                        If N - 1 < BasMaxVer Then BasMaxVer = N - 1
                    Else
                        CoteDebutVer = N
                    End If
                    PosiCotesVer(PosiCourVer) = PosiCotesVer(PosiCourVer) + 1
                End If
            Else
                If PosiCotesVer(0) + 1 > Int(XCourant + 2) / 2 Then
                    PosiCourVer = 1
                Else
                    CoteDebutVer = N
                End If
                PosiCotesVer(PosiCourVer) = PosiCotesVer(PosiCourVer) + 1
            End If
            ReDimAuto(TxtCote)

            ' The box is centred on the dimension's vertical midpoint; Top is not clamped here.
            If Not Imprime Then _
                TxtCote.Top = Y0 + Echelle * ((Mesure(1, Borne(1, QuelleBorne(1, N), 1)) + Mesure(1, Borne(1, QuelleBorne(1, N), 0))) / 2) - TxtCote.Height / 2
            If PosiCourVer = 1 Then
                If Not Imprime Then
                    ' Right of the frame, column c starts the gap past the frame's right edge,
                    ' plus (c - 1) box widths.
                    TxtCote.Left = X0 + Echelle * Mesure(0, Maximum(0)) + (PosiCotesVer(1) - 1) * TxtCote.Width + DistEntreCoteEtChassis
                    If TxtCote.Left < 0 Then TxtCote.Left = 0
                End If
            Else
                If Not Imprime Then
                    ' Left of the frame, column c ends c box widths plus the gap before X0, and is
                    ' clamped at 0.
                    TxtCote.Left = X0 - PosiCotesVer(0) * TxtCote.Width - DistEntreCoteEtChassis
                    If TxtCote.Left < 0 Then TxtCote.Left = 0
                End If
            End If
            ' When printing, each vertical text is painted at the bounds its box still holds from
            ' the screen layout.
            If Imprime And DessinAvecCotes Then
                TxtCote = GTxtCoteY(N)
                ReDimAuto(TxtCote)
                DrawTextBox(G, New System.Drawing.Rectangle(TxtCote.Left,
                                                            TxtCote.Top,
                                                            TxtCote.Width,
                                                            TxtCote.Height),
                                                            TxtCote.Text, TheFont,
                                                            VisualStyle.System)
            End If
        Next

        ' The overall height box is centred beside the frame, right of every right-hand column
        ' plus CoteFinHor, and the column width comes from TxtCote, which is here the last
        ' vertical box.
        If bDessinAffaire Then
            ReDimAuto(TxtHauteur)
            TxtHauteur.Font = TheFont
            TxtHauteur.Top = Y0 + Echelle * Mesure(1, Maximum(1)) / 2 - TxtHauteur.Height / 2
            TxtHauteur.Left = CoteFinHor + X0 + Echelle * Mesure(0, Maximum(0)) + PosiCotesVer(1) * TxtCote.Width + DistEntreCoteEtChassis
        Else
            ReDimAuto(FrmMajDessin.txthauteur)
            FrmMajDessin.txthauteur.Font = TheFont
            FrmMajDessin.txthauteur.Top = Y0 + Echelle * Mesure(1, Maximum(1)) / 2 - FrmMajDessin.txthauteur.Height / 2
            FrmMajDessin.txthauteur.Left = CoteFinHor + X0 + Echelle * Mesure(0, Maximum(0)) + PosiCotesVer(1) * TxtCote.Width + DistEntreCoteEtChassis
        End If

        '-------------------------------------------- Cotes horizontales
        For N = 0 To NombreCotes(0)
            If Not Imprime Then
                TxtCote = GTxtCoteX(N)
                TxtCote.Font = TheFont
            End If
            If DessinAvecCotes Then
                If Not Imprime Then TxtCote.Visible = True
                XLigne2 = X0 + Echelle * Mesure(0, Borne(0, QuelleBorne(0, N), 0))
                ' The dimension line overshoots to the left by CroisementCotes only when the
                ' dimension starts at the frame's origin.
                If XLigne2 = X0 Then
                    XLigne1 = XLigne2 - CroisementCotes
                Else
                    XLigne1 = XLigne2
                End If
                XLigne3 = X0 + Echelle * Mesure(0, Borne(0, QuelleBorne(0, N), 1))
                ' The line overshoots to the right unless the next dimension starts where this one
                ' ends. Because And does not short-circuit, QuelleBorne(0, N + 1) is read even for
                ' the last N.
                If Borne(0, QuelleBorne(0, N), 1) <> Maximum(0) And Borne(0, QuelleBorne(0, N), 1) = Borne(0, QuelleBorne(0, N + 1), 0) Then
                    XLigne4 = XLigne3
                Else
                    XLigne4 = XLigne3 + CroisementCotes
                End If

                If Not Imprime Then
                    YLigne2 = TxtCote.Top + TxtCote.Height / 2
                End If
                ' A box above the frame gets a start extension line from CroisementCotes above the
                ' dimension line down to the frame's top edge, or through to the bottom edge for a
                ' dimension starting at X0. A box below mirrors this.
                If YLigne2 < Y0 Then
                    YLigne1 = YLigne2 - CroisementCotes
                    YLigne4 = Y0 + Echelle * Mesure(1, Maximum(1))
                    If XLigne2 = X0 Then
                        YLigne3 = YLigne4
                    Else
                        YLigne3 = Y0
                    End If
                Else
                    YLigne1 = YLigne2 + CroisementCotes
                    YLigne4 = Y0
                    If XLigne2 = X0 Then
                        YLigne3 = YLigne4
                    Else
                        YLigne3 = Y0 + Echelle * Mesure(1, Maximum(1))
                    End If
                End If
                If Not Imprime Then
                    Stylo.Color = CouleurCotes
                    G.DrawLine(Stylo, XLigne1, YLigne2, XLigne4, YLigne2)
                    G.DrawLine(Stylo, XLigne2, YLigne1, XLigne2, YLigne3)
                End If
                ' The arrows are drawn in print mode too, unlike the lines, which are guarded by
                ' Not Imprime.
                FlecheDeCote(G, Stylo, XLigne2, YLigne2, 0)
                FlecheDeCote(G, Stylo, XLigne3, YLigne2, 180)
                ' The closing extension line is drawn only at the overall end or where no next
                ' dimension starts here, so a shared bound gets one line. In the single-line If,
                ' both statements after Then are conditional.
                If Borne(0, QuelleBorne(0, N), 1) = Maximum(0) Or Borne(0, QuelleBorne(0, N), 1) <> Borne(0, QuelleBorne(0, N + 1), 0) Then
                    If Not Imprime Then _
                    Stylo.Color = CouleurCotes : G.DrawLine(Stylo, XLigne3, YLigne1, XLigne3, YLigne3)
                End If
            Else
                If Not Imprime Then TxtCote.Visible = False
            End If
        Next

        ' Repositions the width box after the horizontal pass, with the same formula as before.
        If bDessinAffaire Then
            ReDimAuto(TxtLargeur)
            TxtLargeur.Font = TheFont
            TxtLargeur.Left = X0 + Echelle * Mesure(0, Maximum(0)) / 2 - TxtLargeur.Width / 2
            TxtLargeur.Top = CoteFinHor + Y0 + Echelle * Mesure(1, Maximum(1)) + PosiCotesHor(1) * TxtCote.Height + DistEntreCoteEtChassis
        Else
            ReDimAuto(FrmMajDessin.TxtLargeur)
            FrmMajDessin.TxtLargeur.Font = TheFont
            FrmMajDessin.TxtLargeur.Left = X0 + Echelle * Mesure(0, Maximum(0)) / 2 - FrmMajDessin.txtLargeur.Width / 2
            FrmMajDessin.txtLargeur.Top = CoteFinHor + Y0 + Echelle * Mesure(1, Maximum(1)) + PosiCotesHor(1) * TxtCote.Height + DistEntreCoteEtChassis
        End If
        If DessinAvecCotes Then
            If bDessinAffaire Then
                TxtCote = TxtLargeur
            Else
                TxtCote = FrmMajDessin.txtLargeur
            End If
            TxtCote.Visible = True
            TxtCote.Font = TheFont
            XLigne2 = X0
            XLigne1 = XLigne2 - CroisementCotes
            XLigne3 = X0 + Echelle * Mesure(0, Maximum(0))
            XLigne4 = XLigne3 + CroisementCotes
            If Imprime Then
                ' The floor runs on past the overall height dimension line, which passes through
                ' the centre of the height box placed above.
                With If(bDessinAffaire, TxtHauteur, FrmMajDessin.TxtHauteur)
                    Xpos = .Left
                    LargeurAr = .Width
                End With
                ' The floor line runs from CroisementCotes left of the frame to CroisementCotes
                ' past the height box's centre, at HauteurSol units below the frame's bottom.
                XLargeurSol = X0 - CroisementCotes
                XHauteurSol = Xpos + LargeurAr / 2 + CroisementCotes
                YLargeurSol = Y0 + Echelle * (Mesure(1, Maximum(1)) + HauteurSol)
            Else
                YLigne2 = TxtCote.Top + TxtCote.Height / 2
            End If
            YLigne1 = YLigne2 + CroisementCotes 'circuit pour Largeur
            YLigne4 = Y0
            YLigne3 = Y0 + Echelle * Mesure(1, Maximum(1))
            ' The left extension line runs from just below the box centre up to the frame's bottom
            ' edge, and the right one runs up to the frame's top edge Y0.
            If Not Imprime Then
                Stylo.Color = CouleurCotes
                G.DrawLine(Stylo, XLigne1, YLigne2, XLigne4, YLigne2)
                G.DrawLine(Stylo, XLigne2, YLigne1, XLigne2, YLigne3)
            End If
            FlecheDeCote(G, Stylo, XLigne2, YLigne2, 0)
            FlecheDeCote(G, Stylo, XLigne3, YLigne2, 180)
            If Not Imprime Then
                Stylo.Color = CouleurCotes

                G.DrawLine(Stylo, XLigne3, YLigne1, XLigne3, YLigne4)
                If bDessinAffaire Then
                    TxtLargeur.Visible = True
                Else
                    FrmMajDessin.txtLargeur.Visible = True
                End If
            End If
        Else
            If Not Imprime Then
                If bDessinAffaire Then
                    TxtLargeur.Visible = False
                Else
                    FrmMajDessin.txtLargeur.Visible = False
                End If
            End If
        End If

        For N = 0 To NombreCotes(1)
            If Not Imprime Then _
            TxtCote = GTxtCoteY(N)
            ' This is the vertical counterpart of the horizontal pass with X and Y swapped: the
            ' line overshoots upward at Y0, and downward unless the next dimension continues.
            ' Extension lines reach the frame's near edge, or cross it for a dimension starting at
            ' Y0.
            If DessinAvecCotes Then
                If Not Imprime Then
                    TxtCote.Font = TheFont
                    TxtCote.Visible = True
                End If
                YLigne2 = Y0 + Echelle * Mesure(1, Borne(1, QuelleBorne(1, N), 0))
                If YLigne2 = Y0 Then
                    YLigne1 = YLigne2 - CroisementCotes
                Else
                    YLigne1 = YLigne2
                End If
                YLigne3 = Y0 + Echelle * Mesure(1, Borne(1, QuelleBorne(1, N), 1))
                ' As in the horizontal pass, QuelleBorne(1, N + 1) is read even for the last N.
                If Borne(1, QuelleBorne(1, N), 1) <> Maximum(1) And Borne(1, QuelleBorne(1, N), 1) = Borne(1, QuelleBorne(1, N + 1), 0) Then
                    YLigne4 = YLigne3
                Else
                    YLigne4 = YLigne3 + CroisementCotes
                End If
                If Not Imprime Then XLigne2 = TxtCote.Left + TxtCote.Width / 2
                If XLigne2 < X0 Then
                    XLigne1 = XLigne2 - CroisementCotes
                    XLigne4 = X0 + Echelle * Mesure(0, Maximum(0))
                    If YLigne2 = Y0 Then
                        XLigne3 = XLigne4
                    Else
                        XLigne3 = X0
                    End If
                Else
                    XLigne1 = XLigne2 + CroisementCotes
                    XLigne4 = X0
                    If YLigne2 = Y0 Then
                        XLigne3 = XLigne4
                    Else
                        XLigne3 = X0 + Echelle * Mesure(0, Maximum(0))
                    End If
                End If
                If Not Imprime Then
                    Stylo.Color = CouleurCotes
                    G.DrawLine(Stylo, XLigne2, YLigne1, XLigne2, YLigne4)
                    G.DrawLine(Stylo, XLigne1, YLigne2, XLigne3, YLigne2)
                End If

                FlecheDeCote(G, Stylo, XLigne2, YLigne2, 90)
                FlecheDeCote(G, Stylo, XLigne2, YLigne3, 270)
                ' The closing line is drawn only at the overall end or at a break, so a shared
                ' bound gets one line.
                If Borne(1, QuelleBorne(1, N), 1) = Maximum(1) Or Borne(1, QuelleBorne(1, N), 1) <> Borne(1, QuelleBorne(1, N + 1), 0) Then
                    If Not Imprime Then
                        Stylo.Color = CouleurCotes
                        G.DrawLine(Stylo, XLigne1, YLigne3, XLigne3, YLigne3)
                    End If
                End If
            Else
                If Not Imprime Then TxtCote.Visible = False
            End If
        Next

        ' The overall height line spans the frame from CroisementCotes above Y0 to CroisementCotes
        ' below the bottom, at the height box's centre. The top extension line joins the box to
        ' the right edge, and the bottom one runs across to X0.
        If DessinAvecCotes Then
            If bDessinAffaire Then
                TxtCote = TxtHauteur
            Else
                TxtCote = FrmMajDessin.TxtHauteur
            End If
            TxtCote.Font = TheFont
            TxtCote.Visible = True
            YLigne2 = Y0
            YLigne1 = YLigne2 - CroisementCotes
            YLigne3 = Y0 + Echelle * Mesure(1, Maximum(1))
            YLigne4 = YLigne3 + CroisementCotes
            XLigne2 = TxtCote.Left + TxtCote.Width / 2
            XLigne1 = XLigne2 + CroisementCotes 'circuit pour hauteur
            XLigne4 = X0
            XLigne3 = X0 + Echelle * Mesure(0, Maximum(0))
            If Not Imprime Then
                Stylo.Color = CouleurCotes
                G.DrawLine(Stylo, XLigne2, YLigne1, XLigne2, YLigne4)
                G.DrawLine(Stylo, XLigne1, YLigne2, XLigne3, YLigne2)
            End If
            FlecheDeCote(G, Stylo, XLigne2, YLigne2, 90)
            FlecheDeCote(G, Stylo, XLigne2, YLigne3, 270)
            If Not Imprime Then
                Stylo.Color = CouleurCotes
                G.DrawLine(Stylo, XLigne1, YLigne3, XLigne4, YLigne3)
                If bDessinAffaire Then
                    TxtHauteur.Visible = True
                Else
                    FrmMajDessin.TxtHauteur.Visible = True
                End If
            End If

            ' GererSol And CBool(HauteurSol) is a bitwise And of GererSol with -1 or 0, so the
            ' floor line needs both values non-zero. The pen keeps EpaisseurTrait as its width
            ' after this.
            If CBool(GererSol And CBool(HauteurSol)) Then
                Stylo.Width = EpaisseurTrait
                G.DrawLine(Stylo, XLargeurSol, YLargeurSol, XHauteurSol, YLargeurSol)
            End If
        Else
            If bDessinAffaire Then
                TxtHauteur.Visible = False
            Else
                FrmMajDessin.TxtHauteur.Visible = False
            End If
        End If

        If bDessinAffaire Then
            ' Adding the boxes to Ou's Controls puts them on the picture box, so their Left and
            ' Top are relative to it.
            Ou.Controls.Add(TxtHauteur)
            Ou.Controls.Add(TxtLargeur)
        End If
        Ou.Visible = True

        If Not Imprime Then
            ' The crossbar controls are synced only when a single element is active. Its counts
            ' and per-element filant flags fill TxtN3, TxtN2 and grid row 3, while the global
            ' CroisTravHorFil and CroisTravVerFil fill row 2.
            If FrmMajDessin.GrpCroisillons.Visible And PremierActif = DernierActif Then
                FrmMajDessin.TxtN3.Value = CroisNombreH(PremierActif)
                FrmMajDessin.TxtN2.Value = CroisNombreV(PremierActif)
                FrmMajDessin.FgFilants.SetCellCheck(3, 1, CroisFilH(PremierActif))
                FrmMajDessin.FgFilants.SetCellCheck(3, 2, CroisFilV(PremierActif))
                FrmMajDessin.FgFilants.SetCellCheck(2, 1, CroisTravHorFil)
                FrmMajDessin.FgFilants.SetCellCheck(2, 2, CroisTravVerFil)
                FrmMajDessin.TxtN2.Focus()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Sets Pic's position and replaces its Size, so the width and height change together.
    ''' </summary>
    Public Sub Moves(ByRef Pic As PictureBox, iLeft As Integer, iTop As Integer, iWidth As Integer, iHeight As Integer)
        Pic.Left = iLeft
        Pic.Top = iTop
        Pic.Size = New Drawing.Size(iWidth, iHeight)
    End Sub

    '---------------------------------------------------------------------------
    Public PosiCotesHor(1) As Short
    ''' <summary>
    ''' The stacking counters are filled by RetraceCotes: index 0 counts rows above or columns left
    ''' of the frame, and index 1 counts those below or right.
    ''' </summary>
    Public PosiCotesVer(1) As Short
    ''' <summary>
    ''' For axis 0 (horizontal) or 1 (vertical), this maps dimension index N to its row in Borne.
    ''' </summary>
    Public QuelleBorne(1, NTotMax1) As Short 'Interface avec le monde en VB6, indexe sur Les Cotes
    ''' <summary>
    ''' Maximum holds the index in Mesure of each axis's overall extent, so Mesure(axis,
    ''' Maximum(axis)) is the frame's width or height. A Borne end equal to it marks the closing
    ''' segment.
    ''' </summary>
    Public Maximum(1) As Short
    Public NombreCotes(1) As Short
    ''' <summary>
    ''' Borne(axis, i, 0) and Borne(axis, i, 1) are the Mesure indexes of a dimension's start and
    ''' end; only these two slots are read here.
    ''' </summary>
    Public Borne(1, 99, 4) As Short
    ''' <summary>
    ''' Mesure holds coordinates per axis in drawing units, which Echelle and X0 or Y0 turn into
    ''' pixels.
    ''' </summary>
    Public Mesure(1, NhMax) As Short
    ''' <summary>
    ''' These per-element crossbar counts and filant flags are indexed by PremierActif when copied
    ''' into FrmMajDessin.
    ''' </summary>
    Public CroisNombreH(NTotMax) As Short
    Public CroisNombreV(NTotMax) As Short
    Public CroisFilH(NTotMax) As Short
    Public CroisFilV(NTotMax) As Short
    ''' <summary>
    ''' This colour is assigned to the caller's pen before each on-screen line and remains set on it
    ''' afterwards.
    ''' </summary>
    Private CouleurCotes As System.Drawing.Color = SystemColors.ButtonShadow
    '---------------------------------------------------------------------------
End Module
