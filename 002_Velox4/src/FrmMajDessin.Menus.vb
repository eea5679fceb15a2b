' Routes clicks on the drawing form's toolbar to its editing handlers and handles events for the
' dimension text boxes. A double-click toggles a priority on the bound tied to a box, then
' refreshes the measures and redraws PicElement. Pressing Enter or leaving a box hands it to the
' height or width recalculation, chosen by the box name. That recalculation runs only when
' MesureHModifiee is set and no other recalculation is running, using TraitementEnCours as a
' guard. The Borne table and the Priorite counter live in v_mod_Dessin and are shared by every
' box.
Option Explicit On

Imports System.Text.RegularExpressions

Partial Public Class FrmMajDessin
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Keys that match no case are ignored. DessinOuvrants receives only the index, so id_rien,
    ''' id_porte1 and id_coulissant1 all make the identical call DessinOuvrants(0), and likewise for
    ''' the following indices. Paired keys pass 0 for the plain action and 1 for the key ending in
    ''' "sup"/"supprimer".
    ''' </summary>
    Private Sub Utb_ToolClick(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles Utb.ToolClick
        Select Case e.Tool.Key
            Case "id_nouveau"
                FrmNombresCase()
            Case "id_ouvrir"
                ListeDessins()
            Case "id_sauver"
                ' False for the plain save and True for the "sauversous" key, the only difference
                ' between the two save entries.
                SauverDessin(False)
            Case "id_sauversous"
                SauverDessin(True)
            Case "id_supprimer"
                SupprimerDessin()
            Case "id_fermer"
                Fermer()
            Case "id_annuler"
                AnnulerDessin()
            Case "id_annulerpriorites"
                AnnulePriorites()
            Case "id_vueint/ext"
                VueIntExt()
            Case "id_dormant"
                DormantClick()
            Case "id_battement"
                BattementClick()
            Case "id_terminer"
                GeoTerminer()
            Case "id_reinitialiser"
                GeoReInitialiser()
            Case "id_lier"
                GeoLier()
            Case "id_effacer"
                GeoEffacer()
            Case "id_traverses"
                GeoMultiVtx(0)
            Case "id_traversessupprimer"
                GeoMultiVtx(1)
            Case "id_trapezeg"
                ' The six shapes take consecutive codes 0 to 5 in the order trapeze g/d, triangle
                ' g/d, cintre h/b.
                GeoForme(0)
            Case "id_trapezed"
                GeoForme(1)
            Case "id_triangleg"
                GeoForme(2)
            Case "id_triangled"
                GeoForme(3)
            Case "id_cintreh"
                GeoForme(4)
            Case "id_cintreb"
                GeoForme(5)
            Case "id_frappe"
                OuvrantsFrappe()
            Case "id_portes"
                OuvrantsPorte()
            Case "id_coulissants"
                OuvrantsCoulissant()
            Case "id_ptbois"
                DessinPtBois(0)
            Case "id_ptboistous"
                ' The "tous" variant passes 99 rather than the 0/1 pair used by the other entries.
                DessinPtBois(99)
            Case "id_ptboissup"
                DessinPtBois(1)
            Case "id_planchettes"
                DessinPlanchettes(0)
            Case "id_planchettessup"
                DessinPlanchettes(1)
            Case "id_fxcintre"
                DessinFauxCintre(0)
            Case "id_fxcintresup"
                DessinFauxCintre(1)
            Case "id_voletg"
                DessinVoletG(0)
            Case "id_voletsup"
                DessinVoletG(1)
            Case "id_voletd"
                DessinVoletD(0)
            Case "id_perso"
                DessinDessinPerso(0)
            Case "id_persosup"
                DessinDessinPerso(1)
            Case "id_rien"
                DessinOuvrants(0)
            Case "id_fixe"
                DessinOuvrants(1)
            Case "id_fauxcintre"
                DessinOuvrants(2)
            Case "id_ouvrantfixe"
                DessinOuvrants(3)
            Case "id_of1d"
                DessinOuvrants(4)
            Case "id_of1g"
                DessinOuvrants(5)
            Case "id_ob1d"
                DessinOuvrants(6)
            Case "id_ob1g"
                DessinOuvrants(7)
            Case "id_of2"
                DessinOuvrants(8)
            Case "id_of2d"
                DessinOuvrants(9)
            Case "id_of2g"
                DessinOuvrants(10)
            Case "id_of2ext"
                DessinOuvrants(11)
            Case "id_oscillo"
                DessinOuvrants(12)
            Case "id_oscillo2"
                DessinOuvrants(13)
            Case "id_bascullantd"
                DessinOuvrants(14)
            Case "id_bascullantg"
                DessinOuvrants(15)
            Case "id_bascullantextd"
                DessinOuvrants(16)
            Case "id_bascullantextg"
                DessinOuvrants(17)
            Case "id_pivotant"
                DessinOuvrants(18)
            Case "id_coulissantd"
                DessinOuvrants(19)
            Case "id_coulissantg"
                DessinOuvrants(20)
            Case "id_guillotineh"
                ' The guillotine codes 21 and 22 continue the numbering after DessinOuvrants(20)
                ' but go to DessinGuillautine instead.
                DessinGuillautine(21)
            Case "id_guillotineb"
                DessinGuillautine(22)
            Case "id_porte1"
                DessinOuvrants(0)
            Case "id_porte2"
                DessinOuvrants(1)
            Case "id_porte3"
                DessinOuvrants(2)
            Case "id_porte4"
                DessinOuvrants(3)
            Case "id_porte5"
                DessinOuvrants(4)
            Case "id_porte6"
                DessinOuvrants(5)
            Case "id_porte7"
                DessinOuvrants(6)
            Case "id_porte8"
                DessinOuvrants(7)
            Case "id_porte9"
                DessinOuvrants(8)
            Case "id_coulissant1"
                DessinOuvrants(0)
            Case "id_coulissant2"
                DessinOuvrants(1)
            Case "id_coulissant3"
                DessinOuvrants(2)
            Case "id_coulissant4"
                DessinOuvrants(3)
            Case "id_coulissant5"
                DessinOuvrants(4)
            Case "id_coulissant6"
                DessinOuvrants(5)
            Case "id_coulissant7"
                DessinOuvrants(6)
            Case "id_coulissant8"
                DessinOuvrants(7)
            Case "id_coulissant9"
                DessinOuvrants(8)
            Case "id_coulissant10"
                DessinOuvrants(9)
            Case "id_coulissant11"
                DessinOuvrants(10)
            Case "id_coulissant12"
                DessinOuvrants(11)
        End Select
    End Sub

    ''' <summary>
    ''' Strips only the uppercase ASCII letters A to Z, because the pattern is case-sensitive by
    ''' default; lowercase letters, digits and other characters stay. Example: "XH12" becomes "12".
    ''' </summary>
    Public Function ExtractNumbers(ByVal tExpression As String) As String
        'On supprime les lettres majuscules
        Dim r As Regex = New Regex("[A-Z]")
        Return r.Replace(tExpression, String.Empty)
    End Function

    Public Sub TxtH_DoubleClick(sender As Object, e As EventArgs)
        Dim i, IndiceBorne As Integer
        ' The returned string is implicitly converted to Integer, so a name such as "H3" gives 3;
        ' a name whose remainder is not numeric cannot convert.
        i = ExtractNumbers(sender.Name)

        ' Looks up the Borne index in row 1 for the box number, and the priority slot below is
        ' read and written at that index.
        IndiceBorne = v_mod_Dessin.QuelleBorne(1, i)

        ' Slot 3 holds the bound's priority, with 0 meaning none. Setting takes the next value of
        ' the shared counter; clearing does not decrement it. Example: three boxes clicked get 1,
        ' 2, 3, and after clearing the second, the next one set gets 4.
        If v_mod_Dessin.Borne(1, IndiceBorne, 3) = 0 Then
            v_mod_Dessin.Priorite = v_mod_Dessin.Priorite + 1
            v_mod_Dessin.Borne(1, IndiceBorne, 3) = v_mod_Dessin.Priorite
        Else
            v_mod_Dessin.Borne(1, IndiceBorne, 3) = 0
        End If

        ' The measures are shown first, then PicElement is redrawn with the updated priorities.
        Call AfficheMesures(PicElement, False)
        Call Retrace(True, False, PicElement, True, -1, False, Nothing, Nothing, True, False)
    End Sub

    Public Sub TxtH_Click(sender As Object, e As EventArgs)
        ' Click and GotFocus share the same routine, so clicking into a box behaves the same as
        ' tabbing into it.
        Call dsi_TrtTextBoxes.d_txtGotFocus(sender)
    End Sub

    Public Sub TxtH_GotFocus(sender As Object, e As EventArgs)
        Call dsi_TrtTextBoxes.d_txtGotFocus(sender)
    End Sub

    Public Sub TxtH_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs)
        Call KeyPressMetImp(e)
    End Sub

    Public Sub TxtH_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs)
        'Vytvoreno 10/10/2013 12:14:31
        'Vykona sa pri stlaceni tlacitka na klavesnici
        If e.KeyCode = Keys.Enter Then
            ' Enter commits the value the same way losing focus does, then reselects the box so
            ' the focus stays on it.
            Call txtH_UltraLostFocus(sender)
            sender.Select
        End If
    End Sub

    Public Sub TxtH_LostFocus(sender As Object, e As EventArgs)
        ' Names starting with "X" go to the width routine and all others to the height routine;
        ' both LostFocus handlers apply this same test, so either can be attached to any box.
        If sender.Name.StartsWith("X") Then
            Call txtL_UltraLostFocus(sender)
        Else
            Call txtH_UltraLostFocus(sender)
        End If
    End Sub

    Public Sub TxtL_LostFocus(sender As Object, e As EventArgs)
        If sender.Name.StartsWith("X") Then
            Call txtL_UltraLostFocus(sender)
        Else
            Call txtH_UltraLostFocus(sender)
        End If
    End Sub

    Private Sub txtH_UltraLostFocus(ByRef TxtBox As TextBox)
        ' TraitementEnCours holds -1 or 0, so Not gives 0 or -1: Not -1 is 0 (false), which blocks
        ' any LostFocus raised while RecalculeMesures is still running.
        If MesureHModifiee And Not TraitementEnCours Then
            TraitementEnCours = -1
            'La mesure a été modifiée au clavier donc on recalcule toutes les
            'mesures en commencant par les largeur
            Call RecalculeMesures(1, TxtBox.Name, False)
            ' The guard is released only after the recalculation returns. Clearing the flag means
            ' a later focus loss does nothing until a new keyboard edit sets it again.
            TraitementEnCours = 0
            MesureHModifiee = False
        End If
    End Sub


End Class
