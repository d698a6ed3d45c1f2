Imports System.IO
Imports Net.Sgoliver.NRtfTree.Core
Imports W23ACBLL
Imports WebControlCS

Public Class ClsSh3

#Region " Fields "

    Private hsConfiginfo As Collections.Hashtable
    ''' <summary>
    ''' Template location. ReplaceRptInFrm joins this value, a backslash and the template file
    ''' name, both to test that the template exists and as the source it copies.
    ''' </summary>
    Public rtfpath As String = Application.StartupPath + "\RTF"
    Private Filename As String
    Public outputpath As String
    ''' <summary>
    ''' Working folder under the application start-up folder. The constructor creates it if it
    ''' is missing. Both the template copy and the finished document are written here, and the
    ''' path returned by ReplaceRptInFrm is built from it.
    ''' </summary>
    Private wordpath As String = Application.StartupPath + "\CreateSH31"
    ''' <summary>
    ''' Replaced with a new tree on every ReplaceRptInFrm call, so values from an earlier call
    ''' do not carry over.
    ''' </summary>
    Dim rtfCm As Net.Sgoliver.NRtfTree.Core.RtfTree
    ''' <summary>
    ''' xmlset holds organisation details: its first table's first row supplies columns 11 to 14
    ''' for the header and name fields. dtsetData holds the statistics: its first table is read
    ''' by a per-field row counter and by column names such as Age_range.
    ''' </summary>
    Private xmlset, dtsetData As DataSet

    Private Sh3ABLL As Form_SH3_BLL
    Private valueType As Integer
    ''' <summary>
    ''' Period bounds sent to GetData_Form_SH3. They are set once in dataLoad and never
    ''' recomputed.
    ''' </summary>
    Private startMonth_year As Integer
    Private endmonth_year As Integer
    ''' <summary>
    ''' Two pickers whose Checked states decide between a user-chosen period and the full
    ''' quarter range. Only the constructor reads them, through dataLoad.
    ''' </summary>
    Private dtprgt As DateTimePicker
    Private dtprgt1 As DateTimePicker
    Private paramguid As String = Guid.NewGuid().ToString()
#End Region

#Region " Constructors "

    ''' <summary>
    ''' The pickers must be stored before dataLoad runs, because dataLoad reads them. The data
    ''' is loaded once here, so later changes to the pickers do not reach ReplaceRptInFrm.
    ''' </summary>
    Public Sub New(ByVal dtp As DateTimePicker, ByVal dtp1 As DateTimePicker)
        'default values
        hsConfiginfo = New Collections.Hashtable()
        Filename = ""
        outputpath = ""
        dtprgt = dtp
        dtprgt1 = dtp1
        ' If the folder cannot be created the error is ignored. The later copy into it then
        ' fails inside ReplaceRptInFrm's own Try, and that method still returns a path.
        If System.IO.Directory.Exists(wordpath) = False Then
            Try
                Dim di As DirectoryInfo = System.IO.Directory.CreateDirectory(wordpath)
            Catch ex As Exception

            End Try

        End If

        dataLoad()
    End Sub

#End Region

