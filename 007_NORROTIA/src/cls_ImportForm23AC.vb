Imports System.IO
Imports System.Xml

Partial Public Class cls_ImportForm23AC

    ''' <summary>
    ''' Holds the result of get_data_PDFGeneration, rebuilt on each import for the current form
    ''' type, context count and accounting-policies context.
    ''' </summary>
    Private ds_financial_values As DataSet
    Private ds_context As DataSet
    ''' <summary>
    ''' Filled by get_FinancialTagData and read only by check_presentation_data_presence; while it
    ''' is Nothing, that check reports no existing data.
    ''' </summary>
    Private ds_financial_tag As DataSet
    ''' <summary>
    ''' Set by determine_context from the form element's text. It is passed to both data-layer
    ''' queries and used as the Presentationid filter, so determine_context must run before them.
    ''' </summary>
    Private l_contextCount As Integer
    Private l_periodCount As Integer
    Private ds_taxonomy_tags As DataSet
    Private l_conceptcount As Integer
    ''' <summary>
    ''' Fixed scratch path under the application folder. Every import copies the chosen file here
    ''' and then loads it from here, so each import replaces the previous copy.
    ''' </summary>
    Private str_importFilePath As String = Application.StartupPath + "\Temp_xbrl_file.xbrl"
    Private xmlDoc As System.Xml.XmlDocument
    Private xbrl_instance_doc As System.Xml.XmlDocument
    Private wtyExcp As BrasatiaException.BrasatiaException
    Private objCompanyMaster As W23ACBLL.CompanyMaster
    Private str_formType As String
    ''' <summary>
    ''' Table number of the context holding the accounting-policies tag, or 0 when none matches.
    ''' ImportBalanceSheet chooses between its two main paths on this value.
    ''' </summary>
    Private int_accountingPoliciesID As Integer
    Private frm_wait_object As frm_wait

    Public Sub New()

    End Sub

    ''' <summary>
    ''' Returns CopyFile's result when a file is picked. If the dialog is cancelled, it returns the
    ''' initial False without copying anything.
    ''' </summary>
    Public Function ImportForm23AC() As Boolean

        Dim fileImportStatus As Boolean = False

        Dim fdlg As New OpenFileDialog()
        fdlg.Title = "XBRL Instance Document Import (*.xbrl)"
        fdlg.Filter = "Xbrl Documents (*.xbrl)|*.xbrl"

        If fdlg.ShowDialog = Windows.Forms.DialogResult.OK Then

            ' Removes the previous scratch copy before copying. A failed delete is ignored and the
            ' copy is still attempted.
            If File.Exists(str_importFilePath) = True Then
                Try
                    File.Delete(str_importFilePath)
                Catch ex As Exception

                End Try
            End If

            fileImportStatus = CopyFile(fdlg.FileName, str_importFilePath)
        End If

        Return fileImportStatus
    End Function

    Private Sub get_FinancialTagData()

        Dim financialtagBLL As New W23ACBLL.FinancialTag_BLL()
        ' The query is keyed by the context count and the accounting-policies ID, so both must
        ' already be set for the current document.
        ds_financial_tag = financialtagBLL.GetData(l_contextCount, int_accountingPoliciesID)
        financialtagBLL = Nothing

    End Sub

    ''' <summary>
    ''' Returns True only when ds_financial_tag has a FinancialTag table with at least one row whose
    ''' Presentationid equals l_contextCount. Any form type other than FormCCF and Form23AC gives
    ''' False.
    ''' </summary>
    Private Function check_presentation_data_presence(ByVal formType As String) As Boolean

        Dim isDataPresent As Boolean = False

        If Not ds_financial_tag Is Nothing Then
            If Not ds_financial_tag.Tables("FinancialTag") Is Nothing Then


                If formType = "FormCCF" Then

                    ' Both sides of this threshold run the same Select, so the result depends only
                    ' on whether a matching row exists.
                    If l_contextCount >= 26 Then

                        Dim drfinancialtag() As DataRow
                        ' With l_contextCount = 25, for example, the filter is
                        ' "Presentationid=25".
                        drfinancialtag = ds_financial_tag.Tables("FinancialTag").Select("Presentationid=" & l_contextCount)

                        If drfinancialtag.Length > 0 Then

                            isDataPresent = True
                        End If

                    Else
                        Dim drfinancialtag() As DataRow
                        drfinancialtag = ds_financial_tag.Tables("FinancialTag").Select("Presentationid=" & l_contextCount)
                        If drfinancialtag.Length > 0 Then

                            isDataPresent = True
                        End If
                    End If


                ElseIf formType = "Form23AC" Then

                    If l_contextCount >= 26 Then
                        Dim drfinancialtag() As DataRow
                        drfinancialtag = ds_financial_tag.Tables("FinancialTag").Select("Presentationid=" & l_contextCount)

                        If drfinancialtag.Length > 0 Then

                            isDataPresent = True
                        End If
                    Else
                        Dim drfinancialtag() As DataRow
                        drfinancialtag = ds_financial_tag.Tables("FinancialTag").Select("Presentationid=" & l_contextCount)
                        If drfinancialtag.Length > 0 Then

                            isDataPresent = True
                        End If
                    End If

                End If

            End If

        End If

        Return isDataPresent

    End Function

    Public Sub ImportBalanceSheet()

        Dim xmlNdList As XmlNodeList

        ' Continues only when a file was copied. A False result, meaning the picker was cancelled
        ' or the copy failed, goes to the message at the end.
        If ImportForm23AC() = True AndAlso File.Exists(str_importFilePath) Then


            ' DoEvents lets the wait form paint before the synchronous XML load and database work
            ' hold the UI thread.
            frm_wait_object = New frm_wait()
            frm_wait_object.Show()
            Application.DoEvents()

            xbrl_instance_doc = New XmlDocument()
            ' A malformed file makes Load throw an XmlException, which this method does not catch.
            xbrl_instance_doc.Load(str_importFilePath)

            '/*************************************************************/
            '/* Taking out Import XBRL Instance Document from full html file    */
            '/*************************************************************/

            xmlNdList = xbrl_instance_doc.GetElementsByTagName("xbrli:xbrl")

            ' If no xbrli:xbrl element is found, no import runs and no message is shown. The wait
            ' form is still disposed below. Otherwise the first match is reparsed on its own, so
            ' later tag lookups search only inside it.
            If xmlNdList.Count > 0 Then

                xmlDoc = New XmlDocument()
                xmlDoc.LoadXml(xmlNdList.Item(0).OuterXml)

                load_contexts()

                ' A positive ID leads to the update path, which may overwrite stored data. Zero,
                ' meaning no context table lists the tag, leads to the first-time save path in the
                ' Else branch.
                int_accountingPoliciesID = get_context(get_tagPr("Accounting_Policies_Of_Company_Text_Block"))
                If int_accountingPoliciesID > 0 Then

                    ' A missing FormType element yields "", so such a file falls through to the
                    ' "correct XBRL Instance" message.
                    If get_tagPr("FormType") = "FormCCF" Then

                        ' The order is required: determine_context sets l_contextCount, both data
                        ' queries read it, and the presence check filters on it.
                        determine_context("FormCCF")

                        get_data_PDFGeneration("FormCCF")

                        ' For example, a context count of 26 gives 2 concepts, while 25 gives 3.
                        If l_contextCount > 25 Then

                            l_conceptcount = 2
                        Else
                            l_conceptcount = 3

                        End If

                        get_FinancialTagData()

                        If check_presentation_data_presence("FormCCF") = False Then

                            save_financialTag("FormCCF")

                            frm_wait_object.Close()
                            Application.DoEvents()

                            MessageBox.Show("XBRL Instance of Form 23 AC/ACA Imported Successfully", "XBRL Information", MessageBoxButtons.OK, MessageBoxIcon.None)

                        Else
                            ' The wait form is hidden rather than closed so that it can be shown
                            ' again if the user confirms the overwrite.
                            frm_wait_object.Hide()
                            Application.DoEvents()

                            ' The prompt starts with the text of the accounting-policies tag.
                            ' Cancel closes the wait form and saves nothing.
                            If MessageBox.Show(Me.get_tagPr("Accounting_Policies_Of_Company_Text_Block") & " data displayed above will be overwritten with XBRL Instance. Do you want to continue?", "XBRL Information", MessageBoxButtons.OKCancel, MessageBoxIcon.None) = Windows.Forms.DialogResult.OK Then
                                frm_wait_object.Show()
                                Application.DoEvents()

                                save_financialTag("FormCCF")

                                frm_wait_object.Close()
                                Application.DoEvents()

                                MessageBox.Show("XBRL Instance of Form 23 AC/ACA Imported Successfully", "XBRL Information", MessageBoxButtons.OK, MessageBoxIcon.None)

                            Else
                                frm_wait_object.Close()
                                Application.DoEvents()
                            End If

                        End If

                    ElseIf get_tagPr("FormType") = "Form23AC" Then

                        determine_context("Form23AC")

                        get_data_PDFGeneration("Form23AC")

                        If l_contextCount > 25 Then

                            l_conceptcount = 2
                        Else
                            l_conceptcount = 3

                        End If

                        get_FinancialTagData()

                        If check_presentation_data_presence("Form23AC") = False Then

                            save_financialTag("Form23AC")

                            frm_wait_object.Close()
                            Application.DoEvents()

                            MessageBox.Show("XBRL Instance of Form 23 AC/ACA Imported Successfully", "XBRL Information", MessageBoxButtons.OK, MessageBoxIcon.None)

                        Else
                            frm_wait_object.Hide()
                            Application.DoEvents()

                            If MessageBox.Show(Me.get_tagPr("Accounting_Policies_Of_Company_Text_Block") & " data displayed above will be overwritten with XBRL Instance. Do you want to continue?", "XBRL Information", MessageBoxButtons.OKCancel, MessageBoxIcon.None) = Windows.Forms.DialogResult.OK Then

                                frm_wait_object.Show()
                                Application.DoEvents()

                                save_financialTag("Form23AC")

                                frm_wait_object.Close()
                                Application.DoEvents()

                                MessageBox.Show("XBRL Instance of Form 23 AC/ACA Imported Successfully", "XBRL Information", MessageBoxButtons.OK, MessageBoxIcon.None)

                            Else
                                frm_wait_object.Close()
                                Application.DoEvents()
                            End If

                        End If

                    Else

                        frm_wait_object.Close()
                        Application.DoEvents()

                        MessageBox.Show("Please Load the correct XBRL Instance of Form 23", "XBRL Information", MessageBoxButtons.OK, MessageBoxIcon.None)
                    End If

                Else
                    ' This runs when no context matches the accounting-policies tag. A record is
                    ' saved first, and financial tags are saved afterwards without any overwrite
                    ' prompt.
                    str_formType = get_tagPr("FormType")

                    If str_formType = "FormCCF" Then
                        ' When save_Ccf returns False, nothing further runs and no message is
                        ' shown; only the final Dispose happens.
                        If save_Ccf() = True Then
                            determine_context("FormCCF")

                            save_contexts()

                            ' Val returns 0 for empty or non-numeric text, so a missing tag skips
                            ' the attachment import.
                            If Val(get_tagPr("Type_of_document_content_attached_in_2nd_part_of_form")) > 0 Then

                                importAttachment()
                            End If

                            determine_context("FormCCF")

                            get_data_PDFGeneration("FormCCF")

                            If l_contextCount > 25 Then

                                l_conceptcount = 2
                            Else
                                l_conceptcount = 3

                            End If

                            get_FinancialTagData()

                            save_financialTag("FormCCF")

                            frm_wait_object.Close()
                            Application.DoEvents()

                            MessageBox.Show("XBRL Instance of Form 23 AC/ACA Loaded Successfully", "XBRL Information", MessageBoxButtons.OK, MessageBoxIcon.None)
                        End If

                    ElseIf str_formType = "Form23AC" Then

                        ' As with FormCCF, a False result from save_Balance ends the import
                        ' silently.
                        If save_Balance() = True Then
                            determine_context("Form23AC")

                            get_data_PDFGeneration("Form23AC")

                            If l_contextCount > 25 Then

                                l_conceptcount = 2
                            Else
                                l_conceptcount = 3

                            End If

                            get_FinancialTagData()

                            save_financialTag("Form23AC")

                            frm_wait_object.Close()
                            Application.DoEvents()

                            MessageBox.Show("XBRL Instance of Form 23 AC/ACA Loaded Successfully", "XBRL Information", MessageBoxButtons.OK, MessageBoxIcon.None)
                        End If

                    Else

                        frm_wait_object.Close()
                        Application.DoEvents()

                        MessageBox.Show("Please Load the correct XBRL Instance of Form 23", "XBRL Information", MessageBoxButtons.OK, MessageBoxIcon.None)
                    End If

                End If

            End If


            ' Runs after every branch, including those that already closed the wait form.
            frm_wait_object.Dispose()
            Application.DoEvents()
        Else

            MessageBox.Show("Please Load the correct XBRL Instance of Form 23", "XBRL Information", MessageBoxButtons.OK, MessageBoxIcon.None)
        End If


    End Sub
    ''' <summary>
    ''' Searches every table in ds_context except the one named Context for a row whose ContextTag
    ''' equals the given name. It returns that table's name as an integer, so those tables must have
    ''' numeric names or CInt throws. It returns 0 when ds_context is Nothing or nothing matches,
    ''' and the first matching table wins.
    ''' </summary>
    Private Function get_context(ByVal str_tagName As String) As Integer

        Dim formcontext_count As Integer = 0

        If Not ds_context Is Nothing Then
            For Each dt As DataTable In ds_context.Tables
                If dt.TableName <> "Context" Then

                    Dim drcontext() As DataRow
                    ' Single quotes are doubled for the DataTable filter syntax, so a tag a'b
                    ' becomes 'a''b'.
                    drcontext = dt.Select("ContextTag='" + Replace(str_tagName, "'", "''") + "'")
                    If drcontext.Length > 0 Then
                        formcontext_count = CInt(dt.TableName)

                        Exit For
                    End If

                End If

            Next
        End If

        Return formcontext_count

    End Function
    Private Sub get_data_PDFGeneration(ByVal ReportAbbr As String)

        Dim presBll As New W23ACBLL.Presentation_BLL()
        ' The result depends on the report type, l_contextCount and int_accountingPoliciesID, so
        ' determine_context and the accounting-policies lookup must have run first.
        ds_financial_values = presBll.GetdataPDFGeneration(ReportAbbr, l_contextCount, int_accountingPoliciesID)

        presBll = Nothing

    End Sub

    ''' <summary>
    ''' Leaves l_contextCount and l_periodCount unchanged when the document has no element with this
    ''' name, so earlier values carry over.
    ''' </summary>
    Private Sub determine_context(ByVal str As String)

        Dim xmlnodeList As XmlNodeList
        xmlnodeList = xmlDoc.GetElementsByTagName(str)

        If xmlnodeList.Count > 0 Then
            ' Takes the first two characters of the cleaned text, passes them to GetNumericValue
            ' and subtracts 2. If that yields 27, l_contextCount becomes 25 and l_periodCount 24.
            ' Text shorter than two characters makes Substring throw ArgumentOutOfRangeException.
            l_contextCount = CInt(GetNumericValue(CleanStringForXML(xmlnodeList.Item(0).InnerText).Substring(0, 2), "") - 2)
            l_periodCount = l_contextCount - 1
        End If

    End Sub

    ''' <summary>
    ''' Returns the cleaned inner text of the first element in xmlDoc whose qualified name matches,
    ''' so a namespace prefix must be part of tagName. It returns "" when there is no match, and
    ''' callers treat that as absent.
    ''' </summary>
    Private Function get_tagPr(ByVal tagName As String) As String

        Dim strValue As String = ""
        Dim prxmlnodeList As XmlNodeList

        prxmlnodeList = xmlDoc.GetElementsByTagName(tagName)

        If prxmlnodeList.Count > 0 Then
            strValue = CleanStringForXML(prxmlnodeList.Item(0).InnerText)
        End If

        Return strValue

    End Function
End Class
