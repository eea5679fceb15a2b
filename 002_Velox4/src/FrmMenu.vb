' Shows a tabbed settings menu: choosing a tab rebuilds the explorer bar Umenu with one group of
' items, and clicking an item opens the matching modal dialog. Each string constant below is at
' once an item key, the key of its image in Iml, the text passed to d_TraduitTexte and a Case
' label in Umenu_ItemClick. MuExpBarGrp carries the group being built: ShowtMenu creates it,
' GenerateUltraExplorerBarItems fills it and the tab-change handler attaches it. The last selected
' tab is kept in FrmMajAffaires.GSelectedTabIndex, written on closing and read on load.
' Non-administrators lose three tabs and the export item.
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinTabs
Imports Infragistics.Win.UltraWinTabControl

Public Class FrmMenu

#Region "Déclarations"
    ''' <summary>
    ''' Group for the current tab; a new one replaces it on every tab change, and the item helpers
    ''' and the Shown handler all read it from here.
    ''' </summary>
    Private MuExpBarGrp As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup
    Private MuExpBarItem As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem

    'définitions tableau menu
    Private Const MtFichierClients As String = "FichierClients"
    ''' <summary>
    ''' Like MtFichierClients, each key here must match an image key in Iml, or the item shows no
    ''' image.
    ''' </summary>
    Private Const MtAppellations As String = "Appellations"
    Private Const MtDivers1 As String = "Divers1"
    Private Const MtDivers2 As String = "Divers2"
    Private Const MtDivers3 As String = "Divers3"
    Private Const MtDivers4 As String = "Divers4"

    Private Const MtArticle As String = "FichierArticles"
    Private Const MtFormatsImport As String = "FormatsImport"
    Private Const MtClassification As String = "Classification"
    Private Const MtAugmentationPrix As String = "AugmentationPrix"
    Private Const MtRegroupements As String = "Regroupements"
    Private Const MtImportationGrilles As String = "ImportationGrilles"
    Private Const MtAssociations As String = "Associations"
    Private Const MtDessins As String = "Dessins"

    Private Const MtCommentaires As String = "Commentaires"
    Private Const MtTVA As String = "TVA"
    Private Const MtUtilisateurs As String = "Utilisateurs"
    ''' <summary>
    ''' These two values contain spaces, yet they are used as item keys and image keys exactly as
    ''' written.
    ''' </summary>
    Private Const MtDocuments As String = "Mes documents"
    Private Const MtStyleDocument As String = "Styles de documents"
    Private Const MtTraductions As String = "Traductions"

    Private Const MtExporterDonnees As String = "ExporterDonnees"
    Private Const MtImporterDonnees As String = "ImporterDonnees"

    Private Const MtStation As String = "OptionsStation"
    Private Const MtEnterprise As String = "OptionsEntreprise"

    Private Const MtAide As String = "Aide"
    Private Const MtEVRALIXWeb As String = "EVRALIXWeb"
    Private Const MtEVRALIXInfo As String = "EVRALIXInfo"
    Private Const MtEVRALIXSupport As String = "EVRALIXSupport"
    Private Const MtTools As String = "Tools"
    Private Const MtAProposDe As String = "AProposDe"
#End Region

