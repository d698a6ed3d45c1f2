Imports System.Xml
Imports System.Windows.Forms
Imports W23ACBLL
Imports W23ACEntity

Imports WebControlCS
Imports WebUtilCs.WebUtilFunctions
Imports Brasatia.Web.WebUtil23AC

Imports RegistrationCommn

Partial Public Class ClsImportXMLFormAoc4

    ''' <summary>
    ''' Director record being built for the current entry; abew assigns a fresh DirectorMaster
    ''' before each aabq call, and aabp and aabq fill it and insert it.
    ''' </summary>
    Private aaap As DirectorMaster
    ''' <summary>
    ''' Integer copied into FlagM1 of every other-directorship row in aacg and into FlagN1 of every
    ''' signing-date row in aaci and aacj.
    ''' </summary>
    Private aaas As Integer
    ''' <summary>
    ''' Parsed XML form that aacg searches with GetElementsByTagName for the other-directorship
    ''' section.
    ''' </summary>
    Private aaay As XmlDocument
    ''' <summary>
    ''' Error holder passed to every Insert call; it is replaced with a new object before each
    ''' director record and before each batch insert.
    ''' </summary>
    Private aaaz As BrasatiaException.BrasatiaException
    ''' <summary>
    ''' Collects signing-date rows; aaci and aacj each create a new one and insert it once after
    ''' their loop.
    ''' </summary>
    Private aabh As GeneralInfo_BLL
    ''' <summary>
    ''' Role table built by aach, keyed by designation text with the display text as value.
    ''' </summary>
    Private aabm As Hashtable

    ''' <summary>
    ''' Imports the director's other directorships only when the total-count tag exists and parses
    ''' to a number above zero; Convert.ToInt32 throws if that tag holds non-numeric text. Only the
    ''' first element with the section tag is read, and each of its child nodes becomes one row.
    ''' </summary>
    Private Sub aacg()
        Dim lst_contri As XmlNodeList
        If aabu(Tag_Sec_DirectorPartOfOtherCompany_totalNums_1) IsNot Nothing Then
            If Convert.ToInt32(aabu(Tag_Sec_DirectorPartOfOtherCompany_totalNums_1)) > 0 Then
                lst_contri = aaay.GetElementsByTagName(Tag_Sec_DirectorPartOfOtherCompany_1)
                If lst_contri.Count > 0 Then
                    If lst_contri.Item(0).ChildNodes.Count > 0 Then
                        ' Declared As Object, so Data_OtherDirLoan, AddOtherDirLoan and Insert are
                        ' bound late and resolved only at run time.
                        Dim obj As Object = New GenXML23ACA_BLL

                        aaaz = BrasatiaException.BrasatiaException.getNewObject()

                        For Each xn As XmlNode In lst_contri.Item(0).ChildNodes
                            ' Each field is set only when the child has that element; when it is
                            ' absent the property is not assigned here.
                            If xn.Item(Tag_Sec_DirectorPartOfOtherCompany_CIN_1) IsNot Nothing Then
                                obj.Data_OtherDirLoan.CIN = vxv(xn.Item(Tag_Sec_DirectorPartOfOtherCompany_CIN_1).InnerText, "")
                            End If

                            If xn.Item(Tag_Sec_DirectorPartOfOtherCompany_FCRA_1) IsNot Nothing Then
                                obj.Data_OtherDirLoan.FCRACode = vxv(xn.Item(Tag_Sec_DirectorPartOfOtherCompany_FCRA_1).InnerText, "")
                            End If

                            If xn.Item(Tag_Sec_DirectorPartOfOtherCompany_PAN_1) IsNot Nothing Then
                                obj.Data_OtherDirLoan.PAN = vxv(xn.Item(Tag_Sec_DirectorPartOfOtherCompany_PAN_1).InnerText, "")
                            End If

                            If xn.Item(Tag_Sec_DirectorPartOfOtherCompany_Name_1) IsNot Nothing Then
                                obj.Data_OtherDirLoan.Name = vxv(xn.Item(Tag_Sec_DirectorPartOfOtherCompany_Name_1).InnerText, "")
                            End If

                            If xn.Item(Tag_Sec_DirectorPartOfOtherCompany_Address_1) IsNot Nothing Then
                                obj.Data_OtherDirLoan.Address = vxv(xn.Item(Tag_Sec_DirectorPartOfOtherCompany_Address_1).InnerText, "")
                            End If

                            If xn.Item(Tag_Sec_DirectorPartOfOtherCompany_ROC_1) IsNot Nothing Then
                                obj.Data_OtherDirLoan.ROC = vxv(xn.Item(Tag_Sec_DirectorPartOfOtherCompany_ROC_1).InnerText, "")
                            End If

                            ' Every row gets the same aaas value, whatever the child node holds.
                            obj.Data_OtherDirLoan.FlagM1 = aaas

                            obj.AddOtherDirLoan()
                        Next

                        ' All collected rows go out in a single Insert after the loop, under
                        ' _LocalTmpCompId.
                        obj.Insert(_LocalTmpCompId, aaaz)

                        obj = Nothing
                    End If
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Imports directors in two passes and returns True only if the second pass added at least one
    ''' director. Pass one reads director entries whose tags end in 0, 1, 2 and so on, and stops at
    ''' the first empty DIN. Pass two does the same for fill-detail entries but inserts a DIN only
    ''' when aabs gives 0 for it. aach runs first so the role table is filled before any designation
    ''' is handled.
    ''' </summary>
    Private Function abew() As Boolean
        Dim designation As String
        Dim directorName As String
        Dim din As String
        Dim index As Integer

        Dim isAdded As Boolean = False

        index = 0

        aach()

        designation = ""

        Do
            ' The index is appended to the tag name, so entry 0 is read from the DIN tag plus "0";
            ' the first missing or empty value ends the loop.
            din = aazp(aabu(Tag_Sec_Director_DIN_1 & CStr(index)))

            If din IsNot Nothing And din <> "" Then

                ' A new error holder and DirectorMaster are made per entry, so one entry's data or
                ' errors never carry into the next.
                aaaz = BrasatiaException.BrasatiaException.getNewObject()
                aaap = New DirectorMaster

                directorName = aazp(aabu(Tag_Sec_Director_DirectorName & CStr(index)))

                ' The designation comes from the tag named DinPan, and aabq later passes it
                ' through aabt to get DesignationID.
                designation = aazp(aabu(Tag_Sec_Director_DinPan_1 & CStr(index)))

                aabq(din, directorName, designation)

            End If

            index = index + 1

        Loop While din IsNot Nothing And din <> ""

        index = 0
        isAdded = False
        ' aabr is called before the fill-details pass, and again after it only when something was
        ' added.
        aabr()
        Do
            ' Unlike pass one, the raw tag value is used here without going through aazp.
            din = aabu(Tag_Sec_FillDetails_DIN_1 & CStr(index))

            If din IsNot Nothing And din <> "" Then
                ' Only a DIN for which aabs gives 0 gets a new record; for any other result the
                ' entry is skipped and the loop moves to the next index.
                If vxv(aabs(din), "") = 0 Then
                    aaaz = BrasatiaException.BrasatiaException.getNewObject()
                    aaap = New DirectorMaster

                    isAdded = True

                    directorName = aazp(aabu(Tag_Sec_FillDetails_Name_1 & CStr(index)))

                    designation = aazp(aabu(Tag_Sec_FillDetails_Pan_1 & CStr(index)))

                    aabq(din, directorName, designation)

                End If

            End If

            index = index + 1

        Loop While din IsNot Nothing And din <> ""

        If isAdded Then
            aabr()
        End If

        Return isAdded

    End Function

    ''' <summary>
    ''' Builds one director from a DIN or PAN. When vyt returns False and the trimmed value has 8
    ''' characters, it is treated as a DIN and the CompanyPrefill lookup fills name, PAN, dates,
    ''' father's name and address. Any other value is stored as PAN only. Any exception thrown
    ''' anywhere is swallowed, so that director is silently left out.
    ''' </summary>
    Private Sub aabp(ByVal dinOrPan As String, ByVal directorName As String, ByVal designation As String)
        Try
            Dim splitName As Boolean = True
            If (vyt(dinOrPan) = False And dinOrPan.Trim.Length = 8) Then
                aaap.Data_DirectMaster.DIN = dinOrPan

                Dim prefill As New CompanyPrefill
                ' When the lookup returns Nothing, no prefill fields are set, but the name split
                ' below still runs.
                Dim signatory As Cls_SignatoriesPrefil = prefill.GetSignatoryByDINPrefil(dinOrPan, "")
                If signatory IsNot Nothing Then
                    aaap.Data_DirectMaster.FName = signatory.First_Name.Trim
                    aaap.Data_DirectMaster.MName = signatory.Middle_Name.Trim
                    aaap.Data_DirectMaster.LName = signatory.Last_Name.Trim
                    aaap.Data_DirectMaster.DesignationID = aazp(aabt(signatory.Designation.Trim))
                    aaap.Data_DirectMaster.PAN = signatory.Pan_No.Trim
                    ' A date that DateToNumber or Convert cannot handle leaves DOB unset, and the
                    ' import continues.
                    Try
                        aaap.Data_DirectMaster.DOB = Convert.ToInt64(UtilHelper.DateToNumber(signatory.Date_of_Birth))
                    Catch ex As Exception
                    End Try
                    Try
                        aaap.Data_DirectMaster.Flag_N1 = Convert.ToInt32(UtilHelper.DateToNumber(signatory.Date_of_Appointment))
                    Catch ex As Exception
                    End Try

                    splitName = False

                    ' The three father-name parts are joined with spaces and the outer ends
                    ' trimmed; empty middle parts still leave double spaces inside.
                    aaap.Data_DirectMaster.Flag_C3 = (signatory.Fa_First_Name.Trim & " " & signatory.Fa_Middle_Name.Trim & " " & signatory.Fa_Last_Name.Trim).Trim
                    aaap.Data_AddressD.Line1 = signatory.AddLine1.Trim
                    aaap.Data_AddressD.Line2 = signatory.AddLine2.Trim
                    aaap.Data_AddressD.City = signatory.CIty.Trim
                    aaap.Data_AddressD.Pin = signatory.PinCode.Trim

                    ' Only these two exact country strings set FlagC1; any other value leaves it
                    ' as it was.
                    If signatory.Country.Trim = "India" Then
                        aaap.Data_AddressD.FlagC1 = "Indian"
                    ElseIf signatory.Country.Trim = "Other than India" Then
                        aaap.Data_AddressD.FlagC1 = "Outside India"
                    End If
                    aaap.Data_AddressD.StateId = aazb(signatory.State.Trim)
                    aaap.Data_AddressD.CountryID = aayy(signatory.Country.Trim)
                    aaap.Data_AddressD.District = signatory.District.Trim

                    aaap.AddDirectorAddress()

                    aaap.AddDirectorList()

                End If
            Else
                aaap.Data_DirectMaster.PAN = dinOrPan
                aaap.AddDirectorAddress()

            End If

            ' splitName is False after a successful prefill, so the prefilled names and
            ' designation are kept; otherwise they come from the split of directorName.
            If splitName Then
                Dim middlePart As String = ""
                Dim partIndex As Integer
                Dim nameParts As String() = directorName.Split(CChar(" "))
                partIndex = 0
                If nameParts.Length = 1 Then
                    For partIndex = 0 To nameParts.Length - 1
                        If partIndex = 0 Then
                            aaap.Data_DirectMaster.FName = nameParts(partIndex)
                        ElseIf partIndex = 1 Then
                            aaap.Data_DirectMaster.LName = nameParts(partIndex)
                        End If
                    Next
                ElseIf nameParts.Length = 2 Then
                    For partIndex = 0 To nameParts.Length - 1
                        If partIndex = 0 Then
                            aaap.Data_DirectMaster.FName = nameParts(partIndex)
                        ElseIf partIndex = 1 Then
                            aaap.Data_DirectMaster.LName = nameParts(partIndex)
                        End If
                    Next
                ElseIf nameParts.Length = 3 Then
                    For partIndex = 0 To nameParts.Length - 1
                        If partIndex = 0 Then
                            aaap.Data_DirectMaster.FName = nameParts(partIndex)
                        ElseIf partIndex = 1 Then
                            aaap.Data_DirectMaster.MName = nameParts(partIndex)
                        ElseIf partIndex = 2 Then
                            aaap.Data_DirectMaster.LName = nameParts(partIndex)
                        End If
                    Next
                ElseIf nameParts.Length = 4 Then
                    For partIndex = 0 To nameParts.Length - 1
                        If partIndex = 0 Then
                            aaap.Data_DirectMaster.FName = nameParts(partIndex)
                        ElseIf partIndex = 1 Then
                            middlePart = nameParts(partIndex)
                        ElseIf partIndex = 2 Then
                            aaap.Data_DirectMaster.MName = middlePart & " " & nameParts(partIndex)
                        ElseIf partIndex = 3 Then
                            aaap.Data_DirectMaster.LName = nameParts(partIndex)
                        End If
                    Next
                ElseIf nameParts.Length > 4 Then
                    For partIndex = 0 To nameParts.Length - 1
                        If partIndex = 0 Then
                            aaap.Data_DirectMaster.FName = nameParts(partIndex)
                        ElseIf partIndex = 1 Then
                            aaap.Data_DirectMaster.MName = nameParts(partIndex)
                        ElseIf partIndex = 2 Or partIndex < nameParts.Length - 1 Then
                            aaap.Data_DirectMaster.MName = aaap.Data_DirectMaster.MName & " " & nameParts(partIndex)
                        ElseIf partIndex = nameParts.Length - 1 Then
                            aaap.Data_DirectMaster.LName = nameParts(partIndex)
                        End If
                    Next
                End If
                aaap.Data_DirectMaster.DesignationID = aazp(aabt(designation))
                aaap.AddDirectorList()
            End If

            ' aaap is cleared only when Insert reports success; on failure it keeps the record.
            If aaap.Insert(_LocalTmpCompId, aaaz) Then
                aaap = Nothing
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Stores dinOrPan as DIN when its trimmed length is 8, or as PAN when it is 10, otherwise as
    ''' neither, and then splits the name on single spaces. Three parts fill first, middle and last.
    ''' With four parts, parts 1 and 2 form the middle name, so "W X Y Z" gives FName W, MName "X
    ''' Y", LName Z. With five or more, every part between the first and the last is appended to the
    ''' middle name, so "P0 P1 P2 P3 P4" gives FName P0, MName "P1 P2 P3", LName P4.
    ''' </summary>
    Private Sub aabq(ByVal dinOrPan As String, ByVal directorName As String, ByVal designation As String)
        Try
            ' The length is checked on the trimmed value, but the untrimmed dinOrPan is what gets
            ' stored.
            If (dinOrPan.Trim.Length = 8) Then
                aaap.Data_DirectMaster.DIN = dinOrPan
            ElseIf (dinOrPan.Trim.Length = 10) Then
                aaap.Data_DirectMaster.PAN = dinOrPan
            End If

            Dim middlePart As String = ""
            Dim partIndex As Integer
            ' Consecutive spaces produce empty parts that count toward the length, and an empty
            ' name yields a single empty part, which becomes FName.
            Dim nameParts As String() = directorName.Split(CChar(" "))
            partIndex = 0
            ' With one part only FName is set; with two, the second part becomes LName and MName
            ' is left unset.
            If nameParts.Length = 1 Then
                For partIndex = 0 To nameParts.Length - 1
                    If partIndex = 0 Then
                        aaap.Data_DirectMaster.FName = nameParts(partIndex)
                    ElseIf partIndex = 1 Then
                        aaap.Data_DirectMaster.LName = nameParts(partIndex)
                    End If
                Next
            ElseIf nameParts.Length = 2 Then
                For partIndex = 0 To nameParts.Length - 1
                    If partIndex = 0 Then
                        aaap.Data_DirectMaster.FName = nameParts(partIndex)
                    ElseIf partIndex = 1 Then
                        aaap.Data_DirectMaster.LName = nameParts(partIndex)
                    End If
                Next
            ElseIf nameParts.Length = 3 Then
                For partIndex = 0 To nameParts.Length - 1
                    If partIndex = 0 Then
                        aaap.Data_DirectMaster.FName = nameParts(partIndex)
                    ElseIf partIndex = 1 Then
                        aaap.Data_DirectMaster.MName = nameParts(partIndex)
                    ElseIf partIndex = 2 Then
                        aaap.Data_DirectMaster.LName = nameParts(partIndex)
                    End If
                Next
            ElseIf nameParts.Length = 4 Then
                For partIndex = 0 To nameParts.Length - 1
                    If partIndex = 0 Then
                        aaap.Data_DirectMaster.FName = nameParts(partIndex)
                    ElseIf partIndex = 1 Then
                        middlePart = nameParts(partIndex)
                    ElseIf partIndex = 2 Then
                        aaap.Data_DirectMaster.MName = middlePart & " " & nameParts(partIndex)
                    ElseIf partIndex = 3 Then
                        aaap.Data_DirectMaster.LName = nameParts(partIndex)
                    End If
                Next
            ElseIf nameParts.Length > 4 Then
                For partIndex = 0 To nameParts.Length - 1
                    If partIndex = 0 Then
                        aaap.Data_DirectMaster.FName = nameParts(partIndex)
                    ElseIf partIndex = 1 Then
                        aaap.Data_DirectMaster.MName = nameParts(partIndex)
                    ElseIf partIndex = 2 Or partIndex < nameParts.Length - 1 Then
                        aaap.Data_DirectMaster.MName = aaap.Data_DirectMaster.MName & " " & nameParts(partIndex)
                    ElseIf partIndex = nameParts.Length - 1 Then
                        aaap.Data_DirectMaster.LName = nameParts(partIndex)
                    End If
                Next
            End If
            aaap.Data_DirectMaster.DesignationID = aazp(aabt(designation))
            aaap.AddDirectorAddress()
            aaap.AddDirectorList()

            If aaap.Insert(_LocalTmpCompId, aaaz) Then
                aaap = Nothing
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Rebuilds the role table from scratch on each call. Keys that start with "ACCB:" map to the
    ''' text without that prefix, and all other keys map to themselves. Keys are case-sensitive, so
    ''' "NOMINEE DIRECTOR" and "ACCB:Nominee Director" are separate entries. Adding a key twice
    ''' would throw.
    ''' </summary>
    Private Sub aach()
        aabm = New Hashtable
        aabm.Clear()
        aabm.Add("INSOLVENCY PROFESSIONAL", "INSOLVENCY PROFESSIONAL")
        aabm.Add("ACCB:Service Provider", "Service Provider")
        aabm.Add("PARTY IN PROCEEDING", "PARTY IN PROCEEDING")
        aabm.Add("NOMINEE DIRECTOR", "NOMINEE DIRECTOR")
        aabm.Add("OFFICER/EMPLOYEE", "OFFICER/EMPLOYEE")
        aabm.Add("ACCB:Designated Partner", "Designated Partner")
        aabm.Add("ACCB:Observer", "Observer")
        aabm.Add("ACCB:Nominee", "Nominee")
        aabm.Add("ACCB:Financial Corrospondent", "Financial Corrospondent")
        aabm.Add("LEGAL ADVISOR", "LEGAL ADVISOR")
        aabm.Add("DIRECTOR WHERE APPOINTED UNDER ANY ARRANGEMENT", "DIRECTOR WHERE APPOINTED UNDER ANY ARRANGEMENT")
        aabm.Add("ACCB:Representative", "Representative")
        aabm.Add("ACCB:Debenture Trustee", "Debenture Trustee")
        aabm.Add("ACCB:Security Trustee", "Security Trustee")
        aabm.Add("ACCB:Director", "Director")
        aabm.Add("Independent Director", "Independent Director")
        aabm.Add("LIQUIDATOR", "LIQUIDATOR")
        aabm.Add("ACCB:Secondary Manager", "Secondary Manager")
        aabm.Add("ACCB:Managing Director", "Managing Director")
        aabm.Add("ACCB:Manager", "Manager")
        aabm.Add("ACCB:Nominee Director", "Nominee Director")
        aabm.Add("ADDITIONAL DIRECTOR", "ADDITIONAL DIRECTOR")
        aabm.Add("ACCB:Auditor", "Auditor")
        aabm.Add("Depository", "Depository")
        aabm.Add("PARTY TO AGREEMENT", "PARTY TO AGREEMENT")
        aabm.Add("PROMOTER", "PROMOTER")
        aabm.Add("SPECIAL INTEREST GROUP", "SPECIAL INTEREST GROUP")
        aabm.Add("STAKE HOLDER", "STAKE HOLDER")
        aabm.Add("REGISTERED VALUER", "REGISTERED VALUER")
        aabm.Add("WHOLETIME DIRECTOR", "WHOLETIME DIRECTOR")
        aabm.Add("Trustee", "Trustee")
        aabm.Add("LIQUIDATOR EMPLOYEE", "LIQUIDATOR EMPLOYEE")
        aabm.Add("Company Secretary", "Company Secretary")
        aabm.Add("ACCOUNT HOLDER", "ACCOUNT HOLDER")
        aabm.Add("ACCB:Legal", "Legal")
    End Sub
    ''' <summary>
    ''' Runs abew first, so directors exist before aabs maps each DIN to a DirectorMasterID. It then
    ''' records one Type 1 signing date per director entry. The index starts at suffix 0, as in
    ''' abew's director pass.
    ''' </summary>
    Private Sub aaci()
        Dim isAdded As Boolean = abew()

        aabh = New GeneralInfo_BLL
        aaaz = BrasatiaException.BrasatiaException.getNewObject()

        Dim din As String
        Dim index As Integer = 0
        Do
            din = aabu(Tag_Sec_Director_DIN_1 & CStr(index))

            If din IsNot Nothing And din <> "" Then
                aabh.Data_SignigDate.FlagN1 = aaas
                ' The DIN tag is read a second time here, passed through aabs, and the result is
                ' converted with CInt, which throws if aabs does not give something numeric.
                aabh.Data_SignigDate.DirectorMasterID = CInt(vxv(aabs(aabu(Tag_Sec_Director_DIN_1 & CStr(index))), ""))
                aabh.Data_SignigDate.SigningDate = UtilHelper.DateToNumber(aabu(Tag_Sec_Director_Signing_Date & CStr(index)))
                aabh.Data_SignigDate.Type = 1
                aabh.AddSigningDate()
            End If

            index = index + 1

        Loop While din IsNot Nothing And din <> ""

        ' Every date gathered in the loop is written in one Insert after the loop.
        Dim isInserted As Boolean = aabh.Insert(_LocalTmpCompId, aaaz)
    End Sub
    ''' <summary>
    ''' Records Type 2 signing dates for the fill-detail entries, beginning at suffix 0 as abew's
    ''' fill-details pass does. It uses the same aabs DIN-to-id lookup as aaci, so those directors
    ''' must already be stored; nothing in this method calls abew.
    ''' </summary>
    Private Sub aacj()
        aabh = New GeneralInfo_BLL
        aaaz = BrasatiaException.BrasatiaException.getNewObject()
        Dim din As String
        Dim index As Integer = 0

        Do
            din = aabu(Tag_Sec_FillDetails_DIN_1 & CStr(index))

            If (din IsNot Nothing And din <> "") Then
                aabh.Data_SignigDate.FlagN1 = aaas
                aabh.Data_SignigDate.DirectorMasterID = CInt(vxv(aabs(din), ""))
                aabh.Data_SignigDate.SigningDate = UtilHelper.DateToNumber(aabu(Tag_Sec_FillDetails_Signing_Date & CStr(index)))
                aabh.Data_SignigDate.Type = 2
                aabh.AddSigningDate()
            End If

            index = index + 1

        Loop While din IsNot Nothing And din <> ""

        ' All rows from the loop go out in a single Insert, and its result is not checked.
        aabh.Insert(_LocalTmpCompId, aaaz)
    End Sub

End Class
