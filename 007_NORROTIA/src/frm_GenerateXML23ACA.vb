Imports System.IO
Imports iTextSharp.text.pdf
Imports W23ACBLL

Public Class frm_GenerateXML23ACA

#Region "Form Variables"

    Private f_wait As frm_wait

    Private objBLLXmlAcc As XMLdata_BLL
    Private objmsdesg As DesignationMaster
    Private objBLLInfo As GeneralInfo_BLL
    Private dtPurpose_23ACA As DataSet
    Private objException As BrasatiaException.BrasatiaException

    '''Drop down variables
    Private ds_acc_2002 As DataSet
    ''' <summary>
    ''' Master code list loaded once by fill_products. It fills both combo columns and is queried
    ''' again by get_ProdutName and get_ServiceName whenever a combo cell changes.
    ''' </summary>
    Private dsProduct As DataSet

    ''' <summary>
    ''' Financial year used by fill_data, SaveData and XML generation. It stays 0 unless SendOption
    ''' runs before the form loads.
    ''' </summary>
    Private fyear_acc As Integer
    Private SubItem As String
    Private AsMouse As Boolean

    Private dsProCode As DataSet
    ''' <summary>
    ''' Recreated for each load, save or delete and set to Nothing afterwards, so no state carries
    ''' over between operations.
    ''' </summary>
    Private objBLLGenXML23ACA As GenXML23ACA_BLL
    ''' <summary>
    ''' Holds the result of one GetData call only long enough for LOAD_DATA_IN_DATAGRID to copy it
    ''' into the grid, which then clears it.
    ''' </summary>
    Private dsfill23aca As DataSet

    ''' <summary>
    ''' Row index of the description cell last opened from the button column. It is public, so other
    ''' forms can read it.
    ''' </summary>
    Public Property ridx_Detail() As Integer
        Get
            Return m_ridx_Detail
        End Get
        Set(ByVal value As Integer)
            m_ridx_Detail = value
        End Set
    End Property
    Private m_ridx_Detail As Integer
    ''' <summary>
    ''' Guards gdv_23ACA_CellValueChanged: the code-to-description sync runs only while this is
    ''' False. It is held True during fill_products so filling the combo columns does not start the
    ''' sync.
    ''' </summary>
    Private flag_InUpdation As Boolean

#End Region

#Region "Form Methods"
    ''' <summary>
    ''' Row last clicked with the mouse, set by gdv_23ACA_CellMouseClick and read by the Delete Row
    ''' menu item. A header click stores -1.
    ''' </summary>
    Private idx_del As Integer = 0
    ''' <summary>
    ''' Must be called before the form is shown, because the Load handler starts the background load
    ''' and fill_data queries by fyear_acc.
    ''' </summary>
    Public Sub SendOption()
        msMakestr.TranslateForm(Me)

        fyear_acc = Sessiondata.GetFinancialYear()

        flag_InUpdation = True
    End Sub


#End Region

#Region "Form Event"

    ''' <summary>
    ''' The data load is handed to bkw_loaddata so it starts after Load returns. The worker then
    ''' marshals load_data back onto the UI thread.
    ''' </summary>
    Private Sub frm_GenerateXML23ACA_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        WindowState = FormWindowState.Maximized

        bkw_loaddata.RunWorkerAsync()
    End Sub

    Private Sub frm_GenerateXML23ACA_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' KeyPreview is set on the form, so Escape closes it even while a grid cell or text box
        ' has focus.
        If e.KeyCode = Keys.Escape Then
            Close()
        End If
    End Sub

#End Region

#Region "Components Event"

#Region "Navigation bar Event"
    Private Sub btn_Save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Save.Click
        ' Validation returns 0 after showing the first problem and selecting its cell, so nothing
        ' is saved until every row passes.
        If gdv_23ACA_MultipleRows_Not_Selected() <> 0 Then
            SaveData()
        End If
    End Sub

    Private Sub btn_Close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Close.Click
        Close()
    End Sub

#End Region

#End Region

#Region "Private Methods"


