Imports System.Data.OleDb
Imports Brasatia.Web.WebBLL
Imports WinHTMLEditorControl
Imports System.IO
Imports Net.Sgoliver.NRtfTree.Util
Imports WebControlCS
Imports W23ACBLL
Imports W23ACEntity


Public Class Clssh2

    ''' <summary>
    ''' Replaced by a fresh instance in LoadMasterData and set to Nothing once the report rows are
    ''' fetched, so this field holds no instance after construction.
    ''' </summary>
    Dim sh_bll As New W23ACBLL.Form_SH2_BLL
    ''' <summary>
    ''' Folder holding the RTF templates. ReplaceRptInFrm only reads templates from here and never
    ''' writes to them.
    ''' </summary>
    Public rtfpath As String = System.Windows.Forms.Application.StartupPath + "\Blready\42\"
    ''' <summary>
    ''' Working folder for template copies and the filled output. The constructor creates it if it
    ''' is missing, and ReplaceRptInFrm returns paths inside it.
    ''' </summary>
    Dim tempdir As String = System.Windows.Forms.Application.StartupPath + "\Blready\42\temp\"
    Dim TempName As String = System.Guid.NewGuid.ToString()
    Dim h As New Hashtable
    Dim datasource As String = ""
    Public outputpath As String = ""
    Dim rtfTree As Net.Sgoliver.NRtfTree.Core.RtfTree
    ''' <summary>
    ''' Report rows for the selected period. The nth tag sharing the same descriptor reads row n - 1
    ''' of the first table.
    ''' </summary>
    Dim RTFXbrl_DS As DataSet
    ''' <summary>
    ''' Company master details. Only row 0 of the first table is read, for the name and address
    ''' parts.
    ''' </summary>
    Dim mas_DS As DataSet
    Dim xbrlCount As Integer
    ''' <summary>
    ''' Both dates are numbers from UtilHelper.DateToNumber. They stay 0 unless both pickers are
    ''' checked.
    ''' </summary>
    Dim StartDate As Integer
    Dim ToDate As Integer
    Dim dtp, dtp1 As DateTimePicker
    ''' <summary>
    ''' The pickers must be stored before LoadMasterData runs, because it reads their Checked and
    ''' Value.
    ''' </summary>
    Sub New(ByVal dtp As DateTimePicker, ByVal dtp1 As DateTimePicker)
        Me.dtp = dtp
        Me.dtp1 = dtp1
        If Not Directory.Exists(tempdir) Then
            Try
                ' A failure to create the folder is swallowed. Later copies into it then fail
                ' inside ReplaceRptInFrm's own Catch blocks.
                Directory.CreateDirectory(tempdir)
            Catch ex As Exception

            End Try
        End If
        LoadMasterData()
    End Sub
    ''' <summary>
    ''' Fills mas_DS and RTFXbrl_DS once, at construction. Changing the pickers afterwards has no
    ''' effect unless this method is called again.
    ''' </summary>
    Sub LoadMasterData()
        Dim MasBizz As Object = New W23ACBLL.XMLdata_BLL
        mas_DS = MasBizz.GetData_XMLData(gEntityid)
        MasBizz = Nothing

        sh_bll = New W23ACBLL.Form_SH2_BLL()
        ' The period filter applies only when both pickers are checked. If either is unchecked,
        ' both dates become 0.
        If dtp.Checked = True And dtp1.Checked Then
            StartDate = Convert.ToInt32(UtilHelper.DateToNumber(dtp.Value))
            ToDate = Convert.ToInt32(UtilHelper.DateToNumber(dtp1.Value))
        Else
            StartDate = 0
            ToDate = 0
        End If
        ' The end date is passed before the start date, in the order this BLL method takes them.
        RTFXbrl_DS = sh_bll.GetData_Form_SH2(ToDate, StartDate, gEntityid)
        sh_bll = Nothing
    End Sub
    ''' <summary>
    ''' Copies the template to a GUID-named file in tempdir and loads it as an RTF tree. It fills
    ''' each tag from the datasets or the arguments, adds the logo, and saves the tree as FName in
    ''' tempdir. Every step's exceptions are swallowed.
    ''' </summary>
    Function ReplaceRptInFrm(ByVal Templatefilename As String, ByVal FName As String, ByVal place As String, ByVal dd As DateTimePicker, ByVal dirName As String, ByVal desg As String) As String
        If File.Exists(rtfpath + "\" + Templatefilename) Then
            Try
                ' Loading a fresh GUID-named copy keeps the template in rtfpath unchanged and
                ' stops runs from sharing a working file.
                Dim rtfTemplateCopy As String = System.Guid.NewGuid.ToString() + ".rtf"
                If File.Exists(tempdir + "\" + rtfTemplateCopy) Then
                    Try
                        File.Delete(tempdir + "\" + rtfTemplateCopy)
                    Catch ex As Exception

                    End Try
                End If
                File.Copy(rtfpath + "\" + Templatefilename, tempdir + "\" + rtfTemplateCopy, True)
                If File.Exists(tempdir + "\" + rtfTemplateCopy) Then
                    ' Any earlier output with the same name is removed first. A failed save then
                    ' leaves no stale file at that path.
                    If File.Exists(tempdir + "\" + FName) Then
                        Try
                            File.Delete(tempdir + "\" + FName)
                        Catch ex As Exception

                        End Try
                    End If
                    Try
                        rtfTree = New Net.Sgoliver.NRtfTree.Core.RtfTree
                        ' If loading fails, the error is swallowed and nothing is filled or saved.
                        rtfTree.LoadRtfFile(tempdir + "\" + rtfTemplateCopy)
                    Catch ex As Exception
                        Return (tempdir + "\" + FName)
                    Finally
                        Try
                            File.Delete(tempdir + "\" + rtfTemplateCopy)
                        Catch ex As Exception
                        End Try
                    End Try

                    ' Both helpers receive the index of the last report row. For an empty table
                    ' this is -1.
                    Write_User_Name(rtfTree, RTFXbrl_DS.Tables(0).Rows.Count() - 1)
                    Write_User_Date(rtfTree, RTFXbrl_DS.Tables(0).Rows.Count() - 1)
                    ' Counts how often each descriptor has been seen, so repeated tags step
                    ' through successive report rows.
                    Dim dupchk As Hashtable = New Hashtable()
                    Try

                        For Each Node As Net.Sgoliver.NRtfTree.Core.RtfTreeNode In rtfTree.RootNode.SelectNodes("tag")
                            Try
                                ' ar(0) is the node that gets written. ar(1) carries
                                ' DataMargeNode, which chooses the value source, and also serves
                                ' as the dupchk key.
                                Dim ar As ArrayList = Get_XbrlData_RTFstring(Node)
                                ' Or evaluates both sides, so ar(1) must not be Nothing. Tags with
                                ' an empty descriptor or no target are left as they are in the
                                ' template.
                                If ar(1).ToString() = "" Or ar(0) Is Nothing Then
                                    Continue For
                                End If
                                Dim count As Integer
                                count = 0
                                ' The nth sighting of a key gives count = n - 1. For example, the
                                ' third tag with one descriptor gets count 2, reads Rows(2), and a
                                ' ListRowValue tag writes "3".
                                If dupchk(ar(1)) IsNot Nothing Then
                                    count = dupchk(ar(1))
                                    dupchk(ar(1)) = count + 1
                                    count = dupchk(ar(1))
                                Else
                                    dupchk.Add(ar(1), 0)
                                    count = dupchk(ar(1))
                                End If
                                ' Only the first matching branch writes. A DataMargeNode with no
                                ' branch leaves the tag untouched.
                                If ar.Item(1).DataMargeNode = NodeType.Entity Then
                                    Write_XbrlData_RTFstring(ar(0), gEntityName)
                                ElseIf ar.Item(1).DataMargeNode = NodeType.Master Then
                                    Write_XbrlData_RTFstring(ar(0), CStr(CheckNull(mas_DS.Tables(0).Rows(0).Item("CompanyName"), "")))
                                ElseIf ar.Item(1).DataMargeNode = NodeType.DateTime Then
                                    Write_XbrlData_RTFstring(ar(0), GetCurrentDate())
                                ElseIf ar.Item(1).DataMargeNode = NodeType.RowValue Then
                                    ' Joins the master address as Address1, Address2, City and
                                    ' PinCode, then upper-cases it. For example, "a1", "a2",
                                    ' "city" and "pin" become "A1, A2, CITY - PIN".
                                    Write_XbrlData_RTFstring(ar(0), (CheckNull(mas_DS.Tables(0).Rows(0).Item("Address1"), "") & ", " & CheckNull(mas_DS.Tables(0).Rows(0).Item("Address2"), "") & ", " & CheckNull(mas_DS.Tables(0).Rows(0).Item("City"), "") & " - " & CheckNull(mas_DS.Tables(0).Rows(0).Item("PinCode"), "")).ToString.ToUpper())
                                ElseIf ar.Item(1).DataMargeNode = NodeType.ListRowValue Then
                                    Write_XbrlData_RTFstring(ar(0), CStr(count + 1))
                                ElseIf ar.Item(1).DataMargeNode = NodeType.Tag_basic_626_1_TextBlock Then
                                    ' If count is past the last report row, the exception goes to
                                    ' the per-node Catch and only this tag stays unfilled.
                                    Write_XbrlData_RTFstring(ar(0), CStr(RTFXbrl_DS.Tables(0).Rows(count).Item("tag_basic_626_1_TextBlock")))
                                ElseIf ar.Item(1).DataMargeNode = NodeType.Tag_basic_626_1_TextBlock_REV Then
                                    Write_XbrlData_RTFstring(ar(0), CStr(RTFXbrl_DS.Tables(0).Rows(count).Item("tag_basic_626_1_TextBlock_REV")))
                                ElseIf ar.Item(1).DataMargeNode = NodeType.Tag_basic_626_2_NumUnit Then
                                    ' A zero value leaves the tag blank. Any other value is
                                    ' written with UtilHelper.FormatCurrency. An empty value
                                    ' counts as zero.
                                    If Val(CheckNull(RTFXbrl_DS.Tables(0).Rows(count).Item("tag_basic_626_2_NumUnit"), "").ToString.Trim()) <> 0 Then
                                        Write_XbrlData_RTFstring(ar(0), UtilHelper.FormatCurrency(CheckNull(RTFXbrl_DS.Tables(0).Rows(count).Item("tag_basic_626_2_NumUnit"), "")))
                                    Else
                                        Write_XbrlData_RTFstring(ar(0), "")
                                    End If
                                ElseIf ar.Item(1).DataMargeNode = NodeType.Tag_basic_626_2_MoneyUnit Then
                                    Write_XbrlData_RTFstring(ar(0), CStr(RTFXbrl_DS.Tables(0).Rows(count).Item("tag_basic_626_2_MoneyUnit")))
                                ElseIf ar.Item(1).DataMargeNode = NodeType.Tag_basic_626_3_NumUnit Then
                                    ' Same zero-blank rule as the 626_2 NumUnit branch, applied to
                                    ' the 626_3 column.
                                    If Val(CheckNull(RTFXbrl_DS.Tables(0).Rows(count).Item("tag_basic_626_3_NumUnit"), "").ToString.Trim()) <> 0 Then
                                        Write_XbrlData_RTFstring(ar(0), UtilHelper.FormatCurrency(CheckNull(RTFXbrl_DS.Tables(0).Rows(count).Item("tag_basic_626_3_NumUnit"), "")))
                                    Else
                                        Write_XbrlData_RTFstring(ar(0), "")
                                    End If
                                ElseIf ar.Item(1).DataMargeNode = NodeType.Tag_basic_626_3_MoneyUnit Then
                                    Write_XbrlData_RTFstring(ar(0), CStr(RTFXbrl_DS.Tables(0).Rows(count).Item("tag_basic_626_3_MoneyUnit")))
                                ElseIf ar.Item(1).DataMargeNode = NodeType.Tag_basic_626_2_Manual Then
                                    Write_XbrlData_RTFstring(ar(0), CStr(RTFXbrl_DS.Tables(0).Rows(count).Item("tag_basic_626_2_Manual")))
                                ElseIf ar.Item(1).DataMargeNode = NodeType.Tag_basic_626_3_Manual Then
                                    Write_XbrlData_RTFstring(ar(0), CStr(RTFXbrl_DS.Tables(0).Rows(count).Item("tag_basic_626_3_Manual")))
                                ElseIf ar.Item(1).DataMargeNode = NodeType.Tag_basic_626_4_Manual Then
                                    Write_XbrlData_RTFstring(ar(0), CStr(RTFXbrl_DS.Tables(0).Rows(count).Item("tag_basic_626_4_Manual")))
                                ElseIf ar.Item(1).DataMargeNode = NodeType.Tag_basic_626_6_NumUnit Then
                                    ' Same zero-blank rule again, applied to the 626_6 column.
                                    If Val(CheckNull(RTFXbrl_DS.Tables(0).Rows(count).Item("tag_basic_626_6_NumUnit"), "").ToString.Trim()) <> 0 Then
                                        Write_XbrlData_RTFstring(ar(0), UtilHelper.FormatCurrency(CheckNull(RTFXbrl_DS.Tables(0).Rows(count).Item("tag_basic_626_6_NumUnit"), "")))
                                    Else
                                        Write_XbrlData_RTFstring(ar(0), "")
                                    End If
                                ElseIf ar.Item(1).DataMargeNode = NodeType.Tag_basic_626_6_MoneyUnit Then
                                    Write_XbrlData_RTFstring(ar(0), CStr(RTFXbrl_DS.Tables(0).Rows(count).Item("tag_basic_626_6_MoneyUnit")))
                                ElseIf ar.Item(1).DataMargeNode = NodeType.Tag_basic_626_5_Manual Then
                                    Write_XbrlData_RTFstring(ar(0), CStr(RTFXbrl_DS.Tables(0).Rows(count).Item("tag_basic_626_5_Manual")))
                                ElseIf ar.Item(1).DataMargeNode = NodeType.Tag_basic_626_6_Manual Then
                                    Write_XbrlData_RTFstring(ar(0), CStr(RTFXbrl_DS.Tables(0).Rows(count).Item("tag_basic_626_6_Manual")))
                                ElseIf ar.Item(1).DataMargeNode = NodeType.Tag_basic_162_6_6_NumConvEx Then
                                    ' Unlike the NumUnit branches, this value is written as
                                    ' stored, with no zero check or currency formatting.
                                    Write_XbrlData_RTFstring(ar(0), CStr(RTFXbrl_DS.Tables(0).Rows(count).Item("tag_basic_162_6_6_NumConvEx")))
                                ElseIf ar.Item(1).DataMargeNode = NodeType.Tag_basic_162_6_7_Manual Then
                                    Write_XbrlData_RTFstring(ar(0), CStr(RTFXbrl_DS.Tables(0).Rows(count).Item("tag_basic_162_6_7_Manual")))
                                ElseIf ar.Item(1).DataMargeNode = NodeType.Place Then
                                    ' Place, signing date, name and designation come straight from
                                    ' the caller's arguments, not from either dataset.
                                    Write_XbrlData_RTFstring(ar(0), place)
                                ElseIf ar.Item(1).DataMargeNode = NodeType.SignDate Then
                                    ' Only the date part of the picker value is used, converted to
                                    ' text with the current culture's format.
                                    Write_XbrlData_RTFstring(ar(0), CStr(dd.Value.Date))
                                ElseIf ar.Item(1).DataMargeNode = NodeType.DirName Then
                                    Write_XbrlData_RTFstring(ar(0), dirName)
                                ElseIf ar.Item(1).DataMargeNode = NodeType.desg Then
                                    Write_XbrlData_RTFstring(ar(0), desg)
                                End If

                            Catch ex As Exception

                            End Try
                        Next
                        ' The logo is added after every tag is filled and before the single save.
                        Write_User_Logo(rtfTree)
                        Try
                            ' A failed save is swallowed. The caller still receives the output
                            ' path.
                            rtfTree.SaveRtf((tempdir + "\" + FName))
                        Catch ex As Exception

                        End Try
                    Catch ex As Exception

                    End Try
                End If

            Catch ex As Exception

            End Try
        Else
            ' A missing template only shows this message. Nothing is copied or saved in that case.
            MessageBox.Show("The selected RTF template could not be located. Please select the correct path, or check with the system administrator.", MsgboxTitle, MessageBoxButtons.OK, MessageBoxIcon.Stop)
        End If
        ' This path is returned in every case. The file may not exist if the template was missing
        ' or any step failed.
        Return (tempdir + "\" + FName)
    End Function

End Class
