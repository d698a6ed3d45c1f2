' Members that the pieces of FormINC29Capitalstruct use and no piece declares, written from their callers.
' Controls the code reads but the designer lacks are created with the form (As New) and not placed on it.
Partial Class FormINC29Capitalstruct
    Private BATAS_MODAL As Object
    Private BATAS_SAHAM As Object
    Friend NotInheritable Class DBApp
        ''' <summary>Null or DBNull as empty text.</summary>
        Public Shared Function GetString(ParamArray args() As Object) As Object
            If args(0) Is Nothing OrElse IsDBNull(args(0)) Then Return ""
            Return CStr(args(0))
        End Function
        ''' <summary>The value, or the default when it is Nothing or DBNull.</summary>
        Public Shared Function IfNull(ParamArray args() As Object) As Object
            If args(0) Is Nothing OrElse IsDBNull(args(0)) Then Return If(args.Length > 1, args(1), "")
            Return args(0)
        End Function
    End Class
    Private DEFAULT_ID As Object
    Private FIELD_Tag1 As Object
    Private FIELD_VALUE_NAME As Object
    Private Sub GetData()
    End Sub
    Private Function GetJenisPerusahaan() As Object
        Return Nothing
    End Function
    ' The two kinds of company whose capital (A) or shares not issued (B) have a limit.
    Private Const JENIS_PERUSAHAAN_A As String = "A"
    Private Const JENIS_PERUSAHAAN_B As String = "B"
    Private LabelBanyaknyaSaham As Object
    Private LabelBentukAset As Object
    Private LabelJumlahModal As Object
    Private LabelJumlahPenyertaan As Object
    Private LabelModalDasar As Object
    Private LabelModalDisetor As Object
    Private LabelModalDitempatkan As Object
    Private LabelModalyangDisetorOlehPemilikpenuhi As Object
    Private LabelNominalPenyertaan As Object
    Private LabelNominalPerLembarSaham As Object
    Private LabelPenyertaanDasar As Object
    Private LabelPenyertaanDitempatkan As Object
    Private LabelSahamPenyertaan As Object
    Private LabelSahamyangdiperdagangkandipasar As Object
    Private LabelTotalModal As Object
    Private LabelTotalPenyertaan As Object
    Private LabelvolumeSahamtidakditerbitkan As Object
    ' The messages of CheckMod's checks and of a save that succeeded.
    Private Const MSG_BENTUK_ASET_MELEBIHI As String = "Shares paid up in the form of assets should not exceed the shares not issued."
    Private Const MSG_MODAL_DISETOR_MELEBIHI As String = "Participation amount paid up should not exceed the capital paid up."
    Private Const MSG_MODAL_KOSONG As String = "Please enter the capital."
    Private Const MSG_MODAL_MELEBIHI As String = "Participation amount should not exceed the capital amount."
    Private Const MSG_MODAL_MELEBIHI_BATAS As String = "Capital exceeds the limit for this kind of company."
    Private Const MSG_SAHAM_DIPERDAGANGKAN_KOSONG As String = "Please enter the shares traded."
    Private Const MSG_SAHAM_DIPERDAGANGKAN_MELEBIHI As String = "Value should not exceed the shares traded."
    Private Const MSG_SAHAM_DISETOR_MELEBIHI As String = "Participation shares paid up should not exceed the shares paid up."
    Private Const MSG_SAHAM_MELEBIHI As String = "Participation shares should not exceed the number of shares."
    Private Const MSG_SAHAM_MELEBIHI_BATAS As String = "Shares not issued exceed the limit for this kind of company."
    Private Const MSG_SIMPAN_DATA As String = "Record saved successfully."
    Friend NotInheritable Class NCSbmain
        Public Shared Action As Object
    End Class
    ' A table name the code hides: a plain stand-in holding "".
    Private TABLE_NAME As String = ""
    Private TextBanyaknyaSahamDisetor As Object
    Private TextNominalSahamDisetor As Object
    Friend WithEvents WebTextBox12 As New WebControl.WebTextBox
    Friend WithEvents WebTextBox2 As New WebControl.WebTextBox
    Friend WithEvents WebTextBox28 As New WebControl.WebTextBox
    Friend WithEvents WebTextBox29 As New WebControl.WebTextBox
    Friend WithEvents WebTextBox3 As New WebControl.WebTextBox
    Friend WithEvents WebTextBox7 As New WebControl.WebTextBox
    Friend WithEvents WebTextBox8 As New WebControl.WebTextBox
    ' The company worked on, for which Insert29 saves.
    Private ReadOnly Property _initiator As Integer
        Get
            Return CLSCompny.c_CompId
        End Get
    End Property
    Private Sub rnq()
    End Sub
    Private Sub rnu()
    End Sub
