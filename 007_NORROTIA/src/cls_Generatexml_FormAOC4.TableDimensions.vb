Imports System.Text
Imports System.Data
Imports System.Data.SqlClient
Imports W23AC.BLL
Imports System.Math
Imports System.Drawing
Imports WebControlCS
Imports itextsharp
Imports itextsharp.text
Imports itextsharp.text.pdf


Partial Public Class cls_Generatexml_FormAOC4

#Region "Declare Variable"
    ''' <summary>
    ''' Shared output document; this function appends each generated line here and also collects the
    ''' same lines separately to return them.
    ''' </summary>
    Dim str_Buffer As System.Text.StringBuilder
    ''' <summary>
    ''' Raised by one while a table's breakdown rows are written, so every line is passed one more
    ''' than the incoming value to GetIDcontent, then restored afterwards.
    ''' </summary>
    Dim counter_Balance As Integer
    ''' <summary>
    ''' Matched against the open_stat column of tblDimens to select current period amounts;
    ''' int_PrevContext does the same for the previous period.
    ''' </summary>
    Dim int_Context As Integer
    Dim int_PrevContext As Integer
    Dim ds_Data As DataSet
    Dim ds_Member As DataSet
#End Region

#Region "Function used in Function Table and Table Disaggregation"
    Private Function int_Array_AddDimension(ByVal str_tableID As String) As String
        Dim str_BoolClosed As Boolean = True
        ' Only the first hypercube row with OpenStat '1' is checked; a Link_type of 1 makes every
        ' previous year value below be written as n.a. instead of a number.
        Dim row_HypercubeClosed() As DataRow = ds_Data.Tables("tblHypercube").Select("OpenStat = '1'")
        If row_HypercubeClosed.Length > 0 Then
            If row_HypercubeClosed(0).Item("Link_type") = 1 Then
                str_BoolClosed = False
            End If
        End If
        Dim str_AddDimension As String
        Dim rows_FinSumDimMem As DataRow
        Dim str_AddStr As StringBuilder = New System.Text.StringBuilder
        ' With no tblFinContext table or no rows in it, nothing is written, the counter is left
        ' unchanged and an empty string is returned.
        If Not ds_Member.Tables("tblFinContext") Is Nothing Then
            If ds_Member.Tables("tblFinContext").Rows.Count > 0 Then
                counter_Balance += 1
                Dim rows_FinSumDim() As DataRow = ds_Member.Tables("tblFinContext").Select("table_ID = '" & str_tableID & "'")
                For Each rows_FinSumDimMem In rows_FinSumDim
                    ' Rows of any other BreakDownType produce no output.
                    If rows_FinSumDimMem("BreakDownType") = 1 Then
                        Dim decbalance_col1 As Double
                        Dim decbalance_col2 As Double
                        decbalance_col1 = 0
                        decbalance_col2 = 0
                        ' If ds_Data is Nothing the row writes nothing, but a missing tblDimens
                        ' table still writes both tags with zero amounts.
                        If Not ds_Data Is Nothing Then
                            If Not ds_Data.Tables("tblDimens") Is Nothing Then
                                Try
                                    ' Rows are checked first because Sum over no matching rows
                                    ' gives DBNull, which CDbl cannot convert; the amount then
                                    ' stays 0.
                                    Dim rows_FundSum() As DataRow = ds_Data.Tables("tblDimens").Select("cs_id = '" & Format$(rows_FinSumDimMem("from_cs_id")).Trim & "' and open_stat = " & CStr(int_Context))
                                    If rows_FundSum.Length > 0 Then
                                        ' Example: col1 values 12.5 and 7.5 with mdl_Decimal -2
                                        ' sum to 20, scaled to 2000 and written as 2000.
                                        decbalance_col1 = CDbl(ds_Data.Tables("tblDimens").Compute("Sum(col1)", "cs_id = '" & Format$(rows_FinSumDimMem("from_cs_id")).Trim & "' and open_stat = " & CStr(int_Context)))
                                        decbalance_col1 = decbalance_col1 * (10 ^ Abs(mdl_Decimal))
                                    End If
                                    ' An exception in either lookup is caught silently, keeping
                                    ' whatever amount was already set and leaving the other at 0.
                                    Dim rows_FundSumPrev() As DataRow = ds_Data.Tables("tblDimens").Select("cs_id = '" & Format$(rows_FinSumDimMem("from_cs_id")).Trim & "' and open_stat = " & CStr(int_PrevContext))
                                    If rows_FundSumPrev.Length > 0 Then
                                        decbalance_col2 = CDbl(ds_Data.Tables("tblDimens").Compute("Sum(col1)", "cs_id = '" & Format$(rows_FinSumDimMem("from_cs_id")).Trim & "' and open_stat = " & CStr(int_PrevContext)))
                                        decbalance_col2 = decbalance_col2 * (10 ^ Abs(mdl_Decimal))
                                    End If
                                Catch ex As Exception
                                End Try
                            End If
                            ' The "0" format writes the scaled amount as a whole number with no
                            ' decimal places.
                            str_Buffer.Append(GetIDcontent(counter_Balance) & "<" & Convert.ToString(rows_FinSumDimMem("tag_CurrentYear")).Trim & ">" & decbalance_col1.ToString("0") & "</" & Convert.ToString(rows_FinSumDimMem("tag_CurrentYear")).Trim & ">" & System.Environment.NewLine)
                            str_AddStr.Append(GetIDcontent(counter_Balance) & "<" & Convert.ToString(rows_FinSumDimMem("tag_CurrentYear")).Trim & ">" & decbalance_col1.ToString("0") & "</" & Convert.ToString(rows_FinSumDimMem("tag_CurrentYear")).Trim & ">" & System.Environment.NewLine)
                            ' Both the previous year tag and its value come from the same
                            ' breakdown row as the current year line above.
                            If str_BoolClosed Then
                                str_Buffer.Append(GetIDcontent(counter_Balance) & "<" & Convert.ToString(rows_FinSumDimMem("tag_PreviousYear")).Trim & ">" & decbalance_col2.ToString("0") & "</" & Convert.ToString(rows_FinSumDimMem("tag_PreviousYear")).Trim & ">" & System.Environment.NewLine)
                                str_AddStr.Append(GetIDcontent(counter_Balance) & "<" & Convert.ToString(rows_FinSumDimMem("tag_PreviousYear")).Trim & ">" & decbalance_col2.ToString("0") & "</" & Convert.ToString(rows_FinSumDimMem("tag_PreviousYear")).Trim & ">" & System.Environment.NewLine)
                            Else
                                str_Buffer.Append(GetIDcontent(counter_Balance) & "<" & Convert.ToString(rows_FinSumDimMem("tag_PreviousYear")).Trim & ">n.a.</" & Convert.ToString(rows_FinSumDimMem("tag_PreviousYear")).Trim & ">" & System.Environment.NewLine)
                                str_AddStr.Append(GetIDcontent(counter_Balance) & "<" & Convert.ToString(rows_FinSumDimMem("tag_PreviousYear")).Trim & ">n.a.</" & Convert.ToString(rows_FinSumDimMem("tag_PreviousYear")).Trim & ">" & System.Environment.NewLine)
                            End If
                        End If
                    End If
                Next
                ' Undoes the increment above so later calls start from the caller's level.
                counter_Balance -= 1
            End If
        End If
        ' Holds only this table's lines, identical to what was appended to str_Buffer during this
        ' call.
        str_AddDimension = str_AddStr.ToString
        Return str_AddDimension
    End Function

#End Region

End Class
