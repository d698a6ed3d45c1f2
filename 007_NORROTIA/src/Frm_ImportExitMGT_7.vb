Imports W23ACBLL
Imports BrasatiaException
Imports System.Xml

''' <summary>
''' Imports an earlier year's annual-return figures from an XmlDocument into the company's records,
''' one section at a time. The caller first passes the form type, company id, financial year and
''' document through SendOption. That call loads the director list and the tag-mapping metadata, and
''' clears data already stored for the previous year. When Import is pressed, the ticked grid rows
''' are walked in grid order and each caption runs a fixed set of ImportWizard methods. Each of
''' those reads elements from xmlDoc, fills a shared MGT7, GeneralInfo_BLL or FormMGtAdditional_BLL
''' object record by record, and inserts the batch for companyId, mostly stamped with fyear - 1.
''' Names and change dates gathered by ImportWizard_26 are held in form-level hashtables and
''' consumed later by ImportWizard_8.
''' </summary>
Public Class Frm_ImportExitMGT_7

    ''' <summary>
    ''' Section captions shown in the grid. Script_brn_Click matches these exact strings, so a
    ''' caption changed here must be changed there too.
    ''' </summary>
    Dim arryList As New ArrayList
    Dim formType As String
    ''' <summary>
    ''' Company the imported rows belong to. Every Insert and InsertMGT call passes it, and
    ''' GetDirectorList and GetImportData read it, so SendOption must set it before anything else
    ''' runs.
    ''' </summary>
    Dim companyId As Integer
    ''' <summary>
    ''' Source document for every section. All lookups use GetElementsByTagName on it, so a tag is
    ''' matched anywhere in the tree, not only under a particular parent.
    ''' </summary>
    Dim xmlDoc As XmlDocument
    ''' <summary>
    ''' Batch builder for share, debenture, securities and investor records. Each method that
    ''' batches through it creates a new instance before adding records, so one section's records
    ''' are not inserted with another's.
    ''' </summary>
    Dim MGT7 As MGT7
    ''' <summary>
    ''' Error holder handed to each Insert and InsertMGT call. Most sections take a fresh one from
    ''' getNewObject before building their batch.
    ''' </summary>
    Dim objException As BrasatiaException.BrasatiaException
    ''' <summary>
    ''' Result of the previous-year lookup in GetDataFormMGT_7. It only decides whether the delete
    ''' runs.
    ''' </summary>
    Dim DsImport As DataSet
    ''' <summary>
    ''' Financial year from SendOption. Almost every imported record is stamped with fyear - 1, so
    ''' 2016 gives 2015. The metadata and general data in GetImportData are fetched with fyear
    ''' itself.
    ''' </summary>
    Dim fyear As Integer
    ''' <summary>
    ''' Batch builder for general-info sections such as stock codes, business activities, meetings
    ''' and penalties. It is recreated per section before records are added.
    ''' </summary>
    Dim _genInfoBLL As GeneralInfo_BLL
    ''' <summary>
    ''' Batch builder for KMP and remuneration records used by ImportWizard_26 and ImportWizard_8.
    ''' It is recreated for each group before records are added.
    ''' </summary>
    Dim _fromAddtional As FormMGtAdditional_BLL
    ''' <summary>
    ''' Tag-mapping rows for ImportWizard_23, loaded in GetImportData. Its MasTrans table names the
    ''' XML tag, the conversion type and the target element for each value.
    ''' </summary>
    Dim dsTransWorkSheet32 As DataSet
    Dim dsGeneraData As DataSet
    ''' <summary>
    ''' Directors of the company, loaded once by GetDirectorList. GetDirectorId scans its
    ''' director_master table to turn a name into a dId.
    ''' </summary>
    Dim dsDirectorList As DataSet
    Dim objDBCDirector As DirectorMaster
    Dim htDirFromXml As New Hashtable
    ''' <summary>
    ''' Lookup consulted by ImportWizard_26 and ImportWizard_8. Only names present as its keys are
    ''' imported, and the stored value is what GetDirectorId matches against each director's full
    ''' name.
    ''' </summary>
    Dim htDirFromDB As New Hashtable
    ''' <summary>
    ''' Maps a trimmed name to its change-date text with hyphens removed. ImportWizard_26 fills it
    ''' and ImportWizard_8 drains it, turning each entry into a Cessation record.
    ''' </summary>
    Dim htDirKmpFundChangeDate As New Hashtable

#Region "SendOption"
    ''' <summary>
    ''' Must be called before the user presses Import, because it sets the state every ImportWizard
    ''' method reads. It then loads directors, loads the tag metadata and clears the previous year's
    ''' stored data. The three loaders need companyId and fyear, which is why the fields are
    ''' assigned first.
    ''' </summary>
    Public Sub SendOption(ByVal formtype As String, ByVal compId As Integer, ByVal _fyear1 As Integer, ByVal xmldoc1 As XmlDocument)
        Me.formType = formtype
        Me.companyId = compId
        fyear = _fyear1
        Me.xmlDoc = xmldoc1
        GetDirectorList()
        GetImportData()
        GetDataFormMGT_7()
    End Sub
#End Region

#Region "Show DGrid"
    ''' <summary>
    ''' Adds one grid row per caption. The grid starts empty and users cannot add rows, so the row
    ''' index returned by Rows.Add equals i. The caption lands in the Form Name column (cell 1),
    ''' while cell 0 is the tick box read by Script_brn_Click.
    ''' </summary>
    Private Sub ShowDG()
        Dim shar As Integer = arryList.Add("Share Capital")
        Dim allot As Integer = arryList.Add("Allotment of Shares")
        Dim reg As Integer = arryList.Add("Registration Of Transfer")
        arryList.Add("Other details")

        For i As Integer = 0 To arryList.Count - 1
            Dim j As Integer = gdv_Import.Rows.Add()
            gdv_Import.Rows(i).Cells(1).Value = arryList.Item(i)
        Next
    End Sub
#End Region

#Region "Select Option"
    ''' <summary>
    ''' Runs the import for every ticked row, in grid order. Registration Of Transfer is listed
    ''' before Other details, so when both are ticked ImportWizard_26 fills htDirKmpFundChangeDate
    ''' before ImportWizard_8 reads it. With only Other details ticked, that table gets nothing from
    ''' this pass.
    ''' </summary>
    Private Sub Script_brn_Click()


        For Each dRow As DataGridViewRow In gdv_Import.Rows
            ' An untouched tick cell holds Nothing, which does not compare equal to True, so rows
            ' never clicked are skipped along with unticked ones.
            If ((dRow.Cells(0).Value = True) And (dRow.Cells(1).Value = "Share Capital")) Then
                ImportWizard_13()
                ImportWizard_14()

            ElseIf (dRow.Cells(0).Value = True) And (dRow.Cells(1).Value = "Allotment of Shares") Then
                ' Debentures first, then securities. Each runs its own Insert, so one having no
                ' data does not stop the other.
                Import_Wizard_18()
                ImportWizard_19()
            ElseIf ((dRow.Cells(0).Value = True) And (dRow.Cells(1).Value = "Registration Of Transfer")) Then
                ' These five sections are independent batches except that ImportWizard_26 leaves
                ' change dates in htDirKmpFundChangeDate for ImportWizard_8 in the Other details
                ' branch.
                ImportWizard_23()
                ImportWizard_24()
                ImportWizard_25()
                ImportWizard_26()
                ImportWizard_29()
            ElseIf ((dRow.Cells(0).Value = True) And (dRow.Cells(1).Value = "Other details")) Then
                ' Val reads leading digits and gives 0 for an empty or missing tag, so the
                ' holdings section runs only for a positive value such as "2".
                If Val(GetValueFromXML("other_3")) > 0 Then
                    ImportWizard_33()
                End If
                ImportWizard_27()
                ' GetValueFromXML returns an empty string for a missing tag, and "" <> "NO" is
                ' true. ImportWizard_40 therefore runs unless the tag reads exactly NO, and it
                ' still does nothing when no d43_w_penalty element exists.
                If (GetValueFromXML("107") <> "NO") Then
                    ImportWizard_40()
                End If
                ' Same rule for the compounding section: it is skipped only when tag 108 reads
                ' exactly NO.
                If (GetValueFromXML("108") <> "NO") Then
                    ImportWizard_16()
                End If
                ' Runs last in this branch so it picks up any change dates collected by
                ' ImportWizard_26 in the transfer branch of the same pass.
                ImportWizard_8()
            End If
        Next

        ' The form is closed before the confirmation appears. The message is shown whatever each
        ' section's insert returned, since none of the section methods pass a result back.
        Me.Close()

        Dim a As DialogResult = MessageBox.Show("Data imported successfully.", ApplicationSetting.MessageCaption, MessageBoxButtons.OK, MessageBoxIcon.Information)

    End Sub
#End Region

