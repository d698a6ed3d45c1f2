''' <summary>
''' Turns one stored INC-1 application into an XML file. The two-argument constructor fixes the
''' keys, Validate loads the filing data and the XML structure into the fields, and GenerateXml
''' walks the structure rows, appends each element to one shared StringBuilder and writes the result
''' to disk. Every helper below reads m_dsData, dsdir or m_dsXml and appends to m_sbXml, so they
''' only produce filled output after Validate has run on the same instance.
''' </summary>
Public Class Cls_GenrateXML_FormINC1
#Region " Class Member Declarations "
    ''' <summary>
    ''' Created only by the two-argument constructor and handed out through ErrorSummary. Nothing in
    ''' this class adds entries to it, so anything it holds comes from callers that have the
    ''' reference.
    ''' </summary>
    Dim m_ArrErrorSummary As ArrayList
    Dim m_ArrSummary As ArrayList

    ''' <summary>
    ''' Form structure from GetData_XmlStructure_FormINC_1. It holds the xmlStructureMas table that
    ''' GenerateXml walks, plus the tblCountry and tblCompanyType lookup tables that FieldValue uses
    ''' to turn stored ids into a country code or a company-type code.
    ''' </summary>
    Private m_dsXml As DataSet
    ''' <summary>
    ''' Stored filing data. Most values come from tblFile, where each row pairs a param_val_id with
    ''' a param_val_value; the company, observer, present-director, past-director and charge tables
    ''' are reached either directly or through ids held in tblFile values. Table index 2 is read by
    ''' position for the form number, year and id.
    ''' </summary>
    Private m_dsData As DataSet
    ''' <summary>
    ''' Receives the whole document in output order. Only the two-argument constructor creates it,
    ''' and nothing resets it, so a second GenerateXml call on the same instance writes the earlier
    ''' text again ahead of the new one.
    ''' </summary>
    Private m_sbXml As System.Text.StringBuilder
    ''' <summary>
    ''' Holds the FYear constructor argument despite its name. It is the first key for the data load
    ''' and the only key for the structure load.
    ''' </summary>
    Private m_FormINCNo As Integer
    Public mdl_Decimal As Integer
    ''' <summary>
    ''' Application id. It is the second key of the data load and the AttacId value that
    ''' write_Past_Director matches in tblPastDirectors.
    ''' </summary>
    Private m_FormINCID As Integer
    Private dsparamstot As DataSet
    ''' <summary>
    ''' Applicant and director data, loaded in GetFormData only when the first tblFile lookup finds
    ''' a row; otherwise it keeps its earlier value, Nothing on a fresh instance. The CIN and all
    ''' auth_ fields read row 0 of its tblDirector table.
    ''' </summary>
    Private dsdir As DataSet
#End Region

    ''' <summary>
    ''' Sets only mdl_Decimal. m_sbXml and both summary lists are left Nothing, and both keys stay
    ''' 0.
    ''' </summary>
    Public Sub New()
        mdl_Decimal = 6
    End Sub

    ''' <summary>
    ''' Prepares an instance for one filing. FYear and FormINCID become the keys that GetFormData
    ''' passes to the business layer, and the builder and both summary lists are created empty. No
    ''' data is read here; Validate does that.
    ''' </summary>
    Public Sub New(ByVal FYear As Integer, ByVal FormINCID As Integer)
        mdl_Decimal = 6

        m_sbXml = New System.Text.StringBuilder()

        m_FormINCNo = FYear

        m_ArrErrorSummary = New ArrayList
        m_ArrSummary = New ArrayList

        m_FormINCID = FormINCID

    End Sub

    ''' <summary>
    ''' Returns the list itself rather than a copy, so callers can add to it or clear it.
    ''' </summary>
    Public ReadOnly Property ErrorSummary() As ArrayList
        Get
            Return m_ArrErrorSummary
        End Get
    End Property

    Public ReadOnly Property Summary() As ArrayList
        Get
            Return m_ArrSummary
        End Get
    End Property

    ''' <summary>
    ''' Loads everything generation needs in a fixed order: the filing data first, then the director
    ''' data keyed by a value found in that filing data, then the XML structure. The structure load
    ''' does not depend on the first two, so m_dsXml is filled even when the data load returns
    ''' nothing.
    ''' </summary>
    Private Sub GetFormData()
        Dim oXMLStrucMas_BLL As W23ACBLL.XmlStructureMas_BLL
        Dim Bll As W23ACBLL.Form1A_BLL = New W23ACBLL.Form1A_BLL()

        '-Get DATA FROM DB START
        m_dsData = Bll.GetData_FormINCXML(W23ACBLL.Form1A_BLL.WebSiteType.Website, m_FormINCNo, m_FormINCID)

        If Not (m_dsData Is Nothing) Then
            If Not (m_dsData.Tables(Web_GenrateXML.Table.tblFile) Is Nothing) Then
                ' Only the first row returned is used; its param_val_value is the key for the
                ' director load below.
                Dim rowsData As DataRow() = m_dsData.Tables(Web_GenrateXML.Table.tblFile).Select("a_form_seq_id")

                If rowsData.Length > 0 Then
                    ' The key is converted with CheckNull as a Number and then CInt, so it must
                    ' hold a whole number. A value of 42 loads the director data for id 42. When
                    ' no row matches, this line is skipped and dsdir keeps whatever it held
                    ' before.
                    dsdir = Bll.GetData_FormINCdir(W23ACBLL.Form1A_BLL.WebSiteType.Website, CInt(CheckNull(rowsData(0).Item("param_val_value"), Web_GenrateXML.DataType.Number)))
                End If
            End If
        End If
        '(1)-Get DATA FROM DB END

        Bll = Nothing

        '(2)-Get Forms XML Structure
        oXMLStrucMas_BLL = New W23ACBLL.XmlStructureMas_BLL()

        ' Keyed only by m_FormINCNo, so every application with the same FYear value gets the same
        ' structure rows and the same lookup tables.
        m_dsXml = oXMLStrucMas_BLL.GetData_XmlStructure_FormINC_1(m_FormINCNo)
        oXMLStrucMas_BLL = Nothing

    End Sub

    ''' <summary>
    ''' Loads the data and the structure, then returns True when there is no ValidateError, which
    ''' nothing sets. The load is the part that matters: GenerateXml reads m_dsData and
    ''' m_dsXml, so Validate must be called first on the same instance.
    ''' </summary>
    Public Function Validate() As Boolean
        Dim ValidateError As Boolean = False

        GetFormData() 'Get data from DB
        Return Not ValidateError

    End Function

