' Runs the whole application startup as soon as this form loads: it reads command-line switches,
' shows the logo, takes exclusive access, checks activation or the key, opens the databases, asks
' for the user, then loads drawing and pricing defaults and opens the main affairs form before
' closing itself. ChargeDefauts fills shared settings in v_mod_Dessin, v_mod_Grilles and
' v_mod_DiversPrix from g_mod_DbSystem flags, and StartUp calls it only after the database opening
' calls and the user dialog. If the key check fails, the process exits with code -1.
Imports System.Collections.Generic
Imports System.Linq

Public Class FrmStartUp


    ''' <summary>
    ''' The startup sequence runs inside Load, and StartUp ends by closing this form.
    ''' </summary>
    Private Sub frmStartUp_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        StartUp()

    End Sub

    ''' <summary>
    ''' Each setting is read by key through ReadFlag and stored in shared module fields, and a few
    ''' values are clamped to a minimum after reading.
    ''' </summary>
    Private Sub ChargeDefauts()

        v_mod_Dessin.HauteurPorteFenetre = g_mod_DbSystem.ReadFlag("E_Dessin_Cote_HautPorte")
        v_mod_Dessin.LargeurStandardElement = g_mod_DbSystem.ReadFlag("E_Dessin_Cote_LargElem")
        ' The base width and height start equal to the standard element width and height.
        v_mod_Dessin.LargeurStandardBase = v_mod_Dessin.LargeurStandardElement
        v_mod_Dessin.HauteurStandardElement = g_mod_DbSystem.ReadFlag("E_Dessin_Cote_HautElem")
        v_mod_Dessin.HauteurStandardBase = v_mod_Dessin.HauteurStandardElement
        v_mod_Dessin.LargeurMaxDefautCroisillons = g_mod_DbSystem.ReadFlag("E_Dessin_Vitrage_CroisLMax")
        v_mod_Dessin.RapportMaxCroisillons = g_mod_DbSystem.ReadFlag("E_Dessin_Vitrage_CroisRapHL")
        ' Dimension-line distances are stored in millimetres and converted to whole pixels. For
        ' example, a flag of 5 with PixelsParMM at 3.78 gives Int(18.9), which is 18.
        v_mod_Dessin.DistEntreCoteEtChassis = Int(g_mod_DbSystem.ReadFlag("E_Dessin_Cote_DistCotes") * v_mod_Dessin.PixelsParMM)
        v_mod_Dessin.CroisementCotes = Int(g_mod_DbSystem.ReadFlag("E_Dessin_Cote_DepCotes") * v_mod_Dessin.PixelsParMM)
        v_mod_Dessin.BaseFlecheCotes = Int(g_mod_DbSystem.ReadFlag("E_Dessin_Cote_LargCotes") * v_mod_Dessin.PixelsParMM)
        v_mod_Dessin.LongFlecheCotes = Int(g_mod_DbSystem.ReadFlag("E_Dessin_Cote_LongCotes") * v_mod_Dessin.PixelsParMM)
        v_mod_Dessin.GsTexteCote = g_mod_DbSystem.ReadFlag("E_Dessin_Cote_Texte")
        v_mod_Dessin.EpaisseurDormantmm = g_mod_DbSystem.ReadFlag("E_Dessin_Epaisseur_Dormant")
        v_mod_Dessin.EpaisseurOuvrantmm = g_mod_DbSystem.ReadFlag("E_Dessin_Epaisseur_Ouvrant")
        v_mod_Dessin.EpaisseurTraversesOuvrantmm = g_mod_DbSystem.ReadFlag("E_Dessin_Epaisseur_Traverse")
        v_mod_Dessin.LargeurVoletmm = g_mod_DbSystem.ReadFlag("E_Dessin_Epaisseur_CaissonVolet")
        ' The shutter box width is never below 20 mm.
        If v_mod_Dessin.LargeurVoletmm < 20 Then v_mod_Dessin.LargeurVoletmm = 20
        v_mod_Dessin.LargeurPlanchettesmm = g_mod_DbSystem.ReadFlag("E_Dessin_Epaisseur_Planchette")
        v_mod_Dessin.EpaisseurTrait = g_mod_DbSystem.ReadFlag("E_Dessin_Epaisseur_Trait")
        ' Both line thicknesses are kept at least 1, so a zero or negative flag still draws a
        ' visible line.
        If v_mod_Dessin.EpaisseurTrait < 1 Then v_mod_Dessin.EpaisseurTrait = 1
        v_mod_Dessin.EpaisseurTraitCrois = g_mod_DbSystem.ReadFlag("E_Dessin_Epaisseur_TraitCroisil")
        If v_mod_Dessin.EpaisseurTraitCrois < 1 Then v_mod_Dessin.EpaisseurTraitCrois = 1

        v_mod_Grilles.GiDefautPasVertical = g_mod_DbSystem.ReadFlag("E_Articles_PasV")
        v_mod_Grilles.GiDefautPasHorizontal = g_mod_DbSystem.ReadFlag("E_Articles_PasH")
        v_mod_DiversPrix.GoTypeCoefficientVente = g_mod_DbSystem.ReadFlag("E_Prix_TypeCalcul")
        v_mod_DiversPrix.TauxEuro = g_mod_DbSystem.ReadFlag("E_Prix_Courseuro")
        ' Any rate that rounds to zero hundredths, such as 0.004 giving 0.4 and then 0, is
        ' replaced by 1.
        If CLng(v_mod_DiversPrix.TauxEuro * 100) = 0 Then
            v_mod_DiversPrix.TauxEuro = 1
        End If

        Dim i As Int16

        ' Keys carry the index after an underscore, such as E_Dessin_Poignee_Houv_0. HPoignee is
        ' read only from index 1, so its element 0 keeps whatever value it already had.
        For i = 0 To v_mod_Dessin.HLimOuvrantPoignee.Length - 1
            v_mod_Dessin.HLimOuvrantPoignee(i) = g_mod_DbSystem.ReadFlag("E_Dessin_Poignee_Houv_" & i)
            If i > 0 Then
                v_mod_Dessin.HPoignee(i) = g_mod_DbSystem.ReadFlag("E_Dessin_Poignee_Poig_" & i)

            End If

        Next
        ' This loop starts at 1, and its key has no underscore before the index, such as
        ' E_Dessin_Paumelle_HOuv1. Element 0 is left unchanged.
        For i = 1 To v_mod_Dessin.HLimOuvrantPaumelles.Length - 1
            v_mod_Dessin.HLimOuvrantPaumelles(i) = g_mod_DbSystem.ReadFlag("E_Dessin_Paumelle_HOuv" & i)
        Next
        v_mod_Dessin.PositionPremPaumelle = g_mod_DbSystem.ReadFlag("E_Dessin_Paumelle_PosPremiere")
        v_mod_Dessin.LargeurPaumellemm = g_mod_DbSystem.ReadFlag("E_Dessin_Paumelle_Lpaumelle")
        v_mod_Dessin.HauteurPaumellemm = g_mod_DbSystem.ReadFlag("E_Dessin_Paumelle_Hpaumelle")
        v_mod_Dessin.LargeurPoigneemm = g_mod_DbSystem.ReadFlag("E_Dessin_Poignee_Lpoignee")
        v_mod_Dessin.HauteurPoigneemm = g_mod_DbSystem.ReadFlag("E_Dessin_Poignee_Hpoignee")
        v_mod_Dessin.LCachePoigneemm = g_mod_DbSystem.ReadFlag("E_Dessin_Poignee_Lcache")
        v_mod_Dessin.HCachePoigneemm = g_mod_DbSystem.ReadFlag("E_Dessin_Poignee_Hcache")
        v_mod_Dessin.EncadrerCotes = g_mod_DbSystem.ReadFlag("E_Dessin_Cote_EncadrerCotes")
        v_mod_Dessin.SigleVitrage = g_mod_DbSystem.ReadFlag("E_Dessin_Vitrage_Sigle")
        v_mod_Dessin.GererSol = g_mod_DbSystem.ReadFlag("E_Dessin_Cote_SaisirSol")
        v_mod_Dessin.ImprimerSol = g_mod_DbSystem.ReadFlag("E_Dessin_Cote_ImprimSol")
        v_mod_Dessin.GererBattement = g_mod_DbSystem.ReadFlag("E_Dessin_Epaisseur_GererBattemen")
        v_mod_Dessin.GererParcloses = g_mod_DbSystem.ReadFlag("E_Dessin_Epaisseur_GererParclose")
        v_mod_Dessin.GererAxe = g_mod_DbSystem.ReadFlag("E_Dessin_Cote_GererAxes")
        v_mod_Dessin.EpaisseurOuvrantBatmm = g_mod_DbSystem.ReadFlag("E_Dessin_Epaisseur_Battement")
        ' When battement is not managed, the battement thickness simply equals the sash thickness.
        If v_mod_Dessin.GererBattement = 0 Then v_mod_Dessin.EpaisseurOuvrantBatmm = v_mod_Dessin.EpaisseurOuvrantmm

        ' The parclose thickness flag is read only when parcloses are managed. Otherwise the
        ' thickness is 0.
        If v_mod_Dessin.GererParcloses <> 0 Then
            v_mod_Dessin.EpaisseurParclosesmm = g_mod_DbSystem.ReadFlag("E_Dessin_Epaisseur_Parclose")
        Else
            v_mod_Dessin.EpaisseurParclosesmm = 0
        End If


    End Sub

    Private Sub StartUp()
        d_DebutAttente(False)
        Dim s As String
        ' Only /forcelp is recognised, in any letter case, and every other argument is ignored.
        For Each s In My.Application.CommandLineArgs
            Select Case s.ToLower
                Case "/forcelp"
                    lp_ForceCheck = True

            End Select

        Next


        g_mod_VLX_VarSubs.InitVelox(1)
        g_mod_VLX_VarSubs.g_AddLog("frmLOGO")

        ' The logo is kept on top, and d_DoEvents lets it paint before the slower work starts.
        frmLogo.TopMost = True
        frmLogo.Show()
        d_DoEvents()

        g_AddLog("InitVelox")
        g_AddLog(GtCheminData)
        ' If exclusive access fails, a message says the program is already running and
        ' Application.Exit is called.
        If AccesExclusif_Debut("V") Then

            Dim ok As Boolean
            ' TopMost is turned off around the activation test and restored right after it.
            frmLogo.TopMost = False
            lp_TestActivation_EasyGo(False)
            frmLogo.TopMost = True

            ' A successful activation sets the transfer and network options from the lp_ module
            ' flags. Otherwise HaspCheck_Velox decides whether startup continues.
            If lp_Activation Then
                GbOptTransfertAffaire = lp_ModuleTransfert
                GbOptReseau = lp_ModuleReseau
                Cle_Presente = True
                ok = True
            Else
                If HaspCheck_Velox() Then
                    ok = True
                End If

            End If

            If ok Then
                VerifierSiDejaLance()
                OuvreDBVelox()
                OuvreDBWork()
                TraduitAllAlias()
                zTestDaldebex()
                d_FinAttente()


                frmLogo.TopMost = False
                ' The user dialog is modal and owned by this form. The logo is disposed only after
                ' the dialog closes.
                FrmUtilisateur.ShowDialog(Me)
                FrmUtilisateur.Dispose()
                frmLogo.Dispose()


                d_DebutAttente(False)
                InitDivers()
                ChargeDefauts()
                g_AddLog("FrmMajAffaires")
                ' A nonzero site number is appended to the DataPath panel text. For example, site
                ' 3 adds " (3)".
                If GoNumeroSite <> 0 Then
                    FrmMajAffaires.Usb.Panels("DataPath").Text = FrmMajAffaires.Usb.Panels("DataPath").Text & " (" & GoNumeroSite & ")"
                End If
                FrmMajAffaires.Show()
            Else
                MsgBox("Clé non trouvée.")
                System.Environment.Exit(-1)
            End If
        Else
            d_MessageOk(d_TraduitTexte("Velox tourne deja!"), "", Msg_Icons.Information)
            g_mod_VLX_VarSubs.g_AddLog("Not Unique")
            Application.Exit()
        End If
        ' Application.Exit returns to the caller, so these final lines also run on the
        ' already-running path.
        d_FinalAttente()
        g_mod_VLX_VarSubs.g_AddLog("Ready")

        g_mod_VLX_VarSubs.g_AddLog("*end*")
        Me.Close()
    End Sub

    Private Sub zTestDaldebex()
        ' References are compared in upper case, so the marker article is found in any letter
        ' case. GbDaldebex is true when at least one article carries it.
        Dim Liste As List(Of String) = (From RowLinq In v_mod_DbVelox.DataTableArticles
                Where RowLinq.tReference.ToUpper.Equals("ZZVELOXDALDEBEX")
                Select RowLinq.tReference).ToList
        GbDaldebex = Liste.Count > 0
    End Sub
    Private Sub VerifierSiDejaLance()
        Dim bsetting As Boolean

        ' DejaLance is read from the station ini file, section Divers, with "0" as the default. It
        ' is written as "-1" only when it is not already -1.
        bsetting = Val(d_cls_IniFiles.ReadIniStation(255, "Divers", "DejaLance", "0")) = -1
        If bsetting = False Then
            d_cls_IniFiles.WriteIniStation(255, "Divers", "DejaLance", "-1")
        End If

    End Sub
End Class
