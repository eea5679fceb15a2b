Imports Velox4.g_mod_DBSystem
Imports System.Data
Imports System.Data.OleDb
Imports Velox4.DocumentVelox
Imports Stimulsoft.Report
Imports Stimulsoft.Report.Components
Imports Stimulsoft.Report.Dictionary
Imports Stimulsoft.Base.Drawing
Imports System.IO
Imports DataFunctions
Imports Easy.Splash
Imports System.Drawing.Printing
Imports System.Text.RegularExpressions
Imports TextFunctions
Imports Velox4.DF_Travail
Imports Velox4.dsiDATA
Imports Velox4.d_mod_Traductions
Imports Velox4.g_mod_VLX_VarSubs
Imports Velox4.d_mod_ListControl
Imports System.Linq

Module v_mod_Report
    ''' <summary>
    ''' Names of components inside the templates; GetComponentByName compares the whole string, so a
    ''' template using another name yields Nothing and the routine that needed it skips that step.
    ''' </summary>
    Public Const GtBandEntetePg1 As String = "EntetePg1"
    Public Const GtBandEntetePgNext As String = "EntetePgNext"
    Public Const GtBandPiedPg1 As String = "PiedPg1"
    Public Const GtBandPiedPgNext As String = "PiedPgNext"
    Public Const GtBandIntro As String = "IntroPg1"
    Public Const GtBandCorps As String = "CorpsRpt"
    Public Const GtBandResFin As String = "ResumeDeFin"
    Public Const GtSubRptEntetePg1 As String = "SubRptEntetePg1"
    Public Const GtSubRptEntetePgNext As String = "SubRptEntetePgNext"
    Public Const GtSubRptIntro As String = "SubRptIntro"
    Public Const GtSubRptResumeDebut As String = "SubRptResumeDebut"
    Public Const GtSubRptCorps As String = "SubRptCorps"
    Public Const GtSubRptResumeFin As String = "SubRptResumeFin"
    Public Const GtSubRptDessinAnx As String = "SubRptDessinFin"
    Public Const GtSubRptAttestation As String = "SubRptAttestation"
    Public Const GtSubRptPiedPg1 As String = "SubRptPiedPg1"
    Public Const GtSubRptPiedPgNext As String = "SubRptPiedPgNext"

    ''' <summary>
    ''' Position of a sub-report inside its root band's Components collection, passed as
    ''' oIndexSubRpt to GetTypeDeBloc and DisableComponents; 0 takes the first sub-report, while 1
    ''' or 2 pick later ones in the same root.
    ''' </summary>
    Public Const GoIndexSubRptEntetePg1 As Byte = 0
    Public Const GoIndexSubRptEntetePgNext As Byte = 0
    Public Const GoIndexSubRptPiedPg1 As Byte = 0
    Public Const GoIndexSubRptPiedPgNext As Byte = 0
    Public Const GoIndexSubRptIntro As Byte = 0
    Public Const GoIndexSubRptResDebut As Byte = 1
    Public Const GoIndexSubRptCorps As Byte = 0
    Public Const GoIndexSubRptResFin As Byte = 0
    Public Const GoIndexSubRptDessAnx As Byte = 1
    Public Const GoIndexSubRptAttest As Byte = 2
    ''' <summary>
    ''' Scratch font overwritten by each routine that calls GetFontByName; most routines copy only
    ''' its Style into a new font built from the requested name, while Cloture assigns it directly.
    ''' </summary>
    Private MFont As Font

    ''' <summary>
    ''' Per-section maps from an integer key to a string; this module never writes them, so they
    ''' hold whatever other code stores there.
    ''' </summary>
    Public GdicHeaderPg1 As Dictionary(Of Integer, String)
    Public GdicHeaderPgNext As Dictionary(Of Integer, String)
    Public GdicIntro As Dictionary(Of Integer, String)
    Public GdicResDebut As Dictionary(Of Integer, String)
    Public GdicCorps As Dictionary(Of Integer, String)
    Public GdicCloture As Dictionary(Of Integer, String)
    Public GdicDessAnx As Dictionary(Of Integer, String)
    Public GdicAttest As Dictionary(Of Integer, String)
    Public GdicFooterPg1 As Dictionary(Of Integer, String)
    Public GdicFooterPgNext As Dictionary(Of Integer, String)

    ''' <summary>
    ''' Set to True only while UnDessin runs DessinAvecCote or DessinSansCote, and reset to False
    ''' straight after.
    ''' </summary>
    Public GbDrawForDocument As Boolean
    ''' <summary>
    ''' Current user number; DocumentGetNewId multiplies it by Ml_IdPower to find where that user's
    ''' id block starts.
    ''' </summary>
    Private Mi_IdCurrentUser As Integer
    ''' <summary>
    ''' &amp;H100000 is 1,048,576 ids per user block: user 3 owns ids from 3,145,728 up to, but not
    ''' including, 4,194,304.
    ''' </summary>
    Private Const Ml_IdPower = &H100000

    ''' <summary>
    ''' Side flags with one bit each (top 1, left 2, right 4, bottom 8, all 15), laid out like the
    ''' sides of a Stimulsoft border. Corps adds four of them into one side set, which equals a
    ''' bitwise Or only while each side appears once; for example, Haut + Bas = 9 for top and
    ''' bottom.
    ''' </summary>
    Public Enum Bord As Short
        PasDeBord = 0
        Haut = 1
        Droite = 4
        Bas = 8
        Gauche = 2
        Partout = 15
    End Enum

    ''' <summary>
    ''' Reads the numeric suffix that links a band to its child components. Only the last two
    ''' characters are kept and non-digits are dropped, so "Entete12" gives "12", "Intro3" gives "3"
    ''' (from "o3"), and a name ending in two letters gives an empty string. A suffix of three or
    ''' more digits loses its leading digits.
    ''' </summary>
    Private Function GetBandIndex(ByVal MyBand As StiBand) As String
        Dim regex As New Regex("[^0-9]")
        Dim tName As String = Right(MyBand.Name, 2)
        tName = regex.Replace(tName, String.Empty)
        Return tName
    End Function

    ''' <summary>
    ''' Returns the next free id in the current user's block by reading the largest Id strictly
    ''' between the block bounds and adding one. For user 3 the bounds are 3,145,728 and 4,194,304:
    ''' if the largest Id there is 3,145,800 the result is 3,145,801, and with no rows the result is
    ''' 3,145,729, so the block's first value itself is never handed out.
    ''' </summary>
    Public Function DocumentGetNewId() As Integer
        Dim tbl, col, sql As String
        Dim cmd As OleDbCommand
        Dim obj As Object
        Dim res, maxi, mini As Integer
        tbl = "tbl_Documents"
        col = "Id"
        mini = Mi_IdCurrentUser * Ml_IdPower
        ' User &H7FF owns the last block: (2047 + 1) * 1,048,576 would exceed Integer.MaxValue, so
        ' the bound is built as mini - 1 + Ml_IdPower, which gives 2,147,483,647 with no
        ' intermediate overflow.
        If (Mi_IdCurrentUser = &H7FF) Then
            maxi = mini - 1
            maxi += Ml_IdPower
        Else
            maxi = (Mi_IdCurrentUser + 1) * Ml_IdPower
        End If
        ' Only fixed names and computed numbers are joined into the query text.
        sql = "SELECT MAX(" & col & ") AS Maximum FROM " &
        tbl
        sql = sql & " WHERE ((" & col & " > " & mini & ")"
        sql = sql & " AND (" & col & " < " & maxi & "))"
        cmd = New OleDbCommand(sql, GcnVelox)
        obj = cmd.ExecuteScalar
        cmd.Dispose()
        ' MAX over no matching rows comes back as DBNull, which leaves res at 0 so that the next
        ' line starts at the bottom of the block.
        If Not IsDBNull(obj) Then res = obj + 1
        If res = 0 Then res = mini + 1
        If res > maxi Then Stop
        DocumentGetNewId = res
    End Function

    ''' <summary>
    ''' Prints without a dialog, with tNewRptName as the report name during printing; the previous
    ''' name is restored afterwards. oNumCopie is ByRef, so a zero count is raised to 1 in the
    ''' caller's variable as well.
    ''' </summary>
    Public Sub PrintDoc(ByRef StiRapport As StiReport, ByRef oNumCopie As Byte, ByVal tPrinterName As String, tPrintFileName As String, ByVal tNewRptName As String)
        Dim StiPrinterSettings As New Drawing.Printing.PrinterSettings
        Dim tOldRptName As String = StiRapport.ReportName
        StiRapport.ReportName = tNewRptName
        ' For a Byte, Nothing means 0, so this line tests for a zero copy count.
        If oNumCopie = Nothing Then
            oNumCopie = 1
        End If
        ' A blank printer name keeps the printer that a new PrinterSettings starts with, which is
        ' the system default.
        If Not String.IsNullOrEmpty(tPrinterName) Then
            StiPrinterSettings.PrinterName = tPrinterName
        End If
        StiPrinterSettings.Copies = oNumCopie
        StiPrinterSettings.PrintFileName = tPrintFileName
        ' A failed print is attempted once more with the same settings; if the second attempt also
        ' throws, the exception leaves the method before the previous report name is restored.
        Try
            StiRapport.Print(False, StiPrinterSettings)
        Catch ex As Exception
            StiRapport.Print(False, StiPrinterSettings)
        End Try
        StiRapport.ReportName = tOldRptName

    End Sub

    ''' <summary>
    ''' Writes BordCheck into Bordure when the check state is True and BordUnCheck otherwise, e.g.
    ''' Bord.Haut versus Bord.PasDeBord for a top-side toggle.
    ''' </summary>
    Public Sub CheckBordure(ByVal bCtrlChk As Boolean, ByVal BordCheck As Bord, ByVal BordUnCheck As Bord, ByRef Bordure As Bord)
        If bCtrlChk Then
            Bordure = BordCheck
        Else
            Bordure = BordUnCheck
        End If
    End Sub

    ''' <summary>
    ''' Searches the loaded documents table for the name, ignoring case and outer spaces, so " Offer
    ''' A " matches "offer a"; on a match it shows a translated error and returns True. A matching
    ''' row whose stored name is empty counts as no match, because the result is tested with
    ''' IsNullOrEmpty.
    ''' </summary>
    Public Function tNomDocumentExiste(ByVal TxtNomDoc As String) As Boolean
        Dim tNom As String
        Dim bRes As Boolean = False
        tNom = (From row As Velox300.tbl_DocumentsRow In v_mod_DbVelox.GDataTableDocuments _
                    Where (row.tNomDocument.Trim.ToUpper.Equals(TxtNomDoc.Trim.ToUpper)) _
                    Select row.tNomDocument).FirstOrDefault()
        If Not String.IsNullOrEmpty(tNom) Then
            MessageBox.Show(d_TraduitTexte("Nom de Document deja Utilise"), "tNomDocumentExiste", MessageBoxButtons.OK, MessageBoxIcon.Error)
            bRes = True
        End If
        Return bRes
    End Function

    ''' <summary>
    ''' Lets the user pick an image and returns its bare file name, or an empty string on cancel.
    ''' With bCopyToDataImg the file is copied into the images folder unless it is already there;
    ''' without it, the dialog's SafeFileName is returned. The dialog passed in is disposed before
    ''' returning, so each call needs a new one.
    ''' </summary>
    Public Function SelectLogo(ByRef Ofd As OpenFileDialog, Optional ByVal bCopyToDataImg As Boolean = True) As String
        Dim tName As String = String.Empty
        Ofd.Title = d_TraduitTexte("Choisir un Fichier Image")
        Ofd.FileName = String.Empty
        Ofd.Filter = "Pictures(*.png;*.bmp;*.ico;*.rle;*.wmf;*.emf;*.gif;*.jpg)|*.png;*.bmp;*.ico;*.rle;*.wmf;*.emf;*.gif;*.jpg"
        Ofd.FilterIndex = 1
        Dim dlg As DialogResult = Ofd.ShowDialog
        If dlg = Windows.Forms.DialogResult.OK Then
            If bCopyToDataImg Then
                'Copy file to DataImg
                Dim FilInf As New System.IO.FileInfo(Ofd.FileName)
                ' DirectoryName has no trailing backslash, so one is added before the
                ' case-insensitive comparison with GtCheminImages, which the copy below also joins
                ' directly to the file name.
                If Not (FilInf.DirectoryName & "\").ToUpper.Equals(GtCheminImages.ToUpper) Then
                    Try
                        ' A same-named image is overwritten. A failed copy is reported and still returns the
                        ' name.
                        System.IO.File.Copy(Ofd.FileName, GtCheminImages & FilInf.Name, True)
                    Catch ex As Exception
                        MessageBox.Show(ex.Message, "SelectLogo", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End Try
                End If
                tName = FilInf.Name
            Else
                tName = Ofd.SafeFileName
            End If
        Else
            tName = String.Empty
        End If
        Ofd.Dispose()
        Return tName
    End Function


    ''' <summary>
    ''' Draws the current drawing with dimensions into Pic, then copies the result into a bitmap of
    ''' exactly the effective print size. GtEcranDOrigine is read first and written back at the end,
    ''' so any value the drawing calls leave there is discarded.
    ''' </summary>
    Private Sub DessinAvecCote(ByVal Row As DF_Travail.tbl_WorkLignesRow, ByRef Pic As PictureBox)
        Dim tEcran As String = v_mod_Dessin.GtEcranDOrigine

        v_mod_Dessin.DessinAvecCotes = True 'avec impression des cotes: larg et alt divFAx pas incluses
        v_mod_Dessin.RepartirHorsTout(Row.iDimension1, Row.iDimension2)
        v_mod_Dessin.AnalyseForme()
        v_mod_Dessin.Retrace(True, False, Pic, True, -1, True, FrmMajAffaires.AffTxtLargeur, FrmMajAffaires.AffTxtHauteur, True, True)
        ' When both effective sizes are non-zero, the image is drawn at the top-left of a bitmap
        ' whose size is the centimetre size times PixelsParCM. For 12 by 8 at 40 pixels per
        ' centimetre that is 480 by 320 pixels, and anything beyond is cut off. A zero size keeps
        ' the image that Retrace produced.
        If (v_mod_Dessin.ImprHMaxEffectif <> 0 And v_mod_Dessin.ImprLMaxEffectif <> 0) Then
            Dim bmp As New Bitmap(CInt(v_mod_Dessin.ImprLMaxEffectif * v_mod_Dessin.PixelsParCM), CInt(v_mod_Dessin.ImprHMaxEffectif * v_mod_Dessin.PixelsParCM))
            bmp.SetResolution(v_mod_Dessin.GResolution, v_mod_Dessin.GResolution)
            Dim g As Graphics = Graphics.FromImage(bmp)
            g.DrawImage(v_mod_Dessin.Img, 0, 0)
            g.Dispose()
            v_mod_Dessin.Img = bmp
        End If
        v_mod_Dessin.GtEcranDOrigine = tEcran

    End Sub

    ''' <summary>
    ''' Same steps as DessinAvecCote, but without dimension marks and without restoring
    ''' GtEcranDOrigine.
    ''' </summary>
    Private Sub DessinSansCote(ByVal Row As DF_Travail.tbl_WorkLignesRow, ByRef Pic As PictureBox)
        v_mod_Dessin.DessinAvecCotes = False 'sans impression des cotes et div FAx
        v_mod_Dessin.RepartirHorsTout(Row.iDimension1, Row.iDimension2)
        v_mod_Dessin.AnalyseForme()
        v_mod_Dessin.Retrace(True, False, Pic, True, -1, True, FrmMajAffaires.AffTxtLargeur, FrmMajAffaires.AffTxtHauteur, True, True)
        If (v_mod_Dessin.ImprHMaxEffectif <> 0 And v_mod_Dessin.ImprLMaxEffectif <> 0) Then
            Dim bmp As New Bitmap(CInt(v_mod_Dessin.ImprLMaxEffectif * v_mod_Dessin.PixelsParCM), CInt(v_mod_Dessin.ImprHMaxEffectif * v_mod_Dessin.PixelsParCM))
            bmp.SetResolution(v_mod_Dessin.GResolution, v_mod_Dessin.GResolution)
            Dim g As Graphics = Graphics.FromImage(bmp)
            g.DrawImage(v_mod_Dessin.Img, 0, 0)
            g.Dispose()
            v_mod_Dessin.Img = bmp
            ' When GbVisualBasic is set, the resized drawing is also saved as a PNG in the temp
            ' folder, named after the line's iNumero1, for example NewImg7.png.
            If GbVisualBasic Then v_mod_Dessin.Img.Save(GtCheminTmp & "NewImg" & Row.iNumero1 & ".png", System.Drawing.Imaging.ImageFormat.Png)
        End If
    End Sub

    ''' <summary>
    ''' Produces the bitmap for one work line. It returns Nothing when the row is absent, has no
    ''' stored drawing, the written file is missing, or either dimension is not positive. The stored
    ''' bytes go to the single file GtFichierVLX, which is then read back as the current drawing, so
    ''' calls for different lines must not overlap. The result is a clone, so drawing the next line
    ''' does not replace it.
    ''' </summary>
    Public Function UnDessin(Ligne As DF_Travail.tbl_WorkLignesRow, bCoteDessin As Boolean, sLargeurMax As Single, sHauteurMax As Single, iEchelleDessin As Short) As Bitmap

        ' If File exist: decrypt in binVLXtemp
        If dsiDATA.RecordExist(Ligne) Then
            If Not Ligne.IsbinVLXNull Then
                evralixCompression.v_BinToFile(Ligne.binVLX, v_mod_Divers.GtFichierVLX)

                ' The drawing settings are stored both in the G* globals and in the Impr* values;
                ' both sets are filled before the drawing file is read and drawn.
                GbDessinCote = bCoteDessin
                GsDessinLMax = sLargeurMax
                GsDessinHMax = sHauteurMax
                GiDessinEchelle = iEchelleDessin
                DessinAvecCotes = GbDessinCote   'avec impression des cotes et div FAx
                ImprLMax = GsDessinLMax
                ImprHMax = GsDessinHMax
                ImprEchelle = GiDessinEchelle
                ' The maximum size in centimetres becomes pixels narrowed to Short; for example,
                ' 15 cm at 40 pixels per centimetre gives 600, and a product above 32,767 throws
                ' an overflow.
                Dim sWidthPixelsMAX As Short = GsDessinLMax * v_mod_Dessin.PixelsParCM
                Dim sHeightPixelsMAX As Short = GsDessinHMax * v_mod_Dessin.PixelsParCM
                If System.IO.File.Exists(GtFichierVLX) Then
                    If (Ligne.iDimension1 > 0 And Ligne.iDimension2 > 0) Then
                        v_mod_Dessin.LitFichierDessin(v_mod_Divers.GtFichierVLX)

                        ' An off-screen PictureBox sized to that maximum is the drawing surface;
                        ' it is never shown.
                        Dim Pic As New System.Windows.Forms.PictureBox
                        Pic.Size = New System.Drawing.Size(sWidthPixelsMAX, sHeightPixelsMAX)
                        Pic.BackColor = Color.Transparent

                        GbDrawForDocument = True
                        If GbDessinCote Then
                            DessinAvecCote(Ligne, Pic)
                        Else
                            DessinSansCote(Ligne, Pic)
                        End If
                        GbDrawForDocument = False
                        Return v_mod_Dessin.Img.Clone
                    Else
                        Return Nothing 'cas des lignes non chiffrees, et autres comme les options
                    End If
                Else
                    Return Nothing
                End If
            Else
                Return Nothing
            End If
        Else
            Return Nothing
        End If
    End Function

    ''' <summary>
    ''' Loads tMrtFile into stiRapport and registers all the data the template needs; if the file is
    ''' missing, it only shows a translated message. The order is: translate line fields, attach
    ''' drawings to priced lines, fill the line and option tables and the included and non-included
    ''' group tables, choose the localization, then load, register, add the currency variables,
    ''' synchronize and translate the data source aliases. Errors from loading or registering are
    ''' shown, and the viewer is still zoomed.
    ''' </summary>
    Public Sub InitReport(ByRef stiRapport As StiReport, ByRef StiViewerCtrl As Stimulsoft.Report.Viewer.StiViewerControl, ByRef MDoc As Velox300.tbl_DocumentsRow, tMrtFile As String, oLangue As Byte, bCoteDessin As Boolean, sLargeurMax As Single, sHauteurMax As Single, iEchelleDessin As Short, Optional StiGS As StiGlobalGuiStyle = CType(9, StiGlobalGuiStyle), Optional bDesign As Boolean = False)
        Dim MySet As New DataSet(GtLignes)
        Dim MyTableL As New DataTable(GtLignes)
        Dim MyTableO As New DataTable(GtOptions)

        Dim MyTableLigneChiffree As List(Of DF_Travail.tbl_WorkLignesRow)
        Dim sVLV As List(Of DevisLigne)
        Dim sVLVOpt As List(Of DevisLigne)
        Dim MySetRG As New DataSet(GtRegroupements)
        Dim MyTableINCLUS As New DataTable(GtInclus)
        Dim MyTableNONINCLUS As New DataTable(GtNonInclus)
        Dim REGInclus As New clsRegroupement
        Dim REGNonInclus As New clsRegroupement
        Dim Iend, i As Short
        Dim tCurrencySymbol As String = ReadFlag("E_Documents_SigleDevise")
        ' Builds the format the template reads as CurrencyFormat: with symbol "EUR" it becomes
        ' "{0:0.00 EUR}", and with no symbol it is "{0:0.00}".
        Dim tCurrencyFormat As String = "{0:0.00"
        If tCurrencySymbol <> String.Empty Then
            tCurrencyFormat &= " " & tCurrencySymbol
        End If
        tCurrencyFormat &= "}"

        If System.IO.File.Exists(tMrtFile) Then
            FrmMajAffaires.InitPrint()
            d_DebutAttente(False)
            InitColonnes(MyTableL)
            InitColonnes(MyTableO)
            With FrmMajAffaires.Gdevis
                ' Drawing settings are copied onto the project object that is registered further
                ' down, so the template can read them.
                .Affaire.ScaleDrawing = iEchelleDessin
                .Affaire.DimensionalDrawing = bCoteDessin
                .Affaire.MaxWidth = sLargeurMax
                .Affaire.MaxHeight = sHauteurMax
                'Ajout de la traduction des lignes
                For Iend = 0 To .Lignes.Count - 1
                    ' Each line's colour, range, material, comment and name are looked up in the
                    ' chosen language. The name is looked up by Reference under category 2, and
                    ' each call also receives the line's own value.
                    .Lignes(Iend).TranslatedColour = g_mod_DbTrad.trad_LireTraduction(.Lignes(Iend).Colour, 1, oLangue, .Lignes(Iend).Colour)
                    .Lignes(Iend).TranslatedRange = g_mod_DbTrad.trad_LireTraduction(.Lignes(Iend).Range, 1, oLangue, .Lignes(Iend).Range)
                    .Lignes(Iend).TranslatedMaterial = g_mod_DbTrad.trad_LireTraduction(.Lignes(Iend).Material, 1, oLangue, .Lignes(Iend).Material)
                    .Lignes(Iend).TranslatedComment = g_mod_DbTrad.trad_LireTraduction(.Lignes(Iend).Comment, 1, oLangue, .Lignes(Iend).Comment)
                    .Lignes(Iend).TranslatedName = g_mod_DbTrad.trad_LireTraduction(.Lignes(Iend).Reference, 2, oLangue, .Lignes(Iend).Name)
                Next

            End With

            ' Work lines with iNumero2 = 0, ordered by iNumero1, are paired by position with the
            ' Gdevis lines that have no option number and a positive project pointer, ordered by
            ' LineNumber. The i-th drawing goes to the i-th line, so both lists must be in the
            ' same order, and a shorter sVLV raises an index error.
            MyTableLigneChiffree = v_mod_DbWork.DataTableWorkLignes.AsEnumerable.Where(Function(Wl) Wl.iNumero2 = 0).OrderBy(Function(Wl) Wl.iNumero1).Select(Function(Wl) Wl).ToList

            sVLV = FrmMajAffaires.Gdevis.Lignes.Where(Function(Ligne) Ligne.OptionNumber = 0 And Ligne.ProjectNumberPointer > 0).OrderBy(Function(Ligne) Ligne.LineNumber).Select(Function(Ligne) Ligne).ToList
            For i = 0 To MyTableLigneChiffree.Count - 1
                sVLV(i).Drawing = UnDessin(MyTableLigneChiffree(i), bCoteDessin, sLargeurMax, sHauteurMax, iEchelleDessin)
            Next
            GlNumeroAffaire = v_mod_DbVelox.Gaffaire.lNumero
            With FrmMajAffaires.Gdevis
                SelectionneVariable("0", .Lignes)
            End With

            ' Drawings are assigned before FillColonnes copies the lines into the table, so the
            ' table rows already hold them.
            FillColonnes(MyTableL, sVLV)
            ' Option lines, those with a non-zero OptionNumber, are ordered by that number and
            ' receive no drawing.
            sVLVOpt = FrmMajAffaires.Gdevis.Lignes.Where(Function(Opt) Opt.OptionNumber <> 0).OrderBy(Function(Opt) Opt.OptionNumber).Select(Function(Opt) Opt).ToList
            FillColonnes(MyTableO, sVLVOpt)
            MySet.Tables.Add(MyTableL)
            MySet.Tables.Add(MyTableO)
            LireCouleursDefinies()

            InitColonnesRegInclus(MyTableINCLUS)
            InitColonnesRegNonInclus(MyTableNONINCLUS)
            ' Both group tables share the same labels; the included one takes the cumulated gross
            ' and net totals, the non-included one the non-cumulated lists, each copied with
            ' ToList.
            REGInclus.tLibelleGrp = v_mod_DiversPrix.groupeLIBELLE.ToList
            REGInclus.sBrutCumuleGrp = v_mod_DiversPrix.groupeCumuleBRUT.ToList
            REGInclus.sNetCumuleGrp = v_mod_DiversPrix.groupeCumuleNET.ToList
            FillColonnesRegInclus(MyTableINCLUS, REGInclus)
            REGNonInclus.tLibelleGrp = v_mod_DiversPrix.groupeLIBELLE.ToList
            REGNonInclus.sBrutCumuleGrp = v_mod_DiversPrix.groupenoncumuleBRUT.ToList
            REGNonInclus.sNetCumuleGrp = v_mod_DiversPrix.groupenoncumuleNET.ToList
            FillColonnesRegNonInclus(MyTableNONINCLUS, REGNonInclus)
            MySetRG.Tables.Add(MyTableINCLUS)
            MySetRG.Tables.Add(MyTableNONINCLUS)
            ' The GUI style and localization are process-wide settings, so they apply to every
            ' report and viewer opened afterwards.
            Stimulsoft.Report.StiOptions.Windows.GlobalGuiStyle = StiGS

            ' The default localization is loaded first, then a file from the Localization folder
            ' next to the executable. Both Spanish variants use ES.xml, both Dutch variants use
            ' NL.xml, and any other screen language uses FR.xml.
            Stimulsoft.Report.StiConfig.LoadDefaultLocalization()

            Select Case GoLangueEcran
                Case Go_Langue.RUSSE
                    Stimulsoft.Report.StiConfig.LoadLocalization(GtCheminEXE & "Localization\RU.xml")

                Case Go_Langue.TURQUE
                    Stimulsoft.Report.StiConfig.LoadLocalization(GtCheminEXE & "Localization\TR.xml")

                Case Go_Langue.ENG_GBR
                    Stimulsoft.Report.StiConfig.LoadLocalization(GtCheminEXE & "Localization\EN.xml")

                Case Go_Langue.DEU_DEU
                    Stimulsoft.Report.StiConfig.LoadLocalization(GtCheminEXE & "Localization\DE.xml")

                Case Go_Langue.ESP_ESP, Go_Langue.ESP_CAT
                    Stimulsoft.Report.StiConfig.LoadLocalization(GtCheminEXE & "Localization\ES.xml")

                Case Go_Langue.NDL_BEL, Go_Langue.NDL_NDL
                    Stimulsoft.Report.StiConfig.LoadLocalization(GtCheminEXE & "Localization\NL.xml")
                Case Else
                    Stimulsoft.Report.StiConfig.LoadLocalization(GtCheminEXE & "Localization\FR.xml")
            End Select
            ' The client title is translated before the client object is registered below.
            With FrmMajAffaires.Gdevis
                    .Client.TranslatedTitle = g_mod_DbTrad.trad_LireTraduction(.Client.Title, 1, oLangue, .Client.Title)
                End With
            Try
                ' Loading replaces the report's template, so registration and variables must
                ' follow it. Synchronize then creates data sources from the registered data, so
                ' the loop below can rename their aliases.
                stiRapport.Load(tMrtFile)

                stiRapport.RegData(GtClient, FrmMajAffaires.Gdevis.Client)
                stiRapport.RegData(GtAffaire, FrmMajAffaires.Gdevis.Affaire)
                stiRapport.RegData(MySet)
                stiRapport.RegData(MySetRG)
                ' Currency format and symbol become report variables, so expressions in the
                ' template can use them.
                stiRapport.Dictionary.Variables.Add(New StiVariable("Velox", "CurrencyFormat", GetType(String), tCurrencyFormat, True))
                stiRapport.Dictionary.Variables.Add(New StiVariable("Velox", "CurrencySymbol", GetType(String), tCurrencySymbol, True))

                stiRapport.Dictionary.Synchronize()
                Dim tSet As StiDataSourcesCollection = stiRapport.Dictionary.DataSources
                For Each Sdt As StiDataTableSource In tSet
                    TraduitAlias(Sdt)
                Next
                ' The designer opens only on request and after registration, so it shows the same
                ' data sources.
                If bDesign Then
                    stiRapport.Design()
                End If
            Catch ex As Exception
                MessageBox.Show(ex.Message, "InitReport", MessageBoxButtons.OK, MessageBoxIcon.Error)

            End Try

            ' The viewer is optional; when one is given, it is set to show a whole page.
            If StiViewerCtrl IsNot Nothing Then
                StiViewerCtrl.SetZoomOnePage()
            End If
            d_FinAttente()
        Else
            MessageBox.Show(d_TraduitTexte("FichierExistePlus"), "InitReport", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

    ''' <summary>
    ''' Without a combo, returns one "#n;n|" entry per value from IdMin to IdMax; for example, 1 to
    ''' 3 gives "#1;1|#2;2|#3;3|". With a combo, it refills the combo with the same values, selects
    ''' the first and returns an empty string. If IdMin is greater than IdMax, nothing is added.
    ''' </summary>
    Public Function SetIdLangue(ByVal IdMin As Integer, ByVal IdMax As Integer, ByRef Cbo As Infragistics.Win.UltraWinEditors.UltraComboEditor) As String
        Dim tStr As String = String.Empty
        If Cbo Is Nothing Then
            'Ajout Entrees
            While IdMin <= IdMax
                tStr &= "#" & IdMin & ";" & IdMin & "|"
                IdMin += 1
            End While
        Else
            Cbo.ValueList.ValueListItems.Clear()
            'Ajout Entrees
            While IdMin <= IdMax
                Cbo.ValueList.ValueListItems.Add(IdMin, IdMin)
                IdMin += 1
            End While
            Cbo.SelectedIndex = 0
        End If
        Return tStr
    End Function

    ''' <summary>
    ''' Lists installed font families after a translated default entry. Without a combo, the string
    ''' holds the default entry and every family, each followed by "|". With a combo, the combo
    ''' receives the same entries and its text is set to Arial, while the returned string holds only
    ''' the default entry.
    ''' </summary>
    Public Function GetSystemFont(ByRef Cbo As Infragistics.Win.UltraWinEditors.UltraComboEditor) As String
        Dim tStr As String = d_TraduitTexte("Defaut") & "|"
        Dim tFnt As New System.Drawing.Text.InstalledFontCollection
        Dim aFmily As FontFamily() = tFnt.Families
        If Cbo Is Nothing Then
            For Each kFmily As FontFamily In aFmily
                tStr &= kFmily.Name & "|"
            Next
        Else
            Cbo.ValueList.ValueListItems.Clear()
            Cbo.ValueList.ValueListItems.Add(d_TraduitTexte("Defaut"))
            For Each kFmily As FontFamily In aFmily
                Cbo.ValueList.ValueListItems.Add(kFmily.Name)
            Next
            Cbo.Text = "Arial"
        End If
        Return tStr
    End Function

    ''' <summary>
    ''' Lists the numbered bands of the sub-report at oIndexSubRpt under the component tNomPage. A
    ''' band's key is the last character of its name when that is a digit, so "Entete12" gives 2,
    ''' whereas GetBandIndex would give 12; the first band for each key wins. DicTypeRpt maps each
    ''' key to a band name. Without a combo, DicTypeEvralix gets translated captions and the result
    ''' is built from it; with a combo, the captions go into the combo and the result is empty.
    ''' </summary>
    Public Function GetTypeDeBloc(ByVal tNomPage As String, ByVal oIndexSubRpt As Byte, ByRef stiRapport As StiReport, ByRef Cbo As Infragistics.Win.UltraWinEditors.UltraComboEditor, ByRef DicTypeEvralix As Dictionary(Of Integer, String), ByRef DicTypeRpt As Dictionary(Of Integer, String)) As String
        Dim tType As String
        Dim stiPage As StiPage
        Dim tStr As String = String.Empty
        Dim SubRpt As StiSubReport = Nothing
        ' Created before any check, so the caller gets an empty map even when the root or
        ' sub-report is missing.
        DicTypeRpt = New Dictionary(Of Integer, String)
        Dim RootBand As StiBand = stiRapport.GetComponentByName(tNomPage)
        If RootBand IsNot Nothing Then
            ' An index past the last component leaves SubRpt as Nothing, and nothing is listed.
            If oIndexSubRpt >= 0 And oIndexSubRpt <= RootBand.Components.Count - 1 Then SubRpt = RootBand.Components(oIndexSubRpt)

            If SubRpt IsNot Nothing Then
                If Cbo Is Nothing Then
                    'Ajout Entrees
                    If DicTypeEvralix Is Nothing Then
                        DicTypeEvralix = New Dictionary(Of Integer, String)
                    Else
                        DicTypeEvralix.Clear()
                    End If
                    stiPage = SubRpt.SubReportPage
                    If stiPage IsNot Nothing Then
                        For Each itStiEntete As StiBand In stiPage.Components.OfType(Of StiBand)()
                            tType = itStiEntete.Name.Substring(itStiEntete.Name.Length - 1)
                            If IsNumeric(tType) Then
                                If DicTypeEvralix.ContainsKey(CInt(tType)) Then
                                Else
                                    ' The caption is the translation of the report name and the
                                    ' band name joined by a dot.
                                    DicTypeEvralix.Add(CInt(tType), d_TraduitTexte(stiRapport.ReportName & "." & itStiEntete.Name))
                                End If
                                If DicTypeRpt.ContainsKey(CInt(tType)) Then
                                Else
                                    DicTypeRpt.Add(CInt(tType), itStiEntete.Name)
                                End If
                                ' In system templates each listed band is disabled here, so a band
                                ' routine must enable the chosen band afterwards.
                                If stiRapport.ReportFile.ToUpper.Contains(GtCheminSystemReports.ToUpper) Then
                                    itStiEntete.Enabled = False
                                End If
                            End If
                        Next
                    End If

                Else
                    If Cbo IsNot Nothing Then
                        Cbo.ValueList.ValueListItems.Clear()
                        stiPage = SubRpt.SubReportPage
                        If stiPage IsNot Nothing Then
                            For Each itStiBand As StiBand In stiPage.Components.OfType(Of StiBand)()
                                tType = itStiBand.Name.Substring(itStiBand.Name.Length - 1)
                                If IsNumeric(tType) Then
                                    If Not Cbo.ValueList.ValueListItems.Contains(tType) Then
                                        Cbo.ValueList.ValueListItems.Add(tType, d_TraduitTexte(stiRapport.ReportName & "." & itStiBand.Name))
                                    End If
                                    If DicTypeRpt.ContainsKey(CInt(tType)) Then
                                    Else
                                        DicTypeRpt.Add(CInt(tType), itStiBand.Name)
                                    End If
                                    If stiRapport.ReportFile.ToUpper.Contains(GtCheminSystemReports.ToUpper) Then
                                        itStiBand.Enabled = False
                                    End If
                                End If
                            Next
                        End If
                        Cbo.SelectedIndex = 0
                    End If
                End If
            End If
        End If


        ' ToCboString builds the string from DicTypeEvralix; the other branches return an empty
        ' string.
        If Cbo Is Nothing Then
            If DicTypeEvralix IsNot Nothing Then
                Return ToCboString(DicTypeEvralix, True, -1)
            Else
                Return String.Empty
            End If
        Else
            Return String.Empty
        End If
    End Function

    ''' <summary>
    ''' The caller gives margins as top, right, bottom, left, while StiMargins takes left, right,
    ''' top, bottom, hence the reordering. Only the first page is changed, and DockToContainer is
    ''' then called on it.
    ''' </summary>
    Public Sub SetMarges(ByRef StiRapport As StiReport, ByVal MargeH As Single, ByVal MargeD As Single, ByVal MargeB As Single, ByVal MargeG As Single)
        If StiRapport.Pages.Count > 0 Then
            StiRapport.Pages(0).Margins = New StiMargins(MargeG, MargeD, MargeH, MargeB)
            StiRapport.Pages(0).DockToContainer()
        End If
    End Sub

    ''' <summary>
    ''' Disables every currently enabled band in the page of the sub-report at oIndexSubRpt under
    ''' the named root. An index past the end is caught and changes nothing; its message is shown
    ''' only when GbVisualBasic is set.
    ''' </summary>
    Public Sub DisableComponents(ByRef StiRapport As StiReport, ByVal oIndexSubRpt As Byte, ByVal tRootComponentName As String)
        Dim RootBand As StiBand = StiRapport.GetComponentByName(tRootComponentName)
        Dim SubRpt As StiSubReport = Nothing
        Dim ListBandes As List(Of StiBand) = Nothing
        If RootBand IsNot Nothing Then
            Try
                SubRpt = RootBand.Components(oIndexSubRpt)
            Catch ex As ArgumentOutOfRangeException
                If GbVisualBasic Then MessageBox.Show(ex.Message, "DisableComponents()", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
            If SubRpt IsNot Nothing Then
                ListBandes = (From Entete As StiBand In SubRpt.SubReportPage.Components.OfType(Of StiBand)() Where Entete.Enabled Select Entete).ToList()
                For Each itStiEntete As StiBand In ListBandes
                    itStiEntete.Enabled = False
                Next
            End If
        End If
    End Sub

    ''' <summary>
    ''' Returns Nothing instead of throwing when a font with this name, size and style cannot be
    ''' created, for example when the family lacks that style.
    ''' </summary>
    Private Function InitFont(ByVal tFontName As String, ByVal sSize As Single, ByVal FStyle As FontStyle) As Font
        Dim resFont As Font = Nothing
        Try
            resFont = New Font(tFontName, sSize, FStyle)
        Catch ex As Exception

        End Try
        Return resFont
    End Function

    ''' <summary>
    ''' Tries regular, bold, italic, bold italic, strikeout and underline in that order, and returns
    ''' the first font that can be created, or Nothing. A family that offers only bold therefore
    ''' yields a Bold font, and callers copy that style so text uses a style the family has. Callers
    ''' read MFont.Style directly, so a Nothing result throws there.
    ''' </summary>
    Public Function GetFontByName(ByVal tFontName As String, Optional ByVal sSize As Single = 12) As Font
        Dim resFont As Font = Nothing
        Dim tbFontStyle As FontStyle() = {FontStyle.Regular,
                                          FontStyle.Bold,
                                          FontStyle.Italic,
                                          FontStyle.Italic Or FontStyle.Bold,
                                          FontStyle.Strikeout,
                                          FontStyle.Underline}

        For Io As Byte = 0 To tbFontStyle.Length - 1
            resFont = InitFont(tFontName, sSize, tbFontStyle(Io))
            If resFont IsNot Nothing Then
                Exit For
            End If
        Next
        Return resFont
    End Function


    ''' <summary>
    ''' Works in two directions: a blank tTxt (Nothing or whitespace only) keeps the template's text
    ''' and copies it back into tTxt; any other tTxt replaces the template's text. A missing
    ''' component leaves everything unchanged.
    ''' </summary>
    Private Sub TraiterEmptyTXT(ByRef stiTxt As StiText, ByRef tTxt As String)
        If stiTxt IsNot Nothing Then
            If String.IsNullOrEmpty(tTxt) Then tTxt = String.Empty
            If String.IsNullOrEmpty(tTxt.Trim) Then
                tTxt = stiTxt.Text
            Else
                stiTxt.Text = tTxt
            End If
        End If
    End Sub

    ''' <summary>
    ''' Fills the first-page header band tEnteteName, in system templates only. Name, address, phone
    ''' and fax, e-mail and site, and logo go into children named with the band's numeric suffix;
    ''' for example, suffix 2 looks for "stiTxtNom2". A missing child is skipped. Each text keeps
    ''' its template size and takes tFont in a style GetFontByName finds for it.
    ''' </summary>
    Public Sub EntetePg1(ByRef StiRapport As StiReport, ByVal oIndexSubRpt As Byte,
                         ByVal tRootComponentName As String,
                         ByVal tEnteteName As String,
                         ByVal tFont As String,
                         ByVal tNomSoc As String,
                         ByVal tAdrSoc As String,
                         ByVal tCodePostalSoc As String,
                         ByVal tLocalite As String,
                         ByVal tTelSoc As String,
                         ByVal tFaxSoc As String,
                         ByVal tEmailSoc As String,
                         ByVal tSite As String,
                         ByVal tLogo As String,
                         ByVal bBordOk As Boolean, Optional ByVal bDisableBand As Boolean = True)

        If StiRapport.ReportFile.ToUpper.Contains(GtCheminSystemReports.ToUpper) Then
            Dim EnteteBand As StiPageHeaderBand = StiRapport.GetComponentByName(tEnteteName)
            Dim sTxtNomSoc As StiText
            Dim sTxtRueSoc As StiText
            Dim sTxtTel As StiText
            Dim sTxtLogo As StiImage
            Dim stTxtSite As StiText
            Dim tTxt As String
            Dim tNumEntete As String
            Dim PgFrom As StiPage

            If EnteteBand IsNot Nothing Then
                'A chaque appelle, On Desactive toutes les bandes de l'entete N°1
                If bDisableBand Then
                    DisableComponents(StiRapport, oIndexSubRpt, tRootComponentName)
                Else
                    ' Without disabling, the disabled bands other than this one are removed from
                    ' the component named by GtSubRptEntetePg1, which removes the bands that
                    ' GetTypeDeBloc switched off.
                    PgFrom = StiRapport.GetComponentByName(GtSubRptEntetePg1)
                    If PgFrom IsNot Nothing Then
                        DeleteAllBandsExcept(PgFrom.Components, tEnteteName)
                    End If
                End If
                ' The band's numeric suffix selects its children, whose names carry the same
                ' suffix.
                tNumEntete = GetBandIndex(EnteteBand)
                sTxtNomSoc = EnteteBand.GetComponents("stiTxtNom" & tNumEntete)
                sTxtRueSoc = EnteteBand.GetComponents("stiTxtRue" & tNumEntete)
                sTxtTel = EnteteBand.GetComponents("stiTxtTelFax" & tNumEntete)
                sTxtLogo = EnteteBand.GetComponents("stiImgLogo" & tNumEntete)
                stTxtSite = EnteteBand.GetComponents("stiTxtWeb" & tNumEntete)

                If sTxtNomSoc IsNot Nothing Then
                    MFont = GetFontByName(tFont, sTxtNomSoc.Font.Size)
                    sTxtNomSoc.Font = New System.Drawing.Font(tFont, sTxtNomSoc.Font.Size, MFont.Style)
                    TraiterEmptyTXT(sTxtNomSoc, tNomSoc)
                End If

                If sTxtRueSoc IsNot Nothing Then
                    MFont = GetFontByName(tFont, sTxtRueSoc.Font.Size)
                    sTxtRueSoc.Font = New System.Drawing.Font(tFont, sTxtRueSoc.Font.Size, MFont.Style)
                    ' The address is street, line break, postal code, a space and locality. When
                    ' all three are empty, only whitespace remains, which Trim removes, so the
                    ' template's text is kept.
                    tTxt = tAdrSoc & vbNewLine & tCodePostalSoc & " " & tLocalite
                    TraiterEmptyTXT(sTxtRueSoc, tTxt)
                End If

                If sTxtTel IsNot Nothing Then
                    MFont = GetFontByName(tFont, sTxtTel.Font.Size)
                    sTxtTel.Font = New System.Drawing.Font(tFont, sTxtTel.Font.Size, MFont.Style)
                    tTxt = tTelSoc & vbNewLine & tFaxSoc
                    TraiterEmptyTXT(sTxtTel, tTxt)
                End If

                If stTxtSite IsNot Nothing Then
                    MFont = GetFontByName(tFont, stTxtSite.Font.Size)

                    stTxtSite.Font = New System.Drawing.Font(tFont, stTxtSite.Font.Size, MFont.Style)
                    tTxt = tEmailSoc & vbNewLine & tSite
                    TraiterEmptyTXT(stTxtSite, tTxt)
                End If


                If sTxtLogo IsNot Nothing Then
                    If File.Exists(GtCheminImages & tLogo) Then
                        ' The logo is read into memory and decoded from a MemoryStream, so the
                        ' image file itself is not held open.
                        sTxtLogo.Image = System.Drawing.Image.FromStream(New MemoryStream(File.ReadAllBytes(GtCheminImages & tLogo)))
                    End If
                End If
                ' A ticked border draws a 1-wide black line along the band's bottom; otherwise the
                ' border is reset to an empty one.
                If bBordOk Then
                    EnteteBand.Border = New StiBorder(StiBorderSides.Bottom, Color.Black, 1, StiPenStyle.Solid)
                Else
                    EnteteBand.Border = New StiBorder()
                End If
                ' The band is enabled only when it has components; after the disabling above, it
                ' is the only band this call enables.
                EnteteBand.Enabled = EnteteBand.Components.Count > 0

            End If
        End If
    End Sub

    ''' <summary>
    ''' Fills the next-page header tEnteteName of a system template with free rich text in the child
    ''' "stiRichEnteteLibre" plus the band suffix; a blank tTxtRTF keeps the template's RTF.
    ''' Disabling or removing bands, the border and enabling follow the same rules as EntetePg1,
    ''' with GtSubRptEntetePgNext as the component cleaned.
    ''' </summary>
    Public Sub EntetePgNext(ByRef StiRapport As StiReport, ByVal oIndexSubRpt As Byte, ByVal tRootComponentName As String, ByVal tEnteteName As String, ByVal tTxtRTF As String, ByVal bBordOk As Boolean, Optional ByVal bDisableBand As Boolean = True)
        If StiRapport.ReportFile.ToUpper.Contains(GtCheminSystemReports.ToUpper) Then
            Dim EnteteBand As StiPageHeaderBand = StiRapport.GetComponentByName(tEnteteName)
            Dim tRichTxtEntLibre As StiRichText

            Dim tNumEntete As String
            Dim PgFrom As StiPage

            If EnteteBand IsNot Nothing Then
                'A chaque appel, On Desactive toutes les bandes de l'entete NEXT
                If bDisableBand Then
                    Call DisableComponents(StiRapport, oIndexSubRpt, tRootComponentName)
                Else
                    PgFrom = StiRapport.GetComponentByName(GtSubRptEntetePgNext)
                    If PgFrom IsNot Nothing Then
                        DeleteAllBandsExcept(PgFrom.Components, tEnteteName)
                    End If
                End If
                tNumEntete = GetBandIndex(EnteteBand)
                tRichTxtEntLibre = EnteteBand.GetComponents("stiRichEnteteLibre" & tNumEntete)

                ' Text Libre
                TraiterEmptyRTF(tRichTxtEntLibre, tTxtRTF)

                If bBordOk Then
                    EnteteBand.Border = New StiBorder(StiBorderSides.Bottom, Color.Black, 1, StiPenStyle.Solid)
                Else
                    EnteteBand.Border = New StiBorder()
                End If
                EnteteBand.Enabled = EnteteBand.Components.Count > 0
            End If
        End If

    End Sub

    ''' <summary>
    ''' Rich-text counterpart of TraiterEmptyTXT: a blank tTxtRTF keeps the template's RtfText and
    ''' copies it back, and anything else replaces it. A string that holds only RTF markup is not
    ''' blank, so it replaces the template text.
    ''' </summary>
    Private Sub TraiterEmptyRTF(ByRef tRichTxt As StiRichText, ByRef tTxtRTF As String)
        If tRichTxt IsNot Nothing Then
            If String.IsNullOrEmpty(tTxtRTF) Then tTxtRTF = String.Empty
            If String.IsNullOrEmpty(tTxtRTF.Trim) Then
                tTxtRTF = tRichTxt.RtfText
            Else
                tRichTxt.RtfText = tTxtRTF
            End If
        End If
    End Sub

    ''' <summary>
    ''' Fills the intro band with rich text in "stiIntro" plus the suffix and a date line in
    ''' "stiDate" plus the suffix, then sets its bottom border and the page break after it. Unlike
    ''' the header routines, removal of the other disabled bands in GtSubRptIntro runs last, after
    ''' this band's Enabled has been set.
    ''' </summary>
    Public Sub Intro(ByRef StiRapport As StiReport, ByVal oIndexSubRpt As Byte, ByVal tRootComponentName As String, ByVal tIntroName As String, ByVal tTxtRTF As String, ByVal tFont As String, ByVal bBordOk As Boolean, ByVal bSautPgApres As Boolean, ByVal tLocalite As String, Optional ByVal bDisableBand As Boolean = True)
        If StiRapport.ReportFile.ToUpper.Contains(GtCheminSystemReports.ToUpper) Then

            Dim IntroBand As StiReportTitleBand = StiRapport.GetComponentByName(tIntroName)

            Dim stiTxtDate As StiText
            Dim Stidate As StiRichText
            Dim sNewPgInt As StiDataBand
            Dim tNumIntro As String
            Dim PgFrom As StiPage

            If IntroBand IsNot Nothing Then

                If bDisableBand Then
                    Call DisableComponents(StiRapport, oIndexSubRpt, tRootComponentName)
                End If
                tNumIntro = GetBandIndex(IntroBand)
                Stidate = IntroBand.GetComponents("stiIntro" & tNumIntro)
                stiTxtDate = IntroBand.GetComponents("stiDate" & tNumIntro)
                ' Text intro
                TraiterEmptyRTF(Stidate, tTxtRTF)
                If stiTxtDate IsNot Nothing Then
                    MFont = GetFontByName(tFont, stiTxtDate.Font.Size)
                    stiTxtDate.Font = New System.Drawing.Font(tFont, stiTxtDate.Font.Size, MFont.Style)
                    ' The text joins the locality with an expression in braces that the report
                    ' evaluates when rendering, giving the locality, a comma and today's date as
                    ' day, full month name and four-digit year.
                    stiTxtDate.Text = tLocalite & ", " & "{Format(""{0:dd MMMM yyyy}"", Today)}"
                End If
                If bBordOk Then
                    IntroBand.Border = New StiBorder(StiBorderSides.Bottom, Color.Black, 1, StiPenStyle.Solid)
                Else
                    IntroBand.Border = New StiBorder()
                End If
                ' The helper data band "IntroPageAfter" carries the page break. When a break is
                ' wanted, it is enabled with NewPageAfter set and SkipFirst off, so the break also
                ' applies to its first occurrence; otherwise the helper band is disabled.
                sNewPgInt = StiRapport.GetComponentByName("IntroPageAfter")
                If sNewPgInt IsNot Nothing Then
                    If bSautPgApres Then
                        sNewPgInt.Enabled = True
                        sNewPgInt.SkipFirst = False
                        sNewPgInt.NewPageAfter = bSautPgApres
                    Else
                        sNewPgInt.Enabled = False
                    End If
                End If
                IntroBand.Enabled = IntroBand.Components.Count > 0
                If Not bDisableBand Then
                    PgFrom = StiRapport.GetComponentByName(GtSubRptIntro)
                    If PgFrom IsNot Nothing Then
                        DeleteAllBandsExcept(PgFrom.Components, tIntroName)
                    End If
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Fills the opening summary band with the rich text "stiResumeDebut" plus the suffix and sets
    ''' its bottom border. The break after it comes from the band "ResumeDebutPageAfter", whose
    ''' Enabled and NewPageAfter both follow bSautPgApres. As in Intro, removal of the other
    ''' disabled bands in GtSubRptResumeDebut happens last.
    ''' </summary>
    Public Sub ResumeDebut(ByRef StiRapport As StiReport, ByVal oIndexSubRpt As Byte, ByVal tRootComponentName As String, ByVal tResDebName As String, ByVal tTxtRTF As String, ByVal bBordOk As Boolean, ByVal bSautPgApres As Boolean, Optional ByVal bDisableBand As Boolean = True)
        If StiRapport.ReportFile.ToUpper.Contains(GtCheminSystemReports.ToUpper) Then
            Dim ResumeDebutBand As StiReportTitleBand = StiRapport.GetComponentByName(tResDebName)
            Dim stiTxtRespo As StiRichText
            Dim sNewPgRes As StiDataBand
            Dim tNumResDebut As String
            Dim PgFrom As StiPage

            If ResumeDebutBand IsNot Nothing Then

                If bDisableBand Then
                    Call DisableComponents(StiRapport, oIndexSubRpt, tRootComponentName)
                End If
                tNumResDebut = GetBandIndex(ResumeDebutBand)
                stiTxtRespo = ResumeDebutBand.GetComponents("stiResumeDebut" & tNumResDebut)
                'Text Respo
                TraiterEmptyRTF(stiTxtRespo, tTxtRTF)
                If bBordOk Then
                    ResumeDebutBand.Border = New StiBorder(StiBorderSides.Bottom, Color.Black, 1, StiPenStyle.Solid)
                Else
                    ResumeDebutBand.Border = New StiBorder()

                End If
                sNewPgRes = StiRapport.GetComponentByName("ResumeDebutPageAfter")
                If sNewPgRes IsNot Nothing Then
                    sNewPgRes.Enabled = bSautPgApres
                    sNewPgRes.SkipFirst = False
                    sNewPgRes.NewPageAfter = bSautPgApres
                End If
                ResumeDebutBand.Enabled = ResumeDebutBand.Components.Count > 0
                If Not bDisableBand Then
                    PgFrom = StiRapport.GetComponentByName(GtSubRptResumeDebut)
                    If PgFrom IsNot Nothing Then
                        DeleteAllBandsExcept(PgFrom.Components, tResDebName)
                    End If
                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' Sets up the body data band: first the maximum image size, then the page break after it, a
    ''' border built from four side flags, and SkipFirst off. The body band is always enabled,
    ''' whatever its components, unlike the text bands.
    ''' </summary>
    Public Sub Corps(ByRef StiRapport As StiReport, ByVal oIndexSubRpt As Byte, ByVal tRootComponentName As String, ByVal tCorpsName As String, ByVal bSautPgApres As Boolean, ByVal BordCorpsH As Bord, ByVal BordCorpsD As Bord, ByVal BordCorpsB As Bord, ByVal BordCorpsG As Bord, ByVal Width As Double, ByVal Height As Double, Optional ByVal bDisableBand As Boolean = True)
        If StiRapport.ReportFile.ToUpper.Contains(GtCheminSystemReports.ToUpper) Then

            Dim CorpsBand As StiDataBand = StiRapport.GetComponentByName(tCorpsName)
            Dim PgFrom As StiPage

            If CorpsBand IsNot Nothing Then

                SetStiImageSize(CorpsBand, Width, Height)
                If bDisableBand Then
                    Call DisableComponents(StiRapport, oIndexSubRpt, tRootComponentName)
                End If
                CorpsBand.NewPageAfter = bSautPgApres
                CorpsBand.Border = New StiBorder(BordCorpsH + BordCorpsD + BordCorpsB + BordCorpsG, Color.Black, 1, StiPenStyle.Solid)
                CorpsBand.SkipFirst = False
                CorpsBand.Enabled = True
                If Not bDisableBand Then
                    PgFrom = StiRapport.GetComponentByName(GtSubRptCorps)
                    If PgFrom IsNot Nothing Then
                        DeleteAllBandsExcept(PgFrom.Components, tCorpsName)
                    End If
                End If

            End If
        End If
    End Sub

    ''' <summary>
    ''' Fills the closing summary band with rich text in "stiCloture" plus the suffix, a top border
    ''' when bBordOk, an optional page break before it, and the signatory line in "stiResponsable"
    ''' plus the suffix.
    ''' </summary>
    Public Sub Cloture(ByRef StiRapport As StiReport, ByVal oIndexSubRpt As Byte, ByVal tRootComponentName As String, ByVal tClotureName As String, ByVal tTxtRTF As String, ByVal tFont As String, ByVal bBordOk As Boolean, ByVal bNewPgBefore As Boolean, ByVal bUseRespDossier As Boolean, ByVal tTitreSignataire As String, ByVal tNomSignataire As String, Optional ByVal bDisableBand As Boolean = True)
        If StiRapport.ReportFile.ToUpper.Contains(GtCheminSystemReports.ToUpper) Then

            Dim ClotureBand As StiReportSummaryBand = StiRapport.GetComponentByName(tClotureName)
            Dim stiTxtCloture As StiRichText
            Dim stiTxtRespo As StiText
            Dim tNumCloture As String
            Dim PgFrom As StiPage

            If ClotureBand IsNot Nothing Then
                If bDisableBand Then
                    Call DisableComponents(StiRapport, oIndexSubRpt, tRootComponentName)
                End If
                tNumCloture = GetBandIndex(ClotureBand)
                stiTxtCloture = ClotureBand.GetComponents("stiCloture" & tNumCloture)
                stiTxtRespo = ClotureBand.GetComponents("stiResponsable" & tNumCloture)
                ' Text Cloture
                TraiterEmptyRTF(stiTxtCloture, tTxtRTF)
                If bBordOk Then
                    ClotureBand.Border = New StiBorder(StiBorderSides.Top, Color.Black, 1, StiPenStyle.Solid)
                Else
                    ClotureBand.Border = New StiBorder()

                End If

                ClotureBand.SkipFirst = False
                ClotureBand.NewPageBefore = bNewPgBefore

                If stiTxtRespo IsNot Nothing Then
                    MFont = GetFontByName(tFont, stiTxtRespo.Font.Size)
                    ' With bUseRespDossier, the tResponsable value of the current Gaffaire record
                    ' is shown, or an empty line when no record exists. Otherwise the title and
                    ' name are joined by a space, so two empty inputs leave a single space.
                    If bUseRespDossier Then
                        If dsiDATA.RecordExist(v_mod_DbVelox.Gaffaire) Then
                            ' Concatenating String.Empty turns a Nothing value into an empty
                            ' string.
                            stiTxtRespo.Text = v_mod_DbVelox.Gaffaire.tResponsable & String.Empty
                        Else
                            stiTxtRespo.Text = String.Empty
                        End If
                    Else
                        stiTxtRespo.Text = tTitreSignataire & " " & tNomSignataire
                    End If

                    ' Unlike the header routines, the font from GetFontByName is assigned
                    ' directly; it has the template text's size.
                    stiTxtRespo.Font = MFont
                End If
                ClotureBand.Enabled = ClotureBand.Components.Count > 0
                If Not bDisableBand Then
                    PgFrom = StiRapport.GetComponentByName(GtSubRptResumeFin)
                    If PgFrom IsNot Nothing Then
                        DeleteAllBandsExcept(PgFrom.Components, tClotureName)
                    End If
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Sets up the annexed-drawings data band: the maximum image size, a page break through the
    ''' helper band "DessinFinPageBefore", and the band itself always enabled.
    ''' bDessinsAnxSautPgApres drives both the helper band's Enabled and its NewPageBefore.
    ''' </summary>
    Public Sub DessinAnnexe(ByRef StiRapport As StiReport, ByVal oIndexSubRpt As Byte, ByVal tRootComponentName As String, ByVal tDessAnxName As String, ByVal bDessinsAnxSautPgApres As Boolean, ByVal dWidth As Double, ByVal dHeight As Double, Optional ByVal bDisableBand As Boolean = True)
        If StiRapport.ReportFile.ToUpper.Contains(GtCheminSystemReports.ToUpper) Then

            Dim DessFinBand As StiDataBand = StiRapport.GetComponentByName(tDessAnxName)
            Dim NewPgBefBand As StiDataBand
            Dim tNumDesFin As String
            Dim PgFrom As StiPage

            If DessFinBand IsNot Nothing Then

                SetStiImageSize(DessFinBand, dWidth, dHeight)

                If bDisableBand Then
                    Call DisableComponents(StiRapport, oIndexSubRpt, tRootComponentName)
                End If
                tNumDesFin = GetBandIndex(DessFinBand)

                NewPgBefBand = StiRapport.GetComponentByName("DessinFinPageBefore")

                If NewPgBefBand IsNot Nothing Then
                    NewPgBefBand.Enabled = bDessinsAnxSautPgApres
                    NewPgBefBand.SkipFirst = False
                    NewPgBefBand.NewPageBefore = bDessinsAnxSautPgApres
                End If
                DessFinBand.Enabled = True
                If Not bDisableBand Then
                    PgFrom = StiRapport.GetComponentByName(GtSubRptDessinAnx)
                    If PgFrom IsNot Nothing Then
                        DeleteAllBandsExcept(PgFrom.Components, tDessAnxName)
                    End If
                End If

            End If
        End If
    End Sub

    ''' <summary>
    ''' Fills the attestation band's rich text "stiAttestation" plus the suffix. A band with
    ''' components is enabled and starts on a new page; a band without components is disabled, with
    ''' no break.
    ''' </summary>
    Public Sub Attestation(ByRef StiRapport As StiReport, ByVal oIndexSubRpt As Byte, ByVal tRootComponentName As String, ByVal tAttestName As String, ByVal tTxtRTF As String, Optional ByVal bDisableBand As Boolean = True)
        If StiRapport.ReportFile.ToUpper.Contains(GtCheminSystemReports.ToUpper) Then

            Dim AttestBand As StiReportSummaryBand = StiRapport.GetComponentByName(tAttestName)
            Dim stiTxtAttest As StiRichText
            Dim tNum As String
            Dim PgFrom As StiPage

            If AttestBand IsNot Nothing Then

                If bDisableBand Then
                    Call DisableComponents(StiRapport, oIndexSubRpt, tRootComponentName)
                Else
                    PgFrom = StiRapport.GetComponentByName(GtSubRptAttestation)
                    If PgFrom IsNot Nothing Then
                        DeleteAllBandsExcept(PgFrom.Components, tAttestName)
                    End If
                End If
                tNum = GetBandIndex(AttestBand)
                stiTxtAttest = AttestBand.GetComponents("stiAttestation" & tNum)
                ' Text attestation

                TraiterEmptyRTF(stiTxtAttest, tTxtRTF)

                AttestBand.SkipFirst = False
                AttestBand.Enabled = AttestBand.Components.Count > 0
                AttestBand.NewPageBefore = AttestBand.Components.Count > 0
            End If

        End If
    End Sub

    ''' <summary>
    ''' Fills the first-page footer. The rich-text child is named by tStiRichTxtName plus the band
    ''' suffix, so "stiPied" with suffix 2 looks for "stiPied2". A ticked border draws a top line,
    ''' and cleanup of disabled bands uses GtSubRptPiedPg1.
    ''' </summary>
    Public Sub PiedPage1(ByRef StiRapport As StiReport, ByVal oIndexSubRpt As Byte, ByVal tRootComponentName As String, ByVal tPiedPg1Name As String, ByVal tStiRichTxtName As String, ByVal tTxtRTF As String, ByVal bBordOk As Boolean, Optional ByVal bDisableBand As Boolean = True)
        If StiRapport.ReportFile.ToUpper.Contains(GtCheminSystemReports.ToUpper) Then

            Dim PiedPg1Band As StiPageFooterBand = StiRapport.GetComponentByName(tPiedPg1Name)
            Dim stiRichTxt As StiRichText

            Dim tNumPiedPg1 As String
            Dim PgFrom As StiPage

            If PiedPg1Band IsNot Nothing Then
                If bDisableBand Then
                    Call DisableComponents(StiRapport, oIndexSubRpt, tRootComponentName)
                Else
                    PgFrom = StiRapport.GetComponentByName(GtSubRptPiedPg1)
                    If PgFrom IsNot Nothing Then
                        DeleteAllBandsExcept(PgFrom.Components, tPiedPg1Name)
                    End If
                End If
                tNumPiedPg1 = GetBandIndex(PiedPg1Band)
                stiRichTxt = PiedPg1Band.GetComponents(tStiRichTxtName & tNumPiedPg1)
                TraiterEmptyRTF(stiRichTxt, tTxtRTF)

                If bBordOk Then
                    PiedPg1Band.Border = New StiBorder(StiBorderSides.Top, Color.Black, 1, StiPenStyle.Solid)
                Else
                    PiedPg1Band.Border = New StiBorder()
                End If
                PiedPg1Band.Enabled = PiedPg1Band.Components.Count > 0
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same steps as PiedPage1 for the next-page footer, cleaning GtSubRptPiedPgNext instead.
    ''' </summary>
    Public Sub PiedPageNext(ByRef StiRapport As StiReport, ByVal oIndexSubRpt As Byte, ByVal tRootComponentName As String, ByVal tPiedPgNextName As String, ByVal tStiRichTxtName As String, ByVal tTxtRTF As String, ByVal bBordOk As Boolean, Optional ByVal bDisableBand As Boolean = True)
        If StiRapport.ReportFile.ToUpper.Contains(GtCheminSystemReports.ToUpper) Then

            Dim PiedBand As StiPageFooterBand = StiRapport.GetComponentByName(tPiedPgNextName)
            Dim stiRichTxt As StiRichText

            Dim tNumPiedPg As String
            Dim PgFrom As StiPage

            If PiedBand IsNot Nothing Then
                If bDisableBand Then
                    Call DisableComponents(StiRapport, oIndexSubRpt, tRootComponentName)
                Else
                    PgFrom = StiRapport.GetComponentByName(GtSubRptPiedPgNext)
                    If PgFrom IsNot Nothing Then
                        DeleteAllBandsExcept(PgFrom.Components, tPiedPgNextName)
                    End If
                End If
                tNumPiedPg = GetBandIndex(PiedBand)
                stiRichTxt = PiedBand.GetComponents(tStiRichTxtName & tNumPiedPg)
                TraiterEmptyRTF(stiRichTxt, tTxtRTF)

                If bBordOk Then
                    PiedBand.Border = New StiBorder(StiBorderSides.Top, Color.Black, 1, StiPenStyle.Solid)
                Else
                    PiedBand.Border = New StiBorder()
                End If
                PiedBand.Enabled = PiedBand.Components.Count > 0
            End If
        End If
    End Sub

    ''' <summary>
    ''' Clears any earlier rendering and renders again. A NullReferenceException triggers one more
    ''' Render without the reset, and any remaining error is shown in a message box instead of being
    ''' thrown.
    ''' </summary>
    Public Sub PreviewRpt(ByRef StiRapport As StiReport, Optional ByVal bShowProgressBar As Boolean = True)

        Try
            StiRapport.ResetRenderedState()
            StiRapport.Render(bShowProgressBar)
        Catch exn As NullReferenceException
            Try
                StiRapport.Render(bShowProgressBar)
            Catch ex As Exception
                MessageBox.Show(ex.Message, "PreviewRpt", MessageBoxButtons.OK, MessageBoxIcon.Error)

            End Try
        Catch ex As Exception

            MessageBox.Show(ex.Message, "PreviewRpt", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Lists the system folder's templates first, clearing the combo, then appends the data
    ''' folder's templates without clearing. If reading either folder throws, the message appears
    ''' only when GbVisualBasic is set and the data folder is skipped; entries already gathered from
    ''' the system folder are kept. With a combo, the returned string is empty.
    ''' </summary>
    Public Function GetAllReportFiles(ByRef Cbo As Infragistics.Win.UltraWinEditors.UltraComboEditor) As String
        Dim Td() As String
        Dim bClearCbo As Boolean = True
        Dim tStr As String = String.Empty
        Try
            Td = Directory.GetFiles(GtCheminSystemReports, "*.mrt")

            If Td IsNot Nothing Then
                tStr = GetReportsFiles(Td, Cbo)
            End If
            Td = Directory.GetFiles(GtCheminDataReports, "*.mrt")

        Catch ex As Exception
            If GbVisualBasic Then MessageBox.Show(ex.Message, "", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Td = Nothing
        End Try
        If Td IsNot Nothing Then
            Dim tDataStr As String = GetReportsFiles(Td, Cbo, False)
            tStr &= tDataStr
        End If
        Return tStr
    End Function

    ''' <summary>
    ''' Tags each file by its folder: system templates get value 0, and data-folder templates get -1
    ''' plus a GtPerso prefix. For example, "Offer.mrt" in the system folder gives "#0;Offer|" in
    ''' the string. The folder test is a case-sensitive Contains, unlike the ToUpper comparisons
    ''' elsewhere. With a combo, items go into it and an empty string is returned.
    ''' </summary>
    Public Function GetReportsFiles(ByVal TabFileMrt() As String, ByRef Cbo As Infragistics.Win.UltraWinEditors.UltraComboEditor, Optional ByVal bClearCbo As Boolean = True) As String
        Dim tStr As String = String.Empty
        If TabFileMrt IsNot Nothing Then
            If Cbo IsNot Nothing Then
                If bClearCbo Then Cbo.ValueList.ValueListItems.Clear()
                For Each tMrtFile As String In TabFileMrt
                    If tMrtFile.Contains(GtCheminSystemReports) Then
                        Cbo.ValueList.ValueListItems.Add(0, Path.GetFileNameWithoutExtension(tMrtFile))
                    ElseIf tMrtFile.Contains(GtCheminDataReports) Then
                        Cbo.ValueList.ValueListItems.Add(-1, GtPerso & " " & Path.GetFileNameWithoutExtension(tMrtFile))
                    Else
                        tStr = String.Empty
                    End If
                Next
            Else
                For Each tMrtFile As String In TabFileMrt
                    If tMrtFile.Contains(GtCheminSystemReports) Then
                        tStr &= "#" & 0 & ";" & Path.GetFileNameWithoutExtension(tMrtFile) & "|"
                    ElseIf tMrtFile.Contains(GtCheminDataReports) Then
                        tStr &= "#" & -1 & ";" & GtPerso & " " & Path.GetFileNameWithoutExtension(tMrtFile) & "|"
                    Else
                        tStr = String.Empty
                    End If
                Next

            End If

        End If
        Return tStr
    End Function

    ''' <summary>
    ''' Gives every image that the band's GetComponents returns the same maximum size, width xCm and
    ''' height yCm, so a drawing cannot grow past that box.
    ''' </summary>
    Public Sub SetStiImageSize(ByRef stiDbData As StiDataBand, ByVal xCm As Double, ByVal yCm As Double)
        Dim StiPic As List(Of StiImage) = stiDbData.GetComponents.OfType(Of StiImage)().ToList
        For Each StiPicCurr As StiImage In StiPic
            StiPicCurr.MaxSize = New SizeD(xCm, yCm)
        Next

    End Sub

    ''' <summary>
    ''' Removes, in one call, every component that is disabled and not named tCmpntToKeep; enabled
    ''' components always stay. For example, with A enabled, B disabled, and C disabled but named to
    ''' keep, only B is removed. The name test is case-sensitive.
    ''' </summary>
    Public Sub DeleteAllBandsExcept(ByRef stiCmpntC As StiComponentsCollection, ByVal tCmpntToKeep As String)
        Dim Listbandes As List(Of StiComponent)
        Dim DeletedComponent As StiComponentsCollection
        If stiCmpntC IsNot Nothing Then
            Listbandes = (From Compo As StiComponent In stiCmpntC.Cast(Of Object)()
            Where Not Compo.Name.Equals(tCmpntToKeep) And Not Compo.Enabled
            Select Compo).ToList()
            If Listbandes IsNot Nothing Then
                DeletedComponent = New StiComponentsCollection
                For Each sticompo As StiComponent In Listbandes
                    DeletedComponent.Add(sticompo)
                Next
                stiCmpntC.Remove(DeletedComponent)
            End If
        End If
    End Sub

End Module
