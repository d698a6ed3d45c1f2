Public Class Emp_Registration_Data
    Inherits BaseDALC
    ''' <summary>
    ''' Passes the company id to BaseDALC, which this class extends.
    ''' </summary>
    Public Sub New(compId As Integer)
        MyBase.New(compId)

    End Sub


    'To give string value as argument:1. Table name, 2.Details required
    'Return object type is List of string
    Public Function GetEmp_RegistrationQry(ByVal compId As Integer, Optional ByVal Id As Integer = 0) As List(Of List(Of String))


        ' Returns two parallel lists: item 0 holds the SQL text and item 1 holds the name for
        ' its result table.
        Dim result As New List(Of List(Of String))

        Dim queryProjection As New List(Of String)

        Dim queryCondition As String = "", queryTable As New List(Of [String])()

        ' With compId 3 and Id 9, the query ends "WHERE [CompanyId]=3 AND ID<>9", which leaves
        ' out employee 9. An Id of 0 or less returns every registration for the company.
        If Id > 0 Then
            queryCondition = " AND ID<>" & Id
        End If

        queryProjection.Add("SELECT * " + " FROM [EmployeeReg]" + " WHERE [CompanyId]=" & compId & queryCondition)
        queryTable.Add("EmployeeReg")

        result.Add(queryProjection)
        result.Add(queryTable)
        Return result
    End Function

End Class
