' Drives the business classes' save and read methods against a real database file, in a fresh
' folder for each test. The constructor copies the shipped SQL script into a new temp folder,
' points the shared DatabaseSetup.DBPath at a database file beside it and blanks the shared
' exception holder's DatabaseError; Dispose puts the old path back and removes the folder. xUnit
' builds a new instance for every test, so each test gets its own folder. Each save fills a
' business object's Data_ holders, calls its Add methods after filling and before Insert, and
' hands Insert a fresh exception holder. Reads go through a new business object, so what they
' return comes from the database and not from the object that saved.
Imports System.IO
Imports W23ACBLL
Imports W23ACDALC
Imports Xunit

Namespace Bll
    ''' <summary>
    ''' The save and load jobs of the screens as they reach the database: a business class of
    ''' W23ACBLL -> GetRemotClassObject -> a DALC -> ConClass, on a fresh company database made from
    ''' the shipped CompositionLayer.sql (the same set-up as Dalc.DalcTests).
    ''' </summary>
    Public Class BllTests
        Implements IDisposable

        ''' <summary>
        ''' Passed as the company id to every company-scoped Insert and read below, so each read
        ''' asks for the company its save wrote under.
        ''' </summary>
        Private Const CompId As Integer = 1
        Private ReadOnly m_Folder As String
        Private ReadOnly m_OldPath As String

        Public Sub New()
            ' A GUID in the folder name keeps each test's folder apart from every other test's.
            m_Folder = Path.Combine(Path.GetTempPath(), "BllTests_" & Guid.NewGuid().ToString("N"))
            Directory.CreateDirectory(Path.Combine(m_Folder, "DataBase"))
            ' Only the script is placed in the new folder; this constructor creates no database
            ' file at the path set below.
            File.Copy(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "DataBase", "CompositionLayer.sql"),
                      Path.Combine(m_Folder, "DataBase", "CompositionLayer.sql"))
            ' DBPath is shared by every caller of the data layer, so the value found here is kept
            ' and written back in Dispose.
            m_OldPath = DatabaseSetup.DBPath
            DatabaseSetup.DBPath = Path.Combine(m_Folder, "DataBase", "CompositionLayer.mdb")
            ' The shared holder keeps its DatabaseError from one test to the next; blanking it
            ' here means Why shows only what this test's saves left there.
            BrasatiaException.BrasatiaException.getObject().DatabaseError = ""
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            DatabaseSetup.DBPath = m_OldPath
            ' A failure to delete the folder, for example while a file in it is still open, is
            ' swallowed so that tidying up never fails a test that passed.
            Try
                Directory.Delete(m_Folder, True)
            Catch
            End Try
        End Sub

        ''' <summary>What a failed save left in its holder and in the shared one ConClass writes to.</summary>
        Private Shared Function Why(ByVal ex As BrasatiaException.BrasatiaException) As String
            ' Joins the holder's Message and DatabaseError with the shared holder's DatabaseError,
            ' so a failed assertion shows whichever of the three the failing layer filled.
            Return ex.Message & " " & ex.DatabaseError & " " & BrasatiaException.BrasatiaException.getObject().DatabaseError
        End Function

        <Fact>
        Public Sub GroupSavedAsFrmGroupMasterDoesIsListedAndReportedSaved()
            Dim bll As New GroupMaster_BLL
            bll.Data_GroupMaster.Id = 0
            bll.Data_GroupMaster.GroupName = "Sharma Group"
            bll.Data_GroupMaster.Town = "Pune"
            bll.Data_GroupMaster.Pincode = "411001"
            bll.AddDesigList()
            Dim ex = BrasatiaException.BrasatiaException.getNewObject()
            ' Arguments run left to right, so Why reads ex only after Insert_GMaster has filled
            ' it; Insert_GMaster reports success as a Boolean.
            Assert.True(bll.Insert_GMaster(ex), Why(ex))

            Dim rows = New GroupMaster_BLL().GroupMaster_GetData().Tables(0).Rows
            ' Exactly one row is expected: the one this save wrote into the new database.
            Assert.Equal(1, rows.Count)
            Assert.Equal("Sharma Group", CStr(rows(0)("GroupName")))
            Assert.Equal("Pune", CStr(rows(0)("Town")))
            ' What frm_GroupMaster asks before it saves a group name again.
            Assert.True(New GroupMaster_BLL().GroupMaster_CheckGroupNameExist("sharma group"))
            ' The lower-cased name on the line above is found, so the check ignores case; a name
            ' that was never saved is not found.
            Assert.False(New GroupMaster_BLL().GroupMaster_CheckGroupNameExist("Mehta Group"))
        End Sub

        <Fact>
        Public Sub ProductGroupSavedAsAddProductGroupDoesIsReportedSaved()
            Dim bll As New ProductMaster_BLL
            bll.Data_ProductMas.ProductGroupCode = "PG"
            bll.Data_ProductMas.ProductGroupName = "Paper goods"
            bll.Data_ProductMas.FlagN1 = 2
            bll.Data_ProductMas.FlagC1 = "Y"
            bll.AddLogin()
            Dim ex = BrasatiaException.BrasatiaException.getNewObject()
            Assert.True(bll.Insert(ex), Why(ex))
            ' CheckProductExist is given both the group code and the group name that were saved.
            Assert.True(New ProductMaster_BLL().CheckProductExist("PG", "Paper goods"))
        End Sub

        <Fact>
        Public Sub DirectorSavedAsFrmDirectorMasDoesIsReadBackWithItsAddress()
            Dim bll As New W23ACBLL.DirectorMaster
            bll.Data_DirectMaster.DIN = "01234567"
            bll.Data_DirectMaster.FName = "Asha"
            bll.Data_DirectMaster.LName = "Rao"
            bll.Data_DirectMaster.PAN = "ABCDE1234F"
            bll.Data_DirectMaster.DOB = 19700102
            ' The director and the address go into separate holders, each with its own Add call,
            ' and the one Insert below saves both.
            bll.AddDirectorList()
            bll.Data_AddressD.Line1 = "12 MG Road"
            bll.Data_AddressD.City = "Bengaluru"
            bll.AddDirectorAddress()
            Dim ex = BrasatiaException.BrasatiaException.getNewObject()
            ' This Insert takes the company id first and the holder second; the ledger and auditor
            ' objects below take them the other way round, and the group and product Inserts take
            ' no company id.
            Assert.True(bll.Insert(CompId, ex), Why(ex))

            ' The list comes back as the DataTable named DirectorMast, and the ID of its only row
            ' is the key Getdetail needs below.
            Dim list As DataTable = New W23ACBLL.DirectorMaster().GetDirectorList(CompId).Tables("DirectorMast")
            Assert.Equal(1, list.Rows.Count)
            Assert.Equal("01234567", CStr(list.Rows(0)("DIN")))
            Dim id As Integer = CInt(list.Rows(0)("ID"))

            ' Getdetail returns the director and the address as separate named tables, so finding
            ' the city here shows the address was stored by the same Insert.
            Dim detail As DataSet = New W23ACBLL.DirectorMaster().Getdetail(id, CompId)
            Assert.Equal("Asha", CStr(detail.Tables("DirectorMast").Rows(0)("FName")))
            Assert.Equal("Bengaluru", CStr(detail.Tables("DirectorAddress").Rows(0)("City")))

        End Sub

        <Fact>
        Public Sub LedgerFolioSavedAsFrmCosDoesIsFoundForItsAllotment()
            Dim bll As New ShareLedgerFolio_BLL
            bll.DataShareLedgerFolio.Id = 0
            bll.DataShareLedgerFolio.AuthcapialMasterId = 3
            bll.DataShareLedgerFolio.ShareAllotmentId = 5
            bll.DataShareLedgerFolio.ApplicantMasterId = 8
            bll.DataShareLedgerFolio.FolioNo = 101
            bll.DataShareLedgerFolio.CertificNo = "7"
            bll.DataShareLedgerFolio.DistinctiveNoFrom = "1001"
            bll.DataShareLedgerFolio.DistinctiveNoTo = "1500"
            bll.DataShareLedgerFolio.NoofShareInCertific = "500"
            bll.DataShareLedgerFolio.DateofCertificIssued = 20200415
            bll.AddShareLedgerFolio_ParentAdd()
            bll.AddShareLedgerFolio_ToList()
            Dim ex = BrasatiaException.BrasatiaException.getNewObject()
            Assert.True(bll.Insert(ex, CompId), Why(ex))
            ' Insert fills InsertedId on the holder it is given, and a saved row must have a
            ' positive id.
            Assert.True(ex.InsertedId > 0)
            ' The id of the row just saved, asked for on a call of its own, and the certificate's issue
            ' date kept as the date number the ledger screens write and read back.
            Assert.Equal(CInt(ex.InsertedId), New ShareLedgerFolio_BLL().ReturncurrId(CompId, BrasatiaException.BrasatiaException.getNewObject()))
            ' Rows belongs to another test class, XmlImport.XmlJobsTests, and reads the stored
            ' column by SQL rather than through this business object.
            Assert.Equal(20200415, CInt(XmlImport.XmlJobsTests.Rows("select * from ShareLedgerFolio").Rows(0)("DateofCertificIssued")))

            ' What the allotment and transfer screens read back from the ledger itself.
            Assert.True(New ShareLedgerFolio_BLL().IsExistShareFolio(5, CompId, BrasatiaException.BrasatiaException.getNewObject()))
            ' The existence check is keyed by the ShareAllotmentId set above: 5 was saved and is
            ' found, 6 was not and is not found.
            Assert.False(New ShareLedgerFolio_BLL().IsExistShareFolio(6, CompId, BrasatiaException.BrasatiaException.getNewObject()))
        End Sub

        <Fact>
        Public Sub Dpt3SavedAsFormDpt3DoesIsReadBackByMaster()
            Dim bll As New Form_DPT3_BLL
            bll.Data_Master_Form_DPT3.Id = 0
            bll.Data_Master_Form_DPT3.Fyear = 2020
            bll.Data_Master_Form_DPT3.DataInput = "Return of deposits"
            bll.AddMaster_Form_DPT3()
            ' One holder serves both form elements: ID is set back to 0 and the other fields
            ' overwritten before each AddFrom_DPT3, and two element rows are expected back.
            bll.Data_From_DPT3.ID = 0
            bll.Data_From_DPT3.ElementName = "NetWorth"
            bll.Data_From_DPT3.DataInput = "250000"
            bll.AddFrom_DPT3()
            bll.Data_From_DPT3.ID = 0
            bll.Data_From_DPT3.ElementName = "Place"
            bll.Data_From_DPT3.DataInput = "Mumbai"
            bll.AddFrom_DPT3()
            Dim ex = BrasatiaException.BrasatiaException.getNewObject()
            ' This Insert returns the new master id instead of a Boolean, so success is a positive
            ' number, and the same id is used for the reads below.
            Dim masterId As Integer = bll.Insert(CompId, ex)
            Assert.True(masterId > 0, Why(ex))

            ' The master is looked up by company and financial year, the Fyear the holder was
            ' given.
            Dim master As DataSet = New Form_DPT3_BLL().GetMaster_Form_DPT3(CompId, 2020)
            Assert.Equal(1, master.Tables(0).Rows.Count)
            Assert.Equal("Return of deposits", CStr(master.Tables(0).Rows(0)("DataInput")))

            Dim form As DataTable = New Form_DPT3_BLL().GetFrom_DPT3(CompId, masterId).Tables("From_DPT3")
            ' ToDictionary throws on a repeated ElementName, so building it also checks that each
            ' element was stored once.
            Dim values = form.Rows.Cast(Of DataRow)().ToDictionary(Function(r) CStr(r("ElementName")), Function(r) CStr(r("DataInput")))
            Assert.Equal(2, values.Count)
            Assert.Equal("250000", values("NetWorth"))
            Assert.Equal("Mumbai", values("Place"))
        End Sub

        <Fact>
        Public Sub Dpt3SavedAgainWithItsIdsUpdatesInPlace()
            Dim first As New Form_DPT3_BLL
            first.Data_Master_Form_DPT3.Id = 0
            first.Data_Master_Form_DPT3.Fyear = 2021
            first.AddMaster_Form_DPT3()
            first.Data_From_DPT3.ID = 0
            first.Data_From_DPT3.ElementName = "Place"
            first.Data_From_DPT3.DataInput = "Mumbai"
            first.AddFrom_DPT3()
            Dim masterId As Integer = first.Insert(CompId, BrasatiaException.BrasatiaException.getNewObject())
            ' The id of the one stored element row is read back so the second save can name it.
            Dim rowId As Long = CLng(New Form_DPT3_BLL().GetFrom_DPT3(CompId, masterId).Tables("From_DPT3").Rows(0)("ID"))

            ' FORMDPT_3 keeps the master id and each field's row id in its controls' tags.
            Dim again As New Form_DPT3_BLL
            ' Sending the stored master id and row id instead of 0 makes Insert update: it returns
            ' the same master id, and each table keeps one row.
            again.Data_Master_Form_DPT3.Id = masterId
            again.Data_Master_Form_DPT3.Fyear = 2021
            again.AddMaster_Form_DPT3()
            again.Data_From_DPT3.ID = rowId
            again.Data_From_DPT3.ElementName = "Place"
            again.Data_From_DPT3.DataInput = "Pune"
            again.AddFrom_DPT3()
            Dim ex = BrasatiaException.BrasatiaException.getNewObject()
            Assert.Equal(masterId, again.Insert(CompId, ex))

            Assert.Equal(1, New Form_DPT3_BLL().GetMaster_Form_DPT3(CompId, 2021).Tables(0).Rows.Count)
            Dim form As DataTable = New Form_DPT3_BLL().GetFrom_DPT3(CompId, masterId).Tables("From_DPT3")
            Assert.Equal(1, form.Rows.Count)
            Assert.Equal("Pune", CStr(form.Rows(0)("DataInput")))
        End Sub

        <Fact>
        Public Sub CompanySavedAsFrmCompanyMasDoesIsOfferedAtLoginWithItsUser()
            Dim bll As New W23ACBLL.CompanyMaster
            bll.Data_CompanyList.DisplayName = "Acme"
            bll.Data_CompanyList.CompanyName = "Acme Private Limited"
            bll.AddCompanyList()
            bll.Data_Login.LoginName = "admin"
            bll.Data_Login.LoginPassword = "secret"
            bll.AddLogin()
            bll.Data_CompanyMaster.CompanyCIN = "U12345MH2020PTC123456"
            bll.AddCompanyMaster()
            ' Both office-address Add calls are made without this test setting any address field.
            bll.AddRegisterofficeAdd()
            bll.AddCorporateofficeAdd()
            Dim ex = BrasatiaException.BrasatiaException.getNewObject()
            Assert.True(bll.Insert(ex), Why(ex))
            ' What frm_Splash asks before it opens the company master.
            Assert.True(New W23ACBLL.CompanyMaster().CheckCompanyExist())

            ' What frm_LogIN lists and checks the user against.
            Dim ds = New W23ACBLL.CompanyMaster().GetDataCompanyLogin()
            ' The login data comes as two named tables; COMPCODE holds the full name given as
            ' CompanyName, not the shorter DisplayName.
            Dim company = ds.Tables("COMPANY").Rows
            Assert.Equal(1, company.Count)
            Assert.Equal("Acme Private Limited", CStr(company(0)("COMPCODE")))
            ' DataTable.Select takes a filter expression, here the company row's COCODE joined
            ' into the text, so only that company's users come back.
            Dim users = ds.Tables("Users").Select("COCODE = " & CStr(company(0)("COCODE")))
            Assert.Single(users)
            Assert.Equal("admin", CStr(users(0)("USERCODE")))
            Assert.Equal("secret", CStr(users(0)("PASSWORD")))
        End Sub

        <Fact>
        Public Sub AuditorCommentsSavedTwiceFromOneHolderAreEachStoredOnce()
            Dim bll As New AuditorComment_BLL
            Dim ex = BrasatiaException.BrasatiaException.getNewObject()
            ' One business object and one exception holder serve both saves; the holder is
            ' refilled and AddAuditorComment called again before each Insert.
            For Each tag As String In {"Fixed assets", "Inventories"}
                bll.Data_AuditorCmt.comments = "Yes"
                bll.Data_AuditorCmt.TagName = tag
                bll.Data_AuditorCmt.Fyear = 2020
                bll.Data_AuditorCmt.frmtype = "AOC4"
                bll.AddAuditorComment()
                Assert.True(bll.Insert(ex, CompId), Why(ex))
            Next
            Dim rows = New AuditorComment_BLL().GetData(2020, "AOC4", CompId).Tables(0).Rows
            ' Exactly one row per tag is expected, so a second Insert that also stored the first
            ' comment again would fail this. OrderBy makes the check ignore the order in which the
            ' rows come back.
            Assert.Equal({"Fixed assets", "Inventories"}, rows.Cast(Of DataRow).Select(Function(r) CStr(r("TagName"))).OrderBy(Function(t) t))
        End Sub
    End Class
End Namespace
