''' <summary>
''' A modal dialog that asks for one name of up to 32 characters, to create or rename an item. The
''' caller sets GFtTraitement, and optionally GFtNom, before showing it. Load uppercases the mode,
''' picks the title and prompt from it, and puts GFtNom in the text box. OK stores the trimmed text
''' in GFtNom and clears GbAnnuler. Cancel, or closing any other way, leaves GbAnnuler True, and
''' Cancel also empties GFtNom. Closing always resets GFtTraitement to empty, so the caller must set
''' it again before each showing.
''' </summary>
Public Class frmNomMaj

#Region "Declaration"
    'Traitements possibles
    Public Const GtNewMatiere As String = "MATIERE"
    Public Const GtNewGamme As String = "GAMME"
    Public Const GtNewDecor As String = "DECOR"
    Public Const GtNewFamille As String = "FAMILLE"
    Public Const GtNewDoc As String = "NEWDOC"
    Public Const GtNewReport As String = "NEWREPORT"
    Public Const GtRenameReport As String = "RENAMEREPORT"
    Public Const GfNewGrp As String = "NEWGRP"
    Public Const GfRenGrp As String = "RENGRP"

    'Niveaux de validation
    Public GFtTraitement As String  'Traitement à effectuer
    Public GFtNom As String         'Nom à MAJ
    Public GlId As Integer          'Id du niveau à reactualiser
    Public GoNiveau As Integer      'Niveau de validitation
    Public GiValeur As Int16        'Valeur données aux champs de celui-ci
    Public GbAnnuler As Boolean     'Annulation

    'Saisie majuscule
    Private MbUpperCase As Boolean

#End Region

    Private Sub x_frm_NomMaj_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Me.Enabled = False
        ' Cleared so that a mode cannot carry over into the next showing of this form.
        GFtTraitement = ""
        d_FrmModalUnLoad(Me)
    End Sub

    Private Sub x_frm_NomMaj_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        'Initialisations
        GbAnnuler = True
        MbUpperCase = False
        TxtNom.MaxLength = 32

        'Traitement
        GFtTraitement = GFtTraitement.ToUpper
        d_mod_TrtForms.d_FrmModalLoad(Me)
        Me.Text = d_TraduitTexte("Nouveau") + "..."
        Select Case GFtTraitement
            Case GtNewMatiere
                lblLabel.Text = d_TraduitTexte("Nouvelle matiere")
            Case GtNewGamme
                lblLabel.Text = d_TraduitTexte("Nouvelle gamme")
            Case GtNewDecor
                lblLabel.Text = d_TraduitTexte("Nouveau decor")
            Case GtNewFamille
                lblLabel.Text = d_TraduitTexte("Nouvelle famille")
            Case GtNewReport
                lblLabel.Text = d_TraduitTexte("Nouveau rapport")
            Case GtNewDoc
                lblLabel.Text = d_TraduitTexte("Nouveau document")
            Case GfNewGrp
                lblLabel.Text = d_TraduitTexte("Nouveau groupe")
            Case GfRenGrp
                Me.Text = d_TraduitTexte("Renomer") + "..."
                lblLabel.Text = d_TraduitTexte("Renomer groupe")
            Case Else
                Me.Text = d_TraduitTexte("Renomer") + "..."
                lblLabel.Text = d_TraduitTexte("Renomer rapport")
        End Select

        'Initialisation icones et MAJ
        SetupFrmNom()
        TxtNom.Text = GFtNom
        TxtNom.Focus()

    End Sub

    Private Sub frmNomMaj_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        ' Covers the preloaded name. OK starts enabled only when GFtNom holds non-blank text, so "
        ' " leaves it disabled.
        cmdOK.Enabled = (Trim(TxtNom.Text) <> "")
    End Sub

    Private Sub SetupFrmNom()
        lblIcon.Image = iml.Images("Label")
        lblMax.Text = d_TraduitTexte("Max.") & Str(TxtNom.MaxLength)
        d_FrmSetPosition(Me)
    End Sub

    Private Sub cmdCancel_Click(sender As Object, e As EventArgs) Handles cmdCancel.Click
        GbAnnuler = True
        GFtNom = String.Empty
        Me.Close()
    End Sub

    Private Sub txtNom_TextChanged(sender As Object, e As EventArgs) Handles TxtNom.TextChanged

        'PGB
        PGB.Value = TxtNom.Text.Length
        PGB.Refresh()

        With cmdOK
            If Trim(TxtNom.Text) <> "" Then
                If Not .Enabled Then .Enabled = True
            Else
                If .Enabled Then .Enabled = False
            End If
        End With
    End Sub

    Private Sub cmdOK_Click(sender As Object, e As EventArgs) Handles cmdOK.Click
        GbAnnuler = False
        ' Surrounding blanks are dropped: "  Abc " is returned as "Abc".
        GFtNom = TxtNom.Text.Trim
        Me.Close()
    End Sub

End Class
