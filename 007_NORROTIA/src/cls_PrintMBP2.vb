Imports W23ACBLL
Imports System.Text
Imports System.Data.SqlClient
Imports BrasatiaException
Imports Brasatia.Web.WebUtil23AC
Imports W23ACEntity
Imports System.IO
Imports System.Data.OleDb
Imports System.Xml.Xsl
Imports WebControlCS.UtilHelper
Imports WebUtilCs.cls_ClipBoard
Imports WebUtilCs.clsPdfSign
Imports iTextSharp.text.pdf
Imports iTextSharp.text
Imports WebControlCS
Imports Microsoft.Office.Interop

Imports Microsoft.Office.Interop.Word


''' <summary>
''' Turns one stored form record into one PDF per selected company. Print loads the record and the
''' designation data, and GetFMMainInfo fills the header fields. Print then builds an HTML string
''' for each company. PrepareHtmlFileNew pastes that HTML into Word and exports it as a PDF into a
''' temporary folder. Finally the PDF is copied or token-signed into the target folder.
''' </summary>
Public Class clsPrintMBP1

    ''' <summary>
    ''' Identifier of the stored form record; it is used both to load the data and as the filter
    ''' value when director rows are selected.
    ''' </summary>
    Private pw_FormMBP1ID As Integer
    ''' <summary>
    ''' Dataset returned for the form record. GetFMMainInfo reads its "FormMBP1Table" and
    ''' "FM1DirTable" tables, and Print reads detail rows from it for each company.
    ''' </summary>
    Private pw_FMTableDs As DataSet
    ''' <summary>
    ''' Designation master data, used only to look up the designation text shown at the foot of the
    ''' form.
    ''' </summary>
    Private pw_DesInfoDs As DataSet
    Private pw_Year As Integer
    ''' <summary>
    ''' Rebuilt for every PDF: each branch of Print assigns a new StringBuilder before appending, so
    ''' one company's HTML never carries into the next.
    ''' </summary>
    Private pw_sb As StringBuilder
    ''' <summary>
    ''' Each element's trimmed ToString is both the company name printed on the form and part of the
    ''' PDF file name, so two entries with the same text produce the same target path.
    ''' </summary>
    Private pr_SelCompList As ArrayList
    Private pw_CompName As String = ""
    ''' <summary>
    ''' Header values are filled once by GetFMMainInfo and shared by every PDF in a run; they stay
    ''' empty when the source rows are missing.
    ''' </summary>
    Private pw_PartnerName As String = ""
    Private pw_PAN As String = ""
    Private pw_RoE As String = ""
    Private pw_CityCode As String = ""
    Private pw_Designation As String = ""
    Private pw_FileNo As String = ""
    ''' <summary>
    ''' Temporary work folder under the application start-up path; Print deletes and recreates it at
    ''' the start and deletes it again at the end.
    ''' </summary>
    Private pw_TempPdfFolder As String = ""
    Private pw_Address As String = ""
    ''' <summary>
    ''' Destination folder. Print overwrites this with its own argument before any use, so the
    ''' constructor value is never read.
    ''' </summary>
    Private vpx_HtmlFilePath As String = ""
    ''' <summary>
    ''' When true, the multi-company branch signs each PDF with a token instead of copying it; the
    ''' single-company branch always copies.
    ''' </summary>
    Private vpx_DigiSignByToken As Boolean
    ''' <summary>
    ''' One Word instance is created per Print call and reused for every PDF; each export adds a new
    ''' document to it.
    ''' </summary>
    Private vpx_WordApp As Word.Application
    Private vpx_WordDocument As Word.Document
    ''' <summary>
    ''' Only stores its arguments; no data is read until Print runs.
    ''' </summary>
    Public Sub New(ByVal FYear As Integer, ByVal FormMBP1ID As Integer, ByVal SelCompList As ArrayList, ByVal folderPath As String, ByVal DigiSignByToken As Boolean)
        pr_SelCompList = SelCompList
        pw_FormMBP1ID = FormMBP1ID
        pw_Year = FYear
        vpx_HtmlFilePath = folderPath
        vpx_DigiSignByToken = DigiSignByToken
    End Sub
    ''' <summary>
    ''' Loads both datasets and must run before GetFMMainInfo, which reads the fields set here. The
    ''' form query is scoped by year, record id and the application-wide company id from
    ''' GlobalModule.
    ''' </summary>
    Private Sub Read_FormMBP1()
        Dim obj As New DesignationMaster
        pw_DesInfoDs = New DataSet
        ' The DataSet created on the previous line is replaced at once by the result of
        ' GetDesignationData.
        pw_DesInfoDs = obj.GetDesignationData
        obj = Nothing
        Dim obj1 As New FormMBP1_BLL
        pw_FMTableDs = obj1.GetData_FormMBP1_Gen(pw_Year, pw_FormMBP1ID, A.GlobalModule.GlbCompanyId)
        obj1 = Nothing
    End Sub
    ''' <summary>
    ''' Entry point, and the order matters: clear the temp folder, load the data, fill the header
    ''' fields, start Word, then build, export and move one PDF per company.
    ''' </summary>
    Public Sub Print(ByVal htmlFilePath As String)
        vpx_HtmlFilePath = htmlFilePath
        Dim lpPdfFileName As String = ""
        pw_TempPdfFolder = System.Windows.Forms.Application.StartupPath & "\TempPdfCR\"
        ' Deleting first removes PDFs left from an earlier run. A failed delete is ignored, and
        ' CreateDirectory then returns the existing folder.
        If IO.Directory.Exists(pw_TempPdfFolder) Then
            Try
                IO.Directory.Delete(pw_TempPdfFolder, True)
            Catch ex As Exception
            End Try
        End If
        Dim info As DirectoryInfo = Directory.CreateDirectory(pw_TempPdfFolder)

        ' Read_FormMBP1 must come before GetFMMainInfo, which reads the datasets it fills.
        Read_FormMBP1()
        GetFMMainInfo()
        Try
            ' PrepareHtmlFileNew uses this instance for every export, so it has to exist before
            ' either branch below runs.
            vpx_WordApp = New Word.Application
        Catch ex As Exception
            Throw
        End Try
        Try
        ' Exactly one company takes this branch, and its file name is built from the company name. Any
        ' other count goes to the loop, where zero companies produce no PDF at all.
        If pr_SelCompList.Count = 1 Then
            lpPdfFileName = pw_TempPdfFolder & "\MBP 1-" & pr_SelCompList(0).ToString.Trim & ".pdf"
            pw_sb = New StringBuilder
            ' Append returns the same StringBuilder, so each of these locals is just another
            ' reference to pw_sb; the markup builds up in one buffer in append order.
            Dim htmlDocType As StringBuilder = pw_sb.Append("<!DOCTYPE html PUBLIC " & Chr(34) & "-//W3C//DTD XHTML 1.0 Strict//EN" & Chr(34) & _
                "   " & Chr(34) & "http://www.w3.org/TR/xhtml1/DTD/xhtml1-strict.dtd" & Chr(34) & ">")
            Dim FigHead As StringBuilder = pw_sb.Append("<html xmlns=" & Chr(34) & "http://www.w3.org/1999/xhtml" & Chr(34) & ">")
            Dim Head1 As StringBuilder = pw_sb.Append("<head>")
            Dim htmlBody As StringBuilder = pw_sb.Append("<body>")
            Dim htmlBodyClassA As StringBuilder = pw_sb.Append("<div id=" & Chr(34) & "doc" & Chr(34) & _
                 " class=" & Chr(34) & "yui-t1" & Chr(34) & ">")
            Dim htmlLetterHead As StringBuilder = pw_sb.Append("<div id=" & Chr(34) & "hd" & Chr(34) & ">")

            pw_sb.Append("<div id=" & Chr(34) & "lettercontent" & Chr(34) & " style=" & Chr(34) & "margin-left:110px;margin-top:-230px; width:24cm; height:30cm;_height: 15cm; line-height:2px;font-size:12px; overflow: hidden !important;position: relative; overflow: hidden !important; " & Chr(34) & ">" & _
                "<div>&nbsp;</div><div>&nbsp;</div><div>&nbsp;</div><div>&nbsp;</div><div>&nbsp;</div><div class=" & Chr(34) & "tex_blue_hd_algn_ryt" & Chr(34) & ">")
            pw_sb.Append(pr_SelCompList(0).ToString.Trim & "</div>")
            Dim htmlLetterContent As StringBuilder = pw_sb.Append("<div id=" & Chr(34) & "ft" & Chr(34) & ">")
            Dim htmlPart9 As StringBuilder = pw_sb.Append("" & pw_Address & "" & pw_RoE & "" & pw_CityCode & "" & pw_FileNo & "")
            Dim htmlPart10 As StringBuilder = pw_sb.Append("")
            Dim htmlPart11 As StringBuilder = pw_sb.Append("")
            pw_sb.Append("")
            Dim htmlPart13 As StringBuilder = pw_sb.Append("")
            Dim htmlPart14 As StringBuilder = pw_sb.Append("")
            Dim htmlPart15 As StringBuilder = pw_sb.Append("")
            Dim htmlPart16 As StringBuilder = pw_sb.Append("")
            pw_sb.Append("")
            Dim htmlPart18 As StringBuilder = pw_sb.Append("")
            Dim htmlPart19 As StringBuilder = pw_sb.Append("")
            Dim htmlPart20 As StringBuilder = pw_sb.Append("")
            Dim htmlPart21 As StringBuilder = pw_sb.Append("")
            pw_sb.Append("")
            Dim htmlPart23 As StringBuilder = pw_sb.Append("")
            Dim htmlPart24 As StringBuilder = pw_sb.Append("")
            Dim htmlPart25 As StringBuilder = pw_sb.Append("")
            pw_sb.Append("")
            pw_sb.Append("")
            Dim htmlPart28 As StringBuilder = pw_sb.Append("")
            Dim htmlPart29 As StringBuilder = pw_sb.Append("" & pw_PartnerName & "")
            Dim htmlPart30 As StringBuilder = pw_sb.Append("" & pw_PAN & "</div>")
            pw_sb.Append("")
            Dim htmlPart32 As StringBuilder = pw_sb.Append("")
            pw_sb.Append("" & pw_Address & "")
            Dim htmlPart34 As StringBuilder = pw_sb.Append(pw_Designation & "</div>")
            Dim htmlPart35 As StringBuilder = pw_sb.Append("")
            Dim htmlPart36 As StringBuilder = pw_sb.Append("</div>")
            Dim htmlPart37 As StringBuilder = pw_sb.Append("</body></html>")

            ' Writes the PDF into the temp folder; the copy below takes it from there.
            PrepareHtmlFileNew(pw_sb, lpPdfFileName)

            Try
                ' A file with this name already in the target folder is overwritten.
                IO.File.Copy(lpPdfFileName, vpx_HtmlFilePath & "\MBP 1-" & pr_SelCompList(0).ToString.Trim & ".pdf", True)
            Catch ex As Exception
            End Try
        Else
            ' Each company gets its own PDF. The header values (address, return type, city code,
            ' file number, partner, PAN, designation) come from the single GetFMMainInfo call
            ' above, so they are the same in every file. Only the company name and the file name
            ' change on each pass.
            For i As Integer = 0 To pr_SelCompList.Count - 1
                lpPdfFileName = pw_TempPdfFolder & "\MBP 1-" & pr_SelCompList(i).ToString.Trim & ".pdf"
                pw_sb = New StringBuilder
                pw_sb.Append("<!DOCTYPE html PUBLIC " & Chr(34) & "-//W3C//DTD XHTML 1.0 Strict//EN" & Chr(34) & _
                    "   " & Chr(34) & "http://www.w3.org/TR/xhtml1/DTD/xhtml1-strict.dtd" & Chr(34) & ">")
                Dim FigHead As StringBuilder = pw_sb.Append("<html xmlns=" & Chr(34) & "http://www.w3.org/1999/xhtml" & Chr(34) & ">")
                Dim Head1 As StringBuilder = pw_sb.Append("<head>")
                Dim htmlBody As StringBuilder = pw_sb.Append("<body>")
                Dim htmlBodyClassA As StringBuilder = pw_sb.Append("<div id=" & Chr(34) & "doc" & Chr(34) & _
                     " class=" & Chr(34) & "yui-t1" & Chr(34) & ">")
                pw_sb.Append("<div id=" & Chr(34) & "hd" & Chr(34) & ">")
                ' Five empty divs come before the right-aligned div that holds the company name,
                ' moving the name down the page.
                pw_sb.Append("<div id=" & Chr(34) & "lettercontent" & Chr(34) & " style=" & Chr(34) & "margin-left:110px;margin-top:-230px; width:24cm; height:30cm;_height: 15cm; line-height:2px;font-size:12px; overflow: hidden !important;position: relative; overflow: hidden !important; " & Chr(34) & ">" & _
                    "<div>&nbsp;</div><div>&nbsp;</div><div>&nbsp;</div><div>&nbsp;</div><div>&nbsp;</div><div class=" & Chr(34) & "tex_blue_hd_algn_ryt" & Chr(34) & ">")
                Dim htmlCompName As StringBuilder = pw_sb.Append(pr_SelCompList(i).ToString.Trim & "</div>")
                Dim htmlLetterContent As StringBuilder = pw_sb.Append("<div id=" & Chr(34) & "ft" & Chr(34) & ">")
                Dim htmlPart9 As StringBuilder = pw_sb.Append("" & pw_Address & "" & pw_RoE & "" & pw_CityCode & "" & pw_FileNo & "")
                Dim htmlPart10 As StringBuilder = pw_sb.Append("")
                Dim htmlPart11 As StringBuilder = pw_sb.Append("")
                pw_sb.Append("")
                Dim htmlPart13 As StringBuilder = pw_sb.Append("")
                Dim htmlPart14 As StringBuilder = pw_sb.Append("")
                pw_sb.Append("")
                Dim htmlPart16 As StringBuilder = pw_sb.Append("")
                Dim htmlPart17 As StringBuilder = pw_sb.Append("")
                Dim drRows() As DataRow
                ' A missing table or an empty row set skips the detail rows entirely, leaving only
                ' the header and footer parts of the form.
                If Not pw_FMTableDs.Tables("tbl_FormMBP1") Is Nothing Then
                    If pw_FMTableDs.Tables("tbl_FormMBP1").Rows.Count > 0 Then
                        drRows = pw_FMTableDs.Tables("tbl_FormMBP1").Select("FlagN1=" & pw_FormMBP1ID)
                        If drRows.Length > 0 Then
                            ' Rows are numbered from 1 using j + 1; with three matching rows the
                            ' serial numbers printed are 1, 2 and 3.
                            For j As Integer = 0 To drRows.Count - 1
                                If j = drRows.Count - 1 Then
                                    Dim rowPart1 As StringBuilder = pw_sb.Append("")
                                    Dim rowPart2 As StringBuilder = pw_sb.Append("" & (j + 1) & "")
                                    Dim rowPart3 As StringBuilder = pw_sb.Append("" & GlobalFunctions.NullToValue(drRows(j).Item("NameOfCompany"), "") & "")
                                    Dim rowPart4 As StringBuilder = pw_sb.Append("" & GlobalFunctions.NullToValue(drRows(j).Item("Shareholding"), "") & "")
                                    ' The value is appended only when its trimmed text is
                                    ' non-empty. IIf evaluates both arms in either case.
                                    pw_sb.Append("" & IIf(GlobalFunctions.NullToValue(drRows(j).Item("NatureOfInterest"), "").ToString.Trim.Length > 0, GlobalFunctions.NullToValue(drRows(j).Item("NatureOfInterest"), "") & "", "") & "")
                                    ' A null date value becomes "0" before CDec, so the conversion
                                    ' never receives DBNull.
                                    Dim rowPart6 As StringBuilder = pw_sb.Append("" & UtilHelper.NumberToDate(CDec(GlobalFunctions.NullToValue(drRows(j).Item("DateIntrstChanged"), "0"))) & "")
                                    Dim rowPart7 As StringBuilder = pw_sb.Append("")
                                Else
                                    Dim rowPart1 As StringBuilder = pw_sb.Append("")
                                    Dim rowPart2 As StringBuilder = pw_sb.Append("" & (j + 1) & "")
                                    Dim rowPart3 As StringBuilder = pw_sb.Append("" & GlobalFunctions.NullToValue(drRows(j).Item("NameOfCompany"), "") & "")
                                    pw_sb.Append("" & GlobalFunctions.NullToValue(drRows(j).Item("Shareholding"), "") & "")
                                    Dim rowPart5 As StringBuilder = pw_sb.Append("" & IIf(GlobalFunctions.NullToValue(drRows(j).Item("NatureOfInterest"), "").ToString.Trim.Length > 0, GlobalFunctions.NullToValue(drRows(j).Item("NatureOfInterest"), "") & "", "") & "")
                                    Dim rowPart6 As StringBuilder = pw_sb.Append("" & UtilHelper.NumberToDate(CDec(GlobalFunctions.NullToValue(drRows(j).Item("DateIntrstChanged"), "0"))) & "")
                                    Dim rowPart7 As StringBuilder = pw_sb.Append("")
                                End If
                            Next
                        End If
                    End If
                End If
                Dim htmlPart25 As StringBuilder = pw_sb.Append("")
                Dim htmlPart26 As StringBuilder = pw_sb.Append("")
                Dim htmlPart27 As StringBuilder = pw_sb.Append("")
                Dim htmlPart28 As StringBuilder = pw_sb.Append("")
                Dim htmlPart29 As StringBuilder = pw_sb.Append("" & pw_PartnerName & "")
                Dim htmlPart30 As StringBuilder = pw_sb.Append("" & pw_PAN & "</div>")
                Dim htmlPart31 As StringBuilder = pw_sb.Append("")
                pw_sb.Append("")
                Dim htmlPart33 As StringBuilder = pw_sb.Append("" & pw_Address & "")
                pw_sb.Append(pw_Designation & "</div>")
                Dim htmlPart35 As StringBuilder = pw_sb.Append("")
                pw_sb.Append("</div>")
                Dim htmlPart37 As StringBuilder = pw_sb.Append("</body></html>")


                ' Exported to the temp folder under the company's name before being moved to the
                ' target.
                PrepareHtmlFileNew(pw_sb, lpPdfFileName)
                If Me.vpx_DigiSignByToken Then
                    ' Token signing takes the temp PDF as input and the target path as output, so
                    ' in this mode the unsigned file is not copied.
                    WebUtilCs.clsPdfSign.SignPdf_Token1(lpPdfFileName, vpx_HtmlFilePath & "\MBP 1-" & pr_SelCompList(i).ToString.Trim & ".pdf")
                Else
                    Try
                        ' As in the single-company case, an existing target file is overwritten.
                        ' A failed copy is ignored, so the loop continues with the next company.
                        IO.File.Copy(lpPdfFileName, vpx_HtmlFilePath & "\MBP 1-" & pr_SelCompList(i).ToString.Trim & ".pdf", True)
                    Catch ex As Exception
                    End Try
                End If
            Next

        End If

        Finally
        ' Removes all temporary PDFs at the end, even when a company fails; a failure here is
        ' ignored.
        Try
            IO.Directory.Delete(pw_TempPdfFolder, True)
        Catch ex As Exception
        End Try
        ' Quits Word without saving and releases this wrapper's reference to the Word instance;
        ' the remaining count it returns is not used.
        vpx_WordApp.Quit(False)
        Dim lxFor As Integer = System.Runtime.InteropServices.Marshal.ReleaseComObject(vpx_WordApp)
        End Try
    End Sub
    ''' <summary>
    ''' Renders one HTML string to a PDF at s1: it adds a fresh document, pastes the HTML into it
    ''' through the clipboard, and exports it. Clipboard access needs an STA thread, which a Windows
    ''' Forms UI thread provides.
    ''' </summary>
    Private Sub PrepareHtmlFileNew(ByVal sb As StringBuilder, ByVal s1 As String)
        With Me
            .vpx_WordDocument = vpx_WordApp.Documents.Add


            ' The paste reads whatever the clipboard holds, so it is cleared and then filled with
            ' this form's HTML just before pasting.
            Clipboard.Clear()
            CopyToClipboard(sb.ToString)


            ' Selection belongs to the Word application, not the document. It lands in the
            ' document just added because Word makes a newly added document active.
            Dim lpSel As Word.Selection = vpx_WordDocument.Application.Selection

            lpSel.Range.Paste()
            Dim miss1 As Object = Type.Missing
            Dim miss2 As Object = Type.Missing
            Dim miss3 As Object = System.Reflection.Missing.Value
            Dim ep_format As Microsoft.Office.Interop.Word.WdExportFormat
            ep_format = WdExportFormat.wdExportFormatPDF
            ' Arguments in order: do not open after export, optimise for print, and export the
            ' whole document, so the 0, 0 page range is not used. Then: content only, include
            ' document properties, keep IRM, create bookmarks from headings, add structure tags,
            ' bitmap missing fonts, and not PDF/A.
            .vpx_WordDocument.ExportAsFixedFormat(s1, ep_format, False, _
                      WdExportOptimizeFor.wdExportOptimizeForPrint, _
                      WdExportRange.wdExportAllDocument, 0, 0, _
                      WdExportItem.wdExportDocumentContent, True, _
                      True, Microsoft.Office.Interop.Word.WdExportCreateBookmarks.wdExportCreateHeadingBookmarks, True, True, False, miss1)


            ' Closes the document without saving and releases the COM wrappers for the selection
            ' and the document after export; the Word instance itself stays alive for the next PDF.
            Dim lxFor As Integer = System.Runtime.InteropServices.Marshal.ReleaseComObject(lpSel)

            .vpx_WordDocument.Close(WdSaveOptions.wdDoNotSaveChanges)
            Dim lxFor1 As Integer = System.Runtime.InteropServices.Marshal.ReleaseComObject(.vpx_WordDocument)
        End With
    End Sub
   
    ''' <summary>
    ''' Copies the header values from the first form row and the first matching director row into
    ''' fields used on every page. A missing table or an empty row set leaves the related fields at
    ''' their empty defaults.
    ''' </summary>
    Private Sub GetFMMainInfo()
        If Not pw_FMTableDs Is Nothing Then
            If Not pw_FMTableDs.Tables("FormMBP1Table") Is Nothing Then
                If pw_FMTableDs.Tables("FormMBP1Table").Rows.Count > 0 Then
                    ' Only AY, FY and BY are recognised; any other value, or null, leaves pw_RoE
                    ' as it was.
                    If GlobalFunctions.NullToValue(pw_FMTableDs.Tables("FormMBP1Table").Rows(0).Item("ROEtype"), "") = "AY" Then
                        pw_RoE = "AY"
                    ElseIf GlobalFunctions.NullToValue(pw_FMTableDs.Tables("FormMBP1Table").Rows(0).Item("ROEtype"), "") = "FY" Then
                        pw_RoE = "FY"
                    ElseIf GlobalFunctions.NullToValue(pw_FMTableDs.Tables("FormMBP1Table").Rows(0).Item("ROEtype"), "") = "BY" Then

                        pw_RoE = "BY"
                    End If

                    pw_CityCode = CStr(GlobalFunctions.NullToValue(pw_FMTableDs.Tables("FormMBP1Table").Rows(0).Item("AOcode"), ""))

                    ' GetAddr joins area, city and PIN with line breaks and drops the empty parts.
                    pw_Address = GetAddr(CStr(GlobalFunctions.NullToValue(pw_FMTableDs.Tables("FormMBP1Table").Rows(0).Item("AddArea"), "")), CStr(GlobalFunctions.NullToValue(pw_FMTableDs.Tables("FormMBP1Table").Rows(0).Item("AddCity"), "")), CStr(GlobalFunctions.NullToValue(pw_FMTableDs.Tables("FormMBP1Table").Rows(0).Item("AddPin"), "")))
                    If Not pw_DesInfoDs Is Nothing Then
                        If Not pw_DesInfoDs.Tables("") Is Nothing Then
                            If pw_DesInfoDs.Tables("").Rows.Count > 0 Then
                                ' The first row returned by this filter supplies the designation
                                ' text.
                                Dim drDesig() As DataRow = pw_DesInfoDs.Tables("").Select(CStr("" & GlobalFunctions.NullToValue(pw_FMTableDs.Tables("FormMBP1Table").Rows(0).Item(""), "0")))
                                If drDesig.Length > 0 Then
                                    pw_Designation = CStr(GlobalFunctions.NullToValue(drDesig(0).Item(""), ""))
                                End If
                            End If
                        End If
                    End If
                End If
            End If
            If Not pw_FMTableDs.Tables("FM1DirTable") Is Nothing Then
                If pw_FMTableDs.Tables("FM1DirTable").Rows.Count > 0 Then
                    Dim drList() As DataRow

                    ' Only director rows belonging to this form id count, and of those only the
                    ' first is used.
                    drList = pw_FMTableDs.Tables("FM1DirTable").Select("FormMBP1ID=" & pw_FormMBP1ID)
                    If drList.Length > 0 Then
                        pw_PartnerName = CStr(GlobalFunctions.NullToValue(drList(0).Item("PARTNAME"), ""))
                        pw_PAN = CStr(GlobalFunctions.NullToValue(drList(0).Item("PARTPAN"), ""))
                        pw_FileNo = CStr(GlobalFunctions.NullToValue(drList(0).Item("FileNum"), ""))
                    End If

                End If
            End If
        End If
       
    End Sub
    ''' <summary>
    ''' Builds an HTML address block in which each non-empty part is followed by a line break.
    ''' Example: area "S", city "C" and an empty PIN give "S&lt;/br&gt;C&lt;/br&gt;"; three empty
    ''' parts give an empty string.
    ''' </summary>
    Private Function GetAddr(ByVal vfStreet As String, ByVal vfCity As String, ByVal vfPIN As String) As String
        Dim result As String = ""
        If Not vfStreet = "" Then
            result = vfStreet & "</br>"
        End If
        If Not vfCity = "" Then
            result = result & vfCity & "</br>"
        End If
        If Not vfPIN = "" Then
            result = result & vfPIN & "</br>"
        End If
        Return result

    End Function
End Class
''' <summary>
''' Plain data holder pairing a display name with a company id; they default to an empty string and
''' 0.
''' </summary>
Public Class ClientBackup
    'Input Properties     
    Private pDisplayName As String = ""
    Private pCompId As Integer = 0
    Public Property DisplayName() As String
        Get
            Return pDisplayName
        End Get
        Set(ByVal Value As String)
            pDisplayName = Value
        End Set
    End Property
    Public Property CompId() As Integer
        Get
            Return pCompId
        End Get
        Set(ByVal Value As Integer)
            pCompId = Value
        End Set
    End Property
End Class
