Imports Xunit
Namespace CompanyPeople
    Public Class Scratch
        Inherits CompanyPeopleBase
        <Fact>
        Public Sub Dump()
            Dim ds = New W23ACBLL.CompanyMaster().GetCompanydata(1)
            For Each tn In {"comaster","Login","tblCompanyMaster","tblAddress","tblCompanyRegOffAdd","tblCompanyCorpOffAdd"}
                Dim q = Query("select * from " & tn) : q.TableName = "DB." & tn : ds.Tables.Add(q)
            Next
            Dim sb As New System.Text.StringBuilder
            For Each t As DataTable In ds.Tables
                sb.AppendLine(t.TableName & " rows=" & t.Rows.Count & ": " & String.Join(",", t.Columns.Cast(Of DataColumn).Select(Function(c) c.ColumnName & "=" & If(t.Rows.Count > 0, t.Rows(0)(c).ToString, ""))))
            Next
            Assert.True(False, sb.ToString)
        End Sub
    End Class
End Namespace
