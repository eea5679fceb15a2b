''' <summary>
''' Converts lengths between millimetres and imperial text in feet, inches and fractions, and
''' filters keystrokes in fields that take such text. s_LireFlagImperiale loads the shared settings
''' from the system flags: the input mode, whether feet are used and the fraction denominator.
''' DecimalfromImperial divides by that denominator for every fraction, so the flags must be read
''' before it is called. ImperialFromDecimal takes its denominator as an argument instead.
''' </summary>
Module d_mod_Imperial
  ' Gestion des mesures impériales

  Public Const Gs_PouceEnMm As Single = 25.4

  ''' <summary>
  ''' Values come from the flag E_Saisir_TypeMesure; KeyPressMetImp treats Metrique (0) as
  ''' digits-only and every other value as imperial.
  ''' </summary>
  Public Enum dsiMesures
    Metrique = 0
    Imperiale = 1
    MetriqueEtCnv = 2
    ImperialeEtCnv = 3
  End Enum

  Public Ge_Saisie_Imperiale As dsiMesures
  '  ' LE PRINT n'est pas EN Imperial
  Public Gb_Impression_Imperiale As Boolean

  Public Gb_Saisie_UniteDeMesureAvecPied As Boolean
  Public Gs_Saisie_PrecisionDeMesure As Single

  ''' <summary>
  ''' Reads up to four runs of digits, so every other character (space, apostrophe, hyphen, slash,
  ''' quote) only separates numbers; signs and decimal points are not read. Without feet, the
  ''' numbers are inches and a numerator, except that four numbers with a non-zero fourth mean feet,
  ''' inches and numerator. With feet, the numbers are feet, inches and numerator in turn. Any typed
  ''' denominator is ignored: fractions are always over Gs_Saisie_PrecisionDeMesure.
  ''' </summary>
  Public Function DecimalfromImperial(ByVal ValeurImperiale As String, ByVal Pieds As Boolean) As Single

    Dim TabImperial(3) As Int32
    Dim TabImperialC(3) As String
    Dim i As Int32
    Dim b As Boolean
    Dim j As Integer
    Dim Dec As Single

    i = 0
    j = 1
    ' The appended space is a non-digit in the last position, where the j < Len tests stop both
    ' scans, so the final digit run is collected whole.
    ValeurImperiale = ValeurImperiale + " "
    Do
      ' And binds tighter than Or. AscW accepts any character, including those above 255.
      While j < Len(ValeurImperiale) And AscW(CChar(Mid(ValeurImperiale, j, 1))) < 48 Or AscW(CChar(Mid(ValeurImperiale, j, 1))) > 57
        j = j + 1
      End While
      While j < Len(ValeurImperiale) And AscW(CChar(Mid(ValeurImperiale, j, 1))) >= 48 And AscW(CChar(Mid(ValeurImperiale, j, 1))) <= 57
        TabImperialC(i) = TabImperialC(i) + Mid(ValeurImperiale, j, 1)
        j = j + 1
      End While
      i = i + 1
    Loop Until (i = 4) Or (j = ValeurImperiale.Length)

    For j = 0 To 3
      TabImperial(j) = Val(TabImperialC(j))
    Next

    Dim z = Pieds
    Select Case z
      Case False '****** Unit Imperial without Pieds
        ' Example with precision 16 and no feet: 3-1/16 yields the numbers 3, 1 and 16, so i = 3
        ' and Dec = 3·25.4 + 25.4/16 = 77.7875 before d_Round.
        Select Case i
          Case 1
            Dec = TabImperial(0) * Gs_PouceEnMm
          Case 2, 3
            Dec = (TabImperial(0) * Gs_PouceEnMm) + (TabImperial(1) * Gs_PouceEnMm) / Gs_Saisie_PrecisionDeMesure
          Case 4
            If TabImperial(3) = 0 Then
              Dec = (TabImperial(0) * Gs_PouceEnMm) + (TabImperial(1) * Gs_PouceEnMm) / Gs_Saisie_PrecisionDeMesure
            Else
              Dec = (TabImperial(0) * Gs_PouceEnMm * 12) + (TabImperial(1) * Gs_PouceEnMm)
              Dec = Dec + (TabImperial(2) * Gs_PouceEnMm) / Gs_Saisie_PrecisionDeMesure
            End If
          Case Else
            Dec = 0
            Beep()
        End Select
      Case True '****** Units de mesure imperial with pieds
        ' Example with feet and precision 16: 2' 3-1/16 yields four numbers, so Dec = 609.6 + 76.2
        ' + 1.5875 = 687.3875 before d_Round.
        Select Case i
          Case 1
            Dec = (TabImperial(0) * Gs_PouceEnMm * 12)
          Case 2
            Dec = (TabImperial(0) * Gs_PouceEnMm * 12) + (TabImperial(1) * Gs_PouceEnMm)
          Case 3, 4
            Dec = (TabImperial(0) * Gs_PouceEnMm * 12) + (TabImperial(1) * Gs_PouceEnMm) + (TabImperial(2) * Gs_PouceEnMm) / Gs_Saisie_PrecisionDeMesure
          Case Else
            Dec = 0
            Beep()
        End Select
      Case Else

    End Select
    DecimalfromImperial = d_mod_divers.d_Round(Dec, 1)

  End Function

  Public Function ImperialFromDecimal(ByVal ValeurDecimale As Single, _
                               ByVal Precimp As Single, _
                               ByVal MentionnerPieds As Boolean) As String

    Dim Imperial As String
    Dim FT, [IN], FR As Int32

    ' IN holds the whole inches and FR the remainder counted in 1/Precimp steps; a remainder that
    ' comes out as a full inch is carried into IN. Example: 77.7875 mm with Precimp 16 gives IN =
    ' 3 and a remainder of 1.0 sixteenths, written 3-1/16 with an inch mark. Fractions are not
    ' reduced, so a half stays 8/16.
    [IN] = CInt(Int(ValeurDecimale / Gs_PouceEnMm))
    FR = CType(d_mod_divers.d_Round((((ValeurDecimale - ([IN] * Gs_PouceEnMm)) / Gs_PouceEnMm) * Precimp), 0), Int32)
    If FR = Precimp Then
      FR = 0
      [IN] = [IN] + 1
    End If
    If MentionnerPieds Then
      If [IN] >= 12 Then
        FT = CInt(Int([IN] / 12))
        [IN] = [IN] - FT * 12
      Else
        FT = 0
      End If
      ' Str leaves a leading space for the sign, hence Trim. The feet part always appears, but the
      ' inches, fraction and double quote are added only when one of them is non-zero: 30 inches
      ' gives 2 ' 6 followed by a double quote, while 24 inches gives just 2 ' and a space.
      Imperial = Trim(Str(FT)) & " ' "
      If [IN] <> 0 Or FR <> 0 Then
        Imperial = Imperial & Trim(Str([IN]))
        If FR <> 0 Then Imperial = Imperial + "-" + Trim(Str(FR)) + "/" + Trim(Str(Precimp))
        Imperial = Imperial + " " + Convert.ToChar(34)
      End If
    Else
      FT = 0
      Imperial = Trim(Str([IN]))
      If FR <> 0 Then Imperial = Imperial + "-" + Trim(Str(FR)) + "/" + Trim(Str(Precimp))
      Imperial = Imperial + " " + CStr(Convert.ToChar(34))
    End If
    Return Imperial

  End Function

  '*****************************************************************************
  '************* LECTURE DES FLAGS DE GESTION DES MESURES IMPERIALES************
  '*****************************************************************************
  Public Sub s_LireFlagImperiale()

    ' Initialiser à l'ouverture de la fiche
    Ge_Saisie_Imperiale = CType(g_mod_DbSystem.ReadFlag("E_Saisir_TypeMesure"), dsiMesures)
    ' A flag value of 1 means no feet; any other value turns feet on.
    Dim Ls_Ret As Byte = CByte(g_mod_DbSystem.ReadFlag("E_Saisir_UniteImperiale"))
    Gb_Saisie_UniteDeMesureAvecPied = (Ls_Ret <> 1)
    Gs_Saisie_PrecisionDeMesure = CSng(g_mod_DbSystem.ReadFlag("E_Saisir_PrecisionImperiale"))
  End Sub

  ''' <summary>
  ''' A refused key is replaced by code 0 in the ByRef character. Code 178 is the superscript two,
  ''' and 3 and 22 are the control codes produced by Ctrl+C and Ctrl+V.
  ''' </summary>
  Public Sub d_txtKeyPressImperial(ByRef tKeyAscii As Char)

    ' _____________________________________________________________________________
    '  BUT : Autorise uniquement les caractères suivants : "0 .. 9", "-", " ", "'", """", "/", "²" et BackSpace
    '   Commentaires: Les touches Ctrl+C, Ctrl+V sont autorisées
    '_____________________________________________________________________________

    Select Case AscW(tKeyAscii)
      Case 8, 45, 48 To 57 '"0".."9" et backSpace et "-"
        Exit Sub
      Case 3, 22   'Ctrl + c  Ctrl + v
        Exit Sub
      Case 32, 34, 39, 47, 178  '/  ' "
        Exit Sub
    End Select

    ' Les autres touches sont refusées
    tKeyAscii = ChrW(0)

  End Sub
  Public Sub KeyPressMetImp(ByRef e As KeyPressEventArgs)

    ' Metric mode accepts only digits and backspace, so no decimal separator can be typed. Every
    ' other mode adds space, apostrophe, double quote, hyphen and slash but, unlike
    ' d_txtKeyPressImperial, not Ctrl+C, Ctrl+V or ². Setting Handled keeps the character from
    ' reaching the control.
    Select Case Ge_Saisie_Imperiale
      Case 0
        If (e.KeyChar < "0" Or e.KeyChar > "9") And e.KeyChar <> ChrW(8) Then
          e.Handled = True
        End If
      Case Else
        If (e.KeyChar < "0" Or e.KeyChar > "9") And e.KeyChar <> ChrW(8) _
   And e.KeyChar <> " " And e.KeyChar <> "'" And e.KeyChar <> """"c _
   And e.KeyChar <> "-" And e.KeyChar <> "/" Then
          e.Handled = True
        End If
    End Select

  End Sub
End Module