#Region "Combobox Fill All"
    Private Sub fill_products()
        Dim cmbcolumn_cd As DataGridViewComboBoxColumn = DirectCast(Me.gdv_23ACA.Columns(0), DataGridViewComboBoxColumn)
        Dim cmbcolumn_dsc As DataGridViewComboBoxColumn = DirectCast(Me.gdv_23ACA.Columns(1), DataGridViewComboBoxColumn)
        ' Both combo columns are rebuilt from scratch, so calling this again does not duplicate
        ' items.
        cmbcolumn_cd.Items.Clear()
        cmbcolumn_dsc.Items.Clear()

        flag_InUpdation = True

        ' A single-space entry goes first in each list so that a row can hold a blank choice
        ' without raising a DataError.
        cmbcolumn_cd.Items.Add(" ")
        cmbcolumn_dsc.Items.Add(" ")

        Dim objXMLmaster As New XmlStructureMas_BLL

        dsProduct = objXMLmaster.GetData_ProductService()

        objXMLmaster = Nothing

        Dim drProductRows As DataRow
        Dim drSrviceRows As DataRow

        If dsProduct IsNot Nothing Then
            If dsProduct.Tables(XmlStructureMas_BLL.Table) IsNot Nothing Then

                ' Codes are added in the table's own order, while descriptions below are sorted by
                ' code ascending. The two lists are filled independently.
                For Each drProductRows In dsProduct.Tables(XmlStructureMas_BLL.Table).Rows
                    cmbcolumn_cd.Items.Add(msMakestr.Math(drProductRows(XmlStructureMas_BLL.reference_tag)).Trim)
                Next

            End If
        End If

        If dsProduct IsNot Nothing Then
            If dsProduct.Tables(XmlStructureMas_BLL.Table) IsNot Nothing Then
                Dim idx_product_desc As Integer
                Dim drProductRowsx() As DataRow = dsProduct.Tables(XmlStructureMas_BLL.Table).Select("", XmlStructureMas_BLL.reference_tag & " ASC")

                For idx_product_desc = 0 To drProductRowsx.Length - 1
                    drSrviceRows = drProductRowsx(idx_product_desc)
                    Dim newRowPos As Integer
                    newRowPos = cmbcolumn_dsc.Items.Add(msMakestr.Math(drSrviceRows(XmlStructureMas_BLL.Product_Desc)).Trim)
                Next
            End If
        End If

        flag_InUpdation = False

    End Sub
