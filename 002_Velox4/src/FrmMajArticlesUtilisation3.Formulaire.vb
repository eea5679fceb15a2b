' Sets up a maintenance form with four grids (matieres, gammes, familles, decors), each driven by
' its own toolbar group of new, save, delete and cancel buttons. Load prepares the toolbar,
' captions and grids, then fills only the matieres grid, all inside a
' d_DebutAttente/d_FinalAttente pair. Shown then sets the four OK flags and shows the matieres
' tools. FormClosing releases the d_FrmModalLoad registration made in Load.
Imports Infragistics.Win.UltraWinToolbars

Partial Public Class FrmMajArticlesUtilisation3
    Inherits System.Windows.Forms.Form

    'Variables matieres:

    'Variables gammes:

    'Variables familles:

    'Variables decors:


    Private Sub FrmMajArticlesUtilisation3_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Pairs with the d_FrmModalLoad call in Load, so the registration made there is released
        ' whenever the form closes.
        d_FrmModalUnLoad(Me)
    End Sub


    Private Sub FrmMajArticlesUtilisation3_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown

         ' All four OK flags start True once the form is visible, before any grid has been edited.
         MbMatOK = True
         MbGamOK = True
         MbFamOK = True
         MbDecOK = True

         ' Only the matieres grid gets its tools shown here, matching Load, which fills only that
         ' grid.
         ShowBtnTools(FgMatieres)
    End Sub



    Private Sub FrmMajArticlesUtilisation3_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        d_DebutAttente(False)

        d_FrmModalLoad(Me)

        Me.Icon = FrmMajAffaires.Icon

        InitUsb()
        ' Must run before TradButtons, which sets captions through the fields assigned here; in
        ' the reverse order those fields would still be Nothing.
        InitButtons()

        TradButtons()

        InitFg(FgMatieres)
        InitFg(FgGammes)
        InitFg(FgFamilles)
        InitFg(FgDecors)
        ' Runs after all four grids are initialized and before the matieres grid is filled.
        zChercherMax()
        Call FillFgMatieres()

        d_FinalAttente()
    End Sub


    Private Sub InitButtons()

        ' Each CType assumes the key exists in Utb.Tools and holds a ButtonTool; otherwise the
        ' cast fails during Load.
        MNewMat = (CType(Utb.Tools("id_newmat"), ButtonTool))
        MSaveMat = (CType(Utb.Tools("id_savemat"), ButtonTool))
        MDelMat = (CType(Utb.Tools("id_delmat"), ButtonTool))
        MAnnulMat = (CType(Utb.Tools("id_annulmat"), ButtonTool))

        MNewGam = (CType(Utb.Tools("id_newgam"), ButtonTool))
        MSaveGam = (CType(Utb.Tools("id_savegam"), ButtonTool))
        MDelGam = (CType(Utb.Tools("id_delgam"), ButtonTool))
        MAnnulGam = (CType(Utb.Tools("id_annulgam"), ButtonTool))

        MNewFam = (CType(Utb.Tools("id_newfam"), ButtonTool))
        MSaveFam = (CType(Utb.Tools("id_savefam"), ButtonTool))
        MDelFam = (CType(Utb.Tools("id_delfam"), ButtonTool))
        MAnnulFam = (CType(Utb.Tools("id_annulfam"), ButtonTool))

        MNewDec = (CType(Utb.Tools("id_newdec"), ButtonTool))
        MSaveDec = (CType(Utb.Tools("id_savedec"), ButtonTool))
        MDelDec = (CType(Utb.Tools("id_deldec"), ButtonTool))
        MAnnulDec = (CType(Utb.Tools("id_annuldec"), ButtonTool))

        ' Every tool in the toolbar is switched to show image and text, not only the sixteen
        ' fetched above.
        For Each ti As Infragistics.Win.UltraWinToolbars.ToolBase In Utb.Tools
            ti.SharedProps.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        Next
    End Sub


    Private Sub TradButtons()
        ' Each caption is a French key passed through d_TraduitTexte, so the displayed text is
        ' whatever that call returns.
        MNewMat.SharedProps.Caption = d_TraduitTexte("Matiere")
        MSaveMat.SharedProps.Caption = d_TraduitTexte("Sauver matiere")
        MDelMat.SharedProps.Caption = d_TraduitTexte("Supprimer matiere")
        MAnnulMat.SharedProps.Caption = d_TraduitTexte("Annuler modif matiere")

        MNewGam.SharedProps.Caption = d_TraduitTexte("Gamme")
        MSaveGam.SharedProps.Caption = d_TraduitTexte("Sauver gamme")
        MDelGam.SharedProps.Caption = d_TraduitTexte("Supprimer gamme")
        MAnnulGam.SharedProps.Caption = d_TraduitTexte("Annuler modif gamme")

        MNewFam.SharedProps.Caption = d_TraduitTexte("Famille")
        MSaveFam.SharedProps.Caption = d_TraduitTexte("Sauver famille")
        MDelFam.SharedProps.Caption = d_TraduitTexte("Supprimer famille")
        MAnnulFam.SharedProps.Caption = d_TraduitTexte("Annuler modif famille")

        MNewFam.SharedProps.Caption = d_TraduitTexte("Famille")
        MSaveFam.SharedProps.Caption = d_TraduitTexte("Sauver famille")
        MDelFam.SharedProps.Caption = d_TraduitTexte("Supprimer famille")
        MAnnulFam.SharedProps.Caption = d_TraduitTexte("Annuler modif famille")

        MNewDec.SharedProps.Caption = d_TraduitTexte("Decor")
        MSaveDec.SharedProps.Caption = d_TraduitTexte("Sauver decor")
        MDelDec.SharedProps.Caption = d_TraduitTexte("Supprimer decor")
        MAnnulDec.SharedProps.Caption = d_TraduitTexte("Annuler modif decor")
    End Sub
End Class
