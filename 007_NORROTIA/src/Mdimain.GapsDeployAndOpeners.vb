' Members that the pieces of Mdimain use and no piece declares, written from their callers.
' Where the callers show only a member's shape: a value holder is an Object left empty (Nothing), a
' function hands back its first argument, and a Sub does nothing.
Partial Class Mdimain
    Friend NotInheritable Class DeploydetailsClass
        ' The company worked on and the financial year chosen.
        Public Shared ReadOnly Property EntityNumber As Integer
            Get
                Return CLSCompny.c_CompId
            End Get
        End Property
        Public Shared ReadOnly Property Financial_year As Integer
            Get
                Return Brasatia.Web.WebUtil23AC.FormUtil.FinancialYear
            End Get
        End Property
        Public Shared AppName As Object
        Public Shared Migracheck As Object
        Public Shared UnitTestFlag As Object
        Public Shared TelecomSector As Object
    End Class
    Friend Sub Openfrmdeclaration(ParamArray args() As Object)
    End Sub
    Friend Sub Openform3(ParamArray args() As Object)
    End Sub
    Friend Sub OPenshareholdingLtm(ParamArray args() As Object)
    End Sub
    Friend Sub Openform2(ParamArray args() As Object)
    End Sub
    Friend Sub OpenCompanyauditorform(ParamArray args() As Object)
    End Sub
    Friend Sub OpenOtherForm(ParamArray args() As Object)
    End Sub
    Friend Function CInt_RevStrCheck(ParamArray args() As Object) As Object
        Return If(args.Length > 0, args(0), Nothing)
    End Function
    ' The adoption toggle's "No"; DeploydetailsClass.Migracheck holds no value until a deployment sets one.
    Friend NotInheritable Class MigraDate
        Public Const No As String = "No"
    End Class
    Friend Sub Openbalancesheetform(ParamArray args() As Object)
    End Sub
    Friend Sub Openbeneficialowner(ParamArray args() As Object)
    End Sub
    Friend Sub OpenFormAchievedetails(ParamArray args() As Object)
    End Sub
    Friend Sub OpenFormAchievedetailsNew(ParamArray args() As Object)
    End Sub
    Friend Function CStr_RevStrCheck(ParamArray args() As Object) As Object
        Return If(args.Length > 0, args(0), Nothing)
    End Function
    Friend Function StrCheck(ParamArray args() As Object) As Object
        Return If(args.Length > 0, args(0), Nothing)
    End Function
End Class
