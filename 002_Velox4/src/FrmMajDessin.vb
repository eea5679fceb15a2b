' Designer-side partial of a form: it declares the form's controls and the private state fields
' the rest of the class works with, including the earlier cross-bar values kept for later
' restoring. The constructor runs InitializeComponent, and Dispose releases the components
' container before the base form.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FrmMajDessin
    Inherits System.Windows.Forms.Form

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Because these fields are declared WithEvents, any handler bound with a Handles clause
    ''' attaches only once a control is assigned to the field.
    ''' </summary>
    Friend WithEvents Iml As System.Windows.Forms.ImageList
    Friend WithEvents ChkPanneau As System.Windows.Forms.CheckBox
    Friend WithEvents FgFilants As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents TxtN2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents TxtN4 As System.Windows.Forms.NumericUpDown
    Friend WithEvents TxtN3 As System.Windows.Forms.NumericUpDown
    Friend WithEvents PicElement As System.Windows.Forms.PictureBox
    Friend WithEvents ImgDesPerso As System.Windows.Forms.PictureBox
    Friend WithEvents PicSauveDessin As System.Windows.Forms.PictureBox
    Friend WithEvents Ofd As System.Windows.Forms.OpenFileDialog
    Friend WithEvents PicDessin As System.Windows.Forms.PictureBox
    Friend WithEvents PnlGbl As System.Windows.Forms.Panel
    Friend WithEvents TxtLargeur As System.Windows.Forms.TextBox
    Friend WithEvents TxtHauteur As System.Windows.Forms.TextBox
    Friend WithEvents GrpCroisillons As Infragistics.Win.Misc.UltraGroupBox

    Private bPorte As Boolean
    Private bFrappe As Boolean
    Private bModifie As Boolean
    Private bCoulissant As Boolean
    Private bDejaExecute As Boolean
    Private ValeursCroisSauvees As Boolean
    ''' <summary>
    ''' The earlier cross-bar values are Int16, so they only hold -32768 to 32767.
    ''' </summary>
    Private oldNLCrois As Int16
    Private oldNHCrois As Int16
    Public MiAppelDessin As Int16
    Private oldLargeurCrois As Int16
    Private MImgCmpOld As Bitmap
    Private MImgCmpNew As Bitmap
    Private MbShownOK As Boolean
    ' Variable de stockage anciennes valeurs d'épaisseur et de hauteur des fillants, travérses, traverses de fillant (utilisées si InclureRenfort coché)
    Private oldFillantHorCrois As Int16 ' 12/08/2011
    Private oldFillantVerCrois As Int16
    Private oldTravHorCrois As Int16
    Private oldTravVerCrois As Int16

    ''' <summary>
    ''' InitializeComponent must run before any control field is used, because until then those
    ''' fields are Nothing.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes sure the base form is disposed even if disposing the components
        ' container throws.
        Try
            ' Managed components are released only on an explicit Dispose call (disposing True),
            ' and only when a container exists.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class
