' Builds and drives the line-properties grid (upropLignes) of the FrmMajAffaires form, whose rows
' are addressed by the string key constants declared here. InitUpropLignes must run first, since
' the other methods address rows it adds by those keys. It lays out dimension rows by
' Ge_Saisie_Imperiale and bHauteurLargeur, and sets MbDimSecExist in the two "EtCnv" modes.
' zUpdateDessin pushes a drawing's dimensions and file name back into the grid and marks the form
' modified. NouvelleVariante copies every work row of the current line's variant into a new
' variant number, saves the added rows, then refreshes and activates that variant.
Partial Public Class FrmMajAffaires
	Inherits System.Windows.Forms.Form

	'UserProperties

	Private Const Mt_Grid_TitreDivers As String = "titDivers"
	Private Const Mt_Grid_TitreDescription As String = "titDescription"

	Private Const Mt_Grid_Numerotation As String = "tNumerotation"
	Private Const Mt_Grid_ApresTotal As String = "bApresTotal"
	Private Const Mt_Grid_DescriptionArticle As String = "bDescriptionArticle"


	Private Const Mt_Grid_Quantite As String = "nQuantite"
	Private Const Mt_Grid_PlusValueGamme As String = "nPlusValueGamme"
	Private Const Mt_Grid_PlusValueDecor As String = "nPlusValueDecor"

	''' <summary>
	''' Public, unlike the other keys, so this row key can be used outside this class.
	''' </summary>
	Public Const Mt_Grid_Situation As String = "cboSituation"
	Private Const Mt_Grid_NonRemise As String = "bNonRemise"

	Private Const Mt_Grid_TitreBrut As String = "titBrut"
	Private Const Mt_Grid_BrutUnitaire As String = "nBrutUnitaire"
	Private Const Mt_Grid_BrutAvecOptions As String = "nBrutAvecOptions"
	Private Const Mt_Grid_BrutImpose As String = "nBrutImpose"
	Private Const Mt_Grid_BrutTotal As String = "nBrutTotal"

	Private Const Mt_Grid_TitreNet As String = "titNet"
	Private Const Mt_Grid_NetUnitaire As String = "nNetUnitaire"
	Private Const Mt_Grid_NetAvecOptions As String = "nNetAvecOptions"
	Private Const Mt_Grid_NetImpose As String = "nNetImpose"
	Private Const Mt_Grid_NetTotal As String = "nNetTotal"

	Private Const Mt_Grid_SurDevis As String = "cboSurDevis"
	Private Const Mt_Grid_Regroupement As String = "cboRegroupement"


	''' <summary>
	''' Rows appear in the order they are added, so reordering these calls reorders the grid;
	''' prop_Init comes first and prop_End then prop_AutoCollapse come last.
	''' </summary>
	Private Sub InitUpropLignes()
		With upropLignes
			.prop_Init(d_ctrl_Properties.evralixProp_TypeAffichage.Autre, False, False, False, d_ctrl_Properties.evralixProp_ViewMode.Automatic)

			.prop_AddTitle("General", Mt_Grid_TitreGeneral)
			.prop_AddAlphanumeric("Num Ligne", Mt_Grid_Numerotation)
			.prop_Disable(Mt_Grid_Numerotation)

			.prop_AddCombo("Gamme", Mt_Grid_Gamme, , , , zListeGammes(""))
			.prop_AddNumeric("Plus-Value", Mt_Grid_PlusValueGamme, , 0, "0.00")
			.prop_Disable(Mt_Grid_PlusValueGamme)

			.prop_AddCombo("Decor", Mt_Grid_Decor)
			.prop_AddNumeric("Plus-Value", Mt_Grid_PlusValueDecor, , 0, "0.00")
			.prop_Disable(Mt_Grid_PlusValueDecor)

			Dim zButtons As String
			' The button string passed to the Reference combo is "|..." when
			' bSaisirReferenceManuellement is set, otherwise "..."; the Description combo below
			' uses the same "|..." form.
			If bSaisirReferenceManuellement Then
				zButtons = "|..."
			Else
				zButtons = "..."
			End If

			.prop_AddCombo("Reference", Mt_Grid_Reference, , , , zButtons)
			.prop_AddBoolean("Remarque", Mt_Grid_Remarque)
			.prop_AddBoolean("Imprimer Apres Total", Mt_Grid_ApresTotal)
			.prop_AddBoolean("Description Depuis Article", Mt_Grid_DescriptionArticle)

			' Metric modes use numeric dimension rows limited to 0..32000 and imperial modes use
			' text rows; each mode also adds the converted secondary rows. Only the two "EtCnv"
			' modes set MbDimSecExist. Any other value adds no dimension rows and leaves
			' MbDimSecExist unchanged.
			Select Case Ge_Saisie_Imperiale
				Case dsiMesures.Metrique
					' bHauteurLargeur only changes the order, putting height before width; the
					' keys stay the same, Dimension1 for width and Dimension2 for height.
					If bHauteurLargeur Then
						.prop_AddNumeric("Hauteur", Mt_Grid_Dimension2, , 0, "0", , 32000)
						.prop_AddNumeric("Largeur", Mt_Grid_Dimension1, , 0, "0", , 32000)

						.prop_AddAlphanumeric("Hauteur Imp", Mt_Grid_Dimension2Sec)
						.prop_AddAlphanumeric("Largeur Imp", Mt_Grid_Dimension1Sec)

						.prop_Disable(Mt_Grid_Dimension1Sec, , True)	'on ne met pas EditActivated()
						.prop_Disable(Mt_Grid_Dimension2Sec, , True)
					Else
						.prop_AddNumeric("Largeur", Mt_Grid_Dimension1, , 0, "0", , 32000)
						.prop_AddNumeric("Hauteur", Mt_Grid_Dimension2, , 0, "0", , 32000)

						.prop_AddAlphanumeric("Largeur Imp", Mt_Grid_Dimension1Sec)
						.prop_AddAlphanumeric("Hauteur Imp", Mt_Grid_Dimension2Sec)

						.prop_Disable(Mt_Grid_Dimension1Sec, , True)
						.prop_Disable(Mt_Grid_Dimension2Sec, , True)
					End If

				Case dsiMesures.Imperiale
					If bHauteurLargeur Then
						.prop_AddAlphanumeric("Hauteur", Mt_Grid_Dimension2)
						.prop_AddAlphanumeric("Largeur", Mt_Grid_Dimension1)

						.prop_AddAlphanumeric("Hauteur Met", Mt_Grid_Dimension2Sec)
						.prop_AddAlphanumeric("Largeur Met", Mt_Grid_Dimension1Sec)

						.prop_Disable(Mt_Grid_Dimension1Sec, , True)
						.prop_Disable(Mt_Grid_Dimension2Sec, , True)
					Else
						.prop_AddAlphanumeric("Largeur", Mt_Grid_Dimension1)
						.prop_AddAlphanumeric("Hauteur", Mt_Grid_Dimension2)

						.prop_AddAlphanumeric("Largeur Met", Mt_Grid_Dimension1Sec)
						.prop_AddAlphanumeric("Hauteur Met", Mt_Grid_Dimension2Sec)

						.prop_Disable(Mt_Grid_Dimension1Sec, , True)
						.prop_Disable(Mt_Grid_Dimension2Sec, , True)
					End If

				Case dsiMesures.MetriqueEtCnv
					If bHauteurLargeur Then
						.prop_AddNumeric("Hauteur", Mt_Grid_Dimension2, , 0, "0", , 32000)
						.prop_AddNumeric("Largeur", Mt_Grid_Dimension1, , 0, "0", , 32000)

						.prop_AddAlphanumeric("Hauteur Imp", Mt_Grid_Dimension2Sec)
						.prop_AddAlphanumeric("Largeur Imp", Mt_Grid_Dimension1Sec)

						MbDimSecExist = True
					Else
						.prop_AddNumeric("Largeur", Mt_Grid_Dimension1, , 0, "0", , 32000)
						.prop_AddNumeric("Hauteur", Mt_Grid_Dimension2, , 0, "0", , 32000)

						.prop_AddAlphanumeric("Largeur Imp", Mt_Grid_Dimension1Sec)
						.prop_AddAlphanumeric("Hauteur Imp", Mt_Grid_Dimension2Sec)

						.prop_Disable(Mt_Grid_Dimension1Sec)
						.prop_Disable(Mt_Grid_Dimension2Sec)

						MbDimSecExist = True
					End If

				Case dsiMesures.ImperialeEtCnv
					If bHauteurLargeur Then
						.prop_AddAlphanumeric("Hauteur", Mt_Grid_Dimension2)
						.prop_AddAlphanumeric("Largeur", Mt_Grid_Dimension1)

						.prop_AddAlphanumeric("Hauteur Met", Mt_Grid_Dimension2Sec)
						.prop_AddAlphanumeric("Largeur Met", Mt_Grid_Dimension1Sec)

						MbDimSecExist = True
					Else
						.prop_AddAlphanumeric("Largeur", Mt_Grid_Dimension1)
						.prop_AddAlphanumeric("Hauteur", Mt_Grid_Dimension2)

						.prop_AddAlphanumeric("Largeur Met", Mt_Grid_Dimension1Sec)
						.prop_AddAlphanumeric("Hauteur Met", Mt_Grid_Dimension2Sec)

						.prop_Disable(Mt_Grid_Dimension1Sec)
						.prop_Disable(Mt_Grid_Dimension2Sec)

						MbDimSecExist = True
					End If

			End Select

			' Quantity is bounded to 0..999, floor height to 0..32000.
			.prop_AddNumeric("Quantite", Mt_Grid_Quantite, , , "0", 0, 999)
			.prop_AddNumeric("Hauteur Sol", Mt_Grid_HauteurSol, , , "0", 0, 32000)
			.prop_AddCombo("Commentaires", Mt_Grid_Situation, , , , zListeCommentaires())

			.prop_AddTitle("Description", Mt_Grid_TitreDescription)
			.prop_AddCombo("Description", Mt_Grid_Description, , , , "|...")
			' The description row gets a fixed height so its longer text stays visible.
			.prop_FixRowHeight(Mt_Grid_Description, 0, 90)

			.prop_AddTitle("Prix", Mt_Grid_TitrePrix)
			.prop_AddBoolean("Non Remise", Mt_Grid_NonRemise)

			' The Brut and Net rows are disabled text rows with bold labels, used as sub-headers
			' inside the Prix section. Below them, only BrutImpose stays editable among the price
			' rows.
			.prop_AddAlphanumeric("Brut", Mt_Grid_TitreBrut, , , 0)
			.prop_Disable(Mt_Grid_TitreBrut)
			.prop_Label_SetBold(Mt_Grid_TitreBrut, True)
			.prop_AddNumeric("Unitaire", Mt_Grid_BrutUnitaire, , , "0.00", -999999, 999999)
			.prop_Disable(Mt_Grid_BrutUnitaire)
			.prop_AddNumeric("Avec Options", Mt_Grid_BrutAvecOptions, , , "0.00", -999999, 999999)
			.prop_Disable(Mt_Grid_BrutAvecOptions)
			.prop_AddNumeric("Impose", Mt_Grid_BrutImpose, , , "0.00", -999999, 999999)
			.prop_AddNumeric("Total", Mt_Grid_BrutTotal, , , "0.00", -999999, 999999)
			.prop_Disable(Mt_Grid_BrutTotal)

			.prop_AddAlphanumeric("Net", Mt_Grid_TitreNet, , , 0)
			.prop_Disable(Mt_Grid_TitreNet)
			.prop_Label_SetBold(Mt_Grid_TitreNet, True)
			.prop_AddNumeric("Unitaire", Mt_Grid_NetUnitaire, , , "0.00", -999999, 999999)
			.prop_Disable(Mt_Grid_NetUnitaire)
			.prop_AddNumeric("Avec Options", Mt_Grid_NetAvecOptions, , , "0.00", -999999, 999999)
			.prop_Disable(Mt_Grid_NetAvecOptions)
			.prop_AddNumeric("Impose", Mt_Grid_NetImpose, , , "0.00", -999999, 999999)
			.prop_Disable(Mt_Grid_NetImpose)
			.prop_AddNumeric("Total", Mt_Grid_NetTotal, , , "0.00", -999999, 999999)
			.prop_Disable(Mt_Grid_NetTotal)

			.prop_AddTitle("Divers", Mt_Grid_TitreDivers)
			.prop_AddCombo("Sur Devis", Mt_Grid_SurDevis, , , , zListeSurDevis)
			.prop_AddCombo("Regroupement", Mt_Grid_Regroupement, , , , zListeRegroupements)
			' prop_End closes the row list before prop_AutoCollapse is applied.
			.prop_End()
			.prop_AutoCollapse()

		End With
	End Sub

	''' <summary>
	''' In the imperial modes the integer dimensions are written to the secondary rows, otherwise to
	''' the primary numeric rows. For example, Dimension1 = 1200 under Imperiale fills "Largeur
	''' Met", while under Metrique it fills "Largeur".
	''' </summary>
	Public Sub zUpdateDessin(ByVal NomFichierDessin As String, ByVal Dimension1 As Integer, ByVal Dimension2 As Integer)
		Select Case Ge_Saisie_Imperiale
			Case dsiMesures.Imperiale, dsiMesures.ImperialeEtCnv
				upropLignes.prop_DisplayValue(Mt_Grid_Dimension1Sec, , Dimension1)	'on ne met pas EditActivated()
				upropLignes.prop_DisplayValue(Mt_Grid_Dimension2Sec, , Dimension2)	'on ne met pas EditActivated()

			Case Else
				upropLignes.prop_DisplayValue(Mt_Grid_Dimension1, , Dimension1)
				upropLignes.prop_DisplayValue(Mt_Grid_Dimension2, , Dimension2)

		End Select
		' Both dimensions are passed as strings to ShowCoteMetImp whatever the mode.
		ShowCoteMetImp(CStr(Dimension1), CStr(Dimension2))

		TxtDessin.Text = NomFichierDessin

		' The form is flagged as modified because the grid values and the drawing name have just
		' changed.
		zModification(True)

	End Sub

	''' <summary>
	''' Builds the combo source "#0;text|#1;text|#2;text", with each text passed through
	''' d_TraduitTexte; the numbers 0, 1 and 2 are the item values.
	''' </summary>
	Private Function zListeSurDevis() As String
		Dim zTexte As String
		Dim lItem As Integer
		Dim zListe As String = String.Empty

		zTexte = "Texte et Prix"
		lItem = 0
		AjouterTexte(zListe, lItem, zTexte)
		zTexte = "Texte Sans Prix"
		lItem = 1
		AjouterTexte(zListe, lItem, zTexte)
		zTexte = "SansTexte Sans Prix"
		lItem = 2
		AjouterTexte(zListe, lItem, zTexte)

		Return zListe
	End Function

	''' <summary>
	''' Liste is ByRef and grows in place; a "|" separator goes in only when Liste is not empty. For
	''' example, an empty Liste, Item 0 and "Texte et Prix" give "#0;" followed by the translated
	''' text.
	''' </summary>
	Private Sub AjouterTexte(ByRef Liste As String, ByVal Item As Integer, ByVal Texte As String)
		If Not String.IsNullOrEmpty(Liste) Then Liste += "|"
		Liste = Liste & "#" & Item & ";"
		Liste = Liste & d_TraduitTexte(Texte)
	End Sub

	Private Sub NouvelleVariante()
		' Static flag that makes a nested call do nothing: it is cleared on entry and set back to
		' True at the end.
		Static bFirst As Boolean = True
		If bFirst Then
			bFirst = False
			Dim lNumero1 As Integer
			Dim shNumeroVarAvant As Short
			Dim shNumeroVarApres As Short
			Dim shOrdreSaisie As Integer

			' Nothing is copied unless the current Ligne exists and zVerificationSauverLigne
			' returns True.
			If dsiDATA.RecordExist(Ligne) Then
				Dim bok As Boolean
				bok = zVerificationSauverLigne()
				If bok Then
					zModification()
					lNumero1 = Ligne.iNumero1
					shNumeroVarAvant = Ligne.iNumeroVar
					' The new variant is one above the largest variant of this line (see the += 1
					' below). Its entry order starts after the largest order of that largest
					' variant. For example, variants 1 and 2 with variant 2 ending at order 5 give
					' new variant 3 with orders 6, 7 and so on.
					shNumeroVarApres = v_mod_Lignes.lig_TrouverNumeroVarLePlusGrand(lNumero1)
					shOrdreSaisie = v_mod_Lignes.lig_TrouverOrdreSaisieLePlusGrand(lNumero1, shNumeroVarApres) + 1

					' Sorting by lOrdreSaisie makes the copies keep the source rows' entry order.
					Dim Tab1() As DF_Travail.tbl_WorkLignesRow = (From row In DataTableWorkLignes Where row.iNumero1 = lNumero1 And row.iNumeroVar = shNumeroVarAvant Order By row.lOrdreSaisie).ToArray '2012 03 20 on joute .Order By row.lOrdreSaisie
					Dim zWorkLigne As DF_Travail.tbl_WorkLignesRow
					Dim shID As Short

					shNumeroVarApres += 1 '2012 03 29
					If dsiDATA.RecordExist(Tab1) Then
						For Each ZOldLigne As DF_Travail.tbl_WorkLignesRow In Tab1
							' The new row's own lCompteur is saved before CopieChamps and put back
							' after it, so the copy does not take the source row's counter.
							zWorkLigne = DataTableWorkLignes.Newtbl_WorkLignesRow '2011 12 16
							shID = zWorkLigne.lCompteur '2011 12 16
							dsiDATA.CopieChamps(ZOldLigne, zWorkLigne)
							zWorkLigne.lCompteur = shID	'2011 12 16
							zWorkLigne.iNumeroVar = shNumeroVarApres '2012 03 29
							zWorkLigne.lOrdreSaisie = shOrdreSaisie
							DataTableWorkLignes.Addtbl_WorkLignesRow(zWorkLigne) '2011 12 16

							shOrdreSaisie = shOrdreSaisie + 1
						Next
						' Only rows in the Added state are sent to TableAdapterWorkLignes.
						UpdateWorkLignes(DataTableWorkLignes, TableAdapterWorkLignes, DataRowState.Added)
					End If

					' The lines are renumbered and the list rebuilt before the new variant is
					' activated at index 0.
					RenumeroterLignes(True)
					ListeDesLignes()

					ActiverLigne(lNumero1, shNumeroVarApres, 0)
				End If
			End If

			' The Regroupement row is disabled even when no variant was created.
			upropLignes.prop_Disable(Mt_Grid_Regroupement)

			bFirst = True
		End If
	End Sub

End Class
