Imports W23ACBLL
Imports System.math
Imports System.Security.Cryptography
Imports W23ACEntity
Imports RegistrationCommn
Imports BrasatiaException
Imports webUtilCS.webUtilCs
Imports WebControl


Partial Public Class frm_Form17
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Holds the wait form while Init runs. Init creates it, shows it, hides it and disposes it, so
    ''' it is only valid during that call.
    ''' </summary>
    Dim f_WaitFrm As frm_wait
    Dim oForm17_BLL As Form17_BLL
    Dim uid As Integer
    Dim FormType As String
    ''' <summary>
    ''' Master data DataSet filled by FillCombo. Every fill and lookup method reads it, and each one
    ''' yields no items or an empty string while it is Nothing or lacks the table.
    ''' </summary>
    Dim dtFrm17 As DataSet
    ''' <summary>
    ''' Zero means a new filing, so Fill_cmb_InvestorType picks the first row. Any other value makes
    ''' it select DefaultInvestorTypeId instead.
    ''' </summary>
    Dim Form17_ID As Integer

    ''' <summary>
    ''' Stores the user id from SharedUID, the form type and the id before InitForm runs, so
    ''' initialisation sees them. It then calls the PDF button handler directly with Nothing for
    ''' sender and args, so that handler must not read either argument.
    ''' </summary>
    Public Sub Sendoption(ByVal FrmType As String, Optional ByVal Form17_ID As Integer = 0)

        Call ApplyTheme(Main)
        uid = SharedUID

        FormType = FrmType
        Me.Form17_ID = Form17_ID
        Call InitForm()
        ' RemoveAt(1) needs at least two tab pages and throws ArgumentOutOfRangeException
        ' otherwise.
        Me.tab_main.TabPages.RemoveAt(1)
        Call btn_GeneratePDF_Click(Nothing, Nothing)

    End Sub

#Region "Functions"
    ''' <summary>
    ''' DoEvents lets the wait form paint before the blocking loads start. FillCombo must come first
    ''' because every later fill reads dtFrm17.
    ''' </summary>
    Private Sub Init()
        f_WaitFrm = New frm_wait()
        f_WaitFrm.Show()
        Application.DoEvents()

        Try
        Call FillCombo()
        Call PopulateListView()
        Call SetCreatedDatePicker()
        Call fillEnterpreneurType()
        Call fillBank_ADCode()
        Call Fill_cmb_InvestorType()
        Call Fill_cmb_CertifiedBy()

        ' These lines run even when a load above throws, so the wait form never stays on
        ' screen.
        Finally
        f_WaitFrm.Hide()
        f_WaitFrm.Dispose()
        Application.DoEvents()
        End Try

    End Sub

    ''' <summary>
    ''' Fetches all master tables in one call for SharedCOMPANY_ID and uid, then drops the BLL
    ''' reference.
    ''' </summary>
    Private Sub FillCombo()
        oForm17_BLL = New Form17_BLL
        dtFrm17 = oForm17_BLL.GetMasterdata(SharedCOMPANY_ID, uid)
        oForm17_BLL = Nothing
    End Sub
    

    ''' <summary>
    ''' Items and ItemData are cleared and filled together, so position n in Items always pairs with
    ''' the id at position n in ItemData.
    ''' </summary>
    Private Sub fillBank_ADCode()
        cmb_Bank_ADCode.Items.Clear()
        cmb_Bank_ADCode.ItemData.Clear()
        If Not dtFrm17 Is Nothing Then
            If Not dtFrm17.Tables(Tab_AdCode) Is Nothing Then
                Dim dRow As DataRow
                For Each dRow In dtFrm17.Tables(Tab_AdCode).Rows()
                    ' Branch "FORT", City "MUMBAI" and ADCode "0001" become "FORT, MUMBAI, 0001, "
                    ' in GetAdName, then "Fort, Mumbai, 0001, " after ProperCase. The trailing
                    ' separator is kept.
                    cmb_Bank_ADCode.Items.Add(StrConv(GetAdName(CStr(CloseNull(dRow!Branch_Name)), CStr(CloseNull(dRow!City_Name)), CStr(CloseNull(dRow!ADCode))), VbStrConv.ProperCase, &H409))
                    cmb_Bank_ADCode.ItemData.Add(CloseNull(dRow!BranchMaster_ID))
                Next
            End If
        End If

        ' An empty table leaves nothing selected; otherwise the first branch becomes the default.
        If cmb_Bank_ADCode.Items.Count = 0 Then
            cmb_Bank_ADCode.SelectedIndex = -1
        Else
            cmb_Bank_ADCode.SelectedIndex = 0
        End If
    End Sub
    Private Sub Fill_cmb_InvestorType()
        cmb_InvestorType.Items.Clear()
        cmb_InvestorType.ItemData.Clear()
        If Not dtFrm17 Is Nothing Then
            If Not dtFrm17.Tables(Tab_InvestorType) Is Nothing Then
                Dim dRow As DataRow
                For Each dRow In dtFrm17.Tables(Tab_InvestorType).Rows()
                    cmb_InvestorType.Items.Add(StrConv(CStr(dRow!InvestorType), VbStrConv.ProperCase, &H409))
                    cmb_InvestorType.ItemData.Add(CloseNull(dRow!Sno))
                Next
            End If
        End If

        ' As in fillBank_ADCode, index 0 is chosen only when the list has items.
        If Form17_ID = 0 Then
            If cmb_InvestorType.Items.Count > 0 Then cmb_InvestorType.SelectedIndex = 0
        Else
            cmb_InvestorType.SelectedValue = DefaultInvestorTypeId
        End If

    End Sub

    Private Sub Fill_cmb_CertifiedBy()
        cmb_CertifiedBy.Items.Clear()
        cmb_CertifiedBy.ItemData.Clear()
        If Not dtFrm17 Is Nothing Then
            If Not dtFrm17.Tables(Tab_Chartedas) Is Nothing Then
                Dim dRow As DataRow
                For Each dRow In dtFrm17.Tables(Tab_Chartedas).Rows()
                    ' Add returns the new index in each list. Both lists are cleared together, so
                    ' n and En hold the same value for every row.
                    Dim n As Integer = cmb_CertifiedBy.Items.Add(StrConv(CStr(dRow!ChArAs), VbStrConv.ProperCase, &H409))
                    Dim En As Integer = cmb_CertifiedBy.ItemData.Add(CloseNull(dRow!Sno))
                Next
            End If
        End If

        If cmb_CertifiedBy.Items.Count > 0 Then cmb_CertifiedBy.SelectedIndex = 0

    End Sub
    ''' <summary>
    ''' Caps all three pickers at today's date with the time stripped, so no future date can be
    ''' chosen. Setting Checked to False leaves them unset when their check box is shown.
    ''' </summary>
    Private Sub SetCreatedDatePicker()
        dtp_DateOfRemittance.MaxDate = Date.Now.Date
        dtp_DateOfRemittance.Checked = False
        dtp_DateofService.MaxDate = Date.Now.Date
        dtp_DateofService.Checked = False
        'Date of filing form
        DateTimePicker3.MaxDate = Date.Now.Date
        DateTimePicker3.Checked = False
    End Sub

    ''' <summary>
    ''' Builds a DataTable.Select filter by joining the integer id into the expression. It returns
    ''' the first match's InvestorType, or "" when nothing matches or the data is missing.
    ''' </summary>
    Private Function GetInvestorTypeName(ByVal e As Integer) As String
        Dim i As String = ""
        If Not dtFrm17 Is Nothing Then
            If Not dtFrm17.Tables(Tab_InvestorType) Is Nothing Then
                Dim o() As DataRow = dtFrm17.Tables(Tab_InvestorType).Select("Sno=" & e)
                If o.Length > 0 Then
                    i = NullToString(o(0)!InvestorType)
                End If
            End If
        End If
        Return i
    End Function

    ''' <summary>
    ''' Same lookup as GetInvestorTypeName, but it reads ChArAs from the certifier table and returns
    ''' "" on no match.
    ''' </summary>
    Private Function GetCertifiedByName(ByVal e As Integer) As String
        Dim i As String = ""
        If Not dtFrm17 Is Nothing Then
            If Not dtFrm17.Tables(Tab_Chartedas) Is Nothing Then
                Dim o() As DataRow = dtFrm17.Tables(Tab_Chartedas).Select("Sno=" & e)
                If o.Length > 0 Then
                    i = NullToString(o(0)!ChArAs)
                End If
            End If
        End If
        Return i
    End Function

    ''' <summary>
    ''' The test "e.Trim = "" = False" parses as (e.Trim = "") = False, so only non-blank parts are
    ''' added. Each added part gets ", " after it, and all-blank input yields "". For example, ("",
    ''' "Pune", "0001") gives "Pune, 0001, ".
    ''' </summary>
    Private Function GetAdName(ByVal e As String, ByVal i As String, ByVal o As String) As String
        Dim s As String = ""
        If e.Trim = "" = False Then
            s = e & ", "
        End If
        If i.Trim = "" = False Then
            s = s & i & ", "
        End If
        If o.Trim = "" = False Then
            s = s & o & ", "
        End If

        Return s
    End Function

    ''' <summary>
    ''' Produces the same branch text as the combo, but without proper casing. Each field passes
    ''' through CloseNull before CStr, whereas fillBank_ADCode does that only for the id.
    ''' </summary>
    Private Function GetAdAddress(ByVal e As Integer) As String
        Dim s As String = ""
        If Not dtFrm17 Is Nothing Then
            If Not dtFrm17.Tables(Tab_AdCode) Is Nothing Then
                Dim dr() As DataRow = dtFrm17.Tables(Tab_AdCode).Select("BranchMaster_ID=" & e)
                If dr.Length > 0 Then
                    s = GetAdName(CStr(CloseNull(dr(0)!Branch_Name)), CStr(CloseNull(dr(0)!City_Name)), CStr(CloseNull(dr(0)!ADCode)))
                End If
            End If
        End If
        Return s
    End Function


    Private Sub btn_Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Cancel.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Escape closes the form the same way the Cancel button does.
    ''' </summary>
    Private Sub f_Form17CA_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then Me.Close()
    End Sub

    ''' <summary>
    ''' Load hands the data loading to bkw_loaddata so it returns at once. RunWorkerAsync throws
    ''' InvalidOperationException if the worker is already busy.
    ''' </summary>
    Private Sub f_Form17CA_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.WindowState = FormWindowState.Maximized
        bkw_loaddata.RunWorkerAsync()
    End Sub


    ''' <summary>
    ''' PDF generation happens only when GeneratePDFFlag is set; otherwise the click does nothing.
    ''' </summary>
    Private Sub btn_Back_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Back.Click
        If GeneratePDFFlag Then Call GeneratePDF()
    End Sub
#End Region

End Class