#Region "Get Director List"
    ''' <summary>
    ''' Loads the company's directors into dsDirectorList. The DirectorMaster instance is released
    ''' right after because only the DataSet is kept.
    ''' </summary>
    Private Sub GetDirectorList()
        objDBCDirector = New DirectorMaster
        dsDirectorList = objDBCDirector.GetDirectorList(companyId)
        objDBCDirector = Nothing
        htDirFromDB.Clear()
        If Not dsDirectorList Is Nothing AndAlso Not dsDirectorList.Tables("director_master") Is Nothing Then
            For Each directorRow As DataRow In dsDirectorList.Tables("director_master").Rows
                Dim fullDirName As String = ApplicationFunction.FullName(ApplicationFunction.NullToDefault(directorRow("dFristName"), ""), ApplicationFunction.NullToDefault(directorRow("dMiddleName"), ""), ApplicationFunction.NullToDefault(directorRow("dLastName"), "")).Trim()
                If fullDirName <> "" AndAlso Not htDirFromDB.Contains(fullDirName) Then
                    htDirFromDB.Add(fullDirName, fullDirName)
                End If
            Next
        End If
    End Sub
#End Region

    ''' <summary>
    ''' Shows the CIN and a period such as 2015-2016. Because + binds tighter than &amp;,
    ''' GetFinancialYear() + 1 is computed as a number before being joined to the text. The grid is
    ''' filled last.
    ''' </summary>
    Private Sub Frm_ImportExitMGT_7_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.lbl_cin.Text = ApplicationSetting.GetCIN()
        Me.lbl_fyear.Text = ApplicationSetting.GetFinancialYear() & "-" & ApplicationSetting.GetFinancialYear() + 1
        Me.ShowDG()
    End Sub

    ''' <summary>
    ''' Cancelling stops the grid from raising its default error dialog when a cell value cannot be
    ''' formatted or parsed.
    ''' </summary>
    Private Sub gdv_Import_DataError(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles gdv_Import.DataError

        e.Cancel = True
    End Sub

    ''' <summary>
    ''' Commits a tick as soon as the box is clicked. Without this the new value stays in the
    ''' editing control until the cell loses focus, and Script_brn_Click could read the old state.
    ''' </summary>
    Private Sub gdv_Import_CurrentCellDirtyStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles gdv_Import.CurrentCellDirtyStateChanged
        If gdv_Import.IsCurrentCellDirty Then
            gdv_Import.CommitEdit(DataGridViewDataErrorContexts.Commit)
        End If
    End Sub

#Region "Delete Old Data"
    ''' <summary>
    ''' Looks up rows already stored for fyear - 1 under the current user and deletes them when any
    ''' exist, so an import does not stack on top of an earlier one. For example, fyear 2016 clears
    ''' 2015. It runs from SendOption and again from btn_Save_Click.
    ''' </summary>
    Private Sub GetDataFormMGT_7()
        MGT7 = New MGT7
        objException = BrasatiaException.BrasatiaException.getNewObject()
        DsImport = MGT7.GetDataFormMGT17(fyear - 1, objException, ApplicationSetting.UserName)
        ' Each level is checked because the lookup may give no DataSet or no DataFormMGT17 table.
        ' The delete is attempted only when that table has at least one row.
        If DsImport IsNot Nothing Then
            If DsImport.Tables("DataFormMGT17") IsNot Nothing Then
                If DsImport.Tables("DataFormMGT17").Rows.Count > 0 Then
                    Dim deletData As Boolean = MGT7.deleteGetDataFormMGT17(fyear - 1, objException, ApplicationSetting.UserName)
                End If
            End If

        End If
        ' Released here; each import section creates its own MGT7.
        MGT7 = Nothing
    End Sub
#End Region

#Region " Import Wizard_13"
    ''' <summary>
    ''' Equity share capital. It runs only when others_16 is a positive number, then turns each
    ''' child of the first othR_32_details element into one master share record. Every child gets
    ''' the same class, type and year plus its own value list from the ImportWizard_13 function, and
    ''' all records go in one Insert at the end. If the element is missing or has no children,
    ''' nothing is created or inserted.
    ''' </summary>
    Private Sub ImportWizard_13()
        If Val(GetValueFromXML("others_16")) > 0 Then
            Dim nodeOfxml As XmlNodeList
            nodeOfxml = xmlDoc.GetElementsByTagName("othR_32_details")
            If nodeOfxml.Count > 0 Then
                If nodeOfxml.Item(0).ChildNodes.Count > 0 Then
                    objException = BrasatiaException.BrasatiaException.getNewObject()
                    MGT7 = New MGT7
                    Dim cnod As XmlNode
                    For Each cnod In nodeOfxml.Item(0).ChildNodes
                        MGT7.DataSharedetais_MGT_7.ClassName = "20105"
                        MGT7.DataSharedetais_MGT_7.Type = "EquitySharecaptal"
                        MGT7.DataSharedetais_MGT_7.Fyear = fyear - 1
                        ' Childs is assigned afresh for each child node, so
                        ' AddMasterShareDetailsFormMGT7 has to run inside the loop before the next
                        ' child replaces the list.
                        MGT7.DataPEFormMGT7.Childs = ImportWizard_13(cnod)
                        MGT7.AddMasterShareDetailsFormMGT7()
                    Next

                    ' One Insert covers every child added in the loop.
                    Dim isInserted As Boolean = MGT7.Insert(objException, companyId)
                End If
            End If
        End If
    End Sub
#End Region

#Region " Import Wizard_13 "
    ''' <summary>
    ''' Maps the child elements of one share node to FormMGT7 entities through GetValue, pairing
    ''' each known element name with a fixed tag id. Missing elements are skipped, so the list holds
    ''' only what the node carries and may be empty. The list follows the order of these checks, not
    ''' the element order in the XML.
    ''' </summary>
    Private Function ImportWizard_13(ByVal xmlnod As XmlNode) As Generic.List(Of W23ACEntity.EntityBaseNew)
        Dim listEntity As New List(Of W23ACEntity.EntityBaseNew)
        If (xmlnod("no-of-share") IsNot Nothing) Then
            listEntity.Add(GetValue("14", ApplicationFunction.ConvertToStringBeforESAPI(xmlnod("no-of-share").InnerText)))
        End If
        If (xmlnod("nominal-amt") IsNot Nothing) Then
            listEntity.Add(GetValue("72", ApplicationFunction.ConvertToStringBeforESAPI(xmlnod("nominal-amt").InnerText)))
        End If
        If (xmlnod("total-amt") IsNot Nothing) Then
            listEntity.Add(GetValue("20", ApplicationFunction.ConvertToStringBeforESAPI(xmlnod("total-amt").InnerText)))
        End If
        If (xmlnod("amt-receive") IsNot Nothing) Then
            listEntity.Add(GetValue("16", ApplicationFunction.ConvertToStringBeforESAPI(xmlnod("amt-receive").InnerText)))
        End If
        If (xmlnod("total-share-capital") IsNot Nothing) Then
            listEntity.Add(GetValue("27", ApplicationFunction.ConvertToStringBeforESAPI(xmlnod("total-share-capital").InnerText)))
        End If
        If (xmlnod("bal-amt-calls") IsNot Nothing) Then
            listEntity.Add(GetValue("28", ApplicationFunction.ConvertToStringBeforESAPI(xmlnod("bal-amt-calls").InnerText)))
        End If
        If (xmlnod("value-calls") IsNot Nothing) Then
            listEntity.Add(GetValue("29", ApplicationFunction.ConvertToStringBeforESAPI(xmlnod("value-calls").InnerText)))
        End If
        If (xmlnod("num-call-paid") IsNot Nothing) Then
            listEntity.Add(GetValue("30", ApplicationFunction.ConvertToStringBeforESAPI(xmlnod("num-call-paid").InnerText)))
        End If
        If (xmlnod("bal-number-call") IsNot Nothing) Then
            listEntity.Add(GetValue("33", ApplicationFunction.ConvertToStringBeforESAPI(xmlnod("bal-number-call").InnerText)))
        End If
        If (xmlnod("value-each-call") IsNot Nothing) Then
            listEntity.Add(GetValue("34", ApplicationFunction.ConvertToStringBeforESAPI(xmlnod("value-each-call").InnerText)))
        End If
        If (xmlnod("total-amt-calls") IsNot Nothing) Then
            listEntity.Add(GetValue("31", ApplicationFunction.ConvertToStringBeforESAPI(xmlnod("total-amt-calls").InnerText)))
        End If
        If (xmlnod("total-paid-share") IsNot Nothing) Then
            listEntity.Add(GetValue("37", ApplicationFunction.ConvertToStringBeforESAPI(xmlnod("total-paid-share").InnerText)))
        End If

        Return listEntity
    End Function
#End Region

#Region "GetValueFromXML"
    ''' <summary>
    ''' Returns the text of the first element with this tag name anywhere in xmlDoc, passed through
    ''' ConvertToStringBeforESAPI. When no such element exists it returns an empty string, not
    ''' Nothing. A repeated tag yields only its first occurrence.
    ''' </summary>
    Private Function GetValueFromXML(ByVal tagName As String) As String
        Dim xmlValue As String = ""
        Dim xmlOfNode As XmlNodeList = xmlDoc.GetElementsByTagName(tagName)
        If xmlOfNode.Count > 0 Then
            xmlValue = ApplicationFunction.ConvertToStringBeforESAPI(xmlOfNode.Item(0).InnerText)
        End If

        Return xmlValue

    End Function
