Imports System.Data.OleDb
Imports System.Data.Common
Imports BrasatiaException
Imports System.Drawing.Printing
Imports W23ACBLL

Partial Public Class frm_ExtractMinutBM
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' WithEvents on these control fields is what lets the Handles clauses below, such as those on
    ''' LoadMeetingDate and btn_SelectDir_Click, attach to btn_LoadMeeting and btn_SelectDir.
    ''' </summary>
    Friend WithEvents Panel2 As UIComponents.GradientPanel
    Friend WithEvents btnMainMeeting As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents grp_ApplyTemplate As System.Windows.Forms.GroupBox
    Friend WithEvents lstvw_ListTemplate As WebControl.WebListView
    Friend WithEvents lstvw_ListTemplate_ClmID As System.Windows.Forms.ColumnHeader
    Friend WithEvents lstvw_ListTemplate_ClmName As System.Windows.Forms.ColumnHeader
    Friend WithEvents lstvw_ListTemplate_ClmType As System.Windows.Forms.ColumnHeader
    Friend WithEvents txtTypeTemplate As WebControl.WebTextBox
    Friend WithEvents chkTemplateAsDefault As System.Windows.Forms.CheckBox
    Friend WithEvents columnHeader33 As System.Windows.Forms.ColumnHeader
    Friend WithEvents columnHeader32 As System.Windows.Forms.ColumnHeader
    Friend WithEvents columnHeader31 As System.Windows.Forms.ColumnHeader
    Friend WithEvents columnHeader30 As System.Windows.Forms.ColumnHeader
    Friend WithEvents cms_ListTemplate As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents mnu_Renametemplate As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btnOKApplyTemplates As System.Windows.Forms.Button
    Friend WithEvents grp_TypeTemplate As System.Windows.Forms.GroupBox
    Friend WithEvents grp_ListSaveNew As System.Windows.Forms.GroupBox
    Friend WithEvents lstvw_ListSaveNew As System.Windows.Forms.ListView
    Friend WithEvents lstvw_ListSaveNew_ClmName As System.Windows.Forms.ColumnHeader
    Friend WithEvents lstvw_ListSaveNew_ClmType As System.Windows.Forms.ColumnHeader
    Friend WithEvents lstvw_ListSaveNew_ClmID As System.Windows.Forms.ColumnHeader
    Friend WithEvents lstvw_ListSaveNew_ClmDesc As System.Windows.Forms.ColumnHeader
    Friend WithEvents btn_SelectDir As System.Windows.Forms.Button
    Friend WithEvents btn_LoadMeeting As System.Windows.Forms.Button
    Friend WithEvents cms_ListSaveNew As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents mnu_RenameNewTemplate As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cms_TempData As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents mnu_TempData As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents lbl_TemplateSelect As System.Windows.Forms.Label
    Friend WithEvents txt_DirectorFilter As WebControl.WebTextBox
    Friend WithEvents lstvw_TempData As WebControl.WebListView
    Friend WithEvents grpStep1 As System.Windows.Forms.GroupBox
    Friend WithEvents btnShow As System.Windows.Forms.Button
    Friend WithEvents grpDateSelection As System.Windows.Forms.GroupBox
    Friend WithEvents rdoDAll As System.Windows.Forms.RadioButton
    Friend WithEvents lbl_DateSelection As System.Windows.Forms.Label
    Friend WithEvents rdoDSelected As System.Windows.Forms.RadioButton
    Friend WithEvents dtpFooterSelect As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtp4edt As System.Windows.Forms.DateTimePicker
    Friend WithEvents lbl4To As System.Windows.Forms.Label
    Friend WithEvents lbl4From As System.Windows.Forms.Label
    Friend WithEvents lbl_Footer As System.Windows.Forms.Label
    Friend WithEvents lbl_Introd As System.Windows.Forms.Label
    Friend WithEvents lbl_Step1 As System.Windows.Forms.Label
    Friend WithEvents lbl_Step2 As System.Windows.Forms.Label
    Friend WithEvents lbl_Step3 As System.Windows.Forms.Label
    Friend WithEvents lbl_Step4 As System.Windows.Forms.Label
    Friend WithEvents txt_Search As WebControl.WebTextBox
    Friend WithEvents lbl_Search As System.Windows.Forms.Label
    Friend WithEvents dtp4Sdt As System.Windows.Forms.DateTimePicker
    Friend WithEvents lbl_FooterDate As System.Windows.Forms.Label
    Friend WithEvents dtpIntrodSelect As System.Windows.Forms.DateTimePicker
    Friend WithEvents lbl_IntrodDate As System.Windows.Forms.Label
    Friend WithEvents lbl_DOH As System.Windows.Forms.Label
    Friend WithEvents cbo_DOH As WebControl.WebCombo
    Friend WithEvents lbl_DirectorFilter As System.Windows.Forms.Label
    Friend WithEvents btnExtract As System.Windows.Forms.Button

