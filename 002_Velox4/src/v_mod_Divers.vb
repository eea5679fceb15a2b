''' <summary>
''' Keeps site, price, client-field and temporary file settings for the program. InitDivers fills
''' them from stored flags, derives the tax settings, and loads the separator, line-end and quote
''' tables used by the common dialogues. The x_ routines start outside actions: open the web site,
''' compose mails, or start Tools4 when it is not running and then close the main form. Small
''' min/max and array-filling helpers follow.
''' </summary>
Module v_mod_Divers


    Public GtTexteNouveau As String

    Public GoNumeroSite As Byte

    Public GoOptTypePrix As Byte

    '=== Noms des Fichiers Divers
    Public GtFichierVLX As String
    Public GtFichierBMP As String

    '=== VARIABLES PAR DEFAUT SUR CHAMPS DIVERS
    Public GtClientDivers1 As String
    Public GtClientDivers2 As String
    Public GtClientDivers3 As String
    Public GtClientDivers4 As String

#Region "CALLS EXTERNES"

    '=== Appel du site web
    Public Sub x_EVRALIXWeb()

        Dim tDom As String

        tDom = "http://www.vendor.example"
        d_OpenURL(tDom)

    End Sub
    '=== Appel de l'adresse informations
    Public Sub x_EVRALIXInfo()

        Dim tDest, tSujet, tCc, tTexte, tCci, tPieceJointe As String
        tDest = "info@vendor.example"
        tSujet = ""
        tCc = ""
        tTexte = "Velox"
        tCci = ""
        tPieceJointe = ""
        d_SendEMail(tDest, tSujet, tCc, tTexte, tCci, tPieceJointe)

    End Sub
    '=== Appel automatique de Tools4
    Public Sub x_Tools()
        Dim vProcess() As System.Diagnostics.Process

        ' GetProcessesByName matches the process name without ".exe" and returns an empty array
        ' when nothing matches, so Tools4 is started only when no instance is already running.
        vProcess = System.Diagnostics.Process.GetProcessesByName("Tools4")
        ' When GbVisualBasic is set, no launch is tried at all, but the form is still closed
        ' below.
        If Not GbVisualBasic Then
            Try
                ' The path is given with the system's separator: a started program takes its
                ' folder, where it finds its libraries, from the path as written.
                If vProcess.Length = 0 Then System.Diagnostics.Process.Start((GtCheminEXE & "Tools4.exe").Replace("\"c, IO.Path.DirectorySeparatorChar))
            Catch ex As Exception
                ' A failed start is only reported in a message box; execution then continues to
                ' the close below.
                MessageBox.Show(ex.Message, "Tools4.exe")
            End Try
        End If

        ' Runs on every path, whether Tools4 was started, already running, skipped, or failed to
        ' start.
        FrmMajAffaires.Quitter(True)

    End Sub
    '=== Appel de l'adresse support
    Public Sub x_EVRALIXSupport()

        Dim tDest, tSujet, tCc, tTexte, tCci, tPieceJointe As String
        tDest = "support@vendor.example"
        tSujet = ""
        tCc = ""
        ' The body starts with the product version, so each support message carries it.
        tTexte = "Velox - " & Application.ProductVersion & " : "
        tCci = ""
        tPieceJointe = ""
        d_SendEMail(tDest, tSujet, tCc, tTexte, tCci, tPieceJointe)

    End Sub

#End Region

    '=== Initialisations principales
    Public Sub InitDivers()

        ' CByte throws if the stored flag is outside 0 to 255 or cannot be converted, and
        ' InitDivers then stops before any later setting is filled.
        GoNumeroSite = CByte(ReadFlag("E_Affaires_NumSite"))

        GbOptTransfertAffaireSite0 = CBool(ReadFlag("S_Log_Divers_TrfSite0"))
        GoOptTypePrix = CByte(ReadFlag("E_Prix_TypePrix"))

        GtClientDivers1 = CStr(ReadFlag("E_Clients_Divers1"))
        GtClientDivers2 = CStr(ReadFlag("E_Clients_Divers2"))
        GtClientDivers3 = CStr(ReadFlag("E_Clients_Divers3"))
        GtClientDivers4 = CStr(ReadFlag("E_Clients_Divers4"))

        ' The rate flag is inverted: Gb_TauxTVA is True when E_Prix_TypeTaxe reads as False or
        ' zero, while both tax values below are read in either case.
        Gb_TauxTVA = Not CBool(ReadFlag("E_Prix_TypeTaxe"))
        Gs_ValeurTPS = CSng(ReadFlag("E_Prix_ValeurTPS"))
        Gs_ValeurTVQ = CSng(ReadFlag("E_Prix_ValeurTVQ"))

        ' Transfer is forced off only for site 0 without the site-0 option; in every other case
        ' GbOptTransfertAffaire keeps whatever value it already had.
        If GoNumeroSite = 0 And (Not GbOptTransfertAffaireSite0) Then GbOptTransfertAffaire = False

        GtTexteNouveau = d_TraduitTexte("Nouveau")

        '=== Noms de fichiers
        GtFichierVLX = GtCheminTmp & "V~VELOX.VLX"
        ' Both names are built by plain concatenation, so GtCheminTmp must already be set, ending
        ' with a separator, before InitDivers runs.
        GtFichierBMP = GtCheminTmp & "V~VELOX.BMP"

        s_LireFlagImperiale()

        '=== Initialise les tableaures de op dialogue communs dbVers
        ToEmptyStringTab(SEPARATEUR, String.Empty)
        ' Every slot, index 0 included, is set to an empty string so unassigned entries are never
        ' Nothing; if an array was never allocated it is skipped here and the indexed assignments
        ' below throw.
        ToEmptyStringTab(FinLigne, String.Empty)
        ToEmptyStringTab(Encadrement, String.Empty)

        '=== Dialogues communs dbVers
        SEPARATEUR(1) = " "
        ' Entries start at index 1, so slot 0 stays empty.
        SEPARATEUR(2) = ";"
        SEPARATEUR(3) = ","
        SEPARATEUR(4) = vbTab

        FinLigne(1) = vbCrLf
        FinLigne(2) = vbCr

        ' Slot 1 means no enclosing character, slot 2 is a double quote built with Chr(34), and
        ' slot 3 is a single quote.
        Encadrement(1) = ""
        Encadrement(2) = Chr(34)
        Encadrement(3) = "'"

    End Sub

    '=== Fonctions Minimum/Maximum
    Public Function Maxi(ByVal I1 As Integer, ByVal I2 As Integer) As Integer
        ' When the two values are equal I2 is returned, which is the same number.
        If I1 > I2 Then
            Maxi = I1
        Else
            Maxi = I2
        End If
    End Function
    '=== Fonctions Minimum/Maximum
    Public Function Mini(ByVal I1 As Integer, ByVal I2 As Integer) As Integer
        If I1 < I2 Then
            Mini = I1
        Else
            Mini = I2
        End If
    End Function

    '=== Préparer éventuels tableaux avant en-tête de table
    Public Sub ToEmptyStringTab(ByRef TabDeString() As String, ByVal EmptyVal As String)
        ' A Nothing array is left alone; otherwise the elements are overwritten in place from
        ' index 0, so the caller's array reference itself never changes.
        If TabDeString IsNot Nothing Then
            For I = 0 To TabDeString.Length - 1
                TabDeString(I) = EmptyVal
            Next
        End If
    End Sub
    '=== Préparer éventuels tableaux avant en-tête de table
    Public Sub ToEmptyIntTab(ByRef TabDeInt As Array, ByVal EmptyVal As Integer)
        ' Accepts any array, so its element type must accept an Integer, and the single subscript
        ' used here expects a one-dimensional array.
        If TabDeInt IsNot Nothing Then
            For I = 0 To TabDeInt.Length - 1
                TabDeInt(I) = EmptyVal
            Next
        End If
    End Sub

End Module
