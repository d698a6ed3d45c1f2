#Region "Imports"

Imports iTextSharp.text.pdf
Imports iTextSharp.text
Imports System.Security.Cryptography.X509Certificates

Imports Microsoft.Office.Interop.Owc11
Imports Brasatia.Web.WebUtil23AC
Imports WebControlCS.WebControl_Functions
Imports WebControlCS.UtilHelper
Imports WebControlCS
Imports W23ACBLL


#End Region

Partial Public Class Frm_genrateMGT7
    Inherits System.Windows.Forms.Form


#Region "Deceleration"

    ''' <summary>
    ''' Business object shared by every save routine; its data_Tbl_detailsStock and
    ''' data_Tbl_princpalBuss members act as one reusable staging record each, filled field by field
    ''' before every AddStock or AddBusiness call.
    ''' </summary>
    Private MyGeneralInfo_BLL As GeneralInfo_BLL
    ''' <summary>
    ''' Fiscal year stamped as Fyear on every stock and principal business row sent to the business
    ''' layer.
    ''' </summary>
    Private LastYear As Integer
    ''' <summary>
    ''' Last sheet row blanked by FillDtgStock; the clearing loop includes it.
    ''' </summary>
    Private Yearmaxl As Integer

    ''' <summary>
    ''' Source for FillDtgStock: three of its tables each feed one sheet. When it is Nothing, the
    ''' sheets are cleared and nothing is written.
    ''' </summary>
    Dim dDateFiscallYear As DataSet
    ''' <summary>
    ''' Ids of stock rows to delete; each element is read into an Integer loop variable, so every
    ''' element must convert to Integer.
    ''' </summary>
    Private ArrDelStock As ArrayList
    ''' <summary>
    ''' Ids of principal business rows to delete, read as Integers in the same way as ArrDelStock.
    ''' </summary>
    Dim ArrDelPrinBuss As ArrayList

#End Region


#Region "Private Functions"

    ''' <summary>
    ''' Runs on every change of ChkSaveAll, both checking and unchecking, and calls the six saves in
    ''' this fixed order; each of the stock and business saves is also wired to its own checkbox.
    ''' </summary>
    Private Sub SaveAllDetails() Handles ChkSaveAll.CheckedChanged
        SaveGeneralInfo()
        SaveCompanyDetails()
        SaveShareCapital()
        SaveStockBusi()
        SavePrincipalBuss()
        SaveOtherDetails()
    End Sub

#End Region


#Region "Stock"
    ''' <summary>
    ''' Runs on every ChkShowStock change. It makes three grids editable, blanks a fixed row range
    ''' on three sheets, then writes one sheet row per data row from the matching table.
    ''' </summary>
    Private Sub FillDtgStock() Handles ChkShowStock.CheckedChanged
        Me.DataGridView16.ReadOnly = False
        Me.DataGridView17.ReadOnly = False
        Me.DataGridView18.ReadOnly = False
        ' Separate start rows for the three sheets; each advances on its own, so tables of
        ' different lengths never shift one another.
        Dim indexN As Integer = A.j.re(162768)
        Dim indexN1 As Integer = A.j.re(162772)
        Dim indexN2 As Integer = A.j.re(162776)
        Dim indexClear As Integer = A.j.re(162780)

        ' Clearing comes before filling so rows left from an earlier, longer fill do not survive.
        ' The same inclusive row range is used on all three sheets, and each sheet is blanked in
        ' exactly the columns its fill loop writes: six on XSh_Caf and seven on the other two.
        For iRow As Integer = indexClear To Yearmaxl
            Me.XSh_Caf.ActiveSheet.Range(A.k.sj(410996) & iRow).Value = ""
            Me.XSh_Caf.ActiveSheet.Range(A.k.sj(410849) & iRow).Value = ""
            Me.XSh_Caf.ActiveSheet.Range(A.k.sj(410843) & iRow).Value = ""
            Me.XSh_Caf.ActiveSheet.Range(A.k.sj(410990) & iRow).Value = ""
            Me.XSh_Caf.ActiveSheet.Range(A.k.sj(244543) & iRow).Value = ""
            Me.XSh_Caf.ActiveSheet.Range(A.k.sj(410993) & iRow).Value = ""

            Me.Xsh_Caf_n1.ActiveSheet.Range(A.k.sj(410999) & iRow).Value = ""
            Me.Xsh_Caf_n1.ActiveSheet.Range(A.k.sj(410849) & iRow).Value = ""
            Me.Xsh_Caf_n1.ActiveSheet.Range(A.k.sj(410843) & iRow).Value = ""
            Me.Xsh_Caf_n1.ActiveSheet.Range(A.k.sj(410990) & iRow).Value = ""
            Me.Xsh_Caf_n1.ActiveSheet.Range(A.k.sj(244543) & iRow).Value = ""
            Me.Xsh_Caf_n1.ActiveSheet.Range(A.k.sj(410993) & iRow).Value = ""
            Me.Xsh_Caf_n1.ActiveSheet.Range(A.k.sj(410996) & iRow).Value = ""

            Me.XSh_Caf_n2.ActiveSheet.Range(A.k.sj(410999) & iRow).Value = ""
            Me.XSh_Caf_n2.ActiveSheet.Range(A.k.sj(410849) & iRow).Value = ""
            Me.XSh_Caf_n2.ActiveSheet.Range(A.k.sj(410843) & iRow).Value = ""
            Me.XSh_Caf_n2.ActiveSheet.Range(A.k.sj(410990) & iRow).Value = ""
            Me.XSh_Caf_n2.ActiveSheet.Range(A.k.sj(244543) & iRow).Value = ""
            Me.XSh_Caf_n2.ActiveSheet.Range(A.k.sj(410993) & iRow).Value = ""
            Me.XSh_Caf_n2.ActiveSheet.Range(A.k.sj(410996) & iRow).Value = ""
        Next iRow

        If Not dDateFiscallYear Is Nothing Then
            If Not dDateFiscallYear.Tables(A.k.sj(423531)) Is Nothing Then
                For Each Rw As DataRow In dDateFiscallYear.Tables(A.k.sj(423531)).Rows
                    ' The Try covers one data row. A failing cell skips the rest of that row's
                    ' cells but leaves the cells already written in place.
                    Try
                        Me.XSh_Caf.ActiveSheet.Range(A.k.sj(410849) & indexN).Value = A.ea.vxv(Rw.Item(A.k.sj(244634)), A.k.sj(244065))
                        ' The date cell is filled only when the numeric value passes the
                        ' threshold. The value goes through NumberToDate, the time part is dropped
                        ' with .Date, the result is formatted and a fixed prefix is added.
                        ' Anything else leaves the cell blank.
                        If A.ea.vxv(Rw.Item(A.k.sj(423564)), A.k.sj(244543)) > A.j.re(162788) Then
                            Dim vDecType As Decimal = CDec(A.ea.vxv(Rw.Item(A.k.sj(423564)), A.k.sj(244543)))

                            Me.XSh_Caf.ActiveSheet.Range(A.k.sj(410843) & indexN).Value = A.k.sj(3113) & CDate(NumberToDate(vDecType)).Date.ToString(A.k.sj(284774))
                        Else
                            Me.XSh_Caf.ActiveSheet.Range(A.k.sj(410843) & indexN).Value = ""
                        End If
                        Me.XSh_Caf.ActiveSheet.Range(A.k.sj(410990) & indexN).Value = A.ea.vxv(Rw.Item(A.k.sj(423599)), A.k.sj(220912))
                        Me.XSh_Caf.ActiveSheet.Range(A.k.sj(244543) & indexN).Value = A.ea.vxv(Rw.Item(A.k.sj(423626)), A.k.sj(220912))
                        Me.XSh_Caf.ActiveSheet.Range(A.k.sj(410993) & indexN).Value = A.ea.vxv(Rw.Item(A.k.sj(423655)), A.k.sj(244543))
                        Me.XSh_Caf.ActiveSheet.Range(A.k.sj(410996) & indexN).Value = A.ea.vxv(Rw.Item(A.k.sj(220813)), A.k.sj(220912))
                    Catch ex As Exception
                    End Try
                    ' Advancing outside the Try keeps one sheet row per data row even when a row
                    ' fails, so later rows never overwrite a half-written one.
                    indexN = indexN + A.j.re(162796)
                Next
            End If

            ' Second table, second sheet: two text columns come first and the converted date goes
            ' one column further right than on the first sheet.
            If Not dDateFiscallYear.Tables(A.k.sj(423680)) Is Nothing Then
                For Each Rw As DataRow In dDateFiscallYear.Tables(A.k.sj(423680)).Rows
                    Try
                        Me.Xsh_Caf_n1.ActiveSheet.Range(A.k.sj(410849) & indexN1).Value = A.ea.vxv(Rw.Item(A.k.sj(423705)), A.k.sj(244065))
                        Me.Xsh_Caf_n1.ActiveSheet.Range(A.k.sj(410843) & indexN1).Value = A.ea.vxv(Rw.Item(A.k.sj(423720)), A.k.sj(244065))
                        If A.ea.vxv(Rw.Item(A.k.sj(423737)), A.k.sj(244543)) > A.j.re(162800) Then
                            Dim vDecTypeN As Decimal = CDec(A.ea.vxv(Rw.Item(A.k.sj(423737)), A.k.sj(244543)))
                            Me.Xsh_Caf_n1.ActiveSheet.Range(A.k.sj(410990) & indexN1).Value = A.k.sj(3113) & CDate(NumberToDate(vDecTypeN)).Date.ToString(A.k.sj(284774))
                        Else
                            Me.Xsh_Caf_n1.ActiveSheet.Range(A.k.sj(410990) & indexN1).Value = ""
                        End If
                        Me.Xsh_Caf_n1.ActiveSheet.Range(A.k.sj(244543) & indexN1).Value = A.ea.vxv(Rw.Item(A.k.sj(423756)), A.k.sj(244065))
                        Me.Xsh_Caf_n1.ActiveSheet.Range(A.k.sj(410993) & indexN1).Value = A.ea.vxv(Rw.Item(A.k.sj(423775)), A.k.sj(244065))
                        Me.Xsh_Caf_n1.ActiveSheet.Range(A.k.sj(410996) & indexN1).Value = A.ea.vxv(Rw.Item(A.k.sj(423802)), A.k.sj(244065))
                        Me.Xsh_Caf_n1.ActiveSheet.Range(A.k.sj(410999) & indexN1).Value = A.ea.vxv(Rw.Item(A.k.sj(220813)), A.k.sj(220912))
                    Catch ex As Exception
                    End Try
                    indexN1 = indexN1 + A.j.re(162808)
                Next
            End If

            ' The third sheet uses the same column layout and date rule as the second, with its
            ' own table and start row.
            If Not dDateFiscallYear.Tables(A.k.sj(423831)) Is Nothing Then
                For Each Rw As DataRow In dDateFiscallYear.Tables(A.k.sj(423831)).Rows
                    Try
                        Me.XSh_Caf_n2.ActiveSheet.Range(A.k.sj(410849) & indexN2).Value = A.ea.vxv(Rw.Item(A.k.sj(423870)), A.k.sj(244065))
                        Me.XSh_Caf_n2.ActiveSheet.Range(A.k.sj(410843) & indexN2).Value = A.ea.vxv(Rw.Item(A.k.sj(423885)), A.k.sj(244065))

                        If A.ea.vxv(Rw.Item(A.k.sj(423916)), A.k.sj(244543)) > A.j.re(162812) Then
                            Dim vDecTypeN As Decimal = CDec(A.ea.vxv(Rw.Item(A.k.sj(423916)), A.k.sj(244543)))
                            Me.XSh_Caf_n2.ActiveSheet.Range(A.k.sj(410990) & indexN2).Value = A.k.sj(3113) & CDate(NumberToDate(vDecTypeN)).Date.ToString(A.k.sj(284774))
                        Else
                            Me.XSh_Caf_n2.ActiveSheet.Range(A.k.sj(410990) & indexN2).Value = ""
                        End If
                        Me.XSh_Caf_n2.ActiveSheet.Range(A.k.sj(244543) & indexN2).Value = A.ea.vxv(Rw.Item(A.k.sj(423935)), A.k.sj(244065))
                        Me.XSh_Caf_n2.ActiveSheet.Range(A.k.sj(410993) & indexN2).Value = A.ea.vxv(Rw.Item(A.k.sj(423950)), A.k.sj(244065))
                        Me.XSh_Caf_n2.ActiveSheet.Range(A.k.sj(410996) & indexN2).Value = A.ea.vxv(Rw.Item(A.k.sj(423983)), A.k.sj(244543))
                        Me.XSh_Caf_n2.ActiveSheet.Range(A.k.sj(410999) & indexN2).Value = A.ea.vxv(Rw.Item(A.k.sj(220813)), A.k.sj(220912))
                    Catch ex As Exception
                    End Try
                    indexN2 = indexN2 + A.j.re(162820)
                Next
            End If
        End If
    End Sub

    ''' <summary>
    ''' Runs on every ChkSaveStock change and from SaveAllDetails. Each grid row is copied into the
    ''' shared data_Tbl_detailsStock record and sent with AddStock. Queued deletions follow, sent
    ''' through the same AddStock call with DeleteRow set.
    ''' </summary>
    Private Sub SaveStockBusi() Handles ChkSaveStock.CheckedChanged
        Dim LstStock As Integer
        Dim i As Integer

        ' The loop bounds are evaluated once, so the row count is fixed for the whole loop.
        For i = A.j.re(162824) To Me.DataGridView3.Rows.Count - A.j.re(162828)
            ' Fyear, StockName, Code and Id are all reassigned on every row, so no value carries
            ' over from the previous grid row.
            MyGeneralInfo_BLL.data_Tbl_detailsStock.Fyear = LastYear
            MyGeneralInfo_BLL.data_Tbl_detailsStock.StockName = A.ea.vxv(Me.DataGridView3.Rows(i).Cells(A.j.re(162832)).Value, A.k.sj(244065))
            MyGeneralInfo_BLL.data_Tbl_detailsStock.Code = A.ea.vxv(Me.DataGridView3.Rows(i).Cells(A.j.re(162836)).Value, A.k.sj(244065))

            MyGeneralInfo_BLL.data_Tbl_detailsStock.Id = A.ea.vxv(Me.DataGridView3.Rows(i).Cells(A.j.re(162840)).Value, A.k.sj(220912))
            MyGeneralInfo_BLL.data_Tbl_detailsStock.DeleteRow = Nothing
            MyGeneralInfo_BLL.AddStock()
        Next i

        ' Deletions are sent after all grid rows. The staging record still holds StockName, Code
        ' and Fyear from the last grid row at that point, because only Id and DeleteRow change
        ' here.
        If Not ArrDelStock Is Nothing Then
            For Each LstStock In ArrDelStock
                MyGeneralInfo_BLL.data_Tbl_detailsStock.Id = LstStock
                MyGeneralInfo_BLL.data_Tbl_detailsStock.DeleteRow = A.j.re(162848)
                MyGeneralInfo_BLL.AddStock()
            Next
        End If


    End Sub