End Class
Partial Class FormINC29Capitalstruct
    ' rnp binds each cell: a row label (and a column label) with the box that holds the value.
    Private Sub rnn(ByVal mlabel As Label, ByVal mtext As TextBox)
        BindData(mlabel, mtext)
    End Sub
    Private Sub rnn(ByVal mlabel As Label, ByVal mlabel1 As Label, ByVal mtext As TextBox)
        BindData(mlabel, mlabel1, mtext)
    End Sub
End Class
Partial Class FormINC29Capitalstruct
    ' The save step SimpanData runs before Insert29: it stages every box at once.
    Private Sub SaveForm_INC()
        SaveData()
    End Sub
End Class
Partial Class FormINC29Capitalstruct
    ' The designer procedure of this form is rnm.
    Private Sub InitializeComponent()
        rnm()
    End Sub
    ''' <summary>
    ''' The worker's save step: every box that BindData fills is sent back through UpdateData,
    ''' in the same order.
    ''' </summary>
    Private Sub SaveData()
        UpdateData(LabelTotalModal, TextCapitalSdm)
        UpdateData(LabelBanyaknyaSaham, LabelModalDasar, txtBanyaknyaSahamBermodal)
        UpdateData(LabelBanyaknyaSaham, LabelModalDitempatkan, TextModalDisetorBanyaknyaSahamBermodal)
        UpdateData(LabelBanyaknyaSaham, LabelModalDisetor, TextBanyaknyaSahamDisetor)
        UpdateData(LabelNominalPerLembarSaham, LabelModalDasar, TextJumlahNominalPerLembarSaham)
        UpdateData(LabelNominalPerLembarSaham, LabelModalDitempatkan, TextModalDisetorJumlahNominalLembarSaham)
        UpdateData(LabelNominalPerLembarSaham, LabelModalDisetor, TextNominalSahamDisetor)
        UpdateData(LabelJumlahModal, LabelModalDasar, TextModalditempatkulturKola)
        UpdateData(LabelJumlahModal, LabelModalDitempatkan, TextModalDisetorModaldiluarSahamModal)
        UpdateData(LabelJumlahModal, LabelModalDisetor, TextModalDisetorModalDitempatkanSahamBermodal)
        UpdateData(LabelTotalPenyertaan, TextTotalPenyertaan)
        UpdateData(LabelSahamPenyertaan, LabelPenyertaanDasar, Textpenuhi)
        UpdateData(LabelSahamPenyertaan, LabelPenyertaanDitempatkan, TextModalDisetorpenuhi)
        UpdateData(LabelNominalPenyertaan, LabelPenyertaanDasar, TextModalDisetordaritabungan)
        UpdateData(LabelNominalPenyertaan, LabelPenyertaanDitempatkan, TextModalDisetordarideposito)
        UpdateData(LabelJumlahPenyertaan, LabelPenyertaanDasar, Textpenyertaanlainnya)
        UpdateData(LabelJumlahPenyertaan, LabelPenyertaanDitempatkan, TextModalDisetordaridepositototal)
        UpdateData(LabelSahamyangdiperdagangkandipasar, TextShahamdiperdagangkan)
        UpdateData(LabelvolumeSahamtidakditerbitkan, TextSahamtidakditerbitkan)
        UpdateData(LabelModalyangDisetorOlehPemilikpenuhi, TextModaldisetorpenuhiBentukaset)
        UpdateData(LabelBentukAset, TextBentukAsetnya)
    End Sub
End Class
