''' <summary>
''' Plane geometry for straight lines given by a point and an angle in radians, in a frame where the
''' slope is −tan(angle), as on a screen whose Y grows downward. Distance measures how far a point
''' lies from such a line. Intersection and IntersectionArc compute where the line meets a segment
''' or a circle in Single arithmetic, then a private bounds check decides whether each candidate
''' lies on the segment or arc. The outcome comes back in the ByRef Inter code, with coordinates
''' rounded to Int16. ACos and ASin build inverse trigonometry from Math.Atan and clamp inputs
''' outside −1..1. Vertical lines are special-cased only when the angle equals the Single π/2
''' exactly (either sign), and horizontal lines only when it equals 0 exactly.
''' </summary>
Module d_mod_Geometrie

  ''' <summary>
  ''' Arc cosine through acos x = π/2 − atan(x/√(1−x²)). Any x ≥ 1 returns 0 and x ≤ −1 returns π, which also
  ''' avoids dividing by zero at ±1. Example: x = 0.5 gives 1.5708 − 0.5236 = 1.0472.
  ''' </summary>
  Function ACos(x As Single) As Single

    If System.Math.Pow(x, 2) < 1 Then
      ACos = CSng(1.5707963267948966 - Math.Atan(x / Math.Sqrt(1 - Math.Pow(x, 2))))
    ElseIf x <= -1 Then
      ACos = 3.1415927F
    Else
      ACos = 0
    End If

  End Function

  ''' <summary>
  ''' Arc sine computed as atan(x/√(1−x²)). Any x ≥ 1 gives π/2 and any x ≤ −1 gives −π/2, so the
  ''' square root never sees zero or a negative. Example: x = 0.5 gives atan(0.5/0.866) = 0.5236.
  ''' </summary>
  Function ASin(x As Single) As Single

    Dim T = x
    Select Case T
      Case Is >= 1
        ASin = 1.5707964
      Case Is <= -1
        ASin = -1.5707964
      Case Else
        ASin = CSng(Math.Atan(x / Math.Sqrt(1 - Math.Pow(x, 2))))
    End Select

  End Function

  ''' <summary>
  ''' Perpendicular distance from (X0, Y0) to the line through (X1, Y1) at Angle. Vertical and
  ''' horizontal lines reduce to a difference of X or of Y. Otherwise the line is written y = a·x +
  ''' b, and the distance is measured from (X0, Y0) to the foot of its perpendicular.
  ''' </summary>
  Public Function Distance(ByVal X0 As Int16, _
                    ByVal Y0 As Int16, _
                    ByVal X1 As Int16, _
                    ByVal Y1 As Int16, _
                    ByVal Angle As Single) As Single

    Dim a, b, m, XI, YI As Single

    If Math.Abs(Angle) = 1.5707964F Then
      Distance = Math.Abs(X1 - X0)
      Exit Function
    End If

    If Angle = 0 Then
      Distance = Math.Abs(Y1 - Y0)
      Exit Function
    End If

    ' The perpendicular through (X0, Y0) has slope −1/a, and equating it with y = a·x + b gives x
    ' = (X0/a + Y0 − b)/(a + 1/a). Example: X0 = Y0 = 0, X1 = 2, Y1 = 0 and Angle = π/4 give a =
    ' −1, b = 2, a foot at (1, 1) and a distance of 1.414.
    a = -System.Math.Tan(Angle)
    b = Y1 - (a * X1)
    m = ((1 / a) * X0) + Y0
    m = m - b
    m = m / (a + (1 / a))
    XI = m
    m = (a * XI) + b
    YI = m
    Distance = CSng(System.Math.Sqrt(System.Math.Pow((X0 - XI), 2) + System.Math.Pow((Y0 - YI), 2)))

  End Function

  ''' <summary>
  ''' Intersects the line through (X0, Y0) at Angle with the segment (X1, Y1)–(X2, Y2). Inter
  ''' returns 1 when the two lines coincide, −1 when the line misses, and 0 when it crosses the
  ''' segment; only in that last case are XI and YI written. The branches pick a formula for each
  ''' shape: vertical segment, horizontal segment, parallel lines, vertical or horizontal line, or
  ''' the general case.
  ''' </summary>
  Public Sub Intersection(ByVal X0 As Single, _
                   ByVal Y0 As Single, _
                   ByVal Angle As Single, _
                   ByVal X1 As Single, _
                   ByVal Y1 As Single, _
                   ByVal X2 As Single, _
                   ByVal Y2 As Single, _
                   ByRef XI As Int16, _
                   ByRef YI As Int16, _
                   ByRef Inter As Int16)

    Dim XICalcul, YICalcul As Single
    Dim XtCal0, YtCal0, Xt1, Yt1, Xt2, Yt2, AngleSegment As Single

    Xt1 = X0 : Yt1 = Y0
    XtCal0 = X1 : YtCal0 = Y1
    Xt2 = X2 : Yt2 = Y2
    ' A vertical segment fixes x = X1, and the line's y there follows from y = −tan(Angle)·(x −
    ' X0) + Y0; a vertical line is then either the same line or a parallel one.
    If Xt2 = XtCal0 Then
      If Math.Abs(Angle) = 1.5707964F Then
        If (Xt1 = XtCal0) Then
          Inter = 1
          Exit Sub
        Else
          Inter = -1
          Exit Sub
        End If
      Else
        XICalcul = XtCal0
        YICalcul = -System.Math.Tan(Angle) * (XtCal0 - Xt1) + Yt1
        TesterSiIntersectionEstDansLeSegment(XICalcul, XtCal0, Xt2, YICalcul, YtCal0, Yt2, Inter)
      End If
    Else
      ' A horizontal segment fixes y = Y1, and x comes from solving the line's equation for x;
      ' Angle = 0 then means parallel or coincident lines.
      If (Yt2 = YtCal0) Then
        If (Angle = 0) Then
          If (Yt1 = YtCal0) Then
            Inter = 1
            Exit Sub
          Else
            Inter = -1
            Exit Sub
          End If
        Else
          YICalcul = YtCal0
          XICalcul = (YtCal0 - Yt1 - System.Math.Tan(Angle) * Xt1) / -System.Math.Tan(Angle)
          TesterSiIntersectionEstDansLeSegment(XICalcul, XtCal0, Xt2, YICalcul, YtCal0, Yt2, Inter)
        End If
      Else
        'Calcule l'angle du segment 
        AngleSegment = CSng(-System.Math.Atan((Yt2 - YtCal0) / (Xt2 - XtCal0)))
        ' Equal angles mean parallel lines. They count as coincident only when (X1, Y1) satisfies
        ' the line's equation exactly, since the comparison has no tolerance.
        If (AngleSegment = Angle) Then
          If (YtCal0 - Yt1) = -System.Math.Tan(Angle) * (XtCal0 - Xt1) Then
            Inter = 1
          Else
            Inter = -1
          End If
        ElseIf System.Math.Abs(Angle) = 1.5707964F Then
          XICalcul = Xt1
          YICalcul = -System.Math.Tan(AngleSegment) * (XICalcul - XtCal0) + YtCal0
          TesterSiIntersectionEstDansLeSegment(XICalcul, XtCal0, Xt2, YICalcul, YtCal0, Yt2, Inter)
        ElseIf (Angle = 0) Then
          YICalcul = Yt1
          XICalcul = (Yt1 - YtCal0 - System.Math.Tan(AngleSegment) * XtCal0) / -System.Math.Tan(AngleSegment)
          TesterSiIntersectionEstDansLeSegment(XICalcul, XtCal0, Xt2, YICalcul, YtCal0, Yt2, Inter)
        Else
          'X-intersection  
          XICalcul = ((System.Math.Tan(Angle) * Xt1 + Yt1) + ((-System.Math.Tan(AngleSegment) * XtCal0) - YtCal0)) / ((-System.Math.Tan(AngleSegment)) + System.Math.Tan(Angle))
          YICalcul = -System.Math.Tan(Angle) * (XICalcul - Xt1) + Yt1
          TesterSiIntersectionEstDansLeSegment(XICalcul, XtCal0, Xt2, YICalcul, YtCal0, Yt2, Inter)
        End If
      End If
    End If
    ' Int(v + 0.5) rounds halves upward, so 2.5 gives 3 and −2.5 gives −2. When Inter is 1 or −1,
    ' the caller's XI and YI keep their previous values.
    If Inter = 0 Then
      XI = CShort(Int(XICalcul + 0.5))
      YI = CShort(Int(YICalcul + 0.5))
    End If

  End Sub
  ' {**************************************************************************}
  ' Intersection d'une droite avec un arc de cercle
  ' {**************************************************************************}
  Public Sub IntersectionArc(ByVal X0 As Single, _
                             ByVal Y0 As Single, _
                             ByVal Angle As Single, _
                             ByVal Xc As Single, _
                             ByVal Yc As Single, _
                             ByVal r As Single, _
                             ByVal AngleArcD As Single, _
                             ByVal AngleArcG As Single, _
                             ByRef XI1 As Int16, _
                             ByRef YI1 As Int16, _
                             ByRef XI2 As Int16, _
                             ByRef YI2 As Int16, _
                             ByRef Inter As Int16)
    ' The line through (X0, Y0) at Angle meets the circle of centre (Xc, Yc) and radius r in up to
    ' two points. Inter is first set to 2, 1 or −1 from the circle alone.
    ' TesterSiIntersectionEstDansLArc then lowers it by one for each point outside the arc between
    ' AngleArcD and AngleArcG.
    Dim Xt1, Yt1, Xt2, Yt2 As Single
    Dim XI1Calcul, YI1Calcul, XI2Calcul, YI2Calcul As Single
    Dim A As Single ' Coefficient de la droite
    Dim B As Single ' Ordonnée du point d'intersection avec l'axe X
    Dim X2B2 As Single  ' facteurs de puissance du polynome
    Dim XB2C As Single
    Dim XC2B2 As Single ' Coefficient du polynome
    Dim BXC2 As Single  ' Coefficient du polynome
    Dim ResultVal As Single

    Xt1 = X0 : Yt1 = Y0
    Xt2 = Xc : Yt2 = Yc

    If Math.Abs(Angle) <> 1.5707964F Then
      ' Substituting y = A·x + B into (x − Xc)² + (y − Yc)² = r² gives X2B2·x² + XB2C·x + XC2B2 =
      ' 0, and the discriminant ResultVal selects two, one or no crossing; a single crossing needs
      ' a discriminant of exactly 0. Example: the line y = 0 and the circle at (0, 0) with r = 5
      ' give coefficients 1, 0 and −25, a discriminant of 100 and x = ±5.
      A = -System.Math.Tan(Angle) ' /** Equation of line  **/

      ' B is the line's y at x = 0; Y0 + X0·tan(Angle) is the value that puts (X0, Y0) on y = A·x
      ' + B.
      B = Yt1 + Xt1 * System.Math.Tan(Angle)

      X2B2 = CSng(1 + System.Math.Pow(A, 2))
      XB2C = -2 * Xc + 2 * A * B - 2 * Yc * A
      XC2B2 = CSng(System.Math.Pow(Xc, 2) + System.Math.Pow(Yc, 2) + System.Math.Pow(B, 2) - 2 * Yc * B - System.Math.Pow(r, 2))
      ResultVal = CSng(System.Math.Pow(XB2C, 2) - 4 * X2B2 * XC2B2)
      Dim s As Single = ResultVal
      Select Case s
        Case Is > 0 '  //2 intersections
          Inter = 2
          XI1Calcul = CSng((-XB2C + System.Math.Sqrt(CDbl(ResultVal))) / (2 * X2B2))
          XI2Calcul = CSng((-XB2C - System.Math.Sqrt(CDbl(ResultVal))) / (2 * X2B2))
          YI1Calcul = A * XI1Calcul + B
          YI2Calcul = A * XI2Calcul + B
        Case 0     'Une intersection
          Inter = 1
          XI1Calcul = -XB2C / (2 * X2B2)
          YI1Calcul = A * XI1Calcul + B
        Case Else
          Inter = -1 'Pas d'intersection
      End Select
    Else         'AngleSegment=infini
      ' Vertical line: the root with the smaller Y is point 1; when the line cuts the circle
      ' twice, the root with the larger Y is point 2.
      Inter = 1 'Une intersection
      XI1Calcul = X0
      ResultVal = CSng(System.Math.Pow(r, 2) - System.Math.Pow(XI1Calcul - Xc, 2))
      If (ResultVal >= 0) Then
        YI1Calcul = CSng(Yc - System.Math.Sqrt(CDbl(ResultVal)))
        If (ResultVal > 0) Then
          Inter = 2
          XI2Calcul = X0
          YI2Calcul = CSng(Yc + System.Math.Sqrt(CDbl(ResultVal)))
        End If
      Else
        Inter = -1
      End If
    End If
    ' The arc test runs only when the circle is hit at all; any point left unfilled keeps the
    ' local default of 0 in the outputs.
    If (Inter > 0) Then TesterSiIntersectionEstDansLArc(Xc, Yc, r, AngleArcD, AngleArcG, _
                                             XI1Calcul, YI1Calcul, _
                                             XI2Calcul, YI2Calcul, _
                                             Inter)

    ' CShort rounds to the nearest integer with halves going to the even one (2.5 gives 2), unlike
    ' the half-up rounding in Intersection. A value outside the Int16 range raises an
    ' OverflowException.
    XI1 = CShort(XI1Calcul)
    YI1 = CShort(YI1Calcul)
    XI2 = CShort(XI2Calcul)
    YI2 = CShort(YI2Calcul)

  End Sub

  ''' <summary>
  ''' A point is kept when it lies, inclusively, between the arc's end points (Xc + r·cos θ, Yc −
  ''' r·sin θ) in both X and Y. When the angles straddle π/2, the Y bounds are the end point nearer
  ''' the bottom and the top of the circle, Yc − r. Example: r = 5, D = 0.2, G = 1.0 bound X to
  ''' 2.70..4.90 and Y to −4.21..−0.99, so (4, −3) is kept.
  ''' </summary>
  Private Sub TesterSiIntersectionEstDansLArc(ByVal Xc As Single, _
                                              ByVal Yc As Single, _
                                              ByVal r As Single, _
                                              ByVal AngleArcD As Single, _
                                              ByVal AngleArcG As Single, _
                                              ByRef XI1Calcul As Single, _
                                              ByRef YI1Calcul As Single, _
                                              ByRef XI2Calcul As Single, _
                                              ByRef YI2Calcul As Single, _
                                              ByRef Inter As Short)
    ' Point 2 is tested first so that a rejected point 1 can be overwritten by point 2. Inter ends
    ' as the count of kept points, possibly 0, and when it is 1 the kept point is in slot 1.
    If Inter = 2 Then
      ' A product of 0, when either angle is exactly π/2, also takes the straddling branch.
      If System.Math.Sign(1.5707963267948966 - AngleArcG) * Math.Sign(1.5707963267948966 - AngleArcD) > 0 Then
        '    /** On exclue les quadrants 2 et 4 **/
        If Math.Sign(XI2Calcul - (Xc + (System.Math.Cos(AngleArcG) * r))) * System.Math.Sign(XI2Calcul - (Xc + (System.Math.Cos(AngleArcD) * r))) > 0 Or _
        Math.Sign(YI2Calcul - (Yc - (System.Math.Sin(AngleArcG) * r))) * System.Math.Sign(YI2Calcul - (Yc - (System.Math.Sin(AngleArcD) * r))) > 0 Then
          Inter = Inter - 1
        End If
      Else
        '    /** On exclue les quadrants 4 et 1 **/
        If ((System.Math.Sign(XI2Calcul - (Xc + (System.Math.Cos(AngleArcG) * r))) * System.Math.Sign(XI2Calcul - (Xc + System.Math.Cos(AngleArcD) * r))) > 0 Or _
           (System.Math.Sign(YI2Calcul - (Yc - (System.Math.Min(System.Math.Sin(AngleArcG), System.Math.Sin(AngleArcD)) * r))) * System.Math.Sign(YI2Calcul - (Yc - r)) > 0)) Then
          Inter = Inter - 1
        End If
      End If
    End If
    '  /** On balaye le deuxième et premier quadrant **/
    If System.Math.Sign(1.5707963267948966 - AngleArcG) * System.Math.Sign(1.5707963267948966 - AngleArcD) > 0 Then
      '    /** On exclue les quadrants 2 et 4 **/
      If (System.Math.Sign(XI1Calcul - (Xc + (System.Math.Cos(AngleArcG) * r))) * System.Math.Sign(XI1Calcul - (Xc + (System.Math.Cos(AngleArcD) * r))) > 0 Or _
        (System.Math.Sign(YI1Calcul - (Yc - (System.Math.Sin(AngleArcG) * r))) * System.Math.Sign(YI1Calcul - (Yc - (System.Math.Sin(AngleArcD) * r))) > 0)) Then
        Inter = Inter - 1
        XI1Calcul = XI2Calcul
        YI1Calcul = YI2Calcul
      End If
    Else
      '    /** On exclue les quadrants 4 et 1 **/
      If ((Math.Sign(XI1Calcul - (Xc + (System.Math.Cos(AngleArcG) * r))) * System.Math.Sign(XI1Calcul - (Xc + (System.Math.Cos(AngleArcD) * r))) > 0) Or _
         (Math.Sign(YI1Calcul - (Yc - (System.Math.Min(System.Math.Sin(AngleArcG), System.Math.Sin(AngleArcD)) * r))) * System.Math.Sign(YI1Calcul - (Yc - r)) > 0)) Then
        Inter = Inter - 1
        XI1Calcul = XI2Calcul
        YI1Calcul = YI2Calcul
      End If
    End If
  End Sub
  ''' <summary>
  ''' The candidate already lies on the segment's line, so an inclusive bounding-box test is enough:
  ''' a sign product of 0 or less means the value lies between the two ends or on one of them. Inter
  ''' becomes 0 inside and −1 outside.
  ''' </summary>
  Private Sub TesterSiIntersectionEstDansLeSegment(ByVal XICalcul As Single, _
                                                   ByVal X1Calcul As Single, _
                                                   ByVal X2Calcul As Single, _
                                                   ByVal YICalcul As Single, _
                                                   ByVal Y1Calcul As Single, _
                                                   ByVal Y2Calcul As Single, _
                                                   ByRef Inter As Short)
    If (System.Math.Sign(XICalcul - X1Calcul) * Math.Sign(XICalcul - X2Calcul) <= 0) And (System.Math.Sign(YICalcul - Y1Calcul) * Math.Sign(YICalcul - Y2Calcul) <= 0) Then
      Inter = 0
    Else
      Inter = -1
    End If
  End Sub

End Module
