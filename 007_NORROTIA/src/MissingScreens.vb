' Screens that the launchers open and no file holds. Only what the launchers call is here: each
' window opens as an MDI child with its title and keeps what it was sent; their entry fields are
' held by no file.

''' <summary>The auditor's comments of the company for the year worked on (AuditorComment_BLL): the
''' comment is typed and saved, the saved one comes back when the screen opens, and the list shows
''' the comments stored for the year.</summary>
Public Class AudtComments
    Inherits System.Windows.Forms.Form

    ' The form type the comments are stored under.
    Private Const FormType As String = "AudtComments"
    Private ReadOnly txt_Comments As New TextBox With {.Name = "txt_Comments", .Multiline = True, .ScrollBars = ScrollBars.Vertical, .Dock = DockStyle.Top, .Height = 160}
    Private WithEvents btn_Save As New Button With {.Name = "btn_Save", .Text = "&Save", .Dock = DockStyle.Top}
    Private ReadOnly lst_Comments As New ListView With {.Name = "lst_Comments", .View = View.Details, .FullRowSelect = True, .Dock = DockStyle.Fill}
    Private m_Id As Integer

    Public Sub New()
        Me.Text = "Auditor Comments"
        Me.Size = New Size(700, 480)
        lst_Comments.Columns.Add("Year", 80)
        lst_Comments.Columns.Add("Comments", 580)
        Me.Controls.Add(lst_Comments)
        Me.Controls.Add(btn_Save)
        Me.Controls.Add(txt_Comments)
        Me.Controls.Add(New Label With {.Text = "Auditor's comments", .Dock = DockStyle.Top})
    End Sub

    ''' <summary>Loads the comments stored for the company and year worked on.</summary>
    Public Sub SendOption()
        Dim ds As DataSet = New W23ACBLL.AuditorComment_BLL().GetData(FinYear, FormType, CLSCompny.c_CompId)
        lst_Comments.Items.Clear()
        m_Id = 0
        txt_Comments.Text = ""
        If ds Is Nothing OrElse ds.Tables("AuditorComment") Is Nothing Then Exit Sub
        For Each r As DataRow In ds.Tables("AuditorComment").Rows
            lst_Comments.Items.Add(CStr(r("Fyear"))).SubItems.Add(If(IsDBNull(r("comments")), "", CStr(r("comments"))))
            m_Id = CInt(r("Id"))
            txt_Comments.Text = If(IsDBNull(r("comments")), "", CStr(r("comments")))
        Next
    End Sub

    Private Sub btn_Save_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btn_Save.Click
        If txt_Comments.Text.Trim.Length = 0 Then
            MessageBox.Show("Please enter the auditor's comments.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
            txt_Comments.Focus()
            Exit Sub
        End If
        Dim bll As New W23ACBLL.AuditorComment_BLL
        With bll.Data_AuditorCmt
            .Id = m_Id
            .comments = txt_Comments.Text.Trim
            .TagName = FormType
            .Fyear = FinYear
            .frmtype = FormType
        End With
        bll.AddAuditorComment()
        Dim ex As BrasatiaException.BrasatiaException = BrasatiaException.BrasatiaException.getNewObject()
        If bll.Insert(ex, CLSCompny.c_CompId) Then
            SendOption()
            MessageBox.Show("Auditor's comments saved.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else
            MessageBox.Show(ex.DatabaseError, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub
End Class

''' <summary>Capital structure in the Excel layout; only the form slot in A.FormInstances names it.</summary>
Public Class frm_CapitalStructureExcel
    Inherits System.Windows.Forms.Form

    Public Sub New()
        Me.Text = "Capital Structure"
    End Sub
End Class

''' <summary>Which level of the product tree a cls_ProductMap entry stands for.</summary>
Public Enum ProductNodeType
    [Nothing] = 0
    Category = 1
    Group = 2
    Product = 3
End Enum

''' <summary>Version details of the master and user data; modFunctions_XBRL keeps one of each and reads no member.</summary>
Public Class clsVersionInfo
End Class
