Imports Velox4.v_mod_Devis
Imports Velox4.v_mod_DiversPrix

Friend Module i_mod_Document

    'Dictionnaire des variables pour la selection des lignes
    Private dic As New Dictionary(Of String, String)

    Public GtLangueTraduction As String

#Region "Variable calcul prix"
    ''' <summary>
    ''' The array holds 101 slots, 0 to 100, and z_SelectVar reads any of them through
    ''' IndiceDivers.
    ''' </summary>
    Public MvDivers(100) As String
    Private MbTests(11) As Boolean
    Private Mcumul_Total As Decimal
    Private Mcumul_TVA As Decimal
    Private Mcumul_TTC As Decimal
    Private Mcumul_Remise As Decimal
    Private Mcumul_Net As Decimal
    '----
    Dim NomClient As String
#End Region

    '=================================================================
    Private oldTable As String
    '
    'variables pour Ouvrir table
    '
    Private MtReference As String
    Private MbTest As Boolean
    '
    'Variables du fichier travail
    '
    Private DejaOuvert As Boolean
    '
    'Lignes des documents
    '
    Private MTravail As System.Data.DataRow
    Private MAffaires As Velox300.tbl_AffairesRow
    Private MClients As Velox300.tbl_ClientsRow
    Private MLignes As List(Of DF_Travail.tbl_WorkLignesRow)
    Private MbErreurAffaire As Boolean
    Private MbErreurClient As Boolean
    Private MPremiereGamme As Short
    Private MPremiereCouleur As Short
    ''' <summary>
    ''' A value of 1 blanks certain amounts in CalculPrixTotal.
    ''' </summary>
    Private TypeLigne As Integer
    '
    'Divers Fichier
    '
    Private NbLignes As Integer

    '=========================================================================

    '-------------------------------------------------------------------------------
    '| Faire_Max : Renvoie le nombre maxi selon nombre de Nd des dimensions
    '|          W    ->  NdDims
    '|          Max  -> Nombre maxi
    '-------------------------------------------------------------------------------
    Public Function FaireMax(ByVal W As Integer) As String
        ' A space follows every third digit, so W = 5 takes 6 characters, "000 00". W outside
        ' 1 to 12 returns an empty string.
        Dim RetourMax As String = [String].Empty
        If W < 0 Then W = 0
        Select Case W
            Case 1 To 3
                RetourMax = Left("000 000 000 000", W)
            Case 4 To 6
                RetourMax = Left("000 000 000 000", W + 1)
            Case 7 To 9
                RetourMax = Left("000 000 000 000", W + 2)
            Case 10 To 12
                RetourMax = Left("000 000 000 000", W + 3)
            Case Else
                If d_mod_VarSub.GbVisualBasic Then
                    MessageBox.Show("FaireMax : Error -> " & W, "i_mod_Devis", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
        End Select
        Return RetourMax
    End Function

    '-------------------------------------------------------------------------------
    '| SelectionneVariable : Renvoi le contenu d'une variable
    '|
    '|          Contenu     ->  Nom de variable à Tester
    '|          Retour (Ok)      Renvoie la variable
    '|          Retour (Err)      Renvoie blanc
    '-------------------------------------------------------------------------------
    '------------------------------------------------------------------------------
    ' # Détermine la sélection de documents mise en fichier travail Devistrav.mdb
    '------------------------------------------------------------------------------
    Public Sub SelectionneVariable(ByVal Contenu As String, ByRef Lignes As List(Of DocumentVelox.DevisLigne))
        Dim ValDim1 As Double
        Dim ValDim2 As Double
        Dim FormatImperial As String
        Dim FormatMetric As String
        Dim FormatImp() As String
        Dim vFormatDimTemp As String = [String].Empty

        ' The job, customer and lines are loaded only while DejaOuvert is False. The dimension
        ' formatting below runs on every call.
        If Not DejaOuvert Then

            Dim TableAffaires As Velox300.tbl_AffairesDataTable = v_mod_DbVelox.TableAdapterAffaires.GetDataBylNumero(GlNumeroAffaire)
            If TableAffaires.Rows.Count > 0 Then
                MAffaires = TableAffaires(0)
            Else
                MAffaires = Nothing
            End If

            ' A missing job stops here, before any line is formatted, and Lignes is returned
            ' unchanged.
            If Not dsiDATA.RecordExist(MAffaires) Then
                MbErreurAffaire = True
                MessageBox.Show("Velox 4 - Error 32000", "", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If

            'Diverses informations sur l'affaire
            DiversAffaire()

            NomClient = MAffaires.tClient

            'Correction de l'erreur des articles sans nomclient
            If [String].IsNullOrEmpty(NomClient) Then
                ' An empty client name is reported, but the load goes on.
                d_MessageOk(d_TraduitTexte("Pas de client selectionne!"), "", Msg_Icons.Information)
                MbErreurClient = True
            End If
            '
            ' Lecture du client et du distributeur
            ' 
            If v_mod_DbVelox.TableAdapterClients.GetDataBytAbrege(NomClient).Rows.Count > 0 Then
                MClients = v_mod_DbVelox.TableAdapterClients.GetDataBytAbrege(NomClient)(0)
            Else
                MClients = Nothing
            End If


            'Message erreur client
            If Not [String].IsNullOrEmpty(NomClient) Then
                ' Only a named but missing customer is reported here, because an empty name
                ' was already reported above.
                If MClients Is Nothing Then
                    d_MessageOk(d_TraduitTexte("Client '#' existe plus!"), NomClient, Msg_Icons.Information)
                    MbErreurClient = True
                End If
            End If

            ' Recherche des lignes de l'affaire
            Dim Liste = DataTableWorkLignes.AsEnumerable().OrderBy(Function(Line) Line.lOrdreSaisie).[Select](Function(Line) Line)
            MLignes = Liste.ToList()

            If MLignes.Count > 0 Then
                NbLignes = MLignes.Count
                'Diverses informations sur les lignes
                DiversLignes()
            Else
                ' With no lines, the range, colour and material slots are cleared so earlier
                ' values are not printed.
                NbLignes = 0
                MvDivers(4) = [String].Empty
                MvDivers(5) = [String].Empty
                MvDivers(6) = [String].Empty
            End If
            'Calcul des montants
            CalculPrixGroupes([String].Empty)

            'Diverses informations
            MvDivers(1) = Now.ToString("d")
            MvDivers(2) = 1 ' Imprime ligne.
            MvDivers(51) = 99 ' Error fatal
            MvDivers(52) = d_mod_Utilisateur.GtNomUtilisateur
            '
            ' Effacement anciennes tables
            '
            oldTable = [String].Empty
        End If

        Try

            ' Boucle de traitement de transmission des données modifiées
            For Each V4DevisLigne In Lignes

                'V4 Dim = "Metrique" de base
                Select Case Ge_Saisie_Imperiale
                    Case dsiMesures.Metrique
                        ' CInt turns a fractional dimension into a whole number, rounding
                        ' halves to even.
                        ValDim1 = CInt(V4DevisLigne.Dimension1)
                        ValDim2 = CInt(V4DevisLigne.Dimension2)
                    Case dsiMesures.Imperiale
                        ValDim1 = DecimalfromImperial(V4DevisLigne.Dimension1, Gb_Saisie_UniteDeMesureAvecPied)
                        ValDim2 = DecimalfromImperial(V4DevisLigne.Dimension2, Gb_Saisie_UniteDeMesureAvecPied)
                    Case dsiMesures.MetriqueEtCnv
                        ValDim1 = CInt(V4DevisLigne.Dimension1)
                        ValDim2 = CInt(V4DevisLigne.Dimension2)
                    Case dsiMesures.ImperialeEtCnv
                        ValDim1 = CInt(V4DevisLigne.SecDimension1)
                        ValDim2 = CInt(V4DevisLigne.SecDimension2)
                End Select

                Dim FlagFormatImperial As String
                ' Types 2 and 4 copy the first value into the second and type 3 copies the
                ' second into the first, so the zero test and the single bracket use the one
                ' given value. Type 0 leaves the line as it is.
                Select Case V4DevisLigne.TypeDim
                    Case 0
                        FlagFormatImperial = String.Empty
                    Case 1 ' Lh
                        FlagFormatImperial = "E_Documents_FormatLH"
                    Case 2 ' L
                        FlagFormatImperial = "E_Documents_FormatL"

                        ValDim2 = ValDim1
                    Case 3 ' H
                        FlagFormatImperial = "E_Documents_FormatH"

                        ValDim1 = ValDim2
                    Case 4 ' Lg
                        FlagFormatImperial = "E_Documents_FormatLg"

                        ValDim2 = ValDim1

                End Select
                ' Si Format dimension choisie
                If Not [String].IsNullOrEmpty(FlagFormatImperial) And ValDim1 <> 0 And ValDim2 <> 0 Then
                    'Format de la dimension Imp
                    FormatImperial = CStr(g_mod_DbSystem.ReadFlag(FlagFormatImperial))
                    ' FormatMetric starts as the raw template. Traite_Dim rewrites its
                    ' brackets with metric numbers and builds the imperial text in
                    ' vFormatDimTemp.
                    FormatMetric = FormatImperial
                    vFormatDimTemp = [String].Empty
                    'valider deux crochet dans la variable
                    If Not [String].IsNullOrEmpty(FormatMetric) AndAlso FormatMetric.Length > 2 Then
                        Select Case V4DevisLigne.TypeDim
                            Case 1
                                ' The split runs on upper-cased text, so x and X both separate
                                ' width and height, and exactly one separator is required.
                                FormatImp = FormatMetric.ToUpper.Split("X"c)
                                'Verifie qu'il y a séparation X entre H et L
                                If Not FormatImp Is Nothing AndAlso FormatImp.Length = 2 Then
                                    ' The second character of the template sets the order:
                                    ' with "1" ValDim1 fills the first bracket, with "2" the
                                    ' two values are swapped, and any other character formats
                                    ' nothing.
                                    Select Case FormatMetric(1)
                                        Case "1"c
                                            ' L
                                            Traite_Dim(FormatMetric, FormatImp(0), CInt(ValDim1), vFormatDimTemp)
                                            ' H
                                            Traite_Dim(FormatMetric, FormatImp(1), CInt(ValDim2), vFormatDimTemp)
                                        Case "2"c
                                            ' L
                                            Traite_Dim(FormatMetric, FormatImp(0), CInt(ValDim2), vFormatDimTemp)
                                            ' H
                                            Traite_Dim(FormatMetric, FormatImp(1), CInt(ValDim1), vFormatDimTemp)
                                    End Select
                                End If
                            Case 2, 3, 4
                                ' Dimension 1
                                Traite_Dim(FormatMetric, FormatMetric, CInt(ValDim1), vFormatDimTemp)
                        End Select
                        'Aplique une nouvelle valeur par rapport aux options Metrique/imp
                        Select Case Ge_Saisie_Imperiale
                            Case dsiMesures.Metrique
                                V4DevisLigne.Dimensions = FormatMetric
                                V4DevisLigne.SecDimensions = FormatMetric
                            Case dsiMesures.Imperiale
                                V4DevisLigne.Dimensions = vFormatDimTemp
                                V4DevisLigne.SecDimensions = vFormatDimTemp
                            Case dsiMesures.MetriqueEtCnv
                                V4DevisLigne.Dimensions = FormatMetric
                                V4DevisLigne.SecDimensions = vFormatDimTemp
                            Case dsiMesures.ImperialeEtCnv
                                V4DevisLigne.Dimensions = vFormatDimTemp
                                V4DevisLigne.SecDimensions = FormatMetric
                        End Select
                    End If

                End If

            Next V4DevisLigne
        Catch ex As Exception
            ' An error on one line stops the remaining lines, which keep their values. The
            ' message shows only when GbVisualBasic is set.
            If d_mod_VarSub.GbVisualBasic Then MessageBox.Show(ex.Message, "Velox4", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

    End Sub

    '------------------------------------------------------------------------------
    ' # Traite la dimension
    '------------------------------------------------------------------------------

    Private Sub Traite_Dim(ByRef CpyFormatMesure As String, ByVal ParX As String, ByVal Valeur1 As Integer, Optional ByRef FormatMesureImp As String = "")
        ' FormatMesureImp starts from CpyFormatMesure when it is empty, and both
        ' strings change only at the first bracket pair still present, so repeated calls fill
        ' brackets from left to right.
        Dim RetourTraiteDimTra As String
        Dim vDimensionsSec As String = [String].Empty
        Dim vTypeAffichage As String = [String].Empty

        Dim ListDebutCrochet As New List(Of Short)
        Dim ListFinCrochet As New List(Of Short)

        'Copy le format de mesure Traduit
        If [String].IsNullOrEmpty(FormatMesureImp) Then FormatMesureImp = CpyFormatMesure
        ' Recherche les posistions des crochets dans les variables de format
        GetPosCrochet(CpyFormatMesure, ListDebutCrochet, ListFinCrochet)

        ' Applique le format de mesure + retourne format de mesure Traduit
        RetourTraiteDimTra = TraiterCrochet(ParX, Valeur1, vTypeAffichage, vDimensionsSec)

        If ListDebutCrochet.Count > 0 And ListFinCrochet.Count > 0 Then
            ' Replace swaps every occurrence of the first bracket's text, so in "<1,4,0> x
            ' <1,4,0>" both brackets receive the first value. In "<1,4,0> x <2,4,0>" the first
            ' bracket runs from 0 to 6, a length of 7.
            Dim TexteCrochet As String = CpyFormatMesure.Substring(ListDebutCrochet(0), CShort(ListFinCrochet(0) - ListDebutCrochet(0)) + 1)
            CpyFormatMesure = CpyFormatMesure.Replace(TexteCrochet, RetourTraiteDimTra)
            FormatMesureImp = FormatMesureImp.Replace(TexteCrochet, vDimensionsSec)
        End If

    End Sub

    '------------------------------------------------------------------------------
    ' # Traite la dimension
    '------------------------------------------------------------------------------
    Private Function TraiterCrochet(ByVal tTxtCrochet As String, ByVal iValeur As Integer, ByRef tTypeAffichage As String, Optional ByRef tDimensionsSec As String = "") As String
        Dim tSplitCrochet As String()
        Dim NumberFormat As New System.Globalization.NumberFormatInfo
        Dim tUnitSeparator As String = [String].Empty
        Dim tDimensionSec As String = [String].Empty
        '----------------------------------------------------------------------------
        If Not tTxtCrochet Is Nothing AndAlso tTxtCrochet.Length > 2 Then
            'Supprimer les espaces de la chaine
            tTxtCrochet = tTxtCrochet.Trim
            'Recherche la verification du format de crochet "<>"
            If tTxtCrochet.StartsWith("<") And tTxtCrochet.EndsWith(">") Then
                ' For types 2 to 4 the whole template arrives here, so its settings are read
                ' only when the trimmed template begins with < and ends with >. Otherwise no
                ' width or decimals are applied.
                tTxtCrochet = tTxtCrochet.Replace("<", [String].Empty)
                tTxtCrochet = tTxtCrochet.Replace(">", [String].Empty)
                'Split les informations du format
                tSplitCrochet = tTxtCrochet.Split(","c)
                If Not tSplitCrochet Is Nothing AndAlso tSplitCrochet.Length >= 2 Then
                    If tSplitCrochet(0).Equals("1") Then
                        tTypeAffichage = "L"
                    Else
                        tTypeAffichage = "H"
                    End If
                    tUnitSeparator = tSplitCrochet(1)
                    If tSplitCrochet.Length > 2 Then
                        tDimensionSec = tSplitCrochet(2)
                    End If
                End If
            End If
        End If

        'Converte la chaine de carractere en mesure Imp
        tDimensionsSec = d_mod_Imperial.ImperialFromDecimal(iValeur, d_mod_Imperial.Gs_Saisie_PrecisionDeMesure, d_mod_Imperial.Gb_Saisie_UniteDeMesureAvecPied)

        Dim tFormat As String
        If IsNumeric(tUnitSeparator) Then
            ' The width b must be at least 1. New String with a negative count throws, and
            ' inside SelectionneVariable that stops the remaining lines through its Catch.
            tFormat = New String("#"c, CInt(CDbl(tUnitSeparator) - 1)) & "0"
        Else
            tFormat = [String].Empty
        End If

        Dim tUnit As String
        If IsNumeric(tDimensionSec) Then
            tUnit = New String("0"c, CInt(tDimensionSec))
        Else
            tUnit = [String].Empty
        End If

        ' A bracket <a,b,c> gives b-1 '#' and one '0' before the point and c zeros after it.
        ' For example <1,4,2> with 1250 uses "###0.00" and gives 1250.00, and the point shows
        ' as the current culture's separator. A new NumberFormatInfo is culture-invariant, so
        ' the format string always carries ".".
        Return Format(iValeur, tFormat & NumberFormat.NumberDecimalSeparator & tUnit)

    End Function

    '-------------------------------------------------------------------------------------
    ' lis la position des crochets dans la variable de format et envoie les valeurs
    '-------------------------------------------------------------------------------------
    Public Sub GetPosCrochet(ByRef tTxtFormat As String, ByRef ListDebutCrochet As List(Of Short), ByRef ListFinCrochet As List(Of Short))
        Dim i As Short

        ListFinCrochet.Clear()
        ListDebutCrochet.Clear()

        ' Indexes are Short, so a template longer than 32767 characters overflows CShort.
        For i = 0 To CShort(tTxtFormat.Length - 1)
            If tTxtFormat(i).Equals("<"c) Then
                ListDebutCrochet.Add(i)
            End If

            If tTxtFormat(i).Equals(">"c) Then
                ListFinCrochet.Add(i)
            End If
        Next

    End Sub

    '-------------------------------------------------------------------------------
    '| DiversAffaire : Diverses informations sur l'affaire
    '|
    '-------------------------------------------------------------------------------
    'Vérification 
    Public Sub DiversAffaire()
        ' Fills the job slots of MvDivers: 3 print date, 23 the part of the gross price
        ' outside the discountable base, 24 state text, 25 to 30 amounts divided by TauxEuro,
        ' and 31 to 33 preferred range and colours. Nothing changes when the job row is
        ' missing.
        Dim TypeComptabilisationAffaire As String

        ' Adding 0.99 before Int makes a discount of 0.5 count (Int(1.49) = 1) while 0.005
        ' does not. TauxEuro must not be zero. Slot 27 adds the already rounded net and VAT,
        ' so net 1000 and VAT 200 at TauxEuro 1 give 1200, and a deposit of 300 leaves 900 in
        ' slot 30. The deposit uses Math.Round, which rounds midpoints to even, so 2.125 gives
        ' 2.12.
        If dsiDATA.RecordExist(MAffaires) Then
            'Vérifie si l'affaire est definie avec une remise
            MbTests(1) = Int(d_txtNumVal(CStr(MAffaires.curMontantRemise) & [String].Empty) + 0.99) <> 0
            'Date d'impression
            MvDivers(3) = Now.ToString("d")
            'Réglement
            MvDivers(2) = "1"
            'Remise au cumul
            MvDivers(23) = CStr(MAffaires.curPrixBrut - MAffaires.curPrixBrutRemisable)
            ' Lecture texte état
            TypeComptabilisationAffaire = CStr(MAffaires.oEtat)
            'V4 TypeComptabilisation de l'affaire
            MvDivers(24) = CStr(g_mod_DbSystem.ReadFlag("E_Affaires_TexteEtat" & TypeComptabilisationAffaire))

            'Prix Hors taxes
            MvDivers(25) = CStr(d_mod_divers.d_Round(MAffaires.curPrixNet / v_mod_DiversPrix.TauxEuro, 2))
            'Montant TVA
            MvDivers(26) = CStr(d_mod_divers.d_Round(MAffaires.curMontantTVA / v_mod_DiversPrix.TauxEuro, 2))
            'Prix TVA Compris
            MvDivers(27) = CStr(CDbl(MvDivers(25)) + CDbl(MvDivers(26)))
            'Taux de l'Euro
            MvDivers(28) = CStr(v_mod_DiversPrix.TauxEuro)
            'Accompte en Euro
            MvDivers(29) = CStr(System.Math.Round(MAffaires.curAcompte / v_mod_DiversPrix.TauxEuro, 2))
            'Reste à payer
            MvDivers(30) = CStr(CDbl(MvDivers(27)) - CDbl(MvDivers(29)))
            'Gamme preferee
            MvDivers(31) = v_mod_DbVelox.v_LireTexteGamme(MAffaires.iGammePreferee)
            MvDivers(32) = v_mod_DbVelox.v_LireTexteCouleur(MAffaires.iDecorPrefereLP)
            MvDivers(33) = v_mod_DbVelox.v_LireTexteCouleur(MAffaires.iDecorPrefereOPT)
        End If
    End Sub

    Public Sub DiversLignes()
        Dim I As Short
        If dsiDATA.RecordExist(MLignes) Then
            'Extrait les dessins des lignes dans le dossier temporaire
            For Each uneMLigne In MLignes
                If v_mod_DbVelox.DSIRTrim(uneMLigne.tDessin & "") <> "" Then
                    evralixCompression.v_BinToFile(uneMLigne.binVLX, GtCheminTmp & uneMLigne.tDessin & "")
                End If
            Next

            I = CShort(MLignes.Count)
            For IndexLigne As Short = 0 To CShort(MLignes.Count - 1)
                If MLignes(IndexLigne).iTypeLigne <> 1 Then
                    I = IndexLigne
                    Exit For
                End If
            Next

            MPremiereGamme = 0
            MPremiereCouleur = 0
            MtReference = [String].Empty

            If I < MLignes.Count Then
                'Gamme et couleur
                MPremiereGamme = MLignes(I).iGamme
                MPremiereCouleur = MLignes(I).iCouleur

                'Référence de l'article
                MtReference = MLignes(I).tReference
            End If

            LireGammeMatiereCouleur(MPremiereGamme, MPremiereCouleur)
        End If
    End Sub

    ''' <summary>
    ''' Slot 4 gets the range name, 6 the material of that range and 5 the colour. An id of 0,
    ''' or one not found, leaves the slot empty. The static keeps the last trimmed reference
    ''' across calls.
    ''' </summary>
    Public Sub LireGammeMatiereCouleur(ByVal Gamme As Integer, ByVal Couleur As Integer)
        Static Dictionary As String = [String].Empty
        'Recherche Matiere et Couleur par défaut
        Dim Matiere As Short
        If Gamme <> 0 Then
            Dim GammesByID = From UneGamme In v_mod_DbVelox.DataTableGammes Where UneGamme.iGamme = Gamme Select UneGamme.iMatiereValeur, UneGamme.tGamme
            Dim Gam = GammesByID.FirstOrDefault
            d_mod_divers.d_DoEvents()
            If Gam IsNot Nothing Then
                MvDivers(4) = Gam.tGamme
                Matiere = Gam.iMatiereValeur
            Else
                MvDivers(4) = [String].Empty
                Matiere = 0
            End If
        Else
            MvDivers(4) = [String].Empty
            Matiere = 0
        End If
        d_mod_divers.d_DoEvents()
        If Matiere <> 0 Then
            'Matiere
            Dim MatieresByID = From UneMatiere In v_mod_DbVelox.DataTableMatieres Where UneMatiere.iMatiere = Matiere Select New With {UneMatiere.tMatiere}
            Dim matiere_i = MatieresByID.FirstOrDefault
            d_mod_divers.d_DoEvents()
            If matiere_i IsNot Nothing Then
                MvDivers(6) = matiere_i.tMatiere
            Else
                MvDivers(6) = [String].Empty
            End If
        Else
            MvDivers(6) = [String].Empty
        End If

        d_mod_divers.d_DoEvents()

        If Couleur <> 0 Then
            Dim CouleursByID = From UneCouleur In v_mod_DbVelox.DataTableCouleurs Where UneCouleur.iCouleur = Couleur Select New With {UneCouleur.tCouleur}
            Dim coul_i = CouleursByID.FirstOrDefault
            d_mod_divers.d_DoEvents()
            If coul_i IsNot Nothing Then
                MvDivers(5) = coul_i.tCouleur
            Else
                MvDivers(5) = [String].Empty
            End If
        Else
            MvDivers(5) = [String].Empty
        End If
        d_mod_divers.d_DoEvents()


        ' MtReference must be set before this runs, since Trim on Nothing throws.
        MtReference = MtReference.Trim
        If Not Dictionary.Equals(MtReference) Then
            Dictionary = (MtReference)
        End If
    End Sub

    '-------------------------------------------------------------------------------
    '| CalculPrixTotal : Calcul administratif cumul de la page
    '|
    '-------------------------------------------------------------------------------
    'Séparation cumuls et remises
    Private Sub CalculPrixTotal(ByVal Numero As Integer, ByRef Var As String)
        ' While MbTest is True nothing is added and slots 15 to 19 keep their values.
        If Not MbTest Then
            ' And binds tighter than Or, so the listed numbers are blanked on lines of type 1
            ' whatever their value, while 14 and 15 are blanked on any line only when zero.
            ' Neither operator short-circuits, so Var is read for every number, as the total
            ' below reads it: decimals are kept and an empty amount counts as 0.
            If ((Numero = 106 Or Numero = 107 Or Numero = 110 Or Numero = 111 Or Numero = 113 Or Numero = 114 Or Numero = 115 Or Numero = 116) And TypeLigne = 1) Or ((Numero = 14) Or (Numero = 15)) And Math.Abs(d_txtNumVal(Var)) < 0.0001 Then
                Var = [String].Empty
            End If

            Mcumul_Total += d_txtNumVal(Var)

            ' VAT is recomputed on the running total rather than summed per line, so line
            ' rounding does not add up. A total of 123.45 at a rate of 20 gives 24.69.
            Mcumul_TVA = Math.Round(Mcumul_Total * d_txtNumVal(CStr(MAffaires.sTauxTVA) & "") / 100.0, 2)
            Mcumul_TTC = Mcumul_Total + Mcumul_TVA

            'Séparation Remises
            MvDivers(15) = CStr(Mcumul_Total)
            MvDivers(16) = CStr(Mcumul_TVA)
            MvDivers(17) = CStr(Mcumul_TTC)
            MvDivers(18) = CStr(Mcumul_Remise)
            MvDivers(19) = CStr(Mcumul_Net)
        End If
    End Sub

    '------------------------------------------------------------------------------
    ' # Sélectionne une variable et retourne sa valeur
    '------------------------------------------------------------------------------


    Public Sub z_SelectVar(ByVal Numero As Integer, ByVal Contenu As String, ByRef Variable As String, ByRef Var As String)

        Dim Chaine As String
        Dim l As Integer

        If Numero > 0 Then
            Dim IndiceDiv As Integer

            ' The current row is switched only when the table name changes. LIG always reads
            ' the first line in entry order and throws when the job has no lines. An unknown
            ' table shows a message and leaves Var unchanged.
            If UCase(ListeVariables(Numero).Table) <> oldTable Or String.IsNullOrEmpty(oldTable) Then
                oldTable = UCase(Trim(ListeVariables(Numero).Table))
                Select Case oldTable
                    Case "AFF"
                        MTravail = MAffaires
                    Case "CLI"
                        MTravail = MClients
                    Case "LIG"
                        MTravail = MLignes(0)
                    Case "DIV"
                        MTravail = Nothing
                    Case Else
                        MessageBox.Show("Problem with '" & Contenu & "'", "", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Exit Sub
                End Select
            End If

            Application.DoEvents()
            If oldTable <> "DIV" Then
                Variable = UCase(Trim(ListeVariables(Numero).Champ))

                'Vérifie si la variable est de type Memo
                If ListeVariables(Numero).TypeChamp <> "M" Then

                    ' A field name ending in TR is read from the column without that suffix,
                    ' so TCLIENTTR reads TCLIENT. Memo fields of type M skip this block and
                    ' leave Var unchanged.
                    If Right(Variable, 2) = "TR" Then Variable = Left(Variable, Len(Variable) - 2)
                    'Verifie si MTravail <> 
                    If MTravail IsNot Nothing Then


                        ' A DBNull value leaves Var as the caller passed it in.
                        If IsDBNull(MTravail(Variable)) Then
                            MTravail(Variable).GetType()
                        Else
                            Var = CStr(MTravail(Variable))
                        End If
                    Else
                        Var = [String].Empty

                    End If
                End If
            Else
                'Tableau de divers
                IndiceDiv = ListeVariables(Numero).IndiceDivers
                ' IndiceDivers must lie between 0 and 100, the bounds of MvDivers.
                Var = MvDivers(IndiceDiv)
            End If
        Else
            'Sélection de Variables
            l = InStr(Contenu, ",")
            If l = 0 Then
                Chaine = Contenu
            Else
                Chaine = Left(Contenu, l - 1)
            End If
            Chaine = Chaine.ToUpper
            'Traite le dictionnaire
            If dic.ContainsKey(Chaine) Then
                Var = dic(Chaine)
            Else
                Var = "Err"
            End If
        End If


    End Sub


    Public Sub Traite_Dim(ByVal Form As String, ByRef Deb As String, ByRef Mes1 As String, ByRef Max1 As String, ByRef Suite As String, ByRef Mes2 As String, ByRef Max2 As String, ByRef Fin As String, ByVal Val1 As Double, ByVal Val2 As Double)
        'Retourne un format de mesure Trim et formaté
        'en fonction des variables d'entré
        'Form = Format de la mesure ex: "<3,0> , <3,2>"
        'Deb, Mes1, Max1 = Variable vide
        'Suite = Variable vide
        'Mes2, Max2 = Variable vide
        'Fin = Variable vide
        'Val1 = Variable vide
        'Val2 = Variable vide

        Dim i As Integer
        Dim IndexCrochet As Integer
        Dim Ignorer As Integer
        Dim Chaine As String
        Dim CarFormat As String
        Dim MaxDim As String

        MaxDim = ""
        Chaine = ""

        Dim NumDim As Integer = 0
        ' Le premier crochet trouvé, la partie de format de la Dim
        ' qui est avant remplacée par mes1
        For i = 1 To Len(Form)
            CarFormat = Mid(Form, i, 1)

            If CarFormat = "<" Then
                ' Chercher la fin de crochet
                IndexCrochet = InStr(i + 1, Form, ">")
                ' A < with no later > is kept as literal text.
                If i <> 0 And IndexCrochet <> 0 Then
                    'Definition Dimension (1->Length,2->SecDimension)
                    'Le premier crochet
                    NumDim += 1

                    'On a trouvé un crochet ouvrant et un fermant
                    If NumDim = 1 Then
                        'actuellement 0 ne fait rien
                        Deb = Chaine
                        Chaine = ""
                    End If
                    ' Entre la dimension - format de la dimension
                    If NumDim = 2 Then
                        Suite = Chaine
                        Chaine = ""
                    End If

                    ' Dimension en mètres, entiers ou décimaux
                    ' Traite la dimension par rapport à sa valeur et à son format
                    ' et retourne le format du montant de la mesure

                    Dim Temp = Mid(Form, i + 1, IndexCrochet - i - 1)

                    'V4
                    TraiterDim(Temp, MaxDim, Val1, Val2)

                    If NumDim = 1 Then
                        Mes1 = Temp
                        Max1 = MaxDim
                    End If

                    If NumDim = 2 Then
                        Mes2 = Temp
                        Max2 = MaxDim

                    End If
                    ' Moving i to the closing bracket lets Next step past it, so the bracket
                    ' content is not copied to Chaine.
                    i = IndexCrochet
                    Ignorer = -1
                Else
                    Ignorer = 0
                End If
            Else
                Ignorer = 0
            End If

            If Ignorer = 0 Then Chaine = Chaine & CarFormat

        Next i

        ' With two brackets Fin gets the text after the second one, so "<1,4> x <2,4> mm"
        ' gives " mm".
        Fin = Chaine

    End Sub

    '-------------------------------------------------------------------------------
    '| TraiterDim   : Traiter la dimension par rapport à sa valeur et
    '|                à son format et retourne le format du montant de la mesure
    '|      Val1    = Valeur
    '|      Val2    = Valeur2
    '|      Max     = Format de mesure. Sera formaté en sortie
    '|      Dim     = Format de mesure à formater
    '-------------------------------------------------------------------------------
    Private Sub TraiterDim(ByRef [Dim] As String, ByRef Max As String, ByVal Val1 As Double, ByVal Val2 As Double)
        Dim Temp As Double
        Dim RetDim As String
        Dim Decimale As Integer
        Dim Virgule As Integer

        ' The content is read as "a,b,c", with b the total digits and c the decimals. With one
        ' comma c is 0, and with no comma the whole text is read as b. For example "1,6,2"
        ' gives 6 and 2, leaving 4 digits before the point.
        Virgule = InStr([Dim], ",")
        If Virgule <> 0 Then
            Decimale = InStr(Virgule + 1, [Dim], ",")
        Else
            Virgule = 0 : Decimale = 0
        End If

        If Decimale Then
            Virgule = CInt(Val(Mid([Dim], Virgule + 1, Decimale - Virgule - 1)))
            Decimale = CInt(Val(Mid([Dim], Decimale + 1)))
        Else
            Virgule = CInt(Val(Mid([Dim], Virgule + 1)))
            Decimale = 0
        End If

        ' A width of 0 falls back to 4 digits.
        If Virgule = 0 Then Virgule = 4

        Max = Faire_Max(Virgule - Decimale)

        If Decimale > 0 Then Max = Max & "." & New [String]("0"c, Decimale)

        ' When both values are at or below -90000, the result is the leading number repeated
        ' over the digits. "1,4,2" gives (100 - 0.01) / 9 = 11.11 and "2,4,0" gives 1111 x 2 =
        ' 2222.
        If Val1 <= -90000 And Val2 <= -90000 Then
            If Virgule > 0 Then
                If Decimale Then
                    Temp = (10 ^ (Virgule - Decimale) - 10 ^ (-Decimale)) / 9
                Else
                    Temp = (10 ^ Virgule - 1) / 9
                End If
            End If
            Temp = Temp * CDbl(Val([Dim]))
        Else
            ' Val stops at the first comma, so a leading 1 picks Val1 and any other leading
            ' number picks Val2.
            If CDbl(Val([Dim])) = 1 Then
                Temp = Val1
            Else
                Temp = CDbl(Val2)
            End If
        End If
        RetDim = "#,#"

        If Decimale > 0 Then RetDim = RetDim & "." & New [String]("0"c, Decimale)

        [Dim] = Format(Temp, RetDim)
    End Sub

End Module
