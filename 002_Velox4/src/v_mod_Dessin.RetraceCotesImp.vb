' Draws the dimension annotations of a frame onto the shared Graphics G: a chain of horizontal
' dimensions above or below the frame, a chain of vertical dimensions left or right of it, an
' overall width and height, and optionally a ground line with its height. RetraceCotesImp works in
' two passes. The first pass computes every text position and paints the texts, storing positions
' in static arrays. The second pass, run only when DessinAvecCotes is set, reads those positions
' back to draw dimension lines, extension lines, arrows through FlecheDeCote and axis marks
' through SigleAxe. Once rows fill the top (or left) side, later rows move to the opposite side,
' and the overall dimension sits beyond all rows there.
Partial Module v_mod_Dessin

   ''' <summary>
   ''' Text height in millimetres; multiplied by PointsParMM to get the font size.
   ''' </summary>
   Public GsTexteCote As Single
   ''' <summary>
   ''' When nonzero, every dimension text gets a one-pixel frame.
   ''' </summary>
   Public EncadrerCotes As Short
   ''' <summary>
   ''' When nonzero, the translated ground-height label is printed left of the ground value.
   ''' </summary>
   Public ImprimerSol As Short
   ''' <summary>
   ''' When nonzero, SigleAxe marks the junction between two contiguous dimensions.
   ''' </summary>
   Public GererAxe As Short

   Sub RetraceCotesImp()
      ' Per Cote positions kept between passes: row 0 holds the horizontal texts' Y and X, row 1
      ' the vertical texts' Y and column-slot left edge. Indices run to GMinCote - 1, so
      ' NombreCotes must stay below GMinCote.
      Static PasSupImp(1, GMinCote - 1) As Short
      Static XCoteSupImp(1, GMinCote - 1) As Short
      Static PremiereSupImp As Boolean
      Static LibHauteurSol As String
      ' The translated label is fetched on the first call only and reused afterwards.
      If Not PremiereSupImp Then
         PremiereSupImp = True
         LibHauteurSol = d_mod_Traductions.d_TraduitTexte("HauteurSol")
      End If
      ' PosiCourHor is sticky: once a row overflows to side 1, every later Cote stays there.
      PosiCourHor = 0
      PosiCotesHor(0) = 0
      PosiCotesHor(1) = 0
      Dim XCoteImp, YCoteImp As Integer
      Dim i, Cote As Short
      Dim TextObj As String
      Dim HauteurCoteObj, LargeurCoteObj, LargeurSupImp, HauteurSupImp As Short
      Dim YInfImp, XInfImp, LargeurInfImp, HauteurInfImp As Short
      Dim YSupImp, XSupImp As Short
      ' The sentinels -1 and 9999 let every Cote pass the axis-mark range test unless placement
      ' changes them.
      Dim LargeurSup As Short = -1
      Dim HauteurSup As Short = -1
      Dim LargeurMaxSup As Short = 9999
      Dim HauteurMaxSup As Short = 9999
      Dim XImp, YImp As Integer
      Dim MyFont As New System.Drawing.Font("Arial", GsTexteCote * PointsParMM)
      Dim MyPen1pt As New System.Drawing.Pen(CouleurCotes, 1)
      Dim MyPen As New System.Drawing.Pen(CouleurCotes, EpaisseurTrait)
      Dim MySizeF As System.Drawing.SizeF
      Dim LU5char, HU5char, LU4char As Int32
      ' The width of "9999" becomes the fixed column width for vertical texts, and the height of
      ' "99999" becomes their box height.
      MySizeF = G.MeasureString("99999", MyFont)
      LU5char = Math.Round(MySizeF.Width)
      HU5char = Math.Round(MySizeF.Height)
      MySizeF = G.MeasureString("9999", MyFont)
      LU4char = Math.Round(MySizeF.Width)

      'lignes de cotes supérieures
      For Cote = 0 To NombreCotes(0)
         TextObj = CAI(0, Cote)
         MySizeF = G.MeasureString(TextObj, MyFont)
         HauteurCoteObj = Math.Round(MySizeF.Height)
         LargeurCoteObj = Math.Round(MySizeF.Width)
         If Cote > 0 Then
            ' A new row is opened only when this bound starts somewhere other than where the
            ' previous one ended, so contiguous dimensions share a row.
            If Borne(0, QuelleBorne(0, Cote), 0) <> Borne(0, QuelleBorne(0, Cote - 1), 1) Then
               ' With YCourant = 3, Int(5) / 2 = 2.5, so two rows fit above the frame and the
               ' third goes below.
               If PosiCotesHor(0) + 1 <= Int(YCourant + 2) / 2 Then
                  LargeurSup = Cote
               Else
                  PosiCourHor = 1
                  ' Keeps the lowest index before an overflow; the Cote = 0 branch never sets it.
                  If Cote - 1 < LargeurMaxSup Then LargeurMaxSup = Cote - 1
               End If
               PosiCotesHor(PosiCourHor) = PosiCotesHor(PosiCourHor) + 1
            End If
         Else
            If PosiCotesHor(0) + 1 <= Int(YCourant + 2) / 2 Then
               LargeurSup = Cote
            Else
               PosiCourHor = 1
            End If
            PosiCotesHor(PosiCourHor) = PosiCotesHor(PosiCourHor) + 1
         End If
         ' The text is centred on the bound's midpoint: X0 = 100, Echelle = 0.5, measures 0 and
         ' 1000 and a 40-wide text give 100 + 250 - 20 = 330.
         XCoteImp = X0 + Echelle * ((Mesure(0, Borne(0, QuelleBorne(0, Cote), 1)) + Mesure(0, Borne(0, QuelleBorne(0, Cote), 0))) / 2) - LargeurCoteObj / 2
         XCoteSupImp(0, Cote) = XCoteImp
         If PosiCourHor = 1 Then
            ' Below the frame the first row starts at its bottom edge; above it, rows stack upward
            ' from Y0.
            YCoteImp = Y0 + (Echelle * Mesure(1, Maximum(1))) + ((PosiCotesHor(1) - 1) * HauteurCoteObj) + DistEntreCoteEtChassis
         Else
            YCoteImp = Y0 - (PosiCotesHor(0) * HauteurCoteObj) - DistEntreCoteEtChassis
         End If
         ' A computed Y of exactly 0 is moved to 2 before being stored.
         If YCoteImp = 0 Then YCoteImp = 2
         PasSupImp(0, Cote) = YCoteImp
         If DessinAvecCotes Then
            XImp = XCoteImp : YImp = YCoteImp
            G.FillRectangle(Brushes.White, New System.Drawing.Rectangle(XImp, YImp, LargeurCoteObj, HauteurCoteObj))
            G.DrawString(TextObj, MyFont, Brushes.Black, XImp, YImp)
            If EncadrerCotes Then G.DrawRectangle(MyPen1pt, New System.Drawing.Rectangle(XImp, YImp, LargeurCoteObj, HauteurCoteObj))
         End If

      Next Cote

      'ligne de cote sup.généralle

      TextObj = Str(Borne(0, 0, 2))
      MySizeF = G.MeasureString(TextObj, MyFont)
      HauteurSupImp = Math.Round(MySizeF.Height)
      LargeurSupImp = Math.Round(MySizeF.Width)
      XCoteImp = X0 + Echelle * Mesure(0, Maximum(0)) / 2 - LargeurSupImp / 2
      ' The overall width goes under every row on side 1; HauteurCoteObj here is the height of the
      ' chain's last text.
      YCoteImp = Y0 + (Echelle * Mesure(1, Maximum(1))) + (PosiCotesHor(1) * HauteurCoteObj) + DistEntreCoteEtChassis
      XSupImp = XCoteImp
      YSupImp = YCoteImp
      If DessinAvecCotes Then
         XImp = XCoteImp : YImp = YCoteImp
         G.FillRectangle(Brushes.White, New System.Drawing.Rectangle(XImp, YImp, LargeurSupImp, HauteurSupImp))
         G.DrawString(TextObj, MyFont, Brushes.Black, XImp, YImp)
         If EncadrerCotes Then G.DrawRectangle(MyPen1pt, New System.Drawing.Rectangle(XImp, YImp, LargeurSupImp, HauteurSupImp))
      End If

      'lignes de cotes inf.
      PosiCourVer = 0
      PosiCotesVer(0) = 0
      PosiCotesVer(1) = 0
      For Cote = 0 To NombreCotes(1)
         TextObj = CAI(1, Cote)
         MySizeF = G.MeasureString(TextObj, MyFont)
         HauteurCoteObj = Math.Round(MySizeF.Height)
         ' Columns use the fixed "9999" width, so row spacing does not depend on each text's
         ' length.
         LargeurCoteObj = LU4char
         If Cote > 0 Then
            If Borne(1, QuelleBorne(1, Cote), 0) <> Borne(1, QuelleBorne(1, Cote - 1), 1) Then
               If PosiCotesVer(0) + 1 <= Int(XCourant + 2) / 2 Then
                  HauteurSup = Cote
               Else
                  PosiCourVer = 1
                  If Cote - 1 < HauteurMaxSup Then HauteurMaxSup = Cote - 1
               End If
               PosiCotesVer(PosiCourVer) = PosiCotesVer(PosiCourVer) + 1
            End If
         Else
            If PosiCotesVer(0) + 1 <= Int(XCourant + 2) / 2 Then
               HauteurSup = Cote
            Else
               PosiCourVer = 1
            End If
            PosiCotesVer(PosiCourVer) = PosiCotesVer(PosiCourVer) + 1
         End If

         ' Text Y centred on the bound's vertical midpoint; Short storage rounds the result.
         PasSupImp(1, Cote) = Y0 + Echelle * ((Mesure(1, Borne(1, QuelleBorne(1, Cote), 1)) + Mesure(1, Borne(1, QuelleBorne(1, Cote), 0))) / 2) - HauteurCoteObj / 2
         YCoteImp = PasSupImp(1, Cote)
         If PosiCourVer = 1 Then
            XCoteSupImp(1, Cote) = X0 + (Echelle * Mesure(0, Maximum(0))) + ((PosiCotesVer(1) - 1) * LargeurCoteObj) + DistEntreCoteEtChassis
            ' Shifts the text so it is centred on its column slot: a 60-wide text in a 40-wide
            ' slot moves 10 to the left.
            XCoteImp = XCoteSupImp(1, Cote) - (G.MeasureString(TextObj, MyFont).Width - G.MeasureString("9999", MyFont).Width) / 2
         Else
            XCoteSupImp(1, Cote) = X0 - (PosiCotesVer(0) * LargeurCoteObj) - DistEntreCoteEtChassis
            XCoteImp = XCoteSupImp(1, Cote) - (G.MeasureString(TextObj, MyFont).Width - G.MeasureString("9999", MyFont).Width) / 2
         End If
         If DessinAvecCotes Then
            XImp = XCoteImp : YImp = YCoteImp
            ' The box is as wide as the actual text but always HU5char tall.
            G.FillRectangle(Brushes.White, New System.Drawing.Rectangle(XImp, YImp, G.MeasureString(TextObj, MyFont).Width, HU5char))
            G.DrawString(TextObj, MyFont, Brushes.Black, XImp, YImp)
            If EncadrerCotes Then G.DrawRectangle(MyPen1pt, New System.Drawing.Rectangle(XImp, YImp, G.MeasureString(TextObj, MyFont).Width, HU5char))
         End If
      Next Cote

      'ligne de cote inf.g

      TextObj = Str(Borne(1, 0, 2))
      MySizeF = G.MeasureString(TextObj, MyFont)
      HauteurInfImp = Math.Round(MySizeF.Height)
      LargeurInfImp = Math.Round(MySizeF.Width)
      YCoteImp = Y0 + (Echelle * Mesure(1, Maximum(1))) / 2 - HauteurInfImp / 2
      ' The overall height goes to the right of every column on side 1.
      XCoteImp = X0 + (Echelle * Mesure(0, Maximum(0))) + (PosiCotesVer(1) * LargeurCoteObj) + DistEntreCoteEtChassis
      YInfImp = YCoteImp
      XInfImp = XCoteImp
      If DessinAvecCotes Then
         XImp = XCoteImp : YImp = YCoteImp
         G.FillRectangle(Brushes.White, New System.Drawing.Rectangle(XImp, YImp, LargeurInfImp, HauteurInfImp))
         G.DrawString(TextObj, MyFont, Brushes.Black, XImp, YImp)
         If EncadrerCotes Then G.DrawRectangle(MyPen1pt, New System.Drawing.Rectangle(XImp, YImp, LargeurInfImp, HauteurInfImp))
      End If
      ' Resets the sizes; the top-chain loop below replaces them per text, and the vertical loop
      ' later uses the last one as the text gap.
      LargeurCoteObj = LU4char
      HauteurCoteObj = HU5char
      'croisements, traits de cotes
      'lignes de cotes supérieures
      For Cote = 0 To NombreCotes(0)
         If DessinAvecCotes Then
            TextObj = CAI(0, Cote)
            MySizeF = G.MeasureString(TextObj, MyFont)
            LargeurCoteObj = MySizeF.Width
            HauteurCoteObj = MySizeF.Height
            XLigne2 = X0 + Echelle * Mesure(0, Borne(0, QuelleBorne(0, Cote), 0))
            ' The dimension line overshoots to the left only when it starts on the frame edge X0.
            If XLigne2 = X0 Then XLigne1 = XLigne2 - CroisementCotes Else XLigne1 = XLigne2
            XLigne3 = X0 + Echelle * Mesure(0, Borne(0, QuelleBorne(0, Cote), 1))
            ' A contiguous chain needs no overshoot at the end, because the next dimension carries
            ' the line on. VB And evaluates both sides.
            If Borne(0, QuelleBorne(0, Cote), 1) <> Maximum(0) And Borne(0, QuelleBorne(0, Cote), 1) = Borne(0, QuelleBorne(0, Cote + 1), 0) Then XLigne4 = XLigne3 Else XLigne4 = XLigne3 + CroisementCotes
            YLigne2 = PasSupImp(0, Cote) + HauteurCoteObj / 2
            ' A text above Y0 means the row is on top. The extension line then runs down to the
            ' frame, or across its full height when it starts at X0.
            If YLigne2 < Y0 Then
               YLigne1 = YLigne2 - CroisementCotes
               YLigne4 = Y0 + Echelle * Mesure(1, Maximum(1))
               If XLigne2 = X0 Then YLigne3 = YLigne4 Else YLigne3 = Y0
            Else
               YLigne1 = YLigne2 + CroisementCotes
               YLigne4 = Y0
               If XLigne2 = X0 Then YLigne3 = YLigne4 Else YLigne3 = Y0 + Echelle * Mesure(1, Maximum(1))
            End If
            ' The horizontal line is drawn in two parts, leaving a gap for the text box.
            G.DrawLine(MyPen1pt, XLigne1, YLigne2, XCoteSupImp(0, Cote), YLigne2)
            G.DrawLine(MyPen1pt, XCoteSupImp(0, Cote) + LargeurCoteObj, YLigne2, XLigne4, YLigne2)
            G.DrawLine(MyPen1pt, XLigne2, YLigne1, XLigne2, YLigne3)
            FlecheDeCote(G, MyPen, XLigne2, YLigne2, 0S)
            FlecheDeCote(G, MyPen, XLigne3, YLigne2, 180S)
            ' Between contiguous dimensions, an axis mark replaces the closing extension line, but
            ' only for Cote in LargeurSup..LargeurMaxSup.
            If Borne(0, QuelleBorne(0, Cote), 1) <> Maximum(0) And Borne(0, QuelleBorne(0, Cote), 1) = Borne(0, QuelleBorne(0, Cote + 1), 0) Then
               If Cote >= LargeurSup And Cote <= LargeurMaxSup Then
                  If GererAxe Then
                     SigleAxe(G, MyPen, XLigne3, YLigne2, 270)
                  End If
               End If
            Else
               G.DrawLine(MyPen1pt, XLigne3, YLigne1, XLigne3, YLigne3)
            End If
         End If
      Next Cote
      If DessinAvecCotes Then
         'ligne de cote supérieure générale

         XLigne2 = X0
         ' The overall top line spans the whole width with overshoot at both ends. Its left
         ' extension reaches the frame bottom, its right one only Y0.
         XLigne1 = XLigne2 - CroisementCotes
         XLigne3 = X0 + Echelle * Mesure(0, Maximum(0))
         XLigne4 = XLigne3 + CroisementCotes
         YLigne2 = YSupImp + HauteurSupImp / 2
         YLigne1 = YLigne2 + CroisementCotes
         YLigne4 = Y0
         YLigne3 = Y0 + Echelle * Mesure(1, Maximum(1))
         G.DrawLine(MyPen1pt, XLigne1, YLigne2, XSupImp, YLigne2)
         G.DrawLine(MyPen1pt, XSupImp + LargeurSupImp, YLigne2, XLigne4, YLigne2)
         G.DrawLine(MyPen1pt, XLigne2, YLigne1, XLigne2, YLigne3)
         FlecheDeCote(G, MyPen, XLigne2, YLigne2, 0S)
         FlecheDeCote(G, MyPen, XLigne3, YLigne2, 180S)
         G.DrawLine(MyPen1pt, XLigne3, YLigne1, XLigne3, YLigne4)
      End If


      'lignes de cotes inf.
      For Cote = 0 To NombreCotes(1)
         If DessinAvecCotes Then
            TextObj = CAI(1, Cote)
            YLigne2 = Y0 + Echelle * Mesure(1, Borne(1, QuelleBorne(1, Cote), 0))
            ' Vertical counterpart of the top chain: an overshoot only at the Y0 edge, and XLigne2
            ' at the centre of the column slot.
            If YLigne2 = Y0 Then YLigne1 = YLigne2 - CroisementCotes Else YLigne1 = YLigne2
            YLigne3 = Y0 + Echelle * Mesure(1, Borne(1, QuelleBorne(1, Cote), 1))
            If Borne(1, QuelleBorne(1, Cote), 1) <> Maximum(1) And Borne(1, QuelleBorne(1, Cote), 1) = Borne(1, QuelleBorne(1, Cote + 1), 0) Then YLigne4 = YLigne3 Else YLigne4 = YLigne3 + CroisementCotes
            XLigne2 = XCoteSupImp(1, Cote) + LU4char / 2
            If XLigne2 < X0 Then
               XLigne1 = XLigne2 - CroisementCotes
               XLigne4 = X0 + Echelle * Mesure(0, Maximum(0))
               If YLigne2 = Y0 Then XLigne3 = XLigne4 Else XLigne3 = X0
            Else
               XLigne1 = XLigne2 + CroisementCotes
               XLigne4 = X0
               If YLigne2 = Y0 Then XLigne3 = XLigne4 Else XLigne3 = X0 + Echelle * Mesure(0, Maximum(0))
            End If

            ' The vertical line breaks around the text between PasSupImp and PasSupImp +
            ' HauteurCoteObj.
            G.DrawLine(MyPen1pt, XLigne2, YLigne1, XLigne2, PasSupImp(1, Cote))
            G.DrawLine(MyPen1pt, XLigne2, PasSupImp(1, Cote) + HauteurCoteObj, XLigne2, YLigne4)
            G.DrawLine(MyPen1pt, XLigne1, YLigne2, XLigne3, YLigne2)
            FlecheDeCote(G, MyPen, XLigne2, YLigne2, 90S)
            FlecheDeCote(G, MyPen, XLigne2, YLigne3, 270S)
            If Borne(1, QuelleBorne(1, Cote), 1) <> Maximum(1) And Borne(1, QuelleBorne(1, Cote), 1) = Borne(1, QuelleBorne(1, Cote + 1), 0) Then
               If Cote >= HauteurSup And Cote <= HauteurMaxSup Then
                  If GererAxe Then
                     SigleAxe(G, MyPen, XLigne2, YLigne3, 180S)
                  End If
               End If
            Else
               G.DrawLine(MyPen1pt, XLigne1, YLigne3, XLigne3, YLigne3)
            End If
         End If
      Next Cote

      If DessinAvecCotes Then
         'ligne de cote inf.générale 

         YLigne2 = Y0
         ' The overall height line runs from Y0 - CroisementCotes to the frame bottom +
         ' CroisementCotes through the centre of its text.
         YLigne1 = YLigne2 - CroisementCotes
         YLigne3 = Y0 + Echelle * Mesure(1, Maximum(1))
         YLigne4 = YLigne3 + CroisementCotes
         XLigne2 = XInfImp + LargeurInfImp / 2
         Dim X_Sol As Short = X0 - CroisementCotes
         Dim X_Long_Sol As Short = XLigne2 + CroisementCotes
         ' Ground level lies HauteurSol (scaled) below the frame bottom. The ground line runs from
         ' the frame's left overshoot to just past the height line.
         Dim Y_Sol As Short = Y0 + Echelle * (Mesure(1, Maximum(1)) + HauteurSol)
         XLigne1 = XLigne2 + CroisementCotes
         XLigne4 = X0
         XLigne3 = X0 + Echelle * Mesure(0, Maximum(0))

         G.DrawLine(MyPen1pt, XLigne2, YLigne1, XLigne2, YInfImp)
         G.DrawLine(MyPen1pt, XLigne2, YInfImp + HauteurInfImp, XLigne2, YLigne4)
         G.DrawLine(MyPen1pt, XLigne1, YLigne2, XLigne3, YLigne2)
         FlecheDeCote(G, MyPen, XLigne2, YLigne2, 90S)
         FlecheDeCote(G, MyPen, XLigne2, YLigne3, 270S)
         G.DrawLine(MyPen1pt, XLigne1, YLigne3, XLigne4, YLigne3)

         ' The ground block is drawn only when GererSol is set and HauteurSol is nonzero.
         If GererSol And CBool(HauteurSol) Then
            'trait de sol
            'traits de ligne de sol
            G.DrawLine(MyPen, X_Sol, Y_Sol, X_Long_Sol, Y_Sol)
            ' Diagonal hatch strokes every 300 units, each 150 left and 150 down. A length of 1000
            ' gives the bound 1000 / 300 - 1 ≈ 2.33, which converts to 2, so strokes start at 300
            ' and 600.
            For i = 1 To ((X_Long_Sol - X_Sol) / (60 * 5)) - 1
               G.DrawLine(MyPen, X_Sol + 60 * 5 * i, Y_Sol, X_Sol + 30 * 5 + 60 * 5 * (i - 1), Y_Sol + (30 * 5))
            Next i
            'longueur trait vertical flèche haut
            YInfImp = Y_Sol - (HauteurInfImp * 2) - LongFlecheCotes
            ' If the text would sit too close to the frame, it is centred on the midpoint instead.
            ' Frame bottom 1000, ground 1200, height 40, arrow 30: 1090 - 40 = 1050 < 1100, so
            ' YInfImp becomes (2200 - 40) / 2 = 1080.
            If YInfImp - HauteurInfImp < (Y_Sol + YLigne3) / 2 Then YInfImp = (Y_Sol + YLigne3 - HauteurInfImp) / 2
            G.DrawLine(MyPen1pt, XLigne2, YLigne3, XLigne2, YInfImp)
            G.DrawLine(MyPen1pt, XLigne2, YInfImp + HauteurInfImp, XLigne2, Y_Sol + CroisementCotes)
            FlecheDeCote(G, MyPen, XLigne2, YLigne3, 90S)
            FlecheDeCote(G, MyPen, XLigne2, Y_Sol, 270S)
            'footimp1

            LargeurInfImp = Math.Round(G.MeasureString(Str(HauteurSol), MyFont).Width)
            ' The ground value is centred horizontally on the height line.
            YCoteImp = YInfImp
            XCoteImp = XLigne2 - LargeurInfImp / 2
            XImp = XCoteImp : YImp = YCoteImp
            G.FillRectangle(Brushes.White, New System.Drawing.Rectangle(XImp, YImp, LargeurInfImp, HauteurInfImp))
            G.DrawString(Str(HauteurSol), MyFont, Brushes.Black, XImp, YImp)
            If EncadrerCotes Then G.DrawRectangle(MyPen1pt, New System.Drawing.Rectangle(XImp, YImp, LargeurInfImp, HauteurInfImp))
            'footimp2

            If ImprimerSol Then
               ' The label ends where the value begins and is framed whatever EncadrerCotes holds.
               YCoteImp = YInfImp
               XCoteImp = XLigne2 - LargeurInfImp / 2 - G.MeasureString(LibHauteurSol, MyFont).Width
               XImp = XCoteImp : YImp = YCoteImp
               G.FillRectangle(Brushes.White, New System.Drawing.Rectangle(XImp, YImp, G.MeasureString(LibHauteurSol, MyFont).Width, HauteurInfImp))
               G.DrawString(LibHauteurSol, MyFont, Brushes.Black, XCoteImp, YCoteImp)
               G.DrawRectangle(MyPen1pt, New System.Drawing.Rectangle(XImp, YImp, G.MeasureString(LibHauteurSol, MyFont).Width, HauteurInfImp))
            End If
         End If
      End If
      ' The pens and font are created on every call, so they are released here.
      MyPen.Dispose()
      MyPen1pt.Dispose()
      MyFont.Dispose()
   End Sub

End Module
