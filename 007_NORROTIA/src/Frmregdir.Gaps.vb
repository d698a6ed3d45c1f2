' Members that the pieces of Frmregdir use and no piece declares, written from their callers.
' Values the code hides or that no caller shows (constants given "", fields left unset, lookups that
' give "", 0 or Nothing) are plain stand-ins holding the type's empty value; nothing is decoded.
Partial Class Frmregdir
    Friend NotInheritable Class DCAPORTAL
        Public Shared Function Callintellisign(ParamArray args() As Object) As Object
            Return Nothing
        End Function
        Public Shared Cls_DcaPortalentityAry As New List(Of ClsDcaportal_entity)
        Public Shared Function DCAPortalData(ParamArray args() As Object) As String
            Return ""
        End Function
        Public Shared Function SetDCADetails(ParamArray args() As Object) As String
            Return ""
        End Function
        Public Shared htmldoc As Object
    End Class
    Friend NotInheritable Class GeneralFunctions
        Public Const GETFlageVal As Integer = 0
        Public Const GetCin As String = ""
    End Class
    ' A stored or grid value as text; the default (the second argument, else "" for text and "0"
    ' for numbers) when it is Nothing, DBNull or blank.
    Friend NotInheritable Class ReadData
        Private Shared Function Read(ByVal args() As Object, ByVal fallback As String) As String
            Dim def As String = If(args.Length > 1, CStr(args(1)), fallback)
            If args.Length = 0 OrElse args(0) Is Nothing OrElse IsDBNull(args(0)) OrElse args(0).ToString.Trim = "" Then Return def
            Return args(0).ToString
        End Function
        Public Shared Function gSingle(ParamArray args() As Object) As String
            Return Read(args, "0")
        End Function
        Public Shared Function gdecimalVal(ParamArray args() As Object) As String
            Return Read(args, "0")
        End Function
        Public Shared Function givalue(ParamArray args() As Object) As String
            Return Read(args, "0")
        End Function
        Public Shared Function gstring(ParamArray args() As Object) As String
            Return Read(args, "")
        End Function
    End Class
End Class
