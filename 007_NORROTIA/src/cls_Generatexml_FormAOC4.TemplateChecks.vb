Imports Brasatia.Web.WebUtil23AC
Imports WebControlCS.UtilHelper
Imports W23ACEntity
Imports W23ACBLL
Partial Public Class cls_Generatexml_FormAOC4
    ''' <summary>
    ''' Current year key used to filter TblFinancialData rows by their Year column.
    ''' AbbreviatedKeyFiguresTemplateAOC41 only looks up figures when this is zero or more. With a
    ''' negative value that method returns True after adding just its header entry.
    ''' </summary>
    Dim myYear As Integer
    ''' <summary>
    ''' Previous year key. It is paired with myYear for the key figure totals. CompareWithLastReturn
    ''' uses it alone to pick the figures that must equal the last filed return.
    ''' </summary>
    Dim myPrvYear As Integer
    ''' <summary>
    ''' myDs holds the tables most checks read. myDs2 is read only by the cash flow check.
    ''' myAllFormInfo supplies TblElementMaster, which lists the elements to compare with the last
    ''' return. ValidatedataWithLastreturn and CompareWithLastReturn index myDs and myAllFormInfo
    ''' without testing for Nothing, so both must be set before those are called.
    ''' </summary>
    Dim myDs2, myDs, myAllFormInfo As DataSet
    ''' <summary>
    ''' Receives one Form23ACErrList entry for each section whose data is missing. The entry is
    ''' tagged with frmName so the user can tell which section failed.
    ''' </summary>
    Dim mlstErr As ArrayList
    ''' <summary>
    ''' Receives entries that report values that were found, with CYear and PYear holding the
    ''' current and previous figures as text. CompareWithLastReturn also puts its mismatch message
    ''' here, not in mlstErr.
    ''' </summary>
    Dim mlstErrVal As ArrayList

    ''' <summary>
    ''' Returns True once the abbreviated profit and loss table exists and has at least one row.
    ''' Otherwise it adds a single MessageType 1 entry to mlstErr. Turnover is reported only when a
    ''' TurnoverRevenue row is found, and its absence does not change the result.
    ''' </summary>
    Private Function AbbreviatedProfitTemplateAOC41() As Boolean
        Dim blnValid As Boolean = False
        If (Not myDs Is Nothing) Then
            If (Not myDs.Tables(cnsAbbreviatedProfitLoss) Is Nothing) Then
                If myDs.Tables(cnsAbbreviatedProfitLoss).Rows.Count > 0 Then
                    blnValid = True
                    Dim dblCYTurnover As Double
                    Dim dblPYTurnover As Double
                    ' The filter is built by joining cnsAcTcCor, cnsChild2EleName and the element
                    ' literal. Only the first matching row is read.
                    Dim drC As DataRow() = myDs.Tables(cnsAbbreviatedProfitLoss).Select(cnsAcTcCor & cnsChild2EleName & "='TurnoverRevenue'")
                    ' Both figures start at zero, and they are only reported when a turnover row
                    ' exists.
                    dblCYTurnover = 0
                    dblPYTurnover = 0
                    If drC.Length > 0 Then
                        dblCYTurnover = CDbl(FixNull(drC(0)(cnsCY), "DBL"))
                        dblPYTurnover = CDbl(FixNull(drC(0)(cnsPY), "DBL"))
                        Dim objerr As Form23ACErrList = New Form23ACErrList()
                        objerr.Message = "Turnover/Revenue is Present"
                        objerr.MessageType = 0
                        ' The "0.##" format keeps at most two decimals and drops trailing zeros.
                        ' For example, 1250.5 gives "1250.5", 1000 gives "1000" and 12.345 gives
                        ' "12.35".
                        objerr.CYear = dblCYTurnover.ToString("0.##")
                        objerr.PYear = dblPYTurnover.ToString("0.##")
                        Dim intRowIndex As Integer = mlstErrVal.Add(objerr)
                    End If
                End If
            End If
        End If
        ' Reached when myDs is Nothing, when the table is missing, and when the table is empty.
        If (blnValid = False) Then
            Dim objerr As Form23ACErrList = New Form23ACErrList()
            objerr.Message = " Financial Information not available."
            objerr.MessageType = 1
            objerr.frmName = cnsAbbreviatedProfitLoss
            Dim intRowIndex As Integer = mlstErr.Add(objerr)
        End If
        Return blnValid
    End Function

    ''' <summary>
    ''' Starts as valid. It therefore returns True when myDs, TblBalanceSheetKeyFigures or the
    ''' dormant row is absent. Only the cnsStatusNo branch sets it False, and that also causes the
    ''' missing-data entry below.
    ''' </summary>
    Private Function AbbreviatedBalanceTemplateAOC41() As Boolean
        Dim blnValid As Boolean = True
        If (Not myDs Is Nothing) Then
            If (Not myDs.Tables("TblBalanceSheetKeyFigures") Is Nothing) Then
                Dim drC() As DataRow = myDs.Tables("TblBalanceSheetKeyFigures").Select(cnsAcTcCor & ",'Is the organisation dormant within the meaning of section 455 of the Companies Act, 2013? *','Register'")
                ' Only the first row returned by the select is used.
                If (drC.Length > 0) Then
                    ' The dormant answer is read from Cont_TypeMemInd of the first matching key
                    ' figures row only. If the answer is cnsStatusYes, the method stays valid and
                    ' adds information entries. If it is cnsStatusNo, the method fails. Any other
                    ' value leaves the result True and adds no dormant entry.
                    If (FixNull(drC(0)("Cont_TypeMemInd"), "NUMBER") = cnsStatusYes) Then
                        Dim objerr As Form23ACErrList = New Form23ACErrList()
                        objerr.Message = cnsAOCDormentAdded
                        objerr.MessageType = 0
                        objerr.CYear = "Yes"
                        mlstErrVal.Add(objerr)
                        ' For a company answered as dormant, any rows in the abbreviated profit
                        ' and loss table are flagged with a MessageType 1 entry. Counts of those
                        ' rows follow.
                        If (Not myDs.Tables("Abbreviated Profit And Loss") Is Nothing) Then
                            If myDs.Tables("Abbreviated Profit And Loss").Rows.Count > 0 Then
                                blnValid = True
                                objerr = New Form23ACErrList()
                                objerr.Message = "Profit & Loss components existing for dormant company "
                                objerr.MessageType = 1
                                objerr.CYear = ""
                                Dim intRowIndex As Integer = mlstErrVal.Add(objerr)
                                ' Counts every component whose element name is not Balance. The
                                ' next three selects count Expenses, FinanceCost and IncomeTax
                                ' rows, each under the same message text. The entries can only be
                                ' told apart by their order: total, expenses, finance cost, tax.
                                ' For example, five components including two expense rows give
                                ' CYear values "5" and then "2".
                                Dim row As DataRow() = myDs.Tables("Abbreviated Profit And Loss").Select(cnsAcTcCor & cnsChild2EleName & "<>'Balance'")
                                objerr = New Form23ACErrList()
                                objerr.Message = "Number of Profit & Loss components existing "
                                objerr.MessageType = 0
                                objerr.CYear = CStr(row.Length)
                                intRowIndex = mlstErrVal.Add(objerr)
                                row = myDs.Tables("Abbreviated Profit And Loss").Select(cnsAcTcCor & cnsChild2EleName & "='Expenses'")
                                objerr = New Form23ACErrList() ''Expeses
                                objerr.Message = "Number of Profit & Loss components existing "
                                objerr.MessageType = 0
                                objerr.CYear = CStr(row.Length)
                                intRowIndex = mlstErrVal.Add(objerr)


                                row = myDs.Tables("Abbreviated Profit And Loss").Select(cnsAcTcCor & cnsChild2EleName & "='FinanceCost'") ''Finance Cost
                                objerr = New Form23ACErrList()
                                objerr.Message = "Number of Profit & Loss components existing "
                                objerr.MessageType = 0
                                objerr.CYear = CStr(row.Length)
                                intRowIndex = mlstErrVal.Add(objerr)


                                row = myDs.Tables("Abbreviated Profit And Loss").Select(cnsAcTcCor & cnsChild2EleName & "='IncomeTax'") ''Tax Expense
                                objerr = New Form23ACErrList()
                                objerr.Message = "Number of Profit & Loss components existing "
                                objerr.MessageType = 0
                                objerr.CYear = CStr(row.Length)
                                intRowIndex = mlstErrVal.Add(objerr)
                            End If
                        End If
                    ElseIf (FixNull(drC(0)("Cont_TypeMemInd"), "NUMBER") = cnsStatusNo) Then
                        Dim objerr As Form23ACErrList = New Form23ACErrList()
                        objerr.Message = cnsAOCDormentAdded
                        objerr.MessageType = 0
                        objerr.CYear = "CY"
                        Dim intRowIndex As Integer = mlstErrVal.Add(objerr)

                        blnValid = False
                    End If
                End If
            End If
        End If
        If (blnValid = False) Then
            Dim objerr As Form23ACErrList = New Form23ACErrList()
            objerr.Message = " Financial Information not available."
            objerr.MessageType = 1
            objerr.frmName = cnsAbbreviatedProfitLoss
            mlstErr.Add(objerr)
        End If
        Return blnValid
    End Function

    ''' <summary>
    ''' Unlike the other checks, this reads myDs2 and passes when its Abbreviated Balance Sheet
    ''' table has rows. On failure, the entry it adds to mlstErr is tagged "Cash Flow Abbreviated"
    ''' with MessageType 0.
    ''' </summary>
    Private Function AbbreviatedCashflowTemplateAOC41() As Boolean
        Dim blnValid As Boolean = False
        If (Not myDs2 Is Nothing) Then
            If (Not myDs2.Tables("Abbreviated Balance Sheet") Is Nothing) Then
                If myDs2.Tables("Abbreviated Balance Sheet").Rows.Count > 0 Then
                    blnValid = True
                End If
            End If
        End If
        If (blnValid = False) Then
            Dim objerr As Form23ACErrList = New Form23ACErrList()
            objerr.Message = " Financial Information not available."
            objerr.MessageType = 0
            objerr.frmName = "Cash Flow Abbreviated"
            Dim intRowIndex As Integer = mlstErr.Add(objerr)
        End If
        Return blnValid
    End Function
    ''' <summary>
    ''' Passes as soon as the notes table has any rows; the note contents are not examined.
    ''' Otherwise it adds a MessageType 0 entry tagged with the table name.
    ''' </summary>
    Private Function AbbreviatedNotesTemplateAOC41() As Boolean
        Dim blnValid As Boolean = False
        If (Not myDs Is Nothing) Then
            If (Not myDs.Tables("Notes to accounts ABR") Is Nothing) Then
                If myDs.Tables("Notes to accounts ABR").Rows.Count > 0 Then
                    blnValid = True
                End If
            End If
        End If
        If (blnValid = False) Then
            Dim objerr As Form23ACErrList = New Form23ACErrList()
            objerr.Message = " Financial Information not available."
            objerr.MessageType = 0
            objerr.frmName = "Notes to accounts ABR"
            Dim intRowIndex As Integer = mlstErr.Add(objerr)
        End If
        Return blnValid
    End Function
    ''' <summary>
    ''' Passes when TblCapital has at least one row, and otherwise adds a MessageType 0 entry tagged
    ''' TblCapital to mlstErr.
    ''' </summary>
    Private Function AbbreviatedAuditTemplateAOC41() As Boolean
        Dim blnValid As Boolean = False
        If (Not myDs Is Nothing) Then
            If (Not myDs.Tables("TblCapital") Is Nothing) Then
                If myDs.Tables("TblCapital").Rows.Count > 0 Then
                    blnValid = True
                End If
            End If
        End If
        If (blnValid = False) Then
            Dim objerr As Form23ACErrList = New Form23ACErrList()
            objerr.Message = " Financial Information not available."
            objerr.MessageType = 0
            objerr.frmName = "TblCapital"
            Dim intRowIndex As Integer = mlstErr.Add(objerr)
        End If
        Return blnValid
    End Function
    ''' <summary>
    ''' Passes when TblBalanceSheetKeyFigures has at least one row, and otherwise adds a MessageType
    ''' 0 entry tagged with that table name.
    ''' </summary>
    Private Function AbbreviatedSHFTemplateAOC41() As Boolean
        Dim blnValid As Boolean = False
        If (Not myDs Is Nothing) Then
            If (Not myDs.Tables("TblBalanceSheetKeyFigures") Is Nothing) Then
                If myDs.Tables("TblBalanceSheetKeyFigures").Rows.Count > 0 Then
                    blnValid = True
                End If
            End If
        End If
        If (blnValid = False) Then
            Dim objerr As Form23ACErrList = New Form23ACErrList()
            objerr.Message = " Financial Information not available."
            objerr.MessageType = 0
            objerr.frmName = "TblBalanceSheetKeyFigures"
            mlstErr.Add(objerr)
        End If
        Return blnValid
    End Function

    ''' <summary>
    ''' The result depends only on whether SignatoryDetails has rows. The signatory names and board
    ''' meeting date are information entries and never change the return value. No entry is added to
    ''' mlstErr here.
    ''' </summary>
    Private Function AbbreviatedDirectorTemplateAOC41() As Boolean
        Dim blnValid As Boolean = False
        Dim objerr As Form23ACErrList
        Dim dr As DataRow
        Dim drPerson, drApproval, drDate As DataRow()
        If (Not myDs Is Nothing) Then
            objerr = New Form23ACErrList()
            If (Not myDs.Tables("SignatoryDetails") Is Nothing) Then
                If myDs.Tables("SignatoryDetails").Rows.Count > 0 Then
                    blnValid = True
                    objerr = New Form23ACErrList()
                    objerr.Message = "Signatory details are present"
                    objerr.MessageType = 0
                    objerr.CYear = ""
                    Dim intRowIndex As Integer = mlstErrVal.Add(objerr)
                End If
                ' The loop runs whenever the table exists. With zero rows it adds nothing, and the
                ' method returns False.
                For Each dr In myDs.Tables("SignatoryDetails").Rows
                    ' Only rows whose IsSignatory equals cnsStatusYes are reported. Each is joined
                    ' to the notes table by PersonId, and the first match supplies the name and
                    ' DIN.
                    If FixNull(dr("IsSignatory"), "NUMBER") = cnsStatusYes Then
                        If (Not myDs.Tables("Notes to accounts ABR") Is Nothing) Then
                            If myDs.Tables("Notes to accounts ABR").Rows.Count > 0 Then
                                drPerson = myDs.Tables("Notes to accounts ABR").Select("PersonId=" & FixNull(dr("PersonId"), "NUMBER"))
                                If drPerson.Length > 0 Then
                                    objerr = New Form23ACErrList()
                                    ' GetFullName builds the name from the first, middle and last
                                    ' name. CYear carries the DIN and PYear the formatted date, so
                                    ' these fields hold text rather than amounts here.
                                    objerr.Message = "Signed by " & GetFullName(CStr(FixNull(drPerson(0)("FirstName"), "STR")), CStr(FixNull(drPerson(0)("MiddleName"), "STR")), CStr(FixNull(drPerson(0)("LastName"), "STR")))
                                    objerr.CYear = CStr(FixNull(drPerson(0)("DIN"), "STR"))
                                    objerr.MessageType = 0
                                    objerr.PYear = FormatDate(dr("SignatoryDetails"))
                                    Dim intRowIndex As Integer = mlstErrVal.Add(objerr)
                                End If
                            End If
                        End If
                    End If
                Next
            End If
            ' The board meeting date is reported only when the first WhetherAccountsApproved row
            ' has Cont_TypeMemInd equal to cnsStatusYes. The date comes from the first
            ' DateOfBoardMeeting row.
            If (Not myDs.Tables("TblBalanceSheetKeyFigures") Is Nothing) Then
                If myDs.Tables("TblBalanceSheetKeyFigures").Rows.Count > 0 Then
                    drApproval = myDs.Tables("TblBalanceSheetKeyFigures").Select(cnsAcTcCor & cnsChild2EleName & "='WhetherAccountsApproved'")
                    If drApproval.Length > 0 AndAlso FixNull(drApproval(0)("Cont_TypeMemInd"), "NUMBER") = cnsStatusYes Then
                        drDate = myDs.Tables("TblBalanceSheetKeyFigures").Select(cnsAcTcCor & cnsChild2EleName & "='DateOfBoardMeeting'")
                        If drDate.Length > 0 Then
                            objerr = New Form23ACErrList()
                            objerr.Message = "Date of board meeting"
                            objerr.MessageType = 0
                            objerr.CYear = FormatDate(FixNull(drDate(0)("Cont_TypeMemInd"), "STR"))
                            Dim intRowIndex As Integer = mlstErrVal.Add(objerr)
                        End If
                    End If
                End If
            End If
        End If
        Return blnValid
    End Function

    ''' <summary>
    ''' Does nothing and returns False unless moduleControl.prepareabbrevatedform is True. Otherwise
    ''' it adds a header entry and requires TblFinancialData rows for both years. It then reports
    ''' seven sums, each pairing the current and previous year.
    ''' </summary>
    Private Function AbbreviatedKeyFiguresTemplateAOC41() As Boolean
        Dim blnValid As Boolean = False
        If moduleControl.prepareabbrevatedform Then
            Dim objerr As Form23ACErrList = New Form23ACErrList()
            objerr.Message = "Abbreviated financial statements prepared"
            objerr.MessageType = 0
            objerr.CYear = ""
            objerr.PYear = ""
            mlstErrVal.Add(objerr)
            If (Not myDs Is Nothing) Then
                If (Not myDs.Tables("TblFinancialData") Is Nothing) Then
                    ' Any exception while filtering or summing ends the method quietly. Entries
                    ' already added stay in mlstErrVal. The return value is whatever blnValid held
                    ' at that point, which is True once both years were found.
                    Try
                        If myYear >= 0 Then
                            Dim drCY As DataRow() = myDs.Tables("TblFinancialData").Select("Year=" & myYear)
                            Dim drPY As DataRow() = myDs.Tables("TblFinancialData").Select("Year=" & myPrvYear)
                            ' Both years need at least one row. If either year has none, a
                            ' MessageType 1 entry tagged "Key Figures" goes to mlstErr and the
                            ' result stays False.
                            If drCY.Length > 0 And drPY.Length > 0 Then
                                blnValid = True
                                ' Compute("Sum(Amount)", filter) totals Amount over rows matching
                                ' both ElementGroup and Year. With no matching rows,
                                ' DataTable.Compute returns DBNull, and that value goes through
                                ' FixNull before CDbl. For example, revenue rows of 600 and 400 in
                                ' the year give "1000".
                                Dim dblCY As Double = CDbl(FixNull(myDs.Tables("TblFinancialData").Compute("Sum(Amount)", "ElementGroup='Revenue' and Year=" & myYear), "DBL"))
                                Dim dblPY As Double = CDbl(FixNull(myDs.Tables("TblFinancialData").Compute("Sum(Amount)", "ElementGroup='Revenue' and Year=" & myPrvYear), "DBL"))
                                objerr = New Form23ACErrList()
                                objerr.Message = "Total Revenue"
                                objerr.MessageType = 0
                                objerr.CYear = dblCY.ToString("0.##")
                                objerr.PYear = dblPY.ToString("0.##")
                                Dim intRowIndex As Integer = mlstErrVal.Add(objerr)
                                dblCY = CDbl(FixNull(myDs.Tables("TblFinancialData").Compute("Sum(Amount)", "ElementGroup='Expenses' and Year=" & myYear), "DBL"))
                                dblPY = CDbl(FixNull(myDs.Tables("TblFinancialData").Compute("Sum(Amount)", "ElementGroup='Expenses' and Year=" & myPrvYear), "DBL"))
                                objerr = New Form23ACErrList()
                                objerr.Message = "Total Expenses"
                                objerr.MessageType = 0
                                objerr.CYear = dblCY.ToString("0.##")
                                objerr.PYear = dblPY.ToString("0.##")
                                intRowIndex = mlstErrVal.Add(objerr)
                                dblCY = CDbl(FixNull(myDs.Tables("TblFinancialData").Compute("Sum(Amount)", "ElementGroup='ProfitBeforeTax' and Year=" & myYear), "DBL"))
                                dblPY = CDbl(FixNull(myDs.Tables("TblFinancialData").Compute("Sum(Amount)", "ElementGroup='ProfitBeforeTax' and Year=" & myPrvYear), "DBL"))
                                objerr = New Form23ACErrList()
                                objerr.Message = "Profit before tax"
                                objerr.MessageType = 0
                                objerr.CYear = dblCY.ToString("0.##")
                                objerr.PYear = dblPY.ToString("0.##")
                                intRowIndex = mlstErrVal.Add(objerr)
                                dblCY = CDbl(FixNull(myDs.Tables("TblFinancialData").Compute("Sum(Amount)", "ElementGroup='TaxExpense' and Year=" & myYear), "DBL"))
                                dblPY = CDbl(FixNull(myDs.Tables("TblFinancialData").Compute("Sum(Amount)", "ElementGroup='TaxExpense' and Year=" & myPrvYear), "DBL"))
                                objerr = New Form23ACErrList()
                                objerr.Message = "Tax Expense"
                                objerr.MessageType = 0
                                objerr.CYear = dblCY.ToString("0.##")
                                objerr.PYear = dblPY.ToString("0.##")
                                intRowIndex = mlstErrVal.Add(objerr)
                                ' This total has no ElementGroup filter. It adds every Amount of
                                ' the year, including the groups already reported above.
                                dblCY = CDbl(FixNull(myDs.Tables("TblFinancialData").Compute("Sum(Amount)", "Year=" & myYear), "DBL"))
                                dblPY = CDbl(FixNull(myDs.Tables("TblFinancialData").Compute("Sum(Amount)", "Year=" & myPrvYear), "DBL"))
                                objerr = New Form23ACErrList()
                                objerr.Message = "Total of all elements"
                                objerr.MessageType = 0
                                objerr.CYear = dblCY.ToString("0.##")
                                objerr.PYear = dblPY.ToString("0.##")
                                intRowIndex = mlstErrVal.Add(objerr)
                                dblCY = CDbl(FixNull(myDs.Tables("TblFinancialData").Compute("Sum(Amount)", "ElementGroup='ProfitAfterTax' and Year=" & myYear), "DBL"))
                                dblPY = CDbl(FixNull(myDs.Tables("TblFinancialData").Compute("Sum(Amount)", "ElementGroup='ProfitAfterTax' and Year=" & myPrvYear), "DBL"))
                                objerr = New Form23ACErrList()
                                objerr.Message = "Profit after tax"
                                objerr.MessageType = 0
                                objerr.CYear = dblCY.ToString("0.##")
                                objerr.PYear = dblPY.ToString("0.##")
                                intRowIndex = mlstErrVal.Add(objerr)
                                dblCY = CDbl(FixNull(myDs.Tables("TblFinancialData").Compute("Sum(Amount)", "ElementGroup='EarningsPerShare' and Year=" & myYear), "DBL"))
                                dblPY = CDbl(FixNull(myDs.Tables("TblFinancialData").Compute("Sum(Amount)", "ElementGroup='EarningsPerShare' and Year=" & myPrvYear), "DBL"))
                                objerr = New Form23ACErrList()
                                objerr.Message = "Earnings per share"
                                objerr.MessageType = 0
                                objerr.CYear = dblCY.ToString("0.##")
                                objerr.PYear = dblPY.ToString("0.##")
                                mlstErrVal.Add(objerr)
                            Else
                                objerr = New Form23ACErrList()
                                objerr.Message = " Financial Information not available."
                                objerr.MessageType = 1
                                objerr.frmName = "Key Figures"
                                mlstErr.Add(objerr)
                            End If
                        Else
                            ' A negative myYear skips all lookups. The method then returns True
                            ' having added only the header entry.
                            blnValid = True
                        End If
                    Catch ex As Exception
                    End Try
                Else
                    objerr = New Form23ACErrList()
                    objerr.Message = " Financial Information not available."
                    objerr.MessageType = 1
                    objerr.frmName = "Key Figures"
                    Dim intRowIndex As Integer = mlstErr.Add(objerr)
                End If
            Else
                objerr = New Form23ACErrList()
                objerr.Message = " Financial Information not available."
                objerr.MessageType = 1
                objerr.frmName = "Key Figures"
                Dim intRowIndex As Integer = mlstErr.Add(objerr)
            End If
        End If
        Return blnValid
    End Function

    ''' <summary>
    ''' Passes when the abbreviated profit and loss table has rows. It then reports the Expenses
    ''' amount for the current and the previous year, each read from cnsIdOfChildC of the first row
    ''' matching ContextName, ChildName and RefName. Both amounts are placed in CYear and are told
    ''' apart only by their message text.
    ''' </summary>
    Private Function validatebalancesheet() As Boolean
        Dim blnValid As Boolean = False
        If (Not myDs Is Nothing) Then
            If (Not myDs.Tables("Abbreviated Profit And Loss") Is Nothing) Then
                If myDs.Tables("Abbreviated Profit And Loss").Rows.Count > 0 Then
                    blnValid = True
                    Dim LYCTBSExp As Double
                    Dim drt As DataRow()
                    drt = myDs.Tables("Abbreviated Profit And Loss").Select("ContextName='CurrentYear' and ChildName='Expenses' and RefName='Abbreviated Profit And LossAbbreviated'")
                    LYCTBSExp = 0.0
                    If (drt.Length > 0) Then
                        LYCTBSExp = CDbl(FixNull(drt(0)(cnsIdOfChildC), "DBL"))
                        Dim objerr As Form23ACErrList = New Form23ACErrList()
                        objerr.Message = "Current year expenses"
                        objerr.MessageType = 0
                        objerr.CYear = LYCTBSExp.ToString("0.##")
                        Dim intRowIndex As Integer = mlstErrVal.Add(objerr)
                    End If

                    drt = myDs.Tables("Abbreviated Profit And Loss").Select("ContextName='PreviousYear' and ChildName='Expenses' and RefName='Abbreviated Profit And LossAbbreviated'")
                    ' Resetting to zero ensures the previous year lookup never carries over the
                    ' current year figure.
                    LYCTBSExp = 0.0
                    If (drt.Length > 0) Then
                        LYCTBSExp = CDbl(FixNull(drt(0)(cnsIdOfChildC), "DBL"))
                        Dim objerr As Form23ACErrList = New Form23ACErrList()
                        objerr.Message = "Previous year expenses"
                        objerr.MessageType = 0
                        objerr.CYear = LYCTBSExp.ToString("0.##")
                        Dim intRowIndex As Integer = mlstErrVal.Add(objerr)
                    End If
                End If
            End If
        End If
        If (blnValid = False) Then
            Dim objerr As Form23ACErrList = New Form23ACErrList()
            objerr.Message = " Financial Information not available."
            objerr.MessageType = 0
            objerr.frmName = "Abbreviated Profit And Loss"
            mlstErr.Add(objerr)
        End If
        Return blnValid
    End Function

    ''' <summary>
    ''' Returns True when TblLastReturnInfo is missing or empty, so with no prior return nothing is
    ''' compared. Otherwise it returns the result of CompareWithLastReturn.
    ''' </summary>
    Public Function ValidatedataWithLastreturn() As Boolean
        Dim blnValid As Boolean = True
        If (Not myDs.Tables("TblLastReturnInfo") Is Nothing) Then
            If myDs.Tables("TblLastReturnInfo").Rows.Count > 0 Then
                blnValid = CompareWithLastReturn()
            End If
        End If
        Return blnValid
    End Function

    ''' <summary>
    ''' Loops over every element marked CompareWithLastReturn=1 in TblElementMaster, in ElementName
    ''' order. For each, it compares the Value total for myPrvYear in TblFinancialData with the
    ''' Value total in TblLastReturnData. It stops at the first mismatch. When TblLastReturnData is
    ''' missing, it returns True with no message.
    ''' </summary>
    Private Function CompareWithLastReturn() As Boolean
        Dim blnValid As Boolean = True
        Dim dblCurrent, dblLast As Double
        Dim drFields As DataRow()
        Dim drField As DataRow
        Dim objerr As Form23ACErrList
        If (Not myDs.Tables("TblLastReturnData") Is Nothing) Then
            dblCurrent = 0
            dblLast = 0
            drFields = myAllFormInfo.Tables("TblElementMaster").Select("CompareWithLastReturn=1", "ElementName")
            For Each drField In drFields
                Try
                    ' The element name is trimmed and quoted into the filter. An element whose
                    ' lookup on either side throws is skipped, and the result stays unchanged.
                    dblCurrent = CDbl(FixNull(myDs.Tables("TblFinancialData").Compute("Sum(Value)", "ElementName='" & FixDBNull(drField("ElementName")).Trim() & "' and Year=" & myPrvYear), "DBL"))
                Catch ex As Exception
                    Continue For
                End Try
                Try
                    dblLast = CDbl(FixNull(myDs.Tables("TblLastReturnData").Compute("Sum(Value)", "ElementName='" & FixDBNull(drField("ElementName")).Trim() & "'"), "DBL"))
                Catch exLast As Exception
                    Continue For
                End Try
                ' The two totals are compared as "0.##" text, so they match if they agree after
                ' rounding to two decimals. For example, 100.004 and 100.001 both become "100" and
                ' match, while 100.01 and 100.02 do not.
                If dblCurrent.ToString("0.##") <> dblLast.ToString("0.##") Then
                    blnValid = False
                    Exit For
                End If
            Next
        End If
        ' Only one entry is ever added, because the loop exits at the first differing element. It
        ' goes to mlstErrVal with MessageType 1 and is tagged "Last Return".
        If (blnValid = False) Then
            objerr = New Form23ACErrList()
            objerr.Message = "Previous year figures do not match the last filed return."
            objerr.MessageType = 1
            objerr.frmName = "Last Return"
            Dim intRowIndex As Integer = mlstErrVal.Add(objerr)
        End If
        Return blnValid
    End Function

End Class
