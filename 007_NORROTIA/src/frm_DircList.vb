Imports WebUtilitiesCS
Imports WebControlCS
Imports W23ACBLL

''' <summary>
''' Lists a company's directors and links the chosen one to a certificate record. SendOption stores
''' the company and certificate ids, clears the refresh flag and fills the list. Enter or a
''' double-click on a selected row runs Update_LinkDIN, which sends that row's three column texts
''' with the stored ids to Token_BLL. On success it sets the flag and closes, and the closing
''' handler reloads frm_DircDtl only when the flag is set. SendOption must run before a pick, or
''' both ids stay zero.
''' </summary>
Public Class frm_DircList

    Dim DsDircList As DataSet
    Dim m_companyId As Integer
    ''' <summary>
    ''' Becomes True only after a successful update, and decides whether closing refreshes the
    ''' details screen.
    ''' </summary>
    Dim m_selectedOption As Boolean
    Dim err As BrasatiaException.BrasatiaException
    Dim m_certificate_no As Integer

    Public Sub New()
        InitializeComponent()
    End Sub

    Public Sub SendOption(ByVal CompanyId As Integer, ByVal CertificateId As Integer)

        m_companyId = CompanyId
        ' Reset on every call, so a reused form does not refresh the details screen until a new
        ' update succeeds.
        m_selectedOption = CBool(False)
        m_certificate_no = CertificateId
        Call LoadV3()

    End Sub

#Region "LoadV3"

    Private Sub LoadV3()

        Dim ObjADM As DirectorMaster
        ObjADM = New DirectorMaster()

        DsDircList = ObjADM.GetDirectorList(m_companyId)

        ObjADM = Nothing

        Dim lvitem As Windows.Forms.ListViewItem

        list_pfx.Items.Clear()

        ' If the DirectorList table is absent, the list stays empty because it was cleared just
        ' above.
        If Not DsDircList.Tables("DirectorList") Is Nothing Then
            Dim _c As Integer
            For _c = 0 To DsDircList.Tables("DirectorList").Rows.Count - 1
                lvitem = list_pfx.Items.Add(CltxString(DsDircList.Tables("DirectorList").Rows(_c).Item("Prefix"), ""))
                ' The three trimmed name parts are joined with single spaces, so an empty middle
                ' name leaves two spaces between first and last name.
                lvitem.SubItems.Add(CltxString(DsDircList.Tables("DirectorList").Rows(_c).Item("FirstName"), "").ToString.Trim & " " & CltxString(DsDircList.Tables("DirectorList").Rows(_c).Item("MiddleName"), "").ToString.Trim & " " & CltxString(DsDircList.Tables("DirectorList").Rows(_c).Item("LastName"), "").ToString.Trim)
                lvitem.SubItems.Add(CltxString(DsDircList.Tables("DirectorList").Rows(_c).Item("Designation"), "-"))
            Next
        End If

    End Sub

#End Region

    Private Sub frm_DircList_Closing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        If m_selectedOption = True Then
            If Not frm_DircDtl Is Nothing Then
                frm_DircDtl.LoadData()
            End If
        End If

    End Sub

    Private Sub frm_DircList_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

        ' KeyPreview is on, so Escape reaches the form even while the list has focus.
        If e.KeyCode = Windows.Forms.Keys.Escape Then
            Me.Close()
        End If

    End Sub
#Region "Update LinkDIN"

    Private Sub Update_LinkDIN()

        Dim objtoken_bll As Token_BLL
        objtoken_bll = New Token_BLL
        err = BrasatiaException.BrasatiaException.getNewObject

        Dim LinkDIN As Integer
        Dim DIRECTOR_NAME As String
        Dim DESIGNATION As String

        ' Only the first selected row is used, and its first-column text is converted implicitly
        ' to Integer.
        LinkDIN = list_pfx.SelectedItems.Item(0).SubItems(0).Text
        DIRECTOR_NAME = list_pfx.SelectedItems.Item(0).SubItems(1).Text
        DESIGNATION = list_pfx.SelectedItems.Item(0).SubItems(2).Text

        ' A return above zero counts as success, and err carries the database error text for the
        ' failure message.
        If objtoken_bll.UpdateLinkDINDetails(m_certificate_no, LinkDIN, m_companyId, DIRECTOR_NAME, DESIGNATION, err) > 0 Then
            MessageBox.Show(" Details Updated Successfully", STR__APPLICATIONNAME, MessageBoxButtons.OK, MessageBoxIcon.Information)
            ' Set before Close so the FormClosing handler sees it and refreshes the details
            ' screen.
            m_selectedOption = True
            Me.Close()
        Else
            MessageBox.Show("Failed to updated details " & err.DatabaseError & ".", STR__APPLICATIONNAME, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If

    End Sub

#End Region

    Private Sub list_pfx_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles list_pfx.KeyDown

        If e.KeyCode = Windows.Forms.Keys.Enter Then
            ' This guard is needed because Update_LinkDIN reads SelectedItems(0) without checking
            ' the count.
            If list_pfx.SelectedItems.Count > 0 Then
                Call Update_LinkDIN()
            End If
        End If
    End Sub

    Private Sub list_pfx_MouseDblClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles list_pfx.DoubleClick

        If list_pfx.SelectedItems.Count > 0 Then
            Call Update_LinkDIN()
        End If

    End Sub

End Class
