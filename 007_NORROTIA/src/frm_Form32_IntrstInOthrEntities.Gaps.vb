' Members that the pieces of frm_Form32_IntrstInOthrEntities use and no piece declares, written from their callers.
' Where the callers show only a member's shape: a value holder is an Object left empty (Nothing), a
' function hands back its first argument, and a Sub does nothing.
Partial Class frm_Form32_IntrstInOthrEntities
    Friend NotInheritable Class CommonFun
        Public Shared Function Decrypt(ParamArray args() As Object) As Object
            Return If(args.Length > 0, args(0), Nothing)
        End Function
        Public Shared Function GetValueFromTable(ParamArray args() As Object) As Object
            Return If(args.Length > 0, args(0), Nothing)
        End Function
    End Class
    Friend StrConvEncKey As Object
    Friend NotInheritable Class enuReadMstData
        Public Shared DirFirstName As Object
        Public Shared DirMiddleName As Object
        Public Shared DirLastName As Object
        Public Shared DirDIN As Object
    End Class
    Friend NotInheritable Class frm_Form32_LstEntt
        Public Shared Function OE_delData(ParamArray args() As Object) As Object
            Return If(args.Length > 0, args(0), Nothing)
        End Function
        Public NotInheritable Class Details_32_LstEntt
            Public Shared Function Focus(ParamArray args() As Object) As Object
                Return If(args.Length > 0, args(0), Nothing)
            End Function
            Public Shared Function Rows(ParamArray args() As Object) As Object
                Return If(args.Length > 0, args(0), Nothing)
            End Function
        End Class
    End Class
    Friend NotInheritable Class enumRetDetail
        Public Shared CORP_ID As Object
        Public Shared CORP_CIN As Object
    End Class
    Friend sqlDB As Object
End Class
