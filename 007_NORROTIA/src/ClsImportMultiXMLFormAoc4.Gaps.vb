' Members ClsImportMultiXMLFormAoc4 uses and no piece declares, written from their callers.
Partial Class ClsImportMultiXMLFormAoc4
    ''' <summary>
    ''' Puts the chosen filing XML at the working path the import reads from; True when it is there.
    ''' No file shows any change made to the content on the way, so it is copied as it is.
    ''' </summary>
    Private Function Aoc4EncryptForRun(ByVal sourceFile As String, ByVal workFile As String) As Boolean
        Try
            System.IO.Directory.CreateDirectory(System.IO.Path.GetDirectoryName(workFile.Replace("\"c, System.IO.Path.DirectorySeparatorChar)))
            System.IO.File.Copy(sourceFile, workFile, True)
            Return System.IO.File.Exists(workFile)
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>An element's text as compared with the form names: without surrounding white space.</summary>
    Private Function ImportSplitthing(ByVal text As String) As String
        Return If(text, "").Trim()
    End Function
End Class
