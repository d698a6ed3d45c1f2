' Members that the pieces of ClsImportMGT7 use and no piece declares, written from their callers.
' Where the callers show only a member's shape: a value holder is an Object left empty (Nothing), a
' function hands back its first argument, and a Sub does nothing.
Partial Class ClsImportMGT7
    Friend NotInheritable Class fj
        ' Copies the chosen file to the work path (overwriting it); True when the copy was made.
        Public Shared Function aamc(ByVal sourcePath As String, ByVal targetPath As String) As Boolean
            Try
                System.IO.File.Copy(sourcePath, targetPath, True)
                Return True
            Catch ex As System.IO.IOException
                Return False
            Catch ex As UnauthorizedAccessException
                Return False
            End Try
        End Function
    End Class
End Class
