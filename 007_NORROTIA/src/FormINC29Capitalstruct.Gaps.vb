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
    Private JENIS_PERUSAHAAN_A As Object
    Private JENIS_PERUSAHAAN_B As Object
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
    Private MSG_BENTUK_ASET_MELEBIHI As Object
    Private MSG_MODAL_DISETOR_MELEBIHI As Object
    Private MSG_MODAL_KOSONG As Object
    Private MSG_MODAL_MELEBIHI As Object
    Private MSG_MODAL_MELEBIHI_BATAS As Object
    Private MSG_SAHAM_DIPERDAGANGKAN_KOSONG As Object
    Private MSG_SAHAM_DIPERDAGANGKAN_MELEBIHI As Object
    Private MSG_SAHAM_DISETOR_MELEBIHI As Object
    Private MSG_SAHAM_MELEBIHI As Object
    Private MSG_SAHAM_MELEBIHI_BATAS As Object
    Private MSG_SIMPAN_DATA As Object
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
    Private _initiator As Object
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
    ' The save is also run directly, not only as the worker's DoWork.
    Private Sub SaveForm_INC()
        SaveForm_INC(Nothing, Nothing)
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
