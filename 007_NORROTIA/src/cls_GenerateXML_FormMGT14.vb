Imports System.Text
Imports WebControlCS.UtilHelper

''' <summary>
''' Builds an XML filing document for one form record by walking a stored tag layout row by row and
''' appending tags, literal text and looked-up values to one shared StringBuilder, which is then
''' saved to a file. The two-argument constructor fixes the year and record id, and every lookup
''' filters on that id. CheckCOPExists is the only caller of LoadAll, which fills the layout and
''' form datasets, so it must run before either generate method. Value rows go through the two
''' ReplaceVariable overloads, and table markers hand control to routines that append one block per
''' matching data row.
''' </summary>
Public Class cls_GenerateXML_FormMGT14
    ''' <summary>
    ''' Error list returned by ErrorSummary; it is created only by the two-argument constructor, as
    ''' is the summary list below.
    ''' </summary>
    Dim alErrorSummary As ArrayList
    Dim alSummary As ArrayList
    ''' <summary>
    ''' Output buffer shared by every generate and table routine. It is never cleared, so a second
    ''' generate call on the same instance writes the earlier content again, ahead of the new
    ''' content.
    ''' </summary>
    Dim xmlStr As StringBuilder
    ''' <summary>
    ''' Financial year passed to both data loads in LoadAll.
    ''' </summary>
    Dim Year As Integer
    ''' <summary>
    ''' Layout dataset. It holds the tag layout tables, and also the company master and position
    ''' tables that the placeholder lookups read.
    ''' </summary>
    Dim dtStructure As DataSet
    ''' <summary>
    ''' Form dataset for the year and record, filled by LoadAll and read by every lookup and table
    ''' routine.
    ''' </summary>
    Dim ds_Form As DataSet
    Public mdl_Decimal As Integer = 2
    ''' <summary>
    ''' Record id from the constructor. Every Select filter compares a key column against it; for
    ''' example, an id of 7 gives a filter such as "AddressType = 7".
    ''' </summary>
    Dim mdl_VoucherNum As Integer
    ''' <summary>
    ''' First COP amount found by CheckCOPExists. It keeps its previous value when a later call
    ''' finds no COP row.
    ''' </summary>
    Dim mdl_COPAmount As Double = 0.00
    ''' <summary>
    ''' Licence number found by CheckCOPExists. It is set only when the COP amount is above zero.
    ''' </summary>
    Dim mdl_LicNo As String = ""

    ''' <summary>
    ''' Leaves the buffer and both summary lists unset, so a generate call on an instance made this
    ''' way fails on its first Append. Output needs the two-argument form.
    ''' </summary>
    Sub New()

    End Sub
    ''' <summary>
    ''' Starts an empty buffer and empty lists, and records the year and the record id that LoadAll
    ''' and all filters use. No data is loaded here.
    ''' </summary>
    Sub New(ByVal FYear As Integer, ByVal FormMGT14ID As Integer)
        xmlStr = New StringBuilder
        Year = FYear
        alErrorSummary = New ArrayList
        alSummary = New ArrayList
        mdl_VoucherNum = FormMGT14ID
    End Sub
    ''' <summary>
    ''' Returns the list instance itself, so callers see and can change the same entries the class
    ''' holds.
    ''' </summary>
    Public ReadOnly Property ErrorSummary() As ArrayList
        Get
            Return alErrorSummary
        End Get
    End Property

    Public ReadOnly Property Summary() As ArrayList
        Get
            Return alSummary
        End Get
    End Property

    ''' <summary>
    ''' Replaces both datasets on every call: the layout for the year from XmlStructureMas_BLL, and
    ''' the form data for the year, record id and mdl_ResultType from Form23_BLL. Nothing else in
    ''' the class loads them, so both generate methods depend on an earlier call that reaches here.
    ''' </summary>
    Private Sub LoadAll()
        Dim vbbfn As New W23ACBLL.XmlStructureMas_BLL
        dtStructure = vbbfn.GetData_XmlStructure_FormMGT14(Year)
        vbbfn = Nothing
        Dim vffn As New W23ACBLL.Form23_BLL
        ds_Form = vffn.GetData_FormMGT14_Gen(Year, mdl_VoucherNum, mdl_ResultType)
        vffn = Nothing
    End Sub
    ''' <summary>
    ''' Reloads the data, then returns True only when a COP amount above zero exists and no licence
    ''' number is found for the record's company. For example, an amount of 150.00 with a blank
    ''' licence gives True, and the same amount with a licence gives False. An amount of 0 gives
    ''' False without any licence lookup.
    ''' </summary>
    Public Function CheckCOPExists() As Boolean
        LoadAll()
        Dim blnRslt As Boolean = False

        If Not ds_Form Is Nothing Then
            If Not ds_Form.Tables(tbl_Mgt.E_COP) Is Nothing Then
                If ds_Form.Tables(tbl_Mgt.E_COP).Rows.Count > 0 Then
                    ' Only the first COP row is read, and its amount goes through the DT_DECIMAL
                    ' conversion before CDbl.
                    mdl_COPAmount = CDbl(ConvertToDBValue(ds_Form.Tables(tbl_Mgt.E_COP).Rows(0).Item(tbl_Mgt.E_COP_Amount), DT_DECIMAL))
                End If
            End If
        End If

        ' The licence lookup runs only for a positive amount, so a zero, negative or missing
        ' amount returns False.
        If mdl_COPAmount > 0 Then
            If Not ds_Form Is Nothing Then
                If Not ds_Form.Tables(tbl_Mgt.E_ADDRSS) Is Nothing Then
                    If ds_Form.Tables(tbl_Mgt.E_ADDRSS).Rows.Count > 0 Then
                        ' Address rows whose AddressType equals the record id select the company.
                        ' The column name is written as a literal here, while the other lookups
                        ' use tbl_Mgt.E_ADDRSS_AddType.
                        Dim folders() As DataRow = ds_Form.Tables(tbl_Mgt.E_ADDRSS).Select("AddressType = " & mdl_VoucherNum)
                        If folders.Length > 0 Then
                            If Not dtStructure Is Nothing Then
                                If Not dtStructure.Tables(tbl_Mgt.E_COMP_MAS) Is Nothing Then
                                    ' Company master rows live in the layout dataset, so the
                                    ' company id from the first matching address row is looked up
                                    ' there, not in the form data.
                                    Dim compFolders() As DataRow = dtStructure.Tables(tbl_Mgt.E_COMP_MAS).Select(tbl_Mgt.E_ID & " = " & ConvertToDBValue(folders(0).Item(tbl_Mgt.E_ADDRSS_CompID), DT_NUM))
                                    If compFolders.Length > 0 Then
                                        mdl_LicNo = NullToString(compFolders(0).Item(tbl_Mgt.E_COMP_LICNO))

                                    End If
                                End If
                            End If
                        End If
                    End If
                End If
            End If

            ' A licence made only of spaces counts as missing. Because mdl_LicNo is a field, a
            ' licence found on an earlier call still counts when this call finds no company row.
            If mdl_LicNo.Trim().Length = 0 Then
                blnRslt = True
            End If
        End If
        Return blnRslt
    End Function
    ''' <summary>
    ''' Returns True without inspecting any data.
    ''' </summary>
    Public Function Validate() As Boolean
        Dim blnRslt As Boolean = True
        Return blnRslt
    End Function
    ''' <summary>
    ''' Resolves a named placeholder from the layout to its text. The name is trimmed and
    ''' lower-cased, and so is each constant, so case and surrounding spaces never affect the match.
    ''' An unmatched name, or a missing table or row, returns the empty string set first.
    ''' </summary>
    Private Function ReplaceVariable(ByVal v_StruText As String) As String
        ReplaceVariable = ""
        Select Case v_StruText.Trim.ToLower
            Case ALSETTINGS_VAR.MapFile.ISO_12022.Trim.ToLower
                ' Yields the number of items in the tree view on frmMenu, as text.
                ReplaceVariable = CStr(frmMenu.tvwMenu.Items.Count)
            Case ALSETTINGS_VAR.MapFile.Generation_date_time.Trim.ToLower
                ' Yields mdl_GenDateTime unchanged.
                ReplaceVariable = mdl_GenDateTime
            Case FormMgt_Tab.Mgt_2.File_Address.Trim.ToLower
                If Not ds_Form Is Nothing Then
                    If Not ds_Form.Tables(tbl_Mgt.E_COP) Is Nothing Then
                        If ds_Form.Tables(tbl_Mgt.E_COP).Rows.Count > 0 Then
                            ' Takes the address column of the first COP row, trimmed.
                            ReplaceVariable = NullToString(ds_Form.Tables(tbl_Mgt.E_COP).Rows(0).Item(tbl_Mgt.E_COP_Address)).Trim
                        End If
                    End If
                End If
            Case FormMgt_Tab.Mgt_1.Address_1.Trim.ToLower
                If Not ds_Form Is Nothing Then
                    If Not ds_Form.Tables(tbl_Mgt.E_COP) Is Nothing AndAlso ds_Form.Tables(tbl_Mgt.E_COP).Rows.Count > 0 Then
                        If Not ds_Form.Tables(tbl_Mgt.E_COMP) Is Nothing Then
                            ' The company is found through the company id on the first COP row.
                            ' Here the company rows come from the form dataset, not the layout
                            ' dataset.
                            Dim folders() As DataRow = ds_Form.Tables(tbl_Mgt.E_COMP).Select(tbl_Mgt.E_COMP_ID & " = " & ds_Form.Tables(tbl_Mgt.E_COP).Rows(0).Item(tbl_Mgt.E_COMP_ID))
                            If folders.Length > 0 Then
                                ' Each non-blank address line is appended trimmed, with a trailing
                                ' comma, and blank lines are skipped. Lines "A1", "", "A3", ""
                                ' therefore give "A1,A3," before the postcode part.
                                If NullToString(folders(0).Item(tbl_Mgt.E_COMP_Address1)).Trim.Length > 0 Then
                                    ReplaceVariable = NullToString(folders(0).Item(tbl_Mgt.E_COMP_Address1)).Trim & ","
                                End If
                                If NullToString(folders(0).Item(tbl_Mgt.E_COMP_Address2)).Trim.Length > 0 Then
                                    ReplaceVariable = ReplaceVariable & NullToString(folders(0).Item(tbl_Mgt.E_COMP_Address2)).Trim & ","
                                End If
                                If NullToString(folders(0).Item(tbl_Mgt.E_COMP_Address3)).Trim.Length > 0 Then
                                    ReplaceVariable = ReplaceVariable & NullToString(folders(0).Item(tbl_Mgt.E_COMP_Address3)).Trim & ","
                                End If
                                If NullToString(folders(0).Item(tbl_Mgt.E_COMP_Address4)).Trim.Length > 0 Then
                                    ReplaceVariable = ReplaceVariable & NullToString(folders(0).Item(tbl_Mgt.E_COMP_Address4)).Trim & ","
                                End If
                                ' The postcode and state columns are converted to integers and
                                ' passed to ConvertNum2Word and ConvertNum2Word_Capitalize. The
                                ' result ends with the postcode text, a comma, the state text, a
                                ' space, and then the trimmed country.
                                ReplaceVariable = ReplaceVariable & ConvertNum2Word(CInt(ConvertToDBValue(folders(0).Item(tbl_Mgt.E_COMP_Postcode), DT_NUM))).Trim & ","
                                ReplaceVariable = ReplaceVariable & ConvertNum2Word_Capitalize(CInt(ConvertToDBValue(folders(0).Item(tbl_Mgt.E_COMP_State), DT_NUM))).Trim & " "
                                ReplaceVariable &= NullToString(folders(0).Item(tbl_Mgt.E_COMP_Country)).Trim
                            End If
                        End If
                    End If
                End If
            Case FormMgt_Tab.Mgt_1.Address_2.Trim.ToLower
                If Not ds_Form Is Nothing Then
                    If Not ds_Form.Tables(tbl_Mgt.E_COP) Is Nothing AndAlso ds_Form.Tables(tbl_Mgt.E_COP).Rows.Count > 0 Then
                        If Not ds_Form.Tables(tbl_Mgt.E_COMP) Is Nothing Then
                            Dim folders() As DataRow = ds_Form.Tables(tbl_Mgt.E_COMP).Select(tbl_Mgt.E_COMP_ID & " = " & ds_Form.Tables(tbl_Mgt.E_COP).Rows(0).Item(tbl_Mgt.E_COMP_ID))
                            If folders.Length > 0 Then
                                ' Returns the company address column as stored, without trimming.
                                ReplaceVariable = NullToString(folders(0).Item(tbl_Mgt.E_COMP_Address))
                            End If
                        End If

                    End If
                End If
            Case FormMgt_Tab.Mgt_1.SSMNo.Trim.ToLower
                If Not ds_Form Is Nothing Then
                    If ds_Form.Tables(tbl_Mgt.E_ADDRSS) IsNot Nothing Then
                        ' Finds the record's address rows by type, then the member row whose id
                        ' matches the member id on the first of those rows.
                        Dim folders() As DataRow = ds_Form.Tables(tbl_Mgt.E_ADDRSS).Select(tbl_Mgt.E_ADDRSS_AddType & " = " & mdl_VoucherNum)
                        If folders.Length > 0 Then
                            If ds_Form.Tables(tbl_Mgt.E_MANAGPOSMemd) IsNot Nothing Then
                                If ds_Form.Tables(tbl_Mgt.E_MANAGPOSMemd).Rows.Count > 0 Then
                                    Dim memdFolders() As DataRow = ds_Form.Tables(tbl_Mgt.E_MANAGPOSMemd).Select(tbl_Mgt.E_ID & " = " & ConvertToDBValue(folders(0).Item(tbl_Mgt.E_MANAGMEMD_ID), DT_NUM))
                                    If memdFolders.Length > 0 Then
                                        ' The second name column is used when it is non-empty;
                                        ' otherwise the first name column is used. Both are
                                        ' trimmed.
                                        If ConvertToDBValue(memdFolders(0).Item(tbl_Mgt.E_MANAGMEMD_NAME2), DT_CHAR) <> "" Then
                                            ReplaceVariable = ConvertToDBValue(memdFolders(0).Item(tbl_Mgt.E_MANAGMEMD_NAME2), DT_CHAR).ToString.Trim
                                        Else
                                            ReplaceVariable = ConvertToDBValue(memdFolders(0).Item(tbl_Mgt.E_MANAGMEMD_NAME1), DT_CHAR).ToString.Trim
                                        End If
                                    End If
                                End If
                            End If
                        End If
                    End If
                End If
            Case FormMgt_Tab.Mgt_4.AUD_Dir_Top_Dir.Trim.ToLower
                If Not ds_Form Is Nothing Then
                    If Not ds_Form.Tables(tbl_Mgt.E_ADDRSS) Is Nothing Then
                        ' Follows the first address row to the member row, then to the position
                        ' row in the layout dataset, to reach the member's position code.
                        Dim folders() As DataRow = ds_Form.Tables(tbl_Mgt.E_ADDRSS).Select(tbl_Mgt.E_ADDRSS_AddType & " = " & mdl_VoucherNum)
                        If folders.Length > 0 Then
                            If Not ds_Form.Tables(tbl_Mgt.E_MANAGPOSMemd) Is Nothing Then
                                If ds_Form.Tables(tbl_Mgt.E_MANAGPOSMemd).Rows.Count > 0 Then
                                    Dim memdFolders() As DataRow = ds_Form.Tables(tbl_Mgt.E_MANAGPOSMemd).Select(tbl_Mgt.E_ID & " = " & ConvertToDBValue(folders(0).Item(tbl_Mgt.E_MANAGMEMD_ID), DT_NUM))
                                    If memdFolders.Length > 0 Then
                                        If Not dtStructure.Tables(tbl_Mgt.E_POSITION) Is Nothing Then
                                            If dtStructure.Tables(tbl_Mgt.E_POSITION).Rows.Count > 0 Then
                                                Dim posFolders() As DataRow = dtStructure.Tables(tbl_Mgt.E_POSITION).Select(tbl_Mgt.E_ID & " = " & ConvertToDBValue(memdFolders(0).Item(tbl_Mgt.E_MANAGMEMD_POSID), DT_NUM))
                                                If posFolders.Length > 0 Then
                                                    ' The stored code is lower-cased and trimmed before
                                                    ' the comparison, so it can match only a FORMMGT_Pos
                                                    ' name constant that is itself lower-case. Two names
                                                    ' map to the FD code, and an unmatched name gives an
                                                    ' empty result.
                                                    If ConvertToDBValue(posFolders(0).Item(tbl_Mgt.E_MANAGMEMD_POSTCD), DT_CHAR).ToString.ToLower.Trim = FORMMGT_Pos.Name_CA Then
                                                        'Director
                                                        ReplaceVariable = FORMMGT_Pos.Code_D
                                                    ElseIf ConvertToDBValue(posFolders(0).Item(tbl_Mgt.E_MANAGMEMD_POSTCD), DT_CHAR).ToString.ToLower.Trim = FORMMGT_Pos.Name_FA Then
                                                        'Finance Manager
                                                        ReplaceVariable = FORMMGT_Pos.Code_FM
                                                    ElseIf ConvertToDBValue(posFolders(0).Item(tbl_Mgt.E_MANAGMEMD_POSTCD), DT_CHAR).ToString.ToLower.Trim = FORMMGT_Pos.Name_CS Then
                                                        ReplaceVariable = FORMMGT_Pos.Code_S
                                                    ElseIf ConvertToDBValue(posFolders(0).Item(tbl_Mgt.E_MANAGMEMD_POSTCD), DT_CHAR).ToString.ToLower.Trim = FORMMGT_Pos.Name_WFD Or
                                                       ConvertToDBValue(posFolders(0).Item(tbl_Mgt.E_MANAGMEMD_POSTCD), DT_CHAR).ToString.ToLower.Trim = FORMMGT_Pos.Name_MFD Then
                                                        'Financial Director 
                                                        ReplaceVariable = FORMMGT_Pos.Code_FD
                                                    Else
                                                        ReplaceVariable = ""
                                                    End If
                                                End If
                                            End If
                                        End If
                                    End If
                                End If
                            End If
                        End If
                    End If
                End If
            ' Fax, telephone, licence and incorporation country all follow the same path. Each
            ' takes the first address row of the record's type, finds its company row in the
            ' layout dataset, and returns one column trimmed.
            Case FormMgt_Tab.Mgt_1.Fax_No.Trim.ToLower
                If Not ds_Form Is Nothing Then
                    If Not ds_Form.Tables(tbl_Mgt.E_ADDRSS) Is Nothing Then
                        Dim folders() As DataRow = ds_Form.Tables(tbl_Mgt.E_ADDRSS).Select(tbl_Mgt.E_ADDRSS_AddType & " = " & mdl_VoucherNum)
                        If folders.Length > 0 Then
                            If Not dtStructure.Tables(tbl_Mgt.E_COMP_MAS) Is Nothing Then
                                If dtStructure.Tables(tbl_Mgt.E_COMP_MAS).Rows.Count > 0 Then
                                    Dim compFolders() As DataRow = dtStructure.Tables(tbl_Mgt.E_COMP_MAS).Select(tbl_Mgt.E_ID & " = " & ConvertToDBValue(folders(0).Item(tbl_Mgt.E_ADDRSS_CompID), DT_NUM))
                                    If compFolders.Length > 0 Then
                                        ReplaceVariable = ConvertToDBValue(compFolders(0).Item(tbl_Mgt.E_COMP_Fax), DT_CHAR).ToString.Trim
                                    End If
                                End If
                            End If
                        End If
                    End If
                End If
            Case FormMgt_Tab.Mgt_1.Tel_No.Trim.ToLower
                If Not ds_Form Is Nothing Then
                    If Not ds_Form.Tables(tbl_Mgt.E_ADDRSS) Is Nothing Then
                        Dim folders() As DataRow = ds_Form.Tables(tbl_Mgt.E_ADDRSS).Select(tbl_Mgt.E_ADDRSS_AddType & " = " & mdl_VoucherNum)
                        If folders.Length > 0 Then
                            If Not dtStructure.Tables(tbl_Mgt.E_COMP_MAS) Is Nothing Then
                                If dtStructure.Tables(tbl_Mgt.E_COMP_MAS).Rows.Count > 0 Then
                                    Dim compFolders() As DataRow = dtStructure.Tables(tbl_Mgt.E_COMP_MAS).Select(tbl_Mgt.E_ID & " = " & ConvertToDBValue(folders(0).Item(tbl_Mgt.E_ADDRSS_CompID), DT_NUM))
                                    If compFolders.Length > 0 Then
                                        ReplaceVariable = ConvertToDBValue(compFolders(0).Item(tbl_Mgt.E_COMP_PhoneNo), DT_CHAR).ToString.Trim
                                    End If
                                End If
                            End If
                        End If
                    End If
                End If
            ' Returns the same licence column that CheckCOPExists tests, trimmed.
            Case FormMgt_Tab.Mgt_1.Lic_No.Trim.ToLower
                If Not ds_Form Is Nothing Then
                    If Not ds_Form.Tables(tbl_Mgt.E_ADDRSS) Is Nothing Then
                        Dim folders() As DataRow = ds_Form.Tables(tbl_Mgt.E_ADDRSS).Select(tbl_Mgt.E_ADDRSS_AddType & " = " & mdl_VoucherNum)
                        If folders.Length > 0 Then
                            If Not dtStructure.Tables(tbl_Mgt.E_COMP_MAS) Is Nothing Then
                                If dtStructure.Tables(tbl_Mgt.E_COMP_MAS).Rows.Count > 0 Then
                                    Dim compFolders() As DataRow = dtStructure.Tables(tbl_Mgt.E_COMP_MAS).Select(tbl_Mgt.E_ID & " = " & ConvertToDBValue(folders(0).Item(tbl_Mgt.E_ADDRSS_CompID), DT_NUM))
                                    If compFolders.Length > 0 Then
                                        ReplaceVariable = ConvertToDBValue(compFolders(0).Item(tbl_Mgt.E_COMP_LICNO), DT_CHAR).ToString.Trim
                                    End If
                                End If
                            End If
                        End If

                    End If
                End If
            Case FormMgt_Tab.Mgt_1.Incorporate_Country.Trim.ToLower
                If Not dtStructure Is Nothing Then
                    If Not ds_Form.Tables(tbl_Mgt.E_ADDRSS) Is Nothing Then
                        Dim folders() As DataRow = ds_Form.Tables(tbl_Mgt.E_ADDRSS).Select(tbl_Mgt.E_ADDRSS_AddType & " = " & mdl_VoucherNum)
                        If folders.Length > 0 Then
                            If Not dtStructure.Tables(tbl_Mgt.E_COMP_MAS) Is Nothing Then
                                If dtStructure.Tables(tbl_Mgt.E_COMP_MAS).Rows.Count > 0 Then
                                    Dim compFolders() As DataRow = dtStructure.Tables(tbl_Mgt.E_COMP_MAS).Select(tbl_Mgt.E_ID & " = " & ConvertToDBValue(folders(0).Item(tbl_Mgt.E_ADDRSS_CompID), DT_NUM))
                                    If compFolders.Length > 0 Then
                                        ReplaceVariable = ConvertToDBValue(compFolders(0).Item(tbl_Mgt.E_COMP_IncCountry), DT_CHAR).ToString.Trim
                                    End If
                                End If
                            End If
                        End If
                    End If
                End If
            ' This case and those down to AUD_Dir_Top_MemN2 read the first director-disclosure row
            ' whose RefID equals the record id, and return one column of it as text. Each
            ' placeholder takes the column given in its own line; for example, Amount_Paid returns
            ' the E_MEMB_Date column.
            Case FormMgt_Tab.Mgt_1.Amount_Paid.Trim.ToLower
                If Not ds_Form Is Nothing Then
                    If Not ds_Form.Tables(tbl_Mgt.MgtACC1_DisclosureDirector) Is Nothing Then
                        Dim folders() As DataRow = ds_Form.Tables(tbl_Mgt.MgtACC1_DisclosureDirector).Select(tbl_Mgt.E_MEMB_RefID & " = " & mdl_VoucherNum)
                        If folders.Length > 0 Then
                            ReplaceVariable = CStr(ConvertToDBValue(folders(0).Item(tbl_Mgt.E_MEMB_Date), DT_CHAR))
                        End If
                    End If
                End If
            Case FormMgt_Tab.Mgt_1.COP_Date.Trim.ToLower
                If Not ds_Form Is Nothing Then
                    If Not ds_Form.Tables(tbl_Mgt.MgtACC1_DisclosureDirector) Is Nothing Then
                        Dim folders() As DataRow = ds_Form.Tables(tbl_Mgt.MgtACC1_DisclosureDirector).Select(tbl_Mgt.E_MEMB_RefID & " = " & mdl_VoucherNum)
                        If folders.Length > 0 Then
                            ' COP_Date and AUD_Dir_Top_MemN2 both return the E_MEMB_Category
                            ' column.
                            ReplaceVariable = CStr(ConvertToDBValue(folders(0).Item(tbl_Mgt.E_MEMB_Category), DT_CHAR))
                        End If
                    End If
                End If
            Case FormMgt_Tab.Mgt_4.Amount_Decim.Trim.ToLower
                If Not ds_Form Is Nothing Then
                    If Not ds_Form.Tables(tbl_Mgt.MgtACC1_DisclosureDirector) Is Nothing Then
                        Dim folders() As DataRow = ds_Form.Tables(tbl_Mgt.MgtACC1_DisclosureDirector).Select(tbl_Mgt.E_MEMB_RefID & " = " & mdl_VoucherNum)
                        If folders.Length > 0 Then
                            ReplaceVariable = CStr(ConvertToDBValue(folders(0).Item(tbl_Mgt.E_MEMB_Remark), DT_CHAR))
                        End If
                    End If
                End If
            Case FormMgt_Tab.Mgt_4.COP_Submit_Date.Trim.ToLower
                If Not ds_Form Is Nothing Then
                    If Not ds_Form.Tables(tbl_Mgt.MgtACC1_DisclosureDirector) Is Nothing Then
                        Dim folders() As DataRow = ds_Form.Tables(tbl_Mgt.MgtACC1_DisclosureDirector).Select(tbl_Mgt.E_MEMB_RefID & " = " & mdl_VoucherNum)
                        If folders.Length > 0 Then
                            ReplaceVariable = CStr(ConvertToDBValue(folders(0).Item(tbl_Mgt.E_MEMB_Status), DT_CHAR))
                        End If
                    End If
                End If
            Case FormMgt_Tab.Mgt_4.AUD_Dec_Date.Trim.ToLower
                If Not ds_Form Is Nothing Then
                    If Not ds_Form.Tables(tbl_Mgt.MgtACC1_DisclosureDirector) Is Nothing Then
                        Dim folders() As DataRow = ds_Form.Tables(tbl_Mgt.MgtACC1_DisclosureDirector).Select(tbl_Mgt.E_MEMB_RefID & " = " & mdl_VoucherNum)
                        If folders.Length > 0 Then
                            ReplaceVariable = CStr(ConvertToDBValue(folders(0).Item(tbl_Mgt.E_MANAGMEMD_ID), DT_CHAR))
                        End If
                    End If
                End If
            Case FormMgt_Tab.Mgt_4.AUD_Dir_Top_MemN1.Trim.ToLower
                If Not ds_Form Is Nothing Then
                    If Not ds_Form.Tables(tbl_Mgt.MgtACC1_DisclosureDirector) Is Nothing Then
                        Dim folders() As DataRow = ds_Form.Tables(tbl_Mgt.MgtACC1_DisclosureDirector).Select(tbl_Mgt.E_MEMB_RefID & " = " & mdl_VoucherNum)
                        If folders.Length > 0 Then
                            ReplaceVariable = CStr(ConvertToDBValue(folders(0).Item(tbl_Mgt.E_MEMB_State), DT_CHAR))
                        End If
                    End If
                End If
            Case FormMgt_Tab.Mgt_4.Dec_Gender.Trim.ToLower
                If Not ds_Form Is Nothing Then
                    If Not ds_Form.Tables(tbl_Mgt.MgtACC1_DisclosureDirector) Is Nothing Then
                        Dim folders() As DataRow = ds_Form.Tables(tbl_Mgt.MgtACC1_DisclosureDirector).Select(tbl_Mgt.E_MEMB_RefID & " = " & mdl_VoucherNum)
                        If folders.Length > 0 Then
                            ' Type values 1 to 4 each set the result; any other value leaves the
                            ' empty default.
                            If ConvertToDBValue(folders(0).Item(tbl_Mgt.E_MEMB_Type), DT_NUM) = 1 Then
                                ReplaceVariable = ""
                            ElseIf ConvertToDBValue(folders(0).Item(tbl_Mgt.E_MEMB_Type), DT_NUM) = 2 Then
                                ReplaceVariable = ""
                            ElseIf ConvertToDBValue(folders(0).Item(tbl_Mgt.E_MEMB_Type), DT_NUM) = 3 Then
                                ReplaceVariable = ""
                            ElseIf ConvertToDBValue(folders(0).Item(tbl_Mgt.E_MEMB_Type), DT_NUM) = 4 Then
                                ReplaceVariable = ""
                            End If
                        End If
                    End If
                End If
            Case FormMgt_Tab.Mgt_4.AUD_Dir_Top_MemN2.Trim.ToLower
                If Not ds_Form Is Nothing Then
                    If Not ds_Form.Tables(tbl_Mgt.MgtACC1_DisclosureDirector) Is Nothing Then
                        Dim folders() As DataRow = ds_Form.Tables(tbl_Mgt.MgtACC1_DisclosureDirector).Select(tbl_Mgt.E_MEMB_RefID & " = " & mdl_VoucherNum)
                        If folders.Length > 0 Then
                            ReplaceVariable = CStr(ConvertToDBValue(folders(0).Item(tbl_Mgt.E_MEMB_Category), DT_CHAR))
                        End If
                    End If
                End If
            Case FormMgt_Tab.Mgt_8.Audit_Opinion.Trim.ToLower
                If Not ds_Form Is Nothing Then
                    If Not ds_Form.Tables(tbl_Mgt.MgtACC1_DisclosureDirector) Is Nothing Then
                        ' Unlike the cases above, the rows are matched on the audit id column. The
                        ' opinion is compared only when it is non-blank after trimming.
                        Dim folders() As DataRow = ds_Form.Tables(tbl_Mgt.MgtACC1_DisclosureDirector).Select(tbl_Mgt.E_MEMB_AudID & " = " & mdl_VoucherNum)
                        If folders.Length > 0 Then
                            If folders(0).Item(tbl_Mgt.E_MEMB_Opinion).ToString.Trim.Length > 0 Then
                                If ConvertToDBValue(folders(0).Item(tbl_Mgt.E_MEMB_Opinion), DT_CHAR) = FORMMGT_Code.Opinion_Unqualified Then
                                    ReplaceVariable = ""
                                ElseIf ConvertToDBValue(folders(0).Item(tbl_Mgt.E_MEMB_Opinion), DT_CHAR) = FORMMGT_Code.Opinion_Qualified Then
                                    ReplaceVariable = ""
                                End If
                            End If
                        End If
                    End If
                End If
            Case FormMgt_Tab.Mgt_8.Statutory_Audit.Trim.ToLower
                If Not ds_Form Is Nothing Then
                    If Not ds_Form.Tables(tbl_Mgt.E_AUDREP) Is Nothing Then
                        ' Counts the audit report rows for the record and returns the count as
                        ' text, so three rows give "3". With no rows the result stays empty.
                        Dim folders() As DataRow = ds_Form.Tables(tbl_Mgt.E_AUDREP).Select(tbl_Mgt.E_MANAGVOU_ID & " = " & mdl_VoucherNum)
                        If folders.Length > 0 Then
                            ReplaceVariable = CStr(folders.Length)
                        End If
                    End If
                End If

        End Select
    End Function
    ''' <summary>
    ''' Resolves a record-bound value, and acts only when v_StruText names the address table. It
    ''' takes the first address row whose RefID equals the record id and formats by v_DataType: 0 is
    ''' a currency amount, 1 is text chosen by v_StruCell, 2 is a flag column tested for 1 or 0, 3
    ''' is a date chosen by v_StruCell, 4 is a whole-number amount and 5 is a date-time amount. Any
    ''' other table name, type or cell returns the empty string.
    ''' </summary>
    Private Function ReplaceVariable(ByVal v_StruText As String, ByVal v_StruCell As String, ByVal v_DataType As Integer) As String
        ReplaceVariable = ""
        If Not ds_Form Is Nothing Then
            If v_StruText.Trim = tbl_Mgt.E_ADDRSS.Trim Then
                If Not ds_Form.Tables(tbl_Mgt.E_ADDRSS) Is Nothing Then
                    ' The trailing space in the filter does not change which rows match.
                    Dim folders() As DataRow = ds_Form.Tables(tbl_Mgt.E_ADDRSS).Select(tbl_Mgt.E_ADDRSS_RefID & " = " & mdl_VoucherNum & " ")
                    If folders.Length > 0 Then
                        If v_DataType = 0 Then
                            ' The amount goes through the DT_DECIMAL conversion and is then
                            ' formatted with FORMAT_CURRENCY.
                            ReplaceVariable = CDbl(ConvertToDBValue(folders(0).Item(tbl_Mgt.E_ADDRSS_Amount), DT_DECIMAL)).ToString(ALSETTINGS_VAR.FORMAT_CURRENCY)
                        ElseIf v_DataType = 1 Then
                            If v_StruCell = FormMgt_Tab.Mgt_5.Mem_Name Then
                                ReplaceVariable = CStr(ConvertToDBValue(folders(0).Item(tbl_Mgt.E_MEMB_Name), DT_CHAR))
                            ElseIf v_StruCell = FormMgt_Tab.Mgt_4.AUD_Dir_Top_Dir Then
                                ' For the position cell, the code stored in the E_COMP_LICNO
                                ' column is mapped to its description by GetPositionDesc.
                                ReplaceVariable = GetPositionDesc(CStr(ConvertToDBValue(folders(0).Item(tbl_Mgt.E_COMP_LICNO), DT_CHAR)))
                            ElseIf v_StruCell = FormMgt_Tab.Mgt_5.Mem_PassportNo Then
                                ReplaceVariable = CStr(ConvertToDBValue(folders(0).Item(tbl_Mgt.E_MEMB_PassportNo), DT_CHAR))
                            ElseIf v_StruCell = FormMgt_Tab.Mgt_5.Mem_Type Then
                                ReplaceVariable = CStr(ConvertToDBValue(folders(0).Item(tbl_Mgt.E_MEMB_Type), DT_CHAR))
                            ElseIf v_StruCell = FormMgt_Tab.Mgt_5.Mem_Nationality Then
                                ReplaceVariable = CStr(ConvertToDBValue(folders(0).Item(tbl_Mgt.E_MEMB_Nationality), DT_CHAR))
                            ElseIf v_StruCell = FormMgt_Tab.Mgt_5.Mem_Resident Then
                                ReplaceVariable = CStr(ConvertToDBValue(folders(0).Item(tbl_Mgt.E_MEMB_Resident), DT_CHAR))
                            End If
                        ElseIf v_DataType = 2 Then
                            If v_StruCell = FormMgt_Tab.Mgt_5.Mem_Status Then
                                ' Only the values 1 and 0 are recognised in these flag cells;
                                ' anything else leaves the empty default.
                                If ConvertToDBValue(folders(0).Item(tbl_Mgt.E_MEMB_Status), DT_NUM) = 1 Then
                                    ReplaceVariable = ""
                                ElseIf ConvertToDBValue(folders(0).Item(tbl_Mgt.E_MEMB_Status), DT_NUM) = 0 Then
                                    ReplaceVariable = ""
                                End If
                            ElseIf v_StruCell = FormMgt_Tab.Mgt_5.Mem_Date Then
                                If ConvertToDBValue(folders(0).Item(tbl_Mgt.E_MEMB_Date), DT_NUM) = 1 Then
                                    ReplaceVariable = ""
                                ElseIf ConvertToDBValue(folders(0).Item(tbl_Mgt.E_MEMB_Date), DT_NUM) = 0 Then
                                    ReplaceVariable = ""
                                End If
                            ElseIf v_StruCell = FormMgt_Tab.Mgt_5.Mem_Remark Then
                                If ConvertToDBValue(folders(0).Item(tbl_Mgt.E_MEMB_Remark), DT_NUM) = 1 Then
                                    ReplaceVariable = ""
                                ElseIf ConvertToDBValue(folders(0).Item(tbl_Mgt.E_MEMB_Remark), DT_NUM) = 0 Then
                                    ReplaceVariable = ""
                                End If
                            ElseIf v_StruCell = FormMgt_Tab.Mgt_5.Mem_Qualified Then
                                If ConvertToDBValue(folders(0).Item(tbl_Mgt.E_MEMB_Qualified), DT_NUM) = 1 Then
                                    ReplaceVariable = ""
                                ElseIf ConvertToDBValue(folders(0).Item(tbl_Mgt.E_MEMB_Qualified), DT_NUM) = 0 Then
                                    ReplaceVariable = ""
                                End If
                            ElseIf v_StruCell = FormMgt_Tab.Mgt_5.Mem_Resident_Status Then
                                If ConvertToDBValue(folders(0).Item(tbl_Mgt.E_MEMB_Resident), DT_NUM) = 1 Then
                                    ReplaceVariable = ""
                                ElseIf ConvertToDBValue(folders(0).Item(tbl_Mgt.E_MEMB_Resident), DT_NUM) = 0 Then
                                    ReplaceVariable = ""
                                End If
                            End If
                        ElseIf v_DataType = 3 Then
                            ' A date is converted only when its stored number is above zero, so a
                            ' zero or missing date leaves the result empty. Otherwise NumberToDate
                            ' gives the date, which is written as a four-digit year, a two-digit
                            ' month and a two-digit day joined by hyphens.
                            If v_StruCell = FormMgt_Tab.Mgt_5.Mem_CategoryDate Then
                                If ConvertToDBValue(folders(0).Item(tbl_Mgt.E_MEMB_Category), DT_NUM) > 0 Then
                                    Dim pdate As Date = NumberToDate(CDec(ConvertToDBValue(folders(0).Item(tbl_Mgt.E_MEMB_Category), DT_DECIMAL)))
                                    ReplaceVariable = pdate.ToString("yyyy-MM-dd")
                                End If
                            End If
                            If v_StruCell = FormMgt_Tab.Mgt_5.Mem_AppointDate Then
                                If ConvertToDBValue(folders(0).Item(tbl_Mgt.E_MEMB_AppointDate), DT_NUM) > 0 Then
                                    Dim pdate As Date = NumberToDate(CDec(ConvertToDBValue(folders(0).Item(tbl_Mgt.E_MEMB_AppointDate), DT_DECIMAL)))
                                    ReplaceVariable = pdate.ToString("yyyy-MM-dd")
                                End If
                            End If
                            If v_StruCell = FormMgt_Tab.Mgt_5.Mem_ResignDate Then
                                If ConvertToDBValue(folders(0).Item(tbl_Mgt.E_MEMB_ResignDate), DT_NUM) > 0 Then
                                    ReplaceVariable = NumberToDate(CDec(ConvertToDBValue(folders(0).Item(tbl_Mgt.E_MEMB_ResignDate), DT_DECIMAL))).ToString("yyyy-MM-dd")
                                End If
                            End If
                            If v_StruCell = FormMgt_Tab.Mgt_5.Mem_BirthDate Then
                                If ConvertToDBValue(folders(0).Item(tbl_Mgt.E_MEMB_BirthDate), DT_NUM) > 0 Then
                                    Dim pdate As Date = NumberToDate(CDec(ConvertToDBValue(folders(0).Item(tbl_Mgt.E_MEMB_BirthDate), DT_DECIMAL)))
                                    ReplaceVariable = pdate.ToString("yyyy-MM-dd")
                                End If
                            End If
                            If v_StruCell = FormMgt_Tab.Mgt_5.Mem_ExpiryDate Then
                                If ConvertToDBValue(folders(0).Item(tbl_Mgt.E_MEMB_ExpiryDate), DT_NUM) > 0 Then
                                    Dim pdate As Date = NumberToDate(CDec(ConvertToDBValue(folders(0).Item(tbl_Mgt.E_MEMB_ExpiryDate), DT_DECIMAL)))
                                    ReplaceVariable = pdate.ToString("yyyy-MM-dd")
                                End If
                            End If
                        ElseIf v_DataType = 4 Then
                            ' CInt rounds any fraction half to even, so 2.5 becomes 2 and 3.5
                            ' becomes 4.
                            ReplaceVariable = CInt(ConvertToDBValue(folders(0).Item(tbl_Mgt.E_ADDRSS_Amount), DT_NUM)).ToString
                        ElseIf v_DataType = 5 Then
                            ' Uses the same above-zero guard as the dates, but formats with
                            ' FORMAT_DATETIME.
                            If ConvertToDBValue(folders(0).Item(tbl_Mgt.E_ADDRSS_Amount), DT_NUM) > 0 Then
                                Dim pdate As Date = NumberToDate(CDec(ConvertToDBValue(folders(0).Item(tbl_Mgt.E_ADDRSS_Amount), DT_DECIMAL)))
                                ReplaceVariable = pdate.ToString(ALSETTINGS_VAR.FORMAT_DATETIME)
                            End If
                        End If
                    End If
                End If
            End If
        End If
    End Function

    ''' <summary>
    ''' Maps a position code to its description constant. MD and GM return their codes unchanged,
    ''' and an unknown or empty code returns the empty string.
    ''' </summary>
    Private Function GetPositionDesc(ByVal v_PosCode As String) As String
        GetPositionDesc = ""
        If v_PosCode = FORMMGT_Pos.Code_D Then
            GetPositionDesc = FORMMGT_Pos.Desc_D
        ElseIf v_PosCode = FORMMGT_Pos.Code_S Then
            GetPositionDesc = FORMMGT_Pos.Desc_S
        ElseIf v_PosCode = FORMMGT_Pos.Code_FD Then
            GetPositionDesc = FORMMGT_Pos.Desc_FD
        ElseIf v_PosCode = FORMMGT_Pos.Code_MD Then
            GetPositionDesc = FORMMGT_Pos.Code_MD
        ElseIf v_PosCode = FORMMGT_Pos.Code_GM Then
            GetPositionDesc = FORMMGT_Pos.Code_GM
        ElseIf v_PosCode = FORMMGT_Pos.Code_A Then
            GetPositionDesc = FORMMGT_Pos.Desc_A
        End If
    End Function


    ''' <summary>
    ''' Walks the main layout table in row order and turns each row into output. ENTRYPROCESS 0
    ''' opens a tag or starts a table routine, 1 closes a tag, 2 writes a whole element with its
    ''' value, and any other value is skipped. Nothing here tracks nesting, so the layout must pair
    ''' its own open and close rows: rows (0,"a"), (2,"b", literal "x") and (1,"a") produce
    ''' &lt;a&gt;&lt;b&gt;x&lt;/b&gt;&lt;/a&gt;.
    ''' </summary>
    Public Sub GenerateXml(ByVal PdfPath As String)
        Dim dr_structure As DataRow


        'XML Header
        xmlStr.Append("<iXBRL xmlns=""http://www.example.com/iXBRL.xsd"">")
        ' With no layout loaded, only the root opening tag is written before the file is saved.
        If Not dtStructure Is Nothing Then
            If Not dtStructure.Tables(tbl_config.E_STRUCTURE_MAS) Is Nothing Then
                For Each dr_structure In dtStructure.Tables(tbl_config.E_STRUCTURE_MAS).Rows
                    If ConvertToDBValue(dr_structure.Item(tbl_config.E_STRUCTURE_MAS_3ENTRYPROCESS), DT_NUM) = 0 Then
                        ' Table markers are compared after trimming but keep their case, unlike
                        ' the lower-cased address name check below.
                        If ConvertToDBValue(dr_structure.Item(tbl_config.E_STRUCTURE_MAS_2NAME), DT_CHAR).ToString.Trim = FORMTAG_Open.Tag_Table Then
                            'Open Table
                            subLoadTable()
                        ElseIf ConvertToDBValue(dr_structure.Item(tbl_config.E_STRUCTURE_MAS_2NAME), DT_CHAR).ToString.Trim = FORMTAG_Open.Tag_Table2 Then
                            subLoadTable_Table2()
                        Else
                            '''--element
                            xmlStr.Append("<" & NullToString(dr_structure.Item(tbl_config.E_STRUCTURE_MAS_2NAME)).Trim)
                            ' The attribute text is written exactly as stored after trimming, so
                            ' it must already be valid attribute syntax.
                            If ConvertToDBValue(dr_structure.Item(tbl_config.E_STRUCTURE_MAS_9HASATTRIB), DT_NUM) = 1 Then
                                xmlStr.Append(" " & NullToString(dr_structure.Item(tbl_config.E_STRUCTURE_MAS_10ATTRIBUTE)).Trim)
                            End If
                            xmlStr.Append(">")
                        End If
                    ElseIf ConvertToDBValue(dr_structure.Item(tbl_config.E_STRUCTURE_MAS_3ENTRYPROCESS), DT_NUM) = 1 Then
                        xmlStr.Append("</" & NullToString(dr_structure.Item(tbl_config.E_STRUCTURE_MAS_2NAME)).Trim & ">")
                    ElseIf ConvertToDBValue(dr_structure.Item(tbl_config.E_STRUCTURE_MAS_3ENTRYPROCESS), DT_NUM) = 2 Then
                        xmlStr.Append("<" & NullToString(dr_structure.Item(tbl_config.E_STRUCTURE_MAS_2NAME)).Trim)
                        If ConvertToDBValue(dr_structure.Item(tbl_config.E_STRUCTURE_MAS_9HASATTRIB), DT_NUM) = 1 Then
                            xmlStr.Append(" " & NullToString(dr_structure.Item(tbl_config.E_STRUCTURE_MAS_10ATTRIBUTE)).Trim)
                        End If
                        xmlStr.Append(">")
                        ' An element named like the address type gets the address blocks from
                        ' LoadAddressXML inside it, ahead of its own value.
                        If NullToString(dr_structure.Item(tbl_config.E_STRUCTURE_MAS_2NAME)).Trim.ToLower = FORMVAR_XML.VarType_ADRESS.ToLower Then
                            'Like Address part
                            LoadAddressXML()
                        End If
                        ' VAR selects where the value comes from. 0 writes the literal in LOOPVAL;
                        ' 1 does a record lookup through the second ReplaceVariable, with 7NAME as
                        ' the table, LOOPVAL as the cell and 5DATATYPE as the format; 2 resolves
                        ' the placeholder named by LOOPVAL. Any other VAR writes an empty element.
                        If ConvertToDBValue(dr_structure.Item(tbl_config.E_STRUCTURE_MAS_4VAR), DT_NUM) = 0 Then
                            xmlStr.Append(ConvertToDBValue(NullToString(dr_structure.Item(tbl_config.E_STRUCTURE_MAS_8LOOPVAL))))
                        ElseIf ConvertToDBValue(dr_structure.Item(tbl_config.E_STRUCTURE_MAS_4VAR), DT_NUM) = 1 Then
                            ' Each lookup result passes through ConvertToDBValue before it is
                            ' appended.
                            xmlStr.Append(ConvertToDBValue(ReplaceVariable(NullToString(dr_structure.Item(tbl_config.E_STRUCTURE_MAS_7NAME)), NullToString(dr_structure.Item(tbl_config.E_STRUCTURE_MAS_8LOOPVAL)), CInt(ConvertToDBValue(dr_structure.Item(tbl_config.E_STRUCTURE_MAS_5DATATYPE), DT_NUM)))))
                        ElseIf ConvertToDBValue(dr_structure.Item(tbl_config.E_STRUCTURE_MAS_4VAR), DT_NUM) = 2 Then
                            xmlStr.Append(ConvertToDBValue(ReplaceVariable(NullToString(dr_structure.Item(tbl_config.E_STRUCTURE_MAS_8LOOPVAL)))))
                        End If
                        xmlStr.Append("</" & NullToString(dr_structure.Item(tbl_config.E_STRUCTURE_MAS_2NAME)).Trim & ">")
                    End If
                Next
            End If


        End If
        ' File.WriteAllText creates or overwrites the file at PdfPath with the whole buffer,
        ' encoded in UTF-8.
        System.IO.File.WriteAllText(PdfPath, xmlStr.ToString)

    End Sub

    ''' <summary>
    ''' Performs the same walk as GenerateXml over the proposed resolution layout table. It uses the
    ''' proposed resolution table routines and has no address hook.
    ''' </summary>
    Public Sub GenerateXml_ProReso(ByVal PdfPath As String)
        Dim dr_structure As DataRow


        'XML Header
        xmlStr.Append("<iXBRL xmlns=""http://www.example.com/iXBRL.xsd"">")
        If Not dtStructure Is Nothing Then
            If Not dtStructure.Tables(tbl_config.E_STRUC_PROPOSED_RESOLN) Is Nothing Then
                For Each dr_structure In dtStructure.Tables(tbl_config.E_STRUC_PROPOSED_RESOLN).Rows
                    If ConvertToDBValue(dr_structure.Item(tbl_config.E_STRUCTURE_MAS_3ENTRYPROCESS), DT_NUM) = 0 Then
                        If ConvertToDBValue(dr_structure.Item(tbl_config.E_STRUCTURE_MAS_2NAME), DT_CHAR).ToString.Trim = FORMTAG_Open.Tag_Table Then
                            'Open Table
                            subLoadTable_ProposedReso()
                        ElseIf ConvertToDBValue(dr_structure.Item(tbl_config.E_STRUCTURE_MAS_2NAME), DT_CHAR).ToString.Trim = FORMTAG_Open.Tag_Table2 Then
                            subLoadTable_Table2_ProposedReso()
                        Else
                            '''--element
                            xmlStr.Append("<" & NullToString(dr_structure.Item(tbl_config.E_STRUCTURE_MAS_2NAME)).Trim)
                            If ConvertToDBValue(dr_structure.Item(tbl_config.E_STRUCTURE_MAS_9HASATTRIB), DT_NUM) = 1 Then
                                xmlStr.Append(" " & NullToString(dr_structure.Item(tbl_config.E_STRUCTURE_MAS_10ATTRIBUTE)).Trim)
                            End If
                            xmlStr.Append(">")
                        End If
                    ElseIf ConvertToDBValue(dr_structure.Item(tbl_config.E_STRUCTURE_MAS_3ENTRYPROCESS), DT_NUM) = 1 Then
                        xmlStr.Append("</" & NullToString(dr_structure.Item(tbl_config.E_STRUCTURE_MAS_2NAME)).Trim & ">")
                    ElseIf ConvertToDBValue(dr_structure.Item(tbl_config.E_STRUCTURE_MAS_3ENTRYPROCESS), DT_NUM) = 2 Then
                        xmlStr.Append("<" & NullToString(dr_structure.Item(tbl_config.E_STRUCTURE_MAS_2NAME)).Trim)
                        If ConvertToDBValue(dr_structure.Item(tbl_config.E_STRUCTURE_MAS_9HASATTRIB), DT_NUM) = 1 Then
                            xmlStr.Append(" " & NullToString(dr_structure.Item(tbl_config.E_STRUCTURE_MAS_10ATTRIBUTE)).Trim)
                        End If
                        xmlStr.Append(">")
                        If ConvertToDBValue(dr_structure.Item(tbl_config.E_STRUCTURE_MAS_4VAR), DT_NUM) = 0 Then
                            xmlStr.Append(ConvertToDBValue(NullToString(dr_structure.Item(tbl_config.E_STRUCTURE_MAS_8LOOPVAL))))
                        ElseIf ConvertToDBValue(dr_structure.Item(tbl_config.E_STRUCTURE_MAS_4VAR), DT_NUM) = 1 Then
                            xmlStr.Append(ConvertToDBValue(ReplaceVariable(NullToString(dr_structure.Item(tbl_config.E_STRUCTURE_MAS_7NAME)), NullToString(dr_structure.Item(tbl_config.E_STRUCTURE_MAS_8LOOPVAL)), CInt(ConvertToDBValue(dr_structure.Item(tbl_config.E_STRUCTURE_MAS_5DATATYPE), DT_NUM)))))
                        ElseIf ConvertToDBValue(dr_structure.Item(tbl_config.E_STRUCTURE_MAS_4VAR), DT_NUM) = 2 Then
                            xmlStr.Append(ConvertToDBValue(ReplaceVariable(NullToString(dr_structure.Item(tbl_config.E_STRUCTURE_MAS_8LOOPVAL)))))
                        End If
                        xmlStr.Append("</" & NullToString(dr_structure.Item(tbl_config.E_STRUCTURE_MAS_2NAME)).Trim & ">")
                    End If
                Next
            End If


        End If
        ' Writes the buffer, including anything left from an earlier generate call on this
        ' instance.
        System.IO.File.WriteAllText(PdfPath, xmlStr.ToString)

    End Sub

    ''' <summary>
    ''' Appends one block per director-disclosure row that matches the record id and the director
    ''' filter, writing the status, company id and name columns in that order. With no matching
    ''' rows, only the outer appends are made.
    ''' </summary>
    Private Sub subLoadTable_ProposedReso()
        If Not ds_Form Is Nothing Then
            If Not ds_Form.Tables(tbl_Mgt.MgtACC1_DisclosureDirector) Is Nothing Then
                xmlStr.Append("")
                Dim dr_structure As DataRow
                Dim i As Integer
                ' E_MEMB_DirFilter is concatenated directly after the id, so it must carry its own
                ' leading space and conjunction for Select to parse the expression.
                Dim folders() As DataRow = ds_Form.Tables(tbl_Mgt.MgtACC1_DisclosureDirector).Select(tbl_Mgt.E_MANAGVOU_ID & " = " & mdl_VoucherNum & tbl_Mgt.E_MEMB_DirFilter)
                For i = 0 To folders.Length - 1
                    dr_structure = folders(i)
                    xmlStr.Append("")
                    xmlStr.Append("")
                    xmlStr.Append("")
                    xmlStr.Append("")
                    xmlStr.Append("")
                    xmlStr.Append("")
                    xmlStr.Append(ConvertToDBValue(CStr(ConvertToDBValue(dr_structure.Item(tbl_Mgt.E_MEMB_Status), DT_CHAR))))
                    xmlStr.Append("")
                    xmlStr.Append("")
                    xmlStr.Append(ConvertToDBValue(CStr(ConvertToDBValue(dr_structure.Item(tbl_Mgt.E_ADDRSS_CompID), DT_CHAR))))
                    xmlStr.Append("")
                    xmlStr.Append("")
                    xmlStr.Append(ConvertToDBValue(CStr(ConvertToDBValue(dr_structure.Item(tbl_Mgt.E_MEMB_Name), DT_CHAR))))
                    xmlStr.Append("")
                    xmlStr.Append("")
                    xmlStr.Append("")
                    xmlStr.Append("")
                    xmlStr.Append("")
                Next
                xmlStr.Append("")
            End If
        End If
    End Sub

    ''' <summary>
    ''' Uses the same row set as the proposed resolution table, but each block carries more columns
    ''' and several choices. The date and type values are written only when non-blank, category 1 to
    ''' 4 and member id 1 to 3 pick fixed outputs, the remark follows only for member id 3, and
    ''' state 1 is treated differently from every other state.
    ''' </summary>
    Private Sub subLoadTable()
        If Not ds_Form Is Nothing Then
            If Not ds_Form.Tables(tbl_Mgt.MgtACC1_DisclosureDirector) Is Nothing Then
                xmlStr.Append("")
                Dim dr_structure As DataRow
                Dim i As Integer
                Dim folders() As DataRow = ds_Form.Tables(tbl_Mgt.MgtACC1_DisclosureDirector).Select(tbl_Mgt.E_MANAGVOU_ID & " = " & mdl_VoucherNum & tbl_Mgt.E_MEMB_DirFilter)
                For i = 0 To folders.Length - 1
                    dr_structure = folders(i)
                    xmlStr.Append("")
                    xmlStr.Append("")
                    xmlStr.Append("")
                    xmlStr.Append("")
                    xmlStr.Append("")
                    ' A date or type value that is blank after trimming is left out entirely
                    ' rather than written empty.
                    If ConvertToDBValue(dr_structure.Item(tbl_Mgt.E_MEMB_Date), DT_CHAR).ToString.Trim.Length > 0 Then
                        xmlStr.Append("")
                        xmlStr.Append(ConvertToDBValue(CStr(ConvertToDBValue(dr_structure.Item(tbl_Mgt.E_MEMB_Date), DT_CHAR))))
                        xmlStr.Append("")
                    End If
                    If ConvertToDBValue(dr_structure.Item(tbl_Mgt.E_MEMB_Type), DT_CHAR).ToString.Trim.Length > 0 Then
                        xmlStr.Append("")
                        xmlStr.Append(ConvertToDBValue(CStr(ConvertToDBValue(dr_structure.Item(tbl_Mgt.E_MEMB_Type), DT_CHAR))))
                        xmlStr.Append("")
                    End If
                    xmlStr.Append("")
                    xmlStr.Append(ConvertToDBValue(CStr(ConvertToDBValue(dr_structure.Item(tbl_Mgt.E_MEMB_Status), DT_CHAR))))
                    xmlStr.Append("")
                    xmlStr.Append("")
                    xmlStr.Append(ConvertToDBValue(CStr(ConvertToDBValue(dr_structure.Item(tbl_Mgt.E_MEMB_IDNo), DT_CHAR))))
                    xmlStr.Append("")
                    xmlStr.Append("")
                    ' Category values outside 1 to 4 add nothing.
                    If ConvertToDBValue(dr_structure.Item(tbl_Mgt.E_MEMB_Category), DT_NUM) = 1 Then
                        xmlStr.Append(ConvertToDBValue(""))
                    ElseIf ConvertToDBValue(dr_structure.Item(tbl_Mgt.E_MEMB_Category), DT_NUM) = 2 Then
                        xmlStr.Append(ConvertToDBValue(""))
                    ElseIf ConvertToDBValue(dr_structure.Item(tbl_Mgt.E_MEMB_Category), DT_NUM) = 3 Then
                        xmlStr.Append(ConvertToDBValue(""))
                    ElseIf ConvertToDBValue(dr_structure.Item(tbl_Mgt.E_MEMB_Category), DT_NUM) = 4 Then
                        xmlStr.Append(ConvertToDBValue(""))
                    End If
                    xmlStr.Append("")
                    xmlStr.Append("")
                    ' Member id values 1 to 3 pick fixed outputs; other values add nothing.
                    If ConvertToDBValue(dr_structure.Item(tbl_Mgt.E_MANAGMEMD_ID), DT_NUM) = 1 Then
                        xmlStr.Append(ConvertToDBValue(""))
                    ElseIf ConvertToDBValue(dr_structure.Item(tbl_Mgt.E_MANAGMEMD_ID), DT_NUM) = 2 Then
                        xmlStr.Append(ConvertToDBValue(""))
                    ElseIf ConvertToDBValue(dr_structure.Item(tbl_Mgt.E_MANAGMEMD_ID), DT_NUM) = 3 Then
                        xmlStr.Append(ConvertToDBValue(""))
                    End If
                    xmlStr.Append("")
                    ' The remark depends on the same member id value, 3, that was tested just
                    ' above.
                    If ConvertToDBValue(dr_structure.Item(tbl_Mgt.E_MANAGMEMD_ID), DT_NUM) = 3 Then
                        xmlStr.Append("")
                        xmlStr.Append(ConvertToDBValue(CStr(ConvertToDBValue(dr_structure.Item(tbl_Mgt.E_MEMB_Remark), DT_CHAR))))
                        xmlStr.Append("")
                    End If
                    xmlStr.Append("")
                    ' Any state other than 1, including an empty one, takes the second branch.
                    If ConvertToDBValue(dr_structure.Item(tbl_Mgt.E_MEMB_State), DT_NUM) = 1 Then
                        xmlStr.Append(ConvertToDBValue(""))
                    Else
                        xmlStr.Append(ConvertToDBValue(""))
                    End If
                    xmlStr.Append("")
                    xmlStr.Append("")
                    xmlStr.Append("")
                    xmlStr.Append("")
                    xmlStr.Append("")
                Next
                xmlStr.Append("")
            End If
        End If
    End Sub

    ''' <summary>
    ''' Appends one block per director-disclosure row that matches the record id and the address
    ''' filter; GenerateXml calls it inside the address element. Each block holds the state, remark,
    ''' a date, a type choice, a status choice and the member id.
    ''' </summary>
    Private Sub LoadAddressXML()
        If Not ds_Form Is Nothing Then
            If Not ds_Form.Tables(tbl_Mgt.MgtACC1_DisclosureDirector) Is Nothing Then
                Dim dr_structure As DataRow
                Dim pdate As Date
                Dim strDate As String
                Dim i As Integer
                ' E_MEMB_AddrFilter, like the director filter, is appended directly and must
                ' supply its own leading space and conjunction.
                Dim folders() As DataRow = ds_Form.Tables(tbl_Mgt.MgtACC1_DisclosureDirector).Select(tbl_Mgt.E_MANAGVOU_ID & " = " & mdl_VoucherNum & tbl_Mgt.E_MEMB_AddrFilter)
                For i = 0 To folders.Length - 1
                    dr_structure = folders(i)
                    xmlStr.Append("")
                    xmlStr.Append("")
                    xmlStr.Append(ConvertToDBValue(CStr(ConvertToDBValue(dr_structure.Item(tbl_Mgt.E_MEMB_State), DT_CHAR))))
                    xmlStr.Append("")
                    xmlStr.Append("")
                    xmlStr.Append(ConvertToDBValue(CStr(ConvertToDBValue(dr_structure.Item(tbl_Mgt.E_MEMB_Remark), DT_CHAR))))
                    xmlStr.Append("")
                    xmlStr.Append("")
                    ' This date is converted without the above-zero check used in ReplaceVariable.
                    ' It is written as a four-digit year, month and day joined by hyphens.
                    pdate = NumberToDate(CDec(ConvertToDBValue(dr_structure.Item(tbl_Mgt.E_MEMB_Date), DT_DECIMAL)))
                    strDate = pdate.ToString("yyyy-MM-dd")
                    xmlStr.Append(ConvertToDBValue(strDate))
                    xmlStr.Append("")
                    xmlStr.Append("")
                    ' Type values outside 1 to 4 add nothing to the block.
                    If ConvertToDBValue(dr_structure.Item(tbl_Mgt.E_MEMB_Type), DT_NUM) = 1 Then
                        xmlStr.Append(ConvertToDBValue(""))
                    ElseIf ConvertToDBValue(dr_structure.Item(tbl_Mgt.E_MEMB_Type), DT_NUM) = 2 Then
                        xmlStr.Append(ConvertToDBValue(""))
                    ElseIf ConvertToDBValue(dr_structure.Item(tbl_Mgt.E_MEMB_Type), DT_NUM) = 3 Then
                        xmlStr.Append(ConvertToDBValue(""))
                    ElseIf ConvertToDBValue(dr_structure.Item(tbl_Mgt.E_MEMB_Type), DT_NUM) = 4 Then
                        xmlStr.Append(ConvertToDBValue(""))
                    End If
                    xmlStr.Append("")
                    xmlStr.Append("")
                    ' Status is compared as text with the active and inactive codes; any other
                    ' status adds nothing.
                    If ConvertToDBValue(dr_structure.Item(tbl_Mgt.E_MEMB_Status), DT_CHAR) = FORMMGT_Code.Status_Active Then
                        xmlStr.Append(ConvertToDBValue(""))
                    ElseIf ConvertToDBValue(dr_structure.Item(tbl_Mgt.E_MEMB_Status), DT_CHAR) = FORMMGT_Code.Status_Inactive Then
                        xmlStr.Append(ConvertToDBValue(""))
                    End If
                    xmlStr.Append("")
                    xmlStr.Append("")
                    xmlStr.Append(ConvertToDBValue(CStr(ConvertToDBValue(dr_structure.Item(tbl_Mgt.E_MANAGMEMD_ID), DT_CHAR))))
                    xmlStr.Append("")
                    xmlStr.Append("")
                Next
            End If
        End If
    End Sub

    ''' <summary>
    ''' Writes one block per audit report row for the record, then pads with blank blocks so that at
    ''' least five are written. Two data rows are followed by three blank ones, while five or more
    ''' data rows get no padding and are all written.
    ''' </summary>
    Private Sub subLoadTable_Table2()
        Dim intRow As Integer = 0
        If Not ds_Form Is Nothing Then
            If Not ds_Form.Tables(tbl_Mgt.E_AUDREP) Is Nothing Then
                xmlStr.Append("")
                Dim dr_Detail As DataRow
                Dim i As Integer
                ' intRow counts only data rows and drives the padding below.
                Dim folders() As DataRow = ds_Form.Tables(tbl_Mgt.E_AUDREP).Select(tbl_Mgt.E_MANAGVOU_ID & " = " & mdl_VoucherNum)
                For i = 0 To folders.Length - 1
                    dr_Detail = folders(i)
                    xmlStr.Append("")
                    xmlStr.Append("")
                    xmlStr.Append("")
                    xmlStr.Append("")
                    xmlStr.Append("")
                    xmlStr.Append("")
                    xmlStr.Append(ConvertToDBValue(CStr(ConvertToDBValue(dr_Detail.Item(tbl_Mgt.E_MEMB_Status), DT_CHAR))))
                    xmlStr.Append("")
                    xmlStr.Append("")
                    xmlStr.Append(ConvertToDBValue(CStr(ConvertToDBValue(dr_Detail.Item(tbl_Mgt.E_MEMB_Date), DT_CHAR))))
                    xmlStr.Append("")
                    xmlStr.Append("")
                    xmlStr.Append(ConvertToDBValue(CStr(ConvertToDBValue(dr_Detail.Item(tbl_Mgt.E_MEMB_Type), DT_CHAR))))
                    xmlStr.Append("")
                    xmlStr.Append("")
                    xmlStr.Append(ConvertToDBValue(CStr(ConvertToDBValue(dr_Detail.Item(tbl_Mgt.E_MEMB_Category), DT_CHAR))))
                    xmlStr.Append("")
                    xmlStr.Append("")
                    xmlStr.Append(ConvertToDBValue(CStr(ConvertToDBValue(dr_Detail.Item(tbl_Mgt.E_MANAGMEMD_ID), DT_CHAR))))
                    xmlStr.Append("")
                    xmlStr.Append("")
                    ' The state column is passed through ConvertText2Word before output, unlike
                    ' the other columns.
                    xmlStr.Append(ConvertToDBValue(ConvertText2Word(CStr(ConvertToDBValue(dr_Detail.Item(tbl_Mgt.E_MEMB_State), DT_CHAR)))))
                    xmlStr.Append("")
                    xmlStr.Append("")
                    xmlStr.Append(ConvertToDBValue(CStr(ConvertToDBValue(dr_Detail.Item(tbl_Mgt.E_MEMB_IDNo), DT_CHAR))))
                    xmlStr.Append("")
                    xmlStr.Append("")
                    xmlStr.Append("")
                    xmlStr.Append("")
                    xmlStr.Append("")
                    intRow = intRow + 1
                Next
                xmlStr.Append("")
                ' The padding section is written only when fewer than five data rows were found.
                If intRow < 5 Then
                    xmlStr.Append("")
                    ' The loop is reached only with intRow below 5, and it counts up by one, so it
                    ' always stops at exactly 5.
                    While intRow <> 5
                        xmlStr.Append("")
                        xmlStr.Append("")
                        xmlStr.Append("")
                        xmlStr.Append("")
                        xmlStr.Append("")
                        xmlStr.Append("")
                        xmlStr.Append("")
                        xmlStr.Append("")
                        xmlStr.Append("")
                        xmlStr.Append("")
                        xmlStr.Append("")
                        xmlStr.Append("")
                        xmlStr.Append("")
                        xmlStr.Append("")
                        xmlStr.Append("")
                        xmlStr.Append("")
                        xmlStr.Append("")
                        xmlStr.Append("")
                        xmlStr.Append("")
                        xmlStr.Append("")
                        xmlStr.Append("")
                        xmlStr.Append("")
                        xmlStr.Append("")
                        intRow = intRow + 1
                    End While
                    xmlStr.Append("")
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Always writes exactly five blank blocks and no data, whatever the form holds.
    ''' </summary>
    Private Sub subLoadTable_Table2_ProposedReso()
        xmlStr.Append("")
        Dim intRow As Integer
        For intRow = 1 To 5
            xmlStr.Append("")
            xmlStr.Append("")
            xmlStr.Append("")
            xmlStr.Append("")
            xmlStr.Append("")
            xmlStr.Append("")
            xmlStr.Append("")
            xmlStr.Append("")
            xmlStr.Append("")
            xmlStr.Append("")
            xmlStr.Append("")
            xmlStr.Append("")
            xmlStr.Append("")
            xmlStr.Append("")
            xmlStr.Append("")
        Next
        xmlStr.Append("")
    End Sub

    End Class
