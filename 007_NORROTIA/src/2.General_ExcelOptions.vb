Imports WebControl
Imports W23ACBLL
''' <summary>
''' Shows a borderless pop-up with one drop-down of values allowed for a field, and writes the
''' picked text into the active cell of the open spreadsheet. A caller invokes SendOption, which
''' records the field type and the previous cell text, loads a DataSet through the business layer,
''' and then lets combo_Fill choose which list to build. Fixed lists pair each item with an ItemData
''' entry at the same index, while the sheet-question list pairs each item with an ItemData1 code
''' taken from the DataSet. Saving writes cmb.Text into the active cell of each spreadsheet instance
''' that is not Nothing. The form closes once SplitCellData returns non-empty text, and the image in
''' the top strip closes it without saving.
''' </summary>
Public Class frm_ExcelOptions
#Region " Variables "
    ''' <summary>
    ''' Holds the result of general_District_Fill, which SendOption assigns on every call.
    ''' </summary>
    Dim district_code As Integer
    ''' <summary>
    ''' Filled by cmb_Values_Fill and read by fill_TextBox_cmb_script, which skips its search when
    ''' the DataSet or its table is missing.
    ''' </summary>
    Dim ds_district As DataSet
    Dim MstrFrmTyp As String
    Dim my_connection As String
    Dim XmlStructureMas_BLL_Obj As W23ACBLL.XmlStructureMas_BLL
    ''' <summary>
    ''' Cell text passed to SendOption, used as both the sheet lookup key and the S.No. item in the
    ''' "Co –" branch.
    ''' </summary>
    Dim str_old As String
#End Region

#Region " Functions "
    ''' <summary>
    ''' The order matters: str_old and ds_district must be set before combo_Fill, because the "Co –"
    ''' branch reads both.
    ''' </summary>
    Public Sub SendOption(ByVal frmtype As String, Optional ByVal str As String = "")
        MstrFrmTyp = frmtype
        district_code = general_District_Fill()
        str_old = str
        cmb_Values_Fill()
        Call combo_Fill(frmtype)
    End Sub
    ''' <summary>
    ''' Creates a new business-layer object on each call and releases it afterwards, so ds_district
    ''' is replaced rather than merged.
    ''' </summary>
    Private Sub cmb_Values_Fill()
        XmlStructureMas_BLL_Obj = New W23ACBLL.XmlStructureMas_BLL
        ds_district = XmlStructureMas_BLL_Obj.GetData_Form18_District()
        XmlStructureMas_BLL_Obj = Nothing
    End Sub
    Private Sub btn_Close_Click(ByVal sender As System.Object, ByVal e As EventArgs) Handles PictureBox1.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' Matches frmtype exactly, including the dash character in the "Co –" text, so any other
    ''' string leaves the drop-down and label unchanged.
    ''' </summary>
    Private Sub combo_Fill(ByVal frmtype As String, Optional ByVal frmcol As String = "")
        If frmtype = "District" Then
            lbl.Text = "District"
            Call combo_Clear()   'District

        ElseIf frmtype = "Its Code" Then
            lbl.Text = "Its Code"
            Call fill_cmb(cmb)   'Its Code

        ElseIf frmtype = "Co – Name of the constituent of group" Then
            lbl.Text = "Co. -"
            Call fill_TextBox_cmb_script(Get_Sheet_Name(str_old), str_old)   'Other than Its Code and District

        ElseIf frmtype = "Integers Fields" Then  'Integers fields
            Call combo_Clear_Integer()
        ElseIf frmtype = "Figures in present year" Then
            lbl.Text = "Figures in present year"
            Call combo_Clear_Pre_Year()
        End If
    End Sub
    ''' <summary>
    ''' Items and ItemData are cleared and refilled in lockstep, so an item's index equals its
    ''' ItemData value. For example, the placeholder is at index 0 with ItemData 0, and the first
    ''' district is at index 1 with ItemData 1.
    ''' </summary>
    Private Sub combo_Clear()
        cmb.ItemData.Clear()
        cmb.Items.Clear()
        Dim srl As Integer
        srl = cmb.Items.Add("---Select----")
        Dim dt_id As Integer = cmb.ItemData.Add(0)
        srl = cmb.Items.Add("781-Himachal Pradesh")
        dt_id = cmb.ItemData.Add(1)
        srl = cmb.Items.Add("782-Lahaul and Spiti")
        dt_id = cmb.ItemData.Add(2)
        srl = cmb.Items.Add("783-Kullu")
        dt_id = cmb.ItemData.Add(3)
        srl = cmb.Items.Add("784-Mandi")
        dt_id = cmb.ItemData.Add(4)
        srl = cmb.Items.Add("785-Hamirpur")
        dt_id = cmb.ItemData.Add(5)
        srl = cmb.Items.Add("786-Una")
        dt_id = cmb.ItemData.Add(6)
        srl = cmb.Items.Add("787-Bilaspur")
        dt_id = cmb.ItemData.Add(7)
        srl = cmb.Items.Add("788-Kangra")
        dt_id = cmb.ItemData.Add(8)
        srl = cmb.Items.Add("789-Chamba")
        dt_id = cmb.ItemData.Add(9)
        srl = cmb.Items.Add("790-Solan")
        dt_id = cmb.ItemData.Add(10)
        srl = cmb.Items.Add("791-Sirmaur")
        dt_id = cmb.ItemData.Add(11)
        srl = cmb.Items.Add("792-Shimla")
        dt_id = cmb.ItemData.Add(12)
        srl = cmb.Items.Add("793-Kinnaur")
        dt_id = cmb.ItemData.Add(13)
        srl = cmb.Items.Add("102-Bagalkot")
        dt_id = cmb.ItemData.Add(14)
        srl = cmb.Items.Add("101-Bangalore Urban")
        dt_id = cmb.ItemData.Add(15)
        srl = cmb.Items.Add("103-Bangalore Rural")
        dt_id = cmb.ItemData.Add(16)
        srl = cmb.Items.Add("104-Belgaum")
        dt_id = cmb.ItemData.Add(17)
        srl = cmb.Items.Add("105-Bellary")
        dt_id = cmb.ItemData.Add(18)
        srl = cmb.Items.Add("106-Bidar")
        dt_id = cmb.ItemData.Add(19)
        srl = cmb.Items.Add("107-Bijapur")
        dt_id = cmb.ItemData.Add(20)
        srl = cmb.Items.Add("108-Chamrajnagar")
        dt_id = cmb.ItemData.Add(21)
        srl = cmb.Items.Add("109-Chikkaballapur")
        dt_id = cmb.ItemData.Add(22)
        srl = cmb.Items.Add("110-Chikkamagalur")
        dt_id = cmb.ItemData.Add(23)
        srl = cmb.Items.Add("111-Chitradurga")
        dt_id = cmb.ItemData.Add(24)
        srl = cmb.Items.Add("112-Dakshina Kannada")
        dt_id = cmb.ItemData.Add(25)
        srl = cmb.Items.Add("113-Davangere")
        dt_id = cmb.ItemData.Add(26)
        srl = cmb.Items.Add("114-Dharwad")
        dt_id = cmb.ItemData.Add(27)
        srl = cmb.Items.Add("115-Gadag")
        dt_id = cmb.ItemData.Add(28)
        srl = cmb.Items.Add("116-Gulbarga")
        dt_id = cmb.ItemData.Add(29)
        srl = cmb.Items.Add("117-Hassan")
        dt_id = cmb.ItemData.Add(30)
        srl = cmb.Items.Add("118-Haveri")
        dt_id = cmb.ItemData.Add(31)
        srl = cmb.Items.Add("119-Kodagu")
        dt_id = cmb.ItemData.Add(32)
        srl = cmb.Items.Add("120-Kolar")
        dt_id = cmb.ItemData.Add(33)
        srl = cmb.Items.Add("121-Koppal")
        dt_id = cmb.ItemData.Add(34)
        srl = cmb.Items.Add("122-Mandya")
        dt_id = cmb.ItemData.Add(35)
        srl = cmb.Items.Add("123-Mysore")
        dt_id = cmb.ItemData.Add(36)
        srl = cmb.Items.Add("124-Raichur")
        dt_id = cmb.ItemData.Add(37)
        srl = cmb.Items.Add("125-Ramanagara")
        dt_id = cmb.ItemData.Add(38)
        srl = cmb.Items.Add("126-Shimoga")
        dt_id = cmb.ItemData.Add(39)
        srl = cmb.Items.Add("127-Tumkur")
        dt_id = cmb.ItemData.Add(40)
        srl = cmb.Items.Add("128-Udupi")
        dt_id = cmb.ItemData.Add(41)
        srl = cmb.Items.Add("129-Uttara Kannada")
        dt_id = cmb.ItemData.Add(42)
        srl = cmb.Items.Add("130-Yadgir")
        dt_id = cmb.ItemData.Add(43)

    End Sub
    Private Sub combo_Clear_Integer()
        cmb.ItemData.Clear()
        cmb.Items.Clear()
        Dim srl As Integer
        srl = cmb.Items.Add("---Select----")
        Dim dt_id As Integer = cmb.ItemData.Add(0)
        srl = cmb.Items.Add("Sanction for the year")
        dt_id = cmb.ItemData.Add(1)
        srl = cmb.Items.Add("Total Progress")
        dt_id = cmb.ItemData.Add(2)
        srl = cmb.Items.Add("Expenditure during the year")
        dt_id = cmb.ItemData.Add(3)
        srl = cmb.Items.Add("Reimbursement of Expenditure from Govt. of India during the year")
        dt_id = cmb.ItemData.Add(4)
        srl = cmb.Items.Add("Amount received from other sources")
        dt_id = cmb.ItemData.Add(5)
        srl = cmb.Items.Add("Opening Balance")
        dt_id = cmb.ItemData.Add(6)
        srl = cmb.Items.Add("Principal Repayment")
        dt_id = cmb.ItemData.Add(7)
        srl = cmb.Items.Add("Interest")
        dt_id = cmb.ItemData.Add(8)
    End Sub
    ''' <summary>
    ''' Unlike the other fixed lists, each entry after the placeholder stores its own text in
    ''' ItemData instead of a number, while the placeholder still stores 0.
    ''' </summary>
    Private Sub combo_Clear_Pre_Year()
        cmb.ItemData.Clear()
        cmb.Items.Clear()
        Dim srl As Integer
        srl = cmb.Items.Add("---Select----")
        Dim dt_id As Integer = cmb.ItemData.Add(0)
        srl = cmb.Items.Add("Figure as on close of the preceding financial year")
        dt_id = cmb.ItemData.Add("Figure as on close of the preceding financial year")
        srl = cmb.Items.Add("Figure as on Improvement of the current financial year")
        dt_id = cmb.ItemData.Add("Figure as on Improvement of the current financial year")
    End Sub
    ''' <summary>
    ''' Clears ItemData as well as ItemData1, although only ItemData1 is refilled here, so each
    ''' item's code is read from ItemData1.
    ''' </summary>
    Private Sub fill_TextBox_cmb_script(ByVal frmcol As String, Optional ByVal str As String = "")
        cmb.Items.Clear()
        cmb.ItemData.Clear()
        cmb.ItemData1.Clear()

        ' For the "S.No." sheet, the only item is the passed text itself, tagged "S.No." in
        ' ItemData1.
        If frmcol = "S.No." Then
            Dim srl As Integer = cmb.Items.Add(str)
            cmb.ItemData1.Add("S.No.")
        Else
            If Not ds_district Is Nothing Then
                If Not ds_district.Tables("general_Form18_Column") Is Nothing Then
                    Dim dr As DataRow
                    ' Single quotes are doubled so the sheet name stays inside the Select filter
                    ' literal; a sheet named A'B becomes SheetNme='A''B'.
                    For Each dr In ds_district.Tables("general_Form18_Column").Select(" SheetNme='" & Replace(frmcol, "'", "''") & "'")
                        ' Pads the code to 50 characters; the question is added as is, so no
                        ' trailing spaces reach cmb.Text or the cell.
                        Dim srl As Integer = cmb.Items.Add(Convert.ToString(dr.Item("Sss_Ques")))
                        Dim dt_id As Integer = cmb.ItemData1.Add(Convert.ToString(dr.Item("Sss_It_Cde")).PadRight(50))
                    Next
                End If
            End If
        End If
    End Sub
