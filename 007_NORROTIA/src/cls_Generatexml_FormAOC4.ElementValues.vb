Imports Brasatia.Web.WebUtil23AC
Imports WebControlCS
Partial Public Class cls_Generatexml_FormAOC4
    ''' <summary>
    ''' Shared data source for every lookup in GetElementValue: each section name passed in as
    ''' entryName is also the name of a table inside it. While it is Nothing, every call returns an
    ''' empty string.
    ''' </summary>
    Private dsData As DataSet
    ''' <summary>
    ''' Finds the first row whose code column matches elementCode in the table named by entryName,
    ''' then formats one column of that row according to valueType. columnNo is only read by the
    ''' aoc-4.5, aoc-4.15.2 and aoc-4.10.1 sections. The section blocks are independent If
    ''' statements, but entryName can equal only one literal, so at most one of them sets the
    ''' result. An unknown section, a missing table, no matching row or an unhandled valueType all
    ''' leave the result as an empty string.
    ''' </summary>
    Private Function GetElementValue(ByVal entryName As String, ByVal elementCode As String, ByVal valueType As Integer, ByVal columnNo As Integer) As String
        Dim result As String = ""
        ' Doubles each single quote so the code stays a literal inside the DataTable.Select
        ' filter. For example, A'1 becomes A''1, giving the filter ID_KODE = 'A''1'. Without this,
        ' a quote in the code would end the literal early and Select would throw a syntax error.
        Dim codeFilter As String = Replace(elementCode, "'", "''")

        If Not dsData Is Nothing Then
            ' Only entryName is trimmed, so " aoc-4 " also matches. entryName must not be Nothing,
            ' because calling Trim on it would throw.
            If entryName.Trim = "aoc-4".Trim Then
                ' DataSet.Tables(name) returns Nothing for a table that is not loaded, so a
                ' section with no table yields an empty result instead of an exception.
                If Not dsData.Tables("aoc-4") Is Nothing Then
                    ' Select can return several rows, but every branch below reads only rows(0).
                    ' Extra rows with the same code are ignored.
                    Dim rows() As DataRow = dsData.Tables("aoc-4").Select("ID_KODE = '" & codeFilter & "'")
                    If rows.Length > 0 Then
                        ' A null NILAI is replaced by the Text(10) default before CDbl. Text that
                        ' cannot be parsed as a number makes CDbl throw InvalidCastException. The
                        ' value is then printed with the Text(6) format string.
                        If valueType = XbrlHelper.TypeNumeric Then
                            'nilai tipe numeric [integer,currency,pct]
                            Dim amount As Double = CDbl(XbrlHelper.IfNull(rows(0)("NILAI"), XbrlHelper.Text(10)))
                            result = amount.ToString(XbrlHelper.Text(6))
                        ElseIf valueType = XbrlHelper.TypeString Then
                            'tipe string
                            If elementCode = XbrlHelper.Text(257) Then
                                ' result is still empty at this point, so the append works the
                                ' same as a plain assignment.
                                result &= XbrlHelper.IfNull(rows(0)("NILAI"), XbrlHelper.Text(1))
                            ElseIf elementCode = XbrlHelper.Text(258) Then
                                result = ""
                                ' This code takes its text from NAMA_SATUAN_MATA_UANG rather than
                                ' NILAI. The empty assignment just before it has no lasting
                                ' effect.
                                result = XbrlHelper.IfNull(rows(0)("NAMA_SATUAN_MATA_UANG"), XbrlHelper.Text(1))
                            ElseIf elementCode = XbrlHelper.Text(259) Then
                                ' NILAI is trimmed, converted with CInt and passed to
                                ' NumberFormatter.ToText. CInt rounds half to even, so "2.5"
                                ' becomes 2 and "3.5" becomes 4. Non-numeric text throws.
                                result &= NumberFormatter.ToText(CInt(XbrlHelper.IfNull(rows(0)("NILAI"), XbrlHelper.Text(9)).ToString.Trim))
                            Else

                                result = XbrlHelper.IfNull(rows(0)("NILAI"), XbrlHelper.Text(1)).ToString.Trim
                            End If

                        ElseIf valueType = XbrlHelper.TypeYesNo Then
                            ' For the codes listed explicitly, a stored 1 maps to Text(13) and a
                            ' stored 2 maps to Text(14). Any other value leaves the result empty,
                            ' and a null is first replaced by the Text(9) default.
                            If elementCode = XbrlHelper.Text(260) Then
                                If XbrlHelper.IfNull(rows(0)("NILAI"), XbrlHelper.Text(9)) = 1 Then
                                    result = XbrlHelper.Text(13)
                                ElseIf XbrlHelper.IfNull(rows(0)("NILAI"), XbrlHelper.Text(9)) = 2 Then
                                    result = XbrlHelper.Text(14)
                                End If
                            ElseIf elementCode = XbrlHelper.Text(255) Then
                                If XbrlHelper.IfNull(rows(0)("NILAI"), XbrlHelper.Text(9)) = 1 Then
                                    result = XbrlHelper.Text(13)
                                ElseIf XbrlHelper.IfNull(rows(0)("NILAI"), XbrlHelper.Text(9)) = 2 Then
                                    result = XbrlHelper.Text(14)
                                End If
                            ElseIf elementCode = XbrlHelper.Text(261) Then
                                If XbrlHelper.IfNull(rows(0)("NILAI"), XbrlHelper.Text(9)) = 1 Then
                                    result = XbrlHelper.Text(13)
                                ElseIf XbrlHelper.IfNull(rows(0)("NILAI"), XbrlHelper.Text(9)) = 2 Then
                                    result = XbrlHelper.Text(14)
                                End If
                            ElseIf elementCode = XbrlHelper.Text(262) Then
                                If XbrlHelper.IfNull(rows(0)("NILAI"), XbrlHelper.Text(9)) = 1 Then
                                    result = XbrlHelper.Text(13)
                                ElseIf XbrlHelper.IfNull(rows(0)("NILAI"), XbrlHelper.Text(9)) = 2 Then
                                    result = XbrlHelper.Text(14)
                                ElseIf XbrlHelper.IfNull(rows(0)("NILAI"), XbrlHelper.Text(9)) = 3 Then
                                    ' For code Text(262), both 3 and any other value give an empty
                                    ' result, so only 1 and 2 produce output.
                                    result = ""
                                Else
                                    result = ""
                                End If
                            ElseIf elementCode = XbrlHelper.Text(263) Then
                                If XbrlHelper.IfNull(rows(0)("NILAI"), XbrlHelper.Text(9)) = 1 Then
                                    result = XbrlHelper.Text(13)
                                ElseIf XbrlHelper.IfNull(rows(0)("NILAI"), XbrlHelper.Text(9)) = 2 Then
                                    result = XbrlHelper.Text(14)
                                End If
                            ElseIf XbrlHelper.IfNull(rows(0)("NILAI"), XbrlHelper.Text(9)) = 1 Then
                                result = XbrlHelper.Text(13)
                            ElseIf XbrlHelper.IfNull(rows(0)("NILAI"), XbrlHelper.Text(9)) = 2 Then
                                result = XbrlHelper.Text(14)
                            ElseIf XbrlHelper.IfNull(rows(0)("NILAI"), XbrlHelper.Text(9)) = 3 Then
                                result = XbrlHelper.Text(11)
                            End If
                        ElseIf valueType = XbrlHelper.TypeDate Then
                            ' A date is produced only when the stored value, or the Text(9)
                            ' default for a null, is greater than zero. It is built by
                            ' UtilHelper.NumberToDate from NILAI as Decimal and printed with the
                            ' Text(16) format. Zero or negative values give an empty result.
                            If XbrlHelper.IfNull(rows(0)("NILAI"), XbrlHelper.Text(9)) > 0 Then
                                result = UtilHelper.NumberToDate(CDec(XbrlHelper.IfNull(rows(0)("NILAI"), XbrlHelper.Text(10)))).ToString(XbrlHelper.Text(16))
                            End If

                        ElseIf valueType = XbrlHelper.TypeInteger Then
                            ' CInt rounds half to even and throws on non-numeric text or on values
                            ' outside the Int32 range. For example, 7.5 becomes "8" and 6.5
                            ' becomes "6".
                            Dim number As Integer = CInt(XbrlHelper.IfNull(rows(0)("NILAI"), XbrlHelper.Text(9)))
                            result = number.ToString
                        End If
                    Else
                        ' When no row exists, code Text(260) still gets Text(14), the same output
                        ' a stored 2 gives in the yes/no mapping. Every other missing code returns
                        ' empty.
                        If elementCode = XbrlHelper.Text(260) Then
                            result = XbrlHelper.Text(14)
                        End If
                    End If
                End If
            End If

            ' Follows the aoc-4 rules for numeric, string, date and integer values, including the
            ' fallback for a missing Text(260) row. There is no yes/no branch, so TypeYesNo
            ' returns an empty string for this section.
            If entryName.Trim = "aoc-4.1.3".Trim Then
                If Not dsData.Tables("aoc-4.1.3") Is Nothing Then
                    Dim rows() As DataRow = dsData.Tables("aoc-4.1.3").Select("ID_KODE = '" & codeFilter & "'")
                    If rows.Length > 0 Then
                        If valueType = XbrlHelper.TypeNumeric Then
                            'nilai tipe numeric [integer,currency,pct]
                            Dim amount As Double = CDbl(XbrlHelper.IfNull(rows(0)("NILAI"), XbrlHelper.Text(10)))
                            result = amount.ToString(XbrlHelper.Text(6))
                        ElseIf valueType = XbrlHelper.TypeString Then
                            'tipe string
                            If elementCode = XbrlHelper.Text(257) Then
                                result &= XbrlHelper.IfNull(rows(0)("NILAI"), XbrlHelper.Text(1))
                            ElseIf elementCode = XbrlHelper.Text(258) Then
                                result = ""
                                result = XbrlHelper.IfNull(rows(0)("NAMA_SATUAN_MATA_UANG"), XbrlHelper.Text(1))
                            ElseIf elementCode = XbrlHelper.Text(259) Then
                                result &= NumberFormatter.ToText(CInt(XbrlHelper.IfNull(rows(0)("NILAI"), XbrlHelper.Text(9)).ToString.Trim))
                            Else

                                result = XbrlHelper.IfNull(rows(0)("NILAI"), XbrlHelper.Text(1)).ToString.Trim
                            End If

                        ElseIf valueType = XbrlHelper.TypeDate Then
                            If XbrlHelper.IfNull(rows(0)("NILAI"), XbrlHelper.Text(9)) > 0 Then
                                result = UtilHelper.NumberToDate(CDec(XbrlHelper.IfNull(rows(0)("NILAI"), XbrlHelper.Text(10)))).ToString(XbrlHelper.Text(16))
                            End If

                        ElseIf valueType = XbrlHelper.TypeInteger Then
                            Dim number As Integer = CInt(XbrlHelper.IfNull(rows(0)("NILAI"), XbrlHelper.Text(9)))
                            result = number.ToString
                        End If
                    Else
                        If elementCode = XbrlHelper.Text(260) Then
                            result = XbrlHelper.Text(14)
                        End If
                    End If
                End If
            End If

            ' Reads KETERANGAN instead of NILAI, and formats numbers with Text(63) rather than
            ' Text(6). When no row matches, every code returns empty, because this section has no
            ' missing-row fallback.
            If entryName.Trim = "aoc-4.5".Trim Then
                If Not dsData.Tables("aoc-4.5") Is Nothing Then
                    Dim rows() As DataRow = dsData.Tables("aoc-4.5").Select("ID_KODE = '" & codeFilter & "'")
                    If rows.Length > 0 Then
                        If valueType = XbrlHelper.TypeNumeric Then
                            'nilai tipe numeric [integer,currency,pct]
                            Dim amount As Double = CDbl(XbrlHelper.IfNull(rows(0)("KETERANGAN"), XbrlHelper.Text(10)))
                            result = amount.ToString(XbrlHelper.Text(63))
                        ElseIf valueType = XbrlHelper.TypeString Then
                            'tipe string

                            If columnNo = 1 Then
                                result = XbrlHelper.IfNull(rows(0)("KETERANGAN"), XbrlHelper.Text(1)).ToString.Trim
                            ElseIf elementCode = XbrlHelper.Text(314) Then
                                ' Only this code passes the trimmed KETERANGAN through
                                ' FormatDescription before returning it.
                                result = FormatDescription(XbrlHelper.IfNull(rows(0)("KETERANGAN"), XbrlHelper.Text(1)).ToString.Trim)

                            ElseIf elementCode = XbrlHelper.Text(270) Then
                                result = XbrlHelper.IfNull(rows(0)("KETERANGAN"), XbrlHelper.Text(1)).ToString.Trim
                            Else

                                ' Any other code, when columnNo is not 1, reads the separate
                                ' KETERANGAN_CREF column.
                                result = XbrlHelper.IfNull(rows(0)("KETERANGAN_CREF"), XbrlHelper.Text(1)).ToString.Trim
                            End If

                        ElseIf valueType = XbrlHelper.TypeYesNo Then
                            ' For code Text(269), every value other than 1 or 2 maps to Text(11),
                            ' including a null replaced by Text(9). For other codes only an
                            ' explicit 3 gives Text(11), and anything else gives an empty string.
                            If elementCode = XbrlHelper.Text(269) Then
                                If XbrlHelper.IfNull(rows(0)("KETERANGAN"), XbrlHelper.Text(9)) = 1 Then
                                    result = XbrlHelper.Text(13)
                                ElseIf XbrlHelper.IfNull(rows(0)("KETERANGAN"), XbrlHelper.Text(9)) = 2 Then
                                    result = XbrlHelper.Text(14)
                                Else
                                    result = XbrlHelper.Text(11)
                                End If
                            ElseIf XbrlHelper.IfNull(rows(0)("KETERANGAN"), XbrlHelper.Text(9)) = 1 Then
                                result = XbrlHelper.Text(13)
                            ElseIf XbrlHelper.IfNull(rows(0)("KETERANGAN"), XbrlHelper.Text(9)) = 2 Then
                                result = XbrlHelper.Text(14)
                            ElseIf XbrlHelper.IfNull(rows(0)("KETERANGAN"), XbrlHelper.Text(9)) = 3 Then
                                result = XbrlHelper.Text(11)
                            Else
                                result = ""
                            End If
                        ElseIf valueType = XbrlHelper.TypeDate Then
                            If XbrlHelper.IfNull(rows(0)("KETERANGAN"), XbrlHelper.Text(9)) > 0 Then
                                result = UtilHelper.NumberToDate(CDec(XbrlHelper.IfNull(rows(0)("KETERANGAN"), XbrlHelper.Text(10)))).ToString(XbrlHelper.Text(16))
                            End If

                        ElseIf valueType = XbrlHelper.TypeInteger Then
                            Dim number As Integer = CInt(XbrlHelper.IfNull(rows(0)("KETERANGAN"), XbrlHelper.Text(9)))
                            result = number.ToString
                        End If
                    End If
                End If
            End If

            ' Filters on ID_KODE_ELEMENT instead of ID_KODE. Numeric, amount, yes/no and integer
            ' values all come from NILAI_SALDO_LAPORAN_YANG_LALU.
            If entryName.Trim = "aoc-4.2".Trim Then
                If Not dsData.Tables("aoc-4.2") Is Nothing Then
                    Dim rows() As DataRow = dsData.Tables("aoc-4.2").Select("ID_KODE_ELEMENT = '" & codeFilter & "'")
                    If rows.Length > 0 Then
                        If valueType = XbrlHelper.TypeNumeric Then
                            'nilai tipe numeric [integer,currency,pct]
                            Dim amount As Double = CDbl(XbrlHelper.IfNull(rows(0)("NILAI_SALDO_LAPORAN_YANG_LALU"), XbrlHelper.Text(10)))
                            result = amount.ToString(XbrlHelper.Text(6))
                        ElseIf valueType = XbrlHelper.TypeString Then
                            'tipe string
                            result = XbrlHelper.IfNull(rows(0)("NAMA_ENTITAS"), XbrlHelper.Text(1)).ToString.Trim

                        ElseIf valueType = XbrlHelper.TypeYesNo Then

                            ' Unlike aoc-4, the yes/no result here is never empty: any value other
                            ' than 1, including the null default, becomes Text(14).
                            If XbrlHelper.IfNull(rows(0)("NILAI_SALDO_LAPORAN_YANG_LALU"), XbrlHelper.Text(9)) = 1 Then
                                result = XbrlHelper.Text(13)
                            Else
                                result = XbrlHelper.Text(14)
                            End If
                        ElseIf valueType <> XbrlHelper.TypeDate Then
                            If valueType = XbrlHelper.TypeAmount Then
                                Dim total As Double = CDbl(XbrlHelper.IfNull(rows(0)("NILAI_SALDO_LAPORAN_YANG_LALU"), XbrlHelper.Text(10)))
                                result = total.ToString(XbrlHelper.Text(6))
                            ElseIf valueType = XbrlHelper.TypeInteger Then
                                result = CInt(XbrlHelper.IfNull(rows(0)("NILAI_SALDO_LAPORAN_YANG_LALU"), XbrlHelper.Text(9))).ToString
                            End If
                        End If
                    End If
                End If
            End If

            ' Only numeric elements produce output here. columnNo 1, 2 and 3 each choose a
            ' different column, and any other column number or value type returns empty.
            If entryName.Trim = "aoc-4.15.2".Trim Then
                If Not dsData.Tables("aoc-4.15.2") Is Nothing Then
                    Dim rows() As DataRow = dsData.Tables("aoc-4.15.2").Select("ID_KODE_ELEMENT = '" & codeFilter & "'")
                    If rows.Length > 0 AndAlso valueType = XbrlHelper.TypeNumeric Then
                        'nilai tipe numeric [integer,currency,pct]
                        If columnNo = 1 Then
                            Dim amount As Double = CDbl(XbrlHelper.IfNull(rows(0)("PENCADANGAN"), XbrlHelper.Text(10)))
                            result = amount.ToString(XbrlHelper.Text(6))
                        ElseIf columnNo = 2 Then
                            Dim addition As Double = CDbl(XbrlHelper.IfNull(rows(0)("NILAI_Laba"), XbrlHelper.Text(10)))
                            result = addition.ToString(XbrlHelper.Text(6))
                        ElseIf columnNo = 3 Then
                            Dim total As Double = CDbl(XbrlHelper.IfNull(rows(0)("VALAS_LAPORAN_KEUANGAN_KONSOLIDASIAN_Laba"), XbrlHelper.Text(10)))
                            result = total.ToString(XbrlHelper.Text(6))
                        End If
                    End If
                End If
            End If

            ' Ignores valueType and columnNo completely and returns NAMA_ENTITAS from the first
            ' matching row.
            If entryName.Trim = "aoc-4.10".Trim Then
                If Not dsData.Tables("aoc-4.10") Is Nothing Then
                    Dim rows() As DataRow = dsData.Tables("aoc-4.10").Select("ID_KODE_ELEMENT = '" & codeFilter & "'")
                    If rows.Length > 0 Then
                        result = XbrlHelper.IfNull(rows(0)("NAMA_ENTITAS"), XbrlHelper.Text(1))
                    End If
                End If
            End If

            ' Only numeric elements with columnNo 1 or 2 produce a value. Both columns go through
            ' CDbl with the Text(10) default and are printed with Text(6).
            If entryName.Trim = "aoc-4.10.1".Trim Then
                If Not dsData.Tables("aoc-4.10.1") Is Nothing Then
                    Dim rows() As DataRow = dsData.Tables("aoc-4.10.1").Select("ID_KODE_ELEMENT = '" & codeFilter & "'")
                    If rows.Length > 0 AndAlso valueType = XbrlHelper.TypeNumeric Then
                        'nilai tipe numeric [integer,currency,pct]
                        If columnNo = 1 Then
                            result = CDbl(XbrlHelper.IfNull(rows(0)("SALDO_AWAL_TAHUN_ADJUST_MISSTATEMENT"), XbrlHelper.Text(10))).ToString(XbrlHelper.Text(6))
                        ElseIf columnNo = 2 Then
                            ' JENIS_TRANSAKSI must hold numeric text, otherwise CDbl throws
                            ' InvalidCastException.
                            Dim amount As Double = CDbl(XbrlHelper.IfNull(rows(0)("JENIS_TRANSAKSI"), XbrlHelper.Text(10)))
                            result = amount.ToString(XbrlHelper.Text(6))
                        End If
                    End If
                End If
            End If
        End If

        ' Holds whatever the matching section set. It is the empty string from the start when no
        ' section, table, row or type branch applied.
        Return result
    End Function

End Class
