Imports System.IO
Imports System.IO.Packaging
Imports Xceed.Zip
Imports Xceed.Compression
Imports Xceed.FileSystem
Imports Xceed.Compression.Formats
Imports Xceed
Friend Module evralixCompression
#Region "Zip"

    Private Const ch_BlockSize As Short = 1024

    ''' <summary>
    ''' Sets the Compression and Formats license keys once per process. It must run before any
    ''' compressed stream is created.
    ''' </summary>
    Private Sub InitLicense()
        Static blnIsLicensed As Boolean

        If Not blnIsLicensed Then
            'Activate Compression for Licence
            Xceed.Compression.Licenser.LicenseKey = "<XCEED_LICENSE_KEY>"
            Xceed.Compression.Formats.Licenser.LicenseKey = "<XCEED_LICENSE_KEY>"

            blnIsLicensed = True
        End If

    End Sub

    ''' <summary>
    ''' Every public zip routine calls this before creating a DiskFile or ZipArchive.
    ''' </summary>
    Private Sub ZipLicense()
        Static blnIsLicensed As Boolean

        If Not blnIsLicensed Then

            'Activate FileSystem for Licence
            Xceed.FileSystem.Licenser.LicenseKey = "<XCEED_LICENSE_KEY>"

            'Activate ZipLib for Licence
            Xceed.Zip.Licenser.LicenseKey = "<XCEED_ZIP_LICENSE_KEY>"

        End If

    End Sub

    ''' <summary>
    ''' Builds a new archive from FileList, recreating each file's directory path, minus its drive
    ''' or share root, inside the zip. An existing file at ZipFileName is deleted first. Only
    ''' ZipIOException returns False; other exceptions propagate.
    ''' </summary>
    Public Function ZipFiles(ByVal ZipFileName As String, ByVal FileList As List(Of String)) As Boolean
        'Add FileList to A ZipFile
        ZipLicense()

        Try

            ' Create a Xceed.FileSystem.File object from the path to the new Zip file.
            Dim zip As AbstractFile = New DiskFile(ZipFileName)

            ' Delete a possibly existing file at that path.
            If zip.Exists Then zip.Delete()

            ' Create a ZipArchive object (and the Zip file itself at that assigned path).
            Dim zipArchive As New ZipArchive(zip)

            ' Set container values, like good practice in a normal application.
            zipArchive.DefaultCompressionLevel = CompressionLevel.Normal
            ' Stored means entries are not compressed, so the Normal level above has no effect on
            ' them.
            zipArchive.DefaultCompressionMethod = CompressionMethod.Stored
            zipArchive.DefaultFolderPersistence = FolderPersistence.Persistent

            Dim file As String
            For Each file In FileList

                Dim fileToAdd As AbstractFile = New DiskFile(file)

                ' Get the whole directory part of the path, without its root
                ' e.g. if the path is "C:\Folder\subfolder\image.tif", get "Folder\subfolder"
                Dim pathRoot As String = Path.GetPathRoot(file)
                Dim relativeDirectory As String = Path.GetDirectoryName(file)
                ' Example: root "C:\" (length 3) and directory "C:\Folder\subfolder" give
                ' "Folder\subfolder".
                relativeDirectory = relativeDirectory.Substring(pathRoot.Length, relativeDirectory.Length - pathRoot.Length)
                ' If the file does not have a subfolder, use the root.
                If relativeDirectory = String.Empty Then
                    ' A file directly under the root goes to the archive's root folder.
                    relativeDirectory = "\"
                End If

                ' Now specify in which folder inside the zip we want to copy to.
                Dim targetFolder As ZippedFolder = CType(zipArchive.GetFolder(relativeDirectory), ZippedFolder)

                ' True overwrites an entry of the same name already in the target folder.
                fileToAdd.CopyTo(targetFolder, True)
            Next
            Return True
        Catch ex As ZipIOException
            If GbVisualBasic Then MessageBox.Show(ex.Message, "ZipFiles", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End Try

    End Function

    ''' <summary>
    ''' Adds one file at the archive root with Deflate compression. With bDeleteZip False an
    ''' existing archive is kept and the file is added to it, replacing any entry with the same
    ''' name.
    ''' </summary>
    Public Function ZipFile(ByVal ZipFileName As String, ByVal FileName As String, ByVal bDeleteZip As Boolean) As Boolean
        ZipLicense()

        Try

            ' Create a Xceed.FileSystem.File object from the path to the new Zip file.
            Dim ZipArc As AbstractFile = New DiskFile(ZipFileName)

            ' Delete a possibly existing file at that path.
            If bDeleteZip Then
                If ZipArc.Exists Then ZipArc.Delete()
            End If

            ' Create a ZipArchive object (and the Zip file itself at that assigned path).
            Dim zipArchive As New ZipArchive(ZipArc)

            ' Set container values, like good practice in a normal application.
            zipArchive.DefaultCompressionLevel = CompressionLevel.Normal
            zipArchive.DefaultCompressionMethod = CompressionMethod.Deflated

            Dim fileToAdd As AbstractFile = New DiskFile(FileName)

            ' Copy to root directory
            fileToAdd.CopyTo(zipArchive, True)

            Return True
        Catch ex As ZipIOException
            If GbVisualBasic Then MessageBox.Show(ex.Message, "ZipFile", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End Try

    End Function

    ''' <summary>
    ''' Extracts every entry, with subfolders, into FolderDestination, overwriting existing files. A
    ''' missing archive returns False with no message.
    ''' </summary>
    Public Function UnzipFile(ByVal ZipFileName As String, ByVal FolderDestination As String) As Boolean
        ZipLicense()

        Try

            ' Create a Xceed.FileSystem.File object from the path to the Zip file.
            Dim ZipArc As AbstractFile = New DiskFile(ZipFileName)

            ' Extract if file exist
            If ZipArc.Exists Then

                ' Create a ZipArchive object 
                Dim zipArchive As New ZipArchive(ZipArc)

                Dim folder As AbstractFolder = New DiskFolder(FolderDestination)
                ' m_events receives the progress events, and "Extracting" is the user data passed
                ' with them.
                zipArchive.CopyFilesTo(m_events, "Extracting", folder, True, True)

                Return True
            Else
                Return False
            End If

        Catch ex As ZipIOException
            If GbVisualBasic Then MessageBox.Show(ex.Message, "ZipFile", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End Try

    End Function

    Private WithEvents m_events As New ZipEvents

#End Region

#Region "Xceed.compression (Zlib)"

    ''' <summary>
    ''' Compresses Origine into Destination in the Xceed compressed stream format, reading 32769
    ''' bytes at a time, since New Byte(32768) sets the upper bound. Destination must not be Nothing
    ''' because it is cleared before the Try. An empty Origine returns True and leaves Destination
    ''' as passed.
    ''' </summary>
    Public Function zip_MemoryCompress(ByVal Origine As Byte(), ByRef Destination As Byte()) As Boolean
        'Compression Memoire utilisant  (dlls du package de Xceed.compression)
        Dim bytTmp As Byte() = New Byte(32768) {}
        Dim lngReadCount As Integer = 0
        Dim decompresseurStream As FormattedCompressedStream

        InitLicense()

        Array.Clear(Destination, 0, Destination.Length - 1)

        If Origine.Length > 0 Then
            Try
                'Flux de lecture
                Dim ReadStream = New MemoryStream(Origine)

                'Flux d'écriture
                Dim strCompresseur = New MemoryStream

                'Creation compresseur
                decompresseurStream = New XceedCompressedStreamEx(strCompresseur)

                lngReadCount = ReadStream.Read(bytTmp, 0, bytTmp.Length)

                Do Until lngReadCount <= 0
                    decompresseurStream.Write(bytTmp, 0, lngReadCount)
                    lngReadCount = ReadStream.Read(bytTmp, 0, bytTmp.Length)
                Loop

                ReadStream.Close()
                ' The compressed stream must be closed before ToArray so that its final block is
                ' flushed into strCompresseur.
                decompresseurStream.Close()
                Destination = strCompresseur.ToArray
                strCompresseur.Close()


                Return True
            Catch ex As Exception
                MessageBox.Show("Failed to Compress " & Environment.NewLine & ex.Message, My.Application.Info.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return False
            End Try
        Else
            'Array Vide pas d'erreur
            Return True
        End If

    End Function

    Public Function zip_MemoryUnCompress(ByRef Origine As Byte(), ByRef Destination As Byte()) As Boolean
        'DeCompression Memoire utilisant  (dlls du package de Xceed.compression)
        Dim bytTmp As Byte() = New Byte(32768) {}
        Dim lngReadCount As Integer = 0
        Dim decompresseurStream As FormattedCompressedStream

        InitLicense()
        ' Destination stays Nothing unless decompression succeeds. An empty Origine returns False,
        ' unlike the compress side, which returns True.
        Destination = Nothing

        If Origine.Length > 0 Then
            Try
                'Flux de lecture
                Dim ReadStream = New MemoryStream(Origine)

                'Flux d'écriture
                Dim strCompresseur = New MemoryStream

                'Creation decompresseur
                decompresseurStream = New XceedCompressedStreamEx(ReadStream)

                lngReadCount = decompresseurStream.Read(bytTmp, 0, bytTmp.Length)

                Do Until lngReadCount <= 0
                    strCompresseur.Write(bytTmp, 0, lngReadCount)
                    lngReadCount = decompresseurStream.Read(bytTmp, 0, bytTmp.Length)
                Loop

                Destination = strCompresseur.ToArray

                decompresseurStream.Close()
                strCompresseur.Close()
                ReadStream.Close()

                Return True
            Catch ex As Exception
                MessageBox.Show("Failed to UnCompress " & Environment.NewLine & ex.Message, My.Application.Info.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return False
            End Try
        Else
            Return False
        End If

    End Function

#End Region

#Region "Zip64"

    ''' <summary>
    ''' Nothing or an empty array writes no file, so an existing file at Fichier is kept.
    ''' </summary>
    Public Sub v_BinToFile(Champ() As Byte, Fichier As String)

        If Not (Champ Is Nothing) Then
            If Champ.Length > 0 Then
                File.WriteAllBytes(Fichier, Champ)
            End If
        End If

    End Sub

    ''' <summary>
    ''' Champ is left unchanged when Fichier is null or empty.
    ''' </summary>
    Public Sub v_FiletoBIN(ByRef Champ() As Byte, Fichier As String)

        If (Not String.IsNullOrEmpty(Fichier)) Then
            Dim LstOctet() As Byte = Nothing

            'Binaire du fichier
            LstOctet = IO.File.ReadAllBytes(Fichier)
            'Dimension
            ReDim Champ(0 To LstOctet.Length - 1)
            Champ = LstOctet
        End If

    End Sub

    ''' <summary>
    ''' Returns Nothing for a null or empty path. A missing file throws from ReadAllBytes.
    ''' </summary>
    Public Function v_FiletoBIN(Fichier As String) As Byte()

        Dim LstOctet() As Byte = Nothing

        If (Not String.IsNullOrEmpty(Fichier)) Then

            'Binaire du fichier
            LstOctet = IO.File.ReadAllBytes(Fichier)

        End If

        v_FiletoBIN = LstOctet

    End Function

    Public Function ReadBinary(Champ As MemoryStream, Optional Compression As Boolean = True) As Byte()
        If Not (Champ Is Nothing) Then
            If Compression Then
                ' The copy only gives Decompress a value for the clear below.
                ' zip_MemoryUnCompress replaces it, so if decompression fails the result is
                ' Nothing.
                Dim Decompress As Byte() = Champ.ToArray()
                Array.Clear(Decompress, 0, Decompress.Length)
                zip_MemoryUnCompress(Champ.ToArray(), Decompress)
                ReadBinary = Decompress
            Else
                ' Without compression a copy of the stream's data, up to its length, is returned.
                ReadBinary = Champ.ToArray()
            End If
        Else
            ReadBinary = Nothing
        End If

    End Function

    ''' <summary>
    ''' Champ is ByRef: with compression it is replaced by a new stream over the compressed bytes,
    ''' and otherwise, or when compression fails and False is returned, it is left as is.
    ''' </summary>
    Public Function WriteBinary(ByRef Champ As MemoryStream, Optional ByVal Compression As Boolean = True) As Boolean

        If Not (Champ Is Nothing) Then

            Try
                If Compression Then
                    Dim Compress As Byte() = Champ.ToArray()
                    Array.Clear(Compress, 0, Compress.Length - 1)
                    If Not zip_MemoryCompress(Champ.ToArray(), Compress) Then Return False
                    Champ = New MemoryStream(Compress)
                End If

                Return True
            Catch ex As Exception
                MessageBox.Show(ex.Message, "WriteBinary")
                Return False
            End Try
        Else
            Return False
        End If

    End Function

    Public Sub v_MemoToFile(Memo As String, FileName As String)

        Try
            ' Only IOException is caught, so access-denied errors propagate.
            If File.Exists(FileName) Then File.Delete(FileName)
            File.WriteAllText(FileName, Memo)
        Catch ioEx As IOException
            MessageBox.Show(ioEx.Message, "v_MemoToFile")
        End Try

    End Sub

    ''' <summary>
    ''' Memo is left unchanged when the file does not exist.
    ''' </summary>
    Public Sub v_FileToMemo(ByRef Memo As String, NomFichier As String)
        If File.Exists(NomFichier) Then
            Memo = Convert.ToString(File.ReadAllText(NomFichier))
        End If
    End Sub

    ''' <summary>
    ''' FileMode.Create truncates any existing package, so the result holds only this one file. It
    ''' is stored under its file name only, with an empty content type.
    ''' </summary>
    Public Sub AddFileToZip(ByVal zipFilename As String, ByVal fileToAdd As String)
        Using zip As Package = Package.Open(zipFilename, FileMode.Create)
            Dim destFilename As String = ".\\" + Path.GetFileName(fileToAdd)
            Dim uri As Uri = PackUriHelper.CreatePartUri(New Uri(destFilename, UriKind.Relative))
            If zip.PartExists(uri) Then
                zip.DeletePart(uri)
            End If

            Dim part As PackagePart = zip.CreatePart(uri, "", CompressionOption.Normal)
            Using fileStream As New FileStream(fileToAdd, FileMode.Open, FileAccess.Read)
                Using dest As Stream = part.GetStream()
                    CopyStream(fileStream, dest)
                End Using
            End Using
        End Using
    End Sub

    ''' <summary>
    ''' The buffer is sized to the whole input, so the first Read normally returns the entire file.
    ''' The next Read returns 0 and ends the loop after a zero-length Write.
    ''' </summary>
    Private Sub CopyStream(ByVal inputStream As FileStream, ByVal outputStream As Stream)
        Dim bufferSize As Integer = inputStream.Length
        Dim buffer As Byte() = New Byte(bufferSize) {}
        Dim totalBytesCopied As Int32 = 0
        Dim bytesRead As Int32 = -1
        Dim bytesToRead As Int32 = 4096
        While bytesRead <> 0
            bytesRead = inputStream.Read(buffer, 0, buffer.Length)
            outputStream.Write(buffer, 0, bytesRead)
            totalBytesCopied += bytesRead
        End While

    End Sub

#End Region

End Module
