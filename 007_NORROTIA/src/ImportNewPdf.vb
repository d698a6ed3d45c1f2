Imports System
Imports System.Data
Imports BrasatiaException
Imports System.Math
Imports System.Xml
Imports System.IO
Imports W23ACBLL
Imports Brasatia.Web.WebUtil23AC
Imports NORROTIA.ExportBRSR_Xml
Partial Public Class ImportNewPdf

#Region "Variable"
    Dim DtStickyNotes As DataSet
    Dim DtMapMas As DataSet
    Dim DtXbrlMap As DataSet
    Dim DtDirectors As DataSet
    Dim DirectorMaster As DirectorMaster
    Dim AuditorMaster As AuditorMaster
    Private DirActionsData As DataSet
    ''' <summary>
    ''' Set by GetYearRange from the report's current-year element; EndPageNUmber is always one less
    ''' than StartpageNumber, and both are passed on to frm_ImportExitNewCase.
    ''' </summary>
    Private StartpageNumber As Integer
    Private EndPageNUmber As Integer
    Private DtTags As DataSet
    ''' <summary>
    ''' Picked in ImportNewFormAoc_4: 2 when StartpageNumber is above 1, otherwise 1.
    ''' </summary>
    Private iCurrMaxContextID As Integer
    Private _dirStickyNotes As String
    Private _dirTemplateFiles As String
    Private SelTagXml As XmlDocument
    Private PdfContentXml As XmlDocument
    Private CurrTagXMLDoc As XmlDocument
    Dim BrasaTiaEx As BrasatiaException.BrasatiaException
    Private _cmpData As CompanyMaster
    Private _XBRLNode As String
    ''' <summary>
    ''' Must be zero on entry to ImportNewFormAoc_4 or nothing is imported; it is then overwritten
    ''' with the company id found for the report's entity name.
    ''' </summary>
    Public _LocalTmpCompId As Integer
    Dim _frm_wait As frm_wait
    Private _docXml As XmlDocument
    Private _dsStruct As DataSet
    Private _dsMaxStep As DataSet
    Private _TotalStep As Integer
    Dim _GenInfo As GeneralInfo_BLL
    Dim _dsClause As DataSet
    Dim ObjXmlStructureMas As XmlStructureMas_BLL
    Dim ObjAOC4Bll As AOC4_BLL
    Private nodeArray As Hashtable
    Private _Renummethodshtb As Hashtable
#End Region

    Public Sub New()
        ' Both folders end in a backslash so that file names can be appended directly.
        _dirStickyNotes = Application.StartupPath & "\StickyNotes\"
        _dirTemplateFiles = Application.StartupPath & "\TemplateFiles\"
        _dsClause = New DataSet
    End Sub


    ''' <summary>
    ''' Msg returns the outcome text and stays empty when the document has no ONLYAClass element,
    ''' when _LocalTmpCompId is non-zero on entry, or when the user cancels the prompt.
    ''' </summary>
    Public Sub ImportNewFormAoc_4(ByVal XmlPath As XmlDocument, ByRef Msg As String)
        Msg = ""
        _frm_wait = New frm_wait
        _frm_wait.Show()
        ' Pumps pending messages so the wait form can paint before the long import starts.
        System.Windows.Forms.Application.DoEvents()

        InitializeVariables()
        _docXml = XmlPath
        Dim Entity As XmlNodeList
        Entity = _docXml.GetElementsByTagName("ONLYAClass")
        If Entity.Count > 0 Then
            _frm_wait.Show()

            PdfContentXml = New XmlDocument()
            ' Only the first ONLYAClass element is copied into its own document, and GetYearRange
            ' searches that copy.
            PdfContentXml.LoadXml(Entity.Item(0).OuterXml)


            If (0 - _LocalTmpCompId) = 0 Then
                If GetElementValByXpath("ctx||EntityType") = "BRSR" Then

                    _LocalTmpCompId = GetCompanyIdFrmEntityName(GetElementValByXpath("ctx||EntityName"))
                    GetYearRange("ctx:CurrentYearCompany")
                    ' Example: if GetYearRange derives 2023, StartpageNumber is 2023 and the
                    ' context id is 2. If no year element is found, StartpageNumber keeps its
                    ' earlier value.
                    If (StartpageNumber > 1) Then
                        iCurrMaxContextID = 2
                    Else
                        iCurrMaxContextID = 1
                    End If
                    If (_LocalTmpCompId <> 0) Then
                        ' Nothing is removed or filled unless UpdatePeriodStartYear returns True;
                        ' otherwise Msg keeps whatever that call left in it.
                        If UpdatePeriodStartYear(Msg) Then
                            ' Existing data is cleared first, then contexts and units are created,
                            ' and only after that are the sections filled one by one.
                            RemoveAllDataBeforeImport()
                            CreateContext()
                            CreateUnits()
                            'Create Dei Context 
                            DeiContextForAnExistingFile("")
                            FillAuditorData()
                            FillDirectorData()
                            FillGIData()
                            FillShareholdingData()
                            FillMoneyValueData()
                            FillDividendData()
                            FillindexMstrData()
                            FillSranksData()
                            FillSOCData()
                            FillPromoter()
                            FillRelatedPartyData()
                            Msg = "Import successfully completed."
                        End If
                        _frm_wait.Dispose()
                        System.Windows.Forms.Application.DoEvents()
                    Else
                        If MessageBox.Show("Record Does Not Exist. Click OK To Import New Record.", CompanyTitle, MessageBoxButtons.OKCancel, MessageBoxIcon.Question) = DialogResult.OK Then
                            Dim frm_ImportExitNew As New frm_ImportExitNewCase
                            ' The dialog receives the looked-up company id, both page numbers, the
                            ' context id and the full original document, not the ONLYAClass copy.
                            frm_ImportExitNew.SendOption("import", _LocalTmpCompId, StartpageNumber, EndPageNUmber, iCurrMaxContextID, XmlPath)
                            ' The wait form is closed before the modal dialog opens, so only the
                            ' dialog is on screen.
                            _frm_wait.Close()
                            frm_ImportExitNew.ShowDialog()
                            ' After the dialog closes, its Msg1 becomes the result message.
                            Msg = frm_ImportExitNew.Msg1
                            frm_ImportExitNew.Dispose()
                            frm_ImportExitNew = Nothing
                        End If
                        _frm_wait.Dispose()
                        System.Windows.Forms.Application.DoEvents()
                    End If
                Else
                    _frm_wait.Dispose()
                    System.Windows.Forms.Application.DoEvents()
                    Msg = "Valid BRSR File Not Found."
                End If
            End If
        End If
        _frm_wait.Dispose()
    End Sub
    Private Sub GetYearRange(ByVal ElementPath As String)
        Dim Yearlist As XmlNodeList
        Yearlist = PdfContentXml.GetElementsByTagName(ElementPath)
        If Yearlist.Count > 0 Then
            ' Takes four characters starting at offset 55 of the DESTR result and subtracts one.
            ' For example, 2024 gives StartpageNumber 2023 and EndPageNUmber 2022. A result
            ' shorter than 59 characters makes Substring throw.
            StartpageNumber = CInt(NullToVal(DESTR(Yearlist.Item(0).InnerText).Substring(55, 4), "0") - 1)
            EndPageNUmber = StartpageNumber - 1
        End If
    End Sub
    'Get EntityName
    Private Function GetCompanyIdFrmEntityName(ByVal CmpIdPath As String) As Integer
        Dim i As Integer = 0

        If Not DtStickyNotes Is Nothing Then
            For Each dt As DataTable In DtStickyNotes.Tables
                If dt.TableName <> "sticky" Then
                    Dim ContextArr As DataRow()
                    ' Single quotes in the name are doubled so the filter expression stays valid.
                    ' The LIKE pattern matches any ElementName that contains the name.
                    ContextArr = dt.Select("ElementName like '%" & Replace(CmpIdPath, "'", "''") & "%'")
                    If ContextArr.Length > 0 Then
                        ' The first non-"sticky" table with a match supplies the id, so its name
                        ' must convert to an integer. The function returns 0 when nothing matches
                        ' or DtStickyNotes is Nothing.
                        i = CInt(dt.TableName)
                        Exit For
                    End If
                End If
            Next
        End If
        Return i
    End Function

End Class
