' Web.Ziper.Zip: reads the entries of a zip file (the update packages) through the framework's zip classes.
Imports System.IO.Compression

Namespace Web.Ziper.Zip

    Public Class WebZipEntry
        Friend ReadOnly Entry As ZipArchiveEntry

        Friend Sub New(entry As ZipArchiveEntry)
            Me.Entry = entry
        End Sub

        ' The entry's name as the zip stores it, with its folder if it has one.
        Public ReadOnly Property Name As String
            Get
                Return Entry.FullName
            End Get
        End Property
    End Class

    Public Class WebZipFile
        Implements IEnumerable(Of WebZipEntry)
        Private _archive As ZipArchive

        Public Sub New(fileName As String)
            _archive = ZipFile.OpenRead(fileName)
        End Sub

        Public Function GetInputStream(entry As WebZipEntry) As Stream
            Return entry.Entry.Open()
        End Function

        Public Sub Close()
            If _archive IsNot Nothing Then _archive.Dispose()
            _archive = Nothing
        End Sub

        Public Function GetEnumerator() As IEnumerator(Of WebZipEntry) Implements IEnumerable(Of WebZipEntry).GetEnumerator
            Return _archive.Entries.Select(Function(e) New WebZipEntry(e)).GetEnumerator()
        End Function

        Private Function GetEnumerator1() As IEnumerator Implements IEnumerable.GetEnumerator
            Return GetEnumerator()
        End Function
    End Class

End Namespace
