Imports System.IO
Imports itextsharp.text
Imports itextsharp.text.pdf

Public Class Clschar

    ''' <summary>
    ''' Parsed tree of the working copy of the template. ReplaceRptInFrm loads it, writes values
    ''' into its cells, then copies it before saving.
    ''' </summary>
    Dim FRich As Net.Sgoliver.NRtfTree.Core.RtfTree

    ''' <summary>
    ''' Company details for the current language, filled in by SetParams. The fill reads only row 0
    ''' of table cst_tab_XML for name, address, city and country.
    ''' </summary>
    Dim dtXML As DataSet

    ''' <summary>
    ''' Report rows for the chosen date range, filled in by SetParams. Each repeated template row is
    ''' matched to a row of table cst_tab_CHG7 by how many times its first-cell value has been seen.
    ''' </summary>
    Dim dtCHG7 As DataSet

    ''' <summary>
    ''' Created and released inside SetParams only. The data set it returns outlives it.
    ''' </summary>
    Dim objCHG7 As W23ACBLL.CHG_7_BLL

    Dim cYear As Int32

    Dim randomfoldername As String = Guid.NewGuid().ToString

    Dim foldername As String = ""

    ''' <summary>
    ''' Date bounds as integers from DateToNumber, or fixed wide bounds when filtering is off. They
    ''' are passed straight to GetData_CHG7.
    ''' </summary>
    Dim fromdate As Integer
    Dim todate As Integer
    ''' <summary>
    ''' Kept from the constructor only so SetParams can read their Checked state and values.
    ''' </summary>
    Dim dtp As DateTimePicker
    Dim dtp1 As DateTimePicker

    Private valuesTable As New Hashtable

    ''' <summary>
    ''' Sets up the output folder and then loads all data at once, so the pickers' Checked state and
    ''' values at construction time fix the date range for this instance. Changing the pickers later
    ''' has no effect until a new instance is made. A failure to create the folder is ignored here.
    ''' </summary>
    Sub New(ByVal dtp As DateTimePicker, ByVal dtp1 As DateTimePicker)

        Me.dtp = dtp
        Me.dtp1 = dtp1

        If System.IO.Directory.Exists(generatedpath) = False Then
            Try
                Dim i As IO.DirectoryInfo
                i = IO.Directory.CreateDirectory(generatedpath)
            Catch ep As Exception
                Exit Try

            End Try

        End If
        SetParams()
    End Sub

    ''' <summary>
    ''' Loads company details first and then the date-filtered report rows. It must run before
    ''' ReplaceRptInFrm, which reads dtXML and dtCHG7 without checking them.
    ''' </summary>
    Private Sub SetParams()
        Dim objXML As Object = New W23ACBLL.XMLdata_BLL
        dtXML = objXML.getXMLdata(gv_LanguageID)
        objXML = Nothing

        objCHG7 = New W23ACBLL.CHG_7_BLL


        ' Both pickers must be checked for filtering to apply. If only one is checked, for example
        ' an unchecked start with a checked end, the fixed bounds 19000101 to 21000101 are used
        ' and every row in that span is fetched.
        If dtp.Checked And dtp1.Checked Then
            fromdate = Convert.ToInt32(WebControlCS.UtilHelper.DateToNumber(dtp.Value))
            todate = Convert.ToInt32(WebControlCS.UtilHelper.DateToNumber(dtp1.Value))
        Else
            fromdate = 19000101
            todate = 21000101
        End If

        dtCHG7 = objCHG7.GetData_CHG7(fromdate, todate, gv_LanguageID)
        objCHG7 = Nothing
    End Sub

    ''' <summary>
    ''' Copies the template to a uniquely named working file and fills every tagged table cell. It
    ''' then drops content after the last table and saves the result as FName in the generated
    ''' folder. The returned path is built the same way on every path through the method except a
    ''' failed load or save, which is reported and returns an empty string, so the file it names may
    ''' not exist.
    ''' </summary>
    Public Function ReplaceRptInFrm(ByVal Templatefilename As String, ByVal FName As String, ByVal place As String, ByVal dd As DateTimePicker, ByVal dirName As String, ByVal desg As String) As String


        If System.IO.File.Exists(rtfpath & "\" & Templatefilename) = True Then
            Try
                ' A fresh GUID name keeps each run's working copy apart from earlier runs and from
                ' the output file FName.
                Dim g_rtffile_al1 As String = Guid.NewGuid().ToString & ".rtf"
                If System.IO.File.Exists(generatedpath & "\" & g_rtffile_al1) = True Then
                    Try
                        System.IO.File.Delete(generatedpath & "\" & g_rtffile_al1)
                    Catch ex As Exception
                    End Try
                End If

                ' Overwrite is true, so a file already at the destination is replaced rather than
                ' causing an error.
                System.IO.File.Copy(rtfpath & "\" & Templatefilename, generatedpath & "\" & g_rtffile_al1, True)

                If System.IO.File.Exists(generatedpath & "\" & g_rtffile_al1) = True Then
                    ' Removes any earlier output with the same name before filling. A failed
                    ' delete is ignored.
                    If System.IO.File.Exists(generatedpath & "\" & FName) = True Then
                        Try
                            System.IO.File.Delete(generatedpath & "\" & FName)
                        Catch ex As Exception
                        End Try
                    End If

                    ' A load failure is reported and the method returns an empty string without
                    ' filling or saving anything.
                    Try
                        FRich = New Net.Sgoliver.NRtfTree.Core.RtfTree
                        FRich.LoadRtfFile(generatedpath & "\" & g_rtffile_al1)
                    Catch ex As Exception
                        MessageBox.Show(ex.Message, gv_ApplicationName, MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Return ""
                    Finally
                        Try
                            System.IO.File.Delete(generatedpath & "\" & g_rtffile_al1)
                        Catch ex As Exception
                        End Try
                    End Try

                    ' Each of the three marked rows is passed the data row count minus one, for
                    ' example 4 when there are 5 data rows. The fill loop below takes data row
                    ' indexes from how often each first-cell value occurs, so the rows present
                    ' after this step decide which data rows are read.
                    NRtfTreeUtil.DeleteRow("TSirno", FRich, dtCHG7.Tables(cst_tab_CHG7).Rows.Count - 1)
                    NRtfTreeUtil.DeleteRow("NbrRows", FRich, dtCHG7.Tables(cst_tab_CHG7).Rows.Count - 1)
                    NRtfTreeUtil.DeleteRow("RowFooter1", FRich, dtCHG7.Tables(cst_tab_CHG7).Rows.Count - 1)

                    Dim start_row_index_cur As Integer

                    ' Maps a row's first-cell value to the last data row index handed out for that
                    ' value.
                    Dim dic_start_row_index As New Hashtable

                    Dim iii As Integer
                    Try
                        ' Counts company-name rows. The first match fills the tag ending in 1, the
                        ' next the tag ending in 2, and so on.
                        iii = 1

                        ' Visits every table row in document order. Because of this, the Nth row
                        ' sharing a first-cell value reads the Nth data row counted from the start
                        ' value.
                        For Each nd As Net.Sgoliver.NRtfTree.Core.RtfTreeNode In FRich.RootNode.SelectNodes("tr")  ' All rows

                            Try
                                ' Cells are read by position. Cell 0 groups rows, cell 1 holds the
                                ' tag naming the field, and cell 2 receives the value.
                                Dim ndcells As ArrayList = NRtfTreeUtil.GetAllCellsInRow(nd)
                                If ndcells(1).ToString() <> "" And Not ndcells(1) Is Nothing Then
                                    ' On the first sighting of a key, the counter stores
                                    ' cst_fld_start_at_row_number_zero. Each later sighting stores
                                    ' the previous value plus one. With start value s, the third
                                    ' row keyed A reads data row s plus 2. Any tagged row advances
                                    ' the counter, not only data rows.
                                    start_row_index_cur = 0
                                    If dic_start_row_index(ndcells(0)) IsNot Nothing Then
                                        start_row_index_cur = dic_start_row_index(ndcells(0))
                                        dic_start_row_index(ndcells(0)) = start_row_index_cur + 1
                                        start_row_index_cur = dic_start_row_index(ndcells(0))
                                    Else
                                        dic_start_row_index.Add(ndcells(0), cst_fld_start_at_row_number_zero)
                                        start_row_index_cur = dic_start_row_index(ndcells(0))
                                    End If
                                    ' Company-name tags are numbered, and only the tag equal to
                                    ' the current count is filled. Company-name rows must
                                    ' therefore appear in order 1, 2, 3 for all of them to be
                                    ' filled.
                                    If ndcells(1).ToString() = (cst_fld_Companynametoaddress & iii.ToString()) Then
                                        NRtfTreeUtil.InsertText(ndcells(2), gv_Session_CompanyName_In_CurrentLanguage)

                                        iii = iii + 1

                                    ElseIf ndcells(1).ToString() = (cst_fld_Placetoaddress & "1") Then

                                        NRtfTreeUtil.InsertText(ndcells(2), CStr(ConvertUTL(dtXML.Tables(cst_tab_XML).Rows(0).Item("Address2"))))

                                    ElseIf ndcells(1).ToString() = (cst_fld_Hijrahyear & "1") Then

                                        NRtfTreeUtil.InsertText(ndcells(2), GetHijrahYear())

                                    ElseIf ndcells(1).ToString() = (cst_fld_submittedto & "1") Then

                                        ' Joins company name, first address line, city and country
                                        ' with line breaks, then upper-cases the whole block.
                                        NRtfTreeUtil.InsertText(ndcells(2), (ConvertUTL(dtXML.Tables(cst_tab_XML).Rows(0).Item("Companyname")) & vbCrLf & ConvertUTL(dtXML.Tables(cst_tab_XML).Rows(0).Item("Address1")) & vbCrLf & ConvertUTL(dtXML.Tables(cst_tab_XML).Rows(0).Item("City")) & vbCrLf & ConvertUTL(dtXML.Tables(cst_tab_XML).Rows(0).Item("Country"))).ToString().ToUpper())

                                    ElseIf ndcells(1).ToString() = (cst_fld_SerialNumber & "1") Then

                                        ' The printed serial is one-based, so a counter of 0
                                        ' prints 1.
                                        NRtfTreeUtil.InsertText(ndcells(2), CStr(start_row_index_cur + 1))

                                    ElseIf ndcells(1).ToString() = (cst_fld_Accountnumber & "1") Then

                                        ' From here on, fields read the data row chosen by the
                                        ' counter. An index past the last row throws, and the
                                        ' per-row Catch leaves that cell unfilled while the loop
                                        ' continues.
                                        NRtfTreeUtil.InsertText(ndcells(2), dtCHG7.Tables(cst_tab_CHG7).Rows(start_row_index_cur).Item(cst_fld_Accountnumber))

                                    ElseIf ndcells(1).ToString() = (cst_fld_BasicPay & "1") Then

                                        ' Money fields print blank for zero and format any other
                                        ' value with SetNumberFormat. For example, 0 gives an
                                        ' empty cell and 1500 gives the formatted 1500. An empty
                                        ' value counts as zero.
                                        If Val(ConvertUTL(dtCHG7.Tables(cst_tab_CHG7).Rows(start_row_index_cur).Item(cst_fld_BasicPay)).ToString().Trim()) <> 0 Then
                                            NRtfTreeUtil.InsertText(ndcells(2), WebControlCS.UtilHelper.SetNumberFormat(ConvertUTL(dtCHG7.Tables(cst_tab_CHG7).Rows(start_row_index_cur).Item(cst_fld_BasicPay))))
                                        Else
                                            NRtfTreeUtil.InsertText(ndcells(2), "")
                                        End If

                                    ElseIf ndcells(1).ToString() = (cst_fld_HousingAllowance & "1") Then

                                        If Val(ConvertUTL(dtCHG7.Tables(cst_tab_CHG7).Rows(start_row_index_cur).Item(cst_fld_HousingAllowance)).ToString().Trim()) <> 0 Then
                                            NRtfTreeUtil.InsertText(ndcells(2), WebControlCS.UtilHelper.SetNumberFormat(ConvertUTL(dtCHG7.Tables(cst_tab_CHG7).Rows(start_row_index_cur).Item(cst_fld_HousingAllowance))))
                                        Else
                                            NRtfTreeUtil.InsertText(ndcells(2), "")
                                        End If

                                    ElseIf ndcells(1).ToString() = (cst_fld_SalutationFullName & "1") Then

                                        NRtfTreeUtil.InsertText(ndcells(2), dtCHG7.Tables(cst_tab_CHG7).Rows(start_row_index_cur).Item(cst_fld_SalutationFullName))

                                    ElseIf ndcells(1).ToString() = (cst_fld_NationalId & "1") Then

                                        NRtfTreeUtil.InsertText(ndcells(2), dtCHG7.Tables(cst_tab_CHG7).Rows(start_row_index_cur).Item(cst_fld_NationalId))

                                    ElseIf ndcells(1).ToString() = (cst_fld_PermanentResidentId & "1") Then

                                        NRtfTreeUtil.InsertText(ndcells(2), dtCHG7.Tables(cst_tab_CHG7).Rows(start_row_index_cur).Item(cst_fld_PermanentResidentId))

                                    ElseIf ndcells(1).ToString() = (cst_fld_Firstname & "1") Then

                                        NRtfTreeUtil.InsertText(ndcells(2), dtCHG7.Tables(cst_tab_CHG7).Rows(start_row_index_cur).Item(cst_fld_Firstname))

                                    ElseIf ndcells(1).ToString() = (cst_fld_Fathername & "1") Then

                                        NRtfTreeUtil.InsertText(ndcells(2), dtCHG7.Tables(cst_tab_CHG7).Rows(start_row_index_cur).Item(cst_fld_Fathername))

                                    ElseIf ndcells(1).ToString() = (cst_fld_Grandfathername & "1") Then

                                        NRtfTreeUtil.InsertText(ndcells(2), dtCHG7.Tables(cst_tab_CHG7).Rows(start_row_index_cur).Item(cst_fld_Grandfathername))

                                    ElseIf ndcells(1).ToString() = (cst_fld_Fullname & "1") Then

                                        ' Only the full name is trimmed. The other text fields are
                                        ' inserted exactly as stored.
                                        NRtfTreeUtil.InsertText(ndcells(2), dtCHG7.Tables(cst_tab_CHG7).Rows(start_row_index_cur).Item(cst_fld_Fullname).ToString().Trim())

                                    ElseIf ndcells(1).ToString() = (cst_fld_Transportationallowance & "1") Then

                                        If Val(ConvertUTL(dtCHG7.Tables(cst_tab_CHG7).Rows(start_row_index_cur).Item(cst_fld_Transportationallowance)).ToString().Trim()) <> 0 Then
                                            NRtfTreeUtil.InsertText(ndcells(2), WebControlCS.UtilHelper.SetNumberFormat(ConvertUTL(dtCHG7.Tables(cst_tab_CHG7).Rows(start_row_index_cur).Item(cst_fld_Transportationallowance))))
                                        Else
                                            NRtfTreeUtil.InsertText(ndcells(2), "")
                                        End If

                                    ElseIf ndcells(1).ToString() = (cst_fld_OtherAllowances & "1") Then

                                        If Val(ConvertUTL(dtCHG7.Tables(cst_tab_CHG7).Rows(start_row_index_cur).Item(cst_fld_OtherAllowances)).ToString().Trim()) <> 0 Then
                                            NRtfTreeUtil.InsertText(ndcells(2), WebControlCS.UtilHelper.SetNumberFormat(ConvertUTL(dtCHG7.Tables(cst_tab_CHG7).Rows(start_row_index_cur).Item(cst_fld_OtherAllowances))))
                                        Else
                                            NRtfTreeUtil.InsertText(ndcells(2), "")
                                        End If

                                    ElseIf ndcells(1).ToString() = (cst_fld_AccountingPeriod & "1") Then

                                        NRtfTreeUtil.InsertText(ndcells(2), dtCHG7.Tables(cst_tab_CHG7).Rows(start_row_index_cur).Item(cst_fld_AccountingPeriod))

                                    ElseIf ndcells(1).ToString() = (cst_fld_AmountDescription & "1") Then

                                        NRtfTreeUtil.InsertText(ndcells(2), dtCHG7.Tables(cst_tab_CHG7).Rows(start_row_index_cur).Item(cst_fld_AmountDescription))

                                    ElseIf ndcells(1).ToString() = (cst_fld_Amount & "1") Then

                                        If Val(ConvertUTL(dtCHG7.Tables(cst_tab_CHG7).Rows(start_row_index_cur).Item(cst_fld_Amount)).ToString().Trim()) <> 0 Then
                                            NRtfTreeUtil.InsertText(ndcells(2), WebControlCS.UtilHelper.SetNumberFormat(ConvertUTL(dtCHG7.Tables(cst_tab_CHG7).Rows(start_row_index_cur).Item(cst_fld_Amount))))
                                        Else
                                            NRtfTreeUtil.InsertText(ndcells(2), "")
                                        End If

                                    ElseIf ndcells(1).ToString() = (cst_fld_PaidFromAmount & "1") Then

                                        If Val(ConvertUTL(dtCHG7.Tables(cst_tab_CHG7).Rows(start_row_index_cur).Item(cst_fld_PaidFromAmount)).ToString().Trim()) <> 0 Then
                                            NRtfTreeUtil.InsertText(ndcells(2), WebControlCS.UtilHelper.SetNumberFormat(ConvertUTL(dtCHG7.Tables(cst_tab_CHG7).Rows(start_row_index_cur).Item(cst_fld_PaidFromAmount))))
                                        Else
                                            NRtfTreeUtil.InsertText(ndcells(2), "")
                                        End If

                                    ElseIf ndcells(1).ToString() = (cst_fld_Outstanding & "1") Then

                                        If Val(ConvertUTL(dtCHG7.Tables(cst_tab_CHG7).Rows(start_row_index_cur).Item(cst_fld_Outstanding)).ToString().Trim()) <> 0 Then
                                            NRtfTreeUtil.InsertText(ndcells(2), WebControlCS.UtilHelper.SetNumberFormat(ConvertUTL(dtCHG7.Tables(cst_tab_CHG7).Rows(start_row_index_cur).Item(cst_fld_Outstanding))))
                                        Else
                                            NRtfTreeUtil.InsertText(ndcells(2), "")
                                        End If

                                    ElseIf ndcells(1).ToString() = (cst_fld_Paymentdescription & "1") Then

                                        NRtfTreeUtil.InsertText(ndcells(2), dtCHG7.Tables(cst_tab_CHG7).Rows(start_row_index_cur).Item(cst_fld_Paymentdescription))

                                    ElseIf ndcells(1).ToString() = (cst_fld_Remarks & "1") Then

                                        NRtfTreeUtil.InsertText(ndcells(2), dtCHG7.Tables(cst_tab_CHG7).Rows(start_row_index_cur).Item(cst_fld_Remarks))

                                    ElseIf ndcells(1).ToString() = (cst_fld_Place & "1") Then

                                        ' Place, date, director name and designation come from the
                                        ' caller's arguments, not from the data sets.
                                        NRtfTreeUtil.InsertText(ndcells(2), place)

                                    ElseIf ndcells(1).ToString() = (cst_fld_insurancedate & "1") Then

                                        ' Only the date part of the picker value is passed, so the
                                        ' time of day is dropped.
                                        NRtfTreeUtil.InsertText(ndcells(2), dd.Value.Date)

                                    ElseIf ndcells(1).ToString() = (cst_fld_DirName & "1") Then
                                        NRtfTreeUtil.InsertText(ndcells(2), dirName)

                                    ElseIf ndcells(1).ToString() = (cst_fld_TransDesg & "1") Then
                                        NRtfTreeUtil.InsertText(ndcells(2), desg)
                                    End If
                                End If
                            Catch ex As Exception
                            End Try

                        Next

                        ' The filled tree is copied into a second tree, trailing content after the
                        ' last table is removed there, and that copy is saved as FName. The GUID
                        ' working file was deleted once it was loaded.
                        Dim sRTFtext As Net.Sgoliver.NRtfTree.Core.RtfTree

                        NRtfTreeUtil.Copy(sRTFtext, FRich)
                        NRtfTreeUtil.DeleteAllContentsAfterLastTable(sRTFtext)

                        Try
                            Try
                                sRTFtext.SaveRtf(generatedpath & "\" & FName)
                            Catch ex As Exception
                                MessageBox.Show(ex.Message, gv_ApplicationName, MessageBoxButtons.OK, MessageBoxIcon.Error)
                                Return ""
                            End Try
                        Catch ex As Exception
                        End Try
                    Catch ex As Exception
                    End Try
                End If
            Catch ex As Exception
            End Try

        Else
            ' Shown only when the template file is missing. The result is not used, and the method
            ' still returns the output path below.
            Dim result As DialogResult = MessageBox.Show("Select the template folder", gv_ApplicationName, _
                                                        MessageBoxButtons.OK, _
                                                        MessageBoxIcon.Warning)
        End If
        Return generatedpath & "\" & FName
    End Function

    Public outputpath As String = ""

    ''' <summary>
    ''' Template folder under the application's startup folder. It is public, so callers can change
    ''' it before calling ReplaceRptInFrm.
    ''' </summary>
    Public rtfpath As String = Application.StartupPath & "\TemplateRTFs"

    ''' <summary>
    ''' Output folder for working copies and finished reports, created by the constructor if
    ''' missing.
    ''' </summary>
    Private generatedpath As String = Application.StartupPath & "\GeneratedRTFs"

    ''' <summary>
    ''' Maps a language code to a report subfolder name ending in a backslash. The codes c and en
    ''' share the English folder, and any code not listed returns an empty string.
    ''' </summary>
    Private Function GetReportFolder(ByVal language As String) As String
        Dim path As String = ""
        Select Case language
            Case "c"
                path = "Report_Eng\"
            Case "en"
                path = "Report_Eng\"
            Case "sv"
                path = "Report_Swe\"
            Case "ar"
                path = "Report_Ar\"
            Case "fi"
                path = "Report_Fin\"
        End Select
        Return path
    End Function

End Class
