Partial Class FrmMajAffaires
    Inherits System.Windows.Forms.Form

    Friend WithEvents Iml As System.Windows.Forms.ImageList
    Friend WithEvents Iml32 As System.Windows.Forms.ImageList
    Friend WithEvents SplitCtner As System.Windows.Forms.SplitContainer
    Friend WithEvents Tvw As System.Windows.Forms.TreeView
    Friend WithEvents ImlLignes As System.Windows.Forms.ImageList
    Friend WithEvents Flp As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents PicDessin As System.Windows.Forms.PictureBox
    Friend WithEvents upropAffaire As Velox4.d_ctrl_Properties
    Friend WithEvents upropLignes As Velox4.d_ctrl_Properties
    Friend WithEvents PnlImg As System.Windows.Forms.Panel
    Friend WithEvents ToolTip As System.Windows.Forms.ToolTip
    Friend WithEvents FgDessin As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents TxtCoursDevise As System.Windows.Forms.TextBox
    Friend WithEvents TxtDessin As System.Windows.Forms.TextBox
    Friend WithEvents TxtRemiseGamme As System.Windows.Forms.TextBox
    Friend WithEvents TxtRemiseFamille As System.Windows.Forms.TextBox
    Friend WithEvents PnlNum1Var As System.Windows.Forms.Panel
    Friend WithEvents TmrAlive As System.Windows.Forms.Timer
    Friend WithEvents AffTxtLargeur As System.Windows.Forms.TextBox
    Friend WithEvents AffTxtHauteur As System.Windows.Forms.TextBox
    Private WithEvents UltraTabSharedControlsPage1 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Private WithEvents UtcOngletAffaire As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Private WithEvents UtcOngletLignes As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Private WithEvents UtbClient As Infragistics.Win.UltraWinToolbars.UltraToolbarsManager
    Private WithEvents UltraToolbarsDockArea7 As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Private WithEvents UtbLignes As Infragistics.Win.UltraWinToolbars.UltraToolbarsManager
    Private WithEvents UltraToolbarsDockArea8 As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Private WithEvents UltraToolbarsDockArea6 As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Private WithEvents UltraToolbarsDockArea5 As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Private WithEvents _UtcOngletAffaire_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Private WithEvents _UtcOngletAffaire_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Private WithEvents _UtcOngletAffaire_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Private WithEvents _UtcOngletAffaire_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Private WithEvents UltraToolbarsDockArea3 As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Private WithEvents UltraToolbarsDockArea4 As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Private WithEvents UltraToolbarsDockArea1 As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Private WithEvents UltraToolbarsDockArea2 As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Private WithEvents UtbAffaire As Infragistics.Win.UltraWinToolbars.UltraToolbarsManager
    Friend WithEvents Usb As Infragistics.Win.UltraWinStatusBar.UltraStatusBar
    Friend WithEvents Utc As Infragistics.Win.UltraWinTabControl.UltraTabControl
    Friend WithEvents Utb As Infragistics.Win.UltraWinToolbars.UltraToolbarsManager
    Friend WithEvents SplitImg As System.Windows.Forms.SplitContainer
End Class
