Module d_mod_Traductions

	'®Topic Langues ---------------------------------------------------------------------------------
	Public Enum Go_Langue As Byte
		''' <summary>
		''' Codes are stored as Byte. FRA_BEL is 1 and the rest count up to TURQUE = 19. 0 is not a
		''' language, and GoLangueEcranSec = 0 means no secondary table.
		''' </summary>
		FRA_BEL = 1
		FRA_FRA
		NDL_BEL
		NDL_NDL
		ENG_GBR
		DEU_DEU
		ESP_ESP
		ITA_ITA
		POLONAIS
		TCHEQUE
		RUSSE
		ESP_CAT
		POR_POR
		NORVEGIEN
		SUEDOIS
		DANOIS
		FINNOIS
		FRA_CAN
		TURQUE
		EXPORT = 255
	End Enum

	Public Function d_TexteAProposDe() As String

		' The product suffix is added after translation, so it is not part of the key.
		Return d_TraduitTexte("A propos de") & " VELOX ..."

	End Function

	Public Function d_LangueTexte(ByVal Langue As Byte) As String
		Dim TTexteLangue As String

		TTexteLangue = ""

		Select Case Langue
			Case d_mod_Traductions.Go_Langue.FRA_FRA
				TTexteLangue = d_TraduitTexte("Francais (Alternatif)")   'N'est plus utilisé
			Case d_mod_Traductions.Go_Langue.FRA_BEL
				TTexteLangue = d_TraduitTexte("Francais")
			Case d_mod_Traductions.Go_Langue.FRA_CAN
				TTexteLangue = d_TraduitTexte("Francais (Canada)")
			Case d_mod_Traductions.Go_Langue.NDL_BEL
				TTexteLangue = d_TraduitTexte("Neerlandais")
			Case d_mod_Traductions.Go_Langue.NDL_NDL
				TTexteLangue = d_TraduitTexte("Neerlandais (Alternatif)") 'N'est plus utilisé
			Case d_mod_Traductions.Go_Langue.ENG_GBR
				TTexteLangue = d_TraduitTexte("Anglais (G.B.)")
			Case d_mod_Traductions.Go_Langue.DEU_DEU
				TTexteLangue = d_TraduitTexte("Allemande (standard)")
			Case d_mod_Traductions.Go_Langue.ESP_ESP
				TTexteLangue = d_TraduitTexte("Espagnol (standard)")
			Case d_mod_Traductions.Go_Langue.ITA_ITA
				TTexteLangue = d_TraduitTexte("Italien (standard)")
			Case d_mod_Traductions.Go_Langue.POLONAIS
				TTexteLangue = d_TraduitTexte("Polonais (standard)")
			Case d_mod_Traductions.Go_Langue.TCHEQUE
				TTexteLangue = d_TraduitTexte("Tcheque")
			Case d_mod_Traductions.Go_Langue.RUSSE
				TTexteLangue = d_TraduitTexte("Russe")
			Case d_mod_Traductions.Go_Langue.ESP_CAT
				TTexteLangue = d_TraduitTexte("Espagnol (Catalan)")
			Case d_mod_Traductions.Go_Langue.POR_POR
				TTexteLangue = d_TraduitTexte("Portugais")
			Case d_mod_Traductions.Go_Langue.NORVEGIEN
				TTexteLangue = d_TraduitTexte("Norvegien")
			Case d_mod_Traductions.Go_Langue.SUEDOIS
				TTexteLangue = d_TraduitTexte("Suedois")
			Case d_mod_Traductions.Go_Langue.FINNOIS
				TTexteLangue = d_TraduitTexte("Finnois")
			Case d_mod_Traductions.Go_Langue.DANOIS
				TTexteLangue = d_TraduitTexte("Danois")
			Case d_mod_Traductions.Go_Langue.EXPORT
				TTexteLangue = d_TraduitTexte("Exportation")
			Case Else
				System.Diagnostics.Debugger.Break()
		End Select

		' An unknown code returns an empty string.
		Return TTexteLangue
	End Function

	Public Sub d_LangueListe(ByVal lst As Object, Optional ByVal ExportAlso As Boolean = False)
		'@	Arguments
		'@	   lst = contrôle liste à initialiser (combo, listview, listbox)

		lst.items.clear()

		' Langue standard
		For bb As Byte = 1 To 18
			' Adds codes 1 to 18, FRA_BEL through FRA_CAN, in enum order. Each item's value is the
			' language code.
			d_mod_ListControl.lst_Add(lst, d_LangueTexte(bb), bb)
		Next

		' EXPORT (255) is listed only on request.
		If ExportAlso = True Then
			d_mod_ListControl.lst_Add(lst, d_LangueTexte(d_mod_Traductions.Go_Langue.EXPORT), d_mod_Traductions.Go_Langue.EXPORT)
		End If
	End Sub

	Public Sub d_TraduitEcran(ByRef frmIn As Form, Optional ByVal TTip As ToolTip = Nothing)
		'@	Nom         : d_TraduitEcran
		'@	Objet       : Traduction globale des objets d'un formulaire
		'@				: Précède l'affichage du formulaire
		'@	Comportement       : Information (peut faire apparaître la boîte "Messages")
		'@	Arguments  :
		'@   frmIn : formulaire à traduire
		'@   TTip  : base de tooltips à traduire si l'écran en contient

		Dim TFormText As String

		' MtSrcFrm and MtSrcCtrl only label the development-mode messages of d_TraduitTexte. They
		' are cleared at the end so later calls outside a screen show no stale names.
		MtSrcFrm = frmIn.Name

		'Traduction des contrôles individuels du formulair
		d_TraduitControls(frmIn, TTip)

		'Traduit le titre de la barre de titre
		MtSrcCtrl = ""
		MtSrcCtrlIndex = ""

		TFormText = frmIn.Text
		frmIn.Text = d_TraduitTexte(TFormText)

		'Si formulaire affiché en fen§tre ajout du nom du module devant le titre
		If (frmIn.FormBorderStyle = FormBorderStyle.Sizable) Or (frmIn.FormBorderStyle = FormBorderStyle.SizableToolWindow) Then
			' GtNomLogicielCourt is set by d_TraduitNomModule, which must run first. Only sizable
			' windows get the prefix.
			frmIn.Text = GtNomLogicielCourt & " : " & frmIn.Text
		End If

		MtSrcFrm = ""
		MtSrcCtrl = ""
		MtSrcCtrlIndex = ""
	End Sub

	Private Sub d_TraduitControls(ByRef ctrlIn As Control, ByRef TTip As ToolTip)
		Dim TNomType As String
		Dim ctrlChild As Control
		Dim TStr1 As String
		Dim TStr2 As String

		Dim _DoRecurs As Boolean

		Dim FTBTK_Traite As Boolean = True

		For Each ctrlChild In ctrlIn.Controls
			MtSrcCtrl = ctrlChild.Name

			'Seuls les composants suivant seront traduits
			_DoRecurs = True
			' Branches go by the lower-case runtime type name, so a subclass of a listed control
			' falls into Case Else.
			TNomType = TypeName(ctrlChild).ToLower
			Select Case TNomType

				' These are only searched for children, and their own text is left as it is.
				Case "combobox", "listbox", "datetimepicker", "listview", "picturebox", _
					  "maskedtextbox", "numericupdown", "progressbar", "textbox", "treeview", _
					  "richtextbox", "webbrowser", _
					  "c1flexgridclassic", _
					  "panel", "splitcontainer", "ultrapanel", "ultracomboeditor", _
					  "ultrapanelclientareaunsafe", "ultratabstripcontrol", _
					  "splitterpanel", "statusstrip", _
					  "ultratrackbar", "ultraexplorerbar", _
					  "ultratabcontrol", "ultratabsharedcontrolspage", "ultratabpagecontrol", _
					  "monthcalendar", "splitter"

				Case "d_ctrl_properties"
					'Le composant n'est pas inspecté (à la place on fait un traitement spécifique)
					_DoRecurs = False

				Case "c1previewthumbnailview", "c1previewpane", _
					  "hscrollbar", "vscrollbar", "hruler", "vruler", _
					  "c1previewtextsearchpanel", "tablelayoutpanel"
					'Containers invisibles (ou de faible niveau visualisation)
					'Pas de traduction (mais contenu inspecté)

				Case "autohidecontrol", "dockablewindow", "updownbuttons", "updownedit", _
					  "unpinnedtabarea", "windowdockingarea", "ultraexplorerbarcontainercontrol", _
					  "ultratexteditor"
					'Pas de traduction

				Case "#mqg", "#nqg"
					'le contrôle de report Stimulsoft

					'Traitement particulier pour les éléments d'inputpanelC1
				Case "c1inputpanel"
					Dim BX As Int16
					Dim TTypeItem As String
					Dim TextName As String
					Dim C1Ip As C1.Win.C1InputPanel.C1InputPanel

					C1Ip = ctrlChild
					For BX = 0 To C1Ip.Items.Count - 1
						TTypeItem = TypeName(C1Ip.Items.Item(BX)).ToLower
						Select Case TTypeItem
							Case "inputgroupheader", "inputbutton", _
								  "inputcheckbox", "inputlabel", _
								  "inputradiobutton", "inputsplitbutton", _
								  "inputhtmllabel", "inputmenu"
								TextName = C1Ip.Items.Item(BX).Text
								C1Ip.Items.Item(BX).Text = d_TraduitTexte(TextName)
						End Select
					Next

					'Traitement particulier pour la barre principale d'outils
				Case "ultratoolbarsdockarea"
					Dim UltraTBD As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
					Dim UltraTools As Infragistics.Win.UltraWinToolbars.ToolsCollectionBase
					Dim UltraToolsEnum As Infragistics.Win.UltraWinToolbars.ToolEnumerator
					Dim UltraTool As Infragistics.Win.UltraWinToolbars.ToolBase

					If FTBTK_Traite = True Then
						UltraTBD = ctrlChild
						UltraTBD.ToolbarsManager.RuntimeCustomizationOptions = False

						UltraTools = UltraTBD.ToolbarsManager.Tools
						UltraToolsEnum = UltraTools.GetEnumerator
						While UltraToolsEnum.MoveNext
							UltraTool = UltraToolsEnum.Current
							TStr1 = UltraTool.SharedProps.Caption
							TStr2 = d_TraduitTexte(TStr1)
							UltraTool.SharedProps.Caption = TStr2
							If UltraTool.SharedProps.ToolTipText = "" Then
								'Ne pas traduire
							Else
								TStr1 = UltraTool.SharedProps.ToolTipText
								TStr2 = d_TraduitTexte(TStr1)
								UltraTool.SharedProps.ToolTipText = TStr2
							End If
						End While
						' The dock areas around a form share one ToolbarsManager and its Tools. A
						' second pass would look up already translated captions as keys. The flag
						' is local, so it only guards dock areas inside the same container.
						FTBTK_Traite = False
					End If

				Case "c1flexgrid"
					Dim GridName As C1.Win.C1FlexGrid.C1FlexGrid
					Dim Go_VS As C1.Win.C1FlexGrid.VisualStyle

					GridName = ctrlChild

					' On applique un styleVisuel si désiré
					Go_VS = GridName.VisualStyle
					' Only grids designed with an Office2007 style follow GoColorScheme, and an
					' unknown scheme gives Blue. Grids with other styles keep them.
					Select Case Go_VS
						Case C1.Win.C1FlexGrid.VisualStyle.Office2007Black, _
							 C1.Win.C1FlexGrid.VisualStyle.Office2007Blue, _
							 C1.Win.C1FlexGrid.VisualStyle.Office2007Silver
						' On change vers une palette codée
						Select Case GoColorScheme
							Case Infragistics.Win.Office2007ColorScheme.Black
								GridName.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.Office2007Black
							Case Infragistics.Win.Office2007ColorScheme.Blue
								GridName.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.Office2007Blue
							Case Infragistics.Win.Office2007ColorScheme.Silver
								GridName.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.Office2007Silver
							Case Else
								GridName.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.Office2007Blue
						End Select
					Case Else
						'Garde les couleurs codées
					End Select

					'Le composant n'est pas inspecté donc pas de traduction
					' Option pour Touche TAB -> déplacement de cellule en cellule
					If CBool(ReadFlag("S_Log_ToucheTABgridCell")) Then
						GridName.KeyActionTab = C1.Win.C1FlexGrid.KeyActionEnum.MoveAcrossOut '(3)
					Else
						GridName.KeyActionTab = C1.Win.C1FlexGrid.KeyActionEnum.None '(0)
					End If

					' The grid's content and children are not translated here.
					_DoRecurs = False

				Case "label", "linklabel", "checkbox", "button", "radiobutton", "groupbox", _
					  "ultralabel", "ultrabutton", "ultracheckeditor", "ultragroupbox"
					'Traiter : à la fois titre et tooltiptext
					TStr1 = ctrlChild.Text
					' Empty captions are skipped, so they cause no lookup.
					If TStr1 <> "" Then
						ctrlChild.Text = d_TraduitTexte(TStr1)
					End If

				Case "ultrastatusbar"
					Dim UltraStatBar As Infragistics.Win.UltraWinStatusBar.UltraStatusBar
					Dim USBPanel As Infragistics.Win.UltraWinStatusBar.UltraStatusPanel
					Dim USBPanelsEnum As Infragistics.Win.UltraWinStatusBar.PanelsEnumerator


					UltraStatBar = ctrlChild

					USBPanelsEnum = UltraStatBar.Panels.GetEnumerator

					While USBPanelsEnum.MoveNext

						USBPanel = USBPanelsEnum.Current
						TStr1 = USBPanel.Text
						TStr2 = d_TraduitTexte(TStr1)
						USBPanel.Text = TStr2
					End While

				' User controls are not walked into, so their children are not translated here.
				Case Else
					'Objet non géré
					If TypeOf ctrlChild Is UserControl Then
						' Si on rencontre un contrôle utilisateur on évite le bug et on ne réinspecte pas
						_DoRecurs = False
					Else
						'Objet à ne pas oublier de traduire !
						If GbVisualBasic Then Debug.Print(TypeName(ctrlChild).ToLower & " " & ctrlChild.Name)
					End If
			End Select

			' The tooltip is translated for every child, including those not walked into, before
			' going down a level.
			If Not IsNothing(TTip) Then
				TStr1 = TTip.GetToolTip(ctrlChild)
				If TStr1 <> "" Then
					TStr2 = d_TraduitTexte(TStr1)
					TTip.SetToolTip(ctrlChild, TStr2)
				End If
			End If


			'Traitement recursif si le composant le permet et fin de récursivité
			If _DoRecurs = True Then
				If ctrlChild.HasChildren = True Then
					d_TraduitControls(ctrlChild, TTip)
				End If
			End If
		Next ctrlChild
	End Sub

	Public Function d_TraduitTexte(ByVal RefTraduction As String) As String
		'Cherche si une traduction existe pour le texte dont la référence est passée en argument

		Dim dtr_rowTrad As DataRow
		Dim TTexteTraduit As String
		Dim ClefRech As String
		Dim RefTraductionInvalidChars As Boolean
		Dim JajoutePoint As Boolean
		Dim JajoutePointVirgule As Boolean

		TTexteTraduit = ""
		ClefRech = ""
		' The first call loads the tables for the GoLangueEcran and GoLangueEcranSec in force at
		' that moment. Set them before any translation, or call CloseDbCaptions to reload.
		If Mb_DatabaseOpen = False Then
			OpenDbCaptions()
			Mb_DatabaseOpen = True
		End If

		JajoutePoint = False
		JajoutePointVirgule = False
		ClefRech = RefTraduction

		'Test présence de ":" et "..." à la fin , les enlever avant de traduire
		If ClefRech.EndsWith("...") Then
			ClefRech = ClefRech.Substring(0, ClefRech.Length - 3)
			JajoutePoint = True
		End If

		If ClefRech.EndsWith(":") Then
			ClefRech = ClefRech.Substring(0, ClefRech.Length - 1)
			JajoutePointVirgule = True
		End If
		ClefRech = ClefRech.TrimEnd

		'On passe seulement les key de longueur < 64 caractères
		If ClefRech.Length > 64 Then ClefRech = ClefRech.Substring(0, 64)

		' A text made only of a suffix returns it unchanged, so ":" gives ":" and not " :".
		If ClefRech = "" Then
			If JajoutePointVirgule Then
				TTexteTraduit = ":"
				JajoutePointVirgule = False
			Else
				If JajoutePoint Then
					TTexteTraduit = "..."
					JajoutePoint = False
				Else
					TTexteTraduit = ""
				End If
			End If

		ElseIf ClefRech = "-" Then
			TTexteTraduit = "-"

		ElseIf RefTraduction.StartsWith("*") Then
			TTexteTraduit = RefTraduction.Substring(1)
			JajoutePointVirgule = False
			JajoutePoint = False

		Else
			' Traitement particulier version Développement
			If GbVisualBasic Then
				' In development mode only, a key with a listed accented letter is shown in a
				' message and returned as it is. There is no lookup and nothing is recorded.
				If KeyHasInvalidChars(ClefRech) Then
					RefTraductionInvalidChars = True
					If MtSrcFrm = "" And MtSrcCtrl = "" Then
						MsgBox("Key = " & ClefRech, MsgBoxStyle.Critical, "EVRALIX message : Invalid key for translation")
					Else
						If MtSrcCtrl = "" Then
							MsgBox("Form = " & MtSrcFrm & vbNewLine & "Key  = " & ClefRech, MsgBoxStyle.Critical, "EVRALIX message : Invalid key for translation")
						Else
							MsgBox("Form = " & MtSrcFrm & vbNewLine & "Ctrl  = " & MtSrcCtrl & vbNewLine & "Key  = " & ClefRech, MsgBoxStyle.Critical, "EVRALIX message : Invalid key for translation")
						End If
					End If
					TTexteTraduit = ClefRech
				End If

				If RefTraductionInvalidChars = False Then
					If Len(ClefRech) > 64 Then
						If KeyHasInvalidChars(ClefRech) = True Then
							If MtSrcFrm = "" And MtSrcCtrl = "" Then
								MsgBox("Key = " & ClefRech, MsgBoxStyle.Critical, "EVRALIX message : key for translation too long !")
							Else
								If MtSrcCtrl = "" Then
									MsgBox("Form = " & MtSrcFrm & vbNewLine & "Key  = " & ClefRech, MsgBoxStyle.Critical, "EVRALIX message : key for translation too long !")
								Else
									MsgBox("Form = " & MtSrcFrm & vbNewLine & "Ctrl  = " & MtSrcCtrl & vbNewLine & "Key  = " & ClefRech, MsgBoxStyle.Critical, "EVRALIX message : key for translation too long !")
								End If
							End If
						End If
					End If
				End If
			End If

			If RefTraductionInvalidChars = False Then

				dtr_rowTrad = MtbTrad.Rows.Find(ClefRech)

				If Not dtr_rowTrad Is Nothing Then
					TTexteTraduit = dtr_rowTrad.Item("tTraduction").ToString & ""
				Else
					Call TradNotFound(RefTraduction, ClefRech, TTexteTraduit)
				End If
			End If
		End If

		'Traitement final : remet ... et :
		If JajoutePoint = True Then
			TTexteTraduit &= "..."
		End If
		If JajoutePointVirgule = True Then
			' TrimEnd keeps a single space before the colon, so "Nom " becomes "Nom :".
			TTexteTraduit = TTexteTraduit.TrimEnd & " :"
		End If

		Return TTexteTraduit
	End Function

	 Private Sub OpenDbCaptions()

		Dim TCmdSele As String
		Dim Mcmd_Trad As OleDb.OleDbCommand
		Dim dst_Langue As DataSet
		Dim DaTrad As OleDb.OleDbDataAdapter

		dst_Langue = New DataSet

		Dim TCheminComplet As String

		TCheminComplet = GtCheminSystemMDB & "Captions_VLX.MDB"

		' Connexion en ADO car problèmes avec les tables internes Access 2007
		Dim File_NFO As System.IO.FileInfo = My.Computer.FileSystem.GetFileInfo(TCheminComplet)
		' A read-only captions file sets bCaptionsReadOnly, which also stops TradNotFound writing
		' new keys into it. Nothing in this module clears it.
		If File_NFO.IsReadOnly = True Then
			bCaptionsReadOnly = True
		End If

		If bCaptionsReadOnly = False Then
			Mcn_Captions = dsiDATA.OpenConnection(TCheminComplet, 3)
		Else
			Mcn_Captions = dsiDATA.OpenConnection(TCheminComplet, 1)
		End If

		' Commande SQL à exécuter
		TCmdSele = "SELECT * FROM tbl_" + LanguageExtension(GoLangueEcran)

		Mcmd_Trad = New OleDb.OleDbCommand(TCmdSele)
		DaTrad = New OleDb.OleDbDataAdapter(Mcmd_Trad)
		Mcmd_Trad.Connection = Mcn_Captions
		' FillSchema before Fill copies the key column, so MtbTrad.Rows.Find works. Without a
		' primary key, Find throws.
		DaTrad.FillSchema(dst_Langue, SchemaType.Mapped, "Traductions")
		DaTrad.Fill(dst_Langue, "Traductions")
		MtbTrad = dst_Langue.Tables.Item("Traductions")

		' On remplit la table base Français_Belge tjs
		If GoLangueEcran <> Go_Langue.FRA_BEL Then

			TCmdSele = "SELECT * FROM tbl_FRA_BEL"

			Mcmd_Trad = New OleDb.OleDbCommand(TCmdSele)
			DaTrad = New OleDb.OleDbDataAdapter(Mcmd_Trad)
			Mcmd_Trad.Connection = Mcn_Captions
			DaTrad.Fill(dst_Langue, "Base")
			' Base is filled without FillSchema, so tRefTraduction is made its primary key here.
			' Rows.Find in TradNotFound depends on it, and the same holds for Secondaire.
			dst_Langue.Tables("Base").Constraints.Add("PK", dst_Langue.Tables.Item("Base").Columns.Item("tRefTraduction"), True)
			MtbTradBase = dst_Langue.Tables.Item("Base")
			MDATrad = DaTrad

			' On remplit la table de traduction secondaire (langue de travail)
			If GoLangueEcranSec > 0 Then

				TCmdSele = "SELECT * FROM tbl_" + LanguageExtension(GoLangueEcranSec)

				Mcmd_Trad = New OleDb.OleDbCommand(TCmdSele)
				DaTrad = New OleDb.OleDbDataAdapter(Mcmd_Trad)
				Mcmd_Trad.Connection = Mcn_Captions
				DaTrad.Fill(dst_Langue, "Secondaire")
				dst_Langue.Tables("Secondaire").Constraints.Add("PK", dst_Langue.Tables.Item("Secondaire").Columns.Item("tRefTraduction"), True)
				MtbTradSec = dst_Langue.Tables.Item("Secondaire")
			End If

		Else
			' For FRA_BEL the base and main table are the same object. A key added to MtbTradBase
			' by TradNotFound is then found directly in MtbTrad on the next call.
			MtbTradBase = dst_Langue.Tables.Item("Traductions")
			MDATrad = DaTrad
		End If

		' The connection stays closed after loading. Lookups use the in-memory tables, and
		' TradNotFound reopens the connection only for its Update.
		Mcn_Captions.Close()

	End Sub

	''' <summary>
	''' Gives the table suffix, so ENG_GBR reads tbl_ENG_GBR. An unknown code reads FRA_BEL and
	''' breaks into the debugger only in development mode.
	''' </summary>
	Private Function LanguageExtension(ByVal Langue As Go_Langue) As String
		Dim TLanguageExtension As String

		Select Case Langue
			Case Go_Langue.FRA_BEL
				TLanguageExtension = "FRA_BEL"
			Case Go_Langue.NDL_BEL
				TLanguageExtension = "NDL_BEL"
			Case Go_Langue.NDL_NDL
				TLanguageExtension = "NDL_NDL"
			Case Go_Langue.ENG_GBR
				TLanguageExtension = "ENG_GBR"
			Case Go_Langue.DEU_DEU
				TLanguageExtension = "DEU_DEU"
			Case Go_Langue.ESP_ESP
				TLanguageExtension = "ESP_ESP"
			Case Go_Langue.TCHEQUE
				TLanguageExtension = "TCHEQUE"
			Case Go_Langue.FRA_FRA
				TLanguageExtension = "FRA_FRA"
			Case Go_Langue.FRA_CAN
				TLanguageExtension = "FRA_CAN"
			Case Go_Langue.ITA_ITA
				TLanguageExtension = "ITA_ITA"
			Case Go_Langue.POLONAIS
				TLanguageExtension = "POLONAIS"
			Case Go_Langue.RUSSE
				TLanguageExtension = "RUSSE"
			Case Go_Langue.ESP_CAT
				TLanguageExtension = "ESP_CAT"
			Case Go_Langue.POR_POR
				TLanguageExtension = "POR_POR"
			Case Go_Langue.NORVEGIEN
				TLanguageExtension = "NORVEGIEN"
			Case Go_Langue.SUEDOIS
				TLanguageExtension = "SUEDOIS"
			Case Go_Langue.FINNOIS
				TLanguageExtension = "FINNOIS"
			Case Go_Langue.DANOIS
				TLanguageExtension = "DANOIS"
			Case Go_Langue.TURQUE
				TLanguageExtension = "TURQUE"

			Case Else
				If GbVisualBasic Then
					System.Diagnostics.Debugger.Break()
				End If
				TLanguageExtension = "FRA_BEL"
		End Select

		Return TLanguageExtension

	End Function

	Private Function KeyHasInvalidChars(ByVal Key As String) As Boolean
		Dim TResult As Boolean

		'String Accents
		TResult = Key Like "*[éèàçëËêÊùöÖôÔüÜ]*"

		Return TResult

	End Function

	''' <summary>
	''' Called when the key is missing from the screen language table. In development mode or with
	''' GbCleDSI it reads the secondary table, then the base table, and records keys that are
	''' new everywhere. Otherwise it only reads.
	''' </summary>
	Private Sub TradNotFound(ByVal RefTraduction As String, ByVal RefRecherche As String, ByRef TexteTraduit As String)
		'@	Arguments     : 
		'@	        RefTraduction  : code traduction
		'@	        RefRecherche   : code traduction de recherche dans mdb version autre langue hors clé***
		'@ Langue par défaut fra_bel

		Dim dtr_rowTrad As DataRow

		If GbVisualBasic Or GbCleDSI Then
			'There is no translation defined. If a translation is not found, that means
			'that a traduction needs to be completed in the "Captions_VLX.MDB" file.

			'Si table secondaire -> langue de travail n'est pas FRA_BEL 
			If GoLangueEcran <> Go_Langue.FRA_BEL Then
				' MtbTradSec is loaded only when the screen language is not FRA_BEL and
				' GoLangueEcranSec is above 0 at load time. The same two tests guard its use here.
				If GoLangueEcranSec > 0 Then
					dtr_rowTrad = MtbTradSec.Rows.Find(RefRecherche)
					If Not dtr_rowTrad Is Nothing Then
						TexteTraduit = dtr_rowTrad.Item("tTraduction").ToString & ""
					End If
				End If
			End If

			' TexteTraduit arrives empty from d_TraduitTexte, and this test relies on it.
			If TexteTraduit = "" Then
				' Recherche dans la table Base = FRA_BEL : Base référence de toutes les langues
				dtr_rowTrad = MtbTradBase.Rows.Find(RefRecherche)

				If Not dtr_rowTrad Is Nothing Then
					TexteTraduit = dtr_rowTrad.Item("tTraduction").ToString & ""
				Else
					' Traduction avant insertion dans la base
					'-----------------------------------------
					Call TexteFRA(RefTraduction, TexteTraduit)

					' caption readonly gestion des traductions impossible 
					If bCaptionsReadOnly = False Then
						' Only a writable file gets the row, both in memory and in
						' Captions_VLX.MDB. Otherwise each later miss of the key comes back
						' through this branch.
						Dim NewRowTrad As DataRow
						NewRowTrad = MtbTradBase.NewRow
						NewRowTrad.Item("tRefTraduction") = RefRecherche
						NewRowTrad.Item("tFonctionLogiciel") = GftFctLog
						NewRowTrad.Item("tTraduction") = TexteTraduit
						NewRowTrad.Item("daIntroduction") = Now()
						MtbTradBase.Rows.Add(NewRowTrad)
						Mcn_Captions.Open()
						Try
							'command builder write la clé identifiante
							Dim TCBuilder As New System.Data.OleDb.OleDbCommandBuilder(MDATrad)
							MDATrad.Update(MtbTradBase.DataSet, MtbTradBase.TableName)
						Finally
							Mcn_Captions.Close()
						End Try
					End If

					' Runs even when Captions_VLX.MDB is read-only, so new keys are still
					' collected per machine.
					Call Update_DbNewKeys(RefRecherche, TexteTraduit, GftFctLog)
					System.Diagnostics.Debug.Print(RefRecherche)
				End If
			End If

		Else
			' Outside development mode nothing is written and no © is added. The search goes
			' secondary table, base table, then the reference text.
			Select Case GoLangueEcran
				Case Go_Langue.FRA_BEL
					TexteTraduit = TexteSansSuffixe(RefTraduction)
				Case Else
					' Langue secondaire -> Table de traduction 
					If GoLangueEcranSec > 0 Then
						dtr_rowTrad = MtbTradSec.Rows.Find(RefRecherche)
						If Not dtr_rowTrad Is Nothing Then
							TexteTraduit = dtr_rowTrad.Item("tTraduction").ToString & ""
						End If
					End If

					' Recherche dans la table Base
					If TexteTraduit = "" Then
						dtr_rowTrad = MtbTradBase.Rows.Find(RefRecherche)
						If Not dtr_rowTrad Is Nothing Then
							TexteTraduit = dtr_rowTrad.Item("tTraduction").ToString & ""
						Else
							TexteTraduit = TexteSansSuffixe(RefTraduction)
						End If
					End If

			End Select
		End If
	End Sub

	Private Function TexteSansSuffixe(ByVal RefTraduction As String) As String
		Dim TTexte As String = RefTraduction
		If TTexte.EndsWith("...") Then TTexte = TTexte.Substring(0, TTexte.Length - 3)
		If TTexte.EndsWith(":") Then TTexte = TTexte.Substring(0, TTexte.Length - 1)
		Return TTexte.TrimEnd
	End Function

	Private Sub TexteFRA(ByVal RefTraduction As String, ByRef TexteTraduit As String)
		' mot clés (...ou:)
		' ou mots clés composés
		'-----------------------

		'@ Ajout d'un © pour des repères insérés pour tous les textes écrits en dur
		'@ visible dans le fichier-

		'début... : les points de suite sont enlevés
		If RefTraduction.EndsWith("...") Then
			TexteTraduit = "©" & RefTraduction.Substring(0, RefTraduction.Length - 3)

		Else
			If RefTraduction.EndsWith(":") Then
				TexteTraduit = "©" & RefTraduction.Substring(0, RefTraduction.Length - 1)
			Else
				TexteTraduit = "©" & RefTraduction
			End If
		End If
	End Sub

	Public Sub d_TraduitNomModule()
		'@ Ajouter un séparateur ":" pour notre cliché type Nom Logiciel : Nom Module
		Dim TCaption As String = String.Empty

		GtNomLogiciel = "EVRALIX - Velox"
		GtNomLogicielCourt = GtNomLogiciel

		'Titre du module dans la barre de titre pour les fenêtres flottantes non maximisées
		Select Case GoFctLog
			Case Go_FctLog.Param
				TCaption = "Programme Saisie"
			Case Go_FctLog.Elev
				TCaption = "Outils Velox"
			Case Else
				'@ EmptyCase ne doit rien faire
		End Select

		If Not String.IsNullOrEmpty(TCaption) Then
			' Translating here loads the captions file, so GoLangueEcran must be set before this
			' call. GtNomLogicielCourt keeps the name without the module.
			GtNomLogiciel &= " : " & d_TraduitTexte(TCaption)
		End If

	End Sub

	Private Sub Update_DbNewKeys(ByVal RefRecherche As String, ByVal TexteTraduit As String, ByVal GftFctLog As String)
		Dim TCheminDestination As String
		Dim StrSQL As String
		Dim TCheminComplet As String
		Dim Cnx_DbNewKeys As OleDb.OleDbConnection
		Dim Cmd_bases As OleDb.OleDbCommand
		Dim Dta_bases As OleDb.OleDbDataAdapter
		Dim TblBase As DataTable
		Dim TblBaseRow As DataRow

		'@ insertion des informations nouvelles keys et textes dans une autre base 
		'Le dossier des traductions   
		TCheminDestination = "C:\VLX_Captions"
		TCheminComplet = TCheminDestination & "\NewKeys_" & d_MachineName() & ".mdb"

		'dossier current -> C:\VLX_Captions
		If d_FolderExists(TCheminDestination, False) = False Then d_FolderCreate(TCheminDestination)

		If d_FileExists(TCheminComplet) = False Then
			' On first use on a machine the template is copied. The file name carries the machine
			' name, so each workstation keeps its own list.
			d_FileCopy(GtCheminSystemMDB & "Df_NewKeys.mdb", TCheminComplet)
		End If

		StrSQL = "SELECT tRefTraduction, tFonctionLogiciel, tTraduction FROM tbl_FRA_BEL WHERE tRefTraduction=?"

		Cnx_DbNewKeys = dsiDATA.OpenConnection(TCheminComplet, 3)

		Cmd_bases = New OleDb.OleDbCommand(StrSQL, Cnx_DbNewKeys)
		' OLE DB parameters are positional. The value binds to the ? by order, and the name is
		' only a label.
		Cmd_bases.Parameters.AddWithValue("@tRefTraduction", RefRecherche)
		Dta_bases = New OleDb.OleDbDataAdapter(Cmd_bases)
		TblBase = New DataTable("tbl_FRA_BEL")
		Dta_bases.FillSchema(TblBase, SchemaType.Mapped)
		Dta_bases.Fill(TblBase)

		' On n'insère que la première fois que la key n'est pas trouvée
		If TblBase.Rows.Count = 0 Then
			TblBaseRow = TblBase.NewRow
			TblBaseRow.Item("tRefTraduction") = RefRecherche
			TblBaseRow.Item("tFonctionLogiciel") = GftFctLog

			TblBaseRow.Item("tTraduction") = TexteTraduit
			TblBase.Rows.Add(TblBaseRow)
			Dim Obj_V4DBCmd As OleDb.OleDbCommandBuilder = New OleDb.OleDbCommandBuilder(Dta_bases)
			Dta_bases.Update(TblBase)
		End If

		dsiDATA.CloseConnection(Cnx_DbNewKeys)

	End Sub

	'
	'       U E B
	'
    Public Sub d_TraduitUEB(ByVal ueb As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBar)
        ' d_TraduitControls only walks into explorer bars and tab controls, so their group, item
        ' and tab texts are translated by these separate calls.
        Dim uebGroup As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup
        Dim uebGroupEnum As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroupsCollection.UltraExplorerBarGroupEnumerator
        Dim uebItem As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        Dim uebItemEnum As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItemsCollection.UltraExplorerBarItemEnumerator

        '' Multigroup 
        uebGroupEnum = ueb.Groups.GetEnumerator
        Do While uebGroupEnum.MoveNext
            uebGroup = uebGroupEnum.Current

            uebGroup.Text = d_TraduitTexte(uebGroup.Text)

            uebItemEnum = uebGroup.Items.GetEnumerator
            ' Multiitems
            Do While uebItemEnum.MoveNext
                uebItem = uebItemEnum.Current
                uebItem.Text = d_TraduitTexte(uebItem.Text)
            Loop
        Loop

    End Sub

    '
    '      U T C
    '
    Public Sub d_TraduitUTC(ByVal utc As Infragistics.Win.UltraWinTabControl.UltraTabControl)
        Dim utctab As Infragistics.Win.UltraWinTabControl.UltraTab
        Dim utcTabEnum As Infragistics.Win.UltraWinTabControl.UltraTabsCollection.TabEnumerator

        utcTabEnum = utc.Tabs.GetEnumerator
        Do While utcTabEnum.MoveNext
            utctab = utcTabEnum.Current
            utctab.Text = d_TraduitTexte(utctab.Text)
        Loop
    End Sub

    Public Sub d_TraduitUTCStrip(ByVal utc As Infragistics.Win.UltraWinTabControl.UltraTabStripControl)
        Dim utctab As Infragistics.Win.UltraWinTabControl.UltraTab
        Dim utcTabEnum As Infragistics.Win.UltraWinTabControl.UltraTabsCollection.TabEnumerator

        utcTabEnum = utc.Tabs.GetEnumerator
        Do While utcTabEnum.MoveNext
            utctab = utcTabEnum.Current
            utctab.Text = d_TraduitTexte(utctab.Text)
        Loop
    End Sub

	Public Sub CloseDbCaptions()
		' --- fermeture du fichier de traductions
		If MtbTrad IsNot Nothing Then MtbTrad.Clear()
		If MtbTradBase IsNot Nothing Then MtbTradBase.Clear()
		If MtbTradSec IsNot Nothing Then MtbTradSec.Clear()
		' The next d_TraduitTexte call reopens the file and reloads the tables, for example after
		' a language change.
		Mb_DatabaseOpen = False
	End Sub


	Public Enum Go_FctLog As Byte
		Param = 1
		Elev = 2
		Dessin = 3
		Explorer = 4
		Fab = 5
		Tools = 6
		Devis = 7
		Protocol = 8
		UtilDiff = 9
		ModComp = 10
		OptimDiff = 11
		Terminal = 12
		Interfaces = 13
		TrfDiff = 14
		TerminalB = 15
		TerminalV = 16
		Stock = 17
		TerminalS = 18
		MPA = 19
		ElevImport = 20
		Tarif = 21
		FabCompare = 22
	End Enum

#Region "Variables globales que le système utilise"

	Public GoLangueEcran As Go_Langue
	Public GoLangueEcranSec As Go_Langue
	Public GtNomLogiciel As String
    Public GtNomLogicielCourt As String
    Public GftFctLog As String = "z"
	'Fonction Log cours traitée

	Private Mb_DatabaseOpen As Boolean
	Private Mcn_Captions As OleDb.OleDbConnection
	Private MtbTrad As DataTable
	Private MtbTradSec As DataTable
	Private MtbTradBase As DataTable
	Private MDATrad As OleDb.OleDbDataAdapter
	Private Const Mo_NombreLangues As Integer = 18
	Public GoFctLog As Go_FctLog

	Private MtSrcFrm As String
    Private MtSrcCtrl As String
    Private MtSrcCtrlIndex As String
    Private bCaptionsReadOnly As Boolean

    ' Caractère qui signale un texte non traduit :
    Private Const Mt_CarNonTraduit As String = "©"

#End Region

End Module
