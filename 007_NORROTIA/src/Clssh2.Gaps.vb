' Members that the pieces of Clssh2 use and no piece declares, written from their callers.
' Controls the code reads but the designer lacks are created with the form (As New) and not placed on it.
Partial Class Clssh2
    ' Today's date as the reports write it.
    Private Function GetCurrentDate() As Object
        Return cls.GetCurrentDate()
    End Function
    ' A template tag: the group holding it (ar(0)) and its descriptor (ar(1)); see Clssh2.GapsNodeTypes.vb.
    Private Function Get_XbrlData_RTFstring(ByVal p1 As Object) As Object
        Return GetTagInfo(TryCast(p1, Net.Sgoliver.NRtfTree.Core.RtfTreeNode))
    End Function
    Private Sub Write_User_Date(ByVal p1 As Object, ByVal p2 As Object)
    End Sub
    Private Sub Write_User_Logo(ByVal p1 As Object)
    End Sub
    Private Sub Write_User_Name(ByVal p1 As Object, ByVal p2 As Object)
    End Sub
    ' Writes the value in place of the tag's text.
    Private Sub Write_XbrlData_RTFstring(ByVal p1 As Object, ByVal p2 As Object)
        WriteTagText(TryCast(p1, Net.Sgoliver.NRtfTree.Core.RtfTreeNode), p2)
    End Sub
    ' The company the report is made for, and its name.
    Private ReadOnly Property gEntityName As Object
        Get
            Return CompName
        End Get
    End Property
    Private ReadOnly Property gEntityid As Object
        Get
            Return CompanyID
        End Get
    End Property
End Class
