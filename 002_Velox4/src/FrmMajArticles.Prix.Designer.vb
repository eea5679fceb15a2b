Partial Class FrmMajArticles
    Inherits System.Windows.Forms.Form

    Friend WithEvents TxtComplementL As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents TxtComplementH As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents TxtPrixForfait As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents TxtPrixLargeur As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents TxtPrixHauteur As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents TxtPrixLongueur As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents TxtPrixPerimetre As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents TxtPrixSurface As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents txtLargeurMinimum As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents txtLargeurMaximum As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents txtHauteurMinimum As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents txtHauteurMaximum As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents PnlUtilisation As System.Windows.Forms.Panel
    Friend WithEvents PnlPrix As System.Windows.Forms.Panel
    Friend WithEvents PnlLiaison As System.Windows.Forms.Panel
    Friend WithEvents SplitGbl As System.Windows.Forms.SplitContainer
    Friend WithEvents Tvw As System.Windows.Forms.TreeView
    Friend WithEvents SplitArticles As System.Windows.Forms.SplitContainer
    Friend WithEvents PnlRef As System.Windows.Forms.Panel
    Friend WithEvents GrpImage As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents TxtImage As System.Windows.Forms.TextBox
    Friend WithEvents BtnEffacerImage As Infragistics.Win.Misc.UltraButton
    Friend WithEvents BtnListeImage As Infragistics.Win.Misc.UltraButton
    Friend WithEvents ImageArticle As Infragistics.Win.UltraWinEditors.UltraPictureBox
    Friend WithEvents ImlGrp As System.Windows.Forms.ImageList
    Friend WithEvents Ofd As System.Windows.Forms.OpenFileDialog
    Friend WithEvents Usb As Infragistics.Win.UltraWinStatusBar.UltraStatusBar
    Friend WithEvents GrpGroupe As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents PnlGroupe As System.Windows.Forms.Panel
    Friend WithEvents PnlSousGroupe As System.Windows.Forms.Panel
    Friend WithEvents _PnlSousGroupe_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents UtbGrp As Infragistics.Win.UltraWinToolbars.UltraToolbarsManager
    Friend WithEvents _PnlSousGroupe_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _PnlSousGroupe_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _PnlSousGroupe_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents PnlTvw As System.Windows.Forms.Panel
End Class
