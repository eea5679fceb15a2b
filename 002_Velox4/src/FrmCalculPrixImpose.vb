''' <summary>
''' A modal dialog that derives an imposed sale price from a purchase price and hands it back to
''' FrmMajAffaires. The caller fills the public fields before showing the form, and Load copies them
''' into the input boxes. Each change to the purchase box reruns CalculerPrixVente, which writes the
''' result into TxtVente. OK passes that value to FrmMajAffaires.zAfficherNouveauPrixImpose and then
''' closes.
''' </summary>
Public Class FrmCalculPrixImpose
    Public MtGamme, MtDecor As String
    Public MsRemiseGamme, MsPlusValueGamme, MsPlusValueDecor, MsTauxDevise As Single
    Private MtMaskEuro As String
    ''' <summary>
    ''' The backslash escapes the percent sign, so the mask shows a literal "%".
    ''' </summary>
    Private MtMaskPourcent As String = "\" + "%"

#Region "Fonctions / Sub"
    Private Sub Fermer()
        Me.Close()
    End Sub
#End Region

#Region "Evenements"
    Private Sub BtnFermer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnFermer.Click
        Fermer()
    End Sub

    Private Sub BtnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOk.Click
        FrmMajAffaires.zAfficherNouveauPrixImpose(TxtVente.Value)
        Fermer()
    End Sub

    Private Sub FrmCalculPrixImpose_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        TxtAchat.Focus()
        TxtAchat.Select()
    End Sub

    Private Sub CalculerPrixVente()
        ' These locals shadow the public fields of the same names, so the calculation reads only
        ' the on-screen boxes.
        Dim MsPrixVente, MsPrixAchat, MsRemiseSur, MsPlusValueGamme, MsPlusValueDecor, msCoursDevise As Single

        MsPrixAchat = TxtAchat.Value
        msCoursDevise = TxtCoursDevise.Value
        ' A zero rate is treated as 1 so that an empty currency box does not force the price to
        ' zero.
        If msCoursDevise = 0 Then
            msCoursDevise = 1
        End If
        MsPlusValueGamme = 1 + (TxtPlusValueGamme.Value / 100)
        MsPlusValueDecor = 1 + (TxtPlusValueDecor.Value / 100)
        MsRemiseSur = 1 - (TxtRemiseGamme.Value / 100)

        ' Example: purchase 100, discount 10, range 20, decor 5, rate 1 gives 100×0.9=90, then
        ' ×1.2=108, then ×1.05=113.4.
        MsPrixVente = MsPrixAchat * MsRemiseSur
        MsPrixVente = MsPrixVente * MsPlusValueGamme
        MsPrixVente = MsPrixVente * MsPlusValueDecor
        MsPrixVente = MsPrixVente * msCoursDevise

        TxtVente.Value = MsPrixVente
    End Sub

    Private Sub FrmCalculPrixImpose_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Icon = FrmMajAffaires.Icon
        ' Paired with d_FrmModalUnLoad in FormClosing.
        Call d_FrmModalLoad(Me)
        InitMask()
        TxtGamme.Text = MtGamme
        TxtDecor.Text = MtDecor
        TxtPlusValueDecor.Value = MsPlusValueDecor
        TxtPlusValueGamme.Value = MsPlusValueGamme
        TxtCoursDevise.Value = MsTauxDevise
        TxtRemiseGamme.Value = MsRemiseGamme
    End Sub

    Private Sub InitMask()
        If Gb_TauxTVA = True Then MtMaskEuro = String.Empty

        TxtAchat.MaskInput &= MtMaskEuro
        TxtVente.MaskInput &= MtMaskEuro

        TxtPlusValueGamme.MaskInput &= MtMaskPourcent
        TxtRemiseGamme.MaskInput &= MtMaskPourcent
        TxtPlusValueDecor.MaskInput &= MtMaskPourcent
    End Sub

    Private Sub FrmCalculPrixImpose_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Call d_FrmModalUnLoad(Me)
    End Sub

    ''' <summary>
    ''' Only the purchase box triggers a recalculation, so edits to the rates leave TxtVente
    ''' unchanged until the purchase value changes.
    ''' </summary>
    Private Sub TxtAchat_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtAchat.ValueChanged
        CalculerPrixVente()
    End Sub

#End Region
End Class
