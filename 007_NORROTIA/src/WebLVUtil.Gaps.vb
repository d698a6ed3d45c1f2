' Members that the pieces of WebLVUtil use and no piece declares, written from their callers.
Partial Class WebLVUtil
    Friend NotInheritable Class Win
        Public Const CMB_NWS As String = ""
        Public Const HDF_LEFT As String = ""
        Public Const HDF_SORTDOWN As String = ""
        Public Const HDF_SORTUP As String = ""
        Public Const HDI_FROMAT As String = ""
        Public Const HDM_GETITEM As String = ""
        Public Const HDM_SETITEM As String = ""
        Public Const LVM_GETHEADER As String = ""
    End Class
End Class
