Imports W23ACDALC
Imports W23ACEntity
Imports Xunit

Namespace Entity
    ''' <summary>
    ''' DatabaseSetup builds the INSERT and UPDATE of an entity from the walk over its columns: the
    ''' id column is left to the database, every other column gets one positional "?" parameter in
    ''' walk order, and the builders report True when the command is ready.
    ''' </summary>
    Public Class QueryBuilderTests

        ' The data layer's own OleDbCommand (it carries its own System.Data.OleDb classes).
        Private Shared Function NewCommand() As Object
            Return Activator.CreateInstance(GetType(DatabaseSetup).Assembly.GetType("System.Data.OleDb.OleDbCommand"))
        End Function

        Private Shared Function Sample() As AuditorComment
            Return New AuditorComment With {.Id = 3, .comments = "ok", .TagName = "T", .Fyear = 2015, .frmtype = "AOC4"}
        End Function

        <Fact>
        Public Sub Insert_ListsEveryColumnButId_WithOneParameterEach()
            Dim cmd As Object = NewCommand()
            Assert.True(DatabaseSetup.GetInsertQuery(Sample(), cmd, "Auditor_Comment"))
            Assert.Equal("Insert Into Auditor_Comment (comments,TagName,FlagN1,FlagN2,FlagC1,FlagC2,Fyear,DelFlag,frmtype )  Values( ?,?,?,?,?,?,?,?,? )", CStr(cmd.CommandText))
            Assert.Equal(9, CInt(cmd.Parameters.Count))
            Assert.Equal("ok", cmd.Parameters(0).Value)
            Assert.Equal("AOC4", cmd.Parameters(8).Value)
        End Sub

        <Fact>
        Public Sub Update_SetsEveryColumnButId_AndBindsTheIdLast()
            Dim cmd As Object = NewCommand()
            Assert.True(DatabaseSetup.GetUpdateQuery(Sample(), cmd, "Auditor_Comment"))
            Assert.Equal("Update Auditor_Comment SET  comments=?,TagName=?,FlagN1=?,FlagN2=?,FlagC1=?,FlagC2=?,Fyear=?,DelFlag=?,frmtype=? WHERE id=?", CStr(cmd.CommandText))
            Assert.Equal(10, CInt(cmd.Parameters.Count))
            Assert.Equal(3, CInt(cmd.Parameters(9).Value))
        End Sub

        <Fact>
        Public Sub EntityBaseNew_NewRowIsInserted_SavedRowIsUpdated()
            Dim cmd As Object = NewCommand()
            Dim folio As New ApplcantFolio With {.ShrfolioNo = "F1"}
            Assert.True(DatabaseSetup.GetInsertQuery(folio, cmd))
            Assert.StartsWith("Insert Into ApplcantFolio (ApplicantMasterId,", CStr(cmd.CommandText))
            Assert.EndsWith(",FlagN4 )  Values( ?,?,?,?,?,?,?,?,?,?,?,? )", CStr(cmd.CommandText))
            folio.Id = 5
            cmd = NewCommand()
            Assert.True(DatabaseSetup.GetInsertQuery(folio, cmd))
            Assert.StartsWith("Update ApplcantFolio SET  ApplicantMasterId=?,", CStr(cmd.CommandText))
            Assert.EndsWith(" WHERE id=?", CStr(cmd.CommandText))
            Assert.Equal(5L, CLng(cmd.Parameters(CInt(cmd.Parameters.Count) - 1).Value))
        End Sub

    End Class
End Namespace
