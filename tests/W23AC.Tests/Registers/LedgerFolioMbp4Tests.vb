Imports System.Windows.Forms
Imports NORROTIA
Imports Xunit

Namespace Registers
    ''' <summary>Ledger folio's certificate print and MBP-4's row removal, each from its screen.</summary>
    Public Class LedgerFolioMbp4Tests
        Inherits RegisterTestBase

        Private Function Open(Of T As Form)(ByVal frm As T) As T
            UnderTest.Add(frm)
            Return frm
        End Function

        ''' <summary>Opened as its launcher opens it, on the year April 2026 to March 2027.</summary>
        Private Function OpenMbp4() As RegisterMBP_4
            Dim frm = Open(New RegisterMBP_4)
            frm.sendoption(20260401, 20270331)
            frm.Show()
            For i = 1 To 10
                Pump()
                Threading.Thread.Sleep(30)
            Next
            Return frm
        End Function

        <Fact>
        Public Sub ContractsRegisterDeletesTheRowsTakenOutOfEitherGrid()
            Dim frm = OpenMbp4()
            Dim grid = Member(Of DataGridView)(frm, "DgvDirconcerned")
            Dim grid2 = Member(Of DataGridView)(frm, "DataGridMBP_4ii")
            For Each name In {"Nova Traders", "Vega Ltd"}
                Dim row = grid.Rows(grid.Rows.Add())
                row.Cells(3).Value = name
                row.Cells(8).Value = New Date(2026, 9, 15)
                row = grid2.Rows(grid2.Rows.Add())
                row.Cells(1).Value = name
                row.Cells(4).Value = New Date(2026, 6, 1)
            Next
            Member(Of Button)(frm, "btnSave").PerformClick()
            Pump()
            Assert.True(2 = Rows("SELECT * FROM tbl_RegisterMBP_42").Rows.Count, String.Join(" | ", Messages))
            ' The first row of each grid is removed, and the save deletes it.
            grid.Rows.RemoveAt(0)
            grid2.Rows.RemoveAt(0)
            Member(Of Button)(frm, "btnSave").PerformClick()
            Pump()
            Assert.Equal({"Vega Ltd"}, Rows("SELECT * FROM tbl_RegisterMBP_4").Rows.Cast(Of DataRow).Select(Function(r) CStr(r("Party_Name"))).ToArray())
            Assert.Equal({"Vega Ltd"}, Rows("SELECT * FROM tbl_RegisterMBP_42").Rows.Cast(Of DataRow).Select(Function(r) CStr(r("NameofCom"))).ToArray())
            frm.Dispose()
            frm = OpenMbp4()
            grid2 = Member(Of DataGridView)(frm, "DataGridMBP_4ii")
            For i = 1 To 40
                If grid2.Rows.Count > 1 Then Exit For
                Pump()
                Threading.Thread.Sleep(50)
            Next
            Assert.Equal({"Vega Ltd", Nothing}, grid2.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells(1).Value)).ToArray())
        End Sub
    End Class
End Namespace