#End Region

#Region "events"
    Private Sub frm_General_ExcelOptions_Load(ByVal sender As Object, ByVal e As EventArgs) Handles btn_Save.Click
        Dim Return_Cell As String = ""
        Dim picked_Text As String = cmb.Text
        Dim close_Form As Boolean = False

        ' Each spreadsheet instance is checked separately, so when both are open the same text
        ' goes into both active cells.
        If Not XCelApp.xlsApp Is Nothing Then
            XCelApp.xlsApp.AxSpreadsheet1.ActiveCell.Value = picked_Text
            Return_Cell = ClsGen.SplitCellData(XCelApp.xlsApp.AxSpreadsheet1.ActiveCell.Value)

            ' The form is closed only after both spreadsheet blocks have run.
            If Return_Cell.Length > 0 Then
                close_Form = True
            Else
                Call fill_TextBox_cmb_script(Get_Cell_Sheet_Name(Return_Cell), Return_Cell)
            End If
        End If

        If Not XCelApp.xlsApp_Before Is Nothing Then
            XCelApp.xlsApp_Before.AxSpreadsheet1.ActiveCell.Value = picked_Text
            Return_Cell = ClsGen.SplitCellData(XCelApp.xlsApp_Before.AxSpreadsheet1.ActiveCell.Value)

            If Return_Cell.Length > 0 Then
                close_Form = True
            End If
        End If

        If close_Form Then
            Me.Close()
        End If
    End Sub
#End Region

End Class
