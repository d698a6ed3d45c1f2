Imports WebControlCS
Imports WebControl
Imports W23ACBLL
Imports Net.Sgoliver.NRtfTree.Core
Imports W23ACEntity
''' <summary>
''' Holds the data for one report run: the constructor loads company details into dt1 and the
''' period's records into ds, and ReplaceRptInFrm fills the template from those two DataSets.
''' </summary>
Public Class ClsInvest
    Dim ht As Hashtable
    ''' <summary>
    ''' Template folder under the application directory; ReplaceRptInFrm looks for
    ''' rtfpath\Templatefilename, and callers may change this public field before calling it.
    ''' </summary>
    Public rtfpath As String = Application.StartupPath & "\template"
    Dim spath As String
    Public outputpath As String
    Dim outdir As String
    ''' <summary>
    ''' Tree loaded from the copied template; tagged cells are written into it in place before
    ''' grouping.
    ''' </summary>
    Dim rt As Net.Sgoliver.NRtfTree.Core.RtfTree
    ''' <summary>
    ''' Records are read by position: each tag maps to a fixed column from 34 to 50, so a change in
    ''' the column order of the query result shifts every value.
    ''' </summary>
    Dim ds As DataSet 'data from MBP_3
    ''' <summary>
    ''' Only row 0 of its DataType_Details table is read, for the company name and address.
    ''' </summary>
    Dim dt1 As DataSet
    Private bll As W23ACBLL.MBP_3_BLL
    Dim clno As Integer
    Dim gid As String
    ''' <summary>
    ''' Set once in Rcode and passed to GetData_MBP_3 as the period bounds.
    ''' </summary>
    Private fromdt As Integer
    Private todt As Integer
    Dim dtp As DateTimePicker
    Dim dtp1 As DateTimePicker
    ''' <summary>
    ''' Rcode runs only here, so each instance holds one snapshot of the data; changing the pickers
    ''' later has no effect until a new instance is created.
    ''' </summary>
    Sub New(ByVal dtp As DateTimePicker, ByVal dtp1 As DateTimePicker)
        outdir = Application.StartupPath & "\output"
        gid = System.Guid.NewGuid.ToString
        ht = New Hashtable
        spath = ""
        outputpath = ""
        Me.dtp = dtp
        Me.dtp1 = dtp1
        ' If creating the folder fails, the error is ignored here.
        If Not System.IO.Directory.Exists(outdir) Then
            Try
                Dim dinfo As System.IO.DirectoryInfo = System.IO.Directory.CreateDirectory(outdir)
            Catch ex As Exception

            End Try
        End If
        ' Must come after dtp and dtp1 are assigned, because Rcode reads their Checked and Value.
        Rcode()
    End Sub
    Private Sub Rcode()
        ' Declared as Object, so GetDatatypeDetailByidNew is bound at run time.
        Dim xmlBll As Object = New XMLdata_BLL()
        dt1 = xmlBll.GetDatatypeDetailByidNew(GlobalVariables.CompanyId)
        xmlBll = Nothing

        bll = New W23ACBLL.MBP_3_BLL
        ' Real dates are used only when both pickers are checked; otherwise the fixed values 111
        ' and 222 are passed as the bounds.
        If dtp.Checked And dtp1.Checked Then
            fromdt = UtilHelper.DateToNumber(dtp.Value)
            todt = UtilHelper.DateToNumber(dtp1.Value)
        Else
            fromdt = 111
            todt = 222
        End If
        ds = bll.GetData_MBP_3(fromdt, todt, CInt(GlobalVariables.CompanyId))
        bll = Nothing
    End Sub
    ''' <summary>
    ''' Copies the template to a GUID-named file in outdir, loads and fills it, groups the cells,
    ''' and saves the result as FName. It returns outdir\FName in every case, including when the
    ''' template is missing.
    ''' </summary>
    Public Function ReplaceRptInFrm(ByVal Templatefilename As String, ByVal FName As String, ByVal place As String, ByVal dd As DateTimePicker, ByVal dirName As String, ByVal desg As String) As String
        If IO.File.Exists(rtfpath & "\" & Templatefilename) Then
            Try
                'Clear output dir for new file
                Dim newfilename As String = System.Guid.NewGuid.ToString & ".rtf"
                ' A fresh GUID name makes a clash with an existing file unlikely, so this delete
                ' rarely runs.
                If System.IO.File.Exists(outdir & "\" & newfilename) Then
                    Try
                        System.IO.File.Delete(outdir & "\" & newfilename)
                    Catch ex As Exception

                    End Try
                End If
                System.IO.File.Copy(rtfpath & "\" & Templatefilename, outdir & "\" & newfilename, True)

                If System.IO.File.Exists(outdir & "\" & newfilename) Then

                    ' The old report is removed first, so that a failed save does not leave a
                    ' stale file at the returned path.
                    If System.IO.File.Exists(outdir & "\" & FName) Then
                        Try
                            System.IO.File.Delete(outdir & "\" & FName)
                        Catch ex As Exception

                        End Try
                    End If
                    Try
                        Me.rt = New RtfTree
                        Dim i = Me.rt.LoadRtfFile(outdir & "\" & newfilename)
                    Catch ex As Exception
                    End Try
                    Try
                        System.IO.File.Delete(outdir & "\" & newfilename)
                    Catch ex As Exception
                    End Try


                    ' All three get the record count minus one. For example, 5 records write 4.
                    RtfHelper.SetColText("Cx", Me.rt, ds.Tables(Constants.DataType_Details).Rows.Count - 1) 'No of tagging in Templates
                    RtfHelper.SetColText("Cy", Me.rt, ds.Tables(Constants.DataType_Details).Rows.Count - 1) 'No of rows in data
                    RtfHelper.SetColText("CT", Me.rt, ds.Tables(Constants.DataType_Details).Rows.Count - 1) 'No of rows in data

                    ' Counts how many cells with each tag have been seen before. That count n is
                    ' the data row index, so the first cell tagged BB07 reads Rows(0), the second
                    ' reads Rows(1), and so on.
                    Dim rows As Hashtable = New Hashtable
                    Try
                        ' Year columns are expected as Cy3, Cy4, and so on, in document order.
                        ' Each match writes the current year and moves on to the next number, so a
                        ' Cy5 before a Cy4 is not matched.
                        Dim colno As Integer = 3
                        Dim no As Integer = 4
                        Dim crow As Integer = 7

                        ' Cells are visited in document order, and that order decides which data
                        ' row each tagged cell receives.
                        For Each r As RtfTreeNode In Me.rt.RootNode.SelectNodes("CELL")
                            Try
                                ' li(1) holds the tag node, li(2) and li(3) hold name texts that
                                ' are compared, and li(3) is the node that receives the value.
                                Dim li = RtfHelper.GetContentInCells(r)
                                ' Cells with an empty first entry or no tag node are skipped and
                                ' do not touch the counters.
                                If li(0).ToString = "" Or li(1) Is Nothing Then
                                    Continue For
                                End If
                                Dim n As Integer = 0
                                ' Increments the existing count, or starts it at 0 on the first
                                ' occurrence of the tag.
                                If rows(li(1).get_Text) IsNot Nothing Then 'adding for new tagging(a row can have some different tags)
                                    n = rows(li(1).get_Text)
                                    rows(li(1).get_Text) = n + 1
                                    n = rows(li(1).get_Text)
                                Else
                                    rows.Add(li(1).get_Text, 0)
                                    n = rows(li(1).get_Text)
                                End If
                                ' The first matching branch wins. The li(2) names are checked
                                ' first, then the li(1) tags, then the li(3) texts.
                                If li(2).get_Text = "Cy" & colno.ToString Then
                                    RtfHelper.SetValueToNode(li(3), GlobalVariables.CurrentYear) 'add new
                                    colno = colno + 1

                                ElseIf li(2).get_Text = "Lb_Company" Then
                                    RtfHelper.SetValueToNode(li(3), DataHelper.IfNull(dt1.Tables(DataType_Details).Rows(0).Item(Constants.Companies), ""))
                                ElseIf li(2).get_Text = "Br_code" Then
                                    RtfHelper.SetValueToNode(li(3), GlobalVariables.GetBranchCode())
                                ElseIf li(2).get_Text = "Lb_Address" Then
                                    ' Joins the three address lines and the Ssd_Birr value, with a
                                    ' single space between the address lines and two spaces before
                                    ' the last part, then upper-cases the result. Null parts
                                    ' become empty strings.
                                    RtfHelper.SetValueToNode(li(3), (DataHelper.IfNull(dt1.Tables(DataType_Details).Rows(0).Item(Constants.AddressLine1), "") & " " & DataHelper.IfNull(dt1.Tables(DataType_Details).Rows(0).Item(Constants.AddressLine2), "") & " " & DataHelper.IfNull(dt1.Tables(DataType_Details).Rows(0).Item(Constants.AddressLine3), "") & "  " & DataHelper.IfNull(dt1.Tables(DataType_Details).Rows(0).Item(Constants.Ssd_Birr), "")).ToString.ToUpper)
                                ElseIf li(2).get_Text = "sn" Then
                                    ' Writes n + 1, so the first occurrence of a row shows 1.
                                    RtfHelper.SetValueToNode(li(3), CStr(n + 1))

                                ElseIf li(1).get_Text = "BB01" Then

                                    ' A zero, empty or null value leaves the cell blank.
                                    If Val(DataHelper.IfNull(ds.Tables(Constants.DataType_Details).Rows(n)(34), "").ToString.Trim) <> 0 Then 'Outstandig accrued
                                        RtfHelper.SetValueToNode(li(3), UtilHelper.TruncateMinusSign(DataHelper.IfNull(ds.Tables(Constants.DataType_Details).Rows(n)(34), "")))
                                    Else
                                        RtfHelper.SetValueToNode(li(3), "")
                                    End If
                                ElseIf li(1).get_Text = "BB0102" Then
                                    If Val(DataHelper.IfNull(ds.Tables(Constants.DataType_Details).Rows(n)(34), "").ToString.Trim) <> 0 Then 'Outstandig accrued
                                        RtfHelper.SetValueToNode(li(3), UtilHelper.TruncateMinusSign(DataHelper.IfNull(ds.Tables(Constants.DataType_Details).Rows(n)(34), "")))
                                    Else
                                        RtfHelper.SetValueToNode(li(3), "")
                                    End If
                                ElseIf li(1).get_Text = "FiscalYear" Then
                                    ' CStr of a DBNull value throws, so a null in this column
                                    ' leaves the cell unchanged.
                                    RtfHelper.SetValueToNode(li(3), CStr(ds.Tables(Constants.DataType_Details).Rows(n)(35))) 'Fiscal year
                                ElseIf li(1).get_Text = "NB01" Then
                                    RtfHelper.SetValueToNode(li(3), CStr(ds.Tables(Constants.DataType_Details).Rows(n).Item(36))) 'Name
                                ElseIf li(1).get_Text = "NB02" Then
                                    RtfHelper.SetValueToNode(li(3), CStr(ds.Tables(Constants.DataType_Details).Rows(n).Item(37))) 'Address
                                ElseIf li(1).get_Text = "NB03" Then
                                    RtfHelper.SetValueToNode(li(3), CStr(ds.Tables(Constants.DataType_Details).Rows(n).Item(38))) 'City
                                ElseIf li(1).get_Text = "NB04" Then
                                    RtfHelper.SetValueToNode(li(3), CStr(ds.Tables(Constants.DataType_Details).Rows(n).Item(39))) 'Address
                                ElseIf li(1).get_Text = "NB05" Then
                                    RtfHelper.SetValueToNode(li(3), CStr(ds.Tables(Constants.DataType_Details).Rows(n).Item(40))) 'City
                                ElseIf li(1).get_Text = "BB07" Then
                                    RtfHelper.SetValueToNode(li(3), CStr(ds.Tables(Constants.DataType_Details).Rows(n).Item(41))) 'First Acquired
                                ElseIf li(1).get_Text = "BB08" Then
                                    RtfHelper.SetValueToNode(li(3), CStr(ds.Tables(Constants.DataType_Details).Rows(n).Item(42))) 'dividend received
                                ElseIf li(1).get_Text = "BB09" Then
                                    RtfHelper.SetValueToNode(li(3), CStr(ds.Tables(Constants.DataType_Details).Rows(n).Item(43))) 'Equity of profit incom
                                ElseIf li(1).get_Text = "BB10" Then
                                    RtfHelper.SetValueToNode(li(3), CStr(ds.Tables(Constants.DataType_Details).Rows(n).Item(44))) ' Currency
                                ElseIf li(1).get_Text = "BB13" Then
                                    RtfHelper.SetValueToNode(li(3), CStr(ds.Tables(Constants.DataType_Details).Rows(n).Item(45))) 'Capital Commiment
                                ElseIf li(1).get_Text = "BB14" Then
                                    ' Same rule as BB01, applied to column 46: zero gives a blank,
                                    ' and empty input gives a blank too.
                                    If Val(DataHelper.IfNull(ds.Tables(Constants.DataType_Details).Rows(n)(46), "").ToString.Trim) <> 0 Then 'Total Number
                                        RtfHelper.SetValueToNode(li(3), UtilHelper.TruncateMinusSign(DataHelper.IfNull(ds.Tables(Constants.DataType_Details).Rows(n)(46), "")))
                                    Else
                                        RtfHelper.SetValueToNode(li(3), "")
                                    End If
                                ElseIf li(1).get_Text = "BB15" Then

                                    RtfHelper.SetValueToNode(li(3), CStr(ds.Tables(Constants.DataType_Details).Rows(n).Item(47))) 'Percentage Owned by issuer
                                ElseIf li(1).get_Text = "BB16" Then
                                    RtfHelper.SetValueToNode(li(3), CStr(ds.Tables(Constants.DataType_Details).Rows(n).Item(48))) 'Ratio with units
                                ElseIf li(1).get_Text = "BB17" Then
                                    RtfHelper.SetValueToNode(li(3), CStr(ds.Tables(Constants.DataType_Details).Rows(n).Item(49))) 'Unit Price
                                ElseIf li(1).get_Text = "BB18" Then
                                    RtfHelper.SetValueToNode(li(3), CStr(ds.Tables(Constants.DataType_Details).Rows(n).Item(50))) 'face value
                                ElseIf li(3).get_Text = "Lb_BranchName" Then ' Branch name
                                    RtfHelper.SetValueToNode(li(3), place)
                                ElseIf li(3).get_Text = "Lb_submitiondate" Then ' submition date
                                    ' CStr of the date uses the current culture's format,
                                    ' including the time part.
                                    If dd.Checked = True Then
                                        RtfHelper.SetValueToNode(li(3), CStr(dd.Value.Date))
                                    Else
                                        RtfHelper.SetValueToNode(li(3), "")
                                    End If
                                ElseIf li(3).get_Text = "Lb_OutPutpath" Then ' output path
                                    RtfHelper.SetValueToNode(li(3), dirName)
                                ElseIf li(3).get_Text = "Lb_Designation" Then 'Designation
                                    RtfHelper.SetValueToNode(li(3), desg)
                                End If

                            Catch ex As Exception

                            End Try


                        Next
                        ' RTFTEMP, not rt, is what gets colored and saved, so any edit after
                        ' grouping must be made on RTFTEMP.
                        Dim RTFTEMP As RtfTree
                        'Group Rows CELL as per NODE
                        RtfHelper.GetGroupCellNode(RTFTEMP, Me.rt)

                        RtfHelper.AddColorbrush(RTFTEMP)

                        Try
                            Try
                                ' Only FName is written. The GUID-named copy was removed after loading.
                                RTFTEMP.SaveRtf(outdir & "\" & FName)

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
            ' Shown only when the template is missing. No file is written, but the path is still
            ' returned below.
            MessageBox.Show("Cannot find the Source file Template.rtf in the template folder. Please add the file in the location or contact the support team for assistance. ", GlobalVariables.AppTitle, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
        Return outdir & "\" & FName
    End Function

    ''' <summary>
    ''' Maps a size code to a font name, or passes the two Arial names through unchanged. For
    ''' example, "12PX" gives "Times New Roman", and any other input, such as "16PX", gives "".
    ''' </summary>
    Private Function Cleartext(ByVal str As String) As String
        Dim c As String = ""
        Select Case str
            Case "12PX"
                c = "Times New Roman"
            Case "10PX"
                c = "Wingdings"
            Case "14PX"
                c = "Book Antiqua"
            Case "Arial Unicode MS"
                c = "Arial Unicode MS"
            Case "Arial"
                c = "Arial"
        End Select
        Return c
    End Function

End Class
