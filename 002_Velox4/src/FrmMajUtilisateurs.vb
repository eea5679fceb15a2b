Imports Infragistics.Win
Imports Infragistics.Win.UltraWinListView
Imports Infragistics.Win.UltraWinToolbars

''' <summary>
''' Manages application users: it lists them, edits a user's initials, name, password and
''' administrator flag, creates new ones, deletes them and writes each change through
''' TableAdapterUtilisateurs. ChargeListe reloads the table and the list, and it counts
''' administrators in Nb_Admin. Selecting a list item runs ListeClick, which decodes the stored
''' password and admin flag into the form. Sauver encodes them again with a fresh random number:
''' tDivers keeps twice that number, iEtat keeps the admin flag plus the number mod 97, and the
''' password characters are shifted by its digits. The toolbar switches between a browsing state and
''' an editing state, and any edit switches it to editing.
''' </summary>
Public Class FrmMajUtilisateurs

    ''' <summary>
    ''' Nb_Admin counts the administrators among the listed rows. N_Admin is 1 when the user loaded
    ''' into the form was an administrator, and Sauver and Supprimer use it to protect the last
    ''' administrator.
    ''' </summary>
    Private Nb_Admin, Nb_Technique, Nb_Commercial, N_Admin, AjoutEncours, Pas_Acces As Int16
    Private bNewUser As Boolean
    Private Modification As Boolean
    ''' <summary>
    ''' Row currently shown in the form. ContaintInitial sets it for existing users and Sauver sets
    ''' it for new ones.
    ''' </summary>
    Private User As Velox300.tbl_UtilisateursRow
    Dim ListUsers As Generic.List(Of Velox300.tbl_UtilisateursRow)


    Private Sub ChargeListe()
        Nb_Admin = 0

        Liste.BeginUpdate()
        Liste.Items.Clear()

        ' The table is reloaded from the database on each call, so rows deleted or added elsewhere
        ' are picked up before ContaintInitial searches it.
        DataTableUtilisateurs = TableAdapterUtilisateurs.GetData()
        ListUsers = (From Utilisateur As Velox300.tbl_UtilisateursRow
                        In DataTableUtilisateurs
                    Order By Utilisateur.tInitiales
                    Select Utilisateur).ToList

        For i As Integer = 0 To ListUsers.Count - 1
            ' Administrators see every user. Other users see only the row whose trimmed,
            ' upper-cased initials equal GtInitialesUtilisateur.
            If GbAdministrateur Or
                     ListUsers(i).tInitiales.Trim.ToUpper.Equals(GtInitialesUtilisateur) Then
                Liste.Items.Add(ListUsers(i).tInitiales, ListUsers(i).tInitiales)
                Dim aString As String = ListUsers(i).tDivers.Trim()
                Dim aInteger As Integer
                Dim iLevel As Int16
                If String.IsNullOrEmpty(aString) Then
                    iLevel = 0
                Else
                    ' tDivers holds twice the random number used at save, so integer division by 2
                    ' recovers it. Example: "24690" gives 12345, 12345 mod 97 = 26, and iEtat 27
                    ' gives level 1 (admin).
                    aInteger = Val(aString)
                    aInteger \= 2
                    aString = Mid$(Str$(aInteger), 2)
                    Dim ipass As Int16 = aInteger Mod 97
                    iLevel = ListUsers(i).iEtat - ipass
                    ' Any result other than 1, including corrupted values, counts as a
                    ' non-administrator here instead of raising an error as ListeClick does.
                    If iLevel <> 1 Then iLevel = 0
                End If
                If iLevel = 1 Then Nb_Admin += 1
            End If
        Next
        Liste.EndUpdate()

    End Sub

    Private Sub Annuler()
        Liste.SelectedItems.Clear()
        ' Reselecting the first item fires ItemSelectionChanged, which reloads that user's stored
        ' values and discards the edits. The list must hold at least one item.
        Liste.SelectedItems.Add(Liste.Items.Item(0))
    End Sub

    Private Sub Nouveau()
        TxtInitiales.Text = "????????"
        TxtNom.Text = String.Empty
        TxtPassword.Text = String.Empty
        ChkAdmin.Checked = False
        ' Setting N_Admin to 0 lets Sauver count the new user as an extra administrator if the box
        ' is checked.
        N_Admin = 0
        bNewUser = True
        TxtInitiales.Enabled = True
        TxtInitiales.Select()
        TxtInitiales.SelectAll()
    End Sub


    Private Sub Sauver()
        If Not String.IsNullOrEmpty(TxtInitiales.Text) Then


            Dim strPass, temp As String
            Dim i, rand, iEtat, passlength, ipass As Integer

            ' The result is assigned to an Integer, so the value is rounded to a whole number from
            ' 0 to 100000.
            rand = Rnd() * 100000
            ipass = rand Mod 97
            ' Suppress the first 1
            temp = Mid$(Str$(rand), 2)

            ' Doubling repeats the digits until there are at least 20 of them. Example: "12345"
            ' becomes 20 characters after two passes.
            Do
                temp = temp + temp
            Loop Until Len(temp) >= 20

            strPass = TxtPassword.Text.Trim.ToUpper
            temp = Microsoft.VisualBasic.Left(temp, 20) 'max length= 20
            ' Only as many digits as the password has characters are kept, and no more than 20, so
            ' characters past the 20th are stored unshifted. An empty password gives no shifts.
            temp = Microsoft.VisualBasic.Left(temp, Len(strPass))
            passlength = Len(temp)

            For j = 1 To passlength
                i = Val(Mid$(temp, j, 1))
                ' Each character code is raised by its digit. Example: with digits 1,2,3, "ABC"
                ' becomes "BDF". ListeClick subtracts the same digits to decode it.
                strPass = Mid$(strPass, 1, j - 1) & Chr(Asc(Mid$(strPass, j, 1)) + i) & Mid$(strPass, j + 1)
            Next

            ' When the last administrator is unchecked, the box is checked again so that at least
            ' one administrator remains. Otherwise the count drops by one.
            If Not ChkAdmin.Checked And N_Admin = 1 Then
                If Nb_Admin < 2 Then
                    ChkAdmin.Checked = True
                Else
                    Nb_Admin -= 1
                End If
            End If


            If ChkAdmin.Checked And N_Admin = 0 Then Nb_Admin += 1

            If ChkAdmin.Checked Then
                iEtat = 1 + ipass
            Else
                iEtat = 0 + ipass
            End If

            ' The number is stored doubled in tDivers, and ChargeListe and ListeClick halve it to
            ' rebuild ipass and the shift digits.
            rand *= 2
            temp = Mid$(Str$(rand), 2)


            If bNewUser Then
                User = DataTableUtilisateurs.Newtbl_UtilisateursRow
            End If
            User.tInitiales = TxtInitiales.Text.Trim
            User.tNom = TxtNom.Text.Trim
            User.tPassWord = strPass
            User.iEtat = iEtat
            User.tDivers = temp

            If bNewUser Then
                ' bGetUser is False so the search does not replace User, which is still the
                ' unsaved new row. The new row is not in the table yet, so only existing users can
                ' match.
                If ContaintInitial(User.tInitiales, False) Then
                    MessageBox.Show(d_TraduitTexte("UserExist"), Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub
                End If

                DataTableUtilisateurs.Addtbl_UtilisateursRow(User)
                TableAdapterUtilisateurs.Update(User)
                ChargeListe()
            Else
                ' Existing rows are written back only when their state is Modified.
                If User.RowState = DataRowState.Modified Then
                    TableAdapterUtilisateurs.Update(User)
                    ChargeListe()
                End If
            End If

            ' Records the saved admin state so that a second save or a deletion uses the current
            ' value.
            If ChkAdmin.Checked Then
                N_Admin = 1
            Else
                N_Admin = 0
            End If
            bNewUser = False
            Ok_Ann_Disabled()
        Else
            Beep()
            TxtInitiales.Focus()
        End If
    End Sub
    Private Sub Supprimer()
        ' The only remaining administrator cannot be deleted.
        If N_Admin = 1 And Nb_Admin < 2 Then
            d_Message(d_TraduitTexte("PasSupprimerDernierAdmin"), "", Msg_Icons.Information, Msg_Buttons.OkOnly, Msg_DefaultButtons.Default_Button1, Msg_Style.Application)
            Exit Sub
        End If
        If d_Message(d_TraduitTexte("ConfirmerSuppression?"), "", Msg_Icons.Question, Msg_Buttons.YesNo, Msg_DefaultButtons.Default_Button1, Msg_Style.Application) = MsgBoxResult.Yes Then
            User.Delete()
            ' Update sends the delete only when the row is marked Deleted. The list is then
            ' reloaded and the first remaining user is selected.
            If User.RowState = DataRowState.Deleted Then
                TableAdapterUtilisateurs.Update(User)
                ChargeListe()
                Liste.SelectedItems.Clear()
                If Liste.Items.Count > 0 Then Liste.SelectedItems.Add(Liste.Items(0))
            End If
        End If
    End Sub


    Private Sub ChkAdmin_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles ChkAdmin.CheckedChanged
        Ok_Ann_Enabled()
    End Sub

    Private Sub FrmMajUtilisateurs_Shown(sender As Object, e As System.EventArgs) Handles Me.Shown
        If Liste.Items.Count > 0 Then
            Liste.SelectedItems.Add(Liste.Items.Item(0))
            ListeClick()
        End If
    End Sub


    Private Sub FrmMajUtilisateurs_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

        Me.Icon = FrmMajAffaires.Icon


        d_FrmModalLoad(Me)

        ' Non-administrators cannot create or delete users or change the admin flag, and the list
        ' panel is collapsed.
        If Not GbAdministrateur Then
            Utb.Tools("id_nouveau").SharedProps.Visible = False
            Utb.Tools("id_supprimer").SharedProps.Visible = False
            ChkAdmin.Visible = False
            Split.Panel1Collapsed = True
        End If
        Liste.ViewSettingsList.ImageSize = New System.Drawing.Size(0, 0)
        Utb.Tools("id_supprimer").SharedPropsInternal.Shortcut = Shortcut.CtrlDel
        ChargeListe()
        ' Loading starts in the browsing state, with save and cancel disabled.
        Ok_Ann_Disabled()
    End Sub


    Private Sub FrmMajUtilisateurs_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        d_FrmModalUnLoad(Me)
    End Sub

    Private Sub TxtInitiales_GotFocus(ByVal sender As Object, _
                               ByVal e As System.EventArgs) Handles TxtInitiales.GotFocus
        d_txtGotFocus(TxtInitiales)
    End Sub

    Private Sub ListeClick()
        ' ContaintInitial also sets User to the matching row, and the code below reads that row.
        If ContaintInitial(Liste.SelectedItems(0).Text) Then
            TxtInitiales.Text = User.tInitiales
            TxtNom.Text = User.tNom

            Dim aString As String = User.tDivers.Trim()
            Dim aInteger As Int32
            Dim iLevel As Int16
            ' With an empty tDivers, the user is shown as a non-administrator with a blank
            ' password, and the initials stay editable.
            If String.IsNullOrEmpty(aString) Then
                ChkAdmin.Checked = False
                TxtPassword.Text = String.Empty
            Else
                aInteger = Val(aString)
                aInteger \= 2
                aString = Mid$(Str$(aInteger), 2)
                Dim ipass As Int16 = aInteger Mod 97
                Do
                    aString += aString
                Loop Until Len(aString) >= 20

                aString = Microsoft.VisualBasic.Left(aString, 20)
                Dim strpass As String = User.tPassWord.Trim
                aString = Microsoft.VisualBasic.Left(aString, Len(strpass))
                Dim passlength As Integer = Len(aString)

                ' Reverses the shift applied in Sauver: each character code is lowered by the
                ' matching digit of the doubled-and-trimmed random number.
                For i = 1 To passlength
                    iLevel = Val(Mid$(aString, i, 1))
                    strpass = Mid$(strpass, 1, i - 1) & Chr(Asc(Mid$(strpass, i, 1)) - iLevel) & Mid$(strpass, i + 1)
                Next
                iLevel = User.iEtat - ipass
                ' A level outside 0..1 means tDivers and iEtat do not belong together, and a
                ' runtime error is raised.
                If iLevel < 0 Or iLevel > 1 Then Error 32010
                TxtPassword.Text = strpass
                ChkAdmin.Checked = iLevel = 1
                TxtInitiales.Enabled = False
            End If
            TxtNom.Focus()
        Else
            TxtInitiales.Focus()
        End If
        ' Keeps N_Admin in step with the admin flag that was loaded, which Sauver and Supprimer
        ' compare against.
        If ChkAdmin.Checked Then N_Admin = 1 Else N_Admin = 0
    End Sub


    Private Sub AllTxtValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtInitiales.ValueChanged, TxtPassword.ValueChanged, TxtNom.ValueChanged
        Ok_Ann_Enabled()
    End Sub

    Private Sub TxtNom_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtNom.GotFocus
        TxtNom.Select()
        TxtNom.SelectAll()
    End Sub

    ''' <summary>
    ''' Browsing state: new and delete are enabled, save and cancel are disabled.
    ''' </summary>
    Private Sub Ok_Ann_Disabled()
        Me.Utb.Tools("id_nouveau").SharedProps.Enabled = True
        Me.Utb.Tools("id_supprimer").SharedProps.Enabled = True
        Me.Utb.Tools("id_sauver").SharedProps.Enabled = False
        Me.Utb.Tools("id_annuler").SharedProps.Enabled = False
    End Sub

    ''' <summary>
    ''' Editing state, entered on any text or checkbox change: only save and cancel stay enabled.
    ''' </summary>
    Private Sub Ok_Ann_Enabled()
        Me.Utb.Tools("id_nouveau").SharedProps.Enabled = False
        Me.Utb.Tools("id_supprimer").SharedProps.Enabled = False
        Me.Utb.Tools("id_sauver").SharedProps.Enabled = True
        Me.Utb.Tools("id_annuler").SharedProps.Enabled = True
    End Sub

    Private Sub TxtPassword_GotFocus(ByVal sender As Object, _
                               ByVal e As System.EventArgs) Handles TxtPassword.GotFocus
        d_txtGotFocus(TxtPassword)
    End Sub


    
    Private Sub Utb_ToolClick(sender As Object, e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles Utb.ToolClick
        Select Case e.Tool.Key
            Case "id_nouveau"
                Call Nouveau()
            Case "id_sauver"
                Call Sauver()
            Case "id_supprimer"
                Call Supprimer()
            Case "id_fermer"
                Call FrmClose()
            Case "id_annuler"
                Call Annuler()
        End Select
    End Sub

    ''' <summary>
    ''' Matching ignores case and surrounding spaces, and the first match wins. The function returns
    ''' True only when a row is found with non-empty initials.
    ''' </summary>
    Private Function ContaintInitial(tInitialesToFind As String, Optional bGetUser As Boolean = True) As Boolean

        Dim MyUser As Velox300.tbl_UtilisateursRow = (From Ini As Velox300.tbl_UtilisateursRow
                                                          In DataTableUtilisateurs
                                                          Where Ini.tInitiales.Trim.ToUpper.Equals(tInitialesToFind.Trim().ToUpper())
                                                          Select Ini).FirstOrDefault()
        If RecordExist(MyUser) Then
            If bGetUser Then
                User = MyUser
            End If

            Return Not String.IsNullOrEmpty(MyUser.tInitiales)
        End If
        Return False

    End Function

    Private Sub FrmClose()
        Me.Close()
    End Sub

    Private Sub Liste_ItemSelectionChanged(sender As Object, e As Infragistics.Win.UltraWinListView.ItemSelectionChangedEventArgs) Handles Liste.ItemSelectionChanged
        If Liste.SelectedItems.Count > 0 Then
            bNewUser = False
            ' ListeClick fills the text boxes, which fires ValueChanged and enables editing, so
            ' the browsing state is restored afterwards.
            ListeClick()
            Ok_Ann_Disabled()
        End If
    End Sub

    Private Sub TxtInitiales_AfterExitEditMode(sender As Object, e As System.EventArgs) Handles TxtInitiales.AfterExitEditMode
    End Sub

End Class
