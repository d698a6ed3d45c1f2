Imports W23ACEntity
Imports WebControl
Imports WebWinFormsUI.Docking.frm_DockingManager
Imports Brasatia.Web.WebUtil23AC
Imports NORROTIA.frm_AdecoXML
Imports FormResizer
Imports FormResizer.ResXTranslator
Imports NORROTIA.MANative

Partial Public Class frm_CapitalStructure
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Shown while FillCapStructData blocks on the data fetch; a new instance is created and
    ''' disposed for each fill.
    ''' </summary>
    Private WaitForm As frm_wait
    ''' <summary>
    ''' Both FormType and FYear are set only in SendOption and are passed unchanged to GetData and
    ''' to every saved row.
    ''' </summary>
    Private FormType As String
    Private FYear As Integer
    Private CapStructBLL As W23ACBLL.CapitalStructure_BLL
    ''' <summary>
    ''' Non-null only between the GetData call and the end of FillCapStructData; the fill helpers do
    ''' nothing while it is Nothing.
    ''' </summary>
    Private dsCapStruct As System.Data.DataSet

    Public Sub SendOption(ByVal frmtype As String)
        WinFormUtil.Translator(Me)
        ResX_Forms.ApplyResource(Me.Name, Me)
        ' 2 is FormWindowState.Maximized.
        Me.WindowState = 2
        FormType = frmtype
        ' Takes the year from MainFYear as it is at this call, so a later change to MainFYear does
        ' not affect this form.
        FYear = MainFYear
    End Sub
    ''' <summary>
    ''' Runs on form load, on every key press, and as the worker's DoWork.
    ''' </summary>
    Private Sub frm_CapitalStructure_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.KeyDown, MyBase.Load, bkw_filldata.DoWork
        If Not Me.InvokeRequired Then Me.WindowState = 2
        ' RunWorkerAsync throws InvalidOperationException when the worker is already running, so
        ' this check allows at most one run at a time. When this method runs as DoWork, IsBusy is
        ' already true, so it starts nothing.
        If Not bkw_filldata.IsBusy Then
            bkw_filldata.RunWorkerAsync()
        End If
    End Sub
    Private Sub FillCapStructData() Handles btn_Refresh.Click
        WaitForm = New frm_wait
        WaitForm.Show()
        ' Lets the wait form paint before GetData blocks the UI thread.
        Application.DoEvents()
        CapStructBLL = New W23ACBLL.CapitalStructure_BLL
        dsCapStruct = CapStructBLL.GetData(FYear, MainUserId, FormType)
        ' The BLL instance is dropped here, so AddFinalCapCapital needs CapStructBLL to be
        ' assigned again before it runs.
        CapStructBLL = Nothing
        SetFieldValues()

        ' Each box's Tag must hold an element name when this runs. A box with no matching row
        ' keeps its current text and Tag.
        ' Each amount box the save writes, by the cell name its cell box carries.
        For n As Integer = 1 To 40
            FillMainOrSub2Value(CellBox(n).Tag.ToString, AmountBox(n))
        Next

        ' The DoEvents calls let the close and dispose take effect on screen before the method
        ' continues.
        WaitForm.Close()
        Application.DoEvents()
        WaitForm.Dispose()
        Application.DoEvents()
        ' Dropping the DataSet makes later calls to SetFieldValues or FillMainOrSub2Value, such as
        ' a btn_EntityName click, leave the fields unchanged.
        dsCapStruct = Nothing
    End Sub
    Private Sub SetFieldValues() Handles btn_EntityName.Click
        ' Every level is checked, so a missing dataset, table or row leaves txt_EntName untouched.
        ' When the table has rows, only row 0 is used.
        If dsCapStruct IsNot Nothing Then
            If dsCapStruct.Tables(TableName.UserEntData) IsNot Nothing Then
                If dsCapStruct.Tables(TableName.UserEntData).Rows.Count > 0 Then
                    txt_EntName.Text = CStr(ResX_Forms.ApplyResource(dsCapStruct.Tables(TableName.UserEntData).Rows(0)(FieldName.Name), TableName.UserEntData))
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' The amount comes from the first CapStruct row whose ElementName equals elName exactly. Any
    ''' further rows with the same name are ignored.
    ''' </summary>
    Private Sub FillMainOrSub2Value(ByVal elName As String, ByVal box As System.Windows.Forms.TextBox)
        Dim amtVal As Double = 0.0
        If dsCapStruct IsNot Nothing Then
            If dsCapStruct.Tables(TableName.CapStruct) IsNot Nothing Then
                If dsCapStruct.Tables(TableName.CapStruct).Rows.Count > 0 Then
                    ' The column name is bracketed and elName is quoted, so the filter compares
                    ' strings.
                    Dim dr As DataRow() = dsCapStruct.Tables(TableName.CapStruct).Select("[" & FieldName.ElementName & "] = '" & elName & "' ")
                    If dr.Length > 0 Then
                        ' The value returned by ApplyResource must convert to Double, or CDbl
                        ' throws InvalidCastException.
                        amtVal = CDbl(ResX_Forms.ApplyResource(dr(0)(FieldName.Amount), TableName.CapStruct))
                        ' A whole number without grouping, as the checks read it back with Val:
                        ' 1234567.4 shows as "1234567", and 0 as "0".
                        box.Text = amtVal.ToString("0")
                        ' From here on, the Tag holds the row Id in place of the element name.
                        box.Tag = ResX_Forms.ApplyResource(dr(0)(FieldName.Id), Fields.Id)
                    End If
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Each call overwrites all five properties of the one Data_CapStruct object before
    ''' AddCapStructList, so each box is staged separately.
    ''' </summary>
    Private Sub AddFinalCapCapital(ByVal elName As String, ByVal box As System.Windows.Forms.TextBox)
        ' CInt needs a numeric Tag. Only a box matched during a fill holds an Id here; one still
        ' holding its element name cannot convert.
        CapStructBLL.Data_CapStruct.Id = CInt(box.Tag)
        ' The displayed text, which may include group separators, is passed through ApplyResource
        ' and must then convert to Double.
        CapStructBLL.Data_CapStruct.Amount = CDbl(ResX_Forms.ApplyResource(box.Text, Fields.Amount))
        CapStructBLL.Data_CapStruct.ElementName = elName
        CapStructBLL.Data_CapStruct.Fyear = FYear
        CapStructBLL.Data_CapStruct.FrmType = FormType
        CapStructBLL.AddCapStructList()
    End Sub
End Class
