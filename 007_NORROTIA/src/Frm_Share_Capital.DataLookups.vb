Imports System.Windows.Forms
Imports System.Data
Imports System.Collections.Generic
Imports iTextSharp.text.pdf
Imports iTextSharp.text
Imports W23ACBLL.DAL
Imports W23ACEntity
Imports Brasatia.Web.WebUtil23AC
Imports W23ACBLL.Share
Imports System.Web
Imports System.Math
Imports WebControlCS
Imports RegistrationCommn
Imports BrasatiaException
Imports System.Data.DataTable
Imports System.Data.DataRow
Partial Public Class Frm_Share_Capital
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Business object that fsv saves through. For each grid row its DataSharedetais_MGT_7 and
    ''' DataPEFormMGT7 members are overwritten before AddMasterShareDetailsFormMGT7 is called, so
    ''' this one instance carries every saved row in turn.
    ''' </summary>
    Dim fsa As W23ACBLL.MGT7
    ''' <summary>
    ''' Financial year copied into every child entry that fss builds and every class row that fsv
    ''' saves. It must hold the right year before either runs, because both read it at that moment.
    ''' </summary>
    Dim fsb As Integer
    ''' <summary>
    ''' Data set read by fso, fsp and the two-argument fss. Its gpt table is searched by the
    ''' DATAFIELD column, and fst fills nothing while this set or that table is Nothing.
    ''' </summary>
    Private fsf As System.Data.DataSet
    ''' <summary>
    ''' Data set read by the parameterless fss and by fsn, fsq and fsr. Its gsd table lists grid
    ''' rows by KEY_FORM, and its gpt table holds child values matched either by FORM_ID or by
    ''' DATAFIELD.
    ''' </summary>
    Private fsj As System.Data.DataSet

    ''' <summary>
    ''' Rebuilds both grids from fsj. Each active gsd row of a form key becomes one grid row in
    ''' TO_DISPLAY order. The gpt rows whose FORM_ID equals that row's ID become FormMGT7 entries,
    ''' kept in the row's content cell Tag for fsv to save.
    ''' </summary>
    Private Sub fss()
        ' Clearing first keeps each grid row index equal to its position in the selected array,
        ' since the loop addresses new rows by i. It also drops child lists left in Tags by an
        ' earlier load.
        DGV_Details_Of_Share_Capital.Rows.Clear()
        DGV_Details_Of_Increase_Of_Share_Capital.Rows.Clear()
        If fsj IsNot Nothing Then
            If fsj.Tables(gsd) IsNot Nothing Then

                ' Only rows whose KEY_FORM is exactly the share-capital key and whose ACTIVE is 1
                ' are taken. For example, rows with TO_DISPLAY 3, 1, 2 come back as 1, 2, 3 and
                ' fill grid rows 0, 1, 2.
                Dim rows() As DataRow = fsj.Tables(gsd).Select("KEY_FORM = 'SHARE_CAPITAL_MGT7' AND ACTIVE = 1", "TO_DISPLAY ASC")

                Dim i As Integer
                ' With no matching rows the share-capital grid stays empty, and the increase query
                ' below still runs.
                If rows.Length > 0 Then
                    For i = 0 To rows.Length - 1
                        DGV_Details_Of_Share_Capital.Rows.Add()
                        ' The ID cell is the value fsv later saves as the class Id, and the value
                        ' the child filter below matches on.
                        DGV_Details_Of_Share_Capital.Rows(i).Cells(idxClassCol).Value = rows(i).Item(CNt.StrColID).CtNull(0)
                        DGV_Details_Of_Share_Capital.Rows(i).Cells(idxClassName).Value = rows(i).Item(CNt.StrName).CtNull(0)
                        ' Without the gpt table the class row still appears, but its content cell
                        ' gets no child list.
                        If fsj.Tables(gpt) IsNot Nothing Then
                            Dim childList As New List(Of EntityBaseNew)

                            ' The ID is placed in the filter unquoted, as a literal; an ID of 12
                            ' gives the filter FORM_ID = 12.
                            Dim childRows() As DataRow = fsj.Tables(gpt).Select("FORM_ID = " & rows(i).Item(CNt.StrColID).CtNull(0))

                            If childRows.Length > 0 Then
                                Dim DR_Ki_Thue_Hien_Tai As System.Data.DataRow

                                ' Each child row becomes a new FormMGT7 holding its own ID,
                                ' entered value and tag ID, the year from fsb, and the flag
                                ' FROM_DEFAULT, which every entry built here carries.
                                For Each DR_Ki_Thue_Hien_Tai In childRows
                                    Dim DV_C1 As New FormMGT7
                                    DV_C1.Id = DR_Ki_Thue_Hien_Tai.Item(CNt.StrColID).CtNull(0)
                                    DV_C1.DataInput = DR_Ki_Thue_Hien_Tai.Item(CNt.StrDataInput).CtNull(0)
                                    DV_C1.TagId = DR_Ki_Thue_Hien_Tai.Item(CNt.StrTagID).CtNull(0)
                                    DV_C1.Fyear = fsb
                                    DV_C1.FlagC1 = "FROM_DEFAULT"
                                    childList.Add(DV_C1)
                                Next

                                ' The list is stored only when at least one child matched.
                                ' Otherwise the cell Tag holds no list, and fsv passes that
                                ' Nothing on as Childs.
                                DGV_Details_Of_Share_Capital.Rows(i).Cells(idxContentMGT7).Tag = childList
                            End If
                        End If
                    Next
                End If

                ' The same array variable is reused for the increase-of-capital key. The steps
                ' below mirror the share-capital loop but write to the second grid's own column
                ' indexes.
                rows = fsj.Tables(gsd).Select("KEY_FORM = 'INCREASE_OF_SHARE_CAPITAL_MGT7' AND ACTIVE = 1", "TO_DISPLAY ASC")
                Dim j As Integer

                If rows.Length > 0 Then
                    For j = 0 To rows.Length - 1
                        DGV_Details_Of_Increase_Of_Share_Capital.Rows.Add()
                        DGV_Details_Of_Increase_Of_Share_Capital.Rows(j).Cells(idxClassCol1).Value = rows(j).Item(CNt.StrColID).CtNull(0)
                        DGV_Details_Of_Increase_Of_Share_Capital.Rows(j).Cells(idxClassName1).Value = rows(j).Item(CNt.StrName).CtNull(0)


                        If fsj.Tables(gpt) IsNot Nothing Then
                            Dim childList As New List(Of EntityBaseNew)

                            ' Children are found by the same FORM_ID rule. A gpt row whose FORM_ID
                            ' equals a class ID in both grids is therefore attached to both.
                            Dim childRows() As DataRow = fsj.Tables(gpt).Select("FORM_ID = " & rows(j).Item(CNt.StrColID).CtNull(0))

                            If childRows.Length > 0 Then
                                Dim DR_Ki_Thue_Hien_Tai As System.Data.DataRow

                                For Each DR_Ki_Thue_Hien_Tai In childRows
                                    Dim DV_C1 As New FormMGT7
                                    DV_C1.Id = DR_Ki_Thue_Hien_Tai.Item(CNt.StrColID).CtNull(0)
                                    DV_C1.DataInput = DR_Ki_Thue_Hien_Tai.Item(CNt.StrDataInput).CtNull(0)
                                    DV_C1.TagId = DR_Ki_Thue_Hien_Tai.Item(CNt.StrTagID).CtNull(0)
                                    DV_C1.Fyear = fsb
                                    DV_C1.FlagC1 = "FROM_DEFAULT"
                                    childList.Add(DV_C1)
                                Next

                                ' Stored in the increase grid's content cell, which fsv reads back
                                ' in its second save loop.
                                DGV_Details_Of_Increase_Of_Share_Capital.Rows(j).Cells(idxContentMGT71).Tag = childList
                            End If
                        End If
                    Next
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Loads one text box from fsj's gpt table by exact DATAFIELD key. On a match, the first row's
    ''' DataInput, trimmed, becomes the text and Tag becomes 1. On no match, or when fsj or the
    ''' table is missing, the box is left empty with Tag -1.
    ''' </summary>
    Private Sub fsn(ByVal Datafield As String, ByVal txt As TextBox)
        ' Clearing the text and setting Tag to -1 before the lookup means a miss never keeps a
        ' value from an earlier load. Callers can test for -1 to see that nothing was found.
        txt.Text = ""
        txt.Tag = -1
        If fsj IsNot Nothing Then
            If fsj.Tables(gpt) IsNot Nothing Then

                ' The key sits inside single quotes, so a key containing an apostrophe ends the
                ' literal early and makes Select throw.
                Dim DataR() As DataRow = fsj.Tables(gpt).Select("DATAFIELD = '" & Datafield & "'")


                If DataR.Length > 0 Then

                    ' Only the first row Select returns is used; further rows with the same key
                    ' are ignored.
                    txt.Text = DataR(0).Item(CNt.StrDataInput).CtNull(0).ToString.Trim
                    ' Tag becomes the integer 1, not the row ID as in fso. Any later key built
                    ' from this box's Tag therefore reads "1".
                    txt.Tag = 1
                Else
                End If

            Else
            End If
        Else
        End If
    End Sub

    ''' <summary>
    ''' Same lookup as fsn but against fsf, and on a match Tag takes the row's ID instead of 1. fst
    ''' builds later keys from some of these Tags, so the found ID feeds into them.
    ''' </summary>
    Private Sub fso(ByVal Datafield As String, ByVal txt As TextBox)
        txt.Text = ""
        txt.Tag = -1
        If fsf IsNot Nothing Then
            If fsf.Tables(gpt) IsNot Nothing Then

                Dim DataR() As DataRow = fsf.Tables(gpt).Select("DATAFIELD = '" & Datafield & "'")


                If DataR.Length > 0 Then
                    txt.Text = DataR(0).Item(CNt.StrDataInput).CtNull(0).ToString.Trim
                    ' For example, a matched row with ID 57 leaves Tag 57, and any key later built
                    ' from this box's Tag contains "57".
                    txt.Tag = DataR(0).Item(CNt.StrColID).CtNull(0)
                Else
                End If

            Else
            End If
        Else
        End If
    End Sub

    ''' <summary>
    ''' Reads the year companion of a field from fsf. The key passed in gets the suffix _YEAR, so
    ''' base key AB looks up DATAFIELD AB_YEAR. A hit sets Tag to 1; a miss leaves the text empty
    ''' and Tag -1.
    ''' </summary>
    Private Sub fsp(ByVal Datafield As String, ByVal txt As TextBox)
        txt.Text = ""
        txt.Tag = -1
        If fsf IsNot Nothing Then
            If fsf.Tables(gpt) IsNot Nothing Then

                Dim DataR() As DataRow = fsf.Tables(gpt).Select("DATAFIELD = '" & Datafield & "_YEAR'")

                If DataR.Length > 0 Then

                    txt.Text = DataR(0).Item(CNt.StrDataInput).CtNull(0).ToString.Trim
                    txt.Tag = 1
                Else
                End If

            Else
            End If
        Else

        End If
    End Sub

    ''' <summary>
    ''' The fsj counterpart of fsp, with the same _YEAR suffix and the same 1 or -1 Tag.
    ''' </summary>
    Private Sub fsq(ByVal Datafield As String, ByVal txt As TextBox)
        txt.Text = ""
        txt.Tag = -1
        If fsj IsNot Nothing Then
            If fsj.Tables(gpt) IsNot Nothing Then

                Dim DataR() As DataRow = fsj.Tables(gpt).Select("DATAFIELD = '" & Datafield & "_YEAR'")

                If DataR.Length > 0 Then

                    txt.Text = DataR(0).Item(CNt.StrDataInput).CtNull(0).ToString.Trim
                    txt.Tag = 1
                Else
                End If

            Else
            End If
        Else
        End If
    End Sub

    ''' <summary>
    ''' Looks up the _DATE companion of a field key in fsj, so key AB matches DATAFIELD AB_DATE. Tag
    ''' is 1 on a hit and -1 otherwise.
    ''' </summary>
    Private Sub fsr(ByVal Datafield As String, ByVal txt As TextBox)
        txt.Text = ""
        txt.Tag = -1
        If fsj IsNot Nothing Then
            If fsj.Tables(gpt) IsNot Nothing Then

                Dim DataR() As DataRow = fsj.Tables(gpt).Select("DATAFIELD = '" & Datafield & "_DATE'")

                If DataR.Length > 0 Then

                    txt.Text = DataR(0).Item(CNt.StrDataInput).CtNull(0).ToString.Trim
                    txt.Tag = 1

                Else
                End If

            Else
            End If
        Else
        End If
    End Sub

    ''' <summary>
    ''' Overload of fss that takes a key and a box. It does fsr's _DATE lookup against fsf instead
    ''' of fsj, and VB tells it apart from the parameterless grid loader by its arguments.
    ''' </summary>
    Private Sub fss(ByVal Datafield As String, ByVal txt As TextBox)
        txt.Text = ""
        txt.Tag = -1
        If fsf IsNot Nothing Then
            If fsf.Tables(gpt) IsNot Nothing Then

                Dim DataR() As DataRow = fsf.Tables(gpt).Select("DATAFIELD = '" & Datafield & "_DATE'")

                If DataR.Length > 0 Then

                    txt.Text = DataR(0).Item(CNt.StrDataInput).CtNull(0).ToString.Trim
                    txt.Tag = 1

                Else
                End If

            Else
            End If
        Else
        End If
    End Sub

    ''' <summary>
    ''' Fills the form's text boxes from fsf. Each key joins the Tag strings of two boxes, so every
    ''' box named in a key needs a non-Nothing Tag or ToString throws. Because fso rewrites the Tag
    ''' of each box it fills, the call order decides which Tag a later key sees. Some boxes are then
    ''' recomputed from others, and the _YEAR companions are loaded last.
    ''' </summary>
    Private Sub fst()
        If fsf IsNot Nothing Then
            If fsf.Tables(gpt) IsNot Nothing Then

                ' txtD1_10 is filled first because its resulting Tag, the matched row ID or -1,
                ' becomes part of the key for txtH1_11 further down.
                fso(txtD1_9.Tag.ToString, txtD1_10)

                fso(txtE1_19.Tag.ToString & txtE_19.Tag.ToString, txtE1_20)
                fso(txtE1_21.Tag.ToString & txtE_19.Tag.ToString, txtF1_20)
                fso(txtE1_22.Tag.ToString & txtE_19.Tag.ToString, txtG1_20)
                ' This call rewrites txtE1_22.Tag. The txtG1_22 call two lines below, and all
                ' later keys using txtE1_22, are built from the ID found here (or -1), not from
                ' the Tag used in the txtG1_20 key above.
                fso(txtE1_19.Tag.ToString & txtE_21.Tag.ToString, txtE1_22)
                fso(txtE1_21.Tag.ToString & txtE_21.Tag.ToString, txtF1_22)
                fso(txtE1_22.Tag.ToString & txtE_21.Tag.ToString, txtG1_22)

                ' txtE1_23.Tag is replaced here in the same way, then read by the keys for
                ' txtG1_23, txtH1_24 and txtH1_25.
                fso(txtE1_19.Tag.ToString & txtE01_3.Tag.ToString, txtE1_23)
                fso(txtE1_21.Tag.ToString & txtE01_3.Tag.ToString, txtF1_23)
                fso(txtE1_23.Tag.ToString & txtE01_3.Tag.ToString, txtG1_23)
                fso(txtE1_19.Tag.ToString & txtE01_4.Tag.ToString, txtE1_24)
                fso(txtE1_21.Tag.ToString & txtE01_4.Tag.ToString, txtF1_24)
                fso(txtE1_22.Tag.ToString & txtE01_4.Tag.ToString, txtG1_24)
                fso(txtE1_23.Tag.ToString & txtE01_4.Tag.ToString, txtH1_24)
                fso(txtE1_19.Tag.ToString & txtE01_5.Tag.ToString, txtE1_25)
                fso(txtE1_21.Tag.ToString & txtE01_5.Tag.ToString, txtF1_25)
                fso(txtE1_22.Tag.ToString & txtE01_5.Tag.ToString, txtG1_25)
                fso(txtE1_23.Tag.ToString & txtE01_5.Tag.ToString, txtH1_25)


                fso(txtF1_19.Tag.ToString & txtF_8.Tag.ToString, txtF1_26)
                fso(txtF1_21.Tag.ToString & txtF_8.Tag.ToString, txtG1_26)
                fso(txtF1_22.Tag.ToString & txtF_8.Tag.ToString, txtH1_26)

                fso(txtF1_19.Tag.ToString & txtF02_6.Tag.ToString, txtF1_32)
                fso(txtF1_21.Tag.ToString & txtF02_6.Tag.ToString, txtG1_32)
                fso(txtF1_22.Tag.ToString & txtF02_6.Tag.ToString, txtH1_32)
                fso(txtF1_39.Tag.ToString & txtF02_6.Tag.ToString, txtI1_32)
                fso(txtF1_19.Tag.ToString & txtF02_7.Tag.ToString, txtF1_33)
                fso(txtF1_21.Tag.ToString & txtF02_7.Tag.ToString, txtG1_33)
                fso(txtF1_22.Tag.ToString & txtF02_7.Tag.ToString, txtH1_33)
                fso(txtF1_39.Tag.ToString & txtF02_7.Tag.ToString, txtI1_33)

                fso(txtF1_19.Tag.ToString & txtF022_6.Tag.ToString, txtF1_40)
                fso(txtF1_21.Tag.ToString & txtF022_6.Tag.ToString, txtG1_40)
                fso(txtF1_22.Tag.ToString & txtF022_6.Tag.ToString, txtH1_40)
                fso(txtF1_39.Tag.ToString & txtF022_6.Tag.ToString, txtI1_40)
                fso(txtF1_19.Tag.ToString & txtF022_7.Tag.ToString, txtF1_41)
                fso(txtF1_21.Tag.ToString & txtF022_7.Tag.ToString, txtG1_41)
                fso(txtF1_22.Tag.ToString & txtF022_7.Tag.ToString, txtH1_41)
                fso(txtF1_39.Tag.ToString & txtF022_7.Tag.ToString, txtI1_41)


                ' Replaces the text fso just loaded into txtE1_20 with E21 minus E22, treating an
                ' empty box as 0. For example, "500" and "120" give 380, and "500" with an empty
                ' box gives 500. The texts are converted late-bound, so non-numeric text raises a
                ' cast error. txtE1_22 still holds its loaded value here, since it is recomputed
                ' only below.
                txtE1_20.Text = IIf(txtE1_21.Text <> "", txtE1_21.Text, 0) - IIf(txtE1_22.Text <> "", txtE1_22.Text, 0)
                ' From here the derived boxes carry Tags copied from other boxes, and any later
                ' key built from them uses the copied value.
                txtE1_20.Tag = txtE1_21.Tag
                txtF1_20.Text = IIf(txtF1_21.Text <> "", txtF1_21.Text, 0) - IIf(txtF1_22.Text <> "", txtF1_22.Text, 0)
                txtF1_20.Tag = txtE1_22.Tag
                txtG1_20.Text = IIf(txtG1_21.Text <> "", txtG1_21.Text, 0) - IIf(txtG1_22.Text <> "", txtG1_22.Text, 0)
                txtG1_20.Tag = txtF1_21.Tag

                ' Three-term difference with empty boxes treated as 0: 1000, 200 and empty give
                ' 800. This overwrites the loaded text of txtE1_22, and the next line also
                ' replaces its Tag.
                txtE1_22.Text = IIf(txtE1_23.Text <> "", txtE1_23.Text, 0) - IIf(txtE1_24.Text <> "", txtE1_24.Text, 0) - IIf(txtE1_25.Text <> "", txtE1_25.Text, 0)
                txtE1_22.Tag = txtE1_23.Tag
                txtF1_22.Text = IIf(txtF1_23.Text <> "", txtF1_23.Text, 0) - IIf(txtF1_24.Text <> "", txtF1_24.Text, 0) - IIf(txtF1_25.Text <> "", txtF1_25.Text, 0)
                txtF1_22.Tag = txtE1_24.Tag
                txtG1_22.Text = IIf(txtG1_23.Text <> "", txtG1_23.Text, 0) - IIf(txtG1_24.Text <> "", txtG1_24.Text, 0) - IIf(txtG1_25.Text <> "", txtG1_25.Text, 0)
                txtG1_22.Tag = txtF1_23.Tag
                txtH1_22.Text = IIf(txtH1_23.Text <> "", txtH1_23.Text, 0) - IIf(txtH1_24.Text <> "", txtH1_24.Text, 0) - IIf(txtH1_25.Text <> "", txtH1_25.Text, 0)
                txtH1_22.Tag = txtG1_23.Tag


                ' Runs after the recomputation, so it overwrites the txtH1_22 text just computed
                ' and resets its Tag. Its key uses txtE1_22.Tag, which now holds the value copied
                ' from txtE1_23.
                fso(txtE1_22.Tag.ToString & txtE_22.Tag.ToString, txtH1_22)


                txtI1_20.Text = IIf(txtE1_20.Text <> "", txtE1_20.Text, 0) + IIf(txtF1_20.Text <> "", txtF1_20.Text, 0) + IIf(txtG1_20.Text <> "", txtG1_20.Text, 0)
                txtI1_20.Tag = txtH1_21.Tag

                txtI1_22.Text = IIf(txtE1_22.Text <> "", txtE1_22.Text, 0) + IIf(txtF1_22.Text <> "", txtF1_22.Text, 0) + IIf(txtG1_22.Text <> "", txtG1_22.Text, 0) + IIf(txtH1_22.Text <> "", txtH1_22.Text, 0)
                txtI1_22.Tag = txtH1_23.Tag


                ' The key uses the Tag just copied into txtI1_22, so that copy must come before
                ' this call.
                fso(txtI1_22.Tag.ToString & txtE_23.Tag.ToString, txtI1_23)


                fso(txtI1_26.Tag.ToString & txtE_24.Tag.ToString, txtI1_27)


                ' From here every key starts with txtH1_43.Tag, which no call in this method
                ' rewrites. Only the second part of each key can vary with earlier steps.
                fso(txtH1_43.Tag.ToString & txtH1_2_3.Tag.ToString, txtH1_3)

                fso(txtH1_43.Tag.ToString & txtF_29.Tag.ToString, txtF1_31)
                fso(txtH1_43.Tag.ToString & txtH_31.Tag.ToString, txtI1_30)
                fso(txtH1_43.Tag.ToString & txtH1_3_2.Tag.ToString, txtI1_31)

                fso(txtH1_43.Tag.ToString & txtH_32.Tag.ToString, txtI1_34)

                fso(txtH1_43.Tag.ToString & txtH1_4.Tag.ToString, txtI1_38)

                fso(txtH1_43.Tag.ToString & txtH1_5.Tag.ToString, txtI1_42)

                fso(txtH1_43.Tag.ToString & txtH1_6.Tag.ToString, txtH1_7)

                fso(txtH1_43.Tag.ToString & txtJ_6.Tag.ToString, txtJ1_6)
                fso(txtH1_43.Tag.ToString & txtJ_7.Tag.ToString, txtJ1_7)
                fso(txtH1_43.Tag.ToString & txtJ_8.Tag.ToString, txtJ1_8)
                fso(txtH1_43.Tag.ToString & txtJ_9.Tag.ToString, txtJ1_9)

                fso(txtH1_43.Tag.ToString & txtK_6.Tag.ToString, txtK1_6)
                fso(txtH1_43.Tag.ToString & txtK_7.Tag.ToString, txtK1_7)
                fso(txtH1_43.Tag.ToString & txtK_8.Tag.ToString, txtK1_8)
                fso(txtH1_43.Tag.ToString & txtK_9.Tag.ToString, txtK1_9)

                fso(txtH1_43.Tag.ToString & txtL_6.Tag.ToString, txtL1_6)
                fso(txtH1_43.Tag.ToString & txtL_7.Tag.ToString, txtL1_7)
                fso(txtH1_43.Tag.ToString & txtL_8.Tag.ToString, txtL1_8)
                fso(txtH1_43.Tag.ToString & txtL_9.Tag.ToString, txtL1_9)

                '10
                fso(txtH1_43.Tag.ToString & txtD1_10.Tag.ToString, txtH1_11)
                'D
                fso(txtH1_43.Tag.ToString & txtE_22.Tag.ToString, txtH1_24)
                ' These loads replace what earlier calls put into txtH1_25 and txtH1_26; the last
                ' write to a box wins.
                fso(txtH1_43.Tag.ToString & txtE_25.Tag.ToString, txtH1_25)
                fso(txtH1_43.Tag.ToString & txtE_26.Tag.ToString, txtH1_26)
                fso(txtH1_43.Tag.ToString & txtE_27.Tag.ToString, txtH1_27)
                fso(txtH1_43.Tag.ToString & txtE_28.Tag.ToString, txtH1_28)
                'E
                fso(txtH1_43.Tag.ToString & txtF_6.Tag.ToString, txtF1_11)
                fso(txtH1_43.Tag.ToString & txtF_7.Tag.ToString, txtF1_12)
                fso(txtH1_43.Tag.ToString & txtF_8.Tag.ToString, txtF1_13)
                fso(txtH1_43.Tag.ToString & txtF_9.Tag.ToString, txtF1_14)
                fso(txtH1_43.Tag.ToString & txtF_10.Tag.ToString, txtF1_15)


                'F
                fso(txtH1_43.Tag.ToString & txtG_6.Tag.ToString, txtG1_11)
                fso(txtH1_43.Tag.ToString & txtG_7.Tag.ToString, txtG1_12)
                fso(txtH1_43.Tag.ToString & txtG_8.Tag.ToString, txtG1_13)
                fso(txtH1_43.Tag.ToString & txtG_9.Tag.ToString, txtG1_14)
                fso(txtH1_43.Tag.ToString & txtG_10.Tag.ToString, txtG1_15)

                'G
                fso(txtH1_43.Tag.ToString & txtH_14.Tag.ToString, txtH1_16)

                'H
                fso(txtH1_43.Tag.ToString & txtI_6.Tag.ToString, txtI1_11)
                fso(txtH1_43.Tag.ToString & txtI_7.Tag.ToString, txtI1_12)
                fso(txtH1_43.Tag.ToString & txtI_8.Tag.ToString, txtI1_13)
                fso(txtH1_43.Tag.ToString & txtI_9.Tag.ToString, txtI1_14)
                fso(txtH1_43.Tag.ToString & txtI_10.Tag.ToString, txtI1_15)

                fso(txtH1_43.Tag.ToString & txtG_18.Tag.ToString, txtG1_19)
                fso(txtH1_43.Tag.ToString & txtH_19.Tag.ToString, txtH1_20)


                ' The _YEAR pass repeats the value-key pattern but builds keys from the Tags as
                ' they stand now. txtE1_22 and txtE1_23 were rewritten above, so a year key for
                ' those rows can differ from the key its value was loaded with.
                fsp(txtE1_19.Tag.ToString & txtE_19.Tag.ToString, txtE1_20_year)
                fsp(txtE1_21.Tag.ToString & txtE_19.Tag.ToString, txtF1_20_year)
                fsp(txtE1_22.Tag.ToString & txtE_19.Tag.ToString, txtG1_20_year)
                fsp(txtE1_19.Tag.ToString & txtE_21.Tag.ToString, txtE1_22_year)
                fsp(txtE1_21.Tag.ToString & txtE_21.Tag.ToString, txtF1_22_year)
                fsp(txtE1_22.Tag.ToString & txtE_21.Tag.ToString, txtG1_22_year)

                fsp(txtE1_19.Tag.ToString & txtE01_3.Tag.ToString, txtE1_23_year)
                fsp(txtE1_21.Tag.ToString & txtE01_3.Tag.ToString, txtF1_23_year)
                fsp(txtE1_23.Tag.ToString & txtE01_3.Tag.ToString, txtG1_23_year)
                fsp(txtE1_19.Tag.ToString & txtE01_4.Tag.ToString, txtE1_24_year)
                fsp(txtE1_21.Tag.ToString & txtE01_4.Tag.ToString, txtF1_24_year)
                fsp(txtE1_22.Tag.ToString & txtE01_4.Tag.ToString, txtG1_24_year)
                fsp(txtE1_23.Tag.ToString & txtE01_4.Tag.ToString, txtH1_24_year)
                fsp(txtE1_19.Tag.ToString & txtE01_5.Tag.ToString, txtE1_25_year)
                fsp(txtE1_21.Tag.ToString & txtE01_5.Tag.ToString, txtF1_25_year)
                fsp(txtE1_22.Tag.ToString & txtE01_5.Tag.ToString, txtG1_25_year)
                fsp(txtE1_23.Tag.ToString & txtE01_5.Tag.ToString, txtH1_25_year)


                fsp(txtF1_19.Tag.ToString & txtF_8.Tag.ToString, txtF1_26_year)
                fsp(txtF1_21.Tag.ToString & txtF_8.Tag.ToString, txtG1_26_year)
                fsp(txtF1_22.Tag.ToString & txtF_8.Tag.ToString, txtH1_26_year)

                fsp(txtF1_19.Tag.ToString & txtF02_6.Tag.ToString, txtF1_32_year)
                fsp(txtF1_21.Tag.ToString & txtF02_6.Tag.ToString, txtG1_32_year)
                fsp(txtF1_22.Tag.ToString & txtF02_6.Tag.ToString, txtH1_32_year)
                fsp(txtF1_39.Tag.ToString & txtF02_6.Tag.ToString, txtI1_32_year)
                fsp(txtF1_19.Tag.ToString & txtF02_7.Tag.ToString, txtF1_33_year)
                fsp(txtF1_21.Tag.ToString & txtF02_7.Tag.ToString, txtG1_33_year)
                fsp(txtF1_22.Tag.ToString & txtF02_7.Tag.ToString, txtH1_33_year)
                fsp(txtF1_39.Tag.ToString & txtF02_7.Tag.ToString, txtI1_33_year)

                fsp(txtF1_19.Tag.ToString & txtF022_6.Tag.ToString, txtF1_40_year)
                fsp(txtF1_21.Tag.ToString & txtF022_6.Tag.ToString, txtG1_40_year)
                fsp(txtF1_22.Tag.ToString & txtF022_6.Tag.ToString, txtH1_40_year)
                fsp(txtF1_39.Tag.ToString & txtF022_6.Tag.ToString, txtI1_40_year)
                fsp(txtF1_19.Tag.ToString & txtF022_7.Tag.ToString, txtF1_41_year)
                fsp(txtF1_21.Tag.ToString & txtF022_7.Tag.ToString, txtG1_41_year)
                fsp(txtF1_22.Tag.ToString & txtF022_7.Tag.ToString, txtH1_41_year)
                fsp(txtF1_39.Tag.ToString & txtF022_7.Tag.ToString, txtI1_41_year)

            End If
        End If
    End Sub

    ''' <summary>
    ''' Fills the same boxes from fsj through fsn and fsq, in an order that mostly mirrors fst, plus
    ''' the E1_27 to G1_29 boxes and their years. There is no recomputation step. Because fsn sets
    ''' matched Tags to 1, keys built from boxes filled here read 1 or -1 instead of a row ID.
    ''' </summary>
    Private Sub fsu()
        If fsj IsNot Nothing Then
            If fsj.Tables(gpt) IsNot Nothing Then

                ' On a match txtD1_10.Tag becomes 1, and the later txtH1_11 key is txtH1_43.Tag
                ' followed by "1"; on a miss it ends in "-1".
                fsn(txtD1_9.Tag.ToString, txtD1_10)

                fsn(txtE1_19.Tag.ToString & txtE_19.Tag.ToString, txtE1_20)
                fsn(txtE1_21.Tag.ToString & txtE_19.Tag.ToString, txtF1_20)
                fsn(txtE1_22.Tag.ToString & txtE_19.Tag.ToString, txtG1_20)
                ' After this call txtE1_22.Tag is 1 or -1. The keys for txtG1_22, txtG1_24,
                ' txtG1_25 and the rows 27 to 29 in column G use that value.
                fsn(txtE1_19.Tag.ToString & txtE_21.Tag.ToString, txtE1_22)
                fsn(txtE1_21.Tag.ToString & txtE_21.Tag.ToString, txtF1_22)
                fsn(txtE1_22.Tag.ToString & txtE_21.Tag.ToString, txtG1_22)

                ' txtE1_23.Tag is set to 1 or -1 here, before the txtG1_23, txtH1_24 and txtH1_25
                ' keys read it.
                fsn(txtE1_19.Tag.ToString & txtE01_3.Tag.ToString, txtE1_23)
                fsn(txtE1_21.Tag.ToString & txtE01_3.Tag.ToString, txtF1_23)
                fsn(txtE1_23.Tag.ToString & txtE01_3.Tag.ToString, txtG1_23)
                fsn(txtE1_19.Tag.ToString & txtE01_4.Tag.ToString, txtE1_24)
                fsn(txtE1_21.Tag.ToString & txtE01_4.Tag.ToString, txtF1_24)
                fsn(txtE1_22.Tag.ToString & txtE01_4.Tag.ToString, txtG1_24)
                fsn(txtE1_23.Tag.ToString & txtE01_4.Tag.ToString, txtH1_24)
                fsn(txtE1_19.Tag.ToString & txtE01_5.Tag.ToString, txtE1_25)
                fsn(txtE1_21.Tag.ToString & txtE01_5.Tag.ToString, txtF1_25)
                fsn(txtE1_22.Tag.ToString & txtE01_5.Tag.ToString, txtG1_25)
                fsn(txtE1_23.Tag.ToString & txtE01_5.Tag.ToString, txtH1_25)

                fsn(txtF1_19.Tag.ToString & txtF_8.Tag.ToString, txtF1_26)
                fsn(txtF1_21.Tag.ToString & txtF_8.Tag.ToString, txtG1_26)
                fsn(txtF1_22.Tag.ToString & txtF_8.Tag.ToString, txtH1_26)

                fsn(txtF1_19.Tag.ToString & txtF02_6.Tag.ToString, txtF1_32)
                fsn(txtF1_21.Tag.ToString & txtF02_6.Tag.ToString, txtG1_32)
                fsn(txtF1_22.Tag.ToString & txtF02_6.Tag.ToString, txtH1_32)
                fsn(txtF1_39.Tag.ToString & txtF02_6.Tag.ToString, txtI1_32)
                fsn(txtF1_19.Tag.ToString & txtF02_7.Tag.ToString, txtF1_33)
                fsn(txtF1_21.Tag.ToString & txtF02_7.Tag.ToString, txtG1_33)
                fsn(txtF1_22.Tag.ToString & txtF02_7.Tag.ToString, txtH1_33)
                fsn(txtF1_39.Tag.ToString & txtF02_7.Tag.ToString, txtI1_33)

                fsn(txtF1_19.Tag.ToString & txtF022_6.Tag.ToString, txtF1_40)
                fsn(txtF1_21.Tag.ToString & txtF022_6.Tag.ToString, txtG1_40)
                fsn(txtF1_22.Tag.ToString & txtF022_6.Tag.ToString, txtH1_40)
                fsn(txtF1_39.Tag.ToString & txtF022_6.Tag.ToString, txtI1_40)
                fsn(txtF1_19.Tag.ToString & txtF022_7.Tag.ToString, txtF1_41)
                fsn(txtF1_21.Tag.ToString & txtF022_7.Tag.ToString, txtG1_41)
                fsn(txtF1_22.Tag.ToString & txtF022_7.Tag.ToString, txtH1_41)
                fsn(txtF1_39.Tag.ToString & txtF022_7.Tag.ToString, txtI1_41)

                ' The E1_27 to G1_29 boxes are loaded only on this path; fst has no calls filling
                ' them.
                fsn(txtE1_19.Tag.ToString & txtE_23.Tag.ToString, txtE1_27)
                fsn(txtE1_21.Tag.ToString & txtE_23.Tag.ToString, txtF1_27)
                fsn(txtE1_22.Tag.ToString & txtE_23.Tag.ToString, txtG1_27)

                fsn(txtE1_19.Tag.ToString & txtE_24.Tag.ToString, txtE1_28)
                fsn(txtE1_21.Tag.ToString & txtE_24.Tag.ToString, txtF1_28)
                fsn(txtE1_22.Tag.ToString & txtE_24.Tag.ToString, txtG1_28)

                fsn(txtE1_19.Tag.ToString & txtE_25.Tag.ToString, txtE1_29)
                fsn(txtE1_21.Tag.ToString & txtE_25.Tag.ToString, txtF1_29)
                fsn(txtE1_22.Tag.ToString & txtE_25.Tag.ToString, txtG1_29)

                ' Keys from here start with txtH1_43.Tag, which no call in this method rewrites.
                ' Only the second part of each key can depend on earlier steps.
                fsn(txtH1_43.Tag.ToString & txtH1_2_3.Tag.ToString, txtH1_3)

                fsn(txtH1_43.Tag.ToString & txtF_29.Tag.ToString, txtF1_31)

                fsn(txtH1_43.Tag.ToString & txtH_31.Tag.ToString, txtI1_30)

                fsn(txtH1_43.Tag.ToString & txtH1_3_2.Tag.ToString, txtI1_31)

                fsn(txtH1_43.Tag.ToString & txtH_32.Tag.ToString, txtI1_34)

                fsn(txtH1_43.Tag.ToString & txtH1_4.Tag.ToString, txtI1_38)

                fsn(txtH1_43.Tag.ToString & txtH1_5.Tag.ToString, txtI1_42)

                fsn(txtH1_43.Tag.ToString & txtH1_6.Tag.ToString, txtH1_7)

                fsn(txtH1_43.Tag.ToString & txtJ_6.Tag.ToString, txtJ1_6)
                fsn(txtH1_43.Tag.ToString & txtJ_7.Tag.ToString, txtJ1_7)
                fsn(txtH1_43.Tag.ToString & txtJ_8.Tag.ToString, txtJ1_8)
                fsn(txtH1_43.Tag.ToString & txtJ_9.Tag.ToString, txtJ1_9)

                fsn(txtH1_43.Tag.ToString & txtK_6.Tag.ToString, txtK1_6)
                fsn(txtH1_43.Tag.ToString & txtK_7.Tag.ToString, txtK1_7)
                fsn(txtH1_43.Tag.ToString & txtK_8.Tag.ToString, txtK1_8)
                fsn(txtH1_43.Tag.ToString & txtK_9.Tag.ToString, txtK1_9)

                fsn(txtH1_43.Tag.ToString & txtL_6.Tag.ToString, txtL1_6)
                fsn(txtH1_43.Tag.ToString & txtL_7.Tag.ToString, txtL1_7)
                fsn(txtH1_43.Tag.ToString & txtL_8.Tag.ToString, txtL1_8)
                fsn(txtH1_43.Tag.ToString & txtL_9.Tag.ToString, txtL1_9)

                '10
                fsn(txtH1_43.Tag.ToString & txtD1_10.Tag.ToString, txtH1_11)
                'D
                fsn(txtH1_43.Tag.ToString & txtE_22.Tag.ToString, txtH1_24)
                ' As in fst, these loads replace earlier ones into txtH1_25 and txtH1_26; the last
                ' call wins.
                fsn(txtH1_43.Tag.ToString & txtE_25.Tag.ToString, txtH1_25)
                fsn(txtH1_43.Tag.ToString & txtE_26.Tag.ToString, txtH1_26)
                fsn(txtH1_43.Tag.ToString & txtE_27.Tag.ToString, txtH1_27)
                fsn(txtH1_43.Tag.ToString & txtE_28.Tag.ToString, txtH1_28)
                'E
                fsn(txtH1_43.Tag.ToString & txtF_6.Tag.ToString, txtF1_11)
                fsn(txtH1_43.Tag.ToString & txtF_7.Tag.ToString, txtF1_12)
                fsn(txtH1_43.Tag.ToString & txtF_8.Tag.ToString, txtF1_13)
                fsn(txtH1_43.Tag.ToString & txtF_9.Tag.ToString, txtF1_14)
                fsn(txtH1_43.Tag.ToString & txtF_10.Tag.ToString, txtF1_15)


                'F
                fsn(txtH1_43.Tag.ToString & txtG_6.Tag.ToString, txtG1_11)
                fsn(txtH1_43.Tag.ToString & txtG_7.Tag.ToString, txtG1_12)
                fsn(txtH1_43.Tag.ToString & txtG_8.Tag.ToString, txtG1_13)
                fsn(txtH1_43.Tag.ToString & txtG_9.Tag.ToString, txtG1_14)
                fsn(txtH1_43.Tag.ToString & txtG_10.Tag.ToString, txtG1_15)

                'G
                fsn(txtH1_43.Tag.ToString & txtH_14.Tag.ToString, txtH1_16)


                'H
                fsn(txtH1_43.Tag.ToString & txtI_6.Tag.ToString, txtI1_11)
                fsn(txtH1_43.Tag.ToString & txtI_7.Tag.ToString, txtI1_12)
                fsn(txtH1_43.Tag.ToString & txtI_8.Tag.ToString, txtI1_13)
                fsn(txtH1_43.Tag.ToString & txtI_9.Tag.ToString, txtI1_14)
                fsn(txtH1_43.Tag.ToString & txtI_10.Tag.ToString, txtI1_15)


                fsn(txtH1_43.Tag.ToString & txtG_18.Tag.ToString, txtG1_19)
                fsn(txtH1_43.Tag.ToString & txtH_19.Tag.ToString, txtH1_20)

                ' Year companions come from fsj with the same key pattern, read after the value
                ' loads have changed the Tags of txtE1_22 and txtE1_23.
                fsq(txtE1_19.Tag.ToString & txtE_19.Tag.ToString, txtE1_20_year)
                fsq(txtE1_21.Tag.ToString & txtE_19.Tag.ToString, txtF1_20_year)
                fsq(txtE1_22.Tag.ToString & txtE_19.Tag.ToString, txtG1_20_year)
                fsq(txtE1_19.Tag.ToString & txtE_21.Tag.ToString, txtE1_22_year)
                fsq(txtE1_21.Tag.ToString & txtE_21.Tag.ToString, txtF1_22_year)
                fsq(txtE1_22.Tag.ToString & txtE_21.Tag.ToString, txtG1_22_year)

                fsq(txtE1_19.Tag.ToString & txtE01_3.Tag.ToString, txtE1_23_year)
                fsq(txtE1_21.Tag.ToString & txtE01_3.Tag.ToString, txtF1_23_year)
                fsq(txtE1_23.Tag.ToString & txtE01_3.Tag.ToString, txtG1_23_year)
                fsq(txtE1_19.Tag.ToString & txtE01_4.Tag.ToString, txtE1_24_year)
                fsq(txtE1_21.Tag.ToString & txtE01_4.Tag.ToString, txtF1_24_year)
                fsq(txtE1_22.Tag.ToString & txtE01_4.Tag.ToString, txtG1_24_year)
                fsq(txtE1_23.Tag.ToString & txtE01_4.Tag.ToString, txtH1_24_year)
                fsq(txtE1_19.Tag.ToString & txtE01_5.Tag.ToString, txtE1_25_year)
                fsq(txtE1_21.Tag.ToString & txtE01_5.Tag.ToString, txtF1_25_year)
                fsq(txtE1_22.Tag.ToString & txtE01_5.Tag.ToString, txtG1_25_year)
                fsq(txtE1_23.Tag.ToString & txtE01_5.Tag.ToString, txtH1_25_year)


                fsq(txtF1_19.Tag.ToString & txtF_8.Tag.ToString, txtF1_26_year)
                fsq(txtF1_21.Tag.ToString & txtF_8.Tag.ToString, txtG1_26_year)
                fsq(txtF1_22.Tag.ToString & txtF_8.Tag.ToString, txtH1_26_year)

                fsq(txtF1_19.Tag.ToString & txtF02_6.Tag.ToString, txtF1_32_year)
                fsq(txtF1_21.Tag.ToString & txtF02_6.Tag.ToString, txtG1_32_year)
                fsq(txtF1_22.Tag.ToString & txtF02_6.Tag.ToString, txtH1_32_year)
                fsq(txtF1_39.Tag.ToString & txtF02_6.Tag.ToString, txtI1_32_year)
                fsq(txtF1_19.Tag.ToString & txtF02_7.Tag.ToString, txtF1_33_year)
                fsq(txtF1_21.Tag.ToString & txtF02_7.Tag.ToString, txtG1_33_year)
                fsq(txtF1_22.Tag.ToString & txtF02_7.Tag.ToString, txtH1_33_year)
                fsq(txtF1_39.Tag.ToString & txtF02_7.Tag.ToString, txtI1_33_year)

                fsq(txtF1_19.Tag.ToString & txtF022_6.Tag.ToString, txtF1_40_year)
                fsq(txtF1_21.Tag.ToString & txtF022_6.Tag.ToString, txtG1_40_year)
                fsq(txtF1_22.Tag.ToString & txtF022_6.Tag.ToString, txtH1_40_year)
                fsq(txtF1_39.Tag.ToString & txtF022_6.Tag.ToString, txtI1_40_year)
                fsq(txtF1_19.Tag.ToString & txtF022_7.Tag.ToString, txtF1_41_year)
                fsq(txtF1_21.Tag.ToString & txtF022_7.Tag.ToString, txtG1_41_year)
                fsq(txtF1_22.Tag.ToString & txtF022_7.Tag.ToString, txtH1_41_year)
                fsq(txtF1_39.Tag.ToString & txtF022_7.Tag.ToString, txtI1_41_year)

                ' Year companions for the rows filled only on this path use the same three
                ' left-hand Tags as their value loads above.
                fsq(txtE1_19.Tag.ToString & txtE_23.Tag.ToString, txtE1_27_year)
                fsq(txtE1_21.Tag.ToString & txtE_23.Tag.ToString, txtF1_27_year)
                fsq(txtE1_22.Tag.ToString & txtE_23.Tag.ToString, txtG1_27_year)

                fsq(txtE1_19.Tag.ToString & txtE_24.Tag.ToString, txtE1_28_year)
                fsq(txtE1_21.Tag.ToString & txtE_24.Tag.ToString, txtF1_28_year)
                fsq(txtE1_22.Tag.ToString & txtE_24.Tag.ToString, txtG1_28_year)

                fsq(txtE1_19.Tag.ToString & txtE_25.Tag.ToString, txtE1_29_year)
                fsq(txtE1_21.Tag.ToString & txtE_25.Tag.ToString, txtF1_29_year)
                fsq(txtE1_22.Tag.ToString & txtE_25.Tag.ToString, txtG1_29_year)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Saves every row of both grids in grid order, one save call per row. For each row it
    ''' overwrites fsa's shared fields with the row's ID, class name, type GeneralInfo and the year
    ''' in fsb, hands over the child list from the content cell Tag, and calls
    ''' AddMasterShareDetailsFormMGT7.
    ''' </summary>
    Private Sub fsv()
        Dim i As Integer
        For i = 0 To DGV_Details_Of_Share_Capital.Rows.Count - 1

            ' The same DataSharedetais_MGT_7 object is reused for every row, so each field must be
            ' assigned before the save call. A field skipped here would still hold the previous
            ' row's value.
            fsa.DataSharedetais_MGT_7.Id = DGV_Details_Of_Share_Capital.Rows(i).Cells(idxClassCol).Value.CtNull(0)
            fsa.DataSharedetais_MGT_7.ClassName = DGV_Details_Of_Share_Capital.Rows(i).Cells(idxClassName).Value.CtNull(0)
            fsa.DataSharedetais_MGT_7.Type = "GeneralInfo"
            fsa.DataSharedetais_MGT_7.Fyear = fsb

            ' Childs receives the list fss stored, or Nothing for a class with no child rows. The
            ' grids must therefore have been filled by fss before saving.
            fsa.DataPEFormMGT7.Childs = DGV_Details_Of_Share_Capital.Rows(i).Cells(idxContentMGT7).Tag
            fsa.AddMasterShareDetailsFormMGT7()

        Next

        ' Increase rows go through the same save call with the same Type and year. Within what
        ' this method sets, the two grids' records differ only by their IDs, names and child
        ' lists.
        For i = 0 To DGV_Details_Of_Increase_Of_Share_Capital.Rows.Count - 1

            fsa.DataSharedetais_MGT_7.Id = DGV_Details_Of_Increase_Of_Share_Capital.Rows(i).Cells(idxClassCol1).Value.CtNull(0)
            fsa.DataSharedetais_MGT_7.ClassName = DGV_Details_Of_Increase_Of_Share_Capital.Rows(i).Cells(idxClassName1).Value.CtNull(0)
            fsa.DataSharedetais_MGT_7.Type = "GeneralInfo"
            fsa.DataSharedetais_MGT_7.Fyear = fsb

            ' The child list comes from the increase grid's own content cell, filled by the second
            ' loop of fss.
            fsa.DataPEFormMGT7.Childs = DGV_Details_Of_Increase_Of_Share_Capital.Rows(i).Cells(idxContentMGT71).Tag
            fsa.AddMasterShareDetailsFormMGT7()

        Next
    End Sub
End Class
