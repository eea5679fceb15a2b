' Declares the form's designer-managed controls and the state it keeps for four editable lists:
' materials, ranges, families and decors. Each list is shown in its own C1FlexGrid inside a
' four-panel C1 split container, under an Infragistics toolbar manager with four dock areas and a
' status bar. For each list the class holds a current text value, a Short identifier, a row index,
' column index constants, a typed list of dataset rows and four ButtonTool fields. The constructor
' only builds the controls, and Dispose releases the component container before the base form.
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FrmMajArticlesUtilisation3
    Inherits System.Windows.Forms.Form

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' components is Nothing when the form owns no container component, so the check avoids
            ' a null call. When disposing is False, as on a finalizer call, the managed components
            ' are left untouched.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' This call sits in Finally so that the base form is still disposed if disposing the
            ' container throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer

    Friend WithEvents C1SplitCtner As C1.Win.C1SplitContainer.C1SplitContainer
    Friend WithEvents C1SplitterPanel1 As C1.Win.C1SplitContainer.C1SplitterPanel
    Friend WithEvents C1SplitterPanel2 As C1.Win.C1SplitContainer.C1SplitterPanel
    Friend WithEvents C1SplitterPanel3 As C1.Win.C1SplitContainer.C1SplitterPanel
    Friend WithEvents C1SplitterPanel4 As C1.Win.C1SplitContainer.C1SplitterPanel
    Friend WithEvents Utb As Infragistics.Win.UltraWinToolbars.UltraToolbarsManager
    Friend WithEvents _FrmMajArticlesUtilisation3_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _FrmMajArticlesUtilisation3_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _FrmMajArticlesUtilisation3_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _FrmMajArticlesUtilisation3_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents Iml As System.Windows.Forms.ImageList
    Friend WithEvents FgMatieres As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents Usb As Infragistics.Win.UltraWinStatusBar.UltraStatusBar
    Friend WithEvents FgGammes As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents FgFamilles As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents FgDecors As C1.Win.C1FlexGrid.C1FlexGrid

#Region "Déclaration des constantes"
    Private Const MtAst As String = "*"
    Private Const MoMaxLibelle As Byte = 32

    '//
    '// Colonnes du tableaux des Matières
    Private Const MiIndexColFixed As Short = 0
    ''' <summary>
    ''' This list is not instantiated in its declaration, so it is Nothing until something assigns
    ''' it.
    ''' </summary>
    Dim MiPlusGrandNumero As List(Of Short)     'Contient la valeur du plus grand Mat_Numero
    Dim MbMatOK As Boolean

    Dim MtMatiere As String
    ''' <summary>
    ''' This identifier, like the other three list identifiers, starts at -1 rather than the Short
    ''' default of 0.
    ''' </summary>
    Dim MiMatiere As Short = -1
    Dim MiIndexRowMatiere As Short
    ''' <summary>
    ''' Column 1 is the first data column, directly after the fixed column at MiIndexColFixed (0),
    ''' whose width constant is 20.
    ''' </summary>
    Const MiColMatiere As Short = 1
    Const MoWidthColFixed As Byte = 20
    '//
    Dim MListMatieres As List(Of Velox300.tbl_MatieresRow)
    Private MNewMat As ButtonTool
    Private MSaveMat As ButtonTool
    Private MDelMat As ButtonTool
    Private MAnnulMat As ButtonTool

    '//
    '// Colonnes du tableaux des Gammes
    Dim MbGamOK As Boolean

    Dim MtGamme As String
    Dim MiGamme As Short = -1
    Dim MiIndexRowGamme As Short
    Const MiColGamme As Short = 1

    Dim MsPlusValueGamme As Single
    ''' <summary>
    ''' The range grid has text in column 1, followed by three Single values in columns 2 to 4, and
    ''' each column is paired with a field of the same stem.
    ''' </summary>
    Const MiColPlusValueGamme As Short = 2

    Dim MsRemFournGamme As Single
    Const MiColRemFournGamme As Short = 3

    Dim MsValeurDeviseGamme As Single
    Const MiColValeurDeviseGamme As Short = 4
    '//
    Dim MListGammes As List(Of Velox300.tbl_GammesRow)
    Private MNewGam As ButtonTool
    Private MSaveGam As ButtonTool
    Private MDelGam As ButtonTool
    Private MAnnulGam As ButtonTool

    Dim MbFamOK As Boolean

    '//
    '// Colonnes du tableaux des Familles
    Dim MtFamille As String
    Dim MsRemFournFamille As Single

    Dim MiFamille As Short = -1
    Dim MiIndexRowFamille As Short
    Const MiColFamille As Short = 1
    ''' <summary>
    ''' The family grid uses only two data columns: text at 1 and a Single at 2.
    ''' </summary>
    Const MiColRemFournFamille As Short = 2

    Dim MListFamilles As List(Of Velox300.tbl_FamillesRow)
    Private MNewFam As ButtonTool
    Private MSaveFam As ButtonTool
    Private MDelFam As ButtonTool
    Private MAnnulFam As ButtonTool

    Dim MbDecOK As Boolean

    Dim MtDecor As String
    Dim MiDecor As Short = -1
    Dim MsPlusValueDecors As Single

    Dim MiIndexRowDecor As Short
    Const MiColDecors As Short = 1
    ''' <summary>
    ''' The decor grid mirrors the family layout, with text at 1 and a Single at 2.
    ''' </summary>
    Const MiColPlusValueDecors As Short = 2

    ''' <summary>
    ''' This list holds tbl_CouleursRow rows, although the grid and its fields are named for decors.
    ''' </summary>
    Dim MListDecors As List(Of Velox300.tbl_CouleursRow)
    Private MNewDec As ButtonTool
    Private MSaveDec As ButtonTool
    Private MDelDec As ButtonTool
    Private MAnnulDec As ButtonTool
#End Region

End Class