#End Region

#Region "get value"
    ''' <summary>
    ''' Builds one FormMGT7 entity for an equity-capital value: Id 0, the given tag id and text,
    ''' year fyear - 1 and FlagC1 MASTERFORM. GetValue_Mgt17 builds the same shape, and FlagC1 is
    ''' the only field that differs.
    ''' </summary>
    Private Function GetValue(ByVal sno As String, ByVal nvalue As String) As W23ACEntity.FormMGT7
        Dim entFormMgt7 As New W23ACEntity.FormMGT7
        entFormMgt7.Id = 0
        entFormMgt7.DataInput = nvalue
        entFormMgt7.TagId = sno
        entFormMgt7.Fyear = fyear - 1
        entFormMgt7.FlagC1 = "MASTERFORM"
        Return entFormMgt7
    End Function
#End Region

#Region "for Import Wizard 14"
    ''' <summary>
    ''' Redeemable preference capital. It uses the same gate, loop and single insert as
    ''' ImportWizard_13, but reads Schedule_5_othr_32_details, sets type RedeemPrefCapital and
    ''' builds values with the ImportWizard_14 function. Both methods test others_16, so neither
    ''' runs when that value is zero or missing.
    ''' </summary>
    Private Sub ImportWizard_14()
        If Val(GetValueFromXML("others_16")) > 0 Then
            Dim nodeOfxml As XmlNodeList
            nodeOfxml = xmlDoc.GetElementsByTagName("Schedule_5_othr_32_details")
            If nodeOfxml.Count > 0 Then
                If nodeOfxml.Item(0).ChildNodes.Count > 0 Then
                    objException = BrasatiaException.BrasatiaException.getNewObject()
                    MGT7 = New MGT7
                    Dim cnod As XmlNode
                    For Each cnod In nodeOfxml.Item(0).ChildNodes
                        MGT7.DataSharedetais_MGT_7.ClassName = "20105"
                        MGT7.DataSharedetais_MGT_7.Type = "RedeemPrefCapital"
                        MGT7.DataSharedetais_MGT_7.Fyear = fyear - 1
                        MGT7.DataPEFormMGT7.Childs = ImportWizard_14(cnod)
                        MGT7.AddMasterShareDetailsFormMGT7()
                    Next

                    Dim isInserted As Boolean = MGT7.Insert(objException, companyId)
                End If
            End If
        End If
    End Sub
#End Region

#Region " Import Wizard_14 "
    ''' <summary>
    ''' Same element-to-tag mapping as the ImportWizard_13 function, but with this section's tag ids
    ''' and GetValue_Mgt17, so the entities carry FlagC1 FormMGT7. Missing elements are skipped and
    ''' the list may be empty.
    ''' </summary>
    Private Function ImportWizard_14(ByVal xmlNode As XmlNode) As Generic.List(Of W23ACEntity.EntityBaseNew)
        Dim listEntity As New List(Of W23ACEntity.EntityBaseNew)
        If (xmlNode("no-of-share") IsNot Nothing) Then
            listEntity.Add(GetValue_Mgt17("1232", ApplicationFunction.ConvertToStringBeforESAPI(xmlNode("no-of-share").InnerText)))
        End If
        If (xmlNode("nominal-amt") IsNot Nothing) Then
            listEntity.Add(GetValue_Mgt17("1266", ApplicationFunction.ConvertToStringBeforESAPI(xmlNode("nominal-amt").InnerText)))
        End If
        If (xmlNode("total-amt") IsNot Nothing) Then
            listEntity.Add(GetValue_Mgt17("1264", ApplicationFunction.ConvertToStringBeforESAPI(xmlNode("total-amt").InnerText)))
        End If
        If (xmlNode("amt-receive") IsNot Nothing) Then
            listEntity.Add(GetValue_Mgt17("1239", ApplicationFunction.ConvertToStringBeforESAPI(xmlNode("amt-receive").InnerText)))
        End If
        If (xmlNode("total-share-capital") IsNot Nothing) Then
            listEntity.Add(GetValue_Mgt17("1262", ApplicationFunction.ConvertToStringBeforESAPI(xmlNode("total-share-capital").InnerText)))
        End If
        If (xmlNode("bal-amt-calls") IsNot Nothing) Then
            listEntity.Add(GetValue_Mgt17("1268", ApplicationFunction.ConvertToStringBeforESAPI(xmlNode("bal-amt-calls").InnerText)))
        End If
        If (xmlNode("value-calls") IsNot Nothing) Then
            listEntity.Add(GetValue_Mgt17("1270", ApplicationFunction.ConvertToStringBeforESAPI(xmlNode("value-calls").InnerText)))
        End If
        If (xmlNode("num-call-paid") IsNot Nothing) Then
            listEntity.Add(GetValue_Mgt17("1256", ApplicationFunction.ConvertToStringBeforESAPI(xmlNode("num-call-paid").InnerText)))
        End If
        If (xmlNode("bal-number-call") IsNot Nothing) Then
            listEntity.Add(GetValue_Mgt17("1272", ApplicationFunction.ConvertToStringBeforESAPI(xmlNode("bal-number-call").InnerText)))
        End If
        If (xmlNode("value-each-call") IsNot Nothing) Then
            listEntity.Add(GetValue_Mgt17("1273", ApplicationFunction.ConvertToStringBeforESAPI(xmlNode("value-each-call").InnerText)))
        End If
        If (xmlNode("total-amt-calls") IsNot Nothing) Then
            listEntity.Add(GetValue_Mgt17("1284", ApplicationFunction.ConvertToStringBeforESAPI(xmlNode("total-amt-calls").InnerText)))
        End If
        If (xmlNode("total-paid-share") IsNot Nothing) Then
            listEntity.Add(GetValue_Mgt17("1285", ApplicationFunction.ConvertToStringBeforESAPI(xmlNode("total-paid-share").InnerText)))
        End If
        Return listEntity
    End Function
#End Region

#Region "get value Mgt17"
    ''' <summary>
    ''' Like GetValue but with FlagC1 FormMGT7. Id is 0 and the year is fyear - 1.
    ''' </summary>
    Private Function GetValue_Mgt17(ByVal sno As String, ByVal nvalue As String) As W23ACEntity.FormMGT7
        Dim entFormMgt7 As New W23ACEntity.FormMGT7
        entFormMgt7.Id = 0
        entFormMgt7.DataInput = nvalue
        entFormMgt7.TagId = sno
        entFormMgt7.Fyear = fyear - 1
        entFormMgt7.FlagC1 = "FormMGT7"
        Return entFormMgt7
    End Function
#End Region


#Region "Import_Wizard_18"

    ''' <summary>
    ''' Reads each child of the first Debenture_trans_34_details element into one debenture transfer
    ''' record and inserts them in one batch. Each field is set only when its element exists. No
    ''' count tag gates this section; it depends only on the element being present with children.
    ''' </summary>
    Private Sub Import_Wizard_18()

        Dim nodeOfxml As XmlNodeList
        nodeOfxml = xmlDoc.GetElementsByTagName("Debenture_trans_34_details")
        If nodeOfxml.Count > 0 Then
            If nodeOfxml.Item(0).ChildNodes.Count > 0 Then
                objException = BrasatiaException.BrasatiaException.getNewObject()
                MGT7 = New MGT7
                Dim cnod As XmlNode
                For Each cnod In nodeOfxml.Item(0).ChildNodes
                    If cnod("reg_date") IsNot Nothing Then
                        ' The date is stored only when non-empty, with hyphens removed, so
                        ' 2015-03-31 becomes 20150331.
                        If cnod("reg_date").InnerText <> "" Then
                            MGT7.DataDebentureTransfer.Regdate = ApplicationFunction.ConvertToStringBeforESAPI(cnod("reg_date").InnerText).Replace("-", "")
                        End If

                    End If
                    If cnod("trans_type") IsNot Nothing Then
                        MGT7.DataDebentureTransfer.FlagC1 = ApplicationFunction.ConvertToStringBeforESAPI(cnod("trans_type").InnerText)
                    End If

                    ' TransferType is set from trans_type only for the four values listed here.
                    ' Any other value leaves TransferType unassigned in this pass, while FlagC1
                    ' still holds the text as read.
                    If MGT7.DataDebentureTransfer.FlagC1 = "Buyback" Then
                        MGT7.DataDebentureTransfer.TransferType = "Buyback"

                    ElseIf MGT7.DataDebentureTransfer.FlagC1 = "Conversion" Then
                        MGT7.DataDebentureTransfer.TransferType = "Conversion"

                    ElseIf MGT7.DataDebentureTransfer.FlagC1 = "Redemption" Then
                        MGT7.DataDebentureTransfer.TransferType = "Redemption"

                    ElseIf MGT7.DataDebentureTransfer.FlagC1 = "Others" Then
                        MGT7.DataDebentureTransfer.TransferType = "Others"

                    End If

                    If cnod("num_of_shares") IsNot Nothing Then
                        MGT7.DataDebentureTransfer.Numofshare = ApplicationFunction.ConvertToStringBeforESAPI(cnod("num_of_shares").InnerText)
                    End If

                    If cnod("amount") IsNot Nothing Then
                        MGT7.DataDebentureTransfer.Amount = ApplicationFunction.ConvertToStringBeforESAPI(cnod("amount").InnerText)
                    End If

                    If cnod("ledger_folio") IsNot Nothing Then
                        MGT7.DataDebentureTransfer.LedgerfolioTransferor = ApplicationFunction.ConvertToStringBeforESAPI(cnod("ledger_folio").InnerText)
                    End If

                    If cnod("transferor_name") IsNot Nothing Then
                        MGT7.DataDebentureTransfer.TranferoeLName = ApplicationFunction.ConvertToStringBeforESAPI(cnod("transferor_name").InnerText)
                    End If

                    If cnod("transferor_fname") IsNot Nothing Then
                        MGT7.DataDebentureTransfer.TranferoeFName = ApplicationFunction.ConvertToStringBeforESAPI(cnod("transferor_fname").InnerText)
                    End If

                    If cnod("transferor_mname") IsNot Nothing Then
                        MGT7.DataDebentureTransfer.TranferoeMName = ApplicationFunction.ConvertToStringBeforESAPI(cnod("transferor_mname").InnerText)
                    End If

                    If cnod("transferee_fname") IsNot Nothing Then
                        MGT7.DataDebentureTransfer.TransfereeFName = ApplicationFunction.ConvertToStringBeforESAPI(cnod("transferee_fname").InnerText)
                    End If

                    If cnod("transferee_mname") IsNot Nothing Then
                        MGT7.DataDebentureTransfer.TransfereeMName = ApplicationFunction.ConvertToStringBeforESAPI(cnod("transferee_mname").InnerText)
                    End If

                    If cnod("transferee_lname") IsNot Nothing Then
                        MGT7.DataDebentureTransfer.TransfereeLName = ApplicationFunction.ConvertToStringBeforESAPI(cnod("transferee_lname").InnerText)
                    End If
                    ' Every record carries the year fyear - 1 in FlagN1, set just before it is
                    ' added.
                    MGT7.DataDebentureTransfer.FlagN1 = fyear - 1
                    MGT7.AddDebentureTransfer()

                Next
                ' A single Insert covers all the children added in the loop.
                Dim isInserted As Boolean = MGT7.Insert(objException, companyId)

            End If

        End If
    End Sub
