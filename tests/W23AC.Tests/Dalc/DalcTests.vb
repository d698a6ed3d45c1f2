' Runs the data-layer calls against a real company database file, one isolated database per test.
' xUnit builds a new instance for each test, so the constructor and Dispose bracket every test.
' They swap the shared DatabaseSetup.DBPath to a new temp folder and back, and clear the shared
' exception holder's DatabaseError. Save, ReadRows and NewRow drive ShareIncreaseDecrease rows
' through the remote facade. Raw insert statements are run through BaseDALC.Delete and its
' subclasses to seed other tables. The tests check insert, update, soft and hard delete, rollback
' of a failing batch, financial-year filtering of board meetings, and the True or False each
' delete method reports.
Imports System.IO
Imports Brasatia.Web
Imports W23ACDALC
Imports W23ACEntity
Imports Xunit

Namespace Dalc
    ''' <summary>
    ''' The data layer as the program joins it: GetRemotClassObject -> a DALC -> BaseDALC -> ConClass,
    ''' each test on a fresh company database made from the shipped CompositionLayer.sql in a temp
    ''' DataBase folder that DatabaseSetup.DBPath points at.
    ''' </summary>
    Public Class DalcTests
        Implements IDisposable

        ''' <summary>
        ''' The company id passed to every facade and DALC call, so every row written or read here
        ''' belongs to company 1.
        ''' </summary>
        Private Const CompId As Integer = 1
        Private ReadOnly m_Folder As String
        Private ReadOnly m_OldPath As String
        ''' <summary>
        ''' One facade per test instance, so it never outlives the test.
        ''' </summary>
        Private ReadOnly m_Remote As New GetRemotClassObject

        Public Sub New()
            ' A GUID-named folder keeps parallel or leftover runs from sharing a database.
            m_Folder = Path.Combine(Path.GetTempPath(), "DalcTests_" & Guid.NewGuid().ToString("N"))
            Directory.CreateDirectory(Path.Combine(m_Folder, "DataBase"))
            File.Copy(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "DataBase", "CompositionLayer.sql"),
                      Path.Combine(m_Folder, "DataBase", "CompositionLayer.sql"))
            ' DBPath is shared state. The old value is kept so Dispose can restore it; without
            ' that, later code would keep pointing at a deleted folder.
            m_OldPath = DatabaseSetup.DBPath
            DatabaseSetup.DBPath = Path.Combine(m_Folder, "DataBase", "CompositionLayer.mdb")
            ' The shared holder's DatabaseError is cleared so text left by an earlier test cannot
            ' satisfy the Contains check in the rollback test.
            BrasatiaException.BrasatiaException.getObject().DatabaseError = ""
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            DatabaseSetup.DBPath = m_OldPath
            ' If the folder cannot be removed, the error is swallowed, so cleanup never fails a
            ' test that already passed.
            Try
                Directory.Delete(m_Folder, True)
            Catch
            End Try
        End Sub

        ''' <summary>
        ''' Each entity becomes the Parents of its own EntityPChild, which is the shape the insert
        ''' call takes. Row order is kept, and the rollback test relies on that order.
        ''' </summary>
        Private Shared Function Wrap(ParamArray rows() As EntityBaseNew) As List(Of EntityPChild)
            Dim list As New List(Of EntityPChild)
            For Each row As EntityBaseNew In rows
                list.Add(New EntityPChild With {.Parents = row})
            Next
            Return list
        End Function

        Private Function Save(ByVal row As EntityBaseNew, ByVal webex As BrasatiaException.BrasatiaException) As Boolean
            ' CompId goes last here, but first in the GetDataList call below; the facade methods
            ' do not share one argument order.
            Return m_Remote.ShareIncreaseDecrease_DALC_Insert(Wrap(row), webex, CompId)
        End Function

        Private Function ReadRows() As DataTable
            Dim webex = BrasatiaException.BrasatiaException.getNewObject()
            Dim ds As DataSet = m_Remote.ShareIncreaseDecrease_DALC_GetDataList(CompId, webex)
            ' A read that succeeds leaves SUCCESS_UPDATE in Message, so a failed read stops the
            ' test here rather than at a row count.
            Assert.Equal(Const23Ac.SUCCESS_UPDATE, webex.Message)
            Return ds.Tables("ShareIncreaseDecrease")
        End Function

        ''' <summary>
        ''' MeetingDate is stored as an integer, not a Date. FlagC2 is always filled so the update
        ''' test can see that it survives.
        ''' </summary>
        Private Shared Function NewRow(ByVal masterId As Long, ByVal value As Double, ByVal note As String) As ShareIncreaseDecrease
            Return New ShareIncreaseDecrease With {.AuthcapialMasterId = masterId, .ShareValChangeType = 1,
                .MeetingDate = 20200415, .IncreaseOrDecreaseVal = value, .FlagC1 = note, .FlagC2 = "kept"}
        End Function

        <Fact>
        Public Sub InsertedEntityIsReadBackWithGetData()
            Dim webex = BrasatiaException.BrasatiaException.getNewObject()
            Assert.True(Save(NewRow(7, 2500.5, "Resolution 12"), webex))
            ' A successful insert sets SUCCESS_SAVE and puts the new key in InsertedId, which the
            ' read-back then compares against the Id column.
            Assert.Equal(Const23Ac.SUCCESS_SAVE, webex.Message)
            Assert.True(webex.InsertedId > 0)

            Dim table As DataTable = ReadRows()
            Assert.Equal(1, table.Rows.Count)
            Dim row As DataRow = table.Rows(0)
            Assert.Equal(webex.InsertedId, CLng(row("Id")))
            Assert.Equal(7, CInt(row("AuthcapialMasterId")))
            Assert.Equal(20200415, CInt(row("MeetingDate")))
            Assert.Equal(2500.5, CDbl(row("IncreaseOrDecreaseVal")))
            Assert.Equal("Resolution 12", CStr(row("FlagC1")))
        End Sub

        <Fact>
        Public Sub SavingWithAnIdUpdatesThatRowAndKeepsFieldsLeftEmpty()
            Dim webex = BrasatiaException.BrasatiaException.getNewObject()
            Assert.True(Save(NewRow(7, 100, "first"), webex))
            Dim id As Long = webex.InsertedId

            ' Setting Id turns the save into an update of that row. FlagC2 is Nothing, and the
            ' read-back still finds "kept", so empty fields are left out of the update rather than
            ' written as null. The apostrophes in FlagC1 check that quoted text is stored intact.
            Dim changed As ShareIncreaseDecrease = NewRow(7, -40, "O'Brien's change")
            changed.Id = id
            changed.FlagC2 = Nothing
            webex = BrasatiaException.BrasatiaException.getNewObject()
            Assert.True(Save(changed, webex))
            Assert.Equal(Const23Ac.SUCCESS_SAVE, webex.Message)
            ' An update reports the existing key in InsertedId rather than a new one.
            Assert.Equal(id, webex.InsertedId)

            Dim table As DataTable = ReadRows()
            Assert.Equal(1, table.Rows.Count)
            Assert.Equal(-40.0, CDbl(table.Rows(0)("IncreaseOrDecreaseVal")))
            Assert.Equal("O'Brien's change", CStr(table.Rows(0)("FlagC1")))
            Assert.Equal("kept", CStr(table.Rows(0)("FlagC2")))
        End Sub

        <Fact>
        Public Sub DeleteRowOneMarksTheRowAndTwoRemovesIt()
            Dim webex = BrasatiaException.BrasatiaException.getNewObject()
            Assert.True(Save(NewRow(1, 10, "marked"), webex))
            Dim markedId As Long = webex.InsertedId
            Assert.True(Save(NewRow(2, 20, "purged"), webex))
            Dim purgedId As Long = webex.InsertedId

            ' As frm_ChangeinAuthorisedCapital deletes: only Id and DeleteRow set.
            webex = BrasatiaException.BrasatiaException.getNewObject()
            ' DeleteRow 1 is a soft delete: the row stays, with DelFlag -1 and its other fields
            ' untouched. DeleteRow 2 removes the row outright, so only the marked row is read
            ' back.
            Assert.True(Save(New ShareIncreaseDecrease With {.Id = markedId, .DeleteRow = 1}, webex))
            Assert.True(Save(New ShareIncreaseDecrease With {.Id = purgedId, .DeleteRow = 2}, webex))

            Dim table As DataTable = ReadRows()
            Assert.Equal(1, table.Rows.Count)
            Assert.Equal(markedId, CLng(table.Rows(0)("Id")))
            Assert.Equal(-1, CInt(table.Rows(0)("DelFlag")))
            Assert.Equal("marked", CStr(table.Rows(0)("FlagC1")))

            ' BaseDALC.Delete with the program's own Access text.
            webex = BrasatiaException.BrasatiaException.getNewObject()
            ' Delete runs its text as given, so this statement purges every soft-deleted row and
            ' the table ends empty. Success is reported as SUCCESS_UPDATE.
            Assert.True(New ShareIncreaseDecrease_DALC(CompId).Delete("DELETE * FROM ShareIncreaseDecrease WHERE DelFlag=-1", webex))
            Assert.Equal(Const23Ac.SUCCESS_UPDATE, webex.Message)
            Assert.Equal(0, ReadRows().Rows.Count)
        End Sub

        <Fact>
        Public Sub BoardYearQueryKeepsOnlyMeetingsInsideTheFinancialYear()
            ' Rows written with Access #m/d/yyyy# literals; BaseDALC.Delete runs any statement text.
            For Each values As String In {"#3/31/2020#, False, 1", "#4/1/2020#, False, 2", "#12/15/2020#, False, 3",
                                          "#3/31/2021#, False, 4", "#6/1/2020#, True, 5", "#4/1/2021#, False, 6"}
                Dim webex = BrasatiaException.BrasatiaException.getNewObject()
                ' Each triple is AGM_Date, a flag and srno. Board_Board gets the same dates with
                ' its flag forced to True, and srno tags each row so the results can be compared
                ' as lists.
                Assert.True(New BoardMaster_DALC(CompId).Delete("Insert Into BoardMaster (AGM_Date, IsNewEntry, srno) Values (" & values & ")", webex))
                Assert.True(New BoardMaster_DALC(CompId).Delete("Insert Into Board_Board (AGM_Date, IsActive, srno) Values (" & values.Replace("False", "True") & ")", webex))
            Next

            ' For year 2020, BoardMaster keeps srno 2 to 4. The end-of-March row before the year
            ' (1) and the April row after it (6) fall outside, and 5 is excluded because
            ' IsNewEntry is True. Board_Board keeps 5 as well, since all its rows are active.
            Dim ds As DataSet = CType(m_Remote.GetRecordBoard(CompId, 2020), DataSet)
            Dim srnos = ds.Tables("BoardMaster").Rows.Cast(Of DataRow)().Select(Function(r) CInt(r("srno"))).ToArray()
            Assert.Equal({2, 3, 4}, srnos)
            srnos = ds.Tables("Board_Board").Rows.Cast(Of DataRow)().Select(Function(r) CInt(r("srno"))).ToArray()
            Assert.Equal({2, 3, 4, 5}, srnos)
            ' No director rows were seeded, yet the Board_Director table is still present in the
            ' set, with no rows.
            Assert.Equal(0, ds.Tables("Board_Director").Rows.Count)

            ' GetRecordBoardNew takes the other side of IsNewEntry: only the in-year row flagged
            ' True, srno 5.
            ds = CType(m_Remote.GetRecordBoardNew(CompId, 2020), DataSet)
            srnos = ds.Tables("BoardMaster").Rows.Cast(Of DataRow)().Select(Function(r) CInt(r("srno"))).ToArray()
            Assert.Equal({5}, srnos)
        End Sub

        ''' <summary>A row of a table that the company database does not hold.</summary>
        Private Class RowOfMissingTable
            Inherits ShareIncreaseDecrease
            ''' <summary>
            ''' The overridden name points the insert at a table that is not there, so the second
            ''' row of a batch fails in the database.
            ''' </summary>
            Public Overrides Function GetTableName() As String
                Return "ShareIncreaseDecrease_Gone"
            End Function
        End Class

        <Fact>
        Public Sub FailingStatementEndsInDatabaseErrorAndRollsBackTheBatch()
            ' The caller hands down the shared holder, which ConClass writes the database text to.
            Dim webex = BrasatiaException.BrasatiaException.getObject()
            webex.Message = ""
            ' The valid row comes first. An empty table afterwards therefore shows it was rolled
            ' back together with the failing row, not merely skipped.
            Dim batch As List(Of EntityPChild) = Wrap(NewRow(3, 30, "first of batch"), New RowOfMissingTable())

            Assert.False(m_Remote.ShareIncreaseDecrease_DALC_Insert(batch, webex, CompId))
            Assert.Equal(Const23Ac.ERR_DATABASE, webex.Message)
            ' InsertedId stays 0, and DatabaseError carries the database's text naming the missing
            ' table.
            Assert.Equal(0L, webex.InsertedId)
            Assert.Contains("ShareIncreaseDecrease_Gone", webex.DatabaseError)
            Assert.Equal(0, ReadRows().Rows.Count)
        End Sub

        <Fact>
        Public Sub DeletingABoardRecordThatCommitsReportsTrue()
            ' frm_MGT7_NewOrUpdate shows "deleted successfully" only on True.
            Dim webex = BrasatiaException.BrasatiaException.getNewObject()
            ' A master row with IsActive '1' and a board row pointing at MasterId 1. The test
            ' relies on the fresh table giving the master Id 1.
            Assert.True(New BoardMaster_DALC(CompId).Delete("Insert Into Board_Master (IsActive) Values ('1')", webex))
            Assert.True(New BoardMaster_DALC(CompId).Delete("Insert Into Board_Board (IsActive, MasterId) Values ('1', 1)", webex))

            ' Deleting sets IsActive to '0' rather than removing the master row, as the count
            ' check shows. An unknown id such as 99 reports False.
            Assert.True(m_Remote.DeletePCRecord1(1, CompId, BrasatiaException.BrasatiaException.getNewObject()))
            Assert.True(New BoardMaster_DALC(CompId).CheckRecordExist("Select Count(*) From Board_Master Where IsActive='0'", webex))
            Assert.False(m_Remote.DeletePCRecord1(99, CompId, BrasatiaException.BrasatiaException.getNewObject()))
        End Sub

        <Fact>
        Public Sub Chg7DeleteOfASavedChargeReportsTrueAndOfAMissingOneFalse()
            ' FormCHG7 rebuilds its grid and says "deleted" only on True.
            Assert.True(New BoardMaster_DALC(CompId).Delete("Insert Into CHG_7 (Name) Values ('State Bank')", BrasatiaException.BrasatiaException.getNewObject()))
            ' The insert returns no key, so the new Id is read back with max(Id).
            Dim id As Integer = CInt(XmlImport.XmlJobsTests.Rows("select max(Id) from CHG_7").Rows(0)(0))
            Assert.True(m_Remote.Form_CHG7_DALC_DeleteRec(id, CompId, BrasatiaException.BrasatiaException.getNewObject()))
            Assert.Equal(0, Count("select * from CHG_7"))
            ' A second delete of the same id finds nothing and must report False.
            Assert.False(m_Remote.Form_CHG7_DALC_DeleteRec(id, CompId, BrasatiaException.BrasatiaException.getNewObject()))
        End Sub

        ''' <summary>How many rows the company database gives for sql.</summary>
        Private Shared Function Count(ByVal sql As String) As Integer
            Return XmlImport.XmlJobsTests.Rows(sql).Rows.Count
        End Function

        <Fact>
        Public Sub FootNoteSaveReportsTheCommittedSave()
            Dim webex = BrasatiaException.BrasatiaException.getNewObject()
            Dim note As New FootNotes With {.ElementName = "Revenue", .FootNoteData = "Sales of goods", .FYear = 2023}
            Assert.True(m_Remote.FootNote_Insert(New ArrayList From {note}, CompId, webex))
            ' This save reports the lowercase text "success" in Message, not one of the constants
            ' used by the other calls.
            Assert.Equal("success", webex.Message)
            Assert.Equal(1, Count("SELECT * FROM tbl_FootNotes"))
        End Sub

        <Fact>
        Public Sub Form17DeleteRemovesAHeaderWithItsDetailRows()
            Dim webex = BrasatiaException.BrasatiaException.getNewObject()
            Dim header As New Form17_2 With {.ID = 0, .FrmType = "CHG4", .FromYear = "2023", .ToYear = "2023"}
            Dim detail As New Form17 With {.ID = 0, .ElementName = "BCIN", .DataInput = "U12345MH2010PTC123456"}
            ' Form17_Insert returns the new header id, and each detail row is stored with that id
            ' in FlagN1, which ties the details to their header.
            Dim id As Integer = m_Remote.Form17_Insert(New ArrayList From {detail}, New ArrayList From {header}, CompId, webex)
            Assert.True(id > 0)
            Assert.Equal(1, Count("SELECT * FROM tbl_Form17 WHERE FlagN1 = " & id))

            webex = BrasatiaException.BrasatiaException.getNewObject()
            Assert.True(m_Remote.Form17_DeleteRec(id, CompId, webex))
            ' One delete call empties both the header table and the detail table.
            Assert.Equal(0, Count("SELECT * FROM tbl_Form17_2"))
            Assert.Equal(0, Count("SELECT * FROM tbl_Form17"))
        End Sub

        <Fact>
        Public Sub Form5DeleteRemovesAHeaderThatHasNoDetailRows()
            Dim webex = BrasatiaException.BrasatiaException.getNewObject()
            ' An empty detail list checks that a header alone can be saved and deleted.
            Dim id As Integer = m_Remote.Form5_Insert(New ArrayList, New ArrayList From {New Form5_2 With {.ID = 0, .FrmType = "SH7"}}, CompId, webex)
            Assert.True(id > 0)
            Assert.Equal(1, Count("SELECT * FROM Form5_2"))

            webex = BrasatiaException.BrasatiaException.getNewObject()
            Assert.True(m_Remote.Form5_DeleteRec(id, CompId, webex))
            Assert.Equal(0, Count("SELECT * FROM Form5_2"))
        End Sub

        <Fact>
        Public Sub Form8MasterWithoutRowsIsSavedThenDeletedWithTrue()
            Dim webex = BrasatiaException.BrasatiaException.getNewObject()
            ' Of the four lists, only the master list holds a row. Success comes back as the text
            ' "Success" in Message, for both the save and the delete.
            Dim id As Integer = m_Remote.Form8_Insert(New ArrayList, New ArrayList From {New Form8_2 With {.FrmType = "CHG1"}}, New ArrayList, New ArrayList, CompId, webex)
            Assert.Equal("Success", webex.Message)
            Assert.Equal(1, Count("select * from Form8_2 where ID=" & id))

            webex = BrasatiaException.BrasatiaException.getNewObject()
            Assert.True(m_Remote.Form8_DeleteRec(id, CompId, webex))
            Assert.Equal("Success", webex.Message)
            Assert.Equal(0, Count("select * from Form8_2 where ID=" & id))
        End Sub

        <Fact>
        Public Sub Dpt3ReturnWithoutDetailOrDepositRowsIsDeletedWithTrue()
            Dim webex = BrasatiaException.BrasatiaException.getNewObject()
            ' The DPT3 master is seeded by raw text, so no detail or deposit rows exist for it,
            ' and the delete must still succeed.
            Assert.True(New BoardMaster_DALC(CompId).Delete("Insert Into Master_Form_DPT3 (Fyear) Values (2020)", webex))
            Dim id As Integer = CInt(XmlImport.XmlJobsTests.Rows("select max(Id) from Master_Form_DPT3").Rows(0)(0))

            webex = BrasatiaException.BrasatiaException.getNewObject()
            Assert.True(m_Remote.FormDPT3_DALC_DeleteRec(id, CompId, webex))
            Assert.Equal(0, Count("select * from Master_Form_DPT3"))
        End Sub

        ''' <summary>Writes one register row per name and returns the Ids the register lists.</summary>
        Private Function SaveRegisterRows(ByVal table As String, ByVal column As String, ByVal names() As String) As ArrayList
            For Each name As String In names
                ' Each name goes between single quotes in the statement text, so the names passed
                ' in must contain no quote.
                Assert.True(New BaseDALC(CompId).Delete("Insert Into " & table & " (" & column & ") Values ('" & name & "')", BrasatiaException.BrasatiaException.getNewObject()))
            Next
            ' The Ids come from the register's own read method, so they are the keys the delete
            ' calls expect.
            Return New ArrayList(RegisterIds(table))
        End Function

        Private Function RegisterIds(ByVal table As String) As Integer()
            ' Only tbl_RegisterMBP_3 has its own reader; any other table name is read with
            ' GetData_Form_MBP. Both readers are called with zeros for their first two arguments.
            Dim ds As DataSet = If(table = "tbl_RegisterMBP_3", m_Remote.GetData_MBP_3(0, 0, CompId), m_Remote.GetData_Form_MBP(0, 0, CompId))
            Return ds.Tables(0).Rows.Cast(Of DataRow)().Select(Function(r) CInt(r("Id"))).ToArray()
        End Function

        <Fact>
        Public Sub MbpRegisterDeleteOfSavedRowsReportsSuccess()
            ' As Frm_MBPExcel1 deletes the selected sheet rows.
            Dim ids As ArrayList = SaveRegisterRows("tbl_RegisterMBP", "Person_Name", {"N Shah", "P Rao"})
            ' The whole list of Ids is deleted in one call, and the register then lists none.
            Assert.True(m_Remote.Form_Mbp_DALC_DeleteRecEx(ids, CompId, BrasatiaException.BrasatiaException.getNewObject()))
            Assert.Empty(RegisterIds("tbl_RegisterMBP"))
        End Sub

        <Fact>
        Public Sub Mbp3RegisterDeleteCommitsOnlyWhenEveryIdIsDeleted()
            ' As FrmMBP_3Excel deletes the selected sheet rows.
            Dim ids As ArrayList = SaveRegisterRows("tbl_RegisterMBP_3", "NamePerson", {"N Shah", "P Rao"})
            Dim gone As Integer = CInt(ids(0))
            ' The first call deletes one id. The second pairs that already-deleted id with a live
            ' one and reports False, and the live row is still listed afterwards, so the batch is
            ' undone as a whole.
            Assert.True(m_Remote.Form_MBP_3_DALC_DeleteRecEX(New ArrayList({gone}), CompId, BrasatiaException.BrasatiaException.getNewObject()))
            Assert.False(m_Remote.Form_MBP_3_DALC_DeleteRecEX(New ArrayList({gone, ids(1)}), CompId, BrasatiaException.BrasatiaException.getNewObject()))
            Assert.Equal({CInt(ids(1))}, RegisterIds("tbl_RegisterMBP_3"))
        End Sub

        <Fact>
        Public Sub WordDocumentDeleteWithAFreshHolderRemovesIt()
            Dim webex = BrasatiaException.BrasatiaException.getNewObject()
            ' DOCID 5 is the key the delete call takes. The read-back uses GetData, which fills
            ' one table per dictionary key.
            Assert.True(New BaseDALC(CompId).Delete("Insert Into CmTxDo (DocName, DOCID) Values ('Notice', 5)", webex))
            ' As Frm_worddoc deletes: a fresh holder, whose Message is empty.
            Assert.True(m_Remote.WordDocMaster_DeleteDocument(5, BrasatiaException.BrasatiaException.getNewObject(), CompId))
            Dim ds As DataSet = New BaseDALC(CompId).GetData(New Dictionary(Of String, String) From {{"CmTxDo", "select * from CmTxDo"}}, webex)
            Assert.Equal(0, ds.Tables("CmTxDo").Rows.Count)
        End Sub

        <Fact>
        Public Sub Form32DeleteRemovesTheFormOnceAndSaysSo()
            Dim webex = BrasatiaException.BrasatiaException.getNewObject()
            ' The test relies on this first Form32 row getting Id 1 in the fresh database, which
            ' is the id the deletes pass.
            Assert.True(New BoardMaster_DALC(CompId).Delete("Insert Into Form32 (B_ID) Values (0)", webex))

            webex = BrasatiaException.BrasatiaException.getNewObject()
            Assert.True(m_Remote.Form32_DALC_DeleteRec(1, CompId, webex))
            ' With the same holder, a second delete of the removed form reports False.
            Assert.False(m_Remote.Form32_DALC_DeleteRec(1, CompId, webex))
        End Sub

        <Fact>
        Public Sub Form23SavedAgainWithoutAResolutionMarksThatResolutionDeleted()
            Dim webex = BrasatiaException.BrasatiaException.getNewObject()
            Dim reso As New Form23_ResoAgreement With {.Type = "R", .ElementName = "Resolution 1"}
            ' A current id of 0 and three Nothing values save a new form with nothing marked as
            ' removed. The returned id is the saved form's.
            Dim id As Integer = m_Remote.Form23_Insert(New ArrayList From {New Form23 With {.FYear = 2020}}, New ArrayList From {reso}, New ArrayList, CompId, webex, 0, Nothing, Nothing, Nothing)
            Assert.True(id > 0, webex.Message)
            Dim listed As DataRowCollection = m_Remote.Form23_DALC_GetDataForForm23_ResoAgreement(CompId, "R").Tables(0).Rows
            Assert.Equal(1, listed.Count)
            Dim resoId As Integer = CInt(listed(0)("ID"))

            ' frm_Form23 hands the ids of the resolutions removed from its list with the form's own id.
            webex = BrasatiaException.BrasatiaException.getNewObject()
            ' The form is saved again under its own id with an empty resolution list and resoId
            ' among the removed ids. The call returns the same id, and the resolution drops out of
            ' the list read.
            Assert.Equal(id, m_Remote.Form23_Insert(New ArrayList From {New Form23 With {.ID = id, .FYear = 2020}}, New ArrayList, New ArrayList, CompId, webex, id, New ArrayList From {resoId}, Nothing, Nothing))
            Assert.Empty(m_Remote.Form23_DALC_GetDataForForm23_ResoAgreement(CompId, "R").Tables(0).Rows)
        End Sub

        <Fact>
        Public Sub Aoc4SaveWithAFailedFormRowWritesNoneOfTheLaterLists()
            Dim webex = BrasatiaException.BrasatiaException.getNewObject()
            ' The form row names an id that is not stored, so its update fails; the project row after it must not be kept.
            Dim missing As New Form_AOC4 With {.Id = 99, .FYear = 2020}
            Dim project As New Frm_AOC4Ex With {.Fyear = 2020, .CsrProject = "School"}
            ' Insert returns an Object, hence the CBool. False, together with no project row in
            ' Frm_AOC4Ex, shows that the lists after the failed form row are never written.
            Assert.False(CBool(m_Remote.Insert(New ArrayList From {missing}, New ArrayList From {project}, New ArrayList, New ArrayList, CompId, webex)))
            Assert.Equal(0, CInt(XmlImport.XmlJobsTests.Rows("select count(*) from Frm_AOC4Ex").Rows(0)(0)))
        End Sub
    End Class
End Namespace
