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
    ' The row id of a box not yet saved, and the Tbl_27INC columns that hold a cell's keys and value.
    Private DEFAULT_ID As Object = 0
    Private FIELD_Tag1 As Object = "Tagvalue1"
    Private FIELD_VALUE_NAME As Object = "DataInput"
    ' Reloads the rows saved for the company worked on and the year chosen.
    Private Sub GetData()
        myDataSet = New W23ACBLL.FormNoINC_BLL().GetFrom_INC29(_initiator)
        If Not myDataSet.Tables.Contains(TABLE_NAME) Then Exit Sub
        For Each r As DataRow In myDataSet.Tables(TABLE_NAME).Select("Fyear <> " & FinYear)
            myDataSet.Tables(TABLE_NAME).Rows.Remove(r)
        Next
    End Sub
    Private Function GetJenisPerusahaan() As Object
        Return Nothing
    End Function
    ' The two kinds of company whose capital (A) or shares not issued (B) have a limit.
    Private Const JENIS_PERUSAHAAN_A As String = "A"
    Private Const JENIS_PERUSAHAAN_B As String = "B"
    ' The row and column labels of the capital grid: their Tags are the numeric keys BindData and
    ' UpdateData store under TagValue/Tagvalue1.
    Private LabelBanyaknyaSaham As New Label With {.Tag = 1}
    Private LabelBentukAset As New Label With {.Tag = 2}
    Private LabelJumlahModal As New Label With {.Tag = 3}
    Private LabelJumlahPenyertaan As New Label With {.Tag = 4}
    Private LabelModalDasar As New Label With {.Tag = 5}
    Private LabelModalDisetor As New Label With {.Tag = 6}
    Private LabelModalDitempatkan As New Label With {.Tag = 7}
    Private LabelModalyangDisetorOlehPemilikpenuhi As New Label With {.Tag = 8}
    Private LabelNominalPenyertaan As New Label With {.Tag = 9}
    Private LabelNominalPerLembarSaham As New Label With {.Tag = 10}
    Private LabelPenyertaanDasar As New Label With {.Tag = 11}
    Private LabelPenyertaanDitempatkan As New Label With {.Tag = 12}
    Private LabelSahamPenyertaan As New Label With {.Tag = 13}
    Private LabelSahamyangdiperdagangkandipasar As New Label With {.Tag = 14}
    Private LabelTotalModal As New Label With {.Tag = 15}
    Private LabelTotalPenyertaan As New Label With {.Tag = 16}
    Private LabelvolumeSahamtidakditerbitkan As New Label With {.Tag = 17}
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
    ' The table of GetFrom_INC29 that holds the cells.
    Private TABLE_NAME As String = "Tbl_27INC"
    Private TextBanyaknyaSahamDisetor As New WebControl.WebTextBox
    Private TextNominalSahamDisetor As New WebControl.WebTextBox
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
    ' After the fetch, the boxes show the cells saved for the company and the year.
    Private Sub rnq()
        GetData()
        BindData()
    End Sub
    ' The worker the form starts when it loads runs the read steps (rnn) on the form's thread.
    Private Sub rnf_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles rnf.DoWork
        Invoke(New MyDelegate(AddressOf rnn))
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