#End Region


#Region "import_wizard_19"
    ''' <summary>
    ''' Securities. Each child of the first securieties_35_details element that has a security_type
    ''' becomes one securities record. Children without one are skipped entirely, including their
    ''' other fields.
    ''' </summary>
    Private Sub ImportWizard_19()

        Dim nodeOfxml As XmlNodeList
        nodeOfxml = xmlDoc.GetElementsByTagName("securieties_35_details")
        If nodeOfxml.Count > 0 Then
            If nodeOfxml.Item(0).ChildNodes.Count > 0 Then
                objException = BrasatiaException.BrasatiaException.getNewObject()
                MGT7 = New MGT7
                Dim cnod As XmlNode
                ' Enumerating an XmlNode yields its child nodes, so this walks the same children
                ' as ChildNodes would.
                For Each cnod In nodeOfxml.Item(0)
                    If cnod("security_type") IsNot Nothing Then
                        MGT7.DataSecuDetailMGT7.Fyear = fyear - 1
                        MGT7.DataSecuDetailMGT7.Type = ApplicationFunction.ConvertToStringBeforESAPI(cnod("security_type").InnerText)
                        If cnod("num-of-security") IsNot Nothing Then
                            MGT7.DataSecuDetailMGT7.SecurityNumber = ApplicationFunction.ConvertToStringBeforESAPI(cnod("num-of-security").InnerText)
                        End If
                        If cnod("nominal_value_of_shares") IsNot Nothing Then
                            ' NominalValue and TotpaidUpvalue go through Val and are stored as
                            ' numbers, so "10.50" gives 10.5 and an empty value gives 0. The other
                            ' fields keep their text.
                            MGT7.DataSecuDetailMGT7.NominalValue = Val(cnod("nominal_value_of_shares").InnerText)
                        End If
                        If cnod("totnominal_value") IsNot Nothing Then
                            MGT7.DataSecuDetailMGT7.TotNominalValue = ApplicationFunction.ConvertToStringBeforESAPI(cnod("totnominal_value").InnerText)
                        End If
                        If cnod("paid_up_shares") IsNot Nothing Then
                            MGT7.DataSecuDetailMGT7.PaidUpvalue = ApplicationFunction.ConvertToStringBeforESAPI(cnod("paid_up_shares").InnerText)
                        End If
                        If cnod("totpaid_up_value") IsNot Nothing Then
                            MGT7.DataSecuDetailMGT7.TotpaidUpvalue = Val(cnod("totpaid_up_value").InnerText)
                        End If
                        MGT7.AddDataSecurites()
                    End If

                Next
                Dim isInserted As Boolean = MGT7.Insert(objException, companyId)

            End If

        End If
    End Sub
#End Region

#Region "ImportWizard_23"
    ''' <summary>
    ''' Copies values whose mapping comes from the MasTrans metadata rather than from fixed code.
    ''' Two passes run over all MasTrans rows sorted by fid: GenInfo rows fill general-info records
    ''' and Sharecapital rows fill form records. Each pass takes only rows whose fFrequencey is 3 or
    ''' 4. The value comes from the XML tag named in xBRLTag, is converted by fType, and elementName
    ''' says where it is stored. GetImportData must already have loaded dsTransWorkSheet32.
    ''' </summary>
    Private Sub ImportWizard_23()
        Dim dr() As DataRow
        Dim i = 0
        If Not dsTransWorkSheet32 Is Nothing Then
            If Not dsTransWorkSheet32.Tables("MasTrans") Is Nothing Then
                ' This Select only decides whether the pass runs at all: some GENERALPAGE row with
                ' a null FlagN2 must exist. The loop below then reads every row, not just the
                ' selected ones.
                dr = dsTransWorkSheet32.Tables("MasTrans").Select("pagename='GENERALPAGE' and FlagN2 is null", "fid")
                If dr.Length > 0 Then
                    _genInfoBLL = New GeneralInfo_BLL
                    For Each drow As DataRow In dsTransWorkSheet32.Tables("MasTrans").Select("", "fid")
                        If ApplicationFunction.NullToDefault(drow("tagtype"), "en") = "GenInfo" And (ApplicationFunction.NullToDefault(drow("fFrequencey"), "en") = 3 Or ApplicationFunction.NullToDefault(drow("fFrequencey"), "en") = 4) Then
                            ' fType 0 stores the tag text with hyphens stripped by AE_XMLBase, so
                            ' 2015-04-01 becomes 20150401. fType 2 turns yes, no and not
                            ' applicable into 1, 2 and 3, and anything else, including a missing
                            ' tag, into 0. Other fTypes store the text as read. For example, tag
                            ' text no with fType 2 stores 2.
                            If ApplicationFunction.ConvertToStringBeforESAPI(drow("fType")) = 0 Then
                                _genInfoBLL.Data_GeneralInfo.Data = AE_XMLBase(ApplicationFunction.ConvertToStringBeforESAPI(drow("xBRLTag")))
                            ElseIf ApplicationFunction.ConvertToStringBeforESAPI(drow("fType")) = 2 Then
                                If GetValueFromXML(ApplicationFunction.ConvertToStringBeforESAPI(drow("xBRLTag"))) = "yes" Then
                                    _genInfoBLL.Data_GeneralInfo.Data = 1
                                ElseIf GetValueFromXML(ApplicationFunction.ConvertToStringBeforESAPI(drow("xBRLTag"))) = "no" Then
                                    _genInfoBLL.Data_GeneralInfo.Data = 2
                                ElseIf GetValueFromXML(ApplicationFunction.ConvertToStringBeforESAPI(drow("xBRLTag"))) = "not applicable" Then
                                    _genInfoBLL.Data_GeneralInfo.Data = 3
                                Else
                                    _genInfoBLL.Data_GeneralInfo.Data = 0
                                End If
                            Else
                                _genInfoBLL.Data_GeneralInfo.Data = GetValueFromXML(ApplicationFunction.ConvertToStringBeforESAPI(drow("xBRLTag")))
                            End If
                            _genInfoBLL.Data_GeneralInfo.Elementname = ApplicationFunction.ConvertToStringBeforESAPI(drow("elementName"))
                            _genInfoBLL.Data_GeneralInfo.Fyear = fyear - 1
                            _genInfoBLL.Data_GeneralInfo.FlagC1 = "Mgt7"
                            _genInfoBLL.AddGeneralInfo()
                            ' Counts records added, so InsertMGT is called only when at least one
                            ' row matched.
                            i += 1
                        End If
                    Next
                    If i > 0 Then
                        Dim flag As Boolean = _genInfoBLL.InsertMGT(companyId, objException)
                    End If
                End If
                i = 0
                ' Second pass with the same conversion rules. It stores into MGT7.DataFormMGT7 and
                ' uses elementName as the TagId.
                dr = dsTransWorkSheet32.Tables("MasTrans").Select("pagename='Sharecapital' and FlagN2 is null", "fid")
                If dr.Length > 0 Then
                    MGT7 = New MGT7
                    For Each drow As DataRow In dsTransWorkSheet32.Tables("MasTrans").Select("", "fid")
                        If ApplicationFunction.NullToDefault(drow("tagtype"), "en") = "Sharecapital" And (ApplicationFunction.NullToDefault(drow("fFrequencey"), "en") = 3 Or ApplicationFunction.NullToDefault(drow("fFrequencey"), "en") = 4) Then
                            If ApplicationFunction.ConvertToStringBeforESAPI(drow("fType")) = 0 Then
                                MGT7.DataFormMGT7.DataInput = AE_XMLBase(ApplicationFunction.ConvertToStringBeforESAPI(drow("xBRLTag")))
                            ElseIf ApplicationFunction.ConvertToStringBeforESAPI(drow("fType")) = 2 Then
                                If GetValueFromXML(ApplicationFunction.ConvertToStringBeforESAPI(drow("xBRLTag"))) = "yes" Then
                                    MGT7.DataFormMGT7.DataInput = 1
                                ElseIf GetValueFromXML(ApplicationFunction.ConvertToStringBeforESAPI(drow("xBRLTag"))) = "no" Then
                                    MGT7.DataFormMGT7.DataInput = 2
                                ElseIf GetValueFromXML(ApplicationFunction.ConvertToStringBeforESAPI(drow("xBRLTag"))) = "not applicable" Then
                                    MGT7.DataFormMGT7.DataInput = 3
                                Else
                                    MGT7.DataFormMGT7.DataInput = 0
                                End If
                            Else
                                MGT7.DataFormMGT7.DataInput = GetValueFromXML(ApplicationFunction.ConvertToStringBeforESAPI(drow("xBRLTag")))
                            End If
                            MGT7.DataFormMGT7.TagId = ApplicationFunction.ConvertToStringBeforESAPI(drow("elementName"))
                            MGT7.DataFormMGT7.Fyear = fyear - 1
                            MGT7.AddDataFormMGT7()
                            i += 1
                        End If
                    Next
                    If i > 0 Then
                        ' Uses the objException the form already holds; this method does not
                        ' request a new one.
                        MGT7.Insert(objException, companyId)
                    End If
                End If
            End If
        End If
    End Sub
