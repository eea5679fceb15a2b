' Sets up the application's global paths, file names and startup state, and adds small helpers for
' logging, showing help and a single-instance lock file. InitVelox is the startup sequence. It
' takes the install root from the executable folder, settles the terminal-server session name from
' TSNAME, builds the fixed and per-user folders, and then reads the data folder and colour scheme
' from stored flags. The order matters because the later paths and the lock and trace helpers
' build on GtAppPath and GtCheminTmp set earlier. AccesExclusif_Debut and AccesExclusif_Fin share
' the module fields that hold the lock file name and its file number.
Imports Velox4.Msg_FonctionLogiciel
Imports Velox4.Msg_Icons
Imports Velox4.d_mod_FileSystem
Imports Velox4.d_mod_Messages
Imports Velox4.d_mod_Traductions
Imports Velox4.d_mod_VarSub
Imports Infragistics.Win
Imports Velox4.g_mod_DbSystem
Imports System.IO
Imports System.Threading
Module g_mod_VLX_VarSubs
   'Types de fichier
   Public Const Gft_NomFichierTrad = "Trad400.mdb"
   Public Const Gft_NomFichierVelox = "Velox400.mdb"
   Public Const Gft_NomFichierReport = "Report"
   Public Const Gft_NomFichierTransfertAffaires = "VeloxTrfAff400.mdb"
   'Nom des fichiers
   Public GtFichierTrad As String
   Public GtFichierData As String
   Public GtFichierWork As String
   Public GtFichierStation As String
   Public GtFichierSociete As String
   Public GtFichierSafeNet As String
   Public GtFichierTrfDATAZip As String
   Public GtFichierTrfDATAZipAuto As String
   Public GtFichierDf_TransfertAffaires As String

   'Noms des chemins
   Public GtCheminData As String
   Public GtCheminDataUser As String
   Public GtCheminSystem As String
   Public GtCheminSystemMDB As String
   Public GtCheminSystemReports As String
   Public GtCheminSystemHelp As String
   Public GtCheminDataReports As String
   Public GtCheminSystemCnv As String
   Public GtCheminTmp As String
   Public GtCheminTrf As String
   Public GtCheminTrfDiffREC As String
   Public GtCheminImages As String
   Public GtCheminTSBase As String
   Public GtCheminTS As String
   Public GtAppPath As String
   Public GtCheminDataConfig As String
   Public GtNumeroSession As String

   Public Gb_FirstLaunch As Boolean
   Public Gb_TauxTVA As Boolean
   '-----------------------------------------------------------
   'Valeur TPS et TVQ sauvegardé 
   '-----------------------------------------------------------
   Public Gs_ValeurTPS As Single
   Public Gs_ValeurTVQ As Single
   Public GtVersion As String
   Public GoColorScheme As Infragistics.Win.Office2007ColorScheme

