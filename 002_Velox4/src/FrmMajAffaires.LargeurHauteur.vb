' Handles the width and height boxes of the form and the redraw they trigger. After a change,
' losing focus or pressing Enter runs TxtLostFocus, which may refresh prices and, when a drawing
' file exists, reloads it, refits it to the new size, redraws it and saves it back. The np flag
' and the MbLoad and bNotRefresh flags keep these handlers from running during form filling or
' from re-entering. A timer separately calls HaspAlive_Velox at intervals.
Imports Infragistics.Win
Imports Velox_DB_Access
Imports Velox4.constants
Imports Velox300
Partial Public Class FrmMajAffaires
    Inherits System.Windows.Forms.Form

    ' Gestion anticipée de l'imperial...
    ' Constantes de définition des propriétés Metrique-Imperial
    ' 22/01/2013

    Private np As Boolean

    ''' <summary>
    ''' Fixed integer values, so the members can be compared with or stored as plain numbers.
    ''' </summary>
    Public Enum Onglet As Integer
        Affaire = 0
        Lignes = 1
    End Enum

    Private Enum SurDevis As Integer
        TexteEtPrix = 0
        TexteSansPrix = 1
        SansTexteSansPrix = 2
    End Enum

    '======================================================================================================================'
    '---- DESSIN ----------------------------------------------------------------------------------------------------------'
    '======================================================================================================================'
    Private Sub TxtLostFocus(ByRef Txt1 As TextBox, ByRef Txt2 As TextBox, ByVal oIndex As Byte)
        Dim vEcr As String

        vEcr = GtEcranDOrigine
        If Not np Then
            If oIndex < 2 Then
                ' With oIndex 0, as both callers pass, ErreurGrille(1) is tested; when Not of it
                ' is true prices are refreshed, otherwise entries 0 and 1 are both reset to 0.
                If Not ErreurGrille(1 - oIndex) Then
                    np = True
                    Call AffichePrix(Garticle, False)
                    np = False
                Else
                    ErreurGrille(1 - oIndex) = 0
                    ErreurGrille(oIndex) = 0
                End If
            End If

            GtRepertoire = String.Empty
            If IO.File.Exists(GtFichierVLX) Then
                ' The drawing is rebuilt only when both sizes are at least 100; for example 80 by
                ' 1200 leaves the drawing, the grid and the file untouched.
                If d_txtNumVal(Txt1.Text) >= 100 And d_txtNumVal(Txt2.Text) >= 100 Then ' erreur sinon
                    Call LitFichierDessin(GtFichierVLX)
                    upropLignes.prop_DisplayValue(Mt_Grid_HauteurSol, 0, HauteurSol, 0, Nothing)
                    DessinAvecCotes = True
                    ' Int drops any fraction, so 1250.7 by 980 is fitted as 1250 by 980.
                    Call RepartirHorsTout(Int(d_txtNumVal(AffTxtLargeur.Text)), Int(d_txtNumVal(AffTxtHauteur.Text)))
                    ' The screen marker is switched to "Dessin" only for the measure display and
                    ' the redraw, then restored from vEcr so the rest of the form sees its earlier
                    ' value.
                    GtEcranDOrigine = "Dessin"
                    Call FrmMajDessin.AfficheMesures(PicDessin, True)
                    Call AnalyseForme()
                    Call Retrace(True, False, PicDessin, True, -1, True, AffTxtLargeur, AffTxtHauteur, True, False)
                    GtEcranDOrigine = vEcr

                    TxtDessin.Text = GtFichierVLX  ' nom du fichier = description du dessin...
                    ' Both imperial modes write the sizes to the secondary dimension columns; any
                    ' other setting writes them to the primary ones.
                    Select Case Ge_Saisie_Imperiale
                        Case dsiMesures.Imperiale
                            ' Ecran affiché en Imperial
                            upropLignes.prop_DisplayValue(Mt_Grid_Dimension1Sec, 0, AffTxtLargeur.Text, 0, Nothing)
                            upropLignes.prop_DisplayValue(Mt_Grid_Dimension2Sec, 0, AffTxtHauteur.Text, 0, Nothing)
                        Case dsiMesures.ImperialeEtCnv
                            ' Ecran affiché en Imperial
                            upropLignes.prop_DisplayValue(Mt_Grid_Dimension1Sec, 0, AffTxtLargeur.Text, 0, Nothing)
                            upropLignes.prop_DisplayValue(Mt_Grid_Dimension2Sec, 0, AffTxtHauteur.Text, 0, Nothing)
                        Case Else
                            upropLignes.prop_DisplayValue(Mt_Grid_Dimension1, 0, AffTxtLargeur.Text, 0, Nothing)
                            upropLignes.prop_DisplayValue(Mt_Grid_Dimension2, 0, AffTxtHauteur.Text, 0, Nothing)
                    End Select
                    Call ShowCoteMetImp(AffTxtLargeur.Text, AffTxtHauteur.Text)

                    ' 07/12/2020 sauvegarde du fichier pour le prochain rappel de cette ligne
                    Call EcritFichierDessin(GtFichierVLX)

                    Call zModification(True)
                End If
            End If
        End If
    End Sub

#Region "Boutons"
    '============================================================'
    '------------------------------------------------------------'
    Private Sub TmrAlive_Tick(sender As Object, e As EventArgs) Handles TmrAlive.Tick

        ' The timer is stopped during the call so a slow check cannot overlap the next tick, then
        ' restarted.
        TmrAlive.Enabled = False
        Call HaspAlive_Velox()
        TmrAlive.Enabled = True

    End Sub
#End Region
#Region "Largeur Hauteur"
    Private Sub TxtHauteurLargeur_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles AffTxtLargeur.KeyPress, AffTxtHauteur.KeyPress
        Call KeyPressMetImp(e)
    End Sub

    Private Sub TxtHauteurLargeur_ValueChanged(sender As Object, e As EventArgs) _
           Handles AffTxtLargeur.TextChanged, AffTxtHauteur.TextChanged
        ' A change is flagged only once the form is loaded and refresh isn't suppressed, so
        ' filling the boxes by code doesn't mark them modified.
        If MbLoad Then
            If Not bNotRefresh Then
                LargHautModifie = True

            End If
        End If
    End Sub

    Private Sub TxtHauteur_Click(sender As Object, e As EventArgs) Handles AffTxtHauteur.Click
        ' Click and GotFocus both call d_txtGotFocus, so the box gets the same handling whether it
        ' is reached with the mouse or the keyboard.
        Call d_txtGotFocus(AffTxtHauteur)
    End Sub

    Private Sub TxtHauteur_GotFocus(sender As Object, e As EventArgs) Handles AffTxtHauteur.GotFocus
        Call d_txtGotFocus(AffTxtHauteur)
    End Sub

    Private Sub TxtLargeur_Click(sender As Object, e As EventArgs) Handles AffTxtLargeur.Click
        Call d_txtGotFocus(AffTxtLargeur)
    End Sub

    Private Sub TxtLargeur_GotFocus(sender As Object, e As EventArgs) Handles AffTxtLargeur.GotFocus
        Call d_txtGotFocus(AffTxtLargeur)
    End Sub

    Private Sub AffHauteurLargeur_LostFocus(sender As Object, e As System.EventArgs) Handles AffTxtLargeur.LostFocus, AffTxtHauteur.LostFocus
        ' pour eviter grosse boucle lors du changement de message du commentaire pdt le remplissage du formulaire
        If MbLoad Then

            If Not bNotRefresh Then

                Call TxtLostFocus(AffTxtLargeur, AffTxtHauteur, 0)

            End If
        End If
    End Sub

    ''' <summary>
    ''' Enter runs the same recompute as leaving the box, but without the MbLoad and bNotRefresh
    ''' checks that the LostFocus handler applies.
    ''' </summary>
    Private Sub AffHauteurLargeur_KeyUp(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles AffTxtLargeur.KeyUp, AffTxtHauteur.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                Call TxtLostFocus(AffTxtLargeur, AffTxtHauteur, 0)
        End Select
    End Sub


#End Region


End Class
