Partial Class FrmMajAffaires
    Inherits System.Windows.Forms.Form

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim UltraToolbar1 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("ToolBar")
        Dim ButtonTool1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_menu")
        Dim ButtonTool2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_newaffaire")
        Dim ButtonTool3 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_openaffaire")
        Dim ButtonTool5 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_saveaffaire")
        Dim ButtonTool6 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_sauversous")
        Dim ButtonTool7 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_deleteaffaire")
        Dim ButtonTool10 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_imprimer")
        Dim ButtonTool_impr As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_imprapide")
        Dim ButtonTool15 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_debut")
        Dim ButtonTool16 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_precedent")
        Dim ButtonTool17 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_suivant")
        Dim ButtonTool18 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_fin")
        Dim ButtonTool23 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_traitergammes")
        Dim ButtonTool24 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_exporteraffaires")
        Dim ButtonTool25 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_importeraffaires")
        Dim ButtonTool30 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_check")
        Dim ButtonTool38 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_newclient")
        Dim ButtonTool39 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_debut")
        Dim PopupMenuTool4 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("id_fichier")
        Dim ButtonTool4 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_newaffaire")
        Dim ButtonTool8 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_openaffaire")
        Dim ButtonTool9 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_saveaffaire")
        Dim ButtonTool11 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_sauversous")
        Dim ButtonTool12 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_deleteaffaire")
        Dim ButtonTool26 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_traitergammes")
        Dim ButtonTool27 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_exporteraffaires")
        Dim ButtonTool28 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_importeraffaires")
        Dim ButtonTool13 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_imprimer")
        Dim ButtonTool14 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_quitter")
        Dim ButtonTool19 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_newaffaire")
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmMajAffaires))
        Dim ButtonTool20 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_openaffaire")
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool21 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_quitter")
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool22 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_saveaffaire")
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool31 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_sauversous")
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool32 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_deleteaffaire")
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool33 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_traitergammes")
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool34 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_exporteraffaires")
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool35 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_importeraffaires")
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool36 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_imprimer")
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim PopupMenuTool11 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("id_edition")
        Dim ButtonTool40 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_check")
        Dim PopupMenuTool12 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("id_atteindre")
        Dim ButtonTool41 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_check")
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim PopupMenuTool13 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("id_atteindre")
        Dim ButtonTool42 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_debut")
        Dim ButtonTool43 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_precedent")
        Dim ButtonTool44 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_suivant")
        Dim ButtonTool45 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_fin")
        Dim ButtonTool46 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_debut")
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool47 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_precedent")
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool48 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_suivant")
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool49 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_fin")
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim PopupMenuTool14 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("id_donnees")
        Dim PopupMenuTool15 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("id_clients")
        Dim PopupMenuTool16 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("id_articles")
        Dim ButtonTool50 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_dessins")
        Dim ButtonTool51 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_documents")
        Dim PopupMenuTool17 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("id_divers")
        Dim ButtonTool52 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_traductions")
        Dim ButtonTool53 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_exporterdonnees")
        Dim ButtonTool54 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_importerdonnees")
        Dim PopupMenuTool18 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("id_options")
        Dim PopupMenuTool19 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("id_clients")
        Dim ButtonTool55 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_fichierclient")
        Dim ButtonTool56 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_appelations")
        Dim ButtonTool57 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_divers1")
        Dim ButtonTool58 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_divers2")
        Dim ButtonTool59 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_divers3")
        Dim ButtonTool60 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_divers4")
        Dim PopupMenuTool20 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("id_articles")
        Dim ButtonTool61 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_fichiersarticles")
        Dim ButtonTool62 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_formatimport")
        Dim ButtonTool63 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_classification")
        Dim ButtonTool64 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_augmentationprix")
        Dim ButtonTool65 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_regroupement")
        Dim ButtonTool66 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_importationgrilles")
        Dim ButtonTool67 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_associations")
        Dim ButtonTool68 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_dessins")
        Dim ButtonTool69 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_documents")
        Dim PopupMenuTool21 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("id_divers")
        Dim ButtonTool70 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_commentaires")
        Dim ButtonTool71 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_tva")
        Dim ButtonTool72 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_utilisateurs")
        Dim ButtonTool73 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_traductions")
        Dim ButtonTool74 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_exporterdonnees")
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool75 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_importerdonnees")
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim PopupMenuTool22 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("id_options")
        Dim ButtonTool76 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_optionsstation")
        Dim ButtonTool77 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_optionsentreprise")
        Dim ButtonTool78 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_fichierclient")
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool79 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_appelations")
        Dim ButtonTool80 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_divers1")
        Dim ButtonTool81 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_divers2")
        Dim ButtonTool82 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_divers3")
        Dim ButtonTool83 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_divers4")
        Dim ButtonTool84 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_fichiersarticles")
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool85 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_formatimport")
        Dim ButtonTool86 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_classification")
        Dim ButtonTool87 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_augmentationprix")
        Dim ButtonTool88 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_regroupement")
        Dim ButtonTool89 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_importationgrilles")
        Dim ButtonTool90 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_associations")
        Dim ButtonTool91 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_commentaires")
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool92 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_tva")
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool93 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_utilisateurs")
        Dim ButtonTool94 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_optionsstation")
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool95 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_optionsentreprise")
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool96 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_tools")
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool97 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id")
        Dim ButtonTool98 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_menu")
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool99 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_newclient")
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool100 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_annuler")
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool101 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_imprapide")
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraToolbar3 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("ToolBar")
        Dim ButtonTool108 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_menu")
        Dim ButtonTool109 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_nouvelleligne")
        Dim ButtonTool110 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_nouvelleoption")
        Dim ButtonTool111 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_nouvellehorstarif")
        Dim ButtonTool112 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_insererligne")
        Dim ButtonTool113 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_insereroption")
        Dim ButtonTool114 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_insererhorstarif")
        Dim ButtonTool115 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_nouvellevariante")
        Dim ButtonTool116 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_sauver")
        Dim ButtonTool117 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_supprimer")
        Dim ButtonTool122 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_annuler")
        Dim ButtonTool123 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_couperligne")
        Dim ButtonTool124 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_copierligne")
        Dim ButtonTool125 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_collerligne")
        Dim ButtonTool126 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_priximpose")
        Dim PopupMenuTool23 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("id_popup")
        Dim PopupMenuTool24 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("id_popupdessin")
        Dim ButtonTool127 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_modificationglobale")
        Dim ButtonTool118 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_sauver")
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool119 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_supprimer")
        Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool128 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_divers2")
        Dim ButtonTool129 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_divers3")
        Dim ButtonTool130 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_divers4")
        Dim ButtonTool131 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_fichiersarticles")
        Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool132 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_formatimport")
        Dim ButtonTool133 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_classification")
        Dim ButtonTool134 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_augmentationprix")
        Dim ButtonTool135 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_regroupement")
        Dim ButtonTool136 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_importationgrilles")
        Dim ButtonTool137 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_associations")
        Dim ButtonTool138 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_commentaires")
        Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool139 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_tva")
        Dim Appearance33 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool140 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_utilisateurs")
        Dim ButtonTool141 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_optionsstation")
        Dim Appearance34 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool142 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_optionsentreprise")
        Dim Appearance35 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim PopupMenuTool25 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("id_*?")
        Dim ButtonTool143 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_aide")
        Dim ButtonTool144 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_dsiweb")
        Dim ButtonTool145 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_dsiinfo")
        Dim ButtonTool146 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_dsisupport")
        Dim ButtonTool147 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_tools")
        Dim ButtonTool148 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_aproposde")
        Dim ButtonTool149 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_aide")
        Dim Appearance36 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool150 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_dsiweb")
        Dim Appearance37 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool151 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_dsiinfo")
        Dim Appearance38 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool152 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_dsisupport")
        Dim Appearance39 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool153 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_tools")
        Dim Appearance40 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool154 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_aproposde")
        Dim ButtonTool155 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_insererhorstarif")
        Dim Appearance41 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool156 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_insererligne")
        Dim Appearance42 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool157 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_insereroption")
        Dim Appearance43 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool158 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_modificationglobale")
        Dim Appearance44 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool159 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_nouvellehorstarif")
        Dim Appearance45 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool160 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_nouvelleligne")
        Dim Appearance46 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool161 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_nouvelleoption")
        Dim Appearance47 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool162 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_nouvellevariante")
        Dim Appearance48 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool163 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_priximpose")
        Dim Appearance49 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim PopupMenuTool26 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("id_popup")
        Dim ButtonTool164 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_nouvelleligne")
        Dim ButtonTool165 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_nouvelleoption")
        Dim ButtonTool166 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_nouvellehorstarif")
        Dim ButtonTool167 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_insererligne")
        Dim ButtonTool168 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_insereroption")
        Dim ButtonTool169 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_insererhorstarif")
        Dim ButtonTool170 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_nouvellevariante")
        Dim ButtonTool171 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_sauver")
        Dim ButtonTool172 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_supprimer")
        Dim ButtonTool173 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_couperligne")
        Dim ButtonTool174 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_copierligne")
        Dim ButtonTool175 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_collerligne")
        Dim ButtonTool176 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_priximpose")
        Dim ButtonTool177 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_modificationglobale")
        Dim PopupMenuTool27 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("id_popupdessin")
        Dim ButtonTool178 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_dessin")
        Dim ButtonTool179 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_couperligne")
        Dim Appearance50 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool180 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_copierligne")
        Dim Appearance51 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool181 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_collerligne")
        Dim Appearance52 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool182 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_dessin")
        Dim ButtonTool183 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_annuler")
        Dim Appearance53 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool184 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_menu")
        Dim Appearance54 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim PopupGalleryTool1 As Infragistics.Win.UltraWinToolbars.PopupGalleryTool = New Infragistics.Win.UltraWinToolbars.PopupGalleryTool("id_tvwpopup")
        Dim ButtonTool185 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_nouvelleligne")
        Dim ButtonTool186 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_nouvelleoption")
        Dim ButtonTool187 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_nouvellehorstarif")
        Dim ButtonTool188 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_insererligne")
        Dim ButtonTool189 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_insereroption")
        Dim ButtonTool190 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_insererhorstarif")
        Dim ButtonTool191 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_nouvellevariante")
        Dim ButtonTool192 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_supprimer")
        Dim ButtonTool193 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_couperligne")
        Dim ButtonTool194 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_copierligne")
        Dim ButtonTool195 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_collerligne")
        Dim UltraToolbar2 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("ToolBarClient")
        Dim ButtonTool196 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_newclient")
        Dim ButtonTool197 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_openclient")
        Dim ButtonTool198 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_saveclient")
        Dim ButtonTool199 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_deleteclient")
        Dim ButtonTool200 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_newclient")
        Dim Appearance55 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool201 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_openclient")
        Dim Appearance56 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool202 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_saveclient")
        Dim Appearance57 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool203 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_deleteclient")
        Dim Appearance58 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim StatusBarPanel4 As Infragistics.Win.UltraWinStatusBar.UltraStatusPanel = New Infragistics.Win.UltraWinStatusBar.UltraStatusPanel()
        Dim Appearance629 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim StatusBarPanel5 As Infragistics.Win.UltraWinStatusBar.UltraStatusPanel = New Infragistics.Win.UltraWinStatusBar.UltraStatusPanel()
        Dim StatusBarPanel6 As Infragistics.Win.UltraWinStatusBar.UltraStatusPanel = New Infragistics.Win.UltraWinStatusBar.UltraStatusPanel()
        Dim StatusBarPanel7 As Infragistics.Win.UltraWinStatusBar.UltraStatusPanel = New Infragistics.Win.UltraWinStatusBar.UltraStatusPanel()
        Dim StatusBarPanel8 As Infragistics.Win.UltraWinStatusBar.UltraStatusPanel = New Infragistics.Win.UltraWinStatusBar.UltraStatusPanel()
        Dim StatusBarPanel9 As Infragistics.Win.UltraWinStatusBar.UltraStatusPanel = New Infragistics.Win.UltraWinStatusBar.UltraStatusPanel()
        Dim StatusBarPanel10 As Infragistics.Win.UltraWinStatusBar.UltraStatusPanel = New Infragistics.Win.UltraWinStatusBar.UltraStatusPanel()
        Dim Appearance63 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim Appearance59 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraTab2 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim Appearance60 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraToolbar5 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("Menu")
        Dim PopupMenuTool1 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("id_fichier")
        Dim PopupMenuTool2 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("id_edition")
        Dim PopupMenuTool3 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("id_donnees")
        Dim PopupMenuTool4_C As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("id_*?")
        Dim UltraToolbar6 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("ToolBar")
        Dim ButtonTool1_C As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_home")
        Dim ButtonTool2_C As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_annuler")
        Dim ButtonTool3_C As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_debut")
        Dim ButtonTool4_C As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_precedent")
        Dim ButtonTool5_C As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_suivant")
        Dim ButtonTool6_C As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_fin")
        Dim PopupMenuTool1_C As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("id_popup")
        Dim PopupMenuTool2_C As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("id_popupdessin")
        Dim PopupMenuTool1C_copie As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("id_fichier")
        Dim ButtonTool8_C As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_newaffaire")
        Dim ButtonTool7_C As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_openaffaire")
        Dim ButtonTool9_C As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_saveaffaire")
        Dim ButtonTool11_C As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_sauversous")
        Dim ButtonTool12_C As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_deleteaffaire")
        Dim ButtonTool26_C As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_exporteraffaires")
        Dim ButtonTool27_C As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_importeraffaires")
        Dim ButtonTool13_C As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_imprimer")
        Dim ButtonTool14_C As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_quitter")
        Dim ButtonTool19_Copie As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_newaffaire")
        Dim Appearance2_C As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool20_C As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_openaffaire")
        Dim Appearance3_C As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool21_C As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_quitter")
        Dim Appearance4_C As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool22_C As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_saveaffaire")
        Dim Appearance5_C As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool31_C As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_sauversous")
        Dim ButtonTool32_C As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_deleteaffaire")
        Dim Appearance6_C As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool23_C As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_traitergammes")
        Dim ButtonTool24_C As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_exporteraffaires")
        Dim ButtonTool25_C As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_importeraffaires")
        Dim ButtonTool36_C As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_imprimer")
        Dim Appearance10_C As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim PopupMenuTool11_C As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("id_edition")
        Dim ButtonTool29_C As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_annuler")
        Dim ButtonTool30_C As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_check")
        Dim PopupMenuTool12_C As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("id_atteindre")
        Dim ButtonTool37_C As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_annuler")
        Dim Appearance11_C As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool41_C As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_check")
        Dim PopupMenuTool13_C As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("id_atteindre")
        Dim ButtonTool42_C As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_debut")
        Dim ButtonTool43_C As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_precedent")
        Dim ButtonTool44_C As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_suivant")
        Dim ButtonTool45_C As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_fin")
        Dim ButtonTool46_C As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_debut")
        Dim Appearance12_C As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool47_C As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_precedent")
        Dim Appearance13_C As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool48_C As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_suivant")
        Dim Appearance14_C As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool49_C As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_fin")
        Dim Appearance15_C As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim PopupMenuTool14_C As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("id_donnees")
        Dim PopupMenuTool15_C As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("id_clients")
        Dim PopupMenuTool16_C As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("id_articles")
        Dim ButtonTool50_C As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_dessins")
        Dim ButtonTool51_C As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_documents")
        Dim PopupMenuTool17_C As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("id_divers")
        Dim ButtonTool52_C As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_traductions")
        Dim ButtonTool53_C As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_exporterdonnees")
        Dim ButtonTool54_C As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_importerdonnees")
        Dim PopupMenuTool18_C As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("id_options")
        Dim PopupMenuTool19_C As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("id_clients")
        Dim ButtonTool55_C As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_fichierclient")
        Dim ButtonTool56_C As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_appelations")
        Dim ButtonTool57_C As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_divers1")
        Dim ButtonTool58_C As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_divers2")
        Dim ButtonTool59_C As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_divers3")
        Dim ButtonTool60_C As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_divers4")
        Dim PopupMenuTool20_C As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("id_articles")
        Dim ButtonTool61_C As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_fichiersarticles")
        Dim ButtonTool62_C As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_formatimport")
        Dim ButtonTool63_C As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_classification")
        Dim ButtonTool64_C As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_augmentationprix")
        Dim ButtonTool65_C As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_regroupement")
        Dim ButtonTool66_C As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_importationgrilles")
        Dim ButtonTool67_C As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_associations")
        Dim ButtonTool68_C As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_dessins")
        Dim ButtonTool69_C As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_documents")
        Dim PopupMenuTool21_C As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("id_divers")
        Dim ButtonTool70_C As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_commentaires")
        Dim ButtonTool71_C As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_tva")
        Dim ButtonTool72_C As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_utilisateurs")
        Dim ButtonTool73_C As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_traductions")
        Dim ButtonTool74_C As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_exporterdonnees")
        Dim Appearance16_C As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool75_D As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_importerdonnees")
        Dim Appearance17_C As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim PopupMenuTool22_C As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("id_options")
        Dim ButtonTool76_C As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_optionsstation")
        Dim ButtonTool77_C As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_optionsentreprise")
        Dim ButtonTool78_C As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_fichierclient")
        Dim Appearance18_C As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool79_C As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_appelations")
        Dim ButtonTool80_C As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_divers1")
        Dim ButtonTool81_C As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_divers2")
        Dim ButtonTool82_C As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_divers3")
        Dim ButtonTool83_C As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_divers4")
        Dim ButtonTool84_C As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_fichiersarticles")
        Dim Appearance19_C As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool85_C As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_formatimport")
        Dim ButtonTool86_C As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_classification")
        Dim ButtonTool87_C As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_augmentationprix")
        Dim ButtonTool88_C As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_regroupement")
        Dim ButtonTool89_C As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_importationgrilles")
        Dim ButtonTool90_C As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_associations")
        Dim ButtonTool91_C As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_commentaires")
        Dim Appearance20_C As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool92_C As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_tva")
        Dim Appearance21_C As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool93_C As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_utilisateurs")
        Dim ButtonTool94_C As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_optionsstation")
        Dim Appearance22_C As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool95_C As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_optionsentreprise")
        Dim Appearance23_C As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim PopupMenuTool25_C As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("id_*?")
        Dim ButtonTool143_C As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_aide")
        Dim ButtonTool144_C As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_dsiweb")
        Dim ButtonTool145_C As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_dsiinfo")
        Dim ButtonTool146_C As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_dsisupport")
        Dim ButtonTool147_C As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_tools")
        Dim ButtonTool148_C As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_aproposde")
        Dim ButtonTool149_C As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_aide")
        Dim Appearance36_C As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool150_C As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_dsiweb")
        Dim Appearance37_C As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool151_C As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_dsiinfo")
        Dim Appearance38_C As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool152_C As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_dsisupport")
        Dim Appearance39_C As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool153_C As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_tools")
        Dim Appearance40_C As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool154_C As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_aproposde")
        Dim ButtonTool155_C As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_insererhorstarif")
        Dim Appearance41_C As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool156_C As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_insererligne")
        Dim Appearance42_C As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool157_C As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_insereroption")
        Dim Appearance43_C As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool158_C As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_modificationglobale")
        Dim Appearance44_C As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool159_C As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_nouvellehorstarif")
        Dim Appearance45_C As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool160_C As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_nouvelleligne")
        Dim Appearance46_C As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool161_C As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_nouvelleoption")
        Dim Appearance47_C As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool162_C As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_nouvellevariante")
        Dim Appearance48_C As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool163_C As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_priximpose")
        Dim Appearance49_C As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim PopupMenuTool26_C As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("id_popup")
        Dim ButtonTool164_C As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_nouvelleligne")
        Dim ButtonTool165_C As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_nouvelleoption")
        Dim ButtonTool166_C As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_nouvellehorstarif")
        Dim ButtonTool167_C As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_insererligne")
        Dim ButtonTool168_C As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_insereroption")
        Dim ButtonTool169_C As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_insererhorstarif")
        Dim ButtonTool170_C As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_nouvellevariante")
        Dim ButtonTool117_C As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_saveaffaire")
        Dim ButtonTool119_C As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_deleteaffaire")
        Dim ButtonTool173_C As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_couperligne")
        Dim ButtonTool174_C As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_copierligne")
        Dim ButtonTool175_C As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_collerligne")
        Dim ButtonTool176_C As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_priximpose")
        Dim ButtonTool177_C As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_modificationglobale")
        Dim PopupMenuTool27_C As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("id_popupdessin")
        Dim ButtonTool178_C As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_dessin")
        Dim ButtonTool179_C As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_couperligne")
        Dim Appearance50_C As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool180_C As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_copierligne")
        Dim Appearance51_C As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool181_C As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_collerligne")
        Dim Appearance52_C As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool182_C As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_dessin")
        Dim ButtonTool1a As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ButtonTool1")
        Dim ButtonTool1_Copie As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_home")
        Dim Appearance53_C As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.UtcOngletAffaire = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me._UtcOngletAffaire_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.UtbAffaire = New Infragistics.Win.UltraWinToolbars.UltraToolbarsManager(Me.components)
        Me._UtcOngletAffaire_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._UtcOngletAffaire_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._UtcOngletAffaire_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.UtcOngletLignes = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.SplitCtner = New System.Windows.Forms.SplitContainer()
        Me.Tvw = New System.Windows.Forms.TreeView()
        Me.ImlLignes = New System.Windows.Forms.ImageList(Me.components)
        Me.FgDessin = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.SplitImg = New System.Windows.Forms.SplitContainer()
        Me.PnlImg = New System.Windows.Forms.Panel()
        Me.AffTxtLargeur = New System.Windows.Forms.TextBox()
        Me.AffTxtHauteur = New System.Windows.Forms.TextBox()
        Me.PicDessin = New System.Windows.Forms.PictureBox()
        Me.PnlNum1Var = New System.Windows.Forms.Panel()
        Me.TxtCoursDevise = New System.Windows.Forms.TextBox()
        Me.TxtDessin = New System.Windows.Forms.TextBox()
        Me.TxtRemiseGamme = New System.Windows.Forms.TextBox()
        Me.TxtRemiseFamille = New System.Windows.Forms.TextBox()
        Me.UltraToolbarsDockArea7 = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.UtbLignes = New Infragistics.Win.UltraWinToolbars.UltraToolbarsManager(Me.components)
        Me.Iml = New System.Windows.Forms.ImageList(Me.components)
        Me.UltraToolbarsDockArea8 = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.UltraToolbarsDockArea6 = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.UltraToolbarsDockArea5 = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.UtbClient = New Infragistics.Win.UltraWinToolbars.UltraToolbarsManager(Me.components)
        Me.Flp = New System.Windows.Forms.FlowLayoutPanel()
        Me.Usb = New Infragistics.Win.UltraWinStatusBar.UltraStatusBar()
        Me.Iml32 = New System.Windows.Forms.ImageList(Me.components)
        Me.Utc = New Infragistics.Win.UltraWinTabControl.UltraTabControl()
        Me.UltraTabSharedControlsPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.ToolTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.UltraToolbarsDockArea1 = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.UltraToolbarsDockArea2 = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.UltraToolbarsDockArea3 = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.UltraToolbarsDockArea4 = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.TmrAlive = New System.Windows.Forms.Timer(Me.components)
        Me.upropAffaire = New Velox4.d_ctrl_Properties()
        Me.upropLignes = New Velox4.d_ctrl_Properties()
        Me.Utb = New Infragistics.Win.UltraWinToolbars.UltraToolbarsManager(Me.components)
        Me.UtcOngletAffaire.SuspendLayout()
        CType(Me.UtbAffaire, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UtcOngletLignes.SuspendLayout()
        Me.SplitCtner.Panel1.SuspendLayout()
        Me.SplitCtner.Panel2.SuspendLayout()
        Me.SplitCtner.SuspendLayout()
        CType(Me.FgDessin, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitImg.Panel1.SuspendLayout()
        Me.SplitImg.Panel2.SuspendLayout()
        Me.SplitImg.SuspendLayout()
        Me.PnlImg.SuspendLayout()
        CType(Me.PicDessin, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UtbLignes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UtbClient, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Usb, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Utc, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Utc.SuspendLayout()
        Me.UltraTabSharedControlsPage1.SuspendLayout()
        CType(Me.Utb, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'UtcOngletAffaire
        '
        Me.UtcOngletAffaire.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.UtcOngletAffaire.Controls.Add(Me.upropAffaire)
        Me.UtcOngletAffaire.Controls.Add(Me.TxtCoursDevise)
        Me.UtcOngletAffaire.Controls.Add(Me.TxtDessin)
        Me.UtcOngletAffaire.Controls.Add(Me.TxtRemiseGamme)
        Me.UtcOngletAffaire.Controls.Add(Me.TxtRemiseFamille)
        Me.UtcOngletAffaire.Controls.Add(Me._UtcOngletAffaire_Toolbars_Dock_Area_Left)
        Me.UtcOngletAffaire.Controls.Add(Me._UtcOngletAffaire_Toolbars_Dock_Area_Right)
        Me.UtcOngletAffaire.Controls.Add(Me._UtcOngletAffaire_Toolbars_Dock_Area_Bottom)
        Me.UtcOngletAffaire.Controls.Add(Me._UtcOngletAffaire_Toolbars_Dock_Area_Top)
        Me.UtcOngletAffaire.Location = New System.Drawing.Point(50, 1)
        Me.UtcOngletAffaire.Name = "UtcOngletAffaire"
        Me.UtcOngletAffaire.Padding = New System.Windows.Forms.Padding(4)
        Me.UtcOngletAffaire.Size = New System.Drawing.Size(935, 559)
        '
        '_UtcOngletAffaire_Toolbars_Dock_Area_Left
        '
        Me._UtcOngletAffaire_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._UtcOngletAffaire_Toolbars_Dock_Area_Left.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._UtcOngletAffaire_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._UtcOngletAffaire_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._UtcOngletAffaire_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(4, 4)
        Me._UtcOngletAffaire_Toolbars_Dock_Area_Left.Name = "_UtcOngletAffaire_Toolbars_Dock_Area_Left"
        Me._UtcOngletAffaire_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(45, 549)
        Me._UtcOngletAffaire_Toolbars_Dock_Area_Left.ToolbarsManager = Me.UtbAffaire
        '
        'UtbAffaire
        '
        Me.UtbAffaire.AlwaysShowMenusExpanded = Infragistics.Win.DefaultableBoolean.[True]
        Me.UtbAffaire.DesignerFlags = 0
        Me.UtbAffaire.DockWithinContainer = Me.UtcOngletAffaire
        Me.UtbAffaire.ImageSizeSmall = New System.Drawing.Size(32, 32)
        Me.UtbAffaire.LockToolbars = True
        Me.UtbAffaire.MenuAnimationStyle = Infragistics.Win.UltraWinToolbars.MenuAnimationStyle.Unfold
        Me.UtbAffaire.RuntimeCustomizationOptions = Infragistics.Win.UltraWinToolbars.RuntimeCustomizationOptions.None
        Me.UtbAffaire.SettingsKey = "FrmMajAffaires.UtbAffaire"
        Me.UtbAffaire.ShowFullMenusDelay = 500
        Me.UtbAffaire.ShowShortcutsInToolTips = True
        Me.UtbAffaire.Style = Infragistics.Win.UltraWinToolbars.ToolbarStyle.Office2007
        UltraToolbar1.DockedColumn = 0
        UltraToolbar1.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        UltraToolbar1.DockedRow = 0
        ButtonTool1.InstanceProps.IsFirstInGroup = True
        ButtonTool2.InstanceProps.IsFirstInGroup = True
        ButtonTool10.InstanceProps.IsFirstInGroup = True
        ButtonTool15.InstanceProps.IsFirstInGroup = True
        ButtonTool23.InstanceProps.IsFirstInGroup = True
        ButtonTool30.InstanceProps.IsFirstInGroup = True
        ButtonTool38.InstanceProps.IsFirstInGroup = True
        UltraToolbar1.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool1, ButtonTool2, ButtonTool3, ButtonTool5, ButtonTool6, ButtonTool7, ButtonTool10, ButtonTool_impr, ButtonTool15, ButtonTool16, ButtonTool17, ButtonTool18, ButtonTool23, ButtonTool24, ButtonTool25, ButtonTool30, ButtonTool38, ButtonTool39})
        UltraToolbar1.Text = "ToolBar"
        Me.UtbAffaire.Toolbars.AddRange(New Infragistics.Win.UltraWinToolbars.UltraToolbar() {UltraToolbar1})
        Me.UtbAffaire.ToolbarSettings.AllowCustomize = Infragistics.Win.DefaultableBoolean.[False]
        Me.UtbAffaire.ToolbarSettings.AllowDockBottom = Infragistics.Win.DefaultableBoolean.[False]
        Me.UtbAffaire.ToolbarSettings.AllowDockLeft = Infragistics.Win.DefaultableBoolean.[False]
        Me.UtbAffaire.ToolbarSettings.AllowDockRight = Infragistics.Win.DefaultableBoolean.[False]
        Me.UtbAffaire.ToolbarSettings.AllowDockTop = Infragistics.Win.DefaultableBoolean.[True]
        Me.UtbAffaire.ToolbarSettings.AllowFloating = Infragistics.Win.DefaultableBoolean.[False]
        Me.UtbAffaire.ToolbarSettings.AllowHiding = Infragistics.Win.DefaultableBoolean.[False]
        Me.UtbAffaire.ToolbarSettings.FillEntireRow = Infragistics.Win.DefaultableBoolean.[True]
        Me.UtbAffaire.ToolbarSettings.GrabHandleStyle = Infragistics.Win.UltraWinToolbars.GrabHandleStyle.Light
        PopupMenuTool4.SharedPropsInternal.Caption = "Fichier"
        PopupMenuTool4.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool4, ButtonTool8, ButtonTool9, ButtonTool11, ButtonTool12, ButtonTool26, ButtonTool27, ButtonTool28, ButtonTool13, ButtonTool14})
        Appearance1.Image = CType(resources.GetObject("Appearance1.Image"), Object)
        ButtonTool19.SharedPropsInternal.AppearancesSmall.Appearance = Appearance1
        ButtonTool19.SharedPropsInternal.Caption = "Nouveau"
        ButtonTool19.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.CtrlN
        Appearance2.Image = CType(resources.GetObject("Appearance2.Image"), Object)
        ButtonTool20.SharedPropsInternal.AppearancesSmall.Appearance = Appearance2
        ButtonTool20.SharedPropsInternal.Caption = "Ouvrir"
        ButtonTool20.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.CtrlO
        Appearance3.Image = "Close Button.ico"
        ButtonTool21.SharedPropsInternal.AppearancesSmall.Appearance = Appearance3
        ButtonTool21.SharedPropsInternal.Caption = "Quitter"
        ButtonTool21.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.AltF4
        Appearance4.Image = CType(resources.GetObject("Appearance4.Image"), Object)
        ButtonTool22.SharedPropsInternal.AppearancesSmall.Appearance = Appearance4
        ButtonTool22.SharedPropsInternal.Caption = "Enregistrer"
        ButtonTool22.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.CtrlS
        Appearance5.Image = CType(resources.GetObject("Appearance5.Image"), Object)
        ButtonTool31.SharedPropsInternal.AppearancesSmall.Appearance = Appearance5
        ButtonTool31.SharedPropsInternal.Caption = "Enregistrer sous"
        Appearance6.Image = CType(resources.GetObject("Appearance6.Image"), Object)
        ButtonTool32.SharedPropsInternal.AppearancesSmall.Appearance = Appearance6
        ButtonTool32.SharedPropsInternal.Caption = "Supprimer"
        Appearance7.Image = CType(resources.GetObject("Appearance7.Image"), Object)
        ButtonTool33.SharedPropsInternal.AppearancesSmall.Appearance = Appearance7
        ButtonTool33.SharedPropsInternal.Caption = "TraiterGammes"
        Appearance8.Image = CType(resources.GetObject("Appearance8.Image"), Object)
        ButtonTool34.SharedPropsInternal.AppearancesSmall.Appearance = Appearance8
        ButtonTool34.SharedPropsInternal.Caption = "ExporterAffaires"
        Appearance9.Image = CType(resources.GetObject("Appearance9.Image"), Object)
        ButtonTool35.SharedPropsInternal.AppearancesSmall.Appearance = Appearance9
        ButtonTool35.SharedPropsInternal.Caption = "ImporterAffaires"
        Appearance10.Image = CType(resources.GetObject("Appearance10.Image"), Object)
        ButtonTool36.SharedPropsInternal.AppearancesSmall.Appearance = Appearance10
        ButtonTool36.SharedPropsInternal.Caption = "Imprimer"
        ButtonTool36.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.CtrlP
        PopupMenuTool11.SharedPropsInternal.Caption = "Edition"
        PopupMenuTool11.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool40, PopupMenuTool12})
        Appearance11.Image = CType(resources.GetObject("Appearance11.Image"), Object)
        ButtonTool41.SharedPropsInternal.AppearancesSmall.Appearance = Appearance11
        ButtonTool41.SharedPropsInternal.Caption = "Check"
        PopupMenuTool13.SharedPropsInternal.Caption = "Atteindre"
        PopupMenuTool13.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool42, ButtonTool43, ButtonTool44, ButtonTool45})
        Appearance12.Image = "db-first.ico"
        ButtonTool46.SharedPropsInternal.AppearancesSmall.Appearance = Appearance12
        ButtonTool46.SharedPropsInternal.Caption = "Debut"
        ButtonTool46.SharedPropsInternal.Visible = False
        Appearance13.Image = "db-previous.ico"
        ButtonTool47.SharedPropsInternal.AppearancesSmall.Appearance = Appearance13
        ButtonTool47.SharedPropsInternal.Caption = "Precedent"
        ButtonTool47.SharedPropsInternal.Visible = False
        Appearance14.Image = "db-next.ico"
        ButtonTool48.SharedPropsInternal.AppearancesSmall.Appearance = Appearance14
        ButtonTool48.SharedPropsInternal.Caption = "Suivant"
        ButtonTool48.SharedPropsInternal.Visible = False
        Appearance15.Image = "db-last.ico"
        ButtonTool49.SharedPropsInternal.AppearancesSmall.Appearance = Appearance15
        ButtonTool49.SharedPropsInternal.Caption = "Fin"
        ButtonTool49.SharedPropsInternal.Visible = False
        PopupMenuTool14.SharedPropsInternal.Caption = "Donnees"
        PopupMenuTool14.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {PopupMenuTool15, PopupMenuTool16, ButtonTool50, ButtonTool51, PopupMenuTool17, ButtonTool52, ButtonTool53, ButtonTool54, PopupMenuTool18})
        PopupMenuTool19.SharedPropsInternal.Caption = "Clients"
        PopupMenuTool19.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool55, ButtonTool56, ButtonTool57, ButtonTool58, ButtonTool59, ButtonTool60})
        PopupMenuTool20.SharedPropsInternal.Caption = "Articles"
        PopupMenuTool20.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool61, ButtonTool62, ButtonTool63, ButtonTool64, ButtonTool65, ButtonTool66, ButtonTool67})
        ButtonTool68.SharedPropsInternal.Caption = "Dessins"
        ButtonTool69.SharedPropsInternal.Caption = "Documents"
        PopupMenuTool21.SharedPropsInternal.Caption = "Divers"
        PopupMenuTool21.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool70, ButtonTool71, ButtonTool72})
        ButtonTool73.SharedPropsInternal.Caption = "Traductions"
        Appearance16.Image = "dbTable-Export.ico"
        ButtonTool74.SharedPropsInternal.AppearancesSmall.Appearance = Appearance16
        ButtonTool74.SharedPropsInternal.Caption = "ExporterDonnees"
        Appearance17.Image = "dbTable-Import.ico"
        ButtonTool75.SharedPropsInternal.AppearancesSmall.Appearance = Appearance17
        ButtonTool75.SharedPropsInternal.Caption = "ImporterDonnees"
        PopupMenuTool22.SharedPropsInternal.Caption = "Options"
        PopupMenuTool22.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool76, ButtonTool77})
        Appearance18.Image = "Members.ico"
        ButtonTool78.SharedPropsInternal.AppearancesSmall.Appearance = Appearance18
        ButtonTool78.SharedPropsInternal.Caption = "FichierClients"
        ButtonTool79.SharedPropsInternal.Caption = "Appellations"
        ButtonTool80.SharedPropsInternal.Caption = "Divers1"
        ButtonTool81.SharedPropsInternal.Caption = "Divers2"
        ButtonTool82.SharedPropsInternal.Caption = "Divers3"
        ButtonTool83.SharedPropsInternal.Caption = "Divers4"
        Appearance19.Image = "Form-Data Sheet.ico"
        ButtonTool84.SharedPropsInternal.AppearancesSmall.Appearance = Appearance19
        ButtonTool84.SharedPropsInternal.Caption = "FichierArticles"
        ButtonTool85.SharedPropsInternal.Caption = "FormatsImport"
        ButtonTool86.SharedPropsInternal.Caption = "Classification"
        ButtonTool87.SharedPropsInternal.Caption = "AugmentationPrix"
        ButtonTool88.SharedPropsInternal.Caption = "Regroupements"
        ButtonTool89.SharedPropsInternal.Caption = "ImportationGrilles"
        ButtonTool90.SharedPropsInternal.Caption = "Associations"
        Appearance20.Image = "Comment.ico"
        ButtonTool91.SharedPropsInternal.AppearancesSmall.Appearance = Appearance20
        ButtonTool91.SharedPropsInternal.Caption = "Commentaires"
        Appearance21.Image = "Format-Percentage.ico"
        ButtonTool92.SharedPropsInternal.AppearancesSmall.Appearance = Appearance21
        ButtonTool92.SharedPropsInternal.Caption = "TVA"
        ButtonTool93.SharedPropsInternal.Caption = "Utilisateurs"
        Appearance22.Image = "PC-Options.ico"
        ButtonTool94.SharedPropsInternal.AppearancesSmall.Appearance = Appearance22
        ButtonTool94.SharedPropsInternal.Caption = "OptionsStation"
        Appearance23.Image = "Company-Options.ico"
        ButtonTool95.SharedPropsInternal.AppearancesSmall.Appearance = Appearance23
        ButtonTool95.SharedPropsInternal.Caption = "OptionsEntreprise"
        Appearance24.Image = "Toolbox.ico"
        ButtonTool96.SharedPropsInternal.AppearancesSmall.Appearance = Appearance24
        ButtonTool96.SharedPropsInternal.Caption = "Tools"
        ButtonTool97.SharedPropsInternal.Caption = "ButtonTool1"
        Appearance25.Image = CType(resources.GetObject("Appearance25.Image"), Object)
        ButtonTool98.SharedPropsInternal.AppearancesSmall.Appearance = Appearance25
        ButtonTool98.SharedPropsInternal.Caption = "Menu"
        Appearance26.Image = CType(resources.GetObject("Appearance26.Image"), Object)
        ButtonTool99.SharedPropsInternal.AppearancesSmall.Appearance = Appearance26
        ButtonTool99.SharedPropsInternal.Caption = "CreerClient"
        Appearance27.Image = CType(resources.GetObject("Appearance27.Image"), Object)
        ButtonTool100.SharedPropsInternal.AppearancesSmall.Appearance = Appearance27
        ButtonTool100.SharedPropsInternal.Caption = "Annuler"
        Appearance28.Image = CType(resources.GetObject("Appearance28.Image"), Object)
        ButtonTool101.SharedPropsInternal.AppearancesSmall.Appearance = Appearance28
        ButtonTool101.SharedPropsInternal.Caption = "Impression rapide"
        Me.UtbAffaire.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {PopupMenuTool4, ButtonTool19, ButtonTool20, ButtonTool21, ButtonTool22, ButtonTool31, ButtonTool32, ButtonTool33, ButtonTool34, ButtonTool35, ButtonTool36, PopupMenuTool11, ButtonTool41, PopupMenuTool13, ButtonTool46, ButtonTool47, ButtonTool48, ButtonTool49, PopupMenuTool14, PopupMenuTool19, PopupMenuTool20, ButtonTool68, ButtonTool69, PopupMenuTool21, ButtonTool73, ButtonTool74, ButtonTool75, PopupMenuTool22, ButtonTool78, ButtonTool79, ButtonTool80, ButtonTool81, ButtonTool82, ButtonTool83, ButtonTool84, ButtonTool85, ButtonTool86, ButtonTool87, ButtonTool88, ButtonTool89, ButtonTool90, ButtonTool91, ButtonTool92, ButtonTool93, ButtonTool94, ButtonTool95, ButtonTool96, ButtonTool97, ButtonTool98, ButtonTool99, ButtonTool100, ButtonTool101})
        '
        '_UtcOngletAffaire_Toolbars_Dock_Area_Right
        '
        Me._UtcOngletAffaire_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._UtcOngletAffaire_Toolbars_Dock_Area_Right.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._UtcOngletAffaire_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._UtcOngletAffaire_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._UtcOngletAffaire_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(929, 4)
        Me._UtcOngletAffaire_Toolbars_Dock_Area_Right.Name = "_UtcOngletAffaire_Toolbars_Dock_Area_Right"
        Me._UtcOngletAffaire_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(0, 549)
        Me._UtcOngletAffaire_Toolbars_Dock_Area_Right.ToolbarsManager = Me.UtbAffaire
        '
        '_UtcOngletAffaire_Toolbars_Dock_Area_Bottom
        '
        Me._UtcOngletAffaire_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._UtcOngletAffaire_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._UtcOngletAffaire_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._UtcOngletAffaire_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._UtcOngletAffaire_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(4, 553)
        Me._UtcOngletAffaire_Toolbars_Dock_Area_Bottom.Name = "_UtcOngletAffaire_Toolbars_Dock_Area_Bottom"
        Me._UtcOngletAffaire_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(925, 0)
        Me._UtcOngletAffaire_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.UtbAffaire
        '
        '_UtcOngletAffaire_Toolbars_Dock_Area_Top
        '
        Me._UtcOngletAffaire_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._UtcOngletAffaire_Toolbars_Dock_Area_Top.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._UtcOngletAffaire_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._UtcOngletAffaire_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._UtcOngletAffaire_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(4, 4)
        Me._UtcOngletAffaire_Toolbars_Dock_Area_Top.Name = "_UtcOngletAffaire_Toolbars_Dock_Area_Top"
        Me._UtcOngletAffaire_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(925, 0)
        Me._UtcOngletAffaire_Toolbars_Dock_Area_Top.ToolbarsManager = Me.UtbAffaire
        '
        'UtcOngletLignes
        '
        Me.UtcOngletLignes.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.UtcOngletLignes.Controls.Add(Me.SplitCtner)
        Me.UtcOngletLignes.Controls.Add(Me.UltraToolbarsDockArea7)
        Me.UtcOngletLignes.Controls.Add(Me.UltraToolbarsDockArea8)
        Me.UtcOngletLignes.Controls.Add(Me.UltraToolbarsDockArea6)
        Me.UtcOngletLignes.Controls.Add(Me.UltraToolbarsDockArea5)
        Me.UtcOngletLignes.Location = New System.Drawing.Point(-10000, -10000)
        Me.UtcOngletLignes.Name = "UtcOngletLignes"
        Me.UtcOngletLignes.Padding = New System.Windows.Forms.Padding(4)
        Me.UtcOngletLignes.Size = New System.Drawing.Size(935, 559)
        '
        'SplitCtner
        '
        Me.SplitCtner.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(246, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.SplitCtner.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitCtner.Location = New System.Drawing.Point(49, 4)
        Me.SplitCtner.Name = "SplitCtner"
        '
        'SplitCtner.Panel1
        '
        Me.SplitCtner.Panel1.Controls.Add(Me.Tvw)
        Me.SplitCtner.Panel1MinSize = 200
        '
        'SplitCtner.Panel2
        '
        Me.SplitCtner.Panel2.Controls.Add(Me.FgDessin)
        Me.SplitCtner.Panel2.Controls.Add(Me.SplitImg)
        Me.SplitCtner.Size = New System.Drawing.Size(880, 549)
        Me.SplitCtner.SplitterDistance = 225
        Me.SplitCtner.TabIndex = 0
        '
        'Tvw
        '
        Me.Tvw.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Tvw.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Tvw.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Tvw.HotTracking = True
        Me.Tvw.ImageIndex = 0
        Me.Tvw.ImageList = Me.ImlLignes
        Me.Tvw.Location = New System.Drawing.Point(0, 0)
        Me.Tvw.Name = "Tvw"
        Me.Tvw.SelectedImageIndex = 0
        Me.Tvw.Size = New System.Drawing.Size(225, 549)
        Me.Tvw.TabIndex = 0
        '
        'ImlLignes
        '
        Me.ImlLignes.ImageStream = CType(resources.GetObject("ImlLignes.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImlLignes.TransparentColor = System.Drawing.Color.Transparent
        Me.ImlLignes.Images.SetKeyName(0, "horstarif")
        Me.ImlLignes.Images.SetKeyName(1, "horstarif_variante")
        Me.ImlLignes.Images.SetKeyName(2, "option")
        Me.ImlLignes.Images.SetKeyName(3, "repere")
        Me.ImlLignes.Images.SetKeyName(4, "repere_variante")
        Me.ImlLignes.Images.SetKeyName(5, "Tree View")
        Me.ImlLignes.Images.SetKeyName(6, "Folder-Closed")
        Me.ImlLignes.Images.SetKeyName(7, "Folder-Open")
        '
        'FgDessin
        '
        Me.FgDessin.AllowDragging = C1.Win.C1FlexGrid.AllowDraggingEnum.None
        Me.FgDessin.AllowEditing = False
        Me.FgDessin.AllowResizing = C1.Win.C1FlexGrid.AllowResizingEnum.None
        Me.FgDessin.BorderStyle = C1.Win.C1FlexGrid.Util.BaseControls.BorderStyleEnum.FixedSingle
        Me.FgDessin.ColumnInfo = "4,0,0,0,0,90,Columns:"
        Me.FgDessin.DrawMode = C1.Win.C1FlexGrid.DrawModeEnum.OwnerDraw
        Me.FgDessin.FocusRect = C1.Win.C1FlexGrid.FocusRectEnum.None
        Me.FgDessin.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FgDessin.Location = New System.Drawing.Point(88, 268)
        Me.FgDessin.Name = "FgDessin"
        Me.FgDessin.Rows.Count = 0
        Me.FgDessin.Rows.DefaultSize = 18
        Me.FgDessin.Rows.Fixed = 0
        Me.FgDessin.SelectionMode = C1.Win.C1FlexGrid.SelectionModeEnum.Cell
        Me.FgDessin.Size = New System.Drawing.Size(162, 154)
        Me.FgDessin.StyleInfo = resources.GetString("FgDessin.StyleInfo")
        Me.FgDessin.TabIndex = 11
        Me.FgDessin.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.Office2007Silver
        '
        'SplitImg
        '
        Me.SplitImg.Location = New System.Drawing.Point(15, 6)
        Me.SplitImg.Name = "SplitImg"
        Me.SplitImg.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitImg.Panel1
        '
        Me.SplitImg.Panel1.Controls.Add(Me.PnlImg)
        '
        'SplitImg.Panel2
        '
        Me.SplitImg.Panel2.Controls.Add(Me.upropLignes)
        Me.SplitImg.Size = New System.Drawing.Size(355, 220)
        Me.SplitImg.SplitterDistance = 123
        Me.SplitImg.TabIndex = 8
        '
        'PnlImg
        '
        Me.PnlImg.BackColor = System.Drawing.SystemColors.Window
        Me.PnlImg.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PnlImg.Controls.Add(Me.AffTxtLargeur)
        Me.PnlImg.Controls.Add(Me.AffTxtHauteur)
        Me.PnlImg.Controls.Add(Me.PicDessin)
        Me.PnlImg.Controls.Add(Me.PnlNum1Var)
        Me.PnlImg.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PnlImg.Location = New System.Drawing.Point(0, 0)
        Me.PnlImg.Name = "PnlImg"
        Me.PnlImg.Padding = New System.Windows.Forms.Padding(4)
        Me.PnlImg.Size = New System.Drawing.Size(355, 123)
        Me.PnlImg.TabIndex = 0
        '
        'AffTxtLargeur
        '
        Me.AffTxtLargeur.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.AffTxtLargeur.Location = New System.Drawing.Point(457, 134)
        Me.AffTxtLargeur.Name = "AffTxtLargeur"
        Me.AffTxtLargeur.Size = New System.Drawing.Size(35, 13)
        Me.AffTxtLargeur.TabIndex = 22
        Me.AffTxtLargeur.Text = "100"
        Me.AffTxtLargeur.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'AffTxtHauteur
        '
        Me.AffTxtHauteur.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.AffTxtHauteur.Location = New System.Drawing.Point(457, 114)
        Me.AffTxtHauteur.Name = "AffTxtHauteur"
        Me.AffTxtHauteur.Size = New System.Drawing.Size(35, 13)
        Me.AffTxtHauteur.TabIndex = 21
        Me.AffTxtHauteur.Text = "100"
        Me.AffTxtHauteur.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'PicDessin
        '
        Me.PicDessin.BackColor = System.Drawing.SystemColors.Window
        Me.PicDessin.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PicDessin.Location = New System.Drawing.Point(108, 4)
        Me.PicDessin.Name = "PicDessin"
        Me.PicDessin.Size = New System.Drawing.Size(241, 113)
        Me.PicDessin.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicDessin.TabIndex = 6
        Me.PicDessin.TabStop = False
        '
        'PnlNum1Var
        '
        Me.PnlNum1Var.BackColor = System.Drawing.SystemColors.Window
        Me.PnlNum1Var.Dock = System.Windows.Forms.DockStyle.Left
        Me.PnlNum1Var.Location = New System.Drawing.Point(4, 4)
        Me.PnlNum1Var.Name = "PnlNum1Var"
        Me.PnlNum1Var.Size = New System.Drawing.Size(104, 113)
        Me.PnlNum1Var.TabIndex = 20
        '
        'TxtCoursDevise
        '
        Me.TxtCoursDevise.Location = New System.Drawing.Point(822, 83)
        Me.TxtCoursDevise.Name = "TxtCoursDevise"
        Me.TxtCoursDevise.Size = New System.Drawing.Size(100, 20)
        Me.TxtCoursDevise.TabIndex = 3
        Me.TxtCoursDevise.Text = "TxtCoursDevise"
        Me.TxtCoursDevise.Visible = False
        '
        'TxtDessin
        '
        Me.TxtDessin.Location = New System.Drawing.Point(822, 57)
        Me.TxtDessin.Name = "TxtDessin"
        Me.TxtDessin.Size = New System.Drawing.Size(100, 20)
        Me.TxtDessin.TabIndex = 2
        Me.TxtDessin.Text = "TxtDessin"
        Me.TxtDessin.Visible = False
        '
        'TxtRemiseGamme
        '
        Me.TxtRemiseGamme.Location = New System.Drawing.Point(822, 31)
        Me.TxtRemiseGamme.Name = "TxtRemiseGamme"
        Me.TxtRemiseGamme.Size = New System.Drawing.Size(100, 20)
        Me.TxtRemiseGamme.TabIndex = 1
        Me.TxtRemiseGamme.Text = "TxtRemiseGamme"
        Me.TxtRemiseGamme.Visible = False
        '
        'TxtRemiseFamille
        '
        Me.TxtRemiseFamille.Location = New System.Drawing.Point(822, 5)
        Me.TxtRemiseFamille.Name = "TxtRemiseFamille"
        Me.TxtRemiseFamille.Size = New System.Drawing.Size(100, 20)
        Me.TxtRemiseFamille.TabIndex = 0
        Me.TxtRemiseFamille.Text = "TxtRemiseFamille"
        Me.TxtRemiseFamille.Visible = False
        '
        'UltraToolbarsDockArea7
        '
        Me.UltraToolbarsDockArea7.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me.UltraToolbarsDockArea7.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.UltraToolbarsDockArea7.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me.UltraToolbarsDockArea7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraToolbarsDockArea7.Location = New System.Drawing.Point(4, 4)
        Me.UltraToolbarsDockArea7.Name = "UltraToolbarsDockArea7"
        Me.UltraToolbarsDockArea7.Size = New System.Drawing.Size(45, 549)
        Me.UltraToolbarsDockArea7.ToolbarsManager = Me.UtbLignes
        '
        'UtbLignes
        '
        Me.UtbLignes.AlwaysShowMenusExpanded = Infragistics.Win.DefaultableBoolean.[True]
        Me.UtbLignes.DesignerFlags = 0
        Me.UtbLignes.DockWithinContainer = Me.UtcOngletLignes
        Me.UtbLignes.ImageListSmall = Me.Iml
        Me.UtbLignes.ImageSizeSmall = New System.Drawing.Size(32, 32)
        Me.UtbLignes.LockToolbars = True
        Me.UtbLignes.MenuAnimationStyle = Infragistics.Win.UltraWinToolbars.MenuAnimationStyle.Unfold
        Me.UtbLignes.RuntimeCustomizationOptions = Infragistics.Win.UltraWinToolbars.RuntimeCustomizationOptions.None
        Me.UtbLignes.SettingsKey = "FrmMajAffaires.UtbLignes"
        Me.UtbLignes.ShowFullMenusDelay = 500
        Me.UtbLignes.ShowShortcutsInToolTips = True
        Me.UtbLignes.Style = Infragistics.Win.UltraWinToolbars.ToolbarStyle.Office2007
        UltraToolbar3.DockedColumn = 0
        UltraToolbar3.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        UltraToolbar3.DockedRow = 0
        ButtonTool108.InstanceProps.IsFirstInGroup = True
        ButtonTool109.InstanceProps.IsFirstInGroup = True
        ButtonTool112.InstanceProps.IsFirstInGroup = True
        ButtonTool115.InstanceProps.IsFirstInGroup = True
        ButtonTool122.InstanceProps.IsFirstInGroup = True
        ButtonTool126.InstanceProps.IsFirstInGroup = True
        UltraToolbar3.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool108, ButtonTool109, ButtonTool110, ButtonTool111, ButtonTool112, ButtonTool113, ButtonTool114, ButtonTool115, ButtonTool116, ButtonTool117, ButtonTool122, ButtonTool123, ButtonTool124, ButtonTool125, ButtonTool126, PopupMenuTool23, PopupMenuTool24, ButtonTool127})
        UltraToolbar3.Text = "ToolBar"
        Me.UtbLignes.Toolbars.AddRange(New Infragistics.Win.UltraWinToolbars.UltraToolbar() {UltraToolbar3})
        Me.UtbLignes.ToolbarSettings.AllowCustomize = Infragistics.Win.DefaultableBoolean.[False]
        Me.UtbLignes.ToolbarSettings.AllowDockBottom = Infragistics.Win.DefaultableBoolean.[False]
        Me.UtbLignes.ToolbarSettings.AllowDockLeft = Infragistics.Win.DefaultableBoolean.[False]
        Me.UtbLignes.ToolbarSettings.AllowDockRight = Infragistics.Win.DefaultableBoolean.[False]
        Me.UtbLignes.ToolbarSettings.AllowDockTop = Infragistics.Win.DefaultableBoolean.[True]
        Me.UtbLignes.ToolbarSettings.AllowFloating = Infragistics.Win.DefaultableBoolean.[False]
        Me.UtbLignes.ToolbarSettings.AllowHiding = Infragistics.Win.DefaultableBoolean.[False]
        Me.UtbLignes.ToolbarSettings.FillEntireRow = Infragistics.Win.DefaultableBoolean.[True]
        Me.UtbLignes.ToolbarSettings.GrabHandleStyle = Infragistics.Win.UltraWinToolbars.GrabHandleStyle.Light
        Appearance29.Image = CType(resources.GetObject("Appearance29.Image"), Object)
        ButtonTool118.SharedPropsInternal.AppearancesSmall.Appearance = Appearance29
        ButtonTool118.SharedPropsInternal.Caption = "Enregistrer"
        ButtonTool118.SharedPropsInternal.Enabled = False
        ButtonTool118.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.CtrlE
        Appearance30.Image = CType(resources.GetObject("Appearance30.Image"), Object)
        ButtonTool119.SharedPropsInternal.AppearancesSmall.Appearance = Appearance30
        ButtonTool119.SharedPropsInternal.Caption = "Supprimer"
        ButtonTool128.SharedPropsInternal.Caption = "Divers2"
        ButtonTool129.SharedPropsInternal.Caption = "Divers3"
        ButtonTool130.SharedPropsInternal.Caption = "Divers4"
        Appearance31.Image = "Form-Data Sheet.ico"
        ButtonTool131.SharedPropsInternal.AppearancesSmall.Appearance = Appearance31
        ButtonTool131.SharedPropsInternal.Caption = "FichierArticles"
        ButtonTool132.SharedPropsInternal.Caption = "FormatsImport"
        ButtonTool133.SharedPropsInternal.Caption = "Classification"
        ButtonTool134.SharedPropsInternal.Caption = "AugmentationPrix"
        ButtonTool135.SharedPropsInternal.Caption = "Regroupements"
        ButtonTool136.SharedPropsInternal.Caption = "ImportationGrilles"
        ButtonTool137.SharedPropsInternal.Caption = "Associations"
        Appearance32.Image = "Comment.ico"
        ButtonTool138.SharedPropsInternal.AppearancesSmall.Appearance = Appearance32
        ButtonTool138.SharedPropsInternal.Caption = "Commentaires"
        Appearance33.Image = "Format-Percentage.ico"
        ButtonTool139.SharedPropsInternal.AppearancesSmall.Appearance = Appearance33
        ButtonTool139.SharedPropsInternal.Caption = "TVA"
        ButtonTool140.SharedPropsInternal.Caption = "Utilisateurs"
        Appearance34.Image = "PC-Options.ico"
        ButtonTool141.SharedPropsInternal.AppearancesSmall.Appearance = Appearance34
        ButtonTool141.SharedPropsInternal.Caption = "OptionsStation"
        Appearance35.Image = "Company-Options.ico"
        ButtonTool142.SharedPropsInternal.AppearancesSmall.Appearance = Appearance35
        ButtonTool142.SharedPropsInternal.Caption = "OptionsEntreprise"
        PopupMenuTool25.SharedPropsInternal.Caption = "*?"
        PopupMenuTool25.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool143, ButtonTool144, ButtonTool145, ButtonTool146, ButtonTool147, ButtonTool148})
        Appearance36.Image = "Help-2.ico"
        ButtonTool149.SharedPropsInternal.AppearancesSmall.Appearance = Appearance36
        ButtonTool149.SharedPropsInternal.Caption = "Aide"
        Appearance37.Image = "Internet.ico"
        ButtonTool150.SharedPropsInternal.AppearancesSmall.Appearance = Appearance37
        ButtonTool150.SharedPropsInternal.Caption = "EVRALIXWeb"
        Appearance38.Image = "Mail-Send-2.ico"
        ButtonTool151.SharedPropsInternal.AppearancesSmall.Appearance = Appearance38
        ButtonTool151.SharedPropsInternal.Caption = "EVRALIXInfo"
        Appearance39.Image = "Mail-Send.ico"
        ButtonTool152.SharedPropsInternal.AppearancesSmall.Appearance = Appearance39
        ButtonTool152.SharedPropsInternal.Caption = "EVRALIXSupport"
        Appearance40.Image = "Toolbox.ico"
        ButtonTool153.SharedPropsInternal.AppearancesSmall.Appearance = Appearance40
        ButtonTool153.SharedPropsInternal.Caption = "Tools"
        ButtonTool154.SharedPropsInternal.Caption = "AProposDe"
        Appearance41.Image = CType(resources.GetObject("Appearance41.Image"), Object)
        ButtonTool155.SharedPropsInternal.AppearancesSmall.Appearance = Appearance41
        ButtonTool155.SharedPropsInternal.Caption = "InsererHorsTarif"
        Appearance42.Image = CType(resources.GetObject("Appearance42.Image"), Object)
        ButtonTool156.SharedPropsInternal.AppearancesSmall.Appearance = Appearance42
        ButtonTool156.SharedPropsInternal.Caption = "InsererLigne"
        Appearance43.Image = CType(resources.GetObject("Appearance43.Image"), Object)
        ButtonTool157.SharedPropsInternal.AppearancesSmall.Appearance = Appearance43
        ButtonTool157.SharedPropsInternal.Caption = "InsererOption"
        Appearance44.Image = CType(resources.GetObject("Appearance44.Image"), Object)
        ButtonTool158.SharedPropsInternal.AppearancesSmall.Appearance = Appearance44
        ButtonTool158.SharedPropsInternal.Caption = "ModificationGlobale"
        Appearance45.Image = CType(resources.GetObject("Appearance45.Image"), Object)
        ButtonTool159.SharedPropsInternal.AppearancesSmall.Appearance = Appearance45
        ButtonTool159.SharedPropsInternal.Caption = "NouvelleHorsTarif"
        ButtonTool159.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.CtrlH
        Appearance46.Image = CType(resources.GetObject("Appearance46.Image"), Object)
        ButtonTool160.SharedPropsInternal.AppearancesSmall.Appearance = Appearance46
        ButtonTool160.SharedPropsInternal.Caption = "NouvelleLigne"
        ButtonTool160.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.CtrlL
        Appearance47.Image = CType(resources.GetObject("Appearance47.Image"), Object)
        ButtonTool161.SharedPropsInternal.AppearancesSmall.Appearance = Appearance47
        ButtonTool161.SharedPropsInternal.Caption = "NouvelleOption"
        ButtonTool161.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.CtrlT
        Appearance48.Image = CType(resources.GetObject("Appearance48.Image"), Object)
        ButtonTool162.SharedPropsInternal.AppearancesSmall.Appearance = Appearance48
        ButtonTool162.SharedPropsInternal.Caption = "NouvelleVariante"
        ButtonTool162.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.CtrlD
        Appearance49.Image = CType(resources.GetObject("Appearance49.Image"), Object)
        ButtonTool163.SharedPropsInternal.AppearancesSmall.Appearance = Appearance49
        ButtonTool163.SharedPropsInternal.Caption = "PrixImpose"
        ButtonTool163.SharedPropsInternal.Enabled = False
        PopupMenuTool26.SharedPropsInternal.Visible = False
        ButtonTool167.InstanceProps.IsFirstInGroup = True
        ButtonTool170.InstanceProps.IsFirstInGroup = True
        ButtonTool171.InstanceProps.IsFirstInGroup = True
        ButtonTool173.InstanceProps.IsFirstInGroup = True
        ButtonTool176.InstanceProps.IsFirstInGroup = True
        PopupMenuTool26.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool164, ButtonTool165, ButtonTool166, ButtonTool167, ButtonTool168, ButtonTool169, ButtonTool170, ButtonTool171, ButtonTool172, ButtonTool173, ButtonTool174, ButtonTool175, ButtonTool176, ButtonTool177})
        PopupMenuTool27.SharedPropsInternal.Visible = False
        PopupMenuTool27.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool178})
        Appearance50.Image = CType(resources.GetObject("Appearance50.Image"), Object)
        ButtonTool179.SharedPropsInternal.AppearancesSmall.Appearance = Appearance50
        ButtonTool179.SharedPropsInternal.Caption = "Couper"
        ButtonTool179.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.CtrlX
        Appearance51.Image = CType(resources.GetObject("Appearance51.Image"), Object)
        ButtonTool180.SharedPropsInternal.AppearancesSmall.Appearance = Appearance51
        ButtonTool180.SharedPropsInternal.Caption = "Copier"
        ButtonTool180.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.CtrlC
        Appearance52.Image = CType(resources.GetObject("Appearance52.Image"), Object)
        ButtonTool181.SharedPropsInternal.AppearancesSmall.Appearance = Appearance52
        ButtonTool181.SharedPropsInternal.Caption = "Coller"
        ButtonTool181.SharedPropsInternal.Enabled = False
        ButtonTool181.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.CtrlV
        ButtonTool182.SharedPropsInternal.Caption = "Dessin"
        Appearance53.Image = CType(resources.GetObject("Appearance53.Image"), Object)
        ButtonTool183.SharedPropsInternal.AppearancesSmall.Appearance = Appearance53
        ButtonTool183.SharedPropsInternal.Caption = "Annuler"
        ButtonTool183.SharedPropsInternal.Visible = False
        Appearance54.Image = CType(resources.GetObject("Appearance54.Image"), Object)
        ButtonTool184.SharedPropsInternal.AppearancesSmall.Appearance = Appearance54
        ButtonTool184.SharedPropsInternal.Caption = "Menu"
        PopupGalleryTool1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool185, ButtonTool186, ButtonTool187, ButtonTool188, ButtonTool189, ButtonTool190, ButtonTool191, ButtonTool192, ButtonTool193, ButtonTool194, ButtonTool195})
        Me.UtbLignes.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool118, ButtonTool119, ButtonTool128, ButtonTool129, ButtonTool130, ButtonTool131, ButtonTool132, ButtonTool133, ButtonTool134, ButtonTool135, ButtonTool136, ButtonTool137, ButtonTool138, ButtonTool139, ButtonTool140, ButtonTool141, ButtonTool142, PopupMenuTool25, ButtonTool149, ButtonTool150, ButtonTool151, ButtonTool152, ButtonTool153, ButtonTool154, ButtonTool155, ButtonTool156, ButtonTool157, ButtonTool158, ButtonTool159, ButtonTool160, ButtonTool161, ButtonTool162, ButtonTool163, PopupMenuTool26, PopupMenuTool27, ButtonTool179, ButtonTool180, ButtonTool181, ButtonTool182, ButtonTool183, ButtonTool184, PopupGalleryTool1})
        '
        'Iml
        '
        Me.Iml.ImageStream = CType(resources.GetObject("Iml.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.Iml.TransparentColor = System.Drawing.Color.Transparent
        Me.Iml.Images.SetKeyName(0, "Access.ico")
        Me.Iml.Images.SetKeyName(1, "Close Button.ico")
        Me.Iml.Images.SetKeyName(2, "Delete.ico")
        Me.Iml.Images.SetKeyName(3, "Members.ico")
        Me.Iml.Images.SetKeyName(4, "New2.ico")
        Me.Iml.Images.SetKeyName(5, "Open.ico")
        Me.Iml.Images.SetKeyName(6, "Print.ico")
        Me.Iml.Images.SetKeyName(7, "Save.ico")
        Me.Iml.Images.SetKeyName(8, "Form-Data Sheet.ico")
        Me.Iml.Images.SetKeyName(9, "Undo.ico")
        Me.Iml.Images.SetKeyName(10, "Format-Percentage.ico")
        Me.Iml.Images.SetKeyName(11, "Company-Options.ico")
        Me.Iml.Images.SetKeyName(12, "PC-Options.ico")
        Me.Iml.Images.SetKeyName(13, "Comment.ico")
        Me.Iml.Images.SetKeyName(14, "Help-2.ico")
        Me.Iml.Images.SetKeyName(15, "Information.ico")
        Me.Iml.Images.SetKeyName(16, "Internet.ico")
        Me.Iml.Images.SetKeyName(17, "Mail-Send.ico")
        Me.Iml.Images.SetKeyName(18, "Mail-Send-2.ico")
        Me.Iml.Images.SetKeyName(19, "Toolbox.ico")
        Me.Iml.Images.SetKeyName(20, "dbTable-Export.ico")
        Me.Iml.Images.SetKeyName(21, "dbTable-Import.ico")
        Me.Iml.Images.SetKeyName(22, "db-first.ico")
        Me.Iml.Images.SetKeyName(23, "db-last.ico")
        Me.Iml.Images.SetKeyName(24, "db-next.ico")
        Me.Iml.Images.SetKeyName(25, "db-previous.ico")
        Me.Iml.Images.SetKeyName(26, "Velox16.ico")
        '
        'UltraToolbarsDockArea8
        '
        Me.UltraToolbarsDockArea8.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me.UltraToolbarsDockArea8.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.UltraToolbarsDockArea8.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me.UltraToolbarsDockArea8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraToolbarsDockArea8.Location = New System.Drawing.Point(929, 4)
        Me.UltraToolbarsDockArea8.Name = "UltraToolbarsDockArea8"
        Me.UltraToolbarsDockArea8.Size = New System.Drawing.Size(0, 549)
        Me.UltraToolbarsDockArea8.ToolbarsManager = Me.UtbLignes
        '
        'UltraToolbarsDockArea6
        '
        Me.UltraToolbarsDockArea6.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me.UltraToolbarsDockArea6.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.UltraToolbarsDockArea6.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me.UltraToolbarsDockArea6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraToolbarsDockArea6.Location = New System.Drawing.Point(4, 553)
        Me.UltraToolbarsDockArea6.Name = "UltraToolbarsDockArea6"
        Me.UltraToolbarsDockArea6.Size = New System.Drawing.Size(925, 0)
        Me.UltraToolbarsDockArea6.ToolbarsManager = Me.UtbLignes
        '
        'UltraToolbarsDockArea5
        '
        Me.UltraToolbarsDockArea5.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me.UltraToolbarsDockArea5.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.UltraToolbarsDockArea5.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me.UltraToolbarsDockArea5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraToolbarsDockArea5.Location = New System.Drawing.Point(4, 4)
        Me.UltraToolbarsDockArea5.Name = "UltraToolbarsDockArea5"
        Me.UltraToolbarsDockArea5.Size = New System.Drawing.Size(925, 0)
        Me.UltraToolbarsDockArea5.ToolbarsManager = Me.UtbLignes
        '
        'UtbClient
        '
        Me.UtbClient.AlwaysShowMenusExpanded = Infragistics.Win.DefaultableBoolean.[True]
        Me.UtbClient.DesignerFlags = 1
        Me.UtbClient.LockToolbars = True
        Me.UtbClient.MenuAnimationStyle = Infragistics.Win.UltraWinToolbars.MenuAnimationStyle.Unfold
        Me.UtbClient.RuntimeCustomizationOptions = Infragistics.Win.UltraWinToolbars.RuntimeCustomizationOptions.None
        Me.UtbClient.SettingsKey = "FrmMajAffaires.UtbClient"
        Me.UtbClient.ShowFullMenusDelay = 500
        Me.UtbClient.ShowShortcutsInToolTips = True
        Me.UtbClient.Style = Infragistics.Win.UltraWinToolbars.ToolbarStyle.Office2007
        UltraToolbar2.DockedColumn = 0
        UltraToolbar2.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        UltraToolbar2.DockedRow = 0
        UltraToolbar2.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool196, ButtonTool197, ButtonTool198, ButtonTool199})
        UltraToolbar2.Text = "ToolBarClient"
        Me.UtbClient.Toolbars.AddRange(New Infragistics.Win.UltraWinToolbars.UltraToolbar() {UltraToolbar2})
        Me.UtbClient.ToolbarSettings.AllowCustomize = Infragistics.Win.DefaultableBoolean.[False]
        Me.UtbClient.ToolbarSettings.AllowDockBottom = Infragistics.Win.DefaultableBoolean.[False]
        Me.UtbClient.ToolbarSettings.AllowDockLeft = Infragistics.Win.DefaultableBoolean.[True]
        Me.UtbClient.ToolbarSettings.AllowDockRight = Infragistics.Win.DefaultableBoolean.[False]
        Me.UtbClient.ToolbarSettings.AllowDockTop = Infragistics.Win.DefaultableBoolean.[False]
        Me.UtbClient.ToolbarSettings.AllowFloating = Infragistics.Win.DefaultableBoolean.[False]
        Me.UtbClient.ToolbarSettings.AllowHiding = Infragistics.Win.DefaultableBoolean.[False]
        Me.UtbClient.ToolbarSettings.FillEntireRow = Infragistics.Win.DefaultableBoolean.[True]
        Me.UtbClient.ToolbarSettings.GrabHandleStyle = Infragistics.Win.UltraWinToolbars.GrabHandleStyle.Light
        Appearance55.Image = CType(resources.GetObject("Appearance55.Image"), Object)
        ButtonTool200.SharedPropsInternal.AppearancesSmall.Appearance = Appearance55
        ButtonTool200.SharedPropsInternal.Caption = "Nouveau client"
        Appearance56.Image = CType(resources.GetObject("Appearance56.Image"), Object)
        ButtonTool201.SharedPropsInternal.AppearancesSmall.Appearance = Appearance56
        ButtonTool201.SharedPropsInternal.Caption = "Ouvrir client"
        Appearance57.Image = CType(resources.GetObject("Appearance57.Image"), Object)
        ButtonTool202.SharedPropsInternal.AppearancesSmall.Appearance = Appearance57
        ButtonTool202.SharedPropsInternal.Caption = "Sauver client"
        Appearance58.Image = CType(resources.GetObject("Appearance58.Image"), Object)
        ButtonTool203.SharedPropsInternal.AppearancesSmall.Appearance = Appearance58
        ButtonTool203.SharedPropsInternal.Caption = "Supprimer client"
        Me.UtbClient.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool200, ButtonTool201, ButtonTool202, ButtonTool203})
        '
        'Flp
        '
        Me.Flp.BackColor = System.Drawing.SystemColors.Window
        Me.Flp.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Flp.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Flp.Location = New System.Drawing.Point(0, 0)
        Me.Flp.Name = "Flp"
        Me.Flp.Size = New System.Drawing.Size(613, 461)
        Me.Flp.TabIndex = 1
        '
        'Usb
        '
        Me.Usb.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.Usb.BorderStylePanel = Infragistics.Win.UIElementBorderStyle.Dashed
        Me.Usb.Location = New System.Drawing.Point(0, 611)
        Me.Usb.Name = "Usb"
        Appearance629.Image = "Access.ico"
        StatusBarPanel4.Appearance = Appearance629
        StatusBarPanel4.Key = "DataPath"
        StatusBarPanel4.SizingMode = Infragistics.Win.UltraWinStatusBar.PanelSizingMode.Automatic
        StatusBarPanel5.Key = "TmpPath"
        StatusBarPanel5.SizingMode = Infragistics.Win.UltraWinStatusBar.PanelSizingMode.Automatic
        StatusBarPanel6.Key = "Empty1"
        StatusBarPanel7.Key = "Version"
        StatusBarPanel7.SizingMode = Infragistics.Win.UltraWinStatusBar.PanelSizingMode.Automatic
        StatusBarPanel8.Key = "Empty2"
        StatusBarPanel8.Width = 150
        StatusBarPanel9.Key = "Empty3"
        StatusBarPanel9.SizingMode = Infragistics.Win.UltraWinStatusBar.PanelSizingMode.Spring
        StatusBarPanel10.Key = "Date"
        StatusBarPanel10.SizingMode = Infragistics.Win.UltraWinStatusBar.PanelSizingMode.Automatic
        Me.Usb.Panels.AddRange(New Infragistics.Win.UltraWinStatusBar.UltraStatusPanel() {StatusBarPanel4, StatusBarPanel5, StatusBarPanel6, StatusBarPanel7, StatusBarPanel8, StatusBarPanel9, StatusBarPanel10})
        Me.Usb.Size = New System.Drawing.Size(986, 23)
        Me.Usb.TabIndex = 4
        Me.Usb.Text = "UltraStatusBar1"
        Me.Usb.ViewStyle = Infragistics.Win.UltraWinStatusBar.ViewStyle.Office2007
        '
        'Iml32
        '
        Me.Iml32.ImageStream = CType(resources.GetObject("Iml32.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.Iml32.TransparentColor = System.Drawing.Color.Transparent
        Me.Iml32.Images.SetKeyName(0, "Adresses_Livraison.ico")
        Me.Iml32.Images.SetKeyName(1, "Client_Properties_A.ico")
        Me.Iml32.Images.SetKeyName(2, "Dossier_List.ico")
        Me.Iml32.Images.SetKeyName(3, "Dossier_Properties_A.ico")
        '
        'Utc
        '
        Me.Utc.CloseButtonLocation = Infragistics.Win.UltraWinTabs.TabCloseButtonLocation.Tab
        Me.Utc.Controls.Add(Me.UltraTabSharedControlsPage1)
        Me.Utc.Controls.Add(Me.UtcOngletAffaire)
        Me.Utc.Controls.Add(Me.UtcOngletLignes)
        Me.Utc.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Utc.Location = New System.Drawing.Point(0, 50)
        Me.Utc.Name = "Utc"
        Me.Utc.ScaleImages = Infragistics.Win.ScaleImage.[Never]
        Me.Utc.SharedControls.AddRange(New System.Windows.Forms.Control() {Me.TxtCoursDevise, Me.TxtDessin, Me.TxtRemiseGamme, Me.TxtRemiseFamille})
        Me.Utc.SharedControlsPage = Me.UltraTabSharedControlsPage1
        Me.Utc.Size = New System.Drawing.Size(986, 561)
        Appearance63.BorderColor = System.Drawing.Color.Black
        Appearance63.BorderColor2 = System.Drawing.Color.Black
        Appearance63.BorderColor3DBase = System.Drawing.Color.Black
        Appearance63.Cursor = System.Windows.Forms.Cursors.Default
        Me.Utc.TabHeaderAreaAppearance = Appearance63
        Me.Utc.TabIndex = 12
        Me.Utc.TabLayoutStyle = Infragistics.Win.UltraWinTabs.TabLayoutStyle.SingleRowSizeToFit
        Me.Utc.TabOrientation = Infragistics.Win.UltraWinTabs.TabOrientation.LeftTop
        Me.Utc.TabPadding = New System.Drawing.Size(1, 15)
        Appearance59.FontData.BoldAsString = "True"
        Appearance59.FontData.SizeInPoints = 12.0!
        Appearance59.Image = CType(resources.GetObject("Appearance61.Image"), Object)
        UltraTab1.Appearance = Appearance59
        UltraTab1.TabPage = Me.UtcOngletAffaire
        UltraTab1.Text = "Affaire"
        Appearance60.FontData.BoldAsString = "True"
        Appearance60.FontData.SizeInPoints = 12.0!
        Appearance60.Image = CType(resources.GetObject("Appearance62.Image"), Object)
        UltraTab2.Appearance = Appearance60
        UltraTab2.TabPage = Me.UtcOngletLignes
        UltraTab2.Text = "Lignes"
        Me.Utc.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab1, UltraTab2})
        Me.Utc.ViewStyle = Infragistics.Win.UltraWinTabControl.ViewStyle.Office2007
        '
        'UltraTabSharedControlsPage1
        '
        Me.UltraTabSharedControlsPage1.Controls.Add(Me.TxtCoursDevise)
        Me.UltraTabSharedControlsPage1.Controls.Add(Me.TxtDessin)
        Me.UltraTabSharedControlsPage1.Controls.Add(Me.TxtRemiseGamme)
        Me.UltraTabSharedControlsPage1.Controls.Add(Me.TxtRemiseFamille)
        Me.UltraTabSharedControlsPage1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage1.Name = "UltraTabSharedControlsPage1"
        Me.UltraTabSharedControlsPage1.Size = New System.Drawing.Size(935, 559)
        '
        'ToolTip
        '
        Me.ToolTip.AutoPopDelay = 5000
        Me.ToolTip.InitialDelay = 50
        Me.ToolTip.ReshowDelay = 50
        '
        'UltraToolbarsDockArea1
        '
        Me.UltraToolbarsDockArea1.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me.UltraToolbarsDockArea1.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.UltraToolbarsDockArea1.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me.UltraToolbarsDockArea1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraToolbarsDockArea1.Location = New System.Drawing.Point(0, 0)
        Me.UltraToolbarsDockArea1.Name = "UltraToolbarsDockArea1"
        Me.UltraToolbarsDockArea1.Size = New System.Drawing.Size(986, 50)
        Me.UltraToolbarsDockArea1.ToolbarsManager = Me.Utb
        '
        'UltraToolbarsDockArea2
        '
        Me.UltraToolbarsDockArea2.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me.UltraToolbarsDockArea2.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.UltraToolbarsDockArea2.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me.UltraToolbarsDockArea2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraToolbarsDockArea2.Location = New System.Drawing.Point(0, 611)
        Me.UltraToolbarsDockArea2.Name = "UltraToolbarsDockArea2"
        Me.UltraToolbarsDockArea2.Size = New System.Drawing.Size(986, 0)
        Me.UltraToolbarsDockArea2.ToolbarsManager = Me.Utb
        '
        'UltraToolbarsDockArea3
        '
        Me.UltraToolbarsDockArea3.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me.UltraToolbarsDockArea3.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.UltraToolbarsDockArea3.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me.UltraToolbarsDockArea3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraToolbarsDockArea3.Location = New System.Drawing.Point(0, 50)
        Me.UltraToolbarsDockArea3.Name = "UltraToolbarsDockArea3"
        Me.UltraToolbarsDockArea3.Size = New System.Drawing.Size(0, 561)
        Me.UltraToolbarsDockArea3.ToolbarsManager = Me.Utb
        '
        'UltraToolbarsDockArea4
        '
        Me.UltraToolbarsDockArea4.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me.UltraToolbarsDockArea4.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.UltraToolbarsDockArea4.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me.UltraToolbarsDockArea4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraToolbarsDockArea4.Location = New System.Drawing.Point(986, 50)
        Me.UltraToolbarsDockArea4.Name = "UltraToolbarsDockArea4"
        Me.UltraToolbarsDockArea4.Size = New System.Drawing.Size(0, 561)
        Me.UltraToolbarsDockArea4.ToolbarsManager = Me.Utb
        '
        'TmrAlive
        '
        Me.TmrAlive.Interval = 59000
        '
        'upropAffaire
        '
        Me.upropAffaire.Dock = System.Windows.Forms.DockStyle.Fill
        Me.upropAffaire.Location = New System.Drawing.Point(49, 4)
        Me.upropAffaire.Name = "upropAffaire"
        Me.upropAffaire.Size = New System.Drawing.Size(880, 549)
        Me.upropAffaire.TabIndex = 0
        Me.upropAffaire.Tag = "*NoTrad*"
        '
        'upropLignes
        '
        Me.upropLignes.BackColor = System.Drawing.SystemColors.Window
        Me.upropLignes.Dock = System.Windows.Forms.DockStyle.Fill
        Me.upropLignes.Location = New System.Drawing.Point(0, 0)
        Me.upropLignes.Name = "upropLignes"
        Me.upropLignes.Size = New System.Drawing.Size(355, 93)
        Me.upropLignes.TabIndex = 0
        Me.upropLignes.Tag = "*NoTrad*"
        '
        'Utb
        '
        Me.Utb.AlwaysShowMenusExpanded = Infragistics.Win.DefaultableBoolean.[True]
        Me.Utb.DesignerFlags = 1
        Me.Utb.DockWithinContainer = Me
        Me.Utb.DockWithinContainerBaseType = GetType(System.Windows.Forms.Form)
        Me.Utb.ImageListSmall = Me.Iml
        Me.Utb.LockToolbars = True
        Me.Utb.MenuAnimationStyle = Infragistics.Win.UltraWinToolbars.MenuAnimationStyle.Unfold
        Me.Utb.RuntimeCustomizationOptions = Infragistics.Win.UltraWinToolbars.RuntimeCustomizationOptions.None
        Me.Utb.SettingsKey = "FrmMajAffaires.Utb"
        Me.Utb.ShowFullMenusDelay = 500
        Me.Utb.ShowShortcutsInToolTips = True
        Me.Utb.Style = Infragistics.Win.UltraWinToolbars.ToolbarStyle.Office2007
        UltraToolbar5.DockedColumn = 0
        UltraToolbar5.DockedRow = 0
        UltraToolbar5.IsMainMenuBar = True
        UltraToolbar5.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {PopupMenuTool1, PopupMenuTool2, PopupMenuTool3, PopupMenuTool4_C})
        UltraToolbar5.Text = "Menu"
        UltraToolbar6.DockedColumn = 0
        UltraToolbar6.DockedRow = 1
        ButtonTool2_C.InstanceProps.IsFirstInGroup = True
        ButtonTool3_C.InstanceProps.IsFirstInGroup = True
        PopupMenuTool1_C.InstanceProps.IsFirstInGroup = True
        UltraToolbar6.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool1_C, ButtonTool2_C, ButtonTool3_C, ButtonTool4_C, ButtonTool5_C, ButtonTool6_C, PopupMenuTool1_C, PopupMenuTool2_C})
        UltraToolbar6.Text = "ToolBar"
        Me.Utb.Toolbars.AddRange(New Infragistics.Win.UltraWinToolbars.UltraToolbar() {UltraToolbar5, UltraToolbar6})
        Me.Utb.ToolbarSettings.AllowCustomize = Infragistics.Win.DefaultableBoolean.[False]
        Me.Utb.ToolbarSettings.AllowDockBottom = Infragistics.Win.DefaultableBoolean.[False]
        Me.Utb.ToolbarSettings.AllowDockLeft = Infragistics.Win.DefaultableBoolean.[False]
        Me.Utb.ToolbarSettings.AllowDockRight = Infragistics.Win.DefaultableBoolean.[False]
        Me.Utb.ToolbarSettings.AllowDockTop = Infragistics.Win.DefaultableBoolean.[True]
        Me.Utb.ToolbarSettings.AllowFloating = Infragistics.Win.DefaultableBoolean.[False]
        Me.Utb.ToolbarSettings.AllowHiding = Infragistics.Win.DefaultableBoolean.[False]
        Me.Utb.ToolbarSettings.FillEntireRow = Infragistics.Win.DefaultableBoolean.[True]
        Me.Utb.ToolbarSettings.GrabHandleStyle = Infragistics.Win.UltraWinToolbars.GrabHandleStyle.Light
        PopupMenuTool1C_copie.SharedPropsInternal.Caption = "Fichier"
        PopupMenuTool1C_copie.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool8_C, ButtonTool7_C, ButtonTool9_C, ButtonTool11_C, ButtonTool12_C, ButtonTool26_C, ButtonTool27_C, ButtonTool13_C, ButtonTool14_C})
        Appearance2_C.Image = "New2.ico"
        ButtonTool19_Copie.SharedPropsInternal.AppearancesSmall.Appearance = Appearance2_C
        ButtonTool19_Copie.SharedPropsInternal.Caption = "Nouveau"
        Appearance3_C.Image = "Open.ico"
        ButtonTool20_C.SharedPropsInternal.AppearancesSmall.Appearance = Appearance3_C
        ButtonTool20_C.SharedPropsInternal.Caption = "Ouvrir"
        Appearance4_C.Image = "Close Button.ico"
        ButtonTool21_C.SharedPropsInternal.AppearancesSmall.Appearance = Appearance4_C
        ButtonTool21_C.SharedPropsInternal.Caption = "Quitter"
        Appearance5_C.Image = "Save.ico"
        ButtonTool22_C.SharedPropsInternal.AppearancesSmall.Appearance = Appearance5_C
        ButtonTool22_C.SharedPropsInternal.Caption = "Enregistrer"
        ButtonTool31_C.SharedPropsInternal.Caption = "Enregistrer sous"
        Appearance6_C.Image = "Delete.ico"
        ButtonTool32_C.SharedPropsInternal.AppearancesSmall.Appearance = Appearance6_C
        ButtonTool32_C.SharedPropsInternal.Caption = "Supprimer"
        ButtonTool23_C.SharedPropsInternal.Caption = "TraiterGammes"
        ButtonTool24_C.SharedPropsInternal.Caption = "ExporterAffaires"
        ButtonTool25_C.SharedPropsInternal.Caption = "ImporterAffaires"
        Appearance10_C.Image = "Print.ico"
        ButtonTool36_C.SharedPropsInternal.AppearancesSmall.Appearance = Appearance10_C
        ButtonTool36_C.SharedPropsInternal.Caption = "Imprimer"
        PopupMenuTool11_C.SharedPropsInternal.Caption = "Edition"
        PopupMenuTool11_C.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool29_C, ButtonTool30_C, PopupMenuTool12_C})
        Appearance11_C.Image = "Undo.ico"
        ButtonTool37_C.SharedPropsInternal.AppearancesSmall.Appearance = Appearance11_C
        ButtonTool37_C.SharedPropsInternal.Caption = "Annuler"
        ButtonTool37_C.SharedPropsInternal.Visible = False
        ButtonTool41_C.SharedPropsInternal.Caption = "Check"
        PopupMenuTool13_C.SharedPropsInternal.Caption = "Atteindre"
        PopupMenuTool13_C.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool42_C, ButtonTool43_C, ButtonTool44_C, ButtonTool45_C})
        Appearance12_C.Image = "db-first.ico"
        ButtonTool46_C.SharedPropsInternal.AppearancesSmall.Appearance = Appearance12_C
        ButtonTool46_C.SharedPropsInternal.Caption = "Debut"
        ButtonTool46_C.SharedPropsInternal.Visible = False
        Appearance13_C.Image = "db-previous.ico"
        ButtonTool47_C.SharedPropsInternal.AppearancesSmall.Appearance = Appearance13_C
        ButtonTool47_C.SharedPropsInternal.Caption = "Precedent"
        ButtonTool47_C.SharedPropsInternal.Visible = False
        Appearance14_C.Image = "db-next.ico"
        ButtonTool48_C.SharedPropsInternal.AppearancesSmall.Appearance = Appearance14_C
        ButtonTool48_C.SharedPropsInternal.Caption = "Suivant"
        ButtonTool48_C.SharedPropsInternal.Visible = False
        Appearance15_C.Image = "db-last.ico"
        ButtonTool49_C.SharedPropsInternal.AppearancesSmall.Appearance = Appearance15_C
        ButtonTool49_C.SharedPropsInternal.Caption = "Fin"
        ButtonTool49_C.SharedPropsInternal.Visible = False
        PopupMenuTool14_C.SharedPropsInternal.Caption = "Donnees"
        PopupMenuTool14_C.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {PopupMenuTool15_C, PopupMenuTool16_C, ButtonTool50_C, ButtonTool51_C, PopupMenuTool17_C, ButtonTool52_C, ButtonTool53_C, ButtonTool54_C, PopupMenuTool18_C})
        PopupMenuTool19_C.SharedPropsInternal.Caption = "Clients"
        PopupMenuTool19_C.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool55_C, ButtonTool56_C, ButtonTool57_C, ButtonTool58_C, ButtonTool59_C, ButtonTool60_C})
        PopupMenuTool20_C.SharedPropsInternal.Caption = "Articles"
        PopupMenuTool20_C.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool61_C, ButtonTool62_C, ButtonTool63_C, ButtonTool64_C, ButtonTool65_C, ButtonTool66_C, ButtonTool67_C})
        ButtonTool68_C.SharedPropsInternal.Caption = "Dessins"
        ButtonTool69_C.SharedPropsInternal.Caption = "Documents"
        PopupMenuTool21_C.SharedPropsInternal.Caption = "Divers"
        PopupMenuTool21_C.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool70_C, ButtonTool71_C, ButtonTool72_C})
        ButtonTool73_C.SharedPropsInternal.Caption = "Traductions"
        Appearance16_C.Image = "dbTable-Export.ico"
        ButtonTool74_C.SharedPropsInternal.AppearancesSmall.Appearance = Appearance16_C
        ButtonTool74_C.SharedPropsInternal.Caption = "ExporterDonnees"
        Appearance17_C.Image = "dbTable-Import.ico"
        ButtonTool75_D.SharedPropsInternal.AppearancesSmall.Appearance = Appearance17_C
        ButtonTool75_D.SharedPropsInternal.Caption = "ImporterDonnees"
        PopupMenuTool22_C.SharedPropsInternal.Caption = "Options"
        PopupMenuTool22_C.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool76_C, ButtonTool77_C})
        Appearance18_C.Image = "Members.ico"
        ButtonTool78_C.SharedPropsInternal.AppearancesSmall.Appearance = Appearance18_C
        ButtonTool78_C.SharedPropsInternal.Caption = "FichierClients"
        ButtonTool79_C.SharedPropsInternal.Caption = "Appellations"
        ButtonTool80_C.SharedPropsInternal.Caption = "Divers1"
        ButtonTool81_C.SharedPropsInternal.Caption = "Divers2"
        ButtonTool82_C.SharedPropsInternal.Caption = "Divers3"
        ButtonTool83_C.SharedPropsInternal.Caption = "Divers4"
        Appearance19_C.Image = "Form-Data Sheet.ico"
        ButtonTool84_C.SharedPropsInternal.AppearancesSmall.Appearance = Appearance19_C
        ButtonTool84_C.SharedPropsInternal.Caption = "FichierArticles"
        ButtonTool85_C.SharedPropsInternal.Caption = "FormatsImport"
        ButtonTool86_C.SharedPropsInternal.Caption = "Classification"
        ButtonTool87_C.SharedPropsInternal.Caption = "AugmentationPrix"
        ButtonTool88_C.SharedPropsInternal.Caption = "Regroupements"
        ButtonTool89_C.SharedPropsInternal.Caption = "ImportationGrilles"
        ButtonTool90_C.SharedPropsInternal.Caption = "Associations"
        Appearance20_C.Image = "Comment.ico"
        ButtonTool91_C.SharedPropsInternal.AppearancesSmall.Appearance = Appearance20_C
        ButtonTool91_C.SharedPropsInternal.Caption = "Commentaires"
        Appearance21_C.Image = "Format-Percentage.ico"
        ButtonTool92_C.SharedPropsInternal.AppearancesSmall.Appearance = Appearance21_C
        ButtonTool92_C.SharedPropsInternal.Caption = "TVA"
        ButtonTool93_C.SharedPropsInternal.Caption = "Utilisateurs"
        Appearance22_C.Image = "PC-Options.ico"
        ButtonTool94_C.SharedPropsInternal.AppearancesSmall.Appearance = Appearance22_C
        ButtonTool94_C.SharedPropsInternal.Caption = "OptionsStation"
        Appearance23_C.Image = "Company-Options.ico"
        ButtonTool95_C.SharedPropsInternal.AppearancesSmall.Appearance = Appearance23_C
        ButtonTool95_C.SharedPropsInternal.Caption = "OptionsEntreprise"
        PopupMenuTool25_C.SharedPropsInternal.Caption = "*?"
        PopupMenuTool25_C.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool143_C, ButtonTool144_C, ButtonTool145_C, ButtonTool146_C, ButtonTool147_C, ButtonTool148_C})
        Appearance36_C.Image = "Help-2.ico"
        ButtonTool149_C.SharedPropsInternal.AppearancesSmall.Appearance = Appearance36_C
        ButtonTool149_C.SharedPropsInternal.Caption = "Aide"
        Appearance37_C.Image = "Internet.ico"
        ButtonTool150_C.SharedPropsInternal.AppearancesSmall.Appearance = Appearance37_C
        ButtonTool150_C.SharedPropsInternal.Caption = "EVRALIXWeb"
        Appearance38_C.Image = "Mail-Send-2.ico"
        ButtonTool151_C.SharedPropsInternal.AppearancesSmall.Appearance = Appearance38_C
        ButtonTool151_C.SharedPropsInternal.Caption = "EVRALIXInfo"
        Appearance39_C.Image = "Mail-Send.ico"
        ButtonTool152_C.SharedPropsInternal.AppearancesSmall.Appearance = Appearance39_C
        ButtonTool152_C.SharedPropsInternal.Caption = "EVRALIXSupport"
        Appearance40_C.Image = "Toolbox.ico"
        ButtonTool153_C.SharedPropsInternal.AppearancesSmall.Appearance = Appearance40_C
        ButtonTool153_C.SharedPropsInternal.Caption = "Tools"
        ButtonTool154_C.SharedPropsInternal.Caption = "AProposDe"
        Appearance41_C.Image = CType(resources.GetObject("Appearance87.Image"), Object)
        ButtonTool155_C.SharedPropsInternal.AppearancesSmall.Appearance = Appearance41_C
        ButtonTool155_C.SharedPropsInternal.Caption = "InsererHorsTarif"
        Appearance42_C.Image = CType(resources.GetObject("Appearance88.Image"), Object)
        ButtonTool156_C.SharedPropsInternal.AppearancesSmall.Appearance = Appearance42_C
        ButtonTool156_C.SharedPropsInternal.Caption = "InsererLigne"
        Appearance43_C.Image = CType(resources.GetObject("Appearance89.Image"), Object)
        ButtonTool157_C.SharedPropsInternal.AppearancesSmall.Appearance = Appearance43_C
        ButtonTool157_C.SharedPropsInternal.Caption = "InsererOption"
        Appearance44_C.Image = CType(resources.GetObject("Appearance90.Image"), Object)
        ButtonTool158_C.SharedPropsInternal.AppearancesSmall.Appearance = Appearance44_C
        ButtonTool158_C.SharedPropsInternal.Caption = "ModificationGlobale"
        Appearance45_C.Image = CType(resources.GetObject("Appearance91.Image"), Object)
        ButtonTool159_C.SharedPropsInternal.AppearancesSmall.Appearance = Appearance45_C
        ButtonTool159_C.SharedPropsInternal.Caption = "NouvelleHorsTarif"
        ButtonTool159_C.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.CtrlH
        Appearance46_C.Image = CType(resources.GetObject("Appearance92.Image"), Object)
        ButtonTool160_C.SharedPropsInternal.AppearancesSmall.Appearance = Appearance46_C
        ButtonTool160_C.SharedPropsInternal.Caption = "NouvelleLigne"
        ButtonTool160_C.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.CtrlL
        Appearance47_C.Image = CType(resources.GetObject("Appearance93.Image"), Object)
        ButtonTool161_C.SharedPropsInternal.AppearancesSmall.Appearance = Appearance47_C
        ButtonTool161_C.SharedPropsInternal.Caption = "NouvelleOption"
        ButtonTool161_C.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.CtrlT
        Appearance48_C.Image = CType(resources.GetObject("Appearance94.Image"), Object)
        ButtonTool162_C.SharedPropsInternal.AppearancesSmall.Appearance = Appearance48_C
        ButtonTool162_C.SharedPropsInternal.Caption = "NouvelleVariante"
        ButtonTool162_C.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.CtrlShiftD
        Appearance49_C.Image = CType(resources.GetObject("Appearance95.Image"), Object)
        ButtonTool163_C.SharedPropsInternal.AppearancesSmall.Appearance = Appearance49_C
        ButtonTool163_C.SharedPropsInternal.Caption = "PrixImpose"
        PopupMenuTool26_C.SharedPropsInternal.Caption = "Popup"
        PopupMenuTool26_C.SharedPropsInternal.Visible = False
        ButtonTool167_C.InstanceProps.IsFirstInGroup = True
        ButtonTool170_C.InstanceProps.IsFirstInGroup = True
        ButtonTool117_C.InstanceProps.IsFirstInGroup = True
        ButtonTool173_C.InstanceProps.IsFirstInGroup = True
        ButtonTool176_C.InstanceProps.IsFirstInGroup = True
        PopupMenuTool26_C.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool164_C, ButtonTool165_C, ButtonTool166_C, ButtonTool167_C, ButtonTool168_C, ButtonTool169_C, ButtonTool170_C, ButtonTool117_C, ButtonTool119_C, ButtonTool173_C, ButtonTool174_C, ButtonTool175_C, ButtonTool176_C, ButtonTool177_C})
        PopupMenuTool27_C.SharedPropsInternal.Caption = "PopupDessin"
        PopupMenuTool27_C.SharedPropsInternal.Visible = False
        PopupMenuTool27_C.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool178_C})
        Appearance50_C.Image = CType(resources.GetObject("Appearance96.Image"), Object)
        ButtonTool179_C.SharedPropsInternal.AppearancesSmall.Appearance = Appearance50_C
        ButtonTool179_C.SharedPropsInternal.Caption = "Couper"
        Appearance51_C.Image = CType(resources.GetObject("Appearance97.Image"), Object)
        ButtonTool180_C.SharedPropsInternal.AppearancesSmall.Appearance = Appearance51_C
        ButtonTool180_C.SharedPropsInternal.Caption = "Copier"
        Appearance52_C.Image = CType(resources.GetObject("Appearance98.Image"), Object)
        ButtonTool181_C.SharedPropsInternal.AppearancesSmall.Appearance = Appearance52_C
        ButtonTool181_C.SharedPropsInternal.Caption = "Coller"
        ButtonTool182_C.SharedPropsInternal.Caption = "Dessin"
        ButtonTool1a.SharedPropsInternal.Caption = "ButtonTool1"
        Appearance53_C.Image = CType(resources.GetObject("Appearance99.Image"), Object)
        ButtonTool1_Copie.SharedPropsInternal.AppearancesSmall.Appearance = Appearance53_C
        ButtonTool1_Copie.SharedPropsInternal.Caption = "Menu"
        Me.Utb.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {PopupMenuTool1C_copie, ButtonTool19_Copie, ButtonTool20_C, ButtonTool21_C, ButtonTool22_C, ButtonTool31_C, ButtonTool32_C, ButtonTool23_C, ButtonTool24_C, ButtonTool25_C, ButtonTool36_C, PopupMenuTool11_C, ButtonTool37_C, ButtonTool41_C, PopupMenuTool13_C, ButtonTool46_C, ButtonTool47_C, ButtonTool48_C, ButtonTool49_C, PopupMenuTool14_C, PopupMenuTool19_C, PopupMenuTool20_C, ButtonTool68_C, ButtonTool69_C, PopupMenuTool21_C, ButtonTool73_C, ButtonTool74_C, ButtonTool75_D, PopupMenuTool22_C, ButtonTool78_C, ButtonTool79_C, ButtonTool80_C, ButtonTool81_C, ButtonTool82_C, ButtonTool83_C, ButtonTool84_C, ButtonTool85_C, ButtonTool86_C, ButtonTool87_C, ButtonTool88_C, ButtonTool89_C, ButtonTool90_C, ButtonTool91_C, ButtonTool92_C, ButtonTool93_C, ButtonTool94_C, ButtonTool95_C, PopupMenuTool25_C, ButtonTool149_C, ButtonTool150_C, ButtonTool151_C, ButtonTool152_C, ButtonTool153_C, ButtonTool154_C, ButtonTool155_C, ButtonTool156_C, ButtonTool157_C, ButtonTool158_C, ButtonTool159_C, ButtonTool160_C, ButtonTool161_C, ButtonTool162_C, ButtonTool163_C, PopupMenuTool26_C, PopupMenuTool27_C, ButtonTool179_C, ButtonTool180_C, ButtonTool181_C, ButtonTool182_C, ButtonTool1a, ButtonTool1_Copie})
        Me.Utb.Visible = False
        '
        'FrmMajAffaires
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(986, 634)
        Me.Controls.Add(Me.Utc)
        Me.Controls.Add(Me.UltraToolbarsDockArea3)
        Me.Controls.Add(Me.UltraToolbarsDockArea4)
        Me.Controls.Add(Me.UltraToolbarsDockArea2)
        Me.Controls.Add(Me.Usb)
        Me.Controls.Add(Me.UltraToolbarsDockArea1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MinimumSize = New System.Drawing.Size(900, 600)
        Me.Name = "FrmMajAffaires"
        Me.Text = "MAJ Affaire"
        Me.UtcOngletAffaire.ResumeLayout(False)
        Me.UtcOngletAffaire.PerformLayout()
        CType(Me.UtbAffaire, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UtcOngletLignes.ResumeLayout(False)
        Me.SplitCtner.Panel1.ResumeLayout(False)
        Me.SplitCtner.Panel2.ResumeLayout(False)
        Me.SplitCtner.ResumeLayout(False)
        CType(Me.FgDessin, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitImg.Panel1.ResumeLayout(False)
        Me.SplitImg.Panel2.ResumeLayout(False)
        Me.SplitImg.ResumeLayout(False)
        Me.PnlImg.ResumeLayout(False)
        Me.PnlImg.PerformLayout()
        CType(Me.PicDessin, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UtbLignes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UtbClient, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Usb, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Utc, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Utc.ResumeLayout(False)
        Me.UltraTabSharedControlsPage1.ResumeLayout(False)
        Me.UltraTabSharedControlsPage1.PerformLayout()
        CType(Me.Utb, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
