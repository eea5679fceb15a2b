' Modal dialog in which the user either picks an existing client from the shared list form or
' creates a new one through FrmMajAffaires, and then closes. Loading and closing pass the form to
' d_FrmModalLoad and d_FrmModalUnLoad, and the load is wrapped in the wait indicator.
Imports Infragistics.Win.UltraWinListView
Imports Velox4.FrmListe.dsiTypeListe

Public Class FrmSelectClient

#Region "EVENEMENTS FORMULAIRE------------------------------------------------"

   Private Sub FrmSelectClient_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

      d_FrmModalUnLoad(Me)

   End Sub

   Private Sub FrmSelectClient_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

      d_DebutAttente(False)

      d_FrmModalLoad(Me)

      d_FinAttente()

   End Sub

   Private Sub BtnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOk.Click

      ' If neither option is checked, OK simply closes the dialog.
      If OptSelect.Checked Then

         SelectionnerClient()

      ElseIf OptCreer.Checked Then

         Dim lbReuss As Boolean = FrmMajAffaires.NewClient()
         ' The dialog stays open when NewClient returns False, so the user can retry or switch
         ' options.
         If lbReuss Then Fermer()

      Else
         Fermer()

      End If

   End Sub

   Private Sub SelectionnerClient()

      FrmListe.MoTypeListe = FrmListe.dsiTypeListe.dsiTypeListe_Clients
      FrmListe.MbSaisirValeur = True
      FrmListe.ShowDialog(Me)

      ' On cancel nothing is changed and this dialog stays open.
      If Not FrmListe.MbAnnule Then

         ' The trimmed GtTabrege value goes to zTraiterClient, then FrmMajAffaires is flagged as
         ' modified.
         Dim lsLib = FrmListe.GtTabrege.Trim
         FrmMajAffaires.zTraiterClient(lsLib)
         FrmMajAffaires.Modification(True)
         Fermer()

      End If

      ' FrmListe is disposed after every use, whether or not a value was chosen.
      FrmListe.Dispose()


   End Sub

   Private Sub Fermer()

      Me.Close()

   End Sub

   Private Sub BtnFermer_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnFermer.Click
      Fermer()
   End Sub

#End Region 'EVENEMENTS FORMULAIRE-------------------------------------------------------------------------------------------------------

End Class
