Partial Public Class cls_Generatexml_FormAOC4

#Region "Validate"

    ''' <summary>
    ''' Compares the record count declared in the first row of Form30A_FDTL002 with the actual
    ''' number of rows in Form30A_FDTL001. For example, a declared 3 against 2 rows fails and adds
    ''' MSG417 for tabDividend. When neither table is present, both counts stay 0 and the check
    ''' passes.
    ''' </summary>
    Private Function IsDivMasterNumber() As Boolean
        'MSG417

        Dim BlnRet As Boolean = True
        Dim intCnt As Integer = 0
        Dim intDivCnt As Integer = 0

        If Not dsXBRLData Is Nothing Then
            If Not dsXBRLData.Tables(Form30A_FDTL002) Is Nothing Then
                If dsXBRLData.Tables(Form30A_FDTL002).Rows.Count > 0 Then
                    ' Only the first row's NoOfRecords is read, and it is converted implicitly to
                    ' Integer.
                    intCnt = dsXBRLData.Tables(Form30A_FDTL002).Rows(0)(NoOfRecords)
                End If
            End If
            If Not dsXBRLData.Tables(Form30A_FDTL001) Is Nothing Then
                intDivCnt = dsXBRLData.Tables(Form30A_FDTL001).Rows.Count
            End If
        End If
        If intCnt = intDivCnt Then
            BlnRet = True
        Else
            BlnRet = False
        End If

        If BlnRet = False Then

            Dim objErrList As New Form23ACErrList
            objErrList.Message = MSG417
            ' In this file, error entries use MessageType 1 or 3 and are tied to a form through
            ' frmName. Summary value lines use MessageType 3 or 5.
            objErrList.MessageType = 1
            objErrList.frmName = tabDividend
            m_ErrorSummary.Add(objErrList)

        End If

        Return BlnRet
    End Function

    ''' <summary>
    ''' Does nothing and returns True unless FY.upcspValue is True. When the flag is set, it always
    ''' adds an MSG224 heading with empty year values to Summary. It then checks the segment totals
    ''' for both years and, only when they balance, compares fixed-asset figures and adds seven
    ''' value lines. A missing dataset table adds MSG243 and returns False at once.
    ''' </summary>
    Private Function IsRevenueValuesPresent() As Boolean

        Dim Blnret As Boolean = True
        If (FY.upcspValue) = True Then

            Dim objErrList As New Form23ACErrList
            objErrList.Message = MSG224
            objErrList.MessageType = 1
            objErrList.CYear = ""
            objErrList.PYear = ""
            m_Summary.Add(objErrList)

            If Not dsXBRLData Is Nothing Then
                If Not dsXBRLData.Tables(ChambersRow) Is Nothing Then

                    Try
                        ' Below 120 no figures are examined, so only the heading is added and the
                        ' result stays True.
                        If FYear >= 120 Then

                            ' Each filter prefix is completed by appending the year, so the same
                            ' prefix selects either the current-year or the previous-year rows.
                            ' Both years must have at least one matching row, otherwise MSG242 is
                            ' added.
                            Dim dtrcur As DataRow() = dsXBRLData.Tables(ChambersRow).Select(NameOfTheSeg & FYear)
                            Dim dtrPre As DataRow() = dsXBRLData.Tables(ChambersRow).Select(NameOfTheSeg & PFYear)
                            If dtrcur.Length > 0 And dtrPre.Length > 0 Then

                                Dim Cuval As Double
                                ' Compute sums the SumOrgID expression over the rows matching the
                                ' filter. The net figure is the NameOfTheSeg total minus the
                                ' PsumConInvest total; for example, 500 minus 500 gives 0.
                                Cuval = ConvertToDecimal(dsXBRLData.Tables(ChambersRow).Compute(SumOrgID, NameOfTheSeg & FYear))
                                Cuval = Cuval - (ConvertToDecimal(dsXBRLData.Tables(ChambersRow).Compute(SumOrgID, PsumConInvest & FYear)))
                                Dim gtval1 As Double
                                gtval1 = ConvertToDecimal(dsXBRLData.Tables(ChambersRow).Compute(SumOrgID, NameOfTheSeg & PFYear))
                                gtval1 = gtval1 - (ConvertToDecimal(dsXBRLData.Tables(ChambersRow).Compute(SumOrgID, PsumConInvest & PFYear)))
                                ' Both years must net to exactly zero. For example, a current year
                                ' of 0 and a previous year of 20 skips all later checks and adds
                                ' MSG241.
                                If Cuval = 0 And gtval1 = 0 Then


                                    Blnret = True

                                    Dim Cynassets As Double = ConvertToDecimal(dsXBRLData.Tables(ChambersRow).Compute(SumOrgID, TotalrevForcyandtotal & FYear))

                                    Dim pynassets As Double = ConvertToDecimal(dsXBRLData.Tables(ChambersRow).Compute(SumOrgID, TotalrevForcyandtotal & PFYear))

                                    Dim Cyrassets As Double = ConvertToDecimal(dsXBRLData.Tables(ChambersRow).Compute(SumOrgID, TotalrevRFCY & FYear))

                                    Dim pyrassets As Double = ConvertToDecimal(dsXBRLData.Tables(ChambersRow).Compute(SumOrgID, TotalrevRFCY & PFYear))

                                    ' Each check below compares one figure against its ceiling for
                                    ' both years. Either year exceeding its ceiling adds the
                                    ' error, and the next check still runs, so all breaches are
                                    ' reported together.
                                    If Cyrassets > Cynassets Or pyrassets > pynassets Then

                                        objErrList = New Form23ACErrList
                                        objErrList.Message = MSG225

                                        objErrList.MessageType = 1
                                        objErrList.frmName = divcashFLow
                                        m_ErrorSummary.Add(objErrList)

                                        Blnret = False

                                    End If

                                    Dim C2yrassets As Double = ConvertToDecimal(dsXBRLData.Tables(ChambersRow).Compute(SumOrgID, tatasumOfValueForcyandtotal & FYear))

                                    Dim p2yrassets As Double = ConvertToDecimal(dsXBRLData.Tables(ChambersRow).Compute(SumOrgID, tatasumOfValueForcyandtotal & PFYear))

                                    Dim ICY As Double = ConvertToDecimal(dsXBRLData.Tables(ChambersRow).Compute(SumOrgID, LgrossBlock & FYear))

                                    Dim IPY As Double = ConvertToDecimal(dsXBRLData.Tables(ChambersRow).Compute(SumOrgID, LgrossBlock & PFYear))

                                    ' A LgrossBlock total above the tatasumOfValueForcyandtotal
                                    ' total in either year adds MSG226.
                                    If ICY > C2yrassets Or IPY > p2yrassets Then

                                        objErrList = New Form23ACErrList
                                        objErrList.Message = MSG226

                                        objErrList.MessageType = 1
                                        objErrList.frmName = divcashFLow
                                        m_ErrorSummary.Add(objErrList)

                                        Blnret = False

                                    End If

                                    Dim IICY As Double = ConvertToDecimal(dsXBRLData.Tables(ChambersRow).Compute(SumOrgID, LgrossBlockADjustment & FYear))

                                    Dim IIPY As Double = ConvertToDecimal(dsXBRLData.Tables(ChambersRow).Compute(SumOrgID, LgrossBlockADjustment & PFYear))

                                    Dim IIICY As Double = ConvertToDecimal(dsXBRLData.Tables(ChambersRow).Compute(SumOrgID, LdepreciationAsOnDate & FYear))

                                    Dim IIIPY As Double = ConvertToDecimal(dsXBRLData.Tables(ChambersRow).Compute(SumOrgID, LdepreciationAsOnDate & PFYear))

                                    ' A LdepreciationAsOnDate total above the
                                    ' LgrossBlockADjustment total in either year adds MSG227.
                                    If IIICY > IICY Or IIIPY > IIPY Then

                                        objErrList = New Form23ACErrList
                                        objErrList.Message = MSG227

                                        objErrList.MessageType = 1
                                        objErrList.frmName = divcashFLow
                                        m_ErrorSummary.Add(objErrList)

                                        Blnret = False

                                    End If

                                    Dim IVCY As Double = ConvertToDecimal(dsXBRLData.Tables(ChambersRow).Compute(SumOrgID, LdepAmort & FYear))

                                    Dim IVPY As Double = ConvertToDecimal(dsXBRLData.Tables(ChambersRow).Compute(SumOrgID, LdepAmort & PFYear))

                                    Dim VCY As Double = ConvertToDecimal(dsXBRLData.Tables(ChambersRow).Compute(SumOrgID, Lwdvasat & FYear))

                                    Dim VPY As Double = ConvertToDecimal(dsXBRLData.Tables(ChambersRow).Compute(SumOrgID, Lwdvasat & PFYear))

                                    ' A Lwdvasat total above the LdepAmort total in either year
                                    ' adds MSG228.
                                    If VCY > IVCY Or VPY > IVPY Then

                                        objErrList = New Form23ACErrList
                                        objErrList.Message = MSG228

                                        objErrList.MessageType = 1
                                        objErrList.frmName = divcashFLow
                                        m_ErrorSummary.Add(objErrList)

                                        Blnret = False

                                    End If

                                    ' The seven summary lines MSG233 to MSG239 are added in this
                                    ' fixed order whether or not the checks above failed. Each
                                    ' carries the current-year and previous-year totals of one
                                    ' filter.
                                    Dim ccyw As Double = ConvertToDecimal(dsXBRLData.Tables(ChambersRow).Compute(SumOrgID, NameOfTheSeg & FYear))
                                    Dim cypw As Double = ConvertToDecimal(dsXBRLData.Tables(ChambersRow).Compute(SumOrgID, NameOfTheSeg & PFYear))

                                    objErrList = New Form23ACErrList
                                    objErrList.Message = MSG233
                                    objErrList.MessageType = 5
                                    ' The format uses the current culture's separators with two
                                    ' decimals; for example, 1234.5 becomes 1,234.50 in an English
                                    ' culture.
                                    objErrList.CYear = ccyw.ToString("#,##0.00")
                                    objErrList.PYear = cypw.ToString("#,##0.00")
                                    m_Summary.Add(objErrList)

                                    ccyw = ConvertToDecimal(dsXBRLData.Tables(ChambersRow).Compute(SumOrgID, PsumConInvest & FYear))
                                    cypw = ConvertToDecimal(dsXBRLData.Tables(ChambersRow).Compute(SumOrgID, PsumConInvest & PFYear))

                                    objErrList = New Form23ACErrList
                                    objErrList.Message = MSG234
                                    objErrList.MessageType = 5
                                    objErrList.CYear = ccyw.ToString("#,##0.00")
                                    objErrList.PYear = cypw.ToString("#,##0.00")
                                    m_Summary.Add(objErrList)

                                    ccyw = ConvertToDecimal(dsXBRLData.Tables(ChambersRow).Compute(SumOrgID, TotalrevRFCY & FYear))
                                    cypw = ConvertToDecimal(dsXBRLData.Tables(ChambersRow).Compute(SumOrgID, TotalrevRFCY & PFYear))

                                    objErrList = New Form23ACErrList
                                    objErrList.Message = MSG235
                                    objErrList.MessageType = 5
                                    objErrList.CYear = ccyw.ToString("#,##0.00")
                                    objErrList.PYear = cypw.ToString("#,##0.00")
                                    m_Summary.Add(objErrList)

                                    ccyw = ConvertToDecimal(dsXBRLData.Tables(ChambersRow).Compute(SumOrgID, LgrossBlock & FYear))
                                    cypw = ConvertToDecimal(dsXBRLData.Tables(ChambersRow).Compute(SumOrgID, LgrossBlock & PFYear))

                                    objErrList = New Form23ACErrList
                                    objErrList.Message = MSG236
                                    objErrList.MessageType = 5
                                    objErrList.CYear = ccyw.ToString("#,##0.00")
                                    objErrList.PYear = cypw.ToString("#,##0.00")
                                    m_Summary.Add(objErrList)

                                    ccyw = ConvertToDecimal(dsXBRLData.Tables(ChambersRow).Compute(SumOrgID, LadditionDur & FYear))
                                    cypw = ConvertToDecimal(dsXBRLData.Tables(ChambersRow).Compute(SumOrgID, LadditionDur & PFYear))

                                    objErrList = New Form23ACErrList
                                    objErrList.Message = MSG237
                                    objErrList.MessageType = 5
                                    objErrList.CYear = ccyw.ToString("#,##0.00")
                                    objErrList.PYear = cypw.ToString("#,##0.00")
                                    m_Summary.Add(objErrList)

                                    ccyw = ConvertToDecimal(dsXBRLData.Tables(ChambersRow).Compute(SumOrgID, LdeductionDur & FYear))
                                    cypw = ConvertToDecimal(dsXBRLData.Tables(ChambersRow).Compute(SumOrgID, LdeductionDur & PFYear))

                                    objErrList = New Form23ACErrList
                                    objErrList.Message = MSG238
                                    objErrList.MessageType = 5
                                    objErrList.CYear = ccyw.ToString("#,##0.00")
                                    objErrList.PYear = cypw.ToString("#,##0.00")
                                    m_Summary.Add(objErrList)

                                    ccyw = ConvertToDecimal(dsXBRLData.Tables(ChambersRow).Compute(SumOrgID, LwdvasOnDate & FYear))
                                    cypw = ConvertToDecimal(dsXBRLData.Tables(ChambersRow).Compute(SumOrgID, LwdvasOnDate & PFYear))

                                    objErrList = New Form23ACErrList
                                    objErrList.Message = MSG239
                                    objErrList.MessageType = 5
                                    objErrList.CYear = ccyw.ToString("#,##0.00")
                                    objErrList.PYear = cypw.ToString("#,##0.00")
                                    m_Summary.Add(objErrList)

                                Else


                                    ' Reached when the segment totals do not net to zero for both
                                    ' years.
                                    objErrList = New Form23ACErrList
                                    objErrList.Message = MSG241
                                    objErrList.MessageType = 1
                                    objErrList.frmName = divcashFLow
                                    m_ErrorSummary.Add(objErrList)

                                    Blnret = False

                                End If


                            Else

                                objErrList = New Form23ACErrList
                                objErrList.Message = MSG242
                                objErrList.MessageType = 1
                                objErrList.frmName = divcashFLow
                                m_ErrorSummary.Add(objErrList)

                                Blnret = False

                            End If


                        End If

                    Catch ex As Exception
                        objErrList = New Form23ACErrList
                        objErrList.Message = ex.Message
                        objErrList.MessageType = 1
                        objErrList.frmName = divcashFLow
                        m_ErrorSummary.Add(objErrList)
                        Blnret = False
                    End Try

                Else
                    ' The table lookup returned nothing, so the method returns False straight away
                    ' without further checks.
                    objErrList = New Form23ACErrList
                    objErrList.Message = MSG243
                    objErrList.MessageType = 1
                    objErrList.frmName = divcashFLow
                    m_ErrorSummary.Add(objErrList)
                    Return False


                End If
            Else
                ' Same outcome as a missing table, here because the whole dataset is absent.
                objErrList = New Form23ACErrList
                objErrList.Message = MSG243
                objErrList.MessageType = 1
                objErrList.frmName = divcashFLow
                m_ErrorSummary.Add(objErrList)
                Return False
            End If
        End If
        Return Blnret
    End Function

