' Members that the pieces of ClsprintKmp use and no piece declares, written from their callers.
' Values the code hides or that no caller shows (constants given "", fields left unset, lookups that
' give "", 0 or Nothing) are plain stand-ins holding the type's empty value; nothing is decoded.
Partial Class ClsprintKmp
    Friend NotInheritable Class _TBNAME_小写
        Public Const XMLDATA表名 As String = "XMLDATA表名"
    End Class
    Friend Function GetFullDate() As Object
        Return Nothing
    End Function
    Friend gi_MngNo As Object
    Friend gs_RowNo As Object
    Friend Const gs_RtfTagKeyword As String = ""
    Friend Const gs_SubSysMessageTipString As String = ""
    Friend NotInheritable Class M_TBNAME
        Public Const 映像资料表名 As String = "映像资料表名"
        Public Const 登记主表名 As String = "登记主表名"
    End Class
    Friend NotInheritable Class RtfTagHelper
        Public Shared Function CheckUnfilledTags(ParamArray args() As Object) As String
            Return ""
        End Function
        Public Shared Function CopyTree(ParamArray args() As Object) As String
            Return ""
        End Function
        Public Shared Function GetTagItems(ParamArray args() As Object) As ArrayList
            Return New ArrayList
        End Function
        Public Shared Function ReplaceCountTag(ParamArray args() As Object) As String
            Return ""
        End Function
        Public Shared Function SetTagValue(ParamArray args() As Object) As String
            Return ""
        End Function
    End Class
    Friend NotInheritable Class ShareFun
        Public Shared Function GetValue(ParamArray args() As Object) As String
            Return ""
        End Function
    End Class
End Class
