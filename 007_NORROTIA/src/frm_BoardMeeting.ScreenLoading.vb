Imports System.Windows.Forms
Imports WebControlCS.UtilHelper
Imports W23ACBLL
Imports WebControl

Partial Public Class frm_BoardMeeting
    Inherits System.Windows.Forms.Form

    'On Edit
    Dim grfData As DataSet  ' ได้มา 1 row
    ''' <summary>
    ''' Holds the D_Employee and JobPosition tables that Loadlcr_attend and LoadJobPosition read; it
    ''' is filled by LoadPerson, which LoadScreen calls before Loadlcr_attend.
    ''' </summary>
    Dim rsPerson As DataSet
    ''' <summary>
    ''' Holds every BD_Data meeting row for the current schema; only the parameterless Sendoption
    ''' loads it, and only SettexttimetoMeeting reads it.
    ''' </summary>
    Dim dsSign As DataSet
    ''' <summary>
    ''' Resolution master rows loaded by LoadResloutioData and turned into the topic lists by
    ''' LoadTopic.
    ''' </summary>
    Dim dsResolu As DataSet
    Dim liCommID As Integer
    Dim oClass As Commitee_BLL
    Dim oWordClass As WordUtility_BLL
    ''' <summary>
    ''' A fresh object is taken before each business-layer call and passed into it.
    ''' </summary>
    Dim RsID As BrasatiaException.BrasatiaException
    ''' <summary>
    ''' Zero means template mode with no meeting record; a positive value selects the meeting whose
    ''' data LoadData fetches into grfData.
    ''' </summary>
    Dim RqID As Integer
    Dim oClassMeetWord As BoardMeeting_Word_BLL

    ''' <summary>
    ''' Template entry point: it checks the schema, ensures the template exists, loads the screen,
    ''' then loads all meetings so the next meeting number can be proposed.
    ''' </summary>
    Public Sub Sendoption()
        ConvForm(Me)
        liCommID = RegisClient.CurrentCommID
        'ระบบจะแยกการทำงานเป็น 2 ด้าน
        'เรียกฟอร์มจาก Job จะเป็นการสร้าง Template
        'เรียกฟอร์มจาก Commitee จะแยกการทำงานตาม Requisition ID
        RqID = 0

        btn_Word.Visible = False

        RsID = BrasatiaException.BrasatiaException.getNewObject
        oClassMeetWord = New BoardMeeting_Word_BLL
        ' The schema check for the current schema runs before any data is read.
        Dim b As Boolean = oClassMeetWord.CheckSchemaStructure(RsID, RegisClient.CurrentSchemaID)

        ' The template must exist before the screen loads; LoadMaster_ItemSubJect creates it when
        ' no template has Flag_id 2.
        LoadMaster_ItemSubJect()
        LoadScreen()
        LoadViewBoardMeet()

        ' This must run after LoadViewBoardMeet, because it reads dsSign, which only that call
        ' fills.
        SettexttimetoMeeting()
    End Sub
    ''' <summary>
    ''' Proposes the next meeting number from the last BD_Data row, but only when there are at least
    ''' two rows and the first row has a non-blank RecNotAttend; for example, if the last row holds
    ''' 5, the box shows 6.
    ''' </summary>
    Private Sub SettexttimetoMeeting()
        If dsSign.Tables("BD_Data") IsNot Nothing Then
            If dsSign.Tables("BD_Data").Rows.Count > 1 Then
                If CheckNothing(dsSign.Tables("BD_Data").Rows(0).Item("RecNotAttend"), "").ToString.Trim.Length > 0 Then
                    Txt_NoboardMeeting.Text = CheckNothing(dsSign.Tables("BD_Data").Rows(dsSign.Tables("BD_Data").Rows.Count - 1).Item("RecNotAttend"), "") + 1
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Edit entry point for meeting Id; unlike the parameterless overload, it does not load dsSign
    ''' or propose a meeting number.
    ''' </summary>
    Public Sub Sendoption(ByVal Id As Integer)
        ConvForm(Me)
        liCommID = RegisClient.CurrentCommID
        'ระบบจะแยกการทำงานเป็น 2 ด้าน
        'เรียกฟอร์มจาก Job จะเป็นการสร้าง Template
        'เรียกฟอร์มจาก Commitee จะแยกการทำงานตาม Requisition ID
        RqID = Id
        btn_Word.Visible = True

        RsID = BrasatiaException.BrasatiaException.getNewObject
        oClassMeetWord = New BoardMeeting_Word_BLL
        Dim b As Boolean = oClassMeetWord.CheckSchemaStructure(RsID, RegisClient.CurrentSchemaID)

        LoadMaster_ItemSubJect()
        LoadScreen()
    End Sub
    ''' <summary>
    ''' Runs when no template with Flag_id 2 exists: it sets up the template master, queues nine
    ''' node entries on the same oWordClass instance, then writes the master and nodes together
    ''' through InsertTemplateWithNode.
    ''' </summary>
    Private Sub LoadMaster_ItemSubJect()
        oWordClass = New WordUtility_BLL
        Dim DsTmpl As DataSet = oWordClass.GetTemplateMasterBoardMeeting '<--Filter Flag_id =2 
        oWordClass = Nothing

        Dim drTmpl() As DataRow = DsTmpl.Tables("TemplateMas").Select("TempTypeN=2")
        If drTmpl.Length = 0 Then
            ' The same oWordClass must stay alive from here through InsertTemplateWithNode, since
            ' AddTemplateMas and each AddTempNodeData build up state on it.
            RsID = BrasatiaException.BrasatiaException.getNewObject
            oWordClass = New WordUtility_BLL
            oWordClass.Data_TemplateMas.ID = 0
            oWordClass.Data_TemplateMas.TemplateName = "ประชุมคณะกรรมการ"
            oWordClass.Data_TemplateMas.TempTypeN = 2
            oWordClass.Data_TemplateMas.TempTypeS = "ประชุมคณะกรรมการ"
            oWordClass.AddTemplateMas()

            'Insert NodeData
            'เก็บเฉพาะค่าที่ Field
            AddTempNodeData_Master("v_pickup1", "v_pickup1", 1, 1, "ชื่อบริษัท")
            AddTempNodeData_Master("v_pickup2", "v_pickup2", 1, 2, "เลขทะเบียนบริษัท")
            AddTempNodeData_Master("d_pickup1", "d_pickup1", 4, 3, "วันที่เรียกประชุม")
            AddTempNodeData_Master("d_pickup2", "d_pickup2", 4, 4, "วันที่ประชุม")
            AddTempNodeData_Master("n_pickup1", "n_pickup1", 0, 5, "ครั้งที่")
            AddTempNodeData_Master("t_pickup1", "t_pickup1", 5, 6, "เริ่มประชุมเวลา")
            AddTempNodeData_Master("tx_pickup1", "tx_pickup1", 5, 7, "ถึง")
            AddTempNodeData_Master("v_pickup4", "v_pickup4", 1, 8, " ")
            AddTempNodeData_Master("v_pickup3", "v_pickup3", 1, 9, "อำเภอ")

            Dim ID As Integer = oWordClass.InsertTemplateWithNode(RsID)
        End If
    End Sub
    ''' <summary>
    ''' Copies one node's values into the shared Data_TempNodeData and queues it; it depends on
    ''' oWordClass having been created by the caller.
    ''' </summary>
    Private Sub AddTempNodeData_Master(ByVal TagN As String, ByVal TagDesc As String, ByVal TagT As Integer, ByVal OrderId As Integer, ByVal FalgC3 As String)
        oWordClass.Data_TempNodeData.TagName = TagN
        oWordClass.Data_TempNodeData.TagDesc = TagDesc
        oWordClass.Data_TempNodeData.OrderID = OrderId
        oWordClass.Data_TempNodeData.TagType = TagT '0=Text,1=ชื่อบริษัท,2=รัายชื่อ,3=นามสกุล,4=วันที่,5=เวลา,6=ติ๊ก แต่ไม่ใส่ข้อความ,7= Textกว้าง
        oWordClass.Data_TempNodeData.FlagC3 = FalgC3 'ทำไว้ใส่ลำดับที่จะใช้ sort
        oWordClass.AddTempNodeData()
    End Sub
    ''' <summary>
    ''' The order matters: ClearData resets the controls first; LoadPerson and LoadData must run
    ''' before Loadlcr_attend; LoadResloutioData must run before LoadTopic; LoadPrepare_defferent
    ''' runs after Loadlcr_attend, so its stored values overwrite the ones Loadlcr_attend sets.
    ''' </summary>
    Private Sub LoadScreen()
        ClearData()
        LoadPerson()
        LoadResloutioData()
        LoadData()
        Loadlcr_attend()
        LoadPrepare_defferent()
        LoadTopic()
    End Sub
    Private Sub ClearData()
        ' The data source is detached first because Rows.Clear on a data-bound DataGridView
        ' throws.
        DataGridView1.DataSource = Nothing
        DataGridView_Attend.Rows.Clear()
        DataGridView1.Rows.Clear()
        lsv_SubJectMeet.Items.Clear()
        btn_addSubJectMeeting.Text = "เพิ่ม"
        txtchang_SubJectname.Text = ""
        txtSetS_SubJectMeeting.Text = ""
        txtsubJectMeeting.Text = ""
        ' Each picker gets today's date and is then unchecked, so a date counts as entered only
        ' when a later load checks it again.
        dtp_requi.Value = Now
        dtp_Completefrom.Value = Now
        dtp_pickto.Value = Now
        dtp_reqi2.Value = Now
        dtp_requi.Checked = False
        dtp_Completefrom.Checked = False
        dtp_pickto.Checked = False
        dtp_reqi2.Checked = False
        btn_Word.Visible = RqID > 0

        rdo_AllAttend.Checked = True
        txtcomsearch.Text = ""
        txtcomsearch.Visible = False

        dtp_Tomeettime.Value = Now
        dtp_Tomeettime.Checked = False
    End Sub
    ''' <summary>
    ''' Replaces dsSign with every meeting's BD_Data rows for the schema.
    ''' </summary>
    Private Sub LoadViewBoardMeet()
        dsSign = New DataSet
        oClassMeetWord = New BoardMeeting_Word_BLL
        RsID = BrasatiaException.BrasatiaException.getNewObject
        dsSign = oClassMeetWord.GetBD_DataMee(RsID, RegisClient.CurrentSchemaID)
        oClassMeetWord = Nothing
    End Sub
    ''' <summary>
    ''' When RqID is 0, grfData stays an empty DataSet rather than Nothing, so later lookups find no
    ''' tables and skip their work.
    ''' </summary>
    Private Sub LoadData()
        grfData = New DataSet
        If RqID > 0 Then
            oClassMeetWord = New BoardMeeting_Word_BLL
            RsID = BrasatiaException.BrasatiaException.getNewObject
            grfData = oClassMeetWord.GetBD_Data(RsID, RqID, RegisClient.CurrentSchemaID)

            oClassMeetWord = Nothing

        End If
    End Sub
    ''' <summary>
    ''' After LoadData, grfData is never Nothing, so whether anything loads depends on which tables
    ''' the two loaders find.
    ''' </summary>
    Private Sub LoadPrepare_defferent()
        If grfData IsNot Nothing Then
            LoadData_picker()
            LoadGRF_rec()
        End If
    End Sub
    ''' <summary>
    ''' Each BD_Data row overwrites the same controls, so when several rows exist the last one wins;
    ''' the button caption switches to the view label whenever the table is present.
    ''' </summary>
    Private Sub LoadData_picker()
        If grfData.Tables("BD_Data") IsNot Nothing Then
            btn_addSubJectMeeting.Text = "ดู"
            For Each rw As DataRow In grfData.Tables("BD_Data").Rows
                '''set value

                txtSetS_SubJectMeeting.Text = CheckNothing(rw.Item("Record_ctt"))
                txtchang_SubJectname.Text = CheckNothing(rw.Item("RECINAddress"))
                txt_pickup4.Text = CheckNothing(rw.Item("RECINRecord"), "0")
                txt_pickup3.Text = CheckNothing(rw.Item("RECINCity"), "0")
                Txt_NoboardMeeting.Text = CheckNothing(rw.Item("RecNotAttend"), "")
                ' Dates are stored as numbers and converted with NumberToDate; a picker is checked
                ' only when its column has a value.
                If HasValue(rw.Item("RCDAppointment")) Then
                    dtp_requi.Value = NumberToDate(CheckNothing(rw.Item("RCDAppointment")))
                    dtp_requi.Checked = True
                End If
                If HasValue(rw.Item("RECINMeetng")) Then
                    dtp_pickto.Value = NumberToDate(CheckNothing(rw.Item("RECINMeetng")))
                    dtp_pickto.Checked = True
                End If
                If HasValue(rw.Item("RCAll")) Then
                    dtp_reqi2.Value = NumberToDate(CheckNothing(rw.Item("RCAll")))
                    dtp_reqi2.Checked = True
                End If
                ' A time is built as today's date plus the time of day of the converted stored time; if
                ' the conversion fails, the exception is swallowed and the picker stays unchecked.
                If CheckNothing(rw.Item("RCTimeattend"), "0") > 0 Then
                    Try
                        dtp_Completefrom.Value = Date.Now.Date.Add(CDate(NumberToTime(CheckNothing(rw.Item("RCTimeattend")))).TimeOfDay)
                        dtp_Completefrom.Checked = True
                    Catch ex As Exception
                    End Try
                End If
                If CheckNothing(rw.Item("timeMeeting"), "0") > 0 Then
                    Try
                        dtp_Tomeettime.Value = Date.Now.Date.Add(CDate(NumberToTime(CheckNothing(rw.Item("timeMeeting")))).TimeOfDay)
                        dtp_Tomeettime.Checked = True
                    Catch ex As Exception
                    End Try
                End If
                ' Only the exact text "True" shows the extra name box and fills it with
                ' RecNotAttendName.
                If CheckNothing(rw.Item("RecNotconplete")) = "True" Then
                    chk_showAttend.Checked = True
                    txtcomsearch.Text = CheckNothing(rw.Item("RecNotAttendName"))
                    txtcomsearch.Visible = True
                End If
            Next

        End If
    End Sub
    ''' <summary>
    ''' Lists the stored recipient names in the order of the BD_GRF_Rec rows; rwIndexGrf_rec tracks
    ''' the row just added.
    ''' </summary>
    Private Sub LoadGRF_rec()
        DataGridView1.Rows.Clear()
        Dim rwIndexGrf_rec As Integer
        If grfData.Tables("BD_GRF_Rec") IsNot Nothing Then
            rwIndexGrf_rec = 0

            For Each rw As DataRow In grfData.Tables("BD_GRF_Rec").Rows

                DataGridView1.Rows.Add()

                DataGridView1.Rows(rwIndexGrf_rec).Cells("col_TitleName").Value = CheckNothing(rw.Item("TitleName"))
                DataGridView1.Rows(rwIndexGrf_rec).Cells("col_namefirst").Value = CheckNothing(rw.Item("namefirst"))
                DataGridView1.Rows(rwIndexGrf_rec).Cells("col_namelast").Value = CheckNothing(rw.Item("name"))

                rwIndexGrf_rec += 1
            Next

        End If
    End Sub
    Private Sub LoadPerson()
        oClass = New Commitee_BLL
        rsPerson = oClass.GetDataBoardMeeting(RegisClient.CurrentSchemaID)
        oClass = Nothing
    End Sub
    ''' <summary>
    ''' Returns the position name for id, or an empty string when rsPerson, the table or a matching
    ''' row is missing.
    ''' </summary>
    Private Function LoadJobPosition(ByVal id As Integer) As String
        Dim RsData_lcr() As DataRow
        Dim res As String = ""

        If rsPerson IsNot Nothing Then
            If rsPerson.Tables("JobPosition") IsNot Nothing Then
                RsData_lcr = rsPerson.Tables("JobPosition").Select("JobPosition_id=" & id)

                If RsData_lcr.Length > 0 Then
                    res = CheckNothing(RsData_lcr(0).Item("JobPosition_name"), "")
                End If

            End If
        End If
        Return res
    End Function
    ''' <summary>
    ''' Adds only employees whose position name contains the partner word; every flag starts as
    ''' True. In edit mode, each matching BD_RecSgn row can clear a flag only with an explicit
    ''' "False", and when several rows match, the last one sets col_id.
    ''' </summary>
    Private Sub Loadlcr_attend()
        Dim rwIndex As Integer = 0
        DataGridView_Attend.Rows.Clear()
        If rsPerson IsNot Nothing Then
            If rsPerson.Tables("D_Employee") IsNot Nothing Then
                For Each rwcomm As DataRow In rsPerson.Tables("D_Employee").Rows
                    ' A null typeperid becomes 0, which gives an empty position name, so that
                    ' employee is not added.
                    If LoadJobPosition(CInt(CheckNothing(rwcomm.Item("typeperid"), "0"))).ToLower.Contains("หุ้นส่วน") Then
                        Dim _index As Integer = DataGridView_Attend.Rows.Add
                        DataGridView_Attend.Rows(rwIndex).Cells("col_personName").Value = MergeName(CheckNothing(rwcomm.Item("namej")), CheckNothing(rwcomm.Item("nfirst")), CheckNothing(rwcomm.Item("nlast")))

                        DataGridView_Attend.Rows(rwIndex).Cells("col_Job").Value = LoadJobPosition(CInt(CheckNothing(rwcomm.Item("typeperid"), "0")))

                        DataGridView_Attend.Rows(rwIndex).Cells("col_Attend").Value = True
                        DataGridView_Attend.Rows(rwIndex).Cells("col_notAttend").Value = True

                        DataGridView_Attend.Rows(rwIndex).Cells("col_default").Value = True
                        DataGridView_Attend.Rows(rwIndex).Cells("col_SignSecr").Value = True
                        DataGridView_Attend.Rows(rwIndex).Cells("col_id_lcr").Value = CheckNothing(rwcomm.Item("id_lcr"), "0")
                        DataGridView_Attend.Rows(rwIndex).Cells("col_id").Value = 0
                        '==== ดึงวาระขึ้นมาใหม่====
                        If RqID > 0 AndAlso grfData IsNot Nothing Then
                            If grfData.Tables("BD_RecSgn") IsNot Nothing Then
                                ' Rows are matched on Lcr_id equal to the id_lcr just stored in
                                ' the row.
                                Dim drRecSgn() As DataRow = grfData.Tables("BD_RecSgn").Select("Lcr_id=" & DataGridView_Attend.Rows(rwIndex).Cells("col_id_lcr").Value.ToString())
                                For Each drRw As DataRow In drRecSgn
                                    If IsNotNull(drRw.Item("involvedName")) And drRw.Item("involvedName").ToString() = "False" Then
                                        DataGridView_Attend.Rows(rwIndex).Cells("col_Attend").Value = False
                                    End If
                                    If IsNotNull(drRw.Item("notAttendName")) And drRw.Item("notAttendName").ToString() = "False" Then
                                        DataGridView_Attend.Rows(rwIndex).Cells("col_notAttend").Value = False
                                    End If
                                    If IsNotNull(drRw.Item("defaultName")) And drRw.Item("defaultName").ToString() = "False" Then
                                        DataGridView_Attend.Rows(rwIndex).Cells("col_default").Value = False
                                    End If
                                    If IsNotNull(drRw.Item("SignSecr")) And drRw.Item("SignSecr").ToString() = "False" Then
                                        DataGridView_Attend.Rows(rwIndex).Cells("col_SignSecr").Value = False
                                    End If
                                    DataGridView_Attend.Rows(rwIndex).Cells("col_id").Value = drRw.Item("name")
                                Next
                            End If
                        End If
                        rwIndex += 1
                    End If
                Next
                ' For example, four grid rows give 3; in edit mode LoadData_picker later replaces
                ' this with the stored RECINRecord.
                txt_pickup4.Text = DataGridView_Attend.RowCount - 1
            End If
        End If
    End Sub
    Public Sub LoadResloutioData()
        oWordClass = New WordUtility_BLL
        dsResolu = oWordClass.GetResolutionMas '<--Filter Flag_id =2 
        oWordClass = Nothing

    End Sub
    ''' <summary>
    ''' Lists every resolution. In edit mode, a resolution that BD_Resolu rows reference is colored
    ''' green and copied into chk_Resolu once for each matching row; a trailing 0 subitem is added
    ''' to the main item only when grfData or BD_Resolu is missing.
    ''' </summary>
    Private Sub LoadTopic()
        If dsResolu IsNot Nothing Then
            If dsResolu.Tables("Resolution") IsNot Nothing Then

                lsv_SubJectMeet.Items.Clear()
                chk_Resolu.Items.Clear()
                For Each rwAct As DataRow In dsResolu.Tables("Resolution").Rows
                    Dim llv As ListViewItem = lsv_SubJectMeet.Items.Add(CheckNothing(rwAct.Item("RESO_Subject_name")))
                    llv.SubItems.Add(CheckNothing(rwAct.Item("name")))
                    llv.SubItems.Add(CheckNothing(rwAct.Item("RESO_NAP")))
                    If grfData IsNot Nothing Then
                        If grfData.Tables("BD_Resolu") IsNot Nothing Then
                            ' The filter compares AGND_nameTopic against the resolution's name
                            ' column, written into the filter without quotes.
                            Dim RsData() As DataRow = grfData.Tables("BD_Resolu").Select("AGND_nameTopic=" & CheckNothing(rwAct.Item("name")))
                            For Each rw As DataRow In RsData
                                llv.ForeColor = System.Drawing.Color.Green
                                Dim lv As ListViewItem = chk_Resolu.Items.Add(CheckNothing(rwAct.Item("RESO_Subject_name")))
                                lv.SubItems.Add(CheckNothing(rwAct.Item("name")))
                                lv.SubItems.Add(CheckNothing(rwAct.Item("RESO_NAP")))
                                lv.SubItems.Add(0)
                            Next
                        Else
                            llv.SubItems.Add(0)
                        End If
                    Else
                        llv.SubItems.Add(0)
                    End If

                Next
            End If
        End If
        ' Counts only the agenda items copied into chk_Resolu; for example, three matches produce
        ' a count of 3.
        lbl_TopicCount.Text = "วาระประชุมทั้งหมด " & chk_Resolu.Items.Count & " เรื่อง"

        ' ConvForm runs on both lists after they are filled, so it sees the final items.
        ConvForm(lsv_SubJectMeet)
        ConvForm(chk_Resolu)
    End Sub

End Class