#Region "Field Value From Database"

    ''' <summary>
    ''' Computes the text for one element whose structure row has ValueType Field. The key is
    ''' trimmed and lowercased and compared with each constant, also trimmed and lowercased, so
    ''' matching ignores case and outer spaces; a key that matches no case returns an empty string.
    ''' Most cases first find the applicant row in tblFile with Filter_Applicant, then read either
    ''' the observer row whose RecordId equals that row's param_val_value, or row 0 of dsdir's
    ''' tblDirector table. A missing table or row at any checked step leaves the empty string.
    ''' </summary>
    Private Function FieldValue(ByVal strValue As String) As String
        Dim strFieldValue As String = ""
        Dim intCountryId As Integer
        Select Case strValue.Trim.ToLower
            Case Web_GenrateXML.FormINCTable.Current_Date.Trim.ToLower
                ' Only the current year from the machine clock is written, turned into text by the
                ' implicit Integer-to-String conversion, with no month or day.
                strFieldValue = System.DateTime.Now.Year

            Case Web_GenrateXML.FormINCTable.Form_INC_No.Trim.ToLower
                If Not (m_dsData Is Nothing) Then
                    ' Table 2 is addressed by position, not by name, so the order of tables
                    ' returned by GetData_FormINCXML decides where the form number comes from.
                    ' Only row 0 is read.
                    If Not (m_dsData.Tables(2) Is Nothing) Then
                        If m_dsData.Tables(2).Rows.Count > 0 Then
                            strFieldValue = CheckString(m_dsData.Tables(2).Rows(0).Item(Web_GenrateXML.FormINCTable.Form_INC_No)).Trim
                        End If
                    End If
                End If

            Case Web_GenrateXML.FormINCTable.Form_INC_Year.Trim.ToLower
                If Not (m_dsData Is Nothing) Then
                    If Not (m_dsData.Tables(2) Is Nothing) Then
                        If m_dsData.Tables(2).Rows.Count > 0 Then
                            strFieldValue = CheckString(m_dsData.Tables(2).Rows(0).Item(Web_GenrateXML.FormINCTable.Form_INC_Year)).Trim
                        End If
                    End If
                End If

            Case Web_GenrateXML.FormINCTable.crp_name.Trim.ToLower
                If Not (m_dsData Is Nothing) Then
                    If Not (m_dsData.Tables(2) Is Nothing) Then
                        If Not (m_dsData.Tables(Web_GenrateXML.Table.tblCompany) Is Nothing) Then
                            ' The company row is the one whose Form_INC_ID column equals the
                            ' Form_INC_ID of table 2's row 0. The value is concatenated without
                            ' quotes, so the filter compares numbers: an id of 57 gives a filter
                            ' of the column name followed by =57. Only the first matching row is
                            ' used.
                            Dim row As DataRow() = m_dsData.Tables(Web_GenrateXML.Table.tblCompany).Select(Web_GenrateXML.FormINCTable.Form_INC_ID & "=" & m_dsData.Tables(2).Rows(0).Item(Web_GenrateXML.FormINCTable.Form_INC_ID))
                            If row.Length > 0 Then
                                strFieldValue = CheckString(row(0).Item(Web_GenrateXML.OBserver2.crp_name))
                            End If
                        End If
                    End If
                End If

            ' The applicant row is only a gate here. If it exists, the CIN is taken from row 0 of
            ' dsdir's tblDirector table, not from the applicant row itself.
            Case Web_GenrateXML.FormINCTable.crp_cin.Trim.ToLower
                If Not (m_dsData Is Nothing) Then
                    If Not (m_dsData.Tables(Web_GenrateXML.Table.tblFile) Is Nothing) Then
                        Dim rows As DataRow() = m_dsData.Tables(Web_GenrateXML.Table.tblFile).Select(Web_GenrateXML.FormINCTable.Filter_Applicant)
                        If rows.Length > 0 Then
                            If Not (dsdir.Tables(Web_GenrateXML.Table.tblDirector) Is Nothing) Then
                                If dsdir.Tables(Web_GenrateXML.Table.tblDirector).Rows.Count > 0 Then
                                    strFieldValue = CheckNull(dsdir.Tables(Web_GenrateXML.Table.tblDirector).Rows(0).Item(Web_GenrateXML.OBserver2.cin_no), Web_GenrateXML.DataType.Text).ToString.Trim
                                End If
                            End If
                        End If
                    End If
                End If

            ' The form name is a literal and does not depend on any stored data.
            Case Web_GenrateXML.FormINCTable.Form_Name.ToLower.Trim
                strFieldValue = "INC-1"

            Case Web_GenrateXML.FormINCTable.crp_RegAddress.Trim.ToLower
                If Not (m_dsData Is Nothing) Then
                    If Not (m_dsData.Tables(2) Is Nothing) Then
                        If Not (m_dsData.Tables(Web_GenrateXML.Table.tblCompany) Is Nothing) Then
                            Dim rows As DataRow() = m_dsData.Tables(Web_GenrateXML.Table.tblCompany).Select(Web_GenrateXML.FormINCTable.Form_INC_ID & "=" & m_dsData.Tables(2).Rows(0).Item(Web_GenrateXML.FormINCTable.Form_INC_ID))

                            If rows.Length > 0 Then
                                If CheckString(rows(0).Item(Web_GenrateXML.OBserver2.Office_Address1)).Trim.Length > 0 Then
                                    strFieldValue = CheckString(rows(0).Item(Web_GenrateXML.OBserver2.Office_Address1)).Trim & ", "
                                End If
                                If CheckString(rows(0).Item(Web_GenrateXML.OBserver2.Office_Address2)).Trim.Length > 0 Then
                                    strFieldValue = strFieldValue & CheckString(rows(0).Item(Web_GenrateXML.OBserver2.Office_Address2)).Trim & ", "
                                End If
                                If CheckString(rows(0).Item(Web_GenrateXML.OBserver2.Office_Address3)).Trim.Length > 0 Then
                                    strFieldValue = strFieldValue & CheckString(rows(0).Item(Web_GenrateXML.OBserver2.Office_Address3)).Trim & ", "
                                End If
                                If CheckString(rows(0).Item(Web_GenrateXML.OBserver2.Office_City)).Trim.Length > 0 Then
                                    strFieldValue = strFieldValue & CheckString(rows(0).Item(Web_GenrateXML.OBserver2.Office_City)).Trim & ", "
                                End If
                                ' State and country ids go through CheckNull as a Number and then
                                ' CInt before the name lookup, so a non-numeric stored value makes
                                ' CInt throw and stops generation.
                                strFieldValue = strFieldValue & GetStateName(CInt(CheckNull(rows(0).Item(Web_GenrateXML.OBserver2.Office_State_name), Web_GenrateXML.DataType.Number))).Trim & ", "
                                strFieldValue = strFieldValue & GetCountryName(CInt(CheckNull(rows(0).Item(Web_GenrateXML.OBserver2.Office_Country_Name), Web_GenrateXML.DataType.Number))).Trim & " "
                                strFieldValue += CheckString(rows(0).Item(Web_GenrateXML.OBserver2.Office_PIN)).Trim
                            End If
                        End If
                    End If
                End If

            ' The count of rows in tblChargeInst, whatever they hold, written as a whole number.
            ' An empty table gives '0'.
            Case Web_GenrateXML.FormINCTable.dir_cnt.ToLower.Trim
                If Not (m_dsData Is Nothing) Then
                    If Not (m_dsData.Tables(Web_GenrateXML.Table.tblChargeInst) Is Nothing) Then
                        strFieldValue = m_dsData.Tables(Web_GenrateXML.Table.tblChargeInst).Rows.Count
                    End If
                End If

            ' Prefers the observer row's Name column and falls back to its proposed_name column
            ' only when Name is empty, so a filled Name always wins.
            Case Web_GenrateXML.OBserver2.proposed_name.Trim.ToLower
                If Not (m_dsData Is Nothing) Then
                    If Not (m_dsData.Tables(Web_GenrateXML.Table.tblFile) Is Nothing) Then
                        Dim rows As DataRow() = m_dsData.Tables(Web_GenrateXML.Table.tblFile).Select(Web_GenrateXML.FormINCTable.Filter_Applicant)
                        If rows.Length > 0 Then
                            If Not (m_dsData.Tables(Web_GenrateXML.Table.tblObserver) Is Nothing) Then
                                If m_dsData.Tables(Web_GenrateXML.Table.tblObserver).Rows.Count > 0 Then
                                    ' The observer row is the one whose RecordId equals the
                                    ' applicant row's param_val_value, placed in the filter
                                    ' unquoted: a value of 15 selects the row with RecordId 15.
                                    ' Only the first match is read.
                                    Dim rowsObserver As DataRow() = m_dsData.Tables(Web_GenrateXML.Table.tblObserver).Select(Web_GenrateXML.Table.RecordId & "=" & CheckNull(rows(0).Item("param_val_value"), Web_GenrateXML.DataType.Number))
                                    If rowsObserver.Length > 0 Then
                                        If CheckNull(rowsObserver(0).Item(Web_GenrateXML.OBserver2.Name), Web_GenrateXML.DataType.Text) <> "" Then
                                            strFieldValue = CheckNull(rowsObserver(0).Item(Web_GenrateXML.OBserver2.Name), Web_GenrateXML.DataType.Text).ToString.Trim
                                        Else
                                            strFieldValue = CheckNull(rowsObserver(0).Item(Web_GenrateXML.OBserver2.proposed_name), Web_GenrateXML.DataType.Text).ToString.Trim
                                        End If
                                    End If
                                End If
                            End If
                        End If
                    End If
                End If

            ' The e-mail is read only when the same observer row has a non-empty Name. With an
            ' empty Name the field stays empty, unlike proposed_name, which falls back in that
            ' case. cmp_ext_num and cmp_ext_date below follow the same rule.
            Case Web_GenrateXML.FormINCTable.crp_email_id.Trim.ToLower
                If Not (m_dsData Is Nothing) Then
                    If Not (m_dsData.Tables(Web_GenrateXML.Table.tblFile) Is Nothing) Then
                        Dim rows As DataRow() = m_dsData.Tables(Web_GenrateXML.Table.tblFile).Select(Web_GenrateXML.FormINCTable.Filter_Applicant)
                        If rows.Length > 0 Then
                            If Not (m_dsData.Tables(Web_GenrateXML.Table.tblObserver) Is Nothing) Then
                                If m_dsData.Tables(Web_GenrateXML.Table.tblObserver).Rows.Count > 0 Then
                                    Dim rowsObserver As DataRow() = m_dsData.Tables(Web_GenrateXML.Table.tblObserver).Select(Web_GenrateXML.Table.RecordId & "=" & CheckNull(rows(0).Item("param_val_value"), Web_GenrateXML.DataType.Number))
                                    If rowsObserver.Length > 0 Then
                                        If CheckNull(rowsObserver(0).Item(Web_GenrateXML.OBserver2.Name), Web_GenrateXML.DataType.Text) <> "" Then
                                            strFieldValue = CheckNull(rowsObserver(0).Item(Web_GenrateXML.OBserver2.crp_email_id), Web_GenrateXML.DataType.Text).ToString.Trim
                                        End If
                                    End If
                                End If
                            End If
                        End If
                    End If
                End If

            ' Delegates to write_Count_of_Past_Directors over the whole tblFile table. The Integer
            ' it returns becomes text, so whenever tblFile exists the field holds a number from 0
            ' to 6.
            Case Web_GenrateXML.FormINCTable.dir_cnt1.Trim.ToLower
                If Not (m_dsData Is Nothing) Then
                    If Not (m_dsData.Tables(Web_GenrateXML.Table.tblFile) Is Nothing) Then
                        strFieldValue = write_Count_of_Past_Directors(m_dsData.Tables(Web_GenrateXML.Table.tblFile))
                    End If
                End If

            Case Web_GenrateXML.FormINCTable.cmp_ext_num.Trim.ToLower
                If Not (m_dsData Is Nothing) Then
                    If Not (m_dsData.Tables(Web_GenrateXML.Table.tblFile) Is Nothing) Then
                        Dim rows As DataRow() = m_dsData.Tables(Web_GenrateXML.Table.tblFile).Select(Web_GenrateXML.FormINCTable.Filter_Applicant)
                        If rows.Length > 0 Then
                            If Not (m_dsData.Tables(Web_GenrateXML.Table.tblObserver) Is Nothing) Then
                                If m_dsData.Tables(Web_GenrateXML.Table.tblObserver).Rows.Count > 0 Then
                                    Dim rowsObserver As DataRow() = m_dsData.Tables(Web_GenrateXML.Table.tblObserver).Select(Web_GenrateXML.Table.RecordId & "=" & CheckNull(rows(0).Item("param_val_value"), Web_GenrateXML.DataType.Number))
                                    If rowsObserver.Length > 0 Then
                                        If CheckNull(rowsObserver(0).Item(Web_GenrateXML.OBserver2.Name), Web_GenrateXML.DataType.Text) <> "" Then
                                            strFieldValue = CheckNull(rowsObserver(0).Item(Web_GenrateXML.OBserver2.cmp_ext_num), Web_GenrateXML.DataType.Text).ToString.Trim
                                        End If
                                    End If
                                End If
                            End If
                        End If
                    End If
                End If

            Case Web_GenrateXML.FormINCTable.cmp_ext_date.Trim.ToLower
                If Not (m_dsData Is Nothing) Then
                    If Not (m_dsData.Tables(Web_GenrateXML.Table.tblFile) Is Nothing) Then
                        Dim rows As DataRow() = m_dsData.Tables(Web_GenrateXML.Table.tblFile).Select(Web_GenrateXML.FormINCTable.Filter_Applicant)
                        If rows.Length > 0 Then
                            If Not (m_dsData.Tables(Web_GenrateXML.Table.tblObserver) Is Nothing) Then
                                If m_dsData.Tables(Web_GenrateXML.Table.tblObserver).Rows.Count > 0 Then
                                    Dim rowsObserver As DataRow() = m_dsData.Tables(Web_GenrateXML.Table.tblObserver).Select(Web_GenrateXML.Table.RecordId & "=" & CheckNull(rows(0).Item("param_val_value"), Web_GenrateXML.DataType.Number))
                                    If rowsObserver.Length > 0 Then
                                        If CheckNull(rowsObserver(0).Item(Web_GenrateXML.OBserver2.Name), Web_GenrateXML.DataType.Text) <> "" Then
                                            strFieldValue = CheckNull(rowsObserver(0).Item(Web_GenrateXML.OBserver2.cmp_ext_date), Web_GenrateXML.DataType.Text).ToString.Trim
                                        End If
                                    End If
                                End If
                            End If
                        End If
                    End If
                End If

            ' All auth_ cases share one gate, an applicant row in tblFile, and all read row 0 of
            ' dsdir's tblDirector table; only the column differs. They need dsdir loaded by
            ' GetFormData, because dsdir itself is not checked for Nothing here.
            Case Web_GenrateXML.FormINCTable.auth_name.Trim.ToLower
                If Not (m_dsData Is Nothing) Then
                    If Not (m_dsData.Tables(Web_GenrateXML.Table.tblFile) Is Nothing) Then
                        Dim rows As DataRow() = m_dsData.Tables(Web_GenrateXML.Table.tblFile).Select(Web_GenrateXML.FormINCTable.Filter_Applicant)
                        If rows.Length > 0 Then
                            If Not (dsdir.Tables(Web_GenrateXML.Table.tblDirector) Is Nothing) Then
                                If dsdir.Tables(Web_GenrateXML.Table.tblDirector).Rows.Count > 0 Then
                                    strFieldValue = CheckNull(dsdir.Tables(Web_GenrateXML.Table.tblDirector).Rows(0).Item(Web_GenrateXML.OBserver2.Applicant_Name), Web_GenrateXML.DataType.Text).ToString.Trim
                                End If
                            End If
                        End If
                    End If
                End If

            ' auth_address1 is filled from the director row's Office_Address2 column, while
            ' auth_address2 below uses Applicant_Address.
            Case Web_GenrateXML.FormINCTable.auth_address1.Trim.ToLower
                If Not (m_dsData Is Nothing) Then
                    If Not (m_dsData.Tables(Web_GenrateXML.Table.tblFile) Is Nothing) Then
                        Dim rows As DataRow() = m_dsData.Tables(Web_GenrateXML.Table.tblFile).Select(Web_GenrateXML.FormINCTable.Filter_Applicant)
                        If rows.Length > 0 Then
                            If Not (dsdir.Tables(Web_GenrateXML.Table.tblDirector) Is Nothing) Then
                                If dsdir.Tables(Web_GenrateXML.Table.tblDirector).Rows.Count > 0 Then
                                    strFieldValue = CheckNull(dsdir.Tables(Web_GenrateXML.Table.tblDirector).Rows(0).Item(Web_GenrateXML.OBserver2.Office_Address2), Web_GenrateXML.DataType.Text).ToString.Trim
                                End If
                            End If
                        End If
                    End If
                End If

            Case Web_GenrateXML.FormINCTable.auth_address2.Trim.ToLower
                If Not (m_dsData Is Nothing) Then
                    If Not (m_dsData.Tables(Web_GenrateXML.Table.tblFile) Is Nothing) Then
                        Dim rows As DataRow() = m_dsData.Tables(Web_GenrateXML.Table.tblFile).Select(Web_GenrateXML.FormINCTable.Filter_Applicant)
                        If rows.Length > 0 Then
                            If Not (dsdir.Tables(Web_GenrateXML.Table.tblDirector) Is Nothing) Then
                                If dsdir.Tables(Web_GenrateXML.Table.tblDirector).Rows.Count > 0 Then
                                    strFieldValue = CheckNull(dsdir.Tables(Web_GenrateXML.Table.tblDirector).Rows(0).Item(Web_GenrateXML.OBserver2.Applicant_Address), Web_GenrateXML.DataType.Text).ToString.Trim
                                End If
                            End If
                        End If
                    End If
                End If

            Case Web_GenrateXML.FormINCTable.auth_state.Trim.ToLower
                If Not (m_dsData Is Nothing) Then
                    If Not (m_dsData.Tables(Web_GenrateXML.Table.tblFile) Is Nothing) Then
                        Dim rows As DataRow() = m_dsData.Tables(Web_GenrateXML.Table.tblFile).Select(Web_GenrateXML.FormINCTable.Filter_Applicant)
                        If rows.Length > 0 Then
                            If Not (dsdir.Tables(Web_GenrateXML.Table.tblDirector) Is Nothing) Then
                                If dsdir.Tables(Web_GenrateXML.Table.tblDirector).Rows.Count > 0 Then
                                    ' The stored state is read as text, turned into an Integer by
                                    ' CInt and passed to GetStateName, so the column must hold a
                                    ' numeric id. The returned name is trimmed.
                                    strFieldValue = GetStateName(CInt(CheckNull(dsdir.Tables(Web_GenrateXML.Table.tblDirector).Rows(0).Item(Web_GenrateXML.OBserver2.Applicant_State), Web_GenrateXML.DataType.Text))).ToString.Trim
                                End If
                            End If
                        End If
                    End If
                End If

            Case Web_GenrateXML.FormINCTable.auth_city.Trim.ToLower
                If Not (m_dsData Is Nothing) Then
                    If Not (m_dsData.Tables(Web_GenrateXML.Table.tblFile) Is Nothing) Then
                        Dim rows As DataRow() = m_dsData.Tables(Web_GenrateXML.Table.tblFile).Select(Web_GenrateXML.FormINCTable.Filter_Applicant)
                        If rows.Length > 0 Then
                            If Not (dsdir.Tables(Web_GenrateXML.Table.tblDirector) Is Nothing) Then
                                If dsdir.Tables(Web_GenrateXML.Table.tblDirector).Rows.Count > 0 Then
                                    strFieldValue = CheckNull(dsdir.Tables(Web_GenrateXML.Table.tblDirector).Rows(0).Item(Web_GenrateXML.OBserver2.Applicant_City), Web_GenrateXML.DataType.Text).ToString.Trim
                                End If
                            End If
                        End If
                    End If
                End If

            Case Web_GenrateXML.FormINCTable.auth_country.Trim.ToLower
                If Not (m_dsData Is Nothing) Then
                    If Not (m_dsData.Tables(Web_GenrateXML.Table.tblFile) Is Nothing) Then
                        Dim rows As DataRow() = m_dsData.Tables(Web_GenrateXML.Table.tblFile).Select(Web_GenrateXML.FormINCTable.Filter_Applicant)
                        If rows.Length > 0 Then
                            If Not (dsdir.Tables(Web_GenrateXML.Table.tblDirector) Is Nothing) Then
                                If dsdir.Tables(Web_GenrateXML.Table.tblDirector).Rows.Count > 0 Then
                                    ' The country name comes from the same Applicant_Country id
                                    ' that auth_country_code uses, so both fields describe the
                                    ' same country.
                                    strFieldValue = GetCountryName(CInt(CheckNull(dsdir.Tables(Web_GenrateXML.Table.tblDirector).Rows(0).Item(Web_GenrateXML.OBserver2.Applicant_Country), Web_GenrateXML.DataType.Text))).ToString.Trim
                                End If
                            End If
                        End If
                    End If
                End If

            ' Turns the applicant's country id into a code through the structure dataset. The id,
            ' converted by CInt, selects the tblCountry row with the same CountryId, and that
            ' row's CountryCode is written. Example: id 5 selects the row with CountryId 5; if no
            ' such row exists, the field stays empty. Non-numeric stored text makes CInt throw.
            Case Web_GenrateXML.FormINCTable.auth_country_code.Trim.ToLower
                If Not (m_dsData Is Nothing) Then
                    If Not (m_dsData.Tables(Web_GenrateXML.Table.tblFile) Is Nothing) Then
                        Dim rows As DataRow() = m_dsData.Tables(Web_GenrateXML.Table.tblFile).Select(Web_GenrateXML.FormINCTable.Filter_Applicant)
                        If rows.Length > 0 Then
                            If Not (dsdir.Tables(Web_GenrateXML.Table.tblDirector) Is Nothing) Then
                                If dsdir.Tables(Web_GenrateXML.Table.tblDirector).Rows.Count > 0 Then
                                    intCountryId = CInt(CheckNull(dsdir.Tables(Web_GenrateXML.Table.tblDirector).Rows(0).Item(Web_GenrateXML.OBserver2.Applicant_Country), Web_GenrateXML.DataType.Text).ToString.Trim)
                                    If Not (m_dsXml Is Nothing) Then
                                        If Not (m_dsXml.Tables(Web_GenrateXML.XmlStructureMas.tblCountry) Is Nothing) Then
                                            Dim rowsCountry As DataRow() = m_dsXml.Tables(Web_GenrateXML.XmlStructureMas.tblCountry).Select(Web_GenrateXML.XmlStructureMas.CountryId & "=" & intCountryId)
                                            If rowsCountry.Length > 0 Then
                                                strFieldValue = CheckNull(rowsCountry(0).Item(Web_GenrateXML.XmlStructureMas.CountryCode), Web_GenrateXML.DataType.Text).ToString.Trim
                                            End If
                                        End If
                                    End If
                                End If
                            End If
                        End If
                    End If
                End If

            Case Web_GenrateXML.FormINCTable.auth_pin.Trim.ToLower
                If Not (m_dsData Is Nothing) Then
                    If Not (m_dsData.Tables(Web_GenrateXML.Table.tblFile) Is Nothing) Then
                        Dim rows As DataRow() = m_dsData.Tables(Web_GenrateXML.Table.tblFile).Select(Web_GenrateXML.FormINCTable.Filter_Applicant)
                        If rows.Length > 0 Then
                            If Not (dsdir.Tables(Web_GenrateXML.Table.tblDirector) Is Nothing) Then
                                If dsdir.Tables(Web_GenrateXML.Table.tblDirector).Rows.Count > 0 Then
                                    strFieldValue = CheckNull(dsdir.Tables(Web_GenrateXML.Table.tblDirector).Rows(0).Item(Web_GenrateXML.OBserver2.Applicant_PIN), Web_GenrateXML.DataType.Text).ToString.Trim
                                End If
                            End If
                        End If
                    End If
                End If

            Case Web_GenrateXML.FormINCTable.auth_phone.Trim.ToLower
                If Not (m_dsData Is Nothing) Then
                    If Not (m_dsData.Tables(Web_GenrateXML.Table.tblFile) Is Nothing) Then
                        Dim rows As DataRow() = m_dsData.Tables(Web_GenrateXML.Table.tblFile).Select(Web_GenrateXML.FormINCTable.Filter_Applicant)
                        If rows.Length > 0 Then
                            If Not (dsdir.Tables(Web_GenrateXML.Table.tblDirector) Is Nothing) Then
                                If dsdir.Tables(Web_GenrateXML.Table.tblDirector).Rows.Count > 0 Then
                                    strFieldValue = CheckNull(dsdir.Tables(Web_GenrateXML.Table.tblDirector).Rows(0).Item(Web_GenrateXML.OBserver2.Applicant_Phone), Web_GenrateXML.DataType.Text).ToString.Trim
                                End If
                            End If
                        End If
                    End If
                End If

            Case Web_GenrateXML.FormINCTable.auth_mobile.Trim.ToLower
                If Not (m_dsData Is Nothing) Then
                    If Not (m_dsData.Tables(Web_GenrateXML.Table.tblFile) Is Nothing) Then
                        Dim rows As DataRow() = m_dsData.Tables(Web_GenrateXML.Table.tblFile).Select(Web_GenrateXML.FormINCTable.Filter_Applicant)
                        If rows.Length > 0 Then
                            If Not (dsdir.Tables(Web_GenrateXML.Table.tblDirector) Is Nothing) Then
                                If dsdir.Tables(Web_GenrateXML.Table.tblDirector).Rows.Count > 0 Then
                                    strFieldValue = CheckNull(dsdir.Tables(Web_GenrateXML.Table.tblDirector).Rows(0).Item(Web_GenrateXML.OBserver2.Applicant_Mobile), Web_GenrateXML.DataType.Text).ToString.Trim
                                End If
                            End If
                        End If
                    End If
                End If

            Case Web_GenrateXML.FormINCTable.auth_email.Trim.ToLower
                If Not (m_dsData Is Nothing) Then
                    If Not (m_dsData.Tables(Web_GenrateXML.Table.tblFile) Is Nothing) Then
                        Dim rows As DataRow() = m_dsData.Tables(Web_GenrateXML.Table.tblFile).Select(Web_GenrateXML.FormINCTable.Filter_Applicant)
                        If rows.Length > 0 Then
                            If Not (dsdir.Tables(Web_GenrateXML.Table.tblDirector) Is Nothing) Then
                                If dsdir.Tables(Web_GenrateXML.Table.tblDirector).Rows.Count > 0 Then
                                    strFieldValue = CheckNull(dsdir.Tables(Web_GenrateXML.Table.tblDirector).Rows(0).Item(Web_GenrateXML.OBserver2.Applicant_Email), Web_GenrateXML.DataType.Text).ToString.Trim
                                End If
                            End If
                        End If
                    End If
                End If

            Case Web_GenrateXML.FormINCTable.auth_designation.Trim.ToLower
                If Not (m_dsData Is Nothing) Then
                    If Not (m_dsData.Tables(Web_GenrateXML.Table.tblFile) Is Nothing) Then
                        Dim rows As DataRow() = m_dsData.Tables(Web_GenrateXML.Table.tblFile).Select(Web_GenrateXML.FormINCTable.Filter_Applicant)
                        If rows.Length > 0 Then
                            If Not (dsdir.Tables(Web_GenrateXML.Table.tblDirector) Is Nothing) Then
                                If dsdir.Tables(Web_GenrateXML.Table.tblDirector).Rows.Count > 0 Then
                                    strFieldValue = CheckNull(dsdir.Tables(Web_GenrateXML.Table.tblDirector).Rows(0).Item(Web_GenrateXML.OBserver2.Applicant_Designation), Web_GenrateXML.DataType.Text).ToString.Trim
                                End If
                            End If
                        End If
                    End If
                End If

            ' Row count of tblPresentDirectors, the same table write_Present_Directors iterates,
            ' so it equals the number of Director blocks that method emits.
            Case Web_GenrateXML.FormINCTable.Present_Director_Count.Trim.ToLower
                If Not (m_dsData Is Nothing) Then
                    If Not (m_dsData.Tables(Web_GenrateXML.Table.tblPresentDirectors) Is Nothing) Then
                        strFieldValue = m_dsData.Tables(Web_GenrateXML.Table.tblPresentDirectors).Rows.Count
                    End If
                End If

            ' Uses the tblFile row found by Filter_Company instead of the applicant row. The
            ' company's observer row is found the same way, by a RecordId equal to that row's
            ' param_val_value, and its Name column is written without any fallback.
            Case Web_GenrateXML.FormINCTable.Existing_Company_Name.Trim.ToLower
                If Not (m_dsData Is Nothing) Then
                    If Not (m_dsData.Tables(Web_GenrateXML.Table.tblFile) Is Nothing) Then
                        Dim rows As DataRow() = m_dsData.Tables(Web_GenrateXML.Table.tblFile).Select(Web_GenrateXML.FormINCTable.Filter_Company)
                        If rows.Length > 0 Then
                            If Not (m_dsData.Tables(Web_GenrateXML.Table.tblObserver) Is Nothing) Then
                                If m_dsData.Tables(Web_GenrateXML.Table.tblObserver).Rows.Count > 0 Then
                                    Dim rowsObserver As DataRow() = m_dsData.Tables(Web_GenrateXML.Table.tblObserver).Select(Web_GenrateXML.Table.RecordId & "=" & CheckNull(rows(0).Item("param_val_value"), Web_GenrateXML.DataType.Number))
                                    If rowsObserver.Length > 0 Then
                                        strFieldValue = CheckString(rowsObserver(0).Item(Web_GenrateXML.OBserver2.Name)).Trim
                                    End If
                                End If
                            End If
                        End If
                    End If
                End If

            ' Maps the company type to a code in three hops. The Filter_Company row's
            ' param_val_value finds the observer row; its crp_type_id finds the tblCompanyType row
            ' by RecordId; that row's TypeName is trimmed, lowercased and compared with the
            ' CompanyType constants as they stand, so each constant must itself be lowercase to
            ' match. Two type names both map to Section8_Code, and any other name yields an empty
            ' string.
            Case Web_GenrateXML.FormINCTable.Company_Type.Trim.ToLower
                If Not (m_dsData Is Nothing) Then
                    If Not (m_dsData.Tables(Web_GenrateXML.Table.tblFile) Is Nothing) Then
                        Dim rows As DataRow() = m_dsData.Tables(Web_GenrateXML.Table.tblFile).Select(Web_GenrateXML.FormINCTable.Filter_Company)
                        If rows.Length > 0 Then
                            If Not (m_dsData.Tables(Web_GenrateXML.Table.tblObserver) Is Nothing) Then
                                If m_dsData.Tables(Web_GenrateXML.Table.tblObserver).Rows.Count > 0 Then
                                    Dim rowsObserver As DataRow() = m_dsData.Tables(Web_GenrateXML.Table.tblObserver).Select(Web_GenrateXML.Table.RecordId & "=" & CheckNull(rows(0).Item("param_val_value"), Web_GenrateXML.DataType.Number))
                                    If rowsObserver.Length > 0 Then
                                        If Not (m_dsXml.Tables(Web_GenrateXML.XmlStructureMas.tblCompanyType) Is Nothing) Then
                                            If m_dsXml.Tables(Web_GenrateXML.XmlStructureMas.tblCompanyType).Rows.Count > 0 Then
                                                Dim rowsType As DataRow() = m_dsXml.Tables(Web_GenrateXML.XmlStructureMas.tblCompanyType).Select(Web_GenrateXML.Table.RecordId & "=" & CheckNull(rowsObserver(0).Item(Web_GenrateXML.OBserver2.crp_type_id), Web_GenrateXML.DataType.Number))
                                                If rowsType.Length > 0 Then
                                                    If CheckNull(rowsType(0).Item(Web_GenrateXML.XmlStructureMas.TypeName), Web_GenrateXML.DataType.Text).ToString.ToLower.Trim = Web_GenrateXML.CompanyType.Private_Type Then
                                                        strFieldValue = Web_GenrateXML.CompanyType.Private_Code
                                                    ElseIf CheckNull(rowsType(0).Item(Web_GenrateXML.XmlStructureMas.TypeName), Web_GenrateXML.DataType.Text).ToString.ToLower.Trim = Web_GenrateXML.CompanyType.Public_Type Then
                                                        strFieldValue = Web_GenrateXML.CompanyType.Public_Code
                                                    ElseIf CheckNull(rowsType(0).Item(Web_GenrateXML.XmlStructureMas.TypeName), Web_GenrateXML.DataType.Text).ToString.ToLower.Trim = Web_GenrateXML.CompanyType.OPC_Type Then
                                                        strFieldValue = Web_GenrateXML.CompanyType.OPC_Code
                                                    ElseIf CheckNull(rowsType(0).Item(Web_GenrateXML.XmlStructureMas.TypeName), Web_GenrateXML.DataType.Text).ToString.ToLower.Trim = Web_GenrateXML.CompanyType.Section8_Type Or CheckNull(rowsType(0).Item(Web_GenrateXML.XmlStructureMas.TypeName), Web_GenrateXML.DataType.Text).ToString.ToLower.Trim = Web_GenrateXML.CompanyType.Section8_Alt_Type Then
                                                        strFieldValue = Web_GenrateXML.CompanyType.Section8_Code
                                                    Else
                                                        strFieldValue = ""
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
        End Select

        Return strFieldValue

    End Function

    ''' <summary>
    ''' Computes the value for a structure row with ValueType TableField. Only the tblFile table is
    ''' handled; any other strAttrName returns an empty string. The row is the one whose FileId
    ''' equals strValue, quoted as a string literal in the filter, and its param_val_value is
    ''' formatted by AttrType. An AttrType outside the five handled here, or no matching row,
    ''' returns an empty string.
    ''' </summary>
    Private Function FieldValue(ByVal strAttrName As String, ByVal strValue As String, ByVal AttrType As Integer) As String
        Dim strFieldValue As String = ""

        If Not (m_dsData Is Nothing) Then
            If strAttrName.Trim() = Web_GenrateXML.Table.tblFile.Trim() Then
                If Not (m_dsData.Tables(Web_GenrateXML.Table.tblFile) Is Nothing) Then

                    Dim rows As DataRow() = m_dsData.Tables(Web_GenrateXML.Table.tblFile).Select(Web_GenrateXML.Table.FileId & "='" & strValue & "'")
                    If rows.Length > 0 Then

                        If AttrType = XmlType.Number Then
                            ' Number: formatted with two decimals and no grouping, so 1234.5
                            ' becomes '1234.50' and 7 becomes '7.00'. The decimal mark follows the
                            ' current culture, because no culture is passed.
                            Dim dblValue As Double = CDbl(CheckNull(rows(0).Item("param_val_value"), Web_GenrateXML.DataType.Amount))
                            strFieldValue = dblValue.ToString("0.00")

                        ElseIf AttrType = XmlType.YesOrNoString Then '--YesOrNo
                            ' YesOrNo: only the exact texts 'True' and 'False' are mapped. The
                            ' comparison is case-sensitive, so a stored 'true' or 'Y' passes
                            ' through unchanged.
                            If CheckNull(rows(0).Item("param_val_value"), Web_GenrateXML.DataType.Text) = "True" Then
                                strFieldValue = "Y"
                            ElseIf CheckNull(rows(0).Item("param_val_value"), Web_GenrateXML.DataType.Text) = "False" Then
                                strFieldValue = "N"
                            Else
                                strFieldValue = CheckNull(rows(0).Item("param_val_value"), Web_GenrateXML.DataType.Text)
                            End If

                        ElseIf AttrType = XmlType.Y_O_NumberString Then
                            ' Y_O: 1 gives 'Y-O' and 0 gives 'N-O'. Any other number, such as 2,
                            ' leaves the field empty.
                            If CheckNull(rows(0).Item("param_val_value"), Web_GenrateXML.DataType.Number) = 1 Then
                                strFieldValue = "Y-O"
                            ElseIf CheckNull(rows(0).Item("param_val_value"), Web_GenrateXML.DataType.Number) = 0 Then
                                strFieldValue = "N-O"
                            End If

                        ElseIf AttrType = XmlType.Date Then
                            ' Date: the stored value is a number that UtilHelper.NumberToDate
                            ' turns into a Date. Only values above 0 are converted, so 0 or a
                            ' negative value leaves the field empty. The month is written as an
                            ' abbreviated name from the current culture.
                            If CheckNull(rows(0).Item("param_val_value"), Web_GenrateXML.DataType.Number) > 0 Then
                                Dim value As Date = WebControlCS.UtilHelper.NumberToDate(CDec(CheckNull(rows(0).Item("param_val_value"), Web_GenrateXML.DataType.Amount)))
                                strFieldValue = value.ToString("dd-MMM-yyyy")
                            End If

                        ElseIf AttrType = XmlType.Numberstringtotal Then
                            ' Numberstringtotal: CInt rounds halves to the nearest even number, so
                            ' 2.5 gives '2' and 3.5 gives '4'. No decimals are written.
                            strFieldValue = CInt(CheckNull(rows(0).Item("param_val_value"), Web_GenrateXML.DataType.Number)).ToString()

                        End If
                    End If
                End If
            End If
        End If

        Return strFieldValue
    End Function

#End Region

    ''' <summary>
    ''' Builds the full document in m_sbXml and writes it to PdfPath, replacing any existing file;
    ''' the parameter is the target path of the XML output, whatever its name suggests. The element
    ''' order comes entirely from the structure rows for the chosen body type, sorted by SortOrder.
    ''' If the structure table or tblFile is missing, only the XML declaration is written.
    ''' </summary>
    Public Sub GenerateXml(ByVal PdfPath As String)
        ' The declaration names utf-8, and File.WriteAllText without an encoding argument writes
        ' UTF-8 without a byte-order mark, so the two agree.
        Dim sbHeader As System.Text.StringBuilder = m_sbXml.Append("<?xml version=""1.0"" encoding=""utf-8""?>")

        If Not (m_dsXml Is Nothing) Then
            If Not (m_dsXml.Tables(Web_GenrateXML.XmlStructureMas.xmlStructureMas) Is Nothing) Then
                If Not (m_dsData Is Nothing) AndAlso Not (m_dsData.Tables(Web_GenrateXML.Table.tblFile) Is Nothing) Then
                    Dim row As DataRow

                    ' Chooses which half of the structure to emit from the tblFile row found by
                    ' Filter_Form_Type. Value 1 selects the BodyNewCompany rows, and any other
                    ' value, such as 2, selects the BodyExistingCompany rows. The second Select
                    ' argument sorts the rows by SortOrder, which becomes the output order. If no
                    ' Filter_Form_Type row exists, indexing (0) throws and no file is written.
                    Dim rows As DataRow() = m_dsXml.Tables(Web_GenrateXML.XmlStructureMas.xmlStructureMas).Select(Web_GenrateXML.XmlStructureMas.BodyType & "='" & IIf(Val(CheckNull(m_dsData.Tables(Web_GenrateXML.Table.tblFile).Select(Web_GenrateXML.FormINCTable.Filter_Form_Type)(0).Item("param_val_value"), Web_GenrateXML.DataType.Number)) = 1, Web_GenrateXML.XmlStructureMas.BodyNewCompany, Web_GenrateXML.XmlStructureMas.BodyExistingCompany) & "'", Web_GenrateXML.XmlStructureMas.SortOrder)

                    ' Each structure row is one step. High opens a container or triggers a
                    ' generated block, HighEnd closes a container and ends the line, and Low
                    ' writes a complete leaf element with its value. Nesting is correct only if
                    ' the structure rows, in SortOrder, pair each High with its HighEnd.
                    For Each row In rows

                        ' Three High rows are recognised by name and replaced by whole generated
                        ' blocks instead of an opening tag. Present directors and past director
                        ' switch on the same form-type value used for the body choice: 1 writes
                        ' the stored rows, and any other value writes a single empty director.
                        ' Proposed names are always written from data.
                        If CheckNull(row.Item(Web_GenrateXML.XmlStructureMas.xmlCodeId), Web_GenrateXML.DataType.Number) = XmlElementType.High Then
                            If CheckString(row.Item(Web_GenrateXML.XmlStructureMas.xmlName)).Trim = DefaultElement.Present_Directors Then

                                If CheckNull(m_dsData.Tables(Web_GenrateXML.Table.tblFile).Select(Web_GenrateXML.FormINCTable.Filter_Form_Type)(0).Item("param_val_value"), Web_GenrateXML.DataType.Number) = 1 Then
                                    write_Present_Directors()
                                Else
                                    write_Present_Directors_Blank()
                                End If

                            ElseIf CheckString(row.Item(Web_GenrateXML.XmlStructureMas.xmlName)).Trim = DefaultElement.Past_Director Then

                                If CheckNull(m_dsData.Tables(Web_GenrateXML.Table.tblFile).Select(Web_GenrateXML.FormINCTable.Filter_Form_Type)(0).Item("param_val_value"), Web_GenrateXML.DataType.Number) = 1 Then
                                    write_Past_Director()
                                Else
                                    write_Past_Director_Blank()
                                End If

                            ElseIf CheckString(row.Item(Web_GenrateXML.XmlStructureMas.xmlName)).Trim = DefaultElement.Proposed_Names Then
                                write_Proposed_Names()

                            Else

                                ' A generic container: a tab, the element name, and, when AttrFlag
                                ' is 1, the AttrName text inserted as it stands after a space, so
                                ' that text must already be valid attribute markup. No line break
                                ' follows the closing '>'.
                                m_sbXml.Append(vbTab & "<" & CheckString(row.Item(Web_GenrateXML.XmlStructureMas.xmlName)).Trim)

                                If CheckNull(row.Item(Web_GenrateXML.XmlStructureMas.AttrFlag), Web_GenrateXML.DataType.Number) = 1 Then
                                    Dim sbAttr As System.Text.StringBuilder = m_sbXml.Append(" " & CheckString(row.Item(Web_GenrateXML.XmlStructureMas.AttrName)).Trim)
                                End If

                                Dim sbClose As System.Text.StringBuilder = m_sbXml.Append(">")

                            End If

                        ElseIf CheckNull(row.Item(Web_GenrateXML.XmlStructureMas.xmlCodeId), Web_GenrateXML.DataType.Number) = XmlElementType.HighEnd Then
                            ' Container closing tags are the only structure rows that end with a
                            ' line break.
                            m_sbXml.Append("</" & CheckString(row.Item(Web_GenrateXML.XmlStructureMas.xmlName)).Trim & ">" & vbCrLf)

                        ElseIf CheckNull(row.Item(Web_GenrateXML.XmlStructureMas.xmlCodeId), Web_GenrateXML.DataType.Number) = XmlElementType.Low Then
                            ' Leaf elements start like containers but are always closed on the
                            ' same line, with the value between the tags.
                            m_sbXml.Append(vbTab & "<" & CheckString(row.Item(Web_GenrateXML.XmlStructureMas.xmlName)).Trim)

                            If CheckNull(row.Item(Web_GenrateXML.XmlStructureMas.AttrFlag), Web_GenrateXML.DataType.Number) = 1 Then
                                Dim sbAttr As System.Text.StringBuilder = m_sbXml.Append(" " & CheckString(row.Item(Web_GenrateXML.XmlStructureMas.AttrName)).Trim)
                            End If

                            Dim sbClose As System.Text.StringBuilder = m_sbXml.Append(">")

                            ' The value source depends on ValueType. Constant writes the FieldName
                            ' text itself, TableField calls the three-argument FieldValue with
                            ' TableName, FieldName and AttrType, and Field calls the one-argument
                            ' FieldValue with FieldName. Every value goes through ReplaceXmlChar,
                            ' and any other ValueType leaves the element empty.
                            If CheckNull(row.Item(Web_GenrateXML.XmlStructureMas.ValueType), Web_GenrateXML.DataType.Number) = XmlValueType.Constant Then
                                Dim sbValue As System.Text.StringBuilder = m_sbXml.Append(ReplaceXmlChar(CheckString(row.Item(Web_GenrateXML.XmlStructureMas.FieldName))))
                            ElseIf CheckNull(row.Item(Web_GenrateXML.XmlStructureMas.ValueType), Web_GenrateXML.DataType.Number) = XmlValueType.TableField Then
                                Dim sbValue As System.Text.StringBuilder = m_sbXml.Append(ReplaceXmlChar(FieldValue(CheckString(row.Item(Web_GenrateXML.XmlStructureMas.TableName)), CheckString(row.Item(Web_GenrateXML.XmlStructureMas.FieldName)), CInt(CheckNull(row.Item(Web_GenrateXML.XmlStructureMas.AttrType), Web_GenrateXML.DataType.Number)))))
                            ElseIf CheckNull(row.Item(Web_GenrateXML.XmlStructureMas.ValueType), Web_GenrateXML.DataType.Number) = XmlValueType.Field Then
                                Dim sbValue As System.Text.StringBuilder = m_sbXml.Append(ReplaceXmlChar(FieldValue(CheckString(row.Item(Web_GenrateXML.XmlStructureMas.FieldName)))))
                            End If

                            m_sbXml.Append("</" & CheckString(row.Item(Web_GenrateXML.XmlStructureMas.xmlName)).Trim & ">")
                        End If

                    Next

                End If
            End If
        End If

        ' The file is written only after the whole walk, so an exception during the walk leaves
        ' any existing file at PdfPath untouched.
        System.IO.File.WriteAllText(PdfPath, m_sbXml.ToString())

    End Sub

    ''' <summary>
    ''' Writes one Director block per tblPresentDirectors row inside the Present_Directors wrapper.
    ''' Only the name, designation and e-mail come from the row; Din, Pan, Passport, Nationality,
    ''' Father_Name, Address, Shares, Occupation and Mobile are fixed Central_Processing_Centre
    ''' fragments appended as they stand. With zero rows the wrapper is written empty; if the table
    ''' is missing, nothing is written at all.
    ''' </summary>
    Private Sub write_Present_Directors()
        Dim drDirectors As DataRow
        If Not (m_dsData Is Nothing) Then
            If Not (m_dsData.Tables(Web_GenrateXML.Table.tblPresentDirectors) Is Nothing) Then
                Dim sbOpen As System.Text.StringBuilder = m_sbXml.Append(Central_Processing_Centre.Present_Directors_Open)

                For Each drDirectors In m_dsData.Tables(Web_GenrateXML.Table.tblPresentDirectors).Rows
                    Dim sbAppend1 As System.Text.StringBuilder = m_sbXml.Append(Central_Processing_Centre.Director_Open)
                    m_sbXml.Append(Central_Processing_Centre.Din)
                    m_sbXml.Append(Central_Processing_Centre.Pan)
                    Dim sbAppend2 As System.Text.StringBuilder = m_sbXml.Append(Central_Processing_Centre.Passport)
                    Dim sbAppend3 As System.Text.StringBuilder = m_sbXml.Append(Central_Processing_Centre.Nationality)
                    Dim sbAppend4 As System.Text.StringBuilder = m_sbXml.Append(Central_Processing_Centre.Name_Open)
                    ' Data values are escaped with ReplaceXmlChar, but the fixed fragments around
                    ' them are not, so those fragments must already be well-formed XML text.
                    m_sbXml.Append(ReplaceXmlChar(CStr(CheckNull(drDirectors(Web_GenrateXML.FormINCTable.Director_Name), Web_GenrateXML.DataType.Text))))
                    Dim sbAppend5 As System.Text.StringBuilder = m_sbXml.Append(Central_Processing_Centre.Name_Close)
                    Dim sbAppend6 As System.Text.StringBuilder = m_sbXml.Append(Central_Processing_Centre.Father_Name)
                    Dim sbAppend7 As System.Text.StringBuilder = m_sbXml.Append(Central_Processing_Centre.Address)
                    Dim sbAppend8 As System.Text.StringBuilder = m_sbXml.Append(Central_Processing_Centre.Designation_Open)
                    Dim sbAppend9 As System.Text.StringBuilder = m_sbXml.Append(ReplaceXmlChar(CStr(CheckNull(drDirectors(Web_GenrateXML.FormINCTable.Director_Designation), Web_GenrateXML.DataType.Text))))
                    Dim sbAppend10 As System.Text.StringBuilder = m_sbXml.Append(Central_Processing_Centre.Designation_Close)
                    Dim sbAppend11 As System.Text.StringBuilder = m_sbXml.Append(Central_Processing_Centre.Email_Open)
                    Dim sbAppend12 As System.Text.StringBuilder = m_sbXml.Append(ReplaceXmlChar(CStr(CheckNull(drDirectors(Web_GenrateXML.FormINCTable.Director_Email), Web_GenrateXML.DataType.Text))))
                    m_sbXml.Append(Central_Processing_Centre.Email_Close)
                    Dim sbAppend13 As System.Text.StringBuilder = m_sbXml.Append(Central_Processing_Centre.Shares)
                    Dim sbAppend14 As System.Text.StringBuilder = m_sbXml.Append(Central_Processing_Centre.Occupation)
                    m_sbXml.Append(Central_Processing_Centre.Mobile)
                    m_sbXml.Append(Central_Processing_Centre.Director_Close)
                Next

                Dim sbClose As System.Text.StringBuilder = m_sbXml.Append(Central_Processing_Centre.Present_Directors_Close)
            End If
        End If

    End Sub

    ''' <summary>
    ''' Writes the same element sequence as one present director with an empty name, designation and
    ''' e-mail, so an existing-company filing still carries the section in the same shape.
    ''' </summary>
    Private Sub write_Present_Directors_Blank()
        Dim sbAppend1 As System.Text.StringBuilder = m_sbXml.Append(Central_Processing_Centre.Present_Directors_Open)
        Dim sbAppend2 As System.Text.StringBuilder = m_sbXml.Append(Central_Processing_Centre.Director_Open)
        m_sbXml.Append(Central_Processing_Centre.Din)
        Dim sbAppend3 As System.Text.StringBuilder = m_sbXml.Append(Central_Processing_Centre.Pan)
        m_sbXml.Append(Central_Processing_Centre.Passport)
        m_sbXml.Append(Central_Processing_Centre.Nationality)
        m_sbXml.Append(Central_Processing_Centre.Name_Open)
        Dim sbAppend4 As System.Text.StringBuilder = m_sbXml.Append(Central_Processing_Centre.Name_Close)
        Dim sbAppend5 As System.Text.StringBuilder = m_sbXml.Append(Central_Processing_Centre.Father_Name)
        Dim sbAppend6 As System.Text.StringBuilder = m_sbXml.Append(Central_Processing_Centre.Address)
        Dim sbAppend7 As System.Text.StringBuilder = m_sbXml.Append(Central_Processing_Centre.Designation_Open)
        Dim sbAppend8 As System.Text.StringBuilder = m_sbXml.Append(Central_Processing_Centre.Designation_Close)
        Dim sbAppend9 As System.Text.StringBuilder = m_sbXml.Append(Central_Processing_Centre.Email_Open)
        m_sbXml.Append(Central_Processing_Centre.Email_Close)
        m_sbXml.Append(Central_Processing_Centre.Shares)
        Dim sbAppend10 As System.Text.StringBuilder = m_sbXml.Append(Central_Processing_Centre.Occupation)
        Dim sbAppend11 As System.Text.StringBuilder = m_sbXml.Append(Central_Processing_Centre.Mobile)
        Dim sbAppend12 As System.Text.StringBuilder = m_sbXml.Append(Central_Processing_Centre.Director_Close)
        Dim sbAppend13 As System.Text.StringBuilder = m_sbXml.Append(Central_Processing_Centre.Present_Directors_Close)
    End Sub

    ''' <summary>
    ''' Finds the past-director group in two hops. The tblPastDirectors row whose AttacId equals
    ''' m_FormINCID supplies a Form_INC_attch_id, and every observer row with that Form_INC_attch_id
    ''' becomes one Director block holding only a name. Example: application 12 with attachment id
    ''' 40 writes one block per observer row whose Form_INC_attch_id is 40. Without a matching
    ''' attachment row, nothing is written, not even the wrapper.
    ''' </summary>
    Private Sub write_Past_Director()
        Dim intDirectorId As Integer = 0
        If Not (m_dsData Is Nothing) Then
            If Not (m_dsData.Tables(Web_GenrateXML.Table.tblPastDirectors) Is Nothing) Then
                Dim rowsAttach As DataRow() = m_dsData.Tables(Web_GenrateXML.Table.tblPastDirectors).Select(Web_GenrateXML.Table.AttacId & "=" & m_FormINCID)
                If rowsAttach.Length > 0 Then
                    intDirectorId = CInt(CheckNull(rowsAttach(0).Item(Web_GenrateXML.FormINCTable.Form_INC_attch_id), Web_GenrateXML.DataType.Number))
                    Dim sbOpen As System.Text.StringBuilder = m_sbXml.Append(Central_Processing_Centre.Past_Directors_Open)
                    If Not (m_dsData.Tables(Web_GenrateXML.Table.tblObserver) Is Nothing) Then
                        Dim drDirectors As DataRow
                        Dim rowsDirectors As DataRow() = m_dsData.Tables(Web_GenrateXML.Table.tblObserver).Select(Web_GenrateXML.FormINCTable.Form_INC_attch_id & "=" & intDirectorId)
                        For Each drDirectors In rowsDirectors
                            Dim sbAppend1 As System.Text.StringBuilder = m_sbXml.Append(Central_Processing_Centre.Director_Open)
                            Dim sbAppend2 As System.Text.StringBuilder = m_sbXml.Append(Central_Processing_Centre.Din)
                            Dim sbAppend3 As System.Text.StringBuilder = m_sbXml.Append(Central_Processing_Centre.Pan)
                            Dim sbAppend4 As System.Text.StringBuilder = m_sbXml.Append(Central_Processing_Centre.Passport)
                            Dim sbAppend5 As System.Text.StringBuilder = m_sbXml.Append(Central_Processing_Centre.Nationality)
                            m_sbXml.Append(Central_Processing_Centre.Past_Name_Open)
                            ' Past directors use the Past_Name tags rather than the Name tags, and
                            ' each block carries fewer fixed fragments than a present director's
                            ' block.
                            m_sbXml.Append(ReplaceXmlChar(CStr(CheckNull(drDirectors(Web_GenrateXML.OBserver2.Name), Web_GenrateXML.DataType.Text))))
                            Dim sbAppend6 As System.Text.StringBuilder = m_sbXml.Append(Central_Processing_Centre.Past_Name_Close)
                            Dim sbAppend7 As System.Text.StringBuilder = m_sbXml.Append(Central_Processing_Centre.Shares)
                            Dim sbAppend8 As System.Text.StringBuilder = m_sbXml.Append(Central_Processing_Centre.Occupation)
                            Dim sbAppend9 As System.Text.StringBuilder = m_sbXml.Append(Central_Processing_Centre.Mobile)
                            Dim sbAppend10 As System.Text.StringBuilder = m_sbXml.Append(Central_Processing_Centre.Director_Close)
                        Next
                        Dim sbClose As System.Text.StringBuilder = m_sbXml.Append(Central_Processing_Centre.Past_Directors_Close)
                    End If
                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' Mirrors write_Past_Director's element sequence for one director with an empty name; it is
    ''' used when the form type is not 1.
    ''' </summary>
    Private Sub write_Past_Director_Blank()
        Dim sbAppend1 As System.Text.StringBuilder = m_sbXml.Append(Central_Processing_Centre.Past_Directors_Open)
        Dim sbAppend2 As System.Text.StringBuilder = m_sbXml.Append(Central_Processing_Centre.Director_Open)
        Dim sbAppend3 As System.Text.StringBuilder = m_sbXml.Append(Central_Processing_Centre.Din)
        m_sbXml.Append(Central_Processing_Centre.Pan)
        m_sbXml.Append(Central_Processing_Centre.Passport)
        Dim sbAppend4 As System.Text.StringBuilder = m_sbXml.Append(Central_Processing_Centre.Nationality)
        Dim sbAppend5 As System.Text.StringBuilder = m_sbXml.Append(Central_Processing_Centre.Past_Name_Open)
        Dim sbAppend6 As System.Text.StringBuilder = m_sbXml.Append(Central_Processing_Centre.Past_Name_Close)
        Dim sbAppend7 As System.Text.StringBuilder = m_sbXml.Append(Central_Processing_Centre.Shares)
        Dim sbAppend8 As System.Text.StringBuilder = m_sbXml.Append(Central_Processing_Centre.Occupation)
        Dim sbAppend9 As System.Text.StringBuilder = m_sbXml.Append(Central_Processing_Centre.Mobile)
        Dim sbAppend10 As System.Text.StringBuilder = m_sbXml.Append(Central_Processing_Centre.Director_Close)
        Dim sbAppend11 As System.Text.StringBuilder = m_sbXml.Append(Central_Processing_Centre.Past_Directors_Close)
    End Sub

    ''' <summary>
    ''' Counts how many of six fixed param ids have exactly one non-blank value in the given table.
    ''' For each id the non-blank rows are counted from zero, and the id adds 1 to the total only
    ''' when that count is exactly 1, so an id with no filled rows, or with two or more, adds
    ''' nothing. Example: per-id counts of 1, 0, 2, 1, 1, 0 give a total of 3. The result is always
    ''' between 0 and 6.
    ''' </summary>
    Private Function write_Count_of_Past_Directors(ByVal e_Dataset As DataTable) As Integer
        Dim count As Integer
        Dim rowsParams() As DataRow
        Dim totalval As Integer = 0
        count = 0
        Dim paramname() As String
        Dim param_name As String
        Dim drParams As DataRow
        paramname = {NORROTIA.Central_Processing_Centre.Present_Directors,
                     NORROTIA.Central_Processing_Centre.crp_cin,
                     NORROTIA.Central_Processing_Centre.Address,
                     NORROTIA.Central_Processing_Centre.crp_name_nat,
                     NORROTIA.Central_Processing_Centre.DSC_prsnt,
                     NORROTIA.Central_Processing_Centre.Chairman}

        For Each param_name In paramname
            count = 0
            rowsParams = e_Dataset.Select("param_val_id='" & param_name & "'")

            For Each drParams In rowsParams
                If CheckString(drParams("param_val_value")).Trim.Length > 0 Then
                    count = count + 1
                End If
            Next

            If count = 1 Then
                totalval = totalval + 1
            End If
        Next

        Return totalval

    End Function

    ''' <summary>
    ''' Writes up to six proposed-name groups in slot order 1 to 6. A slot is written only when its
    ''' name row exists and the name is non-blank after trimming. Its significance and remarks
    ''' follow only then, each only if its row exists, even when that row's value is empty. Skipped
    ''' slots leave no placeholder and later slots keep their own tag numbers, so names in slots 1
    ''' and 3 produce the slot 1 and slot 3 groups with nothing for slot 2.
    ''' </summary>
    Private Sub write_Proposed_Names()
        If Not (m_dsData Is Nothing) Then
            If Not (m_dsData.Tables(Web_GenrateXML.Table.tblFile) Is Nothing) Then
                Dim rowsName As DataRow() = m_dsData.Tables(Web_GenrateXML.Table.tblFile).Select(Web_GenrateXML.FormINCTable.Filter_Proposed_Name1)
                If rowsName.Length > 0 Then
                    If CheckString(rowsName(0).Item("param_val_value")).Trim.Length > 0 Then
                        m_sbXml.Append(Central_Processing_Centre.Proposed_Name1_Open)
                        ' Names, significance and remarks are escaped with ReplaceXmlChar before
                        ' they enter the document, while the opening and closing fragments are
                        ' appended as they stand.
                        Dim sbAppend1 As System.Text.StringBuilder = m_sbXml.Append(ReplaceXmlChar(CStr(CheckNull(rowsName(0).Item("param_val_value"), Web_GenrateXML.DataType.Text))))
                        Dim sbAppend2 As System.Text.StringBuilder = m_sbXml.Append(Central_Processing_Centre.Proposed_Name1_Close)
                        Dim rowsSignificance As DataRow() = m_dsData.Tables(Web_GenrateXML.Table.tblFile).Select(Web_GenrateXML.FormINCTable.Filter_Significance1)
                        If rowsSignificance.Length > 0 Then
                            Dim sbAppend3 As System.Text.StringBuilder = m_sbXml.Append(Central_Processing_Centre.Significance1_Open)
                            Dim sbAppend4 As System.Text.StringBuilder = m_sbXml.Append(ReplaceXmlChar(CStr(CheckNull(rowsSignificance(0).Item("param_val_value"), Web_GenrateXML.DataType.Text))))
                            Dim sbAppend5 As System.Text.StringBuilder = m_sbXml.Append(Central_Processing_Centre.Significance1_Close)
                        End If
                        Dim rowsRemarks As DataRow() = m_dsData.Tables(Web_GenrateXML.Table.tblFile).Select(Web_GenrateXML.FormINCTable.Filter_Remarks1)
                        If rowsRemarks.Length > 0 Then
                            Dim sbAppend6 As System.Text.StringBuilder = m_sbXml.Append(Central_Processing_Centre.Remarks1_Open)
                            m_sbXml.Append(ReplaceXmlChar(CStr(CheckNull(rowsRemarks(0).Item("param_val_value"), Web_GenrateXML.DataType.Text))))
                            m_sbXml.Append(Central_Processing_Centre.Remarks1_Close)
                        End If
                    End If
                End If

                ' Slot 2 reuses rowsName and repeats slot 1's steps with the slot 2 filters and
                ' tags; slots 3 to 6 follow the same pattern with their own numbers.
                rowsName = m_dsData.Tables(Web_GenrateXML.Table.tblFile).Select(Web_GenrateXML.FormINCTable.Filter_Proposed_Name2)
                If rowsName.Length > 0 Then
                    If CheckString(rowsName(0).Item("param_val_value")).Trim.Length > 0 Then
                        If CheckString(rowsName(0).Item("param_val_value")).Trim.Length > 0 Then
                            m_sbXml.Append(Central_Processing_Centre.Proposed_Name2_Open)
                            Dim sbAppend1 As System.Text.StringBuilder = m_sbXml.Append(ReplaceXmlChar(CStr(CheckNull(rowsName(0).Item("param_val_value"), Web_GenrateXML.DataType.Text))))
                            Dim sbAppend2 As System.Text.StringBuilder = m_sbXml.Append(Central_Processing_Centre.Proposed_Name2_Close)
                            Dim rowsSignificance As DataRow() = m_dsData.Tables(Web_GenrateXML.Table.tblFile).Select(Web_GenrateXML.FormINCTable.Filter_Significance2)
                            If rowsSignificance.Length > 0 Then
                                Dim sbAppend3 As System.Text.StringBuilder = m_sbXml.Append(Central_Processing_Centre.Significance2_Open)
                                Dim sbAppend4 As System.Text.StringBuilder = m_sbXml.Append(ReplaceXmlChar(CStr(CheckNull(rowsSignificance(0).Item("param_val_value"), Web_GenrateXML.DataType.Text))))
                                Dim sbAppend5 As System.Text.StringBuilder = m_sbXml.Append(Central_Processing_Centre.Significance2_Close)
                            End If
                            Dim rowsRemarks As DataRow() = m_dsData.Tables(Web_GenrateXML.Table.tblFile).Select(Web_GenrateXML.FormINCTable.Filter_Remarks2)
                            If rowsRemarks.Length > 0 Then
                                Dim sbAppend6 As System.Text.StringBuilder = m_sbXml.Append(Central_Processing_Centre.Remarks2_Open)
                                Dim sbAppend7 As System.Text.StringBuilder = m_sbXml.Append(ReplaceXmlChar(CStr(CheckNull(rowsRemarks(0).Item("param_val_value"), Web_GenrateXML.DataType.Text))))
                                Dim sbAppend8 As System.Text.StringBuilder = m_sbXml.Append(Central_Processing_Centre.Remarks2_Close)
                            End If
                        End If
                    End If
                End If

                rowsName = m_dsData.Tables(Web_GenrateXML.Table.tblFile).Select(Web_GenrateXML.FormINCTable.Filter_Proposed_Name3)
                If rowsName.Length > 0 Then
                    If CheckString(rowsName(0).Item("param_val_value")).Trim.Length > 0 Then
                        If CheckString(rowsName(0).Item("param_val_value")).Trim.Length > 0 Then
                            Dim sbAppend1 As System.Text.StringBuilder = m_sbXml.Append(Central_Processing_Centre.Proposed_Name3_Open)
                            Dim sbAppend2 As System.Text.StringBuilder = m_sbXml.Append(ReplaceXmlChar(CStr(CheckNull(rowsName(0).Item("param_val_value"), Web_GenrateXML.DataType.Text))))
                            Dim sbAppend3 As System.Text.StringBuilder = m_sbXml.Append(Central_Processing_Centre.Proposed_Name3_Close)
                            Dim rowsSignificance As DataRow() = m_dsData.Tables(Web_GenrateXML.Table.tblFile).Select(Web_GenrateXML.FormINCTable.Filter_Significance3)
                            If rowsSignificance.Length > 0 Then
                                Dim sbAppend4 As System.Text.StringBuilder = m_sbXml.Append(Central_Processing_Centre.Significance3_Open)
                                Dim sbAppend5 As System.Text.StringBuilder = m_sbXml.Append(ReplaceXmlChar(CStr(CheckNull(rowsSignificance(0).Item("param_val_value"), Web_GenrateXML.DataType.Text))))
                                m_sbXml.Append(Central_Processing_Centre.Significance3_Close)
                            End If
                            Dim rowsRemarks As DataRow() = m_dsData.Tables(Web_GenrateXML.Table.tblFile).Select(Web_GenrateXML.FormINCTable.Filter_Remarks3)
                            If rowsRemarks.Length > 0 Then
                                Dim sbAppend6 As System.Text.StringBuilder = m_sbXml.Append(Central_Processing_Centre.Remarks3_Open)
                                Dim sbAppend7 As System.Text.StringBuilder = m_sbXml.Append(ReplaceXmlChar(CStr(CheckNull(rowsRemarks(0).Item("param_val_value"), Web_GenrateXML.DataType.Text))))
                                Dim sbAppend8 As System.Text.StringBuilder = m_sbXml.Append(Central_Processing_Centre.Remarks3_Close)
                            End If
                        End If
                    End If
                End If

                rowsName = m_dsData.Tables(Web_GenrateXML.Table.tblFile).Select(Web_GenrateXML.FormINCTable.Filter_Proposed_Name4)
                If rowsName.Length > 0 Then
                    If CheckString(rowsName(0).Item("param_val_value")).Trim.Length > 0 Then
                        If CheckString(rowsName(0).Item("param_val_value")).Trim.Length > 0 Then
                            m_sbXml.Append(Central_Processing_Centre.Proposed_Name4_Open)
                            m_sbXml.Append(ReplaceXmlChar(CStr(CheckNull(rowsName(0).Item("param_val_value"), Web_GenrateXML.DataType.Text))))
                            Dim sbAppend1 As System.Text.StringBuilder = m_sbXml.Append(Central_Processing_Centre.Proposed_Name4_Close)
                            Dim rowsSignificance As DataRow() = m_dsData.Tables(Web_GenrateXML.Table.tblFile).Select(Web_GenrateXML.FormINCTable.Filter_Significance4)
                            If rowsSignificance.Length > 0 Then
                                m_sbXml.Append(Central_Processing_Centre.Significance4_Open)
                                Dim sbAppend2 As System.Text.StringBuilder = m_sbXml.Append(ReplaceXmlChar(CStr(CheckNull(rowsSignificance(0).Item("param_val_value"), Web_GenrateXML.DataType.Text))))
                                Dim sbAppend3 As System.Text.StringBuilder = m_sbXml.Append(Central_Processing_Centre.Significance4_Close)
                            End If
                            Dim rowsRemarks As DataRow() = m_dsData.Tables(Web_GenrateXML.Table.tblFile).Select(Web_GenrateXML.FormINCTable.Filter_Remarks4)
                            If rowsRemarks.Length > 0 Then
                                Dim sbAppend4 As System.Text.StringBuilder = m_sbXml.Append(Central_Processing_Centre.Remarks4_Open)
                                Dim sbAppend5 As System.Text.StringBuilder = m_sbXml.Append(ReplaceXmlChar(CStr(CheckNull(rowsRemarks(0).Item("param_val_value"), Web_GenrateXML.DataType.Text))))
                                Dim sbAppend6 As System.Text.StringBuilder = m_sbXml.Append(Central_Processing_Centre.Remarks4_Close)
                            End If
                        End If
                    End If
                End If

                rowsName = m_dsData.Tables(Web_GenrateXML.Table.tblFile).Select(Web_GenrateXML.FormINCTable.Filter_Proposed_Name5)
                If rowsName.Length > 0 Then
                    If CheckString(rowsName(0).Item("param_val_value")).Trim.Length > 0 Then
                        If CheckString(rowsName(0).Item("param_val_value")).Trim.Length > 0 Then
                            Dim sbAppend1 As System.Text.StringBuilder = m_sbXml.Append(Central_Processing_Centre.Proposed_Name5_Open)
                            Dim sbAppend2 As System.Text.StringBuilder = m_sbXml.Append(ReplaceXmlChar(CStr(CheckNull(rowsName(0).Item("param_val_value"), Web_GenrateXML.DataType.Text))))
                            m_sbXml.Append(Central_Processing_Centre.Proposed_Name5_Close)
                            Dim rowsRemarks As DataRow()
                            ' Within every slot, significance is written before remarks, so the
                            ' element order stays the same whichever slots are filled.
                            Dim rowsSignificance As DataRow() = m_dsData.Tables(Web_GenrateXML.Table.tblFile).Select(Web_GenrateXML.FormINCTable.Filter_Significance5)
                            If rowsSignificance.Length > 0 Then
                                m_sbXml.Append(Central_Processing_Centre.Significance5_Open)
                                m_sbXml.Append(ReplaceXmlChar(CStr(CheckNull(rowsSignificance(0).Item("param_val_value"), Web_GenrateXML.DataType.Text))))
                                Dim sbAppend3 As System.Text.StringBuilder = m_sbXml.Append(Central_Processing_Centre.Significance5_Close)
                            End If
                            rowsRemarks = m_dsData.Tables(Web_GenrateXML.Table.tblFile).Select(Web_GenrateXML.FormINCTable.Filter_Remarks5)
                            If rowsRemarks.Length > 0 Then
                                Dim sbAppend4 As System.Text.StringBuilder = m_sbXml.Append(Central_Processing_Centre.Remarks5_Open)
                                Dim sbAppend5 As System.Text.StringBuilder = m_sbXml.Append(ReplaceXmlChar(CStr(CheckNull(rowsRemarks(0).Item("param_val_value"), Web_GenrateXML.DataType.Text))))
                                Dim sbAppend6 As System.Text.StringBuilder = m_sbXml.Append(Central_Processing_Centre.Remarks5_Close)
                            End If
                        End If
                    End If
                End If

                rowsName = m_dsData.Tables(Web_GenrateXML.Table.tblFile).Select(Web_GenrateXML.FormINCTable.Filter_Proposed_Name6)
                If rowsName.Length > 0 Then
                    If CheckString(rowsName(0).Item("param_val_value")).Trim.Length > 0 Then
                        If CheckString(rowsName(0).Item("param_val_value")).Trim.Length > 0 Then
                            Dim sbAppend1 As System.Text.StringBuilder = m_sbXml.Append(Central_Processing_Centre.Proposed_Name6_Open)
                            Dim sbAppend2 As System.Text.StringBuilder = m_sbXml.Append(ReplaceXmlChar(CStr(CheckNull(rowsName(0).Item("param_val_value"), Web_GenrateXML.DataType.Text))))
                            m_sbXml.Append(Central_Processing_Centre.Proposed_Name6_Close)
                            Dim rowsSignificance As DataRow() = m_dsData.Tables(Web_GenrateXML.Table.tblFile).Select(Web_GenrateXML.FormINCTable.Filter_Significance6)
                            If rowsSignificance.Length > 0 Then
                                Dim sbAppend3 As System.Text.StringBuilder = m_sbXml.Append(Central_Processing_Centre.Significance6_Open)
                                Dim sbAppend4 As System.Text.StringBuilder = m_sbXml.Append(ReplaceXmlChar(CStr(CheckNull(rowsSignificance(0).Item("param_val_value"), Web_GenrateXML.DataType.Text))))
                                m_sbXml.Append(Central_Processing_Centre.Significance6_Close)
                            End If
                            Dim rowsRemarks As DataRow() = m_dsData.Tables(Web_GenrateXML.Table.tblFile).Select(Web_GenrateXML.FormINCTable.Filter_Remarks6)
                            If rowsRemarks.Length > 0 Then
                                Dim sbAppend5 As System.Text.StringBuilder = m_sbXml.Append(Central_Processing_Centre.Remarks6_Open)
                                m_sbXml.Append(ReplaceXmlChar(CStr(CheckNull(rowsRemarks(0).Item("param_val_value"), Web_GenrateXML.DataType.Text))))
                                Dim sbAppend6 As System.Text.StringBuilder = m_sbXml.Append(Central_Processing_Centre.Remarks6_Close)
                            End If
                        End If
                    End If
                End If
            End If
        End If
    End Sub

End Class
