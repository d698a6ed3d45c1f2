Imports W23ACBLL
Imports W23ACEntity
Imports WebUtilCS
Imports Brasatia.Web.WebUtil23AC
Imports System.Data.SqlClient
Imports WinHTMLEditorControl

Partial Public Class frm_Form8
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' dgj holds the account-code rows that dgy loads; dgk and dgl are only read here, by dgu and
    ''' dgv, which return an empty string while either is Nothing or lacks its table.
    ''' </summary>
    Private dgj, dgk, dgl As DataSet
    ''' <summary>
    ''' Fills cbAccountCode_1 from table "va", adding each label to Items and its XMLData66_ID1 to
    ''' ItemData in the same pass, so index i in both lists refers to one row; if GetData returns
    ''' Nothing, the combo keeps its old items.
    ''' </summary>
    Private Sub dgy()
        Dim vBLL As New XMLData66_BLL
        dgj = vBLL.GetData(gs.dy.vvs)
        vBLL = Nothing
        If dgj IsNot Nothing Then
            cbAccountCode_1.Items.Clear()
            cbAccountCode_1.ItemData.Clear()
            If dgj.Tables("va") IsNot Nothing Then
                If dgj.Tables("va").Rows.Count > 0 Then
                    Dim vRow As DataRow
                    For Each vRow In dgj.Tables("va").Rows
                        cbAccountCode_1.Items.Add(dgt(gs.ea.vxv(vRow("CurrentAssetsCode")), _
                            gs.ea.vxv(vRow("CurrentAssetsSubCode")), _
                            gs.ea.vxv(vRow("CurrentAssetsSubSub"))))
                        cbAccountCode_1.ItemData.Add(gs.ea.vxv(vRow("XMLData66_ID1")))
                    Next
                    ' Reached only when "va" has at least one row, so index 0 always exists; an
                    ' empty table leaves the combo cleared with nothing selected.
                    cbAccountCode_1.SelectedIndex = 0
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Joins the non-empty parts, each followed by a dot, and skips empty parts: ("A", "", "3")
    ''' gives "A.3.", and three empty parts give "".
    ''' </summary>
    Private Function dgt(ByVal pCode As String, ByVal pSubCode As String, ByVal pSubSubCode As String) As String
        Dim vResult As String = ""
        If Not pCode = "" Then
            vResult = pCode & "."
        End If
        If Not pSubCode = "" Then
            vResult = vResult & pSubCode & "."
        End If
        If Not pSubSubCode = "" Then
            vResult = vResult & pSubSubCode & "."
        End If
        Return vResult
    End Function
    Private Function dgt(ByVal vID As Integer) As String
        Dim vResult As String = ""
        If Not dgj Is Nothing Then
            If Not dgj.Tables("va") Is Nothing Then
                ' The integer is concatenated into the filter expression; if several rows match,
                ' only the first is used, and no match leaves the result "".
                Dim vRows() As DataRow = dgj.Tables("va").Select("  XMLData66_ID1=" & vID)
                If Not vRows.Length = 0 Then
                    vResult = dgt(gs.ea.vxv(vRows(0)("CurrentAssetsCode")), _
                        gs.ea.vxv(vRows(0)("CurrentAssetsSubCode")), _
                        gs.ea.vxv(vRows(0)("CurrentAssetsSubSub")))
                End If
            End If
        End If
        Return vResult
    End Function
    ''' <summary>
    ''' Looks up the first xv1 row whose Form23_AC_ID equals vID and returns its vxv3 value passed
    ''' through gs.ea.aazp.
    ''' </summary>
    Private Function dgu(ByVal vID As Integer) As String
        Dim vResult As String = ""
        If Not dgk Is Nothing Then
            If Not dgk.Tables("xv1") Is Nothing Then
                Dim vRows() As DataRow = dgk.Tables("xv1").Select("  Form23_AC_ID=" & vID)
                If vRows.Length > 0 Then
                    vResult = gs.ea.aazp(vRows(0)("vxv3"))
                End If
            End If
        End If
        Return vResult
    End Function
    ''' <summary>
    ''' Same lookup as dgu, but against table "vwx" in dgl, returning Currencyof_from_Id.
    ''' </summary>
    Private Function dgv(ByVal vID As Integer) As String
        Dim vResult As String = ""
        If Not dgl Is Nothing Then
            If Not dgl.Tables("vwx") Is Nothing Then
                Dim vRows() As DataRow = dgl.Tables("vwx").Select("  Form23_AC_ID=" & vID)
                If Not vRows.Length = 0 Then
                    vResult = gs.ea.aazp(vRows(0)("Currencyof_from_Id"))
                End If
            End If
        End If
        Return vResult
    End Function
    Private Sub dgt(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles CMD_CLOSE.Click, __nca358758f6d27e6cf4527293.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' While a child control has focus, this KeyDown handler receives Escape only if the form's
    ''' KeyPreview is set.
    ''' </summary>
    Private Sub dgt(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) _
        Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub


    Private Sub dgu(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles MyBase.Load
        Me.WindowState = FormWindowState.Maximized
    End Sub

    ''' <summary>
    ''' Setting Checked on the duration radio buttons below raises dgw, which may also check
    ''' rbDateStartCurrentFY_1, so these assignments cascade.
    ''' </summary>
    Private Sub dgv(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles rbFixedDuration_1.CheckedChanged, rbAtCall_1.CheckedChanged, __n4d7b3ef7300acf70c892d832.CheckedChanged, __n9d1e0e2d9459d06523ad13e2.CheckedChanged
        If rbFixedDuration_1.Checked Then
            txtFixedDuration_1.Enabled = True
            rbDurationEndDate_1.Checked = True
        Else
            ' Clearing the text before disabling keeps no stale duration once the fixed-duration
            ' choice is dropped.
            txtFixedDuration_1.Text = ""
            txtFixedDuration_1.Enabled = False
        End If
        If rbEarmarked_1.Checked Then
            If rbFixedDuration_1.Checked Then
                rbDurationEndDate_1.Checked = True
            Else
                rbDurationStartDate_1.Checked = True
            End If
            ' This test sees the option set just above: when the start date was checked, the
            ' current financial year is chosen; otherwise, for example after the end date was
            ' checked for a fixed duration, the end date stays checked.
            If rbDurationStartDate_1.Checked Then
                rbDateStartCurrentFY_1.Checked = True
            Else
                rbDurationEndDate_1.Checked = True
            End If

        End If

    End Sub
    Private Sub dgw(ByVal sender As Object, ByVal e As System.EventArgs) _
       Handles rbDurationStartDate_1.CheckedChanged, rbDurationEndDate_1.CheckedChanged, __ne8546cc76760ca144478fd5a.CheckedChanged, __n988af319139bfea146ca2abd.CheckedChanged
        If rbDurationStartDate_1.Checked Then
            rbDateStartCurrentFY_1.Checked = True
        End If
    End Sub

    ''' <summary>
    ''' The comments box is editable only while earmarked is chosen, and its text is cleared
    ''' whenever it is disabled.
    ''' </summary>
    Private Sub dgx(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles rbEarmaked_2.CheckedChanged, rbNotEarmaked_2.CheckedChanged, __n7a53cc5deb60512f3dacacc7.CheckedChanged, __nf9535535516e208e35e9c0e7.CheckedChanged
        If rbEarmaked_2.Checked Then
            txtAdditionalComments_2.Enabled = True
        Else
            txtAdditionalComments_2.Text = ""
            txtAdditionalComments_2.Enabled = False
        End If
    End Sub

    Private Sub dgy(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles rbLoanSecuredAssets_3.CheckedChanged, rbLoanSecured_3.CheckedChanged, __n2d88972e9536ba54deed37db.CheckedChanged, __ne707bb0255363ce4af4d59c8.CheckedChanged
        If rbLoanSecuredAssets_3.Checked Then
            ' Unchecking rbLoanSecured_3 raises this handler again, but rbLoanSecuredAssets_3 is
            ' still checked, so the same branch runs once more and the recursion stops.
            rbLoanSecured_3.Checked = False
            txtCurrentName_3.Enabled = True
            cbNature_3.Enabled = True
            ' The other-nature box stays disabled here; only dgz enables it, when
            ' chkCurrentAccount_3 is checked.
            txtOtherNature_3.Enabled = False
        Else
            rbLoanNecessarySecurity_3.Checked = False
            txtCurrentName_3.Enabled = False
            cbNature_3.Enabled = False
            txtOtherNature_3.Text = ""
            txtOtherNature_3.Enabled = False
        End If
    End Sub
    Private Sub dgz(ByVal sender As Object, ByVal e As System.EventArgs) _
       Handles chkCurrentAccount_3.CheckedChanged
        If chkCurrentAccount_3.Checked Then
            txtOtherNature_3.Enabled = True
        Else
            txtOtherNature_3.Text = ""
            txtOtherNature_3.Enabled = False
        End If
    End Sub

    Private Sub dha(ByVal sender As Object, ByVal e As EventArgs) Handles btnRefresh.Click, __nbeead77994cf573341ec17b5.Click
        ' The reload runs only when aapm returns True.
        If aapm() Then dgz()
    End Sub

End Class
