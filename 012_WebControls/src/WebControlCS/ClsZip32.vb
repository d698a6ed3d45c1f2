Imports System.IO
Imports System.IO.Compression

Namespace WebControlCS
    ''' <summary>Unpacks the backup archives (zip files) that the restore screens read.</summary>
    Public Class ClsZip32
        ''' <summary>Extracts every entry of the zip file into the folder (made if missing), overwriting files already there.</summary>
        Public Sub DecompressZipSell32(ByVal zipFile As String, ByVal targetFolder As String)
            Directory.CreateDirectory(targetFolder)
            Using archive As ZipArchive = Compression.ZipFile.OpenRead(zipFile)
                Dim root As String = Path.GetFullPath(targetFolder)
                For Each entry As ZipArchiveEntry In archive.Entries
                    Dim dest As String = Path.GetFullPath(Path.Combine(root, entry.FullName.Replace("\"c, "/"c)))
                    If Not dest.StartsWith(root, StringComparison.Ordinal) Then Continue For
                    If entry.Name.Length = 0 Then
                        Directory.CreateDirectory(dest)
                    Else
                        Directory.CreateDirectory(Path.GetDirectoryName(dest))
                        entry.ExtractToFile(dest, True)
                    End If
                Next
            End Using
        End Sub
    End Class
End Namespace
