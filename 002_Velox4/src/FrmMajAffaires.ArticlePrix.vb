' Fills the current line of the quote grid from the article whose reference was typed, then
' recomputes its prices and saves the work lines. zAfficheArticle reads and normalises the
' reference and reloads the article record when it changes. It copies the article fields into the
' grid cells, derives the grouping code, enables the dimension inputs and applies a preferred
' decor. It then prices the line, either as a percentage of the main line or through AffichePrix,
' and prepares or clears the drawing. AffichePrixPourcent hands over to AffichePrixNet, which
' applies the discount rate to the gross cells. PrixTot and PrixTotDevis compute line totals for
' the grid and the report, and zListeCommentaires joins the comment labels.
Imports Velox300

Partial Public Class FrmMajAffaires
  Inherits System.Windows.Forms.Form

  '===========================================================================
  ' RESUME :   gère le changement de référence de l'article, de mode etc...
  '
  ' ENTREE :    aucune
  '
  ' SORTIE :    aucune
  '
  ' REMARQUE : le code suit l'ordre d'apparition sur l'interface de saisie
  '
  '===========================================================================
  Private Sub zAfficheArticle()

    Dim tNewRef As String = ""
    Dim tOldRef As String = ""
    Dim bFound As Boolean

    ' Whether Garticle already holds a record decides the old reference that the typed one is
    ' compared against.
    bFound = dsiDATA.RecordExist(v_mod_DbVelox.Garticle)

    If bFound = True Then
      tOldRef = v_mod_DbVelox.Garticle.tReference.Trim.ToUpper
    Else
      tOldRef = ""
    End If

    tNewRef = UCase(Trim(upropLignes.prop_ReadText(Mt_Grid_Reference)))

    ' The reference is written back so the cell shows the trimmed, uppercased form.
    upropLignes.prop_DisplayValue(Mt_Grid_Reference,, tNewRef)

    If Not String.IsNullOrEmpty(tNewRef) Then
      ' récupére les infos sur l'article
      If Not tOldRef.Trim.ToUpper.Equals(tNewRef) Then
        ' The article is reloaded only when the reference differs. A True return shows the
        ' translated "ArticleExistePlus!" message, and existence is checked again below instead of
        ' relying on that return.
        If v_mod_DbVelox.v_LireArticle(tNewRef) = True Then
          Dim tText As String
          tText = d_TraduitTexte("ArticleExistePlus!")
          d_Message(tText, "", Msg_Icons.Exclamation, Msg_Buttons.OkOnly, Msg_DefaultButtons.Default_Button1, Msg_Style.Application)
        End If
      End If

      ' Everything that follows runs only when Garticle holds a record after the possible reload.
      bFound = dsiDATA.RecordExist(v_mod_DbVelox.Garticle)

      If bFound = True Then


        ' Usage 5 ticks the remark only, usage 6 ticks the remark and after-total, and any other
        ' usage clears both.
        Select Case v_mod_DbVelox.Garticle.iUtilisation
          Case 5
            upropLignes.prop_DisplayValue(Mt_Grid_Remarque,, True)
            upropLignes.prop_DisplayValue(Mt_Grid_ApresTotal,, False)
          Case 6
            upropLignes.prop_DisplayValue(Mt_Grid_Remarque,, True)
            upropLignes.prop_DisplayValue(Mt_Grid_ApresTotal,, True)
          Case Else
            upropLignes.prop_DisplayValue(Mt_Grid_Remarque,, False)
            upropLignes.prop_DisplayValue(Mt_Grid_ApresTotal,, False)
        End Select
        upropLignes.prop_Enable(Mt_Grid_Remarque)

        upropLignes.prop_DisplayValue(Mt_Grid_Description,, v_mod_DbVelox.Garticle.mDescription)

        upropLignes.prop_DisplayValue(Mt_Grid_Quantite,, 1)

        upropLignes.prop_DisplayValue(Mt_Grid_SurDevis,, "", v_mod_DbVelox.Garticle.iImprDev)

        upropLignes.prop_DisplayValue(Mt_Grid_NonRemise,, v_mod_DbVelox.Garticle.bNonRemise)

        upropLignes.prop_DisplayValue(Mt_Grid_Gamme,, "", v_mod_DbVelox.Garticle.iGamme)
        zGamme()

        upropLignes.prop_DisplayValue(Mt_Grid_Decor,, "", v_mod_DbVelox.Garticle.iCouleur)
        zDecor()

        upropLignes.prop_DisplayValue(Mt_Grid_DescriptionArticle,, True)

        FamilleLigne = v_mod_DbVelox.Garticle.iFamille
        Ligne.iTypeDim = v_mod_DbVelox.Garticle.iDimensions

        Dim GoCodeRegroupement As Byte = v_mod_DbVelox.Garticle.oCodeRegroupement

        ' A grouping code of 0 or above 10 is replaced from the usage: 0 gives 1, 3 gives 2, and
        ' 1, 2, 4, 5 or 6 give 3. Other usages, such as 7, keep the out-of-range code. Example:
        ' code 12 with usage 5 becomes 3.
        If (GoCodeRegroupement = 0) Or (GoCodeRegroupement > 10) Then
          Dim vleType As Double = Val(v_mod_DbVelox.Garticle.iUtilisation)
          Select Case vleType
            Case 0
              GoCodeRegroupement = 1
            Case 3
              GoCodeRegroupement = 2
            Case 1, 2, 4, 5, 6
              GoCodeRegroupement = 3
            Case Else
          End Select
        End If

        upropLignes.prop_DisplayValue(Mt_Grid_Regroupement,, "", GoCodeRegroupement)

        ' The arguments follow the cases: width, height and quadri inputs. A dimension type not
        ' listed leaves the inputs unchanged.
        Select Case Ligne.iTypeDim
          Case w_mod_Enumere.EnumTypeDimension.EnumAucuneDimension
            zActiveDimensions(False, False, False)
          Case w_mod_Enumere.EnumTypeDimension.EnumDimHL
            zActiveDimensions(True, True, False)
          Case w_mod_Enumere.EnumTypeDimension.EnumDimL
            zActiveDimensions(True, False, False)
          Case w_mod_Enumere.EnumTypeDimension.EnumDimH
            zActiveDimensions(False, True, False)
          Case w_mod_Enumere.EnumTypeDimension.EnumQuadri
            zActiveDimensions(False, False, True)
        End Select
        ' Ranges and colours are loaded before the preferred decor is checked against MdicColor.
        ChargeGamme()
        ChargeCouleurs()

        ' Skipped only when GbDaldebex is set and the article colour is 0. A main line (iNumero2 =
        ' 0) uses the LP preference. An option line tries the OPT preference and falls back to LP
        ' only when OPT is non-zero but missing from MdicColor; an OPT preference of 0 applies
        ' nothing.
        If (GbDaldebex = False) Or (GbDaldebex = True And v_mod_DbVelox.Garticle.iCouleur <> 0) Then
          If Ligne.iNumero2 = 0 Then

            If GiDecorLPPrefere <> 0 Then
              If MdicColor.ContainsKey(GiDecorLPPrefere) = True Then
                upropLignes.prop_DisplayValue(Mt_Grid_Decor,, "", GiDecorLPPrefere)
                zDecor()
              End If
            End If

          Else

            If GiDecorOPTPrefere <> 0 Then
              If MdicColor.ContainsKey(GiDecorOPTPrefere) = True Then
                upropLignes.prop_DisplayValue(Mt_Grid_Decor,, "", GiDecorOPTPrefere)
                zDecor()
              Else
                If GiDecorLPPrefere <> 0 Then
                  If MdicColor.ContainsKey(GiDecorLPPrefere) = True Then
                    upropLignes.prop_DisplayValue(Mt_Grid_Decor,, "", GiDecorLPPrefere)
                    zDecor()
                  End If
                End If
              End If
            End If
          End If
        End If

        SelectionneDimensions()
        zAfficheDimensions()

        Select Case v_mod_DbVelox.Garticle.iUtilisation
          Case 7
            ' For usage 7, the price is taken from the main work line with the same iNumero1 and
            ' iNumeroVar and with iNumero2 = 0. FirstOrDefault yields the default when no such row
            ' exists.
            Dim sPrix = From Row In v_mod_DbWork.DataTableWorkLignes _
                        Where Row.iNumero1 = Ligne.iNumero1 And Row.iNumero2 = 0 And Row.iNumeroVar = Ligne.iNumeroVar Select PrixPrincipal = Row.sPrix
            ' sForfait acts as the percentage. Example: a main price of 200 with sForfait 15 gives
            ' 30.
            AffichePrixPourcent(sPrix.FirstOrDefault, v_mod_DbVelox.Garticle.sForfait)
          Case Else
            bFound = AffichePrix(v_mod_DbVelox.Garticle, False)
        End Select

        ' Any previous drawing file and path are removed before a new drawing may be written, so
        ' the last article's drawing does not linger.
        If IO.File.Exists(GtFichierVLX) = True Then
          IO.File.Delete(GtFichierVLX)
        End If
        Me.TxtDessin.Text = String.Empty

        ' A drawing is loaded only for height-and-width articles of usage 0 or 4. A False return
        ' from v_LireDessin is the branch that copies the data and writes both files.
        If Ligne.iTypeDim = w_mod_Enumere.EnumTypeDimension.EnumDimHL And _
             (v_mod_DbVelox.Garticle.iUtilisation = 0 Or _
               v_mod_DbVelox.Garticle.iUtilisation = 4) Then
          If v_mod_DbVelox.v_LireDessin(Val(v_mod_DbVelox.Garticle.tDessin)) = False Then
            ' Cloned so the line keeps its own array, independent of Gdessin.
            Ligne.binVLX = v_mod_DbVelox.Gdessin.binVLX.Clone()
            evralixCompression.v_BinToFile(v_mod_DbVelox.Gdessin.binBMP, GtFichierBMP)
            evralixCompression.v_BinToFile(v_mod_DbVelox.Gdessin.binVLX, GtFichierVLX)

            Me.TxtDessin.Text = GtFichierVLX
            MontreDessin()
          Else
            EffaceDessin()
          End If
        Else
          ' 2019.00.02 : on désactive dans les lignes et on supprime tout resto
          EffaceDessin()
          Ligne.binVLX = Nothing
          Me.TxtDessin.Text = String.Empty
        End If

        ' Line type 2 always shows the drawing picture and tool. Other lines show them only when
        ' the VLX file exists.
        If Ligne.iTypeLigne = 2 Then
          Me.PicDessin.Visible = True
          Me.UtbLignes.Tools.Item("id_dessin").SharedProps.Enabled = True
        Else
          If IO.File.Exists(GtFichierVLX) = True Then
            Me.PicDessin.Visible = True
            Me.UtbLignes.Tools.Item("id_dessin").SharedProps.Enabled = True
          Else
            Me.PicDessin.Visible = False
            Me.UtbLignes.Tools.Item("id_dessin").SharedProps.Enabled = False
          End If
        End If

      End If
    End If

    ' Runs on every call, even with an empty reference or no record found.
    UpdateWorkLignes(v_mod_DbWork.DataTableWorkLignes, v_mod_DbWork.TableAdapterWorkLignes)

    ChargeFamille()

  End Sub

  Private Sub AffichePrixPourcent(ByVal Prix As Single, ByVal Pourcent As Single)
    ' Example: Prix 200 and Pourcent 15 give 30, placed in all three gross cells before the net
    ' prices are recomputed.
    Dim ValeurBrute = Prix * (Pourcent / 100)
    upropLignes.prop_DisplayValue(Mt_Grid_BrutUnitaire,, ValeurBrute)
    upropLignes.prop_DisplayValue(Mt_Grid_BrutAvecOptions,, ValeurBrute)
    upropLignes.prop_DisplayValue(Mt_Grid_BrutTotal,, ValeurBrute)

    AffichePrixNet()
  End Sub

  ' met à jour le prix dans la ligne de la grille
  Private Sub AffichePrixNet()

    Dim sPUHT As Single
    Dim sPrixImpose As Single
    Dim sNonRemise As Single

    ' A ticked non-discount cell means no discount; otherwise sTauxRemise is read as a percentage.
    ' Example: rate 10 and gross 50 give a net of 45.
    If upropLignes.prop_ReadValue(Mt_Grid_NonRemise) Then
      sNonRemise = 0
    Else
      sNonRemise = sTauxRemise / 100
    End If

    sPUHT = d_txtNumVal(upropLignes.prop_ReadValue(Mt_Grid_BrutUnitaire)) * (1 - sNonRemise)
    sPrixImpose = d_txtNumVal(upropLignes.prop_ReadValue(Mt_Grid_BrutImpose)) * (1 - sNonRemise)

    upropLignes.prop_DisplayValue(Mt_Grid_NetUnitaire,, sPUHT)
    ' The net with options adds the line's stored net option amount, while the net total comes
    ' from PrixTotNet.
    upropLignes.prop_DisplayValue(Mt_Grid_NetAvecOptions,, sPUHT + Ligne.sPrixAvecOptionsNet)
    upropLignes.prop_DisplayValue(Mt_Grid_NetImpose,, sPrixImpose)
    upropLignes.prop_DisplayValue(Mt_Grid_NetTotal,, PrixTotNet)

  End Sub

  ' retourne le prix brut total d'une ligne
  Private Function PrixTot() As Single
    Dim vSngMontant As Single
    ' Example: no imposed price, 120 with options and quantity 3 give 360.
    Dim vDecVal As Decimal = upropLignes.prop_ReadValue(Mt_Grid_BrutImpose)

    ' le prix est calculé avec le montant saisie ou "à l'imposé"
    If vDecVal = 0 Then
      ' prix imposé à zéro => on prend le prix de la ligne
      vSngMontant = upropLignes.prop_ReadValue(Mt_Grid_BrutAvecOptions) * upropLignes.prop_ReadValue(Mt_Grid_Quantite)
    Else
      ' prix imposé saisie dans le devis
      vSngMontant = vDecVal * upropLignes.prop_ReadValue(Mt_Grid_Quantite)

    End If

    Return vSngMontant

  End Function

  ' renvoi les prix à afficher dans les devis
  Private Sub PrixTotDevis(ByRef Wl As DF_Travail.tbl_WorkLignesRow, ByRef LRpt As DocumentVelox.DevisLigne)

    Dim decPxLig As Decimal
    Dim decAvecOptions As Decimal
    Dim decOptNonIncl As Decimal
    Dim decImpose As Decimal
    Dim decPx As Decimal
    Dim decPxAvecOpt As Decimal
    Dim decPxOpt As Decimal
    Dim sngQte As Single


    ' Option lines (iNumero2 non-zero) ignore the option amounts, which count only on the main
    ' line.
    If Wl.iNumero2 <> 0 Then
      ' ce n'est pas la ligne principale
      decAvecOptions = 0
      decOptNonIncl = 0
    Else
      ' ligne principale
      decAvecOptions = d_txtNumVal(Wl.sPrixAvecOptions)
      decOptNonIncl = d_txtNumVal(Wl.sPrixOptNonIncl)
    End If

    decImpose = d_txtNumVal(Wl.sPrixImpose)

    decPx = d_txtNumVal(Wl.sPrix)

    sngQte = d_txtNumVal(Wl.sQuantite)

    ' The imposed price counts only when it is at least one hundredth; a value such as 0.004
    ' truncates to 0 and is treated as unset.
    If Int(decImpose * 100) <> 0 Then
      decPxLig = decImpose
    Else
      decPxLig = decPx + decAvecOptions
    End If

    ' Example: price 100, options 20, non-included options 5 and quantity 2. With no imposed price
    ' the total is 250; with 90 imposed it is 190.
    decPxOpt = decPxLig + decOptNonIncl
    decPxAvecOpt = decPx + decAvecOptions + decOptNonIncl

    LRpt.GrossPrice = CDec(Wl.sPrix)
    LRpt.GrossPriceWithOption = CDec(Wl.sPrix + Wl.sPrixAvecOptions)
    LRpt.GrossPriceSet = CDec(Wl.sPrixImpose)
    ' Always price plus both option amounts, ignoring the imposed price: 125 in the example above.
    LRpt.QtyOptUnitPrice = decPxAvecOpt

    LRpt.TotalGrossPrice = decPxOpt * sngQte

  End Sub

  Public Function zListeCommentaires() As String

    Dim tStr As String = String.Empty
    Dim E_Divers As EnumerableRowCollection(Of String)
    Dim oDivers As List(Of String)

    ' 2018.00.17 : on récupère les commentaires de la table librairie
    If dsiDATA.DataTableExists(v_mod_DbVelox.DataTableDivers) Then

      ' Keeps rows whose trimmed, uppercased origin is "COM", sorted by label.
      E_Divers = (From Libelle In v_mod_DbVelox.DataTableDivers Where Libelle.tOrigine.Trim.ToUpper.Equals("COM") Order By Libelle.tLibelle Select Libelle.tLibelle)

      oDivers = E_Divers.ToList

      If oDivers IsNot Nothing Then
        For Each oDiv As String In oDivers
          ' Each label is prefixed with "|", so the result starts with the separator, as in
          ' "|A|B". It stays empty when the table does not exist or no row matches.
          tStr &= "|" & oDiv
        Next
      End If

    End If

    Return tStr

  End Function

End Class
