' Declares the fields and constants of a Windows Forms form class. These include string keys for
' the client grid columns, fixed indices 0 to 7, three line-type codes, and many Boolean flags for
' loading, display, modification and paste state. It also holds a client row, a work line row and
' a list of line rows. All fields are shared by every part of this partial class, and the Public
' ones can also be set from outside it. The constructor builds the controls, and Dispose releases
' the component container before the base form disposes.
Imports Velox300
Imports LectCsv
Imports DF_Travail
Imports NLog

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FrmMajAffaires
    Inherits System.Windows.Forms.Form

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer

    'Constantes pour la grille Client
    Private Const Mt_Grid_Abrege = "tAbrege"
    ''' <summary>
    ''' Each column key is a plain string, so it only matches a grid column whose name is spelled
    ''' exactly the same.
    ''' </summary>
    Private Const Mt_Grid_Nom = "tNom"
    Private Const Mt_Grid_Tel = "tTel"
    Private Const Mt_Grid_Fax = "tFax"
    Private Const Mt_Grid_Appellation = "cboAppellation"
    Private Const Mt_Grid_Coeff = "nCoeff"
    Private Const Mt_Grid_RefExterne = "tRefExterne"
    Private Const Mt_Grid_Tel1 = "tTel1"
    Private Const Mt_Grid_Tel2 = "tTel2"
    Private Const Mt_Grid_Tel3 = "tTel3"
    Private Const Mt_Grid_Tel4 = "tTel4"
    Private Const Mt_Grid_Divers1 = "cboDivers1"
    Private Const Mt_Grid_Divers2 = "cboDivers2"
    Private Const Mt_Grid_Divers3 = "cboDivers3"
    Private Const Mt_Grid_Divers4 = "cboDivers4"

    ''' <summary>
    ''' Boolean fields without an initializer start as False, unlike MbCanClick and MbCanCreateNLO,
    ''' which start as True.
    ''' </summary>
    Private bNewClient As Boolean
    Private tSite As String 'désigne le champ ou se trouve l'adresse du site comprenant le code postal et la localite
    Private OldTabrege As String
    Private Responsable As String
    Private NouveauResponsable As String
    Private MbNumLignesOnTvw As Boolean
    Public bModificationClient As Boolean

    'Constantes pour la grille Affaire

    'Constantes pour la grille Document

    Private MoldGamme As Short

    'Multi EntrepriseVariable
    Public GbModificationAffaire As Boolean
    Private bAffichageEnCours As Boolean
    Private ImgSplitDist As Integer
    Private TvwSplitDist As Integer

    Private MbShowOK As Boolean

    Private MbWantAdaptDim As Boolean
    'Pour empêcher de cliquer sur OK deux fois
    Private MbCanClick As Boolean = True
    ''' <summary>
    ''' Both dictionaries stay Nothing until something assigns them, so they must be created before
    ''' any lookup.
    ''' </summary>
    Private MdicToolTip As Dictionary(Of String, String)

    Private MdicImgRapport As Dictionary(Of Integer, String)

    'Constantes pour la grille Ligne

    Public NodeLignes As TreeNode
    Public bModificationLigne As Boolean
    Public bModificationLignes As Boolean
    Public bRecuperationLignes As Boolean
    Private bFiltrerOptionsAuto As Boolean
    Public sTauxRemise As Single
    Public oTypePrix As Byte
    Public GiGammePreferee As Short
    Public GiDecorLPPrefere As Short
    Public GiDecorOPTPrefere As Short

    Private PremierEtat As Byte
    Private PremierTVA As String
    Private PremierDocument As String

    Private CreationOptions As Boolean

    Private bCollerOption As Boolean
    Private ActiverColler As Boolean
    Private bAfficherListeAuto As Boolean
    Private GammeLigne As Short

    Private MatiereLigne As Short

    Private CollerGamme As Integer
    Private CollerNumero1 As Integer
    Private CollerNumero2 As Integer
    Private CollerNumeroVar As Integer


    Private bHauteurLargeur As Boolean
    Private bSaisirReferenceManuellement As Boolean
    Private MbRowDim1Enabled As Boolean
    Private MbRowDim2Enabled As Boolean
    Private MbRowQteEnabled As Boolean
    Private MdicColor As Dictionary(Of Short, String)
    Private MbDimSecExist As Boolean

    Private MPicVLX As PictureBox

    ''' <summary>
    ''' Starts True, so creation is allowed until some code clears the flag.
    ''' </summary>
    Private MbCanCreateNLO As Boolean = True
    Private bNotRefresh As Boolean

    Private oldAffaire As Integer
    Private OrdreSaisie As Integer
    Private lNumeroEnCours As Integer

    Private MbLoad As Boolean
    Private bAjout As Boolean
    Private bNouveau As Boolean
    Private AffichageEnCours As Boolean
    Private bCommencerALaFin As Boolean

    Private UnLoadEnCours As Boolean

    Public Numero1EnCours As Short
    Public Numerotation As String

    ''' <summary>
    ''' Fixed key "Root", kept as one constant so every use of it refers to the same node key.
    ''' </summary>
    Private Const RootNode As String = "Root"
    Private FamilleLigne As Short

    Private ForcerModification As Boolean

    ''' <summary>
    ''' A Short constant of 90, so the fixed row height does not change at run time.
    ''' </summary>
    Private Const MiFixRowHeight As Short = 90

    ''' <summary>
    ''' Line type codes are the Byte values 0, 1 and 2, and a line's type is compared against these
    ''' numbers.
    ''' </summary>
    Private Const Mo_TypeLigne_Article As Byte = 0
    Private Const Mo_TypeLigne_Remarque As Byte = 1
    Private Const Mo_TypeLigne_HorsTarif As Byte = 2

    ''' <summary>
    ''' Indices run in order from 0 to 7, one per value, so inserting a new one means shifting every
    ''' later value.
    ''' </summary>
    Private Const MiNumero As Short = 0
    Private Const MiClient As Short = 1
    Private Const MiResp As Short = 2
    Private Const MiRef1 As Short = 3
    Private Const MiRef2 As Short = 4
    Private Const MiCreattion As Short = 5
    Private Const MiModif As Short = 6
    Private Const MiDevis As Short = 7

    Public GSelectedTabIndex As Short

    Public Gdevis As Velox4.DocumentVelox.DevisVelox

    Private MtTxtFrm As String
    Private MLblNumeroLigne As Label
    '*** Fiche client
    Private Client As Velox300.tbl_ClientsRow

    '*** Fiche Affaire
    Private Ligne As DF_Travail.tbl_WorkLignesRow

    '*** Les lignes 
    Private MListLignes As List(Of Velox300.tbl_LignesRow)

    ''' <summary>
    ''' InitializeComponent runs first, so the controls exist before any other code in the form uses
    ''' them.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally ensures the base form is disposed even if disposing the components throws.
        Try
            ' AndAlso skips the Dispose call when the method runs from a finalizer (disposing is
            ' False) or when no container was ever created.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Runs last so the base Form releases its own handle and controls after this class's
            ' components.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
