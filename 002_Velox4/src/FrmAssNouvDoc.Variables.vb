Imports C1.Win.C1FlexGrid

Partial Public Class FrmAssNouvDoc
    Inherits System.Windows.Forms.Form

    'Requise par le Concepteur Windows Form

    Rem Id doc ajouté
    Public GIdDoc As Integer = -1

    Rem Varaible globlae contenant la description du doc à ajouter
    Dim MtDescDoc As String = String.Empty

    Rem Variable globale préchargée contenant l'entête des pages suivantes
    Dim MtEntetePgNextRTF As String = String.Empty

    Rem Variable globale préchargée contenant le contenu de l'introduction
    Dim MtIntroRTF As String = String.Empty

    Rem Variable globale préchargée contenant le contenu des résumés de début
    Dim MtResumeDebutRTF As String = String.Empty

    Rem Variable globale préchargée contenant le contenu de la clôture
    Dim MtClotureRTF As String = String.Empty

    Rem Variable globale préchargée contenant le contenu de l'attestation
    Dim MtAttestationRTF As String = String.Empty

    ''' <summary>
    ''' Preloaded RTF footer content, kept apart from MtBasPgNextRTF.
    ''' </summary>
    Dim MtBasPg1RTF As String = String.Empty

    Rem Variable globale préchargée contenant le contenu du bas des pages suivantes
    Dim MtBasPgNextRTF As String = String.Empty

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' Components are released only on an explicit Dispose, not from the finalizer, and the
            ' container stays Nothing when the designer adds no components.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Runs in Finally so the base form is still disposed even when disposing the
            ' components throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