#End Region

    Private Sub load_data()
        fill_products()
        fill_data()
    End Sub

    Private Sub fill_data()
        objBLLGenXML23ACA = New GenXML23ACA_BLL
        dsfill23aca = objBLLGenXML23ACA.GetData(fyear_acc, Sessiondata.Key)
        LOAD_DATA_IN_DATAGRID()
        objBLLGenXML23ACA = Nothing
    End Sub

    Private Sub LOAD_DATA_IN_DATAGRID()
        ' The grid is cleared first, so each new row's index equals rec_count. The rows can
        ' therefore be addressed by rec_count instead of RowIndex.
        Me.gdv_23ACA.Rows.Clear()
        If dsfill23aca IsNot Nothing Then
            If dsfill23aca.Tables("DATA_GenXML23ACA_DEFAULT") IsNot Nothing Then

                If dsfill23aca.Tables("DATA_GenXML23ACA_DEFAULT").Rows.Count > 0 Then
                    ' Implement looping here for records.
                    For rec_count As Integer = 0 To dsfill23aca.Tables("DATA_GenXML23ACA_DEFAULT").Rows.Count - 1
                        ' add new row
                        Dim RowIndex As Integer = Me.gdv_23ACA.Rows.Add

                        ' Null database fields become "" for text columns and "0" for the turnover
                        ' columns (2, 5 and 8), so the grid never holds DBNull.
                        Me.gdv_23ACA.Rows(rec_count).Cells(0).Value = _
                        msMakestr.IsNull(dsfill23aca.Tables("DATA_GenXML23ACA_DEFAULT").Rows(rec_count)("ProductCode"), "")

                        Me.gdv_23ACA.Rows(rec_count).Cells(1).Value = _
                        msMakestr.IsNull(dsfill23aca.Tables("DATA_GenXML23ACA_DEFAULT").Rows(rec_count)("Pro_Cat_Desc"), "")

                        Me.gdv_23ACA.Rows(rec_count).Cells(2).Value = _
                        msMakestr.IsNull(dsfill23aca.Tables("DATA_GenXML23ACA_DEFAULT").Rows(rec_count)("Turnover_Pro_service_Cat"), "0")

                        Me.gdv_23ACA.Rows(rec_count).Cells(3).Value = _
                        msMakestr.IsNull(dsfill23aca.Tables("DATA_GenXML23ACA_DEFAULT").Rows(rec_count)("Hghst_Trnovr_Pro_Srvc_Code"), "")

                        Me.gdv_23ACA.Rows(rec_count).Cells(5).Value = _
                        msMakestr.IsNull(dsfill23aca.Tables("DATA_GenXML23ACA_DEFAULT").Rows(rec_count)("Trnovr_Hghst_Contributing_Pro_Srvc"), "0")

                        Me.gdv_23ACA.Rows(rec_count).Cells(7).Value = _
                        msMakestr.IsNull(dsfill23aca.Tables("DATA_GenXML23ACA_DEFAULT").Rows(rec_count)("Pro_Cat_Desc"), "")

                        Me.gdv_23ACA.Rows(rec_count).Cells(4).Value = _
                        msMakestr.IsNull(dsfill23aca.Tables("DATA_GenXML23ACA_DEFAULT").Rows(rec_count)("Desc_Pro_Srvice"), "")

                        Me.gdv_23ACA.Rows(rec_count).Cells(8).Value = _
                        msMakestr.IsNull(dsfill23aca.Tables("DATA_GenXML23ACA_DEFAULT").Rows(rec_count)("TurnoverForex"), "0")

                    Next
                End If
            End If
        End If


        ' Released so the next fill_data call always reads fresh data from the database.
        dsfill23aca = Nothing

    End Sub

    Private Sub SaveData()
        f_wait = New frm_wait
        f_wait.Show()
        ' DoEvents lets the wait form paint before the synchronous database work blocks the UI
        ' thread.
        Application.DoEvents()

        objException = BrasatiaException.BrasatiaException.getNewObject()
        objBLLGenXML23ACA = New GenXML23ACA_BLL

        ' Counts up to Rows.Count - 2 to skip the grid's trailing new-row placeholder. Each real
        ' row is copied into Data_GenXML23ACA and queued with AddGenXML23ACA before the single
        ' Insert call.
        For rowIdx As Integer = 0 To Me.gdv_23ACA.Rows.Count - 2
            objBLLGenXML23ACA.Data_GenXML23ACA.Id = CInt(msMakestr.IsNull(Me.gdv_23ACA.Rows(rowIdx).Cells(8).Value, "0"))
            objBLLGenXML23ACA.Data_GenXML23ACA.ProductCode = CStr(msMakestr.IsNull(Me.gdv_23ACA.Rows(rowIdx).Cells(0).Value, ""))
            objBLLGenXML23ACA.Data_GenXML23ACA.Pro_Cat_Desc = CStr(msMakestr.IsNull(Me.gdv_23ACA.Rows(rowIdx).Cells(1).Value, ""))
            ' CDbl on an empty string throws, so a turnover cell must hold a number or be null; a
            ' null becomes 0.
            objBLLGenXML23ACA.Data_GenXML23ACA.Turnover_Pro_service_Cat = CDbl(msMakestr.IsNull(Me.gdv_23ACA.Rows(rowIdx).Cells(2).Value, "0"))
            objBLLGenXML23ACA.Data_GenXML23ACA.Hghst_Trnovr_Pro_Srvc_Code = CStr(msMakestr.IsNull(Me.gdv_23ACA.Rows(rowIdx).Cells(3).Value, ""))
            objBLLGenXML23ACA.Data_GenXML23ACA.Desc_Pro_Srvice = CStr(msMakestr.IsNull(Me.gdv_23ACA.Rows(rowIdx).Cells(4).Value, ""))
            objBLLGenXML23ACA.Data_GenXML23ACA.Trnovr_Hghst_Contributing_Pro_Srvc = CDbl(msMakestr.IsNull(Me.gdv_23ACA.Rows(rowIdx).Cells(5).Value, "0"))
            objBLLGenXML23ACA.Data_GenXML23ACA.Fyear = fyear_acc
            objBLLGenXML23ACA.AddGenXML23ACA()
        Next

        ' Rows.Count - 1 is the number of real rows. With only the placeholder row, Insert is
        ' skipped but the same success message is still shown.
        If Me.gdv_23ACA.Rows.Count - 1 >= 1 Then
            If objBLLGenXML23ACA.Insert(Sessiondata.Key, objException) Then
                ' After a successful insert the grid is reloaded from the database, so it shows
                ' the stored rows.
                fill_data()
                f_wait.Close()
                Application.DoEvents()
                MessageBox.Show("Data saved successfully.", Sessiondata.MsgTitle, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Else
                f_wait.Close()
                Application.DoEvents()
                MessageBox.Show(objException.DatabaseError, Sessiondata.MsgTitle, MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Else
            f_wait.Close()
            Application.DoEvents()
            MessageBox.Show("Data saved successfully.", Sessiondata.MsgTitle, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If

        objBLLGenXML23ACA = Nothing
        f_wait.Dispose()
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Returns 1 only when every real row passes. On the first failure it selects the offending
    ''' cell, shows a message and returns 0.
    ''' </summary>
    Private Function gdv_23ACA_MultipleRows_Not_Selected() As Integer
        gdv_23ACA_MultipleRows_Not_Selected = 0
        Dim grp_code As String
        For rowIdx As Integer = 0 To Me.gdv_23ACA.Rows.Count - 2
            If msMakestr.Math(Me.gdv_23ACA.Rows(rowIdx).Cells(0).Value).Trim.Length <> 0 Then
                If msMakestr.Math(Me.gdv_23ACA.Rows(rowIdx).Cells(1).Value).Trim = " " Then
                    Me.gdv_23ACA.Rows(rowIdx).Cells(1).Selected = True
                    MessageBox.Show("Please select the description of the product/service category.", Sessiondata.MsgTitle, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Exit Function
                End If
            End If

            ' The category code in column 0 must be exactly 4 characters after trimming. For
            ' example, "01" or an empty row fails here.
            If msMakestr.Math(Me.gdv_23ACA.Rows(rowIdx).Cells(0).Value).Trim.Length <> 4 Then
                Me.gdv_23ACA.Rows(rowIdx).Cells(0).Selected = True
                MessageBox.Show("Please enter a valid product/service category code.", Sessiondata.MsgTitle, MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Function
            End If

            If msMakestr.Math(Me.gdv_23ACA.Rows(rowIdx).Cells(3).Value).Trim.Length <> 0 Then
                ' The group code in column 3 must start with the row's category code. For example,
                ' category "1234" accepts "12345678", since its first four characters are "1234",
                ' but rejects "56781234".
                grp_code = msMakestr.Math(Me.gdv_23ACA.Rows(rowIdx).Cells(3).Value).ToString().Substring(0, 4)
                If msMakestr.Math(Me.gdv_23ACA.Rows(rowIdx).Cells(0).Value).Trim.Length <> 0 Then
                    If grp_code <> msMakestr.IsNull(Me.gdv_23ACA.Rows(rowIdx).Cells(0).Value, "").ToString() Then
                        Me.gdv_23ACA.Rows(rowIdx).Cells(3).Selected = True
                        MessageBox.Show("The product/service code does not belong to the selected category.", Sessiondata.MsgTitle, MessageBoxButtons.OK, MessageBoxIcon.Information)
                        Exit Function
                    End If
                End If
            End If
        Next
        gdv_23ACA_MultipleRows_Not_Selected = 1
    End Function

    ''' <summary>
    ''' This handler runs on the worker thread, where InvokeRequired is True, so Invoke runs
    ''' load_data on the UI thread. The grid and combo columns can only be touched there, and the
    ''' worker waits until the load finishes.
    ''' </summary>
    Private Sub bkw_loaddata_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles bkw_loaddata.DoWork
        If Me.InvokeRequired Then
            Dim d As New bk(AddressOf load_data)
            ' Invoke is Synchronous, so there is no asynchrous call 
            Me.Invoke(d)
        Else
            Dim aRes As IAsyncResult = Me.BeginInvoke(New bk(AddressOf load_data))
        End If
    End Sub

    Private Delegate Sub bk()


#Region "Button Click View Validation"
    Private Sub btn_gen_PDF_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_gen_PDF.Click
        Dim fwait As frm_wait
        Dim obj As cls_Generatexml_Form23ACA
        ' Passed to the summary form as the database location beside the executable.
        Dim path_clientdb As String = System.Windows.Forms.Application.StartupPath() & "\clientdb\reg.mdf"
        Dim fpath As String
        Dim frm As frm_ViewSummary
        Dim ofrmSumList As frm_Validationsumlist

        ' Output name is the current time as day-month-year_hour-minute-second, giving each
        ' generation its own file under Excel_Files.
        fpath = Application.StartupPath & "\Excel_Files\" & DateTime.Now.ToString("ddMMyyyy_HHmmss") & ".xls"

        Application.DoEvents()
        fwait = New frm_wait
        fwait.Show()
        Application.DoEvents()

        obj = New cls_Generatexml_Form23ACA(fyear_acc)
        ' On success the XML is written and the summary form opens as an MDI child. On failure the
        ' error summary opens instead. This form closes in both cases.
        If obj.Validate() Then
            obj.GenerateXml(fpath)
            fwait.Close()
            Application.DoEvents()

            frm = New frm_ViewSummary
            frm.MdiParent = W23ACMain.newMain
            frm.Sendoption("FORM23ACA", obj.Summary, fpath, path_clientdb, "")
            frm.Show()
            Application.DoEvents()
            Close()
            Application.DoEvents()
        Else
            fwait.Close()
            Application.DoEvents()
            Me.Close()
            ofrmSumList = New frm_Validationsumlist
            ofrmSumList.MdiParent = W23ACMain.newMain
            ofrmSumList.Sendoption("FORM23ACA", obj.ErrorSummary)
            ofrmSumList.Show()
            Return
        End If
        fwait = Nothing

    End Sub

    ''' <summary>
    ''' The stamper opens in append mode and keeps the template's PDF version, and the XFA data
    ''' comes from the XML file. The form is not flattened (append mode can't flatten), and the
    ''' stamper must be closed before the reader so the output is written completely.
    ''' </summary>
    Private Sub CreateFillPDF(ByVal PDFTemplatePath As String, ByVal PDFOutPath As String, ByVal xml_path As String)

        Dim pdffield As AcroFields
        Dim pdfReader As New PdfReader(PDFTemplatePath)
        Dim pdfstamper As PdfStamper
        Dim outStream As FileStream = Nothing
        Try
            outStream = New FileStream(PDFOutPath, FileMode.Create)
            pdfstamper = New PdfStamper(pdfReader, outStream, ChrW(0), True)
            pdffield = pdfstamper.AcroFields
            Dim xfa As XfaForm = pdffield.Xfa
            xfa.FillXfaForm(xml_path)
            pdfstamper.FormFlattening = False
            pdfstamper.Close()
        Finally
            If outStream IsNot Nothing Then outStream.Close()
            pdfReader.Close()
        End Try

    End Sub

#End Region

#Region "Button Click View Item code list"

    Private Sub btn_viewitc_code_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_viewitc_code.Click
        Try
            ' The PDF must sit in the startup folder. Process.Start opens it with the system's
            ' default handler, and any exception is swallowed.
            Dim XPSFile As String = System.Windows.Forms.Application.StartupPath & "\ITC_Codelist.pdf"
            If System.IO.File.Exists(XPSFile) Then
                Dim Pro As System.Diagnostics.Process = System.Diagnostics.Process.Start(XPSFile)
            Else
                MessageBox.Show("File does not exist.", Sessiondata.MsgTitle, MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        Catch ex As Exception
        End Try
    End Sub


    Private Sub Button1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button1.Click
        Try
            ' Opens the instructions PDF from the startup folder the same way as the code list.
            Dim XPSFile As String = System.Windows.Forms.Application.StartupPath & "\Instructions for Form 23ACA.pdf"
            If System.IO.File.Exists(XPSFile) Then

                System.Diagnostics.Process.Start(XPSFile)

            Else
                MessageBox.Show("File does not exist.", Sessiondata.MsgTitle, MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        Catch ex As Exception
        End Try
    End Sub


#End Region


#End Region

    Private Sub gdv_23ACA_CellContentClick(sender As Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles gdv_23ACA.CellContentClick
        Try
            If e.RowIndex >= 0 Then
                ' Column 4 is the button column. Clicking it edits the row's long description in a
                ' modal dialog that is pre-filled with the current text.
                If e.ColumnIndex = 4 Then
                    ridx_Detail = e.RowIndex
                    Dim frmDesc As New frm_Descrpititon
                    frmDesc.txt_FootNote.Text = CStr(msMakestr.IsNull(Me.gdv_23ACA.Rows(e.RowIndex).Cells(4).Value, ""))
                    frmDesc.SendOption("Desc_Pro_Srvice")
                    frmDesc.ShowDialog()
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub gdv_23ACA_EditingControlShowing(sender As Object, e As System.Windows.Forms.DataGridViewEditingControlShowingEventArgs) Handles gdv_23ACA.EditingControlShowing
        Try
            ' The cast throws for non-text editors such as the combo editor, and the empty Catch
            ' skips them. Only text cells get the key filter.
            Dim txtEdit As TextBox = CType(e.Control, TextBox)
            ' The grid reuses editing controls, so the handler is removed before it is added to
            ' keep exactly one subscription.
            RemoveHandler txtEdit.KeyPress, AddressOf txtEdit_KeyPress
            AddHandler txtEdit.KeyPress, AddressOf txtEdit_KeyPress
        Catch ex As Exception
        End Try

        Try
            Dim btnEdit As Button = CType(e.Control, Button)
        Catch ex As Exception
        End Try

        If TypeOf e.Control Is DataGridViewComboBoxEditingControl Then
            Dim cmbEdit As DataGridViewComboBoxEditingControl = CType(e.Control, DataGridViewComboBoxEditingControl)
            If cmbEdit IsNot Nothing Then
                ' Switching to DropDown lets the user type into the combo cell instead of only
                ' picking from the list.
                cmbEdit.DropDownStyle = ComboBoxStyle.DropDown
            End If
        End If
    End Sub

    Private Sub txtEdit_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        ' Only columns 2, 3, 5 and 8 are filtered. Other columns accept any key.
        If gdv_23ACA.CurrentCell.ColumnIndex = 2 Or gdv_23ACA.CurrentCell.ColumnIndex = 3 Or gdv_23ACA.CurrentCell.ColumnIndex = 5 Or gdv_23ACA.CurrentCell.ColumnIndex = 8 Then
            ' Digits, backspace (ChrW(8)) and "." pass through and every other key is swallowed.
            ' For example, typing "a" in the turnover column has no effect.
            If IsNumeric(e.KeyChar.ToString()) Or e.KeyChar = ChrW(8) Or CStr(e.KeyChar) = "." Then
                e.Handled = False
            Else
                e.Handled = True
            End If
        End If
    End Sub

    Private Sub gdv_23ACA_UserAddedRow(sender As Object, e As System.Windows.Forms.DataGridViewRowEventArgs) Handles gdv_23ACA.UserAddedRow
    End Sub

    Private Sub gdv_23ACA_DataError(sender As Object, e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles gdv_23ACA.DataError
        ' Cancelling suppresses the grid's default error dialog, for example when a loaded value
        ' is not among the combo items.
        e.Cancel = True
    End Sub


    Private Sub gdv_23ACA_CellValueChanged(sender As Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles gdv_23ACA.CellValueChanged
        ' The flag is set True while this handler writes the paired cell, so those writes do not
        ' re-enter the sync. It is set False again afterwards.
        If Not flag_InUpdation Then
            flag_InUpdation = True
            If e.RowIndex >= 0 Then

                If e.ColumnIndex = 0 Then
                    ' Picking a code in column 0 looks up its description for column 1 and copies
                    ' the description into hidden column 7.
                    Me.gdv_23ACA.Rows(e.RowIndex).Cells(1).Value = get_ProdutName(msMakestr.Math(Me.gdv_23ACA.Rows(e.RowIndex).Cells(0).Value))
                    Me.gdv_23ACA.Rows(e.RowIndex).Cells(7).Value = msMakestr.Math(Me.gdv_23ACA.Rows(e.RowIndex).Cells(1).Value)


                ElseIf e.ColumnIndex = 1 Then

                    ' A change in column 1 passes that cell's text to get_ServiceName and writes
                    ' the result into column 0. Column 7 again receives the column 1 text.
                    Me.gdv_23ACA.Rows(e.RowIndex).Cells(0).Value = get_ServiceName(msMakestr.Math(Me.gdv_23ACA.Rows(e.RowIndex).Cells(1).Value))
                    Me.gdv_23ACA.Rows(e.RowIndex).Cells(7).Value = msMakestr.Math(Me.gdv_23ACA.Rows(e.RowIndex).Cells(1).Value)
                End If
            End If
            flag_InUpdation = False
        End If

    End Sub

    Private Function get_ProdutName(ByVal itemID As String) As String
        Dim prduct_or_service_name As String = ""
        If dsProduct IsNot Nothing Then
            If dsProduct.Tables(XmlStructureMas_BLL.Table) IsNot Nothing Then
                ' Single quotes are doubled so the value cannot break the Select filter
                ' expression. An unknown code returns "".
                Dim drProductRowsx() As DataRow = dsProduct.Tables(XmlStructureMas_BLL.Table).Select(XmlStructureMas_BLL.reference_tag & " = '" & itemID.Trim.Replace("'", "''") & "' ")
                If drProductRowsx.Length > 0 Then
                    prduct_or_service_name = msMakestr.Math(drProductRowsx(0).Item(XmlStructureMas_BLL.Product_Desc))
                End If
            End If
        End If
        Return prduct_or_service_name
    End Function

    Private Function get_ServiceName(ByVal itemcode As String) As String
        Dim prduct_or_service_Disc As String = ""
        If dsProduct IsNot Nothing Then
            If dsProduct.Tables(XmlStructureMas_BLL.Table) IsNot Nothing Then
                ' Matches rows on the description and returns the first match's code, or "" when nothing
                ' matches or the master list is missing.
                Dim drProductRowsx() As DataRow = dsProduct.Tables(XmlStructureMas_BLL.Table).Select(XmlStructureMas_BLL.Product_Desc & " = '" & itemcode.Trim.Replace("'", "''") & "' ")
                If drProductRowsx.Length > 0 Then
                    prduct_or_service_Disc = msMakestr.Math(drProductRowsx(0).Item(XmlStructureMas_BLL.reference_tag))
                End If
            End If
        End If
        Return prduct_or_service_Disc
    End Function



    Private Sub gdv_23ACA_CurrentCellDirtyStateChanged(sender As Object, e As System.EventArgs) Handles gdv_23ACA.CurrentCellDirtyStateChanged
        If gdv_23ACA.IsCurrentCellDirty Then
            ' Committing on every dirty change makes a combo selection raise CellValueChanged at
            ' once, instead of only when the cell loses focus.
            gdv_23ACA.CommitEdit(DataGridViewDataErrorContexts.Commit)
        End If
    End Sub


    Private Sub DeleteRowToolStripMenuItem_Click(sender As Object, e As System.EventArgs) Handles DeleteRowToolStripMenuItem.Click
        Dim result As DialogResult = MessageBox.Show("Do you want to delete this row?", Sessiondata.MsgTitle, _
      MessageBoxButtons.OKCancel, MessageBoxIcon.Question)
        If (result = DialogResult.OK) Then
            Try
                ' A positive value in column 8 means the row is first deleted in the database. The
                ' grid row is then removed only if that delete succeeds; otherwise it is removed
                ' from the grid alone.
                Dim Currid As Integer = CInt(msMakestr.IsNull(Me.gdv_23ACA.Rows(idx_del).Cells(8).Value, "0"))
                If Currid > 0 Then

                    objBLLGenXML23ACA = New GenXML23ACA_BLL

                    If objBLLGenXML23ACA.DeleteProductRecord(Currid, Sessiondata.Key) Then
                        Me.gdv_23ACA.Rows.Remove(gdv_23ACA.Rows(idx_del))

                        MessageBox.Show("Record deleted successfully.", Sessiondata.MsgTitle, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Else
                        MessageBox.Show("Error while deleting the record.", Sessiondata.MsgTitle, MessageBoxButtons.OK, MessageBoxIcon.Error)

                    End If
                Else
                    Me.gdv_23ACA.Rows.Remove(gdv_23ACA.Rows(idx_del))
                End If
            Catch ex As Exception
                ' A bad idx_del, such as the -1 stored after a header click, throws here and is
                ' caught. The index is then reset.
                idx_del = 0
            End Try


        End If

        ' Reset after every attempt, so a later delete without a fresh cell click targets row 0.
        idx_del = 0
    End Sub

    Private Sub gdv_23ACA_CellMouseClick(sender As Object, e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles gdv_23ACA.CellMouseClick
        idx_del = e.RowIndex
    End Sub

    Private Sub gdv_23ACA_MouseClick(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles gdv_23ACA.MouseClick
        If e.Button = MouseButtons.Right Then
            ' e.Location is relative to the grid, so the menu opens at the click point.
            ContextMenuStrip1.Show(gdv_23ACA, e.Location)
        End If
    End Sub

End Class
