Imports System.Runtime.InteropServices

''' <summary>
''' Finds items in a Windows Forms ListView by sending native list-view messages through user32
''' SendMessage, then selects, focuses and scrolls to what it finds. Search and AdvanceSearch both
''' first ask the control for an item matching the typed string under the caller's LVFI flags, which
''' default to a prefix match. Search clears the current selection only when that call finds an
''' item, then selects that single item; AdvanceSearch always clears it and selects every item
''' whose text contains the string. GetSubItemRect separately asks the control for a sub-item's
''' rectangle and returns it as a Rectangle.
''' </summary>
Public Class SearchListview
    ''' <summary>
    ''' These are offsets from the list-view message base, sent below as the message argument of
    ''' SendMessage.
    ''' </summary>
    Private Shared LV_FIRST As Integer = &H1000
    Private Shared LVM_FINDITEM As Integer = LV_FIRST + 13
    Private Shared LVM_GETITEMRECT As Integer = LV_FIRST + 14
    Private Shared LVM_GETSUBITEMRECT As Integer = LV_FIRST + 56

    ''' <summary>
    ''' These codes are written into RECT.left before LVM_GETSUBITEMRECT is sent, to choose which
    ''' part of the sub-item to measure.
    ''' </summary>
    Public Shared LVIR_BOUNDS As Integer = 0
    Public Shared LVIR_ICON As Integer = 1
    Public Shared LVIR_LABEL As Integer = 2
    Public Shared LVIR_SELECTBOUNDS As Integer = 3

    ''' <summary>
    ''' These are bit flags for LVFINDINFO.flags; the methods' default tmpflag of 8 equals
    ''' LVFI_PARTIAL, a prefix match.
    ''' </summary>
    Public Shared LVFI_PARAM As Integer = &H1
    Public Shared LVFI_STRING As Integer = &H2
    Public Shared LVFI_PARTIAL As Integer = &H8
    Public Shared LVFI_WRAP As Integer = &H20
    Public Shared LVFI_NEARESTXY As Integer = &H40


    ''' <summary>
    ''' Field order and types must mirror the native structure because it is passed by reference to
    ''' the control; LPStr marshals psz as an ANSI string, as the ANSI find message expects.
    ''' </summary>
    <StructLayout(LayoutKind.Sequential, CharSet:=CharSet.Auto)> _
    Private Structure LVFINDINFO
        Public flags As UInteger
        <MarshalAs(UnmanagedType.LPStr)> _
        Public psz As String
        Public lParam As IntPtr
        Public pt As POINT
        Public vkDirection As UInteger
    End Structure

    <StructLayout(LayoutKind.Sequential, CharSet:=CharSet.Auto)> _
    Private Structure POINT
        Public x As Integer
        Public y As Integer
    End Structure

    <StructLayout(LayoutKind.Sequential, CharSet:=CharSet.Auto)> _
    Private Structure RECT
        Public left As Integer
        Public top As Integer
        Public right As Integer
        Public bottom As Integer
    End Structure

    ''' <summary>
    ''' Each structure has its own overload, so it is marshalled by reference as the lParam.
    ''' </summary>
    <DllImport("user32.dll")> _
    Private Shared Function SendMessage(ByVal p1 As IntPtr, ByVal p2 As UInteger, ByVal p3 As Integer, ByRef p4 As LVFINDINFO) As Integer
    End Function

    <DllImport("user32.dll")> _
    Private Shared Function SendMessage(ByVal p1 As IntPtr, ByVal p2 As UInteger, ByVal p3 As Integer, ByRef p4 As RECT) As Integer
    End Function

    Public Sub [Search](ByRef lvList As ListView, ByVal Strss As String, Optional ByVal tmpflag As Integer = 8)
        Dim fItem As Integer
        Dim rcBounds As LVFINDINFO
        rcBounds = New LVFINDINFO
        rcBounds.flags = Convert.ToUInt32(tmpflag)
        rcBounds.psz = Strss
        Dim SearchLength As Integer
        SearchLength = Strss.Length
        ' A start index of -1 makes the control search from the first item; the call returns the
        ' matching index or -1.
        fItem = SendMessage(lvList.Handle, Convert.ToUInt32(LVM_FINDITEM), -1, rcBounds)
        ' Nothing changes unless the returned index is zero or above; -1 means no match.
        If fItem >= 0 Then
            Dim itemx As ListViewItem
            ' Clearing every selection first leaves only the found item selected on a multi-select
            ' list.
            For Each item As ListViewItem In lvList.Items
                item.Selected = False
            Next
            For Each item As ListViewItem In lvList.Items
                Try
                    If Strss.Trim().ToUpper = item.Text.Substring(0, SearchLength).Trim().ToUpper Then
                        If Strss.Length = SearchLength Then
                            Exit For
                        End If
                    End If
                Catch ex As Exception

                End Try
            Next


            ' Setting TopItem scrolls the list so the found item becomes the first visible row.
            itemx = lvList.Items(fItem)
            lvList.Items(fItem).Selected = True
            lvList.Items(fItem).Focused = True
            lvList.TopItem = itemx
        End If
    End Sub

    Public Sub AdvanceSearch(ByRef lvList As ListView, ByVal Strss As String, Optional ByVal tmpflag As Integer = 8)
        Dim fItem As Integer
        Dim rcBounds As LVFINDINFO
        rcBounds = New LVFINDINFO
        rcBounds.flags = Convert.ToUInt32(tmpflag)
        rcBounds.psz = Strss
        Dim SearchLength As Integer
        SearchLength = Strss.Length
        fItem = SendMessage(lvList.Handle, Convert.ToUInt32(LVM_FINDITEM), -1, rcBounds)

        ' The containment pass runs whether or not an item starts with the text (-1).
        If fItem >= -1 Then
            Dim itemx As ListViewItem
            For Each item As ListViewItem In lvList.Items
                item.Selected = False
            Next
            For Each item As ListViewItem In lvList.Items
                Try
                    ' Contains is a case-sensitive test against the trimmed string and matches
                    ' anywhere in the text, so "abc" matches "xabcx" but not "ABC".
                    If item.Text.Contains(Strss.Trim()) Then
                        lvList.Items(item.Index).Selected = True
                    End If


                Catch ex As Exception

                End Try
            Next
            ' Focus and scrolling go to the lowest-index selected item; if no item contains the
            ' text, the selection stays cleared.
            If lvList.SelectedItems.Count > 0 Then
                itemx = lvList.Items(lvList.SelectedItems(0).Index)
                lvList.Items(lvList.SelectedItems(0).Index).Focused = True
                lvList.TopItem = itemx
            End If

        End If
    End Sub

    ''' <summary>
    ''' Returns the sub-item's rectangle in the list's client coordinates, or an empty rectangle
    ''' when the control reports failure.
    ''' </summary>
    Public Function GetSubItemRect(ByRef lvList As ListView, ByVal iItem As Integer, ByVal sItem As Integer, Optional ByVal tmpflag As Integer = 0) As Rectangle
        Dim rcBounds As RECT
        rcBounds = New RECT
        rcBounds.top = sItem
        ' tmpflag carries an LVIR code in RECT.left, where the message reads it; the default of 0
        ' is LVIR_BOUNDS, the whole sub-item (the whole item for sub-item 0).
        rcBounds.left = tmpflag

        Dim iRetVal As Integer
        iRetVal = SendMessage(lvList.Handle, Convert.ToUInt32(LVM_GETSUBITEMRECT), iItem, rcBounds)
        ' check if error occured.
        If iRetVal = 0 Then
            Return New Rectangle(0, 0, 0, 0)
        End If
        ' The control overwrote rcBounds through the ByRef argument, so its edges are the answer;
        ' for example, left 0, top 20, right 150 and bottom 37 give a 150 by 17 rectangle at (0,
        ' 20).
        Return Rectangle.[FromLTRB](rcBounds.left, rcBounds.top, rcBounds.right, rcBounds.bottom)
    End Function
End Class
