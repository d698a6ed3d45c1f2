Imports System.Web
Imports System.IO
Imports HtmlAgilityPack
Imports Brasatia.Web.WebUtil23AC
Imports W23Ac.gloUserProfile
Imports W23Ac.cls_EDRM
Imports W23Ac.bllFillPdf
Imports W23Ac.gloPDFForm
Imports Brasatia.BrasatiaHTTPConnection
Imports W23ACEntity
''' <summary>
''' Fetches a company's master data, its signatories and its directors' appointments from the
''' company registry's web pages by CIN or DIN, and fills entity objects used to prefill forms. Each
''' lookup posts form data through the HTTP helper, loads the reply into an HtmlAgilityPack
''' HtmlDocument, finds a table or input by element id, and walks its child nodes. It counts only
''' non-empty cells to decide which field each cell fills. Where a search posts a captcha,
''' GetCapchaText first shows the image and returns what the user typed. The field tr is replaced by
''' every lookup and by GetCapchaText, and GetComDirPrefil appends to the object the last
''' GetComDetails call left in ts, so GetComDetails must run first.
''' </summary>
Public Class CompanyPrefill
    ''' <summary>
    ''' Shared request object. Every public lookup and GetCapchaText assign a new instance here
    ''' before posting, so a search sent right after GetCapchaText goes out on the same instance
    ''' that downloaded the captcha image.
    ''' </summary>
    Dim tr As ExecuteHttpRequest
    ''' <summary>
    ''' Company record built by GetComDetails and created afresh on each of its calls.
    ''' GetComDirPrefil appends director rows to its obj_ComDirPrefil collection, so that method
    ''' needs GetComDetails to have run first on this instance.
    ''' </summary>
    Dim ts As Cls_ComPrefil
    ''' <summary>
    ''' Posts the CIN to the master data service and walks table_ViewMCAMasterData, pairing a
    ''' heading held in DD1 with a later value cell and storing the value by heading text into a new
    ''' Cls_ComPrefil. The registered address heading carries the address in its own text, so it is
    ''' split here into country, pin code, state, city and two address lines. Any exception is
    ''' logged and the object is returned with the fields read before the failure.
    ''' </summary>
    Public Function GetComDetails(ByVal CIN As String) As Cls_ComPrefil
        glog.StartLog("CompanyPrefill")
        glog.Log("*********** GetComDetails - start *********", "CompanyPrefill")
        glog.Log("CIN - " & CIN, "CompanyPrefill")
        ' A fresh object per call, so fields this response does not supply are never carried over
        ' from an earlier company.
        ts = New Cls_ComPrefil
        ' Most recent heading text, read from the first non-empty cell of a row.
        Dim DD1 As String = String.Empty
        Dim strResponse As String = String.Empty
        ' True means the next non-empty cell is read as the value for DD1; False means it is read
        ' as a new heading.
        Dim Continue_Reading_Td As Boolean
        Dim CellValue As String

        ' Among the lookup methods only this one catches request and parse failures as a whole;
        ' the signatory and director lookups catch only around individual field assignments and
        ' address splits.
        Try
            ' A new request object per call, stored in the shared field.
            tr = New ExecuteHttpRequest()

            glog.Log("*****Getting data for Company details 'Social module'****************", "CompanyPrefill")
            glog.Log("*****Calling the company master data service****************", "CompanyPrefill")

            ' The CIN is concatenated into the form body without trimming or encoding, and the
            ' helper returns the page body as a string.
            strResponse = tr.GetResponse("https://ws.paasscr.mca.gov.in/MCA21/CompanyLLPMasterData", "POST", False, "", "companyID=" & CIN & "")
            glog.Log("*****Result of company details received****************", "CompanyPrefill")
            Dim htmlDoc_Cin As New HtmlDocument
            ' Loading never fails on malformed markup; a missing element simply shows up as
            ' Nothing from GetElementbyId below.
            htmlDoc_Cin.LoadHtml(strResponse)
            Dim htmlNode_Cin As HtmlNode
            glog.Log("*****Retreiving values ****************", "CompanyPrefill")
            htmlNode_Cin = htmlDoc_Cin.GetElementbyId("divCompanyData")
            If Not htmlNode_Cin Is Nothing Then
                glog.Log("Error getting the company data for CIN - " & CIN, "CompanyPrefill")
                Exit Function
            Else
                ' All key and value cells of the master data sit under this table; when it is
                ' missing nothing is parsed and ts keeps only its defaults.
                htmlNode_Cin = htmlDoc_Cin.GetElementbyId("table_ViewMCAMasterData")
                glog.Log("******** Main Node for Company - " & CIN, "CompanyPrefill")

                If Not htmlNode_Cin Is Nothing Then

                    ' Rows whose text is blank, such as the whitespace text nodes HtmlAgilityPack
                    ' keeps between tags, are skipped before any cell is read.
                    For i = 0 To htmlNode_Cin.ChildNodes.Count - 1
                        If htmlNode_Cin.ChildNodes(i).InnerText.Trim <> "" Then

                            ' Reset per row, so the first non-empty cell of every row is read as
                            ' its heading and the cell after it as that heading's value.
                            Continue_Reading_Td = False

                            ' Cells of the current row; only non-empty ones change the flag or the
                            ' heading.
                            For j = 0 To htmlNode_Cin.ChildNodes(i).ChildNodes.Count - 1

                                If htmlNode_Cin.ChildNodes(i).ChildNodes(j).InnerText.Trim <> "" Then
                                    If htmlNode_Cin.ChildNodes(i).ChildNodes(j).InnerText.Trim <> "" Then
                                        ' The flag decides whether this cell is a value for DD1 or
                                        ' a new heading.
                                        If Continue_Reading_Td = True Then
                                            'The previous cell holds the heading, this cell holds its value
                                            CellValue = htmlNode_Cin.ChildNodes(i).ChildNodes(j).InnerText.Trim

                                            ' Matching is exact on the trimmed heading text,
                                            ' including the colon on the address heading; a
                                            ' heading spelled any other way falls through and its
                                            ' value is dropped.
                                            Select Case DD1.Trim()
                                                Case "CIN"
                                                    ts.CIN = CellValue
                                                Case "Company Name"
                                                    ts.Company_Name = ga_CleanHTMLText(CellValue)
                                                Case "ROC code"
                                                    ts.ROCCode = CellValue
                                                Case "Registration Number"
                                                    ts.Registration_Number = CellValue
                                                Case "Category"
                                                    ts.Company_Category = CellValue
                                                Case "SubCategory"
                                                    ts.Company_SubCategory = CellValue
                                                Case "Class of Company"
                                                    ts.Class_of_Company = CellValue
                                                Case "Authorised Capital(Rs)"
                                                    ts.Authorised_Capital = CellValue
                                                Case "Paid up Capital(Rs)"
                                                    ts.Paid_up_Capital = CellValue
                                                Case "Number of Members"
                                                    ts.Number_of_Members = CellValue
                                                Case "Date of Incorporation"
                                                    ' The prefix is stripped only from the two date
                                                    ' cells and the listed flag; the other values are
                                                    ' stored exactly as read.
                                                    If CellValue.Contains("ï»¿") = True Then
                                                        CellValue = CellValue.Replace("ï»¿", "")
                                                    End If
                                                    ts.Date_of_Incorporation = CellValue
                                                Case "Registered Address:"
                                                    ts.Registered_Address = ga_CleanHTMLText(CellValue)
                                                Case "Email Id"
                                                    ts.Email_Id = CellValue
                                                Case "Whether Listed or not"
                                                    If CellValue.Contains("ï»¿") = True Then
                                                        CellValue = CellValue.Replace("ï»¿", "")
                                                    End If
                                                    ts.Whether_Listed_or_not = CellValue
                                                Case "Date of last AGM"
                                                    If CellValue.Contains("ï»¿") = True Then
                                                        CellValue = CellValue.Replace("ï»¿", "")
                                                    End If
                                                    ts.Date_of_last_AGM = CellValue
                                                Case "Date of Balance Sheet"
                                                    ts.Date_of_Balance_Sheet = CellValue
                                                Case "Company Status"
                                                    ts.Company_Status = CellValue
                                            End Select
                                            ' After a value is consumed, the next non-empty cell
                                            ' is read as a heading.
                                            Continue_Reading_Td = False
                                        Else
                                            Continue_Reading_Td = True
                                            ' This cell becomes the heading for the value that
                                            ' follows; the &nbsp; entity text is removed so the
                                            ' labels in the Select Case can match.
                                            DD1 = htmlNode_Cin.ChildNodes(i).ChildNodes(j).InnerText.Trim
                                            If DD1.Contains("&nbsp;") = True Then
                                                DD1 = DD1.Replace("&nbsp;", "")
                                            End If
                                            ' The heading cell's own text carries the whole
                                            ' address after its label, so it is parsed here
                                            ' instead of through the Select Case. Remove(0, 19)
                                            ' drops the 19 characters of "Registered Address:",
                                            ' which assumes the label starts the text.
                                            If DD1.Contains("Registered Address:") = True Then
                                                Dim TempAddress As String = DD1.Remove(0, 19)
                                                ' The trimmed remainder is stored whole first, then
                                                ' taken apart from the right.
                                                TempAddress = TempAddress.Trim()
                                                'Registered address
                                                ts.Registered_Address = ga_CleanHTMLText(TempAddress)
                                                'Country
                                                ts.Country = TempAddress.Substring(TempAddress.LastIndexOf(","), (TempAddress.Length) - TempAddress.LastIndexOf(","))
                                                ts.Country = ts.Country.Trim()
                                                ' The address is peeled from the right: each step
                                                ' takes the text from the last comma to the end,
                                                ' then cuts the string back to just before that
                                                ' comma. The last three comma-separated parts thus
                                                ' become country, pin code and state in that order.
                                                ' With fewer than three commas LastIndexOf gives -1,
                                                ' Substring throws, and the outer Catch ends the
                                                ' whole parse.
                                                TempAddress = TempAddress.Substring(0, TempAddress.LastIndexOf(","))
                                                TempAddress = TempAddress.Trim()
                                                'Pincode
                                                ts.PinCode = TempAddress.Substring(TempAddress.LastIndexOf(","), (TempAddress.Length) - TempAddress.LastIndexOf(","))
                                                ts.PinCode = ts.PinCode.Trim()
                                                ' Cut back again so the next step reaches the part
                                                ' before the pin code.
                                                TempAddress = TempAddress.Substring(0, TempAddress.LastIndexOf(","))
                                                TempAddress = TempAddress.Trim()
                                                'State
                                                ts.State = TempAddress.Substring(TempAddress.LastIndexOf(","), (TempAddress.Length) - TempAddress.LastIndexOf(","))
                                                ts.State = ts.State.Trim()
                                                ' After three cuts the remainder holds only the
                                                ' street parts and the city.
                                                TempAddress = TempAddress.Substring(0, TempAddress.LastIndexOf(","))
                                                TempAddress = TempAddress.Trim()
                                                'City - Do you have the first Comma ?
                                                If TempAddress.Contains(",") = True Then
                                                    ' City is the text after the last remaining comma;
                                                    ' the + 1 leaves that comma out of the value.
                                                    ts.CIty = TempAddress.Substring(TempAddress.LastIndexOf(",") + 1, (TempAddress.Length) - (TempAddress.LastIndexOf(",") + 1))
                                                    ts.CIty = ts.CIty.Trim()
                                                    'Address Line 1 and 2
                                                    TempAddress = TempAddress.Substring(0, TempAddress.LastIndexOf(",")).Trim()
                                                    ' Split on commas; every part counts toward the
                                                    ' thirds below, including an empty one from a
                                                    ' trailing comma.
                                                    Dim Arr As String() = TempAddress.Split(",")
                                                    ' One third of the part count decides how many parts
                                                    ' go to the first address line.
                                                    Dim Len As Double = Arr.Length / 3
                                                    'Now we got the first value . Either an integer(if even) and floating value(if odd)
                                                    Dim Check As String = Len.ToString()

                                                    Dim MaxOne As Integer
                                                    ' MaxOne is the whole-number part of Len, taken by
                                                    ' cutting its string form at the decimal point. For
                                                    ' example 5 parts give 1.666..., so MaxOne is 1,
                                                    ' while 6 parts give exactly 2.
                                                    If Check.ToString.Contains(".") = True Then
                                                        MaxOne = Len.ToString().Substring(0, Len.ToString().LastIndexOf("."))
                                                    Else
                                                        MaxOne = Len.ToString()
                                                    End If
                                                    ' When the count divides by three, AddLine1 takes
                                                    ' the first third: 6 parts give parts 0-1 to
                                                    ' AddLine1 and 2-5 to AddLine2. Otherwise AddLine1
                                                    ' takes MaxOne + 1 parts: 5 parts give 0-1 and 2-4,
                                                    ' 4 parts give 0-1 and 2-3, and 1 part gives part 0
                                                    ' alone.
                                                    If (MaxOne * 3) = Arr.Length Then
                                                        For k = 0 To (MaxOne - 1)
                                                            ' Each part is appended after a CRLF, so a built
                                                            ' line starts with a line break; ts is new per call,
                                                            ' so the line starts from its default.
                                                            ts.AddLine1 = ts.AddLine1 & vbCrLf & Arr(k).Trim()
                                                        Next
                                                        ' AddLine2 takes every part after the first third.
                                                        For m = MaxOne To Arr.Length - 1
                                                            ts.AddLine2 = ts.AddLine2 & vbCrLf & Arr(m).Trim()
                                                        Next
                                                    Else
                                                        'If address is even
                                                        For k = 0 To MaxOne
                                                            ' The first MaxOne + 1 parts go to AddLine1 when the
                                                            ' count does not divide by three.
                                                            ts.AddLine1 = ts.AddLine1 & vbCrLf & Arr(k).Trim()
                                                        Next
                                                        For m = MaxOne + 1 To Arr.Length - 1
                                                            ts.AddLine2 = ts.AddLine2 & vbCrLf & Arr(m).Trim()
                                                        Next
                                                    End If
                                                Else
                                                    ' No comma left, so the whole remainder is the first
                                                    ' address line and City stays unset.
                                                    ts.AddLine1 = TempAddress.Trim()
                                                End If
                                                ' The Length check guards Chars(0) against an empty
                                                ' line before a leading comma is stripped.
                                                If ts.AddLine1.Length > 0 Then
                                                    If ts.AddLine1.Chars(0).ToString().Contains(",") = True Then
                                                        ts.AddLine1 = ts.AddLine1.Remove(0, 1).Trim()
                                                    End If
                                                End If
                                                ' Same leading comma strip for the second line.
                                                If ts.AddLine2.Length > 0 Then
                                                    If ts.AddLine2.Chars(0).ToString().Contains(",") = True Then
                                                        ts.AddLine2 = ts.AddLine2.Remove(0, 1).Trim()
                                                    End If
                                                End If
                                            ElseIf DD1 <> "" Then
                                                Continue_Reading_Td = True
                                            End If
                                        End If
                                    End If
                                End If
                            Next
                        End If
                    Next
                End If
            End If

        Catch ex As Exception
            ' The error text is kept only in the local; the method still returns ts with whatever
            ' fields were read before the exception.
            strResponse = ex.Message
            glog.Log("Error in GetComDetails - " & ex.Message, "CompanyPrefill")
        End Try

        Return ts
    End Function
    ''' <summary>
    ''' Parses a page the caller has already fetched; no request is made here. Each data row of the
    ''' dirDtls table becomes a Cls_ComDirPrefil appended to ts.obj_ComDirPrefil, and the method
    ''' itself returns Nothing, so callers read the rows from that collection.
    ''' </summary>
    Public Function GetComDirPrefil(ByVal strResponse As String) As Cls_ComDirPrefil
        ' Position of the current non-empty cell within a row: 0 DIN/PAN, 1 name, 2 begin date, 3
        ' end date.
        Dim cnt As Integer

        'Importing the Response to a document
        Dim htmlDoc_Dir_Window As New HtmlDocument
        htmlDoc_Dir_Window.LoadHtml(strResponse)
        Dim htmlNode_Dir_Tab As HtmlNode

        ' dirDtls holds the rows to be read; when it is absent nothing is added and Nothing is
        ' returned as usual.
        htmlNode_Dir_Tab = htmlDoc_Dir_Window.GetElementbyId("dirDtls")

        'Once we get the specific tag node ID - 'dirDtls'
        ' Then we need to read its children [Company Details + LLP Details]
        If Not htmlNode_Dir_Tab Is Nothing Then

            ' Blank rows and the header row containing DIN/PAN are skipped before any cell is
            ' read.
            For i = 0 To htmlNode_Dir_Tab.ChildNodes.Count - 1

                'we wish to navigate each and every child of the current node to fetch the company and llp details
                If htmlNode_Dir_Tab.ChildNodes(i).InnerText.Trim <> "" Then

                    'This is a row. Any row can have another row OR it's children is its Col
                    If htmlNode_Dir_Tab.ChildNodes(i).InnerText.Trim.Contains("DIN/PAN") = True Then
                        'This row is the heading. It may contain some values in the col1 at times
                        Continue For

                    Else
                        ' Counter and entity are per row, so a row with fewer than four non-empty
                        ' cells leaves a partly filled object that is never added.
                        cnt = 0
                        Dim cp_NLink As New Cls_ComDirPrefil
                        For j = 0 To htmlNode_Dir_Tab.ChildNodes(i).ChildNodes.Count - 1
                            'So these are the cols of the specific row
                            'These will be the heading or the values of each respective heading
                            Dim col_Value As String = htmlNode_Dir_Tab.ChildNodes(i).ChildNodes(j).InnerText.Trim
                            If col_Value <> "" Then
                                ' For a row whose non-empty cells are a DIN, a name and two dates,
                                ' the counter runs 0, 1, 2, 3 and the object is added on the
                                ' fourth cell.
                                If cnt = 0 Then
                                    cp_NLink.DIN_PAN = col_Value
                                ElseIf cnt = 1 Then
                                    cp_NLink.Name = col_Value
                                ElseIf cnt = 2 Then
                                    ' A begin date that cannot be assigned is ignored and the
                                    ' field keeps its default, unlike the end date below, which
                                    ' falls back to Date.MinValue.
                                    Try
                                        cp_NLink.Begin_date = col_Value
                                    Catch ex As Exception
                                    End Try
                                ElseIf cnt = 3 Then
                                    Try
                                        cp_NLink.End_date = col_Value
                                    Catch ex As Exception
                                        cp_NLink.End_date = Date.MinValue
                                    End Try
                                    cnt = 0
                                    ' Rows go into the collection on the object in ts, which
                                    ' GetComDetails must already have created.
                                    ts.obj_ComDirPrefil.Add(cp_NLink)
                                End If
                                ' Only non-empty cells advance the counter, so whitespace nodes
                                ' between cells do not shift the column positions.
                                cnt = cnt + 1
                            End If
                        Next
                    End If
                End If

            Next

        End If
        Return Nothing
    End Function
    ''' <summary>
    ''' Asks the user for the captcha, posts it with the CIN to the search page, and turns each row
    ''' of tableSearchResultsByCin into a Cls_SignatoriesPrefil. A row's non-empty cells are read in
    ''' order as DIN or PAN, name, address, designation, appointment date, DSC flag and DSC expiry,
    ''' and the signatory is added on the seventh. For an eight-character DIN, a second request
    ''' fetches the director detail page, whose names, birth date, father's names and PAN take
    ''' precedence over splitting the name cell.
    ''' </summary>
    Public Function GetSignatoryByCINPrefil(ByVal CIN As String) As List(Of Cls_SignatoriesPrefil)

        ' Returned empty, never Nothing, when the results table is absent.
        Dim Sign_Det_List As New List(Of Cls_SignatoriesPrefil)
        Dim Sign As Cls_SignatoriesPrefil
        Dim DD1 As String = String.Empty
        Dim Input_ As String
        Dim strResponse As String = String.Empty
        ' tr is created here and then replaced inside GetCapchaText, so the search below goes out
        ' on the instance that downloaded the captcha image.
        tr = New ExecuteHttpRequest
        Input_ = GetCapchaText()
        'call the site based on the captcha text with parameter

        strResponse = tr.GetResponse("https://ws.paasscr.mca.gov.in/MCA21/searchByCin", "POST", False, "", "companyID=" & CIN & "&displayCaptcha=&userEnteredCaptcha=" & Input_ & "&companyName=")
        ' Loaded once; later detail requests overwrite strResponse but not this document, so the
        ' row walk continues on the search page.
        Dim htmlDoc_Din As New HtmlDocument
        htmlDoc_Din.LoadHtml(strResponse)
        Dim htmlNode_esta_din As HtmlNode

        'First Check for the signatories table ID.
        htmlNode_esta_din = htmlDoc_Din.GetElementbyId("tableSearchResultsByCin")

        ' Without the results table nothing is parsed and the empty list is returned.
        If Not htmlNode_esta_din Is Nothing Then
            ' Column position of the current non-empty cell: 0 DIN/PAN, 1 name, 2 address, 3
            ' designation, 4 appointment date, 5 DSC registered, 6 DSC expiry.
            Dim Signatory_Row_Cell_Value_Checker As Integer
            For i = 0 To htmlNode_esta_din.ChildNodes.Count - 1

                If htmlNode_esta_din.ChildNodes(i).InnerText.Trim = "" Then
                    ' Invalid Data
                Else
                    ' A row mentioning DIN/PAN is the header row and yields no signatory.
                    If htmlNode_esta_din.ChildNodes(i).InnerText.Trim.Contains("DIN/PAN") = True Then
                        'Heading row
                    Else
                        Dim bool_Check As Boolean
                        ' 0 - DIN , 1 - Name
                        Signatory_Row_Cell_Value_Checker = 0
                        bool_Check = False
                        ' A new signatory per row, so values from one row never leak into the
                        ' next.
                        Sign = New Cls_SignatoriesPrefil

                        ' Set only when the detail page supplied a birth date input; it then stops
                        ' the name cell from overwriting the names taken from that page.
                        Dim signCheck As Boolean = False
                        For j = 0 To htmlNode_esta_din.ChildNodes(i).ChildNodes.Count - 1
                            Dim prsnctsddn As String
                            prsnctsddn = htmlNode_esta_din.ChildNodes(i).ChildNodes(j).InnerText.Trim
                            prsnctsddn = prsnctsddn.Trim
                            If prsnctsddn <> "" Then
                                If Signatory_Row_Cell_Value_Checker = 0 Then
                                    ' Length decides the kind of identifier: eight characters are
                                    ' taken as a DIN and looked up, and ten as a PAN stored
                                    ' directly. Any other length stores nothing but still counts
                                    ' as column 0.
                                    If prsnctsddn.Length = 8 Then
                                        Sign.DIN_DPIN_PAN = prsnctsddn
                                        'This is the DIN - Hence we can raise a new link to get the desig date etc
                                        strResponse = tr.GetResponse("https://www.mca.gov.in/mcafoportal/viewAllDirectorDetails.do", "POST", False, "", "din=" & prsnctsddn.Trim() & "")
                                        ' The detail request reuses tr and overwrites strResponse;
                                        ' the search page is already loaded into htmlDoc_Din, so
                                        ' the outer loop keeps working on it.
                                        Dim htmlDoc_DirectorDetails = New HtmlDocument
                                        htmlDoc_DirectorDetails.LoadHtml(strResponse)
                                        Dim htmlNode_DirectorDetails As HtmlNode

                                        'DateofBirth
                                        htmlNode_DirectorDetails = htmlDoc_DirectorDetails.GetElementbyId("dirDOBId_1")
                                        ' The other detail fields are read only when the birth
                                        ' date input exists; each value comes from that input's
                                        ' value attribute.
                                        If Not htmlNode_DirectorDetails Is Nothing Then
                                            Sign.Date_of_Birth = htmlNode_DirectorDetails.Attributes("value").Value

                                            'First_name
                                            htmlNode_DirectorDetails = htmlDoc_DirectorDetails.GetElementbyId("dirFNameId_1")
                                            If Not htmlNode_DirectorDetails Is Nothing Then
                                                Sign.First_Name = htmlNode_DirectorDetails.Attributes("value").Value
                                            End If
                                            'middle name
                                            htmlNode_DirectorDetails = htmlDoc_DirectorDetails.GetElementbyId("dirMNameId_1")
                                            If Not htmlNode_DirectorDetails Is Nothing Then
                                                Sign.Middle_Name = htmlNode_DirectorDetails.Attributes("value").Value
                                            End If

                                            'Lastname
                                            htmlNode_DirectorDetails = htmlDoc_DirectorDetails.GetElementbyId("dirLNameId_1")
                                            If Not htmlNode_DirectorDetails Is Nothing Then
                                                Sign.Last_Name = htmlNode_DirectorDetails.Attributes("value").Value
                                            End If

                                            'Father firstname
                                            htmlNode_DirectorDetails = htmlDoc_DirectorDetails.GetElementbyId("father_first_name_1")
                                            If Not htmlNode_DirectorDetails Is Nothing Then
                                                Sign.Fa_First_Name = htmlNode_DirectorDetails.Attributes("value").Value
                                            End If
                                            'Middle related to father
                                            htmlNode_DirectorDetails = htmlDoc_DirectorDetails.GetElementbyId("father_middle_name_1")
                                            If Not htmlNode_DirectorDetails Is Nothing Then
                                                Sign.Fa_Middle_Name = htmlNode_DirectorDetails.Attributes("value").Value
                                            End If

                                            'Lastname related to father
                                            htmlNode_DirectorDetails = htmlDoc_DirectorDetails.GetElementbyId("father_last_name_1")
                                            If Not htmlNode_DirectorDetails Is Nothing Then
                                                Sign.Fa_Last_Name = htmlNode_DirectorDetails.Attributes("value").Value
                                            End If

                                            'Pan_No
                                            htmlNode_DirectorDetails = htmlDoc_DirectorDetails.GetElementbyId("dirPanId_1")
                                            If Not htmlNode_DirectorDetails Is Nothing Then
                                                Sign.Pan_No = htmlNode_DirectorDetails.Attributes("value").Value
                                            End If

                                            ' Marks that the names came from the detail page, so
                                            ' column 1 is skipped.
                                            signCheck = True
                                        End If

                                    ElseIf prsnctsddn.Length = 10 Then
                                        'This is a PAN and is inactive state
                                        Sign.Pan_No = prsnctsddn
                                    End If
                                ElseIf Signatory_Row_Cell_Value_Checker = 1 Then
                                    ' Fallback when the detail page gave no data: the name cell is
                                    ' split on single spaces.
                                    If signCheck = False Then
                                        'For Cases where we do not have the data from din profile say for DSC expired etc
                                        Dim DDlese As String = prsnctsddn
                                        Dim tmpNamearray As String()
                                        DDlese = DDlese.Trim()
                                        tmpNamearray = DDlese.Split(" ")

                                        ' Two parts give first and last name with an empty middle
                                        ' name; a one-part name sets no name field.
                                        If tmpNamearray.Length = 2 Then
                                            Sign.First_Name = tmpNamearray(0)
                                            Sign.Middle_Name = ""
                                            Sign.Last_Name = tmpNamearray(1)
                                        ElseIf tmpNamearray.Length = 3 Then
                                            'First_name
                                            Sign.First_Name = tmpNamearray(0)
                                            'middle name
                                            Sign.Middle_Name = tmpNamearray(1)

                                            'Last name
                                            Sign.Last_Name = tmpNamearray(2)
                                        ElseIf tmpNamearray.Length > 3 Then
                                            ' For more than three parts, the first is the first
                                            ' name, the last is the last name, and everything
                                            ' between is joined into the middle name with commas;
                                            ' empty parts from repeated spaces are skipped. For
                                            ' example "A B C D" gives first A, middle "B,C" and
                                            ' last D.
                                            For xyz = 0 To tmpNamearray.Length - 1
                                                If tmpNamearray(xyz) <> "" Then
                                                    If xyz = 0 Then
                                                        Sign.First_Name = tmpNamearray(xyz)
                                                    ElseIf xyz = 1 Then
                                                        Sign.Middle_Name = tmpNamearray(xyz)
                                                    ElseIf xyz = 2 Or xyz < tmpNamearray.Length - 1 Then
                                                        Sign.Middle_Name = Sign.Middle_Name & "," & tmpNamearray(xyz)
                                                    ElseIf xyz = tmpNamearray.Length - 1 Then
                                                        Sign.Last_Name = tmpNamearray(xyz)
                                                    End If
                                                End If
                                            Next
                                        End If

                                    End If
                                ElseIf Signatory_Row_Cell_Value_Checker = 2 Then
                                    Try
                                        ' The full address is stored before parsing, so it
                                        ' survives when the split below throws and the Catch
                                        ' leaves the remaining fields unset.
                                        Sign.Present_Residential_Address = ga_CleanHTMLText(prsnctsddn.Trim())
                                        'Address parsing

                                        'Country
                                        Sign.Country = prsnctsddn.Substring(prsnctsddn.LastIndexOf(","), (prsnctsddn.Length) - prsnctsddn.LastIndexOf(","))
                                        ' Peeled from the right as in GetComDetails, but here the
                                        ' part before the country is taken as the state and the
                                        ' one before that as the pin code.
                                        Sign.Country = Sign.Country.Trim()
                                        prsnctsddn = prsnctsddn.Substring(0, prsnctsddn.LastIndexOf(","))
                                        prsnctsddn = prsnctsddn.Trim()

                                        'State
                                        Sign.State = prsnctsddn.Substring(prsnctsddn.LastIndexOf(","), (prsnctsddn.Length) - prsnctsddn.LastIndexOf(","))
                                        Sign.State = Sign.State.Trim()
                                        prsnctsddn = prsnctsddn.Substring(0, prsnctsddn.LastIndexOf(","))
                                        prsnctsddn = prsnctsddn.Trim()

                                        'Pincode
                                        Sign.PinCode = prsnctsddn.Substring(prsnctsddn.LastIndexOf(","), (prsnctsddn.Length) - prsnctsddn.LastIndexOf(","))
                                        Sign.PinCode = Sign.PinCode.Trim()
                                        prsnctsddn = prsnctsddn.Substring(0, prsnctsddn.LastIndexOf(","))
                                        prsnctsddn = prsnctsddn.Trim()

                                        'City
                                        If prsnctsddn.Contains(",") = True Then
                                            ' City is the text after the last remaining comma,
                                            ' without the comma.
                                            Sign.CIty = prsnctsddn.Substring(prsnctsddn.LastIndexOf(",") + 1, (prsnctsddn.Length) - (prsnctsddn.LastIndexOf(",") + 1))
                                            Sign.CIty = Sign.CIty.Trim()
                                            'Address Line 1 and 2
                                            prsnctsddn = prsnctsddn.Substring(0, prsnctsddn.LastIndexOf(",")).Trim()
                                            ' The street parts are shared between the two address
                                            ' lines by thirds.
                                            Dim Arr As String() = prsnctsddn.Split(",")

                                            ' The same thirds split as in GetComDetails: MaxOne is
                                            ' the whole part of count / 3, and AddLine1 takes
                                            ' MaxOne parts when the count divides by three and
                                            ' MaxOne + 1 parts otherwise. For 4 parts MaxOne is 1
                                            ' and AddLine1 gets parts 0-1.
                                            Dim Len As Double = Arr.Length / 3
                                            'Now we got the first value . Either an integer(if even) and floating value(if odd)
                                            Dim Check As String = Len.ToString()

                                            Dim MaxOne As Integer

                                            If Check.ToString.Contains(".") = True Then
                                                MaxOne = Len.ToString().Substring(0, Len.ToString().LastIndexOf("."))
                                            Else
                                                MaxOne = Len.ToString()
                                            End If
                                            If (MaxOne * 3) = Arr.Length Then
                                                For k = 0 To (MaxOne - 1)
                                                    Sign.AddLine1 = Sign.AddLine1 & vbCrLf & Arr(k).Trim()
                                                Next
                                                For m = MaxOne To Arr.Length - 1
                                                    Sign.AddLine2 = Sign.AddLine2 & vbCrLf & Arr(m).Trim()
                                                Next
                                            Else
                                                'If address is even
                                                For k = 0 To MaxOne
                                                    Sign.AddLine1 = Sign.AddLine1 & vbCrLf & Arr(k).Trim()
                                                Next
                                                For m = MaxOne + 1 To Arr.Length - 1
                                                    Sign.AddLine2 = Sign.AddLine2 & vbCrLf & Arr(m).Trim()
                                                Next
                                            End If

                                        Else
                                            ' No comma left, so the remainder is the first line
                                            ' and City stays unset.
                                            Sign.AddLine1 = prsnctsddn.Trim
                                        End If
                                        ' Chars(0) throws on an empty or unset line; the Catch
                                        ' below absorbs that after the fields before it are
                                        ' already set.
                                        If Sign.AddLine1.Chars(0).ToString().Contains(",") = True Then
                                            Sign.AddLine1 = Sign.AddLine1.Remove(0, 1).Trim()
                                        End If

                                        If Sign.AddLine2.Chars(0).ToString().Contains(",") = True Then
                                            Sign.AddLine2 = Sign.AddLine2.Remove(0, 1).Trim()
                                        End If
                                    Catch ex As Exception
                                    End Try
                                ElseIf Signatory_Row_Cell_Value_Checker = 3 Then
                                    Try
                                        ' These assignments sit in Try blocks, so a value that
                                        ' cannot be assigned leaves the field at its default
                                        ' instead of ending the row.
                                        Sign.Designation = prsnctsddn
                                    Catch ex As Exception

                                    End Try
                                ElseIf Signatory_Row_Cell_Value_Checker = 4 Then
                                    Try
                                        Sign.Date_of_Appointment = prsnctsddn
                                    Catch ex As Exception

                                    End Try
                                ElseIf Signatory_Row_Cell_Value_Checker = 5 Then
                                    Try
                                        Sign.Whether_DSC_Registered = prsnctsddn
                                    Catch ex As Exception

                                    End Try
                                ElseIf Signatory_Row_Cell_Value_Checker = 6 Then
                                    Try
                                        ' An expiry that cannot be assigned falls back to
                                        ' Date.MinValue, and the signatory is still added below.
                                        Sign.Expiry_Date_of_DSC = prsnctsddn
                                    Catch ex As Exception
                                        Sign.Expiry_Date_of_DSC = Date.MinValue
                                    End Try
                                    Signatory_Row_Cell_Value_Checker = 0
                                    ' The seventh non-empty cell completes a signatory, which is
                                    ' added to the list; a row with fewer non-empty cells adds
                                    ' nothing.
                                    Sign_Det_List.Add(Sign)
                                End If

                                ' Only non-empty cells advance the position, so blank text nodes
                                ' between cells do not shift columns.
                                Signatory_Row_Cell_Value_Checker = Signatory_Row_Cell_Value_Checker + 1
                            End If
                        Next

                    End If

                End If

            Next

        End If
        Return Sign_Det_List
    End Function

    ''' <summary>
    ''' Builds one signatory from a DIN. Personal fields come from the director detail page, and
    ''' address, designation, appointment and DSC fields come from that director's row in a
    ''' company's signatory search. The company is the given CompanyCIN or, when that is blank, the
    ''' CIN found at a fixed position in the director's company table. The search posts a captcha
    ''' typed by the user, and an empty Cls_SignatoriesPrefil comes back when the detail page lacks
    ''' resultVwTbl.
    ''' </summary>
    Public Function GetSignatoryByDINPrefil(ByVal DIN As String, Optional ByVal CompanyCIN As String = "") As Cls_SignatoriesPrefil

        ' Returned as is when the gate below fails; otherwise replaced by Sign1.
        Dim Sign As New Cls_SignatoriesPrefil
        Dim DD1 As String = String.Empty
        Dim strResponse As String = String.Empty
        tr = New ExecuteHttpRequest

        ' The DIN is trimmed before posting; the reply is then searched only by element id.
        strResponse = tr.GetResponse("https://www.mca.gov.in/mcafoportal/viewAllDirectorDetails.do", "POST", False, "", "din=" & DIN.Trim() & "&updateDIN=")
        Dim htmlDoc_Din As New HtmlDocument
        htmlDoc_Din.LoadHtml(strResponse)
        Dim htmlNode_Din As HtmlNode

        ' resultVwTbl acts as the gate: without it no field is read and the fresh Sign is
        ' returned.
        htmlNode_Din = htmlDoc_Din.GetElementbyId("resultVwTbl")
        If Not htmlNode_Din Is Nothing Then
            Dim Input_ As String
            Dim Sign1 As New Cls_SignatoriesPrefil

            If Not htmlNode_Din Is Nothing Then
                ' The DIN stored comes from the page's value attribute, not from the argument.
                Sign1.DIN_DPIN_PAN = htmlNode_Din.Attributes("value").Value
            End If

            htmlNode_Din = htmlDoc_Din.GetElementbyId("dirDOBId_1")
            If Not htmlNode_Din Is Nothing Then
                Sign1.Date_of_Birth = htmlNode_Din.Attributes("value").Value
            End If

            'First_name
            htmlNode_Din = htmlDoc_Din.GetElementbyId("dirFNameId_1")
            If Not htmlNode_Din Is Nothing Then
                ' Here the whole name comes from the first-name input and is split on spaces; the
                ' middle and last name inputs are not read in this method. One part sets the first
                ' name, two give first and last, and three give first, middle and last. Four join
                ' the first two with a comma, so "A B C D" gives first "A,B", middle C and last D;
                ' five or more set no name.
                Dim new_Strings As String = ga_ConvertText(htmlNode_Din.Attributes("value").Value)
                Dim PName As String() = new_Strings.Split(" "c)
                If PName.Length = 1 Then
                    Sign1.First_Name = PName(0)
                ElseIf PName.Length = 2 Then
                    Sign1.First_Name = PName(0)
                    Sign1.Last_Name = PName(1)
                ElseIf PName.Length = 3 Then
                    Sign1.First_Name = PName(0)
                    Sign1.Middle_Name = PName(1)
                    Sign1.Last_Name = PName(2)
                ElseIf PName.Length = 4 Then
                    Sign1.First_Name = PName(0) + "," + PName(1)
                    Sign1.Middle_Name = PName(2)
                    Sign1.Last_Name = PName(3)
                End If
            End If

            'Father firstname
            htmlNode_Din = htmlDoc_Din.GetElementbyId("father_first_name_1")
            If Not htmlNode_Din Is Nothing Then
                Sign1.Fa_First_Name = htmlNode_Din.Attributes("value").Value
            End If
            'Middle related to father
            htmlNode_Din = htmlDoc_Din.GetElementbyId("father_middle_name_1")
            If Not htmlNode_Din Is Nothing Then
                Sign1.Fa_Middle_Name = htmlNode_Din.Attributes("value").Value
            End If

            'Lastname related to father
            htmlNode_Din = htmlDoc_Din.GetElementbyId("father_last_name_1")
            If Not htmlNode_Din Is Nothing Then
                Sign1.Fa_Last_Name = htmlNode_Din.Attributes("value").Value
            End If

            'Pan_No
            htmlNode_Din = htmlDoc_Din.GetElementbyId("dirPanId_1")

            If Not htmlNode_Din Is Nothing Then
                Sign1.Pan_No = htmlNode_Din.Attributes("value").Value
            End If
            'For Address : Pin / State/City/ Address / No information for Appointment ,DSC, expiry
            'Find the company of the director and read the signatory details from it
            Dim InputCompanyCIN As String
            InputCompanyCIN = ""
            ' A supplied CIN skips the extra company lookup request.
            If CompanyCIN.Trim.Length > 0 Then
                InputCompanyCIN = CompanyCIN.Trim
            Else
                strResponse = tr.GetResponse("https://www.mca.gov.in/mcafoportal/viewLLPDirectorDetails.do", "POST", False, "", "directorDetailCdRadio=&llpFLLPIn=LLPIN&companyID=&name=&llpin=&din=" & DIN.Trim() & "")
                htmlDoc_Din = New HtmlDocument
                htmlDoc_Din.LoadHtml(strResponse)
                ' The company CIN is read from a fixed node position in appCmpTblId, child 3 and
                ' then its child 2. HtmlAgilityPack counts whitespace text nodes as children, so
                ' these positions depend on the page's exact markup.
                htmlNode_Din = htmlDoc_Din.GetElementbyId("appCmpTblId")
                If Not htmlNode_Din Is Nothing Then
                    If htmlNode_Din.ChildNodes.Count > 0 Then
                        If htmlNode_Din.ChildNodes(1).ChildNodes.Count > 0 Then
                            InputCompanyCIN = htmlNode_Din.ChildNodes(3).ChildNodes(2).InnerText.Trim()
                        End If
                    End If
                End If
            End If


            ' Without a company CIN only the detail page fields are returned.
            If InputCompanyCIN <> "" Then
                ' The captcha is requested only now, just before the search that needs it;
                ' GetCapchaText replaces tr, and the search goes out on that new instance.
                Input_ = GetCapchaText()

                'call the site based on the captcha text with parameter
                strResponse = tr.GetResponse("https://ws.paasscr.mca.gov.in/MCA21/searchByCin", "POST", False, "", "companyID=" & InputCompanyCIN & "&displayCaptcha=&userEnteredCaptcha=" & Input_ & "&companyName=")
                htmlDoc_Din = New HtmlDocument
                htmlDoc_Din.LoadHtml(strResponse)
                ' Missing when the search returns no results table, in which case only the detail
                ' page fields remain.
                htmlNode_Din = htmlDoc_Din.GetElementbyId("tableSearchResultsByCin")
                If Not htmlNode_Din Is Nothing Then

                    ' Blank rows and the DIN/PAN header row are passed over.
                    For ss = 0 To htmlNode_Din.ChildNodes.Count - 1
                        If htmlNode_Din.ChildNodes(ss).InnerText.Trim <> "" Then
                            If htmlNode_Din.ChildNodes(ss).InnerText.Trim.Contains("DIN/PAN") = True Then

                            Else
                                Dim tap As Integer

                                tap = 0

                                ' Rows are matched by the text of their first child against the
                                ' trimmed DIN; the first matching row supplies the remaining
                                ' fields.
                                Dim dfk As String = htmlNode_Din.ChildNodes(ss).ChildNodes(0).InnerText.Trim

                                If dfk.Trim = DIN.Trim Then

                                    Dim NameOfDirectors As String

                                    With Sign1
                                        ' Cells are read by fixed child position: 3 address, 5
                                        ' designation, 7 appointment date, 9 DSC registered, 11
                                        ' DSC expiry.
                                        NameOfDirectors = htmlNode_Din.ChildNodes(ss).ChildNodes(3).InnerText.Trim.Trim()
                                        .Present_Residential_Address = NameOfDirectors
                                        'Address parsing

                                        Try
                                            'Registered address
                                            .Present_Residential_Address = NameOfDirectors.Trim()
                                            ' Country is the text from the last comma to the end,
                                            ' then the string is cut back before that comma; state
                                            ' and pin code follow in that order.
                                            .Country = NameOfDirectors.Substring(NameOfDirectors.LastIndexOf(","), (NameOfDirectors.Length) - NameOfDirectors.LastIndexOf(","))
                                            .Country = .Country.Trim()
                                            NameOfDirectors = NameOfDirectors.Substring(0, NameOfDirectors.LastIndexOf(","))
                                            NameOfDirectors = NameOfDirectors.Trim()

                                            'State
                                            .State = NameOfDirectors.Substring(NameOfDirectors.LastIndexOf(","), (NameOfDirectors.Length) - NameOfDirectors.LastIndexOf(","))
                                            .State = .State.Trim()
                                            NameOfDirectors = NameOfDirectors.Substring(0, NameOfDirectors.LastIndexOf(","))
                                            NameOfDirectors = NameOfDirectors.Trim()

                                            'Pincode
                                            .PinCode = NameOfDirectors.Substring(NameOfDirectors.LastIndexOf(","), (NameOfDirectors.Length) - NameOfDirectors.LastIndexOf(","))
                                            .PinCode = .PinCode.Trim()
                                            NameOfDirectors = NameOfDirectors.Substring(0, NameOfDirectors.LastIndexOf(","))
                                            NameOfDirectors = NameOfDirectors.Trim()

                                            'City - Do you have the first Comma ?
                                            If NameOfDirectors.Contains(",") = True Then
                                                ' City is the text after the last remaining comma.
                                                .CIty = NameOfDirectors.Substring(NameOfDirectors.LastIndexOf(",") + 1, (NameOfDirectors.Length) - (NameOfDirectors.LastIndexOf(",") + 1))
                                                .CIty = .CIty.Trim()
                                                'Address Line 1 and 2
                                                NameOfDirectors = NameOfDirectors.Substring(0, NameOfDirectors.LastIndexOf(",")).Trim()
                                                Dim Arr As String() = NameOfDirectors.Split(",")

                                                ' One third of the street part count sets the size
                                                ' of the first address line.
                                                Dim Len As Double = Arr.Length / 3
                                                'Now we got the first value . Either an integer(if even) and floating value(if odd)
                                                Dim Check As String = Len.ToString()

                                                Dim MaxOne As Integer

                                                If Check.ToString.Contains(".") = True Then
                                                    ' Unlike the other two address splits, a fractional
                                                    ' third is rounded up here, so AddLine1 takes
                                                    ' exactly MaxOne parts. 5 parts give 1.666..., so
                                                    ' MaxOne is 2 and the lines get parts 0-1 and 2-4; 4
                                                    ' parts give 2 and 2; 1 part gives part 0 and an
                                                    ' empty AddLine2.
                                                    MaxOne = (Len.ToString().Substring(0, Len.ToString().LastIndexOf("."))) + 1
                                                Else
                                                    MaxOne = Len.ToString()
                                                End If
                                                'MaxOne values go to the first address line, the rest to the second

                                                .AddLine1 = ""
                                                ' Both lines are cleared first, so the parts append
                                                ' to empty strings rather than to any earlier value.
                                                .AddLine2 = ""

                                                For i = 0 To (MaxOne - 1)
                                                    .AddLine1 = .AddLine1 & vbCrLf & Arr(i).Trim()
                                                Next
                                                For j = MaxOne To Arr.Length - 1
                                                    .AddLine2 = .AddLine2 & vbCrLf & Arr(j).Trim()
                                                Next

                                            Else
                                                ' No comma left, so the remainder is the first line
                                                ' and City stays unset.
                                                .AddLine1 = NameOfDirectors.Trim
                                            End If
                                            ' With one part AddLine2 stays empty and Chars(0)
                                            ' throws; the Catch swallows that after both lines are
                                            ' already set.
                                            If .AddLine1.Chars(0).ToString().Contains(",") = True Then
                                                .AddLine1 = .AddLine1.Remove(0, 1).Trim()
                                            End If

                                            If .AddLine2.Chars(0).ToString().Contains(",") = True Then
                                                .AddLine2 = .AddLine2.Remove(0, 1).Trim()
                                            End If
                                        Catch ex As Exception

                                        End Try

                                        ' Read outside the address Try, so these are filled even
                                        ' when the address split fails.
                                        .Designation = htmlNode_Din.ChildNodes(ss).ChildNodes(5).InnerText.Trim.Trim()
                                        ' A hyphen means no date and leaves the field unset; the
                                        ' DSC expiry cell below is treated the same way.
                                        If htmlNode_Din.ChildNodes(ss).ChildNodes(7).InnerText.Trim.Trim() <> "-" Then
                                            .Date_of_Appointment = htmlNode_Din.ChildNodes(ss).ChildNodes(7).InnerText.Trim.Trim()
                                        End If
                                        .Whether_DSC_Registered = htmlNode_Din.ChildNodes(ss).ChildNodes(9).InnerText.Trim.Trim()
                                        If htmlNode_Din.ChildNodes(ss).ChildNodes(11).InnerText.Trim.Trim() <> "-" Then
                                            .Expiry_Date_of_DSC = htmlNode_Din.ChildNodes(ss).ChildNodes(11).InnerText.Trim.Trim()
                                        End If
                                        ' Pushing the loop counter past the end stops the For loop
                                        ' after this match, so later rows with the same DIN are
                                        ' ignored.
                                        ss = (htmlNode_Din.ChildNodes.Count) + 3
                                    End With
                                End If
                            End If
                        End If
                    Next
                End If
            End If
            ' Sign1 replaces the empty default only when resultVwTbl was found.
            Sign = Sign1
        End If
        Return Sign

    End Function
    ''' <summary>
    ''' Follows GetSignatoryByDINPrefil with three differences. The first, middle and last names are
    ''' each read from their own inputs, and the company is always looked up from the DIN's company
    ''' table. The company search is also posted with the CIN alone, without captcha fields.
    ''' </summary>
    Public Function GetDirectorByDINPrefil(ByVal DIN As String) As Cls_SignatoriesPrefil

        Dim Sign As New Cls_SignatoriesPrefil
        Dim DD1 As String = String.Empty
        Dim strResponse As String = String.Empty
        tr = New ExecuteHttpRequest

        strResponse = tr.GetResponse("https://www.mca.gov.in/mcafoportal/viewAllDirectorDetails.do", "POST", False, "", "din=" & DIN.Trim() & "")
        Dim htmlDoc_Din As New HtmlDocument
        htmlDoc_Din.LoadHtml(strResponse)
        Dim htmlNode_Din As HtmlNode

        ' resultVwTbl gates all parsing; without it the fresh Sign is returned.
        htmlNode_Din = htmlDoc_Din.GetElementbyId("resultVwTbl")
        If Not htmlNode_Din Is Nothing Then
            Dim Sign1 As New Cls_SignatoriesPrefil

            If Not htmlNode_Din Is Nothing Then
                Sign1.DIN_DPIN_PAN = htmlNode_Din.Attributes("value").Value
            End If

            htmlNode_Din = htmlDoc_Din.GetElementbyId("dirDOBId_1")
            If Not htmlNode_Din Is Nothing Then
                Sign1.Date_of_Birth = htmlNode_Din.Attributes("value").Value
            End If

            'First_name
            htmlNode_Din = htmlDoc_Din.GetElementbyId("dirFNameId_1")
            If Not htmlNode_Din Is Nothing Then
                ' Names are stored as the page gives them, without splitting.
                Sign1.First_Name = htmlNode_Din.Attributes("value").Value
            End If

            'middle name
            htmlNode_Din = htmlDoc_Din.GetElementbyId("dirMNameId_1")
            If Not htmlNode_Din Is Nothing Then
                Sign1.Middle_Name = htmlNode_Din.Attributes("value").Value
            End If

            'Lastname
            htmlNode_Din = htmlDoc_Din.GetElementbyId("dirLNameId_1")
            If Not htmlNode_Din Is Nothing Then
                Sign1.Last_Name = htmlNode_Din.Attributes("value").Value
            End If

            'Father firstname
            htmlNode_Din = htmlDoc_Din.GetElementbyId("father_first_name_1")
            If Not htmlNode_Din Is Nothing Then
                Sign1.Fa_First_Name = htmlNode_Din.Attributes("value").Value
            End If
            'Middle related to father
            htmlNode_Din = htmlDoc_Din.GetElementbyId("father_middle_name_1")
            If Not htmlNode_Din Is Nothing Then
                Sign1.Fa_Middle_Name = htmlNode_Din.Attributes("value").Value
            End If

            'Lastname related to father
            htmlNode_Din = htmlDoc_Din.GetElementbyId("father_last_name_1")
            If Not htmlNode_Din Is Nothing Then
                Sign1.Fa_Last_Name = htmlNode_Din.Attributes("value").Value
            End If

            'Pan_No
            htmlNode_Din = htmlDoc_Din.GetElementbyId("dirPanId_1")

            If Not htmlNode_Din Is Nothing Then
                Sign1.Pan_No = htmlNode_Din.Attributes("value").Value
            End If
            'For Address : Pin / State/City/ Address / No information for Appointment ,DSC, expiry
            'Find the company of the director and read the director details from it
            Dim InputCompanyCIN As String
            InputCompanyCIN = ""

            ' The company CIN comes from the same fixed node position in appCmpTblId as in
            ' GetSignatoryByDINPrefil.
            strResponse = tr.GetResponse("https://www.mca.gov.in/mcafoportal/viewLLPDirectorDetails.do", "POST", False, "", "directorDetailCdRadio=&llpFLLPIn=LLPIN&companyID=&name=&llpin=&din=" & DIN.Trim() & "")
            htmlDoc_Din = New HtmlDocument
            htmlDoc_Din.LoadHtml(strResponse)
            htmlNode_Din = htmlDoc_Din.GetElementbyId("appCmpTblId")
            If Not htmlNode_Din Is Nothing Then
                If htmlNode_Din.ChildNodes.Count > 0 Then
                    If htmlNode_Din.ChildNodes(1).ChildNodes.Count > 0 Then
                        InputCompanyCIN = htmlNode_Din.ChildNodes(3).ChildNodes(2).InnerText.Trim()
                    End If
                End If
            End If


            ' Without a company CIN only the detail page fields are returned.
            If InputCompanyCIN <> "" Then

                ' Posted with the CIN alone; when the reply lacks tableSearchResultsByCin, only
                ' the detail page fields come back.
                strResponse = tr.GetResponse("https://ws.paasscr.mca.gov.in/MCA21/searchByCin", "POST", False, "", "companyID=" & InputCompanyCIN.Trim() & "")
                htmlDoc_Din = New HtmlDocument
                htmlDoc_Din.LoadHtml(strResponse)
                htmlNode_Din = htmlDoc_Din.GetElementbyId("tableSearchResultsByCin")
                If Not htmlNode_Din Is Nothing Then

                    For ss = 0 To htmlNode_Din.ChildNodes.Count - 1
                        If htmlNode_Din.ChildNodes(ss).InnerText.Trim <> "" Then
                            If htmlNode_Din.ChildNodes(ss).InnerText.Trim.Contains("DIN/PAN") = True Then

                            Else
                                Dim tap As Integer

                                tap = 0

                                Dim dfk As String = htmlNode_Din.ChildNodes(ss).ChildNodes(0).InnerText.Trim

                                ' The first row whose first child matches the trimmed DIN supplies
                                ' address, designation, appointment and DSC fields.
                                If dfk.Trim = DIN.Trim Then

                                    Dim NameOfDirectors As String

                                    With Sign1
                                        NameOfDirectors = htmlNode_Din.ChildNodes(ss).ChildNodes(3).InnerText.Trim.Trim()
                                        .Present_Residential_Address = NameOfDirectors
                                        'Address parsing

                                        Try
                                            'Registered address
                                            .Present_Residential_Address = NameOfDirectors.Trim()
                                            ' Country, then state, then pin code are peeled from
                                            ' the right of the address, each time cutting the
                                            ' string back before the last comma.
                                            .Country = NameOfDirectors.Substring(NameOfDirectors.LastIndexOf(","), (NameOfDirectors.Length) - NameOfDirectors.LastIndexOf(","))
                                            .Country = .Country.Trim()
                                            NameOfDirectors = NameOfDirectors.Substring(0, NameOfDirectors.LastIndexOf(","))
                                            NameOfDirectors = NameOfDirectors.Trim()

                                            'State
                                            .State = NameOfDirectors.Substring(NameOfDirectors.LastIndexOf(","), (NameOfDirectors.Length) - NameOfDirectors.LastIndexOf(","))
                                            .State = .State.Trim()
                                            NameOfDirectors = NameOfDirectors.Substring(0, NameOfDirectors.LastIndexOf(","))
                                            NameOfDirectors = NameOfDirectors.Trim()

                                            'Pincode
                                            .PinCode = NameOfDirectors.Substring(NameOfDirectors.LastIndexOf(","), (NameOfDirectors.Length) - NameOfDirectors.LastIndexOf(","))
                                            .PinCode = .PinCode.Trim()
                                            NameOfDirectors = NameOfDirectors.Substring(0, NameOfDirectors.LastIndexOf(","))
                                            NameOfDirectors = NameOfDirectors.Trim()

                                            'City - Do you have the first Comma ?
                                            If NameOfDirectors.Contains(",") = True Then
                                                .CIty = NameOfDirectors.Substring(NameOfDirectors.LastIndexOf(",") + 1, (NameOfDirectors.Length) - (NameOfDirectors.LastIndexOf(",") + 1))
                                                .CIty = .CIty.Trim()
                                                'Address Line 1 and 2
                                                NameOfDirectors = NameOfDirectors.Substring(0, NameOfDirectors.LastIndexOf(",")).Trim()
                                                Dim Arr As String() = NameOfDirectors.Split(",")

                                                Dim Len As Double = Arr.Length / 3
                                                'Now we got the first value . Either an integer(if even) and floating value(if odd)
                                                Dim Check As String = Len.ToString()

                                                Dim MaxOne As Integer

                                                If Check.ToString.Contains(".") = True Then
                                                    ' A fractional third is rounded up, so for 5 street
                                                    ' parts AddLine1 gets parts 0-1 and AddLine2 gets
                                                    ' 2-4.
                                                    MaxOne = (Len.ToString().Substring(0, Len.ToString().LastIndexOf("."))) + 1
                                                Else
                                                    MaxOne = Len.ToString()
                                                End If
                                                'MaxOne values go to the first address line, the rest to the second

                                                .AddLine1 = ""
                                                .AddLine2 = ""

                                                For i = 0 To (MaxOne - 1)
                                                    .AddLine1 = .AddLine1 & vbCrLf & Arr(i).Trim()
                                                Next
                                                For j = MaxOne To Arr.Length - 1
                                                    .AddLine2 = .AddLine2 & vbCrLf & Arr(j).Trim()
                                                Next

                                            Else
                                                .AddLine1 = NameOfDirectors.Trim
                                            End If
                                            ' With a single street part AddLine2 is empty,
                                            ' Chars(0) throws and the Catch keeps the lines
                                            ' already built.
                                            If .AddLine1.Chars(0).ToString().Contains(",") = True Then
                                                .AddLine1 = .AddLine1.Remove(0, 1).Trim()
                                            End If

                                            If .AddLine2.Chars(0).ToString().Contains(",") = True Then
                                                .AddLine2 = .AddLine2.Remove(0, 1).Trim()
                                            End If
                                        Catch ex As Exception

                                        End Try

                                        .Designation = htmlNode_Din.ChildNodes(ss).ChildNodes(5).InnerText.Trim.Trim()
                                        ' A hyphen leaves the appointment date unset; the DSC
                                        ' expiry cell is treated the same way.
                                        If htmlNode_Din.ChildNodes(ss).ChildNodes(7).InnerText.Trim.Trim() <> "-" Then
                                            .Date_of_Appointment = htmlNode_Din.ChildNodes(ss).ChildNodes(7).InnerText.Trim.Trim()
                                        End If
                                        .Whether_DSC_Registered = htmlNode_Din.ChildNodes(ss).ChildNodes(9).InnerText.Trim.Trim()
                                        If htmlNode_Din.ChildNodes(ss).ChildNodes(11).InnerText.Trim.Trim() <> "-" Then
                                            .Expiry_Date_of_DSC = htmlNode_Din.ChildNodes(ss).ChildNodes(11).InnerText.Trim.Trim()
                                        End If
                                        ' Ends the row loop after the first match.
                                        ss = (htmlNode_Din.ChildNodes.Count) + 3
                                    End With
                                End If
                            End If
                        End If
                    Next
                End If

            End If
            Sign = Sign1
        End If
        Return Sign
    End Function
    ''' <summary>
    ''' Downloads the captcha image, shows it in a modal frm_Captcha_New dialog and returns the
    ''' trimmed text the user typed, whatever way the dialog was closed. An empty string comes back
    ''' when no stream is returned. On any exception its message is returned in place of typed text,
    ''' and callers post that as the captcha.
    ''' </summary>
    Public Function GetCapchaText() As String
        Dim CaptchaText As String = String.Empty
        Dim ImageStream As Stream = Nothing
        Try
            ' tr is replaced here, and the callers send their search through this same instance
            ' right after.
            tr = New ExecuteHttpRequest()
            ImageStream = tr.GetResponseStream("https://www.mca.gov.in/mcafoportal/captchaAction.do", "GET", False, "", "")

            If ImageStream IsNot Nothing Then
                ' Decoded from the response stream; content that is not an image throws and ends
                ' in the Catch.
                Dim imageFromWebResource As Image = Image.FromStream(ImageStream)
                Dim objCaptcha As New frm_Captcha_New
                ' The image is handed to the form before it is shown.
                objCaptcha.SendOption(imageFromWebResource)
                Dim Result As DialogResult = objCaptcha.ShowDialog()
                ' Read after ShowDialog returns, once the form has closed.
                CaptchaText = objCaptcha.CaptchaText.Trim
            End If
        Catch ex As Exception
            CaptchaText = ex.Message
        Finally
            ' The captcha response is released, so the search sent next gets a connection to the host.
            If ImageStream IsNot Nothing Then ImageStream.Close()
        End Try

        Return CaptchaText
    End Function
    ''' <summary>
    ''' Lists the companies and LLPs linked to a DIN from one director page request. The company
    ''' table appCmpTblId and the LLP table appLLPTblId are both parsed by kf_Get_Comp_Data, and LLP
    ''' entries are appended after the companies. A missing table yields no entries for it, so the
    ''' result can be empty but is never Nothing.
    ''' </summary>
    Public Function GetDirectorPrefil(ByVal DIN As String) As List(Of Cls_DirectoryPrefil)

        Dim CIN_List As New List(Of Cls_DirectoryPrefil)
        Dim DD1 As String = String.Empty
        Dim strResponse As String = String.Empty
        tr = New ExecuteHttpRequest
        ' The DIN is posted without trimming, unlike the other DIN lookups.
        strResponse = tr.GetResponse("https://www.mca.gov.in/mcafoportal/viewLLPDirectorDetails.do", "POST", False, "", "directorDetailCdRadio=&llpFLLPIn=LLPIN&companyID=&name=&llpin=&din=" & DIN & "")

        Dim htmlDoc_Din_Window As New HtmlDocument
        htmlDoc_Din_Window.LoadHtml(strResponse)
        Dim htmlNode_Din_Tab As HtmlNode
        Dim htmlNode_Din_Tab_LLP As HtmlNode

        ' Either id may be absent; kf_Get_Comp_Data turns a Nothing node into an empty list.
        htmlNode_Din_Tab = htmlDoc_Din_Window.GetElementbyId("appCmpTblId")
        htmlNode_Din_Tab_LLP = htmlDoc_Din_Window.GetElementbyId("appLLPTblId")


        Dim kf_Company_Prefil_Res As New List(Of Cls_DirectoryPrefil)
        Dim kf_LLP_Prefil_Res As List(Of Cls_DirectoryPrefil)



        ' CIN_List then refers to this same list, so the LLP entries added below land in it.
        kf_Company_Prefil_Res = kf_Get_Comp_Data(htmlNode_Din_Tab)
        'Add the collection returned by the responsible Function to the list
        'which will eventually be populated with values

        CIN_List = kf_Company_Prefil_Res

        ' Get LLP related information
        kf_LLP_Prefil_Res = kf_Get_Comp_Data(htmlNode_Din_Tab_LLP)

        ' kf_Get_Comp_Data never returns Nothing, so the Count test is what decides whether
        ' anything is appended.
        If kf_LLP_Prefil_Res Is Nothing = False And kf_LLP_Prefil_Res.Count > 0 Then
            'this would definitely contain LLP1 , may contain details of LLP2 , 3 and more
            For Each LLP_Prefil As Cls_DirectoryPrefil In kf_LLP_Prefil_Res
                'Collecting the values of the LLP from the function and adding to the list for returning
                CIN_List.Add(LLP_Prefil)
            Next
        End If
        Dim ix As Integer
        ix = 0

        Return CIN_List
    End Function
    ''' <summary>
    ''' Turns a company or LLP table into entries. Blank rows and the header row containing DIN/PAN
    ''' are skipped, and each other row's non-empty cells are read in order as CIN/FCRN, name, begin
    ''' date and end date, with the entry added on the fourth. A Nothing node yields an empty list.
    ''' </summary>
    Public Function kf_Get_Comp_Data(ByVal prm_CompNode As HtmlNode) As List(Of Cls_DirectoryPrefil)
        Dim kfCollOfComp As New List(Of Cls_DirectoryPrefil)
        If Not prm_CompNode Is Nothing Then
            For i = 0 To prm_CompNode.ChildNodes.Count - 1
                'we wish to navigate each and every child of the current node(Comp or LLP) to fetch the company and llp details
                If prm_CompNode.ChildNodes(i).InnerText.Trim <> "" Then
                    'Any row can have one more ROW within it OR atleast a COL ...if it's another row ..then we search for a col within that
                    If prm_CompNode.ChildNodes(i).InnerText.Trim.Contains("DIN/PAN") = True Then
                        'If contains DIN/PAN ..then it's the first row ,which is the heading . row1(comp1), Row2(comp2) ,row3(Company3)
                        'this may contain some values in col1
                        Continue For

                    Else
                        'It's a row(within a table) ..Let's find it's child..which may be another table/row or maybe just a cell
                        Dim rwChildEncntrd As Integer = 0
                        Dim rwNotFrstHdr As Boolean = False
                        ' One entry per row; a row with fewer than four non-empty cells is
                        ' dropped.
                        Dim objCompOrLLP As New Cls_DirectoryPrefil

                        For j = 0 To prm_CompNode.ChildNodes(i).ChildNodes.Count - 1
                            'kfCell_Value --stores value of the cell , whose child we r currently searching for
                            Dim kfCell_Value As String = prm_CompNode.ChildNodes(i).ChildNodes(j).InnerText.Trim
                            ' Only non-empty cells count, so whitespace text nodes between cells
                            ' do not shift the positions.
                            If kfCell_Value <> "" Then


                                If rwChildEncntrd = 0 Then
                                    'This is the company pan -'CIN/FCRN'
                                    objCompOrLLP.CIN_FCRN = kfCell_Value

                                ElseIf rwChildEncntrd = 1 Then 'Assign company name
                                    objCompOrLLP.Company_Name = kfCell_Value
                                ElseIf rwChildEncntrd = 2 Then 'Assign begin date
                                    ' Text that cannot be assigned to the date field falls back to
                                    ' Date.MinValue, so the row is still added.
                                    Try
                                        objCompOrLLP.Begin_date = kfCell_Value
                                    Catch ex As Exception
                                        objCompOrLLP.Begin_date = Date.MinValue
                                    End Try
                                ElseIf rwChildEncntrd = 3 Then 'Assign the end date
                                    Try
                                        objCompOrLLP.End_date = kfCell_Value
                                    Catch ex As Exception
                                        objCompOrLLP.End_date = Date.MinValue
                                    End Try
                                    rwChildEncntrd = 0
                                    ' The fourth non-empty cell completes the entry.
                                    kfCollOfComp.Add(objCompOrLLP)
                                End If
                                rwChildEncntrd = rwChildEncntrd + 1
                            End If
                        Next
                    End If
                End If
            Next
        End If
        Return kfCollOfComp
    End Function
    ''' <summary>
    ''' Same row walk as kf_Get_Comp_Data, except that the second non-empty cell is passed over, so
    ''' Company_Name is never set.
    ''' </summary>
    Public Function kf_Get_LLP_Data(ByVal prm_LLPNode As HtmlNode) As List(Of Cls_DirectoryPrefil)
        Dim kfCollOfLLP As New List(Of Cls_DirectoryPrefil)
        If Not prm_LLPNode Is Nothing Then
            For i = 0 To prm_LLPNode.ChildNodes.Count - 1

                'we wish to navigate each and every child of the current node(Comp or LLP) to fetch the company and llp details
                If prm_LLPNode.ChildNodes(i).InnerText.Trim <> "" Then
                    'Any row can have one more ROW within it OR atleast a COL ...if it's another row ..then we search for a col within that
                    If prm_LLPNode.ChildNodes(i).InnerText.Trim.Contains("DIN/PAN") = True Then
                        'If contains DIN/PAN ..then it's the first row ,which is the heading . row1(comp1), Row2(comp2) ,row3(Company3)
                        'this may contain some values in col1
                        Continue For

                    Else
                        'It's a row(within a table) ..Let's find it's child..which may be another table/row or maybe just a cell
                        Dim rwChildEncntrd As Integer = 0
                        Dim rwNotFrstHdr As Boolean = False
                        Dim objCompOrLLP As New Cls_DirectoryPrefil

                        For j = 0 To prm_LLPNode.ChildNodes(i).ChildNodes.Count - 1
                            'kfCell_Value --stores value of the cell , whose child we r currently searching for
                            Dim kfCell_Value As String = prm_LLPNode.ChildNodes(i).ChildNodes(j).InnerText.Trim
                            If kfCell_Value <> "" Then


                                If rwChildEncntrd = 0 Then
                                    'This is the company pan -'CIN/FCRN'
                                    objCompOrLLP.CIN_FCRN = kfCell_Value

                                ElseIf rwChildEncntrd = 1 Then
                                    'The second cell is not used
                                ElseIf rwChildEncntrd = 2 Then 'Assign begin date
                                    Try
                                        objCompOrLLP.Begin_date = kfCell_Value
                                    Catch ex As Exception
                                        objCompOrLLP.Begin_date = Date.MinValue
                                    End Try
                                ElseIf rwChildEncntrd = 3 Then 'Assign the end date
                                    Try
                                        objCompOrLLP.End_date = kfCell_Value
                                    Catch ex As Exception
                                        objCompOrLLP.End_date = Date.MinValue
                                    End Try
                                    rwChildEncntrd = 0
                                    kfCollOfLLP.Add(objCompOrLLP)
                                End If
                                rwChildEncntrd = rwChildEncntrd + 1
                            End If
                        Next
                    End If
                End If
            Next
        End If
        Return kfCollOfLLP
    End Function
    ''' <summary>
    ''' Returns the trimmed value of the first attribute named exactly "value", or an empty string
    ''' when there is none. Any failure, such as a Nothing node, is rethrown as an
    ''' ApplicationException carrying the original message.
    ''' </summary>
    Public Function GetTagValue(ByVal inpTag As HtmlNode) As String
        Dim TagVal As String = ""

        Try
            For Each tAttr As HtmlAttribute In inpTag.Attributes
                If tAttr.Name = "value" Then
                    TagVal = tAttr.Value.Trim
                    Exit For
                End If
            Next
        Catch ex As Exception
            Throw New ApplicationException("Error getting value from tag : " & ex.Message)
        End Try

        Return TagVal
    End Function
    ''' <summary>
    ''' Replaces each listed entity name in the text with the character tt returns for it. No
    ''' replacement contains an ampersand, so one replacement cannot create another entity, and the
    ''' list order does not change the result. Entities not in the list, including numeric ones, are
    ''' left as they are, and the repeated &amp;brvbar; entry finds nothing on its second pass.
    ''' </summary>
    Public Function DecodeHtmlToText(ByVal HtmlString As String) As String
        Dim ValuesToConvert As String() = {"&quot;", "&amp;", "&apos;", "&lt;", "&nbsp;", "&sect;", "&cent;", "&pound;", "&sbquo;", "&yen;", "&brvbar;", "&gt;", "&brvbar;"}
        For Each item In ValuesToConvert
            ' The Contains check skips Replace when the entity is absent; a Nothing input throws
            ' here.
            If HtmlString.Contains(item) Then
                Dim XX As String = tt(item)
                HtmlString = HtmlString.Replace(item, XX)
            End If
        Next
        Return HtmlString
    End Function
    ''' <summary>
    ''' Lookup from entity name to replacement text. Most results are shared by two names,
    ''' &amp;nbsp; becomes a comma, and any name not listed returns an empty string.
    ''' </summary>
    Private Function tt(er As String) As String
        Dim Valee As String = ""
        Dim h1 As String = er
        Select Case h1
            Case "&quot;", "&sbquo;"
                Valee = "‚"
            Case "&amp;", "&yen;"
                Valee = "¥"
            Case "&apos;", "&cent;"
                Valee = "¢"
            Case "&lt;", "&pound;"
                Valee = "£"
            ' Case "" is matched only by an empty argument, which DecodeHtmlToText never passes.
            Case "&nbsp;", ""
                Valee = ","
            Case "&sect;"
                Valee = "§"
            Case "&gt;", "&brvbar;"
                Valee = "¦"
        End Select
        Return Valee
    End Function
End Class
