Imports System.Text
Imports WebApp_23AC.LinkCaster
Imports WebApp_23AC.Accounting

Partial Public Class cls_GenerateXML_FormMGT7
    ''' <summary>
    ''' Output buffer for the generated XML. zvc appends the managers block to it, so it must
    ''' already be created before zvc runs.
    ''' </summary>
    Private sbGeneratedHTML As StringBuilder
    ''' <summary>
    ''' Form-input tables. zui(String), zuj(String) and zun read them by matching the fldC column
    ''' against a field code.
    ''' </summary>
    Private dsTran As DataSet
    ''' <summary>
    ''' Summary tables, mostly keyed by company_no. Nearly every helper reads them, and each returns
    ''' its empty default ("" or 0) when this is Nothing.
    ''' </summary>
    Private dsTranSum As DataSet
    ''' <summary>
    ''' Master lookup data. Only zum(Integer) reads it, to turn a numeric CODE into its DESCRIPTION
    ''' text.
    ''' </summary>
    Private dsMS As DataSet

    ''' <summary>
    ''' รหัสนิติบุคคล
    ''' </summary>
    ''' <param name="fldC">declaration_institution_number</param>
    ''' <returns>String</returns>
    Private Function zui(ByVal fldC As String) As String
        ' Stays "" when the dataset, the _FORMINPUTxElement2 table or a matching row is missing,
        ' so callers get an empty value rather than an error.
        Dim rslt As String = ""
        If dsTran IsNot Nothing Then
            If dsTran.Tables(_FORMINPUTxElement2) IsNot Nothing Then
                Dim dr As DataRow
                Dim i As Integer
                Dim drs() As DataRow
                ' Single quotes are doubled so the code stays one string literal inside the
                ' DataTable.Select filter; for example a code O'X becomes fldC = 'O''X'.
                drs = dsTran.Tables(_FORMINPUTxElement2).Select("fldC = '" & Replace(fldC, "'", "''") & "'")
                ' Each match overwrites rslt, so when fldC appears on several rows the last
                ' matching row's value is returned.
                For i = 0 To drs.Length - 1
                    dr = drs(i)
                    rslt = aisVal(dr(_FIXEDxxValue), "S")
                Next
            End If
        End If

        Return rslt
    End Function


    ''' <summary>
    ''' Reads the first STAxRESULT_1 row for one company code and company number, and type (0 to 4)
    ''' picks how that row is read. The result is 0 when there is no dataset, no table, no matching
    ''' row or an unknown type.
    ''' </summary>
    Private Function abdn(ByVal fldC As String, ByVal comp_code As String, ByVal type As Integer, ByVal comp_no As Integer) As Double
        Dim Result As Double = 0
        If dsTranSum IsNot Nothing Then
            ' Only the STAxRESULT_1 table name is accepted as fldC; both sides are trimmed before
            ' comparing, and any other value returns the default.
            If fldC.Trim = _STAxRESULT_1.Trim Then
                If dsTranSum.Tables(_STAxRESULT_1) IsNot Nothing Then
                    ' comp_code is quoted and escaped, while comp_no is concatenated as a bare
                    ' number. Only drs(0) is used when several rows match.
                    Dim drs() As DataRow = dsTranSum.Tables(_STAxRESULT_1).Select("company_code='" & Replace(comp_code, "'", "''") & "' and company_no=" & comp_no.ToString)
                    If drs.Length > 0 Then
                        ' Type 0 converts with "D" only when the "S" form is not blank, so a blank
                        ' cell leaves the result at 0 instead of converting an empty value.
                        If type = 0 Then
                            If aisVal(drs(0)(_company_code), "S").ToString.Trim.Length > 0 Then
                                Dim n As Double = aisVal(drs(0)(_company_code), "D")
                                Result = n
                            End If
                        ElseIf type = 1 Then
                            ' Type 1 reads _company_code for company number 1 and _FLDxLINE3 for
                            ' every other company number.
                            If comp_no = 1 Then
                                Result = aisVal(drs(0)(_company_code), "S")
                            Else
                                Result = aisVal(drs(0)(_FLDxLINE3), "S")
                            End If
                        ElseIf type = 2 Then
                            ' Type 2 chooses a label by code: 3 and 4 each get their own wording,
                            ' and every other code, including 0, gets the generic one.
                            If aisVal(drs(0)(_company_code), "I") = 3 Then
                                Result = "จำนวนสามัญ"
                            ElseIf aisVal(drs(0)(_company_code), "I") = 4 Then
                                Result = "จำนวนบุริมสิทธิ"
                            Else
                                Result = "จำนวน"
                            End If

                        ElseIf type = 3 Then
                            ' Type 3 yields a date only when the code is positive. The numeric
                            ' _FLDxLINE5 value goes through NumberToDate and is written as
                            ' yyyy-MM-dd, for example 2020-03-31.
                            If aisVal(drs(0)(_company_code), "I") > 0 Then
                                Result = WebControlCS.UtilHelper.NumberToDate(aisVal(drs(0)(_FLDxLINE5), "D")).ToString("yyyy-MM-dd")
                            End If
                        ElseIf type = 4 Then
                            ' Type 4 passes the code through CInt, so it is written as a whole
                            ' number with no decimals.
                            Result = CInt(aisVal(drs(0)(_company_code), "I")).ToString
                        End If
                    End If
                End If
            End If
        End If
        Return Result
    End Function

    ''' <summary>
    ''' Text-returning overload with the same five type branches as abdn; a missing row or an
    ''' unknown type gives "".
    ''' </summary>
    Private Function zui(ByVal fldC As String, ByVal comp_code As String, ByVal type As Integer, ByVal comp_no As Integer) As String
        Dim Result As String = ""
        If dsTranSum IsNot Nothing Then
            If fldC.Trim = _STAxRESULT_1.Trim Then
                If dsTranSum.Tables(_STAxRESULT_1) IsNot Nothing Then
                    Dim drs() As DataRow = dsTranSum.Tables(_STAxRESULT_1).Select("company_code='" & Replace(comp_code, "'", "''") & "' and company_no=" & comp_no.ToString)
                    If drs.Length > 0 Then
                        ' For type 0 the value passes through a Double before becoming text, so a
                        ' stored "12.50" comes back as "12.5".
                        If type = 0 Then
                            If aisVal(drs(0)(_company_code), "S").ToString.Trim.Length > 0 Then
                                Dim n As Double = aisVal(drs(0)(_company_code), "D")
                                Result = n
                            End If
                        ElseIf type = 1 Then
                            If comp_no = 1 Then
                                Result = aisVal(drs(0)(_company_code), "S")
                            Else
                                Result = aisVal(drs(0)(_FLDxLINE3), "S")
                            End If
                        ElseIf type = 2 Then
                            If aisVal(drs(0)(_company_code), "I") = 3 Then
                                Result = "จำนวนสามัญ"
                            ElseIf aisVal(drs(0)(_company_code), "I") = 4 Then
                                Result = "จำนวนบุริมสิทธิ"
                            Else
                                Result = "จำนวน"
                            End If

                        ElseIf type = 3 Then
                            ' The date is built first and then formatted with a fixed pattern, so
                            ' the output does not follow the machine's date settings.
                            If aisVal(drs(0)(_company_code), "I") > 0 Then
                                Dim n As Date
                                n = WebControlCS.UtilHelper.NumberToDate(aisVal(drs(0)(_FLDxLINE5), "D"))
                                Result = n.ToString("yyyy-MM-dd")
                            End If
                        ElseIf type = 4 Then
                            Result = CInt(aisVal(drs(0)(_company_code), "I")).ToString
                        End If
                    End If
                End If
            End If
        End If
        Return Result
    End Function

    ''' <summary>
    ''' ประกาศใน...
    ''' </summary>
    ''' <returns>String</returns>
    Private Function zuj(ByVal fldC As String) As String
        ' Same lookup as zui(String) but against the _FORMINPUTxElement table. The value is
        ' escaped the same way, and the last matching row wins.
        Dim rslt As String = ""
        If dsTran IsNot Nothing Then
            If dsTran.Tables(_FORMINPUTxElement) IsNot Nothing Then
                Dim dr As DataRow
                Dim i As Integer
                Dim drs() As DataRow
                drs = dsTran.Tables(_FORMINPUTxElement).Select("fldC = '" & Replace(fldC, "'", "''") & "'")
                For i = 0 To drs.Length - 1
                    dr = drs(i)
                    rslt = aisVal(dr(_FIXEDxxValue), "S")
                Next
            End If
        End If
        Return rslt
    End Function

    ''' <summary>
    ''' รับค่า ชนิดของใบหุ้ม
    ''' </summary>
    Private Function zuk(ByVal COMP_NO As Integer) As Integer
        ' 0.ไม่มี ,1. มี
        Dim Result As Integer = 0
        ' Counts this company's STAxRESULT_4 rows whose SHARE_TYPE resolves to a STAxRESULT_3 row
        ' whose share_holder_type in turn resolves to a STAxRESULT_2 com_symbol. The result is a
        ' count, not 0/1: three holder rows of which two resolve through both links gives 2.
        If dsTranSum IsNot Nothing Then
            If dsTranSum.Tables(_STAxRESULT_4) IsNot Nothing Then
                Dim drs() As DataRow = dsTranSum.Tables(_STAxRESULT_4).Select("COMPANY_NO=" & COMP_NO)
                Dim drs1() As DataRow
                Dim dr As DataRow
                For Each dr In drs
                    ' Only the first STAxRESULT_3 match is followed for each holder row, so
                    ' duplicate SHARE_CODE rows never add to the count.
                    drs1 = dsTranSum.Tables(_STAxRESULT_3).Select("SHARE_CODE=" & aisVal(dr(_SHARE_TYPE), "I"))
                    If drs1.Length > 0 Then
                        Dim drs2() As DataRow
                        drs2 = dsTranSum.Tables(_STAxRESULT_2).Select("com_symbol=" & aisVal(drs1(0)(_share_holder_type), "I"))
                        If drs2.Length > 0 Then
                            Result += 1
                        End If
                    End If
                Next
            End If
        End If
        Return Result
    End Function
    ''' <summary>
    ''' Counts exactly as zuk does, through the same two-step link from STAxRESULT_4 to STAxRESULT_3
    ''' to STAxRESULT_2.
    ''' </summary>
    Private Function zul(ByVal COMP_NO As Integer) As Integer
        ' 0.ไม่มี ,1. มี
        Dim Result As Integer = 0
        If dsTranSum IsNot Nothing Then
            If dsTranSum.Tables(_STAxRESULT_4) IsNot Nothing Then
                Dim drs() As DataRow = dsTranSum.Tables(_STAxRESULT_4).Select("COMPANY_NO=" & COMP_NO)
                Dim drs1() As DataRow
                Dim dr As DataRow
                For Each dr In drs
                    drs1 = dsTranSum.Tables(_STAxRESULT_3).Select("SHARE_CODE=" & aisVal(dr(_SHARE_TYPE), "I"))
                    If drs1.Length > 0 Then
                        Dim drs2() As DataRow
                        drs2 = dsTranSum.Tables(_STAxRESULT_2).Select("com_symbol=" & aisVal(drs1(0)(_share_holder_type), "I"))
                        If drs2.Length > 0 Then
                            Result += 1
                        End If
                    End If
                Next
            End If
        End If
        Return Result
    End Function

    ''' <summary>
    ''' Builds a company-type text from the _company_type_c, _company_type_b and _company_type_a
    ''' columns of the first STAxRESULT_5 row for the company, via EBankingUtil.BoolDanaT. The
    ''' result is trimmed, and is "" when no row exists.
    ''' </summary>
    Private Function zuh(comp_seq As Integer) As String
        Dim Result As String = ""
        If dsTranSum IsNot Nothing Then
            If dsTranSum.Tables(_STAxRESULT_5) IsNot Nothing Then
                ' An empty table returns "" before Select runs.
                If dsTranSum.Tables(_STAxRESULT_5).Rows.Count > 0 Then
                    Dim drs() As DataRow = dsTranSum.Tables(_STAxRESULT_5).Select("company_no=" & comp_seq)
                    If drs.Length > 0 Then
                        Result = EBankingUtil.BoolDanaT(aisVal(drs(0)(_company_type_c), "S"), aisVal(drs(0)(_company_type_b), "S"), aisVal(drs(0)(_company_type_a), "S"))
                    End If
                End If
            End If
        End If
        Result = Result.Trim
        Return Result
    End Function

    ''' <summary>
    ''' Maps a status constant to its report wording. The input is trimmed first, and any value
    ''' outside the four constants returns "".
    ''' </summary>
    Private Function zum(ByVal textline As String) As String
        Dim Result As String = ""

        Select Case textline.Trim
            Case cnsTran_DSPetTION
                Result = "ยุบเลิก"
            Case cnsFORM_DStopTION
                Result = "ล้มละลาย"
            Case cnsTran_DSStop2TION
                Result = "เลิกบริษัท"
            Case cnsTMP_TitLE
                Result = "สิ้นสภาพ"

        End Select
        Return Result
    End Function

    ''' <summary>
    ''' Returns the trimmed _FLDxLINE4 text of the first STAxRESULT_2 row for the company, or ""
    ''' when none matches.
    ''' </summary>
    Private Function zui(ByVal comp_seq As Integer) As String
        Dim Result As String = ""
        If dsTranSum IsNot Nothing Then
            If dsTranSum.Tables(_STAxRESULT_2) IsNot Nothing Then
                Dim drs() As DataRow = dsTranSum.Tables(_STAxRESULT_2).Select("company_no=" & comp_seq)
                If drs.Length > 0 Then
                    Result = EBankingUtil.AcbisArr(drs(0)(_FLDxLINE4)).Trim
                End If
            End If
        End If
        Return Result
    End Function

    ''' <summary>
    ''' Val reads only the leading numeric part of the _FLDxLINE6 text and skips spaces: "12 345"
    ''' gives 12345, "1500x" gives 1500, and "" gives 0.
    ''' </summary>
    Private Function abdq(ByVal comp_seq As Integer) As Double
        Dim Result As Double = 0
        If dsTranSum IsNot Nothing Then
            If dsTranSum.Tables(_STAxRESULT_2) IsNot Nothing Then
                Dim drs() As DataRow = dsTranSum.Tables(_STAxRESULT_2).Select("company_no=" & comp_seq)
                If drs.Length > 0 Then
                    Result = Val(EBankingUtil.AcbisArr(drs(0)(_FLDxLINE6)).Trim)
                End If
            End If
        End If
        Return Result
    End Function

    ''' <summary>
    ''' Whole numbers are written without decimals and others with exactly two: 100.0 gives "100",
    ''' and 100.456 gives "100.46". The "00" start value is always replaced.
    ''' </summary>
    Private Function zuh(ByVal Number As Double) As String
        Dim Result As String = "00"
        If Number - Math.Truncate(Number) = 0 Then
            Result = Math.Truncate(Number).ToString
        Else
            Result = Number.ToString("0.00")
        End If
        Return Result
    End Function

    ''' <summary>
    ''' รับค่าชื่อย่อนิติบุคคล
    ''' </summary>
    Private Function zun(ByVal fldC As String) As String
        ' Unlike zui(String), only the first matching _FORMINPUTxElement6 row is read. Its
        ' _FIXEDxxValue6 column is trimmed.
        Dim rslt As String = ""
        If dsTran IsNot Nothing Then
            If dsTran.Tables(_FORMINPUTxElement6) IsNot Nothing Then
                Dim drs() As DataRow = dsTran.Tables(_FORMINPUTxElement6).Select("fldC = '" & Replace(fldC, "'", "''") & "'")
                If drs.Length > 0 Then
                    rslt = AcbisArr(drs(0)(_FIXEDxxValue6)).Trim
                End If
            End If
        End If
        Return rslt
    End Function


    ''' <summary>
    ''' Counts this company's STAxRESULT_4 rows whose SHARE_TYPE has any STAxRESULT_3 row, without
    ''' zuk's further STAxRESULT_2 check. For the same company this count is therefore never below
    ''' zuk's.
    ''' </summary>
    Private Function zuo(ByVal COMP_NO As Integer) As Integer
        ' 0.ไม่มี ,1. มี ,จำนวนตัวกรรมการ
        Dim Result As Integer = 0
        If dsTranSum IsNot Nothing Then
            If dsTranSum.Tables(_STAxRESULT_4) IsNot Nothing Then
                Dim drs() As DataRow = dsTranSum.Tables(_STAxRESULT_4).Select("COMPANY_NO=" & COMP_NO)
                Dim drs1() As DataRow
                Dim dr As DataRow
                For Each dr In drs
                    drs1 = dsTranSum.Tables(_STAxRESULT_3).Select("SHARE_CODE=" & aisVal(dr(_SHARE_TYPE), "I"))
                    If drs1.Length > 0 Then
                        Result += 1
                    End If
                Next
            End If
        End If
        Return Result
    End Function

    ''' <summary>
    ''' Counts exactly as zuo does; it is a separate entry point with identical logic.
    ''' </summary>
    Private Function zup(ByVal COMP_NO As Integer) As Integer
        ' 0.ไม่มี ,1. มี,จำนวนตัวกรรมการ
        Dim Result As Integer = 0
        If dsTranSum IsNot Nothing Then
            If dsTranSum.Tables(_STAxRESULT_4) IsNot Nothing Then
                Dim drs() As DataRow = dsTranSum.Tables(_STAxRESULT_4).Select("COMPANY_NO=" & COMP_NO)
                Dim drs1() As DataRow
                Dim dr As DataRow
                For Each dr In drs
                    drs1 = dsTranSum.Tables(_STAxRESULT_3).Select("SHARE_CODE=" & aisVal(dr(_SHARE_TYPE), "I"))
                    If drs1.Length > 0 Then
                        Result += 1
                    End If
                Next
            End If
        End If
        Return Result
    End Function

    ''' <summary>
    ''' ชื่อประธาน
    ''' </summary>
    ''' <returns>String</returns>
    Private Function zuj(ByVal comp_seq As Integer) As String
        ' Takes the president name from the company's first STAxRESULT_5 row. When that is blank
        ' it falls back to _fld_user_name, and the final value is trimmed.
        Dim Result As String = ""
        If dsTranSum IsNot Nothing Then
            If dsTranSum.Tables(_STAxRESULT_5) IsNot Nothing Then
                If dsTranSum.Tables(_STAxRESULT_5).Rows.Count > 0 Then
                    Dim drs() As DataRow = dsTranSum.Tables(_STAxRESULT_5).Select("company_no=" & comp_seq)
                    If drs.Length > 0 Then
                        Result = AcbisArr(drs(0)(_company_president_name))
                        If Result.Trim.Length = 0 Then
                            Result = AcbisArr(drs(0)(_fld_user_name))
                        End If
                    End If
                End If
            End If
        End If
        Result = Result.Trim
        Return Result
    End Function


    ''' <summary>
    ''' Reads the _CODE of the company's first STAxRESULT_5 row. CInt makes the Integer overload zum
    ''' run, resolving the code through dsMS rather than the status mapping in zum(String).
    ''' </summary>
    Private Function abdo(ByVal comp_seq As Integer) As String
        Dim Result As String = ""
        If dsTranSum IsNot Nothing Then
            If dsTranSum.Tables(_STAxRESULT_5) IsNot Nothing Then
                If dsTranSum.Tables(_STAxRESULT_5).Rows.Count > 0 Then
                    Dim drs() As DataRow = dsTranSum.Tables(_STAxRESULT_5).Select("company_no=" & comp_seq)
                    If drs.Length > 0 Then
                        With Me
                            Result = .zum(CInt(aisVal(drs(0)(_CODE), "I"))).Trim
                        End With
                    End If
                End If
            End If
        End If
        Return Result
    End Function

    ''' <summary>
    ''' Resolves the same _CODE through zum(Integer), then normalises the title to a fixed set. Any
    ''' title not listed becomes "", so callers receive either a known title or nothing.
    ''' </summary>
    Private Function abdp(ByVal comp_seq As Integer) As String
        Dim Result As String = ""
        If dsTranSum IsNot Nothing Then
            If dsTranSum.Tables(_STAxRESULT_5) IsNot Nothing Then
                If dsTranSum.Tables(_STAxRESULT_5).Rows.Count > 0 Then
                    Dim drs() As DataRow = dsTranSum.Tables(_STAxRESULT_5).Select("company_no=" & comp_seq)
                    If drs.Length > 0 Then
                        With Me
                            Result = .zum(CInt(aisVal(drs(0)(_CODE), "I")))
                            ' ToLower has no effect on Thai letters, so these comparisons amount
                            ' to exact matches after trimming.
                            If Result.ToLower.Trim = "นางสาว" Then
                                Result = "น.ส."
                            ElseIf Result.ToLower.Trim = "นาง" Then
                                Result = "นาง"
                            ElseIf Result.ToLower.Trim = "นาย" Or Result.ToLower.Trim = "คุณ" Then
                                Result = "นาย"
                            ElseIf Result.ToLower.Trim = "ดร." Then
                                Result = "ดร"
                            ElseIf Result.ToLower.Trim = "บจก." Then
                                Result = "บจก."
                            ElseIf Result.ToLower.Trim = "บ.จก." Then
                                Result = "บ.จก."
                            ElseIf Result.ToLower.Trim = "บ.มหาชน." Then
                                Result = "บ.มหาชน."
                            ElseIf Result.ToLower.Trim = "บมจ." Then
                                Result = "บมจ."
                            ElseIf Result.ToLower.Trim = "หจก." Then
                                Result = "หจก."
                            ElseIf Result.ToLower.Trim = "บค/บว." Or Result.ToLower.Trim = "บค/บห." Then
                                Result = "บค/บห."
                            ElseIf Result.ToLower.Trim = "ห จ ก." Then
                                Result = "ห จ ก."
                            ElseIf Result.ToLower.Trim = "ห้างฯ".ToLower Then
                                Result = "ห้างฯ"
                            Else
                                Result = ""
                            End If
                        End With
                    End If
                End If
            End If
        End If
        Return Result
    End Function

    ''' <summary>
    ''' Looks up a numeric CODE in the dsMS STAxRESULT_7 table and returns the trimmed DESCRIPTION
    ''' of the first match, or "" when the dataset, table or row is missing.
    ''' </summary>
    Private Function zum(ByVal code As Integer) As String
        Dim Result As String = ""
        If dsMS IsNot Nothing Then
            If dsMS.Tables(_STAxRESULT_7) IsNot Nothing Then
                ' The code is concatenated unquoted, so the filter compares numbers, for example
                ' CODE=5.
                Dim drs() As DataRow = dsMS.Tables(_STAxRESULT_7).Select("CODE=" & code)
                If drs.Length > 0 Then
                    Result = EBankingUtil.AcbisArr(drs(0)(_DESCRIPTION)).Trim
                End If
            End If
        End If
        Return Result
    End Function

    ''' <summary>
    ''' Writes the managers block into sbGeneratedHTML, one Member per STAxRESULT_6 row in table
    ''' order. When the dataset or table is missing, or the table has no rows, a single Members
    ''' element holding the no-manager text is written instead.
    ''' </summary>
    Private Sub zvc()
        Dim i As Integer
        If dsTranSum IsNot Nothing Then
            If dsTranSum.Tables(_STAxRESULT_6) IsNot Nothing Then
                If dsTranSum.Tables(_STAxRESULT_6).Rows.Count > 0 Then
                    ' The opening tag is written only once rows are known to exist, and it is
                    ' closed after the loop, so the block is always balanced.
                    sbGeneratedHTML.Append("<Members>")
                    ' Member names are numbered from 1001 in row order, so the first row becomes
                    ' CompEmployee1001 and the second CompEmployee1002.
                    i = 1001
                    Dim dr As DataRow
                    For Each dr In dsTranSum.Tables(_STAxRESULT_6).Rows
                        With sbGeneratedHTML
                            .Append("<Member>")
                            .Append("<MemberDescription>")
                            .Append("ชื่อผู้จัดการ")
                            .Append("</MemberDescription>")
                            .Append("<tfa1:Element>")
                            .Append("<MemberName>CompEmployee" & i & "</MemberName>")
                            ' Chr(34) writes the double quotes around the Scheme attribute value.
                            ' Field values from aisVal are XML-escaped before being concatenated
                            ' into the markup.
                            .Append("<tfa1:identifier Scheme=" & Chr(34) & "db.acc.go.th/uid" & Chr(34) & ">" & System.Security.SecurityElement.Escape(aisVal(Me.zuj(AcbisArr(dr(_company_president_id))).Trim)) & "</tfa1:identifier>")
                            .Append("<tfa1:name>" & System.Security.SecurityElement.Escape(aisVal(AcbisArr(dr(_company_president_name)).Trim)) & "</tfa1:name>")
                            'position
                            .Append("<tfa1:position Scheme=" & Chr(34) & "db.acc.go.th/position" & Chr(34) & ">" & System.Security.SecurityElement.Escape(aisVal(Me.zui(AcbisArr(dr(_company_president_position))).Trim)) & "</tfa1:position>")
                            .Append("<tfa1:dateOfFirstAppointment>" & System.Security.SecurityElement.Escape(aisVal(AcbisArr(dr(_company_president_position)).Trim)) & "</tfa1:dateOfFirstAppointment>")
                            .Append("<tfa1:dateOfLatestAppointment>" & System.Security.SecurityElement.Escape(aisVal(AcbisArr(dr(_company_president_appoint)).Trim)) & "</tfa1:dateOfLatestAppointment>")
                            .Append("</tfa1:Element>")
                            .Append("<tfa1:Element>")
                            .Append("</tfa1:Element>")
                            .Append("</Member>")
                        End With
                        ' The counter advances after each member is closed, so numbering follows
                        ' row order without gaps.
                        i += 1
                    Next
                    sbGeneratedHTML.Append("</Members>")
                Else
                    ' Reached when the table exists but is empty; the two branches below cover a
                    ' missing table and a missing dataset with the same text.
                    sbGeneratedHTML.Append("<tfa1:Members>ไม่มีผู้จัดการ</tfa1:Members>")
                End If
            Else
                sbGeneratedHTML.Append("<tfa1:Members>ไม่มีผู้จัดการ</tfa1:Members>")
            End If
        Else
            sbGeneratedHTML.Append("<tfa1:Members>ไม่มีผู้จัดการ</tfa1:Members>")
        End If

    End Sub

End Class
