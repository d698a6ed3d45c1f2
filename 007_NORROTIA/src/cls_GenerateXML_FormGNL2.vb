Imports System.Data.SqlClient
Imports Brasatia.Web.WebUtil23AC
Imports System.Text
Imports WebControlCS

Public Class cls_GenerateXML_FormGNL2

#Region " Local Variable Decleration "

    ''' <summary>
    ''' Created once by the two-argument constructor and exposed through ErrorSummary. Nothing in
    ''' this class adds to it, so callers see an empty list unless other code fills it.
    ''' </summary>
    Private m_ErrorSummary As ArrayList
    Private m_Summary As ArrayList
    ''' <summary>
    ''' Layout DataSet from LoadXmlStructurMas. Its CommonCode, Others and Return tables each hold
    ''' element rows, which the three GenerateXml methods turn into markup in row order.
    ''' </summary>
    Private m_DataTable As DataSet
    ''' <summary>
    ''' Stored form data for the current organisation. It holds the GNL2 header row, the address
    ''' tables and the Oth key/value table that both fn_GetDataFromFormGNL2 overloads read.
    ''' </summary>
    Private m_GetPrintADTDT As DataSet

    ''' <summary>
    ''' Output buffer shared by all three GenerateXml methods. It is never cleared, so calling
    ''' GenerateXml_Common and then GenerateXml_Others on one instance writes the second file with
    ''' the first method's text still at its start.
    ''' </summary>
    Private m_xmlStr As StringBuilder

    ''' <summary>
    ''' Fiscal year passed to both data loads; it selects which layout and which form data are
    ''' fetched.
    ''' </summary>
    Private m_FYear As Integer

    Public mdl_Decimal As Integer
    ''' <summary>
    ''' Identifies the stored form record loaded together with m_FYear and the organisation id.
    ''' </summary>
    Private m_FormGNL2ID As Integer

#End Region

#Region " Class Constructor Part "
    ''' <summary>
    ''' Leaves m_xmlStr and both summary lists as Nothing. The GenerateXml methods append to
    ''' m_xmlStr, so they need an instance built with the two-argument constructor.
    ''' </summary>
    Public Sub New()

    End Sub

    ''' <summary>
    ''' Allocates the output buffer and summary lists and keeps the year and form id for the loads
    ''' done later in LoadXmlStructurMas.
    ''' </summary>
    Public Sub New(ByVal FYear As Integer, ByVal FormGNL2ID As Integer)
        m_xmlStr = New StringBuilder
        m_FYear = FYear
        m_ErrorSummary = New ArrayList
        m_Summary = New ArrayList
        m_FormGNL2ID = FormGNL2ID
    End Sub
#End Region