#End Region


    ''' <summary>
    ''' Starts as False and becomes True as soon as Form29A_FDTL001 has any row, even when none of
    ''' the three filters match. Each of CRNo, CRNo2 and CRNo3 that matches adds one summary line
    ''' carrying the CPYear amount. A missing or empty table adds MSG246 for tabUnpaidDividend.
    ''' </summary>
    Private Function IsDivdUnPaidValuesPresent() As Boolean

        Dim BlnRet As Boolean = False
        Dim amt As Double
        If Not dsXBRLData Is Nothing Then
            If Not dsXBRLData.Tables(Form29A_FDTL001) Is Nothing Then
                If dsXBRLData.Tables(Form29A_FDTL001).Rows.Count > 0 Then
                    BlnRet = True
                    Dim dtrcomp() As DataRow = dsXBRLData.Tables(Form29A_FDTL001).Select(CRNo)
                    amt = MinusOneDecimal
                    If dtrcomp.Length > 0 Then
                        ' Only the first matching row is used, so any further rows matching the
                        ' same filter are ignored.
                        amt = ConvertToDecimal(dtrcomp(0).Item(CPYear))
                        Dim objErrList As New Form23ACErrList
                        objErrList.Message = MSG245
                        ' Only CYear is filled on these lines, even though the value comes from
                        ' the CPYear column.
                        objErrList.MessageType = 3
                        objErrList.CYear = amt.ToString("#,##0.00")
                        Dim i As Integer = m_Summary.Add(objErrList)
                    End If
                    ' The second lookup is handled the same way as the first, with its own filter
                    ' and message MSG247.
                    dtrcomp = dsXBRLData.Tables(Form29A_FDTL001).Select(CRNo2)
                    amt = MinusOneDecimal
                    If dtrcomp.Length > 0 Then
                        amt = ConvertToDecimal(dtrcomp(0).Item(CPYear))
                        Dim objErrList As New Form23ACErrList
                        objErrList.Message = MSG247
                        objErrList.MessageType = 3
                        objErrList.CYear = amt.ToString("#,##0.00")
                        Dim i As Integer = m_Summary.Add(objErrList)
                    End If
                    ' The third lookup is handled the same way, with its own filter and message
                    ' MSG248.
                    dtrcomp = dsXBRLData.Tables(Form29A_FDTL001).Select(CRNo3)
                    amt = MinusOneDecimal
                    If dtrcomp.Length > 0 Then
                        amt = ConvertToDecimal(dtrcomp(0).Item(CPYear))
                        Dim objErrList As New Form23ACErrList
                        objErrList.Message = MSG248
                        objErrList.MessageType = 3
                        objErrList.CYear = amt.ToString("#,##0.00")
                        m_Summary.Add(objErrList)
                    End If
                End If
            End If
        End If
        ' The error is only recorded when there is no dataset, no Form29A_FDTL001 table, or an
        ' empty table.
        If BlnRet = False Then
            Dim objErrList As New Form23ACErrList
            objErrList.Message = MSG246
            objErrList.MessageType = 3
            objErrList.frmName = tabUnpaidDividend
            Dim i As Integer = m_ErrorSummary.Add(objErrList)
        End If
        Return BlnRet
    End Function

End Class
