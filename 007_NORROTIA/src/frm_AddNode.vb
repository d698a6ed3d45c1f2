Imports W23ACBLL.WordUtility_BLL
Imports W23ACEntity.ControlEnums

''' <summary>
''' Collects a node name and an optional description, and on Save combines them with the template
''' id, parent id, order and node type given to SendOption into a temp node record, then inserts it
''' through the business layer. SendOption must be called before Save, or the ids are saved as 0 and
''' the type as the enum's zero value. A failed insert shows the database error and keeps the dialog
''' open.
''' </summary>
Public Class frm_AddNode
    Private _objWordUtil As W23ACBLL.WordUtility_BLL
    Dim _objException As BrasatiaException.BrasatiaException
    Dim _isadd As Boolean = True
    Dim _TemplateMasterId As Integer = 0
    Dim _NodeId As Integer = 0
    Dim _OrderId As Integer = 0
    Dim _ParentId As Integer = 0
    Dim _NodeType As NodeItemType

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub
    ''' <summary>
    ''' Only stores values, which the next save reads.
    ''' </summary>
    Public Sub SendOption(ByVal TemplateMasterId As Integer, ByVal ParentID As Integer, ByVal OrderId As Integer, ByVal NodeType As NodeItemType)
        _TemplateMasterId = TemplateMasterId
        _OrderId = OrderId
        _ParentId = ParentID
        _NodeType = NodeType

    End Sub
    ''' <summary>
    ''' KeyPreview is on, so Escape reaches this handler even while a text box has focus.
    ''' </summary>
    Private Sub Form_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub
   
    Private Sub btn_Save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Save.Click
        ' A name of only spaces is rejected, but a valid name is saved untrimmed.
        If Me.txt_NodeName.Text.Trim.Length > 0 Then
            _objException = BrasatiaException.BrasatiaException.getNewObject()
            _objWordUtil = New W23ACBLL.WordUtility_BLL
            _objWordUtil.Data_TempNodeData.TagName = Me.txt_NodeName.Text
            _objWordUtil.Data_TempNodeData.TagDesc = Me.txt_Description.Text
            _objWordUtil.Data_TempNodeData.ParentID = _ParentId
            _objWordUtil.Data_TempNodeData.OrderID = _OrderId
            _objWordUtil.Data_TempNodeData.TempMasterID = _TemplateMasterId
            ' Stores the enum's number as text, so a type whose value is 2 becomes "2".
            _objWordUtil.Data_TempNodeData.TagType = CStr(CInt(_NodeType))
            ' Called after every field is set and before the insert.
            _objWordUtil.AddTempNodeData()
           
            If _objWordUtil.InsertTemplateNode(_objException) = True Then
                ' The dialog closes only when the tree form is open.
                If Not frm_TmplEntity Is Nothing Then
                    frm_TmplEntity.LoadTreeAddItem()
                    Me.Close()
                End If
            Else
                ' The insert call fills the exception object passed to it with the error text.
                MessageBox.Show(_objException.DatabaseError, MESSAGE_TITLE_STR, MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Else
            ' Focus returns to the name box so the user can type it at once.
            MessageBox.Show("יש להכניס שם לצומת חדש.", MESSAGE_TITLE_STR, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Dim lv As Boolean
            lv = txt_NodeName.Focus
        End If
    End Sub
    Private Sub btn_Close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Close.Click
        Me.Close()
    End Sub

  
End Class
