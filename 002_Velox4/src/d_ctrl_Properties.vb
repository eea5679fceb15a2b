Imports C1.Win.C1FlexGrid
Imports System.ComponentModel
Imports Infragistics.Win.UltraWinToolbars
Imports System.IO

Imports C1.Win.C1Input         'pour utilisation des controles dans le FlexGrid (C1ComboBox, C1NumericEdit)

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class d_ctrl_Properties
    Inherits System.Windows.Forms.UserControl

    'UserControl remplace la-mÈthode du dispose pour nettoyer la liste des composants.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes sure the base UserControl is disposed even if disposing a
        ' designer component throws.
        Try
            ' components stays Nothing when the designer adds no components. When called from the
            ' finalizer (disposing False), managed components are left alone.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Requise par le Concepteur Windows Forms

    '===============================================================================================================================
    '============================================== Cf. - vProp_FillGridProp pour comment charger le grid =============================
    '===============================================================================================================================


    '=====================================================================================
    '============================ Proprietes ... =========================================
    '=====================================================================================

    Private MoCurrentViewMode As evralixProp_ViewMode
    ''' <summary>
    ''' Int16 caps each of these heights and widths at 32767.
    ''' </summary>
    Private Mi_RowHeight_BeforeTitle As Int16
    Private Mi_RowHeight_AfterTitle As Int16
    Private Mi_RowHeight_Title As Int16
    Private Mi_RowHeight_Props As Int16
    ''' <summary>
    ''' Declared without bounds, so the array is Nothing until a ReDim sizes it. Indexing it before
    ''' that throws NullReferenceException.
    ''' </summary>
    Private MuVecProp() As VecProp_Type



    '=====================================================================================
    '================= Properties et procedures de sauvegarde, lecture etc ===============
    '=====================================================================================
    Private Const dsiProp_NomFichier As String = "Props.DAT"
    Private MtDefineView_ControlName As String

    ' Fichier contenant les donnees utilisateur
    Private MtDefineView_DataUserFileName As String     ' En principe System.IO.Path.Combine(Access.User.Global_Directory_Temp, tDefineView_ControlName) & ".xml"

    ' Fichier contenant les donnees de configuration
    Private MtDefineView_DataConfigFileName As String

    Private MbDefineView_IsChanged As Boolean

    '=====================================================================================

    'Flag d'evenement declanche sur la mise a jour interne ou externe
    Private MiUpdateCount As Short


    ''' <summary>
    ''' As a Const, this is fixed at compile time, so any code testing it always sees True and
    ''' always builds the separator column.
    ''' </summary>
    Const Mb_ColSeparator As Boolean = True  'Creer une colonne ce separation

    ''' <summary>
    ''' Like MuVecProp, this is Nothing until a ReDim gives it a size.
    ''' </summary>
    Private MlComboID() As Integer

    '#######################################################################################

    ' Evenements avant modification du grid : ON recupere le tableau en pluriel pour facilite l'utilisation de l'evenenemt ( dialog possible )

    ' Evenement apres modification du grid : ici on envoie le parametre (Un VecProp) au pluriel car il n'y aura qu'une modif a  la fois

    ' Evenement plurielle pour s'harmoniser au call back en cascade ( pas de parametres personnalise pour  cet evenement )

    Public Event prop_StartEditEvt As prop_StartEditEvtEventHandler

End Class
