Option Compare Text

Namespace Brasatia.Web.WebUtil23AC
''' <summary>
''' Shared form helpers and working context that the main program's screens call as
''' Brasatia.Web.WebUtil23AC.X: the company and financial year being worked on (the program sets
''' them when a company and year are chosen) and the common form set-up.
''' </summary>
Public Module FormUtil

    ''' <summary>Code of the company the program is working on (0 until one is chosen).</summary>
    Public CompanyCode As Integer

    ''' <summary>Financial year the program is working on (0 until one is chosen).</summary>
    Public FinancialYear As Integer

    Public Function GetCompanyCode() As Integer
        Return CompanyCode
    End Function

    ''' <summary>
    ''' Common set-up of an entry screen: opened in the middle of the screen, not maximisable.
    ''' </summary>
    Public Sub SetFormProperties(ByVal frm As Form)
        frm.StartPosition = FormStartPosition.CenterScreen
        frm.MaximizeBox = False
    End Sub

    ' Plain stand-in for the hidden values sjpb (which table of a result set) and sjqm (a row count
    ' bound): nothing holds them, so each is its type's empty value (0).
    Public ReadOnly sjpb As Integer = 0
    Public ReadOnly sjqm As Integer = 0

End Module

''' <summary>
''' Messages the screens show.
''' </summary>
Public NotInheritable Class constant
    Public Const Access_Records_Saved As String = "Records saved successfully."
    Public Const Validate_Group_Head As String = "Please enter the classification code (group head)."
End Class
End Namespace
