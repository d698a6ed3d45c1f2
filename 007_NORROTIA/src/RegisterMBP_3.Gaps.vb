' Members that the pieces of RegisterMBP_3 use and no piece declares, written from their callers.
' Controls the code reads but the designer lacks are created with the form (As New) and not placed on it.
Partial Class RegisterMBP_3
    Friend NotInheritable Class ClsMain
        Public Shared user_id As Object
        Public Shared ThseveDta_is_compl As Object
        Public Shared TblTxt As Object
        Public Shared FormatDate As Object
        Public Shared smallRemid As Object
        Public Shared addRemid As Object
        Public Shared delTExt As Object
        Public Shared addNotesText As Object
        Public Shared MsganyRecordisdeleted As Object
        Public Shared AkhtaEmsh As Object
        Public Shared Do_Add_lineUp As Object
        Public Shared Do_Add_lineDown As Object
        Public Shared TyprInvalidColumnFomart As Object
        Public Shared MustDateto As Object
        Public Shared diposal_DateError As Object
        Public Shared wrongDatecolum As Object
    End Class
    Friend NotInheritable Class ClsUtility
        ''' <summary>The value, or the default when it is Nothing or DBNull.</summary>
        Public Shared Function CheckNull(ParamArray args() As Object) As Object
            If args(0) Is Nothing OrElse IsDBNull(args(0)) Then Return If(args.Length > 1, args(1), "")
            ' A calendar cell holds a Date; with a text default the caller reads it as text.
            If TypeOf args(0) Is Date AndAlso (args.Length < 2 OrElse TypeOf args(1) Is String) Then Return CStr(args(0))
            Return args(0)
        End Function
        ''' <summary>Null or DBNull as empty text.</summary>
        Public Shared Function NullToString(ParamArray args() As Object) As Object
            If args(0) Is Nothing OrElse IsDBNull(args(0)) Then Return ""
            Return CStr(args(0))
        End Function
        Public Shared Function SetMdiParent(ParamArray args() As Object) As Object
            Return Nothing
        End Function
        Public Shared Function CheckDateFomart(ParamArray args() As Object) As Object
            Return Nothing
        End Function
    End Class
    Friend NotInheritable Class ClsValidation
        ''' <summary>True when the value reads as a number.</summary>
        Public Shared Function IsNumber(ParamArray args() As Object) As Object
            Return args(0) IsNot Nothing AndAlso Not IsDBNull(args(0)) AndAlso IsNumeric(args(0))
        End Function
    End Class
    Friend NotInheritable Class MForm
        Public Shared frmMBP_3Excel As Object
        Public Shared frm_main As Object
    End Class
    Friend NotInheritable Class W23ACS
        Public Shared FldMBP_3_Columns As Object
    End Class
End Class
