''' <summary>
''' Names and values of the entity layer that the screens read through W23ACEntity: table and
''' column names, the kinds of master a form names, the current company and year the screens
''' hand down (set by the caller), and the null checks of grid cell values.
''' </summary>
Public NotInheritable Class Form8EntityA
    Public Const Form As String = "Form8"
End Class

Public NotInheritable Class ConstantData
    Public Const YesVal As String = "Yes"
    Public Const NoVal As String = "No"
End Class

Public NotInheritable Class ConstantDefine
    ''' <summary>The document a register's Details button asks princhg for (its Print branches).</summary>
    Public NotInheritable Class Forms
        Public Const Form_MBP As String = "Loan & Advances Minutes"
    End Class
End Class

Public NotInheritable Class ConstantsXbrl
    Public Const sCommaWithSpace As String = ", "
    Public Const MasterCode_Company As String = "Company"
    Public Const MasterCode_company_ As Integer = 1
    Public Const MasterCode_LLP As String = "LLP"
    Public Const MasterCode_LLPv As Integer = 2
    Public Const MasterCode_Partership As String = "Partnership"
    Public Const MasterCode_Partershipv As Integer = 3
    Public Const MasterCode_Trust As String = "Trust"
    Public Const MasterCode_Trustv As Integer = 4
    Public Const MasterCode_OHT As String = "Others"
    Public Const MasterCode_OHTv As Integer = 5
End Class

''' <summary>The financial year of the 23AC screens and its caption.</summary>
Public NotInheritable Class AssessmentYear
    Public Const Caption_Msg As String = "NORROTIA"
    ''' <summary>The company the XML screens work on; the caller sets it.</summary>
    Public Shared Assessment_Year As Integer

    ''' <summary>The financial year (April to March) that today falls in, named by its first year.</summary>
    Public Shared Function Get_Fyear() As Integer
        Return If(Date.Today.Month >= 4, Date.Today.Year, Date.Today.Year - 1)
    End Function
End Class

''' <summary>The company the register screens work on; the caller sets it.</summary>
Public NotInheritable Class cControl
    Public Shared CompanyID As Integer
End Class

Public NotInheritable Class cls
    Public Shared Act As Integer
End Class

Public Module EntityCurrent
    ''' <summary>The company the MBP-4 register works on; the caller sets it.</summary>
    Public docID As Integer
End Module

''' <summary>Null checks of grid cell values.</summary>
Public NotInheritable Class CommonHelper
    ''' <summary>The value, or the default when it is Nothing or DBNull.</summary>
    Public Shared Function vxv(ByVal value As Object, ByVal defaultValue As Object) As Object
        If value Is Nothing OrElse IsDBNull(value) Then Return defaultValue
        Return value
    End Function

    ''' <summary>The value as text; Nothing or DBNull gives "".</summary>
    Public Shared Function aazp(ByVal value As Object) As String
        If value Is Nothing OrElse IsDBNull(value) Then Return ""
        Return CStr(value)
    End Function

    ''' <summary>The text is placed between single quotes in a DataTable filter, so its quotes are doubled.</summary>
    Public Shared Function aazw(ByVal value As Object) As String
        Return aazp(value).Replace("'", "''")
    End Function
End Class