#End Region


    ''' <summary>
    ''' Loads the tag-mapping DataSet used by ImportWizard_23 and the company's general data, both
    ''' for fyear itself rather than fyear - 1. It is called from SendOption, so both are in place
    ''' before any import runs.
    ''' </summary>
    Private Sub GetImportData()
        Dim cmpMst As New CompanyMaster
        dsTransWorkSheet32 = cmpMst.GetData_Import_FormMGT7(fyear)
        cmpMst = Nothing

        Dim xmlBll As New XMLdata_BLL
        dsGeneraData = xmlBll.GetData_FormMGT7_Gen(fyear, companyId)
        xmlBll = Nothing
    End Sub

    ''' <summary>
    ''' Same lookup as GetValueFromXML, but it removes every hyphen from the result. A date like
    ''' 2015-03-31 becomes 20150331, and hyphens in non-date text are removed as well.
    ''' </summary>
    Private Function AE_XMLBase(ByVal textInputstr As String) As String
        Dim xmlValue As String = ""
        Dim xmlOfNode As XmlNodeList = xmlDoc.GetElementsByTagName(textInputstr)
        If xmlOfNode.Count > 0 Then
            xmlValue = ApplicationFunction.ConvertToStringBeforESAPI(xmlOfNode.Item(0).InnerText).Replace("-", "")
        End If
        Return xmlValue
    End Function

#Region "ImportWizard_24"
    ''' <summary>
    ''' Each Securieties_40_details element anywhere in the document is one investor record, not the
    ''' children of the first one. Elements without children, or whose Inve_Name is blank after
    ''' trimming, are skipped. i counts the records added, so Insert runs only when there is at
    ''' least one. The Int16 counters limit the loop to 32767 elements.
    ''' </summary>
    Private Sub ImportWizard_24()
        Dim nodeOfxml As XmlNodeList
        nodeOfxml = xmlDoc.GetElementsByTagName("Securieties_40_details")

        If nodeOfxml.Count > 0 Then
            Dim i As Int16 = 0
            objException = BrasatiaException.BrasatiaException.getNewObject()
            MGT7 = New MGT7

            For j As Int16 = 0 To nodeOfxml.Count - 1
                If nodeOfxml(j).ChildNodes.Count > 0 Then
                    Dim cnod As XmlNode
                    cnod = nodeOfxml(j)

                    If cnod("Inve_Name") IsNot Nothing Then
                        MGT7.DataFormMGT7_FIIdtl.Inve_Name = ApplicationFunction.ConvertToStringBeforESAPI(cnod("Inve_Name").InnerText)
                    End If
                    If MGT7.DataFormMGT7_FIIdtl.Inve_Name.Trim() <> "" Then

                        If cnod("Address") IsNot Nothing Then
                            MGT7.DataFormMGT7_FIIdtl.Address = ApplicationFunction.ConvertToStringBeforESAPI(cnod("Address").InnerText)

                        End If

                        If cnod("DateIncorp") IsNot Nothing Then
                            If cnod("DateIncorp").InnerText <> "" Then
                                ' The incorporation date is stored without hyphens, and only when
                                ' the element has text.
                                MGT7.DataFormMGT7_FIIdtl.DateOfIncrop = ApplicationFunction.ConvertToStringBeforESAPI(cnod("DateIncorp").InnerText).Replace("-", "")
                            End If
                        End If

                        If cnod("CountOfIncrop") IsNot Nothing Then
                            MGT7.DataFormMGT7_FIIdtl.CountryofIncrop = ApplicationFunction.ConvertToStringBeforESAPI(cnod("CountOfIncrop").InnerText)
                        End If
                        If cnod("NoOfshare") IsNot Nothing Then
                            ' An empty share count or percentage is stored as 0 rather than as an
                            ' empty string.
                            If (cnod("NoOfshare").InnerText = "") Then
                                MGT7.DataFormMGT7_FIIdtl.Noofshare = 0
                            Else
                                MGT7.DataFormMGT7_FIIdtl.Noofshare = ApplicationFunction.ConvertToStringBeforESAPI(cnod("NoOfshare").InnerText)
                            End If
                        End If
                        If cnod("persenofShare") IsNot Nothing Then
                            If (cnod("persenofShare").InnerText = "") Then
                                MGT7.DataFormMGT7_FIIdtl.Persentofshare = 0
                            Else
                                MGT7.DataFormMGT7_FIIdtl.Persentofshare = ApplicationFunction.ConvertToStringBeforESAPI(cnod("persenofShare").InnerText)
                            End If
                        End If

                        MGT7.DataFormMGT7_FIIdtl.Fyear = fyear - 1
                        MGT7.AddDataFormMGT7_FIIdtl()
                        i = i + 1
                    End If
                End If

            Next
            If i > 0 Then
                Dim isInserted As Boolean = MGT7.Insert(objException, companyId)
            End If
        End If
    End Sub
#End Region

#Region "import wizard 25"
    ''' <summary>
    ''' Runs only when tag 110 reads exactly EquityShare. The loop runs twice, reading
    ''' CommonCurrency_StockUnit_Code1 and then CommonCurrency_StockUnit_Code2. Each value is stored
    ''' as both the stock name and the code, and one InsertMGT sends both.
    ''' </summary>
    Private Sub ImportWizard_25()
        If GetValueFromXML("110") = "EquityShare" Then
            Dim j As Integer = 1
            objException = BrasatiaException.BrasatiaException.getNewObject()
            _genInfoBLL = New GeneralInfo_BLL
            If GetValueFromXML("CommonCurrency_StockUnit_Code" & CStr(j)) <> "" Then
                j = 1
                Do
                    _genInfoBLL.data_Tbl_detailsStock.Fyear = fyear - 1
                    _genInfoBLL.data_Tbl_detailsStock.StockName = GetValueFromXML("CommonCurrency_StockUnit_Code" & CStr(j))
                    _genInfoBLL.data_Tbl_detailsStock.Code = GetValueFromXML("CommonCurrency_StockUnit_Code" & CStr(j))
                    _genInfoBLL.AddStock()
                    j = j + 1
                Loop While j <= 2
                Dim insertFlag As Boolean = _genInfoBLL.InsertMGT(companyId, objException)
            End If

        End If


    End Sub
#End Region

