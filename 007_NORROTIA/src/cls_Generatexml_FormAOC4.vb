Imports System.Text
Imports W23ACEntity
Imports W23ACBLL
Imports WebUtil23AC.UploadAttachment
Imports System.Windows.Forms

Partial Public Class cls_Generatexml_FormAOC4

    Private sb As New StringBuilder
    ''' <summary>
    ''' Precision code picked by Fillifrs from the accounting standard value. It stays 0 when the
    ''' data is missing or the value matches none of the seven cases.
    ''' </summary>
    Public mdl_Decimal As Integer = 0
    Dim sbTemp As StringBuilder
    Dim nodeId As Integer
    Dim contextKey As String
    Dim periodKey As String

    ''' <summary>
    ''' FYear is the current-year key and PFYear is the year before it. Both are appended to row
    ''' filters, so every check compares the same two years.
    ''' </summary>
    Dim FYear As Integer
    Dim PFYear As Integer

    ''' <summary>
    ''' Filled by GetData. Every check reads these datasets, so they hold nothing until Validate has
    ''' run GetData.
    ''' </summary>
    Dim dsCompany As DataSet
    Dim dsXBRLData As DataSet
    Dim dsPresentation As DataSet
    Dim TagId As String
    Dim sItem As List(Of KeyValuePair(Of String, Integer))


    ''' <summary>
    ''' PFYear is always FYear minus one, so 125 gives 124. Both lists are created here so that
    ''' checks can add to them and callers can read them even before Validate runs.
    ''' </summary>
    Sub New(ByVal FYear As Integer)
        Me.FYear = FYear
        Me.PFYear = FYear - 1
        m_ErrorSummary = New ArrayList
        m_Summary = New ArrayList
    End Sub

    Private m_ErrorSummary As ArrayList
    ''' <summary>
    ''' Returns the live list, so entries added by later checks also appear to a caller that already
    ''' holds it.
    ''' </summary>
    Public ReadOnly Property ErrorSummary() As ArrayList
        Get
            Return m_ErrorSummary
        End Get

    End Property

    Private m_Summary As ArrayList
    Public ReadOnly Property Summary() As ArrayList
        Get
            Return m_Summary
        End Get

    End Property

    ''' <summary>
    ''' Runs every check even after one fails, so the user sees all messages at once. The result is
    ''' False if any Boolean check failed; the two plain Call steps never change it.
    ''' </summary>
    Function Validate() As Boolean

        Dim blnRet As Boolean = True

        ' Must come first, because every check below reads the datasets and mdl_Decimal set there.
        Call GetData()

        If Not IsLetterOfRegistration() Then
            blnRet = False
        End If

        If Not IsSerialization() Then
            blnRet = False
        End If

        ' Balance sheet reconciliation runs only when FY.upcspValue converts to a nonzero number
        ' and FYear is at least 174.
        If CDbl(FY.upcspValue) Then

            If FYear >= CInt(174) Then

                If Not IsReconcileBalanceSheet() Then
                    blnRet = False
                End If

            End If

        End If


        If Not IsReconcileProfitlossstatementntse() Then
            blnRet = False
        End If
        Call ValidatedatafromForm23b()

        If Not IsDivMasterNumber() Then
            blnRet = False
        End If

        If Not IsArrValuesPresent() Then
            blnRet = False
        End If

        If Not IsRevenueValuesPresent() Then
            blnRet = False
        End If

        If Not IsDivdUnPaidValuesPresent() Then
            blnRet = False
        End If

        If Not IsActGroupingValuesPresent() Then
            blnRet = False
        End If


        If Not IsPBTValuesPresent() Then
            blnRet = False
        End If

        If Not IscmpCINnoValuesPresent() Then
            blnRet = False
        End If


        If Not IscmpProductValuesPresent() Then
            blnRet = False
        End If

        ' Uses the same flag condition as the balance sheet step, but with no year limit.
        If CDbl(FY.upcspValue) Then

            If Not IsCurrentDateofsignature() Then
                blnRet = False
            End If

        End If

        If Not IsPreviousProfitNotAppropriated() Then
            blnRet = False
        End If
        Call ValidatedataWithLastreturn()

        Return blnRet
    End Function

    ''' <summary>
    ''' Loads the company, figure and presentation data for FYear, then sets the precision. Fillifrs
    ''' reads dsXBRLData, so it must run after that dataset is loaded.
    ''' </summary>
    Private Sub GetData()

        Dim objCom As New W23ACBLL.CompanyMaster

        dsCompany = objCom.GetData_GenerateXml_FormAOC4New(FYear)

        objCom = Nothing

        Dim objXBRLdata As New XMLdata_BLL

        dsXBRLData = objXBRLdata.GetData_FormAOC4_Gen(FYear, AppName)

        objXBRLdata = Nothing

        Dim objPresentation As New Presentation_BLL

        dsPresentation = objPresentation.GetdataPresentationAOC4(GFormType.Form23AC_XBRL, AppName)

        objPresentation = Nothing


        Call Fillifrs()

    End Sub

    ''' <summary>
    ''' Reads AccountingStandardName from the TableName table and maps the values 1 to 7 onto
    ''' GetDecimalVal members; for example, 3 in the first row selects IsAccr2006. A missing table,
    ''' an empty table or an unmatched value leaves mdl_Decimal unchanged.
    ''' </summary>
    Private Sub Fillifrs()

        If Not dsXBRLData Is Nothing Then
            If Not dsXBRLData.Tables(TableName) Is Nothing Then
                If dsXBRLData.Tables(TableName).Rows.Count > 0 Then
                    ' A 1 in either of the first two rows selects IsIFRS, and this takes
                    ' precedence over any other value in the first row.
                    If (CDbl(dsXBRLData.Tables(TableName).Rows(0).Item("AccountingStandardName")) = 1 OrElse (dsXBRLData.Tables(TableName).Rows.Count > 1 AndAlso CDbl(dsXBRLData.Tables(TableName).Rows(1).Item("AccountingStandardName")) = 1)) Then
                        mdl_Decimal = GetDecimalVal.IsIFRS
                    ElseIf (CDbl(dsXBRLData.Tables(TableName).Rows(0).Item("AccountingStandardName")) = 2) Then
                        mdl_Decimal = GetDecimalVal.IsAccr2011
                    ElseIf (CDbl(dsXBRLData.Tables(TableName).Rows(0).Item("AccountingStandardName")) = 3) Then
                        mdl_Decimal = GetDecimalVal.IsAccr2006
                    ElseIf (CDbl(dsXBRLData.Tables(TableName).Rows(0).Item("AccountingStandardName")) = 4) Then
                        mdl_Decimal = GetDecimalVal.Isca3bandca2
                    ElseIf (CDbl(dsXBRLData.Tables(TableName).Rows(0).Item("AccountingStandardName")) = 5) Then
                        mdl_Decimal = GetDecimalVal.Isca1
                    ElseIf (CDbl(dsXBRLData.Tables(TableName).Rows(0).Item("AccountingStandardName")) = 6) Then
                        mdl_Decimal = GetDecimalVal.IsIGAAP
                    ElseIf (CDbl(dsXBRLData.Tables(TableName).Rows(0).Item("AccountingStandardName")) = 7) Then
                        mdl_Decimal = GetDecimalVal.IsINDAS

                    End If
                End If
            End If
        End If
    End Sub

End Class
