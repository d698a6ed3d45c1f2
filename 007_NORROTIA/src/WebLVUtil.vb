Option Strict On

Imports System.Runtime.InteropServices
Imports System.Windows.Forms
Public Class WebLVUtil

    ''' <summary>
    ''' ANSI SendMessage taking the header item by reference, so the struct is marshaled to native
    ''' memory and the fields the call fills are copied back.
    ''' </summary>
    Public Declare Function MessageSend Lib "user32.dll" Alias "SendMessageA" (ByVal _Hndle As IntPtr, ByVal _Msg As Integer, ByVal _ParamW As IntPtr,
        ByRef _Iprm As ItemHD) As IntPtr

    ''' <summary>
    ''' Sequential layout: the field order here is the memory order that the header messages read
    ''' and write.
    ''' </summary>
    <StructLayoutAttribute(LayoutKind.Sequential)> _
    Public Structure ItemHD
        Public _Mask As Integer
        Dim _CXY As Integer
        <MarshalAs(UnmanagedType.LPTStr)> Public Text_Psz As String
        Dim hPtr As IntPtr
        Dim MaxText_ch As Integer
        Dim frmt As Integer
        Public _Iprm As Integer
        Dim _Img As Integer
        Public _Order As Integer
    End Structure

    <DllImport("USER32.DLL", EntryPoint:="SendMessage")> _
    Public Shared Function GetHeaderHnd(ByVal _Hwptr As IntPtr, ByVal _Message As Integer, ByVal ParamPtr As IntPtr,
        ByVal _Iprm As IntPtr) As IntPtr
    End Function

    Private Delegate Function MySendMessage(ByVal _Hndle As IntPtr, ByVal _Msg As Integer, ByVal _ParamW As IntPtr, ByRef _Iprm As ItemHD) _
                                                       As IntPtr

    ''' <summary>
    ''' Bound once to MessageSend; SetIcons sends every header item message through it.
    ''' </summary>
    Private Shared MES As MySendMessage = AddressOf MessageSend

    ''' <summary>
    ''' Draws the sort arrow on the newly sorted column and removes it from the previous one; set
    ''' lst_View.Sorting before calling, because the arrow direction is read from it.
    ''' </summary>
    Public Shared Sub SetIcons(ByVal lst_View As ListView, ByRef _previoussortdclm As Integer, ByVal _NewlySortClm As Integer)

        Dim wParam As New IntPtr(_previoussortdclm)
        Dim _HWindPtr As IntPtr = GetHeaderHnd(lst_View.Handle, Win.LVM_GETHEADER, IntPtr.Zero, IntPtr.Zero)
        Dim _NewcolmHWind As New IntPtr(_NewlySortClm)
        ' There is nothing to clear when the previous column equals Win.CMB_NWS or is the same
        ' column, whose format is overwritten below anyway.
        If (_previoussortdclm = Win.CMB_NWS) OrElse (_previoussortdclm = _NewlySortClm) Then
        Else
            Dim _Prevtcolmhditm As New ItemHD()
            Dim _Ipram As IntPtr
            ' The get and set pair reads the column's current frmt and writes it back changed, so
            ' bits that are not cleared survive.
            _Prevtcolmhditm._Mask = Win.HDI_FROMAT

            _Ipram = MES.Invoke(_HWindPtr, Win.HDM_GETITEM, wParam, _Prevtcolmhditm)
            ' Only Win.HDF_SORTDOWN and Win.HDF_SORTUP are cleared.
            _Prevtcolmhditm.frmt = _Prevtcolmhditm.frmt And (Not Win.HDF_SORTDOWN) And (Not Win.HDF_SORTUP)

            _Ipram = MES.Invoke(_HWindPtr, Win.HDM_SETITEM, wParam, _Prevtcolmhditm)
        End If

        Dim _newcolmhditem As New ItemHD()
        Dim _Iprm As IntPtr
        _newcolmhditem._Mask = Win.HDI_FROMAT
        _Iprm = MES.Invoke(_HWindPtr, Win.HDM_GETITEM, _NewcolmHWind, _newcolmhditem)
        ' Exactly one of the two sort flags ends up set, so reversing the order on the same column
        ' flips the arrow.
        If (lst_View.Sorting = Windows.Forms.SortOrder.Ascending) Then
            _newcolmhditem.frmt = _newcolmhditem.frmt And (Not Win.HDF_SORTDOWN)
            _newcolmhditem.frmt = _newcolmhditem.frmt Or (Win.HDF_SORTUP)
        Else
            _newcolmhditem.frmt = _newcolmhditem.frmt And (Not Win.HDF_SORTUP)
            _newcolmhditem.frmt = _newcolmhditem.frmt Or (Win.HDF_SORTDOWN)
        End If
        _Iprm = MES.Invoke(_HWindPtr, Win.HDM_SETITEM, _NewcolmHWind, _newcolmhditem)
        ' Written back through ByRef so the caller's variable names the column to clear on the
        ' next call.
        _previoussortdclm = _NewlySortClm
    End Sub

End Class