#Region "import wizard 26"
    ''' <summary>
    ''' Gathers directors whose designation changed. It runs only when a d42a0_p_directors element
    ''' exists, then walks every KMP_change_details element. A name that is a key of htDirFromDB
    ''' gets a KMP record with its director id and current designation, and any non-empty change
    ''' date is saved for ImportWizard_8. Other names are skipped without notice, and one Insert
    ''' covers all records.
    ''' </summary>
    Private Sub ImportWizard_26()
        Dim dirName As String
        Dim nodesDirectorCheckBox As XmlNodeList = xmlDoc.GetElementsByTagName("d42a0_p_directors")

        If nodesDirectorCheckBox.Count > 0 Then

            objException = BrasatiaException.BrasatiaException.getNewObject
            _fromAddtional = New FormMGtAdditional_BLL
            Dim nodesKmpChange As XmlNodeList = xmlDoc.GetElementsByTagName("KMP_change_details")

            For Each nodeKmppdfDirector As XmlNode In nodesKmpChange
                If Not nodeKmppdfDirector("d42_c_trans_name") Is Nothing Then
                    ' Names are trimmed before lookup, so spaces at the ends of the XML text do
                    ' not stop a match, but letter case must match the keys exactly.
                    dirName = ApplicationFunction.ConvertToStringBeforESAPI(nodeKmppdfDirector("d42_c_trans_name").InnerText).Trim()
                    If htDirFromDB.Contains(dirName) Then


                        _fromAddtional.DataKmp.Fyear = fyear - 1
                        ' GetDirectorId returns 0 when no director's full name matches, and the
                        ' record is still added with that id.
                        _fromAddtional.DataKmp.DirId = Me.GetDirectorId(htDirFromDB(dirName))
                        If nodeKmppdfDirector("d42_c_current_designation") IsNot Nothing Then
                            _fromAddtional.DataKmp.FlagC1 = ApplicationFunction.ConvertToStringBeforESAPI(nodeKmppdfDirector("d42_c_current_designation").InnerText)
                        End If
                        _fromAddtional.AddDataFormKMP()

                        If nodeKmppdfDirector("d42_c_change_date") IsNot Nothing AndAlso ApplicationFunction.ConvertToStringBeforESAPI(nodeKmppdfDirector("d42_c_change_date").InnerText).Trim().Length > 0 Then
                            ' Only the first date seen for a name is kept; later entries for the
                            ' same name do not replace it, and Hashtable.Add would throw on a
                            ' duplicate key without this check. For example, 2015-06-30 is stored
                            ' as 20150630.
                            If Not htDirKmpFundChangeDate.Contains(dirName) Then
                                htDirKmpFundChangeDate.Add(dirName, ApplicationFunction.ConvertToStringBeforESAPI(nodeKmppdfDirector("d42_c_change_date").InnerText).Trim().Replace("-", ""))
                            End If
                        End If

                    End If
                End If

            Next

            Dim isInsert As Boolean = _fromAddtional.Insert(objException, companyId)

        End If



    End Sub

    ''' <summary>
    ''' Finds a director's dId by comparing the argument, trimmed and lower-cased, with each
    ''' director_master row's full name built from first, middle and last name. It returns the first
    ''' match, or 0 when the DataSet or table is missing or no name matches. Each call scans all
    ''' directors.
    ''' </summary>
    Private Function GetDirectorId(ByVal dindNo As String) As Long
        Dim dirId As Long = 0
        If Not dsDirectorList Is Nothing Then
            If Not dsDirectorList.Tables("director_master") Is Nothing Then
                For Each directorRow As DataRow In dsDirectorList.Tables("director_master").Rows
                    ' Letter case and spaces at the ends are ignored, but inner spacing must match
                    ' what FullName produces from the three name parts.
                    If ApplicationFunction.FullName(ApplicationFunction.NullToDefault(directorRow("dFristName"), ""), ApplicationFunction.NullToDefault(directorRow("dMiddleName"), ""), ApplicationFunction.NullToDefault(directorRow("dLastName"), "")).Trim().ToLower() = dindNo.Trim().ToLower() Then
                        dirId = ApplicationFunction.NullToDefault(directorRow("dId"), "")
                        Exit For
                    End If
                Next
            End If
        End If
        Return dirId
    End Function
#End Region


#Region "import wizard 29"
    ''' <summary>
    ''' Principal business activities. It runs only when other_business is positive, then adds one
    ''' record for each child of the first GeneralBusinesscode_code element that has a
    ''' MainActivityCode. TotalTurnover goes through Val, so an empty or non-numeric value becomes
    ''' 0.
    ''' </summary>
    Private Sub ImportWizard_29()
        If Val(GetValueFromXML("other_business")) > 0 Then
            Dim nodeOfxml As XmlNodeList
            nodeOfxml = xmlDoc.GetElementsByTagName("GeneralBusinesscode_code")
            If nodeOfxml.Count > 0 Then
                If nodeOfxml(0).ChildNodes.Count > 0 Then
                    objException = BrasatiaException.BrasatiaException.getNewObject
                    _genInfoBLL = New GeneralInfo_BLL
                    Dim cnod As XmlNode
                    For Each cnod In nodeOfxml.Item(0).ChildNodes
                        If cnod("MainActivityCode") IsNot Nothing Then
                            _genInfoBLL.data_Tbl_princpalBuss.Fyear = fyear - 1
                            If cnod("MainActivityCode") IsNot Nothing Then
                                _genInfoBLL.data_Tbl_princpalBuss.MainActivityCode = ApplicationFunction.ConvertToStringBeforESAPI(cnod("MainActivityCode").InnerText)
                            End If
                            If cnod("DescriptionCode") IsNot Nothing Then
                                _genInfoBLL.data_Tbl_princpalBuss.DescpritionCode = ApplicationFunction.ConvertToStringBeforESAPI(cnod("DescriptionCode").InnerText)
                            End If
                            If cnod("TotalTurnover") IsNot Nothing Then
                                _genInfoBLL.data_Tbl_princpalBuss.TotalTurnover = Val(cnod("TotalTurnover").InnerText)
                            End If
                            _genInfoBLL.AddBusiness()
                        End If
                    Next
                    Dim isInserted As Boolean = _genInfoBLL.InsertMGT(companyId, objException)
                End If
            End If
        End If
    End Sub
#End Region

#Region "Import Wizard_33"
    ''' <summary>
    ''' Reads every craterea16_a_holidayinPl element as one record when other_3 is positive;
    ''' Script_brn_Click tests the same value before calling. Elements with an empty ComName are
    ''' skipped. The holding code is mapped through GetCategoryName, an empty frmCapital becomes 0,
    ''' and one InsertMGT sends the batch.
    ''' </summary>
    Private Sub ImportWizard_33()
        If Val(GetValueFromXML("other_3")) > 0 Then
            Dim nodeOfxml As XmlNodeList
            nodeOfxml = xmlDoc.GetElementsByTagName("craterea16_a_holidayinPl")
            If nodeOfxml.Count > 0 Then
                _genInfoBLL = New GeneralInfo_BLL
                objException = BrasatiaException.BrasatiaException.getNewObject()
                _genInfoBLL = New GeneralInfo_BLL
                Dim cnod As XmlNode
                For Each cnod In nodeOfxml

                    _genInfoBLL.data_Holiday.Fyear = fyear - 1
                    If cnod("CIN") IsNot Nothing Then
                        _genInfoBLL.data_Holiday.CIN = ApplicationFunction.ConvertToStringBeforESAPI(cnod("CIN").InnerText)
                    End If

                    If cnod("ComName") IsNot Nothing Then
                        _genInfoBLL.data_Holiday.ComName = ApplicationFunction.ConvertToStringBeforESAPI(cnod("ComName").InnerText)
                    End If
                    If Not _genInfoBLL.data_Holiday.ComName = "" Then
                        If cnod("holding") IsNot Nothing Then
                            ' Holding codes outside 1 to 4 map to an empty string, which is what
                            ' gets stored.
                            _genInfoBLL.data_Holiday.Holiding = ApplicationFunction.ConvertToStringBeforESAPI(GetCategoryName(cnod("holding").InnerText))
                        End If
                        If cnod("frmCapital") IsNot Nothing Then
                            If cnod("frmCapital").InnerText = "" Then
                                _genInfoBLL.data_Holiday.FlagN1 = 0
                            Else
                                _genInfoBLL.data_Holiday.FlagN1 = ApplicationFunction.ConvertToStringBeforESAPI(cnod("frmCapital").InnerText)
                            End If
                        End If
                        _genInfoBLL.AddHoliday()
                    End If
                Next
                Dim isInserted As Boolean = _genInfoBLL.InsertMGT(companyId, objException)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Maps the values 1 to 4, after trimming, to fixed category codes. Any other value, including
    ''' an empty one, gives an empty string. For example, " 2 " returns 7342.
    ''' </summary>
    Private Function GetCategoryName(ByVal categoryNo As String) As String
        Dim nameCategory As String = ""
        Select Case categoryNo.Trim()
            Case "1"
                nameCategory = "7407"
            Case "2"
                nameCategory = "7342"
            Case "3"
                nameCategory = "7409"
            Case "4"
                nameCategory = "6075"
        End Select
        Return nameCategory
    End Function
#End Region

#Region "Import Wizard_27"
    ''' <summary>
    ''' Member meetings. It runs when a MemberMeeting element exists and turns every
    ''' MemberMeeting_details element with a non-empty meeting_type into one record. Dates lose
    ''' their hyphens and pass through Val and CLng, so 2015-09-30 is stored as 20150930. Member
    ''' counts also go through Val and CLng, so an empty count becomes 0. The year goes in FlagN1.
    ''' </summary>
    Private Sub ImportWizard_27()
        Dim nodeOfxml As XmlNodeList
        nodeOfxml = xmlDoc.GetElementsByTagName("MemberMeeting")
        If nodeOfxml.Count > 0 Then
            objException = BrasatiaException.BrasatiaException.getNewObject()
            _genInfoBLL = New GeneralInfo_BLL
            Dim nodesMeeting As XmlNodeList = xmlDoc.GetElementsByTagName("MemberMeeting_details")
            Dim cnod As XmlNode
            For Each cnod In nodesMeeting
                _genInfoBLL.data_MemberMeeting.FlagN1 = fyear - 1
                If cnod("meeting_type") IsNot Nothing Then
                    _genInfoBLL.data_MemberMeeting.FlagC1 = ApplicationFunction.ConvertToStringBeforESAPI(cnod("meeting_type").InnerText)
                End If
                If _genInfoBLL.data_MemberMeeting.FlagC1 <> "" Then
                    If cnod("meeting_date") IsNot Nothing Then
                        _genInfoBLL.data_MemberMeeting.DateMemberMeeting = CLng(Val(ApplicationFunction.ConvertToStringBeforESAPI(cnod("meeting_date").InnerText).Replace("-", "")))
                    End If
                    If cnod("total_members") IsNot Nothing Then
                        _genInfoBLL.data_MemberMeeting.TotNumEntiled = CLng(Val(cnod("total_members").InnerText))
                    End If
                    If cnod("members_attended") IsNot Nothing Then
                        _genInfoBLL.data_MemberMeeting.NoMemberattend = CLng(Val(cnod("members_attended").InnerText))
                    End If
                    If cnod("percent_shareholding") IsNot Nothing Then
                        ' The shareholding percentage keeps its fraction, so 62.5 stays 62.5,
                        ' while the counts above are truncated to whole numbers by CLng.
                        _genInfoBLL.data_MemberMeeting.perShareheld = Val(cnod("percent_shareholding").InnerText)
                    End If
                    _genInfoBLL.AddMemberMeetiong()
                End If
            Next
            _genInfoBLL.InsertMGT(companyId, objException)
        End If
    End Sub
#End Region

#Region "Import Wizard_40"
    ''' <summary>
    ''' Penalties. It runs when a d43_w_penalty element exists and adds one record for every
    ''' PN_change_details element. None of the six child elements read here is checked for Nothing
    ''' before its InnerText is read, so each element is expected to carry all of them. The order
    ''' date is stored as a hyphen-free number, so 2016-01-15 becomes 20160115.
    ''' </summary>
    Private Sub ImportWizard_40()
        Dim nodeOfxml As XmlNodeList
        nodeOfxml = xmlDoc.GetElementsByTagName("d43_w_penalty")
        If nodeOfxml.Count > 0 Then
            objException = BrasatiaException.BrasatiaException.getNewObject
            _genInfoBLL = New GeneralInfo_BLL
            Dim nodesPenalty As XmlNodeList = xmlDoc.GetElementsByTagName("PN_change_details")
            Dim cnod As XmlNode
            For Each cnod In nodesPenalty


                _genInfoBLL.data_Tbl_Penality.FlagN1 = fyear - 1
                _genInfoBLL.data_Tbl_Penality.DirName = ApplicationFunction.ConvertToStringBeforESAPI(cnod("d43_w_pen_name").InnerText)
                _genInfoBLL.data_Tbl_Penality.AuthName = ApplicationFunction.ConvertToStringBeforESAPI(cnod("d43_w_pen_auth_name").InnerText)
                _genInfoBLL.data_Tbl_Penality.Dateorder = CLng(Val(ApplicationFunction.ConvertToStringBeforESAPI(cnod("pn_order_date").InnerText).Replace("-", "")))
                _genInfoBLL.data_Tbl_Penality.NameofAct = ApplicationFunction.ConvertToStringBeforESAPI(cnod("price_act_name").InnerText)
                _genInfoBLL.data_Tbl_Penality.DetailPanlity = ApplicationFunction.ConvertToStringBeforESAPI(cnod("price_p_detail").InnerText)
                _genInfoBLL.data_Tbl_Penality.DetailsofAppel = ApplicationFunction.ConvertToStringBeforESAPI(cnod("d43_w_appeal_detail").InnerText)
                _genInfoBLL.AddPanality()
            Next
            _genInfoBLL.InsertMGT(companyId, objException)
        End If
    End Sub
#End Region

#Region "import wizard 41"
    ''' <summary>
    ''' Compounding of offences. It runs when a CO_Penalty element exists and adds one record per
    ''' CO_Penalty_change_details element whose PdfName is non-empty. PdfName and, for kept
    ''' elements, the other five children are read without a Nothing check, so each element is
    ''' expected to carry them. An empty compounding amount is stored as 0 and the order date as a
    ''' hyphen-free number.
    ''' </summary>
    Private Sub ImportWizard_16()
        Dim nodeOfxml As XmlNodeList
        nodeOfxml = xmlDoc.GetElementsByTagName("CO_Penalty")
        If nodeOfxml.Count > 0 Then
            objException = BrasatiaException.BrasatiaException.getNewObject
            _genInfoBLL = New GeneralInfo_BLL
            Dim nodesCompounding As XmlNodeList = xmlDoc.GetElementsByTagName("CO_Penalty_change_details")
            Dim cnod As XmlNode
            For Each cnod In nodesCompounding
                _genInfoBLL.data_Tbl_CommpoundingOff.FlagN1 = fyear - 1
                _genInfoBLL.data_Tbl_CommpoundingOff.NameDir = ApplicationFunction.ConvertToStringBeforESAPI(cnod("PdfName").InnerText)

                If Not _genInfoBLL.data_Tbl_CommpoundingOff.NameDir = "" Then
                    _genInfoBLL.data_Tbl_CommpoundingOff.NameofcountAuth = ApplicationFunction.ConvertToStringBeforESAPI(cnod("PdfAuthName").InnerText)
                    _genInfoBLL.data_Tbl_CommpoundingOff.OrderDate = CLng(Val(ApplicationFunction.ConvertToStringBeforESAPI(cnod("PdfDate").InnerText).Replace("-", "")))
                    _genInfoBLL.data_Tbl_CommpoundingOff.NameAct = ApplicationFunction.ConvertToStringBeforESAPI(cnod("PdfnameofAct").InnerText)
                    _genInfoBLL.data_Tbl_CommpoundingOff.Particularoffice = ApplicationFunction.ConvertToStringBeforESAPI(cnod("pdfParticularsofoffence").InnerText)
                    If cnod("PdfamntComp").InnerText = "" Then
                        _genInfoBLL.data_Tbl_CommpoundingOff.AmountComm = 0
                    Else
                        _genInfoBLL.data_Tbl_CommpoundingOff.AmountComm = ApplicationFunction.ConvertToStringBeforESAPI(cnod("PdfamntComp").InnerText)
                    End If
                    _genInfoBLL.AddCommpoundingOff()
                End If
            Next
            Dim isInserted As Boolean = _genInfoBLL.InsertMGT(companyId, objException)
        End If
    End Sub
