' Handles the drawing form's grid-of-cells editor: it sets translated labels on the form's
' controls, reacts to toolbar toggles, and turns clicks on PicElement into cell selection. All
' state lives in v_mod_Dessin. PicElement_MouseUp stores the pointer position there and
' PicElement_Click reads it back. Each handler changes v_mod_Dessin and then calls Retrace to
' redraw PicElement. PicElement_Click also calls AnalyseForme before redrawing, then enables or
' disables the toolbar tools from the shape that results.
Imports C1.Win.C1FlexGrid
Imports Stimulsoft.Report
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win.UltraWinStatusBar
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinTabs
Imports Infragistics.Win.UltraWinTabControl
Imports Infragistics.Win.Misc

Partial Public Class FrmMajDessin
    Inherits System.Windows.Forms.Form

#Region "Initialisation"
    Private Sub InitComponent()
        GrpPlanchettes.Text = d_TraduitTexte("Planchettes")
        ChkPanneau.Text = d_TraduitTexte("Panneau")
        LblPosition.Text = d_TraduitTexte("Position")
        LblAngle.Text = d_TraduitTexte("Angle")
        BtnOkPlanchettes.Text = d_TraduitTexte("Ok")
        GrpCroisillons.Text = d_TraduitTexte("Croisillons")
        LblVer.Text = d_TraduitTexte("Ver.")
        LblHor.Text = d_TraduitTexte("Hor.")
        LblEp.Text = d_TraduitTexte("Ep.")
        ' In FgFilants, column 0 of rows 2 and 3 holds the row labels, and columns 1 and 2 of row
        ' 1 hold the column labels.
        FgFilants(2, 0) = d_TraduitTexte("Trav.")
        FgFilants(3, 0) = d_TraduitTexte("Crois.")
        FgFilants(1, 1) = d_TraduitTexte("Hor.")
        FgFilants(1, 2) = d_TraduitTexte("Ver.")

        FgFilants.Cols(0).TextAlignFixed = TextAlignEnum.CenterCenter
        FgFilants.Cols(1).TextAlignFixed = TextAlignEnum.CenterCenter
        FgFilants.Cols(2).TextAlignFixed = TextAlignEnum.CenterCenter
        ' SetData fills each of the three cells in row 0 with the same text. Free merging of fixed
        ' cells joins neighbouring cells with equal content, so together with the lines below they
        ' show as one centred "Filants" header.
        FgFilants.SetData(FgFilants.GetCellRange(0, 0, 0, 2), d_TraduitTexte("Filants"))

        FgFilants.AllowMergingFixed = AllowMergingEnum.Free
        FgFilants.Rows(0).AllowMerging = True
        FgFilants.GetCellRange(0, 0, 0, 2).StyleNew.TextAlign = TextAlignEnum.CenterCenter
    End Sub
#End Region
#Region "Fonctions de menus standard"
    Private Sub FrmNombresCase()
        Dim bRep As MsgBoxResult
        ' The user is asked to confirm only when there are unsaved changes and PicElement is
        ' enabled. Otherwise the answer counts as Yes and the dialog opens straight away.
        If bModifie And PicElement.Enabled Then
            bRep = d_Message(d_TraduitTexte("PerdreDes"), "", Msg_Icons.Question, Msg_Buttons.YesNo, Msg_DefaultButtons.Default_Button2, Msg_Style.Application)
        Else
            bRep = MsgBoxResult.Yes
        End If

        If bRep = MsgBoxResult.Yes Then
            ' With no cells yet, the dialog is seeded with 9 cells laid out as 3 by 3. Otherwise
            ' it shows the current total, width and height.
            If v_mod_Dessin.NbCasesTot = 0 Then
                FrmNombreCases.InitComponents(9, 3, 3)
            Else
                FrmNombreCases.InitComponents(v_mod_Dessin.NbCasesTot, v_mod_Dessin.NbCasesLarg, v_mod_Dessin.NbCasesHaut)
            End If


            FrmNombreCases.ShowDialog(Me)
            ' NbCasesTot is read again after the dialog closes. A nonzero value starts a new
            ' drawing through Nouveau. The dialog is disposed in either case.
            If v_mod_Dessin.NbCasesTot <> 0 Then
                Nouveau()
            End If
            FrmNombreCases.Dispose()
        End If
    End Sub
    Private Sub Fermer()
        Me.Close()
    End Sub
    Private Sub VueIntExt()
        ' Each toggle below copies its toolbar button state into v_mod_Dessin and redraws. Retrace
        ' gets -1 in the same argument position where PicElement_Click passes the clicked index.
        Dim bl_champ As StateButtonTool = Utb.Tools("id_vueint/ext")
        If bl_champ.Checked = True Then
            v_mod_Dessin.VueExterieure = 1
        Else
            v_mod_Dessin.VueExterieure = 0 'Force la vue intérieure
        End If
        Retrace(True, False, PicElement, True, -1, False, Nothing, Nothing, True, False)
    End Sub
    Private Sub DormantClick()
        Dim bl_champ As StateButtonTool = Utb.Tools("id_dormant")
        v_mod_Dessin.ChassisVELOXVisible = bl_champ.Checked
        Retrace(True, False, PicElement, True, -1, False, Nothing, Nothing, True, False)
    End Sub
    Private Sub BattementClick()
        Dim bl_champ As StateButtonTool = Utb.Tools("id_battement")
        If bl_champ.Checked = True Then
            v_mod_Dessin.BattementLarge = 1
        Else
            v_mod_Dessin.BattementLarge = 0
        End If
        Retrace(True, False, PicElement, True, -1, False, Nothing, Nothing, True, False)
    End Sub
