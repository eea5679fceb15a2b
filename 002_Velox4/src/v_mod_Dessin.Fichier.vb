Option Explicit On
Imports System.Runtime.InteropServices
Imports System.Drawing.Drawing2D


Partial Module v_mod_Dessin

#Region "Routines de dessin"

#End Region

#Region "Variables globales"
    ' =================
    ' VARIABLES GLOBALES
    ' =================

    Public ChassisVELOXVisible As Boolean
    Public BattementLarge As Byte

    ' Dimensions flèches de cotes
    Public BaseFlecheCotes As Short      ' demi-base
    Public LongFlecheCotes As Short      ' demi-longueur

    Public GtRepertoire As String          ' Répertoire des programme

    Public VueExterieure As Short       ' Vue mur interieur ou exterieur 

    Public Nh As Short                          ' Nombre de lignes de menuiseries
    Public Nl As Short                          ' Nombre de colonnes de menuiseries
    Public NTot As Short                      ' Nombre total de menuiseries

    Public FauxCintre As Boolean
    Public Volet As Byte

    Public Priorite As Short                 ' Sens de prise en compte des mesures   -  0 = Verticale ; 1 = Horizontale ; 2= Indéfini

    ' Gestion des petits bois  
    Public LargeurCroisillons As Short ' Largeur des croisillons

    ' Définit pour chaque menuiserie, les caractéristiques de forme     
    ' parmi les valeurs 
    '   f_Standard
    '   f_PleinCintre
    '   f_Porte
    '   f_PorteFenetre
    '   f_PS
    '   f_Outremer
    '   f_prevoir....

    ' Pour une menuiserie : type de cas particulier 
    ' parmi les valeurs  
    '   Cs_Standard
    '   Cs_Gaufre
    '   Cs_Cabine_LD
    '   Cs_Trapeze
    '   Cs_ChassisCloture
    '   Cs_Cloture
    '   Cs_RetraitAngle
    '   Cs_RetraitMilieu

    ' Valeurs admissibles pour la gestion des croisillons
    '   c_Trav_Horizontal         --> CroisTravHorFil
    '   c_Trav_Vertical           --> CroisTravVerFil
    '   c_Sans                    '--> 7, (FauxCintre, LargeurCroisillons, Volet, HauteurSol,)
    '   EpaisseurPetitBois
    '   CroisAutorises


#Region "Cotes"
    ' --- Mémorisation des mesures  --------------------------------
    ' cette variable contient toutes les mesures CORRIGEES

    ' cette variable contient toutes les mesures en Primworks
    Public MesurePri(1, NhMax) As Short

    ' --- Positionnement des menuiseries  --------------------------
    ' Mémorisation des hauteurs
    Public Hauteur(NTotMax) As Short

    ' Mémorisation de la position gauche
    Public Gauche(NTotMax) As Short

    ' Mémorisation de la largeur
    Public Largeur(NTotMax) As Short

    ' Mémorisation de la position haute
    Public Haut(NTotMax) As Short

    ' Mémorisation des conntours
    Public Contour(NTotMax) As Short
    ' Utilisé pour définir les ouvrants.

    ' Mémorisation de la position horizontale (droite, gauche, centre)
    Public PositionHor(NTotMax) As Short

    ' Largeur d'une forme
    Public LargeurForme(NTotMax) As Short

    ' Hauteur d'une forme
    Public HauteurForme(NTotMax) As Short

    ' forme d'une menuiserie
    Public GenreOuvrant(NTotMax) As Short

    ' Cas Spéciaux
    Public CasSpeciaux(NTotMax) As Short

#End Region

#Region "Croisillons"

    ' Nombre de croisillons Horizontaux
    ' Nombre de croisillons Verticaux
    ' Position des croisillons horizontaux
    ' Position des croisillons verticaux 
    ' Indicateur d'autorisation des croisillons
    Public CroisAutorises(NTotMax) As Boolean

    ' --- Positionnement des planches laine ----------------------------------------
    ' Angle de rotation
    Public PlanchAngle(NTotMax) As Short
    ' Taux de bombé
    Public PlanchTaux(NTotMax) As Short

    ' --- Positionnement des vitrages -----------------------------------------------
    <VBFixedString(8)> Public Vitrage(NTotMax) As String


