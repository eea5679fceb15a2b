' Builds a diagnostic tree grid that lists system paths, the state of the hardware protection keys
' found by the key driver, and the licence details, then offers to print it. Traitement clears the
' grid and refills it top to bottom through AddItem, which appends one row per call. AddImage
' decorates whichever row was appended last, so it must follow the AddItem it belongs to. The grid
' is filled once from the timer after loading, and again on each refresh click.
Imports Tools4.dongle_LicenceProtector
Imports Tools4.d_mod_Traductions
Imports Tools4.g_mod_VLX_VarSubs
Imports Tools4.d_mod_TrtForms
Imports Tools4.d_mod_internet
Imports Tools4.d_mod_Messages
Imports Tools4.d_mod_FileSystem
Imports Tools4.d_cls_IniFiles
Imports Tools4.dcls_Secured_Ini_File

Public Class frmInfosCles
  ''' <summary>
  ''' Grid column indexes. Column 0 stays a narrow, empty leading column.
  ''' </summary>
  Private Ml_Col_Libelle, Ml_Col_Valeur As Int32
  Public Sub New()
    MyBase.New()

    ' These are set before InitializeComponent so the columns are fixed before any event handler
    ' can use them.
    Ml_Col_Libelle = 1
    Ml_Col_Valeur = 2
    InitializeComponent()

  End Sub
  Private Sub Traitement()
    d_DebutAttente(False)

    With fg
      ' With the value column at 2, this gives 4 columns (0 to 3). ExtendLastCol then stretches
      ' column 3 to fill the remaining width.
      .Cols.Count = Ml_Col_Valeur + 2
      ' Cutting back to the header rows removes the previous results, so a refresh rebuilds the
      ' grid instead of appending to it.
      .Rows.Count = .Rows.Fixed
      .Cols(0).Width = 15
      .Item(0, Ml_Col_Libelle) = d_TraduitTexte("Libelle")
      .Item(0, Ml_Col_Valeur) = d_TraduitTexte("Valeur")
      .ExtendLastCol = True
      .Tree.Column = Ml_Col_Libelle
      .Tree.Style = C1.Win.C1FlexGrid.TreeStyleFlags.Complete
      .AllowResizing = C1.Win.C1FlexGrid.AllowResizingEnum.Columns
      .SelectionMode = C1.Win.C1FlexGrid.SelectionModeEnum.Cell

    End With
    ' Level 0 rows are section headers and level 1 rows are their details; the tree outline comes
    ' from these levels.
    AddItem("General", "", 0)
    AddImage(iml.Images("general.ico"))
    AddItem("OS", My.Computer.Info.OSFullName, 1)
    AddItem("TS", SystemInformation.TerminalServerSession, 1)
    AddItem("Version", GtVersion, 1)
    AddItem("Base Path", My.Application.Info.DirectoryPath, 1)
    AddItem("App Path", GtAppPath, 1)
    AddItem("TMP Path", GtCheminTmp, 1)
    AddItem("DATA Path", GtCheminData, 1)


    AddItem("HASP Keys", "", 0)
    AddImage(iml.Images("hasp.ico"))
    ListeClesHasp()

    AddItem("LP Keys", "", 0)
    AddImage(iml.Images("lp.ico"))
    ' The licence check runs first so that lp_Serial and the related values are filled. An empty
    ' serial leaves this section with only its header.
    lp_TestActivation_EasyGo(True)
    If lp_Serial <> "" Then
      AddItem("Numero de cle", lp_Serial, 1)
      AddItem("Fichier KEY", lp_LicPath, 1)
      AddItem("Concurrent", lp_Concurrent, 1)
      AddItem("", LP_GetNextVerificationOfModule, 1)
    End If

    fg.AutoSizeCols(Ml_Col_Libelle, Ml_Col_Valeur, 10)
    ' The print prompt comes after the columns are sized, so the printout matches the screen. The
    ' wait state ends whichever answer is given.
    If d_Message(d_TraduitTexte("Imprimer ?"), "", Msg_Icons.Question, d_mod_Messages.Msg_Buttons.YesNo, d_mod_Messages.Msg_DefaultButtons.Default_Button1, d_mod_Messages.Msg_Style.Application) = vbYes Then
      fg.PrintGrid(d_TraduitTexte("Informations cles"), C1.Win.C1FlexGrid.PrintGridFlags.FitToPageWidth Or C1.Win.C1FlexGrid.PrintGridFlags.ShowPrintDialog)
    End If
    d_FinAttente()
  End Sub
  Private Sub ListeClesHasp()
    Dim X As clsHaspDSI
    Dim HaspSN As Int32
    Dim TSE, Reseau, TRF As Boolean


    X = New clsHaspDSI
    Dim major, minor, build, devBuild As Int32
    ' If the driver version cannot be read, or the major version is 0, the whole key section is
    ' reduced to one warning row.
    If X.GetVersion(major, minor, build, devBuild) = 0 And major > 0 Then

      AddItem("Version", major & "." & minor & "." & build & " (" & devBuild & ")", 1)
      Dim IP As String = ""
      ' A server address from the secured ini file switches the search from local keys to that
      ' named host or IP.
      If d_FileExists(GtFichierSafeNet) Then
        IP = API_ReadIniFile(IniMode.APISensible, GtFichierSafeNet, "SafenetHASP", "ProtectionServer", "")
      End If
      If IP = "" Then
        X.KeyList(clsHaspDSI.dsiHaspFeature.Velox, clsHaspDSI.dsiHaspScope.LocalOnly, "", Nothing)
      Else
        X.KeyList(clsHaspDSI.dsiHaspFeature.Velox, clsHaspDSI.dsiHaspScope.SpecifiedNameOrIp, IP, Nothing)
      End If
      If X.HaspKeys.Count > 0 Then
        For Each K As clsHaspDSI.dsiHaspKey In X.HaspKeys
          ' Each key is logged in by its own number; a key whose login fails adds no rows at all.
          If X.LoginKey(clsHaspDSI.dsiHaspFeature.Velox, clsHaspDSI.dsiHaspScope.SpecifiedKey, K.KeyNumber.ToString, Nothing) Then
            HaspSN = X.ReadKey(True, 0, 5, Nothing)
            TSE = X.CheckFeature(clsHaspDSI.dsiHaspFeature.VeloxTSE, Nothing)
            Reseau = X.CheckFeature(clsHaspDSI.dsiHaspFeature.VeloxReseau, Nothing)
            TRF = X.CheckFeature(clsHaspDSI.dsiHaspFeature.VeloxTRF, Nothing)

            ' This shared value is overwritten for each key, so with several keys the last one
            ' that logs in is kept.
            Veloxdongle.GlNKey = HaspSN
            AddItem("Cle trouvee", K.KeyNumber, 1)
            AddImage(iml.Images("hasp.ico"))

            AddItem("Numero Serie", HaspSN, 2)
            AddItem("Reseau", Reseau, 2)
            AddItem("Transfert dossier", TRF, 2)
            AddItem("TSE", TSE, 2)

            'Date limite
            Dim DayL, MonthL, YearL As Int16
            ' The date is read as text: 4 characters at offset 0 for the year, then 2 at offset 4
            ' and 2 at offset 6, shown zero-padded as day/month/year. A year of 0 or non-numeric
            ' text shows "--".
            YearL = Val(X.ReadKey(False, 0, 4, Nothing))
            MonthL = Val(X.ReadKey(False, 4, 2, Nothing))
            DayL = Val(X.ReadKey(False, 6, 2, Nothing))

            If YearL > 0 Then
              AddItem("Date dernier passage", Format(DayL, "00") & "/" & Format(MonthL, "00") & "/" & Format(YearL, "0000"), 2)
            Else
              AddItem("Date dernier passage", "--", 2)
            End If
            'nombre utilisateurs
            Dim NbUtilisateur As Int16
            ' The count is read as 5 characters at offset 8; text that is not a number gives 0.
            NbUtilisateur = Val(X.ReadKey(False, 8, 5, Nothing))
            AddItem("Nombre passages", NbUtilisateur, 2)

          End If
        Next K
      Else
        AddItem("Pas de cle", "", 1)
      End If
    Else
      AddItem("! No HASP driver", "", 1)
    End If
  End Sub
  ''' <summary>
  ''' Appends one row as a tree node at level Niveau. The label is translated only when it is not
  ''' empty, so blank labels stay blank.
  ''' </summary>
  Private Sub AddItem(ByVal Libelle As String, ByVal Valeur As String, ByVal Niveau As Int32)
    Dim Ml_Row As Int32
    With fg
      Ml_Row = .Rows.Count
      .Rows.Count += 1
      If Libelle <> "" Then Libelle = d_TraduitTexte(Libelle)
      .Item(Ml_Row, Ml_Col_Libelle) = Libelle
      .Item(Ml_Row, Ml_Col_Valeur) = Valeur
      .Rows(Ml_Row).IsNode = True
      .Rows(Ml_Row).Node.Level = Niveau
    End With
  End Sub
  Private Sub AddImage(ByVal img As System.Drawing.Image)
    ' This always targets the most recently appended row.
    fg.SetCellImage(fg.Rows.Count - 1, Ml_Col_Libelle, img)
  End Sub
  Private Sub tmr_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles tmr.Tick
    ' The timer is disabled first so the grid is built only once after loading.
    tmr.Enabled = False
    Traitement()
  End Sub
  Private Sub frmInfosCles_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
    d_FrmModalUnLoad(Me)
  End Sub
  Private Sub frmInfosCles_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
    d_FrmModalLoad(Me)
  End Sub
  Private Sub btnRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRefresh.Click
    Traitement()
  End Sub
  Private Sub btnHASP_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHASP.Click
    d_OpenURL("http://localhost:1947/")
  End Sub
  Private Sub frmInfosCles_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
    ' Ends the licence session opened by the checks when the form closes.
    lp_Quit()
  End Sub
  Private Sub btnLP_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLP.Click
    lp_Infos(True)
  End Sub
End Class
