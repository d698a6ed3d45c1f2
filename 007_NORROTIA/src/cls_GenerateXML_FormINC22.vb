Imports System.Text
Imports W23ACBLL
Imports System.IO
Imports WebControlCS

''' <summary>
''' Turns database rows into the filing's element text. Create it with the year and record ID, then
''' call Validate so both datasets get loaded. After that, call GenerateXml_New or
''' GenerateXml_Existing to walk a template table and write the buffer to disk. The generators read
''' lds_Master, which only GetMastersAndReports fills, so skipping Validate leaves the template loop
''' unrun.
''' </summary>
Public Class cls_GenerateXML_FormINC22


    ''' <summary>
    ''' The list is created by the parameterised constructor and handed out unchanged by
    ''' ErrorSummary, so callers hold the same instance the class would add to.
    ''' </summary>
    Private llt_ErrorSummary As ArrayList 'Adding Values into array.
    Private llt_Summary As ArrayList
    ''' <summary>
    ''' Holds the element template tables for both layouts plus the lookup tables (address,
    ''' jurisdiction, description). It is filled for lin_FYear by GetMastersAndReports and is
    ''' Nothing until then.
    ''' </summary>
    Private lds_Master As DataSet
    ''' <summary>
    ''' Holds the filing's own data: the Form18 header row, the Address and Person tables, and the
    ''' FORM22_INC field/value rows keyed by field code.
    ''' </summary>
    Dim lds_Report As DataSet
    ''' <summary>
    ''' Shared output buffer for both generators. It is created once in the constructor and never
    ''' cleared. A second Generate call on the same instance therefore appends after the earlier
    ''' output and writes both to the file.
    ''' </summary>
    Private lsb_XML As StringBuilder
    Private lin_FYear As Integer
    Public mdl_Decimal As Integer = 2
    ''' <summary>
    ''' Record key taken from the constructor's Form18ID. It is passed with the year to the report
    ''' query, so it decides which filing's data fills the template.
    ''' </summary>
    Private lin_LessorID As Integer

    ''' <summary>
    ''' Leaves every field Nothing. ErrorSummary and Summary then return Nothing, and either
    ''' Generate method raises NullReferenceException on the first Append to lsb_XML.
    ''' </summary>
    Public Sub New() ' Work as default constructor to avoid object creation error during intellisense in VS.
    End Sub
    ''' <summary>
    ''' Only stores the year and record ID and creates empty containers. No data is read until
    ''' Validate runs.
    ''' </summary>
    Public Sub New(ByVal FYear As Integer, Form18ID As Integer)
        lsb_XML = New StringBuilder
        lin_FYear = FYear

        llt_ErrorSummary = New ArrayList
        llt_Summary = New ArrayList
        lin_LessorID = Form18ID
    End Sub
    ''' <summary>
    ''' Returns the live list reference rather than a copy.
    ''' </summary>
    Public ReadOnly Property ErrorSummary() As ArrayList
        Get
            Return llt_ErrorSummary
        End Get
    End Property

    Public ReadOnly Property Summary() As ArrayList
        Get
            Return llt_Summary
        End Get
    End Property
    ''' <summary>
    ''' Loads both datasets the rest of the class reads. The template and master data depend only on
    ''' the year, while the report data depends on the year, the record ID and gco_UserContext. Each
    ''' business object is released as soon as its dataset is returned.
    ''' </summary>
    Private Sub GetMastersAndReports()

        Dim lob_XmlMas As New XmlStructureMas_BLL
        ' Template rows for both layouts and the master lookup tables come back together in one
        ' dataset, keyed by year.
        lds_Master = lob_XmlMas.GetData_XmlStructure_FormINC22(lin_FYear)
        lob_XmlMas = Nothing

        Dim lob_FormReport As New Form18_BLL
        ' gco_UserContext is a global context object passed through to the report query alongside
        ' the year and record ID.
        lds_Report = lob_FormReport.GetData_FormINC22_Gen(lin_FYear, lin_LessorID, gco_UserContext)
        lob_FormReport = Nothing

    End Sub

    ''' <summary>
    ''' Triggers the data load and then returns True unconditionally. The result cannot signal
    ''' missing data; absent tables or rows surface later as empty element values. Must be called
    ''' before either Generate method.
    ''' </summary>
    Public Function Validate() As Boolean
        Call GetMastersAndReports()
        Dim lbl_Validate As Boolean
        lbl_Validate = True
        Return lbl_Validate
    End Function
    ''' <summary>
    ''' Resolves one report field code to its text. Each branch walks dataset, then table, then row,
    ''' and leaves the result as an empty string when any step is missing. Branches read the first
    ''' Form18 row or the first row matched by a filter, so duplicate matches beyond the first are
    ''' ignored. A code matching no case also returns an empty string.
    ''' </summary>
    Private Function fText_GetValueFromReport(ByVal FieldCode As String) As String
        Dim lstr_Value As String = ""
        Dim lDr() As DataRow
        Dim lDr1() As DataRow

        ' Both sides are trimmed and lower-cased, so a template code with different casing or
        ' stray spaces still selects the same branch.
        Select Case FieldCode.Trim.ToLower
            ' Fixed value taken from a constant; no data is read.
            Case cnst_str_TDS_NAME.Trim.ToLower
                lstr_Value = cnst_str_TDS_NAME_VAL

            ' Read from the first Form18 row and trimmed; an empty Form18 table leaves the result
            ' empty.
            Case cnst_str_ASSESSOR_PAN.Trim.ToLower
                If Not lds_Report Is Nothing Then
                    If lds_Report.Tables(cnst_Tab_Form18) IsNot Nothing Then
                        If lds_Report.Tables(cnst_Tab_Form18).Rows.Count > 0 Then
                            lstr_Value = fCommon_ConvertToString(lds_Report.Tables(cnst_Tab_Form18).Rows(0).Item(cnst_str_ASSESSOR_PAN)).Trim
                        End If
                    End If
                End If

            Case cnst_str_Flat_or_Door_or_Block_no.Trim.ToLower
                If Not lds_Report Is Nothing Then 'Flat or Door or Block no
                    If lds_Report.Tables(cnst_Tab_Form18) IsNot Nothing Then
                        If lds_Report.Tables(cnst_Tab_Form18).Rows.Count > 0 Then
                            lstr_Value = fCommon_ConvertToString(lds_Report.Tables(cnst_Tab_Form18).Rows(0).Item(cnst_str_Flat_or_Door_or_Block_no)).Trim
                        End If
                    End If
                End If

            Case cnst_str_Premises_Name.Trim.ToLower
                If Not lds_Report Is Nothing Then
                    If lds_Report.Tables(cnst_Tab_Form18) IsNot Nothing Then
                        If lds_Report.Tables(cnst_Tab_Form18).Rows.Count > 0 Then
                            ' Reads the Premises_Name column of the first Form18
                            ' row.
                            lstr_Value = fCommon_ConvertToString(lds_Report.Tables(cnst_Tab_Form18).Rows(0).Item(cnst_str_Premises_Name)).Trim
                        End If
                    End If
                End If

            ' Two-step lookup. The first Form18 row's Road_Street_PO_Area_Location text becomes
            ' the FIELDCODE_242185 key in the address master, and that master row's FieldType_271
            ' column is returned.
            Case cnst_str_Address_of_the_place_property.Trim.ToLower
                If Not lds_Report Is Nothing Then
                    If lds_Report.Tables(cnst_Tab_Form18) IsNot Nothing Then
                        If lds_Report.Tables(cnst_Tab_Form18).Rows.Count > 0 Then
                            If lds_Master.Tables(cnst_Tab_AddressMaster) IsNot Nothing Then
                                If lds_Master.Tables(cnst_Tab_AddressMaster).Rows.Count > 0 Then
                                    ' The key is placed inside single quotes in a DataTable.Select
                                    ' expression, so it must match the stored field code exactly
                                    ' after trimming.
                                    lDr = lds_Master.Tables(cnst_Tab_AddressMaster).Select("FIELDCODE_242185='" & fCommon_ConvertToString(lds_Report.Tables(cnst_Tab_Form18).Rows(0).Item(cnst_str_Road_Street_PO_Area_Location)).Trim.Replace("'", "''") & "'")
                                    If lDr.Length > 0 Then
                                        lstr_Value = CStr(fCommon_ConvertValue(lDr(0).Item(cnst_str_FieldType_271), cnst_DataType_String))
                                    End If
                                End If
                            End If
                        End If
                    End If
                End If

            Case cnst_str_Address_of_the_place_property_pin_code.Trim.ToLower
                If Not lds_Report Is Nothing Then 'Pin code
                    If lds_Report.Tables(cnst_Tab_Form18) IsNot Nothing Then
                        If lds_Report.Tables(cnst_Tab_Address) IsNot Nothing AndAlso lds_Report.Tables(cnst_Tab_Form18).Rows.Count > 0 Then
                            ' The filter is the cnst_Filter_AddressID prefix followed by the
                            ' header row's AddressID. The first matching address row supplies the
                            ' pin code.
                            lDr = lds_Report.Tables(cnst_Tab_Address).Select(cnst_Filter_AddressID & lds_Report.Tables(cnst_Tab_Form18).Rows(0).Item(cnst_str_AddressID))
                            If lDr.Length > 0 Then
                                lstr_Value = fCommon_ConvertToString(lDr(0).Item(cnst_str_Pincode_435778))
                            End If
                        End If
                    End If
                End If

            ' Builds one address line. AddressLine1–3 and City are each added, followed by
            ' cnst_str_Comma, only when non-blank after trimming. District and state names are
            ' always added. Example: Line1 "12 Park Rd", Line2 and Line3 blank, City "Pune" gives
            ' "12 Park Rd", comma, "Pune", comma, district, comma, state, space, pin.
            Case cnst_str_Complete_Address.Trim.ToLower
                If Not lds_Report Is Nothing Then
                    If lds_Report.Tables(cnst_Tab_Form18) IsNot Nothing Then
                        If lds_Report.Tables(cnst_Tab_Address) IsNot Nothing AndAlso lds_Report.Tables(cnst_Tab_Form18).Rows.Count > 0 Then
                            lDr = lds_Report.Tables(cnst_Tab_Address).Select(cnst_Filter_AddressID & lds_Report.Tables(cnst_Tab_Form18).Rows(0).Item(cnst_str_AddressID))
                            If lDr.Length > 0 Then
                                If fCommon_ConvertToString(lDr(0).Item(cnst_str_AddressLine1)).Trim.Length > 0 Then
                                    lstr_Value = fCommon_ConvertToString(lDr(0).Item(cnst_str_AddressLine1)).Trim & cnst_str_Comma
                                End If
                                If fCommon_ConvertToString(lDr(0).Item(cnst_str_AddressLine2)).Trim.Length > 0 Then
                                    lstr_Value = lstr_Value & fCommon_ConvertToString(lDr(0).Item(cnst_str_AddressLine2)).Trim & cnst_str_Comma
                                End If
                                If fCommon_ConvertToString(lDr(0).Item(cnst_str_AddressLine3)).Trim.Length > 0 Then
                                    lstr_Value = lstr_Value & fCommon_ConvertToString(lDr(0).Item(cnst_str_AddressLine3)).Trim & cnst_str_Comma
                                End If
                                If fCommon_ConvertToString(lDr(0).Item(cnst_str_City)).Trim.Length > 0 Then
                                    lstr_Value = lstr_Value & fCommon_ConvertToString(lDr(0).Item(cnst_str_City)).Trim & cnst_str_Comma
                                End If
                                ' The district ID is converted to an integer and looked up by
                                ' name. It is appended with its comma even if the name comes back
                                ' empty, so the separator is still written.
                                lstr_Value = lstr_Value & fCommon_GetDistrictName(CInt(fCommon_ConvertValue(lDr(0).Item(cnst_str_DistrictID), cnst_DataType_Integer))).Trim & cnst_str_Comma
                                ' The state name is followed by cnst_SPACE, not a comma, so the
                                ' pin code sits after a space.
                                lstr_Value = lstr_Value & fCommon_GetStateName(CInt(fCommon_ConvertValue(lDr(0).Item(cnst_str_StateID), cnst_DataType_Integer))).Trim & cnst_SPACE
                                ' The pin comes from the cnst_str_Address_PinCode column, which is
                                ' a separate constant from the one used in the pin code branch
                                ' above.
                                lstr_Value += fCommon_ConvertToString(lDr(0).Item(cnst_str_Address_PinCode)).Trim
                            End If
                        End If
                    End If
                End If

            ' Same address row lookup as the pin code branch, returning the state name resolved
            ' from StateID.
            Case cnst_str_State_Name.Trim.ToLower
                If Not lds_Report Is Nothing Then
                    If lds_Report.Tables(cnst_Tab_Form18) IsNot Nothing Then
                        If lds_Report.Tables(cnst_Tab_Address) IsNot Nothing AndAlso lds_Report.Tables(cnst_Tab_Form18).Rows.Count > 0 Then
                            lDr = lds_Report.Tables(cnst_Tab_Address).Select(cnst_Filter_AddressID & lds_Report.Tables(cnst_Tab_Form18).Rows(0).Item(cnst_str_AddressID))
                            If lDr.Length > 0 Then
                                lstr_Value = fCommon_GetStateName(CInt(fCommon_ConvertValue(lDr(0).Item(cnst_str_StateID), cnst_DataType_Integer))).Trim
                            End If
                        End If
                    End If
                End If

            ' The FORM22_INC row picked by cnst_Filter_Person stores a person ID in Value_38009.
            ' That ID selects a Person row through cnst_Filter_ID.
            Case cnst_str_Name_Of_The_Person_Under_Whose_Responsibility_The_Details_Are_Furnished_03B.Trim.ToLower 'Name Of The Person Under Whose Responsibility The Details Are Furnished
                If Not lds_Report Is Nothing Then
                    If lds_Report.Tables(cnst_Tab_FORM22_INC) IsNot Nothing Then
                        lDr = lds_Report.Tables(cnst_Tab_FORM22_INC).Select(cnst_Filter_Person)
                        If lDr.Length > 0 Then
                            If lds_Report.Tables(cnst_Tab_Person) IsNot Nothing Then
                                If lds_Report.Tables(cnst_Tab_Person).Rows.Count > 0 Then
                                    lDr1 = lds_Report.Tables(cnst_Tab_Person).Select(cnst_Filter_ID & fCommon_ConvertValue(lDr(0).Item(cnst_str_Value_38009), cnst_DataType_Integer))
                                    If lDr1.Length > 0 Then
                                        ' DisplayName is preferred. When it is blank, the plain
                                        ' Name column is used instead.
                                        If fCommon_ConvertValue(lDr1(0).Item(cnst_str_DisplayName), cnst_DataType_String) <> "" Then
                                            lstr_Value = fCommon_ConvertValue(lDr1(0).Item(cnst_str_DisplayName), cnst_DataType_String).ToString.Trim
                                        Else
                                            lstr_Value = fCommon_ConvertValue(lDr1(0).Item(cnst_str_Name), cnst_DataType_String).ToString.Trim
                                        End If
                                    End If
                                End If
                            End If
                        End If
                    End If
                End If

            ' Same person lookup as above; the first, middle and last names are trimmed and
            ' combined by fCommon_GetFullName.
            Case cnst_str_Full_Name_Of_The_Person.Trim.ToLower
                If Not lds_Report Is Nothing Then
                    If lds_Report.Tables(cnst_Tab_FORM22_INC) IsNot Nothing Then
                        lDr = lds_Report.Tables(cnst_Tab_FORM22_INC).Select(cnst_Filter_Person)
                        If lDr.Length > 0 Then
                            If lds_Report.Tables(cnst_Tab_Person) IsNot Nothing Then
                                If lds_Report.Tables(cnst_Tab_Person).Rows.Count > 0 Then
                                    lDr1 = lds_Report.Tables(cnst_Tab_Person).Select(cnst_Filter_ID & fCommon_ConvertValue(lDr(0).Item(cnst_str_Value_38009), cnst_DataType_Integer))
                                    If lDr1.Length > 0 Then
                                        lstr_Value = fCommon_GetFullName(fCommon_ConvertValue(lDr1(0).Item(cnst_str_FirstName), cnst_DataType_String).ToString.Trim, fCommon_ConvertValue(lDr1(0).Item(cnst_str_MiddleName), cnst_DataType_String).ToString.Trim, fCommon_ConvertValue(lDr1(0).Item(cnst_str_LastName), cnst_DataType_String).ToString.Trim)
                                    End If
                                End If
                            End If
                        End If
                    End If
                End If

            ' Maps the stored designation onto the form's designation constants, and the mapping
            ' is not one-to-one by name. Example: a stored value equal to cnst_str_Desig_3 emits
            ' cnst_str_Desig_7, and cnst_str_Desig_5 emits cnst_str_Desig_1. cnst_str_Desig_6 and
            ' any unmatched value give an empty string.
            Case cnst_str_Designation_Of_The_Person_Under_Whose_Responsibility_The_Details_Are_Furnished_03E.Trim.ToLower
                If Not lds_Report Is Nothing Then
                    If lds_Report.Tables(cnst_Tab_FORM22_INC) IsNot Nothing Then
                        lDr = lds_Report.Tables(cnst_Tab_FORM22_INC).Select(cnst_Filter_Person)
                        If lDr.Length > 0 Then
                            If lds_Report.Tables(cnst_Tab_Person) IsNot Nothing Then
                                If lds_Report.Tables(cnst_Tab_Person).Rows.Count > 0 Then
                                    lDr1 = lds_Report.Tables(cnst_Tab_Person).Select(cnst_Filter_ID & fCommon_ConvertValue(lDr(0).Item(cnst_str_Value_38009), cnst_DataType_Integer))
                                    If lDr1.Length > 0 Then
                                        If fCommon_ConvertValue(lDr1(0).Item(cnst_str_Designation), cnst_DataType_String) = cnst_str_Desig_1 Then
                                            lstr_Value = cnst_str_Desig_10
                                        ElseIf fCommon_ConvertValue(lDr1(0).Item(cnst_str_Designation), cnst_DataType_String) = cnst_str_Desig_2 Then
                                            lstr_Value = cnst_str_Desig_11
                                        ElseIf fCommon_ConvertValue(lDr1(0).Item(cnst_str_Designation), cnst_DataType_String) = cnst_str_Desig_3 Then
                                            lstr_Value = cnst_str_Desig_7
                                        ElseIf fCommon_ConvertValue(lDr1(0).Item(cnst_str_Designation), cnst_DataType_String) = cnst_str_Desig_4 Then
                                            lstr_Value = cnst_str_Desig_8
                                        ElseIf fCommon_ConvertValue(lDr1(0).Item(cnst_str_Designation), cnst_DataType_String) = cnst_str_Desig_5 Then
                                            lstr_Value = cnst_str_Desig_1
                                        ElseIf fCommon_ConvertValue(lDr1(0).Item(cnst_str_Designation), cnst_DataType_String) = cnst_str_Desig_6 Then
                                            lstr_Value = ""
                                        Else
                                            lstr_Value = ""
                                        End If
                                    End If
                                End If
                            End If
                        End If
                    End If
                End If

            ' Jurisdiction details 1–4 share one lookup. The FORM22_INC row picked by
            ' cnst_Filter_Jurisdiction holds a master ID, and each branch returns a different
            ' column (Col_1 to Col_4) of that Jurisdiction_Master row.
            Case cnst_str_Jurisdiction_Detail_1.Trim.ToLower
                If Not lds_Report Is Nothing Then
                    If lds_Report.Tables(cnst_Tab_FORM22_INC) IsNot Nothing Then
                        lDr = lds_Report.Tables(cnst_Tab_FORM22_INC).Select(cnst_Filter_Jurisdiction)
                        If lDr.Length > 0 Then
                            If lds_Master.Tables(cnst_Tab_Jurisdiction_Master) IsNot Nothing Then
                                If lds_Master.Tables(cnst_Tab_Jurisdiction_Master).Rows.Count > 0 Then
                                    lDr1 = lds_Master.Tables(cnst_Tab_Jurisdiction_Master).Select(cnst_Filter_ID & fCommon_ConvertValue(lDr(0).Item(cnst_str_Value_38009), cnst_DataType_Integer))
                                    If lDr1.Length > 0 Then
                                        lstr_Value = fCommon_ConvertValue(lDr1(0).Item(cnst_str_Jurisdiction_Col_1), cnst_DataType_String).ToString.Trim
                                    End If
                                End If
                            End If
                        End If
                    End If
                End If

            Case cnst_str_Jurisdiction_Detail_2.Trim.ToLower
                If Not lds_Report Is Nothing Then
                    If lds_Report.Tables(cnst_Tab_FORM22_INC) IsNot Nothing Then
                        lDr = lds_Report.Tables(cnst_Tab_FORM22_INC).Select(cnst_Filter_Jurisdiction)
                        If lDr.Length > 0 Then
                            If lds_Master.Tables(cnst_Tab_Jurisdiction_Master) IsNot Nothing Then
                                If lds_Master.Tables(cnst_Tab_Jurisdiction_Master).Rows.Count > 0 Then
                                    lDr1 = lds_Master.Tables(cnst_Tab_Jurisdiction_Master).Select(cnst_Filter_ID & fCommon_ConvertValue(lDr(0).Item(cnst_str_Value_38009), cnst_DataType_Integer))
                                    If lDr1.Length > 0 Then
                                        lstr_Value = fCommon_ConvertValue(lDr1(0).Item(cnst_str_Jurisdiction_Col_2), cnst_DataType_String).ToString.Trim
                                    End If
                                End If
                            End If
                        End If
                    End If
                End If

            Case cnst_str_Jurisdiction_Detail_3.Trim.ToLower
                If Not lds_Report Is Nothing Then
                    If lds_Report.Tables(cnst_Tab_FORM22_INC) IsNot Nothing Then
                        lDr = lds_Report.Tables(cnst_Tab_FORM22_INC).Select(cnst_Filter_Jurisdiction)
                        If lDr.Length > 0 Then
                            If lds_Master.Tables(cnst_Tab_Jurisdiction_Master) IsNot Nothing Then
                                If lds_Master.Tables(cnst_Tab_Jurisdiction_Master).Rows.Count > 0 Then
                                    lDr1 = lds_Master.Tables(cnst_Tab_Jurisdiction_Master).Select(cnst_Filter_ID & fCommon_ConvertValue(lDr(0).Item(cnst_str_Value_38009), cnst_DataType_Integer))
                                    If lDr1.Length > 0 Then
                                        lstr_Value = fCommon_ConvertValue(lDr1(0).Item(cnst_str_Jurisdiction_Col_3), cnst_DataType_String).ToString.Trim
                                    End If
                                End If
                            End If
                        End If
                    End If
                End If

            Case cnst_str_Jurisdiction_Detail_4.Trim.ToLower
                ' Same jurisdiction lookup, returning Jurisdiction_Col_4.
                If Not lds_Master Is Nothing Then
                    If lds_Report.Tables(cnst_Tab_FORM22_INC) IsNot Nothing Then
                        lDr = lds_Report.Tables(cnst_Tab_FORM22_INC).Select(cnst_Filter_Jurisdiction)
                        If lDr.Length > 0 Then
                            If lds_Master.Tables(cnst_Tab_Jurisdiction_Master) IsNot Nothing Then
                                If lds_Master.Tables(cnst_Tab_Jurisdiction_Master).Rows.Count > 0 Then
                                    lDr1 = lds_Master.Tables(cnst_Tab_Jurisdiction_Master).Select(cnst_Filter_ID & fCommon_ConvertValue(lDr(0).Item(cnst_str_Value_38009), cnst_DataType_Integer))
                                    If lDr1.Length > 0 Then
                                        lstr_Value = fCommon_ConvertValue(lDr1(0).Item(cnst_str_Jurisdiction_Col_4), cnst_DataType_String).ToString.Trim
                                    End If
                                End If
                            End If
                        End If
                    End If
                End If

            ' The stored integer 1 maps to cnst_str_Choice_1 and 2 maps to cnst_str_Choice_2. Any
            ' other value, including 0 or blank, leaves the result empty.
            Case cnst_str_Option_Field.Trim.ToLower
                If Not lds_Report Is Nothing Then
                    If lds_Report.Tables(cnst_Tab_FORM22_INC) IsNot Nothing Then
                        lDr = lds_Report.Tables(cnst_Tab_FORM22_INC).Select(cnst_Filter_Option_Field)
                        If lDr.Length > 0 Then
                            If fCommon_ConvertValue(lDr(0).Item(cnst_str_Value_38009), cnst_DataType_Integer) = 1 Then
                                lstr_Value = cnst_str_Choice_1
                            ElseIf fCommon_ConvertValue(lDr(0).Item(cnst_str_Value_38009), cnst_DataType_Integer) = 2 Then
                                lstr_Value = cnst_str_Choice_2
                            End If
                        End If
                    End If
                End If

            ' The stored value is an ID into the description master, and that row's Description
            ' column is returned trimmed.
            Case cnst_str_Master_Description.Trim.ToLower
                If Not lds_Report Is Nothing Then
                    If lds_Report.Tables(cnst_Tab_FORM22_INC) IsNot Nothing Then
                        lDr = lds_Report.Tables(cnst_Tab_FORM22_INC).Select(cnst_Filter_Master_Description)
                        If lDr.Length > 0 Then
                            If lds_Master.Tables(cnst_Tab_Description_Master) IsNot Nothing Then
                                If lds_Master.Tables(cnst_Tab_Description_Master).Rows.Count > 0 Then
                                    lDr1 = lds_Master.Tables(cnst_Tab_Description_Master).Select(cnst_Filter_ID & fCommon_ConvertValue(lDr(0).Item(cnst_str_Value_38009), cnst_DataType_Integer))
                                    If lDr1.Length > 0 Then
                                        lstr_Value = fCommon_ConvertValue(lDr1(0).Item(cnst_str_Description), cnst_DataType_String).ToString.Trim
                                    End If
                                End If
                            End If
                        End If
                    End If
                End If

            ' The stored value is a country ID, resolved to a name by fCommon_GetCountryName. The
            ' Country_2 branch below is identical apart from its filter.
            Case cnst_str_Country_1.Trim.ToLower
                If Not lds_Report Is Nothing Then
                    If lds_Report.Tables(cnst_Tab_FORM22_INC) IsNot Nothing Then
                        lDr = lds_Report.Tables(cnst_Tab_FORM22_INC).Select(cnst_Filter_Country_1)
                        If lDr.Length > 0 Then
                            lstr_Value = fCommon_GetCountryName(CInt(fCommon_ConvertValue(lDr(0).Item(cnst_str_Value_38009), cnst_DataType_Integer)))
                        End If
                    End If
                End If

            Case cnst_str_Country_2.Trim.ToLower
                If Not lds_Report Is Nothing Then
                    If lds_Report.Tables(cnst_Tab_FORM22_INC) IsNot Nothing Then
                        lDr = lds_Report.Tables(cnst_Tab_FORM22_INC).Select(cnst_Filter_Country_2)
                        If lDr.Length > 0 Then
                            lstr_Value = fCommon_GetCountryName(CInt(fCommon_ConvertValue(lDr(0).Item(cnst_str_Value_38009), cnst_DataType_Integer)))
                        End If
                    End If
                End If

            ' Emits cnst_str_Flag_Value only when the stored value is 1. Otherwise the element is
            ' still written by the generator, just with no content.
            Case cnst_str_Flag_Field.Trim.ToLower
                If Not lds_Report Is Nothing Then
                    If lds_Report.Tables(cnst_Tab_FORM22_INC) IsNot Nothing Then
                        lDr = lds_Report.Tables(cnst_Tab_FORM22_INC).Select(cnst_Filter_Flag_Field)
                        If lDr.Length > 0 Then
                            If fCommon_ConvertValue(lDr(0).Item(cnst_str_Value_38009), cnst_DataType_Integer) = 1 Then
                                lstr_Value = cnst_str_Flag_Value
                            End If
                        End If
                    End If
                End If
        End Select
        ' An empty string means the code was unknown or some required data was missing.
        Return lstr_Value

    End Function

    ''' <summary>
    ''' Handles only the case where MasterTableCode equals cnst_Tab_FORM22_INC after trimming; every
    ''' other code returns an empty string. It finds the FORM22_INC row for FieldCode and formats
    ''' VALUE_38009 by valueInt: 1 whole number, 2 enumerated code, 3 raw text, 4 ISO-style date, 5
    ''' integer, 6 day/month/year date. Any other valueInt gives an empty string.
    ''' </summary>
    Private Function fText_GetValueFromMaster(ByVal MasterTableCode As String, ByVal FieldCode As String, ByVal valueInt As Integer) As String

        Dim lstr_Value As String = ""
        If Not lds_Report Is Nothing Then
            ' The table code is trimmed but compared case-sensitively, unlike the trimmed,
            ' lower-cased match in fText_GetValueFromReport.
            If MasterTableCode.Trim = cnst_Tab_FORM22_INC.Trim Then
                If Not lds_Report.Tables(cnst_Tab_FORM22_INC) Is Nothing Then
                    ' FieldCode is used untrimmed inside the quoted filter, so it must equal the
                    ' stored code exactly.
                    Dim drs() As DataRow = lds_Report.Tables(cnst_Tab_FORM22_INC).Select("FIELDCODE_242185='" & FieldCode & "'")
                    If drs.Length > 0 Then
                        If valueInt = 1 Then
                            ' The "###" format has no zero placeholder and rounds to a whole
                            ' number. For example, 1234.6 becomes "1235", and 0 becomes an empty
                            ' string.
                            Dim lint_value As Double = CDbl(fCommon_ConvertValue(drs(0).Item("VALUE_38009"), cnst_DataType_Decimal))
                            lstr_Value = lint_value.ToString("###")
                        ElseIf valueInt = 3 Then
                            lstr_Value = CStr(fCommon_ConvertValue(drs(0).Item("VALUE_38009"), cnst_DataType_String))
                        ElseIf valueInt = 2 Then
                            ' The status code 1 or 2 picks the resident or non-resident constant;
                            ' other numbers leave the value empty.
                            If FieldCode = cnst_str_Status Then
                                If fCommon_ConvertValue(drs(0).Item("VALUE_38009"), cnst_DataType_Integer) = 1 Then
                                    lstr_Value = cnst_str_Resident_BE_
                                ElseIf fCommon_ConvertValue(drs(0).Item("VALUE_38009"), cnst_DataType_Integer) = 2 Then
                                    lstr_Value = cnst_str_Non_resident_BE_
                                End If
                            ElseIf FieldCode = cnst_str_Status_Note Then
                                If fCommon_ConvertValue(drs(0).Item("VALUE_38009"), cnst_DataType_Integer) = 1 Then
                                    lstr_Value = cnst_str_Desig_1
                                ElseIf fCommon_ConvertValue(drs(0).Item("VALUE_38009"), cnst_DataType_Integer) = 2 Then
                                    lstr_Value = cnst_str_Desig_7
                                ElseIf fCommon_ConvertValue(drs(0).Item("VALUE_38009"), cnst_DataType_Integer) = 3 Then
                                    lstr_Value = cnst_str_Desig_2
                                ElseIf fCommon_ConvertValue(drs(0).Item("VALUE_38009"), cnst_DataType_Integer) = 4 Then
                                    lstr_Value = cnst_str_Desig_3
                                ElseIf fCommon_ConvertValue(drs(0).Item("VALUE_38009"), cnst_DataType_Integer) = 5 Then
                                    lstr_Value = cnst_str_Desig_9
                                End If
                            ElseIf FieldCode = cnst_str_Category Then
                                If fCommon_ConvertValue(drs(0).Item("VALUE_38009"), cnst_DataType_Integer) = 1 Then
                                    lstr_Value = cnst_str_Category_1
                                ElseIf fCommon_ConvertValue(drs(0).Item("VALUE_38009"), cnst_DataType_Integer) = 2 Then
                                    lstr_Value = cnst_str_Category_2
                                ElseIf fCommon_ConvertValue(drs(0).Item("VALUE_38009"), cnst_DataType_Integer) = 3 Then
                                    lstr_Value = cnst_str_Category_3
                                ElseIf fCommon_ConvertValue(drs(0).Item("VALUE_38009"), cnst_DataType_Integer) = 4 Then
                                    lstr_Value = cnst_str_Category_4
                                End If
                            ElseIf fCommon_ConvertValue(drs(0).Item("VALUE_38009"), cnst_DataType_Integer) = 1 Then
                                lstr_Value = cnst_str_Option_1
                            ElseIf fCommon_ConvertValue(drs(0).Item("VALUE_38009"), cnst_DataType_Integer) = 2 Then
                                lstr_Value = cnst_str_Option_2
                            End If

                        ElseIf valueInt = 4 Then
                            ' Dates are stored as numbers and decoded by UtilHelper.NumberToDate.
                            ' A value of zero or less is treated as no date and yields an empty
                            ' string.
                            If fCommon_ConvertValue(drs(0).Item("VALUE_38009"), cnst_DataType_Integer) > 0 Then
                                Dim ldt_Date As DateTime = WebControlCS.UtilHelper.NumberToDate(CDec(fCommon_ConvertValue(drs(0).Item("VALUE_38009"), cnst_DataType_Decimal)))
                                ' Hyphens in this pattern are literal, so the output is a
                                ' four-digit year, month and day joined by hyphens whatever the
                                ' thread culture.
                                lstr_Value = ldt_Date.ToString("yyyy-MM-dd")
                            End If
                        ElseIf valueInt = 5 Then
                            lstr_Value = CInt(fCommon_ConvertValue(drs(0).Item("VALUE_38009"), cnst_DataType_Integer)).ToString
                        ElseIf valueInt = 6 Then
                            If fCommon_ConvertValue(drs(0).Item("VALUE_38009"), cnst_DataType_Integer) > 0 Then
                                ' In .NET format strings "/" is the culture's date separator, so
                                ' the invariant culture is used to keep slashes whatever the
                                ' thread culture.
                                lstr_Value = WebControlCS.UtilHelper.NumberToDate(CDec(fCommon_ConvertValue(drs(0).Item("VALUE_38009"), cnst_DataType_Decimal))).ToString("dd/MM/yyyy", System.Globalization.CultureInfo.InvariantCulture)
                            End If
                        End If
                    End If
                End If
            End If
        End If
        Return lstr_Value
    End Function
    ''' <summary>
    ''' Walks the rows of template table cnst_Tab_FormXML22_New in their stored order, so row order
    ''' is output order and the template alone decides nesting. ElementFlag 1 writes an opening tag
    ''' with optional attributes, 4 writes a closing tag, and 2 writes a full element with a value.
    ''' Rows with other flags are skipped.
    ''' </summary>
    Public Sub GenerateXml_New(ByVal PdfPath As String)

        ' The file is the XML document the PDF's form is filled from (Createpdf), so it opens with the
        ' layout's first element, not a CDATA opener that nothing closes.

        ' If Validate was not called, lds_Master is Nothing and the file is written empty.
        If Not lds_Master Is Nothing Then
            If Not lds_Master.Tables(cnst_Tab_FormXML22_New) Is Nothing Then
                For Each ldr As DataRow In lds_Master.Tables(cnst_Tab_FormXML22_New).Rows

                    ' Flag 1 opens an element that later rows fill, and a row with flag 4 must
                    ' close it.
                    If fCommon_ConvertValue(ldr(cnst_str_ElementFlag), cnst_DataType_Integer) = 1 Then ' if part of start TAG
                        lsb_XML = lsb_XML.Append(cnst_linestart + fCommon_ConvertToString(ldr(cnst_str_ElementName)).Trim)
                        ' Attribute text is appended verbatim after a space when
                        ' FLAG_FOR_ATTRIBUTE is 1.
                        If fCommon_ConvertValue(ldr(cnst_str_FLAG_FOR_ATTRIBUTE), cnst_DataType_Integer) = 1 Then
                            lsb_XML.Append(cnst_SPACE + fCommon_ConvertToString(ldr(cnst_str_FOR_ATTRIBUTE)).Trim)
                        End If
                        Dim lSticker As StringBuilder = lsb_XML.Append(cnst_lineend)

                    ElseIf fCommon_ConvertValue(ldr(cnst_str_ElementFlag), cnst_DataType_Integer) = 4 Then ' MERELY VALUE GENERATION
                        ' Flag 4 writes only the closing tag for an element opened by an earlier
                        ' flag 1 row.
                        Dim lst_Elment As StringBuilder = lsb_XML.Append(cnst_EndLineStart + fCommon_ConvertToString(ldr(cnst_str_ElementName)).Trim + cnst_lineend)

                    ElseIf fCommon_ConvertValue(ldr(cnst_str_ElementFlag), cnst_DataType_Integer) = 2 Then
                        'Common Nested tags
                        lsb_XML = lsb_XML.Append(cnst_linestart + fCommon_ConvertToString(ldr(cnst_str_ElementName)).Trim)

                        If fCommon_ConvertValue(ldr(cnst_str_FLAG_FOR_ATTRIBUTE), cnst_DataType_Integer) = 1 Then
                            lsb_XML.Append(cnst_SPACE + fCommon_ConvertToString(ldr(cnst_str_FOR_ATTRIBUTE)).Trim) ' add attributes if any
                        End If

                        lsb_XML.Append(cnst_lineend)

                        ' VALUEINTorSTRING picks the value source. 3 uses the ReportFieldCode text
                        ' itself as a literal. 2 goes to fText_GetValueFromMaster with the row's
                        ' MasterTableCode and ValueType. 1 goes to fText_GetValueFromReport. Any
                        ' other number leaves the element empty.
                        If fCommon_ConvertValue(ldr(cnst_cnst_str_VALUEINTorSTRING), cnst_DataType_Integer) = 3 Then
                            lsb_XML.Append(fCommon_ConvertToString(fCommon_ConvertToString(ldr(cnst_str_ReportFieldCode))))

                        ElseIf fCommon_ConvertValue(ldr(cnst_cnst_str_VALUEINTorSTRING), cnst_DataType_Integer) = 2 Then ' IF NOTHING THEN FIELD PUT IN MASTER
                            ' ValueType becomes the valueInt selector in fText_GetValueFromMaster,
                            ' which decides number, code, text or date formatting.
                            lsb_XML.Append(fCommon_ConvertToString(fText_GetValueFromMaster(fCommon_ConvertToString(ldr(cnst_str_MasterTableCode)), fCommon_ConvertToString(ldr(cnst_str_ReportFieldCode)), CInt(fCommon_ConvertValue(ldr(cnst_str_ValueType), cnst_DataType_Integer)))))

                        ElseIf fCommon_ConvertValue(ldr(cnst_cnst_str_VALUEINTorSTRING), cnst_DataType_Integer) = 1 Then
                            Dim lst_Value As StringBuilder = lsb_XML.Append(fCommon_ConvertToString(fText_GetValueFromReport(fCommon_ConvertToString(ldr(cnst_str_ReportFieldCode)))))

                        End If
                        ' The closing tag is written whatever the value source, so a missing value
                        ' still produces an empty open-and-close pair.
                        lsb_XML.Append(cnst_EndLineStart + fCommon_ConvertToString(ldr(cnst_str_ElementName)).Trim + cnst_lineend)
                    End If

                Next
            End If
        End If
        ' File.WriteAllText creates the file or replaces an existing one, writing UTF-8 without a
        ' byte-order mark.
        IO.File.WriteAllText(PdfPath, lsb_XML.ToString)
    End Sub
    ''' <summary>
    ''' Same row walk as GenerateXml_New, but over template table cnst_Tab_FormXML22_Existing, so
    ''' the two layouts share all value lookups. Any change to flag or value-source handling has to
    ''' be made in both methods to keep the layouts consistent.
    ''' </summary>
    Public Sub GenerateXml_Existing(ByVal PdfPath As String)
        ' Appends to the same shared buffer as GenerateXml_New, so running both on one instance
        ' puts both outputs in this file.
        If Not lds_Master Is Nothing Then
            If Not lds_Master.Tables(cnst_Tab_FormXML22_Existing) Is Nothing Then
                ' Rows are emitted in stored order; the template must pair each flag 1 row with a
                ' later flag 4 row.
                For Each ldr As DataRow In lds_Master.Tables(cnst_Tab_FormXML22_Existing).Rows

                    If fCommon_ConvertValue(ldr(cnst_str_ElementFlag), cnst_DataType_Integer) = 1 Then ' if part of start TAG
                        lsb_XML = lsb_XML.Append(cnst_linestart + fCommon_ConvertToString(ldr(cnst_str_ElementName)).Trim)
                        If fCommon_ConvertValue(ldr(cnst_str_FLAG_FOR_ATTRIBUTE), cnst_DataType_Integer) = 1 Then
                            lsb_XML.Append(cnst_SPACE + fCommon_ConvertToString(ldr(cnst_str_FOR_ATTRIBUTE)).Trim)
                        End If
                        Dim lSticker As StringBuilder = lsb_XML.Append(cnst_lineend)

                    ElseIf fCommon_ConvertValue(ldr(cnst_str_ElementFlag), cnst_DataType_Integer) = 4 Then ' MERELY VALUE GENERATION
                        Dim lst_Elment As StringBuilder = lsb_XML.Append(cnst_EndLineStart + fCommon_ConvertToString(ldr(cnst_str_ElementName)).Trim + cnst_lineend)

                    ElseIf fCommon_ConvertValue(ldr(cnst_str_ElementFlag), cnst_DataType_Integer) = 2 Then
                        'Common Nested tags
                        lsb_XML = lsb_XML.Append(cnst_linestart + fCommon_ConvertToString(ldr(cnst_str_ElementName)).Trim)

                        If fCommon_ConvertValue(ldr(cnst_str_FLAG_FOR_ATTRIBUTE), cnst_DataType_Integer) = 1 Then
                            lsb_XML.Append(cnst_SPACE + fCommon_ConvertToString(ldr(cnst_str_FOR_ATTRIBUTE)).Trim) ' add attributes if any
                        End If

                        lsb_XML.Append(cnst_lineend)

                        ' Value source codes 3, 2 and 1 mean the same here as in GenerateXml_New.
                        If fCommon_ConvertValue(ldr(cnst_cnst_str_VALUEINTorSTRING), cnst_DataType_Integer) = 3 Then
                            lsb_XML.Append(fCommon_ConvertToString(fCommon_ConvertToString(ldr(cnst_str_ReportFieldCode))))

                        ElseIf fCommon_ConvertValue(ldr(cnst_cnst_str_VALUEINTorSTRING), cnst_DataType_Integer) = 2 Then ' IF NOTHING THEN FIELD PUT IN MASTER
                            lsb_XML.Append(fCommon_ConvertToString(fText_GetValueFromMaster(fCommon_ConvertToString(ldr(cnst_str_MasterTableCode)), fCommon_ConvertToString(ldr(cnst_str_ReportFieldCode)), CInt(fCommon_ConvertValue(ldr(cnst_str_ValueType), cnst_DataType_Integer)))))

                        ElseIf fCommon_ConvertValue(ldr(cnst_cnst_str_VALUEINTorSTRING), cnst_DataType_Integer) = 1 Then
                            ' Report field codes are matched by the trimmed, case-insensitive
                            ' Select Case in fText_GetValueFromReport.
                            lsb_XML.Append(fCommon_ConvertToString(fText_GetValueFromReport(fCommon_ConvertToString(ldr(cnst_str_ReportFieldCode)))))

                        End If
                        lsb_XML.Append(cnst_EndLineStart + fCommon_ConvertToString(ldr(cnst_str_ElementName)).Trim + cnst_lineend)
                    End If

                Next
            End If
        End If
        ' Writes the whole accumulated buffer to PdfPath, replacing any existing file.
        IO.File.WriteAllText(PdfPath, lsb_XML.ToString)
    End Sub
End Class