#Region " Class Properties Part "
    ''' <summary>
    ''' Returns the live list itself, so a caller can change the instance's contents.
    ''' </summary>
    Public ReadOnly Property ErrorSummary() As ArrayList
        Get

            Return m_ErrorSummary

        End Get
    End Property
    Public ReadOnly Property Summary() As ArrayList
        Get
            Return m_Summary
        End Get
    End Property

    ''' <summary>
    ''' Is Nothing until Validate has run, because only LoadXmlStructurMas assigns the backing
    ''' field.
    ''' </summary>
    Public ReadOnly Property GetPrintADTdata() As DataSet
        Get
            Return m_GetPrintADTDT
        End Get
    End Property
#End Region

#Region " Class Functions Part "

    ''' <summary>
    ''' Fills both DataSets that every later lookup and generation step depends on; the layout and
    ''' the data must come from the same fiscal year.
    ''' </summary>
    Private Sub LoadXmlStructurMas()

        Dim objXmlStructureMas_BLL As New W23ACBLL.XmlStructureMas_BLL
        ' The layout is keyed by fiscal year only, so one layout serves every organisation for
        ' that year.
        m_DataTable = objXmlStructureMas_BLL.GetData_XmlStructure_FormGNL2(m_FYear)
        objXmlStructureMas_BLL = Nothing

        Dim objBLLFormGNL2 As New W23ACBLL.FormGNL2_BLL
        ' The organisation id comes from shared application state, so the form data always belongs
        ' to the organisation currently selected there.
        m_GetPrintADTDT = objBLLFormGNL2.GetData_FormGNL2_Gen(m_FYear, m_FormGNL2ID, gCommon.m_objGeneral.PubOrgID)
        objBLLFormGNL2 = Nothing
    End Sub

    ''' <summary>
    ''' Must be called before any GenerateXml method. It always returns True. Without it m_DataTable
    ''' stays Nothing, each loop is skipped, and the file holds only C_enterString.
    ''' </summary>
    Public Function Validate() As Boolean

        Call LoadXmlStructurMas()

        Return True

    End Function
#Region "fn_GetDataFromFormGNL2"
    ''' <summary>
    ''' Resolves a computed value named by Sector, taken from a layout row's Expression. An unknown
    ''' Sector, a missing table or no GNL2 row yields an empty string rather than an error.
    ''' </summary>
    Private Function fn_GetDataFromFormGNL2(ByVal Sector As String) As String
        Dim str_Result As String = ""
        Dim drwOBJ As DataRow()
        ' Both sides are trimmed and lower-cased, so " FY " in the layout matches C_FY whatever
        ' its case or padding.
        Select Case Sector.Trim.ToLower
            Case cls_FormGNL2.c_NomGouv.Trim.ToLower
                str_Result = gCommon.m_objGeneral.PubOrgName
            ' The fiscal year and question answers come from the first GNL2 row only; further rows
            ' are ignored.
            Case cls_FormGNL2.C_FY.Trim.ToLower

                If Not Me.m_GetPrintADTDT Is Nothing Then
                    If Not Me.m_GetPrintADTDT.Tables(cls_FormGNL2.C_Tbl_GNL2) Is Nothing Then
                        If Me.m_GetPrintADTDT.Tables(cls_FormGNL2.C_Tbl_GNL2).Rows.Count > 0 Then
                            str_Result = Trim(CommonEN.ea.ValueOrNull(Me.m_GetPrintADTDT.Tables(cls_FormGNL2.C_Tbl_GNL2).Rows(0).Item(cls_FormGNL2.C_FY)))
                        End If
                    End If
                End If
            Case cls_FormGNL2.C_Question.Trim.ToLower
                If Not Me.m_GetPrintADTDT Is Nothing Then
                    If Not Me.m_GetPrintADTDT.Tables(cls_FormGNL2.C_Tbl_GNL2) Is Nothing Then
                        If Me.m_GetPrintADTDT.Tables(cls_FormGNL2.C_Tbl_GNL2).Rows.Count > 0 Then
                            str_Result = Trim(CommonEN.ea.ValueOrNull(Me.m_GetPrintADTDT.Tables(cls_FormGNL2.C_Tbl_GNL2).Rows(0).Item(cls_FormGNL2.C_Question)))
                        End If
                    End If
                End If
            ' This case has no body, and Visual Basic cases do not fall through, so C_Annex always
            ' yields an empty string.
            Case cls_FormGNL2.C_Annex.Trim.ToLower
            ' Builds a one-line address from the organisation's address row. The GNL2 row's
            ' C_OrgAdrId is matched against column A1 of the address table.
            Case cls_FormGNL2.C_PopulationRatio.Trim.ToLower
                If Not Me.m_GetPrintADTDT Is Nothing Then
                    If Not Me.m_GetPrintADTDT.Tables(cls_FormGNL2.C_Tbl_GNL2) Is Nothing Then
                        If Not Me.m_GetPrintADTDT.Tables(cls_FormGNL2.C_Tbl_Adress) Is Nothing AndAlso Me.m_GetPrintADTDT.Tables(cls_FormGNL2.C_Tbl_GNL2).Rows.Count > 0 Then
                            ' The id is concatenated into the filter text unquoted, so it is
                            ' compared as a number; for id 42 the filter is A1=42, and only the
                            ' first matching row is used.
                            drwOBJ = Me.m_GetPrintADTDT.Tables(cls_FormGNL2.C_Tbl_Adress).Select("A1=" & Me.m_GetPrintADTDT.Tables(cls_FormGNL2.C_Tbl_GNL2).Rows(0).Item(cls_FormGNL2.C_OrgAdrId))
                            If drwOBJ.Length > 0 Then
                                'Full Adress
                                If CommonEN.ea.ValueOrNull(drwOBJ(0)(cls_FormGNL2.C_Address1)).Trim.Length > 0 Then
                                    ' Each address part and the zip code are added only when not
                                    ' blank, each followed by C_GroupSeparator. With Address1 "X",
                                    ' Address2 empty and Address3 "Y", the text so far is X,
                                    ' separator, Y, separator.
                                    str_Result = CommonEN.ea.ValueOrNull(drwOBJ(0)(cls_FormGNL2.C_Address1)).Trim & cls_FormGNL2.C_GroupSeparator
                                End If
                                If CommonEN.ea.ValueOrNull(drwOBJ(0)(cls_FormGNL2.C_Address2)).Trim.Length > 0 Then
                                    str_Result = str_Result & CommonEN.ea.ValueOrNull(drwOBJ(0)(cls_FormGNL2.C_Address2)).Trim & cls_FormGNL2.C_GroupSeparator
                                End If
                                If CommonEN.ea.ValueOrNull(drwOBJ(0)(cls_FormGNL2.C_Address3)).Trim.Length > 0 Then
                                    str_Result = str_Result & CommonEN.ea.ValueOrNull(drwOBJ(0)(cls_FormGNL2.C_Address3)).Trim & cls_FormGNL2.C_GroupSeparator
                                End If
                                If CommonEN.ea.ValueOrNull(drwOBJ(0)(cls_FormGNL2.C_ZipCode)).Trim.Length > 0 Then
                                    str_Result = str_Result & CommonEN.ea.ValueOrNull(drwOBJ(0)(cls_FormGNL2.C_ZipCode)).Trim & cls_FormGNL2.C_GroupSeparator
                                End If
                                ' Country and city are always appended, even when blank, because
                                ' they are looked up by id. The null fallback C_NullValue is
                                ' converted with CInt before the lookups.
                                str_Result = str_Result & CountryName(CInt(CommonEN.ea.vxv(drwOBJ(0)(cls_FormGNL2.C_Country), cls_FormGNL2.C_NullValue))).Trim & cls_FormGNL2.C_GroupSeparator
                                ' City and region are joined with C_Space rather than the group
                                ' separator, and the region ends the string with nothing after it.
                                str_Result = str_Result & CitiesName(CInt(CommonEN.ea.vxv(drwOBJ(0)(cls_FormGNL2.C_CityId), cls_FormGNL2.C_NullValue))).Trim & cls_FormGNL2.C_Space
                                str_Result = str_Result & CommonEN.ea.ValueOrNull(drwOBJ(0)(cls_FormGNL2.C_Region)).Trim
                            End If
                        End If
                    End If
                End If

            ' Returns the contact-person id from the same address row the address case uses.
            Case cls_FormGNL2.C_ContactPsn.Trim.ToLower
                If Not Me.m_GetPrintADTDT Is Nothing Then
                    If Not Me.m_GetPrintADTDT.Tables(cls_FormGNL2.C_Tbl_GNL2) Is Nothing Then
                        If Not Me.m_GetPrintADTDT.Tables(cls_FormGNL2.C_Tbl_AdressContact) Is Nothing AndAlso Not Me.m_GetPrintADTDT.Tables(cls_FormGNL2.C_Tbl_Adress) Is Nothing AndAlso Me.m_GetPrintADTDT.Tables(cls_FormGNL2.C_Tbl_GNL2).Rows.Count > 0 Then
                            drwOBJ = Me.m_GetPrintADTDT.Tables(cls_FormGNL2.C_Tbl_Adress).Select("A1=" & Me.m_GetPrintADTDT.Tables(cls_FormGNL2.C_Tbl_GNL2).Rows(0).Item(cls_FormGNL2.C_OrgAdrId))
                            If drwOBJ.Length > 0 Then
                                ' The C_DgtCntPsnID column is used when it is non-empty; otherwise
                                ' the C_LegalPsnID column is used, which may itself be empty.
                                If CommonEN.ea.ValueOrNull(drwOBJ(0)(cls_FormGNL2.C_DgtCntPsnID)) <> "" Then
                                    str_Result = CommonEN.ea.ValueOrNull(drwOBJ(0)(cls_FormGNL2.C_DgtCntPsnID)).ToString().Trim
                                Else
                                    str_Result = CommonEN.ea.ValueOrNull(drwOBJ(0)(cls_FormGNL2.C_LegalPsnID)).ToString().Trim
                                End If
                            End If
                        End If
                    End If
                End If
        End Select
        Return str_Result
    End Function
#End Region

#Region "fn_GetDataFromFormGNL2 - Oth"
    ''' <summary>
    ''' Looks up one keyed value in the Oth table and formats it by ValueType. Any TableName other
    ''' than c_Tbl_Oth, a missing key or an unhandled ValueType returns an empty string.
    ''' </summary>
    Private Function fn_GetDataFromFormGNL2(ByVal TableName As String, ByVal Clef As String, ByVal ValueType As Integer) As String
        Dim str_Result As String = ""
        If Not Me.m_GetPrintADTDT Is Nothing Then
            ' Only surrounding spaces are ignored here; unlike the one-argument overload, the
            ' comparison is case-sensitive.
            If TableName.Trim = cls_FormGNL2.c_Tbl_Oth.Trim Then
                If Not Me.m_GetPrintADTDT.Tables(cls_FormGNL2.c_Tbl_Oth) Is Nothing Then
                    Dim drw() As DataRow
                    ' Clef is placed inside single quotes in the filter text, and only the first
                    ' matching row is read.
                    drw = Me.m_GetPrintADTDT.Tables(cls_FormGNL2.c_Tbl_Oth).Select(cls_FormGNL2.c_ClefDetail & "='" & Clef & "'")
                    If drw.Length > 0 Then
                        ' Numbers are read from column c_N, with the null fallback passed to vxv,
                        ' and formatted with c_DblFormatDec. Text values are read from column c_T.
                        If ValueType = cls_FormGNL2.c_Value_Num Then
                            Dim dbl As Double = CommonEN.ea.vxv(drw(0).Item(cls_FormGNL2.c_N), cls_FormGNL2.c_NullValue)
                            str_Result = dbl.ToString(cls_FormGNL2.c_DblFormatDec)
                        ElseIf ValueType = cls_FormGNL2.c_Value_Txt Then
                            str_Result = CommonEN.ea.vxv(drw(0).Item(cls_FormGNL2.c_T), cls_FormGNL2.c_NullValue)
                        ElseIf ValueType = cls_FormGNL2.c_Value_MonY Then

                            ' In month/yes-no mode only these two keys produce output; any other
                            ' Clef returns an empty string.
                            Select Case Clef.Trim
                                Case cls_FormGNL2.c_End_FY.Trim
                                    ' The stored number in c_N is compared with each constant in
                                    ' turn, and the first match picks the month text. A value that
                                    ' matches none leaves the result empty.
                                    If CommonEN.ea.vxv(drw(0).Item(cls_FormGNL2.c_N), cls_FormGNL2.C_NullValue) = cls_FormGNL2.c_True Then
                                        str_Result = cls_FormGNL2.c_Janv
                                    ElseIf CommonEN.ea.vxv(drw(0).Item(cls_FormGNL2.c_N), cls_FormGNL2.C_NullValue) = cls_FormGNL2.c_False Then
                                        str_Result = cls_FormGNL2.c_Fevr
                                    ElseIf CommonEN.ea.vxv(drw(0).Item(cls_FormGNL2.c_N), cls_FormGNL2.C_NullValue) = cls_FormGNL2.c_True_Nb2 Then
                                        str_Result = cls_FormGNL2.c_Mars
                                    ElseIf CommonEN.ea.vxv(drw(0).Item(cls_FormGNL2.c_N), cls_FormGNL2.C_NullValue) = cls_FormGNL2.c_True_Nb4 Then
                                        str_Result = cls_FormGNL2.c_Avril
                                    ElseIf CommonEN.ea.vxv(drw(0).Item(cls_FormGNL2.c_N), cls_FormGNL2.C_NullValue) = cls_FormGNL2.c_True_Nb5 Then
                                        str_Result = cls_FormGNL2.c_Mai
                                    ElseIf CommonEN.ea.vxv(drw(0).Item(cls_FormGNL2.c_N), cls_FormGNL2.C_NullValue) = cls_FormGNL2.c_True_Nb6 Then
                                        str_Result = cls_FormGNL2.c_Juin
                                    ElseIf CommonEN.ea.vxv(drw(0).Item(cls_FormGNL2.c_N), cls_FormGNL2.C_NullValue) = cls_FormGNL2.c_True_Nb7 Then
                                        str_Result = cls_FormGNL2.c_Juill
                                    ElseIf CommonEN.ea.vxv(drw(0).Item(cls_FormGNL2.c_N), cls_FormGNL2.C_NullValue) = cls_FormGNL2.c_True_Nb8 Then
                                        str_Result = cls_FormGNL2.c_Aout
                                    ElseIf CommonEN.ea.vxv(drw(0).Item(cls_FormGNL2.c_N), cls_FormGNL2.C_NullValue) = cls_FormGNL2.c_True_Nb9 Then
                                        str_Result = cls_FormGNL2.c_Sept
                                    ElseIf CommonEN.ea.vxv(drw(0).Item(cls_FormGNL2.c_N), cls_FormGNL2.C_NullValue) = cls_FormGNL2.c_True_Nb10 Then
                                        str_Result = cls_FormGNL2.c_Oct
                                    ElseIf CommonEN.ea.vxv(drw(0).Item(cls_FormGNL2.c_N), cls_FormGNL2.C_NullValue) = cls_FormGNL2.c_True_Nb11 Then
                                        str_Result = cls_FormGNL2.c_Nov
                                    ElseIf CommonEN.ea.vxv(drw(0).Item(cls_FormGNL2.c_N), cls_FormGNL2.C_NullValue) = cls_FormGNL2.c_True_Nb12 Then
                                        str_Result = cls_FormGNL2.c_Dec
                                    End If
                                ' Any value other than c_True, including the null fallback,
                                ' produces c_No.
                                Case cls_FormGNL2.c_Change_FY.Trim
                                    If CommonEN.ea.vxv(drw(0).Item(cls_FormGNL2.c_N), cls_FormGNL2.C_NullValue) = cls_FormGNL2.c_True Then
                                        str_Result = cls_FormGNL2.c_Yes
                                    Else
                                        str_Result = cls_FormGNL2.c_No
                                    End If

                            End Select
                        End If
                    End If
                End If
            End If
        End If
        ' Always a string, never Nothing, so callers can append it directly.
        Return str_Result
    End Function
#End Region

#Region "Generate XML From CommonCode Table"
    ''' <summary>
    ''' Turns each CommonCode layout row into markup in table order and then writes the whole buffer
    ''' to PdfPath. Correct nesting depends entirely on the order of the opening and closing rows in
    ''' the table.
    ''' </summary>
    Public Sub GenerateXml_Common(ByVal PdfPath As String)

        ' The leading C_enterString is appended on every call, so repeated calls on one instance
        ' add it again.
        m_xmlStr.Append(cls_FormGNL2.C_enterString)
        Dim dr As DataRow
        If Not Me.m_DataTable Is Nothing Then
            If Not Me.m_DataTable.Tables(cls_FormGNL2.C_Tbel_CommanCode) Is Nothing Then
                For Each dr In Me.m_DataTable.Tables(cls_FormGNL2.C_Tbel_CommanCode).Rows
                    ' C_Bal picks the row kind. C_BalType_Com opens an element, C_BalType_EndCom
                    ' closes one, and C_BalType_ComEndCom writes a complete element with its
                    ' content. A row of any other kind is skipped.
                    If CommonEN.ea.vxv(dr(cls_FormGNL2.C_Bal), cls_FormGNL2.C_NullValue) = cls_FormGNL2.C_BalType_Com Then
                        m_xmlStr.Append(cls_FormGNL2.C_Space & CommonEN.ea.ValueOrNull(dr(cls_FormGNL2.C_Name)).Trim)
                        ' When C_OtcEpt equals C_True, C_EqualSelfClosing and the row's fixed
                        ' value C_OtFixVa are written after the name.
                        If CommonEN.ea.vxv(dr(cls_FormGNL2.C_OtcEpt), cls_FormGNL2.C_NullValue) = cls_FormGNL2.C_True Then
                            m_xmlStr.Append(cls_FormGNL2.C_EqualSelfClosing & CommonEN.ea.ValueOrNull(dr(cls_FormGNL2.C_OtFixVa)).Trim)
                        End If
                        m_xmlStr.Append(cls_FormGNL2.C_ChevronRight)
                    ElseIf CommonEN.ea.vxv(dr(cls_FormGNL2.C_Bal), cls_FormGNL2.C_NullValue) = cls_FormGNL2.C_BalType_EndCom Then
                        m_xmlStr.Append(cls_FormGNL2.C_EndTag & CommonEN.ea.ValueOrNull(dr(cls_FormGNL2.C_Name)).Trim & cls_FormGNL2.C_ChevronRight)
                    ElseIf CommonEN.ea.vxv(dr(cls_FormGNL2.C_Bal), cls_FormGNL2.C_NullValue) = cls_FormGNL2.C_BalType_ComEndCom Then
                        ' A complete element is written as its opening part, then the value chosen
                        ' by C_TypVal, then the closing part. If C_TypVal matches no branch, the
                        ' element is written empty.
                        m_xmlStr.Append(cls_FormGNL2.C_Space & CommonEN.ea.ValueOrNull(dr(cls_FormGNL2.C_Name)).Trim)
                        If CommonEN.ea.vxv(dr(cls_FormGNL2.C_OtcEpt), cls_FormGNL2.C_NullValue) = cls_FormGNL2.C_True Then
                            m_xmlStr.Append(cls_FormGNL2.C_EqualSelfClosing & CommonEN.ea.ValueOrNull(dr(cls_FormGNL2.C_OtFixVa)).Trim)
                        End If
                        m_xmlStr.Append(cls_FormGNL2.C_ChevronRight)

                        ' C_Value_Txt writes the row's Expression as it stands, C_Value_DoN reads
                        ' the keyed Oth value, and C_Value_Fact reads a computed company value.
                        ' The two looked-up values are escaped before they are appended; the
                        ' Expression is not.
                        If CommonEN.ea.vxv(dr(cls_FormGNL2.C_TypVal), cls_FormGNL2.C_NullValue) = cls_FormGNL2.C_Value_Txt Then
                            m_xmlStr.Append(CommonEN.ea.vxv(CommonEN.ea.ValueOrNull(dr(cls_FormGNL2.C_Expression))))

                        ElseIf CommonEN.ea.vxv(dr(cls_FormGNL2.C_TypVal), cls_FormGNL2.C_NullValue) = cls_FormGNL2.C_Value_DoN Then

                            ' For a keyed lookup, C_Appl_On names the table, Expression is the key
                            ' and C_ReftTypVal chooses number, text or month/yes-no formatting.
                            m_xmlStr.Append(CommonEN.ea.vxv(System.Security.SecurityElement.Escape(fn_GetDataFromFormGNL2(CommonEN.ea.ValueOrNull(dr(cls_FormGNL2.C_Appl_On)), CommonEN.ea.ValueOrNull(dr(cls_FormGNL2.C_Expression)), CType(CommonEN.ea.vxv(dr(cls_FormGNL2.C_ReftTypVal), cls_FormGNL2.C_NullValue), Integer)))))

                        ElseIf CommonEN.ea.vxv(dr(cls_FormGNL2.C_TypVal), cls_FormGNL2.C_NullValue) = cls_FormGNL2.C_Value_Fact Then

                            ' Here the row's Expression is used as the sector name for the
                            ' one-argument overload.
                            m_xmlStr.Append(CommonEN.ea.vxv(System.Security.SecurityElement.Escape(fn_GetDataFromFormGNL2(CommonEN.ea.ValueOrNull(dr(cls_FormGNL2.C_Expression))))))

                        End If
                        ' The closing part reuses the trimmed name, so it always matches the
                        ' opening part of the same row.
                        m_xmlStr.Append(cls_FormGNL2.C_EndTag & CommonEN.ea.ValueOrNull(dr(cls_FormGNL2.C_Name)).Trim & cls_FormGNL2.C_ChevronRight)

                    End If
                Next
            End If
        End If

        ' Writes the whole accumulated buffer, not only this call's part, and replaces any
        ' existing file. File.WriteAllText uses UTF-8 without a byte-order mark.
        System.IO.File.WriteAllText(PdfPath, m_xmlStr.ToString)
    End Sub
