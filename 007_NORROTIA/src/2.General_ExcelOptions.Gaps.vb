' Members that the pieces of frm_ExcelOptions use and no piece declares, written from their callers.
' Values the code hides or that no caller shows (constants given "", fields left unset, lookups that
' give "", 0 or Nothing) are plain stand-ins holding the type's empty value; nothing is decoded.
Partial Class frm_ExcelOptions
    Friend NotInheritable Class ClsGen
        Public Shared Function SplitCellData(ParamArray args() As Object) As String
            Return ""
        End Function
    End Class
    Friend Sub fill_cmb(ByVal arg1 As Object)
    End Sub
    Friend Function general_District_Fill() As Object
        Return Nothing
    End Function
    Friend Function Get_Cell_Sheet_Name(ByVal arg1 As Object) As Object
        Return Nothing
    End Function
    Friend Function Get_Sheet_Name(ByVal arg1 As Object) As Object
        Return Nothing
    End Function
    Friend XCelApp As Object
End Class
