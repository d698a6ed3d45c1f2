' Members that the pieces of frm_TempMaslist use and no piece declares, written from their callers.
' Where the callers show only a member's shape: a value holder is an Object left empty (Nothing), a
' function hands back its first argument, and a Sub does nothing.
Partial Class frm_TempMaslist
    Friend NotInheritable Class frm_menu
        ' The drafting window's docking panel (frmWrdAutomation), where opened templates dock.
        Public Shared ReadOnly Property DockPanel1 As WeifenLuo.WinFormsUI.DockPanel
            Get
                Return vsm.DockPanel
            End Get
        End Property
    End Class
    Friend frm_right As frm_Panelmain
    Friend NotInheritable Class M
        Public Shared ShowMessage As Object
        Public Shared msg_del As Object
    End Class
    Friend OptionMode As Object
    Friend frm_left As frm_Panelleft
    Friend from_toob As frm_TempBookmark
    Friend frm_leftMinut As frm_PanelleftMinut
    Friend frm_Rright As frm_RightPanel
    ' The table and columns WordUtility_DAL's GetTemplateMasterlist returns (select * from TemplateMas;
    ' TemplateMas.TemplateName is saved in the column TempName).
    Friend Const TABLE_W23AC_WORD_TEMPLATE_MASTER As String = "TemplateMas"
    ' A stored value as list text: Nothing and DBNull give "".
    Friend Function DDUW(ByVal value As Object) As String
        If value Is Nothing OrElse IsDBNull(value) Then Return ""
        Return CStr(value)
    End Function
    Friend Const COLUMN_TemplateName As String = "TempName"
    Friend Const COLUMN_FlagN3 As String = "FlagN3"
    Friend Sub VUDL(ParamArray args() As Object)
    End Sub
End Class
