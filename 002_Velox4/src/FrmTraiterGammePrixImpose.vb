''' <summary>
''' Modal dialog for deciding whether to replace a fixed price. The caller fills MtReference,
''' MtDescription and MsAncienPrix before showing it. After it closes, the caller reads
''' MbChangerPrix and MsNouveauPrix. Load copies the inputs into the read-only fields, Shown clears
''' the flag, and only the Changer button sets it and stores the new price.
''' </summary>
Public Class FrmTraiterGammePrixImpose

#Region "Declaration"

    Public MsAncienPrix As Single
    Public MsNouveauPrix As Single

    Public MtReference As String
    Public MtDescription As String

    Public MbChangerPrix As Boolean

    ''' <summary>
    ''' Suffix appended to both price masks in Load; it is emptied when Gb_TauxTVA is True.
    ''' </summary>
    Dim MtDevise As String

#End Region

#Region "Evenements"


    Private Sub BtnChanger_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnChanger.Click
        ' The editor's Double value is narrowed to Single here.
        MsNouveauPrix = TxtNouveau.Value
        MbChangerPrix = True
        Me.Close()
    End Sub

    Private Sub BtnPasChanger_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnPasChanger.Click
        Me.Close()
    End Sub

    Private Sub FrmTraiterGammePrixImpose_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        TxtNouveau.Focus()
        TxtNouveau.Select()
        ' Reset on every showing, so a reused instance reports False unless Changer is clicked
        ' again.
        MbChangerPrix = False
    End Sub

#End Region

#Region "Load & UnLoad"

    Private Sub FrmTraiterGammePrixImpose_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Paired with d_FinAttente at the end of Load.
        d_mod_TrtForms.d_DebutAttente(False)

        ' Paired with d_FrmModalUnLoad in FormClosing.
        d_mod_TrtForms.d_FrmModalLoad(Me)
        Me.Icon = FrmMajAffaires.Icon

        TxtReference.Text = MtReference
        TxtDescription.Text = MtDescription
        TxtAncien.Value = MsAncienPrix

        If Gb_TauxTVA = True Then
            MtDevise = String.Empty
        End If

        ' Appended rather than assigned, so each mask keeps its designer pattern and only gains
        ' the suffix.
        TxtAncien.MaskInput += MtDevise
        TxtNouveau.MaskInput += MtDevise

        d_mod_TrtForms.d_FinAttente()
    End Sub

    Private Sub FrmTraiterGammePrixImpose_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        d_mod_TrtForms.d_FrmModalUnLoad(Me)
    End Sub

#End Region

#Region "Changement de prix"

    Private Sub TxtNouveau_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtNouveau.ValueChanged
        ' Any positive price, including one below 1, enables Changer.
        BtnChanger.Enabled = (CDbl(TxtNouveau.Value) > 0)
    End Sub

#End Region

End Class
