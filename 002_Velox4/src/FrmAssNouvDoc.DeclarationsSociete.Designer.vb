Partial Class FrmAssNouvDoc
    Inherits System.Windows.Forms.Form

    Friend WithEvents TxtEmail As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents TxtFax As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents TxtTel As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents TxtLocalite As Infragistics.Win.UltraWinEditors.UltraTextEditor

    Friend WithEvents TxtAdresse As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents ChkRespDossier As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents BtnLogo As System.Windows.Forms.Button
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents BtnEntetePgNext As System.Windows.Forms.Button
    Friend WithEvents LblTypeEntetePgNext As System.Windows.Forms.Label
    Friend WithEvents TxtEntetePgNext As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents CboTypeEntetePgNext As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents LblTxtEntetePgNext As System.Windows.Forms.Label
    Friend WithEvents ChkBordBasEntetePgNext As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents LblEntetePgNext As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents LblTypeEntetePg1 As System.Windows.Forms.Label
    Friend WithEvents CboTypeEntetePg1 As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents ChkBordBasEntetePg1 As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents LblEntetePg1 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents BtnResDebut As System.Windows.Forms.Button
    Friend WithEvents LblTypeResDebut As System.Windows.Forms.Label
    Friend WithEvents TxtResDebut As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents CboTypeResDebut As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents LblTxtResDebut As System.Windows.Forms.Label
    Friend WithEvents ChkBordBasResDebut As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents LblResDebut As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents BtnIntro As System.Windows.Forms.Button
    Friend WithEvents LblTypeIntro As System.Windows.Forms.Label
    Friend WithEvents TxtIntro As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents CboTypeIntro As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents LblTxtIntro As System.Windows.Forms.Label
    Friend WithEvents ChkBordBasIntro As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents LblIntro As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents ChkSautpgApresResDebut As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents ChkSautpgApresIntro As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents ChkSautpgApresCorps As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents ChkBordGaucheCorps As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents ChkBordBasCorps As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents ChkBordDroitCorps As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents LblTypeCorps As System.Windows.Forms.Label
    Friend WithEvents CboTypeCorps As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents ChkBordHautCorps As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents LblCorps As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents PnlCloture As System.Windows.Forms.Panel
End Class
