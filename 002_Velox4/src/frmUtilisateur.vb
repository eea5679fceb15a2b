#Region "Imports"
Imports System.Windows.Forms.Form
Imports System.Data
Imports System.Linq
#End Region

''' <summary>
''' Login dialog that checks initials and password against the users table, publishes the logged-in
''' user to the global variables and can rewrite the stored password; closing it without a
''' successful login terminates the application.
''' </summary>
Public Class FrmUtilisateur
    ''' <summary>
    ''' Set by Load when the single user has no password; Activated then disposes the form at once
    ''' instead of showing it.
    ''' </summary>
    Public bUnload As Boolean
    ''' <summary>
    ''' Cleared on load and on each OK click; FormClosing ends the whole program when it is still
    ''' False.
    ''' </summary>
    Public bOK As Boolean
    Public Initiales As String
    Public Nom As String
    Public PassWord As String
    Public Admin As Boolean

#Region "Privées"
    ''' <summary>
    ''' Counts every row of the users table; Load uses the count to choose between no-user,
    ''' single-user and normal modes.
    ''' </summary>
    Private Function NbUtilisateur() As Integer
        Dim ListeInitiales As List(Of String) = (From User In v_mod_DbVelox.DataTableUtilisateurs Select User.tInitiales).ToList()
        NbUtilisateur = ListeInitiales.Count
    End Function

    ''' <summary>
    ''' Looks at the first user row only and loads its name, password and admin flag into the public
    ''' fields as a side effect. It returns True when that row's stored password is empty, and also
    ''' when the table has no rows.
    ''' </summary>
    Private Function UtilisateurSansMP() As Boolean
        UtilisateurSansMP = True
        Dim ListeUser As List(Of Velox300.tbl_UtilisateursRow) = (From User In v_mod_DbVelox.DataTableUtilisateurs Select User).ToList()
        If ListeUser.Count > 0 Then
            Initiales = ListeUser(0).tInitiales
            v_mod_DbVelox.v_LireUtilisateur(Initiales, Nom, PassWord, "", Admin)
            If Not String.IsNullOrEmpty(ListeUser(0).tPassWord) Then UtilisateurSansMP = False
        End If
    End Function

    ''' <summary>
    ''' Copies the public fields into the application-wide globals, so Initiales, Nom and Admin must
    ''' be filled first.
    ''' </summary>
    Private Sub z_InitialiserUtilisateur()
        GtInitialesUtilisateur = Initiales
        GtNomUtilisateur = Nom
        GbAdministrateur = Admin
    End Sub

    Private Sub zUpdatePWD(ByVal Initiales As String, ByVal NewPassword As String)
        Dim iCode As Integer
        Dim sKey As String
        Dim zKey As String
        Dim iIndex As Integer
        Dim NewDataTableUtilisateur As DataTable

        Dim NumDongle As Integer
        Dim ListeUser As List(Of Velox300.tbl_UtilisateursRow) = (From User In v_mod_DbVelox.DataTableUtilisateurs Where User.tInitiales.Equals(Initiales) Select User).ToList()
        If ListeUser.Count > 0 Then
            ' For example, tDivers "246" gives 246, then 123 after halving. The Double result of
            ' the division is assigned to an Integer, so 7 becomes 4 (3.5 rounds to even).
            NumDongle = Val(ListeUser(0).tDivers)
            NumDongle = NumDongle / 2
            zKey = NumDongle.ToString
            ' The key text is doubled until it holds at least 20 characters: "123" becomes
            ' "123123", then 12 characters, then 24.
            Do
                zKey = zKey & zKey
            Loop While zKey.Length < 20

            sKey = NewPassword.ToUpper.Trim
            ' As v_LireUtilisateur decodes: only the first 20 characters are shifted.
            zKey = zKey.Substring(0, Math.Min(sKey.Length, 20))
            ' Each character is raised by the matching key digit. For example, "ABC" with key
            ' "123" is stored as "BDF".
            For iIndex = 1 To Len(zKey)
                iCode = Val(Mid(zKey, iIndex, 1))
                Mid(sKey, iIndex, 1) = Chr(Asc(Mid(sKey, iIndex, 1)) + iCode)
            Next
            ListeUser(0).tPassWord = sKey


            ' Only modified rows are sent to the table adapter, so the one row changed above is
            ' written back to the database.
            NewDataTableUtilisateur = v_mod_DbVelox.DataTableUtilisateurs.GetChanges(DataRowState.Modified)
            If NewDataTableUtilisateur IsNot Nothing Then v_mod_DbVelox.TableAdapterUtilisateurs.Update(CType(NewDataTableUtilisateur, Velox300.tbl_UtilisateursDataTable))

        End If
    End Sub
