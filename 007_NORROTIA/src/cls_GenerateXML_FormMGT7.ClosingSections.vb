Imports System.Text

Imports System.Data.SqlClient
Imports W23AC.General
Partial Public Class cls_GenerateXML_FormMGT7

#Region "private"
    ''' <summary>
    ''' Count of items written by zuy; it goes up once per matching row, and the methods shown only
    ''' ever add to it.
    ''' </summary>
    Private zto As Integer
    ''' <summary>
    ''' Running totals that zuy adds to for every carried-forward row; the methods shown only add to
    ''' them, so a second zuy call on the same instance adds onto the earlier sums.
    ''' </summary>
    Private ztq, ztr, zts, ztt, ztu, ztv, ztw As Double, ztx As Double


    ''' <summary>
    ''' Writes the carried-forward and year-end block: one tuple holding an item per matching row of
    ''' the head table, with totals updated as each row is read, or a single empty tuple when no row
    ''' is written.
    ''' </summary>
    Private Sub zuy()
        ' Rows written so far; still zero after the checks means nothing was emitted and the
        ' default block below is needed.
        Dim ip_Value As Integer = 0
        Dim zzs As Double = 0
        Dim zzd As Double = 0
        If Not zti Is Nothing Then
            If Not zti.Tables(ePhanDau) Is Nothing Then
                Dim Row_ As DataRow()
                ' The filter expression is built by concatenation as "<group column>= '<value>'",
                ' so only head-table rows whose group column equals the continue-total constant
                ' are picked.
                Row_ = zti.Tables(ePhanDau).Select(cTen_Group & "= '" & cIsConTinueTotal & "'")
                If Row_.Length > 0 Then
                    ' The tuple opens only when at least one row matched, so it always has a
                    ' matching close after the loop.
                    zte.Append(cStart_tuple)
                    For Each Row As DataRow In Row_
                        ip_Value += 1
                        zte.Append(cStart_item)
                        zte.Append(cStart_value)
                        zte.Append(cStart_status)
                        zte.Append(cStart_period)
                        zte.Append(cStart_measure)
                        ' The currency code comes from the row's currency column, with cVND passed
                        ' as the second argument to chechktermInXML.
                        zte.Append(cCurrency & chechktermInXML(Row.Item(eLoaiTien), cVND) & """" & ">"c & "</xbrli:measure>")
                        ' For each row, abdn is called with mode 1 and the row's operator value,
                        ' and the result is added to the running total for that figure. The
                        ' operator column is passed through chechktermInXML with "0" and then
                        ' CInt, which throws if the text is not numeric. The same pattern repeats
                        ' for each of the nine figures.
                        Me.ztq = Me.ztq + abdn(cKet_chuyen, cDau_ky, 1, CInt(chechktermInXML(Row.Item(eOperator), "0")))
                        Me.ztr = Me.ztr + abdn(cKet_chuyen, cPhat_sinh, 1, CInt(chechktermInXML(Row.Item(eOperator), "0")))
                        Me.zts = Me.zts + abdn(cKet_chuyen, cCuoi_ky, 1, CInt(chechktermInXML(Row.Item(eOperator), "0")))
                        Me.ztt = Me.ztt + abdn(cKet_chuyen, cKet_chuyen_Cuoi_nam_phat_sinh & cDau_ky, 1, CInt(chechktermInXML(Row.Item(eOperator), "0")))
                        ' Unlike the other figures, this one is summed into a local that is not
                        ' used after the loop.
                        zzs = zzs + abdn(cKet_chuyen, cKet_chuyen_Cuoi_nam_phat_sinh & cPhat_sinh, 1, CInt(chechktermInXML(Row.Item(eOperator), "0")))
                        Me.ztu = Me.ztu + abdn(cKet_chuyen, cKet_chuyen_Cuoi_nam_phat_sinh & cCuoi_ky, 1, CInt(chechktermInXML(Row.Item(eOperator), "0")))
                        Me.ztv = Me.ztv + abdn(cKet_chuyen, cKet_chuyen_Cuoi_nam_de_nghi & cDau_ky, 1, CInt(chechktermInXML(Row.Item(eOperator), "0")))
                        Me.ztw = Me.ztw + abdn(cKet_chuyen, cKet_chuyen_Cuoi_nam_de_nghi & cPhat_sinh, 1, CInt(chechktermInXML(Row.Item(eOperator), "0")))
                        Me.ztx = Me.ztx + abdn(cKet_chuyen, cKet_chuyen_Cuoi_nam_de_nghi & cCuoi_ky, 1, CInt(chechktermInXML(Row.Item(eOperator), "0")))
                        ' With mode 2, abdn returns the number written after "Item_" in the item
                        ' id for the same figure, so each row emits one id per figure in a fixed
                        ' order.
                        zte.Append("<eb:item idItemInApp=""Item_" & (abdn(cKet_chuyen, cDau_ky, 2, CInt(chechktermInXML(Row.Item(eOperator), "0")))) & """/>")
                        zte.Append("<eb:item idItemInApp=""Item_" & (abdn(cKet_chuyen, cPhat_sinh, 2, CInt(chechktermInXML(Row.Item(eOperator), "0")))) & """/>")
                        zte.Append("<eb:item idItemInApp=""Item_" & (abdn(cKet_chuyen, cCuoi_ky, 2, CInt(chechktermInXML(Row.Item(eOperator), "0")))) & """/>")
                        zte.Append("<eb:item idItemInApp=""Item_" & (abdn(cKet_chuyen, cKet_chuyen_Cuoi_nam_phat_sinh & cDau_ky, 2, CInt(chechktermInXML(Row.Item(eOperator), "0")))) & """/>")
                        zte.Append("<eb:item idItemInApp=""Item_" & (abdn(cKet_chuyen, cKet_chuyen_Cuoi_nam_phat_sinh & cPhat_sinh, 2, CInt(chechktermInXML(Row.Item(eOperator), "0")))) & """/>")
                        zte.Append("<eb:item idItemInApp=""Item_" & (abdn(cKet_chuyen, "", 2, CInt(chechktermInXML(Row.Item(eOperator), "0")))) & """/>")
                        zte.Append("<eb:item idItemInApp=""Item_" & (abdn(cKet_chuyen, "", 2, CInt(chechktermInXML(Row.Item(eOperator), "0")))) & """/>")
                        zte.Append("<eb:item idItemInApp=""Item_" & (abdn(cKet_chuyen, "", 2, CInt(chechktermInXML(Row.Item(eOperator), "0")))) & """/>")
                        zte.Append("<eb:item idItemInApp=""Item_" & abdn(cKet_chuyen, cKet_chuyen_Cuoi_nam_phat_sinh & cCuoi_ky, 2, CInt(chechktermInXML(Row.Item(eOperator), "0"))).ToString("") & """/>")
                        zte.Append("<eb:item idItemInApp=""Item_" & abdn(cKet_chuyen, cKet_chuyen_Cuoi_nam_de_nghi & cDau_ky, 2, CInt(chechktermInXML(Row.Item(eOperator), "0"))).ToString("") & """/>")
                        zte.Append("<eb:item idItemInApp=""Item_" & abdn(cKet_chuyen, cKet_chuyen_Cuoi_nam_de_nghi & cPhat_sinh, 2, CInt(chechktermInXML(Row.Item(eOperator), "0"))).ToString("") & """/>")
                        zte.Append("<eb:item idItemInApp=""Item_" & abdn(cKet_chuyen, cKet_chuyen_Cuoi_nam_de_nghi & cCuoi_ky, 2, CInt(chechktermInXML(Row.Item(eOperator), "0"))).ToString("") & """/>")
                        zte.Append(cEnd_period)
                        zte.Append(cEnd_status)
                        zte.Append(cEnd_value)
                        zte.Append(cEnd_item)
                        ' Counted per row, so after the loop zto has grown by the number of
                        ' matching rows.
                        zto += 1
                    Next
                    zte.Append(cEnd_tuple)
                Else
                    zte.Append("<eb:item idItemInApp=""Item_" & Me.ztq.ToString("") & """/>")
                    zte.Append("<eb:item idItemInApp=""Item_" & Me.ztr.ToString("") & """/>")
                    zte.Append("<eb:item idItemInApp=""Item_" & Me.zts.ToString("") & """/>")
                    zte.Append("<eb:item idItemInApp=""Item_" & Me.ztt.ToString("") & """/>")
                    zte.Append("<eb:item idItemInApp=""Item_" & Me.ztu.ToString("") & """/>")
                    zte.Append("<eb:item idItemInApp=""Item_" & Me.ztv.ToString("") & """/>")
                    zte.Append("<eb:item idItemInApp=""Item_" & Me.ztw.ToString("") & """/>")
                    zte.Append("<eb:item idItemInApp=""Item_" & Me.ztx.ToString("") & """/>")
                End If
            End If
        End If
        ' Fallback for an absent table, an absent DataSet or no matching row, so this section
        ' always contributes at least one tuple with one item.
        If ip_Value = 0 Then
            zte.Append(cStart_tuple)
            zte.Append(cStart_item)
            zte.Append(cStart_value)
            zte.Append(cStart_status)
            zte.Append(cStart_period)
            zte.Append(cStart_measure)
            zte.Append("")
            zte.Append("")
            zte.Append("")
            zte.Append("")
            zte.Append("")
            zte.Append("")
            zte.Append("")
            zte.Append("")
            zte.Append("")
            zte.Append("")
            zte.Append("")
            zte.Append("")
            zte.Append("")
            zte.Append(cEnd_period)
            zte.Append(cEnd_status)
            zte.Append(cEnd_value)
            zte.Append(cEnd_item)
            zte.Append(cEnd_tuple)
        End If
    End Sub
    ''' <summary>
    ''' Writes the closing table as one tuple with a numbered item per row, each carrying the row's
    ''' eSoqh and eLoaiqh fields as measure text. With no rows it writes a single item numbered 1.
    ''' </summary>
    Private Sub zuz()
        Dim ip_Value As Integer = 0
        If Not zti Is Nothing Then
            If Not zti.Tables(ePhanCuoi) Is Nothing Then
                If zti.Tables(ePhanCuoi).Rows.Count > 0 Then
                    zte.Append(cStart_tuple)
                    ' Sequence number written as the instant text, starting at 1; three rows give
                    ' instants 1, 2 and 3.
                    Dim item_ As Integer = 1
                    For Each rowCuoi As DataRow In zti.Tables(ePhanCuoi).Rows
                        ip_Value += 1
                        zte.Append(cStart_item)
                        zte.Append(cStart_value)
                        zte.Append(cStart_status)
                        zte.Append(cStart_period)
                        zte.Append(cStart_measure)
                        zte.Append("<xbrli:instant>" & CStr(item_) & cEnd_instant)
                        ' The eSoqh value is converted with ConvertNumberValueToXml and trimmed,
                        ' then written both inside the currency attribute and as the element text.
                        zte.Append(cCurrency & chechktermInXML(ConvertNumberValueToXml(rowCuoi.Item(eSoqh)).Trim()) & """")
                        zte.Append(">" & chechktermInXML(ConvertNumberValueToXml(rowCuoi.Item(eSoqh)).Trim()) & "</xbrli:measure>")
                        ' Same pattern for eLoaiqh, except that the attribute part is first passed
                        ' through zum.
                        zte.Append(cCurrency & zum(chechktermInXML(ConvertNumberValueToXml(rowCuoi.Item(eLoaiqh)))).Trim() & """")
                        zte.Append(">" & chechktermInXML(ConvertNumberValueToXml(rowCuoi.Item(eLoaiqh)).Trim()) & "</xbrli:measure>")
                        zte.Append(cEnd_period)
                        zte.Append(cEnd_status)
                        zte.Append(cEnd_value)
                        zte.Append(cEnd_item)
                        item_ += 1
                    Next
                    zte.Append(cEnd_tuple)
                Else
                    'Do nothing
                End If
            End If
        End If
        ' Default item also uses instant 1, so the numbering starts at 1 whether or not data
        ' exists.
        If ip_Value = 0 Then
            zte.Append(cStart_tuple)
            zte.Append(cStart_item)
            zte.Append(cStart_value)
            zte.Append(cStart_status)
            zte.Append(cStart_period)
            zte.Append(cStart_measure)
            zte.Append("<xbrli:instant>1</xbrli:instant>")
            zte.Append("")
            zte.Append("")
            zte.Append("")
            zte.Append("")
            zte.Append(cEnd_period)
            zte.Append(cEnd_status)
            zte.Append(cEnd_value)
            zte.Append(cEnd_item)
            zte.Append(cEnd_tuple)
        End If
    End Sub
    ''' <summary>
    ''' Writes the attached-document section from the same closing table as zuz. Each row becomes a
    ''' numbered item with display, source, serial and description elements. With no rows it writes
    ''' one empty item numbered 1.
    ''' </summary>
    Private Sub zva()
        ' Starts at 1 rather than 0, so a value still equal to 1 after the loop means no row was
        ' processed.
        Dim ip_Value As Integer = 1
        ' Separate counter for the instant text, also starting at 1 and increasing by one per row.
        Dim vp_Row As Integer = 1
        If Not zti Is Nothing Then
            If Not zti.Tables(ePhanCuoi) Is Nothing Then
                If zti.Tables(ePhanCuoi).Rows.Count > 0 Then
                    zte.Append(cStart_tuple)
                    For Each rowCuoi As DataRow In zti.Tables(ePhanCuoi).Rows
                        ip_Value += 1
                        zte.Append(cStart_item)
                        zte.Append(cStart_value)
                        zte.Append(cStart_status)
                        zte.Append(cStart_period)
                        zte.Append(cStart_measure)
                        zte.Append("<xbrli:instant>" & CStr(vp_Row) & cEnd_instant)

                        ' The display label is eSoqd after ConvertNumberValueToXml, then zuj, then
                        ' trimming and chechktermInXML.
                        zte.Append("<eb:display dim=""im"" xsi:type=""eb:anyContentHTML_FormDisplayLabel_string"">" & chechktermInXML(zuj(ConvertNumberValueToXml(rowCuoi.Item(eSoqd))).Trim()) & "</eb:display>")

                        zte.Append("<eb:src dim=""fl"" xsi:type=""eb:anyAttachmentURI_string"">" & chechktermInXML(ConvertNumberValueToXml(rowCuoi.Item(eSoqd)).Trim()) & "</eb:src>")
                        ' The serial uses the same eSoqd value passed through zui instead, so src,
                        ' srn and display all come from one column.
                        zte.Append("<eb:srn dim=""sn"" xsi:type=""eb:string"">" & chechktermInXML(zui(ConvertNumberValueToXml(rowCuoi.Item(eSoqd))).Trim()) & "</eb:srn>")
                        zte.Append("" & chechktermInXML(ConvertNumberValueToXml(rowCuoi.Item(eSoqd)).Trim()) & "")
                        ' The description comes from the eNhhd column, the only field here not
                        ' taken from eSoqd.
                        zte.Append("<eb:desc dim=""fd"" xsi:type=""eb:string"">" & chechktermInXML(ConvertNumberValueToXml(rowCuoi.Item(eNhhd)).Trim()) & "</eb:desc>")

                        zte.Append(cEnd_period)
                        zte.Append(cEnd_status)
                        zte.Append(cEnd_value)
                        zte.Append(cEnd_item)
                        vp_Row += 1
                    Next
                    zte.Append(cEnd_tuple)
                Else
                    'Do nothing
                End If
            End If
        End If
        ' Emits the placeholder tuple when the DataSet or table is missing or the table has no
        ' rows.
        If ip_Value = 1 Then
            zte.Append(cStart_tuple)

            zte.Append(cStart_item)
            zte.Append(cStart_value)
            zte.Append(cStart_status)
            zte.Append(cStart_period)
            zte.Append(cStart_measure)
            zte.Append("<xbrli:instant>1</xbrli:instant>")
            zte.Append("")
            zte.Append("")
            zte.Append("")
            zte.Append("")
            zte.Append("")
            zte.Append(cEnd_period)
            zte.Append(cEnd_status)
            zte.Append(cEnd_value)
            zte.Append(cEnd_item)

            zte.Append(cEnd_tuple)
        End If
    End Sub
    ''' <summary>
    ''' Writes detail items for each row of the ePhanSauDuLieu table, using the row number together
    ''' with the eNoiDungSDNV and eDonVi columns. There is no fallback, so an empty or missing table
    ''' adds nothing to the buffer.
    ''' </summary>
    Private Sub zvb()
        If Not zti Is Nothing Then
            If Not zti.Tables(ePhanSauDuLieu) Is Nothing Then
                ' Row number starting at 1, used for the item id and repeated inside each appended
                ' segment.
                Dim ip_row As Integer = 1
                For Each row As DataRow In zti.Tables(ePhanSauDuLieu).Rows
                    zte.Append("<eb:item idItemInApp=""Item_" & CStr(ip_row) & eEndItem)
                    zte.Append(chechktermInXML(CStr(ip_row)))
                    zte.Append("</eb:value>" & CStr(ip_row) & eEndItem)
                    zte.Append("<eb:value dim=""im"">" & CStr(ip_row) & eEndItem)
                    ' Row content goes through ConvertNumberValueToXml, Trim and chechktermInXML,
                    ' the same path used for eDonVi below.
                    zte.Append(chechktermInXML(ConvertNumberValueToXml(row.Item(eNoiDungSDNV)).Trim))
                    zte.Append("</eb:value>" & CStr(ip_row) & eEndItem)
                    zte.Append("<eb:value dim=""ty"">" & CStr(ip_row) & eEndItem)
                    zte.Append(chechktermInXML(ConvertNumberValueToXml(row.Item(eDonVi)).Trim))
                    zte.Append("</eb:value>" & CStr(ip_row) & eEndItem)
                    ip_row += 1
                Next
            End If
        End If
    End Sub
    ''' <summary>
    ''' Returns True only when the DataSet exists, the ePhanSauPhoBanVatChatHuuHinh table exists and
    ''' it has at least one row. It appends nothing to the buffer.
    ''' </summary>
    Private Function abdm() As Boolean
        abdm = False
        If Not zti Is Nothing Then
            If Not zti.Tables(ePhanSauPhoBanVatChatHuuHinh) Is Nothing Then
                If zti.Tables(ePhanSauPhoBanVatChatHuuHinh).Rows.Count > 0 Then
                    abdm = True
                End If
            End If
        End If
    End Function
#End Region
End Class
