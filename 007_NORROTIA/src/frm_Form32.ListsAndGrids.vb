Imports W23ACBLL


Partial Public Class frm_Form32
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Shared source for every loader and lookup below; each checks it and the table it needs for
    ''' Nothing first, so before it is filled they leave their control empty or return 0 or an empty
    ''' string.
    ''' </summary>
    Private fds As DataSet
    ''' <summary>
    ''' Holds the date most recently converted by LoadGridF12A2; the local DataTable named dt in
    ''' LoadCmbF12A021 and the lookups hides this field inside that method.
    ''' </summary>
    Private dt As Date

#Region "F12_1"

    ''' <summary>
    ''' Rebuilds the list each time a cell in dgv_F12A2 turns dirty; Items and ItemData are filled
    ''' in step, so the text at index n belongs to the code at index n.
    ''' </summary>
    Private Sub LoadCmbF12A021() Handles dgv_F12A2.CurrentCellDirtyStateChanged
        cmb_F12A021.Items.Clear()
        cmb_F12A021.ItemData.Clear()
        If Not fds Is Nothing Then
            If Not fds.Tables(sw23a.s_TABLE_F) Is Nothing Then
                Dim dt As DataTable = fds.Tables(sw23a.s_TABLE_F)
                Dim dr As DataRow
                Dim drs() As DataRow

                ' The codes are those of the module name, the module name plus "A1" and names 3 to
                ' 5, which together cover what both grid loaders filter on; if they resolve to 5,
                ' 7, 9, 0 and 0 the filter reads "IN (5,7,9,0,0)", so an unresolved name adds code
                ' 0 to the set.
                drs = dt.Select("[" & sw23a.y_F_NUM1 & "] IN (" & GetCodeByName(s_MODULE12) & "," & GetCodeByName(s_MODULE12 & "A1") & "," & GetCodeByName(s_F12_NAME3) & "," & GetCodeByName(s_F12_NAME4) & "," & GetCodeByName(s_F12_NAME5) & ")")
                For Each dr In drs
                    ' Null name parts become s_NULL_STR before the three parts are joined, and the
                    ' joined text is shown in proper case.
                    cmb_F12A021.Items.Add(StrConv(JoinName(CStr(NullToValue(dr.Item(sw23a.y_F_VLC), s_NULL_STR)), CStr(NullToValue(dr.Item(sw23a.y_F_VLD), s_NULL_STR)), CStr(NullToValue(dr.Item(sw23a.y_F_VLE), s_NULL_STR))), VbStrConv.ProperCase, 0))
                    cmb_F12A021.ItemData.Add(NullToValue(dr.Item(sw23a.y_F_CD1), s_NULL_NUM))
                Next
            End If
        End If

        If cmb_F12A021.Items.Count > 0 Then
            cmb_F12A021.SelectedIndex = 0
        Else
            cmb_F12A021.SelectedIndex = -1
        End If

    End Sub

    ''' <summary>
    ''' Finds the first r_TABLE_F row whose name column equals the trimmed name and returns its
    ''' y_F_CD1 code, or 0 when the DataSet, the table or a match is missing; a null code becomes
    ''' s_NULL_NUM.
    ''' </summary>
    Private Function GetCodeByName(ByVal s As String) As Integer
        Dim tr As Integer = 0
        If Not fds Is Nothing Then
            If Not fds.Tables(sw23a.r_TABLE_F) Is Nothing Then
                Dim drs() As DataRow
                drs = fds.Tables(sw23a.r_TABLE_F).Select("[" & sw23a.u_F_VLE1 & "]='" & s.Trim & "'")
                If drs.Length > 0 Then
                    tr = CInt(NullToValue(drs(0).Item(sw23a.y_F_CD1), s_NULL_NUM))
                End If
            End If
        End If
        Return tr
    End Function

    ''' <summary>
    ''' Returns the joined, not proper-cased, three-part name of the s_TABLE_F row with this key, or
    ''' an empty string when no row matches.
    ''' </summary>
    Private Function GetNameByKey(ByVal i As Integer) As String
        Dim tr As String = ""
        If Not fds Is Nothing Then
            If Not fds.Tables(sw23a.s_TABLE_F) Is Nothing Then
                Dim dr As DataRow()
                dr = fds.Tables(sw23a.s_TABLE_F).Select("[" & sw23a.y_F_KEY & "]=" & CStr(i))
                If dr.Length > 0 Then
                    tr = JoinName(CStr(NullToValue(dr(0).Item(sw23a.y_F_VLC), s_NULL_STR)), CStr(NullToValue(dr(0).Item(sw23a.y_F_VLD), s_NULL_STR)), CStr(NullToValue(dr(0).Item(sw23a.y_F_VLE), s_NULL_STR)))
                End If
            End If
        End If
        Return tr
    End Function

    ''' <summary>
    ''' Wired to both radio buttons, so it runs once for each button whose checked state changes.
    ''' </summary>
    Private Sub LoadCmbF12A031() Handles rdb_F12A1.CheckedChanged, rdb_F12A2.CheckedChanged
        cmb_F12A031.Items.Clear()
        cmb_F12A031.ItemData.Clear()
        ' A blank entry with code s_ZERO sits at index 0, shifting every table row one place down
        ' in both lists.
        Dim i As Integer = cmb_F12A031.Items.Add("")
        cmb_F12A031.ItemData.Add(s_ZERO)
        Dim dr As DataRow
        If Not fds Is Nothing Then
            If Not fds.Tables(sw23a.t_TABLE_F) Is Nothing Then
                For Each dr In fds.Tables(sw23a.t_TABLE_F).Rows
                    i = cmb_F12A031.Items.Add(StrConv(CStr(dr.Item(sw23a.u_F_VLF)), VbStrConv.ProperCase, 0))
                    i = cmb_F12A031.ItemData.Add(dr.Item(sw23a.y_F_CD1))
                Next
            End If
        End If

        ' A count of 1 means the table gave no rows, so the blank entry is chosen; otherwise index
        ' 1 picks the first table row.
        If cmb_F12A031.Items.Count = 1 Then
            cmb_F12A031.SelectedIndex = 0
        Else
            cmb_F12A031.SelectedIndex = 1
        End If
    End Sub

    ''' <summary>
    ''' Returns the name text of the t_TABLE_F row with this key through StrNameToString, or an
    ''' empty string when no row matches.
    ''' </summary>
    Private Function GetF12A031Name(ByVal i As Integer) As String
        Dim tr As String = ""
        If Not fds Is Nothing Then
            If Not fds.Tables(sw23a.t_TABLE_F) Is Nothing Then
                Dim dr As DataRow()
                dr = fds.Tables(sw23a.t_TABLE_F).Select("[" & sw23a.y_F_KEY & "]=" & CStr(i))

                If dr.Length > 0 Then
                    tr = StrNameToString(dr(0).Item(sw23a.u_F_VLF))
                End If
            End If
        End If
        Return tr
    End Function

#End Region

#Region " F12_5 "
    ''' <summary>
    ''' Each click clears and refills the grid, so Rows(i) always addresses the row added in the
    ''' same pass.
    ''' </summary>
    Private Sub LoadGridF12A1() Handles btn_F12A1.Click

        dgv_F12A1.Rows.Clear()

        If Not fds Is Nothing Then
            If Not fds.Tables(sw23a.s_TABLE_F) Is Nothing Then
                Dim dt As DataTable = fds.Tables(sw23a.s_TABLE_F)
                Dim drs() As DataRow
                Dim i As Integer

                ' Module code plus the codes of names 6 to 11; any name that is not found adds
                ' code 0.
                drs = dt.Select("[" & sw23a.y_F_NUM1 & "] IN (" & GetCodeByName(s_MODULE12) & _
                                    "," & GetCodeByName(s_F12_NAME6) & _
                                    "," & GetCodeByName(s_F12_NAME7) & _
                                    "," & GetCodeByName(s_F12_NAME8) & _
                                    "," & GetCodeByName(s_F12_NAME9) & _
                                    "," & GetCodeByName(s_F12_NAME10) & _
                                    "," & GetCodeByName(s_F12_NAME11) & ")")

                If drs.Length > 0 Then
                    For i = 0 To drs.Length - 1
                        dgv_F12A1.Rows.Add()
                        dgv_F12A1.Rows(i).Cells(0).Value = JoinName(CStr(NullToValue(drs(i).Item(sw23a.y_F_VLC), s_NULL_STR)), CStr(NullToValue(drs(i).Item(sw23a.y_F_VLD), s_NULL_STR)), CStr(NullToValue(drs(i).Item(sw23a.y_F_VLE), s_NULL_STR)))
                        dgv_F12A1.Rows(i).Cells(1).Value = NullToValue(drs(i).Item(sw23a.y_F_VLE1), s_NULL_STR)
                        dgv_F12A1.Rows(i).Cells(2).Value = NullToValue(drs(i).Item(sw23a.y_F_VLG), s_NULL_NUM)
                        dgv_F12A1.Rows(i).Cells(3).Value = NullToValue(drs(i).Item(sw23a.z_F_VLE), s_NULL_NUM)

                        ' A row turns red when z_F_VLE is 1, v_F_VLE1 is 2 or t_F_VLI is blank; Or
                        ' evaluates all three, so a row with z_F_VLE 0 and v_F_VLE1 2 is still
                        ' red.
                        If NullToValue(drs(i).Item(sw23a.z_F_VLE), s_NULL_NUM) = 1 Or NullToValue(drs(i).Item(sw23a.v_F_VLE1), s_NULL_NUM) = 2 Or StrNameToString(drs(i).Item(sw23a.t_F_VLI)).Trim.Length = 0 Then
                            dgv_F12A1.Rows(i).DefaultCellStyle.BackColor = Color.Red
                        End If

                    Next
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Refills the second grid from the rows whose code matches the module name plus "A1" or names
    ''' 3 to 5.
    ''' </summary>
    Private Sub LoadGridF12A2() Handles btn_F12A2.Click

        dgv_F12A2.Rows.Clear()

        If Not fds Is Nothing Then
            If Not fds.Tables(sw23a.s_TABLE_F) Is Nothing Then
                Dim tbl As DataTable = fds.Tables(sw23a.s_TABLE_F)
                Dim drs() As DataRow
                Dim i As Integer
                Dim s As String

                drs = tbl.Select("[" & sw23a.y_F_NUM1 & "] IN (" & GetCodeByName(s_MODULE12 & "A1") & _
                                    "," & GetCodeByName(s_F12_NAME3) & _
                                    "," & GetCodeByName(s_F12_NAME4) & _
                                    "," & GetCodeByName(s_F12_NAME5) & ")")

                If drs.Length > 0 Then
                    For i = 0 To drs.Length - 1
                        dgv_F12A2.Rows.Add()
                        dgv_F12A2.Rows(i).Cells(0).Value = JoinName(CStr(NullToValue(drs(i).Item(sw23a.y_F_VLC), s_NULL_STR)), CStr(NullToValue(drs(i).Item(sw23a.y_F_VLD), s_NULL_STR)), CStr(NullToValue(drs(i).Item(sw23a.y_F_VLE), s_NULL_STR)))
                        dgv_F12A2.Rows(i).Cells(1).Value = NullToValue(drs(i).Item(sw23a.y_F_VLE1), s_NULL_STR)
                        dgv_F12A2.Rows(i).Cells(2).Value = NullToValue(drs(i).Item(sw23a.y_F_VLH), s_NULL_STR)
                        ' The status text is the same constant for every row, and the time is read
                        ' again for each row, so rows can differ slightly.
                        dgv_F12A2.Rows(i).Cells(3).Value = s_F12_STATUS
                        dgv_F12A2.Rows(i).Cells(4).Value = DateTime.Now

                        ' The date column is only filled when z_F_VLE is not blank; its number
                        ' goes through NumberToDate and s_F12_DATE_FORMAT, and otherwise cell 5
                        ' stays empty.
                        If NullToValue(drs(i).Item(sw23a.z_F_VLE), s_NULL_STR).ToString.Trim.Length <> 0 Then
                            dt = WebControlCS.UtilHelper.NumberToDate(CDec(NullToValue(drs(i).Item(sw23a.z_F_VLE), s_NULL_DEC)))
                            s = dt.ToString(s_F12_DATE_FORMAT)
                            dgv_F12A2.Rows(i).Cells(5).Value = s
                        End If

                        dgv_F12A2.Rows(i).Cells(6).Value = NullToValue(drs(i).Item(sw23a.y_F_VLG), s_NULL_STR)
                    Next
                End If
            End If
        End If
    End Sub

#End Region

    ''' <summary>
    ''' Maximizes the window first, then starts the background load.
    ''' </summary>
    Private Sub frm_Form32_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        WindowState = FormWindowState.Maximized
        bgw1.RunWorkerAsync()
    End Sub
    ''' <summary>
    ''' On the worker thread InvokeRequired is True, so Invoke runs LoadData on the UI thread and
    ''' blocks the worker until it returns; cancellation is checked only once, before the call.
    ''' </summary>
    Private Sub bgw1_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles bgw1.DoWork
        If Me.bgw1.CancellationPending = False Then
            If Me.InvokeRequired Then
                Dim x As Object = Me.Invoke(New LoadDataDelegate(AddressOf LoadData))
            Else
                Me.BeginInvoke(New LoadDataDelegate(AddressOf LoadData))
            End If
        Else
            Exit Sub
        End If

    End Sub

    ''' <summary>
    ''' Escape reaches this handler only when KeyPreview is on or the form itself has focus.
    ''' </summary>
    Private Sub frm_Form32_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then
            Close()
        End If
    End Sub

    Private Sub btn_Close_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btn_Close.Click
        Close()
    End Sub

    ''' <summary>
    ''' SaveData runs only when CheckInput returns True.
    ''' </summary>
    Private Sub btn_Save_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btn_Save.Click
        If CheckInput() Then
            SaveData()
        End If
    End Sub

End Class
