' Members that the pieces of frm_Form2_SecuritiesAllottedForOtherThanCash use and no piece declares, written from their callers.
' Controls the code reads but the designer lacks are created with the form (As New) and not placed on it.
Partial Class frm_Form2_SecuritiesAllottedForOtherThanCash
    Private Sub Add_ToolTipLabel_6_OnWhatBasis()
    End Sub
    Private Sub Add_ToolTipLabel_7a_DateofAllotment()
    End Sub
    Private Sub Add_ToolTipLabel_7b_Consideration()
    End Sub
    Private Sub Add_ToolTipLabel_7c_Agreement()
    End Sub
    Private Sub Add_ToolTipLabel_8_ValuationReport()
    End Sub
    Private Sub Add_ToolTipLabel_CashComponent()
    End Sub
    Private Sub Add_ToolTipLabel_NonCashComponent()
    End Sub
    Private Sub ButtonEnabled_Or_Disabled(ByVal p1 As Object)
    End Sub
    Private Sub CS_DEV_ENTRY_LOG()
    End Sub
    Private Function DResetIsValid() As Object
        Return Nothing
    End Function
    Private Sub DisableColoursForEntireForm(ByVal p1 As Object)
    End Sub
    Friend NotInheritable Class FlagTable
        Public Shared Instance As Object
    End Class
    Friend NotInheritable Class FormType
        Public Shared Form_2 As Object
    End Class
    Private Sub Next_Click()
    End Sub
    Private Sub Reset_Values_Click()
    End Sub
    Private Sub Retrieve_Cumulative_Values(ByVal p1 As Object, ByVal p2 As Object)
    End Sub
    Private Sub Retrieve_Previously_Saved_Record(ByVal p1 As Object)
    End Sub
    Private Sub ValidatePreferenceValues()
    End Sub
    Friend NotInheritable Class W023CBL
        Public Shared grdAllotOFS As Object
        Public Shared INSUFFNO As Object
    End Class
    Private frm_Form2_Main As Object
    Private Sub getResourceValues()
    End Sub
    Private Sub getResourceValues_6()
    End Sub
    Private Sub getResourceValues_7b()
    End Sub
    Private Sub getResourceValues_7c()
    End Sub
    Private Sub getResourceValues_8()
    End Sub
    Private Sub getResourceValues_CashComponent()
    End Sub
    Private Sub getResourceValues_NonCashComponent()
    End Sub
    Private msgHead As Object
    Private pub_FormTypeForPreviousVersion As Object
    Private r034 As Object
    Private r035 As Object
    Private stm As Object
End Class
Partial Class frm_Form2_SecuritiesAllottedForOtherThanCash
    ''' <summary>Options a button carries in its Tag: force-quit flag or the panel it locks.</summary>
    Friend Class clsKeyOpt
        Public KeyForceQuit As Integer
        Public panelname As Panel
    End Class
End Class
