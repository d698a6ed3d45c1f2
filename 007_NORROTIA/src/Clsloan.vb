Imports System.IO
Imports WebControlCS
Imports W23ACBLL
Imports Net.Sgoliver.NRtfTree.Core


''' <summary>
''' Produces a filled loan inspection report by copying a rich-text template into the report folder,
''' loading it as an NRtfTree tree and filling its table cells from two data sets. The constructor
''' takes the from and to date pickers, ensures the report folder exists and calls getdetails once,
''' which loads the company's customer details into ds1 and the yearly figures for the chosen range
''' into ds. ReplaceRptInFrm then reads those data sets, along with the place, date, name and
''' designation passed to it. Because the data is loaded only in the constructor, a changed date
''' range needs a new instance before ReplaceRptInFrm is called again.
''' </summary>
Public Class Clsloan
    Dim ht As Hashtable
    ''' <summary>
    ''' Folder holding the templates; ReplaceRptInFrm joins it to the template file name with "/",
    ''' which Windows accepts alongside the trailing backslash.
    ''' </summary>
    Public rtfpath As String = Application.StartupPath + "\Template\"
    Private tpath As String = ""
    Public outputpath As String
    ''' <summary>
    ''' Folder where the working copy and the finished report are written; the constructor creates
    ''' it when it is missing.
    ''' </summary>
    Private opath As String = Application.StartupPath + "\ReportFolder\"
    Private rtft As RtfTree
    Dim ds, ds1 As DataSet
    Dim br As Reg_MBP_BLL
    Dim inst As Integer
    Dim nk As String
    Dim fy, toy As Integer
    Dim dtp1, dtp2 As DateTimePicker
    Public Sub New(dtp As DateTimePicker, dtp1 As DateTimePicker)
        ' A new GUID string is stored for each instance, so no two instances share the same nk
        ' value.
        nk = System.Guid.NewGuid.ToString()
        ht = New Hashtable()
        tpath = ""
        outputpath = ""
        Me.dtp1 = dtp
        dtp2 = dtp1
        ' Any error while creating the folder is ignored, so construction goes on; a missing
        ' folder then makes the template copy in ReplaceRptInFrm fail.
        If Not Directory.Exists(opath) Then
            Try
                Dim dinfo = Directory.CreateDirectory(opath)
            Catch ex As Exception

            End Try
        End If
        ' Runs last, after both pickers are stored, because getdetails reads dtp1 and dtp2.
        getdetails()
    End Sub
    Private Sub getdetails()
        ' ds1 holds the customer details; ReplaceRptInFrm reads only row 0 of its
        ' cust_note_details table.
        ds1 = (New XMLdata_BLL).getvalue(compid)
        br = New Reg_MBP_BLL
        ' A range is used only when both pickers are ticked. If either is unticked, 0 and 0 are
        ' passed in its place.
        If dtp1.Checked And dtp2.Checked Then
            ' Dates are sent to the query as numbers; Fin_year_rcv_date is turned back into a date
            ' with UtilHelper.NumberToDate.
            fy = UtilHelper.DateToNumber(dtp1.Value)
            toy = UtilHelper.DateToNumber(dtp2.Value)
        Else
            fy = 0
            toy = 0
        End If
        ' ds.Tables(0) holds one row per year; ReplaceRptInFrm picks rows by position.
        ds = br.GetData_Form_MBP(fy, toy, compid)
        br = Nothing
    End Sub
    ''' <summary>
    ''' Returns the report folder path joined to FName in every case, including when the template is
    ''' missing or a step fails, so the caller must check that the file exists. Any existing file
    ''' named FName is deleted before the new report is saved.
    ''' </summary>
    Public Function ReplaceRptInFrm(Templatefilename As String, FName As String, place As String, dd As DateTimePicker, dirName As String, desg As String) As String
        If System.IO.File.Exists(rtfpath & "/" & Templatefilename) Then
            Try
                ' The template is copied to a file with a fresh GUID name, so each call works on
                ' its own copy and the template itself is never edited.
                Dim ss = System.Guid.NewGuid.ToString + ".rtf"
                If IO.File.Exists(opath & "/" & ss) Then
                    Try
                        IO.File.Delete(opath & "/" & ss)
                    Catch ex As Exception

                    End Try
                End If
                ' Overwrite is True, so the copy succeeds even if a file with that name is still
                ' there.
                System.IO.File.Copy(rtfpath & "/" & Templatefilename, opath & "/" & ss, True)
                If IO.File.Exists(opath & "/" & ss) Then
                    If IO.File.Exists(opath & "/" & FName) Then
                        Try
                            IO.File.Delete(opath & "/" & FName)
                        Catch ex As Exception

                        End Try
                    End If
                    Try
                        rtft = New RtfTree
                        ' The tree is loaded from the copy, not from the template.
                        Dim x = rtft.LoadRtfFile(opath & "/" & ss)
                    Catch ex As Exception
                        Throw
                    Finally
                        Try
                            IO.File.Delete(opath & "/" & ss)
                        Catch ex2 As Exception
                        End Try
                    End Try

                    ' Year headings are taken from the end of ds.Tables(0): with three rows,
                    ' Fin_year_1 gets row 2, Fin_year_2 gets row 1 and Fin_year20 gets row 0.
                    assignbookmarkvalue_part1("Fin_year_1", rtft, ds.Tables(0).Rows.Count() - 1)
                    assignbookmarkvalue_part1("Fin_year_2", rtft, ds.Tables(0).Rows.Count() - 2)
                    assignbookmarkvalue_part1("Fin_year20", rtft, ds.Tables(0).Rows.Count() - 3)
                    ' Counts sightings of each label key; a key seen for the first time stores 1,
                    ' and a key equal to one already seen is raised by one.
                    Dim ht As New Hashtable
                    Try
                        ' The next LIST label expected. A row labelled LIST2 takes listitemtext
                        ' and moves mm to 3, so a LIST4 that comes before LIST3 is not filled.
                        Dim mm As Integer = 2
                        Dim dasshedNode As RtfTreeNode
                        ' Visits every table row node in the tree; unload splits each row into
                        ' entries, with the label in entry 0 and the cell to fill in entry 4.
                        For Each dasshedNode In rtft.RootNode.SelectNodes("row")
                            Try
                                Dim collection = unload(dasshedNode)
                                ' Rows whose entry 2 text is empty, or that have no label, are
                                ' skipped. Or evaluates both sides, so if entry 2 is Nothing the
                                ' row throws and the catch below skips it.
                                If collection(2).ToString() = "" Or collection(0) Is Nothing Then
                                    Continue For
                                End If
                                Dim val As Integer = 0
                                ' val is the count before this row, so a label seen for the first
                                ' time reads ds.Tables(0).Rows(0), and a second equal label reads
                                ' Rows(1).
                                If ht(collection(0)) IsNot Nothing Then
                                    val = CInt(ht(collection(0)))
                                    ht(collection(0)) = val + 1
                                Else
                                    ht.Add(collection(0), 1)
                                End If
                                If collection(0).InnerText = "LIST" & mm.ToString() Then
                                    setnodetext(CType(collection(4), RtfTreeNode), listitemtext)
                                    mm = mm + 1
                                ElseIf collection(0).InnerText = "Desig_auth_office" Then
                                    setnodetext(CType(collection(4), RtfTreeNode), CStr(checknull(ds1.Tables("cust_note_details").Rows(0)("designation"))))
                                ElseIf collection(0).InnerText = "fun_com_addr" Then
                                    setnodetext(CType(collection(4), RtfTreeNode), companyaddress())
                                ElseIf collection(0).InnerText = "Reference_No" Then
                                    ' Builds cust_no/year/customer_type-cust_code and upper-cases
                                    ' the whole string; for example "ab", "2", "x" and "c1" give
                                    ' "AB/2/X-C1".
                                    setnodetext(CType(collection(4), RtfTreeNode), (checknull(ds1.Tables("cust_note_details").Rows(0)("cust_no")) & "/" & checknull(ds1.Tables("cust_note_details").Rows(0)("year")) & "/" & checknull(ds1.Tables("cust_note_details").Rows(0)("customer_type")) & "-" & checknull(ds1.Tables("cust_note_details").Rows(0)("cust_code"))).ToString().ToUpper())
                                ElseIf collection(0).InnerText = "Application_No1" Then
                                    ' Writes val plus one, so a first sighting prints 1.
                                    setnodetext(CType(collection(4), RtfTreeNode), CStr(val + 1))
                                ElseIf collection(0).InnerText = "Fin_year_rcv_Nocr" Then
                                    setnodetext(CType(collection(4), RtfTreeNode), CStr(ds.Tables(0).Rows(val)("Fin_year_rcv_Nocr")))
                                ElseIf collection(0).InnerText = "Fin_year_rcv_date" Then
                                    Dim s = CStr(checknull(ds.Tables(0).Rows(val)("Fin_year_rcv_date")))
                                    setnodetext(CType(collection(4), RtfTreeNode), CStr(UtilHelper.NumberToDate(s)))
                                ElseIf collection(0).InnerText = "date_of_registraion_insp" Then
                                    setnodetext(CType(collection(4), RtfTreeNode), CStr(ds.Tables(0).Rows(val)("date_of_registraion_insp")))
                                ElseIf collection(0).InnerText = "Docu_regist_number_insp" Then
                                    setnodetext(CType(collection(4), RtfTreeNode), CStr(ds.Tables(0).Rows(val)("Docu_regist_number_insp")))
                                ElseIf collection(0).InnerText = "Comm_Aux_finan_insp" Then
                                    setnodetext(CType(collection(4), RtfTreeNode), CStr(ds.Tables(0).Rows(val)("Comm_Aux_finan_insp")))
                                ElseIf collection(0).InnerText = "Fi_date_Aux_finan_insp" Then
                                    setnodetext(CType(collection(4), RtfTreeNode), CStr(ds.Tables(0).Rows(val)("Fi_date_Aux_finan_insp")))
                                ElseIf collection(0).InnerText = "Submi_Comm_Aux" Then
                                    setnodetext(CType(collection(4), RtfTreeNode), CStr(ds.Tables(0).Rows(val)("Submi_Comm_Aux")))
                                ElseIf collection(0).InnerText = "Subsi_Comm_AA_Insp" Then
                                    setnodetext(CType(collection(4), RtfTreeNode), CStr(ds.Tables(0).Rows(val)("Subsi_Comm_AA_Insp")))
                                ElseIf collection(0).InnerText = "site_dfcharge" Then
                                    ' A zero amount leaves the cell empty; for example "0.00"
                                    ' gives an empty cell, while any other amount is passed
                                    ' through UtilHelper.truncateMoney. The same rule is used for
                                    ' amo_tot_ofcredit, amo_financial_payable and
                                    ' total_committed_facilities.
                                    If Conversion.Val(checknull(ds.Tables(0).Rows(val)("site_dfcharge")).ToString().Trim()) <> 0.00 Then
                                        setnodetext(CType(collection(4), RtfTreeNode), CStr(UtilHelper.truncateMoney(checknull(ds.Tables(0).Rows(val)("site_dfcharge")))))
                                    Else
                                        setnodetext(CType(collection(4), RtfTreeNode), "")
                                    End If
                                ElseIf collection(0).InnerText = "amo_tot_ofcredit" Then
                                    If Conversion.Val(checknull(ds.Tables(0).Rows(val)("amo_tot_ofcredit")).ToString().Trim()) <> 0.00 Then
                                        setnodetext(CType(collection(4), RtfTreeNode), CStr(UtilHelper.truncateMoney(checknull(ds.Tables(0).Rows(val)("amo_tot_ofcredit")))))
                                    Else
                                        setnodetext(CType(collection(4), RtfTreeNode), "")
                                    End If
                                ElseIf collection(0).InnerText = "amo_int_payable" Then
                                    setnodetext(CType(collection(4), RtfTreeNode), CStr(ds.Tables(0).Rows(val)("amo_int_payable")))
                                ElseIf collection(0).InnerText = "amo_financial_payable" Then
                                    If Conversion.Val(checknull(ds.Tables(0).Rows(val)("amo_financial_payable")).ToString().Trim()) <> 0.00 Then
                                        setnodetext(CType(collection(4), RtfTreeNode), CStr(UtilHelper.truncateMoney(checknull(ds.Tables(0).Rows(val)("amo_financial_payable")))))
                                    Else
                                        setnodetext(CType(collection(4), RtfTreeNode), "")
                                    End If
                                ElseIf collection(0).InnerText = "fi_syp_charge" Then
                                    setnodetext(CType(collection(4), RtfTreeNode), CStr(ds.Tables(0).Rows(val)("fi_syp_charge")))
                                ElseIf collection(0).InnerText = "lon_loan_cons" Then
                                    setnodetext(CType(collection(4), RtfTreeNode), CStr(ds.Tables(0).Rows(val)("lon_loan_cons")))
                                ElseIf collection(0).InnerText = "summof_rec_credit" Then
                                    setnodetext(CType(collection(4), RtfTreeNode), CStr(ds.Tables(0).Rows(val)("summof_rec_credit")))
                                ElseIf collection(0).InnerText = "credit_risk_management" Then
                                    setnodetext(CType(collection(4), RtfTreeNode), CStr(ds.Tables(0).Rows(val)("credit_risk_management")))
                                ElseIf collection(0).InnerText = "rep_det_lea_sun" Then
                                    setnodetext(CType(collection(4), RtfTreeNode), CStr(ds.Tables(0).Rows(val)("rep_det_lea_sun")))
                                ElseIf collection(0).InnerText = "total_committed_facilities" Then
                                    If Conversion.Val(checknull(ds.Tables(0).Rows(val)("total_committed_facilities")).ToString().Trim()) <> 0.00 Then
                                        setnodetext(CType(collection(4), RtfTreeNode), CStr(UtilHelper.truncateMoney(checknull(ds.Tables(0).Rows(val)("total_committed_facilities")))))
                                    Else
                                        setnodetext(CType(collection(4), RtfTreeNode), "")
                                    End If
                                ElseIf collection(0).InnerText = "lea_agr_dow_par" Then
                                    setnodetext(CType(collection(4), RtfTreeNode), CStr(ds.Tables(0).Rows(val)("lea_agr_dow_par")))
                                ElseIf collection(0).InnerText = "repo" Then
                                    setnodetext(CType(collection(4), RtfTreeNode), CStr(ds.Tables(0).Rows(val)("repo")))
                                ElseIf collection(0).InnerText = "other_report" Then
                                    setnodetext(CType(collection(4), RtfTreeNode), CStr(ds.Tables(0).Rows(val)("other_report")))
                                ElseIf collection(0).InnerText = "place" Then
                                    setnodetext(CType(collection(4), RtfTreeNode), place)
                                ElseIf collection(0).InnerText = "date" Then
                                    ' .Date sets the time to midnight, so CStr gives only the date
                                    ' part.
                                    setnodetext(CType(collection(4), RtfTreeNode), CStr(dd.Value.Date))
                                ElseIf collection(0).InnerText = "dirName" Then
                                    setnodetext(CType(collection(4), RtfTreeNode), dirName)
                                ElseIf collection(0).InnerText = "desg" Then
                                    setnodetext(CType(collection(4), RtfTreeNode), desg)
                                End If
                            Catch ex As Exception

                            End Try
                        Next
                        ' SaveRtf is called on newrtf, not on rtft, so the filled cells reach the
                        ' output only through what unloadheader and unloadtree do with newrtf.
                        Dim newrtf As RtfTree = Nothing
                        unloadheader(newrtf, rtft)
                        unloadtree(newrtf)
                        Try
                            Try
                                ' The finished report is written under FName in the report folder;
                                ' the GUID working copy is left beside it.
                                newrtf.SaveRtf(opath & "/" & FName)
                            Catch ex As Exception

                            End Try
                        Catch ex As Exception

                        End Try
                    Catch ex As Exception

                    End Try
                End If
            Catch ex As Exception

            End Try
        Else
            ' Only the missing-template case tells the user anything; the output path is still
            ' returned afterwards.
            MessageBox.Show("File not found", msgtitle, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
        Return opath & "/" & FName
    End Function
    ''' <summary>
    ''' Maps a bookmark name to its field name; for example "Fin_year20" gives "Fin_year", and any
    ''' name not listed gives an empty string.
    ''' </summary>
    Private Function getbookmarkname(bookmarkname As String) As String
        Dim item As String = ""
        Select Case (bookmarkname)
            Case "Fin_year_1"
                item = "Fin_year1"
            Case "Fin_year_2"
                item = "Fin_year2"
            Case "Fin_year20"
                item = "Fin_year"
            Case "Fin_year_3"
                item = "Fin_year3"
            Case "Fin_year_4"
                item = "Fin_year4"
        End Select
        Return item
    End Function
End Class
