' Reads, and in one case deletes, share-register records of one company through BaseDALC. Each
' class hands its company id to the base constructor. Each read builds a dictionary from a table
' name to the SELECT that fills it and passes it, with the caller's status object, to the base
' GetData. The key becomes the table's name in the returned DataSet. Most reads catch exceptions,
' write "DBERR" and the exception text into the status object, and return Nothing or "".
' Additional_DALC's read has no catch and uses a status object of its own.
Imports System.Collections.Generic
Imports W23ACEntity

''' <summary>
''' Share applicants (ApplicantMaster) of one company; saved through BaseDALC.Insert.
''' </summary>
Partial Public Class ApplicantMaster_DALC
    Inherits BaseDALC

    ''' <summary>
    ''' Rebuilt on every call, so nothing from an earlier query reaches the next.
    ''' </summary>
    Private mdic_ParamCondition As Dictionary(Of String, String)

    Sub New(ByVal compId As Integer)
        MyBase.New(compId)
    End Sub

    ''' <summary>The applicants, and their applications (ShareApplicationMaster: the amounts payable, paid and due).</summary>
    Public Function GetDataList(ByRef webex As BrasatiaException.BrasatiaException) As DataSet
        ' Two entries, so the DataSet holds two tables: the applicants that are not flagged
        ' deleted, sorted by first applicant name, and all application rows.
        Return GetApplicants("SELECT * FROM ApplicantMaster WHERE DelFlag=0 ORDER BY FirstApplicantName", webex, "SELECT * FROM ShareApplicationMaster")
    End Function

    Public Function GetDataListByMasterId(ByVal MasterId As Integer, ByRef webex As BrasatiaException.BrasatiaException) As DataSet
        ' MasterId is appended as a number; no DelFlag filter applies here, so a deleted applicant
        ' is still returned.
        Return GetApplicants("SELECT * FROM ApplicantMaster WHERE Id=" & MasterId, webex)
    End Function

    Public Function GetDataListTrnsfer(ByRef webex As BrasatiaException.BrasatiaException) As DataSet
        Return GetApplicants("SELECT * FROM ApplicantMaster WHERE DelFlag=0 ORDER BY FirstApplicantName", webex)
    End Function

    ''' <summary>
    ''' ShareApplicationMaster is added only when ApplicationsQuery is given, so the by-id and
    ''' transfer reads return the ApplicantMaster table alone.
    ''' </summary>
    Private Function GetApplicants(ByVal Query As String, ByRef webex As BrasatiaException.BrasatiaException, Optional ByVal ApplicationsQuery As String = Nothing) As DataSet
        Dim ret_Ds As DataSet = Nothing
        Try
            mdic_ParamCondition = New Dictionary(Of String, String)
            mdic_ParamCondition.Add("ApplicantMaster", Query)
            If ApplicationsQuery IsNot Nothing Then mdic_ParamCondition.Add("ShareApplicationMaster", ApplicationsQuery)
            ret_Ds = GetData(mdic_ParamCondition, webex)
        Catch ex As Exception
            ' ret_Ds stays Nothing here, so callers must check it before use.
            webex.Message = "DBERR"
            webex.DatabaseError = ex.Message
        End Try
        Return ret_Ds
    End Function
End Class

''' <summary>
''' Folio numbers given to share applicants (ApplcantFolio) of one company.
''' </summary>
Partial Public Class ApplcantFolio_DALC
    Inherits BaseDALC

    Private mdic_ParamCondition As Dictionary(Of String, String)

    Sub New(ByVal compId As Integer)
        MyBase.New(compId)
    End Sub

    Public Function GetDataList(ByRef webex As BrasatiaException.BrasatiaException) As DataSet
        Dim ret_Ds As DataSet = Nothing
        Try
            mdic_ParamCondition = New Dictionary(Of String, String)
            mdic_ParamCondition.Add("ApplcantFolio", "SELECT * FROM ApplcantFolio")
            ret_Ds = GetData(mdic_ParamCondition, webex)
        Catch ex As Exception
            webex.Message = "DBERR"
            webex.DatabaseError = ex.Message
        End Try
        Return ret_Ds
    End Function

    ''' <summary>
    ''' The folio number held for the applicant (an id) under the authorised-capital master, or ""
    ''' when none is held.
    ''' </summary>
    Public Function GetApplicantFolio_FrmDb(ByVal ApplicantMastId As String, ByVal AuthCapMastId As Integer, ByRef webex As BrasatiaException.BrasatiaException) As String
        Dim folio As String = ""
        Try
            mdic_ParamCondition = New Dictionary(Of String, String)
            ' Val reads the leading number of the id text: "12abc" gives 12, and "" or text with
            ' no leading number gives 0. A value past the Integer range makes CInt throw, and the
            ' catch below handles it.
            mdic_ParamCondition.Add("ApplcantFolio", "SELECT ShrfolioNo FROM ApplcantFolio WHERE ApplicantMasterId=" & CInt(Val(ApplicantMastId)) & " AND AuthcapmastId=" & AuthCapMastId)
            Dim ds As DataSet = GetData(mdic_ParamCondition, webex)
            ' Guards a failed read, which leaves ds Nothing, and a pair with no folio row; both
            ' return "".
            If ds IsNot Nothing AndAlso ds.Tables("ApplcantFolio") IsNot Nothing AndAlso ds.Tables("ApplcantFolio").Rows.Count > 0 Then
                ' Only the first row is read. A DBNull folio leaves the result "".
                If Not IsDBNull(ds.Tables("ApplcantFolio").Rows(0).Item(0)) Then folio = CStr(ds.Tables("ApplcantFolio").Rows(0).Item(0))
            End If
        Catch ex As Exception
            webex.Message = "DBERR"
            webex.DatabaseError = ex.Message
        End Try
        Return folio
    End Function