#Region " Load Details "

    ''' <summary>
    ''' Both queries take the global gValueType, not the valueType field. Any failure here,
    ''' including a date that Convert.ToInt32 cannot take, is not caught and escapes the
    ''' constructor.
    ''' </summary>
    Private Sub dataLoad()
        xmlset = New XMLdata_BLL().GetXMLdata(gValueType)
        Sh3ABLL = New Form_SH3_BLL
        ' Both pickers must be checked to use their dates. If either one is unchecked, the
        ' range falls back to the FirstQuarter and FourthQuarter enum values.
        If dtprgt.Checked And dtprgt1.Checked Then
            startMonth_year = Convert.ToInt32(UtilHelper.DateToNumber(dtprgt.Value))
            endmonth_year = Convert.ToInt32(UtilHelper.DateToNumber(dtprgt1.Value))
        Else
            startMonth_year = Convert.ToInt32(DateType.FirstQuarter)
            endmonth_year = Convert.ToInt32(DateType.FourthQuarter)
        End If
        dtsetData = Sh3ABLL.GetData_Form_SH3(startMonth_year, endmonth_year, gValueType)

        ' The business object serves only this one query and is not kept.
        Sh3ABLL = Nothing
    End Sub

#End Region



    ''' <summary>
    ''' Fills the template named Templatefilename and writes the result as wordpath\FName. The
    ''' arguments place, dd, dirName and desg fill the place, date, branch-name and
    ''' responsible-person fields. The same path is returned whether or not the template was
    ''' found and whatever failed inside, so callers must check that the file exists.
    ''' </summary>
    Public Function ReplaceRptInFrm(ByVal Templatefilename As String, ByVal FName As String, ByVal place As String, ByVal dd As DateTimePicker, ByVal dirName As String, ByVal desg As String) As String
        If File.Exists(rtfpath + "\" + Templatefilename) Then

            Try
                ' A fresh GUID name gives each call its own working copy. The template itself
                ' is never opened for editing, and two calls do not share a copy.
                Dim copyfilename As String = Guid.NewGuid().ToString() + ".rtf"

                If System.IO.File.Exists(wordpath & "\" & copyfilename) Then
                    Try
                        File.Delete(wordpath & "\" & copyfilename)
                    Catch ex As Exception

                    End Try
                End If
                ' Overwrite is allowed, so a leftover file with the same name cannot make the
                ' copy fail.
                File.Copy(rtfpath + "\" + Templatefilename, wordpath & "\" & copyfilename, True)
                If System.IO.File.Exists(wordpath & "\" & copyfilename) Then

                    ' A previous output with the same FName is removed before the new one is
                    ' written. If it cannot be deleted, for example because it is open, the
                    ' error is ignored and the later save, also inside a Try, may fail
                    ' silently.
                    If System.IO.File.Exists(wordpath & "\" & FName) Then
                        Try
                            System.IO.File.Delete(wordpath & "\" & FName)
                        Catch ex As Exception

                        End Try
                    End If
                    Dim reval As Integer

                    Try
                        rtfCm = New RtfTree()
                        reval = rtfCm.LoadRtfFile(wordpath & "\" & copyfilename)
                    Catch ex As Exception
                    End Try
                    Try
                        File.Delete(wordpath & "\" & copyfilename)
                    Catch ex As Exception
                    End Try
                    ' These three calls run before the field loop and receive the last row
                    ' index of the data table. For example, a 5-row table passes 4 and an
                    ' empty table passes -1.
                    ReplaceBookmark("Child_M_1", rtfCm, dtsetData.Tables(0).Rows.Count - 1)
                    ReplaceBookmark("Child_F_1", rtfCm, dtsetData.Tables(0).Rows.Count - 1)
                    ReplaceBookmark("Total_1", rtfCm, dtsetData.Tables(0).Rows.Count - 1)


                    Dim rtselnodesRCd As RtfTreeNodeCollection
                    ' Maps each field key (element 8 of the field list) to the data row index
                    ' of its latest occurrence, counted from zero.
                    Dim hst As New Hashtable()
                    Dim rtfns As ArrayList
                    Dim row As Integer
                    Dim MxMinTag As RtfTree
                    Try
                        ' Counts FileDirNode matches. It is appended to the expected type
                        ' name, so the first match must be named FileDirNode0, the next
                        ' FileDirNode1, and so on.
                        Dim cnt As Integer = 0
                        ' Every field group in the tree is visited in document order.
                        ' ListFieldInNode turns each one into a list whose positions 2, 4 and
                        ' 8 are used below.
                        rtselnodesRCd = rtfCm.RootNode.SelectNodes("field")
                        For Each rtN As RtfTreeNode In rtselnodesRCd
                            ' Each field has its own Try, so a failing field is left as it was
                            ' and the loop moves on to the next one.
                            Try
                                rtfns = ListFieldInNode(rtN)

                                ' Or evaluates both sides. If element 2 is Nothing, ToString
                                ' throws and the field is skipped through the catch rather
                                ' than by this test.
                                If Not (rtfns(2).ToString() = "" Or rtfns(8) Is Nothing) Then
                                    row = 0

                                    ' The first time a key appears, row is 0. Each later
                                    ' appearance adds one. For example, on the third field
                                    ' with the same key row is 2: DragDTP prints "3" and
                                    ' DragDTP_to reads Rows(2). A row at or past the table's
                                    ' row count throws, and that field stays unreplaced.
                                    If Not (hst(rtfns(8)) Is Nothing) Then
                                        row = CType(hst(rtfns(8)), Integer)
                                        hst(rtfns(8)) = row + 1
                                        row = CType(hst(rtfns(8)), Integer)
                                    Else
                                        hst.Add(rtfns(8), 0)
                                        row = CType(hst(rtfns(8)), Integer)
                                    End If

                                    ' Only a type whose name ends in the current cnt value
                                    ' matches here. Each match fills in place and moves on to
                                    ' the next number.
                                    If rtfns(4).[GetType]().ToString = "W23ACBLL.FileDirNode" & cnt.ToString() Then
                                        ReplaceBookmark(CType(rtfns(4), RtfTreeNode), place)
                                        cnt = cnt + 1
                                    ElseIf rtfns(4).[GetType]().ToString = "W23ACBLL.DragShape" Then
                                        ReplaceBookmark(CType(rtfns(4), RtfTreeNode), CStr(NullToValue(xmlset.Tables(0).Rows(0)(11), "")))
                                    ElseIf rtfns(4).[GetType]().ToString = "W23ACBLL.DragText_Header" Then
                                        ReplaceBookmark(CType(rtfns(4), RtfTreeNode), GetReportHeader())
                                    ElseIf rtfns(4).[GetType]().ToString = "W23ACBLL.DragText" Then
                                        ' Columns 14, 13, 12 and 11 are joined in that order
                                        ' with empty separators, then upper-cased. For
                                        ' example, "a", "b", "c" and "d" become "ABCD".
                                        ReplaceBookmark(CType(rtfns(4), RtfTreeNode), (NullToValue(xmlset.Tables(0).Rows(0)(14), "") & _
                                                                   "" & NullToValue(xmlset.Tables(0).Rows(0)(13), "") & _
                                                                    "" & NullToValue(xmlset.Tables(0).Rows(0)(12), "") & _
                                                                     "" & NullToValue(xmlset.Tables(0).Rows(0)(11), "")).ToString().ToUpper())
                                    ElseIf rtfns(4).[GetType]().ToString = "W23ACBLL.DragDTP" Then
                                        ' Writes the one-based position of this field among
                                        ' fields sharing its key, which is always row + 1.
                                        ReplaceBookmark(CType(rtfns(4), RtfTreeNode), CStr(row + 1))
                                    ElseIf rtfns(4).[GetType]().ToString = "W23ACBLL.DragDTP_to" Then
                                        ReplaceBookmark(CType(rtfns(4), RtfTreeNode), CStr(dtsetData.Tables(0).Rows(row)("Age_range")))
                                    ElseIf rtfns(4).[GetType]().ToString = "W23ACBLL.DragDTP_to1" Then
                                        ReplaceBookmark(CType(rtfns(4), RtfTreeNode), CStr(dtsetData.Tables(0).Rows(row)("Age_range_Group1")))
                                    ElseIf rtfns(4).[GetType]().ToString = "W23ACBLL.DragDTP_to2" Then
                                        ReplaceBookmark(CType(rtfns(4), RtfTreeNode), CStr(dtsetData.Tables(0).Rows(row)("Age_range_Group2")))

                                    ElseIf rtfns(4).[GetType]().ToString = "W23ACBLL.DragDTP_total_children_number_boy_M_1" Then
                                        ' Fields using this pattern are left blank when the
                                        ' value is zero and otherwise go through
                                        ' UtilHelper.Convert2Ethiopic. An empty or non-numeric
                                        ' value counts as zero.
                                        If Val(NullToValue(dtsetData.Tables(0).Rows(row)("total_children_number_boy_M_1"), "").ToString().Trim()) <> 0 Then
                                            ReplaceBookmark(CType(rtfns(4), RtfTreeNode), UtilHelper.Convert2Ethiopic(NullToValue(dtsetData.Tables(0).Rows(row)("total_children_number_boy_M_1"), "")))
                                        Else
                                            ReplaceBookmark(CType(rtfns(4), RtfTreeNode), "")
                                        End If
                                    ElseIf rtfns(4).[GetType]().ToString = "W23ACBLL.DragDTP_total_children_number_girl_F_1" Then
                                        If Val(NullToValue(dtsetData.Tables(0).Rows(row)("total_children_number_girl_F_1"), "").ToString().Trim()) <> 0 Then
                                            ReplaceBookmark(CType(rtfns(4), RtfTreeNode), UtilHelper.Convert2Ethiopic(NullToValue(dtsetData.Tables(0).Rows(row)("total_children_number_girl_F_1"), "")))
                                        Else
                                            ReplaceBookmark(CType(rtfns(4), RtfTreeNode), "")
                                        End If
                                    ElseIf rtfns(4).[GetType]().ToString = "W23ACBLL.DragDTP_total_children_number_boy_total1" Then
                                        ' The type name ends in boy_total1, but the column
                                        ' read is total_children_number_boy_total_1.
                                        If Val(NullToValue(dtsetData.Tables(0).Rows(row)("total_children_number_boy_total_1"), "").ToString().Trim()) <> 0 Then
                                            ReplaceBookmark(CType(rtfns(4), RtfTreeNode), UtilHelper.Convert2Ethiopic(NullToValue(dtsetData.Tables(0).Rows(row)("total_children_number_boy_total_1"), "")))
                                        Else
                                            ReplaceBookmark(CType(rtfns(4), RtfTreeNode), "")
                                        End If

                                    ElseIf rtfns(4).[GetType]().ToString = "W23ACBLL.DragDTP_sub_total_children_number_boy_M_1" Then

                                        ' The sub-total fields use plain CStr with no blanking
                                        ' of zero. A zero prints as "0", and a DBNull cell
                                        ' makes CStr throw, so the field is skipped.
                                        ReplaceBookmark(CType(rtfns(4), RtfTreeNode), CStr(dtsetData.Tables(0).Rows(row)("sub_total_children_number_boy_M_1")))
                                    ElseIf rtfns(4).[GetType]().ToString = "W23ACBLL.DragDTP_sub_total_children_number_girl_F_1" Then

                                        ReplaceBookmark(CType(rtfns(4), RtfTreeNode), CStr(dtsetData.Tables(0).Rows(row)("sub_total_children_number_girl_F_1")))
                                    ElseIf rtfns(4).[GetType]().ToString = "W23ACBLL.DragDTP_total_children_number_total1" Then

                                        ReplaceBookmark(CType(rtfns(4), RtfTreeNode), CStr(dtsetData.Tables(0).Rows(row)("total_children_number_total_1")))
                                    ElseIf rtfns(4).[GetType]().ToString = "W23ACBLL.DragDTP_sub_total_children_number_total1" Then

                                        ReplaceBookmark(CType(rtfns(4), RtfTreeNode), CStr(dtsetData.Tables(0).Rows(row)("sub_total_children_number_total_1")))
                                    ElseIf rtfns(4).[GetType]().ToString = "W23ACBLL.DragDTP_sub_child_age_14_work_A_1" Then

                                        ReplaceBookmark(CType(rtfns(4), RtfTreeNode), CStr(dtsetData.Tables(0).Rows(row)("sub_child_age_14_work_A_1")))
                                    ElseIf rtfns(4).[GetType]().ToString = "W23ACBLL.DragDTP_sub_child_age_14_work_at_home_B_1" Then

                                        ReplaceBookmark(CType(rtfns(4), RtfTreeNode), CStr(dtsetData.Tables(0).Rows(row)("sub_child_age_14_work_at_home_B_1")))
                                    ElseIf rtfns(4).[GetType]().ToString = "W23ACBLL.DragDTP_child_age_14_work_C_1" Then

                                        ReplaceBookmark(CType(rtfns(4), RtfTreeNode), CStr(dtsetData.Tables(0).Rows(row)("child_age_14_work_C_1")))
                                    ElseIf rtfns(4).[GetType]().ToString = "W23ACBLL.DragDTP_sub_child_age_14_work_grand_total_1" Then

                                        ReplaceBookmark(CType(rtfns(4), RtfTreeNode), CStr(dtsetData.Tables(0).Rows(row)("sub_child_age_14_work_grand_total_1")))
                                    ElseIf rtfns(4).[GetType]().ToString = "W23ACBLL.DragDTP_child_talk_2" Then
                                        ' Uses the same zero-blanking and Convert2Ethiopic
                                        ' rule as the total_children fields, while its
                                        ' neighbours below use plain CStr.
                                        If Val(NullToValue(dtsetData.Tables(0).Rows(row)("child_talk_2"), "").ToString().Trim()) <> 0 Then
                                            ReplaceBookmark(CType(rtfns(4), RtfTreeNode), UtilHelper.Convert2Ethiopic(NullToValue(dtsetData.Tables(0).Rows(row)("child_talk_2"), "")))
                                        Else
                                            ReplaceBookmark(CType(rtfns(4), RtfTreeNode), "")
                                        End If
                                    ElseIf rtfns(4).[GetType]().ToString = "W23ACBLL.DragDTP_child_unstable_2" Then

                                        ReplaceBookmark(CType(rtfns(4), RtfTreeNode), CStr(dtsetData.Tables(0).Rows(row)("child_unstable_2")))
                                    ElseIf rtfns(4).[GetType]().ToString = "W23ACBLL.DragDTP_child_take_food_2" Then
                                        If Val(NullToValue(dtsetData.Tables(0).Rows(row)("child_take_food_2"), "").ToString().Trim()) <> 0 Then
                                            ReplaceBookmark(CType(rtfns(4), RtfTreeNode), UtilHelper.Convert2Ethiopic(NullToValue(dtsetData.Tables(0).Rows(row)("child_take_food_2"), "")))
                                        Else
                                            ReplaceBookmark(CType(rtfns(4), RtfTreeNode), "")
                                        End If
                                    ElseIf rtfns(4).[GetType]().ToString = "W23ACBLL.DragDTP_numbr_deaf_other_2" Then

                                        ReplaceBookmark(CType(rtfns(4), RtfTreeNode), CStr(dtsetData.Tables(0).Rows(row)("numbr_deaf_other_2")))
                                    ElseIf rtfns(4).[GetType]().ToString = "W23ACBLL.DragDTP_child_unstable_other_2" Then

                                        ReplaceBookmark(CType(rtfns(4), RtfTreeNode), CStr(dtsetData.Tables(0).Rows(row)("child_unstable_other_2")))
                                    ElseIf rtfns(4).[GetType]().ToString = "W23ACBLL.DragDTP_child_lk_at_you_other_2" Then

                                        ReplaceBookmark(CType(rtfns(4), RtfTreeNode), CStr(dtsetData.Tables(0).Rows(row)("child_lk_at_you_other_2")))
                                    ElseIf rtfns(4).[GetType]().ToString = "W23ACBLL.DragText_Place" Then
                                        ' Receives the same place text as the numbered
                                        ' FileDirNode fields.
                                        ReplaceBookmark(CType(rtfns(4), RtfTreeNode), place)
                                    ElseIf rtfns(4).[GetType]().ToString = "W23ACBLL.DragSH_3B_Form_Date" Then
                                        ' Only the date part is passed. CStr on a Date with a
                                        ' midnight time omits the time and uses the current
                                        ' culture's date format.
                                        ReplaceBookmark(CType(rtfns(4), RtfTreeNode), CStr(dd.Value.Date))
                                    ElseIf rtfns(4).[GetType]().ToString = "W23ACBLL.DragText_SH_3B_General_Branch_Name" Then
                                        ReplaceBookmark(CType(rtfns(4), RtfTreeNode), dirName)
                                    ElseIf rtfns(4).[GetType]().ToString = "W23ACBLL.DragText_Name_of_Responsible_Person1" Then
                                        ReplaceBookmark(CType(rtfns(4), RtfTreeNode), desg)
                                    End If
                                End If

                            Catch ex As Exception

                            End Try
                        Next

                        ' The two SaveDocument calls run first, in this order. The file
                        ' written afterwards comes from MxMinTag.
                        Call SaveDocument(MxMinTag, rtfCm)
                        Call SaveDocument(MxMinTag)
                        Try
                            Try

                                ' Written to the same wordpath\FName that the function
                                ' returns. Any error is swallowed by the nested Try blocks.
                                MxMinTag.SaveRtf(wordpath & "\" & FName)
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
            ' Shown only when the template path does not exist. The function still returns the
            ' output path afterwards.
            MessageBox.Show("Unable to access  Template file", msgcaption, MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End If
        ' This path is returned on every route through the function, including the
        ' missing-template and failure cases.
        Return wordpath & "\" & FName
    End Function

End Class
