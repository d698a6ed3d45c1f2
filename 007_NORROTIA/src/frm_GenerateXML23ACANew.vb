Imports System.Data.Odbc
Imports System.IO
Imports BrasatiaException
Imports Brasatia.Web.WebUtil23AC
Imports System.ComponentModel
Imports System.Runtime.InteropServices
Imports System.Runtime.Serialization.Formatters.Binary
Imports System.Data.Common
Imports System.Data.OleDb
Imports iTextSharp.text.pdf
Imports iTextSharp.text

Imports System.Xml.XPath
Imports System.Xml.Schema
Imports System.Text.RegularExpressions
Imports System.Text.RegularExpressions.Regex

Public Class frm_GenerateXML23ACANew
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Wait window shown during save and import. A new one is created for each operation, and it is
    ''' closed and disposed when that operation ends.
    ''' </summary>
    Private WFC_wait As frm_wait
    Private XMLdata_BLL As W23ACBLL.XMLdata_BLL
    Private mydesign As W23ACBLL.DesignationMaster
    Private mygeneralinfo As W23ACBLL.GeneralInfo_BLL
    Private mydataset As DataSet
    Private myBrasatiaException As BrasatiaException.BrasatiaException
    Private mysetup_DataSet As DataSet
    ''' <summary>
    ''' Product/service master list loaded by frm_GenerateXML23ACANew_Load. It supplies the items of
    ''' both combo columns and the lookups in Get_Product_Desc and Get_Product_Code, which return an
    ''' empty string while it is Nothing.
    ''' </summary>
    Private data_ProductServiceMas As DataSet
    ''' <summary>
    ''' Financial year set by SendOption. Loading, saving and XML generation use it as is, and the
    ''' import of the previous year uses it minus one. SendOption must therefore run before the form
    ''' loads.
    ''' </summary>
    Private new_year_based_on_user As Integer
    Private myassessment_year As String
    Private myshow_actual_data As Boolean
    Private myscr_detl_act As DataSet
    ''' <summary>
    ''' Shared business object. Each load, save, import or delete creates a fresh instance and sets
    ''' it back to Nothing afterwards, so no state survives between operations.
    ''' </summary>
    Private GenXML23ACA_BLL As W23ACBLL.GenXML23ACA_BLL
    ''' <summary>
    ''' Holds the current year's fetched rows only between GetData and the grid fill;
    ''' frm_GenerateXML23ACANew_Load_again clears it.
    ''' </summary>
    Private data_xml23aca As DataSet

    ''' <summary>
    ''' Row index of the last click on the column 4 button. It is exposed through ridx_Detail, and
    ''' nothing in this class reads it back.
    ''' </summary>
    Private _ridx_Detail As Integer
    Public Property ridx_Detail() As Integer
        Get
            Return _ridx_Detail
        End Get
        Set(ByVal value As Integer)
            _ridx_Detail = value
        End Set
    End Property

    ''' <summary>
    ''' Re-entrancy guard for gdv_GetValueFromCode_2. When it is False, cell value changes are
    ''' ignored. It is cleared while the combo lists are rebuilt, and while the handler writes to
    ''' partner cells, so a write to column 1 made from a column 0 change does not bounce back. It
    ''' is set True again afterwards.
    ''' </summary>
    Private Chcekboxclick As Boolean
    ''' <summary>
    ''' Grid row under the last cell mouse click, used by the DeleteRow menu item; -1 means no row.
    ''' It is reset after every delete attempt.
    ''' </summary>
    Private ContextMenu1Idx As Integer = -1
    ''' <summary>
    ''' Previous year's rows fetched by the import, held only until
    ''' frm_GenerateXML23ACANew_Load_Userlevel has copied them into the grid.
    ''' </summary>
    Private data_xml23aca_UserLevel As DataSet

    ''' <summary>
    ''' Delegate used to marshal LoadGrid from the background worker onto the UI thread.
    ''' </summary>
    Private Delegate Sub DisplayDataGrideDelegate()

    ''' <summary>
    ''' Must be called before the form is shown. It sets the MDI parent and the financial year that
    ''' Load depends on, and re-enables the value-change handler.
    ''' </summary>
    Public Sub SendOption()

        Me.MdiParent = W23ACBLL.one_user.Mymdi
        new_year_based_on_user = w23ACEntity.AssessmentYear.Get_Fyear()
        Chcekboxclick = True
        ' The Import button stays hidden, as set in the designer, unless the financial year is at
        ' or above User_level1.
        If new_year_based_on_user >= W23ACBLL.one_user.User_level1 Then
            Button3.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' Load only maximises the window and starts the worker. The grid is filled later, when the
    ''' worker marshals LoadGrid back to the UI thread.
    ''' </summary>
    Private Sub frm_GenerateXML23ACA_Load(ByVal FormSender As Object, ByVal FormArguments As System.EventArgs) Handles MyBase.Load
        Me.WindowState = FormWindowState.Maximized

        bkw_loaddata.RunWorkerAsync()

    End Sub
    ''' <summary>
    ''' The order is required. The combo columns need their Items before rows are filled, because a
    ''' combo cell value missing from Items raises DataError instead of displaying.
    ''' </summary>
    Private Sub LoadGrid()
        frm_GenerateXML23ACANew_Load()
        frm_list_army_of_india_Load_by_year()

    End Sub
    ''' <summary>
    ''' Rebuilds both combo columns from the master list. Column 0 lists reference_tag codes in
    ''' table order, while column 1 lists Product_Desc texts sorted by reference_tag. Each list
    ''' starts with the Constwebtel_Char_Null entry, so a blank choice stays a valid value.
    ''' </summary>
    Private Sub frm_GenerateXML23ACANew_Load()
        Dim dataGridViewComboBoxColumn As DataGridViewComboBoxColumn = CType(gdv_23ACA.Columns(0), DataGridViewComboBoxColumn)
        Dim col1 As DataGridViewComboBoxColumn = CType(gdv_23ACA.Columns(1), DataGridViewComboBoxColumn)
        dataGridViewComboBoxColumn.Items.Clear()
        col1.Items.Clear()
        ' The handler is disabled while Items change, so nothing copies values between cells
        ' during the rebuild.
        Chcekboxclick = False
        dataGridViewComboBoxColumn.Items.Add(W23ACBLL.DataBluePrint.Constwebtel_Char_Null)
        Dim tmp_null As Integer = col1.Items.Add(W23ACBLL.DataBluePrint.Constwebtel_Char_Null)
        Dim obj As New W23ACBLL.XmlStructureMas_BLL
        data_ProductServiceMas = obj.GetData_ProductService()

        obj = Nothing
        If Not data_ProductServiceMas Is Nothing Then

            If Not data_ProductServiceMas.Tables(W23ACBLL.XmlStructureMas_BLL.Table) Is Nothing Then

                For Each row_Amt As DataRow In data_ProductServiceMas.Tables(W23ACBLL.XmlStructureMas_BLL.Table).Rows

                    Dim tst As Integer
                    tst = dataGridViewComboBoxColumn.Items.Add(webtelutility.ClsGen.Convert_e_object_to_string(row_Amt(W23ACBLL.XmlStructureMas_BLL.reference_tag)).Trim())
                Next
            End If
        End If
        If Not data_ProductServiceMas Is Nothing Then
            If Not data_ProductServiceMas.Tables(W23ACBLL.XmlStructureMas_BLL.Table) Is Nothing Then
                Dim forcol1 As Integer
                Dim rowArr As DataRow()
                ' An empty filter with a sort expression returns every row ordered by
                ' reference_tag. This makes the description list follow code order, whatever order
                ' the table is in.
                rowArr = data_ProductServiceMas.Tables(W23ACBLL.XmlStructureMas_BLL.Table).Select("", W23ACBLL.XmlStructureMas_BLL.reference_tag)
                For forcol1 = W23ACBLL.DataBluePrint.conwebtel_Dateblueprint_recordinitialindex To rowArr.Length - W23ACBLL.DataBluePrint.conwebtel_Dateblueprint_forindexvalue
                    Dim dr As DataRow
                    dr = rowArr(forcol1)
                    Dim tmp As Integer
                    tmp = col1.Items.Add(webtelutility.ClsGen.Convert_e_object_to_string(dr(W23ACBLL.XmlStructureMas_BLL.Product_Desc)).Trim())
                Next

            End If
        End If

        Chcekboxclick = True
    End Sub
    ''' <summary>
    ''' Fetches the stored rows for the current financial year and assessment year and refills the
    ''' grid. It also runs after a successful save, so new rows show the ids assigned to them.
    ''' </summary>
    Private Sub frm_list_army_of_india_Load_by_year()

        GenXML23ACA_BLL = New W23ACBLL.GenXML23ACA_BLL

        data_xml23aca = GenXML23ACA_BLL.GetData(new_year_based_on_user, w23ACEntity.AssessmentYear.Assessment_Year)
        frm_GenerateXML23ACANew_Load_again()

        GenXML23ACA_BLL = Nothing
    End Sub
    ''' <summary>
    ''' Import path. If the current year value is N, rows stored for N - 1 are fetched and shown in
    ''' place of the grid. They are not stored until Save is pressed.
    ''' </summary>
    Private Sub frm_list_army_of_india_Load_by_year_UserLevel()


        GenXML23ACA_BLL = New W23ACBLL.GenXML23ACA_BLL

        data_xml23aca_UserLevel = GenXML23ACA_BLL.GetData(new_year_based_on_user - 1, w23ACEntity.AssessmentYear.Assessment_Year)
        frm_GenerateXML23ACANew_Load_Userlevel()

        GenXML23ACA_BLL = Nothing
    End Sub
    ''' <summary>
    ''' Grid columns map to fields as follows: 0 ProductCode, 1 Pro_Cat_Desc, 2 turnover, 3 percent
    ''' of total turnover, 5 classification code, 6 description, 7 a hidden copy of the category,
    ''' and 8 the hidden _id. Clearing first keeps grid row r aligned with data row r, which the
    ''' Rows(r) writes rely on.
    ''' </summary>
    Private Sub frm_GenerateXML23ACANew_Load_again()

        gdv_23ACA.Rows.Clear()
        If Not data_xml23aca Is Nothing Then
            If Not data_xml23aca.Tables("generateXML23ACA") Is Nothing Then
                If data_xml23aca.Tables("generateXML23ACA").Rows.Count > W23ACBLL.DataBluePrint.conwebtel_Dateblueprint_recordinitialindex Then
                    For r As Integer = W23ACBLL.DataBluePrint.conwebtel_Dateblueprint_recordinitialindex To data_xml23aca.Tables("generateXML23ACA").Rows.Count - W23ACBLL.DataBluePrint.conwebtel_Dateblueprint_forindexvalue
                        Dim added_row As Integer
                        added_row = gdv_23ACA.Rows.Add
                        ' Chcekboxclick is True here, so each write to cells 0 and 1 also runs
                        ' gdv_GetValueFromCode_2, which fills the partner cell and cell 7 from the
                        ' master list. The explicit writes that follow then set cells 1 and 7 to
                        ' the stored text.
                        gdv_23ACA.Rows(r).Cells(0).Value = webtelutility.ClsGen.Convert_e_object_to_string(data_xml23aca.Tables("generateXML23ACA").Rows(r)("ProductCode"), W23ACBLL.DataBluePrint.convert_e_object_to_string)
                        gdv_23ACA.Rows(r).Cells(1).Value = webtelutility.ClsGen.Convert_e_object_to_string(data_xml23aca.Tables("generateXML23ACA").Rows(r)("Pro_Cat_Desc"), W23ACBLL.DataBluePrint.convert_e_object_to_string)
                        gdv_23ACA.Rows(r).Cells(2).Value = webtelutility.ClsGen.Convert_e_object_to_string(data_xml23aca.Tables("generateXML23ACA").Rows(r)("Turnover_Pro_service_Cat"), W23ACBLL.DataBluePrint.convert_e_object_to_Double)
                        gdv_23ACA.Rows(r).Cells(5).Value = webtelutility.ClsGen.Convert_e_object_to_string(data_xml23aca.Tables("generateXML23ACA").Rows(r)("Hghst_Trnovr_Pro_Srvc_Code"), W23ACBLL.DataBluePrint.convert_e_object_to_string)
                        gdv_23ACA.Rows(r).Cells(3).Value = webtelutility.ClsGen.Convert_e_object_to_string(data_xml23aca.Tables("generateXML23ACA").Rows(r)("Trnovr_Hghst_Contributing_Pro_Srvc"), W23ACBLL.DataBluePrint.convert_e_object_to_Double)
                        gdv_23ACA.Rows(r).Cells(7).Value = webtelutility.ClsGen.Convert_e_object_to_string(data_xml23aca.Tables("generateXML23ACA").Rows(r)("Pro_Cat_Desc"), W23ACBLL.DataBluePrint.convert_e_object_to_string)
                        gdv_23ACA.Rows(r).Cells(6).Value = webtelutility.ClsGen.Convert_e_object_to_string(data_xml23aca.Tables("generateXML23ACA").Rows(r)("Desc_Pro_Srvice"), W23ACBLL.DataBluePrint.convert_e_object_to_string)
                        gdv_23ACA.Rows(r).Cells(8).Value = webtelutility.ClsGen.Convert_e_object_to_string(data_xml23aca.Tables("generateXML23ACA").Rows(r)("_id"), W23ACBLL.DataBluePrint.convert_e_object_to_decimal)
                    Next
                End If
            End If
        End If
        data_xml23aca = Nothing
    End Sub
    ''' <summary>
    ''' Unlike the normal fill, turnover and percent (cells 2 and 3) are left empty for fresh entry.
    ''' Cell 8 is set to 0, the value that DeleteRowToolStripMenuItem_Click treats as a row never
    ''' stored.
    ''' </summary>
    Private Sub frm_GenerateXML23ACANew_Load_Userlevel()

        gdv_23ACA.Rows.Clear()
        If Not data_xml23aca_UserLevel Is Nothing Then
            If Not data_xml23aca_UserLevel.Tables("generateXML23ACA") Is Nothing Then

                If data_xml23aca_UserLevel.Tables("generateXML23ACA").Rows.Count > W23ACBLL.DataBluePrint.conwebtel_Dateblueprint_recordinitialindex Then
                    For r As Integer = W23ACBLL.DataBluePrint.conwebtel_Dateblueprint_recordinitialindex To data_xml23aca_UserLevel.Tables("generateXML23ACA").Rows.Count - W23ACBLL.DataBluePrint.conwebtel_Dateblueprint_forindexvalue
                        Dim added_row As Integer
                        added_row = gdv_23ACA.Rows.Add
                        gdv_23ACA.Rows(r).Cells(0).Value = webtelutility.ClsGen.Convert_e_object_to_string(data_xml23aca_UserLevel.Tables("generateXML23ACA").Rows(r)("ProductCode"), W23ACBLL.DataBluePrint.convert_e_object_to_string)
                        gdv_23ACA.Rows(r).Cells(1).Value = webtelutility.ClsGen.Convert_e_object_to_string(data_xml23aca_UserLevel.Tables("generateXML23ACA").Rows(r)("Pro_Cat_Desc"), W23ACBLL.DataBluePrint.convert_e_object_to_string)
                        gdv_23ACA.Rows(r).Cells(5).Value = webtelutility.ClsGen.Convert_e_object_to_string(data_xml23aca_UserLevel.Tables("generateXML23ACA").Rows(r)("Hghst_Trnovr_Pro_Srvc_Code"), W23ACBLL.DataBluePrint.convert_e_object_to_string)
                        gdv_23ACA.Rows(r).Cells(7).Value = webtelutility.ClsGen.Convert_e_object_to_string(data_xml23aca_UserLevel.Tables("generateXML23ACA").Rows(r)("Pro_Cat_Desc"), W23ACBLL.DataBluePrint.convert_e_object_to_string)
                        gdv_23ACA.Rows(r).Cells(6).Value = webtelutility.ClsGen.Convert_e_object_to_string(data_xml23aca_UserLevel.Tables("generateXML23ACA").Rows(r)("Desc_Pro_Srvice"), W23ACBLL.DataBluePrint.convert_e_object_to_string)
                        gdv_23ACA.Rows(r).Cells(8).Value = 0
                    Next
                End If
            End If
        End If
        data_xml23aca_UserLevel = Nothing
    End Sub

    ''' <summary>
    ''' Saves only when validation returns more than Num_zero. It returns Num_zero as soon as one
    ''' row fails, and con_num_one when all rows pass.
    ''' </summary>
    Private Sub btn_Save_Click(ByVal o_sender As System.Object, ByVal e_eventarg As System.EventArgs) Handles btn_Save.Click
        If Checkvalidation_dtl_rows() > W23ACBLL.DataBluePrint.Num_zero Then
            SaveRecord()
        End If
    End Sub

    ''' <summary>
    ''' Shows the wait window and calls DoEvents so it paints. It then queues every grid row, tagged
    ''' with the financial year, in one business object, and writes them with a single Insert call.
    ''' The success or error message appears only after the wait window is closed.
    ''' </summary>
    Private Sub SaveRecord()
        WFC_wait = New frm_wait
        WFC_wait.Show()
        Application.DoEvents()
        myBrasatiaException = BrasatiaException.BrasatiaException.getNewObject

        GenXML23ACA_BLL = New W23ACBLL.GenXML23ACA_BLL
        Dim count_code As Integer

        For count_code = W23ACBLL.DataBluePrint.conwebtel_Dateblueprint_recordinitialindex To gdv_23ACA.Rows.Count - W23ACBLL.DataBluePrint.conwebtel_Dateblueprint_forindexvalue
            If gdv_23ACA.Rows(count_code).IsNewRow Then Continue For
            With GenXML23ACA_BLL
                ' Cell 8 carries the stored _id. Imported and newly typed rows have 0 or an empty
                ' value here.
                .Data_GenXML23ACA.Id = webtelutility.ClsGen.Convert_e_object_to_string(gdv_23ACA.Rows(count_code).Cells(8).Value, W23ACBLL.DataBluePrint.convert_e_object_to_decimal)
                .Data_GenXML23ACA.ProductCode = webtelutility.ClsGen.Convert_e_object_to_string(gdv_23ACA.Rows(count_code).Cells(0).Value, W23ACBLL.DataBluePrint.convert_e_object_to_string)
                .Data_GenXML23ACA.Pro_Cat_Desc = webtelutility.ClsGen.Convert_e_object_to_string(gdv_23ACA.Rows(count_code).Cells(1).Value, W23ACBLL.DataBluePrint.convert_e_object_to_string)
                .Data_GenXML23ACA.Turnover_Pro_service_Cat = webtelutility.ClsGen.Convert_e_object_to_string(gdv_23ACA.Rows(count_code).Cells(2).Value, W23ACBLL.DataBluePrint.convert_e_object_to_Double)
                .Data_GenXML23ACA.Hghst_Trnovr_Pro_Srvc_Code = webtelutility.ClsGen.Convert_e_object_to_string(gdv_23ACA.Rows(count_code).Cells(5).Value, W23ACBLL.DataBluePrint.convert_e_object_to_string)
                .Data_GenXML23ACA.Desc_Pro_Srvice = webtelutility.ClsGen.Convert_e_object_to_string(gdv_23ACA.Rows(count_code).Cells(6).Value, W23ACBLL.DataBluePrint.convert_e_object_to_string)
                .Data_GenXML23ACA.Trnovr_Hghst_Contributing_Pro_Srvc = webtelutility.ClsGen.Convert_e_object_to_string(gdv_23ACA.Rows(count_code).Cells(3).Value, W23ACBLL.DataBluePrint.convert_e_object_to_Double)
                .Data_GenXML23ACA.Fyear = new_year_based_on_user
                .AddGenXML23ACA()
            End With
        Next

        ' Insert runs only when the row count meets the Addindexvalue threshold. Otherwise nothing
        ' is written, and the saved message is still shown.
        If gdv_23ACA.Rows.Count - W23ACBLL.DataBluePrint.conwebtel_Dateblueprint_forindexvalue >= W23ACBLL.DataBluePrint.conwebtel_Dateblueprint_Addindexvalue Then
            If GenXML23ACA_BLL.Insert(w23ACEntity.AssessmentYear.Assessment_Year, myBrasatiaException) = True Then


                ' Reloads from storage so the grid shows the saved rows with their ids.
                Call frm_list_army_of_india_Load_by_year()
                WFC_wait.Close()
                Application.DoEvents()

                MessageBox.Show(Brasatia.Web.WebUtil23AC.constant.Access_Records_Saved, w23ACEntity.AssessmentYear.Caption_Msg, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Else
                WFC_wait.Close()
                Application.DoEvents()

                Dim dlgResult As System.Windows.Forms.DialogResult
                ' DatabaseError holds the message that Insert recorded in the exception object
                ' passed to it.
                dlgResult = MessageBox.Show(myBrasatiaException.DatabaseError, w23ACEntity.AssessmentYear.Caption_Msg, MessageBoxButtons.OKCancel, MessageBoxIcon.Information)
            End If
        Else
            WFC_wait.Close()
            Application.DoEvents()

            MessageBox.Show(Brasatia.Web.WebUtil23AC.constant.Access_Records_Saved, w23ACEntity.AssessmentYear.Caption_Msg, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
        GenXML23ACA_BLL = Nothing
        ' The wait window was already closed in every branch above; Dispose releases it.
        WFC_wait.Dispose()
        Application.DoEvents()


    End Sub
    ''' <summary>
    ''' Walks all grid rows and stops at the first failure. For that row it selects the offending
    ''' cell, shows a message and returns Num_zero. When every row passes it returns con_num_one.
    ''' </summary>
    Private Function Checkvalidation_dtl_rows() As Integer

        Checkvalidation_dtl_rows = W23ACBLL.DataBluePrint.Num_zero
        Dim count_dtl_cont As Integer
        ' loop all the dtl table row vise until any error msg
        For count_dtl_cont = W23ACBLL.DataBluePrint.Num_zero To gdv_23ACA.Rows.Count - W23ACBLL.DataBluePrint.Num_one
            If gdv_23ACA.Rows(count_dtl_cont).IsNewRow Then Continue For
            If webtelutility.ClsGen.Convert_e_object_to_string(gdv_23ACA.Rows(count_dtl_cont).Cells(0).Value).Trim.Length <> W23ACBLL.DataBluePrint.Num_zero Then


                ' A row that has a product code but the placeholder category cannot be saved. For
                ' example, code chosen with category left blank gives "Please select the
                ' category."
                If webtelutility.ClsGen.Convert_e_object_to_string(gdv_23ACA.Rows(count_dtl_cont).Cells(1).Value).Trim = W23ACBLL.DataBluePrint.Constwebtel_Char_Null Then
                    gdv_23ACA.Rows(count_dtl_cont).Cells(1).Selected = True

                    Dim dlgResult As System.Windows.Forms.DialogResult
                    ' Record Not selected checking that there is no Category selected
                    dlgResult = MessageBox.Show("Please select the category.", w23ACEntity.AssessmentYear.Caption_Msg, MessageBoxButtons.OKCancel, MessageBoxIcon.Information)
                    Exit Function
                End If


            End If
            If webtelutility.ClsGen.Convert_e_object_to_string(gdv_23ACA.Rows(count_dtl_cont).Cells(0).Value).Trim.Length = W23ACBLL.DataBluePrint.Num_zero Then

                gdv_23ACA.Rows(count_dtl_cont).Cells(0).Selected = True

                Dim dlgResult As System.Windows.Forms.DialogResult
                dlgResult = MessageBox.Show("Please check the product / service code.", w23ACEntity.AssessmentYear.Caption_Msg, MessageBoxButtons.OKCancel, MessageBoxIcon.Information)
                Exit Function
            End If

            If webtelutility.ClsGen.Convert_e_object_to_string(gdv_23ACA.Rows(count_dtl_cont).Cells(5).Value).Trim.Length >= W23ACBLL.DataBluePrint.Const_Num_four Then
                ' Takes the first Const_Num_four characters of the classification code (column 5).
                Dim code_of_hghst_perd As String = webtelutility.ClsGen.Convert_e_object_to_string(gdv_23ACA.Rows(count_dtl_cont).Cells(5).Value).Trim.Substring(W23ACBLL.DataBluePrint.Const_Num_zero, W23ACBLL.DataBluePrint.Const_Num_four)
                If webtelutility.ClsGen.Convert_e_object_to_string(gdv_23ACA.Rows(count_dtl_cont).Cells(0).Value).Trim.Length <> W23ACBLL.DataBluePrint.Num_zero Then
                    ' The product / service code (column 0) must equal that prefix, or the
                    ' classification mismatch message is shown.
                    If code_of_hghst_perd <> webtelutility.ClsGen.Convert_e_object_to_string(gdv_23ACA.Rows(count_dtl_cont).Cells(0).Value, W23ACBLL.DataBluePrint.convert_e_object_to_string).Trim Then
                        gdv_23ACA.Rows(count_dtl_cont).Cells(5).Selected = True

                        MessageBox.Show("Classification code does not match the product / service code.", w23ACEntity.AssessmentYear.Caption_Msg, MessageBoxButtons.OK, MessageBoxIcon.Information)
                        Exit Function
                    End If
                End If
            End If
            ' A row with an empty classification code (column 5) always fails, with the
            ' Validate_Group_Head message.
            If webtelutility.ClsGen.Convert_e_object_to_string(gdv_23ACA.Rows(count_dtl_cont).Cells(5).Value).Trim.Length = W23ACBLL.DataBluePrint.Num_zero Then
                gdv_23ACA.Rows(count_dtl_cont).Cells(5).Selected = True
                MessageBox.Show(Brasatia.Web.WebUtil23AC.constant.Validate_Group_Head, w23ACEntity.AssessmentYear.Caption_Msg, MessageBoxButtons.OK, MessageBoxIcon.Information)

                Exit Function
            End If

        Next

        Checkvalidation_dtl_rows = W23ACBLL.DataBluePrint.con_num_one


    End Function
    ''' <summary>
    ''' KeyPreview is on, so this sees key presses before the focused control. Pressing the Key_Call
    ''' key anywhere closes the form.
    ''' </summary>
    Private Sub frm_GenerateXML23ACA_KeyDown(ByVal o_Sender As Object, ByVal o_EventArgs As KeyEventArgs) Handles MyBase.KeyDown
        If o_EventArgs.KeyCode = W23ACBLL.DataBluePrint.conwebtel_Dateblueprint_Key_Call Then
            Me.Close()
            Exit Sub
        End If
    End Sub
    Private Sub btn_Close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Close.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' Runs on the worker thread, where InvokeRequired is True. Invoke blocks the worker until
    ''' LoadGrid has finished on the UI thread, so all grid and combo access stays on the UI thread.
    ''' </summary>
    Private Sub backgroundWorker1_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles bkw_loaddata.DoWork

        If Me.InvokeRequired Then
            ' Invoke the delegate
            Me.Invoke(New DisplayDataGrideDelegate(AddressOf LoadGrid))
        Else
            ' Begin the delegate
            Dim X2 As IAsyncResult = Me.BeginInvoke(New DisplayDataGrideDelegate(AddressOf LoadGrid))
        End If ' End if InvokeRequired

    End Sub
    ''' <summary>
    ''' A click on the column 4 button opens a modal description dialog seeded with that cell's
    ''' value. The row is recorded in ridx_Detail, and any exception is swallowed.
    ''' </summary>
    Private Sub gdv_23ACA_CellContentClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles gdv_23ACA.CellContentClick

        Try
            If e.RowIndex >= W23ACBLL.DataBluePrint.Num_zero Then
                If e.ColumnIndex = 4 Then
                    ridx_Detail = e.RowIndex
                    Dim ShowDescription As New frm_Descrpititon
                    ShowDescription.txt_FootNote.Text = webtelutility.ClsGen.Convert_e_object_to_string(gdv_23ACA.Rows(e.RowIndex).Cells(4).Value, W23ACBLL.DataBluePrint.convert_e_object_to_string)
                    ShowDescription.SendOption("556276")
                    ShowDescription.ShowDialog()
                End If

            End If
        Catch ex As Exception


        End Try
    End Sub

    ''' <summary>
    ''' The grid reuses its editing controls. The cast to TextBox fails for combo editors and is
    ''' caught. Removing the KeyPress handler before adding it keeps a reused TextBox from gaining a
    ''' second subscription.
    ''' </summary>
    Private Sub gdv_23ACA_EditingControlShowing(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewEditingControlShowingEventArgs) Handles gdv_23ACA.EditingControlShowing
        Try
            Dim txt As TextBox = CType(e.Control, TextBox)
            RemoveHandler txt.KeyPress, AddressOf ValidateKeypress
            AddHandler txt.KeyPress, AddressOf ValidateKeypress

        Catch ex As Exception

        End Try
        Try

            Dim cmb As Button = CType(e.Control, Button)

        Catch ex As Exception

        End Try
        If TypeOf e.Control Is DataGridViewComboBoxEditingControl Then

            Dim cb As DataGridViewComboBoxEditingControl = CType(e.Control, DataGridViewComboBoxEditingControl)

            If Not cb Is Nothing Then

                ' Simple style lets the user type into the combo cell rather than only pick from
                ' the drop-down list.
                cb.DropDownStyle = ComboBoxStyle.Simple

            End If

        End If

    End Sub


    ''' <summary>
    ''' Stays attached to the reused editing TextBox, so it tests the current cell's column on each
    ''' key press. In columns 0, 2, 3 and 4 only digits, Backspace and "." get through. For example
    ''' "7" is accepted, while "a" and "-" are discarded. Other columns take any text.
    ''' </summary>
    Private Sub ValidateKeypress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)

        If gdv_23ACA.CurrentCell.ColumnIndex = 0 Or gdv_23ACA.CurrentCell.ColumnIndex = 2 Or gdv_23ACA.CurrentCell.ColumnIndex = 3 Or gdv_23ACA.CurrentCell.ColumnIndex = 4 Then
            If IsNumeric(e.KeyChar.ToString) Or e.KeyChar = ControlChars.Back Or CStr(e.KeyChar) = "." Then
                e.Handled = False
            Else
                e.Handled = True
            End If
        End If
    End Sub
    Private Sub gdv_23ACA_UserAddedRow(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowEventArgs) Handles gdv_23ACA.UserAddedRow
    End Sub

    ''' <summary>
    ''' Generates the return from stored data for the financial year, not from the grid. The file
    ''' goes to the startup folder, named Form23ACA_ plus a ddMMyyyy_HHmmss stamp plus .xml.
    ''' Validate runs first. If it passes, the XML is written and the summary form opens with the
    ''' file and schema paths. If it fails, the error list opens instead. Either way this form
    ''' closes.
    ''' </summary>
    Private Sub btn_gen_PDF_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_gen_PDF.Click
        Dim wait_form As frm_wait
        Dim Generate_xml As cls_Generatexml_Form23ACA
        Dim schema_path As String = Application.StartupPath & "\Schema\Form23ACA.xsd"
        Dim startup_path As String = Application.StartupPath
        Dim file_prefix As String = "\Form23ACA_"
        Dim xml_file_path As String
        Dim ViewSummary As frm_ViewSummary
        Dim Validationsumlist As frm_Validationsumlist
        Dim current_time As DateTime = DateTime.Now
        xml_file_path = startup_path & file_prefix & current_time.ToString("ddMMyyyy_HHmmss") & ".xml"
        Application.DoEvents()
        wait_form = New frm_wait
        wait_form.Show()
        Application.DoEvents()
        Generate_xml = New cls_Generatexml_Form23ACA(new_year_based_on_user)
        If Generate_xml.Validate() Then
            Generate_xml.GenerateXml(xml_file_path)
            wait_form.Close()
            Application.DoEvents()
            ViewSummary = New frm_ViewSummary
            ViewSummary.MdiParent = main
            ViewSummary.Sendoption("Form 23ACA", Generate_xml.Summary, xml_file_path, schema_path, "")
            ViewSummary.Show()
            Application.DoEvents()
            Me.Close()
            Application.DoEvents()
        Else
            wait_form.Close()
            Application.DoEvents()
            Me.Close()
            Validationsumlist = New frm_Validationsumlist
            Validationsumlist.MdiParent = main
            Validationsumlist.Sendoption("Form 23ACA", Generate_xml.ErrorSummary)
            Validationsumlist.Show()
            Exit Sub
        End If
        wait_form = Nothing
    End Sub

    ''' <summary>
    ''' This is private function to generate Pdf. 
    ''' </summary>
    ''' <param name="templatesPath">It takes a parameter template path which is nothing but location of fil</param>
    ''' <param name="targetPath">It takes a parameter target path which is the path where we have to copy the pdf</param>
    ''' <param name="xmlData">It takes a parameter xmldata which is the xml file to be used to filled the pdf</param>
    ''' <remarks>This is private function cant accessible outside the class, Pass the string to create pdf</remarks>
    Private Sub GeneratePdf(ByVal templatesPath As String, ByVal targetPath As String, ByVal xmlData As String)
        ''' Creating form object from pdf template.
        Dim reader As New PdfReader(templatesPath)
        ''' Creating output stream to file
        Dim ch As Char = ChrW(0)
        ' A version char of 0 keeps the template's PDF version, and append False rewrites the
        ' file. The FileStream is owned by the stamper.
        Dim outStream As FileStream = Nothing
        Try
            outStream = New FileStream(targetPath, FileMode.Create)
            Dim stamper As New PdfStamper(reader, outStream, ch, False)
            ''' variable fields which is a of type AcroFields is used to access the form. 
            Dim fields As AcroFields = stamper.AcroFields
            ''' XFA objects can not be filled by setField.  
            ''' Use XfaForm instead of AcroFields when Document.Xfa.IsDynamic().
            ''' Variable xfa is a XfaForm object
            Dim xfa As XfaForm = fields.Xfa
            ''' FillXfaForm() for filling only the form fields.
            xfa.FillXfaForm(xmlData)
            ''' setting form flattening to false
            stamper.FormFlattening = False
            ''' closing streams
            stamper.Close()
            ' The reader is closed only after the stamper, because the stamper reads from it until its
            ' Close has written the output.
        Finally
            If outStream IsNot Nothing Then outStream.Close()
            reader.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Opens ITC_Code.pdf from the startup folder with the shell's default viewer, and shows "File
    ''' not found." if it is absent. Exceptions from the launch are swallowed.
    ''' </summary>
    Private Sub btn_viewitc_code_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_viewitc_code.Click
        Try
            Dim file_path As String = Application.StartupPath & "\ITC_Code.pdf"
            If File.Exists(file_path) Then
                Process.Start(file_path)
                Exit Sub
            End If
            Dim dlgResult As System.Windows.Forms.DialogResult = MessageBox.Show("File not found.", w23ACEntity.AssessmentYear.Caption_Msg, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Same as btn_viewitc_code_Click, but for Product_Service_Code.pdf. The designer labels this
    ''' button "Edit".
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Try
            Dim file_path As String = Application.StartupPath & "\Product_Service_Code.pdf"
            If File.Exists(file_path) Then
                Dim open_process As Process = Process.Start(file_path)
                Exit Sub
            End If
            MessageBox.Show("File not found.", w23ACEntity.AssessmentYear.Caption_Msg, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Handling this event suppresses the grid's default error dialog. Values that do not fit a
    ''' cell, such as a code missing from the combo Items, are silently ignored.
    ''' </summary>
    Private Sub gdv_23ACA_DataError(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles gdv_23ACA.DataError
        e.Cancel = False
    End Sub
    ''' <summary>
    ''' Keeps code and category in step. Picking a code in column 0 fills column 1 with its
    ''' description, and picking a description in column 1 fills column 0 with its code. Column 7
    ''' always gets the category text. The guard flag stops the partner write from triggering this
    ''' handler again.
    ''' </summary>
    Private Sub gdv_GetValueFromCode_2(ByVal o_Sender As Object, ByVal o_EventArgs As DataGridViewCellEventArgs) Handles gdv_23ACA.CellValueChanged
        If Chcekboxclick = False Then Exit Sub
        Chcekboxclick = False
        If o_EventArgs.RowIndex >= W23ACBLL.DataBluePrint.Num_zero Then
            If o_EventArgs.ColumnIndex = 0 Then
                ' Example: choosing a code writes the master row's Product_Desc to column 1, or an
                ' empty string when the code is not in the list, such as the placeholder.
                gdv_23ACA.Rows(o_EventArgs.RowIndex).Cells(1).Value = Me.Get_Product_Desc(webtelutility.ClsGen.Convert_e_object_to_string(gdv_23ACA.Rows(o_EventArgs.RowIndex).Cells(0).Value))
                gdv_23ACA.Rows(o_EventArgs.RowIndex).Cells(7).Value = webtelutility.ClsGen.Convert_e_object_to_string(gdv_23ACA.Rows(o_EventArgs.RowIndex).Cells(1).Value)
            ElseIf o_EventArgs.ColumnIndex = 1 Then
                gdv_23ACA.Rows(o_EventArgs.RowIndex).Cells(0).Value = Me.Get_Product_Code(webtelutility.ClsGen.Convert_e_object_to_string(gdv_23ACA.Rows(o_EventArgs.RowIndex).Cells(1).Value))
                gdv_23ACA.Rows(o_EventArgs.RowIndex).Cells(7).Value = webtelutility.ClsGen.Convert_e_object_to_string(gdv_23ACA.Rows(o_EventArgs.RowIndex).Cells(1).Value)
            End If

        End If
        Chcekboxclick = True
    End Sub

    ''' <summary>
    ''' Returns the Product_Desc of the first master row whose reference_tag equals the trimmed
    ''' code, or "" when there is no match or no master list. Single quotes are doubled for the
    ''' filter, so O'Neil becomes 'O''Neil'.
    ''' </summary>
    Private Function Get_Product_Desc(ByVal product_code As String) As String
        Dim product_desc As String = ""
        If Not data_ProductServiceMas Is Nothing Then
            If Not data_ProductServiceMas.Tables(W23ACBLL.XmlStructureMas_BLL.Table) Is Nothing Then
                Dim rowArr As DataRow() = data_ProductServiceMas.Tables(W23ACBLL.XmlStructureMas_BLL.Table).Select(W23ACBLL.XmlStructureMas_BLL.reference_tag & " = '" & product_code.Trim().Replace("'", "''") & "'")
                If rowArr.Length > 0 Then
                    product_desc = webtelutility.ClsGen.Convert_e_object_to_string(rowArr(0)(W23ACBLL.XmlStructureMas_BLL.Product_Desc))
                End If
            End If
        End If
        Return product_desc
    End Function

    ''' <summary>
    ''' Reverse of Get_Product_Desc. It matches on Product_Desc and returns the reference_tag of the
    ''' first matching row, or "".
    ''' </summary>
    Private Function Get_Product_Code(ByVal product_desc As String) As String
        Dim product_code As String = ""
        If Not data_ProductServiceMas Is Nothing Then
            If Not data_ProductServiceMas.Tables(W23ACBLL.XmlStructureMas_BLL.Table) Is Nothing Then
                Dim rowArr As DataRow() = data_ProductServiceMas.Tables(W23ACBLL.XmlStructureMas_BLL.Table).Select(W23ACBLL.XmlStructureMas_BLL.Product_Desc & " = '" & product_desc.Trim().Replace("'", "''") & "'")
                If rowArr.Length > 0 Then
                    product_code = webtelutility.ClsGen.Convert_e_object_to_string(rowArr(0)(W23ACBLL.XmlStructureMas_BLL.reference_tag))
                End If
            End If
        End If
        Return product_code
    End Function

    ''' <summary>
    ''' Commits each edit straight away, so a combo selection raises CellValueChanged at once
    ''' instead of only when the cell loses focus.
    ''' </summary>
    Private Sub gdv_23ACA_CurrentCellDirtyStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles gdv_23ACA.CurrentCellDirtyStateChanged
        If gdv_23ACA.IsCurrentCellDirty Then
            Dim committed As Boolean = gdv_23ACA.CommitEdit(DataGridViewDataErrorContexts.Commit)
        End If
    End Sub

    ''' <summary>
    ''' Deletes the row recorded in ContextMenu1Idx. A row with a positive stored id is removed from
    ''' the grid only after DeleteProductRecord succeeds. A row with id 0 or an empty id was never
    ''' stored and is only removed from the grid. An invalid index, such as -1 when no cell was
    ''' clicked, raises an exception, which is caught.
    ''' </summary>
    Private Sub DeleteRowToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeleteRowToolStripMenuItem.Click
        If MessageBox.Show("Do you want to delete the selected row?", w23ACEntity.AssessmentYear.Caption_Msg, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = System.Windows.Forms.DialogResult.Yes Then
            Try
                ' The id is read through the Double conversion and then narrowed to Integer.
                Dim product_id As Integer = webtelutility.ClsGen.Convert_e_object_to_string(gdv_23ACA.Rows(ContextMenu1Idx).Cells(8).Value, W23ACBLL.DataBluePrint.convert_e_object_to_Double)
                If product_id > 0 Then
                    GenXML23ACA_BLL = New W23ACBLL.GenXML23ACA_BLL
                    If GenXML23ACA_BLL.DeleteProductRecord(product_id, w23ACEntity.AssessmentYear.Assessment_Year) Then
                        gdv_23ACA.Rows.Remove(gdv_23ACA.Rows(ContextMenu1Idx))
                        MessageBox.Show("Record deleted successfully.", w23ACEntity.AssessmentYear.Caption_Msg, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Else
                        MessageBox.Show("Record could not be deleted.", w23ACEntity.AssessmentYear.Caption_Msg, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    End If
                Else
                    gdv_23ACA.Rows.Remove(gdv_23ACA.Rows(ContextMenu1Idx))
                End If
            Catch ex As Exception
                ContextMenu1Idx = -1
            End Try
        End If
        ContextMenu1Idx = -1
    End Sub

    ''' <summary>
    ''' Records the row under any mouse click on a cell, including right clicks. Clicks on column
    ''' headers give -1.
    ''' </summary>
    Private Sub gdv_23ACA_CellMouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles gdv_23ACA.CellMouseClick
        ContextMenu1Idx = e.RowIndex
    End Sub

    ''' <summary>
    ''' A right click anywhere on the grid shows the delete menu at the pointer. The row it acts on
    ''' is the one recorded by gdv_23ACA_CellMouseClick.
    ''' </summary>
    Private Sub gdv_23ACA_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles gdv_23ACA.MouseClick
        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            ContextMenuStrip1.Show(gdv_23ACA, e.Location)
        End If
    End Sub

    ''' <summary>
    ''' Replaces the grid with the previous year's rows while a wait window is shown. Nothing is
    ''' stored until Save.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        WFC_wait = New frm_wait
        WFC_wait.Show()
        Application.DoEvents()
        frm_list_army_of_india_Load_by_year_UserLevel()
        WFC_wait.Close()
        Application.DoEvents()
        WFC_wait.Dispose()
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Closes this form and hands over to main.frm_GenerateXmlNew. Unsaved grid edits are
    ''' discarded.
    ''' </summary>
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        Me.Close()
        Me.Hide()
        main.frm_GenerateXmlNew()
    End Sub

    ''' <summary>
    ''' Closes this form and hands over to main.formAOC4. Unsaved grid edits are discarded.
    ''' </summary>
    Private Sub btn_Previous_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Previous.Click
        Me.Close()
        Me.Hide()
        main.formAOC4()
    End Sub
End Class