#Region "Send Controls here"

    ''' <summary>
    ''' This setup takes the selected meeting ID from a fixed lookup instead of a caller argument.
    ''' The call order matters: errHand and objBMW_BLL must exist before CheckSchemaStructure.
    ''' showTemp must also seed the default template before loadFirstTime resets the form and loads
    ''' the meeting.
    ''' </summary>
    Public Sub Sendoption()
        Dim EstbID As Object
        Dim errHand As BrasatiaException.BrasatiaException
        Dim objBMW_BLL As W23ACBLL.BoardMeeting_Word_BLL
        SetFormLayout(Me)
        EstbID = GetEstbID()
        selectID = A.j.re(691780)
        Me.btnOKApplyTemplates.Visible = CBool(A.j.re(691784))
        errHand = BrasatiaException.BrasatiaException.getNewObject()
        objBMW_BLL = New W23ACBLL.BoardMeeting_Word_BLL()
        ' The schema check runs before any template, director or meeting query in this sequence.
        Dim success As Boolean = objBMW_BLL.CheckSchemaStructure(errHand, Session)
        showTemp()
        GetDirecotList()
        loadFirstTime()
    End Sub
    ''' <summary>
    ''' This does the same setup as the parameterless overload, but selectID comes from the caller.
    ''' LoadMeetingDate fetches meeting data only when this ID is greater than its compared value,
    ''' so a smaller ID leaves dsMeet as an empty DataSet.
    ''' </summary>
    Public Sub Sendoption(ByVal Id As Integer)
        Dim EstbID As Object
        Dim errHand As BrasatiaException.BrasatiaException
        Dim objBMW_BLL As W23ACBLL.BoardMeeting_Word_BLL
        SetFormLayout(Me)
        EstbID = GetEstbID()
        selectID = Id
        Me.btnOKApplyTemplates.Visible = CBool(A.j.re(691788))
        errHand = BrasatiaException.BrasatiaException.getNewObject()
        objBMW_BLL = New W23ACBLL.BoardMeeting_Word_BLL()
        objBMW_BLL.CheckSchemaStructure(errHand, Session)
        showTemp()
        GetDirecotList()
        loadFirstTime()
    End Sub


#End Region


#Region " Methods "


    ''' <summary>
    ''' Rebuilds cbo_DOH from the director list. Items and ItemData are cleared together and filled
    ''' in the same loop, so each display entry stays aligned by index with its key in ItemData.
    ''' </summary>
    Sub GetDirecotList()
        Dim DirecotrList As Object
        Dim objBLL As W23ACBLL.DirectorMaster
        objBLL = New W23ACBLL.DirectorMaster()
        DirecotrList = objBLL.GetDirectorList(Session)
        Me.cbo_DOH.Items.Clear()
        cbo_DOH.ItemData.Clear()

        Dim iCount As Integer

        ' When the named table is missing, the loop is skipped and the combo stays empty, so the
        ' selection step below is skipped as well.
        If DirecotrList.Tables(A.k.sj(244031)) IsNot Nothing Then
            For iCount = A.j.re(691792) To DirecotrList.Tables(A.k.sj(244031)).Rows.Count - A.j.re(691796) Step A.j.re(691812)
                ' The display text is the full name built from three name columns, then a
                ' separator and one of two columns. The first column is used if its trimmed value
                ' is longer than the compared length, otherwise the second. The whole string is
                ' then case-converted by StrConv.
                Dim indx As Integer = Me.cbo_DOH.Items.Add(StrConv(GetFullName(NullToString(DirecotrList.Tables(A.k.sj(244031)).Rows(iCount)(A.k.sj(244054))), NullToString(DirecotrList.Tables(A.k.sj(244031)).Rows(iCount)(A.k.sj(244068))), NullToString(DirecotrList.Tables(A.k.sj(244031)).Rows(iCount)(A.k.sj(244079)))) & A.k.sj(689226) & IIf(NullToString(DirecotrList.Tables(A.k.sj(244031)).Rows(iCount)(A.k.sj(2473))).Trim.Length > A.j.re(691800), NullToString(DirecotrList.Tables(A.k.sj(244031)).Rows(iCount)(A.k.sj(2473))).Trim(), NullToString(DirecotrList.Tables(A.k.sj(244031)).Rows(iCount)(A.k.sj(2423))).Trim()) & A.k.sj(916528), A.j.re(691804), A.j.re(691808)))
                ' ItemData receives the row's key column, with IfNull supplying the fallback when
                ' it is null, so a combo index can be mapped back to a director key.
                Dim ItemDataIndex As Integer = Me.cbo_DOH.ItemData.Add(IfNull(DirecotrList.Tables(A.k.sj(244031)).Rows(iCount)(A.k.sj(220813)), A.k.sj(220912)))
            Next
        End If
        ' Only the DirectorMaster instance is released; DirecotrList keeps the loaded data for
        ' later use.
        objBLL = Nothing

        ' An item is preselected only when the list has entries, so SelectedIndex is never set on
        ' an empty combo.
        If Me.cbo_DOH.Items.Count > A.j.re(691816) Then
            Me.cbo_DOH.SelectedIndex = A.j.re(691820)
        End If

    End Sub

    ''' <summary>
    ''' Loads the board-meeting template master and filters its table with a Select expression. If
    ''' no row matches, it builds a default template master plus three node entries on one shared
    ''' objWDBLL and writes them with InsertTemplateWithNode. A later load that finds a matching row
    ''' skips the insert.
    ''' </summary>
    Private Sub showTemp()
        Dim errHand As BrasatiaException.BrasatiaException
        objWDBLL = New W23ACBLL.WordUtility_BLL
        Dim TempDs As DataSet
        Dim ResultRows() As DataRow
        TempDs = objWDBLL.GetTemplateMasterBoardMeeting()
        objWDBLL = Nothing
        ResultRows = TempDs.Tables(A.k.sj(915104)).Select(A.k.sj(919244))
        If ResultRows.Length = A.j.re(691824) Then
            errHand = BrasatiaException.BrasatiaException.getNewObject()
            ''Insert template master here
            objWDBLL = New W23ACBLL.WordUtility_BLL()
            objWDBLL.Data_TemplateMas.ID = A.j.re(691828)
            objWDBLL.Data_TemplateMas.TemplateName = A.k.sj(919402)
            objWDBLL.Data_TemplateMas.TempTypeN = A.j.re(691832)
            objWDBLL.Data_TemplateMas.TempTypeS = A.k.sj(919449)
            objWDBLL.AddTemplateMas()
            ''Insert template and template node data here
            AddTemplateNodedata(A.k.sj(915347), A.k.sj(915347), A.j.re(691836), A.j.re(691840), A.k.sj(919484))
            AddTemplateNodedata(A.k.sj(915932), A.k.sj(915932), A.j.re(691844), A.j.re(691848), A.k.sj(1620))
            AddTemplateNodedata(A.k.sj(919541), A.k.sj(919541), A.j.re(691852), A.j.re(691856), A.k.sj(919570))
            ' The master and its three nodes are written in one call, with failures reported
            ' through errHand.
            Dim TResult As Integer = objWDBLL.InsertTemplateWithNode(errHand)
        End If
    End Sub
    ''' <summary>
    ''' Copies its arguments into objWDBLL.Data_TempNodeData and then calls AddTempNodeData. It
    ''' relies on objWDBLL being set, which showTemp does just before calling it.
    ''' </summary>
    Private Sub AddTemplateNodedata(ByVal TagName As String, ByVal TagDesc As String, ByVal TagType As Integer, ByVal OrderID As Integer, ByVal FlagC3 As String)
        objWDBLL.Data_TempNodeData.TagName = TagName
        objWDBLL.Data_TempNodeData.TagDesc = TagDesc
        objWDBLL.Data_TempNodeData.OrderID = OrderID
        objWDBLL.Data_TempNodeData.TagType = TagType
        objWDBLL.Data_TempNodeData.FlagC3 = FlagC3
        objWDBLL.AddTempNodeData()
    End Sub

    ''' <summary>
    ''' Resets the controls first, then runs the footer, introduction, meeting-load, director and
    ''' attendance steps in this order. btn_SelectDir_Click checks dsMeet, which LoadMeetingDate
    ''' assigns just before it.
    ''' </summary>
    Private Sub loadFirstTime()
        reSetParameter()
        btnFooter_Click()
        btnIntrod_Click()
        LoadMeetingDate()
        btn_SelectDir_Click()
        btnAttendance_Click()

    End Sub


    ''' <summary>
    ''' Returns the form to its starting state by clearing the temp-data list and text fields,
    ''' resetting the four date pickers, and setting their Checked flags, the apply button, the
    ''' director filter and the date option from fixed lookups.
    ''' </summary>
    Private Sub reSetParameter()
        lstvw_TempData.Items.Clear()
        btnMainMeeting.Text = A.k.sj(218983)
        txt_Search.Text = ""
        txtTypeTemplate.Text = ""
        ' Date.Now includes the time of day, so each picker's Value carries the current time as
        ' well as the date.
        dtp4Sdt.Value = Date.Now
        dtp4edt.Value = Date.Now
        dtpFooterSelect.Value = Date.Now
        dtpIntrodSelect.Value = Date.Now
        dtp4Sdt.Checked = A.j.re(691860)
        dtp4edt.Checked = A.j.re(691864)
        dtpFooterSelect.Checked = A.j.re(691868)
        dtpIntrodSelect.Checked = A.j.re(691872)
        btnOKApplyTemplates.Visible = A.j.re(691876)
        rdoDSelected.Checked = A.j.re(691880)
        txt_DirectorFilter.Text = ""
        txt_DirectorFilter.Visible = A.j.re(691884)
    End Sub

#End Region

    ''' <summary>
    ''' Because this parameterless Sub uses relaxed delegate conversion, it can handle
    ''' btn_LoadMeeting.Click and also be called directly. It always starts by replacing dsMeet with
    ''' an empty DataSet, so stale meeting data never survives a call, and then fills dsMeet from
    ''' GetBD_Data only when selectID passes the check.
    ''' </summary>
    Private Sub LoadMeetingDate() Handles btn_LoadMeeting.Click
        Dim errHand As BrasatiaException.BrasatiaException
        Dim objBMW_BLL As W23ACBLL.BoardMeeting_Word_BLL
        dsMeet = New DataSet
        If selectID > A.j.re(691888) Then 'if Template exist
            objBMW_BLL = New W23ACBLL.BoardMeeting_Word_BLL()
            errHand = BrasatiaException.BrasatiaException.getNewObject()

            dsMeet = objBMW_BLL.GetBD_Data(errHand, selectID, Session)
            ' The BLL instance is released straight after the fetch, and dsMeet keeps the result.
            objBMW_BLL = Nothing
        End If
    End Sub

    ''' <summary>
    ''' Forwards to btnMainMeeting_Click only when dsMeet is not Nothing. If dsMeet is Nothing, the
    ''' click does nothing.
    ''' </summary>
    Private Sub btn_SelectDir_Click() Handles btn_SelectDir.Click
        If dsMeet Is Nothing = False Then
            btnMainMeeting_Click()
        End If
    End Sub

End Class