#End Region

#Region "Evènements"
    Private Sub cmdAnnule_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdAnnule.Click
        ' ne rien faire
        Me.Close()
    End Sub

    ''' <summary>
    ''' The new password is written only after a successful login and two identical entries. A
    ''' mismatch shows a message, but the login itself still succeeds.
    ''' </summary>
    Private Sub cmdOK_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdOK.Click
        Dim bChangeMP As Boolean
        Dim sInitiales As String
        Dim sMotDePasse As String
        Dim sServeurDistant As String = String.Empty
        Dim sNewMotDePasse As String = String.Empty

        bOK = False

        sInitiales = UCase$(Trim$(txtInitiales.Text))
        sMotDePasse = UCase$(Trim$(txtMotDePasse.Text))
        If sInitiales <> "" Then
            If UCase(sInitiales) <> "MAXIDSI" Then 'juste pour le logiciel
                ' The password comparison runs only when this lookup returns False. It is then
                ' made against PassWord as left by the lookup, after both sides have been trimmed
                ' and upper-cased.
                If v_mod_DbVelox.v_LireUtilisateur(sInitiales, Nom, PassWord, sServeurDistant, Admin) = False Then
                    If sMotDePasse = PassWord Then
                        Initiales = sInitiales
                        z_InitialiserUtilisateur()
                        bOK = True
                        If chkChanger.Checked Then
                            FrmInputBox.MtCaption = d_TraduitTexte("Changer Mot de Passe")
                            FrmInputBox.MtMessage = d_TraduitTexte("Nouveau Mot de Passe")
                            FrmInputBox.MtReponse = ""
                            FrmInputBox.MbPassword = True
                            FrmInputBox.ShowDialog()
                            sNewMotDePasse = FrmInputBox.MtReponse
                            ' A fresh default instance is created on the next access, so the
                            ' confirmation dialog starts with its own caption, message and empty
                            ' answer.
                            FrmInputBox = Nothing 'avant de réaffecter un caption ou un message sinon cela ne marche pas !!

                            FrmInputBox.MtCaption = d_TraduitTexte("Confirmer Mot de Passe")
                            FrmInputBox.MtMessage = d_TraduitTexte("Nouveau Mot de Passe")
                            FrmInputBox.MtReponse = ""
                            FrmInputBox.MbPassword = True
                            FrmInputBox.ShowDialog()

                            ' The comparison ignores case, matching the upper-casing applied when
                            ' the password is encoded.
                            If UCase(sNewMotDePasse) = UCase(FrmInputBox.MtReponse) Then
                                bChangeMP = True
                            Else
                                MessageBox.Show(d_TraduitTexte("Mot de Passe incorrect!"), "", MessageBoxButtons.OK, MessageBoxIcon.Information)
                            End If
                        End If
                    End If
                End If
            Else
                ' Or does not short-circuit, so MotDePasseDuJour is called even when either global
                ' flag is already True.
                If sMotDePasse = MotDePasseDuJour() Or GbVisualBasic Or GbCleDSI Then
                    Initiales = "MaxiEVRALIX"
                    Nom = "EVRALIX"
                    Admin = True
                    z_InitialiserUtilisateur()
                    bOK = True
                End If
            End If
        End If

        ' sInitiales is the trimmed, upper-cased input, which zUpdatePWD matches exactly against
        ' tInitiales.
        If bChangeMP = True Then zUpdatePWD(sInitiales, sNewMotDePasse)

        ' bOK is already True when the form is disposed, so FormClosing does not end the program.
        If bOK Then
            Me.Dispose()
        Else
            MessageBox.Show(d_TraduitTexte("Initiales Ou MP incorrects !"), "", MessageBoxButtons.OK, MessageBoxIcon.Information)
            txtMotDePasse.Text = String.Empty
            txtInitiales.Focus()
        End If

    End Sub

    Private Sub frmUtilisateur_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        ' Being Static, this flag survives between activations, so the initials box is selected
        ' only the first time.
        Static mActivated As Boolean
        If Me.bUnload Then
            ' Avoid infinite recursion.
            Me.Dispose()
        Else
            If mActivated = False Then
                mActivated = True
                txtInitiales.Select()
            End If
        End If
    End Sub

    Private Sub FrmUtilisateur_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Dim bUserSansMP As Boolean
        Dim bAucuUser As Boolean
        Dim sUserName As String
        Call d_FrmModalLoad(Me)

        Me.Text = GtNomLogicielCourt & " : " & Me.Text

        Me.Icon = My.Resources.Velox4

        Me.bOK = False

        ' With no users, an unnamed administrator is set up with no password. With exactly one
        ' user, the no-password check below is attempted.
        Select Case NbUtilisateur
            Case 0 'aucun utilisateur, donc administrateur avec pas de P/W
                GtInitialesUtilisateur = ""
                GtNomUtilisateur = ""
                GbAdministrateur = True
                bAucuUser = True
            Case 1
                bUserSansMP = True
        End Select

        ' A single user without a password is logged in automatically and the dialog is dismissed
        ' on activation.
        If bUserSansMP Then
            If UtilisateurSansMP() Then
                z_InitialiserUtilisateur()
                Me.bUnload = True
                Me.bOK = True
            End If
        End If

        ' When the single-user path applied, the special initials are not prefilled.
        If GbVisualBasic Or GbCleDSI Then
            sUserName = My.User.Name.ToLower
            If Not bUserSansMP Then
                If sUserName = "pc-poste\utilisateur" Or sUserName = "poste2\ab" Or sUserName = "poste2\cd" Then
                    txtInitiales.Text = "MAXIDSI"
                End If
            End If
        End If
    End Sub


    Private Sub FrmUtilisateur_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        Call d_FrmModalUnLoad(Me)
        ' Any close without a successful login, including Cancel or the close box, stops the
        ' application here.
        If Me.bOK = False Then
            End
        End If

    End Sub

    Private Sub txtInitiales_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtInitiales.TextChanged
        ' OK stays disabled while the initials are blank, which matches the empty-initials case
        ' that cmdOK_Click rejects.
        If txtInitiales.Text.Trim <> String.Empty Then
            Me.cmdOK.Enabled = True
        Else
            Me.cmdOK.Enabled = False
        End If

    End Sub

    Private Sub txtInitiales_GotFocus1(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtInitiales.GotFocus
        Call d_txtGotFocus(Me.txtInitiales)
    End Sub

    Private Sub txtMotDePasse_GotFocus1(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtMotDePasse.GotFocus
        Call d_txtGotFocus(Me.txtMotDePasse)
    End Sub

    ''' <summary>
    ''' Selects all the text so that typing replaces the previous entry.
    ''' </summary>
    Public Sub d_txtGotFocus(ByRef txtBox As System.Windows.Forms.TextBox)
        txtBox.SelectionStart = 0
        txtBox.SelectionLength = txtBox.Text.Length
    End Sub
#End Region
End Class
