Imports DataAccess
Imports WebControlCS
Imports System.IO
Imports Net.Sgoliver.NRtfTree.Core
Imports W23ACBLL
Public Class ClsprintKmp
    Dim hashItems As Hashtable
    ''' <summary>
    ''' Template folder under the application's startup path; ReplaceRptInFrm looks up the template
    ''' file named by its caller here and shows a message box instead of writing output when it is
    ''' absent.
    ''' </summary>
    Public rtfpath As String = Application.StartupPath & "\templets\"
    Dim rtfText As String
    Public outputpath As String
    ''' <summary>
    ''' Output folder under the startup path; it receives both the temporary GUID-named copy of the
    ''' template and the finished file named by the caller.
    ''' </summary>
    Dim outdir As String = Application.StartupPath & "\output\"
    ''' <summary>
    ''' Working tree loaded from the temporary copy; the tag loop writes values into its nodes
    ''' before they are handed on for saving.
    ''' </summary>
    Dim rtfDoc As Net.Sgoliver.NRtfTree.Core.RtfTree
    ''' <summary>
    ''' dsMain holds the registration tables for one director and gi_MngNo, dsXml the XML data rows
    ''' for gi_MngNo; both are filled once by LoadFormData and only read afterwards.
    ''' </summary>
    Dim dsMain As DataSet, dsXml As DataSet
    Dim registerBll As Rgister_BLL
    Dim directorId As Integer
    Dim sessionGuid As String
    ''' <summary>
    ''' The constructor prepares the output folder and loads all data up front, so one instance
    ''' gives one snapshot of the records, and every later ReplaceRptInFrm call on it fills
    ''' templates from that same snapshot.
    ''' </summary>
    Public Sub New(ByVal dirId As Integer)
        sessionGuid = System.Guid.NewGuid.ToString
        hashItems = New Hashtable
        rtfText = ""
        outputpath = ""
        directorId = dirId
        ' A failure to create the folder is swallowed here, so it shows up only later, when the
        ' template copy fails inside ReplaceRptInFrm's catch blocks.
        If Not System.IO.Directory.Exists(outdir) Then
            Try
                System.IO.Directory.CreateDirectory(outdir)
            Catch ex As Exception
            End Try
        End If
        LoadFormData()
    End Sub
    ''' <summary>
    ''' Must run before ReplaceRptInFrm, because the tag loop reads dsXml and dsMain directly by
    ''' table name and row 0 without checking that they were loaded.
    ''' </summary>
    Sub LoadFormData()
        ' Held as Object, so GetData_ByMngNo is resolved by late binding at run time.
        Dim FLBLL As Object = New XMLdata_BLL
        dsXml = FLBLL.GetData_ByMngNo(gi_MngNo)
        FLBLL = Nothing
        '主表信息
        registerBll = New Rgister_BLL
        ' The same gi_MngNo used for dsXml selects the main data, narrowed to the director passed
        ' to the constructor.
        dsMain = registerBll.GetData_Form_main(directorId, gi_MngNo)
        registerBll = Nothing
    End Sub
    ''' <summary>
    ''' Copies the template to a GUID-named file, loads it, fills every tag node from the datasets
    ''' and the form arguments, then saves the result as FName in the output folder. Every exception
    ''' is caught inside, and the same path is returned whether or not the file was written, so
    ''' callers cannot tell success from the return value.
    ''' </summary>
    Public Function ReplaceRptInFrm(ByVal Templatefilename As String, _
                             ByVal FName As String, _
                             ByVal dateappointment As DateTimePicker, _
                              ByVal resion As String, _
                             ByVal offkmp As String, _
                             ByVal place As String, _
                             ByVal dtsig As DateTimePicker, _
                             ByVal dirname As String, _
                             ByVal desg As String) As String
        Dim rtftemplet As Net.Sgoliver.NRtfTree.Core.RtfTree = Nothing
        If System.IO.File.Exists(rtfpath & "\" & Templatefilename) Then
            Try
                ' A fresh GUID gives each call its own temporary name, so concurrent or repeated
                ' calls do not load each other's copies.
                Dim fname1 As String = System.Guid.NewGuid.ToString & ".rtf"
                If System.IO.File.Exists(outdir & "\" & fname1) Then
                    Try
                        System.IO.File.Delete(outdir & "\" & fname1)
                    Catch ex As Exception

                    End Try
                End If
                ' The third argument allows overwriting, so an existing file of that name does not
                ' stop the copy.
                System.IO.File.Copy(rtfpath & "\" & Templatefilename, outdir & "\" & fname1, True)

                If System.IO.File.Exists(outdir & "\" & fname1) Then
                    ' An earlier output with the same name is removed first; a failed delete is
                    ' ignored and the later save meets the old file.
                    If System.IO.File.Exists(outdir & "\" & FName) Then

                        Try
                            System.IO.File.Delete(outdir & "\" & FName)
                        Catch ex As Exception

                        End Try
                    End If
                    Try
                        rtfDoc = New Net.Sgoliver.NRtfTree.Core.RtfTree
                        Dim l As Integer = rtfDoc.LoadRtfFile(outdir & "\" & fname1)
                        If l < 0 Then Throw New InvalidDataException()
                    Catch ex As Exception
                        Throw
                    Finally
                        Try
                            System.IO.File.Delete(outdir & "\" & fname1)
                        Catch ex As Exception
                        End Try
                    End Try
                    '替换套表标记
                    RtfTagHelper.ReplaceCountTag("@kmcount", rtfDoc, dsMain.Tables("KmpDetail").Rows.Count - 1)
                    ' All three count tags receive the highest row index of KmpDetail, so three
                    ' detail rows pass 2 and an empty table passes -1.
                    RtfTagHelper.ReplaceCountTag("@@kmcount", rtfDoc, dsMain.Tables("KmpDetail").Rows.Count - 1)
                    RtfTagHelper.ReplaceCountTag("@mkmcount", rtfDoc, dsMain.Tables("KmpDetail").Rows.Count - 1)
                    ' Maps each tag's group key, alitem(3), to the row index most recently handed
                    ' out for that group, so repeated tags of one group walk down the KmpDetail
                    ' rows.
                    Dim dic As New Hashtable
                    ' Sequence counter for the numbered tags "@0", "@1" and so on; it only
                    ' advances when the next number in order is met.
                    Dim cRecord As Integer = 0
                    Try
                        ' Visits tag nodes in document order, and that order decides which
                        ' KmpDetail row each repeated tag receives.
                        For Each rtfnode As Net.Sgoliver.NRtfTree.Core.RtfTreeNode In rtfDoc.RootNode.SelectNodes(gs_RtfTagKeyword)
                            ' A per-tag catch, so a missing column or a row index past the end of
                            ' a table skips only that tag and the loop goes on with the next one.
                            Try
                                Dim alitem As ArrayList = RtfTagHelper.GetTagItems(rtfnode)
                                ' Nodes with an empty second item or no third item are skipped
                                ' before any counter changes; alitem(2) is the node that every
                                ' SetTagValue call writes into.
                                If alitem(1).ToString = "" Or alitem(2) Is Nothing Then Continue For

                                Dim cur_index As Integer
                                cur_index = 0
                                ' The first occurrence of a key gets index 0 and every later one
                                ' gets the previous index plus one; three nodes sharing a key get
                                ' rows 0, 1 and 2. The counter advances even when no branch below
                                ' matches the tag.
                                If dic.Item(alitem(3)) IsNot Nothing Then
                                    cur_index = dic.Item(alitem(3))
                                    dic.Item(alitem(3)) = cur_index + 1
                                    cur_index = dic.Item(alitem(3))
                                Else
                                    dic.Add(alitem(3), 0)
                                    cur_index = dic.Item(alitem(3))
                                End If
                                ' Matches only the next expected number: with cRecord at 0 only
                                ' "@0" matches, and it then becomes 1. A "@1" that appears before
                                ' "@0" matches no branch and is left alone. Each match writes
                                ' gs_RowNo.
                                If alitem(0).GetStringValue = "@" & cRecord.ToString Then
                                    RtfTagHelper.SetTagValue(alitem(2), gs_RowNo)
                                    cRecord = cRecord + 1
                                ElseIf alitem(0).GetStringValue = "@Rownumber" Then
                                    ' Taken from the first dsXml row, column SJupdatetime.
                                    RtfTagHelper.SetTagValue(alitem(2), CStr(ShareFun.GetValue(dsXml.Tables(_TBNAME_小写.XMLDATA表名).Rows(0)("SJupdatetime"), "StringValue")))
                                ElseIf alitem(0).GetStringValue = "@phoneNo" Then
                                    ' Fills only when the main table exists and has a row; a blank
                                    ' or whitespace phone value gets a fixed fallback text, and a
                                    ' missing row leaves the tag untouched.
                                    If dsMain.Tables(M_TBNAME.登记主表名) IsNot Nothing Then
                                        If dsMain.Tables(M_TBNAME.登记主表名).Rows.Count > 0 Then
                                            If ShareFun.GetValue(dsMain.Tables(M_TBNAME.登记主表名).Rows(0)("手机"), "StringValue").ToString.Trim.Length > 0 Then
                                                RtfTagHelper.SetTagValue(alitem(2), CStr(ShareFun.GetValue(dsMain.Tables(M_TBNAME.登记主表名).Rows(0)("手机"), "StringValue")))
                                            Else
                                                RtfTagHelper.SetTagValue(alitem(2), "无法获知")
                                            End If
                                        End If
                                    End If
                                ElseIf alitem(0).GetStringValue = "@入所地点" Then
                                    If dsMain.Tables(M_TBNAME.登记主表名) IsNot Nothing Then
                                        If dsMain.Tables(M_TBNAME.登记主表名).Rows.Count > 0 Then
                                            RtfTagHelper.SetTagValue(alitem(2), CStr(ShareFun.GetValue(dsMain.Tables(M_TBNAME.登记主表名).Rows(0)("暂住地"), "StringValue") & "，" & ShareFun.GetValue(dsMain.Tables(M_TBNAME.登记主表名).Rows(0)("暂住地"), "StringValue") & "，" & ShareFun.GetValue(dsMain.Tables(M_TBNAME.登记主表名).Rows(0)("暂住地"), "StringValue")))
                                        End If
                                    End If
                                ElseIf alitem(0).GetStringValue = "@入所时间" Then
                                    ' Same guard as the phone tag: with no main row the tag keeps
                                    ' its template text.
                                    If dsMain.Tables(M_TBNAME.登记主表名) IsNot Nothing Then
                                        If dsMain.Tables(M_TBNAME.登记主表名).Rows.Count > 0 Then
                                            RtfTagHelper.SetTagValue(alitem(2), CStr(ShareFun.GetValue(dsMain.Tables(M_TBNAME.登记主表名).Rows(0)("lrndate"), "StringValue")))
                                        End If
                                    End If
                                ElseIf alitem(0).GetStringValue = "@jgkstje" Then
                                    If dsMain.Tables(M_TBNAME.登记主表名) IsNot Nothing Then
                                        If dsMain.Tables(M_TBNAME.登记主表名).Rows.Count > 0 Then
                                            ' A value other than zero is rendered through
                                            ' UtilHelper.YearNumToCZ; zero writes a single
                                            ' full-width comma instead.
                                            If ShareFun.GetValue(dsMain.Tables(M_TBNAME.登记主表名).Rows(0)("jgkstje"), "StringValue").ToString.Trim <> "" AndAlso ShareFun.GetValue(dsMain.Tables(M_TBNAME.登记主表名).Rows(0)("jgkstje"), "StringValue").ToString.Trim <> 0 Then
                                                RtfTagHelper.SetTagValue(alitem(2), UtilHelper.YearNumToCZ(ShareFun.GetValue(dsMain.Tables(M_TBNAME.登记主表名).Rows(0)("jgkstje"), "StringValue")))
                                            Else
                                                RtfTagHelper.SetTagValue(alitem(2), "，")
                                            End If
                                        End If
                                    End If
                                ElseIf alitem(0).GetStringValue = "@dxwzyfwy" Then
                                    ' Reads row 0 with no row check and turns the stored code into
                                    ' a lettered label through GetDxwzyfwy.
                                    RtfTagHelper.SetTagValue(alitem(2), GetDxwzyfwy(CStr(ShareFun.GetValue(dsMain.Tables(M_TBNAME.登记主表名).Rows(0)("dxwzyfwy"), "StringValue"))))
                                ElseIf alitem(0).GetStringValue = "@jgksrq" Then
                                    ' Builds name, update user and phone-pincode from the first
                                    ' image-table row; with DIRNAME X, user Y, phone 123 and
                                    ' pincode 45 this gives "X，Y，123-45", and an empty DIRNAME
                                    ' writes an empty value.
                                    If ShareFun.GetValue(dsMain.Tables(M_TBNAME.映像资料表名).Rows(0)("DIRNAME"), "StringValue") <> "" Then
                                        RtfTagHelper.SetTagValue(alitem(2), CStr(ShareFun.GetValue(dsMain.Tables(M_TBNAME.映像资料表名).Rows(0)("DIRNAME"), "StringValue") & "，" & ShareFun.GetValue(dsMain.Tables(M_TBNAME.映像资料表名).Rows(0)("SJupdateuser"), "StringValue") & "，" & ShareFun.GetValue(dsMain.Tables(M_TBNAME.映像资料表名).Rows(0)("Fphone"), "StringValue") & "-" & ShareFun.GetValue(dsMain.Tables(M_TBNAME.映像资料表名).Rows(0)("Fpincode"), "StringValue")))
                                    Else
                                        RtfTagHelper.SetTagValue(alitem(2), "")
                                    End If
                                ElseIf alitem(0).GetStringValue = "@bjksrq" Then
                                    ' Same layout as the tag above but from the DirDetail table,
                                    ' and guarded by its row count rather than by DIRNAME.
                                    If dsMain.Tables("DirDetail").Rows.Count > 0 Then
                                        RtfTagHelper.SetTagValue(alitem(2), CStr(ShareFun.GetValue(dsMain.Tables("DirDetail").Rows(0)("DIRNAME"), "StringValue") & "，" & ShareFun.GetValue(dsMain.Tables("DirDetail").Rows(0)("SJupdateuser"), "StringValue") & "，" & ShareFun.GetValue(dsMain.Tables("DirDetail").Rows(0)("Fphone"), "StringValue") & "-" & ShareFun.GetValue(dsMain.Tables("DirDetail").Rows(0)("Fpincode"), "StringValue")))
                                    Else
                                        RtfTagHelper.SetTagValue(alitem(2), "")
                                    End If
                                ElseIf alitem(0).GetStringValue = "@jgkstime" Then
                                    ' The stored value is converted with CInt and looked up
                                    ' through GetCodeText; an empty lookup result writes an empty
                                    ' value.
                                    If dsMain.Tables(M_TBNAME.映像资料表名).Rows.Count > 0 AndAlso ShareFun.GetValue(dsMain.Tables(M_TBNAME.映像资料表名).Rows(0)("jgkstime"), "StringValue").ToString.Trim <> "" AndAlso GetCodeText(CInt(ShareFun.GetValue(dsMain.Tables(M_TBNAME.映像资料表名).Rows(0)("jgkstime"), "StringValue"))) <> "" Then
                                        RtfTagHelper.SetTagValue(alitem(2), GetCodeText(CInt(ShareFun.GetValue(dsMain.Tables(M_TBNAME.映像资料表名).Rows(0)("jgkstime"), "StringValue"))))
                                    Else
                                        RtfTagHelper.SetTagValue(alitem(2), "")
                                    End If
                                ElseIf alitem(0).GetStringValue = "@出所时间" Then
                                    ' Read straight from the first main row, with no row check; an
                                    ' empty table ends in the per-tag catch.
                                    RtfTagHelper.SetTagValue(alitem(2), CStr(ShareFun.GetValue(dsMain.Tables(M_TBNAME.登记主表名).Rows(0)("出所时间"), "StringValue")))
                                ElseIf alitem(0).GetStringValue = "@jgksbz" Then
                                    RtfTagHelper.SetTagValue(alitem(2), CStr(ShareFun.GetValue(dsMain.Tables(M_TBNAME.登记主表名).Rows(0)("jgksbz"), "StringValue")))
                                ElseIf alitem(0).GetStringValue = "@xingming" Then
                                    ' This tag receives the appointment date picker's value,
                                    ' formatted as year, month and day with 年/月/日 markers and no
                                    ' leading zeros.
                                    RtfTagHelper.SetTagValue(alitem(2), CStr(ShareFun.GetValue(dateappointment.Value.Date.ToString("yyyy年M月d日"), "StringValue")))
                                ElseIf alitem(0).GetStringValue = "@bjkstje" Then
                                    ' Same zero rule as jgkstje, except that zero writes an empty
                                    ' value rather than a comma.
                                    If ShareFun.GetValue(dsMain.Tables(M_TBNAME.登记主表名).Rows(0)("bjkstje"), "StringValue").ToString.Trim <> "" AndAlso ShareFun.GetValue(dsMain.Tables(M_TBNAME.登记主表名).Rows(0)("bjkstje"), "StringValue").ToString.Trim <> 0 Then
                                        RtfTagHelper.SetTagValue(alitem(2), UtilHelper.YearNumToCZ(ShareFun.GetValue(dsMain.Tables(M_TBNAME.登记主表名).Rows(0)("bjkstje"), "StringValue")))
                                    Else
                                        RtfTagHelper.SetTagValue(alitem(2), "")
                                    End If
                                ElseIf alitem(0).GetStringValue = "@jgkstjr" Then
                                    If ShareFun.GetValue(dsMain.Tables(M_TBNAME.登记主表名).Rows(0)("jgkstjr"), "StringValue").ToString.Trim <> "" AndAlso ShareFun.GetValue(dsMain.Tables(M_TBNAME.登记主表名).Rows(0)("jgkstjr"), "StringValue").ToString.Trim <> 0 Then
                                        RtfTagHelper.SetTagValue(alitem(2), UtilHelper.YearNumToCZ(ShareFun.GetValue(dsMain.Tables(M_TBNAME.登记主表名).Rows(0)("jgkstjr"), "StringValue")))
                                    Else
                                        RtfTagHelper.SetTagValue(alitem(2), "")
                                    End If
                                ElseIf alitem(0).GetStringValue = "@姓名" Then
                                    ' Filled from the resion argument, not from the datasets.
                                    RtfTagHelper.SetTagValue(alitem(2), CStr(ShareFun.GetValue(resion, "StringValue")))
                                ElseIf alitem(0).GetStringValue = "@原帮教时间" Then
                                    RtfTagHelper.SetTagValue(alitem(2), CStr(ShareFun.GetValue(offkmp, "StringValue")))
                                ElseIf alitem(0).GetStringValue = "@fulldate" Then
                                    ' Value comes entirely from GetFullDate; no dataset field is
                                    ' used.
                                    RtfTagHelper.SetTagValue(alitem(2), GetFullDate())
                                ElseIf alitem(0).GetStringValue = "@单位" Then
                                    ' Joins the first dsXml row's name, user, phone and pincode,
                                    ' with a space rather than a hyphen before the pincode, and
                                    ' upper-cases the whole string.
                                    RtfTagHelper.SetTagValue(alitem(2), (ShareFun.GetValue(dsXml.Tables(_TBNAME_小写.XMLDATA表名).Rows(0)("DIRNAME"), "StringValue") & "，" & ShareFun.GetValue(dsXml.Tables(_TBNAME_小写.XMLDATA表名).Rows(0)("SJupdateuser"), "StringValue") & "，" & ShareFun.GetValue(dsXml.Tables(_TBNAME_小写.XMLDATA表名).Rows(0)("Fphone"), "StringValue") & " " & ShareFun.GetValue(dsXml.Tables(_TBNAME_小写.XMLDATA表名).Rows(0)("Fpincode"), "StringValue")).ToString.ToUpper())
                                ElseIf alitem(0).GetStringValue = "@recordid" Then
                                    ' One-based display number: the first tag of a group shows 1,
                                    ' the second 2.
                                    RtfTagHelper.SetTagValue(alitem(2), CStr(cur_index + 1))
                                ElseIf alitem(0).GetStringValue = "@SPID" Then
                                    ' The row is the one picked for this tag's group by the
                                    ' counter in dic, so tags of one group that appear together in
                                    ' the template read the same detail record only if they use
                                    ' distinct keys in step.
                                    RtfTagHelper.SetTagValue(alitem(2), CStr(dsMain.Tables("KmpDetail").Rows(cur_index)("QUEST_SOURCE_ID")))
                                ElseIf alitem(0).GetStringValue = "@Question_Title" Then
                                    RtfTagHelper.SetTagValue(alitem(2), CStr(dsMain.Tables("KmpDetail").Rows(cur_index)("Quest_TITLE")))
                                ElseIf alitem(0).GetStringValue = "@multianswertitle" Then
                                    RtfTagHelper.SetTagValue(alitem(2), CStr(dsMain.Tables("KmpDetail").Rows(cur_index)("multianswertitle")))
                                ElseIf alitem(0).GetStringValue = "@multianswerid" Then
                                    RtfTagHelper.SetTagValue(alitem(2), CStr(dsMain.Tables("KmpDetail").Rows(cur_index)("multianswerid")))
                                ElseIf alitem(0).GetStringValue = "@answertext" Then
                                    ' The answer text passes through UtilHelper.YearNumToCZ before
                                    ' it is written.
                                    RtfTagHelper.SetTagValue(alitem(2), CStr(UtilHelper.YearNumToCZ(dsMain.Tables("KmpDetail").Rows(cur_index)("answertext"))))
                                ElseIf alitem(0).GetStringValue = "@hzqk" Then
                                    RtfTagHelper.SetTagValue(alitem(2), CStr(dsMain.Tables("KmpDetail").Rows(cur_index)("hzqk")))
                                ElseIf alitem(0).GetStringValue = "@gkrq" Then
                                    RtfTagHelper.SetTagValue(alitem(2), CStr(dsMain.Tables("KmpDetail").Rows(cur_index)("gkrq")))
                                ElseIf alitem(0).GetStringValue = "@fggzjd" Then
                                    ' Same zero rule as the main-table amounts, applied to the
                                    ' selected KmpDetail row; zero writes an empty value.
                                    If ShareFun.GetValue(dsMain.Tables("KmpDetail").Rows(cur_index)("fggzjd"), "StringValue").ToString.Trim <> "" AndAlso ShareFun.GetValue(dsMain.Tables("KmpDetail").Rows(cur_index)("fggzjd"), "StringValue").ToString.Trim <> 0 Then
                                        RtfTagHelper.SetTagValue(alitem(2), CStr(UtilHelper.YearNumToCZ(dsMain.Tables("KmpDetail").Rows(cur_index)("fggzjd"))))
                                    Else
                                        RtfTagHelper.SetTagValue(alitem(2), "")
                                    End If
                                ElseIf alitem(0).GetStringValue = "@fggzkssj" Then
                                    RtfTagHelper.SetTagValue(alitem(2), CStr(dsMain.Tables("KmpDetail").Rows(cur_index)("fggzkssj")))
                                ElseIf alitem(0).GetStringValue = "@fggzxgr" Then
                                    RtfTagHelper.SetTagValue(alitem(2), CStr(dsMain.Tables("KmpDetail").Rows(cur_index)("fggzxgr")))
                                ElseIf alitem(0).GetStringValue = "@fggzqq" Then
                                    RtfTagHelper.SetTagValue(alitem(2), CStr(dsMain.Tables("KmpDetail").Rows(cur_index)("fggzqq")))
                                ElseIf alitem(0).GetStringValue = "@gscyy" Then
                                    RtfTagHelper.SetTagValue(alitem(2), CStr(dsMain.Tables("KmpDetail").Rows(cur_index)("gscyy")))
                                ElseIf alitem(0).GetStringValue = "@gxxzymc" Then
                                    RtfTagHelper.SetTagValue(alitem(2), CStr(dsMain.Tables("KmpDetail").Rows(cur_index)("gxxzymc")))
                                ElseIf alitem(0).GetStringValue = "@gxxzyqk" Then
                                    RtfTagHelper.SetTagValue(alitem(2), CStr(dsMain.Tables("KmpDetail").Rows(cur_index)("gxxzyqk")))
                                ElseIf alitem(0).GetStringValue = "@qdqk" Then
                                    ' The last four tags take the caller's form values as they
                                    ' are, with no dataset lookup.
                                    RtfTagHelper.SetTagValue(alitem(2), place)
                                ElseIf alitem(0).GetStringValue = "@签发时间" Then
                                    ' The signing date uses the same year, month and day format as
                                    ' the appointment date tag.
                                    RtfTagHelper.SetTagValue(alitem(2), dtsig.Value.Date.ToString("yyyy年M月d日"))
                                ElseIf alitem(0).GetStringValue = "@zsmbq" Then
                                    RtfTagHelper.SetTagValue(alitem(2), dirname)
                                ElseIf alitem(0).GetStringValue = "@gxbhzbx" Then
                                    RtfTagHelper.SetTagValue(alitem(2), desg)
                                End If
                            Catch ex As Exception
                            End Try
                        Next

                        ' rtftemplet, not rtfDoc, is what is checked for unfilled tags and saved
                        ' to FName, so the values filled above reach the output only through this
                        ' copy step.
                        RtfTagHelper.CopyTree(rtftemplet, rtfDoc)
                        '检查是否有未输入的标签值
                        RtfTagHelper.CheckUnfilledTags(rtftemplet)
                        ' A save failure is swallowed by both nested catches, and the function
                        ' still returns the output path as though the file had been written.
                        Try
                            Try
                                rtftemplet.SaveRtf(outdir & "\" & FName)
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

            ' With the template missing, only this warning is shown; no file is produced, but the
            ' path below is still returned.
            MessageBox.Show("要使用的帮教卡模板" & "" & "丢失，请先将帮教卡放置在欲用路径中再行生成帮教卡！", gs_SubSysMessageTipString, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End If
        ' Always the output folder plus FName, built the same way as the save path.
        Return outdir & "\" & FName

    End Function
   
    ''' <summary>
    ''' Maps the stored codes "1" to "5" to fixed labels lettered a to e; any other input, including
    ''' an empty string, returns an empty string because sweep starts empty and no case matches.
    ''' </summary>
    Private Function GetDxwzyfwy(ByVal dxwzyfwy As String) As String
        Dim sweep As String = ""
        Select Case dxwzyfwy
            Case "1"
                sweep = "a、不佩戴；"
            Case "2"
                sweep = "b、佩戴微章；"
            Case "3"
                sweep = "c、佩戴红帽章"
            Case "4"
                sweep = "d、佩戴其他；"
            Case "5"
                sweep = "e、其他"
        End Select
        Return sweep
    End Function
End Class
