' Declares the controls and private state of a Windows Forms dialog as one part of a partial
' class, so any other part of the same class can use these fields directly. The controls are
' WithEvents fields, which lets methods attach to their events through Handles clauses. A report
' object, a timer, a file dialog and a tooltip sit beside the visible editors, labels, buttons and
' picture boxes. The remaining private fields hold fonts, flags, numbers, tab indexes and border
' settings, and each keeps its type default until other code of the class assigns it.
Imports System.ComponentModel


<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FrmAssNouvDoc
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Holds non-visual components so they can be disposed together when the container is disposed;
    ''' as a field it is Nothing until assigned.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Because these fields are declared WithEvents, assigning a new control to one moves any
    ''' Handles-bound handlers from the old instance to the new one, so replacing a control at run
    ''' time keeps its event wiring.
    ''' </summary>
    Friend WithEvents TxtNomDoc As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents LblNomDoc As System.Windows.Forms.Label
    Friend WithEvents LblProp2 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents StiRapport As Stimulsoft.Report.StiReport
    ''' <summary>
    ''' A Windows Forms timer raises Tick on the UI thread, so its handlers can update these
    ''' controls directly, and it raises nothing while disabled.
    ''' </summary>
    Friend WithEvents TmrApercu As System.Windows.Forms.Timer
    Friend WithEvents Ofd As System.Windows.Forms.OpenFileDialog
    Friend WithEvents TxtDescMRT As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents LblDescMRT As System.Windows.Forms.Label
    Friend WithEvents TxtDescDoc As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents LblDescDoc As System.Windows.Forms.Label
    Friend WithEvents BtnDescDoc As System.Windows.Forms.Button
    Friend WithEvents BtnApercu As System.Windows.Forms.Button
    Friend WithEvents ChkApercuAuto As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents TxtCP As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents UltraTabPageControl7 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents BtnBasPgNext As System.Windows.Forms.Button
    Friend WithEvents LblTypeBasPgNext As System.Windows.Forms.Label
    Friend WithEvents TxtBasPgNext As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents CboTypePiedPgNext As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents LblTxtBasPgNext As System.Windows.Forms.Label
    Friend WithEvents ChkBordHautBasPgNext As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents LblBasPgNext As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents BtnBasPg1 As System.Windows.Forms.Button
    Friend WithEvents LblTypeBasPg1 As System.Windows.Forms.Label
    Friend WithEvents TxtBasPg1 As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents CboTypePiedPg1 As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents LblTxtBasPg1 As System.Windows.Forms.Label
    Friend WithEvents ChkBordHautBasPg1 As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents LblBasPg1 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents LblQProp1 As System.Windows.Forms.Label
    Friend WithEvents PicProp1 As System.Windows.Forms.PictureBox
    Friend WithEvents LblQSoc As System.Windows.Forms.Label
    Friend WithEvents PicSoc As System.Windows.Forms.PictureBox
    Friend WithEvents LblQEntete As System.Windows.Forms.Label
    Friend WithEvents PicEntete As System.Windows.Forms.PictureBox
    Friend WithEvents LblQPied As System.Windows.Forms.Label
    Friend WithEvents PicPied As System.Windows.Forms.PictureBox
    Friend WithEvents LblIntroRes As System.Windows.Forms.Label
    Friend WithEvents PicIntroRes As System.Windows.Forms.PictureBox
    Friend WithEvents LblQCorps As System.Windows.Forms.Label
    Friend WithEvents PicCorps As System.Windows.Forms.PictureBox
    Friend WithEvents LblQBlocDeFin As System.Windows.Forms.Label
    Friend WithEvents PicBlocDeFin As System.Windows.Forms.PictureBox
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents PicProp2 As System.Windows.Forms.PictureBox
    Friend WithEvents NumHautMax As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents NumLargMax As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents ChkCoteDessin As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents NumEchelle As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents LblHauteurMax As System.Windows.Forms.Label
    Friend WithEvents ToolTip As System.Windows.Forms.ToolTip

    ''' <summary>
    ''' Public, unlike the other state fields, so code holding a reference to the form can read or
    ''' set it; it starts as False.
    ''' </summary>
    Public GbTerminer As Boolean


    ''' <summary>
    ''' A constant typed as Byte, so its value must stay within 0 to 255 and cannot be changed at
    ''' run time.
    ''' </summary>
    Private Const MoMaxCaract As Byte = 20

    '--- Desc du Doc ---

    '--- Entete Pg Suivante ---
    Private MFontEntetePgNext As Font

    '--- Intro ---
    Private MFontIntro As Font

    '--- Résumé de début ---
    Private MFontResumeDebut As Font

    '--- Cloture ---
    Private MFontCloture As Font

    '--- Attestation ---
    Private MFontAttestation As Font

    '--- Pied page première page ---
    Private MFontBasPg1 As Font

    '--- Pied Page Next ---
    Private MFontBasPgNext As Font


    ''' <summary>
    ''' Starts as Nothing until assigned, so any code that reads it first must allow for Nothing.
    ''' </summary>
    Private MtEchelle As String
    Private MbLoadOk As Boolean
    ''' <summary>
    ''' Starts at 0 until assigned.
    ''' </summary>
    Private MsNum As Single
    ''' <summary>
    ''' Starts as False until assigned.
    ''' </summary>
    Private MbDsiRpt As Boolean

    ''' <summary>
    ''' Byte limits this index to the range 0 to 255 and starts it at 0.
    ''' </summary>
    Private MoIndexTab As Byte
    Private MoIndexMaxTabEnable As Byte

    '--- Bordure du Body ---
    Private MBordHCorps As v_mod_Report.Bord
    ''' <summary>
    ''' Shares one type with the field above and the two below; they are kept as separate fields so
    ''' each border can be set on its own.
    ''' </summary>
    Private MBordDCorps As v_mod_Report.Bord
    Private MBordBCorps As v_mod_Report.Bord
    Private MBordGCorps As v_mod_Report.Bord


End Class