#End Region
#End Region

#Region "Variables administratives"

    ' --------Variables de type colonne ou ligne -------------
    Public NBorne(1) As Short        ' Nombre de bornes par cotes

    ' --- Mémorisation des bornes ----------------------------
    Public Present(NlMax, NhMax) As Short

    <VBFixedString(12)> Public DessinPerso(NTotMax) As String

    ''' <summary>
    ''' Reused as the buffer for every row record on both read and write. Fields keep their last
    ''' values between records and between calls.
    ''' </summary>
    Public DessinEnreg As TDessin = New TDessin
    Public DessinEnreg1 As DessinBase = New DessinBase

#End Region

#Region "Routines"

#Region "Dessin d'une flèche de cote"
    ' ----------------------------------
    ' Trace une flèche de cote à partir
    ' du point de pointe (PointeX,PointeY)
    ' selon l'orientation Orientation donnée
    ' en degrés
    '
    ' param G          --> Graphics de dessin
    ' param Stylo      --> Stylo de dessin
    ' param PointeX    --> Coordonnée X du point de pointe
    ' param PointeY    --> Coordonnée Y du point de pointe
    ' param Orientation--> Orientation de la flèche en degrés
    ' ----------------------------------
    Public Sub FlecheDeCote(ByRef G As System.Drawing.Graphics, ByRef Stylo As System.Drawing.Pen, _
                            ByVal PointeX As Short, ByVal PointeY As Short, _
                            ByVal Orientation As Short)
        Dim BaseX1 As Short
        Dim BaseX2 As Short
        Dim BaseY1 As Short
        Dim BaseY2 As Short
        Dim Angle As Single
        Dim AngleRd As Single
        ' This is half of the tip angle, from half the base over the side length. With
        ' BaseFlecheCotes 6 and LongFlecheCotes 6 the ratio is 0.5, so the sides open 30 degrees
        ' each way. The ratio must stay between -1 and 1 for an arcsine, and LongFlecheCotes must
        ' not be zero.
        Angle = d_mod_Geometrie.ASin(CSng(BaseFlecheCotes / 2 / LongFlecheCotes))
        AngleRd = CSng(Math.PI * Orientation / 180)

        ' The base corners lie LongFlecheCotes pixels from the tip in the Orientation direction,
        ' so Orientation points from the tip back to the base. At 0 the base is to the right; at
        ' 90 it is below, because screen Y grows downward. CShort throws if a corner falls outside
        ' the Short range.
        BaseX1 = CShort(PointeX + LongFlecheCotes * Math.Cos(AngleRd - Angle))
        BaseX2 = CShort(PointeX + LongFlecheCotes * Math.Cos(AngleRd + Angle))
        BaseY1 = CShort(PointeY - 1 + LongFlecheCotes * Math.Sin(AngleRd - Angle))
        BaseY2 = CShort(PointeY - 1 + LongFlecheCotes * Math.Sin(AngleRd + Angle))

        ' The pen is a shared object, so the caller's pen keeps this colour after the call.
        Stylo.Color = CouleurCotes

        ' The three lines give an unfilled triangle outline.
        G.DrawLine(Stylo, CInt(PointeX), CInt(PointeY), CInt(BaseX1), CInt(BaseY1))
        G.DrawLine(Stylo, CInt(BaseX1), CInt(BaseY1), CInt(BaseX2), CInt(BaseY2))
        G.DrawLine(Stylo, CInt(BaseX2), CInt(BaseY2), CInt(PointeX), CInt(PointeY))
    End Sub

