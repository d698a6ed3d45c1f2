Imports System
Imports System.Data
Imports System.Linq
Imports System.Windows.Forms
Imports W23AC.Utils
Imports WebControlCS
Imports WebControlCS.UtilHelper
Imports System.Web
Imports Brasatia.Web
Imports BrasatiaException.Wth

Partial Public Class RegisterMBP_4
    Inherits System.Windows.Forms.Form

    Friend WithEvents DgvDirconcerned As System.Windows.Forms.DataGridView
    Friend WithEvents DataGridMBP_4ii As System.Windows.Forms.DataGridView
    Dim dtw As System.Data.DataSet
    Dim oBll As W23ACBLL.MBP_4_BLL

    ''' <summary>
    ''' Walks every grid row in order, copies its cells by fixed column index into the shared
    ''' Data_MBP_4 record and saves that row through AddFrom_MBP_4 before moving on, so the record
    ''' holds only one row at a time and the column indexes must stay in step with those LoadData4b
    ''' fills.
    ''' </summary>
    Private Sub UpdatedReason4b() Handles BtnUpdate4b.Click
        For i As Integer = 0 To DgvDirconcerned.RowCount - 1
            If DgvDirconcerned.Rows(i).IsNewRow Then Continue For
            oBll.Data_MBP_4.Id = DgvDirconcerned.Rows(i).Cells(0).Value
            ' An empty cell or one not later than Date.MinValue is saved as 0, which LoadData4b in
            ' turn shows as an empty string, so a blank date stays blank on a load, save and
            ' reload.
            If TypeOf DgvDirconcerned.Rows(i).Cells(2).Value Is Date AndAlso DgvDirconcerned.Rows(i).Cells(2).Value.Date > Date.MinValue Then
                ' The value from DateToNumber is narrowed to Int64 before it is stored on the
                ' record.
                oBll.Data_MBP_4.FlagN1 = Convert.ToInt64(DateToNumber(DgvDirconcerned.Rows(i).Cells(2).Value))
            Else
                oBll.Data_MBP_4.FlagN1 = 0
            End If
            oBll.Data_MBP_4.PartyNam = DgvDirconcerned.Rows(i).Cells(3).Value
            oBll.Data_MBP_4.dirName = DgvDirconcerned.Rows(i).Cells(4).Value
            oBll.Data_MBP_4.Relcompany = DgvDirconcerned.Rows(i).Cells(5).Value
            ' Column 6, like columns 14 and 17, is read from the cell's Tag rather than its Value,
            ' mirroring LoadData4b, which puts TermCondition, ParticipirpateTransaction and Note
            ' into the Tag.
            oBll.Data_MBP_4.TermCondition = DgvDirconcerned.Rows(i).Cells(6).Tag
            oBll.Data_MBP_4.wethertran = DgvDirconcerned.Rows(i).Cells(7).Value
            ' Same blank-to-zero rule as the first date column, applied here to the meeting date
            ' in column 8.
            If TypeOf DgvDirconcerned.Rows(i).Cells(8).Value Is Date AndAlso DgvDirconcerned.Rows(i).Cells(8).Value.Date > Date.MinValue Then
                oBll.Data_MBP_4.Dateofmeeting = Convert.ToInt64(DateToNumber(DgvDirconcerned.Rows(i).Cells(8).Value))
            Else
                oBll.Data_MBP_4.Dateofmeeting = 0
            End If
            oBll.Data_MBP_4.Noofdirector = DgvDirconcerned.Rows(i).Cells(9).Value
            oBll.Data_MBP_4.dirviotfavior = DgvDirconcerned.Rows(i).Cells(10).Value
            oBll.Data_MBP_4.dirviotingaginest = DgvDirconcerned.Rows(i).Cells(11).Value
            oBll.Data_MBP_4.dirremaningnature = DgvDirconcerned.Rows(i).Cells(12).Value
            ' Columns 13 and 16 follow the same rule, so all four date columns read here are
            ' exactly the four that LoadData4b converts from stored numbers.
            If TypeOf DgvDirconcerned.Rows(i).Cells(13).Value Is Date AndAlso DgvDirconcerned.Rows(i).Cells(13).Value.Date > Date.MinValue Then
                oBll.Data_MBP_4.dateofNextmeeting = Convert.ToInt64(DateToNumber(DgvDirconcerned.Rows(i).Cells(13).Value))
            Else
                oBll.Data_MBP_4.dateofNextmeeting = 0
            End If
            oBll.Data_MBP_4.refernceterm = DgvDirconcerned.Rows(i).Cells(14).Tag
            oBll.Data_MBP_4.amountOfContract = DgvDirconcerned.Rows(i).Cells(15).Value
            If TypeOf DgvDirconcerned.Rows(i).Cells(16).Value Is Date AndAlso DgvDirconcerned.Rows(i).Cells(16).Value.Date > Date.MinValue Then
                oBll.Data_MBP_4.dateOfshare = Convert.ToInt64(DateToNumber(DgvDirconcerned.Rows(i).Cells(16).Value))
            Else
                oBll.Data_MBP_4.dateOfshare = 0
            End If
            oBll.Data_MBP_4.Remarks = DgvDirconcerned.Rows(i).Cells(17).Tag
            ' Every property set above is assigned on each pass, so no value from an earlier row
            ' carries into this save.
            oBll.AddFrom_MBP_4()
        Next
    End Sub

    ''' <summary>
    ''' Saves the second grid the same way, one AddFrom_MBP_42 call per row, through the separate
    ''' Data_MBP_42 record.
    ''' </summary>
    Private Sub UpdatedReasonMBP4ii() Handles BtnUpdate4ii.Click
        For i As Integer = 0 To DataGridMBP_4ii.RowCount - 1
            If DataGridMBP_4ii.Rows(i).IsNewRow Then Continue For
            oBll.Data_MBP_42.Id = DataGridMBP_4ii.Rows(i).Cells(0).Value
            oBll.Data_MBP_42.NameofCom = DataGridMBP_4ii.Rows(i).Cells(1).Value
            oBll.Data_MBP_42.NameDirector = DataGridMBP_4ii.Rows(i).Cells(2).Value
            oBll.Data_MBP_42.NatureConsern = DataGridMBP_4ii.Rows(i).Cells(3).Value
            oBll.Data_MBP_42.Shareholding = DataGridMBP_4ii.Rows(i).Cells(4).Value
            ' If the date test or conversion throws, the error is swallowed and dateofInterst
            ' keeps whatever it held before this row, either the previous row's value or its
            ' starting value, and the row is still saved.
            Try
                If TypeOf DataGridMBP_4ii.Rows(i).Cells(4).Value Is Date AndAlso DataGridMBP_4ii.Rows(i).Cells(4).Value.Date > Date.MinValue Then
                    oBll.Data_MBP_42.dateofInterst = Convert.ToInt64(DateToNumber(DataGridMBP_4ii.Rows(i).Cells(4).Value))
                Else
                    oBll.Data_MBP_42.dateofInterst = 0
                End If
            Catch ex As Exception

            End Try
            oBll.AddFrom_MBP_42()
        Next
    End Sub

    ''' <summary>
    ''' Clears the grid and rebuilds it from the tbl_RegisterMBP_42 table, one grid row per DataRow; when the
    ''' dataset or table is absent the grid is simply left empty.
    ''' </summary>
    Private Sub LoadData4ii() Handles BtnLoad4ii.Click
        DataGridMBP_4ii.Rows.Clear()
        ' r is the index of the row just added, which works because the grid starts empty after
        ' Clear and each Add appends at the end.
        Dim r = 0
        If dtw IsNot Nothing Then
            If dtw.Tables("tbl_RegisterMBP_42") IsNot Nothing Then
                For Each dr As DataRow In dtw.Tables("tbl_RegisterMBP_42").Rows
                    DataGridMBP_4ii.Rows.Add()
                    DataGridMBP_4ii.Rows(r).Cells(0).Value = dr("Id")
                    DataGridMBP_4ii.Rows(r).Cells(1).Value = NZ(dr("NameofCom"))
                    DataGridMBP_4ii.Rows(r).Cells(2).Value = NZ(dr("NameDirector"))
                    DataGridMBP_4ii.Rows(r).Cells(3).Value = NZ(dr("NatureConsern"))
                    ' Only a stored number above zero is treated as a date; it goes through
                    ' NumberToDate, while zero or a negative value shows an empty string.
                    If dr("dateofInterst") > 0 Then
                        Dim Newdate As Decimal = dr("dateofInterst")
                        DataGridMBP_4ii.Rows(r).Cells(4).Value = NumberToDate(Newdate).Date
                    Else
                        DataGridMBP_4ii.Rows(r).Cells(4).Value = ""
                    End If


                    r = r + 1
                Next
                DataGridMBP_4ii.Rows(DataGridMBP_4ii.Rows.Count - 1).Cells(1).Value = DataGridMBP_4ii.Rows.Count

            End If
        End If
    End Sub

    ''' <summary>
    ''' Rebuilds the contracts grid from the "MBP_4" table in row order, then always hands over to
    ''' LoadData4c.
    ''' </summary>
    Private Sub LoadData4b() Handles BtnLoad4b.Click
        DgvDirconcerned.Rows.Clear()
        Dim r = 0
        If dtw IsNot Nothing Then
            If dtw.Tables("tbl_RegisterMBP_4") IsNot Nothing Then
                For Each dr As DataRow In dtw.Tables("tbl_RegisterMBP_4").Rows
                    ' Because the grid was just cleared, the index returned by Add equals r on
                    ' every pass.
                    Dim indexR As Integer = DgvDirconcerned.Rows.Add()
                    DgvDirconcerned.Rows(r).Cells(0).Value = dr("Id")
                    ' The four stored date numbers FlagN1, DateMeeting, DateNextMeet and
                    ' DateshareHoldEx land in cells 2, 8, 13 and 16, the same cells that
                    ' UpdatedReason4b converts back to numbers.
                    If dr("FlagN1") > 0 Then
                        Dim Newdate As Decimal = dr("FlagN1")
                        DgvDirconcerned.Rows(r).Cells(2).Value = NumberToDate(Newdate).Date
                    Else
                        DgvDirconcerned.Rows(r).Cells(2).Value = ""
                    End If
                    DgvDirconcerned.Rows(r).Cells(3).Value = NZ(dr("Party_Name"))
                    DgvDirconcerned.Rows(r).Cells(4).Value = NZ(dr("dir_Name"))
                    DgvDirconcerned.Rows(r).Cells(5).Value = NZ(dr("RelCompany"))
                    ' TermCondition goes into the Tag, not the Value, so it is kept on the cell
                    ' for the save without being shown as the cell's value.
                    DgvDirconcerned.Rows(r).Cells(6).Tag = NZ(dr("Term_Condition"))
                    DgvDirconcerned.Rows(r).Cells(7).Value = NZ(dr("whethertran"))
                    If dr("Date_ofmeeting") > 0 Then
                        Dim Newdate As Decimal = dr("Date_ofmeeting")
                        DgvDirconcerned.Rows(r).Cells(8).Value = NumberToDate(Newdate).Date
                    Else
                        DgvDirconcerned.Rows(r).Cells(8).Value = ""
                    End If

                    DgvDirconcerned.Rows(r).Cells(9).Value = dr("No_ofdirector")
                    DgvDirconcerned.Rows(r).Cells(10).Value = NZ(dr("dir_viotfavior"))
                    DgvDirconcerned.Rows(r).Cells(11).Value = NZ(dr("dir_viotingaginest"))
                    DgvDirconcerned.Rows(r).Cells(12).Value = NZ(dr("dir_remaningnature"))
                    If dr("date_ofNextmeeting") > 0 Then
                        Dim Newdate As Decimal = dr("date_ofNextmeeting")
                        DgvDirconcerned.Rows(r).Cells(13).Value = NumberToDate(Newdate).Date
                    Else
                        DgvDirconcerned.Rows(r).Cells(13).Value = ""
                    End If

                    DgvDirconcerned.Rows(r).Cells(14).Tag = NZ(dr("refernce_term"))
                    DgvDirconcerned.Rows(r).Cells(15).Value = dr("amount_Of_Contract")
                    If dr("date_Of_share") > 0 Then
                        Dim Newdate As Decimal = dr("date_Of_share")
                        DgvDirconcerned.Rows(r).Cells(16).Value = NumberToDate(Newdate).Date
                    Else
                        DgvDirconcerned.Rows(r).Cells(16).Value = ""
                    End If
                    DgvDirconcerned.Rows(r).Cells(17).Tag = NZ(dr("Remarks"))
                    r = r + 1
                Next
                DgvDirconcerned.Rows(DgvDirconcerned.Rows.Count - 1).Cells(3).Value = DgvDirconcerned.Rows.Count
            End If
        End If
        ' Runs even when the dataset is Nothing or has no "MBP_4" table, since it sits outside
        ' both checks.
        LoadData4c()

    End Sub
End Class