#Region "Méthodes Velox"

   ''' <summary>
   ''' Opens, appends one line and closes each time. GtCheminTmp must already be set by
   ''' z_SetCheminsFixe; otherwise the name is just "Velox.LOG" and resolves against the current
   ''' directory.
   ''' </summary>
   Sub g_TraceLOG(ByVal Texte As String)
      Dim NumFic As Byte
      NumFic = FreeFile()
      FileOpen(NumFic, GtCheminTmp & "Velox.LOG", OpenMode.Append)
      PrintLine(NumFic, Texte)
      FileClose(NumFic)
   End Sub

#End Region

   ''' <summary>
   ''' Dutch and English use their own PDF and fall back to the French one when it is missing. Every
   ''' other language goes straight to French. A launch failure is shown in a message box and not
   ''' rethrown.
   ''' </summary>
   Sub ShowHelpFile()
      Dim oProcess As Process
      Dim sFile As String
      Select Case GoLangueEcran
         Case Go_Langue.FRA_BEL, Go_Langue.FRA_FRA, Go_Langue.FRA_CAN
            sFile = GtCheminSystemHelp & "FR\VELOX4_Help_FR.pdf"
         Case Go_Langue.NDL_BEL, Go_Langue.NDL_NDL
            sFile = GtCheminSystemHelp & "NL\VELOX4_Help_NL.pdf"
            If Not File.Exists(sFile) Then sFile = GtCheminSystemHelp & "FR\VELOX4_Help_FR.pdf"
         Case Go_Langue.ENG_GBR
            sFile = GtCheminSystemHelp & "EN\VELOX4_Help_EN.pdf"
            If Not File.Exists(sFile) Then sFile = GtCheminSystemHelp & "FR\VELOX4_Help_FR.pdf"
         Case Else
            sFile = GtCheminSystemHelp & "FR\VELOX4_Help_FR.pdf"
      End Select
      If File.Exists(sFile) Then
         oProcess = New Process
         oProcess.StartInfo.FileName = sFile
         oProcess.StartInfo.WindowStyle = ProcessWindowStyle.Normal
         Try
            oProcess.Start()
         Catch ex As Exception
            System.Windows.Forms.MessageBox.Show(ex.Message, "", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
         End Try
      Else
         System.Windows.Forms.MessageBox.Show(d_TraduitTexte("Aide non disponible!"), "", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
      End If
   End Sub

   ''' <summary>
   ''' The help file name has no folder, so it is resolved relative to the process's current
   ''' location.
   ''' </summary>
   Private Sub z_InitHelp()
      Help.ShowHelp(Nothing, "Velox.chm")
   End Sub

   ''' <summary>
   ''' Uses the folder stored under S_Log_CheminBD only when it is non-empty and exists; otherwise
   ''' it uses DATA under the install root. Both branches end with a backslash, so the file names
   ''' below can be appended directly.
   ''' </summary>
   Private Sub z_SetCheminData()
      'On regarde si le chemin des données a été validé dans l'écran des chemins au cours de la session
      GtCheminData = ReadFlag("S_Log_CheminBD")
      ' Or evaluates both operands, and Directory.Exists returns False for Nothing, so an empty
      ' flag does not throw here.
      If String.IsNullOrEmpty(GtCheminData) Or Not Directory.Exists(GtCheminData) Then
         'Par défaut
         GtCheminData = GtAppPath & "\DATA\"
      Else
         GtCheminData = d_FolderAddBackSlash(GtCheminData)
      End If
      'Chemin des images
      If System.IO.Directory.Exists(GtCheminData) Then
         If Directory.Exists(GtCheminData & "Images") = False Then
            Directory.CreateDirectory(GtCheminData & "Images")
         End If

         GtCheminImages = GtCheminData & "Images" & "\"
      Else
         ' Outside the debugger InitCnvVLX always ends the process, so the report folder and file
         ' names below are only reached with a valid data folder or while debugging.
         d_MessageOk(d_TraduitTexte("Chemin data '#' not found"), GtCheminData, Msg_Icons.Critical)
         InitCnvVLX()
      End If
      'Chemin des reports de Stimulsoft
      GtCheminDataReports = GtCheminData & "Reports" & "\"
      If Directory.Exists(GtCheminDataReports) = False Then Directory.CreateDirectory(GtCheminDataReports)

      'Fichier de la société
      GtFichierSociete = GtCheminData & "VeloxSociete.dat"

      GtFichierData = GtCheminData & Gft_NomFichierVelox
      GtFichierTrad = GtCheminData & Gft_NomFichierTrad
   End Sub

   ''' <summary>
   ''' Hands over to CnvVelox4.EXE in the EXE folder and exits with code -1; if the converter is
   ''' missing it reports this and also exits. Under a debugger it hits Stop instead, so the caller
   ''' can continue.
   ''' </summary>
   Sub InitCnvVLX()
      Dim sFile As String

      sFile = GtCheminEXE & "CnvVelox4.EXE"
      If d_FileExists(sFile) Then
         If Not GbVisualBasic Then
            System.Diagnostics.Process.Start(sFile)
            Environment.Exit(-1)
         Else
            Stop
         End If
      Else
         If Not GbVisualBasic Then
            d_MessageOk(sFile & " n'existe pas!", "", Msg_Icons.Critical)
            Environment.Exit(-1)
         Else
            Stop
         End If

      End If
   End Sub

   ''' <summary>
   ''' The System subfolders always sit under the install root. DataUser, Tmp and Trf go under a
   ''' per-session folder when GtNomTS is set, so each session gets its own temp and transfer files.
   ''' Example: root C:\Velox4, session PC1, no TSPATH gives C:\Velox4\TS\PC1\Tmp\.
   ''' </summary>
   Private Sub z_SetCheminsFixe()
      GtCheminSystem = GtAppPath & "\System\"
      GtCheminSystemMDB = GtAppPath & "\System\Mdb\"
      GtCheminSystemReports = GtAppPath & "\System\Reports\"
      GtCheminSystemHelp = GtAppPath & "\System\Help\"
      GtCheminSystemCnv = GtAppPath & "\System\Convert\"

      If Not String.IsNullOrEmpty(GtNomTS) Then
         ' Serveur Terminal
         If String.IsNullOrEmpty(GtCheminInitialTS) Then
            'Par défaut
            GtCheminTS = GtAppPath & "\TS\"
         Else
            ' A configured TSPATH that does not exist ends the program, whereas the default TS
            ' folder is created.
            GtCheminTS = d_FolderAddBackSlash(GtCheminInitialTS)
            If Not Directory.Exists(GtCheminTS) Then
               MessageBox.Show("Problem with '" & GtCheminTS & "'")
               End
            End If
         End If
         ' Keeps the root before the session name is appended to GtCheminTS.
         GtCheminTSBase = GtCheminTS
         If Directory.Exists(GtCheminTS) = False Then Directory.CreateDirectory(GtCheminTS)
         GtCheminTS = GtCheminTSBase & GtNomTS & "\"
         If Directory.Exists(GtCheminTS) = False Then Directory.CreateDirectory(GtCheminTS)
         GtCheminDataUser = GtCheminTS & "DataUser" & "\"
         GtCheminTmp = GtCheminTS & "Tmp" & "\"
         GtCheminTrf = GtCheminTS & "Trf" & "\"
      Else
         GtCheminDataUser = GtAppPath & "\DataUser" & "\"
         GtCheminTmp = GtAppPath & "\Tmp" & "\"
         GtCheminTrf = GtAppPath & "\Trf" & "\"
      End If
      If Directory.Exists(GtCheminDataUser) = False Then Directory.CreateDirectory(GtCheminDataUser)
      If Directory.Exists(GtCheminTmp) = False Then Directory.CreateDirectory(GtCheminTmp)
      If Directory.Exists(GtCheminTrf) = False Then Directory.CreateDirectory(GtCheminTrf)

      GtFichierSafeNet = GtAppPath & "\SafeNet.DAT"
      GtFichierWork = GtCheminTmp & "TravailTMP.MDB"
      GtCheminTrfDiffREC = GtCheminTrf & "Diff_REC\"
      GtFichierTrfDATAZip = GtCheminTrf & "VeloxTrf.zip"
      GtFichierStation = GtCheminDataUser & "VELOXStation.dat"
      GtFichierTrfDATAZipAuto = GtCheminTrfDiffREC & "VeloxTrf.zip"

      ' In a session, the station file must exist in that session's DataUser. The user may
      ' decline, which ends the program, or have the file copied from the shared DataUser
      ' template. If the template is missing, the program also ends. File.Copy without overwrite
      ' is fine because the target was just found absent.
      If Not String.IsNullOrEmpty(GtNomTS) Then
         'Vérification stricte se trouve que ce fichier n'existe pas
         If Not File.Exists(GtFichierStation) Then
            If d_Message(d_TraduitTexte("Fichier '#' n'existe pas! Créer?"), GtFichierStation, Msg_Icons.Critical, d_mod_Messages.Msg_Buttons.YesNo, d_mod_Messages.Msg_DefaultButtons.Default_Button1, d_mod_Messages.Msg_Style.Application) = MsgBoxResult.No Then
               End
            End If

            Dim sFic As String = GtAppPath & "\DataUser\VELOXStation.dat"
            If System.IO.File.Exists(sFic) Then
               System.IO.File.Copy(sFic, GtFichierStation)
            Else
               d_MessageOk(d_TraduitTexte("Fichier '#' n'existe pas!"), GtFichierStation, Msg_Icons.Critical)
               End
            End If
         End If
      End If

      If Not Directory.Exists(GtCheminTrfDiffREC) Then Directory.CreateDirectory(GtCheminTrfDiffREC)

      GtFichierDf_TransfertAffaires = GtCheminSystemMDB & "df_TrfAFF.mdb"
   End Sub

   ''' <summary>
   ''' FonctionLogiciel is only passed on to d_InitDSI.
   ''' </summary>
   Public Sub InitVelox(ByVal FonctionLogiciel As Byte)
      'On charge et controle les différents chemins
      Dim TSNAME As String = Environ("TSNAME")
      ' Whenever a debugger is attached, the Stop breaks below are used in place of exits.
      GbVisualBasic = System.Diagnostics.Debugger.IsAttached
      'Chemin courant de l'application
      GtAppPath = My.Application.Info.DirectoryPath
      If GbVisualBasic Then
         If Not GtAppPath.ToUpper.EndsWith("EXE") Then
            Stop
         End If
      End If
      ' Expects the executable in a four-character folder such as \EXE directly under the install
      ' root. C:\Velox4\EXE becomes C:\Velox4, and GtCheminEXE rebuilds C:\Velox4\EXE\.
      GtAppPath = GtAppPath.Substring(0, GtAppPath.Length - 4)
      GtCheminEXE = GtAppPath & "\EXE\"
      '--------------------------------------------------
      ' Recherche si nous sommes sur un serveur terminal
      '--------------------------------------------------
      If Not String.IsNullOrEmpty(TSNAME) Then
         ' TSNAME is honoured only on a terminal server or when it equals "§CH". Otherwise it is
         ' cleared in the process environment too, so g_AddLog, which reads Environ("TSNAME") for
         ' its file name, sees it empty.
         If API_IsTerminalServer() Or TSNAME = "§CH" Then
            'Serveur terminal
            GtNomTS = TSNAME.Trim.ToUpper
            GtCheminInitialTS = Environ("TSPATH")
         Else
            TSNAME = String.Empty
            System.Environment.SetEnvironmentVariable("TSNAME", "")
         End If
      End If
      ' The first g_AddLog call creates the log file. It comes after TSNAME is settled, so the log
      ' name matches the session.
      g_AddLog("z_CheminsFixes")
      z_SetCheminsFixe()
      'Initialisation de la langue à bruxelles
      GoLangueEcran = Go_Langue.FRA_BEL
      g_AddLog("Langue=" & CByte(GoLangueEcran))

      ' First launch means no station file in the shared DataUser folder. InitCnvVLX then ends the
      ' process outside the debugger, so the steps below run only once that file exists.
      If d_FileExists(GtAppPath & "\DataUser\VELOXStation.dat") Then
         Gb_FirstLaunch = False
      Else
         Gb_FirstLaunch = True
      End If
      If Gb_FirstLaunch Then InitCnvVLX()

      g_AddLog("sys_Init")
      ' sys_Init runs before the two ReadFlag calls that follow, and sys_CloseDB ends this routine
      ' after them.
      sys_Init()

      g_AddLog("z_SetCheminsData")
      z_SetCheminData()

      'Couleur 
      GoColorScheme = ReadFlag("S_Log_JeuDeCouleurs")
      Select Case GoColorScheme
         Case Office2007ColorScheme.Black
            Infragistics.Win.Office2007ColorTable.ColorScheme = Office2007ColorScheme.Black
         Case Office2007ColorScheme.Silver
            Infragistics.Win.Office2007ColorTable.ColorScheme = Office2007ColorScheme.Silver
         Case Office2007ColorScheme.Blue
            Infragistics.Win.Office2007ColorTable.ColorScheme = Office2007ColorScheme.Blue
         Case Else 'Agrafe dans la table devient défaut black !
            Infragistics.Win.Office2007ColorTable.ColorScheme = Office2007ColorScheme.Black
      End Select

      g_AddLog("d_InitDSI")
      'Dongle
      d_InitDSI(FonctionLogiciel)
      'Version
      GtVersion = My.Application.Info.Version.Major & "." & My.Application.Info.Version.Minor & "." & My.Application.Info.Version.Revision
      g_AddLog(GtVersion)
      If GbCleDSI Then
         ' Reads the flag from the station ini with default "0". When it is false, "0" is written
         ' back so the entry exists explicitly.
         GbUpdCaptionDate = CBool(d_cls_IniFiles.ReadIniStation(11, "DSI flags", "UpdateCaptionDate", CStr(0)))
         If GbUpdCaptionDate = False Then d_cls_IniFiles.WriteIniStation(11, "DSI flags", "UpdateCaptionDate", CStr(0))
      End If
      g_AddLog("z_InitHelp")
      z_InitHelp()
      'Fermeture de la DB
      sys_CloseDB()
   End Sub

   ''' <summary>
   ''' A file number of Nothing (0) means no lock is held, which AccesExclusif_Fin checks.
   ''' </summary>
   Dim MtNomFichier As String
   Dim MoNumeroFichier As Byte

   ''' <summary>
   ''' Tries to delete an existing LOCK.VELOX. If that raises an IOException with error number 70,
   ''' it returns False. Otherwise it writes "user;date" and reopens the file for Input, keeping it
   ''' open until AccesExclusif_Fin. Only "V" sets the name; any other value reuses the previous
   ''' one.
   ''' </summary>
   Public Function AccesExclusif_Debut(ByVal Programme As String) As Boolean
      If Programme.Equals("V") Then
         MtNomFichier = GtCheminTmp & "LOCK.VELOX"
      End If
      MoNumeroFichier = FreeFile()
      If File.Exists(MtNomFichier) Then
         Try
            File.Delete(MtNomFichier)
         Catch mException As IOException
            ' Any other error number falls out of the Select and the lock file is rewritten as if
            ' it were free.
            Select Case Err.Number
               Case 70
                  AccesExclusif_Debut = False
                  Dim sContent As String
                  MoNumeroFichier = FreeFile()
                  FileOpen(MoNumeroFichier, MtNomFichier, OpenMode.Input)
                  If Not EOF(MoNumeroFichier) Then
                     sContent = LineInput(MoNumeroFichier)
                     Dim tValues() As String = Split(sContent, ";")
                     sContent = tValues(0)
                  End If
                  FileClose(MoNumeroFichier)
                  ' Clearing the number makes a later AccesExclusif_Fin return without closing or
                  ' deleting anything.
                  MoNumeroFichier = Nothing
                  Exit Function
               Case Else
            End Select
         End Try
      End If
      Dim UserName As String
      UserName = zGetUserName()
      FileOpen(MoNumeroFichier, MtNomFichier, OpenMode.Output)
      PrintLine(MoNumeroFichier, UserName & ";" & Now.ToString("G"))
      FileClose(MoNumeroFichier)
      ' The handle left open here is what stops another caller's delete while the lock is held.
      FileOpen(MoNumeroFichier, MtNomFichier, OpenMode.Input)
      AccesExclusif_Debut = True
   End Function

   ''' <summary>
   ''' Closes the held handle before deleting, because the delete would fail while the file is still
   ''' open.
   ''' </summary>
   Public Sub AccesExclusif_Fin()
      If MoNumeroFichier = Nothing Then Return
      Try
         FileClose(MoNumeroFichier)
         File.Delete(MtNomFichier)
      Catch ex As Exception
         MessageBox.Show(ex.Message, "AccesExclusif")
      End Try
   End Sub

   ''' <summary>
   ''' Falls back to "Unknown" so the lock line never starts with an empty user field.
   ''' </summary>
   Function zGetUserName() As String
      Dim sUserName As String
      sUserName = My.User.Name
      If Not String.IsNullOrEmpty(sUserName) Then
         Return sUserName
      Else
         Return "Unknown"
      End If
   End Function

   Public GtNomTS As String
   Public GtCheminInitialTS As String
   Public GtCheminEXE As String
   Dim b_FirstLog As Boolean 'Flag à False
   Dim s_StrLogFic As String
   Dim n_NumLogFic As Byte

   ''' <summary>
   ''' The first call after start, or after "*end*", recreates Velox4_&lt;TSNAME&gt;.LOG in the
   ''' install root with a header; later calls append timestamped lines. TSNAME PC1 gives
   ''' Velox4_PC1.LOG, and no TSNAME gives Velox4_.LOG. Passing "*end*" deletes the file and resets
   ''' the state.
   ''' </summary>
   Public Sub g_AddLog(ByVal Texte As String)
      If Not b_FirstLog Then

         s_StrLogFic = GtAppPath & "\Velox4" & "_" & Environ("TSNAME") & ".LOG"
         ' Uses the fixed file number 222 rather than FreeFile. Each write opens and closes the
         ' file, so the number is held only briefly.
         n_NumLogFic = 222
         FileOpen(n_NumLogFic, s_StrLogFic, OpenMode.Output)
         PrintLine(n_NumLogFic, "Velox4")
         PrintLine(n_NumLogFic, Now.ToString("G"))
         PrintLine(n_NumLogFic, GtAppPath)
         PrintLine(n_NumLogFic, Application.ProductVersion)
         PrintLine(n_NumLogFic, Thread.CurrentThread.ManagedThreadId)
         PrintLine(n_NumLogFic, New String("-"c, 20))
         FileClose(n_NumLogFic)
         b_FirstLog = True
      End If
      If Texte <> "*end*" Then
         FileOpen(n_NumLogFic, s_StrLogFic, OpenMode.Append)
         PrintLine(n_NumLogFic, Now.ToString("G") & " : " & Texte)
         FileClose(n_NumLogFic)
      Else
         b_FirstLog = False
         File.Delete(s_StrLogFic)
         s_StrLogFic = ""
         n_NumLogFic = 0
      End If
   End Sub
End Module