#End Region

#Region "Import Wizard_8"
    ''' <summary>
    ''' Remuneration and cessation records. Three groups of name elements are read in turn, each
    ''' with its own Insert, and a name becomes a record only when it is a key of htDirFromDB. The
    ''' first group is stamped fyear - 1 and the other two fyear. A name with a change date saved by
    ''' ImportWizard_26 is marked Cessation with that date and removed from htDirKmpFundChangeDate.
    ''' A final pass adds cessation-only records for names still left there.
    ''' </summary>
    Private Sub ImportWizard_8()
        Dim dirName As String
        Dim nodesNames As XmlNodeList = xmlDoc.GetElementsByTagName("d34a0_if_the_remuneraton_name_mentioned")
        If nodesNames.Count > 0 Then

            objException = BrasatiaException.BrasatiaException.getNewObject
            _fromAddtional = New FormMGtAdditional_BLL

            For i As Int32 = 0 To nodesNames.Count - 1

                If Not nodesNames.Item(i)("d34_c_p_name") Is Nothing Then

                    dirName = ApplicationFunction.ConvertToStringBeforESAPI(nodesNames.Item(i)("d34_c_p_name").InnerText).Trim
                    If htDirFromDB.Contains(dirName) Then
                        _fromAddtional.DataAdd.FlagN3 = fyear - 1
                        If Not nodesNames.Item(i)("d34_c_p_name") Is Nothing Then
                            _fromAddtional.DataAdd.directorId = Me.GetDirectorId(htDirFromDB(dirName))
                        End If
                        If Not nodesNames.Item(i)("d34_c_p_grand_total") Is Nothing Then
                            ' Gross amount keeps its text, while totAmt below goes through Val, so
                            ' "1,200" would read as 1 because Val stops at the comma.
                            _fromAddtional.DataAdd.grossSalery = ApplicationFunction.NullToDefault(nodesNames.Item(i)("d34_c_p_grand_total").InnerText, "")
                        End If
                        If Not nodesNames.Item(i)("d34_c_p_commission") Is Nothing Then
                            _fromAddtional.DataAdd.commission = ApplicationFunction.ConvertToStringBeforESAPI(nodesNames.Item(i)("d34_c_p_commission").InnerText)
                        End If
                        If Not nodesNames.Item(i)("d34_c_p_stock_option") Is Nothing Then
                            _fromAddtional.DataAdd.stockopt = ApplicationFunction.ConvertToStringBeforESAPI(nodesNames.Item(i)("d34_c_p_stock_option").InnerText)
                        End If
                        If Not nodesNames.Item(i)("d34_c_p_other_remun") Is Nothing Then
                            _fromAddtional.DataAdd.other = ApplicationFunction.ConvertToStringBeforESAPI(nodesNames.Item(i)("d34_c_p_other_remun").InnerText)
                        End If
                        If Not nodesNames.Item(i)("d34_c_p_total_amt") Is Nothing Then
                            _fromAddtional.DataAdd.totAmt = Val(nodesNames.Item(i)("d34_c_p_total_amt").InnerText)
                        End If

                        ' Taking the date here and removing the key stops a later group or the
                        ' final pass from adding a second cessation record for the same name.
                        If htDirKmpFundChangeDate.Contains(dirName) Then
                            _fromAddtional.DataAdd.naturechange = "Cessation"
                            _fromAddtional.DataAdd.dateofcess = htDirKmpFundChangeDate(dirName)
                            htDirKmpFundChangeDate.Remove(dirName)
                        End If

                        _fromAddtional.AddDataFormAddtional()

                    End If
                End If

            Next

            ' Insert runs whenever a name element exists, even if no name matched htDirFromDB and
            ' nothing was added.
            _fromAddtional.Insert(objException, companyId)
        End If

        ' Second group, read the same way from d35_c_ elements and stamped with fyear.
        Dim nodesNameofKmp As XmlNodeList = xmlDoc.GetElementsByTagName("d35a0_if_the_remuneraton_name_mentioned")
        If nodesNameofKmp.Count > 0 Then
            objException = BrasatiaException.BrasatiaException.getNewObject
            _fromAddtional = New FormMGtAdditional_BLL
            For i As Int32 = 0 To nodesNameofKmp.Count - 1

                If Not nodesNameofKmp.Item(i)("d35_c_kmp_name") Is Nothing Then
                    dirName = ApplicationFunction.ConvertToStringBeforESAPI(nodesNameofKmp.Item(i)("d35_c_kmp_name").InnerText).Trim

                    If htDirFromDB.Contains(dirName) Then
                        _fromAddtional.DataAdd.FlagN3 = fyear

                        If Not nodesNameofKmp.Item(i)("d35_c_kmp_name") Is Nothing Then
                            _fromAddtional.DataAdd.directorId = Me.GetDirectorId(htDirFromDB(dirName))
                        End If
                        If Not nodesNameofKmp.Item(i)("d35_c_grand_total") Is Nothing Then
                            _fromAddtional.DataAdd.grossSalery = ApplicationFunction.NullToDefault(nodesNameofKmp.Item(i)("d35_c_grand_total").InnerText, "")
                        End If
                        If Not nodesNameofKmp.Item(i)("d35_c_commission") Is Nothing Then
                            _fromAddtional.DataAdd.commission = ApplicationFunction.ConvertToStringBeforESAPI(nodesNameofKmp.Item(i)("d35_c_commission").InnerText)
                        End If
                        If Not nodesNameofKmp.Item(i)("d35_c_stock_option") Is Nothing Then
                            _fromAddtional.DataAdd.stockopt = ApplicationFunction.ConvertToStringBeforESAPI(nodesNameofKmp.Item(i)("d35_c_stock_option").InnerText)
                        End If
                        If Not nodesNameofKmp.Item(i)("d35_c_other_remun") Is Nothing Then
                            _fromAddtional.DataAdd.other = ApplicationFunction.ConvertToStringBeforESAPI(nodesNameofKmp.Item(i)("d35_c_other_remun").InnerText)
                        End If
                        If Not nodesNameofKmp.Item(i)("d35_c_total_amt") Is Nothing Then
                            _fromAddtional.DataAdd.totAmt = Val(nodesNameofKmp.Item(i)("d35_c_total_amt").InnerText)
                        End If

                        If htDirKmpFundChangeDate.Contains(dirName) Then
                            _fromAddtional.DataAdd.naturechange = "Cessation"
                            _fromAddtional.DataAdd.dateofcess = htDirKmpFundChangeDate(dirName)
                            htDirKmpFundChangeDate.Remove(dirName)
                        End If
                        _fromAddtional.AddDataFormAddtional()

                    End If
                End If

            Next

            Dim isInsert As Boolean = _fromAddtional.Insert(objException, companyId)

        End If


        ' Third group, read the same way from d36_c_emp_ elements and stamped with fyear.
        Dim nodesNameComp As XmlNodeList = xmlDoc.GetElementsByTagName("d36a0_if_the_remuneraton_name_mentioned")
        If nodesNameComp.Count > 0 Then

            objException = BrasatiaException.BrasatiaException.getNewObject
            _fromAddtional = New FormMGtAdditional_BLL

            For i As Int32 = 0 To nodesNameComp.Count - 1

                If Not nodesNameComp.Item(i)("d36_c_emp_name") Is Nothing Then
                    dirName = ApplicationFunction.ConvertToStringBeforESAPI(nodesNameComp.Item(i)("d36_c_emp_name").InnerText).Trim

                    If htDirFromDB.Contains(dirName) Then
                        _fromAddtional.DataAdd.FlagN3 = fyear

                        If Not nodesNameComp.Item(i)("d36_c_emp_name") Is Nothing Then
                            _fromAddtional.DataAdd.directorId = Me.GetDirectorId(htDirFromDB(dirName))
                        End If
                        If Not nodesNameComp.Item(i)("d36_c_emp_grand_total") Is Nothing Then
                            _fromAddtional.DataAdd.grossSalery = ApplicationFunction.NullToDefault(nodesNameComp.Item(i)("d36_c_emp_grand_total").InnerText, "")
                        End If
                        If Not nodesNameComp.Item(i)("d36_c_emp_commission") Is Nothing Then
                            _fromAddtional.DataAdd.commission = ApplicationFunction.ConvertToStringBeforESAPI(nodesNameComp.Item(i)("d36_c_emp_commission").InnerText)
                        End If
                        If Not nodesNameComp.Item(i)("d36_c_emp_stock_option") Is Nothing Then
                            _fromAddtional.DataAdd.stockopt = ApplicationFunction.ConvertToStringBeforESAPI(nodesNameComp.Item(i)("d36_c_emp_stock_option").InnerText)
                        End If
                        If Not nodesNameComp.Item(i)("d36_c_emp_other_remun") Is Nothing Then
                            _fromAddtional.DataAdd.other = ApplicationFunction.ConvertToStringBeforESAPI(nodesNameComp.Item(i)("d36_c_emp_other_remun").InnerText)
                        End If
                        If Not nodesNameComp.Item(i)("d36_c_emp_total_amt") Is Nothing Then
                            _fromAddtional.DataAdd.totAmt = Val(nodesNameComp.Item(i)("d36_c_emp_total_amt").InnerText)
                        End If

                        If htDirKmpFundChangeDate.Contains(dirName) Then
                            _fromAddtional.DataAdd.naturechange = "Cessation"
                            _fromAddtional.DataAdd.dateofcess = htDirKmpFundChangeDate(dirName)
                            htDirKmpFundChangeDate.Remove(dirName)
                        End If

                        _fromAddtional.AddDataFormAddtional()

                    End If
                End If

            Next

            Dim isInsert As Boolean = _fromAddtional.Insert(objException, companyId)

        End If

        ' Names with a change date but no remuneration entry in any of the three groups remain in
        ' this table. Each one known to htDirFromDB gets a record holding only the director id,
        ' Cessation and the date. Insert runs only if at least one record was added.
        If htDirKmpFundChangeDate.Count > 0 Then
            Dim IsDirKMPInXML As Boolean = False
            objException = BrasatiaException.BrasatiaException.getNewObject
            _fromAddtional = New FormMGtAdditional_BLL

            For Each strKey As String In htDirKmpFundChangeDate.Keys
                If htDirFromDB.Contains(strKey) Then
                    _fromAddtional.DataAdd.FlagN3 = fyear
                    _fromAddtional.DataAdd.directorId = Me.GetDirectorId(htDirFromDB(strKey))
                    _fromAddtional.DataAdd.naturechange = "Cessation"
                    _fromAddtional.DataAdd.dateofcess = htDirKmpFundChangeDate(strKey)
                    _fromAddtional.AddDataFormAddtional()
                    IsDirKMPInXML = True
                End If
            Next
            If IsDirKMPInXML Then
                Dim isInsert As Boolean = _fromAddtional.Insert(objException, companyId)
            End If

        End If

    End Sub
#End Region

    Private Sub btn_Close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Close.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Clears the previous year's stored data again right before importing, so anything saved for
    ''' that year since SendOption is also replaced. It then runs the ticked sections, which close
    ''' the form when done.
    ''' </summary>
    Private Sub btn_Save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Save.Click
        GetDataFormMGT_7()
        Script_brn_Click()
    End Sub

End Class
