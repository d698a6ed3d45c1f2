#Region " IMPORTS NAMESPACES "
Imports System.Xml
Imports BrasatiaException.BrasatiaException
#End Region

''' <summary>
''' The form keeps one XmlDocument and a set of datasets in fields, and every import method reads
''' them. SendOption must run before the form is shown, because Load calls AddColumn, which already
''' passes formtype to the queries. ds_Comp is filled by GetData at Load. Save narrows doc to its
''' Form16 element and then runs one delete-then-insert pair for each ticked row.
''' </summary>
Public Class frm_ImportExitCase

#Region " VARIABLES DECLARATION "

    ''' <summary>
    ''' Holds the heading texts in display order. AddColumn adds exactly one grid row per entry, so
    ''' grid row i always shows m_Array(i).
    ''' </summary>
    Dim m_Array As ArrayList = New ArrayList
    Private bllFinparam As W23ACBLL.FinancialParameter_BLL
    Private bllGeneralInfo As W23ACBLL.GeneralInfo_BLL
    Private bllGenXml16a As W23ACBLL.GenXML23ACA_BLL
    Private ds_Special As DataSet
    Private ds_GeneralInfo As DataSet
    Private formtype As String
    Private Cin As Integer
    Private ds_Comp As DataSet
    Private ds_GXML16a As DataSet
    Private ds_PR16a As DataSet
    Private ds_ImportXml As DataSet
    Dim aobj_Err As BrasatiaException.BrasatiaException
    ''' <summary>
    ''' Starts empty. SendOption replaces it with the caller's document, and Save replaces it again
    ''' with a new document holding only the first Form16 element. GetXmlData and AddToGenXML16a
    ''' search whichever document is current at the time.
    ''' </summary>
    Dim doc As XmlDocument = New XmlDocument
    ''' <summary>
    ''' Nothing in this class assigns this field, so it stays 0 for both the GetData and
    ''' deleteGetData calls on the Forgnexchanearnexpdetail_BLL.
    ''' </summary>
    Dim PernmentSpecalItem As Integer

#End Region

#Region " USER DEFINE FUNCTION "

    ''' <summary>
    ''' compId becomes Cin, which every Insert call later receives as its company argument. formtype
    ''' picks the rows that the parameter, general-info and Forgnexchanearnexpdetail_BLL queries
    ''' read and delete.
    ''' </summary>
    Public Sub SendOption(ByVal formtype As String, ByVal compId As Integer, ByVal _fyear As Integer, ByVal xmldoc1 As XmlDocument)
        Me.formtype = formtype
        Cin = compId
        GblFcYear = _fyear
        ' Only the field reference is stored; the caller's document object itself is what
        ' GetXmlData searches until Save swaps in the Form16 subtree.
        doc = xmldoc1
    End Sub


#End Region

