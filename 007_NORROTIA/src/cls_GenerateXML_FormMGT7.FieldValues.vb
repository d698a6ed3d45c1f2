Imports Brasatia.Web.WebUtil
Imports W23ACEntity.BConstant
Imports W23ACEntity.BCurrency
Imports System.Data.SqlClient
Imports W23ACEntity.BCdate
Imports W23ACBLL.BFileAttachment
Imports W23ACEntity.BConfigPDA
Imports BrasatiaException
Imports Brasatia.Web.WebUtil23AC
Imports W23ACEntity
Partial Public Class cls_GenerateXML_FormMGT7


    ''' <summary>
    ''' Maps one field name to its text value. The name is matched against a fixed set of keys, and
    ''' the chosen branch reads zti, ztn or a class field. Every branch writes result only when all
    ''' of its lookups succeed, so an unknown name, a missing table or too few rows gives the empty
    ''' string set below rather than an exception. Keys are compared after trimming and lowercasing,
    ''' so " Name " and "name" pick the same branch.
    ''' </summary>
    Private Function zuh(ByVal fieldName As String) As String


        ' The default for every path that finds nothing. Callers get an empty string, never
        ' Nothing, for unmatched keys and absent data.
        Dim result As String = ""


        ' Normalised once here so each Case label can be normalised the same way and compared by
        ' plain string equality.
        Dim fieldKey = fieldName.Trim.ToLower

        ' Select Case runs only the first label that equals fieldKey. If two labels reduced to the
        ' same text, the later branch could never run.
        Select Case fieldKey
            ' This branch and the ones that follow share a two-step lookup. It filters a table of
            ' zti with DataTable.Select, takes one of the matching rows, and uses that row's id
            ' column to filter a detail table. It then reads one column of a detail row.
            Case A.k.sj(1018514).Trim.ToLower
                If zti IsNot Nothing Then
                    If zti.Tables(A.k.sj(412663)) IsNot Nothing Then
                        ' DataTable.Select with a filter string returns a DataRow array, never
                        ' Nothing. An empty array is handled by the length check that follows.
                        Dim appRows = zti.Tables(A.k.sj(412663)).Select(A.k.sj(969558))
                        ' Guards the indexing on the next lines. With too few matching rows the
                        ' branch is skipped and result stays empty.
                        If appRows.Length > A.j.re(743540) Then
                            If zti.Tables(A.k.sj(291497)) IsNot Nothing Then
                                If zti.Tables(A.k.sj(291497)).Rows.Count > A.j.re(743544) Then
                                    ' Only one row of the filtered set is used. When several rows
                                    ' match, which one is taken depends on the order that Select
                                    ' returns.
                                    Dim appRow = appRows(A.j.re(743548))
                                    ' The filter text is A.k.sj(245231) followed directly by the
                                    ' id passed through A.ea.vxv. The id's text must therefore
                                    ' form a valid filter expression together with that prefix, or
                                    ' Select throws an EvaluateException.
                                    Dim detailRows = zti.Tables(A.k.sj(291497)).Select(A.k.sj(245231) & A.ea.vxv(appRow(A.k.sj(423184)), A.k.sj(220912)))
                                    If detailRows.Length > A.j.re(743552) Then
                                        ' The cell goes through A.ea.aazp and then Trim, so
                                        ' surrounding spaces in the stored value never reach the
                                        ' output.
                                        result = A.ea.aazp(detailRows(A.j.re(743556))(A.k.sj(2473))).Trim
                                    End If

                                End If
                            End If

                        End If
                    End If

                End If

            ' Unlike the branch above, the detail rows come from ztn rather than zti, while the id
            ' still comes from a row of zti. The two DataSets must therefore share id values for a
            ' match to be found.
            Case A.k.sj(1018545).Trim.ToLower
                If zti IsNot Nothing Then
                    If zti.Tables(A.k.sj(412663)) IsNot Nothing Then
                        Dim appRows = zti.Tables(A.k.sj(412663)).Select(A.k.sj(1018568))
                        If appRows.Length > A.j.re(743568) Then
                            ' zti is checked for Nothing above, but this line dereferences ztn
                            ' directly. ztn has to be loaded before a key that reaches this branch
                            ' is looked up.
                            If ztn.Tables(A.k.sj(267321)) IsNot Nothing Then
                                If ztn.Tables(A.k.sj(267321)).Rows.Count > A.j.re(743572) Then
                                    Dim appRow = appRows(A.j.re(743576))

                                    ' The same id-to-detail join as the first branch, built
                                    ' against ztn's table.
                                    Dim detailRows = ztn.Tables(A.k.sj(267321)).Select(A.k.sj(245231) & A.ea.vxv(appRow(A.k.sj(423184)), A.k.sj(220912)))
                                    If detailRows.Length > A.j.re(743580) Then
                                        Dim cellValue = detailRows(A.j.re(743584))(A.k.sj(267356))
                                        ' The result is the cell passed through A.ea.vxv with the
                                        ' A.k.sj(244065) argument, which the string-producing
                                        ' branches in this method use throughout.
                                        result = A.ea.vxv(cellValue, A.k.sj(244065))
                                    End If
                                End If
                            End If

                        End If
                    End If

                End If

            ' This is the same lookup chain as the branch above, with the same row filter, detail
            ' table and row positions. Only the column read differs, so the two keys always come
            ' from the same detail row.
            Case A.k.sj(1018617).Trim.ToLower
                If zti IsNot Nothing Then
                    If zti.Tables(A.k.sj(412663)) IsNot Nothing Then
                        Dim appRows = zti.Tables(A.k.sj(412663)).Select(A.k.sj(1018568))
                        If appRows.Length > A.j.re(743596) Then
                            If ztn.Tables(A.k.sj(267321)) IsNot Nothing Then
                                If ztn.Tables(A.k.sj(267321)).Rows.Count > A.j.re(743600) Then
                                    Dim appRow = appRows(A.j.re(743604))

                                    Dim detailRows = ztn.Tables(A.k.sj(267321)).Select(A.k.sj(245231) & A.ea.vxv(appRow(A.k.sj(423184)), A.k.sj(220912)))
                                    If detailRows.Length > A.j.re(743608) Then
                                        ' Reads column A.k.sj(244634) instead of A.k.sj(267356).
                                        ' Everything before this line matches the previous branch.
                                        Dim cellValue = detailRows(A.j.re(743612))(A.k.sj(244634))
                                        result = A.ea.vxv(cellValue, A.k.sj(244065))
                                    End If
                                End If
                            End If

                        End If
                    End If

                End If

            ' This branch turns a stored code into one of two fixed strings. A code matching
            ' neither comparison leaves result empty, not the raw code.
            Case A.k.sj(1018640).Trim.ToLower
                If zti IsNot Nothing Then
                    If zti.Tables(A.k.sj(412663)) IsNot Nothing Then
                        ' Uses row filter A.k.sj(969656), the one shared by several later
                        ' branches, unlike the A.k.sj(1018568) filter of the two branches above.
                        Dim appRows = zti.Tables(A.k.sj(412663)).Select(A.k.sj(969656))
                        If appRows.Length > A.j.re(743624) Then
                            If ztn.Tables(A.k.sj(267321)) IsNot Nothing Then
                                If ztn.Tables(A.k.sj(267321)).Rows.Count > A.j.re(743628) Then
                                    Dim appRow = appRows(A.j.re(743632))
                                    Dim appId = A.ea.vxv(appRow(A.k.sj(423184)), A.k.sj(220912))
                                    Dim detailRows = ztn.Tables(A.k.sj(267321)).Select(A.k.sj(245231) & appId)
                                    If detailRows.Length > A.j.re(743636) Then
                                        ' The code column A.k.sj(422221) is also read raw by a
                                        ' later branch, so that key returns the stored code while
                                        ' this one returns its mapped text.
                                        Dim typeValue = detailRows(A.j.re(743640))(A.k.sj(422221))
                                        If A.ea.vxv(typeValue, A.k.sj(244065)) = A.k.sj(422244) Then

                                            result = A.k.sj(291750)
                                        ElseIf A.ea.vxv(detailRows(A.j.re(743648))(A.k.sj(422221)), A.k.sj(244065)) = A.k.sj(422249) Then
                                            ' Reached only when the first comparison fails. The
                                            ' order matters only if both comparison strings are
                                            ' equal, in which case this line never runs.
                                            result = A.k.sj(995699)
                                        End If

                                    End If
                                End If
                            End If

                        End If
                    End If

                End If

            Case A.k.sj(969617).Trim.ToLower
                If zti IsNot Nothing Then
                    If zti.Tables(A.k.sj(412663)) IsNot Nothing Then
                        Dim appRows = zti.Tables(A.k.sj(412663)).Select(A.k.sj(969558))
                        If appRows.Length > A.j.re(743664) Then
                            If zti.Tables(A.k.sj(291497)) IsNot Nothing Then
                                If zti.Tables(A.k.sj(291497)).Rows.Count > A.j.re(743668) Then
                                    Dim appRow = appRows(A.j.re(743672))

                                    Dim detailRows = zti.Tables(A.k.sj(291497)).Select(A.k.sj(245231) & A.ea.vxv(appRow(A.k.sj(423184)), A.k.sj(220912)))
                                    If detailRows.Length > A.j.re(743676) Then
                                    End If

                                End If
                            End If

                        End If
                    End If

                End If


            ' Returns the code column that the mapping branch above translates, untranslated and
            ' trimmed.
            Case A.k.sj(952920).Trim.ToLower
                If zti IsNot Nothing Then
                    If zti.Tables(A.k.sj(412663)) IsNot Nothing Then
                        Dim appRows = zti.Tables(A.k.sj(412663)).Select(A.k.sj(969656))
                        If appRows.Length > A.j.re(743688) Then
                            If ztn.Tables(A.k.sj(267321)) IsNot Nothing Then
                                If ztn.Tables(A.k.sj(267321)).Rows.Count > A.j.re(743692) Then
                                    Dim appRow = appRows(A.j.re(743696))
                                    Dim detailRows = ztn.Tables(A.k.sj(267321)).Select(A.k.sj(245231) & A.ea.vxv(appRow(A.k.sj(423184)), A.k.sj(220912)))
                                    If detailRows.Length > A.j.re(743700) Then
                                        Dim cellValue = detailRows(A.j.re(743704))(A.k.sj(422221))
                                        ' The value from A.ea.vxv is turned into text and trimmed,
                                        ' so a value that is only blank yields an empty string.
                                        result = A.ea.vxv(cellValue, A.k.sj(244065)).ToString.Trim

                                    End If
                                End If
                            End If

                        End If
                    End If

                End If



            ' Returns column A.k.sj(244634) of the detail row only when its code column equals
            ' A.k.sj(422244). For any other code the key yields an empty string, even if the
            ' column holds data.
            Case A.k.sj(986313).Trim.ToLower
                If zti IsNot Nothing Then
                    If zti.Tables(A.k.sj(412663)) IsNot Nothing Then
                        Dim appRows = zti.Tables(A.k.sj(412663)).Select(A.k.sj(969656))
                        If appRows.Length > A.j.re(743716) Then
                            If ztn.Tables(A.k.sj(267321)) IsNot Nothing Then
                                If ztn.Tables(A.k.sj(267321)).Rows.Count > A.j.re(743720) Then
                                    Dim appRow = appRows(A.j.re(743724))
                                    Dim detailRows = ztn.Tables(A.k.sj(267321)).Select(A.k.sj(245231) & A.ea.vxv(appRow(A.k.sj(423184)), A.k.sj(220912)))
                                    If detailRows.Length > A.j.re(743728) Then
                                        Dim typeValue = detailRows(A.j.re(743732))(A.k.sj(422221))
                                        ' This is the same comparison as the first test of the
                                        ' mapping branch above. The value read is gated on the
                                        ' same code that gives that branch its first fixed string.
                                        If A.ea.vxv(typeValue, A.k.sj(244065)) = A.k.sj(422244) Then
                                            result = A.ea.vxv(detailRows(A.j.re(743740))(A.k.sj(244634)), A.k.sj(244065)).ToString.Trim
                                        End If

                                    End If
                                End If
                            End If

                        End If
                    End If

                End If

            ' Same chain as the two branches using filter A.k.sj(1018568), reading column
            ' A.k.sj(692146) this time.
            Case A.k.sj(930524).Trim.ToLower
                If zti IsNot Nothing Then
                    If zti.Tables(A.k.sj(412663)) IsNot Nothing Then
                        Dim appRows = zti.Tables(A.k.sj(412663)).Select(A.k.sj(1018568))
                        If appRows.Length > A.j.re(743752) Then
                            If ztn.Tables(A.k.sj(267321)) IsNot Nothing Then
                                If ztn.Tables(A.k.sj(267321)).Rows.Count > A.j.re(743756) Then
                                    Dim appRow = appRows(A.j.re(743760))
                                    Dim detailRows = ztn.Tables(A.k.sj(267321)).Select(A.k.sj(245231) & A.ea.vxv(appRow(A.k.sj(423184)), A.k.sj(220912)))
                                    If detailRows.Length > A.j.re(743764) Then
                                        ' Taken from the same detail row position as the other
                                        ' A.k.sj(1018568) branches, so these keys describe one
                                        ' record together.
                                        Dim cellValue = detailRows(A.j.re(743768))(A.k.sj(692146))
                                        result = A.ea.vxv(cellValue, A.k.sj(244065)).ToString.Trim
                                    End If
                                End If
                            End If

                        End If
                    End If

                End If

            ' Same chain as the other A.k.sj(969656) branches, reading column A.k.sj(691730).
            Case A.k.sj(953054).Trim.ToLower
                If zti IsNot Nothing Then
                    If zti.Tables(A.k.sj(412663)) IsNot Nothing Then
                        Dim appRows = zti.Tables(A.k.sj(412663)).Select(A.k.sj(969656))
                        If appRows.Length > A.j.re(743780) Then
                            If ztn.Tables(A.k.sj(267321)) IsNot Nothing Then
                                If ztn.Tables(A.k.sj(267321)).Rows.Count > A.j.re(743784) Then
                                    Dim appRow = appRows(A.j.re(743788))
                                    ' The id is built once and reused in the filter. It reads the
                                    ' same column and goes through the same call as the inline
                                    ' form used elsewhere.
                                    Dim appId = A.ea.vxv(appRow(A.k.sj(423184)), A.k.sj(220912))
                                    Dim detailRows = ztn.Tables(A.k.sj(267321)).Select(A.k.sj(245231) & appId)
                                    If detailRows.Length > A.j.re(743792) Then
                                        Dim cellValue = A.ea.vxv(detailRows(A.j.re(743796))(A.k.sj(691730)), A.k.sj(244065))
                                        result = cellValue.ToString.Trim

                                    End If
                                End If
                            End If

                        End If
                    End If

                End If

            ' From here on most branches read a single row of table A.k.sj(243970) directly,
            ' without the id-to-detail join.
            Case A.k.sj(969727).Trim.ToLower
                If zti IsNot Nothing Then
                    If zti.Tables(A.k.sj(243970)) IsNot Nothing Then
                        If zti.Tables(A.k.sj(243970)).Rows.Count > A.j.re(743808) Then

                            ' The value comes from A.ea.vxv with the A.k.sj(220912) argument, the
                            ' same call that builds ids for filters above.
                            Dim idValue = A.ea.vxv(zti.Tables(A.k.sj(243970)).Rows(A.j.re(743812))(A.k.sj(305494)), A.k.sj(220912))
                            ' CInt throws InvalidCastException if the text is not numeric and
                            ' OverflowException if it is out of Integer range. Unlike missing
                            ' tables or rows, such data makes the whole call fail instead of
                            ' returning an empty string.
                            result = A.dv.vpj(CInt(idValue))

                        End If
                    End If
                End If

            ' Does not depend on zti at all, so it returns A.dy.vwx even when no data is loaded.
            Case A.k.sj(697956).Trim.ToLower
                result = A.dy.vwx

            ' Here the column name and the case label come from the same A.k.sj index. The field
            ' key and the column it reads share one string.
            Case A.k.sj(243997).Trim.ToLower
                If zti IsNot Nothing Then
                    If zti.Tables(A.k.sj(243970)) IsNot Nothing Then
                        If zti.Tables(A.k.sj(243970)).Rows.Count > A.j.re(743832) Then
                            Dim firstRow = zti.Tables(A.k.sj(243970)).Rows(A.j.re(743836))
                            result = A.ea.aazp(firstRow(A.k.sj(243997))).Trim
                        End If
                    End If
                End If

            ' Taken as is from the row, trimmed. An empty or blank cell gives an empty result.
            Case A.k.sj(1018661).Trim.ToLower
                If zti IsNot Nothing Then
                    If zti.Tables(A.k.sj(243970)) IsNot Nothing Then
                        If zti.Tables(A.k.sj(243970)).Rows.Count > A.j.re(743848) Then
                            Dim rows = zti.Tables(A.k.sj(243970)).Rows
                            result = A.ea.aazp(rows(A.j.re(743852))(A.k.sj(244634))).Trim
                        End If
                    End If
                End If


            ' Dates are stored as numbers here. The value is checked against a threshold before
            ' conversion, and at or below it the key yields an empty string instead of a converted
            ' date.
            Case A.k.sj(1018682).Trim.ToLower
                If zti IsNot Nothing Then
                    If zti.Tables(A.k.sj(243970)) IsNot Nothing Then
                        If zti.Tables(A.k.sj(243970)).Rows.Count > A.j.re(743864) Then
                            Dim rows = zti.Tables(A.k.sj(243970)).Rows
                            ' The cell is read twice, once for the test and once on the next line.
                            ' Both reads go through A.ea.vxv with the same A.k.sj(244543)
                            ' argument, so they agree.
                            If A.ea.vxv(rows(A.j.re(743868))(A.k.sj(698091)), A.k.sj(244543)) > A.j.re(743872) Then
                                Dim dateNumber = A.ea.vxv(zti.Tables(A.k.sj(243970)).Rows(A.j.re(743880))(A.k.sj(698091)), A.k.sj(244543))
                                ' NumberToDate gets the stored number, and its result is formatted
                                ' with A.k.sj(912492), the same format string that the later date
                                ' branch uses.
                                Dim dateValue = WebControlCS.UtilHelper.NumberToDate(dateNumber)
                                result = dateValue.ToString(A.k.sj(912492))


                            End If
                        End If
                    End If
                End If


            ' This branch joins to table A.k.sj(245064). The filter is A.k.sj(897882) followed by
            ' column A.k.sj(220813) of a row of table A.k.sj(243970), so rows are picked by the
            ' main row's key.
            Case A.k.sj(1018701).Trim.ToLower
                If zti IsNot Nothing Then
                    If zti.Tables(A.k.sj(245064)) IsNot Nothing Then
                        ' Only the A.k.sj(245064) table is null-checked here. The A.k.sj(243970)
                        ' table and the row index are used without a count check, so the main
                        ' table must exist and hold that row.
                        Dim bankRows = zti.Tables(A.k.sj(245064)).Select(A.k.sj(897882) & zti.Tables(A.k.sj(243970)).Rows(A.j.re(743892))(A.k.sj(220813)))
                        If bankRows.Length > A.j.re(743896) Then
                            ' Not trimmed, unlike the sibling reads from the same table below, so
                            ' spaces stored in the cell are returned as they are.
                            result = A.ea.aazp(bankRows(A.j.re(743900))(A.k.sj(403209)))

                        End If

                    End If
                End If


            ' Again the case label and the column share one A.k.sj index, as in the branch for
            ' A.k.sj(243997).
            Case A.k.sj(698036).Trim.ToLower
                If zti IsNot Nothing Then
                    If zti.Tables(A.k.sj(243970)) IsNot Nothing Then
                        If zti.Tables.Item(A.k.sj(243970)).Rows.Count > A.j.re(743912) Then
                            result = A.ea.aazp(zti.Tables(A.k.sj(243970)).Rows(A.j.re(743916))(A.k.sj(698036))).Trim
                        End If
                    End If
                End If


            ' Unlike the other direct reads, the value here goes through A.ea.vxv, not A.ea.aazp
            ' plus Trim.
            Case A.k.sj(995956).Trim.ToLower
                If zti IsNot Nothing Then
                    If zti.Tables(A.k.sj(243970)) IsNot Nothing Then
                        If zti.Tables.Item(A.k.sj(243970)).Rows.Count > A.j.re(743928) Then
                            Dim codeValue = A.ea.vxv(zti.Tables(A.k.sj(243970)).Rows(A.j.re(743932))(A.k.sj(244705)), A.k.sj(244065))
                            result = codeValue
                        End If
                    End If
                End If


            ' Column A.k.sj(244747) of the main row is passed through A.ea.vxv, again without
            ' trimming.
            Case A.k.sj(1018720).Trim.ToLower
                If zti IsNot Nothing Then
                    If zti.Tables(A.k.sj(243970)) IsNot Nothing Then
                        If zti.Tables.Item(A.k.sj(243970)).Rows.Count > A.j.re(743944) Then
                            Dim cellValue = zti.Tables(A.k.sj(243970)).Rows(A.j.re(743948))(A.k.sj(244747))
                            result = A.ea.vxv(cellValue, A.k.sj(244065))

                        End If
                    End If
                End If


            ' The trimmed cell is returned unchanged except for one value, which is replaced by
            ' A.k.sj(697920).
            Case A.k.sj(1018751).Trim.ToLower
                If zti IsNot Nothing Then
                    If zti.Tables(A.k.sj(243970)) IsNot Nothing Then
                        If zti.Tables.Item(A.k.sj(243970)).Rows.Count > A.j.re(743960) Then
                            Dim cellValue = zti.Tables(A.k.sj(243970)).Rows(A.j.re(743964))(A.k.sj(244770))
                            result = A.ea.aazp(cellValue).Trim
                            ' The comparison is made after Trim, so a stored value with extra
                            ' spaces around the matching text is still replaced.
                            If result = A.k.sj(243029) Then
                                result = A.k.sj(697920)
                            End If
                        End If
                    End If
                End If


            ' Uses the same bank-row filter as the A.k.sj(1018701) branch and reads column
            ' A.k.sj(284763), untrimmed.
            Case A.k.sj(1018788).Trim.ToLower
                If zti IsNot Nothing Then
                    If zti.Tables(A.k.sj(243970)) IsNot Nothing Then
                        If zti.Tables(A.k.sj(245064)) IsNot Nothing Then

                            Dim bankRows = zti.Tables(A.k.sj(245064)).Select(A.k.sj(897882) & zti.Tables(A.k.sj(243970)).Rows(A.j.re(743984))(A.k.sj(220813)))
                            If bankRows.Length > A.j.re(743988) Then
                                result = A.ea.aazp(bankRows(A.j.re(743992))(A.k.sj(284763)))

                            End If
                        End If
                    End If
                End If

            ' Same filter as the two branches above. This read is trimmed, unlike those two.
            Case A.k.sj(1018813).Trim.ToLower
                If zti IsNot Nothing Then
                    If zti.Tables(A.k.sj(243970)) IsNot Nothing Then
                        If zti.Tables(A.k.sj(245064)) IsNot Nothing Then
                            Dim bankRows = zti.Tables(A.k.sj(245064)).Select(A.k.sj(897882) & zti.Tables(A.k.sj(243970)).Rows(A.j.re(744004))(A.k.sj(220813)))
                            If bankRows.Length > A.j.re(744008) Then
                                result = A.ea.aazp(bankRows(A.j.re(744012))(A.k.sj(271723))).Trim
                            End If
                        End If
                    End If
                End If

            ' This branch turns a numeric flag column into one of two fixed strings.
            ' A.k.sj(406724) is returned when the flag equals A.j.re(744032), and A.k.sj(406731)
            ' for every other value, including an empty cell.
            Case A.k.sj(961047).Trim.ToLower
                If zti IsNot Nothing Then
                    If zti.Tables(A.k.sj(243970)) IsNot Nothing Then
                        If zti.Tables.Item(A.k.sj(243970)).Rows.Count > A.j.re(744024) Then
                            ' The comparison is against an Integer from A.j.re. Any value that
                            ' does not compare equal falls to the Else branch, never to an empty
                            ' result.
                            If A.ea.vxv(zti.Tables(A.k.sj(243970)).Rows(A.j.re(744028))(A.k.sj(543434)), A.k.sj(220912)) = A.j.re(744032) Then
                                result = A.k.sj(406724)
                            Else
                                result = A.k.sj(406731)
                            End If

                        End If
                    End If
                End If


            ' Always returns the same string that the flag branches give for a match, without
            ' reading any data.
            Case A.k.sj(969797).Trim.ToLower
                result = A.k.sj(406724)

            ' Same two-way mapping as the branch for A.k.sj(961047), driven by column
            ' A.k.sj(286856) instead.
            Case A.k.sj(961012).Trim.ToLower
                If zti IsNot Nothing Then
                    If zti.Tables(A.k.sj(243970)) IsNot Nothing Then
                        If zti.Tables.Item(A.k.sj(243970)).Rows.Count > A.j.re(744056) Then
                            If A.ea.vxv(zti.Tables(A.k.sj(243970)).Rows(A.j.re(744060))(A.k.sj(286856)), A.k.sj(220912)) = A.j.re(744064) Then
                                result = A.k.sj(406724)
                            Else
                                result = A.k.sj(406731)
                            End If

                        End If
                    End If
                End If


            ' Rows are found by filter A.k.sj(623287). Column A.k.sj(214179) of one of them is a
            ' numeric date that is converted, shifted by a day offset, and formatted.
            Case A.k.sj(969836).Trim.ToLower
                If zti IsNot Nothing Then
                    If zti.Tables(A.k.sj(412663)) IsNot Nothing Then
                        Dim appRows = zti.Tables(A.k.sj(412663)).Select(A.k.sj(623287))
                        If appRows.Length > A.j.re(744080) Then
                            ' A value at or below the threshold leaves result empty, so no shifted
                            ' date is produced from a missing or low stored number.
                            If A.ea.vxv(appRows(A.j.re(744084))(A.k.sj(214179)), A.k.sj(244543)) > A.j.re(744088) Then
                                Dim dateNumber = A.ea.vxv(appRows(A.j.re(744096))(A.k.sj(214179)), A.k.sj(244543))
                                Dim dateValue = WebControlCS.UtilHelper.NumberToDate(CDec(dateNumber))
                                ' The offset comes from A.j.aaos(744100). AddDays shifts the
                                ' converted date before formatting, so the returned text is not
                                ' the stored date itself.
                                dateValue = dateValue.AddDays(A.j.aaos(744100))
                                result = dateValue.ToString(A.k.sj(912492))
                            End If
                        End If
                    End If
                End If

            ' Builds one combined string from a bank row. Four optional parts are each added only
            ' when their trimmed text is longer than a threshold, each followed by separator
            ' A.k.sj(889505). Two parts resolved through A.dv and a final column are always added.
            Case A.k.sj(1018842).Trim.ToLower
                If zti IsNot Nothing Then
                    If zti.Tables(A.k.sj(243970)) IsNot Nothing Then
                        If zti.Tables(A.k.sj(245064)) IsNot Nothing Then
                            ' This is the same bank-row filter as the other bank branches. The row
                            ' at the next index is the only one used, even if more rows match.
                            Dim bankRows = zti.Tables(A.k.sj(245064)).Select(A.k.sj(897882) & zti.Tables(A.k.sj(243970)).Rows(A.j.re(744116))(A.k.sj(220813)))
                            If bankRows.Length > A.j.re(744120) Then
                                ' The first part is assigned with =, not &=. Since result is still
                                ' empty at this point, that starts the text. If this part is
                                ' blank, the later &= lines start from the empty string instead.
                                If A.ea.aazp(bankRows(A.j.re(744124))(A.k.sj(403171))).Trim.Length > A.j.re(744128) Then
                                    result = A.ea.aazp(bankRows(A.j.re(744132))(A.k.sj(403171))).Trim & A.k.sj(889505)

                                End If
                                If A.ea.aazp(bankRows(A.j.re(744136))(A.k.sj(403182))).Trim.Length > A.j.re(744140) Then
                                    ' Worked example: with parts P1 present, P2 blank, P3 present
                                    ' and P4 blank, the text so far is P1 sep P3 sep, where sep is
                                    ' A.k.sj(889505). Blank parts add neither text nor separator.
                                    result &= A.ea.aazp(bankRows(A.j.re(744144))(A.k.sj(403182))).Trim & A.k.sj(889505)
                                End If
                                If A.ea.aazp(bankRows(A.j.re(744148))(A.k.sj(403193))).Trim.Length > A.j.re(744152) Then
                                    result &= A.ea.aazp(bankRows(A.j.re(744156))(A.k.sj(403193))).Trim & A.k.sj(889505)
                                End If
                                Dim cellValue = bankRows(A.j.re(744160))(A.k.sj(357634))
                                If A.ea.aazp(cellValue).Trim.Length > A.j.re(744164) Then
                                    result &= A.ea.aazp(bankRows(A.j.re(744168))(A.k.sj(357634))).Trim & A.k.sj(889505)
                                End If
                                ' These two parts are added even when their source is empty. CInt
                                ' here throws on non-numeric ids, so a malformed id column makes
                                ' the whole call fail.
                                result &= A.dv.vpb(CInt(A.ea.vxv(bankRows(A.j.re(744172))(A.k.sj(245097)), A.k.sj(220912)))).Trim & A.k.sj(889505)
                                ' The separator after this part is A.k.sj(1620), not
                                ' A.k.sj(889505). The last column follows it directly, and nothing
                                ' trails the final part.
                                result &= A.dv.vpg(CInt(A.ea.vxv(bankRows(A.j.re(744176))(A.k.sj(406104)), A.k.sj(220912)))).Trim & A.k.sj(1620)
                                result &= A.ea.aazp(bankRows(A.j.re(744180))(A.k.sj(403202))).Trim


                            End If
                        End If
                    End If
                End If

            ' The keys from here down to A.k.sj(1019441) return class fields as they stand at call
            ' time. Nothing in this method sets them, so they must be filled before zuh is called
            ' for these keys.
            Case A.k.sj(1018863).Trim.ToLower
                result = zto

            Case A.k.sj(1018896).Trim.ToLower
                result = ztp

            Case A.k.sj(1018929).Trim.ToLower
                result = ztq
            Case A.k.sj(1018960).Trim.ToLower
                result = ztr
            Case A.k.sj(1018991).Trim.ToLower
                result = zts

            Case A.k.sj(1019022).Trim.ToLower
                result = ztt

            ' Same pattern as above: the field is read, not computed, so its value at call time is
            ' what is returned.
            Case A.k.sj(1019053).Trim.ToLower
                result = ztu

            Case A.k.sj(1019086).Trim.ToLower
                result = ztv

            Case A.k.sj(1019119).Trim.ToLower
                result = ztw

            Case A.k.sj(1019152).Trim.ToLower
                result = ztx

            Case A.k.sj(1019185).Trim.ToLower
                result = zty
            Case A.k.sj(1019216).Trim.ToLower
                result = ztz
            Case A.k.sj(1019247).Trim.ToLower
                result = zua

            Case A.k.sj(1019278).Trim.ToLower
                result = zub

            Case A.k.sj(1019309).Trim.ToLower
                result = zuc
            Case A.k.sj(1019342).Trim.ToLower
                result = zud
            Case A.k.sj(1019375).Trim.ToLower
                result = zue

            Case A.k.sj(1019408).Trim.ToLower
                result = zuf

            Case A.k.sj(1019441).Trim.ToLower
                result = zug
            ' The keys from here on return row counts. Assigning the Integer Count to the String
            ' result gives its decimal text, so 3 rows give "3" and a table with no rows gives
            ' "0". A missing table gives an empty string, not "0".
            Case A.k.sj(1019470).Trim.ToLower
                If zti IsNot Nothing Then
                    If zti.Tables(A.k.sj(424157)) IsNot Nothing Then
                        Dim rows = zti.Tables(A.k.sj(424157)).Rows
                        ' Counts every row in the table, whatever its RowState, because Rows is
                        ' counted directly without filtering.
                        result = rows.Count
                    End If
                End If
            Case A.k.sj(1019501).Trim.ToLower
                If zti IsNot Nothing Then
                    If zti.Tables(A.k.sj(424281)) IsNot Nothing Then
                        Dim rows = zti.Tables(A.k.sj(424281)).Rows
                        result = rows.Count
                    End If
                End If

            Case A.k.sj(1019526).Trim.ToLower
                If zti IsNot Nothing Then
                    If zti.Tables(A.k.sj(439737)) IsNot Nothing Then
                        Dim rows = zti.Tables(A.k.sj(439737)).Rows
                        result = rows.Count
                    End If
                End If

            Case A.k.sj(1019559).Trim.ToLower
                If zti IsNot Nothing Then
                    If zti.Tables(A.k.sj(408016)) IsNot Nothing Then
                        Dim rows = zti.Tables(A.k.sj(408016)).Rows
                        result = rows.Count
                    End If
                End If

            ' This is a LINQ to DataSet query. It counts rows of table A.k.sj(407779) whose column
            ' A.k.sj(425418) differs from A.j.re(744378).
            Case A.k.sj(1019572).Trim.ToLower
                If zti IsNot Nothing Then
                    If zti.Tables(A.k.sj(407779)) IsNot Nothing Then
                        ' The query is deferred, so each Count call below enumerates the table
                        ' again. Both calls see the same data only because nothing changes the
                        ' table between them.
                        Dim matches = From row In zti.Tables(A.k.sj(407779))
                                      Where row(A.k.sj(425418)) <> A.j.re(744378)
                                      Select row

                        ' A LINQ query expression never yields Nothing, so this test always
                        ' passes. The count test below decides the outcome.
                        If matches IsNot Nothing Then
                            ' A count at or below the threshold leaves result empty instead of
                            ' writing the count. A small count can therefore show as an empty
                            ' string rather than its number.
                            If matches.Count > A.j.re(744376) Then
                                result = matches.Count
                            End If

                        End If
                    End If

                End If

            ' This label and the next two are trimmed but not lowercased, so they equal fieldKey
            ' only when their text is already all lowercase.
            Case A.k.sj(1019605).Trim
                If zti IsNot Nothing Then
                    If zti.Tables(A.k.sj(423531)) IsNot Nothing Then

                        Dim table = zti.Tables(A.k.sj(423531))
                        result = table.Rows.Count

                    End If

                End If

            ' This key and the next both count table A.k.sj(413568), so they always give the same
            ' number.
            Case A.k.sj(1019620).Trim
                If zti IsNot Nothing Then
                    If zti.Tables(A.k.sj(413568)) IsNot Nothing Then

                        Dim rows = zti.Tables(A.k.sj(413568)).Rows

                        result = rows.Count

                    End If

                End If

            ' Same table and result as the key above. Only the label differs.
            Case A.k.sj(1019637).Trim
                If zti IsNot Nothing Then
                    If zti.Tables(A.k.sj(413568)) IsNot Nothing Then

                        Dim table = zti.Tables(A.k.sj(413568))

                        result = table.Rows.Count

                    End If

                End If

            ' Same query shape as the A.k.sj(1019572) branch. Here the same A.j.re index serves as
            ' both the filter value and the count threshold.
            Case A.k.sj(1019654).Trim.ToLower
                If zti IsNot Nothing Then
                    If zti.Tables(A.k.sj(407779)) IsNot Nothing Then
                        Dim matches = From row In zti.Tables(A.k.sj(407779))
                                      Where row(A.k.sj(425418)) <> A.j.re(744412)
                                      Select row
                        If matches IsNot Nothing Then
                            If matches.Count > A.j.re(744412) Then
                                result = matches.Count
                            End If

                        End If
                    End If

                End If

            Case A.k.sj(1019687).Trim.ToLower
                If zti IsNot Nothing Then
                    If zti.Tables(A.k.sj(407779)) IsNot Nothing Then
                        Dim matches = From row In zti.Tables(A.k.sj(407779))
                                      Where row(A.k.sj(425418)) <> A.j.re(744424)
                                      Select row
                        If matches IsNot Nothing Then
                            If matches.Count > A.j.re(744424) Then
                                result = matches.Count
                            End If
                        End If

                    End If
                End If

            Case A.k.sj(1019714).Trim.ToLower
                If zti IsNot Nothing Then
                    If zti.Tables(A.k.sj(407779)) IsNot Nothing Then
                        Dim matches = From row In zti.Tables(A.k.sj(407779))
                                      Where row(A.k.sj(425418)) <> A.j.re(744436)
                                      Select row
                        If matches IsNot Nothing Then
                            If matches.Count > A.j.re(744436) Then
                                result = matches.Count
                            End If
                        End If

                    End If
                End If
            ' Plain row count of table A.k.sj(423680). A missing table leaves the result empty.
            Case A.k.sj(1019739).Trim.ToLower
                If zti IsNot Nothing Then
                    If zti.Tables(A.k.sj(423680)) IsNot Nothing Then
                        Dim rows = zti.Tables(A.k.sj(423680)).Rows
                        result = rows.Count
                    End If
                End If
            Case A.k.sj(1019770).Trim.ToLower
                If zti IsNot Nothing Then
                    If zti.Tables(A.k.sj(423831)) IsNot Nothing Then
                        Dim rows = zti.Tables(A.k.sj(423831)).Rows
                        result = rows.Count
                    End If
                End If

        End Select


        ' Every branch ends here. result is the empty default unless a branch found its data.
        Return result
    End Function
End Class