#End Region

#Region "Principal Buss"

    ''' <summary>
    ''' Same pattern as SaveStockBusi for DataGridView4: the code, description, turnover and Id
    ''' cells fill data_Tbl_princpalBuss, each row is sent with AddBusiness, then the queued Ids are
    ''' sent with DeleteRow set.
    ''' </summary>
    Private Sub SavePrincipalBuss() Handles ChkSavePrincipalBuss.CheckedChanged
        Dim LstPrinbuss As Integer
        Dim i As Integer

        For i = A.j.re(162852) To Me.DataGridView4.Rows.Count - A.j.re(162856)
            MyGeneralInfo_BLL.data_Tbl_princpalBuss.Fyear = LastYear
            MyGeneralInfo_BLL.data_Tbl_princpalBuss.MainActivityCode = A.ea.vxv(Me.DataGridView4.Rows(i).Cells(A.j.re(162860)).Value, A.k.sj(244065))
            MyGeneralInfo_BLL.data_Tbl_princpalBuss.DescpritionCode = A.ea.vxv(Me.DataGridView4.Rows(i).Cells(A.j.re(162864)).Value, A.k.sj(244065))
            ' TotalTurnover is the only field read with the second argument used elsewhere for the
            ' numeric date check; the other cells use the text-style argument.
            MyGeneralInfo_BLL.data_Tbl_princpalBuss.TotalTurnover = A.ea.vxv(Me.DataGridView4.Rows(i).Cells(A.j.re(162868)).Value, A.k.sj(244543))
            MyGeneralInfo_BLL.data_Tbl_princpalBuss.Id = A.ea.vxv(Me.DataGridView4.Rows(i).Cells(A.j.re(162872)).Value, A.k.sj(220912))
            MyGeneralInfo_BLL.data_Tbl_princpalBuss.DeleteRow = Nothing
            MyGeneralInfo_BLL.AddBusiness()
        Next i

        ' Here DeleteRow is set before Id, while the stock loop sets them the other way round.
        ' Both are assigned before each AddBusiness call, so the call sees the same record either
        ' way.
        For Each LstPrinbuss In ArrDelPrinBuss
            MyGeneralInfo_BLL.data_Tbl_princpalBuss.DeleteRow = A.j.re(162880)
            MyGeneralInfo_BLL.data_Tbl_princpalBuss.Id = LstPrinbuss
            MyGeneralInfo_BLL.AddBusiness()
        Next

    End Sub

#End Region
End Class
