' Holds a designer-generated form's state as fields only: quote and comma separator constants,
' Boolean flags, a price-increase amount, a current reference, a 16 reference limit, text settings
' and an article row list.
Imports Infragistics
Imports Infragistics.Win
Imports Infragistics.Win.Misc
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win.UltraWinListView
Imports System.Data.OleDb
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FrmMajArticles
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Separateur1 is a single double-quote character, written as four quotes because a quote
    ''' inside a VB string literal is doubled.
    ''' </summary>
    Private Const Separateur1 As String = """"
    Private Const Separateur2 As String = ","

    Public MbLHFS As Boolean

    Private DejaOccupe As Boolean
    Public MbGrille As Boolean
    Public MbControle As Boolean
    Public MbAugmentationPrix As Boolean
    Public MsAugmentation As Single
    Private OldCaption As String
    Private tReferenceEnCours As String
    Private bAjout As Boolean
    Private MbNewArt As Boolean
    Private DepuisFichier As Boolean
    Private bModification As Boolean
    Private MbFormClosing As Boolean

    Private Const MoMaxReference As Byte = 16

    Private MtTxtGrp As String
    Private MtTxtFormat As String
    Private MtTxtFichier As String
    ''' <summary>
    ''' Public and never initialized here, so it stays Nothing until assigned.
    ''' </summary>
    Public ListArticles As List(Of Velox300.tbl_ArticlesRow)

    Private IndiceArt As Integer

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer

End Class
