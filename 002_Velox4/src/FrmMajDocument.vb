' Partial half of a Windows Forms form, marked as designer-generated, that declares the controls
' and the per-section state behind an editor for a document's page layout. The Infragistics
' toolbar manager, with four dock areas, hosts the toolbar, and a split container, a property
' control, a status bar and a Stimulsoft viewer bound to a StiReport make up the body. Each layout
' section (first-page header, following-page header, introduction, opening summary, body, closing,
' drawings, attestation, page footers) repeats one field pattern. That pattern pairs a string
' constant naming its grid row with a type byte, a font, plain and RTF text, border values and a
' dictionary.
Imports Stimulsoft.Report
Imports Stimulsoft.Report.Components
Imports Velox300
Imports Xceed.Zip
Imports Xceed.FileSystem
Imports Infragistics.Win.UltraWinToolbars

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FrmMajDocument
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' InitializeComponent must run first, because every control field below stays Nothing until it
    ''' is created there.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes the base form's Dispose run even when disposing the component
        ' container throws.
        Try
            ' When disposing is False, the call comes from finalization, so managed components are
            ' left alone and only the base class is told.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents fields rewire any Handles-clause handlers automatically when a new instance is
    ''' assigned to them.
    ''' </summary>
    Friend WithEvents Utb As Infragistics.Win.UltraWinToolbars.UltraToolbarsManager
    Friend WithEvents PnlContainer As System.Windows.Forms.Panel
    ''' <summary>
    ''' There is one dock area per form edge, so the toolbar can be docked on any side.
    ''' </summary>
    Friend WithEvents _Form1_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Form1_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Form1_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Form1_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents SplitContainer As System.Windows.Forms.SplitContainer
    Friend WithEvents UpropDoc As Velox4.d_ctrl_Properties
    Friend WithEvents Usb As Infragistics.Win.UltraWinStatusBar.UltraStatusBar
    Friend WithEvents StiViewerCtrl As Stimulsoft.Report.Viewer.StiViewerControl
    Friend WithEvents Ofd As System.Windows.Forms.OpenFileDialog
    Friend WithEvents StiRapport As Stimulsoft.Report.StiReport

    ''' <summary>
    ''' These toolbar buttons are plain fields, not WithEvents, so Handles clauses cannot bind to
    ''' them; their events need AddHandler or toolbar-level events.
    ''' </summary>
    Private MBtnNew As ButtonTool
    Private MBtnOpen As ButtonTool
    Private MBtnSave As ButtonTool
    Private MBtnSaveSous As ButtonTool
    Private MBtnDel As ButtonTool
    Private MBtnPreview As ButtonTool
    Private MBtnModele As ButtonTool
    Private MBtnMiseEnPage As ButtonTool
    Private MBtnEditer As ButtonTool

    ''' <summary>
    ''' This is a reference field, so it holds Nothing until a row is assigned, and members must not
    ''' be read through it before then.
    ''' </summary>
    Private MDoc As tbl_DocumentsRow

    ''' <summary>
    ''' These Boolean flags start False by language default, so any check on them reads as not-done
    ''' until code sets them.
    ''' </summary>
    Private MbShowProp As Boolean


    Private MbGetTextOK As Boolean

    Private MbOpenSaveOK As Boolean

    Private MtOldMiseEnPage As String

    Private MtFontDoc As String

    Private MbloadOk As Boolean

    ''' <summary>
    ''' A Byte constant is limited to 0–255, so raising this limit past that range would need a
    ''' wider type.
    ''' </summary>
    Private Const MoMaxCaract As Byte = 20


    'nom des titres de lignes to grid
    Private Const Mt_Grid_TitrePropDoc As String = "PropDoc"

    ''' <summary>
    ''' The grid compares the string values, not the constant names, so renaming a constant is
    ''' harmless, but editing a value changes the row key it matches.
    ''' </summary>
    Private Const Mt_Grid_IdDoc As String = "IdDoc"
    Private Const Mt_Grid_NomDoc As String = "NomDoc"
    Private Const Mt_Grid_DescDoc As String = "DescDoc"
    Private Const Mt_Grid_TypeMiseEnPage As String = "TypeMiseEnPage"
    Private Const Mt_Grid_LangueDoc As String = "LangueDoc"
    Private Const Mt_Grid_NbrExplDoc As String = "NbrExplDoc"
    Private Const Mt_Grid_PoliceDoc As String = "PoliceDoc"
    Private Const Mt_Grid_MargeHDoc As String = "MargeHDoc"
    Private Const Mt_Grid_MargeDDoc As String = "MargeDDoc"
    Private Const Mt_Grid_MargeBDoc As String = "MargeBDoc"
    Private Const Mt_Grid_MargeGDoc As String = "MargeGDoc"
    Private Const Mt_Grid_Echelle As String = "iEchelle"
    Private Const Mt_Grid_DessCote As String = "bDessinCote"
    Private Const Mt_Grid_LargMaxi As String = "sLargMaxi"
    Private Const Mt_Grid_HautMaxi As String = "sHautMaxi"

    ''' <summary>
    ''' This field is initialised to String.Empty, while MtDescDoc, MtDescDocRTF and
    ''' MtxtMiseEnPageFIRST below are not and start as Nothing. Calling .Length or other members on
    ''' those three fails until they are assigned.
    ''' </summary>
    Private MtKey As String = String.Empty
    Private MFontDescDoc As Font

    Private MtDescDoc As String
    Private MtDescDocRTF As String
    Private MtxtMiseEnPageFIRST As String

    ''' <summary>
    ''' Both default strings start as Nothing, so they must be filled before they are compared or
    ''' concatenated into report text.
    ''' </summary>
    Private MtPoliceDefault As String
    Private MtTxtEchelleDefaut As String

    '-----------------------------------page en-tete
    'nom des titres de lignes to grid
    Private Const Mt_Grid_TitreSociete As String = "socSociete"

    'La données est la clé primaire de socSociete mais 
    'on propose que le nom et pas Nr de société (pas envie de voir des 1 , 2 ou 3)

    Private Const Mt_Grid_NomSociete As String = "socNom"
    ''' <summary>
    ''' The company rows share the "soc" prefix, which sets them apart from the document-property
    ''' rows above.
    ''' </summary>
    Private Const Mt_Grid_AdresseSociete As String = "socAdresse"
    Private Const Mt_Grid_CodePostalSociete As String = "socCodePostal"
    Private Const Mt_Grid_LocaliteSociete As String = "socLocalite"
    Private Const Mt_Grid_TelSociete As String = "socTelephone"
    Private Const Mt_Grid_FaxSociete As String = "socFax"
    Private Const Mt_Grid_EmailSociete As String = "socEmail"
    Private Const Mt_Grid_SiteWebSociete As String = "socSite Web"
    Private Const Mt_Grid_LogoSociete As String = "socLogo"
    Private Const Mt_Grid_NomSignataire As String = "socNomSignataire"
    Private Const Mt_Grid_TitreSignataire As String = "socTitreSignataire"
    Private Const Mt_Grid_UseRespDossier As String = "socUseRespDossier"

    ''' <summary>
    ''' These two fields use the same v_mod_Report.Bord type and Boolean flag as the section
    ''' settings further down.
    ''' </summary>
    Private MoUseRespDossier As v_mod_Report.Bord
    Private MbUseRespDossier As Boolean



    '-----------------------------------pg1
    'nom des titres de lignes to grid
    Private Const Mt_Grid_TitreEntetePg1 As String = "EntetePage1"

    'ligne No 1
    Private Const Mt_Grid_TypeEntetePg1 As String = "TypePresEntetePg1"
    ''' <summary>
    ''' Each section's presentation type is held in a Byte, so its values are limited to 0–255.
    ''' </summary>
    Private MoTypeEntetePg1 As Byte

    Private Const Mt_Grid_BordEntetePg1 As String = "BordEntetePg1"
    ''' <summary>
    ''' This border value uses the shared v_mod_Report.Bord type, like the border field of every
    ''' later section.
    ''' </summary>
    Private MoBordEntetePg1 As v_mod_Report.Bord

    ''' <summary>
    ''' Every section dictionary is declared without New, so it is Nothing until created, and Add or
    ''' indexer calls on it fail before that.
    ''' </summary>
    Private MDicEntetePg1 As Dictionary(Of Integer, String)

    '----------------------------------pg suivant
    'nom des titres de lignes to grid
    Private Const Mt_Grid_TitreEntetePgNext As String = "EntetePageNext"

    Private Const Mt_Grid_TypeEntetePgNext As String = "TypePresEntetePgNext"

    Private Const Mt_Grid_EntetePgNextRTF As String = "EntetePgNextRTF"

    Private Const Mt_Grid_BordEntetePgNext As String = "BordEntetePgNext"

    ''' <summary>
    ''' The following-page header keeps both a plain-text and an RTF copy of its content, alongside
    ''' its own font.
    ''' </summary>
    Private MoTypeEntetePgNext As Byte
    Private MFontEntetePgNext As Font
    ''' <summary>
    ''' The text pair starts as String.Empty rather than Nothing, so length checks and concatenation
    ''' work before any content is loaded.
    ''' </summary>
    Private MtEntetePgNextTxt As String = String.Empty
    Private MtEntetePgNextRTF As String = String.Empty

    Private MoBordEntetePgNext As v_mod_Report.Bord



    Private MDicEntetePgNext As Dictionary(Of Integer, String)

    '--------------------------------- introduction


    Private Const Mt_Grid_TitreIntro As String = "Intro"
    Private Const Mt_Grid_TypeIntro As String = "TypeIntro"
    Private Const Mt_Grid_BordIntro As String = "BordIntro"
    Private Const Mt_Grid_IntroSautPgApres As String = "IntroSaufPfApres"
    Private Const Mt_Grid_IntroRTF As String = "IntroRTF"

    ''' <summary>
    ''' The introduction repeats the header pattern of type, font, text, RTF and border, and adds a
    ''' page-break flag.
    ''' </summary>
    Private MoTypeIntro As Byte
    Private MFontIntro As Font
    Private MtIntroTxt As String = String.Empty
    Private MtIntroRTF As String = String.Empty
    Private MoBordIntro As v_mod_Report.Bord

    ''' <summary>
    ''' The page-break flag defaults to False, so no break follows the introduction until it is set.
    ''' </summary>
    Private MbIntroSautPgApres As Boolean

    Private MDicIntro As Dictionary(Of Integer, String)

    '--------------------------------- resume du debut


    Private Const Mt_Grid_TitreResumeDebut As String = "ResumeDebut"
    Private Const Mt_Grid_TypeResumeDebut As String = "TypeResumeDebut"
    Private Const Mt_Grid_BordResumeDebut As String = "BordResumeDebut"
    Private Const Mt_Grid_ResumeDebutRTF As String = "ResumeDeburRTF"
    Private Const Mt_Grid_ResumeDebutSautPgApres As String = "ResumeDebutSaufPfApres"

    ''' <summary>
    ''' The opening summary uses the same set of fields as the introduction, including its own
    ''' page-break flag.
    ''' </summary>
    Private MoTypeResumeDebut As Byte
    Private MFontResumeDebut As Font
    Private MtResumeDebutTxt As String = String.Empty
    Private MtResumeDebutRTF As String = String.Empty
    Private MoBordResumeDebut As v_mod_Report.Bord
    Private MbResumeDebutSautPgApres As Boolean


    Private MDicResumeDebut As Dictionary(Of Integer, String)

    '--------------------------------- corps

    'nom des titres de lignes to grid
    Private Const Mt_Grid_TitreCorps As String = "Corps"

    'ligne No 1
    Private Const Mt_Grid_TypeCorps As String = "TypeCorps"


    'ligne intitulée corps
    Private Const Mt_Grid_BordCorpsH As String = "BordCorpsH"
    ''' <summary>
    ''' The body carries four separate border rows, one per edge, where every other section has a
    ''' single border row.
    ''' </summary>
    Private Const Mt_Grid_BordCorpsD As String = "BordCorpsD"
    Private Const Mt_Grid_BordCorpsB As String = "BordCorpsB"
    Private Const Mt_Grid_BordCorpsG As String = "BordCorpsG"
    Private Const Mt_Grid_CorpsSautPgApres As String = "CorpsSaufPfApres"

    Private MoTypeCorps As Byte
    Private MFontCorps As Font
    Private MtCorpsTxt As String = String.Empty
    Private MtCorpsRTF As String = String.Empty
    ''' <summary>
    ''' These four edge borders are held independently, so each side of the body can be set on its
    ''' own.
    ''' </summary>
    Private MoBordCorpsH As v_mod_Report.Bord
    Private MoBordCorpsD As v_mod_Report.Bord
    Private MoBordCorpsB As v_mod_Report.Bord
    Private MoBordCorpsG As v_mod_Report.Bord

    Private MbCorpsSautPgApres As Boolean


    ''' <summary>
    ''' The body's dictionary, like the others, maps Integer keys to String values and must be
    ''' instantiated before use.
    ''' </summary>
    Private MDicCorps As Dictionary(Of Integer, String)

    '--------------------------------- cloture


    Private Const Mt_Grid_TitreCloture As String = "Cloture"
    Private Const Mt_Grid_TypeCloture As String = "TypeCloture"
    Private Const Mt_Grid_ClotureSautPgApres As String = "ClotureSaufPfApres"
    Private Const Mt_Grid_BordCloture As String = "BordCloture"
    Private Const Mt_Grid_ClotureRTF As String = "ClotureRTF"

    ''' <summary>
    ''' The closing section keeps its type, font, text, RTF, border and dictionary together in the
    ''' same pattern.
    ''' </summary>
    Private MoTypeCloture As Byte
    Private MFontCloture As Font
    Private MtClotureTxt As String = String.Empty
    Private MtClotureRTF As String = String.Empty
    Private MoBordCloture As v_mod_Report.Bord
    Private MbClotureSautPgAvant As Boolean
    Private MDicCloture As Dictionary(Of Integer, String)

    '--------------------------------- page de dessins annexes


    Private Const Mt_Grid_TitreDessinsAnx As String = "DessAnx"
    Private Const Mt_Grid_TypeDessinsAnx As String = "TypeDessAnx"
    Private Const Mt_Grid_DessinsAnxSautPgApres As String = "DessAnxSaufPfApres"

    ''' <summary>
    ''' The drawings section keeps its break setting in a v_mod_Report.Bord field and its flag in a
    ''' separate Boolean, and has no font or text fields.
    ''' </summary>
    Private MoTypeDessinAnx As Byte
    Private MoDessAnxSautPgApres As v_mod_Report.Bord
    Private MbDessinAnxSautPgAvant As Boolean
    Private MDicDessinAnx As Dictionary(Of Integer, String)

    'ligne intitulée attestation

    Private Const Mt_Grid_TitreAttestation As String = "Attestation"
    Private Const Mt_Grid_TypeAttestation As String = "TypeAttestation"
    Private Const Mt_Grid_AttestationRTF As String = "AttestationRTF"

    ''' <summary>
    ''' The attestation has text, RTF and a font, but no border or page-break field.
    ''' </summary>
    Private MoTypeAttestation As Byte
    Private MFontAttestation As Font
    Private MtAttestationTxt As String = String.Empty
    Private MtAttestationRTF As String = String.Empty
    Private MDicAttestation As Dictionary(Of Integer, String)

    'ligne inititulée basPg1

    Private Const Mt_Grid_TitreBasPg1 As String = "BasPg1"
    Private Const Mt_Grid_TypeBasPg1 As String = "TypeBasPg1"
    Private Const Mt_Grid_BasPg1RTF As String = "BasPg1RTF"
    Private Const Mt_Grid_BordHBasPg1 As String = "BordHBasPg1"

    ''' <summary>
    ''' The first-page footer holds a single border field, unlike the body's four.
    ''' </summary>
    Private MoTypeBasPg1 As Byte
    Private MFontBasPg1 As Font
    Private MtBasPg1Txt As String = String.Empty
    Private MtBasPg1RTF As String = String.Empty
    Private MoBordHBasPg1 As v_mod_Report.Bord
    Private MDicBasPg1 As Dictionary(Of Integer, String)


    'ligne inititulée basPgNext

    Private Const Mt_Grid_TitreBasPgNext As String = "BasPgNext"
    Private Const Mt_Grid_TypeBasPgNext As String = "TypeBasPgNext"
    Private Const Mt_Grid_BasPgNextRTF As String = "BasPgNextRTF"
    Private Const Mt_Grid_BordHBasPgNext As String = "BordHBasPgNext"

    ''' <summary>
    ''' The following-page footer mirrors the first-page footer field for field, so a change to one
    ''' pattern usually has a counterpart here.
    ''' </summary>
    Private MoTypeBasPgNext As Byte
    Private MFontBasPgNext As Font
    Private MtBasPgNextTxt As String = String.Empty
    Private MtBasPgNextRTF As String = String.Empty
    Private MoBordHBasPgNext As v_mod_Report.Bord
    Private MDicBasPgNext As Dictionary(Of Integer, String)

End Class
