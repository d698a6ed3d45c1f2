Imports Net.Sgoliver.NRtfTree.Core
Imports W23ACBLL
Imports Brasatia.Web.WebUtil23AC


Public Class Clssh6

    Private DicAlpha As New Hashtable
    ''' <summary>
    ''' Template folder under the application directory. ReplaceRptInFrm reads templates from here
    ''' and works only on a copy in tempdir.
    ''' </summary>
    Public rtfpath As String = Application.StartupPath & "\rtf\"
    Dim selectedyear As String = ""
    Public outputpath As String = ""

    ''' <summary>
    ''' Working folder for both the template copy and the finished document. The constructor creates
    ''' it, and ReplaceRptInFrm returns paths inside it.
    ''' </summary>
    Dim tempdir As String = Application.StartupPath & "\exporttemp"
    ''' <summary>
    ''' Tree of the template copy loaded in ReplaceRptInFrm. Rows are inserted into it and its
    ''' fields filled before it is written out.
    ''' </summary>
    Dim rtftree As RtfTree
    ''' <summary>
    ''' Report rows loaded once by LoadData during construction. ReplaceRptInFrm reads Tables(0) of
    ''' it both to size the inserted rows and to fill each row's fields.
    ''' </summary>
    Dim tableData_Form_SH6 As DataSet
    ''' <summary>
    ''' Firm data. Row 0 of Tables(0) supplies the name and accounting-period values for the header
    ''' fields.
    ''' </summary>
    Dim tableFirmAccountingYear As DataSet


    Dim objForm_SH6_BLL As Form_SH6_BLL
    Dim rowIndex As Integer

    Dim parmGuid As String = System.Guid.NewGuid().ToString


    ''' <summary>
    ''' Range bounds passed to GetData_Form_SH6. Either both come from the pickers or both take the
    ''' fixed fallback pair.
    ''' </summary>
    Dim shMonthFrom As Integer
    Dim shMonthTo As Integer
    ''' <summary>
    ''' Pickers that supply the range. They must be set before LoadData runs, which is why the
    ''' constructor assigns them first.
    ''' </summary>
    Dim KeyDP As DateTimePicker
    Dim KeyDP1 As DateTimePicker

    ''' <summary>
    ''' Builds the object and loads all report data at once, so later changes to the pickers do not
    ''' affect a report made from this instance. A new instance is needed to pick up a new range.
    ''' </summary>
    Sub New(ByVal dtp As DateTimePicker, ByVal dtp1 As DateTimePicker)
        KeyDP = dtp
        KeyDP1 = dtp1

        Dim ex As Exception

        ' If creating the folder fails, the error is passed on to the caller and no instance is
        ' built.
        If Not System.IO.Directory.Exists(tempdir) Then

            Try
                Dim di As System.IO.DirectoryInfo = System.IO.Directory.CreateDirectory(tempdir)

            Catch ex
                Throw
            End Try

        End If

        LoadData()
    End Sub


    Private Sub LoadData()
        ' The object is held as Object, so getdata is bound late, at run time.
        Dim objgetXML As Object = New XMLdata_BLL
        tableFirmAccountingYear = objgetXML.getdata(Egov.FirmId)
        objgetXML = Nothing


        objForm_SH6_BLL = New Form_SH6_BLL

        ' The range comes from the pickers only when both are checked. If either is unchecked,
        ' both bounds take the fixed pair below, so a picked value is never mixed with a fixed
        ' one.
        If KeyDP.Checked And KeyDP1.Checked Then
            ' Each picker date goes through DateToNumber and must fit in an Int32, otherwise
            ' Convert throws out of the constructor.
            shMonthFrom = Convert.ToInt32(WebControlCS.UtilHelper.DateToNumber(KeyDP.Value))
            shMonthTo = Convert.ToInt32(WebControlCS.UtilHelper.DateToNumber(KeyDP1.Value))

        Else
            shMonthFrom = 190001
            shMonthTo = Integer.MaxValue

        End If
        tableData_Form_SH6 = objForm_SH6_BLL.GetData_Form_SH6(shMonthFrom, shMonthTo, Egov.FirmId)
        ' The BLL is released after this single query. ReplaceRptInFrm uses only the stored
        ' DataSet.
        objForm_SH6_BLL = Nothing

    End Sub

    ''' <summary>
    ''' Fills the named template and writes it to tempdir under FName, returning that path. The path
    ''' is returned in every case, including when the template is missing or a step fails, so the
    ''' caller cannot tell success from the returned value alone.
    ''' </summary>
    Public Function ReplaceRptInFrm(ByVal Templatefilename As String, ByVal FName As String, ByVal place As String, ByVal dd As DateTimePicker, ByVal dirName As String, ByVal desg As String, ByVal ddspe As DateTimePicker) As String
        Dim newTree As RtfTree
        If System.IO.File.Exists(rtfpath & "\" & Templatefilename) Then
            Dim afName As String
            Try
                ' A fresh GUID name for the working copy keeps each run's copy separate and leaves
                ' the template file untouched.
                afName = System.Guid.NewGuid.ToString() & ".rtf"

                If System.IO.File.Exists(tempdir & "\" & afName) Then
                    Try

                        System.IO.File.Delete(tempdir & "\" & afName)

                    Catch ex As Exception


                    End Try


                End If

                ' Overwrite is set, so an existing file with the working-copy name is replaced
                ' rather than causing an error.
                System.IO.File.Copy(rtfpath & "\" & Templatefilename, tempdir & "\" & afName, True)

                '載入樣板檔
                If System.IO.File.Exists(tempdir & "\" & afName) Then
                    ' Any earlier output named FName is removed before filling, so a failed run
                    ' does not leave an older report at the returned path unless the delete itself
                    ' failed.
                    If System.IO.File.Exists(tempdir & "\" & FName) Then
                        Try

                            System.IO.File.Delete(tempdir & "\" & FName)


                        Catch ex As Exception


                        End Try


                    End If


                    Try
                        ' If loading throws, the error goes to the outer handler, so nothing is
                        ' filled or saved.
                        rtftree = New RtfTree()
                        Dim exres As Integer = rtftree.LoadRtfFile(tempdir & "\" & afName)
                    Catch ex As Exception
                        Throw


                    End Try


                    '表格：1支出彙總表NODE
                    InsertRowsInSE(CONST_sh6_Sunmary, rtftree, tableData_Form_SH6.Tables(0).Rows.Count() - 1)
                    ' Both tables get one fewer inserted row than the data holds. For example, 5
                    ' data rows pass 4, and an empty table passes -1.
                    InsertRowsInSE(CONST_sh6_TrustPayment_Name, rtftree, tableData_Form_SH6.Tables(0).Rows.Count() - 1)


                    ' Per-key counters. The first field seen with a given key gets 0, and each
                    ' later field with that key gets the next number, so the third such field
                    ' reads data row 2.
                    Dim dicIndex As New Hashtable
                    Try
                        Dim ini_row As Integer = 1
                        Dim i As Integer = 0
                        Dim dicKeyIndex As Integer = 0


                        '找出所有欄位cellnode存放到List再開始一個一個匯入資料
                        Dim cellNodes As ArrayList
                        ' Fields are visited in document order, so the counters follow the order
                        ' in which the fields appear in the template.
                        For Each paramNode As RtfTreeNode In rtftree.RootNode.SelectNodes("field")
                            Try
                                ' This overload returns the field's parts. Item 0 is the node to
                                ' write into, item 1 must be non-empty, item 2 is the counter key,
                                ' and item 3's Text picks the filler below. Fields failing the
                                ' check on the next line are skipped without touching any counter.
                                cellNodes = InsertCellsDataInSE(paramNode)
                                If cellNodes(1).ToString = "" Or cellNodes(0) Is Nothing Then Continue For

                                Dim temp_i As Integer = 0

                                ' Example: three fields share one key, and they get 0, 1 and 2 in
                                ' turn.
                                If Not dicIndex((cellNodes(2))) Is Nothing Then
                                    temp_i = dicIndex((cellNodes(2)))
                                    dicIndex((cellNodes(2))) = temp_i + 1
                                    temp_i = dicIndex((cellNodes(2)))
                                Else
                                    dicIndex.Add(cellNodes(2), 0)
                                    temp_i = dicIndex((cellNodes(2)))
                                End If


                                ' Each field is handled inside its own Try. An error such as a row
                                ' index past the end of the data, a missing firm row or a
                                ' non-numeric value in CDbl leaves just that field unfilled, and
                                ' the loop moves on.
                                If cellNodes(3).Text = "string-brt" Then
                                    InsertCellsDataInSE(cellNodes(0), CONST_C_fld_string_brt)
                                ElseIf cellNodes(3).Text = "int-brt" Then
                                    ' int-brt writes the same constant as string-brt.
                                    InsertCellsDataInSE(cellNodes(0), CONST_C_fld_string_brt)
                                ElseIf cellNodes(3).Text = "string-dis" Then
                                    InsertCellsDataInSE(cellNodes(0), CommUtil.ChangeZeroStr(tableFirmAccountingYear.Tables(0).Rows(0)("Firm_Account_Name1"), "0"))
                                ElseIf cellNodes(3).Text = "string-period" Then
                                    InsertCellsDataInSE(cellNodes(0), Egov.GetAccountingPeriod())
                                ElseIf cellNodes(3).Text = "string-brtl" Then
                                    ' Joins start year, start month, end year and end month, then
                                    ' upper-cases the result. For example, 2019, 1, 2019, 12 gives
                                    ' "2019 1 2019~12". string-brtr below builds the identical
                                    ' text.
                                    InsertCellsDataInSE(cellNodes(0), (CommUtil.ChangeZeroStr(tableFirmAccountingYear.Tables(0).Rows(0)("Firm_Accounting_StartYear"), "0") & " " & CommUtil.ChangeZeroStr(tableFirmAccountingYear.Tables(0).Rows(0)("Firm_Accounting_StartMonth"), "0") & " " & CommUtil.ChangeZeroStr(tableFirmAccountingYear.Tables(0).Rows(0)("Firm_Accounting_EndYear"), "0") & "~" & CommUtil.ChangeZeroStr(tableFirmAccountingYear.Tables(0).Rows(0)("Firm_Accounting_EndMonth"), "0")).ToString.ToUpper)
                                ElseIf cellNodes(3).Text = "string-brtr" Then
                                    InsertCellsDataInSE(cellNodes(0), (CommUtil.ChangeZeroStr(tableFirmAccountingYear.Tables(0).Rows(0)("Firm_Accounting_StartYear"), "0") & " " & CommUtil.ChangeZeroStr(tableFirmAccountingYear.Tables(0).Rows(0)("Firm_Accounting_StartMonth"), "0") & " " & CommUtil.ChangeZeroStr(tableFirmAccountingYear.Tables(0).Rows(0)("Firm_Accounting_EndYear"), "0") & "~" & CommUtil.ChangeZeroStr(tableFirmAccountingYear.Tables(0).Rows(0)("Firm_Accounting_EndMonth"), "0")).ToString.ToUpper)

                                ElseIf cellNodes(3).Text = "int-SeriaNumb" Then
                                    ' Serial numbers count from 1 within each key, so three fields
                                    ' sharing a key show 1, 2 and 3.
                                    InsertCellsDataInSE(cellNodes(0), CStr(temp_i + 1))

                                ElseIf cellNodes(3).Text = "nt-specdate" Then
                                    ' An unchecked special-date picker gives an empty field rather
                                    ' than the picker's current value.
                                    If ddspe.Checked Then
                                        InsertCellsDataInSE(cellNodes(0), ddspe.Value.Date)
                                    Else
                                        InsertCellsDataInSE(cellNodes(0), "")
                                    End If

                                ElseIf cellNodes(3).Text = "nt-r3-sh6-invSN" Then

                                    ' Row fields read row temp_i, the counter for this field's
                                    ' key, so each repeated field of a table takes the next data
                                    ' row.
                                    InsertCellsDataInSE(cellNodes(0), tableData_Form_SH6.Tables(0).Rows(temp_i).Item(CONST_sh6_Invoice.CONST_did))


                                ElseIf cellNodes(3).Text = "nt-r3-sh6-invDdt-txt" Then
                                    InsertCellsDataInSE(cellNodes(0), tableData_Form_SH6.Tables(0).Rows(temp_i).Item(CONST_sh6_Invoice.CONST_dinvdate))


                                ElseIf cellNodes(3).Text = "nt-r3-sh6-trPdcr" Then
                                    ' A zero in this column blanks the field. Any other value is
                                    ' written through DateForm_Numberic.
                                    If CDbl(CommUtil.ChangeZeroStr(tableData_Form_SH6.Tables(0).Rows(temp_i).Item(CONST_sh6_TrustPayment.CONST_dtrustpay), "0").ToString.Trim) <> 0 Then

                                        InsertCellsDataInSE(cellNodes(0), WebControlCS.UtilHelper.DateForm_Numberic(CommUtil.ChangeZeroStr(tableData_Form_SH6.Tables(0).Rows(temp_i).Item(CONST_sh6_TrustPayment.CONST_dtrustpay), "0")))
                                    Else
                                        InsertCellsDataInSE(cellNodes(0), "")
                                    End If
                                ElseIf cellNodes(3).Text = "nt-r3-sh6-BankName" Then
                                    InsertCellsDataInSE(cellNodes(0), tableData_Form_SH6.Tables(0).Rows(temp_i).Item(CONST_sh6_TrustPayment.CONST_Bank_Name))

                                ElseIf cellNodes(3).Text = "nt-r3-sh6-trPwd" Then

                                    ' The same zero-gives-blank rule applied to the amount column.
                                    If CDbl(CommUtil.ChangeZeroStr(tableData_Form_SH6.Tables(0).Rows(temp_i).Item(CONST_sh6_TrustPayment.CONST_dammount), "0").ToString.Trim) <> 0 Then
                                        InsertCellsDataInSE(cellNodes(0), WebControlCS.UtilHelper.DateForm_Numberic(CommUtil.ChangeZeroStr(tableData_Form_SH6.Tables(0).Rows(temp_i).Item(CONST_sh6_TrustPayment.CONST_dammount), "0")))
                                    Else
                                        InsertCellsDataInSE(cellNodes(0), "")
                                    End If

                                ElseIf cellNodes(3).Text = "nt-r3-sh6-trPdpy" Then
                                    InsertCellsDataInSE(cellNodes(0), tableData_Form_SH6.Tables(0).Rows(temp_i).Item(CONST_sh6_TrustPayment.CONST_ddepositor))

                                ElseIf cellNodes(3).Text = "nt-r3-sh6-filetxt" Then
                                    InsertCellsDataInSE(cellNodes(0), tableData_Form_SH6.Tables(0).Rows(temp_i).Item(CONST_sh6_TrustPayment.CONST_dFile_NoITEM))

                                ElseIf cellNodes(3).Text = "nt-r3-sh6-ynamount" Then
                                    InsertCellsDataInSE(cellNodes(0), tableData_Form_SH6.Tables(0).Rows(temp_i).Item(CONST_sh6_TrustPayment.CONST_dyn_amount))

                                ElseIf cellNodes(3).Text = "nt-r3-sh6-memo" Then
                                    InsertCellsDataInSE(cellNodes(0), tableData_Form_SH6.Tables(0).Rows(temp_i).Item(CONST_sh6_TrustPayment.CONST_dmemo))

                                ElseIf cellNodes(3).Text = "nt-r3-sh6-formm" Then
                                    InsertCellsDataInSE(cellNodes(0), tableData_Form_SH6.Tables(0).Rows(temp_i).Item(CONST_sh6_TrustPayment.CONST_dform_m))

                                ElseIf cellNodes(3).Text = "nt-r3-sh6-anote" Then
                                    InsertCellsDataInSE(cellNodes(0), tableData_Form_SH6.Tables(0).Rows(temp_i).Item(CONST_sh6_TrustPayment.CONST_dAname_Note))

                                ElseIf cellNodes(3).Text = "nt-r3-sh6-sum" Then
                                    InsertCellsDataInSE(cellNodes(0), tableData_Form_SH6.Tables(0).Rows(temp_i).Item(CONST_sh6_TrustPayment.CONST_sum))
                                ElseIf cellNodes(3).Text = "nt-r3-sh6-dbtd" Then
                                    InsertCellsDataInSE(cellNodes(0), tableData_Form_SH6.Tables(0).Rows(temp_i).Item(CONST_sh6_TrustPayment.CONST_ddbtd))

                                ElseIf cellNodes(3).Text = "nt-r3-sh6-costclas1" Then
                                    InsertCellsDataInSE(cellNodes(0), tableData_Form_SH6.Tables(0).Rows(temp_i).Item(CONST_sh6_TrustPayment.CONST_dcostclas1))

                                    '支出憑證
                                ElseIf cellNodes(3).Text = "int-voucher-empty" Then
                                    ' Writes a single space instead of a data value.
                                    InsertCellsDataInSE(cellNodes(0), " ")

                                ElseIf cellNodes(3).Text = "int-vowchNum" Then
                                    InsertCellsDataInSE(cellNodes(0), tableData_Form_SH6.Tables(0).Rows(temp_i).Item(CONST_sh6_TrustPayment.CONST_Trace_Code1))

                                    '固定值
                                ElseIf cellNodes(3).Text = "nt-Templace" Then
                                    ' Values passed in by the caller are written to every matching
                                    ' field, regardless of the counters.
                                    InsertCellsDataInSE(cellNodes(0), place)
                                ElseIf cellNodes(3).Text = "nt-date" Then
                                    InsertCellsDataInSE(cellNodes(0), dd.Value.Date)
                                ElseIf cellNodes(3).Text = "nt-dirName" Then
                                    InsertCellsDataInSE(cellNodes(0), dirName)
                                ElseIf cellNodes(3).Text = "nt-desg" Then
                                    InsertCellsDataInSE(cellNodes(0), desg)
                                End If
                            Catch ex As Exception
                            End Try
                        Next


                        ' The filled tree is converted, cleaned and then saved, in that order. The
                        ' save writes tempdir plus FName, the same path this method returns.
                        Dom2Rtf(newTree, rtftree)
                        CleanRtf(newTree)

                        Try
                            Try
                                newTree.SaveRtf(tempdir & "\" & FName)
                            Catch ex As Exception
                            End Try
                        Catch ex As Exception
                        End Try

                    Catch ex As Exception

                    End Try

                End If

            Catch ex As Exception

            Finally
                If afName IsNot Nothing AndAlso System.IO.File.Exists(tempdir & "\" & afName) Then
                    Try
                        System.IO.File.Delete(tempdir & "\" & afName)
                    Catch ex As Exception
                    End Try
                End If
            End Try
        Else
            ' Shown when the template file is absent. The answer is not used, and no file is
            ' written.
            Dim dr As DialogResult
            dr = MessageBox.Show("没有相对应的模板文件", Egov.AppTitle, MessageBoxButtons.YesNo, MessageBoxIcon.Question)


        End If
        Return tempdir & "\" & FName

    End Function

    ''' <summary>
    ''' Maps an invoice type code to its display name. Any code not listed returns an empty string.
    ''' </summary>
    Private Function RptFirstrowName(ByVal e As String) As String
        Dim result As String = ""

        Select Case e
            Case CONST_InvoiceType_Wait
                result = CONST_InvoiceType_Wait_name

            Case CONST_InvoiceType_Taipei
                result = CONST_InvoiceType_Taipei_name

            Case CONST_InvoiceType_receipt
                result = CONST_InvoiceType_receipt_name

            Case CONST_InvoiceType_notUse
                result = CONST_InvoiceType_notUse_name

            Case CONST_InvoiceType_degits
                result = CONST_InvoiceType_degits_name

        End Select
        Return result
    End Function

End Class
