Imports WebWinFormsUI.Docking
Imports System.Web.Services.Protocols
Imports System.Web.Services
Imports Brasatia.Web.Util.WebException
Imports Brasatia.Web.BL.BL_DataSet
Imports Brasatia.Web.CS.WebControlCS
Imports System.Runtime.Remoting.Proxies
Imports W23ACBLL
Imports W23ACEntity
Imports Brasatia.Web.Util
Imports Brasatia.Web.Form.FormControlCS
Imports System.IO.File
Imports WebControlCS
Imports WebUtilCs
Imports BrasatiaException
Imports RegistrationCommn
Partial Public Class cls_ImportForm23AC

    ''' <summary>
    ''' Turns a financial statement's expense-note figures into tagged records for fiscal years
    ''' FYearCr and FYearPr, and queues them on one FinancialTag_BLL object that Insert saves in a
    ''' single call. Each row of the cp_cp table is copied first. Then FormKind, and whether FYearCr
    ''' is 2004 or later, decide which fixed groups of note lines are added up into one amount per
    ''' element. For each element and year, the method queues one record for every ID that
    ''' GetTagDataRecordId returns, followed by one amount record. Every record is written into the
    ''' shared Data_finTag buffer and queued with AddfinTag. The result of Insert is shown in a
    ''' message box.
    ''' </summary>
    Private Sub NewTag_CF(ByVal FormKind As String)
        Dim DtAddinTag As BrasatiaException.BrasatiaException
        ' This single FinancialTag_BLL object collects every record that this method adds through
        ' AddfinTag. The same object runs Insert at the end, so all records built in one call
        ' reach Insert together, in the order they were added.
        Dim ClsNewTag As New W23ACBLL.FinancialTag_BLL

        ' When DatasetNewTag is Nothing the whole body is skipped. No records are built, Insert is
        ' not called and no message box appears, so the caller gets no feedback in that case.
        If DatasetNewTag IsNot Nothing Then
            ' The string indexer of DataTableCollection returns Nothing for a table name the
            ' dataset does not hold. A dataset without the cp_cp table is therefore skipped just
            ' like a missing dataset, again with no records, no Insert and no message.
            If DatasetNewTag.Tables(cls_FinancialValidations23AC.cls_TablesNames23AC.cp_cp) IsNot Nothing Then
                'Others
                Dim ArrDataRecord As ArrayList
                ' iRow is shared by every ID loop in the method. Each For statement sets it back
                ' to 0 before it starts, so the value left by one loop never carries into the next
                ' one.
                Dim iRow As Integer
                ' DataTable.Select takes a filter expression first and a sort order second. So
                ' Access works as the row filter and ContinuedPrinting as the sort string. Each
                ' returned row is one element with a current and a previous value, and it produces
                ' a current-year group of records followed by a prior-year group.
                For Each DataRowsNewTag2 As DataRow In DatasetNewTag.Tables(cls_FinancialValidations23AC.cls_TablesNames23AC.cp_cp).Select(cls_FinancialValidations23AC.cls_ColumnNames23AC.Access, cls_FinancialValidations23AC.cls_ReportKind23AC.ContinuedPrinting)

                    ' GetTagDataRecordId receives the element name, the year and a column marker.
                    ' Current-year lookups always pass Col_First, and prior-year lookups pass
                    ' StrFPFRN. ArrDataRecord is replaced by each call, so it only holds the IDs
                    ' for the element and year being processed.
                    ArrDataRecord = GetTagDataRecordId(DataRowsNewTag2(cls_ColumnNames23AC.Element).ToString.ToEMPTYString, FYearCr, cls_ColOrderByNumbers23AC.Col_First)
                    ' For 0 To Count - 1 runs zero times on an empty list. An element with no IDs
                    ' still gets its amount record, but no ID records. With three IDs, iRow takes
                    ' the values 0, 1 and 2, and three records are queued before the amount
                    ' record.
                    For iRow = 0 To ArrDataRecord.Count - 1
                        ' Data_finTag is one buffer reused for every record. This method assigns
                        ' its fields but never clears them, so each field keeps the value it was
                        ' last given. In this loop only ID and FlagN1 change; Amount, FYear,
                        ' ElementName and FlagN2 still hold the previous record's values when
                        ' AddfinTag runs.
                        ClsNewTag.Data_finTag.ID = ArrDataRecord(iRow)
                        ' Every ID record gets the Original report kind in FlagN1, whichever
                        ' FormKind was passed in and whichever year is being handled.
                        ClsNewTag.Data_finTag.FlagN1 = cls_ReportKind23AC.Original
                        ' AddfinTag is called once for each looked-up ID and once more for the
                        ' amount record. So an element with n IDs adds n + 1 records per year, and
                        ' 2n + 2 records counting both years.
                        ClsNewTag.AddfinTag()
                    Next
                    ' The amount record uses the fixed currency constant as its ID instead of a
                    ' looked-up ID. This sets it apart from the ID records queued just before it
                    ' for the same element and year.
                    ClsNewTag.Data_finTag.ID = cls_ColOrderByNumbers23AC.currency
                    ' Val reads the leading number from the string that changersrcd returns and
                    ' gives a Double. Reading stops at the first character Val cannot parse. Text
                    ' with no leading digits gives 0 instead of raising an error. For example,
                    ' "1500" gives 1500, and "1500abc" also gives 1500.
                    ClsNewTag.Data_finTag.Amount = Val(changersrcd(DataRowsNewTag2(cls_ColumnNames23AC.Value).ToString.ToEMPTYString))
                    ' FYear is set again here because, from the second row on, the buffer still
                    ' holds FYearPr from the previous row's prior-year amount record.
                    ClsNewTag.Data_finTag.FYear = FYearCr
                    ' The element name comes straight from the row (after ToEMPTYString). The
                    ' record carries the same name that was used for the ID lookup above, and
                    ' GetTagDataRecordId gets that name again below for the prior year.
                    ClsNewTag.Data_finTag.ElementName = DataRowsNewTag2(cls_ColumnNames23AC.Element).ToString.ToEMPTYString
                    ' The current-year amount record is queued after that element's ID records.
                    ' This keeps the order "IDs first, amount second" for every element and year
                    ' in the queue.
                    ClsNewTag.AddfinTag()

                    ' The prior-year lookup uses the same element name, but FYearPr as the year
                    ' and StrFPFRN as the marker in place of Col_First. These two arguments are
                    ' the only difference between the two lookups for one row.
                    ArrDataRecord = GetTagDataRecordId(DataRowsNewTag2(cls_ColumnNames23AC.Element).ToString.ToEMPTYString, FYearPr, StrFPFRN)
                    ' This loop works like the current-year one: FlagN1 is set to Original on
                    ' every pass, and an empty list adds no ID records for the prior year.
                    For iRow = 0 To ArrDataRecord.Count - 1
                        ClsNewTag.Data_finTag.ID = ArrDataRecord(iRow)
                        ClsNewTag.Data_finTag.FlagN1 = cls_ReportKind23AC.Original
                        ClsNewTag.AddfinTag()
                    Next
                    ' As in the current year, the prior-year amount record is identified by the
                    ' currency constant and not by a looked-up ID.
                    ClsNewTag.Data_finTag.ID = cls_ColOrderByNumbers23AC.currency
                    ' The prior-year figure comes from the PreviousValue column of the same row.
                    ' For example, if changersrcd returns "900" for Value and "750" for
                    ' PreviousValue, the current-year Amount is 900 and the prior-year Amount is
                    ' 750.
                    ClsNewTag.Data_finTag.Amount = Val(changersrcd(DataRowsNewTag2(cls_ColumnNames23AC.PreviousValue).ToString.ToEMPTYString))
                    ' FYear changes to FYearPr here. The current-year record of the next row sets
                    ' it back to FYearCr, so the year always alternates row by row.
                    ClsNewTag.Data_finTag.FYear = FYearPr
                    ClsNewTag.Data_finTag.ElementName = DataRowsNewTag2(cls_ColumnNames23AC.Element).ToString.ToEMPTYString
                    ' Prior-year amount records also carry StrFPFRN in FlagN2. It is the same
                    ' marker that was passed to the prior-year lookup just above.
                    ClsNewTag.Data_finTag.FlagN2 = StrFPFRN
                    ' After the last row, control moves on to the FormKind branch. That branch
                    ' adds computed elements on top of the rows already copied, and Insert then
                    ' saves both sets together.
                    ClsNewTag.AddfinTag()
                Next
                ' Only Standard and Summary add computed elements. Any other FormKind value skips
                ' both branches, and only the cp_cp rows queued above are saved. The branch is
                ' chosen by plain string equality against the cls_ReportKind23AC constants.
                If FormKind = cls_ReportKind23AC.Standard Then   ' Standard Form
                    '0802 standard form

                    If FYearCr >= 2004 Then
                        'Employee benefits expense [Member]
                        '------------------------------------
                        ArrDataRecord = GetTagDataRecordId(cls_T0802ElementConstant23AC.cp_Wage, FYearCr, cls_ColOrderByNumbers23AC.Col_First)
                        ' This is the Standard form with FYearCr of 2004 or later. It builds
                        ' seventeen elements, each as current-year ID records and an amount record
                        ' followed by the same for the prior year. A year such as 2003 goes to the
                        ' Else branch further down, which builds only two elements.
                        For iRow = 0 To ArrDataRecord.Count - 1
                            ClsNewTag.Data_finTag.ID = ArrDataRecord(iRow)
                            ClsNewTag.Data_finTag.FlagN1 = cls_ReportKind23AC.Original
                            ClsNewTag.AddfinTag()
                        Next
                        ' Each computed element follows the same four steps as the copied rows:
                        ' look up IDs, queue them, queue the current-year amount, then repeat for
                        ' the prior year. The difference is that the amount here is a sum of fixed
                        ' note lines, not a single column value.
                        ClsNewTag.Data_finTag.ID = cls_ColOrderByNumbers23AC.currency
                        ' The employee-benefits amount adds three note lines, each passed through
                        ' changersrcd and Val. For example, 120000, 15000 and 5000 give 140000. To
                        ' add a line to this element, extend both this sum and the prior-year sum,
                        ' which uses the ValPr_ members.
                        ClsNewTag.Data_finTag.Amount = Val(changersrcd(cls_T0802ElementConstant23AC.ValCp_Salaries)) + Val(changersrcd(cls_T0802ElementConstant23AC.ValCp_Social_insurance)) + Val(changersrcd(cls_T0802ElementConstant23AC.ValCp_Employee_welfare))
                        ClsNewTag.Data_finTag.FYear = FYearCr
                        ClsNewTag.Data_finTag.ElementName = cls_T0802ElementConstant23AC.cp_Wage
                        ClsNewTag.AddfinTag()

                        ArrDataRecord = GetTagDataRecordId(cls_T0802ElementConstant23AC.cp_Wage, FYearPr, StrFPFRN)
                        ' The prior-year ID records for cp_Wage are looked up with FYearPr and
                        ' StrFPFRN, in the same way as the copied rows.
                        For iRow = 0 To ArrDataRecord.Count - 1
                            ClsNewTag.Data_finTag.ID = ArrDataRecord(iRow)
                            ClsNewTag.Data_finTag.FlagN1 = cls_ReportKind23AC.Original
                            ClsNewTag.AddfinTag()
                        Next
                        ClsNewTag.Data_finTag.ID = cls_ColOrderByNumbers23AC.currency
                        ' The prior-year sum uses the same three lines under their ValPr_ names,
                        ' so both years are built from matching lines. For example, 100000, 12000
                        ' and 4000 give 116000.
                        ClsNewTag.Data_finTag.Amount = Val(changersrcd(cls_T0802ElementConstant23AC.ValPr_Salaries)) + Val(changersrcd(cls_T0802ElementConstant23AC.ValPr_Social_insurance)) + Val(changersrcd(cls_T0802ElementConstant23AC.ValPr_Employee_welfare))
                        ClsNewTag.Data_finTag.FYear = FYearPr
                        ClsNewTag.Data_finTag.ElementName = cls_T0802ElementConstant23AC.cp_Wage
                        ClsNewTag.Data_finTag.FlagN2 = StrFPFRN
                        ClsNewTag.AddfinTag()

                        'Depreciation and amortisation expense [Member]
                        '------------------------------------
                        ArrDataRecord = GetTagDataRecordId(cls_T0802ElementConstant23AC.cp_Depreciation, FYearCr, cls_ColOrderByNumbers23AC.Col_First)
                        ' In each block, the name passed to GetTagDataRecordId and the ElementName
                        ' of the amount record are written out separately. When an element is
                        ' renamed, both expressions have to be changed.
                        For iRow = 0 To ArrDataRecord.Count - 1
                            ClsNewTag.Data_finTag.ID = ArrDataRecord(iRow)
                            ClsNewTag.Data_finTag.FlagN1 = cls_ReportKind23AC.Original
                            ClsNewTag.AddfinTag()
                        Next
                        ClsNewTag.Data_finTag.ID = cls_ColOrderByNumbers23AC.currency
                        ' Four lines make up the depreciation and amortisation amount:
                        ' ValCp_Depreciation, ValCp_Amortisation, ValCp_Human_resources and
                        ' ValCp_Impairment. For example, 30000 + 8000 + 0 + 2000 = 40000. A line
                        ' that Val reads as 0 simply adds nothing.
                        ClsNewTag.Data_finTag.Amount = Val(changersrcd(cls_T0802ElementConstant23AC.ValCp_Depreciation)) + Val(changersrcd(cls_T0802ElementConstant23AC.ValCp_Amortisation)) + Val(changersrcd(cls_T0802ElementConstant23AC.ValCp_Human_resources)) + Val(changersrcd(cls_T0802ElementConstant23AC.ValCp_Impairment))
                        ClsNewTag.Data_finTag.FYear = FYearCr
                        ClsNewTag.Data_finTag.ElementName = cls_T0802ElementConstant23AC.cp_Depreciation
                        ClsNewTag.AddfinTag()

                        ArrDataRecord = GetTagDataRecordId(cls_T0802ElementConstant23AC.cp_Depreciation, FYearPr, StrFPFRN)
                        For iRow = 0 To ArrDataRecord.Count - 1
                            ClsNewTag.Data_finTag.ID = ArrDataRecord(iRow)
                            ClsNewTag.Data_finTag.FlagN1 = cls_ReportKind23AC.Original
                            ClsNewTag.AddfinTag()
                        Next
                        ClsNewTag.Data_finTag.ID = cls_ColOrderByNumbers23AC.currency
                        ' The prior-year amount uses the same four lines with the ValPr_ prefix.
                        ' For example, 28000 + 7000 + 0 + 1000 = 36000.
                        ClsNewTag.Data_finTag.Amount = Val(changersrcd(cls_T0802ElementConstant23AC.ValPr_Depreciation)) + Val(changersrcd(cls_T0802ElementConstant23AC.ValPr_Amortisation)) + Val(changersrcd(cls_T0802ElementConstant23AC.ValPr_Human_resources)) + Val(changersrcd(cls_T0802ElementConstant23AC.ValPr_Impairment))
                        ClsNewTag.Data_finTag.FYear = FYearPr
                        ClsNewTag.Data_finTag.ElementName = cls_T0802ElementConstant23AC.cp_Depreciation
                        ClsNewTag.Data_finTag.FlagN2 = StrFPFRN
                        ClsNewTag.AddfinTag()

                        'Other operating expense [Member]
                        '------------------------------------
                        ArrDataRecord = GetTagDataRecordId(cls_T0802ElementConstant23AC.cp_Other_operating, FYearCr, cls_ColOrderByNumbers23AC.Col_First)
                        For iRow = 0 To ArrDataRecord.Count - 1
                            ClsNewTag.Data_finTag.ID = ArrDataRecord(iRow)
                            ClsNewTag.Data_finTag.FlagN1 = cls_ReportKind23AC.Original
                            ClsNewTag.AddfinTag()
                        Next
                        ClsNewTag.Data_finTag.ID = cls_ColOrderByNumbers23AC.currency
                        ' Research and development, repairs, royalties and provisions are added
                        ' into one amount. For example, 5000 + 3000 + 1000 + 500 = 9500.
                        ClsNewTag.Data_finTag.Amount = Val(changersrcd(cls_T0802ElementConstant23AC.ValCp_Research_development)) + Val(changersrcd(cls_T0802ElementConstant23AC.ValCp_Repairs)) + Val(changersrcd(cls_T0802ElementConstant23AC.ValCp_Royalties)) + Val(changersrcd(cls_T0802ElementConstant23AC.ValCp_Provisions))
                        ClsNewTag.Data_finTag.FYear = FYearCr
                        ClsNewTag.Data_finTag.ElementName = cls_T0802ElementConstant23AC.cp_Other_operating
                        ClsNewTag.AddfinTag()

                        ArrDataRecord = GetTagDataRecordId(cls_T0802ElementConstant23AC.cp_Other_operating, FYearPr, StrFPFRN)
                        For iRow = 0 To ArrDataRecord.Count - 1
                            ClsNewTag.Data_finTag.ID = ArrDataRecord(iRow)
                            ClsNewTag.Data_finTag.FlagN1 = cls_ReportKind23AC.Original
                            ClsNewTag.AddfinTag()
                        Next
                        ClsNewTag.Data_finTag.ID = cls_ColOrderByNumbers23AC.currency
                        ' The prior-year counterpart uses the four matching ValPr_ lines in the
                        ' same order.
                        ClsNewTag.Data_finTag.Amount = Val(changersrcd(cls_T0802ElementConstant23AC.ValPr_Research_development)) + Val(changersrcd(cls_T0802ElementConstant23AC.ValPr_Repairs)) + Val(changersrcd(cls_T0802ElementConstant23AC.ValPr_Royalties)) + Val(changersrcd(cls_T0802ElementConstant23AC.ValPr_Provisions))
                        ClsNewTag.Data_finTag.FYear = FYearPr
                        ClsNewTag.Data_finTag.ElementName = cls_T0802ElementConstant23AC.cp_Other_operating
                        ClsNewTag.Data_finTag.FlagN2 = StrFPFRN
                        ClsNewTag.AddfinTag()

                        ArrDataRecord = GetTagDataRecordId(cls_T0802ElementConstant23AC.cp_Utilities, FYearCr, cls_ColOrderByNumbers23AC.Col_First)
                        For iRow = 0 To ArrDataRecord.Count - 1
                            ClsNewTag.Data_finTag.ID = ArrDataRecord(iRow)
                            ClsNewTag.Data_finTag.FlagN1 = cls_ReportKind23AC.Original
                            ClsNewTag.AddfinTag()
                        Next
                        ClsNewTag.Data_finTag.ID = cls_ColOrderByNumbers23AC.currency
                        ' Insurance, water and electricity, communication and others are added
                        ' into the cp_Utilities amount. For example, 2000 + 1500 + 700 + 300 =
                        ' 4500.
                        ClsNewTag.Data_finTag.Amount = Val(changersrcd(cls_T0802ElementConstant23AC.ValCp_Insurance)) + Val(changersrcd(cls_T0802ElementConstant23AC.ValCp_Water_electricity)) + Val(changersrcd(cls_T0802ElementConstant23AC.ValCp_Communication)) + Val(changersrcd(cls_T0802ElementConstant23AC.ValCp_Others))
                        ClsNewTag.Data_finTag.FYear = FYearCr
                        ClsNewTag.Data_finTag.ElementName = cls_T0802ElementConstant23AC.cp_Utilities
                        ClsNewTag.AddfinTag()

                        ArrDataRecord = GetTagDataRecordId(cls_T0802ElementConstant23AC.cp_Utilities, FYearPr, StrFPFRN)
                        For iRow = 0 To ArrDataRecord.Count - 1
                            ClsNewTag.Data_finTag.ID = ArrDataRecord(iRow)
                            ClsNewTag.Data_finTag.FlagN1 = cls_ReportKind23AC.Original
                            ClsNewTag.AddfinTag()
                        Next
                        ClsNewTag.Data_finTag.ID = cls_ColOrderByNumbers23AC.currency
                        ' The prior-year utilities sum uses the same four lines with the ValPr_
                        ' prefix.
                        ClsNewTag.Data_finTag.Amount = Val(changersrcd(cls_T0802ElementConstant23AC.ValPr_Insurance)) + Val(changersrcd(cls_T0802ElementConstant23AC.ValPr_Water_electricity)) + Val(changersrcd(cls_T0802ElementConstant23AC.ValPr_Communication)) + Val(changersrcd(cls_T0802ElementConstant23AC.ValPr_Others))
                        ClsNewTag.Data_finTag.FYear = FYearPr
                        ClsNewTag.Data_finTag.ElementName = cls_T0802ElementConstant23AC.cp_Utilities
                        ClsNewTag.Data_finTag.FlagN2 = StrFPFRN
                        ClsNewTag.AddfinTag()

                        ArrDataRecord = GetTagDataRecordId(cls_T0802ElementConstant23AC.cp_Selling, FYearCr, cls_ColOrderByNumbers23AC.Col_First)
                        For iRow = 0 To ArrDataRecord.Count - 1
                            ClsNewTag.Data_finTag.ID = ArrDataRecord(iRow)
                            ClsNewTag.Data_finTag.FlagN1 = cls_ReportKind23AC.Original
                            ClsNewTag.AddfinTag()
                        Next
                        ClsNewTag.Data_finTag.ID = cls_ColOrderByNumbers23AC.currency
                        ' The selling amount adds advertising, commission, transport and
                        ' promotion. For example, 6000 + 2500 + 1200 + 800 = 10500.
                        ClsNewTag.Data_finTag.Amount = Val(changersrcd(cls_T0802ElementConstant23AC.ValCp_Advertising)) + Val(changersrcd(cls_T0802ElementConstant23AC.ValCp_Commission)) + Val(changersrcd(cls_T0802ElementConstant23AC.ValCp_Transport)) + Val(changersrcd(cls_T0802ElementConstant23AC.ValCp_Promotion))
                        ClsNewTag.Data_finTag.FYear = FYearCr
                        ClsNewTag.Data_finTag.ElementName = cls_T0802ElementConstant23AC.cp_Selling
                        ClsNewTag.AddfinTag()

                        ArrDataRecord = GetTagDataRecordId(cls_T0802ElementConstant23AC.cp_Selling, FYearPr, StrFPFRN)
                        For iRow = 0 To ArrDataRecord.Count - 1
                            ClsNewTag.Data_finTag.ID = ArrDataRecord(iRow)
                            ClsNewTag.Data_finTag.FlagN1 = cls_ReportKind23AC.Original
                            ClsNewTag.AddfinTag()
                        Next
                        ClsNewTag.Data_finTag.ID = cls_ColOrderByNumbers23AC.currency
                        ' The prior-year selling sum mirrors the current-year lines under their
                        ' ValPr_ names.
                        ClsNewTag.Data_finTag.Amount = Val(changersrcd(cls_T0802ElementConstant23AC.ValPr_Advertising)) + Val(changersrcd(cls_T0802ElementConstant23AC.ValPr_Commission)) + Val(changersrcd(cls_T0802ElementConstant23AC.ValPr_Transport)) + Val(changersrcd(cls_T0802ElementConstant23AC.ValPr_Promotion))
                        ClsNewTag.Data_finTag.FYear = FYearPr
                        ClsNewTag.Data_finTag.ElementName = cls_T0802ElementConstant23AC.cp_Selling
                        ClsNewTag.Data_finTag.FlagN2 = StrFPFRN
                        ClsNewTag.AddfinTag()

                        ArrDataRecord = GetTagDataRecordId(cls_T0802ElementConstant23AC.cp_General_administrative, FYearCr, cls_ColOrderByNumbers23AC.Col_First)
                        For iRow = 0 To ArrDataRecord.Count - 1
                            ClsNewTag.Data_finTag.ID = ArrDataRecord(iRow)
                            ClsNewTag.Data_finTag.FlagN1 = cls_ReportKind23AC.Original
                            ClsNewTag.AddfinTag()
                        Next
                        ClsNewTag.Data_finTag.ID = cls_ColOrderByNumbers23AC.currency
                        ' General and administrative is the widest group in this branch, with six
                        ' lines. For example, 4000 + 1000 + 300 + 2500 + 200 + 0 = 8000, where a
                        ' zero donations line adds nothing.
                        ClsNewTag.Data_finTag.Amount = Val(changersrcd(cls_T0802ElementConstant23AC.ValCp_Rent)) + Val(changersrcd(cls_T0802ElementConstant23AC.ValCp_Travel)) + Val(changersrcd(cls_T0802ElementConstant23AC.ValCp_Stationery)) + Val(changersrcd(cls_T0802ElementConstant23AC.ValCp_Professional_fees)) + Val(changersrcd(cls_T0802ElementConstant23AC.ValCp_Subscriptions)) + Val(changersrcd(cls_T0802ElementConstant23AC.ValCp_Donations))
                        ClsNewTag.Data_finTag.FYear = FYearCr
                        ClsNewTag.Data_finTag.ElementName = cls_T0802ElementConstant23AC.cp_General_administrative
                        ClsNewTag.AddfinTag()

                        ArrDataRecord = GetTagDataRecordId(cls_T0802ElementConstant23AC.cp_General_administrative, FYearPr, StrFPFRN)
                        For iRow = 0 To ArrDataRecord.Count - 1
                            ClsNewTag.Data_finTag.ID = ArrDataRecord(iRow)
                            ClsNewTag.Data_finTag.FlagN1 = cls_ReportKind23AC.Original
                            ClsNewTag.AddfinTag()
                        Next
                        ClsNewTag.Data_finTag.ID = cls_ColOrderByNumbers23AC.currency
                        ' The prior-year sum takes the same six lines, in the same order, with the
                        ' ValPr_ prefix.
                        ClsNewTag.Data_finTag.Amount = Val(changersrcd(cls_T0802ElementConstant23AC.ValPr_Rent)) + Val(changersrcd(cls_T0802ElementConstant23AC.ValPr_Travel)) + Val(changersrcd(cls_T0802ElementConstant23AC.ValPr_Stationery)) + Val(changersrcd(cls_T0802ElementConstant23AC.ValPr_Professional_fees)) + Val(changersrcd(cls_T0802ElementConstant23AC.ValPr_Subscriptions)) + Val(changersrcd(cls_T0802ElementConstant23AC.ValPr_Donations))
                        ClsNewTag.Data_finTag.FYear = FYearPr
                        ClsNewTag.Data_finTag.ElementName = cls_T0802ElementConstant23AC.cp_General_administrative
                        ClsNewTag.Data_finTag.FlagN2 = StrFPFRN
                        ClsNewTag.AddfinTag()

                        'Interest income on bank deposits [Member]
                        '------------------------------------
                        ArrDataRecord = GetTagDataRecordId(cls_T0802ElementConstant23AC.cp_Interest, FYearCr, cls_ColOrderByNumbers23AC.Col_First)
                        For iRow = 0 To ArrDataRecord.Count - 1
                            ClsNewTag.Data_finTag.ID = ArrDataRecord(iRow)
                            ClsNewTag.Data_finTag.FlagN1 = cls_ReportKind23AC.Original
                            ClsNewTag.AddfinTag()
                        Next
                        ClsNewTag.Data_finTag.ID = cls_ColOrderByNumbers23AC.currency
                        ' The interest amount is built from the VCp_Interest and VCp_Interest1
                        ' members, which use the VCp_ prefix instead of ValCp_. For example, 700 +
                        ' 300 = 1000.
                        ClsNewTag.Data_finTag.Amount = Val(changersrcd(cls_T0802ElementConstant23AC.VCp_Interest)) + Val(changersrcd(cls_T0802ElementConstant23AC.VCp_Interest1))
                        ClsNewTag.Data_finTag.FYear = FYearCr
                        ClsNewTag.Data_finTag.ElementName = cls_T0802ElementConstant23AC.cp_Interest
                        ClsNewTag.AddfinTag()

                        ArrDataRecord = GetTagDataRecordId(cls_T0802ElementConstant23AC.cp_Interest, FYearPr, StrFPFRN)
                        For iRow = 0 To ArrDataRecord.Count - 1
                            ClsNewTag.Data_finTag.ID = ArrDataRecord(iRow)
                            ClsNewTag.Data_finTag.FlagN1 = cls_ReportKind23AC.Original
                            ClsNewTag.AddfinTag()
                        Next
                        ClsNewTag.Data_finTag.ID = cls_ColOrderByNumbers23AC.currency
                        ' The prior-year interest uses VPr_Interest and VPr_Interest1, the VPr_
                        ' counterparts of the two lines above.
                        ClsNewTag.Data_finTag.Amount = Val(changersrcd(cls_T0802ElementConstant23AC.VPr_Interest)) + Val(changersrcd(cls_T0802ElementConstant23AC.VPr_Interest1))
                        ClsNewTag.Data_finTag.FYear = FYearPr
                        ClsNewTag.Data_finTag.ElementName = cls_T0802ElementConstant23AC.cp_Interest
                        ClsNewTag.Data_finTag.FlagN2 = StrFPFRN
                        ClsNewTag.AddfinTag()

                        ArrDataRecord = GetTagDataRecordId(cls_T0802ElementConstant23AC.cp_Lease_interest, FYearCr, cls_ColOrderByNumbers23AC.Col_First)
                        For iRow = 0 To ArrDataRecord.Count - 1
                            ClsNewTag.Data_finTag.ID = ArrDataRecord(iRow)
                            ClsNewTag.Data_finTag.FlagN1 = cls_ReportKind23AC.Original
                            ClsNewTag.AddfinTag()
                        Next
                        ClsNewTag.Data_finTag.ID = cls_ColOrderByNumbers23AC.currency
                        ' The lease interest amount adds two lines, VCp_Lease_interest and
                        ' VCp_Lease_interest1. For example, 400 + 100 = 500.
                        ClsNewTag.Data_finTag.Amount = Val(changersrcd(cls_T0802ElementConstant23AC.VCp_Lease_interest)) + Val(changersrcd(cls_T0802ElementConstant23AC.VCp_Lease_interest1))
                        ClsNewTag.Data_finTag.FYear = FYearCr
                        ClsNewTag.Data_finTag.ElementName = cls_T0802ElementConstant23AC.cp_Lease_interest
                        ClsNewTag.AddfinTag()

                        ArrDataRecord = GetTagDataRecordId(cls_T0802ElementConstant23AC.cp_Lease_interest, FYearPr, StrFPFRN)
                        For iRow = 0 To ArrDataRecord.Count - 1
                            ClsNewTag.Data_finTag.ID = ArrDataRecord(iRow)
                            ClsNewTag.Data_finTag.FlagN1 = cls_ReportKind23AC.Original
                            ClsNewTag.AddfinTag()
                        Next
                        ClsNewTag.Data_finTag.ID = cls_ColOrderByNumbers23AC.currency
                        ' The prior-year lease interest uses the matching VPr_ pair.
                        ClsNewTag.Data_finTag.Amount = Val(changersrcd(cls_T0802ElementConstant23AC.VPr_Lease_interest)) + Val(changersrcd(cls_T0802ElementConstant23AC.VPr_Lease_interest1))
                        ClsNewTag.Data_finTag.FYear = FYearPr
                        ClsNewTag.Data_finTag.ElementName = cls_T0802ElementConstant23AC.cp_Lease_interest
                        ClsNewTag.Data_finTag.FlagN2 = StrFPFRN
                        ClsNewTag.AddfinTag()

                        'Interest expense bank borrowings [Member]
                        '------------------------------------
                        ArrDataRecord = GetTagDataRecordId(cls_T0802ElementConstant23AC.cp_Interest_expense, FYearCr, cls_ColOrderByNumbers23AC.Col_First)
                        For iRow = 0 To ArrDataRecord.Count - 1
                            ClsNewTag.Data_finTag.ID = ArrDataRecord(iRow)
                            ClsNewTag.Data_finTag.FlagN1 = cls_ReportKind23AC.Original
                            ClsNewTag.AddfinTag()
                        Next
                        ClsNewTag.Data_finTag.ID = cls_ColOrderByNumbers23AC.currency
                        ' The interest expense amount adds four lines. VCp_Others here is a
                        ' different member from the ValCp_Others used in the utilities sum, so
                        ' each sum reads its own others line. For example, 9000 + 500 + 250 + 250
                        ' = 10000.
                        ClsNewTag.Data_finTag.Amount = Val(changersrcd(cls_T0802ElementConstant23AC.VCp_Interest_expense)) + Val(changersrcd(cls_T0802ElementConstant23AC.VCp_Amortization)) + Val(changersrcd(cls_T0802ElementConstant23AC.VCp_Bank_charges)) + Val(changersrcd(cls_T0802ElementConstant23AC.VCp_Others))
                        ClsNewTag.Data_finTag.FYear = FYearCr
                        ClsNewTag.Data_finTag.ElementName = cls_T0802ElementConstant23AC.cp_Interest_expense
                        ClsNewTag.AddfinTag()

                        ArrDataRecord = GetTagDataRecordId(cls_T0802ElementConstant23AC.cp_Interest_expense, FYearPr, StrFPFRN)
                        For iRow = 0 To ArrDataRecord.Count - 1
                            ClsNewTag.Data_finTag.ID = ArrDataRecord(iRow)
                            ClsNewTag.Data_finTag.FlagN1 = cls_ReportKind23AC.Original
                            ClsNewTag.AddfinTag()
                        Next
                        ClsNewTag.Data_finTag.ID = cls_ColOrderByNumbers23AC.currency
                        ' The prior-year interest expense uses the four VPr_ counterparts in the
                        ' same order.
                        ClsNewTag.Data_finTag.Amount = Val(changersrcd(cls_T0802ElementConstant23AC.VPr_Interest_expense)) + Val(changersrcd(cls_T0802ElementConstant23AC.VPr_Amortization)) + Val(changersrcd(cls_T0802ElementConstant23AC.VPr_Bank_charges)) + Val(changersrcd(cls_T0802ElementConstant23AC.VPr_Others))
                        ClsNewTag.Data_finTag.FYear = FYearPr
                        ClsNewTag.Data_finTag.ElementName = cls_T0802ElementConstant23AC.cp_Interest_expense
                        ClsNewTag.Data_finTag.FlagN2 = StrFPFRN
                        ClsNewTag.AddfinTag()

                        ArrDataRecord = GetTagDataRecordId(cls_T0802ElementConstant23AC.cp_Zakat, FYearCr, cls_ColOrderByNumbers23AC.Col_First)
                        For iRow = 0 To ArrDataRecord.Count - 1
                            ClsNewTag.Data_finTag.ID = ArrDataRecord(iRow)
                            ClsNewTag.Data_finTag.FlagN1 = cls_ReportKind23AC.Original
                            ClsNewTag.AddfinTag()
                        Next
                        ClsNewTag.Data_finTag.ID = cls_ColOrderByNumbers23AC.currency
                        ' The zakat amount adds the zakat line and its adjustment line. Val keeps
                        ' a leading minus sign, so an adjustment of -300 on 5000 gives 4700.
                        ClsNewTag.Data_finTag.Amount = Val(changersrcd(cls_T0802ElementConstant23AC.ValCp_Zakat)) + Val(changersrcd(cls_T0802ElementConstant23AC.ValCp_Zakat_adjustment))
                        ClsNewTag.Data_finTag.FYear = FYearCr
                        ClsNewTag.Data_finTag.ElementName = cls_T0802ElementConstant23AC.cp_Zakat
                        ClsNewTag.AddfinTag()

                        ArrDataRecord = GetTagDataRecordId(cls_T0802ElementConstant23AC.cp_Zakat, FYearPr, StrFPFRN)
                        For iRow = 0 To ArrDataRecord.Count - 1
                            ClsNewTag.Data_finTag.ID = ArrDataRecord(iRow)
                            ClsNewTag.Data_finTag.FlagN1 = cls_ReportKind23AC.Original
                            ClsNewTag.AddfinTag()
                        Next
                        ClsNewTag.Data_finTag.ID = cls_ColOrderByNumbers23AC.currency
                        ' The prior-year zakat uses ValPr_Zakat and ValPr_Zakat_adjustment.
                        ClsNewTag.Data_finTag.Amount = Val(changersrcd(cls_T0802ElementConstant23AC.ValPr_Zakat)) + Val(changersrcd(cls_T0802ElementConstant23AC.ValPr_Zakat_adjustment))
                        ClsNewTag.Data_finTag.FYear = FYearPr
                        ClsNewTag.Data_finTag.ElementName = cls_T0802ElementConstant23AC.cp_Zakat
                        ClsNewTag.Data_finTag.FlagN2 = StrFPFRN
                        ClsNewTag.AddfinTag()

                        ArrDataRecord = GetTagDataRecordId(cls_T0802ElementConstant23AC.cp_Income_tax, FYearCr, cls_ColOrderByNumbers23AC.Col_First)
                        For iRow = 0 To ArrDataRecord.Count - 1
                            ClsNewTag.Data_finTag.ID = ArrDataRecord(iRow)
                            ClsNewTag.Data_finTag.FlagN1 = cls_ReportKind23AC.Original
                            ClsNewTag.AddfinTag()
                        Next
                        ClsNewTag.Data_finTag.ID = cls_ColOrderByNumbers23AC.currency
                        ' The income tax amount adds current and deferred tax. For example, 12000
                        ' + (-1500) = 10500 when the deferred line carries a minus sign.
                        ClsNewTag.Data_finTag.Amount = Val(changersrcd(cls_T0802ElementConstant23AC.ValCp_Income_tax)) + Val(changersrcd(cls_T0802ElementConstant23AC.ValCp_Deferred_tax))
                        ClsNewTag.Data_finTag.FYear = FYearCr
                        ClsNewTag.Data_finTag.ElementName = cls_T0802ElementConstant23AC.cp_Income_tax
                        ClsNewTag.AddfinTag()

                        ArrDataRecord = GetTagDataRecordId(cls_T0802ElementConstant23AC.cp_Income_tax, FYearPr, StrFPFRN)
                        For iRow = 0 To ArrDataRecord.Count - 1
                            ClsNewTag.Data_finTag.ID = ArrDataRecord(iRow)
                            ClsNewTag.Data_finTag.FlagN1 = cls_ReportKind23AC.Original
                            ClsNewTag.AddfinTag()
                        Next
                        ClsNewTag.Data_finTag.ID = cls_ColOrderByNumbers23AC.currency
                        ' The prior-year income tax uses the same two lines with the ValPr_
                        ' prefix.
                        ClsNewTag.Data_finTag.Amount = Val(changersrcd(cls_T0802ElementConstant23AC.ValPr_Income_tax)) + Val(changersrcd(cls_T0802ElementConstant23AC.ValPr_Deferred_tax))
                        ClsNewTag.Data_finTag.FYear = FYearPr
                        ClsNewTag.Data_finTag.ElementName = cls_T0802ElementConstant23AC.cp_Income_tax
                        ClsNewTag.Data_finTag.FlagN2 = StrFPFRN
                        ClsNewTag.AddfinTag()

                        ArrDataRecord = GetTagDataRecordId(cls_T0802ElementConstant23AC.cp_Exchange, FYearCr, cls_ColOrderByNumbers23AC.Col_First)
                        For iRow = 0 To ArrDataRecord.Count - 1
                            ClsNewTag.Data_finTag.ID = ArrDataRecord(iRow)
                            ClsNewTag.Data_finTag.FlagN1 = cls_ReportKind23AC.Original
                            ClsNewTag.AddfinTag()
                        Next
                        ClsNewTag.Data_finTag.ID = cls_ColOrderByNumbers23AC.currency
                        ' The gain and loss lines are added, not subtracted. A loss entered as
                        ' -2000 with a gain of 5000 gives 3000, but a loss entered as 2000 gives
                        ' 7000.
                        ClsNewTag.Data_finTag.Amount = Val(changersrcd(cls_T0802ElementConstant23AC.ValCp_Exchange_gain)) + Val(changersrcd(cls_T0802ElementConstant23AC.ValCp_Exchange_loss))
                        ClsNewTag.Data_finTag.FYear = FYearCr
                        ClsNewTag.Data_finTag.ElementName = cls_T0802ElementConstant23AC.cp_Exchange
                        ClsNewTag.AddfinTag()

                        ArrDataRecord = GetTagDataRecordId(cls_T0802ElementConstant23AC.cp_Exchange, FYearPr, StrFPFRN)
                        For iRow = 0 To ArrDataRecord.Count - 1
                            ClsNewTag.Data_finTag.ID = ArrDataRecord(iRow)
                            ClsNewTag.Data_finTag.FlagN1 = cls_ReportKind23AC.Original
                            ClsNewTag.AddfinTag()
                        Next
                        ClsNewTag.Data_finTag.ID = cls_ColOrderByNumbers23AC.currency
                        ' The prior-year exchange amount adds ValPr_Exchange_gain and
                        ' ValPr_Exchange_loss in the same way.
                        ClsNewTag.Data_finTag.Amount = Val(changersrcd(cls_T0802ElementConstant23AC.ValPr_Exchange_gain)) + Val(changersrcd(cls_T0802ElementConstant23AC.ValPr_Exchange_loss))
                        ClsNewTag.Data_finTag.FYear = FYearPr
                        ClsNewTag.Data_finTag.ElementName = cls_T0802ElementConstant23AC.cp_Exchange
                        ClsNewTag.Data_finTag.FlagN2 = StrFPFRN
                        ClsNewTag.AddfinTag()

                        ArrDataRecord = GetTagDataRecordId(cls_T0802ElementConstant23AC.cp_Dividend_income, FYearCr, cls_ColOrderByNumbers23AC.Col_First)
                        For iRow = 0 To ArrDataRecord.Count - 1
                            ClsNewTag.Data_finTag.ID = ArrDataRecord(iRow)
                            ClsNewTag.Data_finTag.FlagN1 = cls_ReportKind23AC.Original
                            ClsNewTag.AddfinTag()
                        Next
                        ClsNewTag.Data_finTag.ID = cls_ColOrderByNumbers23AC.currency
                        ' The dividend income amount adds dividend income and investment gains.
                        ' For example, 1800 + 200 = 2000.
                        ClsNewTag.Data_finTag.Amount = Val(changersrcd(cls_T0802ElementConstant23AC.ValCp_Dividend_income)) + Val(changersrcd(cls_T0802ElementConstant23AC.ValCp_Investment_gains))
                        ClsNewTag.Data_finTag.FYear = FYearCr
                        ClsNewTag.Data_finTag.ElementName = cls_T0802ElementConstant23AC.cp_Dividend_income
                        ClsNewTag.AddfinTag()

                        ArrDataRecord = GetTagDataRecordId(cls_T0802ElementConstant23AC.cp_Dividend_income, FYearPr, StrFPFRN)
                        For iRow = 0 To ArrDataRecord.Count - 1
                            ClsNewTag.Data_finTag.ID = ArrDataRecord(iRow)
                            ClsNewTag.Data_finTag.FlagN1 = cls_ReportKind23AC.Original
                            ClsNewTag.AddfinTag()
                        Next
                        ClsNewTag.Data_finTag.ID = cls_ColOrderByNumbers23AC.currency
                        ' The prior-year dividend income uses the matching ValPr_ pair.
                        ClsNewTag.Data_finTag.Amount = Val(changersrcd(cls_T0802ElementConstant23AC.ValPr_Dividend_income)) + Val(changersrcd(cls_T0802ElementConstant23AC.ValPr_Investment_gains))
                        ClsNewTag.Data_finTag.FYear = FYearPr
                        ClsNewTag.Data_finTag.ElementName = cls_T0802ElementConstant23AC.cp_Dividend_income
                        ClsNewTag.Data_finTag.FlagN2 = StrFPFRN
                        ClsNewTag.AddfinTag()

                        ArrDataRecord = GetTagDataRecordId(cls_T0802ElementConstant23AC.cp_Other_income, FYearCr, cls_ColOrderByNumbers23AC.Col_First)
                        For iRow = 0 To ArrDataRecord.Count - 1
                            ClsNewTag.Data_finTag.ID = ArrDataRecord(iRow)
                            ClsNewTag.Data_finTag.FlagN1 = cls_ReportKind23AC.Original
                            ClsNewTag.AddfinTag()
                        Next
                        ClsNewTag.Data_finTag.ID = cls_ColOrderByNumbers23AC.currency
                        ' The other income amount adds other income and scrap sales. For example,
                        ' 650 + 350 = 1000.
                        ClsNewTag.Data_finTag.Amount = Val(changersrcd(cls_T0802ElementConstant23AC.ValCp_Other_income)) + Val(changersrcd(cls_T0802ElementConstant23AC.ValCp_Scrap_sales))
                        ClsNewTag.Data_finTag.FYear = FYearCr
                        ClsNewTag.Data_finTag.ElementName = cls_T0802ElementConstant23AC.cp_Other_income
                        ClsNewTag.AddfinTag()

                        ArrDataRecord = GetTagDataRecordId(cls_T0802ElementConstant23AC.cp_Other_income, FYearPr, StrFPFRN)
                        For iRow = 0 To ArrDataRecord.Count - 1
                            ClsNewTag.Data_finTag.ID = ArrDataRecord(iRow)
                            ClsNewTag.Data_finTag.FlagN1 = cls_ReportKind23AC.Original
                            ClsNewTag.AddfinTag()
                        Next
                        ClsNewTag.Data_finTag.ID = cls_ColOrderByNumbers23AC.currency
                        ' The prior-year other income uses ValPr_Other_income and
                        ' ValPr_Scrap_sales.
                        ClsNewTag.Data_finTag.Amount = Val(changersrcd(cls_T0802ElementConstant23AC.ValPr_Other_income)) + Val(changersrcd(cls_T0802ElementConstant23AC.ValPr_Scrap_sales))
                        ClsNewTag.Data_finTag.FYear = FYearPr
                        ClsNewTag.Data_finTag.ElementName = cls_T0802ElementConstant23AC.cp_Other_income
                        ClsNewTag.Data_finTag.FlagN2 = StrFPFRN
                        ClsNewTag.AddfinTag()

                        ArrDataRecord = GetTagDataRecordId(cls_T0802ElementConstant23AC.cp_Disposal, FYearCr, cls_ColOrderByNumbers23AC.Col_First)
                        For iRow = 0 To ArrDataRecord.Count - 1
                            ClsNewTag.Data_finTag.ID = ArrDataRecord(iRow)
                            ClsNewTag.Data_finTag.FlagN1 = cls_ReportKind23AC.Original
                            ClsNewTag.AddfinTag()
                        Next
                        ClsNewTag.Data_finTag.ID = cls_ColOrderByNumbers23AC.currency
                        ' The disposal amount is the sum of the gain and loss lines, so the sign
                        ' each line is entered with decides the net figure, as with the exchange
                        ' lines.
                        ClsNewTag.Data_finTag.Amount = Val(changersrcd(cls_T0802ElementConstant23AC.ValCp_Disposal_gain)) + Val(changersrcd(cls_T0802ElementConstant23AC.ValCp_Disposal_loss))
                        ClsNewTag.Data_finTag.FYear = FYearCr
                        ClsNewTag.Data_finTag.ElementName = cls_T0802ElementConstant23AC.cp_Disposal
                        ClsNewTag.AddfinTag()

                        ArrDataRecord = GetTagDataRecordId(cls_T0802ElementConstant23AC.cp_Disposal, FYearPr, StrFPFRN)
                        For iRow = 0 To ArrDataRecord.Count - 1
                            ClsNewTag.Data_finTag.ID = ArrDataRecord(iRow)
                            ClsNewTag.Data_finTag.FlagN1 = cls_ReportKind23AC.Original
                            ClsNewTag.AddfinTag()
                        Next
                        ClsNewTag.Data_finTag.ID = cls_ColOrderByNumbers23AC.currency
                        ' The prior-year disposal uses the ValPr_ gain and loss lines.
                        ClsNewTag.Data_finTag.Amount = Val(changersrcd(cls_T0802ElementConstant23AC.ValPr_Disposal_gain)) + Val(changersrcd(cls_T0802ElementConstant23AC.ValPr_Disposal_loss))
                        ClsNewTag.Data_finTag.FYear = FYearPr
                        ClsNewTag.Data_finTag.ElementName = cls_T0802ElementConstant23AC.cp_Disposal
                        ClsNewTag.Data_finTag.FlagN2 = StrFPFRN
                        ClsNewTag.AddfinTag()

                        ArrDataRecord = GetTagDataRecordId(cls_T0802ElementConstant23AC.cp_Impairment_receivables, FYearCr, cls_ColOrderByNumbers23AC.Col_First)
                        For iRow = 0 To ArrDataRecord.Count - 1
                            ClsNewTag.Data_finTag.ID = ArrDataRecord(iRow)
                            ClsNewTag.Data_finTag.FlagN1 = cls_ReportKind23AC.Original
                            ClsNewTag.AddfinTag()
                        Next
                        ClsNewTag.Data_finTag.ID = cls_ColOrderByNumbers23AC.currency
                        ' The receivables impairment amount adds the impairment line and the bad
                        ' debts line. For example, 900 + 100 = 1000.
                        ClsNewTag.Data_finTag.Amount = Val(changersrcd(cls_T0802ElementConstant23AC.ValCp_Impairment_receivables)) + Val(changersrcd(cls_T0802ElementConstant23AC.ValCp_Bad_debts))
                        ClsNewTag.Data_finTag.FYear = FYearCr
                        ClsNewTag.Data_finTag.ElementName = cls_T0802ElementConstant23AC.cp_Impairment_receivables
                        ClsNewTag.AddfinTag()

                        ArrDataRecord = GetTagDataRecordId(cls_T0802ElementConstant23AC.cp_Impairment_receivables, FYearPr, StrFPFRN)
                        For iRow = 0 To ArrDataRecord.Count - 1
                            ClsNewTag.Data_finTag.ID = ArrDataRecord(iRow)
                            ClsNewTag.Data_finTag.FlagN1 = cls_ReportKind23AC.Original
                            ClsNewTag.AddfinTag()
                        Next
                        ClsNewTag.Data_finTag.ID = cls_ColOrderByNumbers23AC.currency
                        ' The prior-year impairment uses ValPr_Impairment_receivables and
                        ' ValPr_Bad_debts.
                        ClsNewTag.Data_finTag.Amount = Val(changersrcd(cls_T0802ElementConstant23AC.ValPr_Impairment_receivables)) + Val(changersrcd(cls_T0802ElementConstant23AC.ValPr_Bad_debts))
                        ClsNewTag.Data_finTag.FYear = FYearPr
                        ClsNewTag.Data_finTag.ElementName = cls_T0802ElementConstant23AC.cp_Impairment_receivables
                        ClsNewTag.Data_finTag.FlagN2 = StrFPFRN
                        ClsNewTag.AddfinTag()

                        ArrDataRecord = GetTagDataRecordId(cls_T0802ElementConstant23AC.cp_Share_of_profit, FYearCr, cls_ColOrderByNumbers23AC.Col_First)
                        For iRow = 0 To ArrDataRecord.Count - 1
                            ClsNewTag.Data_finTag.ID = ArrDataRecord(iRow)
                            ClsNewTag.Data_finTag.FlagN1 = cls_ReportKind23AC.Original
                            ClsNewTag.AddfinTag()
                        Next
                        ClsNewTag.Data_finTag.ID = cls_ColOrderByNumbers23AC.currency
                        ' The share-of-profit amount adds the profit and loss lines. A loss line
                        ' entered as negative lowers the total, for example 4000 + (-1000) = 3000.
                        ClsNewTag.Data_finTag.Amount = Val(changersrcd(cls_T0802ElementConstant23AC.ValCp_Share_of_profit)) + Val(changersrcd(cls_T0802ElementConstant23AC.ValCp_Share_of_loss))
                        ClsNewTag.Data_finTag.FYear = FYearCr
                        ClsNewTag.Data_finTag.ElementName = cls_T0802ElementConstant23AC.cp_Share_of_profit
                        ClsNewTag.AddfinTag()

                        ArrDataRecord = GetTagDataRecordId(cls_T0802ElementConstant23AC.cp_Share_of_profit, FYearPr, StrFPFRN)
                        For iRow = 0 To ArrDataRecord.Count - 1
                            ClsNewTag.Data_finTag.ID = ArrDataRecord(iRow)
                            ClsNewTag.Data_finTag.FlagN1 = cls_ReportKind23AC.Original
                            ClsNewTag.AddfinTag()
                        Next
                        ClsNewTag.Data_finTag.ID = cls_ColOrderByNumbers23AC.currency
                        ' The prior-year share of profit uses the ValPr_ profit and loss lines.
                        ClsNewTag.Data_finTag.Amount = Val(changersrcd(cls_T0802ElementConstant23AC.ValPr_Share_of_profit)) + Val(changersrcd(cls_T0802ElementConstant23AC.ValPr_Share_of_loss))
                        ClsNewTag.Data_finTag.FYear = FYearPr
                        ClsNewTag.Data_finTag.ElementName = cls_T0802ElementConstant23AC.cp_Share_of_profit
                        ClsNewTag.Data_finTag.FlagN2 = StrFPFRN
                        ' This is the last element of the branch. From here control jumps past the
                        ' Summary branch to the Insert at the end.
                        ClsNewTag.AddfinTag()
                        'End Note 2.1
                    Else
                        'Employee benefits expense [Member]
                        '------------------------------------
                        ArrDataRecord = GetTagDataRecordId(cls_T0802ElementConstant23AC.cp_Wage, FYearCr, cls_ColOrderByNumbers23AC.Col_First)
                        ' This is the Standard form with FYearCr below 2004. Only employee
                        ' benefits and depreciation are built, and they use different note lines
                        ' from the branch above, under the same element names.
                        For iRow = 0 To ArrDataRecord.Count - 1
                            ClsNewTag.Data_finTag.ID = ArrDataRecord(iRow)
                            ClsNewTag.Data_finTag.FlagN1 = cls_ReportKind23AC.Original
                            ClsNewTag.AddfinTag()
                        Next
                        ClsNewTag.Data_finTag.ID = cls_ColOrderByNumbers23AC.currency
                        ' This employee-benefits amount adds five lines: wage, EDic, social, other
                        ' welfare and end of service. For example, 80000 + 2000 + 9000 + 3000 +
                        ' 6000 = 100000.
                        ClsNewTag.Data_finTag.Amount = Val(changersrcd(cls_T0802ElementConstant23AC.ValCp_Wage)) + Val(changersrcd(cls_T0802ElementConstant23AC.ValCp_EDic)) + Val(changersrcd(cls_T0802ElementConstant23AC.ValCp_Social)) + Val(changersrcd(cls_T0802ElementConstant23AC.ValCp_Other_welfare)) + Val(changersrcd(cls_T0802ElementConstant23AC.ValCp_End_of_service))
                        ClsNewTag.Data_finTag.FYear = FYearCr
                        ClsNewTag.Data_finTag.ElementName = cls_T0802ElementConstant23AC.cp_Wage
                        ClsNewTag.AddfinTag()

                        ArrDataRecord = GetTagDataRecordId(cls_T0802ElementConstant23AC.cp_Wage, FYearPr, StrFPFRN)
                        For iRow = 0 To ArrDataRecord.Count - 1
                            ClsNewTag.Data_finTag.ID = ArrDataRecord(iRow)
                            ClsNewTag.Data_finTag.FlagN1 = cls_ReportKind23AC.Original
                            ClsNewTag.AddfinTag()
                        Next
                        ClsNewTag.Data_finTag.ID = cls_ColOrderByNumbers23AC.currency
                        ' The prior-year sum uses the five matching ValPr_ lines in the same
                        ' order.
                        ClsNewTag.Data_finTag.Amount = Val(changersrcd(cls_T0802ElementConstant23AC.ValPr_Wage)) + Val(changersrcd(cls_T0802ElementConstant23AC.ValPr_EDic)) + Val(changersrcd(cls_T0802ElementConstant23AC.ValPr_Social)) + Val(changersrcd(cls_T0802ElementConstant23AC.ValPr_Other_welfare)) + Val(changersrcd(cls_T0802ElementConstant23AC.ValPr_End_of_service))
                        ClsNewTag.Data_finTag.FYear = FYearPr
                        ClsNewTag.Data_finTag.ElementName = cls_T0802ElementConstant23AC.cp_Wage
                        ClsNewTag.Data_finTag.FlagN2 = StrFPFRN
                        ClsNewTag.AddfinTag()

                        'Depreciation and amortisation expense [Member]
                        '------------------------------------
                        ArrDataRecord = GetTagDataRecordId(cls_T0802ElementConstant23AC.cp_Depreciation, FYearCr, cls_ColOrderByNumbers23AC.Col_First)
                        For iRow = 0 To ArrDataRecord.Count - 1
                            ClsNewTag.Data_finTag.ID = ArrDataRecord(iRow)
                            ClsNewTag.Data_finTag.FlagN1 = cls_ReportKind23AC.Original
                            ClsNewTag.AddfinTag()
                        Next
                        ClsNewTag.Data_finTag.ID = cls_ColOrderByNumbers23AC.currency
                        ' Here depreciation adds only two lines, the depreciation expense and the
                        ' amortisation expense. For example, 25000 + 5000 = 30000.
                        ClsNewTag.Data_finTag.Amount = Val(changersrcd(cls_T0802ElementConstant23AC.ValCp_Depreciation_expense)) + Val(changersrcd(cls_T0802ElementConstant23AC.ValCp_Amortisation_expense))
                        ClsNewTag.Data_finTag.FYear = FYearCr
                        ClsNewTag.Data_finTag.ElementName = cls_T0802ElementConstant23AC.cp_Depreciation
                        ClsNewTag.AddfinTag()

                        ArrDataRecord = GetTagDataRecordId(cls_T0802ElementConstant23AC.cp_Depreciation, FYearPr, StrFPFRN)
                        For iRow = 0 To ArrDataRecord.Count - 1
                            ClsNewTag.Data_finTag.ID = ArrDataRecord(iRow)
                            ClsNewTag.Data_finTag.FlagN1 = cls_ReportKind23AC.Original
                            ClsNewTag.AddfinTag()
                        Next
                        ClsNewTag.Data_finTag.ID = cls_ColOrderByNumbers23AC.currency
                        ' The prior-year depreciation uses ValPr_Depreciation_expense and
                        ' ValPr_Amortisation_expense.
                        ClsNewTag.Data_finTag.Amount = Val(changersrcd(cls_T0802ElementConstant23AC.ValPr_Depreciation_expense)) + Val(changersrcd(cls_T0802ElementConstant23AC.ValPr_Amortisation_expense))
                        ClsNewTag.Data_finTag.FYear = FYearPr
                        ClsNewTag.Data_finTag.ElementName = cls_T0802ElementConstant23AC.cp_Depreciation
                        ClsNewTag.Data_finTag.FlagN2 = StrFPFRN
                        ' This is the last record of the pre-2004 Standard branch. Control then
                        ' goes straight to the Insert.
                        ClsNewTag.AddfinTag()
                        'End Note 2.1
                    End If
                ElseIf FormKind = cls_ReportKind23AC.Summary Then   ' Summary Form
                    '0803 Summary Form
                    If FYearCr >= 2004 Then
                        'Employee benefits expense [Member]
                        '------------------------------------
                        ArrDataRecord = GetTagDataRecordId(cls_T0803ElementConstant23AC.cp_Wage_social_other, FYearCr, cls_ColOrderByNumbers23AC.Col_First)
                        ' This is the Summary form with FYearCr of 2004 or later. It builds four
                        ' elements from the cls_T0803ElementConstant23AC members:
                        ' cp_Wage_social_other, cp_Selling_general, cp_Total_expenses and
                        ' cp_Other_expenses.
                        For iRow = 0 To ArrDataRecord.Count - 1
                            ClsNewTag.Data_finTag.ID = ArrDataRecord(iRow)
                            ClsNewTag.Data_finTag.FlagN1 = cls_ReportKind23AC.Original
                            ClsNewTag.AddfinTag()
                        Next
                        ClsNewTag.Data_finTag.ID = cls_ColOrderByNumbers23AC.currency
                        ' The cp_Wage_social_other amount adds three lines, including depreciation
                        ' and amortisation and lease. For example, 100 + 20 + 5 = 125.
                        ClsNewTag.Data_finTag.Amount = Val(changersrcd(cls_T0803ElementConstant23AC.ValCp_Wage_social_other)) + Val(changersrcd(cls_T0803ElementConstant23AC.ValCp_Depre_amort)) + Val(changersrcd(cls_T0803ElementConstant23AC.ValCp_Lease))
                        ClsNewTag.Data_finTag.FYear = FYearCr
                        ClsNewTag.Data_finTag.ElementName = cls_T0803ElementConstant23AC.cp_Wage_social_other
                        ClsNewTag.AddfinTag()

                        ArrDataRecord = GetTagDataRecordId(cls_T0803ElementConstant23AC.cp_Wage_social_other, FYearPr, StrFPFRN)
                        For iRow = 0 To ArrDataRecord.Count - 1
                            ClsNewTag.Data_finTag.ID = ArrDataRecord(iRow)
                            ClsNewTag.Data_finTag.FlagN1 = cls_ReportKind23AC.Original
                            ClsNewTag.AddfinTag()
                        Next
                        ClsNewTag.Data_finTag.ID = cls_ColOrderByNumbers23AC.currency
                        ' The prior-year sum uses the same three lines with the ValPr_ prefix.
                        ClsNewTag.Data_finTag.Amount = Val(changersrcd(cls_T0803ElementConstant23AC.ValPr_Wage_social_other)) + Val(changersrcd(cls_T0803ElementConstant23AC.ValPr_Depre_amort)) + Val(changersrcd(cls_T0803ElementConstant23AC.ValPr_Lease))
                        ClsNewTag.Data_finTag.FYear = FYearPr
                        ClsNewTag.Data_finTag.ElementName = cls_T0803ElementConstant23AC.cp_Wage_social_other
                        ClsNewTag.Data_finTag.FlagN2 = StrFPFRN
                        ClsNewTag.AddfinTag()

                        ArrDataRecord = GetTagDataRecordId(cls_T0803ElementConstant23AC.cp_Selling_general, FYearCr, cls_ColOrderByNumbers23AC.Col_First)
                        For iRow = 0 To ArrDataRecord.Count - 1
                            ClsNewTag.Data_finTag.ID = ArrDataRecord(iRow)
                            ClsNewTag.Data_finTag.FlagN1 = cls_ReportKind23AC.Original
                            ClsNewTag.AddfinTag()
                        Next
                        ClsNewTag.Data_finTag.ID = cls_ColOrderByNumbers23AC.currency
                        ' The cp_Selling_general amount adds vehicle, management office and
                        ' warehouse. For example, 10 + 30 + 15 = 55.
                        ClsNewTag.Data_finTag.Amount = Val(changersrcd(cls_T0803ElementConstant23AC.ValCp_Vehicle)) + Val(changersrcd(cls_T0803ElementConstant23AC.ValCp_manage_office)) + Val(changersrcd(cls_T0803ElementConstant23AC.ValCp_Warehouse))
                        ClsNewTag.Data_finTag.FYear = FYearCr
                        ClsNewTag.Data_finTag.ElementName = cls_T0803ElementConstant23AC.cp_Selling_general
                        ClsNewTag.AddfinTag()

                        ArrDataRecord = GetTagDataRecordId(cls_T0803ElementConstant23AC.cp_Selling_general, FYearPr, StrFPFRN)
                        For iRow = 0 To ArrDataRecord.Count - 1
                            ClsNewTag.Data_finTag.ID = ArrDataRecord(iRow)
                            ClsNewTag.Data_finTag.FlagN1 = cls_ReportKind23AC.Original
                            ClsNewTag.AddfinTag()
                        Next
                        ClsNewTag.Data_finTag.ID = cls_ColOrderByNumbers23AC.currency
                        ' The prior-year sum uses the matching ValPr_ lines.
                        ClsNewTag.Data_finTag.Amount = Val(changersrcd(cls_T0803ElementConstant23AC.ValPr_Vehicle)) + Val(changersrcd(cls_T0803ElementConstant23AC.ValPr_manage_office)) + Val(changersrcd(cls_T0803ElementConstant23AC.ValPr_Warehouse))
                        ClsNewTag.Data_finTag.FYear = FYearPr
                        ClsNewTag.Data_finTag.ElementName = cls_T0803ElementConstant23AC.cp_Selling_general
                        ClsNewTag.Data_finTag.FlagN2 = StrFPFRN
                        ClsNewTag.AddfinTag()

                        ArrDataRecord = GetTagDataRecordId(cls_T0803ElementConstant23AC.cp_Total_expenses, FYearCr, cls_ColOrderByNumbers23AC.Col_First)
                        For iRow = 0 To ArrDataRecord.Count - 1
                            ClsNewTag.Data_finTag.ID = ArrDataRecord(iRow)
                            ClsNewTag.Data_finTag.FlagN1 = cls_ReportKind23AC.Original
                            ClsNewTag.AddfinTag()
                        Next
                        ClsNewTag.Data_finTag.ID = cls_ColOrderByNumbers23AC.currency
                        ' The total repeats all six lines of the two elements above instead of
                        ' reusing their amounts, so with the figures above it is 125 + 55 = 180. A
                        ' line added to either group must be added here as well, or the total will
                        ' no longer equal their sum.
                        ClsNewTag.Data_finTag.Amount = Val(changersrcd(cls_T0803ElementConstant23AC.ValCp_Wage_social_other)) + Val(changersrcd(cls_T0803ElementConstant23AC.ValCp_Depre_amort)) + Val(changersrcd(cls_T0803ElementConstant23AC.ValCp_Lease)) + Val(changersrcd(cls_T0803ElementConstant23AC.ValCp_Vehicle)) + Val(changersrcd(cls_T0803ElementConstant23AC.ValCp_manage_office)) + Val(changersrcd(cls_T0803ElementConstant23AC.ValCp_Warehouse))
                        ClsNewTag.Data_finTag.FYear = FYearCr
                        ClsNewTag.Data_finTag.ElementName = cls_T0803ElementConstant23AC.cp_Total_expenses
                        ClsNewTag.AddfinTag()

                        ArrDataRecord = GetTagDataRecordId(cls_T0803ElementConstant23AC.cp_Total_expenses, FYearPr, StrFPFRN)
                        For iRow = 0 To ArrDataRecord.Count - 1
                            ClsNewTag.Data_finTag.ID = ArrDataRecord(iRow)
                            ClsNewTag.Data_finTag.FlagN1 = cls_ReportKind23AC.Original
                            ClsNewTag.AddfinTag()
                        Next
                        ClsNewTag.Data_finTag.ID = cls_ColOrderByNumbers23AC.currency
                        ' The prior-year total repeats the same six ValPr_ lines, so the same rule
                        ' holds for the prior year.
                        ClsNewTag.Data_finTag.Amount = Val(changersrcd(cls_T0803ElementConstant23AC.ValPr_Wage_social_other)) + Val(changersrcd(cls_T0803ElementConstant23AC.ValPr_Depre_amort)) + Val(changersrcd(cls_T0803ElementConstant23AC.ValPr_Lease)) + Val(changersrcd(cls_T0803ElementConstant23AC.ValPr_Vehicle)) + Val(changersrcd(cls_T0803ElementConstant23AC.ValPr_manage_office)) + Val(changersrcd(cls_T0803ElementConstant23AC.ValPr_Warehouse))
                        ClsNewTag.Data_finTag.FYear = FYearPr
                        ClsNewTag.Data_finTag.ElementName = cls_T0803ElementConstant23AC.cp_Total_expenses
                        ClsNewTag.Data_finTag.FlagN2 = StrFPFRN
                        ClsNewTag.AddfinTag()

                        ArrDataRecord = GetTagDataRecordId(cls_T0803ElementConstant23AC.cp_Other_expenses, FYearCr, cls_ColOrderByNumbers23AC.Col_First)
                        For iRow = 0 To ArrDataRecord.Count - 1
                            ClsNewTag.Data_finTag.ID = ArrDataRecord(iRow)
                            ClsNewTag.Data_finTag.FlagN1 = cls_ReportKind23AC.Original
                            ClsNewTag.AddfinTag()
                        Next
                        ClsNewTag.Data_finTag.ID = cls_ColOrderByNumbers23AC.currency
                        ' The cp_Other_expenses amount adds insurance and training, and is kept
                        ' outside the total above. For example, 400 + 100 = 500.
                        ClsNewTag.Data_finTag.Amount = Val(changersrcd(cls_T0803ElementConstant23AC.ValCp_Insurance)) + Val(changersrcd(cls_T0803ElementConstant23AC.ValCp_Trainning))
                        ClsNewTag.Data_finTag.FYear = FYearCr
                        ClsNewTag.Data_finTag.ElementName = cls_T0803ElementConstant23AC.cp_Other_expenses
                        ClsNewTag.AddfinTag()

                        ArrDataRecord = GetTagDataRecordId(cls_T0803ElementConstant23AC.cp_Other_expenses, FYearPr, StrFPFRN)
                        For iRow = 0 To ArrDataRecord.Count - 1
                            ClsNewTag.Data_finTag.ID = ArrDataRecord(iRow)
                            ClsNewTag.Data_finTag.FlagN1 = cls_ReportKind23AC.Original
                            ClsNewTag.AddfinTag()
                        Next
                        ClsNewTag.Data_finTag.ID = cls_ColOrderByNumbers23AC.currency
                        ' The prior-year other expenses use ValPr_Insurance and ValPr_Trainning.
                        ClsNewTag.Data_finTag.Amount = Val(changersrcd(cls_T0803ElementConstant23AC.ValPr_Insurance)) + Val(changersrcd(cls_T0803ElementConstant23AC.ValPr_Trainning))
                        ClsNewTag.Data_finTag.FYear = FYearPr
                        ClsNewTag.Data_finTag.ElementName = cls_T0803ElementConstant23AC.cp_Other_expenses
                        ClsNewTag.Data_finTag.FlagN2 = StrFPFRN
                        ClsNewTag.AddfinTag()
                        'End Note 2.1
                    Else
                        'Employee benefits expense [Member]
                        '------------------------------------
                        ArrDataRecord = GetTagDataRecordId(cls_T0803ElementConstant23AC.cp_Wage_social_other, FYearCr, cls_ColOrderByNumbers23AC.Col_First)
                        ' This is the Summary form with FYearCr below 2004. It builds only
                        ' cp_Wage_social_other and cp_Selling_general, from different lines than
                        ' the 2004-and-later branch, and it has no total element.
                        For iRow = 0 To ArrDataRecord.Count - 1
                            ClsNewTag.Data_finTag.ID = ArrDataRecord(iRow)
                            ClsNewTag.Data_finTag.FlagN1 = cls_ReportKind23AC.Original
                            ClsNewTag.AddfinTag()
                        Next
                        ClsNewTag.Data_finTag.ID = cls_ColOrderByNumbers23AC.currency
                        ' Here the employee amount adds wage, social and other benefits. For
                        ' example, 60000 + 7000 + 3000 = 70000.
                        ClsNewTag.Data_finTag.Amount = Val(changersrcd(cls_T0803ElementConstant23AC.ValCp_Wage)) + Val(changersrcd(cls_T0803ElementConstant23AC.ValCp_Social)) + Val(changersrcd(cls_T0803ElementConstant23AC.ValCp_Other_benefits))
                        ClsNewTag.Data_finTag.FYear = FYearCr
                        ClsNewTag.Data_finTag.ElementName = cls_T0803ElementConstant23AC.cp_Wage_social_other
                        ClsNewTag.AddfinTag()

                        ArrDataRecord = GetTagDataRecordId(cls_T0803ElementConstant23AC.cp_Wage_social_other, FYearPr, StrFPFRN)
                        For iRow = 0 To ArrDataRecord.Count - 1
                            ClsNewTag.Data_finTag.ID = ArrDataRecord(iRow)
                            ClsNewTag.Data_finTag.FlagN1 = cls_ReportKind23AC.Original
                            ClsNewTag.AddfinTag()
                        Next
                        ClsNewTag.Data_finTag.ID = cls_ColOrderByNumbers23AC.currency
                        ' The prior-year sum uses the same three lines with the ValPr_ prefix.
                        ClsNewTag.Data_finTag.Amount = Val(changersrcd(cls_T0803ElementConstant23AC.ValPr_Wage)) + Val(changersrcd(cls_T0803ElementConstant23AC.ValPr_Social)) + Val(changersrcd(cls_T0803ElementConstant23AC.ValPr_Other_benefits))
                        ClsNewTag.Data_finTag.FYear = FYearPr
                        ClsNewTag.Data_finTag.ElementName = cls_T0803ElementConstant23AC.cp_Wage_social_other
                        ClsNewTag.Data_finTag.FlagN2 = StrFPFRN
                        ClsNewTag.AddfinTag()

                        ArrDataRecord = GetTagDataRecordId(cls_T0803ElementConstant23AC.cp_Selling_general, FYearCr, cls_ColOrderByNumbers23AC.Col_First)
                        For iRow = 0 To ArrDataRecord.Count - 1
                            ClsNewTag.Data_finTag.ID = ArrDataRecord(iRow)
                            ClsNewTag.Data_finTag.FlagN1 = cls_ReportKind23AC.Original
                            ClsNewTag.AddfinTag()
                        Next
                        ClsNewTag.Data_finTag.ID = cls_ColOrderByNumbers23AC.currency
                        ' In this branch cp_Selling_general adds depreciation, rent and other
                        ' general lines. For example, 5000 + 12000 + 3000 = 20000.
                        ClsNewTag.Data_finTag.Amount = Val(changersrcd(cls_T0803ElementConstant23AC.ValCp_Depreciation)) + Val(changersrcd(cls_T0803ElementConstant23AC.ValCp_Rent)) + Val(changersrcd(cls_T0803ElementConstant23AC.ValCp_Other_general))
                        ClsNewTag.Data_finTag.FYear = FYearCr
                        ClsNewTag.Data_finTag.ElementName = cls_T0803ElementConstant23AC.cp_Selling_general
                        ClsNewTag.AddfinTag()

                        ArrDataRecord = GetTagDataRecordId(cls_T0803ElementConstant23AC.cp_Selling_general, FYearPr, StrFPFRN)
                        For iRow = 0 To ArrDataRecord.Count - 1
                            ClsNewTag.Data_finTag.ID = ArrDataRecord(iRow)
                            ClsNewTag.Data_finTag.FlagN1 = cls_ReportKind23AC.Original
                            ClsNewTag.AddfinTag()
                        Next
                        ClsNewTag.Data_finTag.ID = cls_ColOrderByNumbers23AC.currency
                        ' The prior-year sum uses ValPr_Depreciation, ValPr_Rent and
                        ' ValPr_Other_general.
                        ClsNewTag.Data_finTag.Amount = Val(changersrcd(cls_T0803ElementConstant23AC.ValPr_Depreciation)) + Val(changersrcd(cls_T0803ElementConstant23AC.ValPr_Rent)) + Val(changersrcd(cls_T0803ElementConstant23AC.ValPr_Other_general))
                        ClsNewTag.Data_finTag.FYear = FYearPr
                        ClsNewTag.Data_finTag.ElementName = cls_T0803ElementConstant23AC.cp_Selling_general
                        ClsNewTag.Data_finTag.FlagN2 = StrFPFRN
                        ClsNewTag.AddfinTag()
                        'End Note 2.1
                    End If
                End If
                ' A fresh object from getNewObject is passed to Insert. Its DatabaseError is what
                ' the failure message shows afterwards.
                DtAddinTag = BrasatiaException.BrasatiaException.getNewObject()
                ' Insert receives every queued record together with TransactionScopePb and returns
                ' a Boolean. That Boolean alone decides which message box appears. It is reached
                ' even when the FormKind branches added nothing, in which case only the copied
                ' cp_cp rows are saved.
                If ClsNewTag.Insert(DtAddinTag, TransactionScopePb) Then
                    ' On success, the text shown is Arabi_Import23AC.VISIBLE_TRUE, with
                    ' VServerName as the caption and an information icon. MessageBox.Show is
                    ' modal, so the method returns only after the user closes the box.
                    MessageBox.Show(Arabi_Import23AC.VISIBLE_TRUE, VServerName, MessageBoxButtons.OK, MessageBoxIcon.Information)
                Else
                    ' On failure, the DatabaseError of DtAddinTag is shown with an error icon and
                    ' the same VServerName caption. No retry is made, and the queued records stay
                    ' on the ClsNewTag object.
                    MessageBox.Show(DtAddinTag.DatabaseError, VServerName, MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
            End If
        End If
    End Sub

End Class
