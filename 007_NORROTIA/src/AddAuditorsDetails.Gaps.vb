' Members that the pieces of AddAuditorsDetails use and no piece declares, written from their callers.
' Where the callers show only a member's shape: a value holder is an Object left empty (Nothing), a
' function hands back its first argument, and a Sub does nothing.
Partial Class AddAuditorsDetails
    Friend Function NullSafeString(ParamArray args() As Object) As String
        ' Text of a value: Nothing and DBNull give the default the caller passes ("" without one).
        If args.Length = 0 OrElse args(0) Is Nothing OrElse IsDBNull(args(0)) Then Return If(args.Length > 1, CStr(args(1)), "")
        Return CStr(args(0))
    End Function
    ' Hands the tenure list of the auditor row back to the open ADT-1 screen that opened this dialog.
    Friend NotInheritable Class vsk
        Public Shared Sub AudDetailsList(ByVal row As Integer, ByVal arraudDetails As ArrayList)
            Dim adt1 As FormADT_1 = Application.OpenForms.OfType(Of FormADT_1)().FirstOrDefault()
            If adt1 IsNot Nothing Then adt1.AudDetailsList(row, arraudDetails)
        End Sub
    End Class
End Class
