' Sizes and imports article price grids. A grid's row and column counts come from min, max and
' step values, where row 1 of FrmMajArticles.FgInitGrille holds widths (columns) and row 2 holds
' heights (rows). Importation_Globale loads each article into FrmMajArticles and calls Importe.
' Importe parses the article's delimited file into a matrix and copies the dimension and price
' cells into the form. It then sizes the grid with CalculeDimensionsGrille and hands the cells to
' FrmMajGrille as semicolon text. AjusteGrille compares the sizes saved in Garticle with those now
' typed on the form.
Option Explicit On

Imports System.IO

Module v_mod_Grilles

    ''' <summary>
    ''' Upper limits on the row and column counts. Both AjusteGrille and Importe reject any larger
    ''' grid.
    ''' </summary>
    Public Const NMaxLigGrille As Short = 60
    Public Const NMaxColGrille As Short = 40

    ''' <summary>
    ''' Holds the grid size of the article as saved, set by AjusteGrille from Garticle. It is the
    ''' baseline used to detect that a grid is being shrunk.
    ''' </summary>
    Public GiNbrCol As Short
    Public GiNbrLig As Short

    Public iLargMin As Short
    Public iLargMax As Short
    Public iLargPas As Short
    Public iHautMin As Short
    Public iHautMax As Short
    Public iHautPas As Short

    Public GiDefautPasVertical As Short
    Public GiDefautPasHorizontal As Short

    ''' <summary>
    ''' Indexed by the iFinLigne, iSepar and iCadrage codes of a format record to get the line
    ''' ending, field separator and enclosing character used when parsing an import file.
    ''' </summary>
    Public FinLigne(4) As String
    Public SEPARATEUR(4) As String
    Public Encadrement(3) As String

    ''' <summary>
    ''' Normalises the form's min/max/step cells in place, so callers also get corrected form
    ''' values, not only the counts.
    ''' </summary>
    Public Sub CalculeDimensionsGrille(ByRef NLigCalc As Short, ByRef NColCalc As Short)

        Dim lColMin As Integer
        Dim lColMax As Integer
        Dim lColPas As Integer
        Dim lLigMin As Integer
        Dim lLigMax As Integer
        Dim lLigPas As Integer

        With FrmMajArticles
            lColMin = CInt(.FgInitGrille(1, 1))
            lColMax = CInt(.FgInitGrille(1, 2))
            lColPas = CInt(.FgInitGrille(1, 3))
            lLigMin = CInt(.FgInitGrille(2, 1))
            lLigMax = CInt(.FgInitGrille(2, 2))
            lLigPas = CInt(.FgInitGrille(2, 3))

            ' An invalid step is written back to the form as the default, but the local copy is
            ' not changed. The re-read after clamping is what picks up the corrected step.
            If lColPas <= 0 Or lColPas > 10000 Then .FgInitGrille(1, 3) = GiDefautPasHorizontal
            If lLigPas <= 0 Or lLigPas > 10000 Then .FgInitGrille(2, 3) = GiDefautPasVertical

            'Mini et maxi
            Dim II As Integer
            ' Clamps every minimum into 100..32000.
            For II = 1 To 2
                If .FgInitGrille(II, 1) < 100 Then .FgInitGrille(II, 1) = 100
                If .FgInitGrille(II, 1) > 32000 Then .FgInitGrille(II, 1) = 32000
            Next

            ' A maximum below its minimum is raised to the minimum, so the count below is never
            ' less than 1.
            For II = 1 To 2
                If .FgInitGrille(II, 2) < .FgInitGrille(II, 1) Then .FgInitGrille(II, 2) = .FgInitGrille(II, 1)
                If .FgInitGrille(II, 2) > 32000 Then .FgInitGrille(II, 2) = 32000
            Next

            ' Re-reads all six cells so the counts use the clamped values rather than the raw ones
            ' read above.
            lColMin = CInt(.FgInitGrille(1, 1))
            lColMax = CInt(.FgInitGrille(1, 2))
            lColPas = CInt(.FgInitGrille(1, 3))
            lLigMin = CInt(.FgInitGrille(2, 1))
            lLigMax = CInt(.FgInitGrille(2, 2))
            lLigPas = CInt(.FgInitGrille(2, 3))
        End With

        ' Integer division then +1 counts both ends. For example, min 100, max 1000 and step 100
        ' give 900 \ 100 + 1 = 10 rows.
        NLigCalc = CShort((lLigMax - lLigMin) \ lLigPas) + 1
        NColCalc = CShort((lColMax - lColMin) \ lColPas) + 1

    End Sub

    ''' <summary>
    ''' Gives the grid size stored on the saved article (Garticle) without touching the form.
    ''' Corrections apply only to local copies.
    ''' </summary>
    Public Sub CalculeOldDimensionsGrille(ByRef NLigCalc As Integer, ByRef NColCalc As Integer)

        Dim lColMin As Integer
        Dim lColMax As Integer
        Dim lColPas As Integer
        Dim lLigMin As Integer
        Dim lLigMax As Integer
        Dim lLigPas As Integer

        With Garticle
            lColMin = CInt(Val(.lLMin))
            lColMax = CInt(Val(.lLMax))
            lColPas = CInt(Val(.iLPas))
            lLigMin = CInt(Val(.lHMin))
            lLigMax = CInt(Val(.lHMax))
            lLigPas = CInt(Val(.iHPas))

            ' Unlike the form version, a step of exactly 10000 is also replaced by the default
            ' here.
            If lColPas <= 0 Or lColPas >= 10000 Then lColPas = GiDefautPasHorizontal
            If lLigPas <= 0 Or lLigPas >= 10000 Then lLigPas = GiDefautPasVertical

            'Mini et maxi
            If lLigMin < 100 Then lLigMin = 100
            If lLigMin > 32000 Then lLigMin = 32000
            If lLigMax < 100 Then lLigMax = 100
            If lLigMax > 32000 Then lLigMax = 32000
            If lColMin < 100 Then lColMin = 100
            If lColMin > 32000 Then lColMin = 32000
            If lColMax < 100 Then lColMax = 100
            If lColMax > 32000 Then lColMax = 32000
        End With

        ' Floating division then Int rounds down. For example, 100..1050 with step 100 gives
        ' Int(9.5) + 1 = 10.
        NLigCalc = Int((lLigMax - lLigMin) / lLigPas) + 1
        NColCalc = Int((lColMax - lColMin) / lColPas) + 1

    End Sub

    ''' <summary>
    ''' Checks the size typed on the form against the saved article's size. If the user refuses, or
    ''' the size is too large, the form's six grid cells are reset to the saved values.
    ''' </summary>
    Public Sub AjusteGrille()
        Dim NColCalc As Integer
        Dim NLigCalc As Integer
        Dim RepMsgBox As MsgBoxResult
        Dim OkCalculPasse As Boolean

        NLigCalc = GiNbrLig
        NColCalc = GiNbrCol

        ' The values assigned just before are overwritten here. GiNbrCol/GiNbrLig end up holding
        ' the saved article's dimensions.
        CalculeOldDimensionsGrille(NLigCalc, NColCalc)

        GiNbrCol = CShort(NColCalc)
        GiNbrLig = CShort(NLigCalc)

        ' Also normalises the form cells as a side effect. NLigCalc/NColCalc now hold the new
        ' size.
        CalculeDimensionsGrille(NLigCalc, NColCalc)

        OkCalculPasse = True

        ' A grid always has at least 2 rows and 2 columns.
        NLigCalc = Maxi(NLigCalc, 2)
        NColCalc = Maxi(NColCalc, 2)

        ' A too-large grid is refused outright. A smaller grid only needs confirmation, because
        ' shrinking drops cells of the existing grid.
        If NColCalc > NMaxColGrille Or NLigCalc > NMaxLigGrille Then
            RepMsgBox = d_Message(d_TraduitTexte("DimensionsTropGrandes"), "", Msg_Icons.Exclamation, Msg_Buttons.OkOnly, Msg_DefaultButtons.Default_Button1, Msg_Style.Application)
            OkCalculPasse = False
        ElseIf NColCalc < GiNbrCol Or NLigCalc < GiNbrLig Then
            RepMsgBox = d_Message(d_TraduitTexte("Dim_Grille_Plus_Petite"), "", Msg_Icons.Information, Msg_Buttons.YesNo, Msg_DefaultButtons.Default_Button1, Msg_Style.Application)
            If RepMsgBox = MsgBoxResult.No Then OkCalculPasse = False
        End If

        If Not OkCalculPasse Then
            With FrmMajArticles
                .FgInitGrille(1, 1) = Val(Garticle.lLMin)
                .FgInitGrille(1, 2) = Val(Garticle.lLMax)
                .FgInitGrille(1, 3) = Val(Garticle.iLPas)
                .FgInitGrille(2, 1) = Val(Garticle.lHMin)
                .FgInitGrille(2, 2) = Val(Garticle.lHMax)
                .FgInitGrille(2, 3) = Val(Garticle.iHPas)
            End With
        End If

    End Sub
    ''' <summary>
    ''' Reads a delimited text file into IGRILLE and fills the article form from it, setting Erreur
    ''' on failure. The codes are 1 for a missing file, 2 for an unknown format, 3 for cells outside
    ''' the matrix, 4 for a dimension or price block outside the matrix, 5 for a required cell that
    ''' was never read, and 6 for a grid that is too large. On success Erreur is left as the caller
    ''' passed it.
    ''' </summary>
    Public Sub Importe(ByVal Fichier As String, ByVal FormatGrille As String, ByRef Erreur As Short)
        Dim Ligne As String
        Dim Fin As String
        Dim SCH As Object
        Dim CodeArt As String = String.Empty
        Dim I As Short
        Dim IDIM As Short
        Dim IPRIX As Short
        Dim JDIM As Short
        Dim JPRIX As Short
        Dim ISEG As Short
        Dim JSEG As Short
        Dim SensDim As Short
        Dim SensPrix As Short
        Dim ImportDim As Boolean
        Dim ImportPrix As Short
        Dim Sep As String
        Dim Fl As String
        Dim Cad As String
        Dim IC As Short
        Dim JC As Short
        Dim IFINMOT As Short
        Dim IDEPSUI As Short
        Dim IGRILLE(90, 45) As Single
        Dim NColCalc As Short
        Dim NLigCalc As Short
        Dim LCodeArt As Velox300.tbl_FormatGrillesRow

        If Dir(Fichier) = "" Then Erreur = 1 : Exit Sub

        ' An empty format name falls back to "CHACAL". Both sides are upper-cased, so the lookup
        ' ignores case.
        If String.IsNullOrEmpty(FormatGrille) Then FormatGrille = "CHACAL"
        FormatGrille = FormatGrille.ToUpper()

        ' ************************ Les formats existants ******************************

        LCodeArt = (From Elt In DataTableFormatGrilles Where Elt.tNom.ToUpper().Equals(FormatGrille) Select Elt).FirstOrDefault()
        If LCodeArt Is Nothing Then Erreur = 2 : Exit Sub

        ' -1 marks a cell not present in the file. Index 0 of each dimension is not used, so valid
        ' positions are rows 1..90 and fields 1..45.
        For IC = 1 To UBound(IGRILLE, 1)
            For JC = 1 To UBound(IGRILLE, 2)
                IGRILLE(IC, JC) = -1
            Next
        Next


        JDIM = LCodeArt.iColDim
        IDIM = LCodeArt.iLigDim
        JPRIX = LCodeArt.iColPrix
        IPRIX = LCodeArt.iLigPrix
        JSEG = LCodeArt.iColGrille
        ISEG = LCodeArt.iLigGrille
        SensDim = LCodeArt.iSensDim
        SensPrix = LCodeArt.iSensPrix
        ImportDim = LCodeArt.bImportDim
        ' CInt(True) is -1, so ImportPrix is nonzero exactly when the format asks for prices.
        ImportPrix = CInt(LCodeArt.bImportPrix)
        Sep = SEPARATEUR(LCodeArt.iSepar)
        Fl = FinLigne(LCodeArt.iFinLigne)
        Cad = Encadrement(LCodeArt.iCadrage)

        ' ************************ Lecture du fichier "HEADLESS" ******************************
        I = 0
        For Each Ligne In File.ReadAllLines(Fichier)
            I = CShort(I + 1)
            Fin = Ligne
            IC = 1 : JC = 0

            ' Rajoute un separateur en fin de ligne epuree
            ' ( evite des tests dans la meme boucle )
            If Right(Fin, 1) = Sep Then Fin = Fin & Sep

            While IC <= Len(Fin)
                JC = CShort(JC + 1)
                ' Position du separateur le plus proche
                ' et  reserve un index de lecture
                IFINMOT = CShort(InStr(IC, Fin, Sep))
                If IFINMOT = 0 Then IFINMOT = CShort(Len(Fin) + 1)
                IDEPSUI = CShort(IFINMOT + 1)

                ' On passe le separateur
                IFINMOT = CShort(IFINMOT - 1)

                If Not String.IsNullOrEmpty(Cad) Then
                    ' Gere les chaines de caracteres encadrees par "cad"
                    If Mid(Fin, IC, 1) = Cad Then IC = CShort(IC + 1)
                    If IFINMOT > 0 Then If Mid(Fin, IFINMOT, 1) = Cad Then IFINMOT = CShort(IFINMOT - 1)
                End If

                ' A line beyond row 90 or a field beyond column 45 aborts the whole import with
                ' code 3.
                If I < (LBound(IGRILLE, 1) + 1) Or I > UBound(IGRILLE, 1) Or JC < (LBound(IGRILLE, 2) + 1) Or JC > UBound(IGRILLE, 2) Then
                    Erreur = 3 : Exit Sub
                Else
                    If IFINMOT >= IC Then
                        ' Val reads the leading numeric part of the field with '.' as decimal
                        ' point, and gives 0 if the field has no number.
                        IGRILLE(I, JC) = CSng(Val(Mid(Fin, IC, (IFINMOT - IC + 1))))
                    Else
                        IGRILLE(I, JC) = 0
                    End If
                End If
                IC = IDEPSUI
            End While
        Next
        ' **************** On met en place les formules de calcul de dim et prix par defaut ********
        If ImportDim Then
            'DIMENSIONS SUIVANT LES COLONNES
            If SensDim = 0 Then
                ' ***** Importation des Largeurs/Hauteurs/longueurs/surfaces/perimetres *****
                JC = JDIM

                If JC < (LBound(IGRILLE, 2) + 1) Or JC > UBound(IGRILLE, 2) Then Erreur = 4 : Exit Sub
                I = IDIM

                ' The whole six-cell block must lie inside the matrix, hence the +5 test.
                If I < (LBound(IGRILLE, 1) + 1) Or I + 5 > UBound(IGRILLE, 1) Then Erreur = 4 : Exit Sub
                For IC = 0 To 5
                    ' Any block cell missing from the file (still -1) rejects the import before
                    ' anything is written to the form.
                    If IGRILLE(I + IC, JC) = -1 Then Erreur = 5 : Exit Sub
                Next
                With FrmMajArticles
                    .FgInitGrille(1, 1) = IGRILLE(I + 0, JC)
                    .FgInitGrille(2, 1) = IGRILLE(I + 2, JC)
                    .FgInitGrille(1, 2) = IGRILLE(I + 1, JC)
                    .FgInitGrille(2, 2) = IGRILLE(I + 3, JC)
                    .FgInitGrille(1, 3) = IGRILLE(I + 4, JC)
                    .FgInitGrille(2, 3) = IGRILLE(I + 5, JC)
                End With
            Else
                ' ** Importation des Largeurs/Hauteurs/longueurs/surfaces/perimetres(LIGNES) **
                I = IDIM
                If I < (LBound(IGRILLE, 1) + 1) Or I > UBound(IGRILLE, 1) Then Erreur = 4 : Exit Sub
                JC = JDIM
                If JC < (LBound(IGRILLE, 2) + 1) Or JC + 5 > UBound(IGRILLE, 2) Then Erreur = 4 : Exit Sub
                For IC = 0 To 5
                    If IGRILLE(I, JC + IC) = -1 Then Erreur = 5 : Exit Sub
                Next
                With FrmMajArticles
                    .FgInitGrille(1, 1) = IGRILLE(I, JC + 0)
                    .FgInitGrille(2, 1) = IGRILLE(I, JC + 2)
                    .FgInitGrille(1, 2) = IGRILLE(I, JC + 1)
                    .FgInitGrille(2, 2) = IGRILLE(I, JC + 3)
                    .FgInitGrille(1, 3) = IGRILLE(I, JC + 4)
                    .FgInitGrille(2, 3) = IGRILLE(I, JC + 5)
                End With
            End If
        End If

        If ImportPrix Then ' *********************************************************************************
            'PRIX SUIVANT LES COLONNES
            If SensPrix = 0 Then
                ' ***** Importation des Prix Supplement Largeurs/Hauteurs/longueurs/surfaces/perimetres *****

                JC = JPRIX

                If JC < (LBound(IGRILLE, 2) + 1) Or JC > UBound(IGRILLE, 2) Then Erreur = 4 : Exit Sub
                I = IPRIX

                If I < (LBound(IGRILLE, 1) + 1) Or I + 5 > UBound(IGRILLE, 1) Then Erreur = 4 : Exit Sub
                For IC = 0 To 5
                    If IGRILLE(I + IC, JC) = -1 Then Erreur = 5 : Exit Sub
                    Select Case IC
                        Case 0
                            FrmMajArticles.TxtPrixForfait.Value = IGRILLE(I + IC, JC)
                        Case 1
                            FrmMajArticles.TxtPrixLargeur.Value = IGRILLE(I + IC, JC)
                        Case 2
                            FrmMajArticles.TxtPrixHauteur.Value = IGRILLE(I + IC, JC)
                        Case 3
                            FrmMajArticles.TxtPrixLongueur.Value = IGRILLE(I + IC, JC)
                        Case 4
                            FrmMajArticles.TxtPrixPerimetre.Value = IGRILLE(I + IC, JC)
                        Case 5
                            FrmMajArticles.TxtPrixSurface.Value = IGRILLE(I + IC, JC)
                    End Select
                Next
            Else ' **********************************************************************************************
                ' ****** Importation des Prix Largeurs/Hauteurs/longueurs/surfaces/perimetres sur LIGNE *******
                I = IPRIX
                If I < LBound(IGRILLE, 1) + 1 Or I > UBound(IGRILLE, 1) Then Erreur = 4 : Exit Sub
                JC = JPRIX
                If JC < LBound(IGRILLE, 2) + 1 Or JC + 5 > UBound(IGRILLE, 2) Then Erreur = 4 : Exit Sub
                For IC = 0 To 5
                    If IGRILLE(I, JC + IC) = -1 Then Erreur = 5 : Exit Sub
                    Select Case IC
                        Case 0
                            FrmMajArticles.TxtPrixForfait.Value = IGRILLE(I, JC + IC)
                        Case 1
                            FrmMajArticles.TxtPrixLargeur.Value = IGRILLE(I, JC + IC)
                        Case 2
                            FrmMajArticles.TxtPrixHauteur.Value = IGRILLE(I, JC + IC)
                        Case 3
                            FrmMajArticles.TxtPrixLongueur.Value = IGRILLE(I, JC + IC)
                        Case 4
                            FrmMajArticles.TxtPrixPerimetre.Value = IGRILLE(I, JC + IC)
                        Case 5
                            FrmMajArticles.TxtPrixSurface.Value = IGRILLE(I, JC + IC)
                    End Select
                Next
            End If
        End If

        'NColCalc est mis en memoire pour les test du maxi des col qui suivent
        CalculeDimensionsGrille(NLigCalc, NColCalc)
        NLigCalc = CShort(Maxi(NLigCalc, 2))
        NColCalc = CShort(Maxi(NColCalc, 2))

        If NColCalc > NMaxColGrille Or NLigCalc > NMaxLigGrille Then
            Erreur = 6 : Exit Sub
        ElseIf (ISEG < (LBound(IGRILLE, 1) + 1)) Or (ISEG + NLigCalc - 1 > UBound(IGRILLE, 1)) Or _
            (JSEG < (LBound(IGRILLE, 2) + 1)) Or (JSEG + NColCalc - 1 > UBound(IGRILLE, 2)) Then
            Erreur = 3 : Exit Sub

        Else
            ' Builds one text line per grid row with the values separated by ';' and each line
            ' ended by vbCr. Unread cells are written as 0. For example, rows 10,20 and 30,-1 give
            ' "10;20" & vbCr & "30;0" & vbCr.
            For I = 1 To NLigCalc
                For JC = 1 To NColCalc
                    SCH = IGRILLE(I + ISEG - 1, JC + JSEG - 1)
                    If CInt(SCH) = -1 Then SCH = 0
                    CodeArt = CodeArt & SCH & ";"
                Next
                ' Removes the ';' left after the last value of the row.
                CodeArt = Left(CodeArt, Len(CodeArt) - 1)
                CodeArt = CodeArt & vbCr
            Next

            ' FrmMajGrille parses this text through TraiterGrille to fill its own grid.
            FrmMajGrille.MtGrille = CodeArt
            FrmMajGrille.TraiterGrille()
        End If
    End Sub

    ''' <summary>
    ''' Imports the grid file of every article after confirmation, saves each successful one, and
    ''' writes a report to a numbered log file. The log is then copied to VELOX.LOG and shown.
    ''' </summary>
    Public Sub Importation_Globale()
        Dim RepMsgBox As Long
        Dim FLogIN As Short ' Fichier Log des importations
        Dim Erreur As Short
        Dim ii As Integer
        Dim Fichier As String
        Dim Date1 As String
        Dim FicInImport As String
        Dim Letxt As String

        RepMsgBox = d_Message(d_TraduitTexte("ImporterGrilles?"), "", Msg_Icons.Question, Msg_Buttons.OkCancel, Msg_DefaultButtons.Default_Button1, Msg_Style.Application)
        If RepMsgBox <> MsgBoxResult.Ok Then Exit Sub

        Date1 = Now.ToString("d")
        ' Log files are named IN plus today's short date without '/' plus a three-digit counter.
        Date1 = Date1.Replace("/", "")
        FicInImport = Dir(GtCheminData & "IN" & Date1 & ".*")
        Fichier = FicInImport
        ' Keeps the last name Dir returns among today's logs. The new extension is that one's
        ' number + 1, padded to three digits, e.g. ".007" becomes ".008".
        While Not String.IsNullOrEmpty(Fichier)
            FicInImport = Fichier
            Fichier = Dir()
        End While
        If String.IsNullOrEmpty(FicInImport) Then
            FicInImport = GtCheminData & "IN" & Date1 & ".001"
        Else
            FicInImport = GtCheminData & "IN" & Date1 & "." & Right("00" & Trim(Str((1 + Val((Right(FicInImport, 3)))))), 3)
        End If


        Try
            ' Only an IOException while opening the log is reported. The import is then abandoned
            ' before any article is touched.
            FLogIN = CShort(FreeFile())
            FileOpen(FLogIN, FicInImport, OpenMode.Output)
        Catch ex As IOException
            MessageBox.Show(ex.Message, "Velox4", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End Try

        Letxt = d_TraduitTexte("TitreImporterGrille1")
        PrintLine(FLogIN, Letxt)            ' Rapport d'importation
        PrintLine(FLogIN, "")
        PrintLine(FLogIN, Now.ToString("G"))   ' 01/07/09 10:34
        PrintLine(FLogIN, "")
        Letxt = d_TraduitTexte("TitreImporterGrille2")
        PrintLine(FLogIN, Letxt)                ' --------------------------------------------------------------------------------------------
        PrintLine(FLogIN, "")
        ' The article form stays visible but disabled while articles are loaded into it one by
        ' one.
        FrmMajArticles.Show()
        FrmMajArticles.Enabled = False
        With FrmMajArticles
            Try
            .RemplirListArticle()
            ' Each article is put into Garticle and displayed, so that the form labels give the
            ' import file and format used below.
            For ii = 0 To .ListArticles.Count - 1
                d_DebutAttente(False)
                v_mod_DbVelox.Garticle = .ListArticles(ii)
                .AfficherArticle()
                Fichier = .LblFichierImport.Text
                If System.IO.File.Exists(Fichier) = True Then
                    FrmMajGrille.MtGrille = String.Empty
                    FrmMajGrille.MtFichierImport = Fichier
                    FrmMajGrille.MtFormatImport = .LblFormatImport.Text
                    FrmMajGrille.Show()
                    FrmMajGrille.Enabled = False
                    Importe(Fichier, .LblFormatImport.Text, Erreur)
                    ' zOk is called after every import, whether or not it succeeded. The form is
                    ' enabled first, since a disabled form does not close under Mono.
                    FrmMajGrille.Enabled = True
                    FrmMajGrille.zOk()
                    ' Report columns are reference at 1, status at 34, format at 44 and error text
                    ' at 52. The error text key is "ImporteErreur" followed by the code.
                    If Erreur Then
                        Print(FLogIN, .TxtReference.Text)
                        Print(FLogIN, TAB(34))
                        Letxt = d_TraduitTexte("PasImporte")
                        Print(FLogIN, Letxt)
                        Print(FLogIN, TAB(44))
                        Print(FLogIN, .LblFormatImport.Text)
                        Print(FLogIN, TAB(52))
                        Letxt = d_TraduitTexte("ImporteErreur" & Erreur)
                        Print(FLogIN, Letxt)
                        PrintLine(FLogIN, "")
                        ' Importe never clears Erreur on success, so it is reset here before the
                        ' next article.
                        Erreur = 0
                    Else
                        Print(FLogIN, .TxtReference.Text)
                        Print(FLogIN, TAB(34))
                        Letxt = d_TraduitTexte("OKImporte")
                        Print(FLogIN, Letxt)
                        Print(FLogIN, TAB(44))
                        Print(FLogIN, .LblFormatImport.Text)
                        PrintLine(FLogIN, "")
                        ' Only a successful import is saved to the article.
                        .SauverArticle()
                        .InitModification()
                    End If
                Else
                    ' An article whose import file does not exist is logged as not imported, with
                    ' no format column.
                    Print(FLogIN, .TxtReference.Text)
                    Print(FLogIN, TAB(34))
                    Letxt = d_TraduitTexte("PasImporte")
                    Print(FLogIN, Letxt)
                    Print(FLogIN, TAB(52))
                    Letxt = d_TraduitTexte("PasGrille")
                    Print(FLogIN, Letxt)
                    PrintLine(FLogIN, "")
                End If
                d_FinAttente()
            Next ' For ...
            Catch
                FrmMajArticles.Enabled = True
                Throw
            Finally
                FileClose(FLogIN)
            End Try

            Letxt = d_TraduitTexte("ImporterGrillesFin") & vbCr & FicInImport
            RepMsgBox = d_Message(Letxt, "", Msg_Icons.Information, Msg_Buttons.OkOnly, Msg_DefaultButtons.Default_Button1, Msg_Style.Application)
            Try
                ' The report is also copied over VELOX.LOG in the application folder. A failure is
                ' shown only when GbVisualBasic is set.
                File.Copy(FicInImport, GtAppPath & "\VELOX.LOG", True)
            Catch ex As Exception
                If GbVisualBasic Then MessageBox.Show(ex.Message, "Importation_Globale", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try

            ' FrmLog displays the report file. Both forms are disposed afterwards.
            FrmLog.MtFileName = FicInImport
            FrmLog.ShowDialog()
            FrmLog.Dispose()
            .Dispose()
        End With

    End Sub

End Module
