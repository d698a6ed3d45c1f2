Option Strict Off
Option Explicit On
Imports System.Windows
Imports System.Data
Imports System.Data.SqlClient
Imports System.IO
Imports System.Xml
Imports iTextSharp.text
Imports System.Collections

Partial Public Class cls_ImportForm23AC

    ''' <summary>
    ''' Company details DataSet, filled by TagData.
    ''' </summary>
    Dim dsCompany As DataSet
    ''' <summary>
    ''' dsDesignation is filled by GetDataDesignation and searched by DesignationId. dsTagdata is
    ''' the table that GetTagDataRecordId searches.
    ''' </summary>
    Dim dsDesignation, dsTagdata As DataSet
    ''' <summary>
    ''' P_Counter and P_Max drive ShowProgress. P_Max is set to 1 whenever P_Counter is positive
    ''' after tag reading, otherwise 0.
    ''' </summary>
    Dim P_Counter As Integer
    Dim P_Max As Integer
    ''' <summary>
    ''' Working-copy path. OpenXmlFile copies the chosen file here, and both import entry points
    ''' load the XML from this path, not from the user's original file.
    ''' </summary>
    Dim P_IdxPath As String = Application.StartupPath + "\Temp_xml_file.xml"
    Dim P_IdxDoc As XmlDocument
    ''' <summary>
    ''' Holds only the first Final_XBRL_Document element, reloaded as its own document, so every
    ''' later GetElementsByTagName lookup searches inside that element alone.
    ''' </summary>
    Dim XmlDoc_Company As XmlDocument
    ''' <summary>
    ''' Error holder passed to each Insert. It is replaced with a fresh object before each company,
    ''' director, auditor and subsidiary record, so a failure message reflects only the latest
    ''' insert.
    ''' </summary>
    Dim P_wex As BrasatiaException.BrasatiaException
    Dim P_cm As W23ACBLL.CompanyMaster
    ''' <summary>
    ''' Document_Type read from the loaded file; ImportCompany uses it to choose a branch.
    ''' </summary>
    Dim type As String
    Dim P_UserLogId As Integer
    ''' <summary>
    ''' Set when a director or subsidiary record of the current company import is not stored.
    ''' </summary>
    Dim P_ImportFailed As Boolean

    ''' <summary>
    ''' Returns False when the dialog is cancelled. Otherwise it returns the result of copying the
    ''' chosen file over P_IdxPath.
    ''' </summary>
    Private Function OpenXmlFile() As Boolean
        Dim selected As Boolean = False
        Dim dlg As New OpenFileDialog
        dlg.Title = "Select XML File"
        dlg.Filter = "XML Files (*.xml)|*.xml"
        If dlg.ShowDialog() = DialogResult.OK Then
            ' Any existing working copy is removed first. A failed delete is ignored, and the copy
            ' result alone decides the return value.
            If File.Exists(P_IdxPath) Then
                Try
                    File.Delete(P_IdxPath)
                Catch ex As Exception

                End Try
            End If
            selected = ClsCommon.CopyFile(dlg.FileName, P_IdxPath)
        End If
        Return selected
    End Function

    ''' <summary>
    ''' Loads the selected file and saves its profit-and-loss tag data. Order matters: existing
    ''' ProfitAndLoss tag data is deleted, then the new tags are read, then progress is shown and
    ''' the tags are saved. If the file has no Final_XBRL_Document element, nothing is imported and
    ''' no message is shown.
    ''' </summary>
    Public Sub ImportProfitLoss() 'IMPORT BALANCE SHEET DATA FROM XML
        If OpenXmlFile() = True Then
            'OPEN XML FOR XBRL READING
            P_UserLogId = ClsCommon.UserLogId
            P_IdxDoc = New XmlDocument
            P_IdxDoc.Load(P_IdxPath)
            Dim _D2Nodes As XmlNodeList = P_IdxDoc.GetElementsByTagName("Final_XBRL_Document")

            'CHECK XML FILE HAVING FINANCIAL DETAILS OR NOT
            If _D2Nodes.Count > 0 Then
                XmlDoc_Company = New XmlDocument
                ' Reloading OuterXml gives XmlDoc_Company a standalone root, so lookups elsewhere
                ' in the file cannot match.
                XmlDoc_Company.LoadXml(_D2Nodes.Item(0).OuterXml)


                ' Only files whose Document_Type is Financial_Statement are imported here. Any
                ' other type gets a warning.
                If (GetCommon("Document_Type") = "Financial_Statement") = True Then

                    DeleteTagData("ProfitAndLoss")

                    ReadTagData("ProfitLoss")
                    If P_Counter > 0 Then
                        P_Max = 1
                    Else
                        P_Max = 0
                    End If

                    ShowProgress()

                    SaveTagData("ProfitLoss")
                Else
                    MessageBox.Show("Select correct file", ClsCommon.ApplicationTitle, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                End If
            End If
        End If

    End Sub
    ''' <summary>
    ''' Imports a COMPANY-type file. Nothing runs unless ImportForm23AC returns True. Designations
    ''' must be loaded before GetDirector, because DesignationId returns 0 while dsDesignation is
    ''' empty.
    ''' </summary>
    Public Sub ImportCompany()
        If ImportForm23AC() = True Then
            P_IdxDoc = New XmlDocument
            P_IdxDoc.Load(P_IdxPath)
            Dim _D2Nodes As XmlNodeList = P_IdxDoc.GetElementsByTagName("Final_XBRL_Document")
            'CHECK XML FILE HAVING FINANCIAL DETAILS OR NOT


            If _D2Nodes.Count > 0 Then
                XmlDoc_Company = New XmlDocument
                XmlDoc_Company.LoadXml(_D2Nodes.Item(0).OuterXml)
                ' Kept in the type field. Financial_Statement files fall into an empty branch
                ' below, because ImportProfitLoss handles that type.
                type = GetCommon("Document_Type")


                If (type = "COMPANY") = True Then

                    'COMPANY INFO
                    If IMPORT_CompanyFrom() = True Then
                        P_ImportFailed = False

                        GetDataDesignation()

                        GetDirector()

                        'TOTAL SUBSIDIARY IMPORT

                        If Val(GetCommon("Total_No_of_Subsidiary_Companies")) > (0) Then
                            ImportSubsidiary()
                        End If

                        ' As with profit and loss, the old CompanyInfo tag data is cleared before
                        ' the new Company tags are read and saved.
                        DeleteTagData("CompanyInfo")

                        ReadTagData("Company")
                        If P_Counter > 0 Then
                            P_Max = 1
                        Else
                            P_Max = 0
                        End If

                        ShowProgress()

                        SaveCompanyTagData("Company")

                        Dim sd As Windows.Forms.DialogResult

                        ' This message is reached whenever IMPORT_CompanyFrom returned True. A
                        ' director or subsidiary record that was not stored turns it into a warning.
                        If P_ImportFailed Then
                            sd = MessageBox.Show("Some imported data could not be saved.", ClsCommon.ApplicationTitle, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        Else
                            sd = MessageBox.Show("All Imported data  Saved Successfully.", ClsCommon.ApplicationTitle, MessageBoxButtons.OK, MessageBoxIcon.Information)
                        End If


                    End If
                ElseIf type = "Financial_Statement" Then

                Else
                    MessageBox.Show("Select correct file", ClsCommon.ApplicationTitle, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                End If
            End If

        End If
    End Sub

    Private Sub GetDataDesignation()
        Dim objDesignationMaster As New W23ACBLL.DesignationMaster
        dsDesignation = objDesignationMaster.GetDesigList
        objDesignationMaster = Nothing
    End Sub

    ''' <summary>
    ''' Loads the company details list into dsCompany for later use by the class.
    ''' </summary>
    Private Sub TagData()
        Dim objCompanyMaster As New W23ACBLL.CompanyMaster
        dsCompany = objCompanyMaster.GetDataCompanyDetails()
        objCompanyMaster = Nothing
    End Sub
#Region "Designation Master"
    ''' <summary>
    ''' Looks up a designation id by exact name in dsDesignation. It returns 0 when the DataSet or
    ''' table is missing or no row matches. When a row matches, the first one's id is used, with "0"
    ''' as the default for a null id.
    ''' </summary>
    Private Function DesignationId(ByVal DesigName As String) As Integer
        Dim Id As Integer = 0
        If Not dsDesignation Is Nothing Then
            If Not dsDesignation.Tables(W23ACEntity.DesignationMaster.tblName) Is Nothing Then
                Dim dr() As DataRow = dsDesignation.Tables(W23ACEntity.DesignationMaster.tblName).Select(W23ACEntity.DesignationMaster.strDesigName + " = '" + DesigName + "'")
                If dr.Length > 0 Then
                    Id = CInt(ClsCommon.IsNull(dr(0)(W23ACEntity.DesignationMaster.strDesigId), "0"))
                End If
            End If
        End If
        Return Id
    End Function
#End Region


#Region "Insert form 23AC"


    ''' <summary>
    ''' Builds the company, login, company master, registered-address and corporate-address parts on
    ''' P_cm, then writes them with one Insert. It returns True only when that Insert succeeds. On
    ''' failure it shows P_wex.DatabaseError.
    ''' </summary>
    Private Function IMPORT_CompanyFrom() As Boolean
        Dim inserted As Boolean = False
        P_UserLogId = ClsCommon.UserLogId

        P_cm = New W23ACBLL.CompanyMaster
        P_wex = BrasatiaException.BrasatiaException.getNewObject

        P_cm.Data_CompanyList.DisplayName = GetCommon("Company_Name")
        P_cm.Data_CompanyList.CompanyName = GetCommon("Company_Name")
        P_cm.AddCompanyList()

        ' The login is added with an empty name and password.
        P_cm.Data_Login.LoginName = ""
        P_cm.Data_Login.LoginPassword = ""
        P_cm.AddLogin()

        P_cm.Data_CompanyMaster.CompanyCIN = GetCommon("Corporate_Identity_Number")
        P_cm.Data_CompanyMaster.CompanyGLN = GetCommon("Global_Location_Number")
        P_cm.Data_CompanyMaster.FlagN1 = ClsCommon.GetYesNoSelection(GetCommon("Whether_Listed_or_not"))
        P_cm.Data_CompanyMaster.Auth_capital = GetCommon("Authorized_Share_Capital")
        P_cm.Data_CompanyMaster.NoOfMembr = GetCommon("Total_number_of_members")

        ' Only the exact text "Yes" gives TypeOfComp "1". Anything else, including an empty or
        ' missing value, gives "2". The same Yes-to-"1", otherwise-"2" rule applies to FlagN2,
        ' FlagN4 and FlagN5 below.
        If GetCommon("Whether_Limited_by_Shares") = "Yes" Then
            P_cm.Data_CompanyMaster.TypeOfComp = "1"
        Else
            P_cm.Data_CompanyMaster.TypeOfComp = "2"
        End If

        ' Compares the three characters at positions 3 to 5 of the trimmed CIN. For example, a CIN
        ' whose 4th to 6th characters are "U85" sets FlagC9 to "1". A trimmed CIN shorter than six
        ' characters throws here, and nothing in this method catches it.
        If GetCommon("Corporate_Identity_Number").Trim.Substring(3, 3) = "U85" Then
            P_cm.Data_CompanyMaster.FlagC9 = "1"
        Else
            P_cm.Data_CompanyMaster.FlagC9 = "2"
        End If

        If GetCommon("Whether_Financial_Statements").Trim = "Yes" Then
            P_cm.Data_CompanyMaster.FlagN2 = "1"
        Else
            P_cm.Data_CompanyMaster.FlagN2 = "2"
        End If
        If GetCommon("Whether_Companys_Financial_Year_is_Continuing").Trim = "Yes" Then
            P_cm.Data_CompanyMaster.FlagN4 = "1"
        Else
            P_cm.Data_CompanyMaster.FlagN4 = "2"
        End If
        If GetCommon("Whether_Board_Meeting_Conducted").Trim = "Yes" Then
            P_cm.Data_CompanyMaster.FlagN5 = "1"
        Else
            P_cm.Data_CompanyMaster.FlagN5 = "2"
        End If
        P_cm.Data_CompanyMaster.SubsdiaryTotNo = Val(GetCommon("Total_No_of_Subsidiary_Companies"))
        P_cm.AddCompanyMaster()


        Dim RegisterOfficeAddress As String = GetCommon("Address_of_the_Registered_Office").Trim
        Dim Address() As String
        ' The registered-office text is treated positionally. Part 0 is Line1, part 1 is Line2,
        ' part 2 is City, part 3 is Pin, part 4 is the state and part 5 is the country.
        Address = RegisterOfficeAddress.Split(New String() {vbCrLf, vbLf, vbCr}, StringSplitOptions.None)

        ' Each part has its own Try, so an address with fewer parts fills the early fields and
        ' leaves the rest unset instead of aborting.
        Try
            P_cm.Data_AddressReg.Line1 = Address(0)
        Catch ex As Exception

        End Try
        Try
            P_cm.Data_AddressReg.Line2 = Address(1)
        Catch ex As Exception

        End Try
        Try
            P_cm.Data_AddressReg.City = Address(2)
        Catch ex As Exception

        End Try
        Try
            P_cm.Data_AddressReg.Pin = Address(3)
        Catch ex As Exception

        End Try

        P_cm.Data_AddressReg.email = GetCommon("Email_ID")

        Dim stateId As Integer = 0
        ' These defaults hold when the state or country part is missing or its lookup throws. In
        ' that case CountryId stays 119.
        Dim CountryId As Integer = 119

        Dim SName As String = ""
        Try
            SName = Address(4)
            stateId = ClsCommon.StateId(Address(4))
        Catch ex As Exception

        End Try
        Try
            CountryId = ClsCommon.CountryID(Address(5))
        Catch ex As Exception

        End Try
        ' When CountryId is 119, the looked-up StateId is stored. For any other country, StateId
        ' is 0 and the raw state text goes into StateDetail.
        If CountryId = 119 Then
            P_cm.Data_AddressReg.StateId = stateId
            P_cm.Data_AddressReg.CountryID = CountryId
        Else
            P_cm.Data_AddressReg.StateId = 0
            P_cm.Data_AddressReg.StateDetail = SName
            P_cm.Data_AddressReg.CountryID = CountryId
        End If

        P_cm.AddRegisterofficeAdd()

        ' The corporate-office address receives only the email before it is added.
        P_cm.Data_Addresscorp.email = GetCommon("Email_ID")
        P_cm.AddCorporateofficeAdd()
        If P_cm.Insert(P_wex, P_UserLogId) Then
            inserted = True

        Else
            Dim tey As Windows.Forms.DialogResult
            tey = MessageBox.Show(P_wex.DatabaseError.ToString, ClsCommon.ApplicationTitle, MessageBoxButtons.OK, MessageBoxIcon.Stop)

        End If
        Return inserted
    End Function


#End Region

#Region "Insert AuditorList"


    ''' <summary>
    ''' Reads every Auditor element with non-empty Data text. A Partnership_Firm becomes category
    ''' "2" and also carries the firm registration number and firm PAN in FlagC1 and FlagC2. Any
    ''' other value becomes category "1".
    ''' </summary>
    Private Sub GetAuditMaster()
        Dim xl As W23ACBLL.AuditorMaster
        Dim Design_Node As XmlNodeList = XmlDoc_Company.GetElementsByTagName("Auditor")

        For Each Design_Node_Select As XmlNode In Design_Node

            ' A missing child element yields Nothing from the indexer, and the resulting exception
            ' is swallowed. Such an auditor is skipped while the loop continues.
            Try
                If ClsCommon.IsNull(Design_Node_Select("Data").InnerText).Trim.Length > 0 Then

                    'ABOUT AUDITOR

                    xl = New W23ACBLL.AuditorMaster

                    P_wex = BrasatiaException.BrasatiaException.getNewObject

                    xl.Data_AuditMaster.AuditorName = Design_Node_Select("Auditor_Full_Name").InnerText
                    xl.Data_AuditMaster.DisplayName = Design_Node_Select("Auditor_Full_Name").InnerText
                    If Design_Node_Select("Data").InnerText = "Partnership_Firm" Then
                        xl.Data_AuditMaster.Auditorcategory = "2"
                        xl.Data_AuditMaster.FlagC1 = Design_Node_Select("Firm_Registration_Number").InnerText
                        xl.Data_AuditMaster.FlagC2 = Design_Node_Select("Firm_Pan_Number").InnerText
                    Else
                        xl.Data_AuditMaster.Auditorcategory = "1"
                    End If
                    xl.Data_AuditMaster.MembershipNum = Design_Node_Select("Membership_Number").InnerText
                    xl.Data_AuditMaster.PAN = Design_Node_Select("Pan_Number").InnerText
                    xl.AddAuditorList()
                    xl.AddAuditorAdress()
                End If
            Catch ex As Exception

            End Try

        Next
    End Sub
    ''' <summary>
    ''' Creates one director record per DIN element and inserts each one separately using
    ''' P_UserLogId. Any exception while building or inserting a director skips only that director.
    ''' </summary>
    Private Sub GetDirector()
        Dim xl As W23ACBLL.DirectorMaster
        Dim Design_Node As XmlNodeList = XmlDoc_Company.GetElementsByTagName("DIN")

        If Design_Node.Count > 0 Then

            For Each Design_Node_Select As XmlNode In Design_Node

                P_wex = BrasatiaException.BrasatiaException.getNewObject

                xl = New W23ACBLL.DirectorMaster


                Try
                    Dim Desig = Design_Node_Select("Designation").InnerText
                    ' For Director and Whole_Time_Director, the Data text is stored as the DIN.
                    ' For every other designation it is stored as the PAN.
                    If Desig.Trim = "Director" Or Desig.Trim = "Whole_Time_Director" Then
                        Try
                            xl.Data_DirectMaster.DIN = ClsCommon.IsNull(Design_Node_Select("Data").InnerText)

                        Catch ex As Exception
                        End Try
                    Else
                        Try
                            xl.Data_DirectMaster.PAN = ClsCommon.IsNull(Design_Node_Select("Data").InnerText)
                        Catch ex As Exception
                        End Try

                    End If

                    ' Splits the name on single spaces. For example, "A B C D" gives FName A,
                    ' MName B and LName C, and words after the third are not stored. Two words
                    ' fill FName and LName only.
                    Dim NAme_Split As String() = Design_Node_Select("Full_Name_of_Director").InnerText.Split(" ")

                    If NAme_Split.Length = 1 Then
                        xl.Data_DirectMaster.FName = NAme_Split(0)

                    ElseIf NAme_Split.Length = 2 Then
                        xl.Data_DirectMaster.FName = NAme_Split(0)
                        xl.Data_DirectMaster.LName = NAme_Split(1)
                    ElseIf NAme_Split.Length = 3 Then
                        xl.Data_DirectMaster.FName = NAme_Split(0)
                        xl.Data_DirectMaster.MName = NAme_Split(1)
                        xl.Data_DirectMaster.LName = NAme_Split(2)

                    ElseIf NAme_Split.Length > 3 Then
                        xl.Data_DirectMaster.FName = NAme_Split(0)
                        xl.Data_DirectMaster.MName = NAme_Split(1)
                        xl.Data_DirectMaster.LName = NAme_Split(2)
                    End If
                    ' The untrimmed designation text is used for the lookup, so it must match the
                    ' stored name exactly.
                    xl.Data_DirectMaster.DesignationID = DesignationId(Desig)
                    xl.AddDirectorList()

                    xl.AddDirectorAddress()
                    Dim er As Boolean = xl.Insert(P_UserLogId, P_wex)
                    If Not er Then
                        P_ImportFailed = True
                    End If
                Catch ex As Exception
                    P_ImportFailed = True
                End Try
            Next
        End If

    End Sub

#End Region

#Region "Get type of file "

    ''' <summary>
    ''' Same build-and-insert sequence as IMPORT_CompanyFrom, but with fixed values: TypeOfComp is
    ''' always "2", FlagN4 and FlagN5 are "0", and the subsidiary count is "0". Neither address gets
    ''' an email. Returns True only when P_cm.Insert succeeds.
    ''' </summary>
    Private Function IMPORT23AC() As Boolean
        Dim inserted As Boolean = False

        P_UserLogId = ClsCommon.UserLogId
        P_cm = New W23ACBLL.CompanyMaster
        P_wex = BrasatiaException.BrasatiaException.getNewObject

        P_cm.Data_CompanyList.DisplayName = GetCommon("Company_Name")
        P_cm.Data_CompanyList.CompanyName = GetCommon("Company_Name")
        P_cm.AddCompanyList()

        P_cm.Data_Login.LoginName = ""
        P_cm.Data_Login.LoginPassword = ""
        P_cm.AddLogin()

        P_cm.Data_CompanyMaster.CompanyCIN = GetCommon("Corporate_Identity_Number")
        P_cm.Data_CompanyMaster.CompanyGLN = GetCommon("Global_Location_Number")
        P_cm.Data_CompanyMaster.FlagN1 = ClsCommon.GetYesNoSelection(GetCommon("Whether_Listed_or_not"))
        P_cm.Data_CompanyMaster.Auth_capital = GetCommon("Authorized_Share_Capital")
        P_cm.Data_CompanyMaster.NoOfMembr = GetCommon("Total_number_of_members")
        P_cm.Data_CompanyMaster.TypeOfComp = "2"
        If GetCommon("Corporate_Identity_Number").Trim.Substring(3, 3) = "U85" Then
            P_cm.Data_CompanyMaster.FlagC9 = "1"
        Else
            P_cm.Data_CompanyMaster.FlagC9 = "2"
        End If
        If GetCommon("Whether_Financial_Statements").Trim = "Yes" Then
            P_cm.Data_CompanyMaster.FlagN2 = "1"
        Else
            P_cm.Data_CompanyMaster.FlagN2 = "2"
        End If

        P_cm.Data_CompanyMaster.FlagN4 = "0"
        P_cm.Data_CompanyMaster.FlagN5 = "0"
        P_cm.Data_CompanyMaster.SubsdiaryTotNo = "0"
        P_cm.AddCompanyMaster()

        Dim RegisterOfficeAddress As String = GetCommon("Address_of_the_Registered_Office").Trim
        Dim Address() As String
        Address = RegisterOfficeAddress.ToString.Split(New String() {vbCrLf, vbLf, vbCr}, StringSplitOptions.None)

        Try
            P_cm.Data_AddressReg.Line1 = Address(0)
        Catch ex As Exception

        End Try
        Try
            P_cm.Data_AddressReg.Line2 = Address(1)
        Catch ex As Exception

        End Try
        Try
            P_cm.Data_AddressReg.City = Address(2)
        Catch ex As Exception

        End Try
        Try
            P_cm.Data_AddressReg.Pin = Address(3)
        Catch ex As Exception

        End Try


        Dim stateId As Integer = 0
        Dim CountryId As Integer = 119

        Dim SName As String = ""
        Try
            SName = Address(4)
            stateId = ClsCommon.StateId(Address(4))

        Catch ex As Exception

        End Try

        Try
            CountryId = ClsCommon.CountryID(Address(5))
        Catch ex As Exception

        End Try

        If CountryId = 119 Then

            P_cm.Data_AddressReg.StateId = stateId
            P_cm.Data_AddressReg.CountryID = CountryId
        Else
            P_cm.Data_AddressReg.StateId = 0
            P_cm.Data_AddressReg.StateDetail = SName
            P_cm.Data_AddressReg.CountryID = CountryId
        End If


        P_cm.AddRegisterofficeAdd()
        P_cm.AddCorporateofficeAdd()

        If P_cm.Insert(P_wex, P_UserLogId) Then
            inserted = True

        Else
            Dim tey As Windows.Forms.DialogResult
            tey = MessageBox.Show(P_wex.DatabaseError.ToString, ClsCommon.ApplicationTitle, MessageBoxButtons.OK, MessageBoxIcon.Stop)

        End If
        Return inserted
    End Function

#End Region
#Region "Importing Subsidiary data"

    ''' <summary>
    ''' Inserts one subsidiary record per Subsidiary_Company element. This loop has no Try, so an
    ''' exception for one subsidiary stops the remaining ones and propagates to ImportCompany.
    ''' </summary>
    Private Sub ImportSubsidiary()
        P_wex = BrasatiaException.BrasatiaException.getNewObject
        Dim P_sub As W23ACBLL.SubsidiaryComp_BLL

        Dim Subsidiary_Node As XmlNodeList = XmlDoc_Company.GetElementsByTagName("Subsidiary_Company")
        If Subsidiary_Node.Count > 0 Then

            For Each Subsidiary_Node_Select As XmlNode In Subsidiary_Node
                P_wex = BrasatiaException.BrasatiaException.getNewObject
                P_sub = New W23ACBLL.SubsidiaryComp_BLL

                'Subsidiary Company''
                P_sub.Data_SubsComp.CIN = ClsCommon.IsNull(Subsidiary_Node_Select("CIN_of_Subsidiary").InnerText)
                P_sub.Data_SubsComp.S_SName = ClsCommon.IsNull(Subsidiary_Node_Select("Name_of_Subsidiary").InnerText)
                ' The act section is stored twice: once mapped through GetSubsections into
                ' S_Section, and once as the raw text in FlagC1.
                P_sub.Data_SubsComp.S_Section = GetSubsections(ClsCommon.IsNull(Subsidiary_Node_Select("Section_of_Companies_Act").InnerText))
                P_sub.Data_SubsComp.FlagC1 = ClsCommon.IsNull(Subsidiary_Node_Select("Section_of_Companies_Act").InnerText)

                ' Period dates are read only when the answer is "Yes". Removing the hyphens turns
                ' yyyy-mm-dd text into the eight-digit integer yyyymmdd. Non-numeric or empty text
                ' makes CInt throw. An answer other than Yes, No or Not_Applicable leaves
                ' WhetherAttatched unchanged.
                If ClsCommon.IsNull(Subsidiary_Node_Select("Whether_Application_and_Financial_Statements").InnerText).Trim = "Yes" Then
                    P_sub.Data_SubsComp.WhetherAttatched = 1
                    P_sub.Data_SubsComp.StartPeriod = CInt(ClsCommon.IsNull(Subsidiary_Node_Select("Start_Date_of_Financial_Period_of_Subsidiary").InnerText).Replace("-", ""))
                    P_sub.Data_SubsComp.EndPeriod = CInt(ClsCommon.IsNull(Subsidiary_Node_Select("End_Date_of_Financial_Period_of_Subsidiary").InnerText).Replace("-", ""))
                ElseIf ClsCommon.IsNull(Subsidiary_Node_Select("Whether_Application_and_Financial_Statements").InnerText).Trim = "Not_Applicable" Then
                    P_sub.Data_SubsComp.WhetherAttatched = 0
                ElseIf ClsCommon.IsNull(Subsidiary_Node_Select("Whether_Application_and_Financial_Statements").InnerText).Trim = "No" Then
                    P_sub.Data_SubsComp.WhetherAttatched = 0
                End If
                P_sub.AddAbridged()
                Dim InsertMaster As Boolean = P_sub.Insert(P_wex, P_UserLogId)
                If Not InsertMaster Then
                    P_ImportFailed = True
                End If
            Next
        End If

    End Sub

    ''' <summary>
    ''' Maps the trimmed section text to its code: "2(71)(i)" gives "2AC-I", "(ii)" gives "2AC-II"
    ''' and "(iii)" gives "2AC-III". Any other text returns an empty string.
    ''' </summary>
    Private Function GetSubsections(ByVal Actsection As String) As String
        Dim sections As String = ""

        If Actsection.Trim = "2(71)(i)" Then
            sections = "2AC-I"

        ElseIf Actsection.Trim = "2(71)(ii)" Then
            sections = "2AC-II"
        ElseIf Actsection.Trim = "2(71)(iii)" Then
            sections = "2AC-III"
        End If

        Return sections
    End Function

#End Region

#Region "Insert TagData BalanceSheet"

    ''' <summary>
    ''' Returns the Id of every TagData row whose ElementName equals the trimmed element name and
    ''' whose YYear equals the given year. The result is empty when dsTagdata or its TagData table
    ''' is missing or no row matches.
    ''' </summary>
    Public Function GetTagDataRecordId(ByVal elementname As String, ByVal YYear As Integer, ByVal prvYearIndicator As Integer) As ArrayList
        Dim RecordIds As New ArrayList
        If Not dsTagdata Is Nothing Then
            If Not dsTagdata.Tables("TagData") Is Nothing Then
                ' The filter text is built by concatenation. For example, " Revenue " becomes
                ' ElementName = 'Revenue' AND YYear = followed by the year digits.
                Dim dr() As DataRow = dsTagdata.Tables("TagData").Select("ElementName = '" + ClsCommon.CheckNull(elementname).Trim + "' AND YYear = " + CStr(YYear))
                For Each row As DataRow In dr
                    RecordIds.Add(row("Id"))
                Next
            End If
        End If
        Return RecordIds
    End Function

#End Region
End Class
