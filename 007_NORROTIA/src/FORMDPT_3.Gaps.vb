' Members that the pieces of FORMDPT_3 use and no piece declares, written from their callers.
' Values the code hides or that no caller shows (constants given "", fields left unset, lookups that
' give "", 0 or Nothing) are plain stand-ins holding the type's empty value; nothing is decoded.
Partial Class FORMDPT_3
    Friend Sub Add_Total_I_IIC()
    End Sub
    Friend WithEvents cb_01_09_1_1_I_2 As New WebControl.WebCombo
    Friend WithEvents cb_01_09_1_1_II_2 As New WebControl.WebCombo
    ' A whole number is queued in FlagC1, as LoadValueInteger reads it back; see CheckValue.
    Friend Sub CheckValueNum(ByVal e As Label, ByVal i As Object)
        If bll IsNot Nothing AndAlso TypeOf i Is TextBox Then LoadInteger(e, DirectCast(i, TextBox))
    End Sub
    ' Queues the box's value as a statement row keyed by its label's Tag while a save stages its rows
    ' (SetTextValue also runs as _2307 is typed in, when none is staged); a box the form lacks is passed by.
    Friend Sub CheckValue(ByVal e As Label, ByVal i As Object)
        If bll Is Nothing Then Return
        If TypeOf i Is WebControl.WebCombo Then
            LoadCombo(e, DirectCast(i, WebControl.WebCombo))
        ElseIf TypeOf i Is DateTimePicker Then
            LoadDateB(e, DirectCast(i, DateTimePicker))
        ElseIf TypeOf i Is TextBox Then
            LoadStringB(e, DirectCast(i, TextBox))
        End If
    End Sub
    ' The statement rows are picked by element name (a label's Tag) and, for a position, by FlagC1.
    Friend Const CLOSE_KUTIP As String = "'"
    Friend CmbOption As Object
    Friend CmbOption2 As Object
    Friend NotInheritable Class Constant
        Public Const TIGA As Integer = 3
        Public Const ZERO As Integer = 0
    End Class
    Friend Function CTrimDecimal(ByVal value As Object) As Decimal
        If value Is Nothing OrElse IsDBNull(value) Then Return 0
        Return CDec(Conversion.Val(CStr(value).Replace(",", "")))
    End Function
    Friend Function CTrimInt(ByVal value As Object) As Integer
        If value Is Nothing OrElse IsDBNull(value) Then Return 0
        Return CInt(Conversion.Val(CStr(value).Replace(",", "")))
    End Function
    Friend Function CTrimLong(ByVal value As Object) As Long
        If value Is Nothing OrElse IsDBNull(value) Then Return 0
        Return CLng(Conversion.Val(CStr(value).Replace(",", "")))
    End Function
    Friend WithEvents dtpDPT_02 As New DateTimePicker
    Friend WithEvents dtpDPT_03 As New DateTimePicker
    Friend WithEvents dtpDPT_33 As New DateTimePicker
    Friend WithEvents dtpDPT_37 As New DateTimePicker
    Friend WithEvents dtpDPT_38 As New DateTimePicker
    Friend DTy As Object
    Friend Const FIELD_DATA_INPUT As String = "DataInput"
    Friend Const FIELD_FLAG_C1 As String = "FlagC1"
    Friend Const FLAGC1 As String = "' AND FlagC1 = '"
    Friend Sub frmbuttonVisible(ByVal arg1 As Object)
    End Sub
    Friend Sub frmLock(ByVal arg1 As Object, ByVal arg2 As Object, ByVal arg3 As Object, ByVal arg4 As Object, ByVal arg5 As Object, ByVal arg6 As Object, ByVal arg7 As Object, ByVal arg8 As Object, ByVal arg9 As Object, ByVal arg10 As Object)
    End Sub
    ' Queues a statement row for every item, keyed by its label's Tag, as loadData reads them back.
    Friend Sub GetValeuTxt()
        Dim items As Control() = StatementItems()
        For n As Integer = 0 To items.Length - 1 Step 2
            If items(n + 1) Is txtDPT_01 OrElse items(n + 1) Is txtDPT_40 Then
                CheckValueNum(DirectCast(items(n), Label), items(n + 1))
            Else
                CheckValue(DirectCast(items(n), Label), items(n + 1))
            End If
        Next
    End Sub
    ' The items loadData fills, each label followed by its box.
    Private Function StatementItems() As Control()
        Return New Control() {lblDPT_01, txtDPT_01, lblDPT_02, dtpDPT_02, lblDPT_03, dtpDPT_03, lblDPT_04, cb_01_09_1_1_I_2,
            lblDPT_05, tbl_01_28_1_1_1a, lblDPT_06, tbl_01_29_1_1_1b, lblDPT_07, tbl_01_31h_1_2_3, lblDPT_08, tbl_01_31i_1_2_3,
            lblDPT_09, tbl_01_31j_1_2_3, lblDPT_10, tbl_01_31k_1_2_3, lblDPT_11, tbl_01_31l_1_2_3, lblDPT_12, txtDPT_12,
            lblDPT_13, txtDPT_13, lblDPT_14, tbl_01_31m_1_2_3, lblDPT_15, tbl_01_26_1_1, lblDPT_16, tbl_01_27_1_1a,
            lblDPT_17, tbl_01_27a_1_1b, lblDPT_18, tbl_01_32_1_2, lblDPT_19, tbl_01_33_1_2, lblDPT_20, txtDPT_20,
            lblDPT_21, txtDPT_21, lblDPT_22, txtDPT_22, lblDPT_23, txtDPT_23, lblDPT_24, txtDPT_24, lblDPT_25, txtDPT_25,
            lblDPT_26, txtDPT_26, lblDPT_27, txtDPT_27, lblDPT_28, txtDPT_28, lblDPT_29, txtDPT_29, lblDPT_30, txtDPT_30,
            lblDPT_33, dtpDPT_33, lblDPT_34, txtDPT_34, lblDPT_35, txtDPT_35, lblDPT_36, txtDPT_36, lblDPT_37, dtpDPT_37,
            lblDPT_38, dtpDPT_38, lblDPT_39, txtDPT_39, lblDPT_40, txtDPT_40, lblDPT_41, txtDPT_41, lblDPT_43, cb_01_09_1_1_II_2,
            lblDPT_44, txtDPT_44, lblDPT_45, cbTaxOffice_01_02_BagianA}
    End Function
    ' The boxes SetTextValue saves besides the items, each after its label, keyed DPT_46 on in its order.
    Private Function CheckedItems() As Control()
        Return New Control() {Label132, DTT2, Label133, DTOK, Label134, DTT1, Label123, _2308, Label120, _2306,
            Label118, _2305, Label117, _2307, Label116, _2303, Label136, _2304, Label140, TxtC11, Label143, TxtRm,
            Label23, TxtC01, Label128, TxtComment, Label158, DTOpCode, Label161, TxtC21, Label162, TxtC31, Label163, DTT3}
    End Function
    ' Places the items and then those boxes a row each in four columns, every box beside its label
    ' (captioned with its key; the lists, whose items come from a table no caller names, stay off the
    ' screen), and Save, Close and the box whose text starts the XML under them.
    Private Sub PlaceItems()
        Dim checked As Control() = CheckedItems()
        For n As Integer = 0 To checked.Length - 1 Step 2
            checked(n).Tag = "DPT_" & (46 + n \ 2)
        Next
        Dim items As Control() = StatementItems().Concat(checked).ToArray()
        Dim row As Integer = 0
        For n As Integer = 0 To items.Length - 1 Step 2
            If TypeOf items(n + 1) Is WebControl.WebCombo Then Continue For
            Dim x As Integer = 12 + (row \ 15) * 285, y As Integer = 12 + (row Mod 15) * 30
            items(n).Text = CStr(items(n).Tag)
            items(n).SetBounds(x, y + 3, 60, 20)
            items(n + 1).SetBounds(x + 64, y, 210, 22)
            Controls.AddRange({items(n), items(n + 1)})
            row += 1
        Next
        btn_save.Text = "Save" : btn_save.SetBounds(12, 470, 90, 28)
        CancelBox.Text = "Close" : CancelBox.SetBounds(112, 470, 90, 28)
        Label39.Text = "XML as of" : Label39.SetBounds(222, 476, 80, 20)
        txtasof9.SetBounds(312, 473, 150, 22)
        Controls.AddRange({btn_save, CancelBox, Label39, txtasof9})
    End Sub
    ' The BLL a save stages its rows in (SetMasterTable makes it, the row helpers fill it, Insert sends it).
    Private Property BLLDPT As W23ACBLL.Form_DPT3_BLL
        Get
            Return bll
        End Get
        Set(ByVal value As W23ACBLL.Form_DPT3_BLL)
            bll = value
        End Set
    End Property
    ' The saved return SetValueTxt reads, which loadData shows.
    Private Property DtDPT As DataSet
        Get
            Return dataMaster
        End Get
        Set(ByVal value As DataSet)
            dataMaster = value
        End Set
    End Property
    ' The saved return is shown as the form opens.
    Private Sub FORMDPT_3_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        Binding()
    End Sub
    Friend Sub InitTxt()
    End Sub
    Friend WithEvents Label131 As New Label
    Friend WithEvents Label132 As New Label
    Friend WithEvents Label133 As New Label
    Friend WithEvents Label134 As New Label
    Friend WithEvents Label135 As New Label
    Friend WithEvents Label136 As New Label
    Friend WithEvents Label137 As New Label
    Friend WithEvents Label138 As New Label
    Friend WithEvents Label139 As New Label
    Friend WithEvents Label140 As New Label
    Friend WithEvents Label141 As New Label
    Friend WithEvents Label142 As New Label
    Friend WithEvents Label143 As New Label
    Friend WithEvents Label144 As New Label
    Friend WithEvents Label145 As New Label
    Friend WithEvents Label146 As New Label
    Friend WithEvents Label147 As New Label
    Friend WithEvents Label148 As New Label
    Friend WithEvents Label149 As New Label
    Friend WithEvents Label150 As New Label
    Friend WithEvents Label151 As New Label
    Friend WithEvents Label152 As New Label
    Friend WithEvents Label153 As New Label
    Friend WithEvents Label154 As New Label
    Friend WithEvents Label155 As New Label
    Friend WithEvents Label156 As New Label
    Friend WithEvents Label157 As New Label
    Friend WithEvents Label158 As New Label
    Friend WithEvents Label159 As New Label
    Friend WithEvents Label160 As New Label
    Friend WithEvents Label161 As New Label
    Friend WithEvents Label162 As New Label
    Friend WithEvents Label163 As New Label
    Friend WithEvents Label164 As New Label
    Friend WithEvents Label165 As New Label
    Friend WithEvents lblDPT_01 As New Label With {.Tag = "DPT_01"}
    Friend WithEvents lblDPT_02 As New Label With {.Tag = "DPT_02"}
    Friend WithEvents lblDPT_03 As New Label With {.Tag = "DPT_03"}
    Friend WithEvents lblDPT_04 As New Label With {.Tag = "DPT_04"}
    Friend WithEvents lblDPT_05 As New Label With {.Tag = "DPT_05"}
    Friend WithEvents lblDPT_06 As New Label With {.Tag = "DPT_06"}
    Friend WithEvents lblDPT_07 As New Label With {.Tag = "DPT_07"}
    Friend WithEvents lblDPT_08 As New Label With {.Tag = "DPT_08"}
    Friend WithEvents lblDPT_09 As New Label With {.Tag = "DPT_09"}
    Friend WithEvents lblDPT_10 As New Label With {.Tag = "DPT_10"}
    Friend WithEvents lblDPT_11 As New Label With {.Tag = "DPT_11"}
    Friend WithEvents lblDPT_12 As New Label With {.Tag = "DPT_12"}
    Friend WithEvents lblDPT_13 As New Label With {.Tag = "DPT_13"}
    Friend WithEvents lblDPT_14 As New Label With {.Tag = "DPT_14"}
    Friend WithEvents lblDPT_15 As New Label With {.Tag = "DPT_15"}
    Friend WithEvents lblDPT_16 As New Label With {.Tag = "DPT_16"}
    Friend WithEvents lblDPT_17 As New Label With {.Tag = "DPT_17"}
    Friend WithEvents lblDPT_18 As New Label With {.Tag = "DPT_18"}
    Friend WithEvents lblDPT_19 As New Label With {.Tag = "DPT_19"}
    Friend WithEvents lblDPT_20 As New Label With {.Tag = "DPT_20"}
    Friend WithEvents lblDPT_21 As New Label With {.Tag = "DPT_21"}
    Friend WithEvents lblDPT_22 As New Label With {.Tag = "DPT_22"}
    Friend WithEvents lblDPT_23 As New Label With {.Tag = "DPT_23"}
    Friend WithEvents lblDPT_24 As New Label With {.Tag = "DPT_24"}
    Friend WithEvents lblDPT_25 As New Label With {.Tag = "DPT_25"}
    Friend WithEvents lblDPT_26 As New Label With {.Tag = "DPT_26"}
    Friend WithEvents lblDPT_27 As New Label With {.Tag = "DPT_27"}
    Friend WithEvents lblDPT_28 As New Label With {.Tag = "DPT_28"}
    Friend WithEvents lblDPT_29 As New Label With {.Tag = "DPT_29"}
    Friend WithEvents lblDPT_30 As New Label With {.Tag = "DPT_30"}
    Friend WithEvents lblDPT_33 As New Label With {.Tag = "DPT_33"}
    Friend WithEvents lblDPT_34 As New Label With {.Tag = "DPT_34"}
    Friend WithEvents lblDPT_35 As New Label With {.Tag = "DPT_35"}
    Friend WithEvents lblDPT_36 As New Label With {.Tag = "DPT_36"}
    Friend WithEvents lblDPT_37 As New Label With {.Tag = "DPT_37"}
    Friend WithEvents lblDPT_38 As New Label With {.Tag = "DPT_38"}
    Friend WithEvents lblDPT_39 As New Label With {.Tag = "DPT_39"}
    Friend WithEvents lblDPT_40 As New Label With {.Tag = "DPT_40"}
    Friend WithEvents lblDPT_41 As New Label With {.Tag = "DPT_41"}
    Friend WithEvents lblDPT_43 As New Label With {.Tag = "DPT_43"}
    Friend WithEvents lblDPT_44 As New Label With {.Tag = "DPT_44"}
    Friend WithEvents lblDPT_45 As New Label With {.Tag = "DPT_45"}
    Friend WithEvents lblSNRF As New Label
    Friend n67586e98fad27da0b9968bc0 As Object
    Friend Const NAME_ELEMENT As String = "ElementName = '"
    Friend ne77b9a9ae9e30b0dbdb6f510 As Object
    ' The session the form works in: the program name, the company and the financial year worked on.
    Friend NotInheritable Class oLGSX
        Public Shared ReadOnly Property AppTitle As String
            Get
                Return M_APP_NAME
            End Get
        End Property
        Public Shared ReadOnly Property SLoginId As Integer
            Get
                Return CLSCompny.c_CompId
            End Get
        End Property
        Public Shared ReadOnly Property Year As Integer
            Get
                Return FinYear
            End Get
        End Property
    End Class
    ' The message a save shows (its one caller, 244417, tells of a saved return).
    Friend Function Pesan(ByVal id As Object) As String
        Return "Record saved successfully."
    End Function
    Friend Const QuarterNo As String = ""
    Public resdil As System.Windows.Forms.DialogResult
    Friend sMasterRecordId As Integer
    ' The statement rows' table, as the data layer's GetFrom_DPT3 names it.
    Friend Const TABLED_DAFTAR_PERNYATAAN As String = W23ACDALC.DatabaseSetup.tblFrom_DPT3
    Friend Const TABLED_LD_PARAMETER As String = ""
    Friend Txt01 As Object
    Friend Txt02 As Object
    Friend Txt03 As Object
    Friend Txt04 As Object
    Friend Txt05 As Object
    Friend Txt06 As Object
    Friend Txt07 As Object
    Friend Txt08 As Object
    Friend Txt09 As Object
    Friend Txt10 As Object
    Friend Txt11 As Object
    Friend Txt12 As Object
    Friend Txt13 As Object
    Friend Txt14 As Object
    Friend Txt15 As Object
    Friend Txt16 As Object
    Friend Txt17 As Object
    Friend Txt18 As Object
    Friend Txt19 As Object
    Friend Txt20 As Object
    Friend Txt21 As Object
    Friend Txt22 As Object
    Friend WithEvents txtDPT_01 As New TextBox
    Friend WithEvents txtDPT_12 As New TextBox
    Friend WithEvents txtDPT_13 As New TextBox
    Friend WithEvents txtDPT_20 As New TextBox
    Friend WithEvents txtDPT_21 As New TextBox
    Friend WithEvents txtDPT_22 As New TextBox
    Friend WithEvents txtDPT_23 As New TextBox
    Friend WithEvents txtDPT_24 As New TextBox
    Friend WithEvents txtDPT_25 As New TextBox
    Friend WithEvents txtDPT_26 As New TextBox
    Friend WithEvents txtDPT_27 As New TextBox
    Friend WithEvents txtDPT_28 As New TextBox
    Friend WithEvents txtDPT_29 As New TextBox
    Friend WithEvents txtDPT_30 As New TextBox
    Friend WithEvents txtDPT_34 As New TextBox
    Friend WithEvents txtDPT_35 As New TextBox
    Friend WithEvents txtDPT_36 As New TextBox
    Friend WithEvents txtDPT_39 As New TextBox
    Friend WithEvents txtDPT_40 As New TextBox
    Friend WithEvents txtDPT_41 As New TextBox
    Friend WithEvents txtDPT_44 As New TextBox
    Friend TxtHeader As Object
    ' loadData's items, then the boxes SetTextValue saves, each from its key's row.
    Friend Sub VoTxtLoad()
        loadData()
        Dim items As Control() = CheckedItems()
        For n As Integer = 0 To items.Length - 1 Step 2
            If TypeOf items(n + 1) Is DateTimePicker Then
                LoadValueDateB(DirectCast(items(n), Label), DirectCast(items(n + 1), DateTimePicker))
            ElseIf items(n + 1) Is TxtC21 Then
                LoadValueInteger(DirectCast(items(n), Label), TxtC21)
            Else
                LoadValueString(DirectCast(items(n), Label), DirectCast(items(n + 1), TextBox))
            End If
        Next
    End Sub
    Friend Const ZERO As Integer = 0
End Class
