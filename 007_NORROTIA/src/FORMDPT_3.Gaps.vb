' Members that the pieces of FORMDPT_3 use and no piece declares, written from their callers.
' Values the code hides or that no caller shows (constants given "", fields left unset, lookups that
' give "", 0 or Nothing) are plain stand-ins holding the type's empty value; nothing is decoded.
Partial Class FORMDPT_3
    Friend Sub Add_Total_I_IIC()
    End Sub
    Friend WithEvents cb_01_09_1_1_I_2 As New ComboBox
    Friend WithEvents cb_01_09_1_1_II_2 As New ComboBox
    Friend Sub CheckValueNum(ByVal arg1 As Object, ByVal arg2 As Object)
    End Sub
    Friend Const CLOSE_KUTIP As String = ""
    Friend CmbOption As Object
    Friend CmbOption2 As Object
    Friend NotInheritable Class Constant
        Public Const TIGA As String = ""
        Public Const ZERO As String = ""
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
    Friend FIELD_DATA_INPUT As Object
    Friend FIELD_FLAG_C1 As Object
    Friend Const FLAGC1 As String = ""
    Friend Sub frmbuttonVisible(ByVal arg1 As Object)
    End Sub
    Friend Sub frmLock(ByVal arg1 As Object, ByVal arg2 As Object, ByVal arg3 As Object, ByVal arg4 As Object, ByVal arg5 As Object, ByVal arg6 As Object, ByVal arg7 As Object, ByVal arg8 As Object, ByVal arg9 As Object, ByVal arg10 As Object)
    End Sub
    Friend Sub GetValeuTxt()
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
    Friend WithEvents lblDPT_01 As New Label
    Friend WithEvents lblDPT_02 As New Label
    Friend WithEvents lblDPT_03 As New Label
    Friend WithEvents lblDPT_04 As New Label
    Friend WithEvents lblDPT_05 As New Label
    Friend WithEvents lblDPT_06 As New Label
    Friend WithEvents lblDPT_07 As New Label
    Friend WithEvents lblDPT_08 As New Label
    Friend WithEvents lblDPT_09 As New Label
    Friend WithEvents lblDPT_10 As New Label
    Friend WithEvents lblDPT_11 As New Label
    Friend WithEvents lblDPT_12 As New Label
    Friend WithEvents lblDPT_13 As New Label
    Friend WithEvents lblDPT_14 As New Label
    Friend WithEvents lblDPT_15 As New Label
    Friend WithEvents lblDPT_16 As New Label
    Friend WithEvents lblDPT_17 As New Label
    Friend WithEvents lblDPT_18 As New Label
    Friend WithEvents lblDPT_19 As New Label
    Friend WithEvents lblDPT_20 As New Label
    Friend WithEvents lblDPT_21 As New Label
    Friend WithEvents lblDPT_22 As New Label
    Friend WithEvents lblDPT_23 As New Label
    Friend WithEvents lblDPT_24 As New Label
    Friend WithEvents lblDPT_25 As New Label
    Friend WithEvents lblDPT_26 As New Label
    Friend WithEvents lblDPT_27 As New Label
    Friend WithEvents lblDPT_28 As New Label
    Friend WithEvents lblDPT_29 As New Label
    Friend WithEvents lblDPT_30 As New Label
    Friend WithEvents lblDPT_33 As New Label
    Friend WithEvents lblDPT_34 As New Label
    Friend WithEvents lblDPT_35 As New Label
    Friend WithEvents lblDPT_36 As New Label
    Friend WithEvents lblDPT_37 As New Label
    Friend WithEvents lblDPT_38 As New Label
    Friend WithEvents lblDPT_39 As New Label
    Friend WithEvents lblDPT_40 As New Label
    Friend WithEvents lblDPT_41 As New Label
    Friend WithEvents lblDPT_43 As New Label
    Friend WithEvents lblDPT_44 As New Label
    Friend WithEvents lblDPT_45 As New Label
    Friend WithEvents lblSNRF As New Label
    Friend n67586e98fad27da0b9968bc0 As Object
    Friend Const NAME_ELEMENT As String = ""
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
    Friend Function Pesan(ByVal id As Object) As String
        ' Hidden-value text lookup: plain stand-in, gives "" for every id.
        Return ""
    End Function
    Friend Const QuarterNo As String = ""
    Public resdil As System.Windows.Forms.DialogResult
    Friend sMasterRecordId As Integer
    Friend Const TABLED_DAFTAR_PERNYATAAN As String = ""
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
    Friend Sub VoTxtLoad()
    End Sub
    Friend ZERO As Object
End Class
