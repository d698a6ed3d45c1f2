Imports System.ComponentModel
Imports WebControl
Imports W23ACBLL
Imports BrasatiaException
Imports WebControlCS.UtilHelper
Imports Brasatia.Web.WebUtil23AC
Imports System.Runtime.Remoting
Imports System.Windows.Forms
Imports System.Data.SqlClient
Partial Public Class FORMDPT_3
    Inherits System.Windows.Forms.Form

    Friend WithEvents _2303 As WebControl.WebTextBox
    Friend WithEvents Label116 As System.Windows.Forms.Label
    Friend WithEvents _2304 As WebControl.WebTextBox
    Friend WithEvents Label117 As System.Windows.Forms.Label
    Friend WithEvents _2305 As WebControl.WebTextBox
    Friend WithEvents Label118 As System.Windows.Forms.Label
    Friend WithEvents Label119 As System.Windows.Forms.Label
    Friend WithEvents _2306 As WebControl.WebTextBox
    Friend WithEvents Label120 As System.Windows.Forms.Label
    Friend WithEvents _2308 As WebControl.WebTextBox
    Friend WithEvents Label123 As System.Windows.Forms.Label
    Friend WithEvents Label124 As System.Windows.Forms.Label
    ''' <summary>
    ''' Win_Load starts this worker once, when the form loads.
    ''' </summary>
    Friend WithEvents BW As System.ComponentModel.BackgroundWorker
    Friend WithEvents CMCCOPY As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents TSCOPY As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Label125 As System.Windows.Forms.Label
    Friend WithEvents TxtC11 As WebControl.WebTextBox
    Friend WithEvents TxtC01 As WebControl.WebTextBox
    Friend WithEvents TxtC21 As WebControl.WebTextBox
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents TxtC31 As WebControl.WebTextBox
    Friend WithEvents BTPROSES As System.Windows.Forms.Button
    Friend WithEvents TxtComment As WebControl.WebTextBox
    Friend WithEvents Label128 As System.Windows.Forms.Label
    Friend WithEvents Label129 As System.Windows.Forms.Label
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents DTOpCode As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label126 As System.Windows.Forms.Label
    Friend WithEvents Label127 As System.Windows.Forms.Label
    Friend WithEvents TxtRm As WebControl.WebTextBox
    Friend WithEvents DTOK As System.Windows.Forms.DateTimePicker
    Friend WithEvents DTT1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents DTT2 As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label130 As System.Windows.Forms.Label
    Friend WithEvents BTUTUP As System.Windows.Forms.Button

    ''' <summary>
    ''' Call this before the form loads. It sets the fiscal year from oLGSX and the record id that
    ''' SetValueTxt reads. An id of zero or less means no saved record, so nothing is loaded into
    ''' the fields.
    ''' </summary>
    Public Sub SendOption(ByVal FrmType As String, ByVal MasterRecordId As Integer)
        frmbuttonVisible(Me)
        DTy = oLGSX.Year
        sMasterRecordId = Math.Max(MasterRecordId, 0)
    End Sub

    ''' <summary>
    ''' Runs synchronously while a wait form is shown, and the DoEvents calls let that form paint.
    ''' GetMasterdata fills dttmp before InitTxt runs. SetValueTxt then fills the fields from the
    ''' saved record, but only when sMasterRecordId is positive.
    ''' </summary>
    Private Sub Binding()
        Dim ListValue As ArrayList
        FThread = New frm_wait
        FThread.Show()
        Application.DoEvents()
        frmLock(Me, True, "", "", "", "", "", "", "", "")
        ListValue = New ArrayList
        GetMasterdata()
        InitTxt()
        SetValueTxt()

        FThread.Close()
        Application.DoEvents()
        FThread.Dispose()
        Application.DoEvents()
    End Sub
    ''' <summary>
    ''' Maximizes the form and starts BW, which loads the data, once on load.
    ''' </summary>
    Private Sub Win_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.WindowState = FormWindowState.Maximized
        Me.BW.RunWorkerAsync()
    End Sub
    ''' <summary>
    ''' Saving runs only when aapn returns True; otherwise the click does nothing.
    ''' </summary>
    Private Sub bsimpan_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BSIMPAN.Click, btn_save.Click
        If aapn() Then
            SimpanData()
        End If
    End Sub
    ''' <summary>
    ''' Shared by the load button, by Binding and by the reload after a save. It fetches DtDPT for
    ''' the current login and record id, and VoTxtLoad writes that data into the controls. A
    ''' short-lived BLL instance is used and released.
    ''' </summary>
    Private Sub SetValueTxt() Handles BTLOAD.Click
        If sMasterRecordId > 0 Then
            BLLDPT = New W23ACBLL.Form_DPT3_BLL
            DtDPT = BLLDPT.GetFrom_DPT3(oLGSX.SLoginId, sMasterRecordId)
            VoTxtLoad()
            BLLDPT = Nothing
        End If
    End Sub
    ''' <summary>
    ''' Stores the reference data in dttmp for the setup steps that follow in Binding.
    ''' </summary>
    Private Sub GetMasterdata()
        Dim BLLDPT As W23ACBLL.Form_DPT3_BLL
        Dim dttmp As Object
        BLLDPT = New W23ACBLL.Form_DPT3_BLL
        dttmp = BLLDPT.GetMasterdata(oLGSX.SLoginId)
        BLLDPT = Nothing
    End Sub
    ''' <summary>
    ''' The steps run in a fixed order. SetMasterTable stages the header row, SetTextValue checks
    ''' the fields, GetValeuTxt gathers their values, and only then does Insert write everything.
    ''' SetMasterTable replaces BLLDPT with its own new instance, so Insert runs on that instance,
    ''' which already holds the staged master row.
    ''' </summary>
    Private Sub SimpanData()
        Dim ListValue As ArrayList
        Dim msgerr As BrasatiaException.BrasatiaException
        FThread = New frm_wait
        FThread.Show()
        Me.Refresh()
        msgerr = BrasatiaException.BrasatiaException.getNewObject()
        BLLDPT = New W23ACBLL.Form_DPT3_BLL
        SetMasterTable()
        SetTextValue()
        GetValeuTxt()
        ' A positive return is the saved record's id. Zero or less counts as failure, and msgerr
        ' then carries the database error that is shown to the user.
        Dim nRecordId As Integer = BLLDPT.Insert(oLGSX.SLoginId, msgerr)
        If nRecordId > 0 Then
            frmLock(Me, True, "", "", "", "", "", "", "", "")


            'load berita
            sMasterRecordId = nRecordId
            ' Starts a fresh list before the reload, as Binding does before the first load.
            ListValue = New ArrayList
            SetValueTxt()
            FThread.Close()
            Me.Refresh()  'mengupdate tampilan
            Dim s As New DialogResult
            s = MessageBox.Show(Pesan(244417), oLGSX.AppTitle, MessageBoxButtons.OK, MessageBoxIcon.Information)

        Else
            FThread.Close()
            Application.DoEvents()

            Dim s As New DialogResult
            s = MessageBox.Show(msgerr.DatabaseError, oLGSX.AppTitle, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
        ' These steps run on both the success and failure paths, so the wait form is always
        ' disposed and the BLL reference is always cleared.
        BLLDPT = Nothing
        FThread.Dispose()
        Me.Refresh()
    End Sub

    ''' <summary>
    ''' Id is zero for a new record and the saved id after a successful save. DataInput1 is the DTT3
    ''' date converted by DateToNumber, and Fyear is the year taken in SendOption.
    ''' </summary>
    Private Sub SetMasterTable()
        BLLDPT = New W23ACBLL.Form_DPT3_BLL
        With BLLDPT.Data_Master_Form_DPT3
            .Id = sMasterRecordId
            .DataInput1 = DateToNumber(DTT3.Value)
            .Fyear = DTy
        End With
        BLLDPT.AddMaster_Form_DPT3()


    End Sub

    ''' <summary>
    ''' Runs during a save and also whenever _2307's text changes. Each call pairs a caption label
    ''' with its input control, which may be a text box, date picker or combo box. Txt01 and TxtC21
    ''' go through CheckValueNum instead of CheckValue.
    ''' </summary>
    Private Sub SetTextValue() Handles _2307.TextChanged
        CheckValueNum(Label131, Txt01)
        CheckValue(Label132, DTT2)
        CheckValue(Label133, DTOK)
        CheckValue(Label134, DTT1)
        CheckValue(Label123, _2308)
        CheckValue(Label120, _2306)
        CheckValue(Label118, _2305)
        CheckValue(Label117, _2307)
        CheckValue(Label116, _2303)
        CheckValue(Label135, Txt02)
        CheckValue(Label136, _2304)
        CheckValue(Label137, Txt03)
        CheckValue(Label138, Txt04)
        CheckValue(Label139, Txt05)
        CheckValue(Label140, TxtC11)
        CheckValue(Label141, Txt06)
        CheckValue(Label142, Txt07)
        CheckValue(Label143, TxtRm)
        CheckValue(Label144, Txt08)
        CheckValue(Label145, Txt09)
        CheckValue(Label146, Txt10)
        CheckValue(Label23, TxtC01)
        CheckValue(Label147, Txt11)
        CheckValue(Label148, Txt12)
        CheckValue(Label149, Txt13)
        CheckValue(Label150, Txt14)
        CheckValue(Label151, Txt15)
        CheckValue(Label152, Txt16)
        CheckValue(Label153, Txt17)
        CheckValue(Label154, TxtHeader)
        CheckValue(Label155, Txt18)
        CheckValue(Label156, Txt19)
        CheckValue(Label157, Txt20)
        CheckValue(Label128, TxtComment)
        CheckValue(Label158, DTOpCode)
        CheckValue(Label159, CmbOption)
        CheckValue(Label160, Txt21)
        CheckValueNum(Label161, TxtC21)
        CheckValue(Label162, TxtC31)
        CheckValue(Label162, TxtC31)
        CheckValue(Label163, DTT3)
        CheckValue(Label164, Txt22)
        CheckValue(Label165, CmbOption2)
    End Sub

End Class
