Imports WebControlCS
Imports WebControlCS.UtilHelper
Imports W23ACBLL.FilingHelper
Partial Public Class cls_GenerateXML_FormMGT7
    ''' <summary>
    ''' Dataset holding both source tables. When it is Nothing, every request returns an empty
    ''' string.
    ''' </summary>
    Private dsFinance As DataSet
    ''' <summary>
    ''' Finds the first row whose detail code matches in the named table and renders its value in
    ''' the form chosen by idx. The type argument matters only for the details table with idx 2. An
    ''' unmatched table name, a missing table, no matching row or an unlisted idx all leave the
    ''' result as an empty string.
    ''' </summary>
    Private Function GetValue_FomInfor(ByVal tableName As String, ByVal detailCode As String, ByVal idx As Integer, ByVal type As Integer) As String
        Dim StrReturn As String = ""
        If Not dsFinance Is Nothing Then
            ' Both names are trimmed, so padded table names still match. A Nothing tableName would
            ' throw here.
            If tableName.Trim = cls_GenerateXML_FormMGT7.TABLE_FormInfor.Trim Then
                ' The Tables indexer gives Nothing for a missing name, so this check keeps Select
                ' from being called on a missing table.
                If Not dsFinance.Tables(cls_GenerateXML_FormMGT7.TABLE_FormInfor) Is Nothing Then
                    ' Exact-match filter. If several rows share the code, only the first returned
                    ' row is used.
                    Dim dtRow As DataRow() = dsFinance.Tables(cls_GenerateXML_FormMGT7.TABLE_FormInfor).Select(cls_GenerateXML_FormMGT7.FIELD_DetailCode & "='" & detailCode & "'")
                    If dtRow.Length > 0 Then
                        If idx = 1 Then
                            Dim dblValue As Double = ConvertoNumber(dtRow(0)(cls_GenerateXML_FormMGT7.FIELD_Value))
                            ' Assigning the Double to a String converts it with the current
                            ' culture's number format, with no grouping separators.
                            StrReturn = dblValue
                        ElseIf idx = 2 Then
                            StrReturn = ConvertoString(dtRow(0)(cls_GenerateXML_FormMGT7.FIELD_Value)).ToString.Trim
                        ElseIf idx = 3 Then
                            ' Codes 1, 2 and 3 map to the three payment labels. Any other number
                            ' leaves the result empty, unlike the details branch below.
                            If ConvertoNumber(dtRow(0)(cls_GenerateXML_FormMGT7.FIELD_Value)) = 1 Then
                                StrReturn = cls_GenerateXML_FormMGT7.TYPE_PAYMENT_NORMAL
                            ElseIf ConvertoNumber(dtRow(0)(cls_GenerateXML_FormMGT7.FIELD_Value)) = 2 Then
                                StrReturn = cls_GenerateXML_FormMGT7.TYPE_PAYMENT_BULK
                            ElseIf ConvertoNumber(dtRow(0)(cls_GenerateXML_FormMGT7.FIELD_Value)) = 3 Then
                                StrReturn = cls_GenerateXML_FormMGT7.TYPE_PAYMENT_OTHER
                            End If
                        ElseIf idx = 4 Then
                            ' Zero or negative numbers count as no date and give an empty string.
                            If ConvertoNumber(dtRow(0)(cls_GenerateXML_FormMGT7.FIELD_Value)) > 0 Then
                                Dim dtPayDate As Date = UtilHelper.NumberToDate(ConvertoNumber(dtRow(0)(cls_GenerateXML_FormMGT7.FIELD_Value)))
                                StrReturn = dtPayDate.ToString(cls_GenerateXML_FormMGT7.FORMAT_DateTime)
                            End If
                        ElseIf idx = 5 Then
                            ' Converting a Double to Integer rounds to the nearest value, with
                            ' halves going to even: 2.5 gives "2" and 3.5 gives "4".
                            Dim intValue As Integer = ConvertoNumber(dtRow(0)(cls_GenerateXML_FormMGT7.FIELD_Value))
                            StrReturn = intValue.ToString()
                        End If
                    End If
                End If
            End If

            ' Checked on its own, not as an alternative to the form-information branch. It reads
            ' the Char1 or Summary column instead of Value.
            If tableName.Trim = cls_GenerateXML_FormMGT7.TABLE_Details.Trim Then
                If Not dsFinance.Tables(cls_GenerateXML_FormMGT7.TABLE_Details) Is Nothing Then
                    ' LIKE lets wildcard characters in detailCode match several codes. Again only
                    ' the first row is used.
                    Dim dtRow As DataRow() = dsFinance.Tables(cls_GenerateXML_FormMGT7.TABLE_Details).Select(cls_GenerateXML_FormMGT7.FIELD_DetailCode & " like '" & detailCode & "'")
                    If dtRow.Length > 0 Then
                        If idx = 1 Then
                            ' A blank Char1 gives an empty string rather than "0".
                            If ConvertoString(dtRow(0)(cls_GenerateXML_FormMGT7.FIELD_Char1)).ToString.Trim.Length > 0 Then
                                Dim dblValue As Double = ConvertoNumber(dtRow(0)(cls_GenerateXML_FormMGT7.FIELD_Char1))
                                StrReturn = dblValue
                            End If
                        ElseIf idx = 2 Then
                            ' With type 1, the Char1 text passes through ReverseFormatString and
                            ' is trimmed. Any other type returns the Summary column as text.
                            If type = 1 Then
                                StrReturn = ReverseFormatString(dtRow(0)(cls_GenerateXML_FormMGT7.FIELD_Char1)).Trim
                            Else
                                StrReturn = ConvertoString(dtRow(0)(cls_GenerateXML_FormMGT7.FIELD_Summary))
                            End If
                        ElseIf idx = 3 Then
                            ' Anything other than 1 or 2, including 0 from an empty field, maps to
                            ' the other-payment label.
                            If ConvertoNumber(dtRow(0)(cls_GenerateXML_FormMGT7.FIELD_Char1)) = 1 Then
                                StrReturn = cls_GenerateXML_FormMGT7.TYPE_PAYMENT_NORMAL
                            ElseIf ConvertoNumber(dtRow(0)(cls_GenerateXML_FormMGT7.FIELD_Char1)) = 2 Then
                                StrReturn = cls_GenerateXML_FormMGT7.TYPE_PAYMENT_BULK
                            Else
                                StrReturn = cls_GenerateXML_FormMGT7.TYPE_PAYMENT_OTHER
                            End If
                        ElseIf idx = 4 Then
                            If ConvertoNumber(dtRow(0)(cls_GenerateXML_FormMGT7.FIELD_Char1)) > 0 Then
                                Dim dtPayDate As Date = UtilHelper.NumberToDate(ConvertoNumber(dtRow(0)(cls_GenerateXML_FormMGT7.FIELD_Char1)))
                                StrReturn = dtPayDate.ToString(cls_GenerateXML_FormMGT7.FORMAT_DateTime)
                            End If
                        ElseIf idx = 5 Then
                            ' CInt rounds halves to even the same way, so 4.5 gives "4".
                            StrReturn = CInt(ConvertoNumber(dtRow(0)(cls_GenerateXML_FormMGT7.FIELD_Char1))).ToString()
                        ElseIf idx = 6 Then
                            Dim dblValue As Double
                            dblValue = ConvertoNumber(dtRow(0)(cls_GenerateXML_FormMGT7.FIELD_Char1))
                            ' Formatted with the shared FORMAT_INTER2 pattern, whereas idx 1
                            ' returns the unformatted number.
                            StrReturn = dblValue.ToString(cls_GenerateXML_FormMGT7.FORMAT_INTER2)
                        ElseIf idx = 9 Then
                            If ConvertoNumber(dtRow(0)(cls_GenerateXML_FormMGT7.FIELD_Char1)) > 0 Then
                                ' A positive Char1 number goes to the single-argument
                                ' GetValue_FomInfor. Zero or less gives "0" through the implicit
                                ' conversion below.
                                StrReturn = GetValue_FomInfor(ConvertoNumber(dtRow(0)(cls_GenerateXML_FormMGT7.FIELD_Char1)))
                            Else
                                StrReturn = 0
                            End If
                        End If
                    End If
                End If
            End If

        End If
        Return StrReturn
    End Function

End Class
