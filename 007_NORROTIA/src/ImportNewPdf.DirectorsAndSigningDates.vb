Imports System.Xml

Imports BrasatiaException.BrasatiaException
Imports Brasatia.Web.WebUtil23AC
Imports W23ACBLL

Imports System.Data.SqlClient
Imports W23ACBLL.Utility.DateTimeUtil

Imports W23ACEntity
Imports W23ACBLL.Utility
Imports W23ACBLL.Utility.GeneralFunctions
Imports WebControlCS
Imports W23ACBLL.Utility.Web


Partial Public Class ImportNewPdf

    ''' <summary>
    ''' DataSet that getDINorPANByFullName searches; it reads the table named
    ''' DT_EXCEL_DIRECT_MASTER_PREFILL.TABLE_NAME, so that table must be loaded before any
    ''' signing-date lookup runs.
    ''' </summary>
    Dim daCompMaster As DataSet
    ''' <summary>
    ''' Director record being built; FillDirectorINDandPANData and FillDirectors set it to Nothing
    ''' after a successful Insert, so a new DirectorMaster must be assigned before each director is
    ''' filled.
    ''' </summary>
    Dim Obj_Master As W23ACBLL.DirectorMaster
    ''' <summary>
    ''' Shared value written as the auditor OrderNo, as FlagN1 on every signing date and as Fyear on
    ''' the date and place entries, so all rows from one import carry the same y.
    ''' </summary>
    Dim y As Integer
    ''' <summary>
    ''' XML source for the auditor details read by fillAlternateCurrAuditors.
    ''' </summary>
    Dim _Xmldoc As XmlDocument
    ''' <summary>
    ''' Replaced with a fresh object from getNewObject before each batch of inserts and passed to
    ''' every Insert call.
    ''' </summary>
    Dim objException As BrasatiaException.BrasatiaException
    ''' <summary>
    ''' Holder for signing dates and general info; each fill method creates a new one, so entries
    ''' from one method never reach another method's Insert.
    ''' </summary>
    Dim objGeneralInfo2 As W23ACBLL.GeneralInfo_BLL
    ''' <summary>
    ''' Rebuilt from the 35 key/value constant pairs each time FillDirectorINDandPAN runs.
    ''' </summary>
    Dim hashTableNepalEquivalent As Hashtable


    ''' <summary>
    ''' Copies auditor details from the XML into a late-bound GenXML23ACA_BLL object and inserts
    ''' them, but only when the alternate-currency attribute parses to a positive number.
    ''' </summary>
    Private Sub fillAlternateCurrAuditors()
        'GET  and fill alternate Currency
        Dim txt As XmlNodeList
        Dim _objAuditor As Object
        If _objdictAttributes(PARA_ALTERNATE_CURRENCY) IsNot Nothing Then
            ' Val reads only a leading number, so a value such as "abc" gives 0 and the auditors
            ' are skipped.
            If Val(_objdictAttributes(PARA_ALTERNATE_CURRENCY)) > 0 Then
                txt = _Xmldoc.GetElementsByTagName(Audior_XBRL_ID)
                If txt.Count > 0 Then
                    ' Auditors are copied only when more matching elements exist than max_auditor;
                    ' at max_auditor or fewer, nothing is inserted.
                    If txt.Count > max_auditor Then

                        _objAuditor = New GenXML23ACA_BLL
                        objException = BrasatiaException.BrasatiaException.getNewObject()
                        ' Only the children of the element at index USER_HEIRARCHY_ID are read;
                        ' each child element describes one auditor.
                        For Each node As XmlNode In txt(USER_HEIRARCHY_ID).ChildNodes 'setting of auditor in Itr3 object from auditor's structure created from excel
                            If node.Item(_AuditorName_ExcelXML) IsNot Nothing Then ' set auditor name 
                                ' Each setter first gets the object exposed by the
                                ' _AuditorData_ITR property, then sets the named property on it
                                ' through late binding. A missing child element skips its setter,
                                ' and empty text is replaced by that field's default.
                                CallByName(CallByName(_objAuditor, _AuditorData_ITR, CallType.Get), _AuditorName_ITR, CallType.Let, NullToValue(node.Item(_AuditorName_ExcelXML).InnerText, con_NullDefault_Name))
                            End If
                            If node.Item(_AuditorMembershipno_ExcelXML) IsNot Nothing Then ' set auditor mem no
                                CallByName(CallByName(_objAuditor, _AuditorData_ITR, CallType.Get), _AuditorMembershipno_ITR, CallType.Let, NullToValue(node.Item(_AuditorMembershipno_ExcelXML).InnerText, con_NullDefault_Text))
                            End If
                            If node.Item(_AuditorFirmName_ExcelXML) IsNot Nothing Then ' set auditor firmname
                                CallByName(CallByName(_objAuditor, _AuditorData_ITR, CallType.Get), _AuditorFirmName_ITR, CallType.Let, NullToValue(node.Item(_AuditorFirmName_ExcelXML).InnerText, con_NullDefault_Firm))
                            End If
                            If node.Item(_AuditorFirmRegistration_ExcelXML) IsNot Nothing Then ' set auditor frm no
                                CallByName(CallByName(_objAuditor, _AuditorData_ITR, CallType.Get), _AuditorFirmRegistration_ITR, CallType.Let, NullToValue(node.Item(_AuditorFirmRegistration_ExcelXML).InnerText, con_NullDefault_Text))
                            End If
                            If node.Item(_AuditorAddress_ExcelXML) IsNot Nothing Then ' set auditor address
                                CallByName(CallByName(_objAuditor, _AuditorData_ITR, CallType.Get), _AuditorAddress_ITR, CallType.Let, NullToValue(node.Item(_AuditorAddress_ExcelXML).InnerText, con_NullDefault_Text))
                            End If
                            If node.Item(_AuditorDetail_ExcelXML) IsNot Nothing Then
                                CallByName(CallByName(_objAuditor, _AuditorData_ITR, CallType.Get), _AuditorDetail_ITR, CallType.Let, NullToValue(node.Item(_AuditorDetail_ExcelXML).InnerText, con_NullDefault_Firm))
                            End If

                            ' Every auditor gets the same order number, the shared y, not a count
                            ' of its position.
                            CallByName(CallByName(_objAuditor, _AuditorData_ITR, CallType.Get), OrderNo_ITR, CallType.Let, y)

                            ' Calls the method named "Add" joined to _ClassName_ITR after each
                            ' auditor's fields are set, so each child node is added once.
                            CallByName(_objAuditor, "Add" & _ClassName_ITR, CallType.Method)
                        Next

                        ' Late-bound call on an Object variable; it resolves at run time and
                        ' raises an error there if the member is missing.
                        _objAuditor.Insert(_LocalTmpCompId, objException)
                        _objAuditor = Nothing

                    End If
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Returns con_DirectorPathFlag when the string exactly equals one of eleven director path
    ''' constants, otherwise con_FlagDefault. The comparison is case-sensitive and does no trimming.
    ''' </summary>
    Private Function fillDirINDandPAN(ByVal dinPanString As String) As String
        Dim Result As String = con_FlagDefault

        ' VB Or evaluates every comparison even after one matches; the result is the same as with
        ' OrElse.
        If dinPanString = con_DirectorINDandPANPath Or dinPanString = con_DirectorINDandPANPath_And Or dinPanString = con_DirectorINDandPANPath_date Or dinPanString = con_DirectorINDandPANPath_fDate Or dinPanString = con_DirectorINDandPANPath_Companyname Or dinPanString = con_DirectorINDandPANPath_Appointment_date Or dinPanString = con_DirectorINDandPANPath_Date_Cessation Or dinPanString = con_DirectorINDandPANPath_Appointment_date_New Or dinPanString = con_DirectorINDandPANPath_Date_Cessation_New Or dinPanString = con_DirectorINDandPANPath_Appointment_date_MR Or dinPanString = con_DirectorINDandPANPath_Date_Cessation_MR Then
            Result = con_DirectorPathFlag
        End If
        Return Result

    End Function

    ''' <summary>
    ''' Inserts one signing-date row per director listed under the numbered
    ''' Para_Directors_By_Order_No attributes. It first runs FillDirectorINDandPAN so those
    ''' directors are stored and the director master is reloaded before the lookups below.
    ''' </summary>
    Private Sub fillSigningDates()
        FillDirectorINDandPAN()
        'Filling SigningDate in Signatories by Directors for Balance Sheet, Profit & Loss and Notes Forming part of Accounts
        objGeneralInfo2 = New W23ACBLL.GeneralInfo_BLL()
        objException = BrasatiaException.BrasatiaException.getNewObject()

        'get throgh a loop Directors
        Dim txt As String
        Dim i As Integer = 0

        ' Numbering starts at 1 and stops at the first missing or empty key, so with keys 1, 2 and
        ' 4 only 1 and 2 are read.
        Do
            i = i + 1
            txt = _objdictAttributes(Para_Directors_By_Order_No & i)
            ' In VB, Nothing = "" is True for strings, so the comparison does not throw on a
            ' missing key.
            If txt Is Nothing Or txt = "" Then
                Exit Do
            End If

            objGeneralInfo2.Data_SignigDate.FlagN1 = y
            ' The lookup returns the DIN stored for the matching name. NullToValue and CInt turn
            ' that into the numeric id.
            objGeneralInfo2.Data_SignigDate.DirectorMasterID = CInt(NullToValue(getDINorPANByFullName(_objdictAttributes(Para_Directors_By_Order_No & i)), con_NullDefault_Number))

            'Account transaction date
            objGeneralInfo2.Data_SignigDate.SigningDate = CStr(UtilHelper.DateToNumber(CDate(_objdictAttributes(PARA_SIGNING_DATES & i))))

            objGeneralInfo2.Data_SignigDate.Type = Type_SigningDate_Directors

            ' Called once per director with the fields just set; the single Insert after the loop
            ' stores them all together.
            objGeneralInfo2.AddSigningDate()
        Loop
        'insert for sigining of directors
        objGeneralInfo2.Insert(_LocalTmpCompId, objException)

    End Sub

    Private Sub fillShareAlloted()
    End Sub

    ''' <summary>
    ''' Stores three general-info entries named Date, Place and PlaceSigned for year y, then inserts
    ''' them with one call. A missing attribute is stored as con_NullDefault_Text.
    ''' </summary>
    Private Sub fillDate()
        objGeneralInfo2 = New W23ACBLL.GeneralInfo_BLL()
        objException = BrasatiaException.BrasatiaException.getNewObject()
        'Filling Date 

        objGeneralInfo2.Data_GeneralInfo.Data = CStr(NullToValue(_objdictAttributes(PARA_DATE_OF_SIGNING), con_NullDefault_Text))
        objGeneralInfo2.Data_GeneralInfo.Fyear = y
        objGeneralInfo2.Data_GeneralInfo.Elementname = "Date"
        objGeneralInfo2.Data_GeneralInfo.FlagC1 = con_FlagDefault
        objGeneralInfo2.AddGeneralInfo()


        'Filling Place 
        objGeneralInfo2.Data_GeneralInfo.Data = CStr(NullToValue(_objdictAttributes(COMMON_TAG_FOR_PLACE), con_NullDefault_Text))
        objGeneralInfo2.Data_GeneralInfo.Fyear = y
        objGeneralInfo2.Data_GeneralInfo.Elementname = "Place"
        objGeneralInfo2.Data_GeneralInfo.FlagC1 = con_FlagDefault
        objGeneralInfo2.AddGeneralInfo()


        'Filling PlaceSigned
        objGeneralInfo2.Data_GeneralInfo.Data = CStr(NullToValue(_objdictAttributes(COMMON_TAG_FOR_PLACE_SIGNED), con_NullDefault_Text))
        objGeneralInfo2.Data_GeneralInfo.Fyear = y
        objGeneralInfo2.Data_GeneralInfo.Elementname = "PlaceSigned"
        objGeneralInfo2.Data_GeneralInfo.FlagC1 = con_FlagDefault
        objGeneralInfo2.AddGeneralInfo()

        objGeneralInfo2.Insert(_LocalTmpCompId, objException)

        ' Released here. The two signing-date methods keep their object after Insert.
        objGeneralInfo2 = Nothing

    End Sub

    ''' <summary>
    ''' Same flow as fillSigningDates, but names and dates come from the numbered
    ''' PARA_DIRECTOR_SIGNING_GN and PARA_DIRECTOR_SIGNING_DATE attributes. It does not call
    ''' FillDirectorINDandPAN, so daCompMaster must already hold the directors.
    ''' </summary>
    Private Sub fillSigningDatesForDirs()
        'Filling SigningDate in Signatories by Directors for Balance Sheet, Profit & Loss and Notes Forming part of Accounts
        objGeneralInfo2 = New W23ACBLL.GeneralInfo_BLL()
        objException = BrasatiaException.BrasatiaException.getNewObject()

        'get throgh a loop Directors
        Dim txt As String
        Dim i As Integer = 0

        Do
            i = i + 1
            txt = _objdictAttributes(PARA_DIRECTOR_SIGNING_GN & i)
            If txt Is Nothing Or txt = "" Then
                Exit Do
            End If

            objGeneralInfo2.Data_SignigDate.FlagN1 = y
            ' Passes the name already read into txt; fillSigningDates reads the same key a second
            ' time instead.
            objGeneralInfo2.Data_SignigDate.DirectorMasterID = CInt(NullToValue(getDINorPANByFullName(txt), con_NullDefault_Number))

            'Account transaction date
            objGeneralInfo2.Data_SignigDate.SigningDate = CStr(UtilHelper.DateToNumber(CDate(_objdictAttributes(PARA_DIRECTOR_SIGNING_DATE & i))))

            objGeneralInfo2.Data_SignigDate.Type = Type_SigningDate_Directors

            objGeneralInfo2.AddSigningDate()
        Loop
        'insert for sigining of directors
        objGeneralInfo2.Insert(_LocalTmpCompId, objException)

    End Sub

    ''' <summary>
    ''' Finds directors in daCompMaster by name using a DataTable.Select filter and returns their
    ''' DIN column as text. It returns "" when nothing matches.
    ''' </summary>
    Private Function getDINorPANByFullName(ByVal fullName As String) As String
        'method to get DIN of given fullname if directors
        Dim drs() As DataRow
        Dim strResult As String = ""
        Dim dt As DataTable = daCompMaster.Tables(DT_EXCEL_DIRECT_MASTER_PREFILL.TABLE_NAME)
        ' Doubles single quotes so the name cannot end the quoted literal in the filter; "O'Neil"
        ' becomes "O''Neil".
        Dim strName As String = Replace(fullName, "'", "''")
        ' The name appears twice: once compared to DirFN, and once after con_DirNameFilterSecond,
        ' which supplies the rest of the filter text between them.
        drs = dt.Select(DT_EXCEL_DIRECT_MASTER_PREFILL.DirFN & "='" & strName & con_DirNameFilterSecond & strName & "'")
        If drs.Length > 0 Then
            ' When several rows match, each overwrites strResult, so the DIN of the last matching
            ' row is returned.
            For Each dr As DataRow In drs
                strResult = dr(DT_EXCEL_DIRECT_MASTER_PREFILL.DirDIN).ToString
            Next
        End If
        Return strResult
    End Function

    ''' <summary>
    ''' Stores directors in two passes. The first inserts a record for every numbered
    ''' Para_Directors_By_Order_No value. After LoadDirectorMaster, the second inserts again any
    ''' value the lookup still cannot resolve. Returns True only if the second pass inserted
    ''' something, and reloads the master in that case.
    ''' </summary>
    Private Function FillDirectorINDandPAN() As Boolean
        Dim Dir_familyname, Dir_name, Dir_DIN As String
        Dim intDirCount As Integer
        Dim blnNewDirector As Boolean = False
        intDirCount = 1
        FillHashTableNepalEquivalent()
        Dir_familyname = ""
        Do
            ' The value stored under each order number is a DIN or PAN, not a name, and
            ' FillDirectorINDandPANData sorts it by length.
            Dir_DIN = ChangeToString(_objdictAttributes(Para_Directors_By_Order_No & intDirCount))
            If Dir_DIN Is Nothing Or Dir_DIN = "" Then
                Exit Do
            End If
            objException = BrasatiaException.BrasatiaException.getNewObject()
            ' A new DirectorMaster is required each time, because a successful Insert sets
            ' Obj_Master to Nothing.
            Obj_Master = New W23ACBLL.DirectorMaster
            Dir_name = ChangeToString(_objdictAttributes(con_DirectorName & intDirCount))
            Dir_familyname = ChangeToString(_objdictAttributes(con_DirectorName_family & intDirCount))
            Obj_Master.Data_DirectMaster.FName = Dir_name
            Obj_Master.Data_DirectMaster.LName = Dir_familyname
            FillDirectorINDandPANData(Dir_DIN)
            intDirCount = intDirCount + 1
        Loop

        intDirCount = 1
        blnNewDirector = False
        LoadDirectorMaster()
        Do
            ' This pass does not use ChangeToString, so the value goes into the name lookup
            ' exactly as stored.
            Dir_DIN = _objdictAttributes(Para_Directors_By_Order_No & intDirCount)
            If Dir_DIN Is Nothing Or Dir_DIN = "" Then
                Exit Do
            End If
            ' The value is looked up as a full name; when the lookup gives zero, the director
            ' counts as new and is inserted with the alternate name keys.
            If NullToValue(getDINorPANByFullName(Dir_DIN), con_NullDefault_Number) = 0 Then
                objException = BrasatiaException.BrasatiaException.getNewObject()
                Obj_Master = New W23ACBLL.DirectorMaster
                blnNewDirector = True
                Dir_name = ChangeToString(_objdictAttributes(con_DirectorName_Alt & intDirCount))
                Dir_familyname = ChangeToString(_objdictAttributes(con_DirectorName_family_Alt & intDirCount))
                Obj_Master.Data_DirectMaster.FName = Dir_name
                Obj_Master.Data_DirectMaster.LName = Dir_familyname
                FillDirectorINDandPANData(Dir_DIN)
            End If
            intDirCount = intDirCount + 1
        Loop
        ' Reloads only when the second pass inserted a director, so later lookups can find it.
        If blnNewDirector Then
            LoadDirectorMaster()
        End If
        Return blnNewDirector
    End Function

    ''' <summary>
    ''' Creates a new table on each call. Hashtable.Add throws if two key constants are equal.
    ''' </summary>
    Private Sub FillHashTableNepalEquivalent()
        hashTableNepalEquivalent = New Hashtable
        hashTableNepalEquivalent.Clear()
        hashTableNepalEquivalent.Add(EQUIV_KEY_01, EQUIV_VALUE_01)
        hashTableNepalEquivalent.Add(EQUIV_KEY_02, EQUIV_VALUE_02)
        hashTableNepalEquivalent.Add(EQUIV_KEY_03, EQUIV_VALUE_03)
        hashTableNepalEquivalent.Add(EQUIV_KEY_04, EQUIV_VALUE_04)
        hashTableNepalEquivalent.Add(EQUIV_KEY_05, EQUIV_VALUE_05)
        hashTableNepalEquivalent.Add(EQUIV_KEY_06, EQUIV_VALUE_06)
        hashTableNepalEquivalent.Add(EQUIV_KEY_07, EQUIV_VALUE_07)
        hashTableNepalEquivalent.Add(EQUIV_KEY_08, EQUIV_VALUE_08)
        hashTableNepalEquivalent.Add(EQUIV_KEY_09, EQUIV_VALUE_09)
        hashTableNepalEquivalent.Add(EQUIV_KEY_10, EQUIV_VALUE_10)
        hashTableNepalEquivalent.Add(EQUIV_KEY_11, EQUIV_VALUE_11)
        hashTableNepalEquivalent.Add(EQUIV_KEY_12, EQUIV_VALUE_12)
        hashTableNepalEquivalent.Add(EQUIV_KEY_13, EQUIV_VALUE_13)
        hashTableNepalEquivalent.Add(EQUIV_KEY_14, EQUIV_VALUE_14)
        hashTableNepalEquivalent.Add(EQUIV_KEY_15, EQUIV_VALUE_15)
        hashTableNepalEquivalent.Add(EQUIV_KEY_16, EQUIV_VALUE_16)
        hashTableNepalEquivalent.Add(EQUIV_KEY_17, EQUIV_VALUE_17)
        hashTableNepalEquivalent.Add(EQUIV_KEY_18, EQUIV_VALUE_18)
        hashTableNepalEquivalent.Add(EQUIV_KEY_19, EQUIV_VALUE_19)
        hashTableNepalEquivalent.Add(EQUIV_KEY_20, EQUIV_VALUE_20)
        hashTableNepalEquivalent.Add(EQUIV_KEY_21, EQUIV_VALUE_21)
        hashTableNepalEquivalent.Add(EQUIV_KEY_22, EQUIV_VALUE_22)
        hashTableNepalEquivalent.Add(EQUIV_KEY_23, EQUIV_VALUE_23)
        hashTableNepalEquivalent.Add(EQUIV_KEY_24, EQUIV_VALUE_24)
        hashTableNepalEquivalent.Add(EQUIV_KEY_25, EQUIV_VALUE_25)
        hashTableNepalEquivalent.Add(EQUIV_KEY_26, EQUIV_VALUE_26)
        hashTableNepalEquivalent.Add(EQUIV_KEY_27, EQUIV_VALUE_27)
        hashTableNepalEquivalent.Add(EQUIV_KEY_28, EQUIV_VALUE_28)
        hashTableNepalEquivalent.Add(EQUIV_KEY_29, EQUIV_VALUE_29)
        hashTableNepalEquivalent.Add(EQUIV_KEY_30, EQUIV_VALUE_30)
        hashTableNepalEquivalent.Add(EQUIV_KEY_31, EQUIV_VALUE_31)
        hashTableNepalEquivalent.Add(EQUIV_KEY_32, EQUIV_VALUE_32)
        hashTableNepalEquivalent.Add(EQUIV_KEY_33, EQUIV_VALUE_33)
        hashTableNepalEquivalent.Add(EQUIV_KEY_34, EQUIV_VALUE_34)
        hashTableNepalEquivalent.Add(EQUIV_KEY_35, EQUIV_VALUE_35)
    End Sub

    ''' <summary>
    ''' Stores one director keyed by DIN or PAN, chosen by trimmed length: 8 characters set DIN, 10
    ''' set PAN. Any other length sets neither, but the record is still inserted. The untrimmed
    ''' string is what gets stored.
    ''' </summary>
    Private Sub FillDirectorINDandPANData(ByVal strDIN As String)
        Try
            If strDIN.Trim.Length = 8 Then 'DIN
                Obj_Master.Data_DirectMaster.DIN = strDIN
            ElseIf strDIN.Trim.Length = 10 Then 'PAN
                Obj_Master.Data_DirectMaster.PAN = strDIN
            End If

            Obj_Master.AddDirectorAddress()
            Obj_Master.AddDirectorList()
            ' Obj_Master is released only on success; a failed Insert leaves it set until the
            ' caller replaces it.
            If Obj_Master.Insert(_LocalTmpCompId, objException) Then
                Obj_Master = Nothing
            End If
        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Builds and inserts one director. An 8-character value that is not a valid PAN is treated as
    ''' a DIN, and its details come from the company prefill lookup. If that lookup finds nothing,
    ''' or the value is a PAN, the name is split from fullName and the designation comes from desig.
    ''' </summary>
    Private Sub FillDirectors(ByVal dirDin As String, ByVal fullName As String, ByVal desig As String)
        ' Boolean held in an Object and read back with CBool; it stays True unless the prefill
        ' lookup supplies the name.
        Dim blnSetName As Object
        Dim objPrefill As CompanyPrefill
        Dim objSignatory As Cls_SignatoriesPrefil
        Dim intIdx As Integer
        Dim strMiddle As String
        Dim arrNames() As String

        Try
            blnSetName = True
            If IsPANValid(dirDin) = False And dirDin.Trim.Length = 8 Then 'DIN
                Obj_Master.Data_DirectMaster.DIN = dirDin
                objPrefill = New CompanyPrefill
                objSignatory = objPrefill.GetSignatoryByDINPrefil(dirDin, "")
                If objSignatory IsNot Nothing Then
                    Obj_Master.Data_DirectMaster.FName = objSignatory.First_Name.Trim
                    Obj_Master.Data_DirectMaster.MName = objSignatory.Middle_Name.Trim
                    Obj_Master.Data_DirectMaster.LName = objSignatory.Last_Name.Trim
                    Obj_Master.Data_DirectMaster.DesignationID = CInt(ChangeToString(getDesignationID(objSignatory.Designation.Trim)))
                    Obj_Master.Data_DirectMaster.PAN = objSignatory.Pan_No.Trim
                    Try
                        ' A date that cannot be converted leaves DOB unset and does not stop the
                        ' import; the appointment date below is handled the same way.
                        Obj_Master.Data_DirectMaster.DOB = Convert.ToInt64(UtilHelper.DateToNumber(objSignatory.Date_of_Birth))
                    Catch exDOB As Exception
                    End Try
                    Try
                        Obj_Master.Data_DirectMaster.Flag_N1 = Convert.ToInt32(UtilHelper.DateToNumber(objSignatory.Date_of_Appointment))
                    Catch exDOA As Exception
                    End Try
                    blnSetName = False
                    ' The three Fa_ name parts are joined with NAME_SEPARATOR, and the outer Trim
                    ' removes the separators left by empty first or last parts.
                    Obj_Master.Data_DirectMaster.Flag_C3 = (objSignatory.Fa_First_Name.Trim & NAME_SEPARATOR & objSignatory.Fa_Middle_Name.Trim & NAME_SEPARATOR & objSignatory.Fa_Last_Name.Trim).Trim
                    Obj_Master.Data_AddressD.Line1 = objSignatory.AddLine1.Trim
                    Obj_Master.Data_AddressD.Line2 = objSignatory.AddLine2.Trim
                    Obj_Master.Data_AddressD.City = objSignatory.CIty.Trim
                    Obj_Master.Data_AddressD.Pin = objSignatory.PinCode.Trim
                    ' FlagC1 is set only for the two known country constants; other countries
                    ' leave it unset.
                    If objSignatory.Country.Trim = con_CountryA Then
                        Obj_Master.Data_AddressD.FlagC1 = con_CountryA_Flag
                    ElseIf objSignatory.Country.Trim = con_CountryB Then
                        Obj_Master.Data_AddressD.FlagC1 = con_CountryB_Flag
                    End If
                    Obj_Master.Data_AddressD.StateId = CInt(GetStateID(objSignatory.State.Trim))
                    Obj_Master.Data_AddressD.CountryID = CInt(GetCountryID(objSignatory.Country.Trim))
                    Obj_Master.Data_AddressD.District = objSignatory.District.Trim
                    Obj_Master.AddDirectorAddress()
                    Obj_Master.AddDirectorList()
                End If
            Else 'PAN
                ' Anything other than an 8-character non-PAN value is stored as PAN, whatever its
                ' length.
                Obj_Master.Data_DirectMaster.PAN = dirDin
                Obj_Master.AddDirectorAddress()
            End If

            ' Splits on single spaces, so doubled spaces produce empty parts; "A  B" gives three
            ' parts and an empty middle name.
            If CBool(blnSetName) Then
                strMiddle = ""
                intIdx = 0
                arrNames = fullName.Split(" "c)
                If arrNames.Length = 2 Then
                    For intIdx = 0 To arrNames.Length - 1
                        If intIdx = 0 Then
                            Obj_Master.Data_DirectMaster.FName = arrNames(intIdx)
                        ElseIf intIdx = 1 Then
                            Obj_Master.Data_DirectMaster.LName = arrNames(intIdx)
                        End If
                    Next
                ElseIf arrNames.Length = 1 Then
                    For intIdx = 0 To arrNames.Length - 1
                        If intIdx = 0 Then
                            Obj_Master.Data_DirectMaster.FName = arrNames(intIdx)
                        End If
                    Next
                ElseIf arrNames.Length = 3 Then
                    For intIdx = 0 To arrNames.Length - 1
                        If intIdx = 0 Then
                            Obj_Master.Data_DirectMaster.FName = arrNames(intIdx)
                        ElseIf intIdx = 1 Then
                            Obj_Master.Data_DirectMaster.MName = arrNames(intIdx)
                        ElseIf intIdx = 2 Then
                            Obj_Master.Data_DirectMaster.LName = arrNames(intIdx)
                        End If
                    Next
                ElseIf arrNames.Length = 4 Then
                    For intIdx = 0 To arrNames.Length - 1
                        If intIdx = 0 Then
                            Obj_Master.Data_DirectMaster.FName = arrNames(intIdx)
                        ElseIf intIdx = 1 Then
                            strMiddle = arrNames(intIdx)
                        ElseIf intIdx = 2 Then
                            Obj_Master.Data_DirectMaster.MName = strMiddle & NAME_SEPARATOR & arrNames(intIdx)
                        ElseIf intIdx = 3 Then
                            Obj_Master.Data_DirectMaster.LName = arrNames(intIdx)
                        End If
                    Next
                ElseIf arrNames.Length > 4 Then
                    For intIdx = 0 To arrNames.Length - 1
                        If intIdx = 0 Then
                            Obj_Master.Data_DirectMaster.FName = arrNames(intIdx)
                        ElseIf intIdx = 1 Then
                            Obj_Master.Data_DirectMaster.MName = arrNames(intIdx)
                        ElseIf intIdx = 2 Or intIdx < arrNames.Length - 1 Then
                            Obj_Master.Data_DirectMaster.MName = Obj_Master.Data_DirectMaster.MName & NAME_SEPARATOR & arrNames(intIdx)
                        ElseIf intIdx = arrNames.Length - 1 Then
                            Obj_Master.Data_DirectMaster.LName = arrNames(intIdx)
                        End If
                    Next
                End If
                ' The designation comes from the desig argument only when the name was split;
                ' prefilled directors keep the designation from the lookup.
                Obj_Master.Data_DirectMaster.DesignationID = CInt(ChangeToString(getDesignationID(desig)))
                Obj_Master.AddDirectorList()
            End If

            ' Only a successful Insert releases Obj_Master. Exceptions in this method are
            ' passed on to the caller by the Catch below.
            If Obj_Master.Insert(_LocalTmpCompId, objException) Then
                Obj_Master = Nothing
            End If
        Catch ex As Exception
            Throw
        End Try
    End Sub

End Class
