' Members that the pieces of frm_Subsidiary use and no piece declares, written from their callers.
' Controls the code reads but the designer lacks are created with the form (As New) and not placed on it.
Partial Class frm_Subsidiary
    ' Passed where the BLL takes the company id.
    Private ReadOnly Property ActiveFile As Integer
        Get
            Return CLSCompny.c_CompId
        End Get
    End Property
    Friend NotInheritable Class CleanForm_BULLET
        Public Shared Function CleanForm(ParamArray args() As Object) As Object
            Return Nothing
        End Function
    End Class
    ' The table SubsidiaryComp_DALC.FillData names and its columns.
    Private Const DS_SUBS As String = "SubsidiaryComp"
    Private Const SBC_CIN As String = "CIN"
    Private Const SBC_E_TP As String = "EndPeriod"
    Private Const SBC_ID As String = "Id"
    Private Const SBC_SNAME As String = "S_SName"
    Private Const SBC_S_SC As String = "S_Section"
    Private Const SBC_S_TP As String = "StartPeriod"
    Private Const SBC_WA As String = "WhetherAttatched"
    Friend NotInheritable Class WG_Manager
        Public Shared Function FillListView(ParamArray args() As Object) As Object
            Return Nothing
        End Function
    End Class
End Class
