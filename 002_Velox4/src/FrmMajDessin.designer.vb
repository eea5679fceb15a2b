Partial Class FrmMajDessin
  Inherits System.Windows.Forms.Form

  'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
  'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
  'Ne la modifiez pas à l'aide de l'éditeur de code.
  <System.Diagnostics.DebuggerStepThrough()> _
  Private Sub InitializeComponent()
    Me.components = New System.ComponentModel.Container
    Dim Menu_Toolbar As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("Menu")
    Dim FileItem_Menu As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("id_fichier")
    Dim EditItem_Menu As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("id_edition")
    Dim ViewItem_Menu As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("id_options")
    Dim HelpItem_Menu As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("id_*?")
    Dim PopupMenuTool1 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("id_popup")
    Dim Main_Toolbar As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("Toolbar")
    Dim NewItem_Main_Toolbar As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_nouveau")
    Dim OpenItem_Main_Toolbar As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_ouvrir")
    Dim SaveItem_Main_Toolbar As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_sauver")
    Dim DeleteItem_Main_Toolbar As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_supprimer")
    Dim TousVoir_Main_Toolbary As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("id_vueint/ext", "")
    Dim Dormant_Main_Toolbary As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("id_dormant", "")
    Dim Battement_Main_Toolbary As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("id_battement", "")
    Dim Geometrie_Toolbar As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("Geometrie")
    Dim Reinit_Geometrie_Toolbar As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_reinitialiser")
    Dim Trapezeg_Geometrie_Toolbar As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_trapezeg")
    Dim Trapezed_Geometrie_Toolbar As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_trapezed")
    Dim Triangleg_Geometrie_Toolbar As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_triangleg")
    Dim Triangled_Geometrie_Toolbar As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_triangled")
    Dim Cintreh_Geometrie_Toolbar As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_cintreh")
    Dim Cintreb_Geometrie_Toolbar As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_cintreb")
    Dim Lier_Geometrie_Toolbar As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_lier")
    Dim Effacer_Geometrie_Toolbar As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_effacer")
    Dim Traverses_Geometrie_Toolbar As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_traverses")
    Dim Traversessuppr_Geometrie_Toolbar As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_traversessupprimer")
    Dim Terminer_Geometrie_Toolbar As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_terminer")
    Dim Ouvrants_Toolbar As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("Ouvrants")
    Dim ButtonTool30 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_rien")
    Dim FixeItem_Ouvrants_Toolbar As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_fixe")
    Dim FauxcintreItem_Ouvrants_Toolbar As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_fauxcintre")
    Dim OuvrantfixeItem_Ouvrants_Toolbar As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_ouvrantfixe")
    Dim FouvrantDItem_Ouvrants_Toolbar As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_of1d")
    Dim FouvrantGItem_Ouvrants_Toolbar As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_of1g")
    Dim OuvrantBascDItem_Ouvrants_Toolbar As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_ob1d")
    Dim OuvrantBascGItem_Ouvrants_Toolbar As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_ob1g")
    Dim FouvrantDGItem_Ouvrants_Toolbar As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_of2")
    Dim FouvrantDItem2_Ouvrants_Toolbar As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_of2d")
    Dim FouvrantGItem2_Ouvrants_Toolbar As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_of2g")
    Dim FouvrantDGExtItem2_Ouvrants_Toolbar As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_of2ext")
    Dim OscilloItem_Ouvrants_Toolbar As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_oscillo")
    Dim Oscillo2Item_Ouvrants_Toolbar As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_oscillo2")
    Dim BascullantDItem_Ouvrants_Toolbar As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_bascullantd")
    Dim BascullantGItem_Ouvrants_Toolbar As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_bascullantg")
    Dim BascullantExtDItem_Ouvrants_Toolbar As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_bascullantextd")
    Dim BascullantExtGItem_Ouvrants_Toolbar As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_bascullantextg")
    Dim PivotantItem_Ouvrants_Toolbar As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_pivotant")
    Dim CoulissantDItem_Ouvrants_Toolbar As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_coulissantd")
    Dim CoulissantGItem_Ouvrants_Toolbar As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_coulissantg")
    Dim GuillotineDItem_Ouvrants_Toolbar As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_guillotineh")
    Dim GuillotineGItem_Ouvrants_Toolbar As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_guillotineb")
    Dim Portes_Toolbar As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("Portes")
    Dim PorteDItem_Portes_Toolbar As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_porte1")
    Dim PorteCItem_Portes_Toolbar As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_porte2")
    Dim PorteGItem_Portes_Toolbar As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_porte3")
    Dim PorteDGItem_Portes_Toolbar As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_porte4")
    Dim PorteBasDItem_Portes_Toolbar As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_porte5")
    Dim PorteBasGItem_Portes_Toolbar As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_porte6")
    Dim PorteGdGItem_Portes_Toolbar As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_porte7")
    Dim PorteGdCItem_Portes_Toolbar As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_porte8")
    Dim PorteGddItem_Portes_Toolbar As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_porte9")
    Dim Coulissants_Toolbar As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("Coulissants")
    Dim Coulissant1Item_Coulissants_Toolbar As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_coulissant1")
    Dim Coulissant2Item_Coulissants_Toolbar As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_coulissant2")
    Dim Coulissant3Item_Coulissants_Toolbar As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_coulissant3")
    Dim Coulissant4Item_Coulissants_Toolbar As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_coulissant4")
    Dim Coulissant5Item_Coulissants_Toolbar As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_coulissant5")
    Dim Coulissant6Item_Coulissants_Toolbar As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_coulissant6")
    Dim Coulissant7Item_Coulissants_Toolbar As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_coulissant7")
    Dim Coulissant8Item_Coulissants_Toolbar As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_coulissant8")
    Dim Coulissant9Item_Coulissants_Toolbar As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_coulissant9")
    Dim Coulissant10Item_Coulissants_Toolbar As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_coulissant10")
    Dim Coulissant11Item_Coulissants_Toolbar As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_coulissant11")
    Dim OuvrantFixeItem_Coulissants_Toolbar As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_ouvrantfixe")
    Dim Dessin_Toolbar As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("Dessin")
    Dim Frappe_Dessin_Toolbar As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_frappe")
    Dim Portes_Dessin_Toolbar As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_portes")
    Dim Coulissants_Dessin_Toolbar As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_coulissants")
    Dim Ptbois_Dessin_Toolbar As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_ptbois")
    Dim Ptboistous_Dessin_Toolbar As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_ptboistous")
    Dim Ptboissup_Dessin_Toolbar As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_ptboissup")
    Dim Planchettes_Dessin_Toolbar As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_planchettes")
    Dim Planchettessup_Dessin_Toolbar As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_planchettessup")
    Dim Perso_Dessin_Toolbar As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_perso")
    Dim Persosup_Dessin_Toolbar As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_persosup")
    Dim Cintre_Dessin_Toolbar As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_fxcintre")
    Dim Cintresup_Dessin_Toolbar As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_fxcintresup")
    Dim Voletg_Dessin_Toolbar As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_voletg")
    Dim Voletd_Dessin_Toolbar As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_voletd")
    Dim Voletsup_Dessin_Toolbar As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_voletsup")
    Dim FichierItem_Ptb_Dessin10 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("id_fichier")
    Dim NouveauItem_Ptb_Dessin As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_nouveau")
    Dim OuvrirItem_Ptb_Dessin As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_ouvrir")
    Dim SauverItem_Ptb_Dessin As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_sauver")
    Dim SauverSousItem2_Ptb_Dessin As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_sauversous")
    Dim SupprimerItem_Ptb_Dessin As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_supprimer")
    Dim FermerItem_Ptb_Dessin As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_fermer")
    Dim EditionItem_Ptb_Dessin As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("id_edition")
    Dim AnnulerItem_Ptb_Dessin As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_annuler")
    Dim AnnulerPrioritesItem_Ptb_Dessin As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_annulerpriorites")
    Dim OptionsItem_Ptb_Dessin As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("id_options")
    Dim TousVoirItem_Ptb_Dessin As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("id_vueint/ext", "")
    Dim DormantItem_Ptb_Dessin As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("id_dormant", "")
    Dim BattementItem_Ptb_Dessin As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("id_battement", "")
    Dim AideItem_Ptb_Dessin As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("id_*?")
    Dim ArideItem As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_aide")
    Dim PopupMenuTool As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("id_popup")
    Dim ButtonTool1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_ptbois")
    Dim ButtonTool2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_ptboissup")
    Dim ButtonTool3 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_planchettes")
    Dim ButtonTool4 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_planchettessup")
    Dim ButtonTool5 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_perso")
    Dim ButtonTool6 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_persosup")
    Dim ButtonTool7 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_fxcintre")
    Dim ButtonTool8 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_fxcintresup")
    Dim ButtonTool14 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_rien")
    Dim ButtonTool9 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_voletg")
    Dim ButtonTool10 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_voletd")
    Dim ButtonTool11 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_voletsup")
    Dim ToolBase1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_nouveau")
    Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Dim ToolBase2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_ouvrir")
    Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Dim ToolBase3 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_sauver")
    Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Dim ToolBase4 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_sauversous")
    Dim ToolBase5 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_supprimer")
    Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Dim ToolBase6 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_fermer")
    Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Dim ToolBase7 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_annuler")
    Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Dim ToolBase8 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_annulerpriorites")
    Dim ToolBase9 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_aide")
    Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Dim ToolBase10 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_coulissants")
    Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Dim ToolBase11 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_frappe")
    Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Dim ToolBase12 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_fxcintre")
    Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Dim ToolBase13 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_fxcintresup")
    Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Dim ToolBase14 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_perso")
    Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Dim ToolBase15 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_persosup")
    Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Dim ToolBase16 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_planchettes")
    Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Dim ToolBase17 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_planchettessup")
    Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Dim ToolBase18 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_portes")
    Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Dim ToolBase19 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_ptbois")
    Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Dim ToolBase20 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_ptboissup")
    Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Dim ToolBase21 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_ptboistous")
    Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Dim ToolBase22 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_voletd")
    Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Dim ToolBase23 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_voletg")
    Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Dim ToolBase24 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_voletsup")
    Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Dim ToolBase25 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_rien")
    Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Dim ToolBase26 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_cintreb")
    Dim Appearance33 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Dim ToolBase27 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_cintreh")
    Dim Appearance34 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Dim ToolBase28 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_effacer")
    Dim Appearance35 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Dim ToolBase29 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_lier")
    Dim Appearance36 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Dim ToolBase30 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_reinitialiser")
    Dim ToolBase31 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_terminer")
    Dim ToolBase32 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_trapezed")
    Dim Appearance37 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Dim ToolBase33 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_trapezeg")
    Dim Appearance38 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Dim ToolBase34 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_traverses")
    Dim Appearance39 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Dim ToolBase35 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_traversessupprimer")
    Dim Appearance40 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Dim ToolBase36 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_triangled")
    Dim Appearance41 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Dim ToolBase37 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_triangleg")
    Dim Appearance42 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Dim ToolBase38 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_bascullantd")
    Dim Appearance43 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Dim ToolBase39 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_bascullantextd")
    Dim Appearance44 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Dim ToolBase40 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_bascullantextg")
    Dim Appearance45 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Dim ToolBase41 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_bascullantg")
    Dim Appearance46 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Dim ToolBase42 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_coulissantd")
    Dim Appearance47 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Dim ToolBase43 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_coulissantg")
    Dim Appearance48 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Dim ToolBase44 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_fauxcintre")
    Dim Appearance49 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Dim ToolBase45 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_fixe")
    Dim Appearance50 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Dim ToolBase46 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_ob1d")
    Dim Appearance51 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Dim ToolBase47 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_ob1g")
    Dim Appearance52 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Dim ToolBase48 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_of1d")
    Dim Appearance53 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Dim ToolBase49 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_of1g")
    Dim Appearance54 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Dim ToolBase50 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_of2")
    Dim Appearance55 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Dim ToolBase51 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_of2d")
    Dim Appearance56 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Dim ToolBase52 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_of2ext")
    Dim Appearance57 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Dim ToolBase53 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_of2g")
    Dim Appearance58 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Dim ToolBase54 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_oscillo")
    Dim Appearance59 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Dim ToolBase55 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_oscillo2")
    Dim Appearance60 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Dim ToolBase56 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_ouvrantfixe")
    Dim Appearance61 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Dim ToolBase57 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_pivotant")
    Dim Appearance62 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Dim ToolBase58 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_porte1")
    Dim Appearance63 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Dim ToolBase59 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_porte2")
    Dim Appearance64 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Dim ToolBase60 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_porte3")
    Dim Appearance65 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Dim ToolBase61 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_porte4")
    Dim Appearance66 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Dim ToolBase62 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_porte5")
    Dim Appearance67 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Dim ToolBase63 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_porte6")
    Dim Appearance68 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Dim ToolBase64 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_porte7")
    Dim Appearance69 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Dim ToolBase65 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_porte8")
    Dim Appearance70 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Dim ToolBase66 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_porte9")
    Dim Appearance71 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Dim ToolBase67 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_coulissant1")
    Dim Appearance72 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Dim ToolBase68 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_coulissant2")
    Dim Appearance73 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Dim ToolBase69 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_coulissant3")
    Dim Appearance74 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Dim ToolBase70 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_coulissant4")
    Dim Appearance75 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Dim ToolBase71 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_coulissant5")
    Dim Appearance76 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Dim ToolBase72 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_coulissant6")
    Dim Appearance77 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Dim ToolBase73 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_coulissant7")
    Dim Appearance78 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Dim ToolBase74 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_coulissant8")
    Dim Appearance79 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Dim ToolBase75 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_coulissant9")
    Dim Appearance80 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Dim ToolBase76 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_coulissant10")
    Dim Appearance81 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Dim ToolBase77 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_coulissant11")
    Dim Appearance82 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Dim ToolBase78 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("id_battement", "")
    Dim Appearance83 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Dim ToolBase79 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("id_dormant", "")
    Dim Appearance84 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Dim ToolBase80 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("id_vueint/ext", "")
    Dim Appearance85 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Dim ToolBase81 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_guillotineh")
    Dim Appearance86 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Dim ToolBase82 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_guillotineb")
    Dim Appearance87 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Dim UltraStatusPanel1 As Infragistics.Win.UltraWinStatusBar.UltraStatusPanel = New Infragistics.Win.UltraWinStatusBar.UltraStatusPanel
    Dim Appearance88 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmMajDessin))
    Me._FrmMajDessin_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Me.Utb = New Infragistics.Win.UltraWinToolbars.UltraToolbarsManager(Me.components)
    Me.Iml = New System.Windows.Forms.ImageList(Me.components)
    Me._FrmMajDessin_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Me._FrmMajDessin_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Me._FrmMajDessin_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Me.Usb = New Infragistics.Win.UltraWinStatusBar.UltraStatusBar
    Me.GrpPlanchettes = New Infragistics.Win.Misc.UltraGroupBox
    Me.ScrPlanchettesAng = New Infragistics.Win.UltraWinScrollBar.UltraScrollBar
    Me.ChkPanneau = New System.Windows.Forms.CheckBox
    Me.ScrPlanchettesPos = New Infragistics.Win.UltraWinScrollBar.UltraScrollBar
    Me.BtnOkPlanchettes = New Infragistics.Win.Misc.UltraButton
    Me.LblAngle = New Infragistics.Win.Misc.UltraLabel
    Me.LblPosition = New Infragistics.Win.Misc.UltraLabel
    Me.GrpCroisillons = New Infragistics.Win.Misc.UltraGroupBox
    Me.BtnOKBois = New Infragistics.Win.Misc.UltraButton
    Me.TxtN4 = New System.Windows.Forms.NumericUpDown
    Me.LblEp = New Infragistics.Win.Misc.UltraLabel
    Me.TxtN3 = New System.Windows.Forms.NumericUpDown
    Me.LblHor = New Infragistics.Win.Misc.UltraLabel
    Me.TxtN2 = New System.Windows.Forms.NumericUpDown
    Me.LblVer = New Infragistics.Win.Misc.UltraLabel
    Me.FgFilants = New C1.Win.C1FlexGrid.C1FlexGrid
    Me.Ofd = New System.Windows.Forms.OpenFileDialog
    Me.PnlGbl = New System.Windows.Forms.Panel
    Me.ImgDesPerso = New System.Windows.Forms.PictureBox
    Me.TxtHauteur = New System.Windows.Forms.TextBox
    Me.TxtLargeur = New System.Windows.Forms.TextBox
    Me.PicSauveDessin = New System.Windows.Forms.PictureBox
    Me.PicElement = New System.Windows.Forms.PictureBox
    Me.PicDessin = New System.Windows.Forms.PictureBox
    CType(Me.Utb, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.Usb, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.GrpPlanchettes, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.GrpPlanchettes.SuspendLayout()
    CType(Me.ScrPlanchettesAng, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.ScrPlanchettesPos, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.GrpCroisillons, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.GrpCroisillons.SuspendLayout()
    CType(Me.TxtN4, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.TxtN3, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.TxtN2, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.FgFilants, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.PnlGbl.SuspendLayout()
    CType(Me.ImgDesPerso, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.PicSauveDessin, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.PicElement, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.PicDessin, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.SuspendLayout()
    '
    '_FrmMajDessin_Toolbars_Dock_Area_Left
    '
    Me._FrmMajDessin_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
    Me._FrmMajDessin_Toolbars_Dock_Area_Left.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
    Me._FrmMajDessin_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
    Me._FrmMajDessin_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
    Me._FrmMajDessin_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 238)
    Me._FrmMajDessin_Toolbars_Dock_Area_Left.Name = "_FrmMajDessin_Toolbars_Dock_Area_Left"
    Me._FrmMajDessin_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(0, 101)
    Me._FrmMajDessin_Toolbars_Dock_Area_Left.ToolbarsManager = Me.Utb
    '
    'Utb
    '
    Me.Utb.DesignerFlags = 0
    Me.Utb.DockWithinContainer = Me
    Me.Utb.DockWithinContainerBaseType = GetType(System.Windows.Forms.Form)
    Me.Utb.ImageListSmall = Me.Iml
    Me.Utb.ImageSizeSmall = New System.Drawing.Size(24, 24)
    Me.Utb.LockToolbars = True
    Me.Utb.MenuAnimationStyle = Infragistics.Win.UltraWinToolbars.MenuAnimationStyle.Random
    Me.Utb.RuntimeCustomizationOptions = Infragistics.Win.UltraWinToolbars.RuntimeCustomizationOptions.None
    Me.Utb.SettingsKey = "FrmMajDessin.Utb"
    Me.Utb.ShowFullMenusDelay = 500
    Me.Utb.ShowShortcutsInToolTips = True
    Me.Utb.Style = Infragistics.Win.UltraWinToolbars.ToolbarStyle.Office2007
    Menu_Toolbar.DockedColumn = 0
    Menu_Toolbar.DockedRow = 0
    Menu_Toolbar.IsMainMenuBar = True
    Menu_Toolbar.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {FileItem_Menu, EditItem_Menu, ViewItem_Menu, HelpItem_Menu, PopupMenuTool1})
    Menu_Toolbar.Text = "Menu"
    Main_Toolbar.DockedColumn = 0
    Main_Toolbar.DockedRow = 1
    TousVoir_Main_Toolbary.InstanceProps.IsFirstInGroup = True
    Main_Toolbar.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {NewItem_Main_Toolbar, OpenItem_Main_Toolbar, SaveItem_Main_Toolbar, DeleteItem_Main_Toolbar, TousVoir_Main_Toolbary, Dormant_Main_Toolbary, Battement_Main_Toolbary})
    Main_Toolbar.Text = "Toolbar"
    Geometrie_Toolbar.DockedColumn = 0
    Geometrie_Toolbar.DockedRow = 2
    Trapezeg_Geometrie_Toolbar.InstanceProps.IsFirstInGroup = True
    Lier_Geometrie_Toolbar.InstanceProps.IsFirstInGroup = True
    Terminer_Geometrie_Toolbar.InstanceProps.IsFirstInGroup = True
    Geometrie_Toolbar.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {Reinit_Geometrie_Toolbar, Trapezeg_Geometrie_Toolbar, Trapezed_Geometrie_Toolbar, Triangleg_Geometrie_Toolbar, Triangled_Geometrie_Toolbar, Cintreh_Geometrie_Toolbar, Cintreb_Geometrie_Toolbar, Lier_Geometrie_Toolbar, Effacer_Geometrie_Toolbar, Traverses_Geometrie_Toolbar, Traversessuppr_Geometrie_Toolbar, Terminer_Geometrie_Toolbar})
    Geometrie_Toolbar.Text = "Geometrie"
    Ouvrants_Toolbar.DockedColumn = 0
    Ouvrants_Toolbar.DockedRow = 3
    FixeItem_Ouvrants_Toolbar.InstanceProps.IsFirstInGroup = True
    Ouvrants_Toolbar.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool30, FixeItem_Ouvrants_Toolbar, FauxcintreItem_Ouvrants_Toolbar, OuvrantfixeItem_Ouvrants_Toolbar, FouvrantDItem_Ouvrants_Toolbar, FouvrantGItem_Ouvrants_Toolbar, OuvrantBascDItem_Ouvrants_Toolbar, OuvrantBascGItem_Ouvrants_Toolbar, FouvrantDGItem_Ouvrants_Toolbar, FouvrantDItem2_Ouvrants_Toolbar, FouvrantGItem2_Ouvrants_Toolbar, FouvrantDGExtItem2_Ouvrants_Toolbar, OscilloItem_Ouvrants_Toolbar, Oscillo2Item_Ouvrants_Toolbar, BascullantDItem_Ouvrants_Toolbar, BascullantGItem_Ouvrants_Toolbar, BascullantExtDItem_Ouvrants_Toolbar, BascullantExtGItem_Ouvrants_Toolbar, PivotantItem_Ouvrants_Toolbar, CoulissantDItem_Ouvrants_Toolbar, CoulissantGItem_Ouvrants_Toolbar, GuillotineDItem_Ouvrants_Toolbar, GuillotineGItem_Ouvrants_Toolbar})
    Ouvrants_Toolbar.Text = "Ouvrants"
    Portes_Toolbar.DockedColumn = 0
    Portes_Toolbar.DockedRow = 4
    Portes_Toolbar.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {PorteDItem_Portes_Toolbar, PorteCItem_Portes_Toolbar, PorteGItem_Portes_Toolbar, PorteDGItem_Portes_Toolbar, PorteBasDItem_Portes_Toolbar, PorteBasGItem_Portes_Toolbar, PorteGdGItem_Portes_Toolbar, PorteGdCItem_Portes_Toolbar, PorteGddItem_Portes_Toolbar})
    Portes_Toolbar.Text = "Portes"
    Coulissants_Toolbar.DockedColumn = 0
    Coulissants_Toolbar.DockedRow = 5
    Coulissants_Toolbar.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {Coulissant1Item_Coulissants_Toolbar, Coulissant2Item_Coulissants_Toolbar, Coulissant3Item_Coulissants_Toolbar, Coulissant4Item_Coulissants_Toolbar, Coulissant5Item_Coulissants_Toolbar, Coulissant6Item_Coulissants_Toolbar, Coulissant7Item_Coulissants_Toolbar, Coulissant8Item_Coulissants_Toolbar, Coulissant9Item_Coulissants_Toolbar, Coulissant10Item_Coulissants_Toolbar, Coulissant11Item_Coulissants_Toolbar, OuvrantFixeItem_Coulissants_Toolbar})
    Coulissants_Toolbar.Text = "Coulissants"
    Dessin_Toolbar.DockedColumn = 0
    Dessin_Toolbar.DockedRow = 6
    Ptbois_Dessin_Toolbar.InstanceProps.IsFirstInGroup = True
    Dessin_Toolbar.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {Frappe_Dessin_Toolbar, Portes_Dessin_Toolbar, Coulissants_Dessin_Toolbar, Ptbois_Dessin_Toolbar, Ptboistous_Dessin_Toolbar, Ptboissup_Dessin_Toolbar, Planchettes_Dessin_Toolbar, Planchettessup_Dessin_Toolbar, Perso_Dessin_Toolbar, Persosup_Dessin_Toolbar, Cintre_Dessin_Toolbar, Cintresup_Dessin_Toolbar, Voletg_Dessin_Toolbar, Voletd_Dessin_Toolbar, Voletsup_Dessin_Toolbar})
    Dessin_Toolbar.Text = "Dessin"
    Me.Utb.Toolbars.AddRange(New Infragistics.Win.UltraWinToolbars.UltraToolbar() {Menu_Toolbar, Main_Toolbar, Geometrie_Toolbar, Ouvrants_Toolbar, Portes_Toolbar, Coulissants_Toolbar, Dessin_Toolbar})
    Me.Utb.ToolbarSettings.AllowCustomize = Infragistics.Win.DefaultableBoolean.[False]
    Me.Utb.ToolbarSettings.AllowDockBottom = Infragistics.Win.DefaultableBoolean.[False]
    Me.Utb.ToolbarSettings.AllowDockLeft = Infragistics.Win.DefaultableBoolean.[False]
    Me.Utb.ToolbarSettings.AllowDockRight = Infragistics.Win.DefaultableBoolean.[False]
    Me.Utb.ToolbarSettings.AllowDockTop = Infragistics.Win.DefaultableBoolean.[True]
    Me.Utb.ToolbarSettings.AllowFloating = Infragistics.Win.DefaultableBoolean.[False]
    Me.Utb.ToolbarSettings.AllowHiding = Infragistics.Win.DefaultableBoolean.[False]
    Me.Utb.ToolbarSettings.FillEntireRow = Infragistics.Win.DefaultableBoolean.[True]
    Me.Utb.ToolbarSettings.GrabHandleStyle = Infragistics.Win.UltraWinToolbars.GrabHandleStyle.None
    FichierItem_Ptb_Dessin10.SharedPropsInternal.Caption = "Fichier"
    FermerItem_Ptb_Dessin.InstanceProps.IsFirstInGroup = True
    FichierItem_Ptb_Dessin10.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {NouveauItem_Ptb_Dessin, OuvrirItem_Ptb_Dessin, SauverItem_Ptb_Dessin, SauverSousItem2_Ptb_Dessin, SupprimerItem_Ptb_Dessin, FermerItem_Ptb_Dessin})
    EditionItem_Ptb_Dessin.SharedPropsInternal.Caption = "Edition"
    EditionItem_Ptb_Dessin.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {AnnulerItem_Ptb_Dessin, AnnulerPrioritesItem_Ptb_Dessin})
    OptionsItem_Ptb_Dessin.SharedPropsInternal.Caption = "Options"
    OptionsItem_Ptb_Dessin.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {TousVoirItem_Ptb_Dessin, DormantItem_Ptb_Dessin, BattementItem_Ptb_Dessin})
    AideItem_Ptb_Dessin.SharedPropsInternal.Caption = "*?"
    AideItem_Ptb_Dessin.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ArideItem})
    PopupMenuTool.SharedPropsInternal.Caption = "*Popup"
    PopupMenuTool.SharedPropsInternal.Visible = False
    ButtonTool7.InstanceProps.IsFirstInGroup = True
    ButtonTool14.InstanceProps.IsFirstInGroup = True
    ButtonTool9.InstanceProps.IsFirstInGroup = True
    PopupMenuTool.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool1, ButtonTool2, ButtonTool3, ButtonTool4, ButtonTool5, ButtonTool6, ButtonTool7, ButtonTool8, ButtonTool14, ButtonTool9, ButtonTool10, ButtonTool11})
    Appearance10.Image = CType(resources.GetObject("Appearance10.Image"), Object)
    ToolBase1.SharedPropsInternal.AppearancesSmall.Appearance = Appearance10
    ToolBase1.SharedPropsInternal.Caption = "Nouveau"
    ToolBase1.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.CtrlN
    Appearance11.Image = CType(resources.GetObject("Appearance11.Image"), Object)
    ToolBase2.SharedPropsInternal.AppearancesSmall.Appearance = Appearance11
    ToolBase2.SharedPropsInternal.Caption = "Ouvrir"
    ToolBase2.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.CtrlO
    Appearance12.Image = CType(resources.GetObject("Appearance12.Image"), Object)
    ToolBase3.SharedPropsInternal.AppearancesSmall.Appearance = Appearance12
    ToolBase3.SharedPropsInternal.Caption = "Enregistrer"
    ToolBase3.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.CtrlS
    ToolBase4.SharedPropsInternal.Caption = "Enregistrer sous"
    Appearance13.Image = CType(resources.GetObject("Appearance13.Image"), Object)
    ToolBase5.SharedPropsInternal.AppearancesSmall.Appearance = Appearance13
    ToolBase5.SharedPropsInternal.Caption = "Supprimer"
    ToolBase5.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.Del
    Appearance14.Image = "Close Button.ico"
    ToolBase6.SharedPropsInternal.AppearancesSmall.Appearance = Appearance14
    ToolBase6.SharedPropsInternal.Caption = "Fermer"
    ToolBase6.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.AltF4
    Appearance15.Image = "Undo.ico"
    ToolBase7.SharedPropsInternal.AppearancesSmall.Appearance = Appearance15
    ToolBase7.SharedPropsInternal.Caption = "Annuler"
    ToolBase7.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.CtrlZ
    ToolBase7.SharedPropsInternal.Visible = False
    ToolBase8.SharedPropsInternal.Caption = "Annuler Priorites"
    Appearance16.Image = "Help-2.ico"
    ToolBase9.SharedPropsInternal.AppearancesSmall.Appearance = Appearance16
    ToolBase9.SharedPropsInternal.Caption = "Aide"
    ToolBase9.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.F1
    Appearance17.Image = CType(resources.GetObject("Appearance17.Image"), Object)
    ToolBase10.SharedPropsInternal.AppearancesSmall.Appearance = Appearance17
    ToolBase10.SharedPropsInternal.Caption = "Coulissants"
    Appearance18.Image = CType(resources.GetObject("Appearance18.Image"), Object)
    ToolBase11.SharedPropsInternal.AppearancesSmall.Appearance = Appearance18
    ToolBase11.SharedPropsInternal.Caption = "Frappe"
    Appearance19.Image = CType(resources.GetObject("Appearance19.Image"), Object)
    ToolBase12.SharedPropsInternal.AppearancesSmall.Appearance = Appearance19
    ToolBase12.SharedPropsInternal.Caption = "FauxCintre"
    Appearance20.Image = CType(resources.GetObject("Appearance20.Image"), Object)
    ToolBase13.SharedPropsInternal.AppearancesSmall.Appearance = Appearance20
    ToolBase13.SharedPropsInternal.Caption = "FxCintreSup"
    Appearance21.Image = CType(resources.GetObject("Appearance21.Image"), Object)
    ToolBase14.SharedPropsInternal.AppearancesSmall.Appearance = Appearance21
    ToolBase14.SharedPropsInternal.Caption = "Perso"
    Appearance22.Image = CType(resources.GetObject("Appearance22.Image"), Object)
    ToolBase15.SharedPropsInternal.AppearancesSmall.Appearance = Appearance22
    ToolBase15.SharedPropsInternal.Caption = "PersoSup"
    Appearance23.Image = CType(resources.GetObject("Appearance23.Image"), Object)
    ToolBase16.SharedPropsInternal.AppearancesSmall.Appearance = Appearance23
    ToolBase16.SharedPropsInternal.Caption = "Planchettes"
    Appearance24.Image = CType(resources.GetObject("Appearance24.Image"), Object)
    ToolBase17.SharedPropsInternal.AppearancesSmall.Appearance = Appearance24
    ToolBase17.SharedPropsInternal.Caption = "PlanchettesSup"
    Appearance25.Image = CType(resources.GetObject("Appearance25.Image"), Object)
    ToolBase18.SharedPropsInternal.AppearancesSmall.Appearance = Appearance25
    ToolBase18.SharedPropsInternal.Caption = "Portes"
    Appearance26.Image = CType(resources.GetObject("Appearance26.Image"), Object)
    ToolBase19.SharedPropsInternal.AppearancesSmall.Appearance = Appearance26
    ToolBase19.SharedPropsInternal.Caption = "PtBois"
    Appearance27.Image = CType(resources.GetObject("Appearance27.Image"), Object)
    ToolBase20.SharedPropsInternal.AppearancesSmall.Appearance = Appearance27
    ToolBase20.SharedPropsInternal.Caption = "PtBoisSup"
    Appearance28.Image = CType(resources.GetObject("Appearance28.Image"), Object)
    ToolBase21.SharedPropsInternal.AppearancesSmall.Appearance = Appearance28
    ToolBase21.SharedPropsInternal.Caption = "PtBoisTous"
    Appearance29.Image = CType(resources.GetObject("Appearance29.Image"), Object)
    ToolBase22.SharedPropsInternal.AppearancesSmall.Appearance = Appearance29
    ToolBase22.SharedPropsInternal.Caption = "VoletD"
    Appearance30.Image = CType(resources.GetObject("Appearance30.Image"), Object)
    ToolBase23.SharedPropsInternal.AppearancesSmall.Appearance = Appearance30
    ToolBase23.SharedPropsInternal.Caption = "VoletG"
    Appearance31.Image = CType(resources.GetObject("Appearance31.Image"), Object)
    ToolBase24.SharedPropsInternal.AppearancesSmall.Appearance = Appearance31
    ToolBase24.SharedPropsInternal.Caption = "VoletSup"
    Appearance32.Image = CType(resources.GetObject("Appearance32.Image"), Object)
    ToolBase25.SharedPropsInternal.AppearancesSmall.Appearance = Appearance32
    ToolBase25.SharedPropsInternal.Caption = "Rien"
    Appearance33.Image = CType(resources.GetObject("Appearance33.Image"), Object)
    ToolBase26.SharedPropsInternal.AppearancesSmall.Appearance = Appearance33
    ToolBase26.SharedPropsInternal.Caption = "CintreB"
    Appearance34.Image = CType(resources.GetObject("Appearance34.Image"), Object)
    ToolBase27.SharedPropsInternal.AppearancesSmall.Appearance = Appearance34
    ToolBase27.SharedPropsInternal.Caption = "CintreH"
    Appearance35.Image = CType(resources.GetObject("Appearance35.Image"), Object)
    ToolBase28.SharedPropsInternal.AppearancesSmall.Appearance = Appearance35
    ToolBase28.SharedPropsInternal.Caption = "Effacer"
    Appearance36.Image = CType(resources.GetObject("Appearance36.Image"), Object)
    ToolBase29.SharedPropsInternal.AppearancesSmall.Appearance = Appearance36
    ToolBase29.SharedPropsInternal.Caption = "Lier"
    ToolBase30.SharedPropsInternal.Caption = "Reinitialiser"
    ToolBase30.SharedPropsInternal.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageOnlyInMenus
    ToolBase31.SharedPropsInternal.Caption = "Terminer"
    ToolBase31.SharedPropsInternal.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageOnlyInMenus
    Appearance37.Image = CType(resources.GetObject("Appearance37.Image"), Object)
    ToolBase32.SharedPropsInternal.AppearancesSmall.Appearance = Appearance37
    ToolBase32.SharedPropsInternal.Caption = "TrapezeD"
    Appearance38.Image = CType(resources.GetObject("Appearance38.Image"), Object)
    ToolBase33.SharedPropsInternal.AppearancesSmall.Appearance = Appearance38
    ToolBase33.SharedPropsInternal.Caption = "TrapezeG"
    Appearance39.Image = CType(resources.GetObject("Appearance39.Image"), Object)
    ToolBase34.SharedPropsInternal.AppearancesSmall.Appearance = Appearance39
    ToolBase34.SharedPropsInternal.Caption = "Traverses"
    Appearance40.Image = CType(resources.GetObject("Appearance40.Image"), Object)
    ToolBase35.SharedPropsInternal.AppearancesSmall.Appearance = Appearance40
    ToolBase35.SharedPropsInternal.Caption = "TraversesSupprimer"
    Appearance41.Image = CType(resources.GetObject("Appearance41.Image"), Object)
    ToolBase36.SharedPropsInternal.AppearancesSmall.Appearance = Appearance41
    ToolBase36.SharedPropsInternal.Caption = "TriangleD"
    Appearance42.Image = CType(resources.GetObject("Appearance42.Image"), Object)
    ToolBase37.SharedPropsInternal.AppearancesSmall.Appearance = Appearance42
    ToolBase37.SharedPropsInternal.Caption = "TriangleG"
    Appearance43.Image = CType(resources.GetObject("Appearance43.Image"), Object)
    ToolBase38.SharedPropsInternal.AppearancesSmall.Appearance = Appearance43
    ToolBase38.SharedPropsInternal.Caption = "BascullantD"
    Appearance44.Image = CType(resources.GetObject("Appearance44.Image"), Object)
    ToolBase39.SharedPropsInternal.AppearancesSmall.Appearance = Appearance44
    ToolBase39.SharedPropsInternal.Caption = "BascullantExtD"
    Appearance45.Image = CType(resources.GetObject("Appearance45.Image"), Object)
    ToolBase40.SharedPropsInternal.AppearancesSmall.Appearance = Appearance45
    ToolBase40.SharedPropsInternal.Caption = "BascullantExtG"
    Appearance46.Image = CType(resources.GetObject("Appearance46.Image"), Object)
    ToolBase41.SharedPropsInternal.AppearancesSmall.Appearance = Appearance46
    ToolBase41.SharedPropsInternal.Caption = "BascullantG"
    Appearance47.Image = CType(resources.GetObject("Appearance47.Image"), Object)
    ToolBase42.SharedPropsInternal.AppearancesSmall.Appearance = Appearance47
    ToolBase42.SharedPropsInternal.Caption = "CoulissantD"
    Appearance48.Image = CType(resources.GetObject("Appearance48.Image"), Object)
    ToolBase43.SharedPropsInternal.AppearancesSmall.Appearance = Appearance48
    ToolBase43.SharedPropsInternal.Caption = "CoulissantG"
    Appearance49.Image = CType(resources.GetObject("Appearance49.Image"), Object)
    ToolBase44.SharedPropsInternal.AppearancesSmall.Appearance = Appearance49
    ToolBase44.SharedPropsInternal.Caption = "FauxCintre"
    Appearance50.Image = CType(resources.GetObject("Appearance50.Image"), Object)
    ToolBase45.SharedPropsInternal.AppearancesSmall.Appearance = Appearance50
    ToolBase45.SharedPropsInternal.Caption = "Fixe"
    Appearance51.Image = CType(resources.GetObject("Appearance51.Image"), Object)
    ToolBase46.SharedPropsInternal.AppearancesSmall.Appearance = Appearance51
    ToolBase46.SharedPropsInternal.Caption = "OB1D"
    Appearance52.Image = CType(resources.GetObject("Appearance52.Image"), Object)
    ToolBase47.SharedPropsInternal.AppearancesSmall.Appearance = Appearance52
    ToolBase47.SharedPropsInternal.Caption = "OB1G"
    Appearance53.Image = CType(resources.GetObject("Appearance53.Image"), Object)
    ToolBase48.SharedPropsInternal.AppearancesSmall.Appearance = Appearance53
    ToolBase48.SharedPropsInternal.Caption = "OF1D"
    Appearance54.Image = CType(resources.GetObject("Appearance54.Image"), Object)
    ToolBase49.SharedPropsInternal.AppearancesSmall.Appearance = Appearance54
    ToolBase49.SharedPropsInternal.Caption = "OF1G"
    Appearance55.Image = CType(resources.GetObject("Appearance55.Image"), Object)
    ToolBase50.SharedPropsInternal.AppearancesSmall.Appearance = Appearance55
    ToolBase50.SharedPropsInternal.Caption = "OF2"
    Appearance56.Image = CType(resources.GetObject("Appearance56.Image"), Object)
    ToolBase51.SharedPropsInternal.AppearancesSmall.Appearance = Appearance56
    ToolBase51.SharedPropsInternal.Caption = "OF2D"
    Appearance57.Image = CType(resources.GetObject("Appearance57.Image"), Object)
    ToolBase52.SharedPropsInternal.AppearancesSmall.Appearance = Appearance57
    ToolBase52.SharedPropsInternal.Caption = "OF2Ext"
    Appearance58.Image = CType(resources.GetObject("Appearance58.Image"), Object)
    ToolBase53.SharedPropsInternal.AppearancesSmall.Appearance = Appearance58
    ToolBase53.SharedPropsInternal.Caption = "OF2G"
    Appearance59.Image = CType(resources.GetObject("Appearance59.Image"), Object)
    ToolBase54.SharedPropsInternal.AppearancesSmall.Appearance = Appearance59
    ToolBase54.SharedPropsInternal.Caption = "Oscillo"
    Appearance60.Image = CType(resources.GetObject("Appearance60.Image"), Object)
    ToolBase55.SharedPropsInternal.AppearancesSmall.Appearance = Appearance60
    ToolBase55.SharedPropsInternal.Caption = "Oscillo2"
    Appearance61.Image = CType(resources.GetObject("Appearance61.Image"), Object)
    ToolBase56.SharedPropsInternal.AppearancesSmall.Appearance = Appearance61
    ToolBase56.SharedPropsInternal.Caption = "OuvrantFixe"
    Appearance62.Image = CType(resources.GetObject("Appearance62.Image"), Object)
    ToolBase57.SharedPropsInternal.AppearancesSmall.Appearance = Appearance62
    ToolBase57.SharedPropsInternal.Caption = "Pivotant"
    Appearance63.Image = CType(resources.GetObject("Appearance63.Image"), Object)
    ToolBase58.SharedPropsInternal.AppearancesSmall.Appearance = Appearance63
    ToolBase58.SharedPropsInternal.Caption = "Porte1"
    Appearance64.Image = CType(resources.GetObject("Appearance64.Image"), Object)
    ToolBase59.SharedPropsInternal.AppearancesSmall.Appearance = Appearance64
    ToolBase59.SharedPropsInternal.Caption = "Porte2"
    Appearance65.Image = CType(resources.GetObject("Appearance65.Image"), Object)
    ToolBase60.SharedPropsInternal.AppearancesSmall.Appearance = Appearance65
    ToolBase60.SharedPropsInternal.Caption = "Porte3"
    Appearance66.Image = CType(resources.GetObject("Appearance66.Image"), Object)
    ToolBase61.SharedPropsInternal.AppearancesSmall.Appearance = Appearance66
    ToolBase61.SharedPropsInternal.Caption = "Porte4"
    Appearance67.Image = CType(resources.GetObject("Appearance67.Image"), Object)
    ToolBase62.SharedPropsInternal.AppearancesSmall.Appearance = Appearance67
    ToolBase62.SharedPropsInternal.Caption = "Porte5"
    Appearance68.Image = CType(resources.GetObject("Appearance68.Image"), Object)
    ToolBase63.SharedPropsInternal.AppearancesSmall.Appearance = Appearance68
    ToolBase63.SharedPropsInternal.Caption = "Porte6"
    Appearance69.Image = CType(resources.GetObject("Appearance69.Image"), Object)
    ToolBase64.SharedPropsInternal.AppearancesSmall.Appearance = Appearance69
    ToolBase64.SharedPropsInternal.Caption = "Porte7"
    Appearance70.Image = CType(resources.GetObject("Appearance70.Image"), Object)
    ToolBase65.SharedPropsInternal.AppearancesSmall.Appearance = Appearance70
    ToolBase65.SharedPropsInternal.Caption = "Porte8"
    Appearance71.Image = CType(resources.GetObject("Appearance71.Image"), Object)
    ToolBase66.SharedPropsInternal.AppearancesSmall.Appearance = Appearance71
    ToolBase66.SharedPropsInternal.Caption = "Porte9"
    Appearance72.Image = CType(resources.GetObject("Appearance72.Image"), Object)
    ToolBase67.SharedPropsInternal.AppearancesSmall.Appearance = Appearance72
    ToolBase67.SharedPropsInternal.Caption = "Coulissant1"
    Appearance73.Image = CType(resources.GetObject("Appearance73.Image"), Object)
    ToolBase68.SharedPropsInternal.AppearancesSmall.Appearance = Appearance73
    ToolBase68.SharedPropsInternal.Caption = "Coulissant2"
    Appearance74.Image = CType(resources.GetObject("Appearance74.Image"), Object)
    ToolBase69.SharedPropsInternal.AppearancesSmall.Appearance = Appearance74
    ToolBase69.SharedPropsInternal.Caption = "Coulissant3"
    Appearance75.Image = CType(resources.GetObject("Appearance75.Image"), Object)
    ToolBase70.SharedPropsInternal.AppearancesSmall.Appearance = Appearance75
    ToolBase70.SharedPropsInternal.Caption = "Coulissant4"
    Appearance76.Image = CType(resources.GetObject("Appearance76.Image"), Object)
    ToolBase71.SharedPropsInternal.AppearancesSmall.Appearance = Appearance76
    ToolBase71.SharedPropsInternal.Caption = "Coulissant5"
    Appearance77.Image = CType(resources.GetObject("Appearance77.Image"), Object)
    ToolBase72.SharedPropsInternal.AppearancesSmall.Appearance = Appearance77
    ToolBase72.SharedPropsInternal.Caption = "Coulissant6"
    Appearance78.Image = CType(resources.GetObject("Appearance78.Image"), Object)
    ToolBase73.SharedPropsInternal.AppearancesSmall.Appearance = Appearance78
    ToolBase73.SharedPropsInternal.Caption = "Coulissant7"
    Appearance79.Image = CType(resources.GetObject("Appearance79.Image"), Object)
    ToolBase74.SharedPropsInternal.AppearancesSmall.Appearance = Appearance79
    ToolBase74.SharedPropsInternal.Caption = "Coulissant8"
    Appearance80.Image = CType(resources.GetObject("Appearance80.Image"), Object)
    ToolBase75.SharedPropsInternal.AppearancesSmall.Appearance = Appearance80
    ToolBase75.SharedPropsInternal.Caption = "Coulissant9"
    Appearance81.Image = CType(resources.GetObject("Appearance81.Image"), Object)
    ToolBase76.SharedPropsInternal.AppearancesSmall.Appearance = Appearance81
    ToolBase76.SharedPropsInternal.Caption = "Coulissant10"
    Appearance82.Image = CType(resources.GetObject("Appearance82.Image"), Object)
    ToolBase77.SharedPropsInternal.AppearancesSmall.Appearance = Appearance82
    ToolBase77.SharedPropsInternal.Caption = "Coulissant11"
    Appearance83.Image = CType(resources.GetObject("Appearance83.Image"), Object)
    ToolBase78.SharedPropsInternal.AppearancesSmall.Appearance = Appearance83
    ToolBase78.SharedPropsInternal.Caption = "Battement"
    Appearance84.Image = CType(resources.GetObject("Appearance84.Image"), Object)
    ToolBase79.SharedPropsInternal.AppearancesSmall.Appearance = Appearance84
    ToolBase79.SharedPropsInternal.Caption = "Dormant Visible/Invisible"
    Appearance85.Image = CType(resources.GetObject("Appearance85.Image"), Object)
    ToolBase80.SharedPropsInternal.AppearancesSmall.Appearance = Appearance85
    ToolBase80.SharedPropsInternal.Caption = "Vue Int/Ext"
    Appearance86.Image = CType(resources.GetObject("Appearance86.Image"), Object)
    ToolBase81.SharedPropsInternal.AppearancesSmall.Appearance = Appearance86
    ToolBase81.SharedPropsInternal.Caption = "Guillotine (↑)"
    Appearance87.Image = CType(resources.GetObject("Appearance87.Image"), Object)
    ToolBase82.SharedPropsInternal.AppearancesSmall.Appearance = Appearance87
    ToolBase82.SharedPropsInternal.Caption = "Guillotine (↓)"
    Me.Utb.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {FichierItem_Ptb_Dessin10, EditionItem_Ptb_Dessin, OptionsItem_Ptb_Dessin, AideItem_Ptb_Dessin, PopupMenuTool, ToolBase1, ToolBase2, ToolBase3, ToolBase4, ToolBase5, ToolBase6, ToolBase7, ToolBase8, ToolBase9, ToolBase10, ToolBase11, ToolBase12, ToolBase13, ToolBase14, ToolBase15, ToolBase16, ToolBase17, ToolBase18, ToolBase19, ToolBase20, ToolBase21, ToolBase22, ToolBase23, ToolBase24, ToolBase25, ToolBase26, ToolBase27, ToolBase28, ToolBase29, ToolBase30, ToolBase31, ToolBase32, ToolBase33, ToolBase34, ToolBase35, ToolBase36, ToolBase37, ToolBase38, ToolBase39, ToolBase40, ToolBase41, ToolBase42, ToolBase43, ToolBase44, ToolBase45, ToolBase46, ToolBase47, ToolBase48, ToolBase49, ToolBase50, ToolBase51, ToolBase52, ToolBase53, ToolBase54, ToolBase55, ToolBase56, ToolBase57, ToolBase58, ToolBase59, ToolBase60, ToolBase61, ToolBase62, ToolBase63, ToolBase64, ToolBase65, ToolBase66, ToolBase67, ToolBase68, ToolBase69, ToolBase70, ToolBase71, ToolBase72, ToolBase73, ToolBase74, ToolBase75, ToolBase76, ToolBase77, ToolBase78, ToolBase79, ToolBase80, ToolBase81, ToolBase82})
    '
    'Iml
    '
    Me.Iml.ImageStream = CType(resources.GetObject("Iml.ImageStream"), System.Windows.Forms.ImageListStreamer)
    Me.Iml.TransparentColor = System.Drawing.Color.Transparent
    Me.Iml.Images.SetKeyName(0, "Close Button.ico")
    Me.Iml.Images.SetKeyName(1, "Delete.ico")
    Me.Iml.Images.SetKeyName(2, "New2.ico")
    Me.Iml.Images.SetKeyName(3, "Open.ico")
    Me.Iml.Images.SetKeyName(4, "Save.ico")
    Me.Iml.Images.SetKeyName(5, "Undo.ico")
    Me.Iml.Images.SetKeyName(6, "Help-2.ico")
    '
    '_FrmMajDessin_Toolbars_Dock_Area_Right
    '
    Me._FrmMajDessin_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
    Me._FrmMajDessin_Toolbars_Dock_Area_Right.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
    Me._FrmMajDessin_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
    Me._FrmMajDessin_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
    Me._FrmMajDessin_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(843, 238)
    Me._FrmMajDessin_Toolbars_Dock_Area_Right.Name = "_FrmMajDessin_Toolbars_Dock_Area_Right"
    Me._FrmMajDessin_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(0, 101)
    Me._FrmMajDessin_Toolbars_Dock_Area_Right.ToolbarsManager = Me.Utb
    '
    '_FrmMajDessin_Toolbars_Dock_Area_Top
    '
    Me._FrmMajDessin_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
    Me._FrmMajDessin_Toolbars_Dock_Area_Top.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
    Me._FrmMajDessin_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
    Me._FrmMajDessin_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
    Me._FrmMajDessin_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
    Me._FrmMajDessin_Toolbars_Dock_Area_Top.Name = "_FrmMajDessin_Toolbars_Dock_Area_Top"
    Me._FrmMajDessin_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(843, 238)
    Me._FrmMajDessin_Toolbars_Dock_Area_Top.ToolbarsManager = Me.Utb
    '
    '_FrmMajDessin_Toolbars_Dock_Area_Bottom
    '
    Me._FrmMajDessin_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
    Me._FrmMajDessin_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
    Me._FrmMajDessin_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
    Me._FrmMajDessin_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
    Me._FrmMajDessin_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 339)
    Me._FrmMajDessin_Toolbars_Dock_Area_Bottom.Name = "_FrmMajDessin_Toolbars_Dock_Area_Bottom"
    Me._FrmMajDessin_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(843, 0)
    Me._FrmMajDessin_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.Utb
    '
    'Usb
    '
    Me.Usb.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
    Me.Usb.BorderStylePanel = Infragistics.Win.UIElementBorderStyle.RaisedSoft
    Me.Usb.Location = New System.Drawing.Point(0, 339)
    Me.Usb.Name = "Usb"
    UltraStatusPanel1.Key = "id_infos"
    UltraStatusPanel1.SizingMode = Infragistics.Win.UltraWinStatusBar.PanelSizingMode.Spring
    Me.Usb.Panels.AddRange(New Infragistics.Win.UltraWinStatusBar.UltraStatusPanel() {UltraStatusPanel1})
    Me.Usb.Size = New System.Drawing.Size(843, 23)
    Me.Usb.TabIndex = 4
    Me.Usb.Text = "UltraStatusBar1"
    Me.Usb.ViewStyle = Infragistics.Win.UltraWinStatusBar.ViewStyle.Office2007
    Me.Usb.Visible = False
    '
    'GrpPlanchettes
    '
    Appearance88.BorderColor = System.Drawing.Color.Black
    Appearance88.BorderColor2 = System.Drawing.Color.Black
    Appearance88.BorderColor3DBase = System.Drawing.Color.Black
    Me.GrpPlanchettes.Appearance = Appearance88
    Me.GrpPlanchettes.CaptionAlignment = Infragistics.Win.Misc.GroupBoxCaptionAlignment.Left
    Appearance1.BorderColor = System.Drawing.Color.Black
    Appearance1.BorderColor2 = System.Drawing.Color.Black
    Me.GrpPlanchettes.ContentAreaAppearance = Appearance1
    Me.GrpPlanchettes.Controls.Add(Me.ScrPlanchettesAng)
    Me.GrpPlanchettes.Controls.Add(Me.ChkPanneau)
    Me.GrpPlanchettes.Controls.Add(Me.ScrPlanchettesPos)
    Me.GrpPlanchettes.Controls.Add(Me.BtnOkPlanchettes)
    Me.GrpPlanchettes.Controls.Add(Me.LblAngle)
    Me.GrpPlanchettes.Controls.Add(Me.LblPosition)
    Me.GrpPlanchettes.Location = New System.Drawing.Point(51, 50)
    Me.GrpPlanchettes.Name = "GrpPlanchettes"
    Me.GrpPlanchettes.Size = New System.Drawing.Size(245, 134)
    Me.GrpPlanchettes.TabIndex = 6
    Me.GrpPlanchettes.Text = "Planchettes"
    Me.GrpPlanchettes.ViewStyle = Infragistics.Win.Misc.GroupBoxViewStyle.Office2007
    Me.GrpPlanchettes.Visible = False
    '
    'ScrPlanchettesAng
    '
    Me.ScrPlanchettesAng.Location = New System.Drawing.Point(93, 75)
    Me.ScrPlanchettesAng.Name = "ScrPlanchettesAng"
    Me.ScrPlanchettesAng.NonAutoSize = New System.Drawing.Size(80, 17)
    Me.ScrPlanchettesAng.ScrollBarInfo.Enabled = True
    Me.ScrPlanchettesAng.ScrollBarInfo.Maximum = 90
    Me.ScrPlanchettesAng.ScrollBarInfo.Minimum = -90
    Me.ScrPlanchettesAng.ScrollBarInfo.SetFocusOnClick = True
    Me.ScrPlanchettesAng.Size = New System.Drawing.Size(146, 17)
    Me.ScrPlanchettesAng.TabIndex = 10
    '
    'ChkPanneau
    '
    Me.ChkPanneau.BackColor = System.Drawing.Color.Transparent
    Me.ChkPanneau.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
    Me.ChkPanneau.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.ChkPanneau.Location = New System.Drawing.Point(6, 29)
    Me.ChkPanneau.Name = "ChkPanneau"
    Me.ChkPanneau.Size = New System.Drawing.Size(100, 17)
    Me.ChkPanneau.TabIndex = 9
    Me.ChkPanneau.Text = "Panneau"
    Me.ChkPanneau.UseVisualStyleBackColor = False
    '
    'ScrPlanchettesPos
    '
    Me.ScrPlanchettesPos.Location = New System.Drawing.Point(93, 52)
    Me.ScrPlanchettesPos.Name = "ScrPlanchettesPos"
    Me.ScrPlanchettesPos.NonAutoSize = New System.Drawing.Size(80, 17)
    Me.ScrPlanchettesPos.ScrollBarInfo.Enabled = True
    Me.ScrPlanchettesPos.ScrollBarInfo.Minimum = -100
    Me.ScrPlanchettesPos.ScrollBarInfo.SetFocusOnClick = True
    Me.ScrPlanchettesPos.Size = New System.Drawing.Size(146, 17)
    Me.ScrPlanchettesPos.TabIndex = 5
    '
    'BtnOkPlanchettes
    '
    Me.BtnOkPlanchettes.ButtonStyle = Infragistics.Win.UIElementButtonStyle.VisualStudio2005Button
    Me.BtnOkPlanchettes.Location = New System.Drawing.Point(164, 105)
    Me.BtnOkPlanchettes.Name = "BtnOkPlanchettes"
    Me.BtnOkPlanchettes.Size = New System.Drawing.Size(75, 23)
    Me.BtnOkPlanchettes.TabIndex = 1
    Me.BtnOkPlanchettes.Text = "Ok"
    '
    'LblAngle
    '
    Appearance2.BackColor = System.Drawing.Color.Transparent
    Me.LblAngle.Appearance = Appearance2
    Me.LblAngle.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
    Me.LblAngle.Location = New System.Drawing.Point(6, 75)
    Me.LblAngle.Name = "LblAngle"
    Me.LblAngle.Size = New System.Drawing.Size(100, 17)
    Me.LblAngle.TabIndex = 4
    Me.LblAngle.Text = "Angle"
    '
    'LblPosition
    '
    Appearance3.BackColor = System.Drawing.Color.Transparent
    Me.LblPosition.Appearance = Appearance3
    Me.LblPosition.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
    Me.LblPosition.Location = New System.Drawing.Point(6, 52)
    Me.LblPosition.Name = "LblPosition"
    Me.LblPosition.Size = New System.Drawing.Size(100, 17)
    Me.LblPosition.TabIndex = 3
    Me.LblPosition.Text = "Position"
    '
    'GrpCroisillons
    '
    Appearance4.BorderColor = System.Drawing.Color.Black
    Appearance4.BorderColor2 = System.Drawing.Color.Black
    Appearance4.BorderColor3DBase = System.Drawing.Color.Black
    Me.GrpCroisillons.Appearance = Appearance4
    Me.GrpCroisillons.CaptionAlignment = Infragistics.Win.Misc.GroupBoxCaptionAlignment.Left
    Appearance5.BorderColor = System.Drawing.Color.Black
    Appearance5.BorderColor2 = System.Drawing.Color.Black
    Appearance5.BorderColor3DBase = System.Drawing.Color.Black
    Me.GrpCroisillons.ContentAreaAppearance = Appearance5
    Me.GrpCroisillons.Controls.Add(Me.BtnOKBois)
    Me.GrpCroisillons.Controls.Add(Me.TxtN4)
    Me.GrpCroisillons.Controls.Add(Me.LblEp)
    Me.GrpCroisillons.Controls.Add(Me.TxtN3)
    Me.GrpCroisillons.Controls.Add(Me.LblHor)
    Me.GrpCroisillons.Controls.Add(Me.TxtN2)
    Me.GrpCroisillons.Controls.Add(Me.LblVer)
    Me.GrpCroisillons.Controls.Add(Me.FgFilants)
    Me.GrpCroisillons.Location = New System.Drawing.Point(333, 27)
    Me.GrpCroisillons.Name = "GrpCroisillons"
    Me.GrpCroisillons.Size = New System.Drawing.Size(324, 157)
    Me.GrpCroisillons.TabIndex = 11
    Me.GrpCroisillons.Text = "Croisillons"
    Me.GrpCroisillons.ViewStyle = Infragistics.Win.Misc.GroupBoxViewStyle.Office2007
    Me.GrpCroisillons.Visible = False
    '
    'BtnOKBois
    '
    Me.BtnOKBois.ButtonStyle = Infragistics.Win.UIElementButtonStyle.VisualStudio2005Button
    Me.BtnOKBois.Location = New System.Drawing.Point(243, 128)
    Me.BtnOKBois.Name = "BtnOKBois"
    Me.BtnOKBois.Size = New System.Drawing.Size(75, 23)
    Me.BtnOKBois.TabIndex = 11
    Me.BtnOKBois.Text = "Ok"
    '
    'TxtN4
    '
    Me.TxtN4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.TxtN4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.TxtN4.Location = New System.Drawing.Point(44, 91)
    Me.TxtN4.Name = "TxtN4"
    Me.TxtN4.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.TxtN4.Size = New System.Drawing.Size(53, 21)
    Me.TxtN4.TabIndex = 20
    Me.TxtN4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
    '
    'LblEp
    '
    Appearance6.BackColor = System.Drawing.Color.Transparent
    Me.LblEp.Appearance = Appearance6
    Me.LblEp.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
    Me.LblEp.Location = New System.Drawing.Point(6, 91)
    Me.LblEp.Name = "LblEp"
    Me.LblEp.Size = New System.Drawing.Size(32, 21)
    Me.LblEp.TabIndex = 19
    Me.LblEp.Text = "Ep"
    '
    'TxtN3
    '
    Me.TxtN3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.TxtN3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.TxtN3.Location = New System.Drawing.Point(44, 60)
    Me.TxtN3.Maximum = New Decimal(New Integer() {20, 0, 0, 0})
    Me.TxtN3.Name = "TxtN3"
    Me.TxtN3.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.TxtN3.Size = New System.Drawing.Size(53, 21)
    Me.TxtN3.TabIndex = 18
    Me.TxtN3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
    '
    'LblHor
    '
    Appearance7.BackColor = System.Drawing.Color.Transparent
    Me.LblHor.Appearance = Appearance7
    Me.LblHor.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
    Me.LblHor.Location = New System.Drawing.Point(6, 60)
    Me.LblHor.Name = "LblHor"
    Me.LblHor.Size = New System.Drawing.Size(32, 21)
    Me.LblHor.TabIndex = 17
    Me.LblHor.Text = "Hor"
    '
    'TxtN2
    '
    Me.TxtN2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.TxtN2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.TxtN2.Location = New System.Drawing.Point(44, 29)
    Me.TxtN2.Maximum = New Decimal(New Integer() {20, 0, 0, 0})
    Me.TxtN2.Name = "TxtN2"
    Me.TxtN2.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.TxtN2.Size = New System.Drawing.Size(53, 21)
    Me.TxtN2.TabIndex = 16
    Me.TxtN2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
    '
    'LblVer
    '
    Appearance8.BackColor = System.Drawing.Color.Transparent
    Me.LblVer.Appearance = Appearance8
    Me.LblVer.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
    Me.LblVer.Location = New System.Drawing.Point(6, 29)
    Me.LblVer.Name = "LblVer"
    Me.LblVer.Size = New System.Drawing.Size(32, 21)
    Me.LblVer.TabIndex = 15
    Me.LblVer.Text = "Ver"
    '
    'FgFilants
    '
    Me.FgFilants.AllowDragging = C1.Win.C1FlexGrid.AllowDraggingEnum.None
    Me.FgFilants.AllowMerging = C1.Win.C1FlexGrid.AllowMergingEnum.FixedOnly
    Me.FgFilants.AllowMergingFixed = C1.Win.C1FlexGrid.AllowMergingEnum.FixedOnly
    Me.FgFilants.AllowResizing = C1.Win.C1FlexGrid.AllowResizingEnum.None
    Me.FgFilants.AllowSorting = C1.Win.C1FlexGrid.AllowSortingEnum.None
    Me.FgFilants.BorderStyle = C1.Win.C1FlexGrid.Util.BaseControls.BorderStyleEnum.FixedSingle
    Me.FgFilants.ColumnInfo = "3,0,0,70,70,100,Columns:1{Style:"& _
    """DataType:System.Boolean;TextAlign:LeftCenter;ImageAlign:CenterCenter;"";}"& _
    vbTab & "2{Style:""DataType:System.Boolean;TextAlign:LeftCenter;ImageAlign:CenterCente"& _
    "r;"";}" & vbTab & ""
    Me.FgFilants.DrawMode = C1.Win.C1FlexGrid.DrawModeEnum.OwnerDraw
    Me.FgFilants.FocusRect = C1.Win.C1FlexGrid.FocusRectEnum.Solid
    Me.FgFilants.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.FgFilants.Location = New System.Drawing.Point(103, 29)
    Me.FgFilants.Name = "FgFilants"
    Me.FgFilants.Rows.Count = 4
    Me.FgFilants.Rows.DefaultSize = 20
    Me.FgFilants.Rows.Fixed = 2
    Me.FgFilants.ScrollBars = System.Windows.Forms.ScrollBars.None
    Me.FgFilants.SelectionMode = C1.Win.C1FlexGrid.SelectionModeEnum.Row
    Me.FgFilants.Size = New System.Drawing.Size(212, 82)
    Me.FgFilants.StyleInfo = resources.GetString("FgFilants.StyleInfo")
    Me.FgFilants.TabIndex = 0
    Me.FgFilants.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.Office2007Black
    '
    'Ofd
    '
    Me.Ofd.FileName = "OpenFileDialog1"
    '
    'PnlGbl
    '
    Me.PnlGbl.Controls.Add(Me.GrpPlanchettes)
    Me.PnlGbl.Controls.Add(Me.GrpCroisillons)
    Me.PnlGbl.Controls.Add(Me.ImgDesPerso)
    Me.PnlGbl.Controls.Add(Me.TxtHauteur)
    Me.PnlGbl.Controls.Add(Me.TxtLargeur)
    Me.PnlGbl.Controls.Add(Me.PicSauveDessin)
    Me.PnlGbl.Controls.Add(Me.PicElement)
    Me.PnlGbl.Controls.Add(Me.PicDessin)
    Me.PnlGbl.Dock = System.Windows.Forms.DockStyle.Fill
    Me.PnlGbl.Location = New System.Drawing.Point(0, 238)
    Me.PnlGbl.Name = "PnlGbl"
    Me.PnlGbl.Padding = New System.Windows.Forms.Padding(4)
    Me.PnlGbl.Size = New System.Drawing.Size(843, 101)
    Me.PnlGbl.TabIndex = 36
    '
    'ImgDesPerso
    '
    Me.ImgDesPerso.BackColor = System.Drawing.SystemColors.Window
    Me.ImgDesPerso.Location = New System.Drawing.Point(663, 216)
    Me.ImgDesPerso.Name = "ImgDesPerso"
    Me.ImgDesPerso.Size = New System.Drawing.Size(75, 71)
    Me.ImgDesPerso.TabIndex = 25
    Me.ImgDesPerso.TabStop = False
    '
    'TxtHauteur
    '
    Me.TxtHauteur.BorderStyle = System.Windows.Forms.BorderStyle.None
    Me.TxtHauteur.Location = New System.Drawing.Point(865, 291)
    Me.TxtHauteur.Name = "TxtHauteur"
    Me.TxtHauteur.Size = New System.Drawing.Size(35, 13)
    Me.TxtHauteur.TabIndex = 33
    Me.TxtHauteur.Text = "100"
    Me.TxtHauteur.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
    '
    'TxtLargeur
    '
    Me.TxtLargeur.BorderStyle = System.Windows.Forms.BorderStyle.None
    Me.TxtLargeur.Location = New System.Drawing.Point(865, 266)
    Me.TxtLargeur.Name = "TxtLargeur"
    Me.TxtLargeur.Size = New System.Drawing.Size(35, 13)
    Me.TxtLargeur.TabIndex = 32
    Me.TxtLargeur.Text = "100"
    Me.TxtLargeur.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
    '
    'PicSauveDessin
    '
    Me.PicSauveDessin.BackColor = System.Drawing.SystemColors.Window
    Me.PicSauveDessin.Location = New System.Drawing.Point(562, 216)
    Me.PicSauveDessin.Name = "PicSauveDessin"
    Me.PicSauveDessin.Size = New System.Drawing.Size(95, 95)
    Me.PicSauveDessin.TabIndex = 26
    Me.PicSauveDessin.TabStop = False
    Me.PicSauveDessin.Visible = False
    '
    'PicElement
    '
    Me.PicElement.BackColor = System.Drawing.SystemColors.Window
    Me.PicElement.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.PicElement.Dock = System.Windows.Forms.DockStyle.Fill
    Me.PicElement.Location = New System.Drawing.Point(4, 4)
    Me.PicElement.Name = "PicElement"
    Me.PicElement.Size = New System.Drawing.Size(835, 93)
    Me.PicElement.TabIndex = 24
    Me.PicElement.TabStop = False
    '
    'PicDessin
    '
    Me.PicDessin.BackColor = System.Drawing.SystemColors.Window
    Me.PicDessin.Location = New System.Drawing.Point(717, 11)
    Me.PicDessin.Name = "PicDessin"
    Me.PicDessin.Size = New System.Drawing.Size(54, 86)
    Me.PicDessin.TabIndex = 31
    Me.PicDessin.TabStop = False
    '
    'FrmMajDessin
    '
    Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
    Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
    Me.ClientSize = New System.Drawing.Size(843, 362)
    Me.Controls.Add(Me.PnlGbl)
    Me.Controls.Add(Me._FrmMajDessin_Toolbars_Dock_Area_Left)
    Me.Controls.Add(Me._FrmMajDessin_Toolbars_Dock_Area_Right)
    Me.Controls.Add(Me._FrmMajDessin_Toolbars_Dock_Area_Bottom)
    Me.Controls.Add(Me.Usb)
    Me.Controls.Add(Me._FrmMajDessin_Toolbars_Dock_Area_Top)
    Me.MinimizeBox = False
    Me.MinimumSize = New System.Drawing.Size(533, 400)
    Me.Name = "FrmMajDessin"
    Me.ShowInTaskbar = False
    Me.Text = "SaisieDessin"
    CType(Me.Utb, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.Usb, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.GrpPlanchettes, System.ComponentModel.ISupportInitialize).EndInit()
    Me.GrpPlanchettes.ResumeLayout(False)
    CType(Me.ScrPlanchettesAng, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.ScrPlanchettesPos, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.GrpCroisillons, System.ComponentModel.ISupportInitialize).EndInit()
    Me.GrpCroisillons.ResumeLayout(False)
    CType(Me.TxtN4, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.TxtN3, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.TxtN2, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.FgFilants, System.ComponentModel.ISupportInitialize).EndInit()
    Me.PnlGbl.ResumeLayout(False)
    Me.PnlGbl.PerformLayout()
    CType(Me.ImgDesPerso, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.PicSauveDessin, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.PicElement, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.PicDessin, System.ComponentModel.ISupportInitialize).EndInit()
    Me.ResumeLayout(False)

  End Sub

End Class
