Partial Public Class frm_GenerateXmlNew
    Inherits System.Windows.Forms.Form

    Friend WithEvents Txt_Sivname As WebControl.WebTextBox
    Friend WithEvents txtLoginid As WebControl.WebTextBox
    Friend WithEvents lblLoginid As System.Windows.Forms.Label
    Friend WithEvents txtPassword As WebControl.WebTextBox
    Friend WithEvents lblLoginpassword As System.Windows.Forms.Label
    Friend WithEvents RdInstaCS As System.Windows.Forms.RadioButton
    Friend WithEvents rdListedCS As System.Windows.Forms.RadioButton
    Friend WithEvents Cmb_NOOFAUDITORSB As WebControl.WebTextBox
    Friend WithEvents RadioButton1 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton2 As System.Windows.Forms.RadioButton
    Friend WithEvents btnAuditor As System.Windows.Forms.Button
    Friend WithEvents RadioButton3 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton6 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton5 As System.Windows.Forms.RadioButton

    Sub SendOption(ByVal Frmtype As String)
        Dim ArrCInApproval As ArrayList
        parVal.SetFormStyle(Me)
        ' frmid and strFormtype are set here and read later by LoadformData and LoadPrevformData,
        ' so this method has to run before any of the loaders.
        frmid = Srch.FinYearId()
        strFormtype = Frmtype
        BindCmbPositon()
        BindCmbSignBy()
        ComboFill.FillApprovalStatus(cmbApprovalStatus)
        ComboFill.FillFormStatus(cmbFormStatus)
        ' Every call replaces ArrCInApproval with a new empty list, so entries from an earlier
        ' call do not carry over.
        ArrCInApproval = New ArrayList
        ' Visible is a Boolean, so 0 converts to False and 1 to True: RadioButton4 is hidden when
        ' the financial-year id is at or above the constant in the test, and shown otherwise.
        If Srch.FinYearId() >= 20140401 Then
            RadioButton4.Visible = 0
        Else
            RadioButton4.Visible = 1
        End If
    End Sub

    Private Sub LoadCompanyData()
        Dim objXLsDesg As W23ACBLL.DesignationMaster
        Dim objCom As W23ACBLL.CompanyMaster, objComData As Object
        objCom = New W23ACBLL.CompanyMaster
        objComData = objCom.GetCompanydata(Srch.Cin)
        ' objXLsDesg is cleared here; LoadMasterData creates a new DesignationMaster in it when it
        ' needs one.
        objXLsDesg = Nothing

    End Sub

    ''' <summary>
    ''' Display text goes into Items and a code into ItemData at the same index. Both lists are
    ''' cleared first so that index i in one list always matches index i in the other.
    ''' </summary>
    Private Sub BindCmbSignBy()
        cmbSignBy.Items.Clear()
        cmbSignBy.ItemData.Clear()

        Dim i As Integer
        i = cmbSignBy.Items.Add("Option 1")
        cmbSignBy.ItemData.Add("1")

        i = cmbSignBy.Items.Add("Option 2")
        cmbSignBy.ItemData.Add("2")
    End Sub

    ''' <summary>
    ''' Four fixed entries with codes E-1, E-2, M-1 and M-2, stored in ItemData at the same
    ''' positions as their display texts.
    ''' </summary>
    Private Sub BindCmbPositon()
        cmbPosition.Items.Clear()
        cmbPosition.ItemData.Clear()


        Dim i As Integer
        i = cmbPosition.Items.Add(Net_Images_Filing_Electronically_using_digital_Signature_Certificate)
        cmbPosition.ItemData.Add("E-1")


        i = cmbPosition.Items.Add(e_form_digital_signature_sign)
        cmbPosition.ItemData.Add("E-2")


        i = cmbPosition.Items.Add(Affixing_Company_Seal_Manually)
        cmbPosition.ItemData.Add("M-1")


        i = cmbPosition.Items.Add(Manual_Sign)
        cmbPosition.ItemData.Add("M-2")

    End Sub

    ''' <summary>
    ''' The district dataset stored in objXLsNewdtblst is the source that cmbvalue filters to fill
    ''' cmbStateId.
    ''' </summary>
    Private Sub LoadDistrictData()
        Dim objXmlStructure As W23ACBLL.XmlStructureMas_BLL
        objXmlStructure = New W23ACBLL.XmlStructureMas_BLL
        objXLsNewdtblst = objXmlStructure.GetData_Form18_District()
        objXmlStructure = Nothing
    End Sub

    Private Sub btnComExit1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnComExit.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Loads company, district, master and auditor data, then the current-period form data, and
    ''' only then fills the auditor grid and details, which read what the loaders stored. When
    ''' GetNoOfSubComp returns 0, the consolidated group is hidden.
    ''' </summary>
    Private Sub LoadMasterData4XAuditorreport()
        LoadCompanyData()
        LoadDistrictData()
        LoadMasterData()
        loadauditor()
        LoadformData()
        FillGridAuditr()
        FillAuditorDetails()
        If GetNoOfSubComp() = 0 Then
            grpConsolidated.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Rebuilds cmbStateId from the rows in the value table whose filter matches strvalue.
    ''' ItemData1 is cleared but not filled here.
    ''' </summary>
    Private Sub cmbvalue(ByVal strvalue As String)
        cmbStateId.Items.Clear()
        cmbStateId.ItemData.Clear()
        cmbStateId.ItemData1.Clear()

        If Not (objXLsNewdtblst Is Nothing) Then

            If Not objXLsNewdtblst.Tables(XMLDataMas_Value) Is Nothing Then
                Dim arr As DataRow()
                Dim ik As Integer
                ' The filter is XMLDataMas_Value_FieldId, then strvalue, then a closing quote.
                ' Single quotes in strvalue are doubled so the Select expression still parses; for
                ' example O'Neil becomes O''Neil.
                arr = objXLsNewdtblst.Tables(XMLDataMas_Value).Select(XMLDataMas_Value_FieldId & Replace(strvalue, "'", "''") & "'")
                For ik = 0 To arr.Length - 1
                    Dim dr As DataRow = arr(ik)
                    Dim i As Integer
                    ' A null text or value becomes an empty string, so every state entry still has
                    ' a matching ItemData entry.
                    i = cmbStateId.Items.Add(parVal.NullToValue(dr.Item(XMLDataMas_Value_FieldText), ""))
                    cmbStateId.ItemData.Add(parVal.NullToValue(dr.Item(XMLDataMas_Value_Value), ""))
                Next
            End If
        End If
    End Sub

#Region "LOAD MasterData"
    Public Sub loadauditor()
        Dim objXMLNew As W23ACBLL.XMLdata_BLL
        Dim objXMLAuditordt As Object
        objXMLNew = New W23ACBLL.XMLdata_BLL
        objXMLAuditordt = objXMLNew.GetDataauditor(Srch.Cin)
        objXMLNew = Nothing
    End Sub
    ''' <summary>
    ''' objXMLLsNewdt, filled here, is the row source for both FillGridBAlSheet and
    ''' FillGridBAlSheetPrev.
    ''' </summary>
    Public Sub LoadMasterData()
        Dim objXLsDesg As W23ACBLL.DesignationMaster, objXMLNew As W23ACBLL.XMLdata_BLL
        Dim ObjXLsDesgdt As Object

        objXMLNew = New W23ACBLL.XMLdata_BLL
        objXMLLsNewdt = objXMLNew.GetData(Srch.Cin)

        objXMLNew = Nothing
        objXLsDesg = New W23ACBLL.DesignationMaster
        ObjXLsDesgdt = objXLsDesg.GetDesignationData

        objXLsDesg = Nothing

        LoadCombo_SecPan()
    End Sub
#End Region

    ''' <summary>
    ''' The master data has to be loaded before LoadPrevformData, because the previous-period grid
    ''' is built from objXMLLsNewdt.
    ''' </summary>
    Private Sub LoadMasterData4XForm10B()
        LoadMasterData()
        LoadPrevformData()
    End Sub

    Private Sub LoadPrevformData()
        Dim objGenInfo As W23ACBLL.GeneralInfo_BLL
        Dim ObjGenInfld_Prev As Object
        objGenInfo = New W23ACBLL.GeneralInfo_BLL
        ' The previous period is looked up with frmid minus one; the signing data for that key
        ' goes to ObjGenInfldsignPrev, which UpdateGridviewCellPrev reads.
        ObjGenInfld_Prev = objGenInfo.GetData(frmid - 1, Srch.Cin, strFormtype)
        ObjGenInfldsignPrev = objGenInfo.GetSigninSRN(frmid - 1, Srch.Cin)
        objGenInfo = Nothing

        ' The grids are filled only after both datasets above have been fetched.
        FillGridBAlSheetPrev()
        FillGridBoardrptPrev()
        FillGridAuditrpvs()
        FillFinPeriodsPrev()
        FillFormdetailsPrev()
    End Sub

    Public Sub LoadformData()
        Dim objGenInfo As W23ACBLL.GeneralInfo_BLL
        Dim ObjGenInfld_Bs_Brd As Object, ObjGenInfldsign As Object
        objGenInfo = New W23ACBLL.GeneralInfo_BLL
        ' The current-period data goes into ObjGenInfld_Bs_Brd and ObjGenInfldsign; the grid fills
        ' below run after the fetch.
        ObjGenInfld_Bs_Brd = objGenInfo.GetData(frmid, Srch.Cin, strFormtype)
        ObjGenInfldsign = objGenInfo.GetSigninSRN(frmid, Srch.Cin)
        objGenInfo = Nothing

        FillGridBAlSheet()
        FillGridBoardrpt()
        FillPrevFinPeriods()
        FillFormdetails()

    End Sub

    ''' <summary>
    ''' A data row adds a grid row only when its Remove3Half_Percent section text matches one of the
    ''' section constants and it has an SRN or payid. cmbSecPAN, however, gets an entry for every
    ''' data row. Example: of three data rows, if the second fails the test, the grid has two rows
    ''' (indexes 0 and 1) and the combo has three entries.
    ''' </summary>
    Public Sub FillGridBAlSheet()
        cmbSecPAN.Items.Clear()
        cmbSecPAN.ItemData.Clear()
        GridBalsheet.Rows.Clear()
        ' FieldCnt counts grid rows, not data rows, because rows that fail the test add no grid
        ' row and the next added row must be addressed at the next free index.
        Dim FieldCnt As Integer = 0
        Dim dr As DataRow
        If Not (objXMLLsNewdt Is Nothing) Then
            If Not objXMLLsNewdt.Tables("XMLDataMas") Is Nothing Then
                If objXMLLsNewdt.Tables("XMLDataMas").Rows.Count > 0 Then

                    For Each dr In objXMLLsNewdt.Tables("XMLDataMas").Rows
                        ' The section text is trimmed and lower-cased before it is compared; for
                        ' Section383, a text that only contains it also counts as a match.
                        If Remove3Half_Percent(CInt(parVal.NullToValue(dr("FieldId"), "0"))).ToString.Trim.ToLower = Section383 Or Remove3Half_Percent(CInt(parVal.NullToValue(dr("FieldId"), "0"))).ToLower.Contains(Section383) Or
                            Remove3Half_Percent(CInt(parVal.NullToValue(dr("FieldId"), "0"))).Trim.ToLower = Section380_14.Trim.ToLower Or Remove3Half_Percent(CInt(parVal.NullToValue(dr("FieldId"), "0"))).Trim.ToLower = Section380_9.Trim.ToLower Or Remove3Half_Percent(CInt(parVal.NullToValue(dr("FieldId"), "0"))).Trim.ToLower = Section382.Trim.ToLower Or Remove3Half_Percent(CInt(parVal.NullToValue(dr("FieldId"), "0"))).ToLower = Section381_2.Trim.ToLower Or Remove3Half_Percent(CInt(parVal.NullToValue(dr("FieldId"), "0"))).ToLower = Section379.Trim.ToLower Or Remove3Half_Percent(CInt(parVal.NullToValue(dr("FieldId"), "0"))).ToLower = Section380_OPTIONAL.Trim.ToLower Then

                            ' Rows with a blank SRN and a blank payid are left out of the grid
                            ' even when their section matches.
                            If parVal.NullToValue(dr("SRN"), "").ToString.Trim.Length > 0 Or parVal.NullToValue(dr("payid"), "").ToString.Trim.Length > 0 Then
                                GridBalsheet.Rows.Add()
                                ' Cell 0 is set from the field id, then the SRN, the caption text,
                                ' the section text and the raw FieldID go into cells 1 to 4.
                                UpdateGridviewCell(GridBalsheet.Rows(FieldCnt), 0, CInt(parVal.NullToValue(dr("FieldID"), "0")))
                                GridBalsheet.Rows(FieldCnt).Cells(1).Value = parVal.NullToValue(dr("SRN"), "")
                                GridBalsheet.Rows(FieldCnt).Cells(2).Value = Remove3Half_Percent(CStr(parVal.NullToValue(dr("FieldHead"), "")), CStr(parVal.NullToValue(dr("FieldCaption"), "")), CStr(parVal.NullToValue(dr("FieldText"), "")))
                                GridBalsheet.Rows(FieldCnt).Cells(3).Value = Remove3Half_Percent(CInt(parVal.NullToValue(dr("FieldId"), "0")))
                                GridBalsheet.Rows(FieldCnt).Cells(4).Value = parVal.NullToValue(dr("FieldID"), "0")
                                FieldCnt = FieldCnt + 1
                            End If
                        End If
                        ' The combo text and its FieldID in ItemData are added as a pair, keeping
                        ' both lists at the same index.
                        cmbSecPAN.Items.Add(Remove3Half_Percent(CStr(parVal.NullToValue(dr("FieldHead"), "")), CStr(parVal.NullToValue(dr("FieldCaption"), "")), CStr(parVal.NullToValue(dr("FieldText"), ""))))
                        cmbSecPAN.ItemData.Add(parVal.NullToValue(dr("FieldID"), "0"))
                    Next dr
                End If
            End If
        End If
        cmbSecPAN.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Unlike FillGridBAlSheet, every data row goes into the grid with no section or SRN test, so
    ''' counter i always equals the data row's index.
    ''' </summary>
    Private Sub FillGridBAlSheetPrev()
        cmbSecPAN.Items.Clear()
        cmbSecPAN.ItemData.Clear()
        GridBalsheet.Rows.Clear()
        Dim i As Integer = 0
        Dim dr As DataRow
        If Not (objXMLLsNewdt Is Nothing) Then
            If Not objXMLLsNewdt.Tables("XMLDataMas") Is Nothing Then
                If objXMLLsNewdt.Tables("XMLDataMas").Rows.Count > 0 Then
                    For Each dr In objXMLLsNewdt.Tables("XMLDataMas").Rows
                        GridBalsheet.Rows.Add()
                        ' The signed state of each row is taken from the previous period's signing
                        ' data, not the current one.
                        UpdateGridviewCellPrev(GridBalsheet.Rows(i), 0, CInt(parVal.NullToValue(dr("FieldID"), "0")))
                        GridBalsheet.Rows(i).Cells(1).Value = parVal.NullToValue(dr("SRN"), "")

                        GridBalsheet.Rows(i).Cells(2).Value = Remove3Half_Percent(CStr(parVal.NullToValue(dr("FieldHead"), "")), CStr(parVal.NullToValue(dr("FieldCaption"), "")), CStr(parVal.NullToValue(dr("FieldText"), "")))

                        GridBalsheet.Rows(i).Cells(3).Value = Remove3Half_Percent(CInt(parVal.NullToValue(dr("FieldId"), "0")))

                        GridBalsheet.Rows(i).Cells(4).Value = parVal.NullToValue(dr("FieldID"), "0")

                        cmbSecPAN.Items.Add(Remove3Half_Percent(CStr(parVal.NullToValue(dr("FieldHead"), "")), CStr(parVal.NullToValue(dr("FieldCaption"), "")), CStr(parVal.NullToValue(dr("FieldText"), ""))))
                        cmbSecPAN.ItemData.Add(parVal.NullToValue(dr("FieldID"), "0"))
                        i = i + 1
                    Next dr
                End If
            End If
        End If
        cmbSecPAN.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Looks for a previous-period signing row with the same FieldID and iseq. If one or more are
    ''' found, cell 5 is ticked and cell 6 is set to the in-progress approval status. With no match,
    ''' or no signing data, the row's cells are left as they were.
    ''' </summary>
    Private Sub UpdateGridviewCellPrev(ByRef dgGVR As System.Windows.Forms.DataGridViewRow, ByVal intseq As Integer, ByVal intfieldid As Integer)
        If Not (ObjGenInfldsignPrev Is Nothing) Then
            If Not ObjGenInfldsignPrev.Tables("GenInfofields") Is Nothing Then
                ' The filter is built from two Integers, so no quoting or escaping is needed; the
                ' callers shown always pass 0 for the sequence.
                Dim dr() As DataRow = ObjGenInfldsignPrev.Tables("GenInfofields").Select("FieldID=" & intfieldid & " and iseq=" & intseq)
                If dr.Length > 0 Then
                    dgGVR.Cells(5).Value = True
                    dgGVR.Cells(6).Value = ApprovalStatus_In_Progress
                End If
            End If
        End If
    End Sub

End Class
