Imports System.Windows.Forms
Imports BrasatiaException
Imports WebControlCS
Imports W23ACBLL


Public Class frm_ShareAllotmentList
    Dim FrmType As String
    Dim frm_wait As frm_wait

    Private myexception As BrasatiaException.BrasatiaException
    Private objshareholder_bll As AuthCapital_BLL
    Private ObjShareBoardMeeting_MBP1_BLL As ShareBoardMeeting_MBP1_BLL

    ''' <summary>
    ''' Holds table MCD0, used only to turn a share type ID into its display name.
    ''' </summary>
    Private ds_Certificate As DataSet
    ''' <summary>
    ''' Holds table MBP1, whose rows become the list items. It is replaced on every Sendoption call.
    ''' </summary>
    Private ds_BoardMeeting As DataSet

    ''' <summary>
    ''' Loads data and fills the list. Order matters: the certificate data must be loaded before the
    ''' list is built, because view_Shares_list looks up share type names in ds_Certificate, and
    ''' ds_BoardMeeting supplies the rows.
    ''' </summary>
    Public Sub Sendoption(ByVal FrmType As String)
        FormActivate(Me)
        Me.FrmType = FrmType

        Call frm_ShareAllotmentList_Load()
        Call grid_ShareAllotment()
        Call view_Shares_list()
    End Sub

    ''' <summary>
    ''' The Load event only maximizes the window. Data is loaded by the parameterless overload that
    ''' Sendoption calls, so a form shown without Sendoption keeps an empty list.
    ''' </summary>
    Private Sub frm_ShareAllotmentList_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Me.WindowState = FormWindowState.Maximized
    End Sub

    ''' <summary>
    ''' Same name as the Load handler, but a different signature. This overload fetches the
    ''' company's certificate data into ds_Certificate.
    ''' </summary>
    Private Sub frm_ShareAllotmentList_Load()
        ' A fresh exception object is created for the call and released at the end; nothing here
        ' reads it.
        myexception = BrasatiaException.BrasatiaException.getNewObject()

        objshareholder_bll = New AuthCapital_BLL
        If ds_Certificate IsNot Nothing Then
            ds_Certificate = Nothing
        End If
        ds_Certificate = New DataSet
        ds_Certificate = objshareholder_bll.GetDataList(gs_Cmpcode, myexception)
        objshareholder_bll = New AuthCapital_BLL
        If objshareholder_bll IsNot Nothing Then
            objshareholder_bll = Nothing
        End If
        If myexception IsNot Nothing Then
            myexception = Nothing
        End If
    End Sub

    Private Sub grid_ShareAllotment()
        myexception = BrasatiaException.BrasatiaException.getNewObject()
        ' Dropping the old DataSet makes each call refetch rather than reuse earlier data.
        If ds_BoardMeeting IsNot Nothing Then
            ds_BoardMeeting = Nothing
        End If
        ds_BoardMeeting = New DataSet()
        ObjShareBoardMeeting_MBP1_BLL = New ShareBoardMeeting_MBP1_BLL()
        ds_BoardMeeting = ObjShareBoardMeeting_MBP1_BLL.GetDataList(gs_Cmpcode, myexception)
        If ObjShareBoardMeeting_MBP1_BLL IsNot Nothing Then
            ObjShareBoardMeeting_MBP1_BLL = Nothing
        End If
        If myexception IsNot Nothing Then
            myexception = Nothing
        End If

    End Sub

    Private Sub lst_GstList_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles lst_ShareAllotmentList.ColumnClick

    End Sub

    ''' <summary>
    ''' A double-click on a row behaves exactly like the Update button.
    ''' </summary>
    Private Sub lst_ShareAllotmentList_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lst_ShareAllotmentList.DoubleClick
        btn_update_Click()
    End Sub

    Private Sub lst_ShareAllotmentList_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles lst_ShareAllotmentList.KeyDown

    End Sub

    Private Sub lst_ShareAllotmentList_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lst_ShareAllotmentList.MouseClick

    End Sub

    Private Sub btn_Close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Close.Click
        Me.Close()
    End Sub

    Private Sub btn_update_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_update.Click
        btn_update_Click()
    End Sub

    ''' <summary>
    ''' The list is hidden and the wait form is shown first. DoEvents lets the wait form paint
    ''' before the editor's Sendoption runs.
    ''' </summary>
    Private Sub btn_update_Click()
        frm_wait = New frm_wait
        Me.Hide()
        frm_wait.Show()
        System.Windows.Forms.Application.DoEvents()
        If lst_ShareAllotmentList.SelectedItems.Count > 0 Then
            ' The row's Tag holds its MB1ID as text, for example "12", which CInt turns into 12
            ' for the editor. The list stays hidden, not closed, while the editor is open.
            frmShareAllotment = New frm_ShareAllotment
            frmShareAllotment.Sendoption("EDIT", CInt(lst_ShareAllotmentList.SelectedItems.Item(0).Tag))
            frmShareAllotment.MdiParent = frmMDI
            frmShareAllotment.Show()
            frm_wait.Dispose()
            System.Windows.Forms.Application.DoEvents()
        Else
            ' With no selection, the warning appears, the wait form goes away and the list is
            ' shown again.
            Dim res As DialogResult
            res = MessageBox.Show("Please select any record for Make Payment", gs_MsgCaption, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            frm_wait.Dispose()
            System.Windows.Forms.Application.DoEvents()
            Me.Show()
        End If
    End Sub

    ''' <summary>
    ''' Opens the editor with ID 0. Unlike Update, this closes the list before the editor is shown.
    ''' </summary>
    Private Sub btn_New_Click()
        frm_wait = New frm_wait
        Me.Hide()
        frm_wait.Show()
        System.Windows.Forms.Application.DoEvents()
        frmShareAllotment = New frm_ShareAllotment
        frmShareAllotment.Sendoption("EDIT", 0)
        frmShareAllotment.MdiParent = frmMDI
        Me.Close()
        frmShareAllotment.Show()
        frm_wait.Dispose()
        System.Windows.Forms.Application.DoEvents()
    End Sub

    Private Sub btn_New_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_New.Click
        btn_New_Click()
    End Sub

    Private Sub frm_ShareAllotmentList_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        If e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Rebuilds the list from scratch. Any missing DataSet, table or MBP1 table leaves it empty.
    ''' </summary>
    Private Sub view_Shares_list()
        Me.lst_ShareAllotmentList.Items.Clear()
        Dim lstitm As ListViewItem
        Dim row As DataRow
        Dim dtm As Decimal
        If ds_BoardMeeting IsNot Nothing Then
            If ds_BoardMeeting.Tables.Count > 0 Then
                If ds_BoardMeeting.Tables("BoardMeetingFolio") IsNot Nothing Then
                    For Each row In ds_BoardMeeting.Tables("BoardMeetingFolio").Rows
                        ' The item text goes into the zero-width Id column, so the ID is stored
                        ' there but not visible.
                        lstitm = lst_ShareAllotmentList.Items.Add(CheckNull(row.Item("MB1ID"), ""))
                        dtm = CDec(CheckNull(row.Item("DateofAllotment"), ""))
                        ' Only a positive number is turned into a date, shown as dd/MM/yyyy; zero
                        ' gives a blank cell.
                        If dtm > 0 Then
                            lstitm.SubItems.Add(UtilHelper.NumberToDate(dtm).ToString("dd/MM/yyyy"))
                        Else
                            lstitm.SubItems.Add("")
                        End If
                        Dim share_Type As String = String.Empty
                        ' Val makes a non-numeric or empty MB1SHTY come out as 0, which skips the
                        ' lookup. A value of "3" looks up the MCD0 row with ID=3 and takes its
                        ' CDSHTYPEN.
                        If Val(CheckNull(row.Item("MB1SHTY"), "")) > 0 Then
                            share_Type = Get_ShareType1(CheckNull(row.Item("MB1SHTY"), ""))
                        End If
                        ' A lookup miss (empty name) or any casing of NORMALSHARE is shown as
                        ' Normal_Share.
                        If share_Type.ToString().ToUpper() = "NORMALSHARE" Or share_Type.ToString() = "" Then
                            share_Type = "Normal_Share"
                        End If
                        lstitm.SubItems.Add(share_Type)
                        lstitm.SubItems.Add(CheckNull(row.Item("MB1NOSH"), ""))
                        lstitm.SubItems.Add(CheckNull(row.Item("MB1AMT"), ""))
                        ' The Tag is what btn_update_Click passes to the editor as the record ID.
                        lstitm.Tag = CheckNull(row.Item("MB1ID"), "")
                    Next
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Returns CDSHTYPE for the matching MCD0 row. With no data or no match, the function keeps its
    ''' default of 0.
    ''' </summary>
    Private Function Get_ShareType(ByVal ShareHolerID As Integer) As Integer
        If ds_Certificate IsNot Nothing Then
            If ds_Certificate.Tables("MCD0") IsNot Nothing Then
                Dim Row() As DataRow = ds_Certificate.Tables("MCD0").Select("ID=" & ShareHolerID)
                If Row.Length > 0 Then
                    Get_ShareType = Row(0).Item("CDSHTYPE")
                End If
            End If
        End If
    End Function

    ''' <summary>
    ''' Returns an empty string when there is no data or no matching row; view_Shares_list then
    ''' shows Normal_Share.
    ''' </summary>
    Private Function Get_ShareType1(ByVal ShareHolerID As Integer) As String
        Get_ShareType1 = String.Empty
        If ds_Certificate IsNot Nothing Then
            If ds_Certificate.Tables("WEBTB_Issued_Capital_Master") IsNot Nothing Then
                Dim Row() As DataRow = ds_Certificate.Tables("WEBTB_Issued_Capital_Master").Select("ID=" & ShareHolerID)
                If Row.Length > 0 Then
                    Get_ShareType1 = Row(0).Item("txt_captial_master")
                End If
            End If
        End If
    End Function
End Class
