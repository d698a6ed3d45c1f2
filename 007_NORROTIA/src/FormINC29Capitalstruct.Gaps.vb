' Members that the pieces of FormINC29Capitalstruct use and no piece declares, written from their callers.
' Controls the code reads but the designer lacks are built and placed by InitializeComponent (below).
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
    ' The row and column labels of the capital grid in GroupBox1: their Tags are the numeric keys
    ' BindData and UpdateData store under TagValue/Tagvalue1.
    Private LabelBanyaknyaSaham As New Label With {.Tag = 1, .Text = "Number of shares", .AutoSize = True, .Location = New System.Drawing.Point(10, 41)}
    Private LabelBentukAset As New Label With {.Tag = 2, .Text = "In the form of assets", .AutoSize = True, .Location = New System.Drawing.Point(530, 179)}
    Private LabelJumlahModal As New Label With {.Tag = 3, .Text = "Amount", .AutoSize = True, .Location = New System.Drawing.Point(10, 93)}
    Private LabelJumlahPenyertaan As New Label With {.Tag = 4, .Text = "Participation amount", .AutoSize = True, .Location = New System.Drawing.Point(530, 93)}
    Private LabelModalDasar As New Label With {.Tag = 5, .Text = "Authorised", .AutoSize = True, .Location = New System.Drawing.Point(190, 20)}
    Private LabelModalDisetor As New Label With {.Tag = 6, .Text = "Paid up", .AutoSize = True, .Location = New System.Drawing.Point(410, 20)}
    Private LabelModalDitempatkan As New Label With {.Tag = 7, .Text = "Issued", .AutoSize = True, .Location = New System.Drawing.Point(300, 20)}
    Private LabelModalyangDisetorOlehPemilikpenuhi As New Label With {.Tag = 8, .Text = "Paid up by the owners", .AutoSize = True, .Location = New System.Drawing.Point(530, 153)}
    Private LabelNominalPenyertaan As New Label With {.Tag = 9, .Text = "Participation nominal value", .AutoSize = True, .Location = New System.Drawing.Point(530, 67)}
    Private LabelNominalPerLembarSaham As New Label With {.Tag = 10, .Text = "Nominal value per share", .AutoSize = True, .Location = New System.Drawing.Point(10, 67)}
    Private LabelPenyertaanDasar As New Label With {.Tag = 11, .Text = "Authorised", .AutoSize = True, .Location = New System.Drawing.Point(720, 20)}
    Private LabelPenyertaanDitempatkan As New Label With {.Tag = 12, .Text = "Issued", .AutoSize = True, .Location = New System.Drawing.Point(830, 20)}
    Private LabelSahamPenyertaan As New Label With {.Tag = 13, .Text = "Participation shares", .AutoSize = True, .Location = New System.Drawing.Point(530, 41)}
    Private LabelSahamyangdiperdagangkandipasar As New Label With {.Tag = 14, .Text = "Shares traded", .AutoSize = True, .Location = New System.Drawing.Point(10, 153)}
    Private LabelTotalModal As New Label With {.Tag = 15, .Text = "Total capital", .AutoSize = True, .Location = New System.Drawing.Point(10, 119)}
    Private LabelTotalPenyertaan As New Label With {.Tag = 16, .Text = "Total participation", .AutoSize = True, .Location = New System.Drawing.Point(530, 119)}
    Private LabelvolumeSahamtidakditerbitkan As New Label With {.Tag = 17, .Text = "Shares not issued", .AutoSize = True, .Location = New System.Drawing.Point(10, 179)}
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
    Private TextBanyaknyaSahamDisetor As WebControl.WebTextBox
    Private TextNominalSahamDisetor As WebControl.WebTextBox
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
    ' The designer procedure of this form, rnm, runs when the form loads. Built before it: the worker
    ' that the load starts, and the capital grid that BindData fills and CheckMod and SaveData read,
    ' each box beside its row label and under its column label.
    Private Sub InitializeComponent()
        Me.rnf = New System.ComponentModel.BackgroundWorker()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox With {.Name = "GroupBox1", .Location = New System.Drawing.Point(12, 516), .Size = New System.Drawing.Size(958, 204)}
        Me.txtBanyaknyaSahamBermodal = Cell("txtBanyaknyaSahamBermodal", 190, 38)
        Me.TextModalDisetorBanyaknyaSahamBermodal = Cell("TextModalDisetorBanyaknyaSahamBermodal", 300, 38)
        Me.TextBanyaknyaSahamDisetor = Cell("TextBanyaknyaSahamDisetor", 410, 38)
        Me.TextJumlahNominalPerLembarSaham = Cell("TextJumlahNominalPerLembarSaham", 190, 64)
        Me.TextModalDisetorJumlahNominalLembarSaham = Cell("TextModalDisetorJumlahNominalLembarSaham", 300, 64)
        Me.TextNominalSahamDisetor = Cell("TextNominalSahamDisetor", 410, 64)
        Me.TextModalditempatkulturKola = Cell("TextModalditempatkulturKola", 190, 90)
        Me.TextModalDisetorModaldiluarSahamModal = Cell("TextModalDisetorModaldiluarSahamModal", 300, 90)
        Me.TextModalDisetorModalDitempatkanSahamBermodal = Cell("TextModalDisetorModalDitempatkanSahamBermodal", 410, 90)
        Me.TextCapitalSdm = Cell("TextCapitalSdm", 190, 116)
        Me.Textpenuhi = Cell("Textpenuhi", 720, 38)
        Me.TextModalDisetorpenuhi = Cell("TextModalDisetorpenuhi", 830, 38)
        Me.TextModalDisetordaritabungan = Cell("TextModalDisetordaritabungan", 720, 64)
        Me.TextModalDisetordarideposito = Cell("TextModalDisetordarideposito", 830, 64)
        Me.Textpenyertaanlainnya = Cell("Textpenyertaanlainnya", 720, 90)
        Me.TextModalDisetordaridepositototal = Cell("TextModalDisetordaridepositototal", 830, 90)
        Me.TextTotalPenyertaan = Cell("TextTotalPenyertaan", 720, 116)
        Me.TextShahamdiperdagangkan = Cell("TextShahamdiperdagangkan", 190, 150)
        Me.TextSahamtidakditerbitkan = Cell("TextSahamtidakditerbitkan", 190, 176)
        Me.TextModaldisetorpenuhiBentukaset = Cell("TextModaldisetorpenuhiBentukaset", 720, 150)
        Me.TextBentukAsetnya = Cell("TextBentukAsetnya", 720, 176)
        Me.GroupBox1.Controls.AddRange(New Control() {LabelModalDasar, LabelModalDitempatkan, LabelModalDisetor, LabelPenyertaanDasar, LabelPenyertaanDitempatkan,
            LabelBanyaknyaSaham, txtBanyaknyaSahamBermodal, TextModalDisetorBanyaknyaSahamBermodal, TextBanyaknyaSahamDisetor, LabelSahamPenyertaan, Textpenuhi, TextModalDisetorpenuhi,
            LabelNominalPerLembarSaham, TextJumlahNominalPerLembarSaham, TextModalDisetorJumlahNominalLembarSaham, TextNominalSahamDisetor, LabelNominalPenyertaan, TextModalDisetordaritabungan, TextModalDisetordarideposito,
            LabelJumlahModal, TextModalditempatkulturKola, TextModalDisetorModaldiluarSahamModal, TextModalDisetorModalDitempatkanSahamBermodal, LabelJumlahPenyertaan, Textpenyertaanlainnya, TextModalDisetordaridepositototal,
            LabelTotalModal, TextCapitalSdm, LabelTotalPenyertaan, TextTotalPenyertaan,
            LabelSahamyangdiperdagangkandipasar, TextShahamdiperdagangkan, LabelModalyangDisetorOlehPemilikpenuhi, TextModaldisetorpenuhiBentukaset,
            LabelvolumeSahamtidakditerbitkan, TextSahamtidakditerbitkan, LabelBentukAset, TextBentukAsetnya})
        Me.Controls.Add(Me.GroupBox1)
    End Sub
    ' A box of the capital grid at (x, y) in GroupBox1.
    Private Function Cell(ByVal name As String, ByVal x As Integer, ByVal y As Integer) As WebControl.WebTextBox
        Return New WebControl.WebTextBox With {.Name = name, .Location = New System.Drawing.Point(x, y), .Size = New System.Drawing.Size(100, 20)}
    End Function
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
