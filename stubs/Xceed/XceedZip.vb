' A plain stand-in for Xceed.Zip (Xceed Zip for .NET): a zip archive on disk, read and written
' through System.IO.Compression, so the archives are ordinary zip files.
Imports System.IO
Imports Xceed.FileSystem
Imports Xceed.Compression
Imports IOZip = System.IO.Compression

Namespace Global.Xceed.Zip

    Public NotInheritable Class Licenser
        Public Shared Property LicenseKey As String
    End Class

    Public Class ZipIOException
        Inherits IOException

        Public Sub New(ByVal message As String, ByVal inner As Exception)
            MyBase.New(message, inner)
        End Sub
    End Class

    ''' <summary>Receives the progress events of a zip operation; the code handles none.</summary>
    Public Class ZipEvents
    End Class

    ''' <summary>A folder inside an archive: entries copied to it are named FolderPath/file.</summary>
    Public Class ZippedFolder
        Inherits AbstractFolder

        Private ReadOnly owner As ZipArchive
        Friend ReadOnly FolderPath As String

        Friend Sub New(ByVal owner As ZipArchive, ByVal folderPath As String)
            Me.owner = owner
            Me.FolderPath = folderPath.Replace("\"c, "/"c).Trim("/"c)
        End Sub

        Friend Sub AddFile(ByVal fileName As String, ByVal replace As Boolean)
            Dim entryName As String = Path.GetFileName(fileName.Replace("\"c, "/"c))
            If FolderPath <> "" Then entryName = FolderPath & "/" & entryName
            Dim Archive As ZipArchive = If(owner, DirectCast(Me, ZipArchive))
            ' Only the method counts here: Stored gives NoCompression and any other method gives
            ' Optimal, so DefaultCompressionLevel is ignored, unlike Xceed, which compresses at
            ' that level.
            Dim level = If(Archive.DefaultCompressionMethod = CompressionMethod.Stored, IOZip.CompressionLevel.NoCompression, IOZip.CompressionLevel.Optimal)
            Archive.Use(IOZip.ZipArchiveMode.Update,
                Sub(z)
                    Dim old = z.GetEntry(entryName)
                    If old IsNot Nothing Then
                        If Not replace Then Return
                        old.Delete()
                    End If
                    IOZip.ZipFileExtensions.CreateEntryFromFile(z, fileName, entryName, level)
                End Sub)
        End Sub
    End Class

    Public Class ZipArchive
        Inherits ZippedFolder

        Private ReadOnly zipFile As AbstractFile

        Public Property DefaultCompressionLevel As CompressionLevel = CompressionLevel.Normal
        Public Property DefaultCompressionMethod As CompressionMethod = CompressionMethod.Deflated
        Public Property DefaultFolderPersistence As FolderPersistence

        ''' <summary>Opens the archive, creating an empty zip file when there is none.</summary>
        Public Sub New(ByVal zipFile As AbstractFile)
            MyBase.New(Nothing, "")
            Me.zipFile = zipFile
            If Not zipFile.Exists Then Use(IOZip.ZipArchiveMode.Create, Sub(z) Return)
        End Sub

        Friend Sub Use(ByVal mode As IOZip.ZipArchiveMode, ByVal work As Action(Of IOZip.ZipArchive))
            Dim z As IOZip.ZipArchive
            Try
                z = IOZip.ZipFile.Open(zipFile.FullName, mode)
            Catch ex As InvalidDataException
                Throw New ZipIOException("Le fichier " & zipFile.FullName & " n'est pas une archive zip valide.", ex)
            End Try
            Using z
                work(z)
            End Using
        End Sub

        Public Function GetFolder(ByVal folderName As String) As AbstractFolder
            Return New ZippedFolder(Me, folderName)
        End Function

        ''' <summary>Extracts every entry below the destination folder, keeping its subfolders.</summary>
        Public Sub CopyFilesTo(ByVal events As ZipEvents, ByVal userData As Object, ByVal destinationFolder As AbstractFolder, ByVal recursive As Boolean, ByVal replaceExistingFiles As Boolean)
            ' This stub ignores events and userData, so no progress events are raised as Xceed
            ' raises them, and a destination other than a DiskFolder fails the cast.
            Dim root As String = DirectCast(destinationFolder, DiskFolder).FullName
            Use(IOZip.ZipArchiveMode.Read,
                Sub(z)
                    For Each entry In z.Entries
                        Dim relative As String = entry.FullName.Replace("\"c, "/"c).TrimStart("/"c)
                        If Not recursive AndAlso relative.Contains("/") Then Continue For
                        Dim target As String = Path.Combine(root, relative.Replace("/"c, Path.DirectorySeparatorChar))
                        If relative.EndsWith("/") Then
                            Directory.CreateDirectory(target)
                        Else
                            Directory.CreateDirectory(Path.GetDirectoryName(target))
                            If replaceExistingFiles OrElse Not File.Exists(target) Then IOZip.ZipFileExtensions.ExtractToFile(entry, target, True)
                        End If
                    Next
                End Sub)
        End Sub
    End Class

End Namespace
