' Lets the user tick data files and folders, or add any file, and collects their full paths into
' one list. That list is zipped into VeloxFTP.ZIP in the transfer folder, and the archive is then
' handed off according to the transfer combo box: open Explorer, e-mail it, or upload it through
' the FTP transfer form. Each grid row stores a Mo* code in its UserData. Ajouter sets that code,
' and BtnZip_Click reads it back to decide which paths to collect. The Load handler must run
' before zipping, because it fills the grid and binds MCboTrf.
Option Explicit On 

Imports C1.Win.C1FlexGrid
Imports Infragistics.Win.UltraWinToolbars
Imports System.Runtime.InteropServices
Imports System.IO

Public Class FrmCompress

    ''' <summary>
    ''' Row codes kept in each row's UserData, and each must have a Case in BtnZip_Click. Code 0
    ''' marks a blank separator row and 255 a file picked by the user.
    ''' </summary>
    Private Const MoVelox400 As Byte = 1
    Private Const MoTrad400 As Byte = 2
    Private Const MoImages As Byte = 3
    Private Const MoReports As Byte = 4
    Private Const MoDATA As Byte = 5
    Private Const MoVelox4 As Byte = 6
    Private Const MoFichier As Byte = 255

    ''' <summary>
    ''' Toolbar combo bound in Load; after zipping, SelectedIndex 0 opens Explorer, 1 sends e-mail
    ''' and 2 uploads by FTP.
    ''' </summary>
    Private MCboTrf As ComboBoxTool

    Private Declare Function GetUsernameA Lib "advapi32.dll" (ByVal lpBuffer As String,
                                ByVal nSize As Long) As Long

    Private Declare Function GetComputerNameA Lib "kernel32.dll" (ByVal lpBuffer As String,
                                    ByRef nSize As Integer) As Long

    Private Sub FrmCompress_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        d_FrmModalUnLoad(Me)
    End Sub

    Private Sub FrmCompress_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        MCboTrf = DirectCast(Utb.Tools.Item("id_cbotransferer"), ComboBoxTool)
        ' Index 0 makes opening Explorer the default hand-off.
        MCboTrf.SelectedIndex = 0

        d_FrmModalLoad(Me)

        d_MessageOk(d_TraduitTexte("Important!PersonneDansVelox!"), "", Msg_Icons.Critical)

        RemplirListe()

    End Sub

    ''' <summary>
    ''' Appends one row with its code. When Texte is empty, no checkbox is set in column 0, so
    ''' separator rows cannot be ticked and never reach BtnZip_Click's Case Else.
    ''' </summary>
    Private Sub Ajouter(ByVal Texte As String, _
                        ByVal Data As Byte)

        Dim MLigne As Row
        With FgListe
            .Rows.Count += 1
            MLigne = .Rows(.Rows.Count - 1)
            If Not String.IsNullOrEmpty(Texte) Then
                .SetCellCheck(MLigne.Index, 0, CheckEnum.Unchecked)
            End If
            MLigne(1) = Texte
            MLigne.UserData = Data
        End With

    End Sub

    Private Sub RemplirListe()

        Ajouter("Velox400.MDB", MoVelox400)
        Ajouter("Trad400.MDB", MoTrad400)

        Ajouter("\Images", MoImages)
        Ajouter("\Reports", MoReports)

        Ajouter("", 0)
        Ajouter("[Velox4]\DATA)", MoDATA)
        Ajouter("[Velox4]", MoVelox4)
        Ajouter("", 0)

        FgListe.AutoSizeCols()

    End Sub

    ''' <summary>
    ''' Fills a 255-character buffer, lets GetComputerNameA write into it, then keeps only the text
    ''' before the first null character.
    ''' </summary>
    Public Function wMachineName() As String
        Dim wReturn As String
        Dim wSize As Integer = 255
        wReturn = Space(wSize)
        GetComputerNameA(wReturn, wSize)
        wMachineName = Microsoft.VisualBasic.Left(wReturn, InStr(wReturn, vbNullChar) - 1)
    End Function

    Private Sub BtnAjouter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnAjouter.Click
        Ofd.InitialDirectory = Application.StartupPath
        Ofd.Filter = "All Files(*.*)|*.*"
        If Ofd.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
            Ajouter(Ofd.FileName, MoFichier)
            With FgListe
                ' The picked file is checked at once so it is zipped without another click; its
                ' full path sits in column 1 for the MoFichier case.
                .SetCellCheck(.Rows(.Rows.Count - 1).Index, 0, CheckEnum.Checked)
                .AutoSizeCols()
            End With

        End If
    End Sub

    ''' <summary>
    ''' Adds the full paths of files directly inside the folder, without recursing into subfolders;
    ''' a missing folder adds nothing. An empty pattern lists all files unfiltered.
    ''' </summary>
    Private Sub AddFilesToList(ByRef ListFiles As List(Of String), ByVal FullDataPath As String, Optional ByVal SearchPatern As String = "")
        Dim x As DirectoryInfo
        x = New DirectoryInfo(FullDataPath)
        If x.Exists Then
            If String.IsNullOrEmpty(SearchPatern) Then
                For Each FileAdd As FileInfo In x.GetFiles()
                    ListFiles.Add(FileAdd.FullName)
                Next
            Else
                For Each FileAdd As FileInfo In x.GetFiles(SearchPatern)
                    ListFiles.Add(FileAdd.FullName)
                Next
            End If
        End If

    End Sub

    Private Sub BtnZip_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnZip.Click
        Dim wVLX400 As Boolean
        Dim ListFiles As New List(Of String)

        ' Only checked rows contribute paths.
        For i As Short = 0 To FgListe.Rows.Count - 1
            If FgListe.GetCellCheck(i, 0) = CheckEnum.Checked Then
                Select Case FgListe.Rows(i).UserData
                    Case MoVelox400
                        ListFiles.Add(GtCheminData & "Velox400.mdb")
                        ' Choosing either MDB also requires the company and station files, which
                        ' are added after the loop.
                        wVLX400 = True

                    Case MoTrad400
                        ListFiles.Add(GtCheminData & "Trad400.mdb")
                        wVLX400 = True

                    Case MoImages
                        AddFilesToList(ListFiles, GtCheminData & "Images\")

                    Case MoReports
                        AddFilesToList(ListFiles, GtCheminData & "Reports\")

                    Case MoDATA
                        ' The "*" and "*.zip" passes both list the zip files, so they appear twice
                        ' until Distinct removes the duplicates.
                        AddFilesToList(ListFiles, GtCheminData, "*")
                        AddFilesToList(ListFiles, GtCheminData, "*.zip")
                        AddFilesToList(ListFiles, GtCheminDataUser, "*")

                    Case MoVelox4
                        AddFilesToList(ListFiles, GtAppPath, "*")
                        AddFilesToList(ListFiles, GtAppPath, "*.zip")
                        ' The data folder is added separately only when its path does not contain
                        ' the app path, compared case-insensitively. For example, app C:\Velox4\
                        ' with data C:\VELOX4\DATA\ skips it.
                        If Not GtCheminData.ToUpper.Contains(GtAppPath.ToUpper) Then
                            AddFilesToList(ListFiles, GtCheminData, "*")
                            AddFilesToList(ListFiles, GtCheminData, "*.zip")
                        End If

                    Case MoFichier
                        ListFiles.Add(CType(FgListe.Item(i, 1), String))

                    Case Else
                        MessageBox.Show("Erreur", Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
                        Stop

                End Select
            End If

        Next i

        If wVLX400 Then
            ListFiles.Add(GtFichierSociete)
            ListFiles.Add(GtFichierStation)
        End If

        ' Distinct keeps the first occurrence of each path, compares strings case-sensitively and
        ' preserves list order.
        If ListFiles.Count > 1 Then
            ListFiles = ListFiles.Distinct.ToList
        End If
        ' The form stays disabled through zipping and transfer, so no second run can start. It is
        ' re-enabled below whether or not ZipFiles succeeds.
        Me.Enabled = False
        If evralixCompression.ZipFiles(GtCheminTrf & "VeloxFTP.ZIP", ListFiles) Then
            Dim wDestinataire As String = String.Empty

            Select Case MCboTrf.SelectedIndex
                Case 0
                    Dim wpath As String = "Explorer /e," & GtCheminTrf
                    Process.Start("Explorer", "/e," & GtCheminTrf)

                Case 1
                    Select Case MCboTrf.SelectedIndex
                        Case 1
                            wDestinataire = "support@vendor.example"
                    End Select

                    Dim wFichierZip As String

                    ' The ?? wildcard matches VeloxFTP.ZIP and any other VeloxFTP.Z?? file in the
                    ' folder; each match is mailed separately, numbered by i.
                    wFichierZip = Dir(GtCheminTrf & "VeloxFTP.Z??")
                    Dim i As Short
                    i = 0
                    While wFichierZip <> ""
                        i += 1S
                        d_SendEMail(wDestinataire, "", "", "Compression ZIP (" & CType(i, String) & ")", GtCheminTrf & wFichierZip, GtCheminTrf & wFichierZip)

                        ' Dir with no arguments continues the previous search and returns "" once
                        ' no matches remain, ending the loop.
                        wFichierZip = Dir()

                    End While

                Case 2
                    d_MessageOk(d_TraduitTexte("Etablir connection internet!"), "", Msg_Icons.Information)

                    d_frm_TransferFTP.GtFileName = GtCheminTrf & "VeloxFTP.ZIP"
                    d_frm_TransferFTP.GtFTPHost = My.Settings.FTPHost
                    d_frm_TransferFTP.GtFTPUserName = My.Settings.FTPUserName
                    d_frm_TransferFTP.GtFTPPassword = My.Settings.FTPPassword
                    d_frm_TransferFTP.GtFTPFolder = "/clients/VELOX"

                    d_frm_TransferFTP.ShowDialog()
                    ' The archive is rotated only when the FTP form reports no error: the old .BAK
                    ' is deleted, then the zip is renamed to .BAK.
                    If Not d_frm_TransferFTP.GbAuMoinsUneErreur Then
                        d_FileDelete(GtCheminTrf & "VeloxFTP.ZIP.BAK")
                        d_FileMove(GtCheminTrf & "VeloxFTP.ZIP", GtCheminTrf & "VeloxFTP.ZIP.BAK", String.Empty)
                    End If
                    d_frm_TransferFTP.Dispose()

            End Select

        End If
        Me.Enabled = True

    End Sub

   
    ''' <summary>
    ''' Cancels editing on rows with empty text and in any column but 0, so only checkbox states can
    ''' change.
    ''' </summary>
    Private Sub FgListe_BeforeEdit(ByVal sender As Object, ByVal e As C1.Win.C1FlexGrid.RowColEventArgs) Handles FgListe.BeforeEdit
        With FgListe
            If String.IsNullOrEmpty(CType(.Item(e.Row, 1), String)) Or e.Col > 0 Then
                e.Cancel = True
            End If
        End With
    End Sub


End Class
