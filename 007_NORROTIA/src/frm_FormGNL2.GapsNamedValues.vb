' Members that frm_FormGNL2 uses and no piece declares, written from their callers.
' The named values below (table, column, key, message and caption names) are values the code
' hides behind names: plain stand-ins holding an empty value (0, "" or False).
' Controls the code uses that no piece declares are made with the form (New), not placed on it.
Partial Public Class frm_FormGNL2
    Private Const Tbl_SPR_LANGUAGE As String = ""
    Private Const Tbl_SPR As String = ""
    Private Const Tbl_ADRS_AdtRpt As String = ""
    ' The company's financial year and the company worked on (as GlobalVariables and CLSCompny hold them).
    Private ReadOnly Property gsCPNY_FSC As Integer
        Get
            Return GlobalVariables.CurrentYear
        End Get
    End Property
    Private Const sFrm_AdtYrEndDate As String = ""
    Friend WithEvents rad_AdtYrEndDate As New RadioButton
    Private ReadOnly Property gsCPNY_CODE As Integer
        Get
            Return CLSCompny.c_CompId
        End Get
    End Property
    Private Const AppThaiBroker As String = ""
    Private Const sEmpty As String = ""
    ' The two GNL-2 form types the launchers open (M7: ITRRIT_GN1, ITRRIT_LHDN1).
    Private Const FrmType48 As String = "LHDNM_GNL2"
    ' Get_Data passes it where the data layer takes the company whose database holds the record.
    Private ReadOnly Property Year_Selected As Integer
        Get
            Return CLSCompny.c_CompId
        End Get
    End Property
    Friend WithEvents LabelProm1 As New Label
    Friend WithEvents LabelProm2 As New Label
    Friend WithEvents LabelProm3 As New Label
    Friend WithEvents LabelProm4 As New Label
    Friend WithEvents LabelProm5 As New Label
    Friend WithEvents LabelProm6 As New Label
    Friend WithEvents LabelProm7 As New Label
    Friend WithEvents LabelProm8 As New Label
    Friend WithEvents LabelProm9 As New Label
    Friend WithEvents LabelProm10 As New Label
    Friend WithEvents LabelProm11 As New Label
    Friend WithEvents LabelProm12 As New Label
    Friend WithEvents LabelProm14 As New Label
    Friend WithEvents LabelProm15 As New Label
    Friend WithEvents LabelProm16 As New Label
    Friend WithEvents LabelProm17 As New Label
    Friend WithEvents LabelProm18 As New Label
    Friend WithEvents LabelProm19 As New Label
    Friend WithEvents LabelProm20 As New Label
    Private Const TVal As String = ""
    Private Const TypeVal As Integer = 0
    Private Const FrmType22 As String = "ITR_GNL2"

    ' A database value as text; "" for a null.
    Private Function get_nvl(ByVal value As Object) As String
        If value Is Nothing OrElse IsDBNull(value) Then Return ""
        Return value.ToString
    End Function
    Friend WithEvents dtpDataComp1 As New DateTimePicker
    Friend WithEvents dtpDataComp2 As New DateTimePicker
    Friend WithEvents dtpDataComp3 As New DateTimePicker
    Friend WithEvents dtpDataComp4 As New DateTimePicker
    Friend WithEvents dtpDataComp5 As New DateTimePicker
    ' A label's Tag is the element name Save stores its field's value under (Tbl_FormGNL2.ElementName).
    Friend WithEvents lblDData_inputDt1 As New Label With {.Tag = "DData_inputDt1"}
    Friend WithEvents lblDData_inputDt2 As New Label With {.Tag = "DData_inputDt2"}
    Friend WithEvents lblDataApprovazione As New Label With {.Tag = "DataApprovazione"}
    Friend WithEvents lblDataChiusura As New Label With {.Tag = "DataChiusura"}
    Friend WithEvents lblDataComp1 As New Label
    Friend WithEvents lblDataComp2 As New Label
    Friend WithEvents lblDataComp3 As New Label
    Friend WithEvents lblDataComp4 As New Label
    Friend WithEvents lblDataComp5 As New Label
    Friend WithEvents lblDataDeposito As New Label With {.Tag = "DataDeposito"}
    Friend WithEvents lblDataFirma As New Label With {.Tag = "DataFirma"}
    Friend WithEvents lblDproc As New Label With {.Tag = "Dproc"}
    Friend WithEvents lblNomeRap As New Label With {.Tag = "NomeRap"}
    Friend WithEvents lblRscodfisc As New Label With {.Tag = "Rscodfisc"}
    Friend WithEvents lblRscodfiscComp As New Label
    Friend WithEvents lblRscodpiva As New Label With {.Tag = "Rscodpiva"}
    Friend WithEvents lblRscodpivaComp As New Label
    Friend WithEvents lblRsrfcann As New Label With {.Tag = "Rsrfcann"}
    Friend WithEvents lblStatoRap As New Label With {.Tag = "StatoRap"}
    Friend WithEvents tbxRscodfiscComp As New TextBox
    Friend WithEvents tbxRscodpivaComp As New TextBox

    ' The program title that message boxes show (the shared AppTitle).
    Private NotInheritable Class frm_ACmain
        Friend Shared ReadOnly Property AppTitle As String
            Get
                Return Global.NORROTIA.AppTitle
            End Get
        End Property
        ' The company the form's records are saved for (FormGNL2_BLL.Insert takes its id).
        Friend Shared ReadOnly Property ConnectionString As Integer
            Get
                Return Global.NORROTIA.CompanyID
            End Get
        End Property
    End Class
    ' The column of Tbl_FormGNL2 that holds an element's value.
    Private Const TypeCode As String = "DataInput"
End Class