End Class

''' <summary>
''' Instalment status of share allotments (AltS_PaidStatus) of one company.
''' </summary>
Partial Public Class AltS_PaidStatus_DALC
    Inherits BaseDALC

    Private mdic_ParamCondition As Dictionary(Of String, String)

    Sub New(ByVal compId As Integer)
        MyBase.New(compId)
    End Sub

    Public Function GetDataList(ByRef webex As BrasatiaException.BrasatiaException) As DataSet
        Dim ret_Ds As DataSet = Nothing
        Try
            mdic_ParamCondition = New Dictionary(Of String, String)
            ' Only rows whose Delflag is 0 are returned.
            mdic_ParamCondition.Add("AltS_PaidStatus", "SELECT * FROM AltS_PaidStatus WHERE Delflag=0")
            ret_Ds = GetData(mdic_ParamCondition, webex)
        Catch ex As Exception
            webex.Message = "DBERR"
            webex.DatabaseError = ex.Message
        End Try
        Return ret_Ds
    End Function
End Class

''' <summary>
''' Next payments against share allotments (AltS_NextPayment) of one company.
''' </summary>
Partial Public Class AltS_NextPayment_DALC
    Inherits BaseDALC

    Private mdic_ParamCondition As Dictionary(Of String, String)

    Sub New(ByVal compId As Integer)
        MyBase.New(compId)
    End Sub

    Public Function GetDataList(ByRef webex As BrasatiaException.BrasatiaException) As DataSet
        Dim ret_Ds As DataSet = Nothing
        Try
            mdic_ParamCondition = New Dictionary(Of String, String)
            mdic_ParamCondition.Add("AltS_NextPayment", "SELECT * FROM AltS_NextPayment WHERE Delflag=0")
            ret_Ds = GetData(mdic_ParamCondition, webex)
        Catch ex As Exception
            webex.Message = "DBERR"
            webex.DatabaseError = ex.Message
        End Try
        Return ret_Ds
    End Function
End Class

''' <summary>
''' MGT additional details of the directors and their KMP rows for one company.
''' </summary>
Partial Public Class Additional_DALC
    Inherits BaseDALC

    Private mdic_ParamCondition As Dictionary(Of String, String)
    Private m_CompId As Integer

    Sub New(ByVal compId As Integer)
        MyBase.New(compId)
        ' The company id is also kept here, beside the one handed to the base.
        m_CompId = compId
    End Sub

    Public Function GetFrom_Aditional(ByVal Fyear As Integer) As DataSet
        ' A fresh status object per call, so errors from this read are not passed back to the
        ' caller, who gets only the DataSet.
        Dim webex As BrasatiaException.BrasatiaException = BrasatiaException.BrasatiaException.getNewObject
        mdic_ParamCondition = New Dictionary(Of String, String)
        mdic_ParamCondition.Add("MGT4_directors_AdditionalDetails", "SELECT * FROM MGT4_directors_AdditionalDetails WHERE Fyear=" & Fyear)
        ' The KMP rows come from tbl_detailsKMP but are filled into a DataSet table named
        ' MGT4_Directors_KmpDetails; callers look them up by that name.
        mdic_ParamCondition.Add("MGT4_Directors_KmpDetails", "SELECT * FROM tbl_detailsKMP WHERE Fyear=" & Fyear)
        Return GetData(mdic_ParamCondition, webex)
    End Function

    Public Function DeleteAdditional(ByVal id As Integer, ByRef webexception As BrasatiaException.BrasatiaException) As Boolean
        ' The id is appended as a number, and the base Delete's result is returned as is.
        Return Delete("DELETE FROM MGT4_directors_AdditionalDetails WHERE Id=" & id, webexception)
    End Function
End Class