#Region " FORM EVENT "

    ''' <summary>
    ''' Runs on Load. The grid rows are built first, then the datasets are loaded. ds_Comp must be
    ''' loaded before Save, because the Add methods iterate its CompanyMaster table.
    ''' </summary>
    Private Sub EnabelControl(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        lbl_cin.Text = GblCCName
        ' Addition binds tighter than concatenation, so GblFcYear + 1 is computed first: for 2010
        ' the label reads "2010-2011".
        lbl_fyear.Text = GblFcYear & "-" & GblFcYear + 1
        AddColumn()
        GetData()
    End Sub

#End Region

#Region " USER SUBROUTINE "

    ''' <summary>
    ''' Loads the datasets the form keeps. Only ds_Comp's CompanyMaster table is read later. Each of
    ''' its rows names a target element (Elementname) and the XML tag to read its value from
    ''' (Datacontext), and may carry FlagC1, unitref and Datatype values used by the Add methods.
    ''' </summary>
    Private Sub GetData()
        Dim obj_CmpMst As W23ACBLL.CompanyMaster
        obj_CmpMst = New W23ACBLL.CompanyMaster
        ds_Comp = obj_CmpMst.GetData_GenerateXml_FormAOC4(GblFcYear)
        obj_CmpMst = Nothing

        Dim bllXML_16A As W23ACBLL.XMLdata_BLL
        bllXML_16A = New W23ACBLL.XMLdata_BLL
        ds_GeneralInfo = bllXML_16A.GetData_FormAOC4_Gen(GblFcYear, Chakra_year_Id)
        bllXML_16A = Nothing

        Dim bllGc As W23ACBLL.Presentation_BLL
        bllGc = New W23ACBLL.Presentation_BLL
        ds_Special = bllGc.GetdataPresentationAOC4(23, Chakra_year_Id)
        bllGc = Nothing


    End Sub

    ''' <summary>
    ''' Adds the four headings as grid rows and colours each row. For every row it re-runs four
    ''' lookups, so four rows make sixteen data calls. Each lookup that applies overwrites
    ''' BackColor, so the last matching check decides the final colour of a row.
    ''' </summary>
    Private Sub AddColumn()
        m_Array.Add("Name of Company to which loan given")
        m_Array.Add("Date of loan and advance made")
        m_Array.Add("Tenure of Loan")

        Dim index As Integer
        index = m_Array.Add("Rate of interest")
        ' Because AllowUserToAddRows is False, the grid has no placeholder row, and Rows.Add()
        ' puts row i exactly at index i.
        For i As Integer = 0 To m_Array.Count - 1
            gdv_Import.Rows.Add()
            ' Column 0 is the checkbox, column 1 the visible DETAIL HEADING, and column 2 the
            ' hidden ELEMENT NAME.
            gdv_Import.Rows(i).Cells(1).Value = TryCast(m_Array(i), String)
            gdv_Import.Rows(i).Cells(2).Value = TryCast(m_Array(i), String)

            bllFinparam = New W23ACBLL.FinancialParameter_BLL
            ds_PR16a = bllFinparam.GetData(formtype, GblFcYear, Chakra_year_Id)
            If Not ds_PR16a Is Nothing Then
                If Not ds_PR16a.Tables("M_XBRL_Parameter_Values") Is Nothing Then
                    ' For the parameter values, the white colour is applied whenever the row count
                    ' is anything other than exactly one, including zero.
                    If ds_PR16a.Tables("M_XBRL_Parameter_Values").Rows.Count = 1 Then
                        If gdv_Import.Rows(i).Cells(2).Value = "Name of Company to which loan given" Then
                            gdv_Import.Rows(i).DefaultCellStyle.BackColor = Color.Pink
                        End If
                    Else
                        gdv_Import.Rows(i).DefaultCellStyle.BackColor = Color.White
                    End If
                End If
            End If

            Dim bll_FirstSub As W23ACBLL.Forgnexchanearnexpdetail_BLL
            bll_FirstSub = New W23ACBLL.Forgnexchanearnexpdetail_BLL
            ds_PR16a = bll_FirstSub.GetData(PernmentSpecalItem, formtype, Chakra_year_Id)
            If Not ds_PR16a Is Nothing Then
                If Not ds_PR16a.Tables("T_AG51_ForeignExchng_EarningExpend_Dtls") Is Nothing Then
                    ' This check and the next one change colour only when their table has exactly
                    ' one row. Otherwise they leave the colour set by the earlier checks.
                    If ds_PR16a.Tables("T_AG51_ForeignExchng_EarningExpend_Dtls").Rows.Count = 1 Then
                        If gdv_Import.Rows(i).Cells(2).Value = "Date of loan and advance made" Then
                            gdv_Import.Rows(i).DefaultCellStyle.BackColor = Color.Pink
                        Else
                            gdv_Import.Rows(i).DefaultCellStyle.BackColor = Color.White
                        End If
                    End If
                End If
            End If
            bllGenXml16a = New W23ACBLL.GenXML23ACA_BLL
            ds_GXML16a = bllGenXml16a.GetData(GblFcYear, Chakra_year_Id)
            If Not ds_GXML16a Is Nothing Then
                If Not ds_GXML16a.Tables("XML_Temp2_16A") Is Nothing Then
                    If ds_GXML16a.Tables("XML_Temp2_16A").Rows.Count = 1 Then
                        If gdv_Import.Rows(i).Cells(2).Value = "Tenure of Loan" Then
                            gdv_Import.Rows(i).DefaultCellStyle.BackColor = Color.Pink
                        Else
                            gdv_Import.Rows(i).DefaultCellStyle.BackColor = Color.White
                        End If
                    End If
                End If
            End If
            bllGeneralInfo = New W23ACBLL.GeneralInfo_BLL
            ds_ImportXml = bllGeneralInfo.GetData(GblFcYear, Chakra_year_Id, formtype)
            If Not ds_ImportXml Is Nothing Then
                If Not ds_ImportXml.Tables("M_XBRL_General_Info_Values") Is Nothing Then
                    ' Unlike the checks above, general info counts as present when it has any rows
                    ' at all.
                    If ds_ImportXml.Tables("M_XBRL_General_Info_Values").Rows.Count > 0 Then
                        If gdv_Import.Rows(i).Cells(2).Value = "Rate of interest" Then
                            gdv_Import.Rows(i).DefaultCellStyle.BackColor = Color.Pink
                        Else
                            gdv_Import.Rows(i).DefaultCellStyle.BackColor = Color.White
                        End If
                    End If
                End If
            End If
        Next

    End Sub

    ''' <summary>
    ''' Each ticked row triggers one delete-then-insert pair. The branches are exclusive, so a row
    ''' matches at most one heading. A checkbox that was never touched holds Nothing, which compares
    ''' as False, so that row is skipped.
    ''' </summary>
    Private Sub SaveData()

        For Each row As DataGridViewRow In Me.gdv_Import.Rows
            If row.Cells(0).Value = True And row.Cells(2).Value = "Name of Company to which loan given" Then
                DeleteData()
            ElseIf row.Cells(0).Value = True And row.Cells(2).Value = "Date of loan and advance made" Then
                DeletePermanentspecialItem()
            ElseIf row.Cells(0).Value = True And row.Cells(2).Value = "Tenure of Loan" Then
                DeleteGenXML16a()
            ElseIf row.Cells(0).Value = True And row.Cells(2).Value = "Rate of interest" Then
                DeleteGeneralInfo()
            End If
        Next
        Dim lres As DialogResult
        ' The success message is shown even when no row is ticked. It is also shown without
        ' looking at any delete or insert result.
        lres = MessageBox.Show("Record Imported successfully", MsgBoxTitle, MessageBoxButtons.OK, MessageBoxIcon.Information)

    End Sub

    ''' <summary>
    ''' Handling this event stops the grid from showing its default error dialog when a cell value
    ''' cannot be converted.
    ''' </summary>
    Private Sub gdv_Ledger_DataError(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles gdv_Import.DataError
        e.Cancel = True
    End Sub

    ''' <summary>
    ''' A checkbox cell updates Value only when its edit is committed. Committing as soon as the
    ''' cell turns dirty lets SaveData see a tick that was just made.
    ''' </summary>
    Private Sub gdv_Ledger_CurrentCellDirtyStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles gdv_Import.CurrentCellDirtyStateChanged
        If Me.gdv_Import.IsCurrentCellDirty Then
            Dim val As Boolean = Me.gdv_Import.CommitEdit(DataGridViewDataErrorContexts.Commit)
        End If
    End Sub

    Private Sub ExitFrm(ByVal Sender As Object, ByVal e As EventArgs) Handles btn_Close.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' The stored parameter values are deleted whenever any row exists. AddToXml runs
    ''' whether or not the delete ran.
    ''' </summary>
    Private Sub DeleteData()

        bllFinparam = New W23ACBLL.FinancialParameter_BLL
        ds_PR16a = bllFinparam.GetData(formtype, GblFcYear, Chakra_year_Id)
        If Not ds_PR16a Is Nothing Then
            If Not ds_PR16a.Tables("M_XBRL_Parameter_Values") Is Nothing Then
                If ds_PR16a.Tables("M_XBRL_Parameter_Values").Rows.Count > 0 Then
                    bllFinparam.deleteGetData(formtype, GblFcYear, Chakra_year_Id)
                End If
            End If
        End If
        bllFinparam = Nothing
        AddToXml()
    End Sub

    ''' <summary>
    ''' The delete runs when any general-info row exists, and its Boolean result is not checked.
    ''' AddToGeninfo then re-inserts from the XML.
    ''' </summary>
    Private Sub DeleteGeneralInfo()
        bllGeneralInfo = New W23ACBLL.GeneralInfo_BLL
        ds_ImportXml = bllGeneralInfo.GetData(GblFcYear, Chakra_year_Id, formtype)
        If Not ds_ImportXml Is Nothing Then
            If Not ds_ImportXml.Tables("M_XBRL_General_Info_Values") Is Nothing Then
                If ds_ImportXml.Tables("M_XBRL_General_Info_Values").Rows.Count > 0 Then
                    Dim ibCheck As Boolean
                    ibCheck = bllGeneralInfo.deleteGetData(GblFcYear, Chakra_year_Id, formtype)
                End If
            End If
        End If
        AddToGeninfo()
    End Sub

    ''' <summary>
    ''' The lookup and delete are keyed by PernmentSpecalItem, formtype and Chakra_year_Id. The
    ''' re-insert follows in every case.
    ''' </summary>
    Private Sub DeletePermanentspecialItem()
        Dim bllFirstSub As W23ACBLL.Forgnexchanearnexpdetail_BLL = New W23ACBLL.Forgnexchanearnexpdetail_BLL
        ds_PR16a = bllFirstSub.GetData(PernmentSpecalItem, formtype, Chakra_year_Id)
        If Not ds_PR16a Is Nothing Then
            If Not ds_PR16a.Tables("T_AG51_ForeignExchng_EarningExpend_Dtls") Is Nothing Then
                If ds_PR16a.Tables("T_AG51_ForeignExchng_EarningExpend_Dtls").Rows.Count > 0 Then
                    Dim i = bllFirstSub.deleteGetData(PernmentSpecalItem, formtype, Chakra_year_Id)
                End If
            End If
        End If
        bllFirstSub = Nothing
        AddToPermanentspecialItem()
    End Sub

    ''' <summary>
    ''' These rows are keyed by year and Chakra_year_Id only; formtype plays no part here.
    ''' </summary>
    Private Sub DeleteGenXML16a()
        bllGenXml16a = New W23ACBLL.GenXML23ACA_BLL
        ds_GXML16a = bllGenXml16a.GetData(GblFcYear, Chakra_year_Id)
        If Not ds_GXML16a Is Nothing Then
            If Not ds_GXML16a.Tables("XML_Temp2_16A") Is Nothing Then
                If ds_GXML16a.Tables("XML_Temp2_16A").Rows.Count > 0 Then
                    Dim idCheck As Boolean
                    idCheck = bllGenXml16a.deleteGetData(GblFcYear, Chakra_year_Id)
                End If
            End If
        End If
        bllGenXml16a = Nothing
        AddToGenXML16a()
    End Sub

    ''' <summary>
    ''' Builds one parameter record for each CompanyMaster row whose FlagC1 is null, then appends
    ''' two round-off records, and writes everything with a single Insert. The BLL is typed as
    ''' Object, so its members are bound at run time, and a misspelt member fails only when that
    ''' line runs.
    ''' </summary>
    Private Sub AddToXml()
        If Not ds_Comp Is Nothing Then
            If Not ds_Comp.Tables("CompanyMaster") Is Nothing Then
                bllGeneralInfo = New W23ACBLL.GeneralInfo_BLL
                Dim obllFinParameter As Object = New W23ACBLL.FinancialParameter_BLL
                aobj_Err = BrasatiaException.BrasatiaException.getNewObject
                Dim dRow As DataRow
                For Each dRow In ds_Comp.Tables("CompanyMaster").Select("FlagC1 is null")
                    ' Records are stored against the previous year: a GblFcYear of 2011 is stored
                    ' as 2010.
                    obllFinParameter.Data_FinancialParameter.FyYear = GblFcYear - 1
                    If dRow("Elementname").ToString() = "M_XBRL_General_Info_Values" Then
                        obllFinParameter.Data_FinancialParameter.Data = GetXmlData(dRow("Datacontext").ToString())
                    ElseIf dRow("Elementname").ToString() = "M_XBRL_Authorised_Capital_Values" Then
                        ' The XML text is compared after trimming and upper-casing, so "
                        ' authorised " also matches here.
                        If GetXmlData(CheckNull(dRow("Datacontext"))).ToUpper.Trim = "AUTHORISED" Then
                            obllFinParameter.Data_FinancialParameter.Data = 2
                        ElseIf GetXmlData(CheckNull(dRow("Datacontext"))).ToUpper.Trim = "ISSUED" Then
                            obllFinParameter.Data_FinancialParameter.Data = 3
                        Else
                            obllFinParameter.Data_FinancialParameter.Data = 1
                        End If
                    Else
                        ' Val reads leading digits only: "1234.50" gives 1234.5, "1,234" gives 1,
                        ' and an empty or missing tag gives 0.
                        obllFinParameter.Data_FinancialParameter.Data = Val(GetXmlData(dRow("Datacontext").ToString()))
                    End If
                    ' The flag is empty for the listed AsOnEnd contexts and "XXX" for every other
                    ' unitref value.
                    obllFinParameter.Data_FinancialParameter.FlagC1 = GetFlag(dRow("unitref").ToString())
                    obllFinParameter.Data_FinancialParameter.Elementname = dRow("Elementname").ToString()
                    obllFinParameter.AddData()
                Next
                ' Both extra records take their values from fixed tag names. A tag that is missing
                ' yields 0 through Val.
                obllFinParameter.Data_FinancialParameter.FyYear = GblFcYear - 1
                obllFinParameter.Data_FinancialParameter.Data = Val(GetXmlData("Cin"))
                obllFinParameter.Data_FinancialParameter.FlagC1 = GetFlag("roundOfRef")
                obllFinParameter.Data_FinancialParameter.Elementname = "roundOfRef"
                obllFinParameter.AddData()
                obllFinParameter.Data_FinancialParameter.FyYear = GblFcYear - 1
                obllFinParameter.Data_FinancialParameter.Data = Val(GetXmlData("RoundOff"))
                obllFinParameter.Data_FinancialParameter.FlagC1 = GetFlag("roundOffRef")
                obllFinParameter.Data_FinancialParameter.Elementname = "roundOffRef"
                obllFinParameter.AddData()
                ' Queued records reach storage only here. An exception earlier in the loop ends
                ' the method before Insert runs.
                obllFinParameter.Insert(aobj_Err, Cin)
                obllFinParameter = Nothing
            End If
        End If
    End Sub

    ''' <summary>
    ''' Builds one general-info record for each CompanyMaster row whose element is not in the
    ''' excluded list. Records are queued with AddGeneralInfo and written once by Insert. Rows whose
    ''' XML text is empty are still queued, with the year, element name and an empty flag.
    ''' </summary>
    Private Sub AddToGeninfo()
        If Not ds_Comp Is Nothing Then
            If Not ds_Comp.Tables("CompanyMaster") Is Nothing Then
                bllGeneralInfo = New W23ACBLL.GeneralInfo_BLL
                aobj_Err = BrasatiaException.BrasatiaException.getNewObject
                Dim dRow As DataRow

                For Each dRow In ds_Comp.Tables("CompanyMaster").Select("Elementname not in ('M_XBRL_General_Info_Values','M_XBRL_Primary_Keys_Values','M_XBRL_Authorised_Capital_Values','M_XBRL_Issued_Capital_Values','M_XBRL_Remuneration_To_Directors_Values')")
                    If GetXmlData(dRow("Datacontext").ToString) <> "" Then
                        If dRow("Elementname").ToString() = "M_XBRL_Authorised_Capital_Values" Then
                            If GetXmlData(CheckNull(dRow("Datacontext"))).ToUpper.Trim = "AUTHORISED" Then
                                bllGeneralInfo.Data_GeneralInfo.Data = 2
                            ElseIf GetXmlData(CheckNull(dRow("Datacontext"))).ToUpper.Trim = "ISSUED" Then
                                ' This branch compares the raw Datacontext tag name, not the XML
                                ' value read from it.
                                If CheckNull(dRow("Datacontext")) = "IT_AY" Then
                                    bllGeneralInfo.Data_GeneralInfo.Data = 29
                                Else
                                    bllGeneralInfo.Data_GeneralInfo.Data = 1
                                End If
                            ElseIf GetXmlData(CheckNull(dRow("Datacontext"))).ToUpper.Trim = "PAN" Then
                                bllGeneralInfo.Data_GeneralInfo.Data = 2
                            Else
                                bllGeneralInfo.Data_GeneralInfo.Data = 3
                            End If
                        ElseIf dRow("Elementname").ToString() = "M_XBRL_Date_Values" Then
                            ' Date elements are stored as numbers through DateToNumber. CDate
                            ' throws on text that is not a date, and nothing in this class catches
                            ' it.
                            bllGeneralInfo.Data_GeneralInfo.Data = WebControlCS.UtilHelper.DateToNumber(CDate(GetXmlData(dRow("Datacontext").ToString())))
                        Else
                            bllGeneralInfo.Data_GeneralInfo.Data = GetXmlData(dRow("Datacontext").ToString())
                        End If
                    End If
                    bllGeneralInfo.Data_GeneralInfo.Fyear = GblFcYear - 1
                    bllGeneralInfo.Data_GeneralInfo.Elementname = dRow("Elementname").ToString()
                    bllGeneralInfo.Data_GeneralInfo.FlagC1 = ""
                    bllGeneralInfo.AddGeneralInfo()

                Next
                ' The Boolean result of Insert is kept in bCheck but never read.
                Dim bCheck As Boolean = bllGeneralInfo.Insert(Cin, aobj_Err)
                bllGeneralInfo = Nothing
            End If

        End If
    End Sub


    ''' <summary>
    ''' Pairs consecutive CompanyMaster rows that share an Elementname. A first row starts a record;
    ''' the next row with the same name and Datatype "1" sets PsTransId, queues the record and
    ''' resets the pairing. For example, rows A(0), A(1) queue one record for A, while a lone row B
    ''' never queues one.
    ''' </summary>
    Private Sub AddToPermanentspecialItem()
        If Not ds_Comp Is Nothing Then
            If Not ds_Comp.Tables("CompanyMaster") Is Nothing Then

                Dim str As String = ""
                Dim bllgeneralitem As Object = New W23ACBLL.Forgnexchanearnexpdetail_BLL
                aobj_Err = BrasatiaException.BrasatiaException.getNewObject
                Dim drow As DataRow

                For Each drow In ds_Comp.Tables("CompanyMaster").Select("FlagC1 is null")
                    ' str holds the element name of the record in progress. An empty str means no
                    ' record is waiting for its second row.
                    If str = drow("Elementname").ToString() Then
                        If drow("Datatype").ToString() = "1" Then
                            bllgeneralitem.Data_ForeignExchenignExpendit.PsTransId = Val(GetXmlData(drow("Datacontext").ToString()))
                            bllgeneralitem.AddData()
                            ' Resetting str lets a third row with the same name start a fresh
                            ' record, instead of completing the old one again.
                            str = ""
                        End If
                    Else
                        str = drow("Elementname").ToString()
                        bllgeneralitem.Data_ForeignExchenignExpendit.FyYear = GblFcYear - 1
                        bllgeneralitem.Data_ForeignExchenignExpendit.Elementname = drow("Elementname").ToString()
                        bllgeneralitem.Data_ForeignExchenignExpendit.FlagC1 = ""

                        If drow("Datatype").ToString() = "1" Then
                            bllgeneralitem.Data_ForeignExchenignExpendit.PsTransId = Val(GetXmlData(drow("Datacontext").ToString()))
                        End If
                    End If

                Next

                ' Every queued record is written with Cin in one call. A record that was started
                ' but never paired is not written.
                bllgeneralitem.Insert(Cin, aobj_Err)
                bllgeneralitem = Nothing
            End If
        End If

    End Sub

    ''' <summary>
    ''' Imports the repeating items. It needs an ItemCount tag greater than zero and an Items
    ''' element with children. Each child of the first Items element becomes one record, with its
    ''' Item1 to Item6 children going to Value1 to Value6. Convert.ToInt32 throws if ItemCount is
    ''' not an integer.
    ''' </summary>
    Private Sub AddToGenXML16a()
        If GetXmlData("ItemCount") <> "" Then
            If Convert.ToInt32(GetXmlData("ItemCount")) > 0 Then
                Dim nodeList As XmlNodeList = doc.GetElementsByTagName("Items")
                If nodeList.Count > 0 Then
                    If nodeList(0).ChildNodes.Count > 0 Then
                        Dim obllGenXml As Object = New W23ACBLL.GenXML23ACA_BLL
                        aobj_Err = BrasatiaException.BrasatiaException.getNewObject

                        For Each node As XmlNode In nodeList(0).ChildNodes
                            If Not node("Item1") Is Nothing Then
                                ' CheckNullValue receives a type tag for each column: Item1 uses
                                ' Type1, Items 2, 4 and 5 use Type2, and Items 3 and 6 use Type3.
                                obllGenXml.Data_GenXML.Value1 = CheckNullValue(node("Item1").InnerText, "Type1")
                            End If
                            If Not node("Item2") Is Nothing Then
                                obllGenXml.Data_GenXML.Value2 = CheckNullValue(node("Item2").InnerText, "Type2")
                            End If
                            If Not node("Item3") Is Nothing Then
                                obllGenXml.Data_GenXML.Value3 = CheckNullValue(node("Item3").InnerText, "Type3")
                            End If
                            If Not node("Item4") Is Nothing Then
                                obllGenXml.Data_GenXML.Value4 = CheckNullValue(node("Item4").InnerText, "Type2")
                            End If
                            If Not node("Item5") Is Nothing Then
                                obllGenXml.Data_GenXML.Value5 = CheckNullValue(node("Item5").InnerText, "Type2")
                            End If
                            If Not node("Item6") Is Nothing Then
                                obllGenXml.Data_GenXML.Value6 = CheckNullValue(node("Item6").InnerText, "Type3")
                            End If
                            ' As in the other imports, the record year is one less than GblFcYear.
                            obllGenXml.Data_GenXML.FyYear = GblFcYear - 1
                            obllGenXml.AddData()
                        Next

                        obllGenXml.Insert(Cin, aobj_Err)
                        obllGenXml = Nothing
                    End If
                End If
            End If
        End If
    End Sub


    ''' <summary>
    ''' Save works only when the document has a Form16 element. If it has none, nothing is saved, no
    ''' message is shown and the form stays open. Otherwise the form closes after SaveData, so each
    ''' opening of the form allows one import.
    ''' </summary>
    Private Sub UPDATEGENERALINFO(ByVal sender As Object, ByVal e As EventArgs) Handles btn_Save.Click
        Dim node As XmlNodeList = doc.GetElementsByTagName("Form16")
        If node.Count > 0 Then
            doc = New XmlDocument
            ' Reloading the OuterXml of the first Form16 element makes every later tag lookup
            ' search only inside that element. A tag elsewhere in the original document is no
            ' longer found.
            doc.LoadXml(node.Item(0).OuterXml)
            SaveData()
            Me.Close()
        End If
    End Sub

#End Region


#Region " Use Defined Function "
    ''' <summary>
    ''' Returns the inner text of the first element with the given tag, in document order, from
    ''' anywhere in doc. InnerText joins the text of all its descendants. An empty string comes back
    ''' when no element has that tag.
    ''' </summary>
    Private Function GetXmlData(ByVal str_Val As String) As String
        Dim strVal As String = ""
        Dim knodelist As XmlNodeList = Nothing
        knodelist = doc.GetElementsByTagName(str_Val)
        If knodelist.Count > 0 Then
            strVal = CheckNull(knodelist.Item(0).InnerText)
        End If
        Return strVal
    End Function

    ''' <summary>
    ''' Returns an empty flag for the eleven listed context ids. Any other value, including an empty
    ''' string, gets "XXX".
    ''' </summary>
    Private Function GetFlag(ByVal ContextType As String) As String
        Dim flagValue As String = "XXX"
        If ContextType = "AsOnEnd05" Or ContextType = "AsOnEnd18" Or ContextType = "AsOnEnd35" Or ContextType = "AsOnEnd50" Or ContextType = "AsOnEnd" Or ContextType = "AsOnEnd12" Or ContextType = "AsOnEnd19" Or ContextType = "AsOnEnd47" Or ContextType = "AsOnEnd15" Or ContextType = "AsOnEnd06" Or ContextType = "AsOnEnd41" Then
            flagValue = ""
        End If
        Return flagValue
    End Function

#End Region

End Class
