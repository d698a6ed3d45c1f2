' Members that the pieces of WebLVUtil use and no piece declares, written from their callers.
' Values the code hides or that no caller shows (constants given "", fields left unset, lookups that
' give "", 0 or Nothing) are plain stand-ins holding the type's empty value; nothing is decoded.
Partial Class WebLVUtil
    ' Windows list-view and header-control messages and flags (commctrl.h); SendMessageA is used,
    ' so the ANSI header messages apply. CMB_NWS marks "no column sorted yet".
    Friend NotInheritable Class Win
        Public Const CMB_NWS As Integer = -1
        Public Const HDF_LEFT As Integer = 0
        Public Const HDF_SORTDOWN As Integer = &H200
        Public Const HDF_SORTUP As Integer = &H400
        Public Const HDI_FROMAT As Integer = &H4
        Public Const HDM_GETITEM As Integer = &H1203
        Public Const HDM_SETITEM As Integer = &H1204
        Public Const LVM_GETHEADER As Integer = &H101F
    End Class
End Class
