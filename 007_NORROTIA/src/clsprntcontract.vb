Imports System.IO
Public Class Clsprntcontract
    Dim replaceTable As Hashtable
    ''' <summary>
    ''' Templates are looked up in this folder, which sits under the application's startup folder.
    ''' ReplaceRptInFrm joins it to the template name with a backslash, and it is public so callers
    ''' can point it elsewhere.
    ''' </summary>
    Public rtfpath As String = Application.StartupPath & "\Reports"
    Dim templateName As String = ""
    Public outputpath As String = ""
    ''' <summary>
    ''' Both the temporary template copy and the finished document are written here. The constructor
    ''' tries to create the folder but ignores any failure.
    ''' </summary>
    Dim outputDir As String = Application.StartupPath & "\output"
    ''' <summary>
    ''' This tree is loaded from the temporary copy in ReplaceRptInFrm and passed to every FillTable
    ''' call. It is then walked for fields, so all steps of one report edit the same tree.
    ''' </summary>
    Dim rtf As Net.Sgoliver.NRtfTree.Core.RtfTree
    ''' <summary>
    ''' This data set is filled once in LoadData. ReplaceRptInFrm reads its "sabt" and "LoanData"
    ''' tables. Every report built by the same instance reuses it, so changing the pickers after
    ''' construction does not change the data.
    ''' </summary>
    Dim reportData As DataSet
    Dim mbpBll As W23ACBLL.MBP_4_BLL
    Dim rowCount As Integer
    Private instanceId As String = System.Guid.NewGuid.ToString
    Dim fromDate As Int32
    Dim toDate As Int32


    ''' <summary>
    ''' The pickers are kept so LoadData can read their Checked state and Value. Only their state at
    ''' construction time counts.
    ''' </summary>
    Private dtpFrom As DateTimePicker
    Private dtpTo As DateTimePicker


    ''' <summary>
    ''' The constructor calls LoadData at once, so creating an instance already queries both data
    ''' layer objects. Every later report from this instance uses that data.
    ''' </summary>
    Sub New(ByVal dtp As DateTimePicker, ByVal dtp1 As DateTimePicker)
        replaceTable = New Hashtable
        dtpFrom = dtp
        dtpTo = dtp1
        ' If the folder cannot be created, the error is swallowed here. The later File.Copy then
        ' fails inside ReplaceRptInFrm's own Try, and the caller still gets back the output path.
        If Not Directory.Exists(outputDir) Then
            Try
                Directory.CreateDirectory(outputDir)
            Catch ex As Exception
            End Try
        End If
        LoadData()
    End Sub

    ''' <summary>
    ''' Program financial data is loaded first, then report data for the date range. Both calls pass
    ''' vvs.
    ''' </summary>
    Private Sub LoadData()
        ' The business object is typed as Object, so GetPrgFinData is bound late and resolved only
        ' at run time.
        Dim xmlBll As Object = New W23ACBLL.XMLdata_BLL
        programFinData = xmlBll.GetPrgFinData(vvs)
        xmlBll = Nothing
        mbpBll = New W23ACBLL.MBP_4_BLL
        ' Both pickers must be checked to use a chosen range. If either is unchecked, the fixed
        ' pair of numbers below is used in place of both dates.
        If dtpFrom.Checked And dtpTo.Checked Then
            fromDate = Convert.ToInt32(WebControlCS.UtilHelper.DateToNumber(dtpFrom.Value))
            toDate = Convert.ToInt32(WebControlCS.UtilHelper.DateToNumber(dtpTo.Value))
        Else
            fromDate = 403010101
            toDate = 403020000
        End If

        reportData = mbpBll.GetData_MBP_4(fromDate, toDate, vvs)
        mbpBll = Nothing
    End Sub

    Private programFinData As DataSet ' داتا ست برای اطلاعات مالی برنامه
    ''' <summary>
    ''' The method copies the template, loads the copy, expands the tables and replaces each known
    ''' field code. It then saves the result as FName in the output folder. It returns that path in
    ''' every case, including a missing template or a swallowed failure, so callers should check
    ''' that the file exists.
    ''' </summary>
    Public Function ReplaceRptInFrm(ByVal Templatefilename As String, ByVal FName As String, ByVal place As String, ByVal dd As DateTimePicker, ByVal dirName As String, ByVal desg As String) As String
        If File.Exists(rtfpath & "\" & Templatefilename) Then
            Try
                ' A new GUID name for the working copy keeps repeated or parallel runs from
                ' sharing a file, and the template itself is never opened for editing.
                Dim tempName As String = System.Guid.NewGuid.ToString & ".rtf"
                Dim rtfdata As Hashtable
                If File.Exists(outputDir & "\" & tempName) Then
                    Try
                        File.Delete(outputDir & "\" & tempName)
                    Catch ex As Exception
                    End Try
                End If
                File.Copy(rtfpath & "\" & Templatefilename, outputDir & "\" & tempName, True)
                If File.Exists(outputDir & "\" & tempName) Then
                    ' An existing output with the same name is deleted first. If it is locked, the
                    ' error is ignored and the later save meets the same file.
                    If File.Exists(outputDir & "\" & FName) Then
                        Try
                            File.Delete(outputDir & "\" & FName)
                        Catch ex As Exception
                        End Try

                    End If
                    Dim rtfTree As Net.Sgoliver.NRtfTree.Core.RtfTree
                    Try
                        ' If loading fails, the exception is ignored and the steps below work on
                        ' whatever rtf already holds.
                        rtf = New Net.Sgoliver.NRtfTree.Core.RtfTree
                        rtf.LoadRtfFile(outputDir & "\" & tempName)
                    Catch ex As Exception
                    End Try
                    rtfTree = rtf

                    ' Each call gets the last row index, not the count. For example, three rows in
                    ' "sabt" pass 2. The first three tables follow the "sabt" rows and
                    ' tblMoshakhasat4 follows "LoanData". These calls come before the field loop,
                    ' so any fields they add are picked up by SelectNodes below.
                    FillTable("tb1", rtf, reportData.Tables("sabt").Rows.Count - 1)
                    FillTable("tb2", rtf, reportData.Tables("sabt").Rows.Count - 1)
                    FillTable("tb4", rtf, reportData.Tables("sabt").Rows.Count - 1)
                    FillTable("tblMoshakhasat4", rtf, reportData.Tables("LoanData").Rows.Count - 1)
                    ' This table counts how often each key (the third item from FldExtract) has
                    ' been seen. The count picks the data row for that occurrence.
                    rtfdata = New Hashtable
                    Try
                        Dim startindex As Integer = 1000
                        Dim sab1 As Integer = 200
                        ' The counter makes the NumN fields match only in sequence. Num1 is filled
                        ' first, then Num2 and so on; a Num3 met before Num2 is left unfilled.
                        Dim sabt As Integer = 1

                        ' Field groups are visited in document order, so the order of repeated
                        ' fields in the template decides which row each one shows.
                        For Each TrsNode As Net.Sgoliver.NRtfTree.Core.RtfTreeNode In rtf.RootNode.SelectNodes("Fld")
                            Try
                                ' Only the way the result is used is relied on here. The first
                                ' item holds the code node whose Text is tested, the second must
                                ' not be empty, and the third is the counter key.
                                Dim Go_rtf As ArrayList = FldExtract(TrsNode)
                                ' Skipped fields do not advance their key's counter.
                                If Go_rtf(1).ToString = "" Or Go_rtf(0) Is Nothing Then
                                    Continue For
                                End If
                                ' The first occurrence of a key gets row 0, the second row 1 and
                                ' the third row 2. For example, Desc1 seen three times shows
                                ' ProdName from rows 0, 1 and 2.
                                Dim dbind_row As Integer = 0
                                If Not rtfdata.Item(Go_rtf(2)) Is Nothing Then
                                    dbind_row = rtfdata.Item(Go_rtf(2))
                                    rtfdata(Go_rtf(2)) = dbind_row + 1
                                    dbind_row = rtfdata(Go_rtf(2))
                                Else
                                    rtfdata.Add(Go_rtf(2), 0)
                                    dbind_row = rtfdata(Go_rtf(2))
                                End If
                                If Go_rtf(0).Text = "Num" & sabt.ToString Then
                                    FillNodeText(Go_rtf(0), vwx)
                                    sabt = sabt + 1
                                ElseIf Go_rtf(0).Text = "PDate1" Then
                                    ' Header fields always read row 0 of PRGfINmASTER, however
                                    ' often they occur.
                                    FillNodeText(Go_rtf(0), vxv(programFinData.Tables("PRGfINmASTER").Rows(0)("DeclarationDate"), ""))
                                ElseIf Go_rtf(0).Text = "PCode1" Then
                                    FillNodeText(Go_rtf(0), vxm())
                                ElseIf Go_rtf(0).Text = "PName1" Then
                                    ' Company name, scope, manager name and surname are joined
                                    ' with spaces and a " - ", then upper-cased with the current
                                    ' culture.
                                    FillNodeText(Go_rtf(0), (vxv(programFinData.Tables("PRGfINmASTER").Rows(0)("LicenseCoName"), "") & " " & vxv(programFinData.Tables("PRGfINmASTER").Rows(0)("LicenseScope"), "") & " " & vxv(programFinData.Tables("PRGfINmASTER").Rows(0)("MngrName"), "") & " - " & vxv(programFinData.Tables("PRGfINmASTER").Rows(0)("MngrSurName"), "")).ToString.ToUpper)
                                ElseIf Go_rtf(0).Text = "PROW1" Then
                                    ' Row numbers are one-based: the third occurrence under a key
                                    ' prints 3.
                                    FillNodeText(Go_rtf(0), dbind_row + 1)
                                ElseIf Go_rtf(0).Text = "Obj1" Then
                                    ' The value is compared numerically with zero. A zero prints
                                    ' as an empty cell, and any other value goes through
                                    ' ReplaceChar. Obj11, SumArz1, Ekh1 and Beh1 follow the same
                                    ' pattern.
                                    If Val(vxv(reportData.Tables("sabt").Rows(dbind_row)("ObjCode"), "").ToString.Trim) <> 0 Then
                                        FillNodeText(Go_rtf(0), WebControlCS.UtilHelper.ReplaceChar(vxv(reportData.Tables("sabt").Rows(dbind_row)("ObjCode"), "")))
                                    Else
                                        FillNodeText(Go_rtf(0), "")
                                    End If
                                ElseIf Go_rtf(0).Text = "Desc1" Then
                                    ' Row access is not bounded. If the template has more
                                    ' occurrences than the table has rows, indexing throws, the
                                    ' inner Catch skips the field, and it keeps its template text.
                                    FillNodeText(Go_rtf(0), reportData.Tables("sabt").Rows(dbind_row)("ProdName"))
                                ElseIf Go_rtf(0).Text = "arz1" Then
                                    FillNodeText(Go_rtf(0), reportData.Tables("sabt").Rows(dbind_row)("Length"))
                                ElseIf Go_rtf(0).Text = "tol1" Then
                                    FillNodeText(Go_rtf(0), reportData.Tables("sabt").Rows(dbind_row)("Width"))
                                ElseIf Go_rtf(0).Text = "Area1" Then
                                    FillNodeText(Go_rtf(0), reportData.Tables("sabt").Rows(dbind_row)("location"))
                                ElseIf Go_rtf(0).Text = "nohe1" Then
                                    FillNodeText(Go_rtf(0), reportData.Tables("sabt").Rows(dbind_row)("DataType"))
                                ElseIf Go_rtf(0).Text = "SumArz1" Then
                                    If Val(vxv(reportData.Tables("sabt").Rows(dbind_row)("InvestAmount"), "").ToString.Trim) <> 0 Then
                                        FillNodeText(Go_rtf(0), WebControlCS.UtilHelper.ReplaceChar(vxv(reportData.Tables("sabt").Rows(dbind_row)("InvestAmount"), "")))
                                    Else
                                        FillNodeText(Go_rtf(0), "")
                                    End If
                                ElseIf Go_rtf(0).Text = "NumSakht1" Then
                                    FillNodeText(Go_rtf(0), reportData.Tables("sabt").Rows(dbind_row)("BuildNumber"))
                                ElseIf Go_rtf(0).Text = "EStartDate11" Then
                                    FillNodeText(Go_rtf(0), reportData.Tables("sabt").Rows(dbind_row)("EstablishmentProjectDate"))
                                ElseIf Go_rtf(0).Text = "EEndDate11" Then
                                    FillNodeText(Go_rtf(0), reportData.Tables("sabt").Rows(dbind_row)("EndProjectDate"))
                                ElseIf Go_rtf(0).Text = "OStartDate11" Then
                                    FillNodeText(Go_rtf(0), reportData.Tables("sabt").Rows(dbind_row)("ActiveProjectDate"))
                                ElseIf Go_rtf(0).Text = "Obj11" Then
                                    If Val(vxv(reportData.Tables("sabt").Rows(dbind_row)("ObjCode1"), "").ToString.Trim) <> 0 Then
                                        FillNodeText(Go_rtf(0), WebControlCS.UtilHelper.ReplaceChar(vxv(reportData.Tables("sabt").Rows(dbind_row)("ObjCode1"), "")))
                                    Else
                                        FillNodeText(Go_rtf(0), "")
                                    End If
                                ElseIf Go_rtf(0).Text = "Desc11" Then
                                    FillNodeText(Go_rtf(0), reportData.Tables("sabt").Rows(dbind_row)("ProdName1"))
                                ElseIf Go_rtf(0).Text = "arz11" Then
                                    FillNodeText(Go_rtf(0), reportData.Tables("sabt").Rows(dbind_row)("Length1"))
                                ElseIf Go_rtf(0).Text = "Ekh1" Then
                                    If Val(vxv(reportData.Tables("sabt").Rows(dbind_row)("imp"), "").ToString.Trim) <> 0 Then
                                        FillNodeText(Go_rtf(0), WebControlCS.UtilHelper.ReplaceChar(vxv(reportData.Tables("sabt").Rows(dbind_row)("imp"), "")))
                                    Else
                                        FillNodeText(Go_rtf(0), "")
                                    End If
                                ElseIf Go_rtf(0).Text = "Blank1" Then
                                    ' A single space, not an empty string, is written so the field
                                    ' still holds text.
                                    FillNodeText(Go_rtf(0), " ")
                                ElseIf Go_rtf(0).Text = "Ghes1" Then
                                    FillNodeText(Go_rtf(0), reportData.Tables("sabt").Rows(dbind_row)("compensation"))
                                ElseIf Go_rtf(0).Text = "PROW2" Then
                                    ' PROW2 numbers rows from its own key's counter, independent
                                    ' of PROW1.
                                    FillNodeText(Go_rtf(0), dbind_row + 1)
                                ElseIf Go_rtf(0).Text = "Sermehr1" Then
                                    ' Loan fields use the same per-key counter, but they index
                                    ' into "LoanData", whose rows were matched by the
                                    ' tblMoshakhasat4 expansion.
                                    FillNodeText(Go_rtf(0), reportData.Tables("LoanData").Rows(dbind_row)("InvestmentExhaust"))
                                ElseIf Go_rtf(0).Text = "Modat1" Then
                                    FillNodeText(Go_rtf(0), reportData.Tables("LoanData").Rows(dbind_row)("DurationReaching"))
                                ElseIf Go_rtf(0).Text = "DStartDate11" Then
                                    FillNodeText(Go_rtf(0), reportData.Tables("LoanData").Rows(dbind_row)("StartDevelopmentDate"))
                                ElseIf Go_rtf(0).Text = "DEndDate11" Then
                                    FillNodeText(Go_rtf(0), reportData.Tables("LoanData").Rows(dbind_row)("EndDevelopmentDate"))
                                ElseIf Go_rtf(0).Text = "Beh1" Then
                                    If Val(vxv(reportData.Tables("LoanData").Rows(dbind_row)("Quality"), "").ToString.Trim) <> 0 Then
                                        FillNodeText(Go_rtf(0), WebControlCS.UtilHelper.ReplaceChar(vxv(reportData.Tables("LoanData").Rows(dbind_row)("Quality"), "")))
                                    Else
                                        FillNodeText(Go_rtf(0), "")
                                    End If
                                ElseIf Go_rtf(0).Text = "RowC1" Then
                                    ' Caller-supplied values, namely place, the date part of dd,
                                    ' dirName and desg, are the same in every occurrence.
                                    FillNodeText(Go_rtf(0), place)
                                ElseIf Go_rtf(0).Text = "Date1" Then
                                    FillNodeText(Go_rtf(0), dd.Value.Date)
                                ElseIf Go_rtf(0).Text = "Dname1" Then
                                    FillNodeText(Go_rtf(0), dirName)
                                ElseIf Go_rtf(0).Text = "name1" Then
                                    FillNodeText(Go_rtf(0), desg)
                                End If
                            Catch ex As Exception
                            End Try
                        Next
                        ' Form inputs and input texts are filled only after the field loop. The
                        ' save comes last, so all three passes are written in one file.
                        FillNodeInputTextForm(rtfTree, rtf)
                        FillNodeInputText(rtfTree)
                        Try
                            Try
                                ' A failed save is ignored, and the method still returns the
                                ' target path.
                                rtfTree.SaveRtf(outputDir & "\" & FName)
                            Catch ex As Exception
                            End Try
                        Catch ex As Exception
                        End Try
                    Catch ex As Exception

                    End Try
                    Try
                        File.Delete(outputDir & "\" & tempName)
                    Catch ex As Exception
                    End Try

                End If
            Catch ex As Exception
            End Try

        Else
            ' With no template, only a warning is shown and nothing is written. The caption comes
            ' from vvc.
            Dim result As DialogResult = MessageBox.Show("فایل الگو یافت نشد", vvc, MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End If
        Return outputDir & "\" & FName

    End Function

    ''' <summary>
    ''' The method maps each of five fixed labels to a field code handled in ReplaceRptInFrm; for
    ''' example, the first label gives Num1. Any other label returns an empty string.
    ''' </summary>
    Private Function GetFieldCode(ByVal field As String) As String
        Dim resault As String = ""

        Select Case field
            Case "شماره ثبت طرح"
                resault = "Num1"
            Case "تاریخ ثبت طرح"
                resault = "PDate1"

            Case "نام و نام خانوادگی مجری طرح"
                resault = "PName1"
            Case "شماره ردیف"
                resault = "PROW1"
            Case "کد هدف"
                resault = "Obj1"
        End Select

        Return resault
    End Function
End Class
