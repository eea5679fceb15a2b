Partial Class FrmAssNouvDoc
    Inherits System.Windows.Forms.Form

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    '    Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmAssNouvDoc))
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.UltraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.LblQProp1 = New System.Windows.Forms.Label
        Me.PicProp1 = New System.Windows.Forms.PictureBox
        Me.PnlProp = New System.Windows.Forms.Panel
        Me.NumHautMax = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.NumLargMax = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.ChkCoteDessin = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.NumEchelle = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.LblHauteurMax = New System.Windows.Forms.Label
        Me.TxtDescMRT = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.LblDescMRT = New System.Windows.Forms.Label
        Me.LblTypeMiseEnPage = New System.Windows.Forms.Label
        Me.LblLangue = New System.Windows.Forms.Label
        Me.LblPolice = New System.Windows.Forms.Label
        Me.LblNbrExemp = New System.Windows.Forms.Label
        Me.LblMarges = New System.Windows.Forms.Label
        Me.LblEchelle = New System.Windows.Forms.Label
        Me.LblLargeurMax = New System.Windows.Forms.Label
        Me.CboTypeMiseEnPage = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.CboLangue = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.CboPolice = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.NumMargeGauche = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.NumMargeBas = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.NumMargeDroit = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.NumMargeHaut = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.NumNbrExempl = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.LblProp = New Infragistics.Win.Misc.UltraLabel
        Me.UltraTabPageControl2 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.LblQSoc = New System.Windows.Forms.Label
        Me.PicSoc = New System.Windows.Forms.PictureBox
        Me.PnlSoc = New System.Windows.Forms.Panel
        Me.TxtCP = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.BtnLogo = New System.Windows.Forms.Button
        Me.ChkRespDossier = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.TxtNomSignataire = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.TxtTitre = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.TxtLogo = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.TxtSiteWeb = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.TxtEmail = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.TxtFax = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.TxtTel = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.TxtLocalite = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.TxtAdresse = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.TxtNomSoc = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.LblNomSign = New System.Windows.Forms.Label
        Me.LblTitre = New System.Windows.Forms.Label
        Me.LblLogo = New System.Windows.Forms.Label
        Me.LblNom = New System.Windows.Forms.Label
        Me.LblAdresse = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.LblSociete = New Infragistics.Win.Misc.UltraLabel
        Me.UltraTabPageControl3 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.LblQEntete = New System.Windows.Forms.Label
        Me.PicEntete = New System.Windows.Forms.PictureBox
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.BtnEntetePgNext = New System.Windows.Forms.Button
        Me.LblTypeEntetePgNext = New System.Windows.Forms.Label
        Me.TxtEntetePgNext = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.CboTypeEntetePgNext = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.LblTxtEntetePgNext = New System.Windows.Forms.Label
        Me.ChkBordBasEntetePgNext = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.LblEntetePgNext = New Infragistics.Win.Misc.UltraLabel
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.LblTypeEntetePg1 = New System.Windows.Forms.Label
        Me.CboTypeEntetePg1 = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.ChkBordBasEntetePg1 = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.LblEntetePg1 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraTabPageControl7 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.LblQPied = New System.Windows.Forms.Label
        Me.PicPied = New System.Windows.Forms.PictureBox
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.BtnBasPgNext = New System.Windows.Forms.Button
        Me.LblTypeBasPgNext = New System.Windows.Forms.Label
        Me.TxtBasPgNext = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.CboTypePiedPgNext = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.LblTxtBasPgNext = New System.Windows.Forms.Label
        Me.ChkBordHautBasPgNext = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.LblBasPgNext = New Infragistics.Win.Misc.UltraLabel
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.BtnBasPg1 = New System.Windows.Forms.Button
        Me.LblTypeBasPg1 = New System.Windows.Forms.Label
        Me.TxtBasPg1 = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.CboTypePiedPg1 = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.LblTxtBasPg1 = New System.Windows.Forms.Label
        Me.ChkBordHautBasPg1 = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.LblBasPg1 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraTabPageControl4 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.LblIntroRes = New System.Windows.Forms.Label
        Me.PicIntroRes = New System.Windows.Forms.PictureBox
        Me.Panel5 = New System.Windows.Forms.Panel
        Me.ChkSautpgApresResDebut = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.BtnResDebut = New System.Windows.Forms.Button
        Me.LblTypeResDebut = New System.Windows.Forms.Label
        Me.TxtResDebut = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.CboTypeResDebut = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.LblTxtResDebut = New System.Windows.Forms.Label
        Me.ChkBordBasResDebut = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.LblResDebut = New Infragistics.Win.Misc.UltraLabel
        Me.Panel7 = New System.Windows.Forms.Panel
        Me.ChkSautpgApresIntro = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.BtnIntro = New System.Windows.Forms.Button
        Me.LblTypeIntro = New System.Windows.Forms.Label
        Me.TxtIntro = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.CboTypeIntro = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.LblTxtIntro = New System.Windows.Forms.Label
        Me.ChkBordBasIntro = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.LblIntro = New Infragistics.Win.Misc.UltraLabel
        Me.UltraTabPageControl5 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.LblQCorps = New System.Windows.Forms.Label
        Me.PicCorps = New System.Windows.Forms.PictureBox
        Me.Panel6 = New System.Windows.Forms.Panel
        Me.ChkSautpgApresCorps = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.ChkBordGaucheCorps = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.ChkBordBasCorps = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.ChkBordDroitCorps = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.LblTypeCorps = New System.Windows.Forms.Label
        Me.CboTypeCorps = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.ChkBordHautCorps = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.LblCorps = New Infragistics.Win.Misc.UltraLabel
        Me.UltraTabPageControl6 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.LblQBlocDeFin = New System.Windows.Forms.Label
        Me.PicBlocDeFin = New System.Windows.Forms.PictureBox
        Me.Panel19 = New System.Windows.Forms.Panel
        Me.BtnAttest = New System.Windows.Forms.Button
        Me.LblTxtAttest = New System.Windows.Forms.Label
        Me.TxtAttest = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.LblTypeAttest = New System.Windows.Forms.Label
        Me.CboTypeAttest = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.LblAttest = New Infragistics.Win.Misc.UltraLabel
        Me.PnlDessAnx = New System.Windows.Forms.Panel
        Me.LblTypeDessAnx = New System.Windows.Forms.Label
        Me.CboTypeDessAnx = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.ChkSautpgAvantDessAnx = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.LblDessAnx = New Infragistics.Win.Misc.UltraLabel
        Me.PnlCloture = New System.Windows.Forms.Panel
        Me.ChkSautpgAvantCloture = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.BtnCloture = New System.Windows.Forms.Button
        Me.LblTypeCloture = New System.Windows.Forms.Label
        Me.TxtCloture = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.CboTypeCloture = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.LblTxtCloture = New System.Windows.Forms.Label
        Me.ChkBordHautCloture = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.LblCloture = New Infragistics.Win.Misc.UltraLabel
        Me.UtabFin = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.Label42 = New System.Windows.Forms.Label
        Me.PicProp2 = New System.Windows.Forms.PictureBox
        Me.PnlProp2 = New System.Windows.Forms.Panel
        Me.BtnDescDoc = New System.Windows.Forms.Button
        Me.TxtDescDoc = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.LblDescDoc = New System.Windows.Forms.Label
        Me.TxtNomDoc = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.LblNomDoc = New System.Windows.Forms.Label
        Me.LblProp2 = New Infragistics.Win.Misc.UltraLabel
        Me.PnlBas = New System.Windows.Forms.Panel
        Me.BtnApercu = New System.Windows.Forms.Button
        Me.ChkApercuAuto = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.BtnAnnEnd = New System.Windows.Forms.Button
        Me.BtnSuiv = New System.Windows.Forms.Button
        Me.BtnPrec = New System.Windows.Forms.Button
        Me.SplitCtner = New System.Windows.Forms.SplitContainer
        Me.PnlChoix = New System.Windows.Forms.Panel
        Me.Utab = New Infragistics.Win.UltraWinTabControl.UltraTabControl
        Me.UltraTabSharedControlsPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
        Me.Pnl = New System.Windows.Forms.Panel
        Me.StiViewerCtrl = New Stimulsoft.Report.Viewer.StiViewerControl
        Me.StiRapport = New Stimulsoft.Report.StiReport
        Me.UltraTabSharedControlsPage2 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
        Me.UltraTabPageControl8 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.Panel8 = New System.Windows.Forms.Panel
        Me.Label1 = New System.Windows.Forms.Label
        Me.TextBox2 = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.UltraComboEditor1 = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.UltraComboEditor2 = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.UltraComboEditor3 = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.UltraNumericEditor1 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.UltraNumericEditor2 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.UltraNumericEditor3 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.UltraNumericEditor4 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.UltraNumericEditor5 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.UltraLabel1 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraTabPageControl9 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.Panel9 = New System.Windows.Forms.Panel
        Me.Button1 = New System.Windows.Forms.Button
        Me.UltraCheckEditor1 = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.UltraTextEditor1 = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.UltraTextEditor2 = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.UltraTextEditor3 = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.UltraTextEditor4 = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.UltraTextEditor5 = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.UltraTextEditor6 = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.UltraTextEditor7 = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.UltraTextEditor8 = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.UltraNumericEditor6 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.UltraTextEditor9 = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.UltraTextEditor10 = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.Label22 = New System.Windows.Forms.Label
        Me.Label23 = New System.Windows.Forms.Label
        Me.Label24 = New System.Windows.Forms.Label
        Me.Label25 = New System.Windows.Forms.Label
        Me.Label26 = New System.Windows.Forms.Label
        Me.UltraLabel2 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraTabPageControl10 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.Panel10 = New System.Windows.Forms.Panel
        Me.Button2 = New System.Windows.Forms.Button
        Me.Label27 = New System.Windows.Forms.Label
        Me.UltraTextEditor11 = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.UltraComboEditor4 = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.Label28 = New System.Windows.Forms.Label
        Me.UltraCheckEditor2 = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.UltraLabel3 = New Infragistics.Win.Misc.UltraLabel
        Me.Panel11 = New System.Windows.Forms.Panel
        Me.Button3 = New System.Windows.Forms.Button
        Me.Label29 = New System.Windows.Forms.Label
        Me.UltraTextEditor12 = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.UltraComboEditor5 = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.Label30 = New System.Windows.Forms.Label
        Me.UltraCheckEditor3 = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.UltraLabel4 = New Infragistics.Win.Misc.UltraLabel
        Me.Panel12 = New System.Windows.Forms.Panel
        Me.Button4 = New System.Windows.Forms.Button
        Me.Label31 = New System.Windows.Forms.Label
        Me.UltraTextEditor13 = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.UltraComboEditor6 = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.Label32 = New System.Windows.Forms.Label
        Me.UltraCheckEditor4 = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.UltraLabel5 = New Infragistics.Win.Misc.UltraLabel
        Me.Panel13 = New System.Windows.Forms.Panel
        Me.Label33 = New System.Windows.Forms.Label
        Me.UltraComboEditor7 = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.UltraCheckEditor5 = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.UltraLabel6 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraTabPageControl11 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.Panel14 = New System.Windows.Forms.Panel
        Me.UltraCheckEditor6 = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.Button5 = New System.Windows.Forms.Button
        Me.Label34 = New System.Windows.Forms.Label
        Me.UltraTextEditor14 = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.UltraComboEditor8 = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.Label35 = New System.Windows.Forms.Label
        Me.UltraCheckEditor7 = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.UltraLabel7 = New Infragistics.Win.Misc.UltraLabel
        Me.Panel15 = New System.Windows.Forms.Panel
        Me.UltraCheckEditor8 = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.Button6 = New System.Windows.Forms.Button
        Me.Label36 = New System.Windows.Forms.Label
        Me.UltraTextEditor15 = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.UltraComboEditor9 = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.Label37 = New System.Windows.Forms.Label
        Me.UltraCheckEditor9 = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.UltraLabel8 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraTabPageControl12 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.Panel16 = New System.Windows.Forms.Panel
        Me.UltraCheckEditor10 = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.UltraCheckEditor11 = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.UltraCheckEditor12 = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.UltraCheckEditor13 = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.Label38 = New System.Windows.Forms.Label
        Me.UltraComboEditor10 = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.UltraCheckEditor14 = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.UltraLabel9 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraTabPageControl13 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.Panel17 = New System.Windows.Forms.Panel
        Me.Label39 = New System.Windows.Forms.Label
        Me.UltraComboEditor11 = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.UltraCheckEditor15 = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.UltraLabel10 = New Infragistics.Win.Misc.UltraLabel
        Me.Panel18 = New System.Windows.Forms.Panel
        Me.UltraCheckEditor16 = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.Button7 = New System.Windows.Forms.Button
        Me.Label40 = New System.Windows.Forms.Label
        Me.UltraTextEditor16 = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.UltraComboEditor12 = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.Label41 = New System.Windows.Forms.Label
        Me.UltraCheckEditor17 = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.UltraLabel11 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraTabControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabControl
        Me.TmrApercu = New System.Windows.Forms.Timer(Me.components)
        Me.Ofd = New System.Windows.Forms.OpenFileDialog
        Me.ToolTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.UltraTabPageControl1.SuspendLayout()
        CType(Me.PicProp1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnlProp.SuspendLayout()
        CType(Me.NumHautMax, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumLargMax, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChkCoteDessin, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumEchelle, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtDescMRT, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CboTypeMiseEnPage, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CboLangue, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CboPolice, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumMargeGauche, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumMargeBas, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumMargeDroit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumMargeHaut, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumNbrExempl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl2.SuspendLayout()
        CType(Me.PicSoc, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnlSoc.SuspendLayout()
        CType(Me.TxtCP, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChkRespDossier, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtNomSignataire, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtTitre, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtLogo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtSiteWeb, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtEmail, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtFax, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtTel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtLocalite, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtAdresse, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtNomSoc, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl3.SuspendLayout()
        CType(Me.PicEntete, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        CType(Me.TxtEntetePgNext, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CboTypeEntetePgNext, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChkBordBasEntetePgNext, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.CboTypeEntetePg1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChkBordBasEntetePg1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl7.SuspendLayout()
        CType(Me.PicPied, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel4.SuspendLayout()
        CType(Me.TxtBasPgNext, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CboTypePiedPgNext, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChkBordHautBasPgNext, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel3.SuspendLayout()
        CType(Me.TxtBasPg1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CboTypePiedPg1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChkBordHautBasPg1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl4.SuspendLayout()
        CType(Me.PicIntroRes, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel5.SuspendLayout()
        CType(Me.ChkSautpgApresResDebut, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtResDebut, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CboTypeResDebut, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChkBordBasResDebut, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel7.SuspendLayout()
        CType(Me.ChkSautpgApresIntro, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtIntro, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CboTypeIntro, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChkBordBasIntro, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl5.SuspendLayout()
        CType(Me.PicCorps, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel6.SuspendLayout()
        CType(Me.ChkSautpgApresCorps, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChkBordGaucheCorps, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChkBordBasCorps, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChkBordDroitCorps, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CboTypeCorps, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChkBordHautCorps, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl6.SuspendLayout()
        CType(Me.PicBlocDeFin, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel19.SuspendLayout()
        CType(Me.TxtAttest, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CboTypeAttest, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnlDessAnx.SuspendLayout()
        CType(Me.CboTypeDessAnx, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChkSautpgAvantDessAnx, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnlCloture.SuspendLayout()
        CType(Me.ChkSautpgAvantCloture, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtCloture, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CboTypeCloture, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChkBordHautCloture, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UtabFin.SuspendLayout()
        CType(Me.PicProp2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnlProp2.SuspendLayout()
        CType(Me.TxtDescDoc, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtNomDoc, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnlBas.SuspendLayout()
        CType(Me.ChkApercuAuto, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitCtner.Panel1.SuspendLayout()
        Me.SplitCtner.Panel2.SuspendLayout()
        Me.SplitCtner.SuspendLayout()
        Me.PnlChoix.SuspendLayout()
        CType(Me.Utab, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Utab.SuspendLayout()
        Me.Pnl.SuspendLayout()
        Me.UltraTabPageControl8.SuspendLayout()
        Me.Panel8.SuspendLayout()
        CType(Me.UltraComboEditor1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraComboEditor2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraComboEditor3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraNumericEditor1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraNumericEditor2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraNumericEditor3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraNumericEditor4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraNumericEditor5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl9.SuspendLayout()
        Me.Panel9.SuspendLayout()
        CType(Me.UltraCheckEditor1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraTextEditor1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraTextEditor2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraTextEditor3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraTextEditor4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraTextEditor5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraTextEditor6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraTextEditor7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraTextEditor8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraNumericEditor6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraTextEditor9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraTextEditor10, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl10.SuspendLayout()
        Me.Panel10.SuspendLayout()
        CType(Me.UltraTextEditor11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraComboEditor4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraCheckEditor2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel11.SuspendLayout()
        CType(Me.UltraTextEditor12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraComboEditor5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraCheckEditor3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel12.SuspendLayout()
        CType(Me.UltraTextEditor13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraComboEditor6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraCheckEditor4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel13.SuspendLayout()
        CType(Me.UltraComboEditor7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraCheckEditor5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl11.SuspendLayout()
        Me.Panel14.SuspendLayout()
        CType(Me.UltraCheckEditor6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraTextEditor14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraComboEditor8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraCheckEditor7, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel15.SuspendLayout()
        CType(Me.UltraCheckEditor8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraTextEditor15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraComboEditor9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraCheckEditor9, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl12.SuspendLayout()
        Me.Panel16.SuspendLayout()
        CType(Me.UltraCheckEditor10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraCheckEditor11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraCheckEditor12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraCheckEditor13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraComboEditor10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraCheckEditor14, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl13.SuspendLayout()
        Me.Panel17.SuspendLayout()
        CType(Me.UltraComboEditor11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraCheckEditor15, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel18.SuspendLayout()
        CType(Me.UltraCheckEditor16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraTextEditor16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraComboEditor12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraCheckEditor17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabControl1.SuspendLayout()
        Me.SuspendLayout()
        '
        'UltraTabPageControl1
        '
        Me.UltraTabPageControl1.Controls.Add(Me.LblQProp1)
        Me.UltraTabPageControl1.Controls.Add(Me.PicProp1)
        Me.UltraTabPageControl1.Controls.Add(Me.PnlProp)
        Me.UltraTabPageControl1.Controls.Add(Me.LblProp)
        Me.UltraTabPageControl1.Location = New System.Drawing.Point(1, 23)
        Me.UltraTabPageControl1.Name = "UltraTabPageControl1"
        Me.UltraTabPageControl1.Size = New System.Drawing.Size(444, 470)
        '
        'LblQProp1
        '
        Me.LblQProp1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblQProp1.Location = New System.Drawing.Point(45, 4)
        Me.LblQProp1.Name = "LblQProp1"
        Me.LblQProp1.Size = New System.Drawing.Size(394, 32)
        Me.LblQProp1.TabIndex = 3
        Me.LblQProp1.Text = "QuestionProp1"
        '
        'PicProp1
        '
        Me.PicProp1.Image = CType(resources.GetObject("PicProp1.Image"), System.Drawing.Image)
        Me.PicProp1.Location = New System.Drawing.Point(5, 3)
        Me.PicProp1.Name = "PicProp1"
        Me.PicProp1.Size = New System.Drawing.Size(33, 33)
        Me.PicProp1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PicProp1.TabIndex = 2
        Me.PicProp1.TabStop = False
        '
        'PnlProp
        '
        Me.PnlProp.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PnlProp.Controls.Add(Me.NumHautMax)
        Me.PnlProp.Controls.Add(Me.NumLargMax)
        Me.PnlProp.Controls.Add(Me.ChkCoteDessin)
        Me.PnlProp.Controls.Add(Me.NumEchelle)
        Me.PnlProp.Controls.Add(Me.LblHauteurMax)
        Me.PnlProp.Controls.Add(Me.TxtDescMRT)
        Me.PnlProp.Controls.Add(Me.LblDescMRT)
        Me.PnlProp.Controls.Add(Me.LblTypeMiseEnPage)
        Me.PnlProp.Controls.Add(Me.LblLangue)
        Me.PnlProp.Controls.Add(Me.LblPolice)
        Me.PnlProp.Controls.Add(Me.LblNbrExemp)
        Me.PnlProp.Controls.Add(Me.LblMarges)
        Me.PnlProp.Controls.Add(Me.LblEchelle)
        Me.PnlProp.Controls.Add(Me.LblLargeurMax)
        Me.PnlProp.Controls.Add(Me.CboTypeMiseEnPage)
        Me.PnlProp.Controls.Add(Me.CboLangue)
        Me.PnlProp.Controls.Add(Me.CboPolice)
        Me.PnlProp.Controls.Add(Me.NumMargeGauche)
        Me.PnlProp.Controls.Add(Me.NumMargeBas)
        Me.PnlProp.Controls.Add(Me.NumMargeDroit)
        Me.PnlProp.Controls.Add(Me.NumMargeHaut)
        Me.PnlProp.Controls.Add(Me.NumNbrExempl)
        Me.PnlProp.Location = New System.Drawing.Point(5, 68)
        Me.PnlProp.Name = "PnlProp"
        Me.PnlProp.Size = New System.Drawing.Size(434, 356)
        Me.PnlProp.TabIndex = 1
        '
        'NumHautMax
        '
        Me.NumHautMax.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NumHautMax.Location = New System.Drawing.Point(186, 232)
        Me.NumHautMax.MaskClipMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.Raw
        Me.NumHautMax.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.Raw
        Me.NumHautMax.MaxValue = 255
        Me.NumHautMax.MinValue = 1
        Me.NumHautMax.Name = "NumHautMax"
        Me.NumHautMax.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.NumHautMax.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.NumHautMax.Size = New System.Drawing.Size(161, 23)
        Me.NumHautMax.TabIndex = 59
        Me.NumHautMax.Value = 10.0R
        '
        'NumLargMax
        '
        Me.NumLargMax.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NumLargMax.Location = New System.Drawing.Point(186, 203)
        Me.NumLargMax.MaskClipMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.Raw
        Me.NumLargMax.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.Raw
        Me.NumLargMax.MaxValue = 255
        Me.NumLargMax.MinValue = 1
        Me.NumLargMax.Name = "NumLargMax"
        Me.NumLargMax.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.NumLargMax.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.NumLargMax.Size = New System.Drawing.Size(161, 23)
        Me.NumLargMax.TabIndex = 58
        Me.NumLargMax.Value = 5.0R
        '
        'ChkCoteDessin
        '
        Me.ChkCoteDessin.BackColor = System.Drawing.Color.Transparent
        Me.ChkCoteDessin.BackColorInternal = System.Drawing.Color.Transparent
        Me.ChkCoteDessin.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ChkCoteDessin.Checked = True
        Me.ChkCoteDessin.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ChkCoteDessin.Location = New System.Drawing.Point(3, 177)
        Me.ChkCoteDessin.Name = "ChkCoteDessin"
        Me.ChkCoteDessin.Size = New System.Drawing.Size(343, 20)
        Me.ChkCoteDessin.TabIndex = 57
        Me.ChkCoteDessin.Text = "Cote dessin"
        '
        'NumEchelle
        '
        Me.NumEchelle.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NumEchelle.Location = New System.Drawing.Point(185, 148)
        Me.NumEchelle.MaskClipMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.Raw
        Me.NumEchelle.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.Raw
        Me.NumEchelle.MaxValue = 32767
        Me.NumEchelle.MinValue = 1
        Me.NumEchelle.Name = "NumEchelle"
        Me.NumEchelle.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.NumEchelle.Size = New System.Drawing.Size(161, 23)
        Me.NumEchelle.TabIndex = 56
        Me.NumEchelle.Value = 50
        '
        'LblHauteurMax
        '
        Me.LblHauteurMax.Location = New System.Drawing.Point(3, 232)
        Me.LblHauteurMax.Name = "LblHauteurMax"
        Me.LblHauteurMax.Size = New System.Drawing.Size(160, 23)
        Me.LblHauteurMax.TabIndex = 55
        Me.LblHauteurMax.Text = "Hauteur Max"
        Me.LblHauteurMax.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtDescMRT
        '
        Appearance1.BackColor = System.Drawing.Color.White
        Appearance1.BackColor2 = System.Drawing.Color.White
        Me.TxtDescMRT.Appearance = Appearance1
        Me.TxtDescMRT.AutoSize = False
        Me.TxtDescMRT.BackColor = System.Drawing.Color.White
        Me.TxtDescMRT.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.TxtDescMRT.Enabled = False
        Me.TxtDescMRT.Location = New System.Drawing.Point(186, 261)
        Me.TxtDescMRT.Multiline = True
        Me.TxtDescMRT.Name = "TxtDescMRT"
        Me.TxtDescMRT.Size = New System.Drawing.Size(241, 84)
        Me.TxtDescMRT.TabIndex = 54
        '
        'LblDescMRT
        '
        Me.LblDescMRT.Location = New System.Drawing.Point(3, 261)
        Me.LblDescMRT.Name = "LblDescMRT"
        Me.LblDescMRT.Size = New System.Drawing.Size(160, 23)
        Me.LblDescMRT.TabIndex = 53
        Me.LblDescMRT.Text = "Description du rapport"
        Me.LblDescMRT.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblTypeMiseEnPage
        '
        Me.LblTypeMiseEnPage.Location = New System.Drawing.Point(3, 10)
        Me.LblTypeMiseEnPage.Name = "LblTypeMiseEnPage"
        Me.LblTypeMiseEnPage.Size = New System.Drawing.Size(160, 23)
        Me.LblTypeMiseEnPage.TabIndex = 39
        Me.LblTypeMiseEnPage.Text = "Type de mise en page"
        Me.LblTypeMiseEnPage.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblLangue
        '
        Me.LblLangue.Location = New System.Drawing.Point(3, 37)
        Me.LblLangue.Name = "LblLangue"
        Me.LblLangue.Size = New System.Drawing.Size(160, 23)
        Me.LblLangue.TabIndex = 38
        Me.LblLangue.Text = "Langue"
        Me.LblLangue.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblPolice
        '
        Me.LblPolice.Location = New System.Drawing.Point(3, 64)
        Me.LblPolice.Name = "LblPolice"
        Me.LblPolice.Size = New System.Drawing.Size(160, 23)
        Me.LblPolice.TabIndex = 37
        Me.LblPolice.Text = "Police"
        Me.LblPolice.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblNbrExemp
        '
        Me.LblNbrExemp.Location = New System.Drawing.Point(3, 92)
        Me.LblNbrExemp.Name = "LblNbrExemp"
        Me.LblNbrExemp.Size = New System.Drawing.Size(160, 23)
        Me.LblNbrExemp.TabIndex = 36
        Me.LblNbrExemp.Text = "Nombre exemplaire"
        Me.LblNbrExemp.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblMarges
        '
        Me.LblMarges.Location = New System.Drawing.Point(3, 120)
        Me.LblMarges.Name = "LblMarges"
        Me.LblMarges.Size = New System.Drawing.Size(160, 23)
        Me.LblMarges.TabIndex = 35
        Me.LblMarges.Text = "Marges (H/D/B/G)"
        Me.LblMarges.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblEchelle
        '
        Me.LblEchelle.Location = New System.Drawing.Point(3, 149)
        Me.LblEchelle.Name = "LblEchelle"
        Me.LblEchelle.Size = New System.Drawing.Size(160, 23)
        Me.LblEchelle.TabIndex = 34
        Me.LblEchelle.Text = "Echelle "
        Me.LblEchelle.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblLargeurMax
        '
        Me.LblLargeurMax.Location = New System.Drawing.Point(3, 203)
        Me.LblLargeurMax.Name = "LblLargeurMax"
        Me.LblLargeurMax.Size = New System.Drawing.Size(160, 23)
        Me.LblLargeurMax.TabIndex = 32
        Me.LblLargeurMax.Text = "Largeur Max"
        Me.LblLargeurMax.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CboTypeMiseEnPage
        '
        Appearance2.BackColor = System.Drawing.Color.White
        Appearance2.BackColor2 = System.Drawing.Color.White
        Me.CboTypeMiseEnPage.Appearance = Appearance2
        Me.CboTypeMiseEnPage.BackColor = System.Drawing.Color.White
        Me.CboTypeMiseEnPage.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.CboTypeMiseEnPage.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.CboTypeMiseEnPage.Location = New System.Drawing.Point(185, 10)
        Me.CboTypeMiseEnPage.Name = "CboTypeMiseEnPage"
        Me.CboTypeMiseEnPage.Size = New System.Drawing.Size(161, 21)
        Me.CboTypeMiseEnPage.TabIndex = 31
        '
        'CboLangue
        '
        Appearance3.BackColor = System.Drawing.Color.White
        Appearance3.BackColor2 = System.Drawing.Color.White
        Me.CboLangue.Appearance = Appearance3
        Me.CboLangue.BackColor = System.Drawing.Color.White
        Me.CboLangue.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.CboLangue.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.CboLangue.Location = New System.Drawing.Point(185, 37)
        Me.CboLangue.Name = "CboLangue"
        Me.CboLangue.Size = New System.Drawing.Size(161, 21)
        Me.CboLangue.TabIndex = 30
        '
        'CboPolice
        '
        Appearance4.BackColor = System.Drawing.Color.White
        Appearance4.BackColor2 = System.Drawing.Color.White
        Me.CboPolice.Appearance = Appearance4
        Me.CboPolice.BackColor = System.Drawing.Color.White
        Me.CboPolice.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.CboPolice.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.CboPolice.Location = New System.Drawing.Point(185, 64)
        Me.CboPolice.Name = "CboPolice"
        Me.CboPolice.Size = New System.Drawing.Size(161, 21)
        Me.CboPolice.TabIndex = 29
        '
        'NumMargeGauche
        '
        Me.NumMargeGauche.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NumMargeGauche.Location = New System.Drawing.Point(311, 119)
        Me.NumMargeGauche.MaskClipMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.Raw
        Me.NumMargeGauche.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.Raw
        Me.NumMargeGauche.MaxValue = 255.0R
        Me.NumMargeGauche.MinValue = 0.5R
        Me.NumMargeGauche.Name = "NumMargeGauche"
        Me.NumMargeGauche.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.NumMargeGauche.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.NumMargeGauche.Size = New System.Drawing.Size(35, 23)
        Me.NumMargeGauche.TabIndex = 28
        Me.ToolTip.SetToolTip(Me.NumMargeGauche, "Gauche")
        Me.NumMargeGauche.Value = 1.0R
        '
        'NumMargeBas
        '
        Me.NumMargeBas.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NumMargeBas.Location = New System.Drawing.Point(269, 119)
        Me.NumMargeBas.MaskClipMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.Raw
        Me.NumMargeBas.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.Raw
        Me.NumMargeBas.MaxValue = 255.0R
        Me.NumMargeBas.MinValue = 0.5R
        Me.NumMargeBas.Name = "NumMargeBas"
        Me.NumMargeBas.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.NumMargeBas.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.NumMargeBas.Size = New System.Drawing.Size(35, 23)
        Me.NumMargeBas.TabIndex = 27
        Me.ToolTip.SetToolTip(Me.NumMargeBas, "Basse")
        Me.NumMargeBas.Value = 1.0R
        '
        'NumMargeDroit
        '
        Me.NumMargeDroit.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NumMargeDroit.Location = New System.Drawing.Point(227, 119)
        Me.NumMargeDroit.MaskClipMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.Raw
        Me.NumMargeDroit.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.Raw
        Me.NumMargeDroit.MaxValue = 255.0R
        Me.NumMargeDroit.MinValue = 0.5R
        Me.NumMargeDroit.Name = "NumMargeDroit"
        Me.NumMargeDroit.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.NumMargeDroit.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.NumMargeDroit.Size = New System.Drawing.Size(35, 23)
        Me.NumMargeDroit.TabIndex = 26
        Me.ToolTip.SetToolTip(Me.NumMargeDroit, "Droite")
        Me.NumMargeDroit.Value = 1.0R
        '
        'NumMargeHaut
        '
        Me.NumMargeHaut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NumMargeHaut.Location = New System.Drawing.Point(185, 119)
        Me.NumMargeHaut.MaskClipMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.Raw
        Me.NumMargeHaut.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.Raw
        Me.NumMargeHaut.MaxValue = 255.0R
        Me.NumMargeHaut.MinValue = 0.5R
        Me.NumMargeHaut.Name = "NumMargeHaut"
        Me.NumMargeHaut.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.NumMargeHaut.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.NumMargeHaut.Size = New System.Drawing.Size(35, 23)
        Me.NumMargeHaut.TabIndex = 25
        Me.ToolTip.SetToolTip(Me.NumMargeHaut, "Haute")
        Me.NumMargeHaut.Value = 1.0R
        '
        'NumNbrExempl
        '
        Me.NumNbrExempl.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NumNbrExempl.Location = New System.Drawing.Point(185, 91)
        Me.NumNbrExempl.MaskClipMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.Raw
        Me.NumNbrExempl.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.Raw
        Me.NumNbrExempl.MaxValue = 255
        Me.NumNbrExempl.MinValue = 1
        Me.NumNbrExempl.Name = "NumNbrExempl"
        Me.NumNbrExempl.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.NumNbrExempl.Size = New System.Drawing.Size(161, 23)
        Me.NumNbrExempl.TabIndex = 24
        Me.NumNbrExempl.Value = 1
        '
        'LblProp
        '
        Appearance5.BackColor = System.Drawing.Color.Gray
        Appearance5.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Appearance5.BackGradientStyle = Infragistics.Win.GradientStyle.Elliptical
        Appearance5.TextVAlignAsString = "Middle"
        Me.LblProp.Appearance = Appearance5
        Me.LblProp.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.Etched
        Me.LblProp.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblProp.Location = New System.Drawing.Point(5, 42)
        Me.LblProp.Name = "LblProp"
        Me.LblProp.Size = New System.Drawing.Size(434, 23)
        Me.LblProp.TabIndex = 0
        Me.LblProp.Text = "Proprietes"
        '
        'UltraTabPageControl2
        '
        Me.UltraTabPageControl2.Controls.Add(Me.LblQSoc)
        Me.UltraTabPageControl2.Controls.Add(Me.PicSoc)
        Me.UltraTabPageControl2.Controls.Add(Me.PnlSoc)
        Me.UltraTabPageControl2.Controls.Add(Me.LblSociete)
        Me.UltraTabPageControl2.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl2.Name = "UltraTabPageControl2"
        Me.UltraTabPageControl2.Size = New System.Drawing.Size(444, 470)
        '
        'LblQSoc
        '
        Me.LblQSoc.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblQSoc.Location = New System.Drawing.Point(45, 4)
        Me.LblQSoc.Name = "LblQSoc"
        Me.LblQSoc.Size = New System.Drawing.Size(394, 32)
        Me.LblQSoc.TabIndex = 5
        Me.LblQSoc.Text = "QuestionSoc"
        '
        'PicSoc
        '
        Me.PicSoc.Image = CType(resources.GetObject("PicSoc.Image"), System.Drawing.Image)
        Me.PicSoc.Location = New System.Drawing.Point(5, 3)
        Me.PicSoc.Name = "PicSoc"
        Me.PicSoc.Size = New System.Drawing.Size(33, 33)
        Me.PicSoc.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PicSoc.TabIndex = 4
        Me.PicSoc.TabStop = False
        '
        'PnlSoc
        '
        Me.PnlSoc.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PnlSoc.Controls.Add(Me.TxtCP)
        Me.PnlSoc.Controls.Add(Me.BtnLogo)
        Me.PnlSoc.Controls.Add(Me.ChkRespDossier)
        Me.PnlSoc.Controls.Add(Me.TxtNomSignataire)
        Me.PnlSoc.Controls.Add(Me.TxtTitre)
        Me.PnlSoc.Controls.Add(Me.TxtLogo)
        Me.PnlSoc.Controls.Add(Me.TxtSiteWeb)
        Me.PnlSoc.Controls.Add(Me.TxtEmail)
        Me.PnlSoc.Controls.Add(Me.TxtFax)
        Me.PnlSoc.Controls.Add(Me.TxtTel)
        Me.PnlSoc.Controls.Add(Me.TxtLocalite)
        Me.PnlSoc.Controls.Add(Me.TxtAdresse)
        Me.PnlSoc.Controls.Add(Me.TxtNomSoc)
        Me.PnlSoc.Controls.Add(Me.LblNomSign)
        Me.PnlSoc.Controls.Add(Me.LblTitre)
        Me.PnlSoc.Controls.Add(Me.LblLogo)
        Me.PnlSoc.Controls.Add(Me.LblNom)
        Me.PnlSoc.Controls.Add(Me.LblAdresse)
        Me.PnlSoc.Controls.Add(Me.Label4)
        Me.PnlSoc.Controls.Add(Me.Label5)
        Me.PnlSoc.Controls.Add(Me.Label6)
        Me.PnlSoc.Controls.Add(Me.Label7)
        Me.PnlSoc.Controls.Add(Me.Label8)
        Me.PnlSoc.Controls.Add(Me.Label9)
        Me.PnlSoc.Location = New System.Drawing.Point(5, 68)
        Me.PnlSoc.Name = "PnlSoc"
        Me.PnlSoc.Size = New System.Drawing.Size(434, 333)
        Me.PnlSoc.TabIndex = 3
        '
        'TxtCP
        '
        Appearance6.BackColor = System.Drawing.Color.White
        Appearance6.BackColor2 = System.Drawing.Color.White
        Me.TxtCP.Appearance = Appearance6
        Me.TxtCP.BackColor = System.Drawing.Color.White
        Me.InitializeComponentPart2()
        Me.InitializeComponentPart3()
        Me.InitializeComponentPart4()
        Me.InitializeComponentPart5()
    End Sub

End Class
