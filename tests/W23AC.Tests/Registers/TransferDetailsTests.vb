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
            picks.Items.Cast(Of ListViewItem).First(Function(i) i.Text = "S Menon").Selected = True
            list.GetType().GetMethod("lst_director_DoubleClick", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(list, {picks, EventArgs.Empty})
            Return list
        End Function

        ''' <summary>The main window's Transfer of Shares launcher, and the details screen it opens.</summary>
        Private Function Launch(ByVal main As MdiMain) As Frm_Transdetails
            main.GetType().GetMethod("pmtransshar_Click", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(main, {Nothing, EventArgs.Empty})
            Dim frm = Application.OpenForms.OfType(Of Frm_Transdetails)().Single(Function(f) f.MdiParent Is main AndAlso Not f.IsDisposed)
            UnderTest.Add(frm)
            Loaded(frm)
            Return frm
        End Function

        <Fact>
        Public Sub AListedTransferReopensWithItsValuesAndAnEditIsSavedAsAnUpdate()
            ' Two holders' folios, made through the class, folio setting, applications, allotment and ledger folio screens.
            Dim capital = SaveClassOnScreen("Equity")
            OnFolioSetting(capital, Sub(dialog) SetFolio(dialog, "F001", "1", "101"))
            ApplyOnScreen("S Menon", "A-1", "100")
            ApplyOnScreen("R Iyer", "A-2", "50")
            AllotOnScreen("BM-1")
            Dim ledger = OpenChild(New frm_LedgerFolio)
            ledger.Sendoption("Update", 0)
            ledger.Show()
            Member(Of WebCombo)(ledger, "cmb_CategoryOfShare").SelectedIndex = 1
            Pump()
            Dim main As New MdiMain
            UnderTest.Add(main)
            gg_MdiMain = main
            main.Show()
            main.Bounds = New Drawing.Rectangle(0, 0, 1280, 1024) ' maximised on a 1280x1024 screen
            ' With no transfer yet the launcher opens a new transfer, again once the first screen is closed.
            Launch(main).Close()
            Dim frm = Launch(main)
            Assert.Equal("Save", Member(Of Button)(frm, "Cmdsave1").Text)
            For Each name In {"cmbAppNo", "txtNOsharetransfrm", "cmbtransfreename", "txtDiffentnofrm", "cmbDistnoTrans", "txttransMode", "cmbDistmentoTransform", "btnSave"}
                AssertPlaced(Member(Of Control)(frm, name))
            Next
            Dim pick = Sub(combo As String, text As String) Member(Of WebCombo)(frm, combo).SelectedIndex = Member(Of WebCombo)(frm, combo).Items.Cast(Of Object).ToList().FindIndex(Function(x) CStr(x) = text)
            pick("cmbAppNo", "S Menon")
            Member(Of DateTimePicker)(frm, "dtptransDate").Value = #5/4/2026#
            Member(Of WebTextBox)(frm, "txtNOsharetransfrm").Text = "10"
            pick("cmbtransfreename", "R Iyer")
            Member(Of WebTextBox)(frm, "txtDiffentnofrm").Text = "110"
            pick("cmbDistnoTrans", "Equity")
            Member(Of WebTextBox)(frm, "txttransMode").Text = "Transmission"
            pick("cmbDistmentoTransform", "101")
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

            ' An edit saved again updates that transfer, and the list shows the change.
            Member(Of WebTextBox)(opened, "txtDiffentnofrm").Text = "120"
            Member(Of Button)(opened, "btnSave").PerformClick()
            Dim saved = Rows("SELECT disnoTransTo, TrasNoshre, ApplicationMasterIdTo, TranscateId, modeTrans, disnoTransfrm FROM TransofShare")
            Assert.Equal({120.0, 10.0, 2.0, 1.0, 2.0, 101.0}, saved.Rows.Cast(Of DataRow).Single().ItemArray.Select(Function(v) CDbl(v)).ToArray())
            Dim row = Field(Of ListView)(ListOfTransferor(), "listShareApplicationMaster").Items.Cast(Of ListViewItem).Single()
            Assert.Equal({"Equity", "R Iyer", "101", "120"}, {row.SubItems(1).Text, row.SubItems(2).Text, row.SubItems(3).Text, row.SubItems(4).Text})
            gg_MdiMain = Nothing
        End Sub
    End Class
End Namespace