#End Region

    ''' <summary>
    ''' Loads a drawing file of 96-byte random records. Record 1 is the header, and record i holds
    ''' index i - 2 of every per-row array.
    ''' </summary>
    Public Sub LitFichierDessin(ByVal NomFichier As String)

        ' Each record below fills an index only within that array's limit, so any index not
        ' reached keeps whatever these reset calls leave in it. The arrays must already be
        ' dimensioned; this method never resizes them.
        System.Array.Clear(Present, 0, Present.Length)
        ToEmptyIntTab(Haut, 0)
        ToEmptyIntTab(Hauteur, 0)
        ToEmptyIntTab(Gauche, 0)
        ToEmptyIntTab(Largeur, 0)
        ToEmptyIntTab(Contour, 0)
        ToEmptyIntTab(PositionHor, 0)
        ToEmptyIntTab(LargeurForme, 0)
        ToEmptyIntTab(HauteurForme, 0)
        ToEmptyIntTab(GenreOuvrant, 0)
        ToEmptyIntTab(CasSpeciaux, 0)
        ToEmptyIntTab(CroisNombreH, 0)
        ToEmptyIntTab(CroisNombreV, 0)
        System.Array.Clear(CroisFilH, 0, CroisFilH.Length)
        System.Array.Clear(CroisFilV, 0, CroisFilV.Length)
        ToEmptyIntTab(CroisAutorises, 0)
        ToEmptyIntTab(PlanchAngle, 0)
        ToEmptyIntTab(PlanchTaux, 0)
        ToEmptyStringTab(Vitrage, "")
        ToEmptyStringTab(DessinPerso, "")

        ' -------------------------------------------------------------------------------------------
        Dim NumFich As Short
        Dim NumEnreg As Short
        Dim TailleEnreg As Short

        NumFich = CShort(FreeFile())
        ' Must equal the record length used in EcritFichierDessin and be able to hold both
        ' DessinBase and TDessin, otherwise files written by one routine cannot be read by the
        ' other.
        TailleEnreg = 96
        FileOpen(NumFich, GtRepertoire & NomFichier, OpenMode.Random, , , TailleEnreg)
        Try

        ' Charge l'enregistrement 1 ====> infos diverses de dessin
        FileGet(NumFich, DessinEnreg1, 1)

        ' The header's record count drives the loop; with a value below 2 no row is read.
        NumEnreg = DessinEnreg1.NombreEnreg

        Nh = DessinEnreg1.Nh
        Nl = DessinEnreg1.Nl
        NTot = DessinEnreg1.NTot

        LargeurCroisillons = DessinEnreg1.EpaisseurPetitBois
        ' A stored thickness below 1 is read as 1.
        If LargeurCroisillons < 1 Then LargeurCroisillons = 1
        FauxCintre = DessinEnreg1.FauxCintre
        Volet = DessinEnreg1.Volet

        CroisTravHorFil = DessinEnreg1.CroisTravHorFil
        CroisTravVerFil = DessinEnreg1.CroisTravVerFil
        Maximum(0) = DessinEnreg1.MaximumL
        Maximum(1) = DessinEnreg1.MaximumH
        NombreCotes(0) = DessinEnreg1.NombreCotesL
        NombreCotes(1) = DessinEnreg1.NombreCotesH

        Priorite = DessinEnreg1.Priorite
        NBorne(0) = DessinEnreg1.NBorneL
        NBorne(1) = DessinEnreg1.NBorneH
        VueExterieure = DessinEnreg1.Exterieur

        ' Stored as a number; any nonzero value means visible.
        ChassisVELOXVisible = (DessinEnreg1.ChassisVELOXVisible <> 0)

        BattementLarge = DessinEnreg1.BattementLarge
        HauteurSol = DessinEnreg1.HauteurSol

        ' Boucle en récupération des infos

        Dim i As Short
        For i = 2 To NumEnreg
            FileGet(NumFich, DessinEnreg, i)

            ' Limits are inclusive upper indexes. Maximum, NombreCotes and NBorne give their last
            ' index, while NTot gives a count, hence NTot - 1.
            If i - 2 <= Maximum(0) Then
                Mesure(0, i - 2) = DessinEnreg.MesureL
                MesurePri(0, i - 2) = DessinEnreg.MesureLPri
            End If

            If i - 2 <= Maximum(1) Then
                Mesure(1, i - 2) = DessinEnreg.MesureH
                MesurePri(1, i - 2) = DessinEnreg.MesureHPri
            End If

            If i - 2 <= NTot - 1 Then
                ' Tests d'affectations
                Haut(i - 2) = DessinEnreg.Haut
                Hauteur(i - 2) = DessinEnreg.Hauteur
                Gauche(i - 2) = DessinEnreg.Gauche
                Largeur(i - 2) = DessinEnreg.Largeur
                Contour(i - 2) = DessinEnreg.Contour
                PositionHor(i - 2) = DessinEnreg.PositionHor

                LargeurForme(i - 2) = DessinEnreg.LargeurForme
                HauteurForme(i - 2) = DessinEnreg.HauteurForme
                GenreOuvrant(i - 2) = DessinEnreg.GenreOuvrant
                CasSpeciaux(i - 2) = DessinEnreg.CasSpeciaux


                CroisNombreH(i - 2) = DessinEnreg.CroisNombreH
                CroisNombreV(i - 2) = DessinEnreg.CroisNombreV
                CroisFilH(i - 2) = DessinEnreg.CroisFilH
                CroisFilV(i - 2) = DessinEnreg.CroisFilV
                ' Stored as a Short; any nonzero value means allowed.
                CroisAutorises(i - 2) = (DessinEnreg.CroisAutorises <> 0)

                PlanchAngle(i - 2) = DessinEnreg.PlanchAngle
                PlanchTaux(i - 2) = DessinEnreg.PlanchTaux
                Vitrage(i - 2) = DessinEnreg.Vitrage
                DessinPerso(i - 2) = DessinEnreg.DessinPerso
            End If

            If i - 2 <= NombreCotes(0) Then
                QuelleBorne(0, i - 2) = DessinEnreg.QuelleBorneL
            End If
            If i - 2 <= NombreCotes(1) Then
                QuelleBorne(1, i - 2) = DessinEnreg.QuelleBorneH
            End If

            ' Test 2
            If i - 2 <= NBorne(0) Then
                Borne(0, i - 2, 0) = DessinEnreg.BorneL0
                Borne(0, i - 2, 1) = DessinEnreg.BorneL1
                Borne(0, i - 2, 2) = DessinEnreg.BorneL2
                Borne(0, i - 2, 3) = DessinEnreg.BorneL3
                Borne(0, i - 2, 4) = DessinEnreg.BorneL4
            End If

            If i - 2 <= NBorne(1) Then
                Borne(1, i - 2, 0) = DessinEnreg.BorneH0
                Borne(1, i - 2, 1) = DessinEnreg.BorneH1
                Borne(1, i - 2, 2) = DessinEnreg.BorneH2
                Borne(1, i - 2, 3) = DessinEnreg.BorneH3
                Borne(1, i - 2, 4) = DessinEnreg.BorneH4
            End If
        Next i

        Finally
            FileClose(NumFich)
        End Try

        ' Both calls depend on the counts and bornes just loaded, so they must stay after the
        ' loop.
        RecalculeXCourant()
        CreateTxtCote()
    End Sub


