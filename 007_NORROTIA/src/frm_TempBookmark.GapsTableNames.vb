' More members frm_TempBookmark uses and no piece declares, written from their callers.
Partial Public Class frm_TempBookmark
    ''' <summary>The tables WordUtility_BLL hands back (GetResolutionMasById, GetDesignerData).</summary>
    Friend NotInheritable Class TableNames
        Public Const Resolution_Mas As String = W23ACBLL.WordUtility_BLL.Data_TableMasterData_name
        Public Const DesignerDictionary As String = "DesignerMas"
    End Class
End Class
