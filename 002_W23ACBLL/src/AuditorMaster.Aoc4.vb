Imports W23ACDALC
''' <summary>
''' The auditors of an AOC-4 filing as its import (ClsImportXMLFormAoc4.runSecondAOCTwoCombined) hands
''' them over: each is queued as an auditor master record under its name (with an empty address), and
''' its filing details and audit software go with it into AuditorFilingDetail.
''' </summary>
Partial Public Class AuditorMaster
    Public Class FilingAuditor
        Public ProfesName As String = ""
        Public SRN As String = ""
        Public FlagAud As Integer = 0
        Public aud_willThisYear As String = ""
        Public aud_DiffDesc As String = ""
        Public enggagement_NameText As String = ""
    End Class
    Public Class FilingAuditSoftware
        Public Data_NameAudSoftwar As String = ""
        Public FlagAudSoftwar As String = ""
        Public FlagOpnEcn1 As String = ""
        Public FlagOpnEcn2 As String = ""
        Public DateOpnEcn1 As Object = 0
        Public AudApp_ID As Integer = 0
    End Class
    Public Data_audMas As New FilingAuditor
    Public Data_audApproAudSoftware As New FilingAuditSoftware
    Private ReadOnly m_FilingAuditors As New List(Of FilingAuditor)
    Private ReadOnly m_FilingRows As New ArrayList

    Public Sub AddAuditorMaster()
        Data_AuditMaster.AuditorName = Data_audMas.ProfesName
        Data_AuditMaster.DisplayName = Data_audMas.ProfesName
        AddAuditorList()
        AddAuditorAdress()
        m_FilingAuditors.Add(Data_audMas)
        Data_audMas = New FilingAuditor
    End Sub

    ''' <summary>The software row of the auditor queued last.</summary>
    Public Sub AddAudApproAudSoftware()
        Dim a As FilingAuditor = m_FilingAuditors(m_FilingAuditors.Count - 1)
        Dim s As FilingAuditSoftware = Data_audApproAudSoftware
        m_FilingRows.Add(New Object() {a.ProfesName, a.SRN, a.FlagAud, a.aud_willThisYear, a.aud_DiffDesc, a.enggagement_NameText,
                                       s.Data_NameAudSoftwar, s.FlagAudSoftwar, s.FlagOpnEcn1, s.FlagOpnEcn2, s.DateOpnEcn1})
        Data_audApproAudSoftware = New FilingAuditSoftware
    End Sub

    ''' <summary>The queued auditors into the auditor master, then their filing details.</summary>
    Public Function Insert(ByVal CompId As Integer, ByRef webexception As BrasatiaException.BrasatiaException) As Boolean
        Insert(webexception, CompId)
        Dim remote As New GetRemotClassObject
        Insert = remote.Auditorlist_InsertFilingDetails(m_FilingRows, CompId)
        remote.Dispose()
    End Function
End Class
