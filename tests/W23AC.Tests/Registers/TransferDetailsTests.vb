Imports System.Windows.Forms
Imports NORROTIA
Imports WebControl
Imports Xunit

Namespace Registers
    ''' <summary>Transfer of shares (M10 pmtransshar_Click): a listed transfer reopens with its values and is updated.</summary>
    Public Class TransferDetailsTests
        Inherits RegisterTestBase

        ''' <summary>The details screen once its worker has loaded its lists (and a transfer reopened).</summary>
        Private Sub Loaded(ByVal frm As Frm_Transdetails)
            For i As Integer = 1 To 40
                Pump()
                If Not Member(Of System.ComponentModel.BackgroundWorker)(frm, "BgvWorker").IsBusy Then Exit For
                Threading.Thread.Sleep(50)
            Next
        End Sub

        ''' <summary>The transfer list with the transferor picked, as typing in Search Transfer and choosing him does.</summary>
        Private Function ListOfTransferor() As ListTransferdetail
            Dim list As New ListTransferdetail
            UnderTest.Add(list)
            list.Show()
            For i As Integer = 1 To 40
                Pump()
                If Member(Of DataSet)(list, "Applictmaster") IsNot Nothing Then Exit For
                Threading.Thread.Sleep(50)
            Next
            Dim picks = Field(Of ListView)(list, "lst_director")
            picks.Visible = True
            picks.Items(0).Selected = True
            list.GetType().GetMethod("lst_director_DoubleClick", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(list, {picks, EventArgs.Empty})
            Return list
        End Function

        <Fact>
        Public Sub AListedTransferReopensWithItsValuesAndAnEditIsSavedAsAnUpdate()
            Dim ex = BrasatiaException.BrasatiaException.getNewObject()
            For Each q As String In {"INSERT INTO ApplicantMaster (FirstApplicantName, DelFlag) VALUES ('S Menon', 0)",
                             "INSERT INTO ApplicantMaster (FirstApplicantName, DelFlag) VALUES ('R Iyer', 0)",
                             "INSERT INTO AuthCapitalMaster (shrclassname) VALUES ('Equity')",
                             "INSERT INTO ShareLedgerFolio (AuthcapialMasterId, ApplicantMasterId, FolioNo, DistinctiveNoFrom, Delflag) VALUES (1, 1, 'F-1', '101', 0)"}
                Assert.True(New W23ACDALC.BaseDALC(1).Delete(q, ex))
            Next
            Dim parent As New Form With {.IsMdiContainer = True}
            Dim frm As New Frm_Transdetails
            UnderTest.AddRange({parent, frm})
            parent.Show()
            frm.MdiParent = parent
            frm.Sendoption(0, 0)
            frm.Show()
            Loaded(frm)
            Member(Of WebCombo)(frm, "cmbAppNo").SelectedIndex = 0
            Member(Of DateTimePicker)(frm, "dtptransDate").Value = #5/4/2026#
            Member(Of WebTextBox)(frm, "txtNOsharetransfrm").Text = "10"
            Member(Of WebCombo)(frm, "cmbtransfreename").SelectedIndex = 1
            Member(Of WebTextBox)(frm, "txtDiffentnofrm").Text = "110"
            Member(Of WebCombo)(frm, "cmbDistnoTrans").SelectedIndex = 1
            Member(Of WebTextBox)(frm, "txttransMode").Text = "Transmission"
            Member(Of WebCombo)(frm, "cmbDistmentoTransform").SelectedIndex = 0
            Member(Of Button)(frm, "btnSave").PerformClick()

            ' Update on the listed transfer opens the details screen with the transfer's saved values.
            Dim list = ListOfTransferor()
            Field(Of ListView)(list, "listShareApplicationMaster").Items(0).Selected = True
            m_Closer.Stop()
            Field(Of Button)(list, "btn_update").PerformClick()
            Dim opened = Application.OpenForms.OfType(Of Frm_Transdetails)().Single(Function(f) Not UnderTest.Contains(f))
            UnderTest.Add(opened)
            m_Closer.Start()
            Loaded(opened)
            Assert.Equal({"S Menon", "R Iyer", "10", "110", "Equity", "Transmission", "101"}, {"cmbAppNo", "cmbtransfreename", "txtNOsharetransfrm", "txtDiffentnofrm", "cmbDistnoTrans", "txttransMode", "cmbDistmentoTransform"}.Select(Function(n) Member(Of Control)(opened, n).Text).ToArray())
            Assert.Equal(#5/4/2026#, Member(Of DateTimePicker)(opened, "dtptransDate").Value.Date)
            Assert.True(Member(Of Control)(opened, "txtDiffentnofrm").Left > 0)

            ' An edit saved again updates that transfer, and the list shows the change.
            Member(Of WebTextBox)(opened, "txtDiffentnofrm").Text = "120"
            Member(Of Button)(opened, "btnSave").PerformClick()
            Dim saved = Rows("SELECT disnoTransTo, TrasNoshre, ApplicationMasterIdTo, TranscateId, modeTrans, disnoTransfrm FROM TransofShare")
            Assert.Equal({120.0, 10.0, 2.0, 1.0, 2.0, 101.0}, saved.Rows.Cast(Of DataRow).Single().ItemArray.Select(Function(v) CDbl(v)).ToArray())
            Dim row = Field(Of ListView)(ListOfTransferor(), "listShareApplicationMaster").Items.Cast(Of ListViewItem).Single()
            Assert.Equal({"Equity", "R Iyer", "101", "120"}, {row.SubItems(1).Text, row.SubItems(2).Text, row.SubItems(3).Text, row.SubItems(4).Text})
        End Sub
    End Class
End Namespace
