Imports System.Configuration
Imports System.Diagnostics
Imports System.Net.Sockets
Imports System.Reflection
Imports System.Windows.Forms
Imports Mono.Data.Sqlite

' Tools4's jobs. The test project cannot reference Tools4 beside Velox4 (both declare the same
' type names), so the built Tools4.exe is loaded and its forms and routines are called by name,
' on an install folder after FrmTools_Load's InitVelox(2).
Public Class Tools4Tests

    Private Shared ReadOnly Tools4 As Assembly = Assembly.LoadFrom(Path.Combine(Depot(), "001_Tools4", "src", "bin", "Debug", "net48", "Tools4.exe"))
    Private ReadOnly Dir As String = NouvelleInstallation()

    Public Sub New()
        InitVelox(Tools4, Dir, 2)
    End Sub

    Private Function Forme(ByVal Nom As String) As Form
        Return CType(Activator.CreateInstance(TypeDe(Tools4, Nom)), Form)
    End Function

    ' A designer control of a form (Friend WithEvents, so not reached by late binding).
    Private Shared Function Controle(ByVal F As Form, ByVal Nom As String) As Object
        Return F.GetType.GetProperty(Nom, BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(F)
    End Function

    <Fact>
    Public Sub Reparer_CompacteVelox400()
        ' Pages freed by a deleted client, for the compaction to give back.
        Dim Db As String = Path.Combine(Dir, "DATA", "Velox400.mdb")
        Using Cn As New SqliteConnection("Data Source=" & Db), Cmd As New SqliteCommand("INSERT INTO tbl_Clients (tAbrege, tEmail) VALUES ('X', hex(randomblob(200000))); DELETE FROM tbl_Clients;", Cn)
            Cn.Open()
            Cmd.ExecuteNonQuery()
        End Using
        Dim Avant As Long = New FileInfo(Db).Length
        Dim Messages As List(Of String) = Repondre(Sub() Appel(Forme("FrmTools"), "zReparer", 0), DialogResult.Yes)
        Assert.True(Messages.Count = 2, String.Join(" | ", Messages))
        Assert.EndsWith("Velox400.mdb : Confirmez-vous traitement?", Messages(0))
        Assert.True(New FileInfo(Db).Length < Avant)
        Assert.False(File.Exists(Db & ".BAK"))
        Using Cn As New SqliteConnection("Data Source=" & Db), Cmd As New SqliteCommand("SELECT tNom FROM tbl_Utilisateurs", Cn)
            Cn.Open()
            Assert.Equal("Administrateur", Cmd.ExecuteScalar())
        End Using
    End Sub

    Private Shared Function Ouvert() As Boolean
        Try
            Using Tcp As New TcpClient("127.0.0.1", 21)
                Return True
            End Using
        Catch ex As SocketException
            Return False
        End Try
    End Function

    <Fact>
    Public Sub Compresser_ZipEnvoyeParFtp()
        ' An FTP server on this machine, and Tools4's settings pointed at it.
        Dim Racine As String = Path.Combine(Dir, "ftp")
        Directory.CreateDirectory(Path.Combine(Racine, "clients", "VELOX"))
        Dim Reglages As ApplicationSettingsBase = TypeDe(Tools4, "My.MySettings").GetProperty("Default").GetValue(Nothing)
        Reglages("FTPHost") = "127.0.0.1"
        Reglages("FTPUserName") = "velox"
        Reglages("FTPPassword") = "essai"
        Assert.False(Ouvert(), "127.0.0.1:21 is taken by another server")
        Dim Serveur As Diagnostics.Process = Diagnostics.Process.Start(New ProcessStartInfo("/usr/bin/python3", "-m pyftpdlib -i 127.0.0.1 -p 21 -w -u velox -P essai -d """ & Racine & """") With {.UseShellExecute = False, .RedirectStandardError = True})
        Try
            For Essai As Integer = 1 To 50
                If Ouvert() OrElse Serveur.HasExited Then Exit For
                Threading.Thread.Sleep(100)
            Next
            If Serveur.HasExited Then Assert.Fail(Serveur.StandardError.ReadToEnd)
            ' The window: Velox400.MDB checked, FTP chosen, Zip clicked; the transfer window is
            ' closed once it has shown its host and cleared it at the end, or met an error.
            Dim F As Form = Forme("FrmCompress"), Transfert As Form = Nothing
            Dim Messages As List(Of String) = Repondre(
                Sub()
                    F.Show()
                    Dim Liste As Object = Controle(F, "FgListe")
                    For i As Integer = 0 To Liste.Rows.Count - 1
                        If CStr(Liste(i, 1)) = "Velox400.MDB" Then Liste.SetCellCheck(i, 0, 1)
                    Next
                    F.GetType.GetField("MCboTrf", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(F).SelectedIndex = 2
                    Appel(F, "BtnZip_Click", Nothing, EventArgs.Empty)
                End Sub,
                Function(Fenetre As Form)
                    If Fenetre.GetType.Name <> "d_frm_TransferFTP" Then Return False
                    Dim Hote As String = CStr(Controle(Fenetre, "txtHost").Text)
                    If Hote <> "" Then Transfert = Fenetre
                    Return CBool(CObj(Fenetre).GbAuMoinsUneErreur) OrElse (Transfert Is Fenetre AndAlso Hote = "")
                End Function)
            F.Close()
            ' The warning, the call to connect, and no FTP error.
            Assert.True(Messages.Count = 2, String.Join(" | ", Messages))
            ' Sent without error, the archive is kept as .BAK; the server has the same bytes.
            Dim Zip() As Byte = File.ReadAllBytes(Path.Combine(Dir, "Trf", "VeloxFTP.ZIP.BAK"))
            Assert.Equal(Zip, File.ReadAllBytes(Directory.GetFiles(Path.Combine(Racine, "clients", "VELOX"), "FTP-*.ZIP").Single))
            ' The database and, with it, the company and station files.
            Dim Noms As String = Text.Encoding.ASCII.GetString(Zip)
            Assert.Contains("Velox400.mdb", Noms)
            Assert.Contains("VeloxSociete.dat", Noms)
            Assert.Contains("VELOXStation.dat", Noms)
        Finally
            If Not Serveur.HasExited Then Serveur.Kill()
            Serveur.WaitForExit()
        End Try
    End Sub

    <Fact>
    Public Sub InfosCles_NiCleNiActivation()
        Dim F As Form = Forme("frmInfosCles")
        ' The list is built on the form's first timer tick. The refused activation is shown, then
        ' printing is declined.
        Dim Messages As List(Of String) = Repondre(Sub() Appel(F, "tmr_Tick", Nothing, EventArgs.Empty), DialogResult.OK, DialogResult.No)
        Assert.True(Messages.Count = 2, String.Join(" | ", Messages))
        Assert.Contains("aucune activation", Messages(0))
        Dim Fg As Object = Controle(F, "fg"), Lignes As New List(Of String)
        For i As Integer = 1 To Fg.Rows.Count - 1
            Lignes.Add(CStr(Fg(i, 1)))
        Next
        Assert.Equal(Dir, CStr(Fg(Lignes.IndexOf("App Path") + 1, 2)))
        Assert.Equal("! No HASP driver", Lignes(Lignes.IndexOf("HASP Keys") + 1))
        ' No licence rows follow the LP heading.
        Assert.Equal("LP Keys", Lignes.Last)
        F.Dispose()
    End Sub

End Class