#Region "Ecriture du fichier dessin"
    ' -------------------------------------------------------
    ' Ecriture d'un fichier dessin
    '
    '    Le fichier dessin contient pour chque enregistrement
    '   Les informations suivantes sauvergardées  par enregistrement
    '           - Hauteur de la menuiserie
    '           - Position gauche
    '           - Position haute
    '           - Largeur de la menuiserie
    '           - Mesure hauteur (codée sur 4 octets)
    '           - Mesure largeur (codée sur 4 octets)
    '           - Nombre de bornes haut + Position de la borne (codée sur 32 octets)
    '           - Nombre de bornes bas + Positions de la borne (codée sur 32 octets)
    '           - Nombre de bornes gauche + Positions de la borne (codée sur 32 octets)
    '           - Nombre de bornes droite + Positions de la borne (codée sur 32 octets)
    ' Les informations spéciales dessin
    '           - 5 octets pour info spéciales
    '                     0 :  Position horizontale (gauche, droite, milieu) par défaut gauche
    '                     1 :  Information spéciale :  non utilisée
    '                     2 :  Information spéciale :  non utilisée
    '                     3 :  Information spéciale :  non utilisée
    '           - Libéré
    '
    ' ----------------------------------------------
    Public Sub EcritFichierDessin(ByVal NomFichier As String)

        ' ============= référencement fichier
        If System.IO.File.Exists(GtRepertoire & NomFichier) Then
            ' The file is deleted first because opening an existing file in Random mode does not
            ' shorten it, so records beyond the new count would otherwise remain.
            System.IO.File.Delete(GtRepertoire & NomFichier)
        End If

        ' Constantes administratives
        Dim TailleEnreg As Short = 96
        Dim NumEnreg As Short
        Dim NumFich As Short = CShort(FreeFile())

        FileOpen(NumFich, GtRepertoire & NomFichier, OpenMode.Random, , , TailleEnreg)

        ' Préparation enregistrement de type dessin ( type parent)
        DessinEnreg1.Nh = Nh
        DessinEnreg1.Nl = Nl
        DessinEnreg1.NTot = NTot
        DessinEnreg1.CroisTravHorFil = CroisTravHorFil
        DessinEnreg1.CroisTravVerFil = CroisTravVerFil

        ' Bornes sur X et sur Y
        DessinEnreg1.MaximumL = Maximum(0)
        DessinEnreg1.MaximumH = Maximum(1)
        DessinEnreg1.NombreCotesL = NombreCotes(0)
        DessinEnreg1.NombreCotesH = NombreCotes(1)
        DessinEnreg1.Priorite = Priorite
        DessinEnreg1.NBorneL = NBorne(0)
        DessinEnreg1.NBorneH = NBorne(1)

        ' CByte throws an OverflowException when LargeurCroisillons is outside 0 to 255.
        DessinEnreg1.EpaisseurPetitBois = CByte(LargeurCroisillons)
        DessinEnreg1.FauxCintre = FauxCintre
        DessinEnreg1.Volet = Volet

        ' Calcul du nombre d'enregistrement à réécrire
        ' On compare
        NumEnreg = Maxi(Nl, Nh)
        NumEnreg = Maxi(NumEnreg, NTot)
        NumEnreg = Maxi(NumEnreg, Maximum(0) + 1)
        NumEnreg = Maxi(NumEnreg, Maximum(1) + 1)
        NumEnreg = Maxi(NumEnreg, NombreCotes(0) + 1)
        NumEnreg = Maxi(NumEnreg, NombreCotes(1) + 1)
        NumEnreg = Maxi(NumEnreg, NBorne(0) + 1)
        NumEnreg = Maxi(NumEnreg, NBorne(1) + 1)
        NumEnreg += 1

        DessinEnreg1.NombreEnreg = NumEnreg
        DessinEnreg1.Exterieur = VueExterieure
        ' CByte(True) gives 255; the reader treats any nonzero byte as True.
        DessinEnreg1.ChassisVELOXVisible = CByte(ChassisVELOXVisible)
        DessinEnreg1.BattementLarge = BattementLarge
        DessinEnreg1.HauteurSol = HauteurSol

        DessinEnreg1.Filler = String.Empty
        DessinEnreg1.Filler = New String("0"c, DessinEnreg1.Filler.Length)

        ' The header always goes to record 1; rows start at record 2.
        FilePut(NumFich, DessinEnreg1, 1)

        ' écriture des enregistrements dans le fichier dessin
        For i As Integer = 2 To NumEnreg
            ' The record buffer is reused, and a field is set only while its index is within that
            ' field's own limit. Past the limit it keeps the previous record's value. The reader
            ' applies the same inclusive limits, so these conditions must stay identical to those
            ' in LitFichierDessin.
            If (i - 2 <= Maximum(0)) Then
                DessinEnreg.MesureL = Mesure(0, i - 2)
                DessinEnreg.MesureLPri = MesurePri(0, i - 2)
            End If

            If (i - 2 <= Maximum(1)) Then
                DessinEnreg.MesureH = Mesure(1, i - 2)
                DessinEnreg.MesureHPri = MesurePri(1, i - 2)
            End If

            If (i - 2 <= NTot - 1) Then
                DessinEnreg.Haut = Haut(i - 2)
                DessinEnreg.Hauteur = Hauteur(i - 2)
                DessinEnreg.Gauche = Gauche(i - 2)
                DessinEnreg.Largeur = Largeur(i - 2)
                DessinEnreg.Contour = Contour(i - 2)
                DessinEnreg.PositionHor = PositionHor(i - 2)

                DessinEnreg.LargeurForme = LargeurForme(i - 2)
                DessinEnreg.HauteurForme = HauteurForme(i - 2)
                DessinEnreg.GenreOuvrant = GenreOuvrant(i - 2)
                DessinEnreg.CasSpeciaux = CasSpeciaux(i - 2)


                DessinEnreg.CroisNombreH = CroisNombreH(i - 2)
                DessinEnreg.CroisNombreV = CroisNombreV(i - 2)
                DessinEnreg.CroisFilH = CroisFilH(i - 2)
                DessinEnreg.CroisFilV = CroisFilV(i - 2)
                ' CShort(True) gives -1; the reader only tests for nonzero.
                DessinEnreg.CroisAutorises = CShort(CroisAutorises(i - 2))

                DessinEnreg.PlanchAngle = PlanchAngle(i - 2)
                DessinEnreg.PlanchTaux = PlanchTaux(i - 2)
                DessinEnreg.Vitrage = Vitrage(i - 2)
                DessinEnreg.DessinPerso = DessinPerso(i - 2)
            End If

            ' Bornes sur X et sur Y
            If i - 2 <= NombreCotes(0) Then
                DessinEnreg.QuelleBorneL = QuelleBorne(0, i - 2)

            End If

            If i - 2 <= NombreCotes(1) Then
                DessinEnreg.QuelleBorneH = QuelleBorne(1, i - 2)
            End If

            If i - 2 <= NBorne(0) Then
                DessinEnreg.BorneL0 = Borne(0, i - 2, 0)
                DessinEnreg.BorneL1 = Borne(0, i - 2, 1)
                DessinEnreg.BorneL2 = Borne(0, i - 2, 2)
                DessinEnreg.BorneL3 = Borne(0, i - 2, 3)
                DessinEnreg.BorneL4 = Borne(0, i - 2, 4)
            End If

            If i - 2 <= NBorne(1) Then
                DessinEnreg.BorneH0 = Borne(1, i - 2, 0)
                DessinEnreg.BorneH1 = Borne(1, i - 2, 1)
                DessinEnreg.BorneH2 = Borne(1, i - 2, 2)
                DessinEnreg.BorneH3 = Borne(1, i - 2, 3)
                DessinEnreg.BorneH4 = Borne(1, i - 2, 4)
            End If


            DessinEnreg.Filler = String.Empty
            DessinEnreg.Filler = New String("0"c, DessinEnreg.Filler.Length)

            FilePut(NumFich, DessinEnreg, i)
        Next i

        ' Autres informations à stocker.... dans FutureUtilisation...
        FileClose(NumFich)
    End Sub