#Region "Initialisation"
    ''' <summary>
    ''' One value per tab; the tab-change handler maps tab indexes 0 to 5 onto these values with an
    ''' explicit Select Case, so reordering the enum alone changes nothing there.
    ''' </summary>
    Private Enum VeloxMenu
        Client
        Article
        Divers
        Donnees
        Options
        Informations
    End Enum

    ''' <summary>
    ''' Selecting the saved tab in TradAndSelectTab raises SelectedTabChanged, so the explorer bar
    ''' is built during load, after the tab strip styling and status bar are in place.
    ''' </summary>
    Private Sub FrmMenu_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

        d_DebutAttente(False)
        d_FrmModalLoad(Me)

        InitStyleUtab()
        InitStatusBar()
        TradAndSelectTab()

        'cacher les onglets si pas admin
        If GbAdministrateur = False Then
            ' By the tab-change handler's mapping these are the Article, Divers and Options tabs.
            Utab.Tabs(1).Visible = False
            Utab.Tabs(2).Visible = False
            Utab.Tabs(4).Visible = False
        End If

        d_FinAttente()

    End Sub

    Private Sub TradAndSelectTab()

        d_TraduitUTCStrip(Utab)

        ' Only a saved index above 0 changes the selection; 0 keeps the designer's selection, e.g.
        ' a saved 3 opens on the Données tab.
        If FrmMajAffaires.GSelectedTabIndex > 0 Then
            Utab.SelectedTab = Utab.Tabs(FrmMajAffaires.GSelectedTabIndex)
        End If

    End Sub

    ''' <summary>
    ''' After the menu closes, if FrmMajAffaires shows its tab index 1 and no line is being edited,
    ''' the selected tree node's line is shown again with ShowHideCotes and LireLigne; with no
    ''' selected node nothing is read.
    ''' </summary>
    Private Sub FrmMenu_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed

        If FrmMajAffaires.Utc.SelectedTab.Index = 1 Then
            If Not FrmMajAffaires.bModificationLigne Then
                If Not FrmMajAffaires.Tvw.SelectedNode Is Nothing Then
                    FrmMajAffaires.ShowHideCotes()
                    FrmMajAffaires.LireLigne(FrmMajAffaires.Tvw.SelectedNode.Name)
                End If
            End If
        End If


    End Sub

    ''' <summary>
    ''' The index is saved here, before d_FrmModalUnLoad, so that the next opening of the menu
    ''' returns to the same tab.
    ''' </summary>
    Private Sub FrmMenu_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        FrmMajAffaires.GSelectedTabIndex = Utab.SelectedTab.Index

        d_FrmModalUnLoad(Me)

    End Sub

    ''' <summary>
    ''' Builds an empty group with a hidden header and an inset item area; key and text come from
    ''' the caller, which passes the tab control's Name and Text.
    ''' </summary>
    Private Function GenerateUltraExplorerBarGroup(ByVal Key As String, ByVal Name As String) As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup

        Dim MExpbarGrp As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup

        'instatation du groupe en fonction de la STab
        MExpbarGrp = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup(Key)
        MExpbarGrp.Text = Name
        MExpbarGrp.Settings.BorderStyleItemArea = Infragistics.Win.UIElementBorderStyle.InsetSoft
        MExpbarGrp.Settings.HeaderVisible = Infragistics.Win.DefaultableBoolean.[False]

        Return MExpbarGrp

    End Function

    Private Sub GenerateUltraExplorerBarItems(ByVal Vm As VeloxMenu)

        ' Each VeloxMenu value has a Case below, so PtMenu is set before the loop for every value
        ' the enum defines.
        Dim PtMenu As String() = Nothing
        Dim MExpbarItem As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = Nothing
        Dim i As Int16

        Select Case Vm
            Case VeloxMenu.Client
                PtMenu = New String() {MtFichierClients, _
                                       MtAppellations, _
                                       MtDivers1, _
                                       MtDivers2, _
                                       MtDivers3, _
                                       MtDivers4}
            Case VeloxMenu.Article
                PtMenu = New String() {MtArticle, _
                                       MtFormatsImport, _
                                       MtClassification, _
                                       MtAugmentationPrix, _
                                       MtRegroupements, _
                                       MtImportationGrilles, _
                                       MtAssociations, _
                                       MtDessins}
            Case VeloxMenu.Divers
                PtMenu = New String() {MtCommentaires, _
                                       MtTVA, _
                                       MtUtilisateurs, _
                                       MtDocuments, _
                                       MtStyleDocument, _
                                       MtTraductions}
            Case VeloxMenu.Donnees
                PtMenu = New String() {MtExporterDonnees, MtImporterDonnees}
            Case VeloxMenu.Options
                PtMenu = New String() {MtEnterprise, MtStation}
            Case VeloxMenu.Informations
                PtMenu = New String() {MtAide, MtEVRALIXWeb, MtEVRALIXInfo, MtEVRALIXSupport, MtTools, MtAProposDe}
        End Select

        ' The array order decides both the display order and the indexes tested in the Client
        ' branch.
        For i = 0 To PtMenu.Length - 1

            MExpbarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem(PtMenu(i))

            ' For the Client tab, indexes 2 to 5 are the Divers1 to Divers4 keys; when the
            ' matching GtClientDivers value is set, e.g. "X", the text becomes the translation
            ' followed by " (X) ", with a trailing space.
            If Vm = VeloxMenu.Client Then
                Select Case i
                    Case 2 'divers1
                        If Not String.IsNullOrEmpty(GtClientDivers1) Then
                            MExpbarItem.Text = d_TraduitTexte(PtMenu(i)) & " (" & GtClientDivers1 & ") "
                        Else
                            MExpbarItem.Text = d_TraduitTexte(PtMenu(i))
                        End If
                    Case 3 'divers2
                        If Not String.IsNullOrEmpty(GtClientDivers2) Then
                            MExpbarItem.Text = d_TraduitTexte(PtMenu(i)) & " (" & GtClientDivers2 & ") "
                        Else
                            MExpbarItem.Text = d_TraduitTexte(PtMenu(i))
                        End If
                    Case 4 'divers3
                        If Not String.IsNullOrEmpty(GtClientDivers3) Then
                            MExpbarItem.Text = d_TraduitTexte(PtMenu(i)) & " (" & GtClientDivers3 & ") "
                        Else
                            MExpbarItem.Text = d_TraduitTexte(PtMenu(i))
                        End If
                    Case 5 'divers4
                        If Not String.IsNullOrEmpty(GtClientDivers4) Then
                            MExpbarItem.Text = d_TraduitTexte(PtMenu(i)) & " (" & GtClientDivers4 & ") "
                        Else
                            MExpbarItem.Text = d_TraduitTexte(PtMenu(i))
                        End If
                    Case Else
                        MExpbarItem.Text = d_TraduitTexte(PtMenu(i))
                End Select

            Else
                ' For the Divers tab, the TVA item is visible only when Gb_TauxTVA is True.
                MExpbarItem.Text = d_TraduitTexte(PtMenu(i))
                'gestion de la TVA
                If Vm = VeloxMenu.Divers And PtMenu(i).Equals(MtTVA) Then
                    MExpbarItem.Visible = Gb_TauxTVA
                End If

            End If

            MExpbarItem.Settings.ShowToolTips = Infragistics.Win.DefaultableBoolean.[False]
            ' The image is fetched from Iml by the item key, so the key doubles as the image name.
            MExpbarItem.Settings.AppearancesSmall.Appearance.Image = Iml.Images(PtMenu(i))
            MuExpBarGrp.Items.Add(MExpbarItem)

        Next

        'gestion service 
        If Vm = VeloxMenu.Donnees Then
            EnableDisableImportDonnees()
            CacherMenuItem(MtExporterDonnees)
        End If

    End Sub

    ''' <summary>
    ''' Hides the item with the given key for non-administrators only; if no item has that key,
    ''' nothing happens.
    ''' </summary>
    Private Sub CacherMenuItem(ByVal Key As String)

        'cacher l'exportadmin si pas administrateur
        If GbAdministrateur = False Then
            Dim MPtItemMenu As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
            ' FirstOrDefault yields Nothing when no item matches, which the next line checks.
            MPtItemMenu = (From PtMenu As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem In MuExpBarGrp.Items
                           Where PtMenu.Key.Equals(Key)
                           Select PtMenu).FirstOrDefault

            If Not MPtItemMenu Is Nothing Then MPtItemMenu.Visible = False
        End If

    End Sub

    ''' <summary>
    ''' Enables the import item only when the file named by GtFichierTrfDATAZip exists; the check
    ''' runs each time the Données tab is rebuilt, not while the tab stays shown.
    ''' </summary>
    Private Sub EnableDisableImportDonnees()

        Dim MPtItemMenu As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem

        MPtItemMenu = (From PtMenu As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem In MuExpBarGrp.Items
                       Where PtMenu.Key.Equals(MtImporterDonnees)
                       Select PtMenu).FirstOrDefault

        If Not MPtItemMenu Is Nothing Then

            If IO.File.Exists(GtFichierTrfDATAZip) Then
                MPtItemMenu.Settings.Enabled = Infragistics.Win.DefaultableBoolean.True
            Else
                MPtItemMenu.Settings.Enabled = Infragistics.Win.DefaultableBoolean.False
            End If

        End If

    End Sub

    ''' <summary>
    ''' Replaces MuExpBarGrp with a new group and fills it for the given menu; the caller must then
    ''' add the group to Umenu.
    ''' </summary>
    Private Sub ShowtMenu(ByVal Key As String, ByVal Text As String, ByVal Vm As VeloxMenu)

        MuExpBarGrp = GenerateUltraExplorerBarGroup(Key, Text)

        Select Case Vm
            Case VeloxMenu.Client
                GenerateUltraExplorerBarItems(VeloxMenu.Client)
            Case VeloxMenu.Article
                GenerateUltraExplorerBarItems(VeloxMenu.Article)
            Case VeloxMenu.Divers
                GenerateUltraExplorerBarItems(VeloxMenu.Divers)
            Case VeloxMenu.Donnees
                GenerateUltraExplorerBarItems(VeloxMenu.Donnees)
            Case VeloxMenu.Options
                GenerateUltraExplorerBarItems(VeloxMenu.Options)
            Case VeloxMenu.Informations
                GenerateUltraExplorerBarItems(VeloxMenu.Informations)
        End Select

    End Sub

    ''' <summary>
    ''' BeginUpdate and EndUpdate bracket the rebuild so the bar redraws once; clearing first leaves
    ''' only the new group, and the group key and text come from the late-bound Name and Text of the
    ''' tab control that raised the event.
    ''' </summary>
    Private Sub Utab_SelectedTabChanged(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinTabControl.SelectedTabChangedEventArgs) Handles Utab.SelectedTabChanged

        Umenu.BeginUpdate()
        Umenu.Groups.Clear()

        ' The tab index picks the menu; an index outside 0 to 5 builds nothing and leaves the
        ' previous group in MuExpBarGrp.
        Select Case DirectCast(e, Infragistics.Win.UltraWinTabControl.TabEventArgs).Tab.Index
            Case 0 ' Client
                ShowtMenu(CStr(sender.Name), CStr(sender.Text), VeloxMenu.Client)
            Case 1 ' Article
                ShowtMenu(CStr(sender.Name), CStr(sender.Text), VeloxMenu.Article)
            Case 2 ' Divers
                ShowtMenu(CStr(sender.Name), CStr(sender.Text), VeloxMenu.Divers)
            Case 3 ' Donnes
                ShowtMenu(CStr(sender.Name), CStr(sender.Text), VeloxMenu.Donnees)
            Case 4 ' Options
                ShowtMenu(CStr(sender.Name), CStr(sender.Text), VeloxMenu.Options)
            Case 5 ' A propos de
                ShowtMenu(CStr(sender.Name), CStr(sender.Text), VeloxMenu.Informations)
        End Select

        ' The guard keeps the same group from being added twice when no new group was built.
        If Not Umenu.Groups.Contains(MuExpBarGrp) Then
            Umenu.Groups.Add(MuExpBarGrp)
        End If

        Umenu.EndUpdate()
    End Sub

    ''' <summary>
    ''' Dispatches on the item key; each Case label is one of the constants above, so a key with no
    ''' Case does nothing.
    ''' </summary>
    Private Sub Umenu_ItemClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinExplorerBar.ItemEventArgs) Handles Umenu.ItemClick

        Select Case e.Item.Key

            Case MtFichierClients : FrmClients()
            Case MtAppellations : FrmDivers(MtAppellations, "APP", False)

            ' All four Divers items share the caption "Divers" and differ only by their type code,
            ' DI1 to DI4.
            Case MtDivers1 : FrmDivers("Divers", "DI1", False)
            Case MtDivers2 : FrmDivers("Divers", "DI2", False)
            Case MtDivers3 : FrmDivers("Divers", "DI3", False)
            Case MtDivers4 : FrmDivers("Divers", "DI4", False)

            Case MtArticle : FrmArticles()
            Case MtFormatsImport : FormatImport()
            Case MtClassification : FrmClassification()
            Case MtAugmentationPrix : FrmAugmentPrix()
            ' Regroupements is the only call with an empty type code and the regroupement flag set
            ' to True.
            Case MtRegroupements : FrmDivers(MtRegroupements, String.Empty, True)
            Case MtImportationGrilles : Importation_Globale()
            Case MtAssociations : FrmAssociation()
            Case MtDessins : FrmDessin()

            Case MtCommentaires : FrmDivers(MtCommentaires, "COM", False)
            ' For TVA the key itself serves as both caption and type code.
            Case MtTVA : FrmDivers(MtTVA, MtTVA, False)
            Case MtUtilisateurs : FrmUsers()
            Case MtDocuments : FrmMajDoc()
            Case MtStyleDocument : FrmStyleDoc()
            Case MtTraductions : FrmTrad()

            Case MtImporterDonnees : FrmImpExpDonnees(True)
            Case MtExporterDonnees : FrmImpExpDonnees(False)

            Case MtEnterprise : FrmOpts(False)
            Case MtStation : FrmOpts(True)

            'Info
            Case MtAide : ShowHelpFile()
            Case MtEVRALIXWeb : x_EVRALIXWeb()
            Case MtEVRALIXInfo : x_EVRALIXInfo()
            Case MtEVRALIXSupport : x_EVRALIXSupport()
            Case MtTools : x_Tools()
            Case MtAProposDe : x_AProposDe()

        End Select

    End Sub

    ''' <summary>
    ''' Colours the tab strip from the active Office 2007 colour table; the Black and Silver schemes
    ''' get their own selected and active tab colours.
    ''' </summary>
    Private Sub InitStyleUtab()

        With Utab
            .Appearance.BackColor = Office2007ColorTable.Colors.TabHeaderAreaBackColor
            .Appearance.BackColor2 = Office2007ColorTable.Colors.TabHeaderAreaBackColor
            .Appearance.ForeColor = Office2007ColorTable.Colors.TabNonSelectedForeColor
            .Appearance.BorderColor = System.Drawing.Color.Transparent

            Select Case Office2007ColorTable.ColorScheme
                Case Office2007ColorScheme.Black : .SelectedTabAppearance.BorderColor = Color.Black
                Case Else : .SelectedTabAppearance.BorderColor = Office2007ColorTable.Colors.ExplorerBarBorderColor
            End Select

            .TabHeaderAreaAppearance.BackColor = Office2007ColorTable.Colors.TabHeaderAreaBackColor
            .ClientAreaAppearance.BackColor = Office2007ColorTable.Colors.TabSelectedGradientLight
            .ClientAreaAppearance.BackColor2 = Office2007ColorTable.Colors.TabSelectedGradientDark
            .ClientAreaAppearance.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
            .ClientAreaAppearance.BackGradientAlignment = GradientAlignment.Element

            .ActiveTabAppearance.ForeColor = System.Drawing.SystemColors.WindowText
            Select Case Office2007ColorTable.ColorScheme
                Case Office2007ColorScheme.Silver : .ActiveTabAppearance.BackColor = Office2007ColorTable.Colors.TabSelectedGradientDark
                Case Else : .ActiveTabAppearance.BackColor = Office2007ColorTable.Colors.TabNonSelectedHotTrackedBackColor

            End Select
            .ActiveTabAppearance.BackColor2 = Office2007ColorTable.Colors.TabSelectedGradientLight
            .ActiveTabAppearance.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
            .ActiveTabAppearance.BackGradientAlignment = GradientAlignment.Element

            .HotTrackAppearance.BackColor2 = Office2007ColorTable.Colors.TabHeaderAreaBackColor
            .HotTrackAppearance.BackColor = Office2007ColorTable.Colors.AddRemoveHighlight
            .HotTrackAppearance.BackGradientStyle = Infragistics.Win.GradientStyle.Circular
        End With

    End Sub

    ''' <summary>
    ''' Panel keys must match the panels defined on Usb; the user panel is cleared, the others show
    ''' the version and the temporary and data paths.
    ''' </summary>
    Private Sub InitStatusBar()

        ' versions
        Usb.Panels("User").Text = String.Empty
        Usb.Panels("Version").Text = GtVersion
        Usb.Panels("TmpPath").Text = GtCheminTmp
        Usb.Panels("DataPath").Text = "MDB: " & GtCheminData

    End Sub

