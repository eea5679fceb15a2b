' A plain stand-in for Xceed.FileSystem (Xceed Zip for .NET): disk files and folders, and the
' copy of a disk file into a zipped folder, handed on to System.IO.Compression.
Imports System.IO

Namespace Global.Xceed.FileSystem

    Public NotInheritable Class Licenser
        Public Shared Property LicenseKey As String
    End Class

    Public Enum FolderPersistence
        Volatile = 0
        Persistent = 1
    End Enum

    Public MustInherit Class AbstractFolder
    End Class

    Public Class DiskFolder
        Inherits AbstractFolder

        Friend ReadOnly FullName As String

        Public Sub New(ByVal fullName As String)
            Me.FullName = fullName
        End Sub
    End Class

    Public MustInherit Class AbstractFile
        Friend ReadOnly FullName As String

        Protected Sub New(ByVal fullName As String)
            Me.FullName = fullName
        End Sub

        Public ReadOnly Property Exists As Boolean
            Get
                Return File.Exists(FullName)
            End Get
        End Property

        Public Sub Delete()
            File.Delete(FullName)
        End Sub

        ''' <summary>Copies this file into the folder; a zipped folder receives it as an entry.</summary>
        Public Sub CopyTo(ByVal destinationFolder As AbstractFolder, ByVal replaceExistingFiles As Boolean)
            Dim zf = TryCast(destinationFolder, Xceed.Zip.ZippedFolder)
            If zf IsNot Nothing Then
                zf.AddFile(FullName, replaceExistingFiles)
            Else
                Dim df = DirectCast(destinationFolder, DiskFolder)
                Directory.CreateDirectory(df.FullName)
                File.Copy(FullName, Path.Combine(df.FullName, Path.GetFileName(FullName)), replaceExistingFiles)
            End If
        End Sub
    End Class

    Public Class DiskFile
        Inherits AbstractFile

        Public Sub New(ByVal fullName As String)
            MyBase.New(fullName)
        End Sub
    End Class

End Namespace
