' Builds the English names used for the quote report's tables and columns and creates matching
' DataTable columns. It then copies quote lines and group totals into rows and sets translated
' aliases on the report's data sources. TraduitAllAlias must run first: it fills every name field
' and the per-table column-name arrays that the other methods read. InitColonnes and FillColonnes
' create and fill columns under those names, so a report source built from such tables carries the
' same column names. TraduitAlias then matches a source by its Name and sets the table alias and
' each listed column's alias through d_TraduitTexte.
Option Strict Off
Option Explicit On

Imports Stimulsoft.Report, Stimulsoft.Report.Dictionary, System.Data


Module v_mod_Alias

    ''' <summary>
    ''' Public table names that InitAlias and mTraduitAlias compare against a source's Name. Select
    ''' Case compares strings case-sensitively, because no Option Compare Text is set.
    ''' GtRegroupements has no Case in either Select, so a source named "Groups" keeps its aliases
    ''' unchanged.
    ''' </summary>
    Public GtClient As String
    Public GtAffaire As String
    Public GtLignes As String
    Public GtOptions As String
    Public GtRegroupements As String
    Public GtInclus As String
    Public GtNonInclus As String


    ''' <summary>
    ''' Keys passed to d_TraduitTexte to get each table's alias. They can differ from the source
    ''' name: the "Project" table takes its alias from the key "Affaire", and "Items" takes it from
    ''' "Lignes".
    ''' </summary>
    Private MtAliasClient As String
    Private MtAliasAffaire As String
    Private MtAliasLignes As String
    Private MtAliasOptions As String
    Private MtAliasRegInclus As String
    Private MtAliasRegNonInclus As String


    ''' <summary>
    ''' Client column names. These names are lookup keys into the Client source's columns and also
    ''' the text handed to d_TraduitTexte for each column alias.
    ''' </summary>
    Private MtAbrege As String
    Private MtAdresse1Client, MtAdresse2Client, MtAppellation, MtAppellationTraduite, MtCodePostalClient As String
    Private MtCoefficientVenteClient, MtContactClient, MtDivers1, MtDivers2, MtDivers3, MtDivers4 As String
    Private MtLocaliteClient, MtNomClient, MtReferenceExterne, MtRemiseClient, MtTeleFax As String
    Private MtEmail, MtTelephone, MtTelephone1, MtTelephone2, MtTelephone3, MtTelephone4 As String
    Private MtMobile As String


    ''' <summary>
    ''' Holds the 24 client column names, in the order of the assignments in TraduitAllAlias; it
    ''' stays Nothing until TraduitAllAlias runs.
    ''' </summary>
    Private MtTabChampsClient() As String

    Private MtNumeroAffaire, MtNumeroAffaireTexte, MtAbregeClient, MtReference1Affaire, MtReference2Affaire, MtResponsable As String
    Private MtContactAffaire, MtAdresse1Affaire, MtAdresse2Affaire, MtCodePostalAffaire As String
    Private MtLocaliteAffaire, MtTelephoneAffaire, MtTelefaxAffaire, MtTeleMobileAffaire As String
    Private MtTeleEmailAffaire, MtDateCreation, MtDateModification, MtDateDevis, MtDescription, MtEtat As String
    Private MtEtatTexte, MtDocument, MtAffairePrixBrut, MtPrixBrutRemisable As String
    Private MtTauxRemise, MtMontantRemise As String
    Private MtAffairePrixNet, MtMontantTVA, MtTauxTVA, MtTauxTPS, MtMontantTPS, MtTauxTVQ, MtMontantTVQ, MtPrixTTC As String
    Private MtAcompte, MtPrixAPayer, MtCoefficientVenteAffaire, MtTauxTVATexte, MtGammePref, MtDecorPrefLP As String
    Private MtDecorPrefOpt, MtEchelleDessin, MtDessinCote, MtLargeurMAx, MtHauteurMax As String


    ''' <summary>
    ''' Holds the 45 project column names. "GrossPrice" and "NetPrice" are also line column names,
    ''' which does not clash because each array is only applied to its own table.
    ''' </summary>
    Private MtTabChampsAffaire() As String

    'Ligne
    Public GtDessin, GtCommentaire, GtCommentaireTraduit, GtDimension1, GtDimension2, GtDimensions As String
    Public GtSecDimension1, GtSecDimension2, GtSecDimensions As String
    Public GtDecor, GtDecorTraduit, GtGamme, GtGammeTraduite, GtLibelle, GtLibelleTraduit, GtReference As String
    Public GtNumeroLigne, GtHauteurSol, GtNumeroOption, GtNumeroVariante, GtPtrNumeroAffaire As String
    Public GtQuantite, GtImprimerApres, GtPrixNonRemise, GtRemarque, GtMatiere, GtMatiereTraduite As String

    Public GtLignePrixBrut, GtPrixBrutAvecOption, GtPrixBrutImpose, GtPrixBrutTotal, GtPrixUnitOptQte, GtLignePrixNet As String
    Public GtPrixNetAvecOption, GtPrixNetImpose, GtPrixNetTotal, GtPrixUnitOptNetQte As String

    ''' <summary>
    ''' Holds the 37 line column names, in the same set InitColonnes creates, so every name listed
    ''' here has a matching column in a table built by InitColonnes.
    ''' </summary>
    Private MtTabChampsLignes() As String

    'RegrouperInclus Inclus/NonInclus
    Public GtLibelleGrp, GtBrutCumuleGrp, GtNetCumuleGrp, GtBrutNonCumuleGrp, GtNetNonCumuleGrp As String

    ''' <summary>
    ''' Both group arrays start with GtLibelleGrp, so a group-name column shares one alias key
    ''' whether its group is included or not.
    ''' </summary>
    Private MtTabChampsRegInclus() As String

    Private MtTabChampsRegNonInclus() As String

    ''' <summary>
    ''' Public entry point for one report data source; it only delegates to InitAlias, so the source
    ''' must match one of the handled table names to get any alias.
    ''' </summary>
    Public Sub TraduitAlias(ByRef stiBusObjSrc As Stimulsoft.Report.Dictionary.StiDataTableSource)

        InitAlias(stiBusObjSrc)

    End Sub

    ''' <summary>
    ''' Sets every table, alias-key and column name, then snapshots them into the per-table arrays.
    ''' Each array copies the string values at the moment it is built, so a name changed after this
    ''' call is not seen by the array until the method runs again.
    ''' </summary>
    Public Sub TraduitAllAlias()
        GtClient = "Client"
        GtAffaire = "Project"
        GtLignes = "Items"
        GtOptions = "Options"
        GtRegroupements = "Groups"
        GtInclus = "Included"
        GtNonInclus = "NotIncluded"


        ' Alias keys "Included" and "NotIncluded" equal the table names GtInclus and GtNonInclus,
        ' so for those two tables the source name itself is translated.
        MtAliasClient = "Client"
        MtAliasAffaire = "Affaire"
        MtAliasLignes = "Lignes"
        MtAliasOptions = "Options"
        MtAliasRegInclus = "Included"
        MtAliasRegNonInclus = "NotIncluded"


        MtAbrege = "Shortened"
        MtAdresse1Client = "ClientAddress1"
        MtAdresse2Client = "ClientAddress2"
        MtAppellation = "Title"
        MtAppellationTraduite = "TranslatedTitle"
        MtCodePostalClient = "ClientPostCode"
        MtCoefficientVenteClient = "ClientSaleCoefficient"
        MtContactClient = "ClientContact"
        MtDivers1 = "Miscellaneous1"
        MtDivers2 = "Miscellaneous2"
        MtDivers3 = "Miscellaneous3"
        MtDivers4 = "Miscellaneous4"
        MtLocaliteClient = "ClientTown"
        MtNomClient = "ClientName"
        MtReferenceExterne = "ExternalReference"
        MtRemiseClient = "ClientDiscount"
        MtTeleFax = "Fax"
        MtEmail = "Email"
        MtTelephone = "Phone"
        MtTelephone1 = "Phone1"
        MtTelephone2 = "Phone2"
        MtTelephone3 = "Phone3"
        MtTelephone4 = "Phone4"
        MtMobile = "Mobile"


        ' Built only after all client names above are set; moving this line earlier would put
        ' Nothing entries into the array.
        MtTabChampsClient = New String() {MtAbrege, MtAdresse1Client, MtAdresse2Client, MtAppellation, MtAppellationTraduite, MtCodePostalClient, _
                                           MtCoefficientVenteClient, MtContactClient, MtDivers1, MtDivers2, MtDivers3, MtDivers4, MtLocaliteClient, _
                                            MtNomClient, MtReferenceExterne, MtRemiseClient, MtTeleFax, MtEmail, MtTelephone, MtTelephone1, MtTelephone2, _
                                            MtTelephone3, MtTelephone4, MtMobile}
        '-----------------------------------   'Affaire  -------------------------------------------
        MtNumeroAffaire = "ProjectNumber"
        MtNumeroAffaireTexte = "TextProjectNumber"
        MtAbregeClient = "ClientShortened"
        MtReference1Affaire = "ProjectReference1"
        MtReference2Affaire = "ProjectReference2"
        MtResponsable = "Responsible"
        MtContactAffaire = "ProjectContact"
        MtAdresse1Affaire = "ProjectAddress1"
        MtAdresse2Affaire = "ProjectAddress2"
        MtCodePostalAffaire = "ProjectPostCode"
        MtLocaliteAffaire = "ProjectTown"
        MtTelephoneAffaire = "ProjectPhone"
        MtTelefaxAffaire = "ProjectFax"
        MtTeleMobileAffaire = "ProjectMobile"
        MtTeleEmailAffaire = "ProjectEmail"
        MtDateCreation = "ProjectCreationDate"
        MtDateModification = "ProjectModificationDate"
        MtDateDevis = "QuoteDate"
        MtDescription = "Description"
        MtEtat = "Status"
        MtEtatTexte = "TextStatus"
        MtDocument = "Document"
        MtAffairePrixBrut = "GrossPrice"
        MtPrixBrutRemisable = "DiscountableGrossPrice"
        MtTauxRemise = "DiscountRate"
        MtMontantRemise = "DiscountSum"
        MtAffairePrixNet = "NetPrice"
        MtMontantTVA = "VATSum"
        MtTauxTVA = "VATRate"
        MtTauxTPS = "TPSRate"
        MtMontantTPS = "TPSSum"
        MtTauxTVQ = "QSTRate"
        MtMontantTVQ = "QSTSum"
        MtPrixTTC = "AllTaxInclPrice"
        MtAcompte = "Deposit"
        MtPrixAPayer = "PriceToPay"
        MtCoefficientVenteAffaire = "ProjectSaleCoffecient"
        MtTauxTVATexte = "VATRateText"
        MtGammePref = "PreferedRange"
        MtDecorPrefLP = "MIPreferedColour"
        MtDecorPrefOpt = "OptPreferedColour"
        MtEchelleDessin = "ScaleDrawing"
        MtDessinCote = "DimensionalDrawing"
        MtLargeurMAx = "MaxWidth"
        MtHauteurMax = "MaxHeight"


        ' Project column keys; the Case GtAffaire branch of InitAlias is the only path that
        ' applies this array.
        MtTabChampsAffaire = New String() {MtNumeroAffaire, MtNumeroAffaireTexte, MtAbregeClient, MtReference1Affaire, MtReference2Affaire, MtResponsable, _
                                           MtContactAffaire, MtAdresse1Affaire, MtAdresse2Affaire, MtCodePostalAffaire, MtLocaliteAffaire, MtTelephoneAffaire, _
                                           MtTelefaxAffaire, MtTeleMobileAffaire, MtTeleEmailAffaire, MtDateCreation, MtDateModification, MtDateDevis, _
                                           MtDescription, MtEtat, MtEtatTexte, MtDocument, MtAffairePrixBrut, MtPrixBrutRemisable, MtTauxRemise, MtMontantRemise, _
                                           MtAffairePrixNet, MtMontantTVA, MtTauxTVA, MtTauxTPS, MtMontantTPS, MtTauxTVQ, MtMontantTVQ, MtPrixTTC, MtAcompte, _
                                           MtPrixAPayer, MtCoefficientVenteAffaire, MtTauxTVATexte, MtGammePref, MtDecorPrefLP, MtDecorPrefOpt, MtEchelleDessin, _
                                           MtDessinCote, MtLargeurMAx, MtHauteurMax}
        ' The line column names follow. They are public because InitColonnes and FillColonnes use
        ' them directly as DataTable column names.
        GtDessin = "Drawing"
        GtCommentaire = "Comment"
        GtCommentaireTraduit = "TranslatedComment"
        GtDimension1 = "Dimension1"
        GtDimension2 = "Dimension2"
        GtDimensions = "Dimensions"
        GtSecDimension1 = "SecDimension1"
        GtSecDimension2 = "SecDimension2"
        GtSecDimensions = "SecDimensions"
        GtDecor = "Colour"
        GtDecorTraduit = "TranslatedColour"
        GtGamme = "Range"
        GtGammeTraduite = "TranslatedRange"
        GtLibelle = "Name"
        GtLibelleTraduit = "TranslatedName"
        GtReference = "Reference"
        GtNumeroLigne = "LineNumber"
        GtHauteurSol = "FloorHeight"
        GtNumeroOption = "OptionNumber"
        GtNumeroVariante = "VariantNumber"
        GtPtrNumeroAffaire = "ProjectNumberPointer"
        GtQuantite = "Quantity"
        GtImprimerApres = "PrintAfter"
        GtPrixNonRemise = "PriceWithoutDiscount"
        GtRemarque = "Remark"
        GtMatiere = "Material"
        GtMatiereTraduite = "TranslatedMaterial"
        ' "GrossPrice" and "NetPrice" repeat the project names MtAffairePrixBrut and
        ' MtAffairePrixNet; each table resolves them against its own columns.
        GtLignePrixBrut = "GrossPrice"
        GtPrixBrutAvecOption = "GrossPriceWithOption"
        GtPrixBrutImpose = "GrossPriceSet"
        GtPrixBrutTotal = "TotalGrossPrice"
        GtPrixUnitOptQte = "QtyOptUnitPrice"
        GtLignePrixNet = "NetPrice"
        GtPrixNetAvecOption = "NetPriceWithOption"
        GtPrixNetImpose = "NetPriceSet"
        GtPrixNetTotal = "TotalNetPrice"
        GtPrixUnitOptNetQte = "QtyOptNetUnitPrice"

        ' Serves both the "Items" and "Options" sources, which share one column layout.
        MtTabChampsLignes = New String() {GtDessin, GtCommentaire, GtCommentaireTraduit, GtDimension1, GtDimension2, GtDimensions, _
                                          GtSecDimension1, GtSecDimension2, GtSecDimensions, GtDecor, GtDecorTraduit, GtGamme, _
                                          GtGammeTraduite, GtLibelle, GtLibelleTraduit, GtReference, GtNumeroLigne, GtHauteurSol, _
                                          GtNumeroOption, GtNumeroVariante, GtPtrNumeroAffaire, GtQuantite, GtImprimerApres, GtPrixNonRemise, _
                                          GtRemarque, GtMatiere, GtMatiereTraduite, GtLignePrixBrut, GtPrixBrutAvecOption, GtPrixBrutImpose, _
                                          GtPrixBrutTotal, GtPrixUnitOptQte, GtLignePrixNet, GtPrixNetAvecOption, GtPrixNetImpose, _
                                          GtPrixNetTotal, GtPrixUnitOptNetQte}


        ' Group column names; the "Cumule" pair fills the included table and the "NonCumule" pair
        ' fills the not-included table.
        GtLibelleGrp = "GroupName"
        GtBrutCumuleGrp = "GrpAddUpGross"
        GtNetCumuleGrp = "GrpAddUpNet"
        GtBrutNonCumuleGrp = "GrpNotAddUpGross"
        GtNetNonCumuleGrp = "GrpNotAddUpNet"

        ' Three names per group table, matching the three columns InitColonnesRegInclus and
        ' InitColonnesRegNonInclus add.
        MtTabChampsRegInclus = New String() {GtLibelleGrp, GtBrutCumuleGrp, GtNetCumuleGrp}

        MtTabChampsRegNonInclus = New String() {GtLibelleGrp, GtBrutNonCumuleGrp, GtNetNonCumuleGrp}
    End Sub

    ''' <summary>
    ''' Adds the 37 line columns to an empty table; the name fields must already be set by
    ''' TraduitAllAlias. Adding a name that is already in Dt throws, so call it once per table. The
    ''' column types decide how FillColonnes values are stored: Int16 for line, option and variant
    ''' numbers and floor height, Single for quantity, Boolean for flags and Decimal for prices.
    ''' </summary>
    Public Sub InitColonnes(ByRef Dt As System.Data.DataTable)
        Dt.Columns.Add(GtDessin, GetType(System.Drawing.Image))
        Dt.Columns.Add(GtCommentaire, GetType(String))
        Dt.Columns.Add(GtCommentaireTraduit, GetType(String))
        Dt.Columns.Add(GtDimension1, GetType(String))
        Dt.Columns.Add(GtDimension2, GetType(String))
        Dt.Columns.Add(GtDimensions, GetType(String))
        Dt.Columns.Add(GtSecDimension1, GetType(String))
        Dt.Columns.Add(GtSecDimension2, GetType(String))
        Dt.Columns.Add(GtSecDimensions, GetType(String))
        Dt.Columns.Add(GtDecor, GetType(String))
        Dt.Columns.Add(GtDecorTraduit, GetType(String))
        Dt.Columns.Add(GtGamme, GetType(String))
        Dt.Columns.Add(GtGammeTraduite, GetType(String))
        Dt.Columns.Add(GtLibelle, GetType(String))
        Dt.Columns.Add(GtLibelleTraduit, GetType(String))
        Dt.Columns.Add(GtReference, GetType(String))
        ' Each value written to an Int16 column must convert to Int16 when FillColonnes stores it.
        Dt.Columns.Add(GtNumeroLigne, GetType(Int16))
        Dt.Columns.Add(GtHauteurSol, GetType(Int16))
        Dt.Columns.Add(GtNumeroOption, GetType(Int16))
        Dt.Columns.Add(GtNumeroVariante, GetType(Int16))
        Dt.Columns.Add(GtPtrNumeroAffaire, GetType(Int32))
        Dt.Columns.Add(GtQuantite, GetType(Single))
        Dt.Columns.Add(GtImprimerApres, GetType(Boolean))
        Dt.Columns.Add(GtPrixNonRemise, GetType(Boolean))
        Dt.Columns.Add(GtRemarque, GetType(Boolean))
        Dt.Columns.Add(GtMatiere, GetType(String))
        Dt.Columns.Add(GtMatiereTraduite, GetType(String))
        ' Line prices use Decimal, while the group totals below use Single columns.
        Dt.Columns.Add(GtLignePrixBrut, GetType(Decimal))
        Dt.Columns.Add(GtPrixBrutAvecOption, GetType(Decimal))
        Dt.Columns.Add(GtPrixBrutImpose, GetType(Decimal))
        Dt.Columns.Add(GtPrixBrutTotal, GetType(Decimal))
        Dt.Columns.Add(GtPrixUnitOptQte, GetType(Decimal))
        Dt.Columns.Add(GtLignePrixNet, GetType(Decimal))
        Dt.Columns.Add(GtPrixNetAvecOption, GetType(Decimal))
        Dt.Columns.Add(GtPrixNetImpose, GetType(Decimal))
        Dt.Columns.Add(GtPrixNetTotal, GetType(Decimal))
        Dt.Columns.Add(GtPrixUnitOptNetQte, GetType(Decimal))

    End Sub
    ''' <summary>
    ''' Creates the included-groups layout; FillColonnesRegInclus writes into exactly these three
    ''' columns.
    ''' </summary>
    Public Sub InitColonnesRegInclus(ByRef Dt As System.Data.DataTable)
        Dt.Columns.Add(GtLibelleGrp, GetType(String))
        Dt.Columns.Add(GtBrutCumuleGrp, GetType(Single))
        Dt.Columns.Add(GtNetCumuleGrp, GetType(Single))
    End Sub
    Public Sub InitColonnesRegNonInclus(ByRef Dt As System.Data.DataTable)
        Dt.Columns.Add(GtLibelleGrp, GetType(String))
        Dt.Columns.Add(GtBrutNonCumuleGrp, GetType(Single))
        Dt.Columns.Add(GtNetNonCumuleGrp, GetType(Single))
    End Sub

    ''' <summary>
    ''' Adds one row per group whose added-up gross and net totals are both above zero. For example,
    ''' with totals (120, 100), (0, 0) and (50, 0), only the first group gets a row. Because And
    ''' does not short-circuit, both arrays are read at every index, so they must be at least as
    ''' long as tLibelleGrp.
    ''' </summary>
    Public Sub FillColonnesRegInclus(ByRef Dt As System.Data.DataTable, ByRef Lignes As DocumentVelox.clsRegroupement)
        Dim vMaligne As System.Data.DataRow
        ' Short index: groups are read by position from zero to Count - 1, and an empty list adds
        ' no rows.
        For Ix As Short = 0 To Lignes.tLibelleGrp.Count - 1

            ' A group with either total at or below zero is left out of the table and so does not
            ' appear in the report.
            If Lignes.sBrutCumuleGrp(Ix) > 0 And Lignes.sNetCumuleGrp(Ix) > 0 Then
                vMaligne = Dt.NewRow
                vMaligne.Item(GtLibelleGrp) = Lignes.tLibelleGrp(Ix)
                vMaligne.Item(GtBrutCumuleGrp) = Lignes.sBrutCumuleGrp(Ix)
                vMaligne.Item(GtNetCumuleGrp) = Lignes.sNetCumuleGrp(Ix)
                Dt.Rows.Add(vMaligne)
            End If
        Next
    End Sub
    ''' <summary>
    ''' Same filter and row building as FillColonnesRegInclus, into the not-included column names.
    ''' Which groups end up here depends on the clsRegroupement the caller passes.
    ''' </summary>
    Public Sub FillColonnesRegNonInclus(ByRef Dt As System.Data.DataTable, ByRef Lignes As DocumentVelox.clsRegroupement)
        Dim vMaligne As System.Data.DataRow
        For Ix As Short = 0 To Lignes.tLibelleGrp.Count - 1
            If Lignes.sBrutCumuleGrp(Ix) > 0 And Lignes.sNetCumuleGrp(Ix) > 0 Then
                vMaligne = Dt.NewRow
                vMaligne.Item(GtLibelleGrp) = Lignes.tLibelleGrp(Ix)
                ' Values come from the sBrutCumuleGrp and sNetCumuleGrp members of the passed
                ' object, stored under the not-added-up column names.
                vMaligne.Item(GtBrutNonCumuleGrp) = Lignes.sBrutCumuleGrp(Ix)
                vMaligne.Item(GtNetNonCumuleGrp) = Lignes.sNetCumuleGrp(Ix)
                Dt.Rows.Add(vMaligne)
            End If
        Next

    End Sub

    ''' <summary>
    ''' Appends one row per quote line in list order, copying each property into the column of the
    ''' same name. Dt must already have the columns from InitColonnes, or the Item lookups throw. An
    ''' empty list adds nothing.
    ''' </summary>
    Public Sub FillColonnes(ByRef Dt As System.Data.DataTable, ByRef Lignes As List(Of DocumentVelox.DevisLigne))
        Dim vMaligne As System.Data.DataRow
        For Each vLigne As DocumentVelox.DevisLigne In Lignes
            vMaligne = Dt.NewRow

            vMaligne.Item(GtDessin) = vLigne.Drawing
            vMaligne.Item(GtCommentaire) = vLigne.Comment
            vMaligne.Item(GtCommentaireTraduit) = vLigne.TranslatedComment
            vMaligne.Item(GtDimension1) = vLigne.Dimension1
            vMaligne.Item(GtDimension2) = vLigne.Dimension2
            vMaligne.Item(GtDimensions) = vLigne.Dimensions
            vMaligne.Item(GtSecDimension1) = vLigne.SecDimension1
            vMaligne.Item(GtSecDimension2) = vLigne.SecDimension2
            vMaligne.Item(GtSecDimensions) = vLigne.SecDimensions
            vMaligne.Item(GtDecor) = vLigne.Colour
            vMaligne.Item(GtDecorTraduit) = vLigne.TranslatedColour
            vMaligne.Item(GtGamme) = vLigne.Range
            vMaligne.Item(GtGammeTraduite) = vLigne.TranslatedRange
            ' Trim is called on Name and TranslatedName, so both must be non-Nothing for every
            ' line; the other text properties are copied as they are.
            vMaligne.Item(GtLibelle) = vLigne.Name.Trim
            vMaligne.Item(GtLibelleTraduit) = vLigne.TranslatedName.Trim
            vMaligne.Item(GtReference) = vLigne.Reference
            vMaligne.Item(GtHauteurSol) = vLigne.FloorHeight
            ' Floor height is assigned before the line number; the order does not matter, because
            ' each value goes to its column by name.
            vMaligne.Item(GtNumeroLigne) = vLigne.LineNumber
            vMaligne.Item(GtNumeroOption) = vLigne.OptionNumber
            vMaligne.Item(GtNumeroVariante) = vLigne.VariantNumber
            vMaligne.Item(GtPtrNumeroAffaire) = vLigne.ProjectNumberPointer
            vMaligne.Item(GtQuantite) = vLigne.Quantity
            vMaligne.Item(GtImprimerApres) = vLigne.PrintAfter
            vMaligne.Item(GtPrixNonRemise) = vLigne.PriceWithoutDiscount
            vMaligne.Item(GtRemarque) = vLigne.Remark
            vMaligne.Item(GtMatiere) = vLigne.Material
            vMaligne.Item(GtMatiereTraduite) = vLigne.TranslatedMaterial
            vMaligne.Item(GtLignePrixBrut) = vLigne.GrossPrice
            vMaligne.Item(GtPrixBrutAvecOption) = vLigne.GrossPriceWithOption
            vMaligne.Item(GtPrixBrutImpose) = vLigne.GrossPriceSet
            vMaligne.Item(GtPrixBrutTotal) = vLigne.TotalGrossPrice
            vMaligne.Item(GtPrixUnitOptQte) = vLigne.QtyOptUnitPrice
            vMaligne.Item(GtLignePrixNet) = vLigne.NetPrice
            vMaligne.Item(GtPrixNetAvecOption) = vLigne.NetPriceWithOption
            vMaligne.Item(GtPrixNetImpose) = vLigne.NetPriceSet
            vMaligne.Item(GtPrixNetTotal) = vLigne.TotalNetPrice
            vMaligne.Item(GtPrixUnitOptNetQte) = vLigne.QtyOptNetUnitPrice

            ' The row joins Dt only here, after every column is set; a property that throws
            ' earlier leaves that line out.
            Dt.Rows.Add(vMaligne)
        Next

    End Sub

    ''' <summary>
    ''' Picks the column-name array for the source's table. A source whose Name matches no case,
    ''' including "Groups", gets no table or column alias.
    ''' </summary>
    Private Sub InitAlias(ByRef stiBusObjSrc As Stimulsoft.Report.Dictionary.StiDataTableSource)

        ' Example: a source named "Options" reaches the GtLignes, GtOptions case, so its 37
        ' columns are translated like the Items table.
        Select Case stiBusObjSrc.Name
            Case GtClient
                mTraduitAlias(stiBusObjSrc, MtTabChampsClient)
            Case GtAffaire
                mTraduitAlias(stiBusObjSrc, MtTabChampsAffaire)
            ' Items and Options share the column array, and mTraduitAlias gives them different
            ' table aliases.
            Case GtLignes, GtOptions
                mTraduitAlias(stiBusObjSrc, MtTabChampsLignes)
            Case GtInclus
                mTraduitAlias(stiBusObjSrc, MtTabChampsRegInclus)
            Case GtNonInclus
                mTraduitAlias(stiBusObjSrc, MtTabChampsRegNonInclus)
        End Select

    End Sub

    ''' <summary>
    ''' Sets the table alias from its alias key, then each listed column's alias from its own name.
    ''' Example: for the "Project" source the alias is d_TraduitTexte("Affaire"), and column
    ''' "QuoteDate" gets d_TraduitTexte("QuoteDate"). tTabChamps must come from TraduitAllAlias,
    ''' since a Nothing array fails on Length.
    ''' </summary>
    Private Sub mTraduitAlias(ByRef stiBusObjSrc As Stimulsoft.Report.Dictionary.StiDataTableSource, ByRef tTabChamps() As String)
        Dim collChamps As Stimulsoft.Report.Dictionary.StiDataColumnsCollection = stiBusObjSrc.Columns
        'La Table
        'Traduction de l'alias de la table
        Select Case stiBusObjSrc.Name
            Case GtClient
                stiBusObjSrc.Alias = d_TraduitTexte(MtAliasClient)
            Case GtAffaire
                stiBusObjSrc.Alias = d_TraduitTexte(MtAliasAffaire)
            Case GtLignes
                stiBusObjSrc.Alias = d_TraduitTexte(MtAliasLignes)
            Case GtOptions
                stiBusObjSrc.Alias = d_TraduitTexte(MtAliasOptions)
            Case GtInclus
                stiBusObjSrc.Alias = d_TraduitTexte(MtAliasRegInclus)
            Case GtNonInclus
                stiBusObjSrc.Alias = d_TraduitTexte(MtAliasRegNonInclus)
        End Select


        'Les colonnes
        'Traduction de l'alias des colonnes
        For ix As Byte = 0 To tTabChamps.Length - 1

            ' Each column is wrapped separately, so a failed lookup or assignment for one name
            ' does not stop the remaining columns from being translated.
            Try
                collChamps.Item(tTabChamps(ix)).Alias = d_TraduitTexte(tTabChamps(ix))
            Catch ex As Exception
                ' The error is shown only when GbVisualBasic is True; otherwise the column keeps
                ' its old alias and the loop continues.
                If GbVisualBasic = True Then MessageBox.Show(tTabChamps(ix) & ": " & ex.Message, "mTraduitAlias", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try

        Next

    End Sub
End Module
