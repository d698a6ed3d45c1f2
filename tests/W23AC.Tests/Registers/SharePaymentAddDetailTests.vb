' Exercises the share payment detail screen and the add-detail screen against a database seeded
' with one share class, one application and one allotment of 100 shares with 1000 payable.
' SaveAllotment writes that data through the business-layer objects and raw inserts. PaymentRow
' and AddDetailFor then open the screen under test inside a fresh MDI parent and hand back the
' grid row or form the test drives. Each test seeds first, because both screens read their lists
' when shown. The save-twice tests check that a second save changes the one stored row rather than
' adding another.
Imports System.Windows.Forms
Imports NORROTIA
Imports WebControl
Imports Xunit

Namespace Registers
    ''' <summary>Share payment detail (M10 pmshrepayemtdetl) and add detail (M10 pmaddrespdetil).</summary>
    Public Class SharePaymentAddDetailTests
        Inherits RegisterTestBase

        ''' <summary>
        ''' Gives the screen a new MDI container of its own and registers both forms in UnderTest.
        ''' Setting MdiParent to a form that is not an MDI container throws, so the container flag
        ''' is set when the parent is built.
        ''' </summary>
        Private Function Open(Of T As Form)(ByVal frm As T) As T
            Dim parent As New Form With {.IsMdiContainer = True}
            UnderTest.Add(parent)
            UnderTest.Add(frm)
            parent.Show()
            frm.MdiParent = parent
            Return frm
        End Function

        ''' <summary>A share class, S Menon's application and its allotment of 100 shares, 1000 payable.</summary>
        Private Sub SaveAllotment()
            ' One error object is shared by every insert below, and each insert's success is
            ' asserted, so a failed seed stops the test here and not at a later, less clear
            ' assertion.
            Dim ex = BrasatiaException.BrasatiaException.getNewObject()
            Dim cls As New W23ACBLL.AuthCapital_BLL
            cls.DataAuthcapialMaster.shrclassname = "Equity A"
            cls.DataAuthcapialMaster.shrtype = 1
            cls.DataAuthcapialMaster.NoofShare = 1000
            ' The master and capital records are added before Insert writes them. The hard-coded
            ' ids of 1 in the raw inserts below rely on each table starting empty, so this class
            ' and the first applicant and application all get id 1.
            cls.AddAuthcapialMaster()
            cls.AddAuthCapital()
            Assert.True(cls.Insert(ex, 1))
            ' Writes the applicant and its application for 100 shares of class 1 as raw SQL
            ' through the data layer's Delete call, whose True result is asserted.
            Assert.True(New W23ACDALC.BaseDALC(1).Delete("INSERT INTO ApplicantMaster (FirstApplicantName, UniqueIdentNo, DelFlag) VALUES ('S Menon', 'U-1', 0)", ex))
            Assert.True(New W23ACDALC.BaseDALC(1).Delete("INSERT INTO ShareApplicationMaster (ApplicantMasterId, ApplicationNo, Categoryofshares, ShareApplied) VALUES (1, 'A-1', 1, '100')", ex))
            ' The board meeting is added as the parent and the allotment as its child before the
            ' MBP1 record and Insert, so the allotment row (100 shares, 1000 payable) is saved
            ' under the meeting.
            Dim bll As New W23ACBLL.ShareBoardMeeting_MBP1_BLL
            bll.DataShareBoardMeeting.AuthcapialMasterId = 1
            bll.AddShareBoardMeeting_AsParent()
            bll.DataShareAllotment.AuthcapialMasterId = 1
            bll.DataShareAllotment.ShareAppMasterId = 1
            bll.DataShareAllotment.ShareAllotted = 100
            bll.DataShareAllotment.SAltd_Amt_Pable = 1000
            bll.AddShareAllotment_AsChild()
            bll.AddShareBoardMeeting_MBP1()
            Assert.True(bll.Insert(ex, 1))
        End Sub

        Private Function PaymentRow() As DataGridViewRow
            ' Opens in the update mode with 0 as the second argument. After pumping, Single
            ' asserts that exactly one allotment row is listed, which is the seeded one.
            Dim frm = Open(New frm_SharePaymentDetail)
            frm.Sendoption(CommonConstants.sharepayupdate, 0)
            frm.Show()
            Pump()
            Return Member(Of DataGridView)(frm, "dgvNextPayment").Rows.Cast(Of DataGridViewRow).Single()
        End Function

        <Fact>
        Public Sub SharePaymentEnteredForAnAllotmentSavesListsAgainAndASecondSaveUpdatesIt()
            SaveAllotment()
            Dim row = PaymentRow()
            Assert.Equal("S Menon", CStr(row.Cells(1).Value))
            ' Column 0 is the tick that selects the row for saving and column 11 the amount being
            ' paid now, so only ticked rows carry a payment to btnOk.
            row.Cells(0).Value = True
            row.Cells(11).Value = "400"
            Dim grid = row.DataGridView
            Member(Of Button)(grid.FindForm(), "btnOk").PerformClick()
            Pump()
            Dim saved = Rows("SELECT * FROM AltS_NextPayment")
            Assert.Equal(1, saved.Rows.Count)
            Assert.Equal({1.0, 400.0}, {CDbl(saved.Rows(0)("ShareAllotmentId")), CDbl(saved.Rows(0)("NextPayment_PayAmt"))})
            ' The same grid is listed again after the save, so its paid column now shows the
            ' stored 400.
            Assert.Equal(400.0, CDbl(grid.Rows(0).Cells(2).Value))

            row = PaymentRow()
            ' Reopened, the row shows 400 already paid and 1000 payable minus 400 paid, which is
            ' 600, still due in column 8.
            Assert.Equal({400.0, 600.0}, {CDbl(row.Cells(2).Value), CDbl(row.Cells(8).Value)})
            row.Cells(0).Value = True
            row.Cells(11).Value = "450"
            Member(Of Button)(row.DataGridView.FindForm(), "btnOk").PerformClick()
            Pump()
            saved = Rows("SELECT * FROM AltS_NextPayment")
            ' Single asserts the second save replaced the stored payment rather than adding one:
            ' the amount is 450, not a second row of 450 beside 400.
            Assert.Equal(450.0, CDbl(saved.Rows.Cast(Of DataRow).Single()("NextPayment_PayAmt")))
        End Sub
        ''' <summary>The add-detail screen with its class list loaded, the class picked and the holder list read.</summary>
        Private Function AddDetailFor(ByVal holder As String) As fmAdddetail
            ' The class list fills after Show, so the loop pumps and checks up to 40 times, 50 ms
            ' apart (about two seconds), until index 1 exists. Picking index 1 fills the holder
            ' list for that class. If the holder is missing, IndexOf returns -1 and no holder is
            ' selected.
            Dim frm = Open(New fmAdddetail)
            frm.Show()
            Dim classes = Member(Of WebCombo)(frm, "cmb_CategoryOfShare")
            For i As Integer = 1 To 40
                Pump()
                If classes.Items.Count > 1 Then Exit For
                Threading.Thread.Sleep(50)
            Next
            classes.SelectedIndex = 1
            Dim holders = Member(Of WebCombo)(frm, "Cmb_CtNm")
            holders.SelectedIndex = holders.Items.IndexOf(holder)
            Return frm
        End Function

        <Fact>
        Public Sub AddDetailListsTheClassesFolioHoldersSavesAndReopensTheRowForUpdate()
            SaveAllotment()
            ' The ledger folio links class 1 to applicant 1; without it the holder list for the
            ' class stays empty and AddDetailFor finds no holder to pick.
            Assert.True(New W23ACDALC.BaseDALC(1).Delete("INSERT INTO ShareLedgerFolio (AuthcapialMasterId, ApplicantMasterId, FolioNo, Delflag) VALUES (1, 1, 'F001', 0)", BrasatiaException.BrasatiaException.getNewObject()))
            Dim frm = AddDetailFor("S Menon")
            Member(Of WebTextBox)(frm, "Txt_consi").Text = "K Menon"
            Member(Of WebTextBox)(frm, "Txt_noshrrek").Text = "25"
            Member(Of Button)(frm, "btn_save").PerformClick()
            Pump()
            ' The stored row carries the class id 1, the typed name and the share count 25,
            ' compared as strings in column order.
            Assert.Equal({"1", "K Menon", "25"}, Rows("SELECT catId, Namegard, Noshrake FROM Trns_AdditionalDetails").Rows.Cast(Of DataRow).Single().ItemArray.Select(Function(x) CStr(x)).ToArray())

            ' A fresh screen for the same class and holder loads the saved row back into its
            ' fields, and saving from it must update that row.
            frm = AddDetailFor("S Menon")
            Assert.Equal("K Menon", Member(Of WebTextBox)(frm, "Txt_consi").Text)
            Member(Of WebTextBox)(frm, "Txt_consi").Text = "L Menon"
            Member(Of Button)(frm, "btn_save").PerformClick()
            Pump()
            Assert.Equal("L Menon", CStr(Rows("SELECT Namegard FROM Trns_AdditionalDetails").Rows.Cast(Of DataRow).Single()(0)))
        End Sub
        <Fact>
        Public Sub AddDetailSavedTwiceOnOneScreenKeepsOneRow()
            SaveAllotment()
            Assert.True(New W23ACDALC.BaseDALC(1).Delete("INSERT INTO ShareLedgerFolio (AuthcapialMasterId, ApplicantMasterId, FolioNo, Delflag) VALUES (1, 1, 'F001', 0)", BrasatiaException.BrasatiaException.getNewObject()))
            Dim frm = AddDetailFor("S Menon")
            Member(Of WebTextBox)(frm, "Txt_consi").Text = "K Menon"
            Member(Of WebTextBox)(frm, "Txt_noshrrek").Text = "25"
            Member(Of Button)(frm, "btn_save").PerformClick()
            Pump()
            ' The second save comes from the same screen instance without reopening it; the single
            ' stored row must carry the changed name.
            Member(Of WebTextBox)(frm, "Txt_consi").Text = "L Menon"
            Member(Of Button)(frm, "btn_save").PerformClick()
            Pump()
            Assert.Equal("L Menon", CStr(Rows("SELECT Namegard FROM Trns_AdditionalDetails").Rows.Cast(Of DataRow).Single()(0)))
        End Sub

        <Fact>
        Public Sub AddDetailSavedBeforeAHolderIsPickedWritesNothing()
            SaveAllotment()
            Dim frm = Open(New fmAdddetail)
            frm.Show()
            Dim classes = Member(Of WebCombo)(frm, "cmb_CategoryOfShare")
            For i As Integer = 1 To 40
                Pump()
                If classes.Items.Count > 1 Then Exit For
                Threading.Thread.Sleep(50)
            Next
            ' The class is picked but the holder combo is left unset, so the save has no holder to
            ' key the detail to and the table must stay empty.
            classes.SelectedIndex = 1
            Member(Of WebTextBox)(frm, "Txt_consi").Text = "K Menon"
            Member(Of Button)(frm, "btn_save").PerformClick()
            Pump()
            Assert.Equal(0, Rows("SELECT * FROM Trns_AdditionalDetails").Rows.Count)
        End Sub
    End Class
End Namespace
