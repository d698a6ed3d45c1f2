' Members that frm_Affdavit uses and no piece declares, written from their callers.
' The named values below (table, column, key, message and caption names) are values the code
' hides behind names: plain stand-ins holding an empty value (0, "" or False).
Partial Public Class frm_Affdavit
    Private NotInheritable Class CommanClass
        ' The company whose directors the document lists: the company worked on.
        Friend Shared ReadOnly Property DispName As Integer
            Get
                Return CLSCompny.c_CompId
            End Get
        End Property
        Friend Const [VVCMsg] As String = ""
    End Class
    Private NotInheritable Class VVSCF
        ' A value, or the default for a null.
        Friend Shared Function CheckNull(ByVal value As Object, ByVal defaultValue As String) As String
            If value Is Nothing OrElse IsDBNull(value) Then Return defaultValue
            Return value.ToString
        End Function
        ' Stored text with its escaped HTML characters turned back.
        Friend Shared Function XssBackRep(ByVal value As Object) As String
            If value Is Nothing OrElse IsDBNull(value) Then Return ""
            Return System.Net.WebUtility.HtmlDecode(value.ToString)
        End Function
        ' The name parts that are not empty, one space apart.
        Friend Shared Function GetCleanString(ByVal ParamArray parts() As String) As String
            Return String.Join(" ", parts.Where(Function(p) p IsNot Nothing AndAlso p.Trim <> "").Select(Function(p) p.Trim).ToArray)
        End Function
    End Class
End Class
