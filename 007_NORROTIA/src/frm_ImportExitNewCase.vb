''' <summary>
''' Imports the sections a user ticks from a case's XML into the company and year passed in. The
''' caller must call SendOption before the form is shown, because Load reads the form type, year and
''' XML that it stores. Load then fills the section grid and loads the mapping datasets. The Import
''' button trims the XML and runs call_save. For each ticked row, call_save clears that section's
''' stored data and refills it from the XML. Each refill queues entries on a business-layer object
''' with Add calls and writes them with one Insert.
''' </summary>
Public Class frm_ImportExitNewCase
	Dim dtProductSearch As DataSet
	''' <summary>
	''' Holds the five section names in grid order. call_fillarray appends to it, and Load runs that
	''' once, so each name appears once in the list and in the grid.
	''' </summary>
	Dim ArrLst As New ArrayList
	Dim FinanParaBLL As W23ACBLL.FinancialParameter_BLL
	Dim GenInfoBll As W23ACBLL.GeneralInfo_BLL
	Dim GenXmlA23Bll As W23ACBLL.GenXML23ACA_BLL
	Dim dsA1eXIS As DataSet
	''' <summary>
	''' Holds table tbl_cf_2, the map from source XML element (ElementName) to stored element
	''' (ToElementName). call_FinancialParameter, call_Foreign and call_GeneralInfo read it, and all
	''' three write nothing when this dataset or the table is Nothing.
	''' </summary>
	Dim dsAOR9exist As DataSet
	Dim xmLres As String
	Dim ds3A As DataSet
	''' <summary>
	''' Presentation rows whose tbl_GeneralInformation table drives getData_x_cfs. If this dataset
	''' or that table is missing, the cash-flow import queues nothing and does not reach its Insert.
	''' </summary>
	Dim ds3aPres As DataSet
	Dim webx As BrasatiaException.BrasatiaException
	''' <summary>
	''' The source XML. SendOption sets it to the caller's document. btn_Save_Click then replaces
	''' the field with a new document holding only the ExitCaseData element, so every GetdataXMl
	''' lookup made while saving searches that element alone.
	''' </summary>
	Dim ddoc As New Xml.XmlDocument
	Dim _compId As Integer
	Dim _fyear As Integer
	Dim dsGenInfodatafill As DataSet
	Dim dsGenXmldatafill As DataSet
	Dim dsGeneralInfodatafill As DataSet
	''' <summary>
	''' Previous-year values. getData_x_cfs writes every PY amount under _Pfyear, searches existing
	''' tags under _Pfyear, and copies _PInd into FlagN2 of each new previous-year entry.
	''' </summary>
	Dim _Pfyear As Integer
	Dim _PInd As Integer
	Dim strGisflg As Integer
	''' <summary>
	''' Public so the caller can read it after the form closes. call_save sets it after walking the
	''' rows, whether or not any row was ticked.
	''' </summary>
	Public Msg1 As String = ""
	''' <summary>
	''' Table tbl_transactionTag of existing tag records loaded for _fyear and _compId, which
	''' GetTagDataRecordId searches by tag name and year. dbconnect1 loads it in SendOption and
	''' again before each cash-flow import.
	''' </summary>
	Dim dtFinanceTag As DataSet
	Public Sub New()
		InitializeComponent()
	End Sub
	''' <summary>
	''' Stores the form type in xmLres, the company, the current and previous years, the indicator
	''' and the source XML, then loads the tag records. It must run before Load, since
	''' call_fillarray and dbconnect use _fyear and xmLres. Only the reference to the caller's
	''' XmlDocument is stored. btn_Save_Click later points the field at a new document, so the
	''' caller's document itself is not replaced.
	''' </summary>
	Public Sub SendOption(ByVal formtype As String, ByVal compId As Integer, ByVal _fyear As Integer, ByVal _Pfyear As Integer, ByVal _PInd As Integer, ByVal xmldoc1 As Xml.XmlDocument)
		xmLres = formtype
		_compId = compId
		Me._fyear = _fyear
		Me._Pfyear = _Pfyear
		Me._PInd = _PInd
		ddoc = xmldoc1
		Call dbconnect1()
	End Sub
	Private Sub Me_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
		' The header labels come from the shared oBrasatiaK4ESRZ settings, not from SendOption's
		' arguments. With intYear 2015, the year label reads "2015 - 2016".
		lbl_cin.Text = oBrasatiaK4ESRZ.strClientName
		lbl_fyear.Text = CStr(oBrasatiaK4ESRZ.intYear) & " - " & CStr(oBrasatiaK4ESRZ.intYear + 1)
		' call_fillarray needs only the fields set by SendOption. dbconnect then loads the
		' datasets that the import methods read at save time.
		call_fillarray()
		dbconnect()
	End Sub
	''' <summary>
	''' Loads three datasets that later steps depend on: the element map into dsAOR9exist, the form
	''' data into ds3A, and the presentation rows into ds3aPres. It then sets strGisflg and loads
	''' the company and designation lists.
	''' </summary>
	Private Sub dbconnect()
		'getting the a1b form details for the selected cin number            

		Dim obj As New W23ACBLL.CompanyMaster
		' Only the returned dataset is kept, which is why the business object is dropped straight
		' away. Its tbl_cf_2 table is the element map for three of the import sections.
		dsAOR9exist = obj.GetData_GenerateXml_FormAOCNew(_fyear)

		obj = Nothing
		'getting the AOB9 and AOR9 data
		Dim objgen23A As New W23ACBLL.XMLdata_BLL
		' Within this class, ds3A is read only by call_grid, which looks at the PNO of its first
		' tbl_x_cfs row.
		ds3A = objgen23A.GetData_FormAOC4_Gen(_fyear, oBrasatiaK4ESRZ.intProductId)

		objgen23A = Nothing
		'getting the presentation table data from database
		Dim objPresentationBLL As New W23ACBLL.Presentation_BLL
		' getData_x_cfs later selects the NameofExitCase rows from this dataset's
		' tbl_GeneralInformation table. The first argument is passed as given.
		ds3aPres = objPresentationBLL.GetdataPresentationAOC4(2, oBrasatiaK4ESRZ.intProductId)
		objPresentationBLL = Nothing
		' call_grid has to come after the ds3A load above, because it reads that dataset.
		call_grid()
		getdata_usingxmlClass()
	End Sub
	''' <summary>
	''' Refreshes dtFinanceTag from FinancialTag_BLL for the current year and company. call_save
	''' runs it again before the cash-flow import, so the record IDs found by GetTagDataRecordId
	''' match the database at import time rather than when the form opened.
	''' </summary>
	Private Sub dbconnect1()
		'getting the Execution details from database
		Dim obj As New W23ACBLL.FinancialTag_BLL
		dtFinanceTag = obj.GetData(_fyear, _compId)
		obj = Nothing
	End Sub
	''' <summary>
	''' Sets strGisflg from the PNO of the first tbl_x_cfs row by comparing it with the getXBCode
	''' result for several form keys. CheckNull turns a null PNO into "0". When no key matches, or
	''' the dataset, table or rows are missing, strGisflg keeps its previous value, which is 0 on
	''' first load.
	''' </summary>
	Private Sub call_grid()
		If Not ds3A Is Nothing Then
			If Not ds3A.Tables("tbl_x_cfs") Is Nothing Then
				If ds3A.Tables("tbl_x_cfs").Rows.Count > 0 Then
					' The branches are tested in order and the first match wins, so Form14A and
					' Form14 both give 9. VB's Or evaluates both comparisons.
					If xbrlsharedClass.clsXBRL.CheckNull(ds3A.Tables("tbl_x_cfs").Rows(0)("PNO"), "0") = xbrlsharedClass.clsXBRL.getXBCode("Form14A") Or xbrlsharedClass.clsXBRL.CheckNull(ds3A.Tables("tbl_x_cfs").Rows(0)("PNO"), "0") = xbrlsharedClass.clsXBRL.getXBCode("Form14") Then
						strGisflg = 9
					ElseIf xbrlsharedClass.clsXBRL.CheckNull(ds3A.Tables("tbl_x_cfs").Rows(0)("PNO"), "0") = xbrlsharedClass.clsXBRL.getXBCode("Form17") Then
						strGisflg = 24
					ElseIf xbrlsharedClass.clsXBRL.CheckNull(ds3A.Tables("tbl_x_cfs").Rows(0)("PNO"), "0") = xbrlsharedClass.clsXBRL.getXBCode("Form23") Then
						strGisflg = 14
					ElseIf xbrlsharedClass.clsXBRL.CheckNull(ds3A.Tables("tbl_x_cfs").Rows(0)("PNO"), "0") = xbrlsharedClass.clsXBRL.getXBCode("Form42") Then
						strGisflg = 12
					ElseIf xbrlsharedClass.clsXBRL.CheckNull(ds3A.Tables("tbl_x_cfs").Rows(0)("PNO"), "0") = xbrlsharedClass.clsXBRL.getXBCode("Form52") Then
						strGisflg = 23
					ElseIf xbrlsharedClass.clsXBRL.CheckNull(ds3A.Tables("tbl_x_cfs").Rows(0)("PNO"), "0") = xbrlsharedClass.clsXBRL.getXBCode("Form66") Then
						strGisflg = 22
					End If
				End If
			End If
		End If
	End Sub

	''' <summary>
	''' Replaces dsA1eXIS with the company details and dtProductSearch with the designation list.
	''' Each call creates its own business object and drops it afterwards.
	''' </summary>
	Private Sub getdata_usingxmlClass()
		Call CINdatafill()
		Call DesignationdataFill()
	End Sub
	Private Sub CINdatafill()
		Dim companymast As New W23ACBLL.CompanyMaster
		dsA1eXIS = companymast.GetDataCompanyDetails
		companymast = Nothing
	End Sub
	Private Sub DesignationdataFill()
		Dim obj As New W23ACBLL.DesignationMaster
		dtProductSearch = obj.GetDesigList()
		obj = Nothing
	End Sub

	''' <summary>
	''' Builds one grid row per importable section. Cell 0 is the check box and cell 1 holds the
	''' section name, which call_save later matches exactly. A row is tinted pink when the target
	''' section has no stored rows for _fyear.
	''' </summary>
	Private Sub call_fillarray()
		ArrLst.Add("tbl_x_cfs")
		Dim ii2 As Integer
		ArrLst.Add("tbl_LoanrecacpadvBO")
		ArrLst.Add("tbl_Foregnchaearndetail")
		ArrLst.Add("tbl_x_o_v_c")
		ArrLst.Add("tbl_GeneralInformation")
		' Row index ii2 matches the list index because the grid starts empty and
		' AllowUserToAddRows is off. No placeholder new row sits at index 0.
		For ii2 = 0 To ArrLst.Count - 1
			gdv_Import.Rows.Add()
			gdv_Import.Rows(ii2).Cells(1).Value = TryCast(ArrLst.Item(ii2), String)
			' All four business-layer queries run on every pass, whatever section the row holds,
			' so five rows make twenty queries. Only the block whose name matches cell 1 colours
			' the row. tbl_x_cfs matches no block and keeps the default style.
			FinanParaBLL = New W23ACBLL.FinancialParameter_BLL
			dsGenInfodatafill = FinanParaBLL.GetData(xmLres, _fyear, oBrasatiaK4ESRZ.intProductId)
			If gdv_Import.Rows(ii2).Cells(1).Value = "tbl_LoanrecacpadvBO" Then
				If Not dsGenInfodatafill Is Nothing Then
					If Not dsGenInfodatafill.Tables("tbl_LoanrecacpadvBO") Is Nothing Then
						' Pink marks a section with zero stored rows. For this section, a table
						' that has rows sets White explicitly. A missing dataset or table leaves
						' the colour unchanged.
						If dsGenInfodatafill.Tables("tbl_LoanrecacpadvBO").Rows.Count = 0 Then
							If gdv_Import.Rows(ii2).Cells(1).Value = "tbl_LoanrecacpadvBO" Then
								gdv_Import.Rows(ii2).DefaultCellStyle.BackColor = System.Drawing.Color.Pink
							End If
						Else
							gdv_Import.Rows(ii2).DefaultCellStyle.BackColor = Color.White
						End If
					End If
				End If
			End If
			Dim objForeign As New W23ACBLL.Forgnexchanearnexpdetail_BLL
			dsGenInfodatafill = objForeign.GetData(_fyear, xmLres, oBrasatiaK4ESRZ.intProductId)
			If gdv_Import.Rows(ii2).Cells(1).Value = "tbl_Foregnchaearndetail" Then
				If Not dsGenInfodatafill Is Nothing Then
					If Not dsGenInfodatafill.Tables("tbl_Foregnchaearndetail") Is Nothing Then
						' For the remaining three sections, the colour changes only when the table
						' exists and is empty. A table with rows keeps the grid's default row
						' style.
						If dsGenInfodatafill.Tables("tbl_Foregnchaearndetail").Rows.Count = 0 Then
							If gdv_Import.Rows(ii2).Cells(1).Value = "tbl_Foregnchaearndetail" Then
								gdv_Import.Rows(ii2).DefaultCellStyle.BackColor = System.Drawing.Color.Pink
							Else
								gdv_Import.Rows(ii2).DefaultCellStyle.BackColor = Color.White
							End If
						End If
					End If
				End If
			End If
			GenXmlA23Bll = New W23ACBLL.GenXML23ACA_BLL
			dsGenXmldatafill = GenXmlA23Bll.GetData(_fyear, oBrasatiaK4ESRZ.intProductId)
			If gdv_Import.Rows(ii2).Cells(1).Value = "tbl_x_o_v_c" Then
				If Not dsGenXmldatafill Is Nothing Then
					If Not dsGenXmldatafill.Tables("tbl_x_o_v_c") Is Nothing Then
						If dsGenXmldatafill.Tables("tbl_x_o_v_c").Rows.Count = 0 Then
							If gdv_Import.Rows(ii2).Cells(1).Value = "tbl_x_o_v_c" Then
								gdv_Import.Rows(ii2).DefaultCellStyle.BackColor = System.Drawing.Color.Pink
							Else
								gdv_Import.Rows(ii2).DefaultCellStyle.BackColor = Color.White
							End If
						End If
					End If
				End If
			End If
			GenInfoBll = New W23ACBLL.GeneralInfo_BLL
			dsGeneralInfodatafill = GenInfoBll.GetData(_fyear, oBrasatiaK4ESRZ.intProductId, xmLres)
			If gdv_Import.Rows(ii2).Cells(1).Value = "tbl_GeneralInformation" Then
				If Not dsGeneralInfodatafill Is Nothing Then
					If Not dsGeneralInfodatafill.Tables("tbl_GeneralInformation") Is Nothing Then
						If dsGeneralInfodatafill.Tables("tbl_GeneralInformation").Rows.Count = 0 Then
							If gdv_Import.Rows(ii2).Cells(1).Value = "tbl_GeneralInformation" Then
								gdv_Import.Rows(ii2).DefaultCellStyle.BackColor = System.Drawing.Color.Pink
							Else
								gdv_Import.Rows(ii2).DefaultCellStyle.BackColor = Color.White
							End If

						End If
					End If
				End If
			End If
		Next
	End Sub
	''' <summary>
	''' Walks every grid row in grid order, so the cash-flow tags are imported first and general
	''' information last. An untouched check-box cell holds Nothing, which compares unequal to True,
	''' so that row counts as unticked. Each section name leads to exactly one import path.
	''' </summary>
	Private Sub call_save()
		For Each r As DataGridViewRow In gdv_Import.Rows
			If r.Cells(0).Value = True And r.Cells(1).Value = "tbl_x_cfs" Then
				' The tag records are reloaded so that the IDs marked in getData_x_cfs reflect the
				' database now, including any changes made since SendOption ran.
				dbconnect1()
				getData_x_cfs("tbl_x_cfs")
			ElseIf r.Cells(0).Value = True And r.Cells(1).Value = "tbl_LoanrecacpadvBO" Then
				' Each Deletedtaa method first removes that section's rows for the current year,
				' then refills them from the XML through its call_ method.
				Deletedtaa()
			ElseIf r.Cells(0).Value = True And r.Cells(1).Value = "tbl_Foregnchaearndetail" Then
				Deletedtaa23()
			ElseIf r.Cells(0).Value = True And r.Cells(1).Value = "tbl_x_o_v_c" Then
				Deletedtaa32()
			ElseIf r.Cells(0).Value = True And r.Cells(1).Value = "tbl_GeneralInformation" Then
				Deletedtaa38()
			End If
		Next
		Msg1 = "Completed successfully......"
	End Sub


	'' The following code block is used to loop the tags.
	Public Function GetTagDataRecordId(ByVal elementname As String, ByVal YYear As Integer, ByVal prvYearIndicator As Integer) As ArrayList
		Dim ArrRecord As New ArrayList()
		If Not dtFinanceTag Is Nothing Then
			If Not dtFinanceTag.Tables("tbl_transactionTag") Is Nothing Then
				' Returns the ID of every tbl_transactionTag row whose tagName equals the escaped,
				' trimmed element name and whose FYear equals YYear. For example, name "X" with
				' YYear 2016 builds the filter tagName='X' AND FYear =2016. The list is empty when
				' the dataset or table is Nothing or no row matches, and callers then just loop
				' zero times.
				Dim dataRows As DataRow() = dtFinanceTag.Tables("tbl_transactionTag").Select("tagName='" & xbrlsharedClass.clsXBRL.EscapeString(elementname).Trim() & "' AND FYear =" & CStr(YYear))
				For Each dr1 As DataRow In dataRows
					ArrRecord.Add(dr1("ID"))
				Next
			End If
		End If
		Return ArrRecord
	End Function

	''' <summary>
	''' Rebuilds the cash-flow tag amounts for the current and previous year. For each tag it queues
	''' every existing record ID from GetTagDataRecordId with FlagN1 1 for the current year or 2 for
	''' the previous year. It then queues a new entry with ID 0, the amount read from the XML, the
	''' year and the tag name; previous-year entries also carry FlagN2 = _PInd. Nothing reaches the
	''' database until the single Insert at the end.
	''' </summary>
	Private Sub getData_x_cfs(ByVal formElementID As String)
		Dim objFinanceTag As New W23ACBLL.FinancialTag_BLL
		If Not ds3aPres Is Nothing Then
			If Not ds3aPres.Tables("tbl_GeneralInformation") Is Nothing Then
				Dim _Arraylst As ArrayList
				' Rows come in ascending Data order. Each row's ID is the tag name, its Data
				' column names the XML element for the current-year amount, and PrevData names the
				' element for the previous-year amount.
				Dim rowsData As DataRow() = ds3aPres.Tables("tbl_GeneralInformation").Select("ElementName = 'NameofExitCase'", "Data ASC")
				For Each dr As DataRow In rowsData
					_Arraylst = Me.GetTagDataRecordId(CStr(xbrlsharedClass.clsXBRL.CheckNull(dr("ID"), "0")), _fyear, 0)
					For m As Integer = 0 To _Arraylst.Count - 1
						objFinanceTag.Data_finTag.ID = _Arraylst(m)
						objFinanceTag.Data_finTag.FlagN1 = 1
						objFinanceTag.AddfinTag()
					Next
					objFinanceTag.Data_finTag.ID = 0
					' Val reads the leading number of the text and gives 0 for an empty string. A
					' missing XML element therefore stores 0 rather than failing, and "1500.75"
					' stores 1500.75.
					objFinanceTag.Data_finTag.Amount = Val(Me.GetdataXMl(xbrlsharedClass.clsXBRL.GetString(dr("Data"))))
					objFinanceTag.Data_finTag.FYear = _fyear
					objFinanceTag.Data_finTag.ElementName = CStr(xbrlsharedClass.clsXBRL.CheckNull(dr("ID"), "0"))
					objFinanceTag.AddfinTag()

					' The previous-year lookup uses _Pfyear, so it only finds tag rows for that
					' year that were in the loaded dtFinanceTag.
					_Arraylst = Me.GetTagDataRecordId(CStr(xbrlsharedClass.clsXBRL.CheckNull(dr("ID"), "0")), _Pfyear, _PInd)
					For m As Integer = 0 To _Arraylst.Count - 1
						objFinanceTag.Data_finTag.ID = _Arraylst(m)
						objFinanceTag.Data_finTag.FlagN1 = 2
						objFinanceTag.AddfinTag()
					Next
					objFinanceTag.Data_finTag.ID = 0
					objFinanceTag.Data_finTag.Amount = Val(Me.GetdataXMl(xbrlsharedClass.clsXBRL.GetString(dr("PrevData"))))
					objFinanceTag.Data_finTag.FYear = _Pfyear
					objFinanceTag.Data_finTag.ElementName = CStr(xbrlsharedClass.clsXBRL.CheckNull(dr("ID"), "0"))
					objFinanceTag.Data_finTag.FlagN2 = _PInd
					objFinanceTag.AddfinTag()
				Next
				' Years from 2010 on write the derived tags D1 to D18 below (there is no D6), each
				' from its own element set. Earlier years take the Else branch and write only D14
				' and D15, from different elements. For example, _fyear 2009 writes D14 as the sum
				' of five dividend and income elements.
				If _fyear >= 2010 Then
					''D1
					_Arraylst = Me.GetTagDataRecordId(xbrlsharedClass.clsXBRL.getXBCode("D1"), _fyear, 0)
					For m As Integer = 0 To _Arraylst.Count - 1
						objFinanceTag.Data_finTag.ID = _Arraylst(m)
						objFinanceTag.Data_finTag.FlagN1 = 1
						objFinanceTag.AddfinTag()
					Next
					objFinanceTag.Data_finTag.ID = 0
					' Each derived tag adds several XML elements through Val. With equity 100,
					' preference empty and debentures 50, D1 becomes 100 + 0 + 50 = 150.
					objFinanceTag.Data_finTag.Amount = Val(Me.GetdataXMl("ProceedsfromIssueOfEquityShareCapital")) + Val(Me.GetdataXMl("ProceedsfromIssueOfPreferenceShareCapital")) + Val(Me.GetdataXMl("ProceedsfromIssueOfDebenturesorNotesorforanyServices"))
					objFinanceTag.Data_finTag.FYear = _fyear
					objFinanceTag.Data_finTag.ElementName = xbrlsharedClass.clsXBRL.getXBCode("D1")
					objFinanceTag.AddfinTag()
					_Arraylst = Me.GetTagDataRecordId(xbrlsharedClass.clsXBRL.getXBCode("D1"), _Pfyear, _PInd)
					For m As Integer = 0 To _Arraylst.Count - 1
						objFinanceTag.Data_finTag.ID = _Arraylst(m)
						objFinanceTag.Data_finTag.FlagN1 = 2
						objFinanceTag.AddfinTag()
					Next
					objFinanceTag.Data_finTag.ID = 0
					' The previous-year amount uses the same element names with a PY suffix and is
					' stored under _Pfyear. The PY elements are separate from the current-year
					' ones, so one can be present without the other.
					objFinanceTag.Data_finTag.Amount = Val(Me.GetdataXMl("ProceedsfromIssueOfEquityShareCapitalPY")) + Val(Me.GetdataXMl("ProceedsfromIssueOfPreferenceShareCapitalPY")) + Val(Me.GetdataXMl("ProceedsfromIssueOfDebenturesorNotesorforanyServicesPY"))
					objFinanceTag.Data_finTag.FYear = _Pfyear
					objFinanceTag.Data_finTag.ElementName = xbrlsharedClass.clsXBRL.getXBCode("D1")
					objFinanceTag.Data_finTag.FlagN2 = _PInd
					objFinanceTag.AddfinTag()

					''D2
					_Arraylst = Me.GetTagDataRecordId(xbrlsharedClass.clsXBRL.getXBCode("D2"), _fyear, 0)
					For m As Integer = 0 To _Arraylst.Count - 1
						objFinanceTag.Data_finTag.ID = _Arraylst(m)
						objFinanceTag.Data_finTag.FlagN1 = 1
						objFinanceTag.AddfinTag()
					Next
					objFinanceTag.Data_finTag.ID = 0
					objFinanceTag.Data_finTag.Amount = Val(Me.GetdataXMl("RepurchaseOfShareCapital")) + Val(Me.GetdataXMl("RepaymentsOfLongtermBorrowings")) + Val(Me.GetdataXMl("RepaymentsofShorttermBorrowings")) + Val(Me.GetdataXMl("FinanceCostPaid"))
					objFinanceTag.Data_finTag.FYear = _fyear
					objFinanceTag.Data_finTag.ElementName = xbrlsharedClass.clsXBRL.getXBCode("D2")
					objFinanceTag.AddfinTag()
					_Arraylst = Me.GetTagDataRecordId(xbrlsharedClass.clsXBRL.getXBCode("D2"), _Pfyear, _PInd)
					For m As Integer = 0 To _Arraylst.Count - 1
						objFinanceTag.Data_finTag.ID = _Arraylst(m)
						objFinanceTag.Data_finTag.FlagN1 = 2
						objFinanceTag.AddfinTag()
					Next
					objFinanceTag.Data_finTag.ID = 0
					objFinanceTag.Data_finTag.Amount = Val(Me.GetdataXMl("RepurchaseOfShareCapitalPY")) + Val(Me.GetdataXMl("RepaymentsOfLongtermBorrowingsPY")) + Val(Me.GetdataXMl("RepaymentsofShorttermBorrowingsPY")) + Val(Me.GetdataXMl("FinanceCostPaidPY"))
					objFinanceTag.Data_finTag.FYear = _Pfyear
					objFinanceTag.Data_finTag.ElementName = xbrlsharedClass.clsXBRL.getXBCode("D2")
					objFinanceTag.Data_finTag.FlagN2 = _PInd
					objFinanceTag.AddfinTag()

					''D3
					_Arraylst = Me.GetTagDataRecordId(xbrlsharedClass.clsXBRL.getXBCode("D3"), _fyear, 0)
					For m As Integer = 0 To _Arraylst.Count - 1
						objFinanceTag.Data_finTag.ID = _Arraylst(m)
						objFinanceTag.Data_finTag.FlagN1 = 1
						objFinanceTag.AddfinTag()
					Next
					objFinanceTag.Data_finTag.ID = 0
					objFinanceTag.Data_finTag.Amount = Val(Me.GetdataXMl("RepayOfOffBsLoanFromDirMembPartMisc")) + Val(Me.GetdataXMl("RepayOfOffBsLoanFromRelativesPartMisc")) + Val(Me.GetdataXMl("RepayOfOffBsLoanFromCoLtdLiabCmpAssoc")) + Val(Me.GetdataXMl("RepayOfOffBsLoanFromOtheMiscParties"))
					objFinanceTag.Data_finTag.FYear = _fyear
					objFinanceTag.Data_finTag.ElementName = xbrlsharedClass.clsXBRL.getXBCode("D3")
					objFinanceTag.AddfinTag()
					_Arraylst = Me.GetTagDataRecordId(xbrlsharedClass.clsXBRL.getXBCode("D3"), _Pfyear, _PInd)
					For m As Integer = 0 To _Arraylst.Count - 1
						objFinanceTag.Data_finTag.ID = _Arraylst(m)
						objFinanceTag.Data_finTag.FlagN1 = 2
						objFinanceTag.AddfinTag()
					Next
					objFinanceTag.Data_finTag.ID = 0
					objFinanceTag.Data_finTag.Amount = Val(Me.GetdataXMl("RepayOfOffBsLoanFromDirMembPartMiscPY")) + Val(Me.GetdataXMl("RepayOfOffBsLoanFromRelativesPartMiscPY")) + Val(Me.GetdataXMl("RepayOfOffBsLoanFromCoLtdLiabCmpAssocPY")) + Val(Me.GetdataXMl("RepayOfOffBsLoanFromOtheMiscPartiesPY"))
					objFinanceTag.Data_finTag.FYear = _Pfyear
					objFinanceTag.Data_finTag.ElementName = xbrlsharedClass.clsXBRL.getXBCode("D3")
					objFinanceTag.Data_finTag.FlagN2 = _PInd
					objFinanceTag.AddfinTag()

					''D4
					_Arraylst = Me.GetTagDataRecordId(xbrlsharedClass.clsXBRL.getXBCode("D4"), _fyear, 0)
					For m As Integer = 0 To _Arraylst.Count - 1
						objFinanceTag.Data_finTag.ID = _Arraylst(m)
						objFinanceTag.Data_finTag.FlagN1 = 1
						objFinanceTag.AddfinTag()
					Next
					objFinanceTag.Data_finTag.ID = 0
					objFinanceTag.Data_finTag.Amount = Val(Me.GetdataXMl("LoanToSubsidInasscJointVentsMisc")) + Val(Me.GetdataXMl("MiscLoanToSubsidInasscJointVents")) + Val(Me.GetdataXMl("LoanToEmployeesMisc")) + Val(Me.GetdataXMl("MiscLoanToEmployees"))
					objFinanceTag.Data_finTag.FYear = _fyear
					objFinanceTag.Data_finTag.ElementName = xbrlsharedClass.clsXBRL.getXBCode("D4")
					objFinanceTag.AddfinTag()
					_Arraylst = Me.GetTagDataRecordId(xbrlsharedClass.clsXBRL.getXBCode("D4"), _Pfyear, _PInd)
					For m As Integer = 0 To _Arraylst.Count - 1
						objFinanceTag.Data_finTag.ID = _Arraylst(m)
						objFinanceTag.Data_finTag.FlagN1 = 2
						objFinanceTag.AddfinTag()
					Next
					objFinanceTag.Data_finTag.ID = 0
					objFinanceTag.Data_finTag.Amount = Val(Me.GetdataXMl("LoanToSubsidInasscJointVentsMiscPY")) + Val(Me.GetdataXMl("MiscLoanToSubsidInasscJointVentsPY")) + Val(Me.GetdataXMl("LoanToEmployeesMiscPY")) + Val(Me.GetdataXMl("MiscLoanToEmployeesPY"))
					objFinanceTag.Data_finTag.FYear = _Pfyear
					objFinanceTag.Data_finTag.ElementName = xbrlsharedClass.clsXBRL.getXBCode("D4")
					objFinanceTag.Data_finTag.FlagN2 = _PInd
					objFinanceTag.AddfinTag()

					''D5
					_Arraylst = Me.GetTagDataRecordId(xbrlsharedClass.clsXBRL.getXBCode("D5"), _fyear, 0)
					For m As Integer = 0 To _Arraylst.Count - 1
						objFinanceTag.Data_finTag.ID = _Arraylst(m)
						objFinanceTag.Data_finTag.FlagN1 = 1
						objFinanceTag.AddfinTag()
					Next
					objFinanceTag.Data_finTag.ID = 0
					objFinanceTag.Data_finTag.Amount = Val(Me.GetdataXMl("LoanToDirectorsMisc")) + Val(Me.GetdataXMl("MiscLoanToDirectors")) + Val(Me.GetdataXMl("LoanToOtherPartiesMisc")) + Val(Me.GetdataXMl("MiscLoanToOtherParties"))
					objFinanceTag.Data_finTag.FYear = _fyear
					objFinanceTag.Data_finTag.ElementName = xbrlsharedClass.clsXBRL.getXBCode("D5")
					objFinanceTag.AddfinTag()
					_Arraylst = Me.GetTagDataRecordId(xbrlsharedClass.clsXBRL.getXBCode("D5"), _Pfyear, _PInd)
					For m As Integer = 0 To _Arraylst.Count - 1
						objFinanceTag.Data_finTag.ID = _Arraylst(m)
						objFinanceTag.Data_finTag.FlagN1 = 2
						objFinanceTag.AddfinTag()
					Next
					objFinanceTag.Data_finTag.ID = 0
					objFinanceTag.Data_finTag.Amount = Val(Me.GetdataXMl("LoanToDirectorsMiscPY")) + Val(Me.GetdataXMl("MiscLoanToDirectorsPY")) + Val(Me.GetdataXMl("LoanToOtherPartiesMiscPY")) + Val(Me.GetdataXMl("MiscLoanToOtherPartiesPY"))
					objFinanceTag.Data_finTag.FYear = _Pfyear
					objFinanceTag.Data_finTag.ElementName = xbrlsharedClass.clsXBRL.getXBCode("D5")
					objFinanceTag.Data_finTag.FlagN2 = _PInd
					objFinanceTag.AddfinTag()

					''D7
					_Arraylst = Me.GetTagDataRecordId(xbrlsharedClass.clsXBRL.getXBCode("D7"), _fyear, 0)
					For m As Integer = 0 To _Arraylst.Count - 1
						objFinanceTag.Data_finTag.ID = _Arraylst(m)
						objFinanceTag.Data_finTag.FlagN1 = 1
						objFinanceTag.AddfinTag()
					Next
					objFinanceTag.Data_finTag.ID = 0
					' D7 is the widest sum here, adding six disposal elements. Any of them that is
					' absent from the XML contributes 0.
					objFinanceTag.Data_finTag.Amount = Val(Me.GetdataXMl("DisposalOfListedInvOthInvestNatnFinalRegSysIndia")) + Val(Me.GetdataXMl("DisposalOfUnlistedInvOthInvestNtnFinalRegSysIndia")) + Val(Me.GetdataXMl("DisposalOfInvOthInvestNtnFinalRegSysOusdIndia")) + Val(Me.GetdataXMl("DisposalOfListedInvMisc")) + Val(Me.GetdataXMl("DisposalOfUnlistedInvMisc")) + Val(Me.GetdataXMl("DisposalOfInvOusdIndiaMisc"))
					objFinanceTag.Data_finTag.FYear = _fyear
					objFinanceTag.Data_finTag.ElementName = xbrlsharedClass.clsXBRL.getXBCode("D7")
					objFinanceTag.AddfinTag()
					_Arraylst = Me.GetTagDataRecordId(xbrlsharedClass.clsXBRL.getXBCode("D7"), _Pfyear, _PInd)
					For m As Integer = 0 To _Arraylst.Count - 1
						objFinanceTag.Data_finTag.ID = _Arraylst(m)
						objFinanceTag.Data_finTag.FlagN1 = 2
						objFinanceTag.AddfinTag()
					Next
					objFinanceTag.Data_finTag.ID = 0
					objFinanceTag.Data_finTag.Amount = Val(Me.GetdataXMl("DisposalOfListedInvOthInvestNatnFinalRegSysIndiaPY")) + Val(Me.GetdataXMl("DisposalOfUnlistedInvOthInvestNtnFinalRegSysIndiaPY")) + Val(Me.GetdataXMl("DisposalOfInvOthInvestNtnFinalRegSysOusdIndiaPY")) + Val(Me.GetdataXMl("DisposalOfListedInvMiscPY")) + Val(Me.GetdataXMl("DisposalOfUnlistedInvMiscPY")) + Val(Me.GetdataXMl("DisposalOfInvOusdIndiaMiscPY"))
					objFinanceTag.Data_finTag.FYear = _Pfyear
					objFinanceTag.Data_finTag.ElementName = xbrlsharedClass.clsXBRL.getXBCode("D7")
					objFinanceTag.Data_finTag.FlagN2 = _PInd
					objFinanceTag.AddfinTag()

					''D8
					_Arraylst = Me.GetTagDataRecordId(xbrlsharedClass.clsXBRL.getXBCode("D8"), _fyear, 0)
					For m As Integer = 0 To _Arraylst.Count - 1
						objFinanceTag.Data_finTag.ID = _Arraylst(m)
						objFinanceTag.Data_finTag.FlagN1 = 1
						objFinanceTag.AddfinTag()
					Next
					objFinanceTag.Data_finTag.ID = 0
					objFinanceTag.Data_finTag.Amount = Val(Me.GetdataXMl("RedemptionOfMutualFunds")) + Val(Me.GetdataXMl("RedemptionOfPRTFInvestments"))
					objFinanceTag.Data_finTag.FYear = _fyear
					objFinanceTag.Data_finTag.ElementName = xbrlsharedClass.clsXBRL.getXBCode("D8")
					objFinanceTag.AddfinTag()
					_Arraylst = Me.GetTagDataRecordId(xbrlsharedClass.clsXBRL.getXBCode("D8"), _Pfyear, _PInd)
					For m As Integer = 0 To _Arraylst.Count - 1
						objFinanceTag.Data_finTag.ID = _Arraylst(m)
						objFinanceTag.Data_finTag.FlagN1 = 2
						objFinanceTag.AddfinTag()
					Next
					objFinanceTag.Data_finTag.ID = 0
					objFinanceTag.Data_finTag.Amount = Val(Me.GetdataXMl("RedemptionOfMutualFundsPY")) + Val(Me.GetdataXMl("RedemptionOfPRTFInvestmentsPY"))
					objFinanceTag.Data_finTag.FYear = _Pfyear
					objFinanceTag.Data_finTag.ElementName = xbrlsharedClass.clsXBRL.getXBCode("D8")
					objFinanceTag.Data_finTag.FlagN2 = _PInd
					objFinanceTag.AddfinTag()

					''D9
					_Arraylst = Me.GetTagDataRecordId(xbrlsharedClass.clsXBRL.getXBCode("D9"), _fyear, 0)
					For m As Integer = 0 To _Arraylst.Count - 1
						objFinanceTag.Data_finTag.ID = _Arraylst(m)
						objFinanceTag.Data_finTag.FlagN1 = 1
						objFinanceTag.AddfinTag()
					Next
					objFinanceTag.Data_finTag.ID = 0
					objFinanceTag.Data_finTag.Amount = Val(Me.GetdataXMl("RepayOfOffBsLoanFromBanksMisc")) + Val(Me.GetdataXMl("MiscRepaymentToStatutoryCorporations"))
					objFinanceTag.Data_finTag.FYear = _fyear
					objFinanceTag.Data_finTag.ElementName = xbrlsharedClass.clsXBRL.getXBCode("D9")
					objFinanceTag.AddfinTag()
					_Arraylst = Me.GetTagDataRecordId(xbrlsharedClass.clsXBRL.getXBCode("D9"), _Pfyear, _PInd)
					For m As Integer = 0 To _Arraylst.Count - 1
						objFinanceTag.Data_finTag.ID = _Arraylst(m)
						objFinanceTag.Data_finTag.FlagN1 = 2
						objFinanceTag.AddfinTag()
					Next
					objFinanceTag.Data_finTag.ID = 0
					objFinanceTag.Data_finTag.Amount = Val(Me.GetdataXMl("RepayOfOffBsLoanFromBanksMiscPY")) + Val(Me.GetdataXMl("MiscRepaymentToStatutoryCorporationsPY"))
					objFinanceTag.Data_finTag.FYear = _Pfyear
					objFinanceTag.Data_finTag.ElementName = xbrlsharedClass.clsXBRL.getXBCode("D9")
					objFinanceTag.Data_finTag.FlagN2 = _PInd
					objFinanceTag.AddfinTag()

					''D10
					_Arraylst = Me.GetTagDataRecordId(xbrlsharedClass.clsXBRL.getXBCode("D10"), _fyear, 0)
					For m As Integer = 0 To _Arraylst.Count - 1
						objFinanceTag.Data_finTag.ID = _Arraylst(m)
						objFinanceTag.Data_finTag.FlagN1 = 1
						objFinanceTag.AddfinTag()
					Next
					objFinanceTag.Data_finTag.ID = 0
					objFinanceTag.Data_finTag.Amount = Val(Me.GetdataXMl("InterestOnLoanTransGrossRcptCorpClntDr")) + Val(Me.GetdataXMl("InterestOnDepositsWithBanksMisc")) + Val(Me.GetdataXMl("LoanInterestHRInvMiscCmLoan")) + Val(Me.GetdataXMl("IntHyeriaInR"))
					objFinanceTag.Data_finTag.FYear = _fyear
					objFinanceTag.Data_finTag.ElementName = xbrlsharedClass.clsXBRL.getXBCode("D10")
					objFinanceTag.AddfinTag()
					_Arraylst = Me.GetTagDataRecordId(xbrlsharedClass.clsXBRL.getXBCode("D10"), _Pfyear, _PInd)
					For m As Integer = 0 To _Arraylst.Count - 1
						objFinanceTag.Data_finTag.ID = _Arraylst(m)
						objFinanceTag.Data_finTag.FlagN1 = 2
						objFinanceTag.AddfinTag()
					Next
					objFinanceTag.Data_finTag.ID = 0
					objFinanceTag.Data_finTag.Amount = Val(Me.GetdataXMl("InterestOnLoanTransGrossRcptCorpClntDrPY")) + Val(Me.GetdataXMl("InterestOnDepositsWithBanksMiscPY")) + Val(Me.GetdataXMl("LoanInterestHRInvMiscCmLoanPY")) + Val(Me.GetdataXMl("IntHyeriaInRPY"))
					objFinanceTag.Data_finTag.FYear = _Pfyear
					objFinanceTag.Data_finTag.ElementName = xbrlsharedClass.clsXBRL.getXBCode("D10")
					objFinanceTag.Data_finTag.FlagN2 = _PInd
					objFinanceTag.AddfinTag()

					''D11
					_Arraylst = Me.GetTagDataRecordId(xbrlsharedClass.clsXBRL.getXBCode("D11"), _fyear, 0)
					For m As Integer = 0 To _Arraylst.Count - 1
						objFinanceTag.Data_finTag.ID = _Arraylst(m)
						objFinanceTag.Data_finTag.FlagN1 = 1
						objFinanceTag.AddfinTag()
					Next
					objFinanceTag.Data_finTag.ID = 0
					objFinanceTag.Data_finTag.Amount = Val(Me.GetdataXMl("DividendsMisc")) + Val(Me.GetdataXMl("DividInR"))
					objFinanceTag.Data_finTag.FYear = _fyear
					objFinanceTag.Data_finTag.ElementName = xbrlsharedClass.clsXBRL.getXBCode("D11")
					objFinanceTag.AddfinTag()
					_Arraylst = Me.GetTagDataRecordId(xbrlsharedClass.clsXBRL.getXBCode("D11"), _Pfyear, _PInd)
					For m As Integer = 0 To _Arraylst.Count - 1
						objFinanceTag.Data_finTag.ID = _Arraylst(m)
						objFinanceTag.Data_finTag.FlagN1 = 2
						objFinanceTag.AddfinTag()
					Next
					objFinanceTag.Data_finTag.ID = 0
					objFinanceTag.Data_finTag.Amount = Val(Me.GetdataXMl("DividendsMiscPY")) + Val(Me.GetdataXMl("DividInRPY"))
					objFinanceTag.Data_finTag.FYear = _Pfyear
					objFinanceTag.Data_finTag.ElementName = xbrlsharedClass.clsXBRL.getXBCode("D11")
					objFinanceTag.Data_finTag.FlagN2 = _PInd
					objFinanceTag.AddfinTag()

					''D12
					_Arraylst = Me.GetTagDataRecordId(xbrlsharedClass.clsXBRL.getXBCode("D12"), _fyear, 0)
					For m As Integer = 0 To _Arraylst.Count - 1
						objFinanceTag.Data_finTag.ID = _Arraylst(m)
						objFinanceTag.Data_finTag.FlagN1 = 1
						objFinanceTag.AddfinTag()
					Next
					objFinanceTag.Data_finTag.ID = 0
					' D12, D13, D18 and D22 each add an IndAS and a JGAAP element. When only one
					' of the two exists in the XML, the other reads as 0, so the tag takes the
					' value of the one present.
					objFinanceTag.Data_finTag.Amount = Val(Me.GetdataXMl("OprCFBefWorkingCapitalChgAsPerIndAS")) + Val(Me.GetdataXMl("OprCFBefWorkingCapitalChgAsPerJGAAP"))
					objFinanceTag.Data_finTag.FYear = _fyear
					objFinanceTag.Data_finTag.ElementName = xbrlsharedClass.clsXBRL.getXBCode("D12")
					objFinanceTag.AddfinTag()
					_Arraylst = Me.GetTagDataRecordId(xbrlsharedClass.clsXBRL.getXBCode("D12"), _Pfyear, _PInd)
					For m As Integer = 0 To _Arraylst.Count - 1
						objFinanceTag.Data_finTag.ID = _Arraylst(m)
						objFinanceTag.Data_finTag.FlagN1 = 2
						objFinanceTag.AddfinTag()
					Next
					objFinanceTag.Data_finTag.ID = 0
					objFinanceTag.Data_finTag.Amount = Val(Me.GetdataXMl("OprCFBefWorkingCapitalChgAsPerIndASPY")) + Val(Me.GetdataXMl("OprCFBefWorkingCapitalChgAsPerJGAAPPY"))
					objFinanceTag.Data_finTag.FYear = _Pfyear
					objFinanceTag.Data_finTag.ElementName = xbrlsharedClass.clsXBRL.getXBCode("D12")
					objFinanceTag.Data_finTag.FlagN2 = _PInd
					objFinanceTag.AddfinTag()

					''D13
					_Arraylst = Me.GetTagDataRecordId(xbrlsharedClass.clsXBRL.getXBCode("D13"), _fyear, 0)
					For m As Integer = 0 To _Arraylst.Count - 1
						objFinanceTag.Data_finTag.ID = _Arraylst(m)
						objFinanceTag.Data_finTag.FlagN1 = 1
						objFinanceTag.AddfinTag()
					Next
					objFinanceTag.Data_finTag.ID = 0
					objFinanceTag.Data_finTag.Amount = Val(Me.GetdataXMl("CshGenAfrWrkngCapChgProvIncmTaxAsPerIndAS")) + Val(Me.GetdataXMl("CshGenFrmOprBefExtraOrdItmsOffBs"))
					objFinanceTag.Data_finTag.FYear = _fyear
					objFinanceTag.Data_finTag.ElementName = xbrlsharedClass.clsXBRL.getXBCode("D13")
					objFinanceTag.AddfinTag()
					_Arraylst = Me.GetTagDataRecordId(xbrlsharedClass.clsXBRL.getXBCode("D13"), _Pfyear, _PInd)
					For m As Integer = 0 To _Arraylst.Count - 1
						objFinanceTag.Data_finTag.ID = _Arraylst(m)
						objFinanceTag.Data_finTag.FlagN1 = 2
						objFinanceTag.AddfinTag()
					Next
					objFinanceTag.Data_finTag.ID = 0
					objFinanceTag.Data_finTag.Amount = Val(Me.GetdataXMl("CshGenAfrWrkngCapChgProvIncmTaxAsPerIndASPY")) + Val(Me.GetdataXMl("CshGenFrmOprBefExtraOrdItmsOffBsPY"))
					objFinanceTag.Data_finTag.FYear = _Pfyear
					objFinanceTag.Data_finTag.ElementName = xbrlsharedClass.clsXBRL.getXBCode("D13")
					objFinanceTag.Data_finTag.FlagN2 = _PInd
					objFinanceTag.AddfinTag()

					''D14
					_Arraylst = Me.GetTagDataRecordId(xbrlsharedClass.clsXBRL.getXBCode("D14"), _fyear, 0)
					For m As Integer = 0 To _Arraylst.Count - 1
						objFinanceTag.Data_finTag.ID = _Arraylst(m)
						objFinanceTag.Data_finTag.FlagN1 = 1
						objFinanceTag.AddfinTag()
					Next
					objFinanceTag.Data_finTag.ID = 0
					objFinanceTag.Data_finTag.Amount = Val(Me.GetdataXMl("PurchaseOfFixedAssetsMisc")) + Val(Me.GetdataXMl("PurchaseOfMiscFixedAssets"))
					objFinanceTag.Data_finTag.FYear = _fyear
					objFinanceTag.Data_finTag.ElementName = xbrlsharedClass.clsXBRL.getXBCode("D14")
					objFinanceTag.AddfinTag()
					_Arraylst = Me.GetTagDataRecordId(xbrlsharedClass.clsXBRL.getXBCode("D14"), _Pfyear, _PInd)
					For m As Integer = 0 To _Arraylst.Count - 1
						objFinanceTag.Data_finTag.ID = _Arraylst(m)
						objFinanceTag.Data_finTag.FlagN1 = 2
						objFinanceTag.AddfinTag()
					Next
					objFinanceTag.Data_finTag.ID = 0
					objFinanceTag.Data_finTag.Amount = Val(Me.GetdataXMl("PurchaseOfFixedAssetsMiscPY")) + Val(Me.GetdataXMl("PurchaseOfMiscFixedAssetsPY"))
					objFinanceTag.Data_finTag.FYear = _Pfyear
					objFinanceTag.Data_finTag.ElementName = xbrlsharedClass.clsXBRL.getXBCode("D14")
					objFinanceTag.Data_finTag.FlagN2 = _PInd
					objFinanceTag.AddfinTag()

					''D15
					_Arraylst = Me.GetTagDataRecordId(xbrlsharedClass.clsXBRL.getXBCode("D15"), _fyear, 0)
					For m As Integer = 0 To _Arraylst.Count - 1
						objFinanceTag.Data_finTag.ID = _Arraylst(m)
						objFinanceTag.Data_finTag.FlagN1 = 1
						objFinanceTag.AddfinTag()
					Next
					objFinanceTag.Data_finTag.ID = 0
					objFinanceTag.Data_finTag.Amount = Val(Me.GetdataXMl("InvestmentsInSubsidiariesInAssocCoilltMrpise")) + Val(Me.GetdataXMl("InvOtherInvestMarplace"))
					objFinanceTag.Data_finTag.FYear = _fyear
					objFinanceTag.Data_finTag.ElementName = xbrlsharedClass.clsXBRL.getXBCode("D15")
					objFinanceTag.AddfinTag()
					_Arraylst = Me.GetTagDataRecordId(xbrlsharedClass.clsXBRL.getXBCode("D15"), _Pfyear, _PInd)
					For m As Integer = 0 To _Arraylst.Count - 1
						objFinanceTag.Data_finTag.ID = _Arraylst(m)
						objFinanceTag.Data_finTag.FlagN1 = 2
						objFinanceTag.AddfinTag()
					Next
					objFinanceTag.Data_finTag.ID = 0
					objFinanceTag.Data_finTag.Amount = Val(Me.GetdataXMl("InvestmentsInSubsidiariesInAssocCoilltMrpisePY")) + Val(Me.GetdataXMl("InvOtherInvestMarplacePY"))
					objFinanceTag.Data_finTag.FYear = _Pfyear
					objFinanceTag.Data_finTag.ElementName = xbrlsharedClass.clsXBRL.getXBCode("D15")
					objFinanceTag.Data_finTag.FlagN2 = _PInd
					objFinanceTag.AddfinTag()

					''D16
					_Arraylst = Me.GetTagDataRecordId(xbrlsharedClass.clsXBRL.getXBCode("D16"), _fyear, 0)
					For m As Integer = 0 To _Arraylst.Count - 1
						objFinanceTag.Data_finTag.ID = _Arraylst(m)
						objFinanceTag.Data_finTag.FlagN1 = 1
						objFinanceTag.AddfinTag()
					Next
					objFinanceTag.Data_finTag.ID = 0
					objFinanceTag.Data_finTag.Amount = Val(Me.GetdataXMl("LoanGivenToSubsidInasscJointVentsMisc")) + Val(Me.GetdataXMl("LoanGivenToSubsidInasscJointVents"))
					objFinanceTag.Data_finTag.FYear = _fyear
					objFinanceTag.Data_finTag.ElementName = xbrlsharedClass.clsXBRL.getXBCode("D16")
					objFinanceTag.AddfinTag()
					_Arraylst = Me.GetTagDataRecordId(xbrlsharedClass.clsXBRL.getXBCode("D16"), _Pfyear, _PInd)
					For m As Integer = 0 To _Arraylst.Count - 1
						objFinanceTag.Data_finTag.ID = _Arraylst(m)
						objFinanceTag.Data_finTag.FlagN1 = 2
						objFinanceTag.AddfinTag()
					Next
					objFinanceTag.Data_finTag.ID = 0
					objFinanceTag.Data_finTag.Amount = Val(Me.GetdataXMl("LoanGivenToSubsidInasscJointVentsMiscPY")) + Val(Me.GetdataXMl("LoanGivenToSubsidInasscJointVentsPY"))
					objFinanceTag.Data_finTag.FYear = _Pfyear
					objFinanceTag.Data_finTag.ElementName = xbrlsharedClass.clsXBRL.getXBCode("D16")
					objFinanceTag.Data_finTag.FlagN2 = _PInd
					objFinanceTag.AddfinTag()

					''D17
					_Arraylst = Me.GetTagDataRecordId(xbrlsharedClass.clsXBRL.getXBCode("D17"), _fyear, 0)
					For m As Integer = 0 To _Arraylst.Count - 1
						objFinanceTag.Data_finTag.ID = _Arraylst(m)
						objFinanceTag.Data_finTag.FlagN1 = 1
						objFinanceTag.AddfinTag()
					Next
					objFinanceTag.Data_finTag.ID = 0
					objFinanceTag.Data_finTag.Amount = Val(Me.GetdataXMl("DividendFromCurrentInvMisc")) + Val(Me.GetdataXMl("OtherIncomeFromInvMisc"))
					objFinanceTag.Data_finTag.FYear = _fyear
					objFinanceTag.Data_finTag.ElementName = xbrlsharedClass.clsXBRL.getXBCode("D17")
					objFinanceTag.AddfinTag()
					_Arraylst = Me.GetTagDataRecordId(xbrlsharedClass.clsXBRL.getXBCode("D17"), _Pfyear, _PInd)
					For m As Integer = 0 To _Arraylst.Count - 1
						objFinanceTag.Data_finTag.ID = _Arraylst(m)
						objFinanceTag.Data_finTag.FlagN1 = 2
						objFinanceTag.AddfinTag()
					Next
					objFinanceTag.Data_finTag.ID = 0
					objFinanceTag.Data_finTag.Amount = Val(Me.GetdataXMl("DividendFromCurrentInvMiscPY")) + Val(Me.GetdataXMl("OtherIncomeFromInvMiscPY"))
					objFinanceTag.Data_finTag.FYear = _Pfyear
					objFinanceTag.Data_finTag.ElementName = xbrlsharedClass.clsXBRL.getXBCode("D17")
					objFinanceTag.Data_finTag.FlagN2 = _PInd
					objFinanceTag.AddfinTag()

					''D18
					_Arraylst = Me.GetTagDataRecordId(xbrlsharedClass.clsXBRL.getXBCode("D18"), _fyear, 0)
					For m As Integer = 0 To _Arraylst.Count - 1
						objFinanceTag.Data_finTag.ID = _Arraylst(m)
						objFinanceTag.Data_finTag.FlagN1 = 1
						objFinanceTag.AddfinTag()
					Next
					objFinanceTag.Data_finTag.ID = 0
					objFinanceTag.Data_finTag.Amount = Val(Me.GetdataXMl("NetCashFromInvActyAsPerIndAs")) + Val(Me.GetdataXMl("NetCashGenFromInvestActyAsPerJGAAP"))
					objFinanceTag.Data_finTag.FYear = _fyear
					objFinanceTag.Data_finTag.ElementName = xbrlsharedClass.clsXBRL.getXBCode("D18")
					objFinanceTag.AddfinTag()
					_Arraylst = Me.GetTagDataRecordId(xbrlsharedClass.clsXBRL.getXBCode("D18"), _Pfyear, _PInd)
					For m As Integer = 0 To _Arraylst.Count - 1
						objFinanceTag.Data_finTag.ID = _Arraylst(m)
						objFinanceTag.Data_finTag.FlagN1 = 2
						objFinanceTag.AddfinTag()
					Next
					objFinanceTag.Data_finTag.ID = 0
					objFinanceTag.Data_finTag.Amount = Val(Me.GetdataXMl("NetCashFromInvActyAsPerIndAsPY")) + Val(Me.GetdataXMl("NetCashGenFromInvestActyAsPerJGAAPPY"))
					objFinanceTag.Data_finTag.FYear = _Pfyear
					objFinanceTag.Data_finTag.ElementName = xbrlsharedClass.clsXBRL.getXBCode("D18")
					objFinanceTag.Data_finTag.FlagN2 = _PInd
					objFinanceTag.AddfinTag()
				Else
					''D14
					_Arraylst = Me.GetTagDataRecordId(xbrlsharedClass.clsXBRL.getXBCode("D14"), _fyear, 0)
					For m As Integer = 0 To _Arraylst.Count - 1
						objFinanceTag.Data_finTag.ID = _Arraylst(m)
						objFinanceTag.Data_finTag.FlagN1 = 1
						objFinanceTag.AddfinTag()
					Next
					objFinanceTag.Data_finTag.ID = 0
					objFinanceTag.Data_finTag.Amount = Val(Me.GetdataXMl("DividendFromMisc")) + Val(Me.GetdataXMl("DividendFromMutualFundMisc")) + Val(Me.GetdataXMl("OtherIncomeComeMiscCmln")) + Val(Me.GetdataXMl("OthInvestDivInvMiscDvMF")) + Val(Me.GetdataXMl("OthInvestInvMiscCmln"))
					objFinanceTag.Data_finTag.FYear = _fyear
					objFinanceTag.Data_finTag.ElementName = xbrlsharedClass.clsXBRL.getXBCode("D14")
					objFinanceTag.AddfinTag()
					_Arraylst = Me.GetTagDataRecordId(xbrlsharedClass.clsXBRL.getXBCode("D14"), _Pfyear, _PInd)
					For m As Integer = 0 To _Arraylst.Count - 1
						objFinanceTag.Data_finTag.ID = _Arraylst(m)
						objFinanceTag.Data_finTag.FlagN1 = 2
						objFinanceTag.AddfinTag()
					Next
					objFinanceTag.Data_finTag.ID = 0
					objFinanceTag.Data_finTag.Amount = Val(Me.GetdataXMl("DividendFromMiscPY")) + Val(Me.GetdataXMl("DividendFromMutualFundMiscPY")) + Val(Me.GetdataXMl("OtherIncomeComeMiscCmlnPY")) + Val(Me.GetdataXMl("OthInvestDivInvMiscDvMFPY")) + Val(Me.GetdataXMl("OthInvestInvMiscCmlnPY"))
					objFinanceTag.Data_finTag.FYear = _Pfyear
					objFinanceTag.Data_finTag.ElementName = xbrlsharedClass.clsXBRL.getXBCode("D14")
					objFinanceTag.Data_finTag.FlagN2 = _PInd
					objFinanceTag.AddfinTag()

					''D15
					_Arraylst = Me.GetTagDataRecordId(xbrlsharedClass.clsXBRL.getXBCode("D15"), _fyear, 0)
					For m As Integer = 0 To _Arraylst.Count - 1
						objFinanceTag.Data_finTag.ID = _Arraylst(m)
						objFinanceTag.Data_finTag.FlagN1 = 1
						objFinanceTag.AddfinTag()
					Next
					objFinanceTag.Data_finTag.ID = 0
					objFinanceTag.Data_finTag.Amount = Val(Me.GetdataXMl("InterestFromInvMisc")) + Val(Me.GetdataXMl("InterestOnDepositsMisc"))
					objFinanceTag.Data_finTag.FYear = _fyear
					objFinanceTag.Data_finTag.ElementName = xbrlsharedClass.clsXBRL.getXBCode("D15")
					objFinanceTag.AddfinTag()
					_Arraylst = Me.GetTagDataRecordId(xbrlsharedClass.clsXBRL.getXBCode("D15"), _Pfyear, _PInd)
					For m As Integer = 0 To _Arraylst.Count - 1
						objFinanceTag.Data_finTag.ID = _Arraylst(m)
						objFinanceTag.Data_finTag.FlagN1 = 2
						objFinanceTag.AddfinTag()
					Next
					objFinanceTag.Data_finTag.ID = 0
					objFinanceTag.Data_finTag.Amount = Val(Me.GetdataXMl("InterestFromInvMiscPY")) + Val(Me.GetdataXMl("InterestOnDepositsMiscPY"))
					objFinanceTag.Data_finTag.FYear = _Pfyear
					objFinanceTag.Data_finTag.ElementName = xbrlsharedClass.clsXBRL.getXBCode("D15")
					objFinanceTag.Data_finTag.FlagN2 = _PInd
					objFinanceTag.AddfinTag()
				End If
				' A second year split follows. From 2010 on, D19 to D22 are written. Earlier years
				' write only D19 and D20, from loan, debenture and other interest elements and
				' from equity, preference and dividend-tax elements.
				If _fyear >= 2010 Then
					''D19
					_Arraylst = Me.GetTagDataRecordId(xbrlsharedClass.clsXBRL.getXBCode("D19"), _fyear, 0)
					For m As Integer = 0 To _Arraylst.Count - 1
						objFinanceTag.Data_finTag.ID = _Arraylst(m)
						objFinanceTag.Data_finTag.FlagN1 = 1
						objFinanceTag.AddfinTag()
					Next
					objFinanceTag.Data_finTag.ID = 0
					objFinanceTag.Data_finTag.Amount = Val(Me.GetdataXMl("FinanceCostPaidMisc")) + Val(Me.GetdataXMl("FinCostPaidByFinFed")) + Val(Me.GetdataXMl("InterestPaidMisc"))
					objFinanceTag.Data_finTag.FYear = _fyear
					objFinanceTag.Data_finTag.ElementName = xbrlsharedClass.clsXBRL.getXBCode("D19")
					objFinanceTag.AddfinTag()
					_Arraylst = Me.GetTagDataRecordId(xbrlsharedClass.clsXBRL.getXBCode("D19"), _Pfyear, _PInd)
					For m As Integer = 0 To _Arraylst.Count - 1
						objFinanceTag.Data_finTag.ID = _Arraylst(m)
						objFinanceTag.Data_finTag.FlagN1 = 2
						objFinanceTag.AddfinTag()
					Next
					objFinanceTag.Data_finTag.ID = 0
					objFinanceTag.Data_finTag.Amount = Val(Me.GetdataXMl("FinanceCostPaidMiscPY")) + Val(Me.GetdataXMl("FinCostPaidByFinFedPY")) + Val(Me.GetdataXMl("InterestPaidMiscPY"))
					objFinanceTag.Data_finTag.FYear = _Pfyear
					objFinanceTag.Data_finTag.ElementName = xbrlsharedClass.clsXBRL.getXBCode("D19")
					objFinanceTag.Data_finTag.FlagN2 = _PInd
					objFinanceTag.AddfinTag()

					''D20
					_Arraylst = Me.GetTagDataRecordId(xbrlsharedClass.clsXBRL.getXBCode("D20"), _fyear, 0)
					For m As Integer = 0 To _Arraylst.Count - 1
						objFinanceTag.Data_finTag.ID = _Arraylst(m)
						objFinanceTag.Data_finTag.FlagN1 = 1
						objFinanceTag.AddfinTag()
					Next
					objFinanceTag.Data_finTag.ID = 0
					objFinanceTag.Data_finTag.Amount = Val(Me.GetdataXMl("DividendPaidMisc")) + Val(Me.GetdataXMl("DividendTaxPaidMisc")) + Val(Me.GetdataXMl("OtherFinanceCostMisc"))
					objFinanceTag.Data_finTag.FYear = _fyear
					objFinanceTag.Data_finTag.ElementName = xbrlsharedClass.clsXBRL.getXBCode("D20")
					objFinanceTag.AddfinTag()
					_Arraylst = Me.GetTagDataRecordId(xbrlsharedClass.clsXBRL.getXBCode("D20"), _Pfyear, _PInd)
					For m As Integer = 0 To _Arraylst.Count - 1
						objFinanceTag.Data_finTag.ID = _Arraylst(m)
						objFinanceTag.Data_finTag.FlagN1 = 2
						objFinanceTag.AddfinTag()
					Next
					objFinanceTag.Data_finTag.ID = 0
					objFinanceTag.Data_finTag.Amount = Val(Me.GetdataXMl("DividendPaidMiscPY")) + Val(Me.GetdataXMl("DividendTaxPaidMiscPY")) + Val(Me.GetdataXMl("OtherFinanceCostMiscPY"))
					objFinanceTag.Data_finTag.FYear = _Pfyear
					objFinanceTag.Data_finTag.ElementName = xbrlsharedClass.clsXBRL.getXBCode("D20")
					objFinanceTag.Data_finTag.FlagN2 = _PInd
					objFinanceTag.AddfinTag()

					''D21
					_Arraylst = Me.GetTagDataRecordId(xbrlsharedClass.clsXBRL.getXBCode("D21"), _fyear, 0)
					For m As Integer = 0 To _Arraylst.Count - 1
						objFinanceTag.Data_finTag.ID = _Arraylst(m)
						objFinanceTag.Data_finTag.FlagN1 = 1
						objFinanceTag.AddfinTag()
					Next
					objFinanceTag.Data_finTag.ID = 0
					' D21 repeats the D19 and D20 element lists, so it equals their sum. For
					' example, D19 of 30 and D20 of 20 give D21 of 50.
					objFinanceTag.Data_finTag.Amount = Val(Me.GetdataXMl("FinanceCostPaidMisc")) + Val(Me.GetdataXMl("FinCostPaidByFinFed")) + Val(Me.GetdataXMl("InterestPaidMisc")) + Val(Me.GetdataXMl("DividendPaidMisc")) + Val(Me.GetdataXMl("DividendTaxPaidMisc")) + Val(Me.GetdataXMl("OtherFinanceCostMisc"))
					objFinanceTag.Data_finTag.FYear = _fyear
					objFinanceTag.Data_finTag.ElementName = xbrlsharedClass.clsXBRL.getXBCode("D21")
					objFinanceTag.AddfinTag()
					_Arraylst = Me.GetTagDataRecordId(xbrlsharedClass.clsXBRL.getXBCode("D21"), _Pfyear, _PInd)
					For m As Integer = 0 To _Arraylst.Count - 1
						objFinanceTag.Data_finTag.ID = _Arraylst(m)
						objFinanceTag.Data_finTag.FlagN1 = 2
						objFinanceTag.AddfinTag()
					Next
					objFinanceTag.Data_finTag.ID = 0
					objFinanceTag.Data_finTag.Amount = Val(Me.GetdataXMl("FinanceCostPaidMiscPY")) + Val(Me.GetdataXMl("FinCostPaidByFinFedPY")) + Val(Me.GetdataXMl("InterestPaidMiscPY")) + Val(Me.GetdataXMl("DividendPaidMiscPY")) + Val(Me.GetdataXMl("DividendTaxPaidMiscPY")) + Val(Me.GetdataXMl("OtherFinanceCostMiscPY"))
					objFinanceTag.Data_finTag.FYear = _Pfyear
					objFinanceTag.Data_finTag.ElementName = xbrlsharedClass.clsXBRL.getXBCode("D21")
					objFinanceTag.Data_finTag.FlagN2 = _PInd
					objFinanceTag.AddfinTag()

					''D22
					_Arraylst = Me.GetTagDataRecordId(xbrlsharedClass.clsXBRL.getXBCode("D22"), _fyear, 0)
					For m As Integer = 0 To _Arraylst.Count - 1
						objFinanceTag.Data_finTag.ID = _Arraylst(m)
						objFinanceTag.Data_finTag.FlagN1 = 1
						objFinanceTag.AddfinTag()
					Next
					objFinanceTag.Data_finTag.ID = 0
					objFinanceTag.Data_finTag.Amount = Val(Me.GetdataXMl("NetCashFromFinActyAsPerIndAs")) + Val(Me.GetdataXMl("NetCashGenFromFinActyAsPerJGAAP"))
					objFinanceTag.Data_finTag.FYear = _fyear
					objFinanceTag.Data_finTag.ElementName = xbrlsharedClass.clsXBRL.getXBCode("D22")
					objFinanceTag.AddfinTag()
					_Arraylst = Me.GetTagDataRecordId(xbrlsharedClass.clsXBRL.getXBCode("D22"), _Pfyear, _PInd)
					For m As Integer = 0 To _Arraylst.Count - 1
						objFinanceTag.Data_finTag.ID = _Arraylst(m)
						objFinanceTag.Data_finTag.FlagN1 = 2
						objFinanceTag.AddfinTag()
					Next
					objFinanceTag.Data_finTag.ID = 0
					objFinanceTag.Data_finTag.Amount = Val(Me.GetdataXMl("NetCashFromFinActyAsPerIndAsPY")) + Val(Me.GetdataXMl("NetCashGenFromFinActyAsPerJGAAPPY"))
					objFinanceTag.Data_finTag.FYear = _Pfyear
					objFinanceTag.Data_finTag.ElementName = xbrlsharedClass.clsXBRL.getXBCode("D22")
					objFinanceTag.Data_finTag.FlagN2 = _PInd
					objFinanceTag.AddfinTag()
				Else
					''D19
					_Arraylst = Me.GetTagDataRecordId(xbrlsharedClass.clsXBRL.getXBCode("D19"), _fyear, 0)
					For m As Integer = 0 To _Arraylst.Count - 1
						objFinanceTag.Data_finTag.ID = _Arraylst(m)
						objFinanceTag.Data_finTag.FlagN1 = 1
						objFinanceTag.AddfinTag()
					Next
					objFinanceTag.Data_finTag.ID = 0
					objFinanceTag.Data_finTag.Amount = Val(Me.GetdataXMl("InterestPaidOnLoansMisc")) + Val(Me.GetdataXMl("InterestPaidOnDebenturesMisc")) + Val(Me.GetdataXMl("InterestPaidOthersMisc"))
					objFinanceTag.Data_finTag.FYear = _fyear
					objFinanceTag.Data_finTag.ElementName = xbrlsharedClass.clsXBRL.getXBCode("D19")
					objFinanceTag.AddfinTag()
					_Arraylst = Me.GetTagDataRecordId(xbrlsharedClass.clsXBRL.getXBCode("D19"), _Pfyear, _PInd)
					For m As Integer = 0 To _Arraylst.Count - 1
						objFinanceTag.Data_finTag.ID = _Arraylst(m)
						objFinanceTag.Data_finTag.FlagN1 = 2
						objFinanceTag.AddfinTag()
					Next
					objFinanceTag.Data_finTag.ID = 0
					objFinanceTag.Data_finTag.Amount = Val(Me.GetdataXMl("InterestPaidOnLoansMiscPY")) + Val(Me.GetdataXMl("InterestPaidOnDebenturesMiscPY")) + Val(Me.GetdataXMl("InterestPaidOthersMiscPY"))
					objFinanceTag.Data_finTag.FYear = _Pfyear
					objFinanceTag.Data_finTag.ElementName = xbrlsharedClass.clsXBRL.getXBCode("D19")
					objFinanceTag.Data_finTag.FlagN2 = _PInd
					objFinanceTag.AddfinTag()

					''D20
					_Arraylst = Me.GetTagDataRecordId(xbrlsharedClass.clsXBRL.getXBCode("D20"), _fyear, 0)
					For m As Integer = 0 To _Arraylst.Count - 1
						objFinanceTag.Data_finTag.ID = _Arraylst(m)
						objFinanceTag.Data_finTag.FlagN1 = 1
						objFinanceTag.AddfinTag()
					Next
					objFinanceTag.Data_finTag.ID = 0
					objFinanceTag.Data_finTag.Amount = Val(Me.GetdataXMl("DividendPaidOnEquityMisc")) + Val(Me.GetdataXMl("DividendPaidOnPrefMisc")) + Val(Me.GetdataXMl("CorporateDividendTaxMisc"))
					objFinanceTag.Data_finTag.FYear = _fyear
					objFinanceTag.Data_finTag.ElementName = xbrlsharedClass.clsXBRL.getXBCode("D20")
					objFinanceTag.AddfinTag()
					_Arraylst = Me.GetTagDataRecordId(xbrlsharedClass.clsXBRL.getXBCode("D20"), _Pfyear, _PInd)
					For m As Integer = 0 To _Arraylst.Count - 1
						objFinanceTag.Data_finTag.ID = _Arraylst(m)
						objFinanceTag.Data_finTag.FlagN1 = 2
						objFinanceTag.AddfinTag()
					Next
					objFinanceTag.Data_finTag.ID = 0
					objFinanceTag.Data_finTag.Amount = Val(Me.GetdataXMl("DividendPaidOnEquityMiscPY")) + Val(Me.GetdataXMl("DividendPaidOnPrefMiscPY")) + Val(Me.GetdataXMl("CorporateDividendTaxMiscPY"))
					objFinanceTag.Data_finTag.FYear = _Pfyear
					objFinanceTag.Data_finTag.ElementName = xbrlsharedClass.clsXBRL.getXBCode("D20")
					objFinanceTag.Data_finTag.FlagN2 = _PInd
					objFinanceTag.AddfinTag()
				End If
				' All entries queued above are written by this one Insert for _compId, with a new
				' object from BrasatiaException.getNewObject passed alongside.
				webx = BrasatiaException.BrasatiaException.getNewObject
				Dim kk As Boolean = objFinanceTag.Insert(webx, _compId)
			End If
		End If
	End Sub

	''' <summary>
	''' Cancelling stops the grid from raising its default data-error dialog, so a bad cell value
	''' does not interrupt the user.
	''' </summary>
	Private Sub gdv_Import_DataError(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles gdv_Import.DataError
		e.Cancel = True
	End Sub
	''' <summary>
	''' Commits a check-box click at once. Without this, the tick stays pending until the cell loses
	''' focus, and call_save could read the old value from cell 0.
	''' </summary>
	Private Sub grd_GridViewSearchEnomination_CurrentCellDirtyStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles gdv_Import.CurrentCellDirtyStateChanged
		If gdv_Import.IsCurrentCellDirty Then
			gdv_Import.CommitEdit(DataGridViewDataErrorContexts.Commit)
		End If
	End Sub

	Private Sub btn_Close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Close.Click
		Me.Close()
	End Sub

	''' <summary>
	''' Deletes the FinancialParameter rows for the form type, year and product only when GetData
	''' finds some. It then calls call_FinancialParameter to write them again from the XML; the
	''' refill runs whether or not rows existed.
	''' </summary>
	Private Sub Deletedtaa()
		FinanParaBLL = New W23ACBLL.FinancialParameter_BLL
		dsGenInfodatafill = FinanParaBLL.GetData(xmLres, _fyear, oBrasatiaK4ESRZ.intProductId)
		If Not dsGenInfodatafill Is Nothing Then
			If Not dsGenInfodatafill.Tables("tbl_LoanrecacpadvBO") Is Nothing Then
				If dsGenInfodatafill.Tables("tbl_LoanrecacpadvBO").Rows.Count > 0 Then
					Dim dd1 As Boolean = FinanParaBLL.deleteGetData(xmLres, _fyear, oBrasatiaK4ESRZ.intProductId)
				End If
			End If
		End If
		FinanParaBLL = Nothing
		call_FinancialParameter()
	End Sub
	''' <summary>
	''' Same delete-then-refill pattern for foreign-exchange details. This business object takes the
	''' year before the form type in GetData and deleteGetData.
	''' </summary>
	Private Sub Deletedtaa23()
		Dim objForeign As New W23ACBLL.Forgnexchanearnexpdetail_BLL
		dsGenInfodatafill = objForeign.GetData(_fyear, xmLres, oBrasatiaK4ESRZ.intProductId)
		If Not dsGenInfodatafill Is Nothing Then
			If Not dsGenInfodatafill.Tables("tbl_Foregnchaearndetail") Is Nothing Then
				If dsGenInfodatafill.Tables("tbl_Foregnchaearndetail").Rows.Count > 0 Then
					Dim dd1 As Object = objForeign.deleteGetData(_fyear, xmLres, oBrasatiaK4ESRZ.intProductId)
				End If
			End If
		End If
		objForeign = Nothing
		Call call_Foreign()
	End Sub
	''' <summary>
	''' The declaration data is queried and cleared by year and product only, with no form type.
	''' call_Declaration then reads the contribution list from the XML.
	''' </summary>
	Private Sub Deletedtaa32()
		GenXmlA23Bll = New W23ACBLL.GenXML23ACA_BLL
		dsGenXmldatafill = GenXmlA23Bll.GetData(_fyear, oBrasatiaK4ESRZ.intProductId)
		If Not dsGenXmldatafill Is Nothing Then
			If Not dsGenXmldatafill.Tables("tbl_x_o_v_c") Is Nothing Then
				If dsGenXmldatafill.Tables("tbl_x_o_v_c").Rows.Count > 0 Then
					Dim dd As Boolean = GenXmlA23Bll.deleteGetData(_fyear, oBrasatiaK4ESRZ.intProductId)
				End If
			End If
		End If
		GenXmlA23Bll = Nothing
		call_Declaration()
	End Sub
	''' <summary>
	''' General information is deleted by year, product and form type. call_GeneralInfo then creates
	''' a new GeneralInfo_BLL for the refill.
	''' </summary>
	Private Sub Deletedtaa38()
		GenInfoBll = New W23ACBLL.GeneralInfo_BLL
		dsGeneralInfodatafill = GenInfoBll.GetData(_fyear, oBrasatiaK4ESRZ.intProductId, xmLres)
		If Not dsGeneralInfodatafill Is Nothing Then
			If Not dsGeneralInfodatafill.Tables("tbl_GeneralInformation") Is Nothing Then
				If dsGeneralInfodatafill.Tables("tbl_GeneralInformation").Rows.Count > 0 Then
					Dim dd As Boolean = GenInfoBll.deleteGetData(_fyear, oBrasatiaK4ESRZ.intProductId, xmLres)
				End If
			End If
		End If
		call_GeneralInfo()
	End Sub
	''' <summary>
	''' Obj is typed Object, so Data_FinParameter, AddFinancialParameterdataenty and Insert are
	''' resolved at run time; a wrong member name fails only when the line runs. Only map rows for
	''' GainLossDuetoChangeInFCCurrencies are used, followed by two fixed entries.
	''' </summary>
	Private Sub call_FinancialParameter()
		If Not dsAOR9exist Is Nothing Then
			If Not dsAOR9exist.Tables("tbl_cf_2") Is Nothing Then
				Dim Obj As Object = New W23ACBLL.FinancialParameter_BLL
				webx = BrasatiaException.BrasatiaException.getNewObject
				For Each dr As DataRow In dsAOR9exist.Tables("tbl_cf_2").Select("elementName='GainLossDuetoChangeInFCCurrencies'")
					Obj.Data_FinParameter.FYear = _fyear
					' DataType picks the conversion. "String" stores the text in DataText.
					' "Boolean" upper-cases and trims the value and maps YES to 1 and NO to 2, so
					' " yes " gives 1. Any other type goes through Val into Amount.
					If dr("DataType").ToString() = "String" Then
						Obj.Data_FinParameter.DataText = GetdataXMl(dr("ElementName").ToString())
					ElseIf dr("DataType").ToString() = "Boolean" Then
						If GetdataXMl(xbrlsharedClass.clsXBRL.GetString(dr("ElementName"))).ToUpper().Trim() = "YES" Then
							Obj.Data_FinParameter.Amount = 1
						ElseIf GetdataXMl(xbrlsharedClass.clsXBRL.GetString(dr("ElementName"))).ToUpper().Trim() = "NO" Then
							Obj.Data_FinParameter.Amount = 2
						Else
							Obj.Data_FinParameter.Amount = 0
						End If
					Else
						Obj.Data_FinParameter.Amount = Val(GetdataXMl(dr("ElementName").ToString()))
					End If
					' GetCAPSPACE returns LeaseEquityShareSchemes only for the share-scheme codes,
					' so ordinary element names get "~".
					Obj.Data_FinParameter.FlagC1 = GetCAPSPACE(dr("ToElementName").ToString())
					Obj.Data_FinParameter.ElementName = dr("ToElementName").ToString()
					Obj.AddFinancialParameterdataenty()
				Next
				' These two entries do not depend on the map: misofxconv comes from
				' GainLossOnForeignCurrency and exchdiff from ExchangeDifferenceOnTranslation.
				' Both pass through Val and both get FlagC1 "~".
				Obj.Data_FinParameter.FYear = _fyear
				Obj.Data_FinParameter.Amount = Val(GetdataXMl("GainLossOnForeignCurrency"))
				Obj.Data_FinParameter.FlagC1 = GetCAPSPACE("misofxconv")
				Obj.Data_FinParameter.ElementName = "misofxconv"
				Obj.AddFinancialParameterdataenty()
				Obj.Data_FinParameter.FYear = _fyear
				Obj.Data_FinParameter.Amount = Val(GetdataXMl("ExchangeDifferenceOnTranslation"))
				Obj.Data_FinParameter.FlagC1 = GetCAPSPACE("exchdiff")
				Obj.Data_FinParameter.ElementName = "exchdiff"
				Obj.AddFinancialParameterdataenty()
				' The argument order here is (webx, _compId), as for FinancialTag_BLL, while the
				' other business objects take (_compId, webx). Because Obj is late-bound, a
				' swapped order would only show up at run time.
				Obj.Insert(webx, _compId)
				Obj = Nothing
			End If
		End If
	End Sub

	''' <summary>
	''' Builds one foreign-exchange entry from each pair of consecutive map rows that share a
	''' ToElementName. The first row of a pair starts the entry and, when its ElementType is
	''' Numeric, sets ForeignEarning. The second row, if its type is String, sets ForeignOutgo and
	''' queues the entry.
	''' </summary>
	Private Sub call_Foreign()
		If Not dsAOR9exist Is Nothing Then
			If Not dsAOR9exist.Tables("tbl_cf_2") Is Nothing Then
				Dim Obj As Object
				Dim strElement As String = ""
				Obj = New W23ACBLL.Forgnexchanearnexpdetail_BLL
				webx = BrasatiaException.BrasatiaException.getNewObject
				' Rows are used in the order Select returns them, so the two rows of a pair must
				' be adjacent. For example, rows A (Numeric, source E1) and A (String, source E2)
				' give one entry A with earning Val(E1) and outgo Val(E2). A starting row whose
				' partner never follows is never queued.
				For Each dr As DataRow In dsAOR9exist.Tables("tbl_cf_2").Select("FormType='Forgnexchanearnexpdetail'")
					If strElement = dr("ToElementName").ToString() Then
						If dr("ElementType").ToString() = "String" Then
							Obj.Data_Forgnexchange.ForeignOutgo = Val(GetdataXMl(dr("ElementName").ToString()))
							Obj.AddForgnexchanearnexpdetail()
							' Clearing strElement makes the next row start a new entry even if it
							' has the same ToElementName.
							strElement = ""
						End If
					Else
						strElement = dr("ToElementName").ToString()
						Obj.Data_Forgnexchange.FYear = _fyear
						Obj.Data_Forgnexchange.ElementName = dr("ToElementName").ToString()
						' Every foreign-exchange entry gets this same FlagC2 value, whatever its
						' element.
						Obj.Data_Forgnexchange.FlagC2 = "LeaseEquityShareSchemes"
						If dr("ElementType").ToString() = "Numeric" Then
							Obj.Data_Forgnexchange.ForeignEarning = Val(GetdataXMl(dr("ElementName").ToString()))
						End If
					End If
				Next
				Obj.Insert(_compId, webx)
				Obj = Nothing
			End If
		End If
	End Sub
	''' <summary>
	''' Runs only when NoOfContributions is non-empty and greater than zero. Convert.ToInt32 needs
	''' whole-number text: "3" passes, while "3.0" raises FormatException. Only the first
	''' ContributionDetails element is read, and each of its child nodes is queued as one
	''' contribution.
	''' </summary>
	Private Sub call_Declaration()
		Dim xmlNodes As System.Xml.XmlNodeList
		Dim Obj As Object
		Dim xNode As System.Xml.XmlNode
		If GetdataXMl("NoOfContributions") <> "" Then
			If Convert.ToInt32(GetdataXMl("NoOfContributions")) > 0 Then
				xmlNodes = ddoc.GetElementsByTagName("ContributionDetails")
				If xmlNodes.Count > 0 Then
					If xmlNodes.Count > 0 Then
						Obj = New W23ACBLL.GenXML23ACA_BLL
						webx = BrasatiaException.BrasatiaException.getNewObject
						For Each xNode In xmlNodes(0).ChildNodes
							' xNode("name") returns the first child element with that name, or
							' Nothing, which skips that assignment. CheckNull supplies Others, NA
							' or 0.00 for the respective fields.
							If xNode("ContributionMadeBy") IsNot Nothing Then
								Obj.Data_GenXML.ContributionBy = xbrlsharedClass.clsXBRL.CheckNull(xNode("ContributionMadeBy").InnerText, "Others")
							End If
							If xNode("ContributorName") IsNot Nothing Then
								Obj.Data_GenXML.Name = xbrlsharedClass.clsXBRL.CheckNull(xNode("ContributorName").InnerText, "NA")
							End If
							If xNode("ContributionAmount") IsNot Nothing Then
								Obj.Data_GenXML.Amount = xbrlsharedClass.clsXBRL.CheckNull(xNode("ContributionAmount").InnerText, "0.00")
							End If
							If xNode("ContributorAddress") IsNot Nothing Then
								Obj.Data_GenXML.Address = xbrlsharedClass.clsXBRL.CheckNull(xNode("ContributorAddress").InnerText, "NA")
							End If
							If xNode("ContributionPurpose") IsNot Nothing Then
								Obj.Data_GenXML.Purpose = xbrlsharedClass.clsXBRL.CheckNull(xNode("ContributionPurpose").InnerText, "NA")
							End If
							If xNode("ContributionAmountPrev") IsNot Nothing Then
								Obj.Data_GenXML.PrevAmount = xbrlsharedClass.clsXBRL.CheckNull(xNode("ContributionAmountPrev").InnerText, "0.00")
							End If
							' Every contribution is stored under the current year. Previous-year
							' amounts travel in PrevAmount on the same entry rather than as
							' separate rows.
							Obj.Data_GenXML.FYear = _fyear
							Obj.AddGenXML()
						Next
						' One Insert writes all queued contributions for _compId.
						Obj.Insert(_compId, webx)
						Obj = Nothing
					End If
				End If
			End If
		End If
	End Sub
	''' <summary>
	''' Writes one general-information entry per map row of FormType GeneralInformation, converting
	''' the XML value by DataType. Every entry is stored under ToElementName with FlagC1 "~", and
	''' all are written by a single Insert.
	''' </summary>
	Private Sub call_GeneralInfo()
		If Not dsAOR9exist Is Nothing Then
			If Not dsAOR9exist.Tables("tbl_cf_2") Is Nothing Then
				GenInfoBll = New W23ACBLL.GeneralInfo_BLL
				webx = BrasatiaException.BrasatiaException.getNewObject
				For Each dr As DataRow In dsAOR9exist.Tables("tbl_cf_2").Select("FormType='GeneralInformation'")
					' An empty XML value skips the conversion and leaves Data unassigned for this
					' row, yet the row is still queued below under its element name.
					If GetdataXMl(dr("ElementName").ToString()) <> "" Then
						If dr("DataType").ToString() = "Boolean" Then
							' Boolean values become codes: YES gives 1; NO gives 0 for
							' IsCompanyExempted and 2 for every other element; NA gives 3; any
							' other text gives 0.
							If GetdataXMl(xbrlsharedClass.clsXBRL.GetString(dr("ElementName"))).ToUpper().Trim() = "YES" Then
								GenInfoBll.Data_GeneralInfo.Data = 1
							ElseIf GetdataXMl(xbrlsharedClass.clsXBRL.GetString(dr("ElementName"))).ToUpper().Trim() = "NO" Then
								If xbrlsharedClass.clsXBRL.GetString(dr("ElementName")) = "IsCompanyExempted" Then
									GenInfoBll.Data_GeneralInfo.Data = 0
								Else
									GenInfoBll.Data_GeneralInfo.Data = 2
								End If
							Else
								If GetdataXMl(xbrlsharedClass.clsXBRL.GetString(dr("ElementName"))).ToUpper().Trim() = "NA" Then
									GenInfoBll.Data_GeneralInfo.Data = 3
								Else
									GenInfoBll.Data_GeneralInfo.Data = 0
								End If
							End If
						ElseIf dr("DataType").ToString() = "Date" Then
							' CDate parses the text using the current culture, and
							' UtilHelper.DateToNumber turns the date into a number, which is
							' stored as text. Text that CDate cannot parse raises
							' InvalidCastException.
							GenInfoBll.Data_GeneralInfo.Data = CStr(WebControlCS.UtilHelper.DateToNumber(CDate(GetdataXMl(dr("ElementName").ToString()))))
						Else
							GenInfoBll.Data_GeneralInfo.Data = GetdataXMl(dr("ElementName").ToString())
						End If
					End If
					GenInfoBll.Data_GeneralInfo.Fyear = _fyear
					GenInfoBll.Data_GeneralInfo.Elementname = dr("ToElementName").ToString()
					GenInfoBll.Data_GeneralInfo.FlagC1 = "~"
					GenInfoBll.AddGeneralInfo()
				Next
				Dim bl As Boolean = GenInfoBll.Insert(_compId, webx)
				GenInfoBll = Nothing
			End If
		End If
	End Sub


	''' <summary>
	''' Searches the whole of ddoc for elements with this tag name at any depth and returns the
	''' first one's InnerText through clsXBRL.GetString, or "" when none exists. InnerText joins the
	''' text of all descendants. Later elements with the same name are ignored.
	''' </summary>
	Private Function GetdataXMl(ByVal strxmldata As String) As String
		Dim strvalue As String = ""
		Dim objList As System.Xml.XmlNodeList
		'Create item list for the xml nodes                
		objList = ddoc.GetElementsByTagName(strxmldata)
		If objList.Count > 0 Then strvalue = xbrlsharedClass.clsXBRL.GetString(objList.Item(0).InnerText)
		Return strvalue
	End Function

	''' <summary>
	''' Matches exactly and case-sensitively against the listed share-scheme codes. "ESOP" gives
	''' LeaseEquityShareSchemes, while "esop" or "misofxconv" give "~".
	''' </summary>
	Private Function GetCAPSPACE(ByVal Strvalue As String) As String
		Dim Rval As String = "~"
		If Strvalue = "ESPS" Or Strvalue = "ESOS" Or Strvalue = "EESS" Or Strvalue = "SWEAT" Or Strvalue = "ESOP" Or Strvalue = "RIGHTS" Or Strvalue = "BONUS" Or Strvalue = "PRIVATE" Or Strvalue = "PUBLIC" Or Strvalue = "PREFERENTIAL" Or Strvalue = "OTHERS" Then
			Rval = "LeaseEquityShareSchemes"
		End If
		Return Rval
	End Function
	''' <summary>
	''' If no ExitCaseData element exists, nothing happens and the form stays open. Otherwise ddoc
	''' is rebuilt from that element's outer XML, so later lookups ignore any elements with the same
	''' names outside it. The ticked sections are then imported and the form closes.
	''' </summary>
	Private Sub btn_Save_Click(sender As Object, e As EventArgs) Handles btn_Save.Click
		Dim xmlNodes As System.Xml.XmlNodeList = ddoc.GetElementsByTagName("ExitCaseData")
		If xmlNodes.Count > 0 Then
			ddoc = New Xml.XmlDocument
			' With XmlResolver set to Nothing, LoadXml resolves no external DTDs or entities while
			' parsing the extracted element.
			ddoc.XmlResolver = Nothing
			ddoc.LoadXml(xmlNodes.Item(0).OuterXml)
			Call call_save()
			Me.Close()
		End If
	End Sub
End Class