#End Region
#Region "Souris"
    Private Sub PicElement_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PicElement.Click
        Dim msX, msY As Short

        If v_mod_Dessin.Echelle > 0 Then
            ' Click's EventArgs carries no coordinates, so the position saved by
            ' PicElement_MouseDown, which comes before Click, is used. Pixels become drawing
            ' units: with X0 = 10 and Echelle = 0.5, a mouse X of 209 gives (209 + 1 - 10) / 0.5 =
            ' 400. Nothing happens unless Echelle is above zero.
            msX = CShort((v_mod_Dessin.PositionSourisX + 1 - v_mod_Dessin.X0) / v_mod_Dessin.Echelle)
            msY = CShort((v_mod_Dessin.PositionSourisY + 1 - v_mod_Dessin.Y0) / v_mod_Dessin.Echelle)
            ' Mesure(axis, k) acts as a boundary position along each axis, and Mesure(axis,
            ' Maximum(axis)) is the last one. A click outside 0 to that edge does nothing.
            If (msX < 0 Or msX > v_mod_Dessin.Mesure(0, v_mod_Dessin.Maximum(0))) Or (msY < 0 Or msY > v_mod_Dessin.Mesure(1, v_mod_Dessin.Maximum(1))) Then Exit Sub

            Dim Col As Short = 0
            ' This finds the first boundary at or beyond msX, then steps back one. With boundaries
            ' 0, 400 and 800, msX = 500 stops at 2, so Col = 1. msX = 400 gives Col = 0. msX = 0
            ' gives Col = -1, which matches no element.
            While msX > v_mod_Dessin.Mesure(0, Col)
                Col += 1
            End While
            Col -= 1
            Dim Rang As Short = 0
            While msY > v_mod_Dessin.Mesure(1, Rang)
                Rang += 1
            End While
            Rang -= 1

            Dim i As Short
            Dim j As Short = 0
            Dim PorteCliquee As Short
            ' Elements with a negative CasSpeciaux are deactivated on every click and never
            ' toggled. The element whose rectangle contains the cell is toggled, and its index is
            ' kept in PorteCliquee. If several match, the last one wins. If none match,
            ' PorteCliquee stays 0.
            For i = 0 To v_mod_Dessin.NTot - 1
                If v_mod_Dessin.CasSpeciaux(i) < 0 Then v_mod_Dessin.Actif(i) = False
                If Col >= v_mod_Dessin.Gauche(i) And Rang >= v_mod_Dessin.Haut(i) Then
                    If Col < v_mod_Dessin.Gauche(i) + v_mod_Dessin.Largeur(i) And Rang < v_mod_Dessin.Haut(i) + v_mod_Dessin.Hauteur(i) Then
                        If v_mod_Dessin.CasSpeciaux(i) >= 0 Then
                            v_mod_Dessin.Actif(i) = Not v_mod_Dessin.Actif(i)
                            PorteCliquee = i
                        End If
                    End If
                End If
                ' Or-ing the Boolean into a Short gives -1 for True. So j is nonzero exactly when
                ' at least one element is active after this click.
                j = j Or v_mod_Dessin.Actif(i)
            Next

            If j <> 0 Then
                Utb.Tools("id_effacer").SharedProps.Enabled = True
            Else
                Utb.Tools("id_effacer").SharedProps.Enabled = False
            End If
            ' AnalyseForme runs before Retrace and before the checks below, which read
            ' FormeActive, the active zone size and HActif, GActif and DActif.
            v_mod_Dessin.AnalyseForme()

            Retrace(True, False, PicElement, True, PorteCliquee, False, Nothing, Nothing, True, False)


            ' The shape tools are updated only when DessinAvecCotes is False. Otherwise only
            ' id_effacer was set above.
            If v_mod_Dessin.DessinAvecCotes = False Then
                If v_mod_Dessin.FormeActive <> -1 Then
                    ' Linking and adding traverses need an active zone at least 2 cells wide or
                    ' high. A single-cell zone disables both.
                    If v_mod_Dessin.LargeurZoneActive >= 2 Or v_mod_Dessin.HauteurZoneActive >= 2 Then
                        Utb.Tools("id_lier").SharedProps.Enabled = True
                        Utb.Tools("id_traverses").SharedProps.Enabled = True
                    Else
                        Utb.Tools("id_lier").SharedProps.Enabled = False
                        Utb.Tools("id_traverses").SharedProps.Enabled = False
                    End If
                    ' Having an active shape enables erasing, even if j was zero above.
                    Utb.Tools("id_effacer").SharedProps.Enabled = True

                    ' With HActif zero, all six side-shape tools are disabled. Otherwise each
                    ' trapeze also needs an active zone at least 2 cells high, while each triangle
                    ' needs only its side flag: GActif for the left tools and DActif for the right
                    ' ones.
                    If v_mod_Dessin.HActif <> 0 Then
                        If v_mod_Dessin.GActif <> 0 Then
                            If v_mod_Dessin.HauteurZoneActive >= 2 Then
                                Utb.Tools("id_trapezeg").SharedProps.Enabled = True
                            Else
                                Utb.Tools("id_trapezeg").SharedProps.Enabled = False
                            End If
                            Utb.Tools("id_triangleg").SharedProps.Enabled = True
                        Else
                            Utb.Tools("id_trapezeg").SharedProps.Enabled = False
                            Utb.Tools("id_triangleg").SharedProps.Enabled = False
                        End If
                        If v_mod_Dessin.DActif <> 0 Then
                            If v_mod_Dessin.HauteurZoneActive >= 2 Then
                                Utb.Tools("id_trapezed").SharedProps.Enabled = True
                            Else
                                Utb.Tools("id_trapezed").SharedProps.Enabled = False
                            End If
                            Utb.Tools("id_triangled").SharedProps.Enabled = True
                        Else
                            Utb.Tools("id_trapezed").SharedProps.Enabled = False
                            Utb.Tools("id_triangled").SharedProps.Enabled = False
                        End If
                        ' The cintre tools need the bitwise And of GActif and DActif to be
                        ' nonzero. Of the two, only id_cintreh also needs a height of 2 or more.
                        If (v_mod_Dessin.GActif And v_mod_Dessin.DActif) <> 0 Then
                            If v_mod_Dessin.HauteurZoneActive >= 2 Then
                                Utb.Tools("id_cintreh").SharedProps.Enabled = True
                            Else
                                Utb.Tools("id_cintreh").SharedProps.Enabled = False
                            End If
                            Utb.Tools("id_cintreb").SharedProps.Enabled = True
                        Else
                            Utb.Tools("id_cintreh").SharedProps.Enabled = False
                            Utb.Tools("id_cintreb").SharedProps.Enabled = False
                        End If
                    Else
                        Utb.Tools("id_cintreh").SharedProps.Enabled = False
                        Utb.Tools("id_cintreb").SharedProps.Enabled = False
                        Utb.Tools("id_trapezed").SharedProps.Enabled = False
                        Utb.Tools("id_triangled").SharedProps.Enabled = False
                        Utb.Tools("id_trapezeg").SharedProps.Enabled = False
                        Utb.Tools("id_triangleg").SharedProps.Enabled = False
                    End If
                Else
                    ' With no active shape, every shape tool and id_effacer is disabled.
                    Utb.Tools("id_lier").SharedProps.Enabled = False
                    Utb.Tools("id_effacer").SharedProps.Enabled = False
                    Utb.Tools("id_traverses").SharedProps.Enabled = False
                    Utb.Tools("id_cintreh").SharedProps.Enabled = False
                    Utb.Tools("id_cintreb").SharedProps.Enabled = False
                    Utb.Tools("id_trapezed").SharedProps.Enabled = False
                    Utb.Tools("id_triangled").SharedProps.Enabled = False
                    Utb.Tools("id_trapezeg").SharedProps.Enabled = False
                    Utb.Tools("id_triangleg").SharedProps.Enabled = False
                End If
            End If
        End If

    End Sub

    Private Sub PicElement_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PicElement.MouseUp
        ' These coordinates are the pixel position that PicElement_Click converts into drawing
        ' units.
        v_mod_Dessin.PositionSourisX = e.X
        v_mod_Dessin.PositionSourisY = e.Y
    End Sub
#End Region
End Class