#End Region

#Region "Generate XML From Others Table"

    ''' <summary>
    ''' Works the same way as GenerateXml_Common but walks the Others layout table.
    ''' </summary>
    Public Sub GenerateXml_Others(ByVal PdfPath As String)
        ' Appended to the same shared buffer, so after an earlier GenerateXml call this method's
        ' output follows that call's text.
        m_xmlStr.Append(cls_FormGNL2.C_enterString)
        Dim dr As DataRow
        If Not Me.m_DataTable Is Nothing Then
            If Not Me.m_DataTable.Tables(cls_FormGNL2.C_Tbel_Others) Is Nothing Then
                For Each dr In Me.m_DataTable.Tables(cls_FormGNL2.C_Tbel_Others).Rows
                    If CommonEN.ea.vxv(dr(cls_FormGNL2.C_Bal), cls_FormGNL2.C_NullValue) = cls_FormGNL2.C_BalType_Com Then
                        m_xmlStr.Append(cls_FormGNL2.C_Space & CommonEN.ea.ValueOrNull(dr(cls_FormGNL2.C_Name)).Trim)
                        If CommonEN.ea.vxv(dr(cls_FormGNL2.C_OtcEpt), cls_FormGNL2.C_NullValue) = cls_FormGNL2.C_True Then
                            m_xmlStr.Append(cls_FormGNL2.C_EqualSelfClosing & CommonEN.ea.ValueOrNull(dr(cls_FormGNL2.C_OtFixVa)).Trim)
                        End If
                        m_xmlStr.Append(cls_FormGNL2.C_ChevronRight)
                    ElseIf CommonEN.ea.vxv(dr(cls_FormGNL2.C_Bal), cls_FormGNL2.C_NullValue) = cls_FormGNL2.C_BalType_EndCom Then
                        m_xmlStr.Append(cls_FormGNL2.C_EndTag & CommonEN.ea.ValueOrNull(dr(cls_FormGNL2.C_Name)).Trim & cls_FormGNL2.C_ChevronRight)
                    ElseIf CommonEN.ea.vxv(dr(cls_FormGNL2.C_Bal), cls_FormGNL2.C_NullValue) = cls_FormGNL2.C_BalType_ComEndCom Then
                        m_xmlStr.Append(cls_FormGNL2.C_Space & CommonEN.ea.ValueOrNull(dr(cls_FormGNL2.C_Name)).Trim)
                        If CommonEN.ea.vxv(dr(cls_FormGNL2.C_OtcEpt), cls_FormGNL2.C_NullValue) = cls_FormGNL2.C_True Then
                            m_xmlStr.Append(cls_FormGNL2.C_EqualSelfClosing & CommonEN.ea.ValueOrNull(dr(cls_FormGNL2.C_OtFixVa)).Trim)
                        End If
                        m_xmlStr.Append(cls_FormGNL2.C_ChevronRight)

                        If CommonEN.ea.vxv(dr(cls_FormGNL2.C_TypVal), cls_FormGNL2.C_NullValue) = cls_FormGNL2.C_Value_Txt Then
                            m_xmlStr.Append(CommonEN.ea.vxv(CommonEN.ea.ValueOrNull(dr(cls_FormGNL2.C_Expression))))

                        ElseIf CommonEN.ea.vxv(dr(cls_FormGNL2.C_TypVal), cls_FormGNL2.C_NullValue) = cls_FormGNL2.C_Value_DoN Then
                            m_xmlStr.Append(CommonEN.ea.vxv(System.Security.SecurityElement.Escape(fn_GetDataFromFormGNL2(CommonEN.ea.ValueOrNull(dr(cls_FormGNL2.C_Appl_On)), CommonEN.ea.ValueOrNull(dr(cls_FormGNL2.C_Expression)), CType(CommonEN.ea.vxv(dr(cls_FormGNL2.C_ReftTypVal), cls_FormGNL2.C_NullValue), Integer)))))
                        ElseIf CommonEN.ea.vxv(dr(cls_FormGNL2.C_TypVal), cls_FormGNL2.C_NullValue) = cls_FormGNL2.C_Value_Fact Then
                            m_xmlStr.Append(CommonEN.ea.vxv(System.Security.SecurityElement.Escape(fn_GetDataFromFormGNL2(CommonEN.ea.ValueOrNull(dr(cls_FormGNL2.C_Expression))))))
                        End If
                        m_xmlStr.Append(cls_FormGNL2.C_EndTag & CommonEN.ea.ValueOrNull(dr(cls_FormGNL2.C_Name)).Trim & cls_FormGNL2.C_ChevronRight)
                    End If
                Next

            End If
        End If
        ' The file receives everything in m_xmlStr, including output from earlier calls on this
        ' instance.
        System.IO.File.WriteAllText(PdfPath, m_xmlStr.ToString)
    End Sub

#End Region
#Region "Generate XML From Annex Cal 3 Table"
    ''' <summary>
    ''' Works the same way as the other two GenerateXml methods but walks the Return layout table.
    ''' </summary>
    Public Sub GenerateXml_Return(ByVal PdfPath As String)
        m_xmlStr.Append(cls_FormGNL2.C_enterString)
        Dim dr As DataRow
        If Not Me.m_DataTable Is Nothing Then
            If Not Me.m_DataTable.Tables(cls_FormGNL2.C_Tbel_Return) Is Nothing Then
                ' Rows are processed in the order the layout table returns them; the order of
                ' opening and closing rows alone decides the nesting of the output.
                For Each dr In Me.m_DataTable.Tables(cls_FormGNL2.C_Tbel_Return).Rows
                    If CommonEN.ea.vxv(dr(cls_FormGNL2.C_Bal), cls_FormGNL2.C_NullValue) = cls_FormGNL2.C_BalType_Com Then
                        m_xmlStr.Append(cls_FormGNL2.C_Space & CommonEN.ea.ValueOrNull(dr(cls_FormGNL2.C_Name)).Trim)
                        If CommonEN.ea.vxv(dr(cls_FormGNL2.C_OtcEpt), cls_FormGNL2.C_NullValue) = cls_FormGNL2.C_True Then
                            m_xmlStr.Append(cls_FormGNL2.C_EqualSelfClosing & CommonEN.ea.ValueOrNull(dr(cls_FormGNL2.C_OtFixVa)).Trim)
                        End If
                        m_xmlStr.Append(cls_FormGNL2.C_ChevronRight)
                    ElseIf CommonEN.ea.vxv(dr(cls_FormGNL2.C_Bal), cls_FormGNL2.C_NullValue) = cls_FormGNL2.C_BalType_EndCom Then
                        m_xmlStr.Append(cls_FormGNL2.C_EndTag & CommonEN.ea.ValueOrNull(dr(cls_FormGNL2.C_Name)).Trim & cls_FormGNL2.C_ChevronRight)
                    ElseIf CommonEN.ea.vxv(dr(cls_FormGNL2.C_Bal), cls_FormGNL2.C_NullValue) = cls_FormGNL2.C_BalType_ComEndCom Then
                        m_xmlStr.Append(cls_FormGNL2.C_Space & CommonEN.ea.ValueOrNull(dr(cls_FormGNL2.C_Name)).Trim)
                        If CommonEN.ea.vxv(dr(cls_FormGNL2.C_OtcEpt), cls_FormGNL2.C_NullValue) = cls_FormGNL2.C_True Then
                            m_xmlStr.Append(cls_FormGNL2.C_EqualSelfClosing & CommonEN.ea.ValueOrNull(dr(cls_FormGNL2.C_OtFixVa)).Trim)
                        End If
                        m_xmlStr.Append(cls_FormGNL2.C_ChevronRight)

                        If CommonEN.ea.vxv(dr(cls_FormGNL2.C_TypVal), cls_FormGNL2.C_NullValue) = cls_FormGNL2.C_Value_Txt Then
                            m_xmlStr.Append(CommonEN.ea.vxv(CommonEN.ea.ValueOrNull(dr(cls_FormGNL2.C_Expression))))

                        ElseIf CommonEN.ea.vxv(dr(cls_FormGNL2.C_TypVal), cls_FormGNL2.C_NullValue) = cls_FormGNL2.C_Value_DoN Then
                            m_xmlStr.Append(CommonEN.ea.vxv(System.Security.SecurityElement.Escape(fn_GetDataFromFormGNL2(CommonEN.ea.ValueOrNull(dr(cls_FormGNL2.C_Appl_On)), CommonEN.ea.ValueOrNull(dr(cls_FormGNL2.C_Expression)), CType(CommonEN.ea.vxv(dr(cls_FormGNL2.C_ReftTypVal), cls_FormGNL2.C_NullValue), Integer)))))
                        ElseIf CommonEN.ea.vxv(dr(cls_FormGNL2.C_TypVal), cls_FormGNL2.C_NullValue) = cls_FormGNL2.C_Value_Fact Then
                            m_xmlStr.Append(CommonEN.ea.vxv(System.Security.SecurityElement.Escape(fn_GetDataFromFormGNL2(CommonEN.ea.ValueOrNull(dr(cls_FormGNL2.C_Expression))))))
                        End If
                        m_xmlStr.Append(cls_FormGNL2.C_EndTag & CommonEN.ea.ValueOrNull(dr(cls_FormGNL2.C_Name)).Trim & cls_FormGNL2.C_ChevronRight)
                    End If


                Next
            End If
        End If

        ' Replaces the file at PdfPath with the full buffer, including text left from earlier
        ' calls on this instance.
        System.IO.File.WriteAllText(PdfPath, m_xmlStr.ToString)
    End Sub

#End Region


#End Region

End Class
