Imports System.IO
Imports Net.Sgoliver.NRtfTree.Core
Imports System.Collections
Imports W23ACBLL
Imports System.Data
Imports WebControl
Imports Brasatia.Web.WebUtil23AC
Imports BrasatiaException
Imports WebControlCS
Imports System.Data.OleDb


''' <summary>
''' Fills an RTF register template with company details and register figures and saves the result as
''' a report file. The constructor keeps the two date pickers, makes sure the report folder exists
''' and loads both datasets once through RepoData_Fun. ReplaceRptInFrm then reads only those stored
''' datasets, so the constructor must have run first, and later changes to the pickers do not reload
''' anything. ReplaceRptInFrm copies the template under a fresh GUID name and loads the copy into
''' the shared rtffile tree. It then walks the tree's ROW nodes, writes a value into each tagged
''' cell according to its tag, saves the result under FName and returns that path.
''' </summary>
Public Class Clssh10


    ''' <summary>
    ''' Register rows for the chosen range. Some tags always read row 0, while others read the row
    ''' matching how many times their key has appeared so far.
    ''' </summary>
    Dim Report_SH_10_DSN As DataSet
    ''' <summary>
    ''' Company details, always read from row 0 of the clsXML table by column name (Given_Name,
    ''' branchhd, companyname, CurAddress, CurTelephone).
    ''' </summary>
    Dim XMLdata_DSN As DataSet
    Dim xrfrsh10 As RegisterSH_10_BLL
    Dim FcancSavingyear As Integer
    Dim cd As Integer '''Start And End Date For Report
    Dim ce As Integer '''Start And End Date For Rpt

    Dim dat1 As DateTimePicker

    Dim dat2 As DateTimePicker

    ''' <summary>
    ''' Holds the working copy of the template while ReplaceRptInFrm fills it. It is replaced with a
    ''' new tree on every call.
    ''' </summary>
    Dim rtffile As RtfTree

    ''' <summary>
    ''' dtp supplies the start of the range and dtp1 the end. Only references are kept, and their
    ''' Checked and Value are read once, during construction.
    ''' </summary>
    Public Sub New(ByVal dtp As DateTimePicker, ByVal dtp1 As DateTimePicker)
        dat1 = dtp
        dat2 = dtp1

        ' If creating the folder fails, the error is ignored, and the later copy into the folder
        ' fails inside ReplaceRptInFrm's outer Try.
        If Not Directory.Exists(strRtfPath1) = True Then
            Try
                Dim di As DirectoryInfo = Directory.CreateDirectory(strRtfPath1)
            Catch ex As Exception

            End Try
        End If
        ' Loads the data here so that every later ReplaceRptInFrm call reuses the same two
        ' datasets.
        RepoData_Fun()

    End Sub


    Private Sub RepoData_Fun()

        Dim objXml As Object = New XMLdata_BLL()
        ' The same A.dy.vvs argument is passed to the register query as well, so both datasets are
        ' keyed the same way.
        XMLdata_DSN = objXml.GetDataDFD30(A.dy.vvs)
        objXml = Nothing
        xrfrsh10 = New RegisterSH_10_BLL()

        ' The range from the pickers is used only when both pickers are checked. If either one is
        ' unchecked, the fixed bounds 19800101 and 21001231 are used instead, so a half-set range
        ' is never applied. Because And is not short-circuiting, both Checked values are always
        ' read.
        If dat1.Checked = True And dat2.Checked = True Then
            cd = Convert.ToInt32(UtilHelper.DateToNumber(dat1.Value))
            ce = Convert.ToInt32(UtilHelper.DateToNumber(dat2.Value))
        Else
            cd = 19800101
            ce = 21001231

        End If

        Report_SH_10_DSN = xrfrsh10.GetData_Form_SH10(cd, ce, A.dy.vvs)
        xrfrsh10 = Nothing

    End Sub

    ''' <summary>
    ''' Folder the template is read from. It is public, so a caller can point it elsewhere before
    ''' calling ReplaceRptInFrm.
    ''' </summary>
    Public rtfpath As String = Application.StartupPath + "\rtf\"
    ''' <summary>
    ''' Output folder. It holds both the GUID-named working copy and the finished report.
    ''' </summary>
    Private strRtfPath1 As String = Application.StartupPath + "\\Report\\"
    Dim FinitSacvingYear As String = System.Guid.NewGuid().ToString()
    Dim htRpt As New Hashtable
    Dim strRptName As String = ""
    Public outputpath As String = ""

    ''' <summary>
    ''' place, dd, dirName and desg go straight into their tagged cells, and FName is the output
    ''' file name inside the report folder. The return value is the same path whether or not the
    ''' report was written.
    ''' </summary>
    Public Function ReplaceRptInFrm(ByVal Templatefilename As String, ByVal FName As String, ByVal place As String, ByVal dd As DateTimePicker, ByVal dirName As String, ByVal desg As String) As String
        Dim rtfOut As RtfTree = Nothing
        ' When the template is missing, nothing is created and only the error box is shown.
        If (File.Exists(rtfpath + "" & Templatefilename)) Then

            '===== Start Open Template and Delete File
            Try

                ' The template is copied to a new GUID-named file so the template itself is never
                ' loaded or written.
                Dim a1 As String = System.Guid.NewGuid().ToString() + ".rtf"
                If File.Exists(strRtfPath1 + "" & a1) Then
                    Try
                        File.Delete((strRtfPath1 + "" & a1))
                    Catch ex As Exception

                    End Try

                End If

                ' Overwrite is set to true, so a leftover file with the same name does not make
                ' the copy throw.
                File.Copy(rtfpath + "" & Templatefilename, (strRtfPath1 + "" & a1), True)

                '===End Open Template and Delete File

                If File.Exists(strRtfPath1 + "" & a1) Then

                    ' Any older report with this name is removed before filling. If the save later
                    ' fails, no file exists at the returned path.
                    If (File.Exists(strRtfPath1 + "" & FName)) Then
                        Try

                            File.Delete((strRtfPath1 + "" & FName))
                        Catch ex As Exception

                        End Try

                    End If
                    Try

                        ' The tree is created before loading. If LoadRtfFile throws, rtffile is
                        ' left as an empty new tree rather than a tree from an earlier call.
                        rtffile = New RtfTree()

                        rtffile.LoadRtfFile(strRtfPath1 + "" & a1)

                    Catch ex As Exception
                        Throw
                    Finally
                        Try
                            File.Delete((strRtfPath1 + "" & a1))
                        Catch ex2 As Exception

                        End Try
                    End Try

                    ' Both calls receive the index of the last register row. For an empty table,
                    ' Rows.Count - 1 is -1.
                    A.ec.vzg(ConstImgTblPathMain, rtffile, Report_SH_10_DSN.Tables(clsReport_SH_10).Rows.Count - 1)
                    A.ec.vzg(ConstImgTblPathStamp, rtffile, Report_SH_10_DSN.Tables(clsReport_SH_10).Rows.Count - 1)

                    '==========================Start Seach full RTF tree 
                    Dim hash As New Hashtable

                    Try
                        ' Each ROW node is handled inside its own Try, so an error in one row
                        ' leaves that cell unchanged and the loop goes on to the next row.
                        For Each mynode As RtfTreeNode In rtffile.RootNode.SelectNodes("//ROW")
                            Try


                                ' Items 0, 1 and 2 of the returned list are the tagged item, the
                                ' target passed on with the value, and the key used for occurrence
                                ' counting.
                                Dim lststr1 As ArrayList = A.ec.vzg(mynode)
                                ' Or evaluates both sides, so a missing item 0 throws here, and
                                ' only that row is skipped by the surrounding Catch.
                                If lststr1(0).ToString = "" Or lststr1(1) Is Nothing Then
                                    Continue For
                                End If

                                ' str counts how many earlier rows share the same key. Rows with
                                ' keys K, K, L, K give str values 0, 1, 0, 2.
                                Dim str As Integer = 0
                                If hash.Item(lststr1(2)) IsNot Nothing Then

                                    str = CType(hash.Item(lststr1(2)), Integer)
                                    ' The count is stored back first and then read again, so str
                                    ' is always the updated count.
                                    hash(lststr1(2)) = str + 1
                                    str = CType(hash.Item(lststr1(2)), Integer)
                                Else

                                    ' The first time a key appears it starts at 0, so its first
                                    ' row reads register row 0.
                                    hash.Add(lststr1(2), 0)
                                    str = CType(hash.Item(lststr1(2)), Integer)

                                End If

                                ' Tags are matched exactly against fixed strings. A row with any
                                ' other tag is counted but its cell is left as it is.
                                If lststr1(0).Tag = "FDATE" Then
                                    ' FDATE and TDATE both receive the same A.dy.vwx value.
                                    ' Neither uses the chosen range.
                                    Call A.ec.vzg(lststr1(1), A.dy.vwx)
                                ElseIf lststr1(0).Tag = "TDATE" Then
                                    Call A.ec.vzg(lststr1(1), A.dy.vwx)
                                ElseIf lststr1(0).Tag = "RDATE" Then
                                    ' RDATE is filled from the Given_Name column, not from a date.
                                    Call A.ec.vzg(lststr1(1), CStr(A.ea.vxv(XMLdata_DSN.Tables(clsXML).Rows(0).Item("Given_Name"), "")))
                                ElseIf lststr1(0).Tag = "EA" Then
                                    Call A.ec.vzg(lststr1(1), A.dy.vxm())
                                ElseIf lststr1(0).Tag = "BRNM" Then
                                    ' The four company fields are joined with no separator and
                                    ' upper-cased, so "abc" and "xyz" become "ABCXYZ". RNM below
                                    ' receives the same text.
                                    Call A.ec.vzg(lststr1(1), (A.ea.vxv(XMLdata_DSN.Tables(clsXML).Rows(0).Item("branchhd"), "") & "" & A.ea.vxv(XMLdata_DSN.Tables(clsXML).Rows(0).Item("companyname"), "") & "" & A.ea.vxv(XMLdata_DSN.Tables(clsXML).Rows(0).Item("CurAddress"), "") & "" & A.ea.vxv(XMLdata_DSN.Tables(clsXML).Rows(0).Item("CurTelephone"), "")).ToString.ToUpper())
                                ElseIf lststr1(0).Tag = "RNM" Then
                                    Call A.ec.vzg(lststr1(1), (A.ea.vxv(XMLdata_DSN.Tables(clsXML).Rows(0).Item("branchhd"), "") & "" & A.ea.vxv(XMLdata_DSN.Tables(clsXML).Rows(0).Item("companyname"), "") & "" & A.ea.vxv(XMLdata_DSN.Tables(clsXML).Rows(0).Item("CurAddress"), "") & "" & A.ea.vxv(XMLdata_DSN.Tables(clsXML).Rows(0).Item("CurTelephone"), "")).ToString.ToUpper())
                                ElseIf lststr1(0).Tag = "REPNo" Then
                                    ' REPNo prints a 1-based serial per key. The third row sharing
                                    ' a key shows 3.
                                    Call A.ec.vzg(lststr1(1), CStr(str + 1))
                                ElseIf lststr1(0).Tag = "DirNum" Then
                                    ' A zero value leaves the cell blank, and a non-zero one is
                                    ' shown through NumberToDate. An empty field counts as zero.
                                    If Val(A.ea.vxv(Report_SH_10_DSN.Tables(clsReport_SH_10).Rows(0).Item("Dfullno"), "").ToString.Trim) <> 0 Then
                                        Call A.ec.vzg(lststr1(1), CStr(UtilHelper.NumberToDate(A.ea.vxv(Report_SH_10_DSN.Tables(clsReport_SH_10).Rows(0).Item("Dfullno"), ""))))
                                    Else
                                        Call A.ec.vzg(lststr1(1), "")
                                    End If
                                ElseIf lststr1(0).Tag = "DirName" Then
                                    If A.ea.vxv(Report_SH_10_DSN.Tables(clsReport_SH_10).Rows(0).Item("Dfullname"), "").ToString.Trim <> "" Then
                                        Call A.ec.vzg(lststr1(1), CStr(A.ea.vxv(Report_SH_10_DSN.Tables(clsReport_SH_10).Rows(0).Item("Dfullname"), "")))
                                    Else
                                        Call A.ec.vzg(lststr1(1), "")
                                    End If
                                ElseIf lststr1(0).Tag = "TDNSH" Then
                                    ' tdir_Number and tdir_Pnl are joined as raw values with
                                    ' nothing between them.
                                    Call A.ec.vzg(lststr1(1), CStr(Report_SH_10_DSN.Tables(clsReport_SH_10).Rows(0).Item("tdir_Number") & "" & "" & Report_SH_10_DSN.Tables(clsReport_SH_10).Rows(0).Item("tdir_Pnl")))
                                ElseIf lststr1(0).Tag = "TDPSH" Then
                                    If Val(A.ea.vxv(Report_SH_10_DSN.Tables(clsReport_SH_10).Rows(0).Item("tdir_Pnl"), "").ToString.Trim) <> 0 Then
                                        Call A.ec.vzg(lststr1(1), CStr(UtilHelper.NumberToDate(A.ea.vxv(Report_SH_10_DSN.Tables(clsReport_SH_10).Rows(0).Item("tdir_Pnl"), ""))))
                                    Else
                                        Call A.ec.vzg(lststr1(1), "")
                                    End If
                                ElseIf lststr1(0).Tag = "TDNPSH" Then
                                    If Val(A.ea.vxv(Report_SH_10_DSN.Tables(clsReport_SH_10).Rows(0).Item("tdir_NPnl"), "").ToString.Trim) <> 0 Then
                                        Call A.ec.vzg(lststr1(1), CStr(UtilHelper.NumberToDate(A.ea.vxv(Report_SH_10_DSN.Tables(clsReport_SH_10).Rows(0).Item("tdir_NPnl"), ""))))
                                    Else
                                        Call A.ec.vzg(lststr1(1), "")
                                    End If
                                ElseIf lststr1(0).Tag = "TCRSH" Then
                                    ' tcr_Number always comes from row 0, while the TCPSH and
                                    ' TCNPSH cells that follow read row str.
                                    Call A.ec.vzg(lststr1(1), CStr(Report_SH_10_DSN.Tables(clsReport_SH_10).Rows(0).Item("tcr_Number")))
                                ElseIf lststr1(0).Tag = "TCPSH" Then
                                    ' If a key occurs on more template rows than the table has
                                    ' data rows, Rows(str) throws, and that cell keeps its
                                    ' template text.
                                    Call A.ec.vzg(lststr1(1), CStr(Report_SH_10_DSN.Tables(clsReport_SH_10).Rows(str).Item("tcr_Pnl")))
                                ElseIf lststr1(0).Tag = "TCNPSH" Then
                                    Call A.ec.vzg(lststr1(1), CStr(Report_SH_10_DSN.Tables(clsReport_SH_10).Rows(str).Item("tcr_NPnl")))

                                ElseIf lststr1(0).Tag = "TFNSH" Then
                                    Call A.ec.vzg(lststr1(1), CStr(Report_SH_10_DSN.Tables(clsReport_SH_10).Rows(str).Item("tf_Number")))
                                ElseIf lststr1(0).Tag = "TFPSH" Then
                                    ' Same zero-means-blank rule as DirNum, but applied to the
                                    ' per-occurrence row.
                                    If Val(A.ea.vxv(Report_SH_10_DSN.Tables(clsReport_SH_10).Rows(str).Item("tf_Pnl"), "").ToString.Trim) <> 0 Then
                                        Call A.ec.vzg(lststr1(1), CStr(UtilHelper.NumberToDate(A.ea.vxv(Report_SH_10_DSN.Tables(clsReport_SH_10).Rows(str).Item("tf_Pnl"), ""))))
                                    Else
                                        Call A.ec.vzg(lststr1(1), "")
                                    End If
                                ElseIf lststr1(0).Tag = "TFNPSH" Then
                                    Call A.ec.vzg(lststr1(1), CStr(Report_SH_10_DSN.Tables(clsReport_SH_10).Rows(str).Item("tf_NPnl")))


                                ElseIf lststr1(0).Tag = "TENSH" Then
                                    Call A.ec.vzg(lststr1(1), CStr(Report_SH_10_DSN.Tables(clsReport_SH_10).Rows(str).Item("te_Number")))
                                ElseIf lststr1(0).Tag = "TEPSH" Then
                                    Call A.ec.vzg(lststr1(1), CStr(Report_SH_10_DSN.Tables(clsReport_SH_10).Rows(str).Item("te_Pnl")))
                                ElseIf lststr1(0).Tag = "TENPSH" Then
                                    Call A.ec.vzg(lststr1(1), CStr(Report_SH_10_DSN.Tables(clsReport_SH_10).Rows(str).Item("te_NPnl")))

                                ElseIf lststr1(0).Tag = "TIBNSH" Then
                                    If Val(A.ea.vxv(Report_SH_10_DSN.Tables(clsReport_SH_10).Rows(str).Item("tib_Number"), "").ToString.Trim) <> 0 Then
                                        Call A.ec.vzg(lststr1(1), CStr(UtilHelper.NumberToDate(A.ea.vxv(Report_SH_10_DSN.Tables(clsReport_SH_10).Rows(str).Item("tib_Number"), ""))))
                                    Else
                                        Call A.ec.vzg(lststr1(1), "")
                                    End If
                                ElseIf lststr1(0).Tag = "TIBPSH" Then
                                    Call A.ec.vzg(lststr1(1), CStr(Report_SH_10_DSN.Tables(clsReport_SH_10).Rows(str).Item("tib_Pnl")))
                                ElseIf lststr1(0).Tag = "TIBNPSH" Then
                                    Call A.ec.vzg(lststr1(1), CStr(Report_SH_10_DSN.Tables(clsReport_SH_10).Rows(str).Item("tib_NPnl")))

                                ElseIf lststr1(0).Tag = "TOBNSH" Then
                                    If Val(A.ea.vxv(Report_SH_10_DSN.Tables(clsReport_SH_10).Rows(str).Item("tob_Number"), "").ToString.Trim) <> 0 Then
                                        Call A.ec.vzg(lststr1(1), CStr(UtilHelper.NumberToDate(A.ea.vxv(Report_SH_10_DSN.Tables(clsReport_SH_10).Rows(str).Item("tob_Number"), ""))))
                                    Else
                                        Call A.ec.vzg(lststr1(1), "")
                                    End If
                                ElseIf lststr1(0).Tag = "TOBPSH" Then
                                    Call A.ec.vzg(lststr1(1), CStr(Report_SH_10_DSN.Tables(clsReport_SH_10).Rows(str).Item("tob_Pnl")))
                                ElseIf lststr1(0).Tag = "TOBNPSH" Then
                                    Call A.ec.vzg(lststr1(1), CStr(Report_SH_10_DSN.Tables(clsReport_SH_10).Rows(str).Item("tob_NPnl")))

                                ElseIf lststr1(0).Tag = "TOSHNSH" Then
                                    ' tosh_Number always comes from row 0, whatever the count is.
                                    Call A.ec.vzg(lststr1(1), CStr(Report_SH_10_DSN.Tables(clsReport_SH_10).Rows(0).Item("tosh_Number")))

                                ElseIf lststr1(0).Tag = "OPLACESH" Then
                                    Call A.ec.vzg(lststr1(1), place)
                                ElseIf lststr1(0).Tag = "DT" Then
                                    ' Only the date part is used, and CStr formats it in the
                                    ' current culture.
                                    Call A.ec.vzg(lststr1(1), CStr(dd.Value.Date))

                                ElseIf lststr1(0).Tag = "DIRNMSH" Then
                                    ' DIRNMSH and SHLDNM both receive dirName.
                                    Call A.ec.vzg(lststr1(1), dirName)
                                ElseIf lststr1(0).Tag = "SHLDNM" Then
                                    Call A.ec.vzg(lststr1(1), dirName)
                                ElseIf lststr1(0).Tag = "ATOINSH" Then
                                    Call A.ec.vzg(lststr1(1), desg)
                                End If

                            Catch ex As Exception

                            End Try

                        Next

                        '==========================END Seach full RTF treeto replace

                        Call A.ec.vzh(rtfOut, rtffile)
                        ' rtfOut, set by the A.ec.vzh call just before this, is the tree that gets
                        ' saved. rtffile is not saved directly.
                        Call A.ec.vzg(rtfOut)

                        Try
                            Try
                                ' Errors while saving are ignored, including the case where rtfOut
                                ' is still Nothing.
                                rtfOut.SaveRtf(strRtfPath1 + "" & FName)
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
            ' The dialog title comes from A.dy.vvc, and the function still goes on to return the
            ' output path.
            MessageBox.Show("Report template not found.", A.dy.vvc, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If

        ' Callers cannot tell success from this string alone. The file exists only if the copy,
        ' the load and the save all worked.
        Return (strRtfPath1 + "" + FName)
    End Function

End Class
