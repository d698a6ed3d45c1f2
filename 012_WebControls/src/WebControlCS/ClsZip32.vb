Imports System.IO
Imports System.IO.Compression

Namespace WebControlCS
    ''' <summary>Packs and unpacks the backup archives (zip files) that the backup and restore screens write and read.</summary>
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

        ''' <summary>Zips every file under the folder into the zip file, replacing a zip file already there.</summary>
        Public Sub CompressFolderSell32(ByVal folder As String, ByVal zipFile As String)
            If File.Exists(zipFile) Then File.Delete(zipFile)
            Compression.ZipFile.CreateFromDirectory(folder, zipFile)
        End Sub
    End Class
End Namespace
