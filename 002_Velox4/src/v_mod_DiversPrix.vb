' Prices the work-quote lines held in DataTableWorkLignes, taking the discount rate from
' FrmMajAffaires.sTauxRemise throughout. CalculePrixArticle builds an article's price from fixed
' and size-proportional rates plus a grid price, then applies surcharges, the supplier discount,
' the currency rate and the module's sale coefficient. The grid price comes from LitGrille, which
' checks and extrapolates the sizes, and LireCellule, which reads text rows separated by vbCr with
' cells separated by semicolons. Line-level passes recompute net prices and roll option lines into
' their main line, list stored net prices that no longer match, or sum per-group totals into the
' public group arrays. CalculPrixGroupes walks lines in entry order and CalculerPrixLignes in
' reverse, and both attach option lines to the main line entered just before them.
Imports VB = Microsoft.VisualBasic
Imports System.Data
Imports System.Windows.Forms
Imports System.Math
Imports System.Collections.Generic

Module v_mod_DiversPrix

    Public Const GoDecTVA As Short = 2
    Public Const GoDecPrix As Short = 2
    ''' <summary>
    ''' CalculePrixArticle sets index 0 when the user accepts a width error (code 2) and index 1
    ''' when the user accepts a code 1 error; True is stored as -1 in this Short array.
    ''' </summary>
    Public ErreurGrille(3) As Short
    Public TauxEuro As Single
    ''' <summary>
    ''' Overwritten with the current discount fraction (0.1 for 10 %) each time a discountable
    ''' line's net price is computed in this module.
    ''' </summary>
    Public RemisePriseEnCompte As Single
    ''' <summary>
    ''' Sale coefficient in percent; GoTypeCoefficientVente 0 applies it as a markup on cost, and
    ''' any other value applies it as a margin on the sale price (see CalculePrixArticle).
    ''' </summary>
    Public prixCoefficientVente As Single
    Public GoTypeCoefficientVente As Byte

    '•––––––––––––––––––––• Calcul des prix totaux par groupes •––––––––––––––––––––•
    Private Const MiTailleGrp As Byte = 11
    ''' <summary>
    ''' Each array has indexes 0 to 11, and CalculPrixGroupes fills groups 1 to 10 by regrouping
    ''' code; the "Cumule" arrays take lines without bImprimerApres and the "noncumule" arrays take
    ''' lines with it.
    ''' </summary>
    Public groupeCumuleBRUT(MiTailleGrp) As Single
    Public groupenoncumuleBRUT(MiTailleGrp) As Single
    Public groupeCumuleREMISABLE(MiTailleGrp) As Single
    Public groupenoncumuleREMISABLE(MiTailleGrp) As Single
    Public groupeCumuleREMISE(MiTailleGrp) As Single
    Public groupenoncumuleREMISE(MiTailleGrp) As Single
    Public groupeCumuleNET(MiTailleGrp) As Single
    Public groupenoncumuleNET(MiTailleGrp) As Single
    ''' <summary>
    ''' Filled from DataTableRegroupements for codes 0 to 10 only.
    ''' </summary>
    Public groupeLIBELLE(MiTailleGrp) As String

    '''''' POUR CORRIGER LES PRIX
    Public Sub CalculerPrixLignes(ByVal Numero1 As Short, ByVal NumeroVar As Short, Optional ByVal RemiseModifiee As Boolean = False)

        ' Optionally re-discounts the work lines, then stores on each main line the totals of its
        ' option lines. Numero1 = 0 processes every line; otherwise only lines with that Numero1
        ' and NumeroVar are processed.
        Dim ListLignes As List(Of DF_Travail.tbl_WorkLignesRow)
        Dim [Rem] As Single
        Dim PrixAvecOpt, PrixNonInclus, PrixAvecOptNet, PrixNonInclNet As Single
        Dim PrixLigne As Single
        Dim PrixLigneNet As Single
        If dsiDATA.DataTableExists(DataTableWorkLignes) Then

            PrixAvecOpt = 0
            PrixNonInclus = 0
            PrixAvecOptNet = 0
            PrixNonInclNet = 0
            ' Descending entry order puts each option line (iNumero2 <> 0) entered after its main
            ' line ahead of that main line, so the option's price is accumulated before the main
            ' line is reached.
            ListLignes = (From Wl In DataTableWorkLignes Order By Wl.lOrdreSaisie Descending Select Wl).ToList
            If Numero1 Then
                ListLignes = (From Wl In DataTableWorkLignes Where Wl.iNumero1 = Numero1 And Wl.iNumeroVar = NumeroVar Order By Wl.lOrdreSaisie Descending Select Wl).ToList
            End If
            For i As Integer = 0 To ListLignes.Count - 1
                ' A type 1 line with zero quantity is given quantity 1 before any total uses it.
                If ListLignes(i).iTypeLigne = 1 And ListLignes(i).sQuantite = 0 Then
                    ListLignes(i).sQuantite = 1
                End If
                ' Net price = price × (1 − rate), rounded to 2 decimals; for example, sPrix 80
                ' with sTauxRemise 12.5 gives 80 × 0.875 = 70. Lines flagged bNonRemisable keep
                ' their net price equal to the gross price.
                If RemiseModifiee Then
                    If ListLignes(i).bNonRemisable Then
                        [Rem] = 0
                    Else
                        [Rem] = FrmMajAffaires.sTauxRemise / 100
                        RemisePriseEnCompte = [Rem]
                    End If
                    ListLignes(i).sPrixNet = Round(ListLignes(i).sPrix * (1 - [Rem]), 2)
                    ListLignes(i).sPrixImposeNet = Round(ListLignes(i).sPrixImpose * (1 - [Rem]), 2)
                End If
                ' A main line takes the accumulated option totals and then resets them, so each
                ' option is attributed to the nearest main line entered before it.
                If ListLignes(i).iNumero2 = 0 Then
                    ListLignes(i).sPrixAvecOptions = PrixAvecOpt
                    ListLignes(i).sPrixOptNonIncl = PrixNonInclus
                    ListLignes(i).sPrixAvecOptionsNet = PrixAvecOptNet
                    ListLignes(i).sPrixOptNonInclNet = PrixNonInclNet
                    PrixAvecOpt = 0
                    PrixNonInclus = 0
                    PrixAvecOptNet = 0
                    PrixNonInclNet = 0
                Else
                    ' A non-zero imposed price replaces the catalogue price for both the gross and
                    ' the net amounts.
                    If ListLignes(i).sPrixImpose = 0 Then
                        PrixLigne = ListLignes(i).sPrix * ListLignes(i).sQuantite
                        PrixLigneNet = ListLignes(i).sPrixNet * ListLignes(i).sQuantite
                    Else
                        PrixLigne = ListLignes(i).sPrixImpose * ListLignes(i).sQuantite
                        PrixLigneNet = ListLignes(i).sPrixImposeNet * ListLignes(i).sQuantite
                    End If
                    ' Lines flagged bImprimerApres add nothing to their main line's totals.
                    If ListLignes(i).bImprimerApres Then
                        PrixLigne = 0
                        PrixLigneNet = 0
                    End If
                    ' iImprDev > 0 sends the option into the "with options" totals; otherwise it
                    ' goes into the "not included" totals.
                    If ListLignes(i).iImprDev > 0 Then
                        PrixAvecOpt += PrixLigne
                        PrixAvecOptNet += PrixLigneNet
                    Else
                        PrixNonInclus += PrixLigne
                        PrixNonInclNet += PrixLigneNet
                    End If
                End If
            Next
            ' Writes every modified row back through the table adapter in a single call.
            FrmMajAffaires.UpdateWorkLignes(DataTableWorkLignes, TableAdapterWorkLignes, DataRowState.Modified)
        End If
    End Sub

    ''' <summary>
    ''' Reads one price from a grid text made of rows separated by vbCr and cells separated by ";".
    ''' Returns 0 when found, 1 when the height is out of the grid or the cell cannot be read, 2 when the width is out. Step
    ''' values must be non-zero.
    ''' </summary>
    Public Function LireCellule(ByVal Largeur As Short, ByVal Hauteur As Short, ByVal LargeurMin As Short, ByVal HauteurMin As Short, ByVal LPas As Short, ByVal HPas As Short, ByVal NColonnes As Short, ByVal NLignes As Short, ByVal Contenu As String, ByRef PrixGrille As Single) As Byte

        '•–––––––––––––––––––––• Calcul du rang de la dimension •–––––––––––––––––––––•

        Dim ColonneCourante As Short, LigneCourante As Short
        Dim PositionCurseur As Short
        Dim ProgLireLigne As Short
        Dim ProgLireColonne As Short

        ' Adding 0.999999 before Int rounds up to the next step, so a size between two steps uses
        ' the larger one. With LargeurMin 400 and LPas 100, sizes 301 to 400 give column 1, 450
        ' and 500 give column 2, and 501 gives column 3. Lower sizes give 0 or less and are
        ' reported as outside the grid.
        ColonneCourante = Int((Largeur - LargeurMin) / LPas + 0.999999) + 1
        LigneCourante = Int((Hauteur - HauteurMin) / HPas + 0.999999) + 1

        '== Lecture de la grille ==
        Try
            ' Width is tested first, so a size outside the grid on both axes returns 2.
            If ColonneCourante <= NColonnes And ColonneCourante >= 1 Then
                If LigneCourante >= 1 And LigneCourante <= NLignes Then

                    ' Skips LigneCourante − 1 vbCr separators to reach the row, then
                    ' ColonneCourante − 1 semicolons within it (InStr and Mid are 1-based). On
                    ' success the function result stays at its default of 0.
                    PositionCurseur = 1
                    For ProgLireLigne = 1 To LigneCourante - 1
                        PositionCurseur = InStr(PositionCurseur, Contenu, vbCr) + 1
                    Next

                    For ProgLireColonne = 1 To ColonneCourante - 1
                        PositionCurseur = InStr(PositionCurseur, Contenu, ";") + 1
                    Next

                    '== Le prix est lu sous forme d'un réel ==
                    If ColonneCourante <> NColonnes Then
                        ' Inner cells end at the next semicolon and the last column ends at the
                        ' next vbCr; if no vbCr follows, Mid gets a negative length and throws.
                        ' Val reads the leading number with "." as the decimal separator.
                        PrixGrille = Val(Mid(Contenu, PositionCurseur, InStr(PositionCurseur, Contenu, ";") - PositionCurseur))
                    Else
                        PrixGrille = Val(Mid(Contenu, PositionCurseur, InStr(PositionCurseur, Contenu, vbCr) - PositionCurseur))
                    End If

                Else

                    '== Hauteur en dehors de la grille ==
                    PrixGrille = 0
                    LireCellule = 1

                End If


            Else

                '== Largeur en dehors de la grille ==
                PrixGrille = 0
                LireCellule = 2

            End If
        Catch ex As Exception
            ' Any exception gives price 0 and code 1; the message box is shown only when
            ' GbVisualBasic is set.
            PrixGrille = 0
            LireCellule = 1
            If GbVisualBasic Then MessageBox.Show(ex.Message, "LireCellule", MessageBoxButtons.OK,
             MessageBoxIcon.Error)
        End Try

    End Function

    ''' <summary>
    ''' Compares every work line's stored net and imposed net prices with values recomputed from the
    ''' current rate, and shows all mismatches in one message; no row is changed.
    ''' </summary>
    Public Sub VerifierPrixLignes()

        Dim Remise, PrixNet, PrixImposeNet As Single
        Dim Message As String = String.Empty
        Dim ListLignes As List(Of DF_Travail.tbl_WorkLignesRow) = (From Wl In DataTableWorkLignes Order By Wl.lOrdreSaisie Select Wl).ToList
        If dsiDATA.RecordExist(ListLignes) Then
            For i As Integer = 0 To ListLignes.Count - 1
                Dim Radical1 As String = String.Empty
                Dim Radical2 As String = String.Empty
                Dim Radical3 As String = String.Empty
                ' Builds the label "Numero1 ( NumeroVar ) . Numero2" and leaves out each part that
                ' is zero; for example, 3, 2 and 4 give "3 ( 2 ) . 4".
                If ListLignes(i).iNumero1 > 0 Then Radical1 = ListLignes(i).iNumero1
                If ListLignes(i).iNumeroVar > 0 Then Radical3 = " ( " & ListLignes(i).iNumeroVar & " )"
                If ListLignes(i).iNumero2 > 0 Then Radical2 = " . " & ListLignes(i).iNumero2
                Dim Rad As String = Radical1 & Radical3 & Radical2
                VerifierPrix(ListLignes(i), Message, Rad, Remise, PrixNet, PrixImposeNet)
            Next
            If Not String.IsNullOrEmpty(Message) Then
                MessageBox.Show(Message, "Velox", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Uses the same formula as CalculerPrixLignes with RemiseModifiee, so values written there
    ''' compare equal. The test is exact on Single, so unrounded net prices, such as those
    ''' CalculePrixArticle stores, are listed even for sub-cent gaps. Each mismatch appends "label
    ''' -&gt; stored &lt;&gt; expected".
    ''' </summary>
    Private Sub VerifierPrix(ByRef WorkLignes As DF_Travail.tbl_WorkLignesRow, ByRef message As String, ByVal Numerotation As String, ByRef Remise As Single, ByRef PrixNet As Single, ByRef PrixImposeNet As Single)

        If WorkLignes.bNonRemisable Then
            Remise = 0
        Else
            Remise = FrmMajAffaires.sTauxRemise / 100
            RemisePriseEnCompte = Remise
        End If
        PrixNet = Round(WorkLignes.sPrix * (1 - Remise), 2)
        PrixImposeNet = Round(WorkLignes.sPrixImpose * (1 - Remise), 2)
        If WorkLignes.sPrixNet <> PrixNet Then
            message += Numerotation & " -> " & WorkLignes.sPrixNet & " <> " & PrixNet & vbNewLine
        End If
        If WorkLignes.sPrixImposeNet <> PrixImposeNet Then
            message += Numerotation & " -> " & WorkLignes.sPrixImposeNet & " <> " & PrixImposeNet & vbNewLine
        End If
    End Sub


    ''' <summary>
    ''' Prices an article for the given sizes and returns True when a grid error forced the price to
    ''' 0. With Lignes False, the sizes come from WorkLigne and the price and net prices are written
    ''' back to it; with Lignes True, only the ByRef outputs Prix, PrixAchat and PrixVente are set.
    ''' </summary>
    Public Function CalculePrixArticle(ByRef WorkLigne As DF_Travail.tbl_WorkLignesRow,
                    ByRef Prix As Single,
                    ByRef PrixAchat As Single,
                    ByRef PrixVente As Single,
                    Dim1 As Single,
                    Dim2 As Single,
                    ByRef Articles As Velox300.tbl_ArticlesRow,
                    ByRef PlusValueGamme As Single,
                    ByRef PlusValueCouleur As Single,
                    ByRef CoursDevise As Single,
                    ByRef RemiseFournisseur As Single,
                    ByVal Lignes As Boolean,
                    ByVal AfficherMessage As Boolean) As Boolean

        Dim ErreurTroisValeurs As Boolean, PerimetreCarres As Single
        Dim D1 As Short, D2 As Short
        Dim PrixGrille As Single
        Dim PrixVariable, PrixAvState, PrixNet, PrixImposeNet As Single
        Dim LValue As Byte

        If Not Lignes Then
            Dim1 = WorkLigne.iDimension1
            Dim2 = WorkLigne.iDimension2
        End If

        ' Keeps the sizes between 0 and 32000 so they fit the Short variables D1 and D2.
        If Dim1 > &H7D00 Then Dim1 = 32000
        If Dim2 > &H7D00 Then Dim2 = 32000
        If Dim1 < 0 Then Dim1 = 0
        If Dim2 < 0 Then Dim2 = 0

        ' Int truncates fractional sizes. LitGrille receives D1 and D2 ByRef and may raise them to
        ' the grid minimum or move them below the maximum; the formula below uses those adjusted
        ' sizes.
        D1 = Int(Dim1)
        D2 = Int(Dim2)
        Prix = 0
        LValue = LitGrille(Articles, PrixGrille, D1, D2, WorkLigne.iTypeDim)
        Dim1 = D1
        Dim2 = D2

        ' LitGrille codes are 1 for a size outside the validity range or grid height, 2 for a
        ' width outside the grid, and 9 for a size not on an exact step.
        If LValue > 0 Then

            If Lignes Then
                If AfficherMessage Then
                    ' Code 9 only shows a message; the code stays 9, so the price ends up 0.
                    If LValue = 9 Then
                        d_Message(d_TraduitTexte("ErreurGrille!PasExact"), "", Msg_Icons.Critical, Msg_Buttons.OkOnly, Msg_DefaultButtons.Default_Button1, Msg_Style.Application)
                    Else
                        ' Yes records the error in ErreurGrille and keeps the non-zero code, so
                        ' the price becomes 0. No clears the code, and the price is computed with
                        ' whatever grid price LitGrille returned. With AfficherMessage False, the
                        ' code stays and the price is 0.
                        If d_Message(d_TraduitTexte("ErreurGrille!"), "", Msg_Icons.Question, Msg_Buttons.YesNo, Msg_DefaultButtons.Default_Button1, Msg_Style.Application) = MsgBoxResult.Yes Then
                            If LValue <= 2 Then
                                ErreurGrille(2 - LValue) = True
                            End If
                        Else
                            LValue = 0
                        End If
                    End If
                End If
            Else
                ' Without Lignes, the error is only written to FrmTraiterGamme.Sw, any failure of
                ' that write is ignored, and pricing continues.
                On Error Resume Next
                FrmTraiterGamme.Sw.Write(d_TraduitTexte("ErreurGrille!") & LValue)
                On Error GoTo 0
                LValue = 0 '//] Calcul du prix en rapport du prix à l'endoit le plus proche
            End If
        End If

        If LValue = 0 Then

            ErreurTroisValeurs = False
            ' With sForfait 10, sPerimetre 5, sSurface 50, other rates 0, sizes 1200 and 800 and
            ' grid price 0: 10 + 5 × 2 × 2000 / 1000 + 50 × 960000 / 1000000 = 78, and
            ' PlusValueGamme 10 then gives 85.8. sLongueur uses Dim1, like sLargeur.
            PerimetreCarres = Dim1 * Dim2
            Prix = Articles.sForfait
            Prix += (Articles.sLargeur * Dim1 / 1000)
            Prix += (Articles.sHauteur * Dim2 / 1000)
            Prix += (Articles.sLongueur * Dim1 / 1000)
            Prix += (Articles.sPerimetre * 2 * (Dim1 + Dim2) / 1000)
            Prix += (Articles.sSurface * PerimetreCarres / 1000000)
            Prix += PrixGrille
            Prix *= (1 + PlusValueGamme / 100)
            Prix *= (1 + PlusValueCouleur / 100)
            ' A currency rate of 0 is treated as 1 and is written back to the caller through the
            ' ByRef parameter.
            If CoursDevise = 0 Then CoursDevise = 1
            PrixAvState = Prix
            ' Purchase price = price after supplier discount × currency rate; for example, 85.8
            ' with a 10 % discount and rate 1 gives 77.22.
            PrixAchat = PrixAvState * (1 - RemiseFournisseur / 100)
            PrixAchat *= CoursDevise
            Prix = PrixAchat
            PrixAchat = Prix
            ' A purchase price of 100 with coefficient 25 gives 125 as a markup (type 0) and 100 /
            ' 0.75 ≈ 133.33 as a margin.
            If GoTypeCoefficientVente = 0 Then
                PrixVente = PrixAchat * (1 + prixCoefficientVente / 100)
            Else
                PrixVente = PrixAchat / (1 - prixCoefficientVente / 100)
            End If
            Prix = PrixVente

        Else
            ' A remaining non-zero grid code gives price 0 and the True return value.
            ErreurTroisValeurs = True
            LValue = 0
            Prix = 0
        End If
        ' PrixNet holds the discount fraction here, not a price, and the net values are stored
        ' unrounded.
        If Not Lignes Then
            WorkLigne.sPrix = Prix
            If WorkLigne.bNonRemisable Then
                PrixNet = 0
            Else
                PrixNet = FrmMajAffaires.sTauxRemise / 100
            End If
            PrixVariable = WorkLigne.sPrix * (1 - PrixNet)
            PrixImposeNet = WorkLigne.sPrixImpose * (1 - PrixNet)
            WorkLigne.sPrixNet = PrixVariable
            WorkLigne.sPrixImposeNet = PrixImposeNet
        End If

        Return ErreurTroisValeurs

    End Function


    ''' <summary>
    ''' Sums the work lines' gross, net and discountable amounts per regrouping group into the group
    ''' arrays, keeping lines flagged bImprimerApres apart, then derives each group's discount and
    ''' net. An empty Condition selects every work line in entry order.
    ''' </summary>
    Sub CalculPrixGroupes(ByVal Condition As String)

        Dim PrixLigne As Single
        Dim PrixLigneNet As Single
        Dim Groupe As Byte
        Dim ImpLPrinc As Short
        Dim QuantLPrinc As Short
        Dim ListLignes As List(Of DF_Travail.tbl_WorkLignesRow) = Nothing

        Dim LstT_Rgp = (From Regrpmnt In DataTableRegroupements Order By Regrpmnt.oCode Select New With {Regrpmnt.oCode, Regrpmnt.tTexte}).ToList
        If dsiDATA.RecordExist(LstT_Rgp) Then
            For i As Integer = 0 To LstT_Rgp.Count - 1
                ' Only codes 0 to 10 receive a label.
                If LstT_Rgp(i).oCode <= 10 Then groupeLIBELLE(LstT_Rgp(i).oCode) = LstT_Rgp(i).tTexte
            Next
        End If

        If String.IsNullOrEmpty(Condition) Then

            ListLignes = (From Wl In DataTableWorkLignes Order By Wl.lOrdreSaisie Select Wl).ToList
        Else
            If GbVisualBasic Then Stop
        End If
        ' Length − 1 clears indexes 0 to 10 of each twelve-slot array; the group loops below read
        ' only 1 to 10.
        Array.Clear(groupeCumuleBRUT, 0, groupeCumuleBRUT.Length - 1)
        Array.Clear(groupenoncumuleBRUT, 0, groupenoncumuleBRUT.Length - 1)
        Array.Clear(groupeCumuleREMISABLE, 0, groupeCumuleREMISABLE.Length - 1)
        Array.Clear(groupenoncumuleREMISABLE, 0, groupenoncumuleREMISABLE.Length - 1)
        Array.Clear(groupeCumuleREMISE, 0, groupeCumuleREMISE.Length - 1)
        Array.Clear(groupenoncumuleREMISE, 0, groupenoncumuleREMISE.Length - 1)
        Array.Clear(groupeCumuleNET, 0, groupeCumuleNET.Length - 1)
        Array.Clear(groupenoncumuleNET, 0, groupenoncumuleNET.Length - 1)
        ' Entry order matters, because CalculPrixTotal carries ImpLPrinc and QuantLPrinc from each
        ' main line to the option lines after it through these ByRef variables.
        If dsiDATA.RecordExist(ListLignes) Then
            For i As Integer = 0 To ListLignes.Count - 1
                CalculPrixTotal(ListLignes(i), Groupe, PrixLigne, PrixLigneNet, ImpLPrinc, QuantLPrinc)
            Next
        End If

        Dim oPrix As Byte = FrmMajAffaires.oTypePrix
        ' The rate is rounded to one decimal first; for example, 12.34 % becomes 0.123, so a
        ' discountable total of 1000 gives a discount of 123 and, with a gross of 1500, a net of
        ' 1377.
        Dim [Rem] As Single = Math.Round(FrmMajAffaires.sTauxRemise, 1) / 100
        ' Price type 4 takes each discount as gross minus the summed line net prices; any other
        ' type derives the discount from the discountable total and then the net from it.
        If oPrix = 4 Then
            For Groupe = 1 To 10
                groupeCumuleREMISE(Groupe) = Math.Round((groupeCumuleBRUT(Groupe) - groupeCumuleNET(Groupe)), 2)
                groupenoncumuleREMISE(Groupe) = Math.Round((groupenoncumuleBRUT(Groupe) - groupenoncumuleNET(Groupe)), 2)
            Next
        Else
            For Groupe = 1 To 10
                groupeCumuleREMISE(Groupe) = Math.Round((groupeCumuleREMISABLE(Groupe) * [Rem]), 2)
                groupenoncumuleREMISE(Groupe) = Math.Round((groupenoncumuleREMISABLE(Groupe) * [Rem]), 2)
                groupeCumuleNET(Groupe) = Math.Round((groupeCumuleBRUT(Groupe) - groupeCumuleREMISE(Groupe)), 2)
                groupenoncumuleNET(Groupe) = Math.Round((groupenoncumuleBRUT(Groupe) - groupenoncumuleREMISE(Groupe)), 2)
            Next
        End If

    End Sub

    ''' <summary>
    ''' Turns one work line into gross and net amounts and passes them to RepartirPrix; lines with a
    ''' non-zero NumeroVar are skipped.
    ''' </summary>
    Private Sub CalculPrixTotal(ByVal Wl As DF_Travail.tbl_WorkLignesRow, ByRef Groupe As Byte, ByRef PrixLigne As Single, ByRef PrixLigneNet As Single, ByRef ImpLPrinc As Integer, ByRef QuantLPrinc As Integer)

        If Wl.iNumeroVar = 0 Then
            ' Without a regrouping code, main lines (iNumero2 = 0) go to group 1 and option lines
            ' go to group 2.
            Groupe = Wl.oCodeRegroupement
            If Groupe = 0 Then
                If Wl.iNumero2 = 0 Then
                    Groupe = 1
                Else
                    Groupe = 2
                End If
            End If
            If Wl.sPrixImpose = 0 Then
                PrixLigne = Wl.sPrix * Wl.sQuantite
                PrixLigneNet = Wl.sPrixNet * Wl.sQuantite
                ' ImpLPrinc records for the following options whether the main line has an imposed
                ' price (−1) or not (0).
                If Wl.iNumero2 = 0 Then
                    ImpLPrinc = 0
                End If
            Else
                PrixLigne = Wl.sPrixImpose * Wl.sQuantite
                PrixLigneNet = Wl.sPrixImposeNet * Wl.sQuantite
                If Wl.iNumero2 = 0 Then
                    ImpLPrinc = -1
                End If
            End If
            If Wl.iNumero2 = 0 Then
                ' The main line's quantity, converted to a whole number, multiplies each following
                ' option; for example, main quantity 3 and an option priced 20 with quantity 2
                ' give 40 × 3 = 120.
                QuantLPrinc = Wl.sQuantite
                Call RepartirPrix(Wl.bImprimerApres, Wl.bNonRemisable, Groupe, PrixLigne, PrixLigneNet)
            Else
                ' Not turns 0 into −1 (True) and −1 into 0 (False). All options of a main line
                ' without an imposed price are counted, but under an imposed price only options
                ' with iImprDev = 0 are counted.
                If Not ImpLPrinc Then
                    PrixLigne = PrixLigne * QuantLPrinc
                    PrixLigneNet = PrixLigneNet * QuantLPrinc
                    Call RepartirPrix(Wl.bImprimerApres, Wl.bNonRemisable, Groupe, PrixLigne, PrixLigneNet)
                Else
                    If Wl.iImprDev = 0 Then
                        PrixLigne = PrixLigne * QuantLPrinc
                        PrixLigneNet = PrixLigneNet * QuantLPrinc
                        Call RepartirPrix(Wl.bImprimerApres, Wl.bNonRemisable, Groupe, PrixLigne, PrixLigneNet)
                    End If
                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' Adds the amounts to the group's cumulated arrays, or to the non-cumulated arrays when
    ''' bImprimerApres is set; the gross amount also goes to the discountable total unless the line
    ''' is bNonRemisable.
    ''' </summary>
    Private Sub RepartirPrix(ByVal bImprimerApres As Boolean, ByVal bNonRemisable As Boolean, ByVal Groupe As Byte, ByVal PrixLigne As Single, ByVal PrixLigneNet As Single)

        If Not bImprimerApres Then '///] Ligne pas à imprimer apres

            groupeCumuleBRUT(Groupe) += PrixLigne
            groupeCumuleNET(Groupe) += PrixLigneNet
            If Not bNonRemisable Then
                groupeCumuleREMISABLE(Groupe) += PrixLigne
            End If

        Else '///] Ligne à imprimer apres
            groupenoncumuleBRUT(Groupe) += PrixLigne
            groupenoncumuleNET(Groupe) += PrixLigneNet
            If Not bNonRemisable Then
                groupenoncumuleREMISABLE(Groupe) += PrixLigne
            End If
        End If


    End Sub


    ''' <summary>
    ''' Checks the sizes against the article's exact-step and validity rules, reads the grid price,
    ''' and extrapolates beyond the grid maximum. It returns 0 on success or when there is no grid
    ''' (price 0), 1 or 2 for range errors, and 9 for an off-step size. Largeur and Hauteur return
    ''' adjusted.
    ''' </summary>
    Public Function LitGrille(ByRef Articles As Velox300.tbl_ArticlesRow, ByRef PrixGrille As Single, ByRef Largeur As Integer, ByRef Hauteur As Integer, ByRef TypeDim As Integer) As Byte

        '•–––––––––––––––––––––––––––– Paramètres Grille ––––––––––––––––––––––––––––––––––•
        Dim LMaxi As Short
        Dim LMini As Short
        Dim LPas As Short
        Dim HMaxi As Short
        Dim HMini As Short
        Dim HPas As Short

        '•––––––––––––––––––––––––––– Nombre de Colonnes/Lignes ––––––––––––––––––––––––––•
        Dim NColonnes As Short
        Dim NLignes As Short
        Dim ErreurTroisValeurs As Boolean

        '•––––––––––––––––––––––––––––– Contenu de la Grille –––––––––––––––––––––––––––––•
        Dim GrilleTexte As String
        Dim Largeur1 As Short
        Dim Hauteur1 As Short

        '•–––––––––––––––––––––––––––– Validité de la Grille ––––––––––––––––––––––––––––––•
        Dim ValiditeLMin As Short, ValiditeLMax As Short
        Dim ValiditeHMin As Short, ValiditeHMax As Short
        Dim DimMinMax As Boolean
        Dim DimensionHorsMaxi As Boolean, DimensionHorsMaxj As Boolean
        Dim PasDeplacementH As Short, PasDeplacementL As Short
        Dim Smallincrement As Single, Largeincrement As Single
        Dim PmaxH As Single, Pmini As Single
        Dim PlancherIntervalleMinimum As Single
        Dim PlafonIntervalleMinimum As Single
        Dim DMH As Boolean, DML As Boolean

        '•–––––––––––––––––––––––––– Calcul de la largeur/hauteur –––––––––––––––––––––––––•
        With Articles

            '== Lecture de Grille de l'article ==
            Dim PasExact As Boolean = False
            PasExact = .bPasExact
            If .mGrille <> Nothing Then
                GrilleTexte = .mGrille
            Else
                GrilleTexte = ""
            End If
            '== Lecture de la validité ==
            ArtLireValidite(Articles, ValiditeLMin, ValiditeLMax, ValiditeHMin, ValiditeHMax)

            If GrilleTexte <> Nothing Then

                '== Lecture de la grille ==
                LMaxi = .lLMax
                LMini = .lLMin
                LPas = .iLPas
                HMaxi = .lHMax
                HMini = .lHMin
                HPas = .iHPas

                '== Coorection si valeur de sécurité ==
                If ValiditeLMin < 1 Then ValiditeLMin = LMini
                If ValiditeHMin < 1 Then ValiditeHMin = HMini
                If ValiditeLMax < 1 Then ValiditeLMax = LMaxi
                If ValiditeHMax < 1 Then ValiditeHMax = HMaxi

                ' For example, LMin 400, LMax 1000 and LPas 100 give 7 columns, 400 through 1000.
                NColonnes = Int((LMaxi - LMini) / Val(.iLPas)) + 1
                NLignes = Int((HMaxi - HMini) / Val(.iHPas)) + 1

            Else
                NColonnes = 0
                NLignes = 0
            End If

            '•–––––––––––––––––––––––––––– Analyse du Contenu –––––––––––––––––––––––––––––––•

            If NLignes < 1 And NColonnes < 1 Then ErreurTroisValeurs = True

            ' Validity checks run only if at least one bound is positive.
            If ValiditeLMin > 0 Or ValiditeHMin > 0 Or ValiditeLMax > 0 Or ValiditeHMax > 0 Then DimMinMax = True

            ' TypeDim 1 checks both sizes, 2 only the width and 3 only the height; any other value
            ' checks neither.
            Select Case TypeDim

                Case 1
                    '== Teste la validité en hauteur et largeur ==
                    If PasExact Then
                        ' With bPasExact, the size must equal the minimum plus a whole number of
                        ' steps. With LMin 400 and LPas 50, 450 passes, while 475 leaves 25 and
                        ' returns 9, as does any size below 400.
                        Dim r As Integer
                        r = Largeur - LMini
                        If r Mod LPas <> 0 Or r < 0 Then
                            PrixGrille = 0
                            Return 9
                        End If
                        r = Hauteur - HMini
                        If r Mod HPas <> 0 Or r < 0 Then
                            PrixGrille = 0
                            Return 9
                        End If
                    End If
                    ' A size outside the validity range returns 1 with price 0.
                    If DimMinMax And (Largeur < ValiditeLMin Or Hauteur < ValiditeHMin Or Largeur > ValiditeLMax Or Hauteur > ValiditeHMax) Then
                        PrixGrille = 0
                        Return 1
                    End If

                Case 2
                    If PasExact Then
                        Dim r As Integer = Largeur - LMini
                        If r Mod LPas <> 0 Or r < 0 Then
                            PrixGrille = 0
                            Return 9
                        End If
                    End If
                    If DimMinMax And (Largeur < ValiditeLMin Or Largeur > ValiditeLMax) Then
                        PrixGrille = 0
                        Return 1
                    End If

                Case 3
                    '== Teste la validité en hauteur ==
                    If PasExact Then
                        Dim r As Integer = Hauteur - HMini
                        If r Mod HPas <> 0 Or r < 0 Then
                            PrixGrille = 0
                            Return 9
                        End If
                    End If
                    If DimMinMax And (Hauteur < ValiditeHMin Or Hauteur > ValiditeHMax) Then
                        PrixGrille = 0
                        Return 1
                    End If
            End Select

            ' Without grid rows or columns, the price is 0 and the result is 0, once the checks
            ' above have passed.
            If ErreurTroisValeurs Then
                PrixGrille = 0
                Return 0
            End If

            ' Sizes below the grid are raised to its minimum; sizes above it are clamped to the
            ' maximum after the requested value is kept in Largeur1 or Hauteur1 for extrapolation.
            If Largeur < LMini Then Largeur = LMini
            If Hauteur < HMini Then Hauteur = HMini
            If Largeur > LMaxi Then Largeur1 = Largeur : Largeur = LMaxi : DimensionHorsMaxi = True
            If Hauteur > HMaxi Then Hauteur1 = Hauteur : Hauteur = HMaxi : DimensionHorsMaxj = True

            '== Retourne le prix dans la grille. ==
            LitGrille = LireCellule(CShort(Largeur), CShort(Hauteur), LMini, HMini, LPas, HPas, NColonnes, NLignes, GrilleTexte, PrixGrille)

            ' The excess over the maximum becomes a whole number of steps (Round uses banker's
            ' rounding), and the size is mirrored that many steps below the maximum.
            If DimensionHorsMaxj Or DimensionHorsMaxi Then

                d_MessageOk(d_TraduitTexte("Dimension > Dimension max!"), "", Msg_Icons.Information)
                ' Hauteur1 and Largeur1 are non-zero only when that size exceeded the maximum.
                If Hauteur1 Then
                    Dim Differentiel As Short = Hauteur1 - Hauteur
                    PasDeplacementH = Round(Differentiel / HPas)
                    ' With HMaxi 2000, HPas 100 and a requested 2200, there are 2 steps and the
                    ' mirrored height is 1800. If the mirror falls below the minimum, the maximum
                    ' is kept and DMH marks the mirror as unusable.
                    Hauteur = HMaxi - (PasDeplacementH * HPas)
                    If Hauteur < HMini Then Hauteur = HMaxi : DMH = True
                End If
                If Largeur1 Then
                    Dim Differentiel As Short = Largeur1 - Largeur
                    PasDeplacementL = Round(Differentiel / LPas)
                    Largeur = LMaxi - (PasDeplacementL * LPas)
                    If Largeur < LMini Then Largeur = LMaxi : DML = True
                End If

                ' When both mirrors fit, the price is reflected as price at max + (price at max −
                ' price at mirror); for example, 300 at 2000 and 260 at 1800 give 340 for 2200.
                ' Largeur and Hauteur return the mirrored values.
                If Not DML And Not DMH Then
                    Call LireCellule(CShort(Largeur), CShort(Hauteur), LMini, HMini, LPas, HPas, NColonnes, NLignes, GrilleTexte, Smallincrement)
                    Smallincrement = PrixGrille - Smallincrement
                    PrixGrille += Smallincrement
                Else
                    ' When a mirror is unusable and both step counts are positive, the last-step
                    ' differences at the maximum corner are extended linearly, first along the
                    ' width on the last two rows and then along the height between those two
                    ' results.
                    If PasDeplacementL > 0 And PasDeplacementH > 0 Then
                        Call LireCellule(LMaxi, HMaxi, LMini, HMini, LPas, HPas, NColonnes, NLignes, GrilleTexte, PmaxH)
                        Call LireCellule(LMaxi - LPas, HMaxi, LMini, HMini, LPas, HPas, NColonnes, NLignes, GrilleTexte, Pmini)
                        PlancherIntervalleMinimum = PmaxH + ((PmaxH - Pmini) * PasDeplacementL)
                        Call LireCellule(LMaxi, HMaxi - HPas, LMini, HMini, LPas, HPas, NColonnes, NLignes, GrilleTexte, PmaxH)
                        Call LireCellule(LMaxi - LPas, HMaxi - HPas, LMini, HMini, LPas, HPas, NColonnes, NLignes, GrilleTexte, Pmini)
                        PlafonIntervalleMinimum = PmaxH + ((PmaxH - Pmini) * PasDeplacementL)
                        PrixGrille = PlancherIntervalleMinimum + ((PlancherIntervalleMinimum - PlafonIntervalleMinimum) * PasDeplacementH)
                    Else
                        ' When one step count is 0, only the unusable axis gets a last-step
                        ' increment (Smallincrement for width, Largeincrement for height), each
                        ' shown in a message box. Each increment times its step count is added to
                        ' the price read at the clamped sizes.
                        If DML Then
                            Call LireCellule(LMaxi, Hauteur, LMini, HMini, LPas, HPas, NColonnes, NLignes, GrilleTexte, PmaxH)
                            Call LireCellule(LMaxi - LPas, Hauteur, LMini, HMini, LPas, HPas, NColonnes, NLignes, GrilleTexte, Pmini)
                            Smallincrement = PmaxH - Pmini
                            MessageBox.Show(Smallincrement)
                        End If
                        If DMH Then
                            Call LireCellule(Largeur, HMaxi, LMini, HMini, LPas, HPas, NColonnes, NLignes, GrilleTexte, PmaxH)
                            Call LireCellule(Largeur, HMaxi - HPas, LMini, HMini, LPas, HPas, NColonnes, NLignes, GrilleTexte, Pmini)
                            Largeincrement = PmaxH - Pmini
                            MessageBox.Show(Largeincrement)
                        End If
                        PrixGrille = PrixGrille + Largeincrement * PasDeplacementH + Smallincrement * PasDeplacementL

                    End If

                End If
            End If

        End With

    End Function

    ''' <summary>
    ''' Copies the article's minimum and maximum width and height into the four ByRef bounds;
    ''' LitGrille passes Short variables, which VB converts on the way in and out.
    ''' </summary>
    Public Sub ArtLireValidite(ByVal Articles As Velox300.tbl_ArticlesRow, ByRef ValiditeLMin As Integer, ByRef ValiditeLMax As Integer, ByRef ValiditeHMin As Integer, ByRef ValiditeHMax As Integer)

        ValiditeLMin = Articles.iLargeurMinimum
        ValiditeLMax = Articles.iLargeurMaximum
        ValiditeHMin = Articles.iHauteurMinimum
        ValiditeHMax = Articles.iHauteurMaximum

    End Sub

End Module
