Imports W23ACBLL
Imports System.Data.SqlClient
Imports NORROTIA.GlobalName
Partial Public Class Frm_ShareHolding
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Wait window, created fresh on each data load and disposed after it.
    ''' </summary>
    Private FPShare As frm_wait
    ''' <summary>
    ''' Filing year, copied from strYear in SendOption; it stays 0 until then, and both data loads
    ''' read it.
    ''' </summary>
    Dim year As Integer
    Dim ShareHolding_Manager As MGT7
    Dim rowNum As Integer
    Dim objException As BrasatiaException.BrasatiaException
    Dim colN As Integer
    ''' <summary>
    ''' Result sets for the chosen year and the year before; each load replaces the previous
    ''' DataSet.
    ''' </summary>
    Dim data_share, data_share_year_before As DataSet

    ''' <summary>
    ''' Call SendOption before any data load. It resets the sheet headers and protection, sets year,
    ''' and may change the first toolbar button.
    ''' </summary>
    Sub SendOption()
        InitialSheetAndToolbar()

        AxWebUtil1.SheetFormatForLockUnlock(Me)
        year = strYear
        ' The year box shows the year worked on; its change loads that year's investor rows into the sheet.
        txtYear.Text = CStr(year)

        colN = GetProductConstant(GC_ShareHolding_ColumnNormal)

        ' For years below this threshold, the first button keeps its designed visibility.
        If year >= GetProductConstant(GC_ShareHolding_2560) Then
            tlbar.Buttons(0).Visible = GetProductConstant(GC_ShareHolding_NewButtonVisible)
        End If
    End Sub
    ''' <summary>
    ''' Also runs on btnRefresh clicks, so a refresh repaints the header images and reapplies the
    ''' column rules and the insert row.
    ''' </summary>
    Private Sub InitialSheetAndToolbar() Handles btnRefresh.Click
        winSheet_SetImage(wbOKeng, ConnImage, "KEY_No", GetProductConstant(GC_ShareHolding_KeyNo_Row), GetProductConstant(GC_ShareHolding_KeyNo_Col), "ชื่อหลักทรัพย์ประเภทหุ้นกู้ / Name of Debenture")
        winSheet_SetImage(wbOKeng, ConnImage, "NO", GetProductConstant(GC_ShareHolding_NO_Row), GetProductConstant(GC_ShareHolding_NO_Col), "ชื่อ/Name")
        winSheet_SetImage(wbOKeng, ConnImage, "BORGOR_NO", GetProductConstant(GC_ShareHolding_BorgorNo_Row), GetProductConstant(GC_ShareHolding_BorgorNo_Col), "เลขที่/Account")
        winSheet_SetImage(wbOKeng, ConnImage, "CH", GetProductConstant(GC_ShareHolding_CH_Row), GetProductConstant(GC_ShareHolding_CH_Col), "%")
        winSheet_SetImage(wbOKeng, ConnImage, "LET_LINK", GetProductConstant(GC_ShareHolding_LetLink_Row), GetProductConstant(GC_ShareHolding_LetLink_Col), "ประเภท/Type")
        winSheet_SetImage(wbOKeng, ConnImage, "NAME_CAPITAL_IN", GetProductConstant(GC_ShareHolding_NameCapitalIn_Row), GetProductConstant(GC_ShareHolding_NameCapitalIn_Col), "ชื่อหลักทรัพย์ประเภทหุ้นกู้ / Name of Debenture")


        ' "@" is the text format, so account numbers keep their leading zeros instead of becoming
        ' numbers.
        wbOKeng.ActiveSheet.Columns(GetProductConstant(GC_ShareHolding_BorgorNo_Col)).NumberFormat = "@"
        wbOKeng.ActiveSheet.Protection.AllowInsertingColumns = False 'SET INSERT COLUMN แล้วไม่ให้ลง Shortcut
        wbOKeng.ActiveSheet.Protection.AllowDeletingColumns = False 'SET DELETE COLUMN แล้วไม่ให้ลง Shortcut
        wbOKeng.ActiveSheet.Protection.AllowFiltering = False
        rowNum = GetProductConstant(GC_ShareHolding_InsertRow)

    End Sub
    Private Sub Form_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load, Me.KeyDown, BGShowForm.DoWork
        Me.WindowState = GetProductConstant(GC_ShareHolding_WindowState)
        BGShowForm.RunWorkerAsync()
    End Sub

    ''' <summary>
    ''' Runs when txtYear text changes. It shows the wait window, loads current-year data, fills the
    ''' sheet and then closes the window.
    ''' </summary>
    Private Sub BGShowForm_DoWork() Handles txtYear.TextChanged
        FPShare = New frm_wait
        FPShare.Show()
        ' DoEvents lets the wait window paint before the synchronous load blocks the UI thread.
        Application.DoEvents()

        Call GetData()
        Call SetSheetData()
        Call SetWeb()

        FPShare.Close()
        Application.DoEvents()
        FPShare.Dispose()
        Application.DoEvents()
    End Sub
    Private Sub GetData() Handles txtBookID.TextChanged


        ' Each call makes a new manager and exception object and drops the manager right after the
        ' query.
        ShareHolding_Manager = New MGT7()
        objException = BrasatiaException.BrasatiaException.getNewObject()
        data_share = ShareHolding_Manager.GetDataInvestMGT17(year, objException, user_bookID)
        ShareHolding_Manager = Nothing

    End Sub
    Private Sub GetDataYearBefore() Handles txtYearBefore.TextChanged
        ShareHolding_Manager = New MGT7
        objException = BrasatiaException.BrasatiaException.getNewObject
        ' Same query as GetData, run for year minus the one-year constant, so it also depends on
        ' SendOption having set year.
        data_share_year_before = ShareHolding_Manager.GetDataInvestMGT17(year - GetProductConstant(GC_ShareHolding_OneYear), objException, User_BookID)
        ShareHolding_Manager = Nothing
    End Sub

End Class