#End Region

#Region "Appel des formulaires"

    ''' <summary>
    ''' Each dialog is shown modally over this form and disposed when it closes, so the next call
    ''' through the default instance gets a fresh form.
    ''' </summary>
    Private Sub FrmClients()

        FrmMajClients.ShowDialog(Me)
        FrmMajClients.Dispose()

    End Sub

    Private Sub FrmArticles()

        FrmMajArticles.ShowDialog(Me)
        FrmMajArticles.Dispose()

    End Sub


    ''' <summary>
    ''' The three properties are set before ShowDialog so they are in place when the shared
    ''' FrmMajDivers dialog opens.
    ''' </summary>
    Private Sub FrmDivers(ByVal FenTitre As String, ByVal MtType As String, ByVal bRegroupements As Boolean)

        FrmMajDivers.MbRegroupements = bRegroupements
        FrmMajDivers.MtCaption = FenTitre
        FrmMajDivers.MtType = MtType
        FrmMajDivers.ShowDialog(Me)
        FrmMajDivers.Dispose()

    End Sub

    Private Sub FrmClassification()

        FrmMajArticlesUtilisation3.ShowDialog(Me)
        FrmMajArticlesUtilisation3.Dispose()

    End Sub

    Private Sub FrmAugmentPrix()

        FrmAugmentationPrix.ShowDialog(Me)
        FrmAugmentationPrix.Dispose()

    End Sub

    Private Sub FrmUsers()

        FrmMajUtilisateurs.ShowDialog(Me)
        FrmMajUtilisateurs.Dispose()
    End Sub

    Private Sub FrmMajDoc()
        FrmMajDocument.ShowDialog(Me)
        FrmMajDocument.Dispose()

    End Sub

    Private Sub FrmStyleDoc()

        FrmMiseEnPage.ShowDialog(Me)
        FrmMiseEnPage.Dispose()

    End Sub

    Private Sub FrmAssociation()

        FrmMajAssociations.ShowDialog(Me)
        FrmMajAssociations.Dispose()

    End Sub

    Private Sub FrmDessin()

        ' GtEcranDOrigine is set before the drawing form opens, marking this menu as the screen it
        ' was opened from.
        GtEcranDOrigine = "VELOX"
        FrmMajDessin.ShowDialog(Me)
        FrmMajDessin.Dispose()

    End Sub

    Private Sub FrmTrad()

        FrmTraductions.ShowDialog(Me)
        FrmTraductions.Dispose()
    End Sub

    Private Sub FormatImport()

        FrmFormatGrille.ShowDialog(Me)
        FrmFormatGrille.Dispose()

    End Sub

    Private Sub FrmImpExpDonnees(ByVal bImport As Boolean)

        ' True opens the dialog for import, False for export.
        FrmImportsExportDonnees.MbImportation = bImport
        FrmImportsExportDonnees.ShowDialog(Me)
        FrmImportsExportDonnees.Dispose()

    End Sub

    Private Sub FrmOpts(ByVal bFlagStation As Boolean)

        ' True opens the station options, False the enterprise options.
        FrmOptions.GFbFlagStation = bFlagStation
        FrmOptions.ShowDialog(Me)
        FrmOptions.Dispose()

    End Sub

    ''' <summary>
    ''' By the time the form is shown, loading has built a group for the selected tab; its owning
    ''' explorer bar then has group reordering turned off, and if no group exists the step is
    ''' skipped.
    ''' </summary>
    Private Sub FrmMenu_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown
        'permet de ne pas pouvoir deplacer les groupes par drag & drop.
        If Not MuExpBarGrp Is Nothing Then
            MuExpBarGrp.ExplorerBar.NavigationAllowGroupReorder = False
        End If

    End Sub

#End Region

End Class
