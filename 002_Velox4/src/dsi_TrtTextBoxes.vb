Option Explicit On
Imports System
Imports System.Windows.Forms
Imports System.Drawing
Module dsi_TrtTextBoxes
    '************************************************************************
    '*  MODULE SUR LES TRAITEMENTS DE TEXT BOX                              *
    '*                                                                      *
    '*                                                                      *
    '*      d_DosFileNameFilter                                             *
    '*      d_txtDosKeyPress                                                *
    '*      d_txtGotFocus                                                   *
    '*                                                                      *
    '*      d_txtNumAffiche                                                 *
    '*      d_txtNumKeyPress                                                *
    '*      d_txtNumGotFocus                                                *
    '*      d_txtNumLostFocus                                               *
    '*                                                                      *
    '*      d_txtNumValUnite                                                *
    '*                                                                      *
    '*                                                                      *
    '************************************************************************

    Public GbTxtNumAffiche As Boolean
    ''' <summary>
    ''' Both flags are raised by the display routines only while they rewrite Text, and are lowered
    ''' right after.
    ''' </summary>
    Public GbSpinAffiche As Boolean     'pour gestion des en-têtes de groupe pour spinners


    '*************************************************************
    '* Déclenché en KeyPress sur une Text Box à nom de fichier   *
    '*************************************************************
    Public Sub d_DosFileNameFilter(ByRef tKeyAscii As Char)

        System.Diagnostics.Debugger.Break()

    End Sub

    '*****************************************************
    '* Déclenché en KeyPress sur une Text Box à message  *
    '*****************************************************
    Public Sub d_txtDosKeyPress(ByRef tKeyAscii As Char)
        ' Backspace passes through untouched. Every other key is uppercased, kept as typed, or
        ' cleared to Chr(0).
        Select Case Convert.ToInt32(tKeyAscii)
            Case System.Windows.Forms.Keys.Back 'Allow 'retour arrière'
            Case Else

                'Ramener le tKeyPress à une majuscule si c'est une lettre.
                Select Case tKeyAscii
                    ' The range "A" to "z" covers codes 65 to 122, so it also takes the six
                    ' characters between Z and a. A key is handled by the first Case it matches.
                    Case "A"c To "z"c, "0"c To "9"c, "_"c, "^"c, _
                         "$"c, "~"c, "!"c, "#"c, "%"c, "&"c, "-"c

                        d_KeyPressUcase(tKeyAscii)

                    ' These characters are kept as typed, with no case change.
                    Case "{"c, "}"c, "("c, ")"c, "@"c, "'"c, "`"c
                    Case Else
                        'Donc pas d'accents.
                        tKeyAscii = Convert.ToChar(0)
                End Select

        End Select

    End Sub

    '**************************************************************
    '* Convertir un KeyPress en majuscule pour un file system     *
    '**************************************************************
    Public Sub d_KeyPressUcase(ByRef tKeyAscii As String)
        ' The argument comes in as a Char from d_txtDosKeyPress, so the uppercased string is
        ' converted back to a single Char when the call returns.
        tKeyAscii = tKeyAscii.ToString.ToUpper
    End Sub

    '****************************************************************
    '* Déclenché en GotFocus sur une Text Box et une Text Box Num   *
    '****************************************************************
    Public Sub d_txtGotFocus(ByRef txtBox As TextBox)
        txtBox.SelectionStart = 0
        txtBox.SelectionLength = txtBox.Text.Length
    End Sub
    Public Sub d_txtGotFocus(ByRef txtBox As Infragistics.Win.UltraWinEditors.UltraTextEditor)
        ' An empty editor gets no selection change.
        If txtBox.Text.Length > 0 Then
            txtBox.SelectionStart = 0
            txtBox.SelectionLength = txtBox.Text.Length
        End If
    End Sub
    Public Sub d_txtGotFocus(ByRef txtBox As Infragistics.Win.UltraWinEditors.UltraNumericEditor)
        txtBox.SelectAll()
    End Sub
    '************************************************************************
    '* Affichage d'un Text Box numérique                                    *
    '* DoNotShowZero : (False par défaut) si <> de zéro on affiche sinon on *
    '*                  affiche le contenu du Tag                           *
    '************************************************************************

    Public Sub d_txtNumAffiche(ByRef txtBox As TextBox, ByVal Valeur As Object, Optional ByRef DoNotShowZero As Boolean = False)

        ' Writes Valeur into the box using the Tag format, then appends the unit. The pattern has
        ' three sections, positive;negative;zero. The negative section needs its own "-" because a
        ' negative section replaces the default sign. Example: with format "#,#.0" and unit "kg",
        ' -1234.5 shows "-1,234.5 kg", where "," and "." are the current group and decimal marks.
        Dim lTagHasUnite As Boolean
        Dim lUnite As String

        With txtBox
            Dim Tag As String = CStr(.Tag)
            ' A normalized Tag starts with "*". Parsing one again would fail the type check, reset
            ' it to the default and show an error box, so InitialiseTag runs only on raw tags. A
            ' raw tag must therefore not begin with "*".
            If Left(Tag, 1) <> "*" Then
                Tag = InitialiseTag(txtBox)
            End If

            If Trim(Mid(Tag, 4, 8)) <> "" Then
                lTagHasUnite = True
            End If

            lUnite = RTrim(Mid(Tag, 12))
            ' A database null is turned into a blank before formatting.
            If IsDBNull(Valeur) Then
                Valeur = " "
            End If
            GbTxtNumAffiche = True 'eviter la propagations des evenements focus
            GbSpinAffiche = True
            ' The zero section is "0" normally and "#" with DoNotShowZero, which renders zero as
            ' empty text.
            If DoNotShowZero = False Then
                .Text = Format(Valeur, lUnite & ";-" + lUnite & ";0")
            Else
                .Text = Format(Valeur, lUnite & ";-" + lUnite & ";#")
            End If

            ' A trailing decimal separator is cut, so the shown value never ends with
            ' GftSepDecimal.
            If Right(.Text, 1) = GftSepDecimal Then
                .Text = Left(.Text, .Text.Length - 1)
            End If

            If lTagHasUnite Then
                If DoNotShowZero = False Then
                    .Text = .Text & " " & Trim(Mid(Tag, 4, 8))
                Else
                    ' With DoNotShowZero, a zero value gets no unit, so the box stays empty
                    ' instead of showing a lone unit.
                    If Trim(CStr(Valeur)) <> "" AndAlso Valeur <> 0 Then
                        .Text = .Text & " " & Trim(Mid(Tag, 4, 8))
                    End If

                End If
            End If
            GbTxtNumAffiche = False
            GbSpinAffiche = False

        End With
    End Sub
    ''' <summary>
    ''' Same steps as the TextBox overload above. Keep the three overloads in step.
    ''' </summary>
    Public Sub d_txtNumAffiche(ByRef txtBox As Infragistics.Win.UltraWinEditors.UltraTextEditor, ByVal Valeur As Object, Optional ByRef DoNotShowZero As Boolean = False)

        Dim lTagHasUnite As Boolean
        Dim lUnite As String

        With txtBox
            Dim Tag As String = CStr(.Tag)
            If Left(Tag, 1) <> "*" Then
                Tag = InitialiseTag(txtBox)
            End If

            If Trim(Mid(Tag, 4, 8)) <> "" Then
                lTagHasUnite = True
            End If

            lUnite = RTrim(Mid(Tag, 12))
            If IsDBNull(Valeur) Then
                Valeur = " "
            End If
            GbTxtNumAffiche = True 'eviter la propagations des evenements focus
            GbSpinAffiche = True
            If DoNotShowZero = False Then
                .Text = Format(Valeur, lUnite & ";-" + lUnite & ";0")
            Else
                .Text = Format(Valeur, lUnite & ";-" + lUnite & ";#")
            End If

            If Right(.Text, 1) = GftSepDecimal Then
                .Text = Left(.Text, .Text.Length - 1)
            End If

            If lTagHasUnite Then
                If DoNotShowZero = False Then
                    .Text = .Text & " " & Trim(Mid(Tag, 4, 8))
                Else
                    If Trim(CStr(Valeur)) <> "" AndAlso Valeur <> 0 Then
                        .Text = .Text & " " & Trim(Mid(Tag, 4, 8))
                    End If

                End If
            End If
            GbTxtNumAffiche = False
            GbSpinAffiche = False

        End With
    End Sub
    ''' <summary>
    ''' Same steps as the TextBox overload above. Keep the three overloads in step.
    ''' </summary>
    Public Sub d_txtNumAffiche(ByRef txtBox As Infragistics.Win.UltraWinEditors.UltraNumericEditor, ByVal Valeur As Object, Optional ByRef DoNotShowZero As Boolean = False)

        Dim lTagHasUnite As Boolean
        Dim lUnite As String

        With txtBox
            Dim Tag As String = CStr(.Tag)
            If Left(Tag, 1) <> "*" Then
                Tag = InitialiseTag(txtBox)
            End If

            If Trim(Mid(Tag, 4, 8)) <> "" Then
                lTagHasUnite = True
            End If

            lUnite = RTrim(Mid(Tag, 12))
            If IsDBNull(Valeur) Then
                Valeur = " "
            End If
            GbTxtNumAffiche = True 'eviter la propagations des evenements focus
            GbSpinAffiche = True
            If DoNotShowZero = False Then
                .Text = Format(Valeur, lUnite & ";-" + lUnite & ";0")
            Else
                .Text = Format(Valeur, lUnite & ";-" + lUnite & ";#")
            End If

            If Right(.Text, 1) = GftSepDecimal Then
                .Text = Left(.Text, .Text.Length - 1)
            End If

            If lTagHasUnite Then
                If DoNotShowZero = False Then
                    .Text = .Text & " " & Trim(Mid(Tag, 4, 8))
                Else
                    If Trim(CStr(Valeur)) <> "" AndAlso Valeur <> 0 Then
                        .Text = .Text & " " & Trim(Mid(Tag, 4, 8))
                    End If

                End If
            End If
            GbTxtNumAffiche = False
            GbSpinAffiche = False

        End With
    End Sub
    '*****************************************************
    '* Identiquement caractère par caractère d'un KeyPress sur un Text Box *
    '* Avec unité dans la tag                            *
    '*****************************************************
    Public Sub d_txtNumKeyPress(ByRef txtBox As TextBox, ByRef tKeyAscii As Char)

        ' Filters one key for a numeric box. Digits, "-", Backspace, Ctrl+C (3) and Ctrl+V (22)
        ' are left as typed, except a "-" under the tag's "+" flag and a digit or "-" once the box
        ' holds more than 12 characters. The handling of "." depends on the type letter. Any other
        ' key comes back as Chr(0).
        Dim KeyCode As Integer
        KeyCode = Convert.ToInt32(tKeyAscii) 'Convert char to code value. Il est important de ne pas utiliser AscW sinon ça clash avec les value CharCode inferieur à 128
        'traiter l'unité
        Dim Tag As String = CStr(txtBox.Tag)
        ' On first use this also writes the normalized Tag back into txtBox.Tag.
        If Left(Tag, 1) <> "*" Then
            Tag = InitialiseTag(txtBox)
        End If
        ' SQM 2.1009 - IHM 2020.3
        ' Try to capture minus sign, possibly implied minus sign in target ascii float format.
        ' The tag accepts implied or explicit minus sign in FORTRAN convention (A format only).
        ' The last position in a fortran implied minus sign format (>A12) should be omitted
        ' in the tag. The string length should be "12" for an "A12" format. The implied minus 
        ' sign is inherent. For target floats, the tag should specify the exact ascii floating
        ' point string representation with decimal length appended after the ";" separator.
        If Mid(Tag, 2, 1) = "+" And KeyCode = 45 Then

            '---  the tag requires "+" c'est pour donner un ajout du signe -
            KeyCode = 0
            tKeyAscii = Convert.ToChar(0)

        Else

            Select Case KeyCode
                Case 8  ' Backspace key
                Case 45, 48 To 57
                    'test pour ne pas sortir des limites.
                    If txtBox.Text.Length > 12 Then
                        ' Beeps and drops the key once the box already holds more than 12 characters.
                        Beep()
                        KeyCode = 0
                        tKeyAscii = Convert.ToChar(0)
                    End If
                Case 3, 22
                Case 46
                    Select Case Mid(Tag, 3, 1)
                        Case "I", "i", "L", "l"
                            tKeyAscii = Convert.ToChar(0)
                        Case Else

                            'pour eviter de mettre un second point.
                            If txtBox.Text.IndexOf(GftSepDecimal) > -1 Then
                                Beep()
                                tKeyAscii = Convert.ToChar(0)
                            Else
                                tKeyAscii = CChar(GftSepDecimal)
                            End If
                    End Select
                Case Else
                    tKeyAscii = Convert.ToChar(0)
            End Select
        End If

    End Sub

    '**********************************************************************
    '* Passage sélection des digits si pas ern label dans la zone du tag  *
    '**********************************************************************
    Public Sub d_txtNumGotFocus(ByRef txtBox As TextBox)
        'Lecture et test du contenu

        EditNum(txtBox)
        ' EditNum must run first so the selection covers the stripped digits rather than the
        ' formatted text with its unit.
        With txtBox
            .SelectionStart = 0
            .SelectionLength = .Text.Length
        End With
    End Sub
    Public Sub d_txtNumGotFocus(ByRef txtBox As Infragistics.Win.UltraWinEditors.UltraNumericEditor)
        With txtBox
            .SelectionStart = 0
            .SelectionLength = .Text.Length
        End With
    End Sub
    '*********************************************
    '* Déclenché en LostFocus sur un Text Box Num
    '*********************************************
    Public Sub d_txtNumLostFocus(ByRef txtBox As TextBox, Optional ByRef NePasAfficherZero As Boolean = False)

        ' SQM 1.5124 - 2005.12
        d_txtNumAffiche(txtBox, d_txtNumVal(txtBox.Text), NePasAfficherZero)

    End Sub
    ''' <summary>
    ''' Each LostFocus overload parses the box text with d_txtNumVal and redisplays it through the
    ''' matching d_txtNumAffiche. This gives typed digits their format and unit back.
    ''' </summary>
    Public Sub d_txtNumLostFocus(ByRef txtBox As Infragistics.Win.UltraWinEditors.UltraTextEditor, Optional ByRef NePasAfficherZero As Boolean = False)

        ' SQM 1.5124 - 2005.12
        d_txtNumAffiche(txtBox, d_txtNumVal(txtBox.Text), NePasAfficherZero)

    End Sub
    Public Sub d_txtNumLostFocus(ByRef txtBox As Infragistics.Win.UltraWinEditors.UltraNumericEditor, Optional ByRef NePasAfficherZero As Boolean = False)

        ' SQM 1.5124 - 2005.12
        d_txtNumAffiche(txtBox, d_txtNumVal(txtBox.Text), NePasAfficherZero)

    End Sub
    '*****************************************************
    '* Convertir une Text Box Num en valeur numérique *
    '* Accepte unité                                     *
    '*****************************************************
    Public Function d_txtNumValUnite(ByVal Text As String, ByRef Unite As String) As Object
        ' Every occurrence of Unite is removed, not only a trailing one. Unite must be non-empty,
        ' because String.Replace rejects an empty or Nothing search string.
        Dim lsText As String
        lsText = Text.Replace(Unite, "")
        Return d_txtNumVal(lsText)
    End Function
    Private Function InitialiseTag(ByRef txtBox As Infragistics.Win.UltraWinEditors.UltraNumericEditor) As String

        'Initialiser le contenu du tag.
        ' Tag =   [*fIunité;FormatGC[;Format;EcartNum]]
        Dim iPos As Integer
        Dim lPos As Integer
        Dim supply As String
        Dim L() As String = New String(3) {}
        Dim i As Byte

        'Lecture et analyse du contenu du Tag
        supply = Trim(CStr(txtBox.Tag))

        Dim lValeurMisesDansTagOK As Boolean

        If supply <> "" Then
            iPos = 1
            lPos = InStr(iPos, supply, ";")

            ' Splits at no more than three ";". The fourth field keeps any further ";" as part of
            ' its text.
            While i < 3 And lPos <> 0
                L(i) = Mid(supply, iPos, lPos - iPos)
                iPos = lPos + 1
                lPos = InStr(iPos, supply, ";")

                i = CByte(i + 1)
            End While
            ' Fields not present stay Nothing, which VB compares equal to "", so the defaults
            ' below apply to them.
            L(i) = Mid(supply, iPos)
            L(0) = L(0).ToUpper


            Select Case L(0)
                Case "S"
                    ' SQM 2.1009
                    ' The open (smart) decimal format ends with one byte for each integer value.
                    ' The "#,#" will absorb any amount of digits.
                    ' The ".0" indicates a minimum of one decimal value.
                    ' The value 5 displays as 5.0
                    ' The value 5.0 displays as 5.0
                    ' The value 5.0000 displays as 5.0000

                    If L(1) = "" Then
                        L(1) = "#,#.0" ' big change in the way that we treat format
                    End If
                    lValeurMisesDansTagOK = True
                Case "I", "L"
                    'ne pas tenir compte du format
                    If L(1) = "" Then
                        L(1) = "#,#"
                    End If
                    lValeurMisesDansTagOK = True
                Case Else
                    ' An unknown type letter shows an error box and then falls through to the
                    ' default tag.
                    i = CByte(MsgBox("Erreur dans le tag le text box numérique : " & txtBox.Name, , "Erreur de programmation"))
                    supply = ""
                    lValeurMisesDansTagOK = False
            End Select
            If lValeurMisesDansTagOK Then
                Select Case L(2)
                    Case "+"
                    Case Else
                        L(2) = " "
                End Select

                If L(3) = "" Then
                    supply = "*" & L(2) & L(0) & Space(8) & L(1)
                Else
                    ' The unit is padded or cut to exactly 8 characters so the format always
                    ' starts at position 12. A longer unit is truncated.
                    L(3) = Left(L(3) & Space(8), 8)
                    supply = "*" & L(2) & L(0) & L(3) & L(1)
                End If
            End If

        End If
        If supply = "" Then 'format par defaut
            ' This is the tag for an empty or invalid raw Tag: no sign flag, type S, no unit,
            ' format "#,#.0".
            supply = "* S" & Space(8) & "#,#.0"
        End If
        txtBox.Tag = supply
        Return supply
    End Function
    ''' <summary>
    ''' Same parsing as the UltraNumericEditor overload. Keep the three overloads in step.
    ''' </summary>
    Private Function InitialiseTag(ByRef txtBox As Infragistics.Win.UltraWinEditors.UltraTextEditor) As String

        'Initialiser le contenu du tag.
        ' Tag =   [*fIunité;FormatGC[;Format;EcartNum]]
        Dim iPos As Integer
        Dim lPos As Integer
        Dim supply As String
        Dim L() As String = New String(3) {}
        Dim i As Byte

        'Lecture et analyse du contenu du Tag
        supply = Trim(CStr(txtBox.Tag))

        Dim lValeurMisesDansTagOK As Boolean

        If supply <> "" Then
            iPos = 1
            lPos = InStr(iPos, supply, ";")

            While i < 3 And lPos <> 0
                L(i) = Mid(supply, iPos, lPos - iPos)
                iPos = lPos + 1
                lPos = InStr(iPos, supply, ";")

                i = CByte(i + 1)
            End While
            L(i) = Mid(supply, iPos)
            L(0) = L(0).ToUpper


            Select Case L(0)
                Case "S"
                    ' SQM 2.1009
                    ' The open (smart) decimal format ends with one byte for each integer value.
                    ' The "#,#" will absorb any amount of digits.
                    ' The ".0" indicates a minimum of one decimal value.
                    ' The value 5 displays as 5.0
                    ' The value 5.0 displays as 5.0
                    ' The value 5.0000 displays as 5.0000

                    If L(1) = "" Then
                        L(1) = "#,#.0" ' big change in the way that we treat format
                    End If
                    lValeurMisesDansTagOK = True
                Case "I", "L"
                    'ne pas tenir compte du format
                    If L(1) = "" Then
                        L(1) = "#,#"
                    End If
                    lValeurMisesDansTagOK = True
                Case Else
                    i = CByte(MsgBox("Erreur dans le tag le text box numérique : " & txtBox.Name, , "Erreur de programmation"))
                    supply = ""
                    lValeurMisesDansTagOK = False
            End Select
            If lValeurMisesDansTagOK Then
                Select Case L(2)
                    Case "+"
                    Case Else
                        L(2) = " "
                End Select

                If L(3) = "" Then
                    supply = "*" & L(2) & L(0) & Space(8) & L(1)
                Else
                    L(3) = Left(L(3) & Space(8), 8)
                    supply = "*" & L(2) & L(0) & L(3) & L(1)
                End If
            End If

        End If
        If supply = "" Then 'format par defaut
            supply = "* S" & Space(8) & "#,#.0"
        End If
        txtBox.Tag = supply
        Return supply
    End Function

    ''' <summary>
    ''' Same parsing as the UltraNumericEditor overload. Keep the three overloads in step.
    ''' </summary>
    Private Function InitialiseTag(ByRef txtBox As TextBox) As String

        'Initialiser le contenu du tag.
        ' Tag =   [*fIunité;FormatGC[;Format;EcartNum]]
        Dim iPos As Integer
        Dim lPos As Integer
        Dim supply As String
        Dim L() As String = New String(3) {}
        Dim i As Byte

        'Lecture et analyse du contenu du Tag
        supply = Trim(CStr(txtBox.Tag))

        Dim lValeurMisesDansTagOK As Boolean

        If supply <> "" Then
            iPos = 1
            lPos = InStr(iPos, supply, ";")

            While i < 3 And lPos <> 0
                L(i) = Mid(supply, iPos, lPos - iPos)
                iPos = lPos + 1
                lPos = InStr(iPos, supply, ";")

                i = CByte(i + 1)
            End While
            L(i) = Mid(supply, iPos)
            L(0) = L(0).ToUpper


            Select Case L(0)
                Case "S"
                    ' SQM 2.1009
                    ' The open (smart) decimal format ends with one byte for each integer value.
                    ' The "#,#" will absorb any amount of digits.
                    ' The ".0" indicates a minimum of one decimal value.
                    ' The value 5 displays as 5.0
                    ' The value 5.0 displays as 5.0
                    ' The value 5.0000 displays as 5.0000

                    If L(1) = "" Then
                        L(1) = "#,#.0" ' big change in the way that we treat format
                    End If
                    lValeurMisesDansTagOK = True
                Case "I", "L"
                    'ne pas tenir compte du format
                    If L(1) = "" Then
                        L(1) = "#,#"
                    End If
                    lValeurMisesDansTagOK = True
                Case Else
                    i = CByte(MsgBox("Erreur dans le tag le text box numérique : " & txtBox.Name, , "Erreur de programmation"))
                    supply = ""
                    lValeurMisesDansTagOK = False
            End Select
            If lValeurMisesDansTagOK Then
                Select Case L(2)
                    Case "+"
                    Case Else
                        L(2) = " "
                End Select

                If L(3) = "" Then
                    supply = "*" & L(2) & L(0) & Space(8) & L(1)
                Else
                    L(3) = Left(L(3) & Space(8), 8)
                    supply = "*" & L(2) & L(0) & L(3) & L(1)
                End If
            End If

        End If
        If supply = "" Then 'format par defaut
            supply = "* S" & Space(8) & "#,#.0"
        End If
        txtBox.Tag = supply
        Return supply
    End Function

    '***********************************************************************
    '* Editer le contenu d'une Text Box numéeique en fonction de sa Tag    *
    '***********************************************************************
    Private Sub EditNum(ByRef txtBox As TextBox)
        ' Strips the unit and then every character other than digits, GftSepDecimal and "-", so
        ' the user edits bare digits. Example: "-1,234.5 kg" with unit "kg" and "." as separator
        ' becomes "-1234.5". Group separators are dropped.
        Dim i As Integer
        Dim Char_Renamed As Char
        Dim sText As String
        Dim lTmp As String
        Dim lTag As String

        lTmp = ""
        With txtBox
            lTag = CStr(txtBox.Tag)
            If Left(lTag, 1) <> "*" Then
                lTag = InitialiseTag(txtBox)
            End If
            ' Only the unit, positions 4 to 11 trimmed, is used from the Tag here.
            lTag = Trim(Mid(lTag, 4, 8)) 'lui enlever l'unité

            sText = .Text

            If lTag <> "" Then  '
                sText = sText.Replace(lTag, "")
            End If

            ' Blank text is left untouched.
            If Trim(sText) <> "" Then
                For i = 1 To sText.Length
                    Char_Renamed = CChar(Mid(sText, i, 1))
                    Select Case Char_Renamed

                        Case "0"c To "9"c, CChar(GftSepDecimal), "-"c
                            lTmp = lTmp & Char_Renamed
                        Case Else

                    End Select

                Next i
                ' Only GbTxtNumAffiche is raised around this rewrite, not GbSpinAffiche.
                GbTxtNumAffiche = True
                .Text = lTmp
                GbTxtNumAffiche = False
            End If

        End With

    End Sub

End Module
