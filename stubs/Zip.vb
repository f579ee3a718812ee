' Stand-in for the Wunnell.IO.Compression zip library, which cannot be had; the work is handed to
' System.IO.Compression.
Imports System.IO.Compression

Namespace Wunnell.IO.Compression

    Public Class Zip

        Public Enum PathType
            Relative
        End Enum

        ''' <summary>Writes a zip of the files, each entry named as given (relative to the current folder).</summary>
        Public Shared Sub CompressFiles(ByVal files As String(), ByVal zipPath As String)
            Using archive As ZipArchive = ZipFile.Open(zipPath, ZipArchiveMode.Create)
                For Each name As String In files
                    archive.CreateEntryFromFile(name, name)
                Next
            End Using
        End Sub

        ''' <summary>Extracts every entry to its relative path under the folder, replacing what is there.</summary>
        Public Shared Sub ExtractAllEntries(ByVal zipPath As String, ByVal folder As String, ByVal pathType As PathType, ByVal flag1 As Boolean, ByVal flag2 As Boolean)
            Using archive As ZipArchive = ZipFile.OpenRead(zipPath)
                For Each entry As ZipArchiveEntry In archive.Entries
                    Dim target As String = Path.Combine(folder, entry.FullName)
                    Directory.CreateDirectory(Path.GetDirectoryName(target))
                    entry.ExtractToFile(target, True)
                Next
            End Using
        End Sub

    End Class

End Namespace