#End Region

#Region "Calculs des positions textes de cotes"

    Public Sub ReDimAuto(ByRef TxtBox As TextBox)
        '  Dimension automatique de la zone TxtBox (largeur et hauteur), par rapport a sa propriété Font

        ' ------ 07/2013 Autre alternative de mesure s'appliquant en toutes circonstances 
        Dim tSize As SizeF
        Select Case Ge_Saisie_Imperiale
            Case d_mod_Imperial.dsiMesures.MetriqueEtCnv, d_mod_Imperial.dsiMesures.Metrique
                tSize = TextRenderer.MeasureText(Format(TxtBox.Text.Trim(), "0000"), TxtBox.Font)
            Case Else
                tSize = TextRenderer.MeasureText(TxtBox.Text.Trim(), TxtBox.Font)

        End Select
        ' The box takes the measured pixel size of its text, so it must be recalculated whenever
        ' the text or font changes.
        TxtBox.Size = tSize.ToSize()

    End Sub

    ' Position affichage Textbox pour modification des cotes
    ' ------- Créé le 03/11/2003
    ' ------ déplacé le 04/07/2013
    Public Sub CreateTxtCote(Optional bDepuisAffaire As Boolean = False)

        Dim i As Short

        If NombreCotes(0) > -1 Then
            ' The array gets NombreCotes + 2 slots, but only indexes 0 to NombreCotes are filled,
            ' so the last slot is left Nothing.
            ReDim GTxtCoteX(NombreCotes(0) + 1)
            For i = 0 To NombreCotes(0)
                GTxtCoteX(i) = New TextBox
                ' Boxes created from the job view are disabled and get no event handlers.
                If bDepuisAffaire Then
                    GTxtCoteX(i).Enabled = False
                Else
                    ' Handlers are bound to the TxtL methods of FrmMajDessin; the Y boxes use the
                    ' TxtH ones.
                    AddHandler GTxtCoteX(i).Click, New EventHandler(AddressOf FrmMajDessin.TxtL_Click)
                    AddHandler GTxtCoteX(i).DoubleClick, New EventHandler(AddressOf FrmMajDessin.TxtL_DoubleClick)
                    AddHandler GTxtCoteX(i).GotFocus, New EventHandler(AddressOf FrmMajDessin.TxtL_GotFocus)
                    AddHandler GTxtCoteX(i).KeyPress, New KeyPressEventHandler(AddressOf FrmMajDessin.TxtL_KeyPress)
                    AddHandler GTxtCoteX(i).KeyDown, New KeyEventHandler(AddressOf FrmMajDessin.TxtL_KeyDown)
                    AddHandler GTxtCoteX(i).TextChanged, New EventHandler(AddressOf FrmMajDessin.TxtL_ValueChanged)
                    AddHandler GTxtCoteX(i).LostFocus, New EventHandler(AddressOf FrmMajDessin.TxtL_LostFocus)
                End If
                InitTxtCote(GTxtCoteX(i), "X" & i, bDepuisAffaire)
            Next i
        Else
            ' With no width dimension (any value of -1 or below), two boxes, X0 and X1, are still
            ' created.
            ReDim GTxtCoteX(1)
            For i = 0 To 1
                GTxtCoteX(i) = New TextBox
                If bDepuisAffaire Then
                    GTxtCoteX(i).Enabled = False
                Else
                    AddHandler GTxtCoteX(i).Click, New EventHandler(AddressOf FrmMajDessin.TxtL_Click)
                    AddHandler GTxtCoteX(i).DoubleClick, New EventHandler(AddressOf FrmMajDessin.TxtL_DoubleClick)
                    AddHandler GTxtCoteX(i).GotFocus, New EventHandler(AddressOf FrmMajDessin.TxtL_GotFocus)
                    AddHandler GTxtCoteX(i).KeyPress, New KeyPressEventHandler(AddressOf FrmMajDessin.TxtL_KeyPress)
                    AddHandler GTxtCoteX(i).KeyDown, New KeyEventHandler(AddressOf FrmMajDessin.TxtL_KeyDown)
                    AddHandler GTxtCoteX(i).TextChanged, New EventHandler(AddressOf FrmMajDessin.TxtL_ValueChanged)
                    AddHandler GTxtCoteX(i).LostFocus, New EventHandler(AddressOf FrmMajDessin.TxtL_LostFocus)
                End If
                InitTxtCote(GTxtCoteX(i), "X" & i, bDepuisAffaire)

            Next i
        End If

        If NombreCotes(1) > -1 Then
            ReDim GTxtCoteY(NombreCotes(1) + 1)
            For i = 0 To NombreCotes(1)
                GTxtCoteY(i) = New TextBox
                If bDepuisAffaire Then
                    GTxtCoteY(i).Enabled = False
                Else
                    AddHandler GTxtCoteY(i).Click, New EventHandler(AddressOf FrmMajDessin.TxtH_Click)
                    AddHandler GTxtCoteY(i).DoubleClick, New EventHandler(AddressOf FrmMajDessin.TxtH_DoubleClick)
                    AddHandler GTxtCoteY(i).GotFocus, New EventHandler(AddressOf FrmMajDessin.TxtH_GotFocus)
                    AddHandler GTxtCoteY(i).KeyPress, New KeyPressEventHandler(AddressOf FrmMajDessin.TxtH_KeyPress)
                    AddHandler GTxtCoteY(i).KeyDown, New KeyEventHandler(AddressOf FrmMajDessin.TxtH_KeyDown)
                    AddHandler GTxtCoteY(i).TextChanged, New EventHandler(AddressOf FrmMajDessin.TxtH_ValueChanged)
                    AddHandler GTxtCoteY(i).LostFocus, New EventHandler(AddressOf FrmMajDessin.TxtH_LostFocus)
                End If
                InitTxtCote(GTxtCoteY(i), "Y" & i, bDepuisAffaire)
            Next i
        Else
            ReDim GTxtCoteY(1)
            For i = 0 To 1
                GTxtCoteY(i) = New TextBox
                If bDepuisAffaire Then
                    GTxtCoteY(i).Enabled = False
                Else
                    AddHandler GTxtCoteY(i).Click, New EventHandler(AddressOf FrmMajDessin.TxtH_Click)
                    AddHandler GTxtCoteY(i).DoubleClick, New EventHandler(AddressOf FrmMajDessin.TxtH_DoubleClick)
                    AddHandler GTxtCoteY(i).GotFocus, New EventHandler(AddressOf FrmMajDessin.TxtH_GotFocus)
                    AddHandler GTxtCoteY(i).KeyPress, New KeyPressEventHandler(AddressOf FrmMajDessin.TxtH_KeyPress)
                    AddHandler GTxtCoteY(i).KeyDown, New KeyEventHandler(AddressOf FrmMajDessin.TxtH_KeyDown)
                    AddHandler GTxtCoteY(i).TextChanged, New EventHandler(AddressOf FrmMajDessin.TxtH_ValueChanged)
                    AddHandler GTxtCoteY(i).LostFocus, New EventHandler(AddressOf FrmMajDessin.TxtH_LostFocus)
                End If
                InitTxtCote(GTxtCoteY(i), "Y" & i, bDepuisAffaire)

            Next i
        End If

    End Sub

    Private Sub InitTxtCote(ByRef TxtCote As TextBox, ByVal Name As String, Optional ByVal bDepuisAffaire As Boolean = False)

        TxtCote.Name = Name
        TxtCote.Visible = True
        TxtCote.AutoSize = True
        If Ge_Saisie_Imperiale = dsiMesures.Imperiale Or Ge_Saisie_Imperiale = dsiMesures.ImperialeEtCnv Then
            ' A literal 100 is used here, so this default only matches the metric one while
            ' GMinCote stays 100.
            TxtCote.Text = d_mod_Imperial.ImperialFromDecimal(100, Gs_Saisie_PrecisionDeMesure, Gb_Saisie_UniteDeMesureAvecPied)
        Else
            TxtCote.Text = CStr(GMinCote)
        End If
        TxtCote.BackColor = Color.White
        TxtCote.BorderStyle = BorderStyle.None
        TxtCote.TextAlign = HorizontalAlignment.Center
        If bDepuisAffaire Then
            ' Only job-view boxes get this font; the others keep the default TextBox font.
            TxtCote.Font = New Font("Arial", 8.25F)
        End If
        ' Sizing comes last because it measures the text and font set above.
        ReDimAuto(TxtCote)

    End Sub

    ' Recalcule l'index de la cote à modifier en fonction des bornes
    Public Sub RecalculeXCourant()
        Dim X As Short
        Dim CoteEnCours As Short
        Dim i As Short
        For i = 0 To 1
            X = 0
            If NombreCotes(i) >= 0 Then
                For CoteEnCours = 0 To NombreCotes(i)
                    If CoteEnCours > 0 Then
                        ' Counts the dimensions whose first borne value is less than the second
                        ' borne value of the previous dimension, meaning it starts before the
                        ' previous one ends. For bornes [0,500], [500,1000], [0,1000] only the
                        ' third qualifies, giving 1.
                        If Borne(i, QuelleBorne(i, CoteEnCours), 0) < Borne(i, QuelleBorne(i, CoteEnCours - 1), 1) Then
                            X = X + 1
                        End If
                    End If
                Next
            End If
            If i = 0 Then
                ' Axis 0 (widths) sets YCourant and axis 1 (heights) sets XCourant. A value of -1
                ' means the axis has no dimension.
                YCourant = X
                If NombreCotes(0) = -1 Then YCourant = -1
            Else
                XCourant = X
                If NombreCotes(1) = -1 Then XCourant = -1
            End If
        Next
    End Sub
#End Region

#End Region

End Module
