' Builds a register grid from an entity type and saves it back through the BLL. The constructor
' turns the entity's simple properties into grid columns. Each screen's sendoption stores its
' filter and fills the grid, so the grid stays empty until it is called. On Save, each grid row is
' copied into the BLL's entity and queued with AddEntity. InsertAll then stores the queue for
' gCompanyID, and a success refills the grid from the store.
Imports System.Windows.Forms

''' <summary>
''' The plainest register screen: one grid whose columns are the register entity's fields (its Id
''' kept in a hidden first column), a Save and a Close button. Rows are listed from the first table
''' the register's BLL returns and saved through the BLL (add each row, then Insert for the company
''' worked on).
''' </summary>
Public MustInherit Class RegisterGridScreen
    Inherits System.Windows.Forms.Form

    Friend WithEvents grd_Register As New DataGridView With {.Name = "grd_Register", .Dock = DockStyle.Fill}
    Friend WithEvents btn_save As New Button With {.Name = "btn_save", .Text = "Save"}
    Friend WithEvents btn_Close As New Button With {.Name = "btn_Close", .Text = "Close"}

    Protected Sub New(ByVal title As String, ByVal entityType As Type)
        Text = title
        Size = New Drawing.Size(900, 500)
        For Each p In entityType.GetProperties()
            ' Only writable, non-indexed properties not starting with Flag and typed String or
            ' primitive get a column. Decimal and Date properties get none, because .NET counts
            ' neither as primitive.
            If p.CanWrite AndAlso Not p.Name.StartsWith("Flag") AndAlso p.GetIndexParameters().Length = 0 AndAlso (p.PropertyType.IsPrimitive OrElse p.PropertyType Is GetType(String)) Then
                Dim col As Integer = grd_Register.Columns.Add(p.Name, p.Name)
                ' The Id column is hidden but kept, so a saved row carries its Id back to the
                ' entity.
                grd_Register.Columns(col).Visible = (p.Name <> "Id")
                If p.Name = "Id" Then grd_Register.Columns(col).DisplayIndex = 0
            End If
        Next
        Dim buttons As New FlowLayoutPanel With {.Dock = DockStyle.Bottom, .AutoSize = True}
        buttons.Controls.AddRange({btn_save, btn_Close})
        Controls.AddRange({grd_Register, buttons})
    End Sub

    ''' <summary>The stored rows (the first table the BLL returns).</summary>
    Protected MustOverride Function LoadRows() As DataSet
    ''' <summary>The BLL's entity a row is copied into, then queued by AddEntity and saved by InsertAll.</summary>
    Protected MustOverride Function Entity() As Object
    Protected MustOverride Sub AddEntity()
    Protected MustOverride Function InsertAll(ByVal ex As BrasatiaException.BrasatiaException) As Integer

    Protected Sub ListRows()
        ' The rows are cleared first, so a null DataSet or one with no tables leaves an empty
        ' grid.
        grd_Register.Rows.Clear()
        Dim ds As DataSet = LoadRows()
        If ds Is Nothing OrElse ds.Tables.Count = 0 Then Return
        For Each r As DataRow In ds.Tables(0).Rows
            Dim row As DataGridViewRow = grd_Register.Rows(grd_Register.Rows.Add())
            For Each c As DataGridViewColumn In grd_Register.Columns
                ' A column the table lacks, or a DBNull value, leaves that cell empty.
                If ds.Tables(0).Columns.Contains(c.Name) AndAlso Not IsDBNull(r(c.Name)) Then row.Cells(c.Index).Value = r(c.Name)
            Next
        Next
    End Sub

    Private Sub btn_save_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btn_save.Click
        ' Commits the cell still being edited, so its value is read in the loop below.
        grd_Register.EndEdit()
        For Each row As DataGridViewRow In grd_Register.Rows
            ' Skips the grid's blank entry row, so it never becomes an entity.
            If row.IsNewRow Then Continue For
            Dim item As Object = Entity()
            For Each c As DataGridViewColumn In grd_Register.Columns
                Dim p = item.GetType().GetProperty(c.Name)
                Dim v As Object = row.Cells(c.Index).Value
                ' A String property takes the text, or "" for an empty cell. A Date value becomes
                ' its yyyyMMdd number, for example 15 Mar 2024 gives 20240315. Any other value
                ' goes through Val, so "12abc" gives 12 and an empty cell gives 0, and the result
                ' is converted to the property's type.
                If p.PropertyType Is GetType(String) Then
                    p.SetValue(item, If(v Is Nothing, "", CStr(v)))
                ElseIf TypeOf v Is Date Then
                    p.SetValue(item, Convert.ChangeType(WebControlCS.UtilHelper.DateToNumber(v), p.PropertyType))
                Else
                    p.SetValue(item, Convert.ChangeType(Val(If(v Is Nothing, "", CStr(v))), p.PropertyType))
                End If
            Next
            AddEntity()
        Next
        Dim ex As BrasatiaException.BrasatiaException = BrasatiaException.BrasatiaException.getNewObject()
        ' A count above zero is taken as success, and the grid is reloaded from the store.
        ' Otherwise the BLL's database error text is shown.
        If InsertAll(ex) > 0 Then
            ListRows()
            MessageBox.Show("Record saved successfully.", M_APP_NAME, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else
            MessageBox.Show(ex.DatabaseError, M_APP_NAME, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

    Private Sub btn_Close_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btn_Close.Click
        Close()
    End Sub
End Class

''' <summary>Register of transfers (SH-10), normal layout: opened for a period or for all dates.</summary>
Public Class FormSH_10
    Inherits RegisterGridScreen

    Private dt_from As Integer
    Private dt_to As Integer
    Private m_Bll As New W23ACBLL.RegisterSH_10_BLL

    Public Sub New()
        MyBase.New("Register SH-10", GetType(Global.ObteVan.RegisterSH_10))
    End Sub

    ''' <summary>
    ''' Stores the period so that LoadRows passes it to the BLL, then lists the rows.
    ''' </summary>
    Public Sub sendoption(ByVal dt_from As Integer, ByVal dt_to As Integer)
        Me.dt_from = dt_from
        Me.dt_to = dt_to
        ListRows()
    End Sub

    Protected Overrides Function LoadRows() As DataSet
        ' Reads through a fresh BLL instance, separate from m_Bll, which holds the rows queued for
        ' saving.
        Return New W23ACBLL.RegisterSH_10_BLL().GetData_Form_SH10(dt_from, dt_to, gCompanyID)
    End Function
    Protected Overrides Function Entity() As Object
        Return m_Bll.Data_From_SH_10
    End Function
    Protected Overrides Sub AddEntity()
        m_Bll.AddFrom_SH10()
    End Sub
    Protected Overrides Function InsertAll(ByVal ex As BrasatiaException.BrasatiaException) As Integer
        ' The insert count is set as the return value before m_Bll is replaced, so each save
        ' starts from a new BLL instance.
        InsertAll = m_Bll.Insert(gCompanyID, ex)
        m_Bll = New W23ACBLL.RegisterSH_10_BLL
    End Function
End Class

''' <summary>Register of key managerial personnel, normal layout.</summary>
Public Class FormRegister
    Inherits RegisterGridScreen

    Private frmType As String = ""
    Private m_Bll As New W23ACBLL.Rgister_BLL

    Public Sub New()
        MyBase.New("Register of KMP", GetType(Global.ObteVan.Register))
    End Sub

    Public Sub sendoption(ByVal frmType As String)
        Me.frmType = frmType
        ListRows()
    End Sub

    Protected Overrides Function LoadRows() As DataSet
        Return New W23ACBLL.Rgister_BLL().GetData_Form_reg(gCompanyID)
    End Function
    Protected Overrides Function Entity() As Object
        Return m_Bll.Data_From_register
    End Function
    Protected Overrides Sub AddEntity()
        m_Bll.AddFrom_Reg()
    End Sub
    Protected Overrides Function InsertAll(ByVal ex As BrasatiaException.BrasatiaException) As Integer
        InsertAll = m_Bll.Insert(gCompanyID, ex)
        m_Bll = New W23ACBLL.Rgister_BLL
    End Function
End Class
