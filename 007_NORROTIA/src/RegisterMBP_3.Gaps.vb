' Members that the pieces of RegisterMBP_3 use and no piece declares, written from their callers.
' Controls the code reads but the designer lacks are created with the form (As New) and not placed on it.
Partial Class RegisterMBP_3
    Friend NotInheritable Class ClsMain
        ' Every BLL call passes it where the company id goes: the company worked on.
        Public Shared ReadOnly Property user_id As Integer
            Get
                Return gCompanyID
            End Get
        End Property
        Public Shared ThseveDta_is_compl As Object = "The data is saved."
        Public Shared TblTxt As Object = "MBP-3"
        ' The short date pattern, which CDate reads back.
        Public Shared FormatDate As String = "d"
        ' The captions of the note buttons: a note is held, or none yet (as Form_MBP's buttons say).
        Public Shared smallRemid As Object = "متوفر"
        Public Shared addRemid As Object = "إضافة"
        Public Shared delTExt As Object = "إضافة"
        Public Shared addNotesText As Object = "إضافة"
        Public Shared MsganyRecordisdeleted As Object
        Public Shared AkhtaEmsh As Object
        Public Shared Do_Add_lineUp As Object
        Public Shared Do_Add_lineDown As Object
        Public Shared TyprInvalidColumnFomart As Object = "Please type a date."
        Public Shared MustDateto As Object = "The date of investment cannot be earlier than the date of the resolution: "
        Public Shared diposal_DateError As Object = "The date of disposal cannot be earlier than the date of investment: "
        Public Shared wrongDatecolum As Object
    End Class
    Friend NotInheritable Class ClsUtility
        ''' <summary>The value, or the default when it is Nothing or DBNull; a default naming a kind ("Integer", "String") gives that kind's empty value.</summary>
        Public Shared Function CheckNull(ParamArray args() As Object) As Object
            If args(0) Is Nothing OrElse IsDBNull(args(0)) Then
                If args.Length > 1 AndAlso TypeOf args(1) Is String AndAlso (CStr(args(1)) = "Integer" OrElse CStr(args(1)) = "Double") Then Return 0
                If args.Length > 1 AndAlso TypeOf args(1) Is String AndAlso (CStr(args(1)) = "String" OrElse CStr(args(1)) = "Text") Then Return ""
                Return If(args.Length > 1, args(1), "")
            End If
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
        ''' <summary>True when the text reads as a date.</summary>
        Public Shared Function CheckDateFomart(ParamArray args() As Object) As Object
            Return IsDate(args(0))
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
        ' The tbl_RegisterMBP_3 columns the list reads each cell from (CodeSector: the row's Id in cell 0).
        Public NotInheritable Class FldMBP_3_Columns
            Public Const CodeSector As String = "Id"
            Public Const DateResoulation As String = "DateResoulation"
            Public Const DateInvestment As String = "DateInvestment"
            Public Const NamePerson As String = "NamePerson"
            Public Const Address As String = "Address"
            Public Const EmailId As String = "EmailId"
            Public Const PurposeInvestment As String = "PurposeInvestment"
            Public Const NameCompany As String = "NameCompany"
            Public Const ClassSecurity As String = "ClassSecurity"
            Public Const NumberSecurity As String = "NumberSecurity"
            Public Const ClientId As String = "ClientIdentification"
            Public Const Facevalue As String = "Facevalue"
            Public Const PaidUpvalue As String = "PaidUpvalue"
            Public Const CostAcusation As String = "costAcusation"
            Public Const DateDisposal As String = "DateDisposal"
            Public Const NumDisSecurity As String = "NumDisSecurity"
            Public Const SaleConsidration As String = "SaleConsidration"
            Public Const BalanceSecurity As String = "BalanceSecurity"
            Public Const Remarks As String = "Remarks"
        End Class
    End Class
End Class
