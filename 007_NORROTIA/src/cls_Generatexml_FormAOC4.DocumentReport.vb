Imports System.Text
Imports System.Web
Imports W23ACBLL.cls_DAL
Imports W23ACEntity
Imports WebUtilCs23AC.Utilities
Partial Public Class cls_Generatexml_FormAOC4
    ''' <summary>
    ''' Shared output buffer that GenerateXmlAbredam appends to and then writes out. Nothing
    ''' here creates or clears it, so it must be assigned before that method runs, and a second
    ''' call adds to the text left by the first.
    ''' </summary>
    Private txtstr As StringBuilder
    ''' <summary>
    ''' Source tables for the report rows and every lookup below. Each reader checks it for
    ''' Nothing before use and falls back to an empty result.
    ''' </summary>
    Private ds As DataSet

    ''' <summary>
    ''' Walks the Document_Type rows in table order and appends text for each by its Data_Type:
    ''' group and text rows write the element name, plus the header value when Is_Header is
    ''' Value_Y. Column rows write a bold label and a line break. The whole buffer then goes to
    ''' PdfPath.
    ''' </summary>
    Sub GenerateXmlAbredam(ByVal PdfPath As String)
        Dim dr As DataRow
        txtstr.Append("Informasi Mengenai Legalisasi")
        If Not ds Is Nothing Then
            If Not ds.Tables(Document_Type) Is Nothing Then
                For Each dr In ds.Tables(Document_Type).Rows
                    ' RmvNull with an empty default lets a null Data_Type fall through every
                    ' branch, so that row adds nothing.
                    If RmvNull(dr(Data_Type), "") = Data_Type_Group Then
                        txtstr.Append(" <b>" & RmvPrmk(dr(Element_Name)).Trim)
                        If RmvNull(dr(Is_Header), "") = Value_Y Then
                            txtstr.Append(Str_Cmm & RmvPrmk(dr(Header_Value)).Trim)
                        End If
                        txtstr.Append(" </div>")
                    ElseIf RmvNull(dr(Data_Type), "") = Data_Type_Column Then
                        txtstr.Append("<b>" & RmvPrmk(dr(Element_Name)).Trim & " : </b>" & System.Environment.NewLine)
                    ElseIf RmvNull(dr(Data_Type), "") = Data_Type_Text Then
                        txtstr.Append(" <b>" & RmvPrmk(dr(Element_Name)).Trim)
                        If RmvNull(dr(Is_Header), "") = Value_Y Then
                            txtstr.Append(Str_Cmm & RmvPrmk(dr(Header_Value)).Trim)
                        End If
                        txtstr.Append(" </div>")
                        ' For text rows, Break_By takes precedence over Row_Span. With
                        ' Break_By set, the raw header value is appended; with Row_Span 0, it
                        ' goes through FormatValue first. With Row_Span 1, nothing is added
                        ' before the closing element name.
                        If RmvNull(dr(Break_By), "") = Value_Y Then
                            txtstr.Append(RmvNull(RmvPrmk(dr(Header_Value))))
                        ElseIf RmvNull(dr(Row_Span), "") = "1" Then
                        ElseIf RmvNull(dr(Row_Span), "") = "0" Then
                            txtstr.Append(RmvNull(FormatValue(RmvPrmk(dr(Header_Value)))))
                        End If
                        txtstr.Append("<b>" & RmvPrmk(dr(Element_Name)).Trim & " </div>")
                    End If
                Next
            End If
        End If
        ' WriteAllText replaces any existing file at PdfPath with the full buffer.
        System.IO.File.WriteAllText(PdfPath, txtstr.ToString())
    End Sub

    ''' <summary>
    ''' Maps a row number, compared against the CDec_Populer constants, to a numbered section
    ''' heading. Any other number gives an empty string.
    ''' </summary>
    Private Function GetTitleName(ByVal vrownum As Integer) As String
        Dim rtnval As String = ""
        Select Case vrownum
            Case CDec_Populer.CDec_438
                rtnval = "I. Impor Belas Bulan - Melalui Pelabuhan Pemasukan BC"
            Case CDec_Populer.CDec_473
                rtnval = "II. Impor Triwulanan Melalui Kantor Sendiri"
            Case CDec_Populer.CDec_495
                rtnval = "III. Impor Triwulanan Dengan Kiriman Melalui Pos Dan Lainnya"
            Case CDec_Populer.CDec_519
                rtnval = "IV. Impor Triwulanan Bebas Bea Memakai Surat PIB"
            Case CDec_Populer.CDec_544
                rtnval = "V. Estimasi Impor Semua Komoditi"
            Case CDec_Populer.CDec_561
                rtnval = "VI. Realisasi Ekspor Enam Komoditi"
            Case CDec_Populer.CDec_599
                rtnval = "VII. Restitusi BMKT"
            Case CDec_Populer.CDec_621
                rtnval = "VIII. Dana Cadangan Tahun Lalu - Periode Triwulan"
            Case CDec_Populer.CDec_645
                rtnval = "IX. Realisasi Penerimaan Negara "
            Case CDec_Populer.CDec_678
                rtnval = "X. E K S P O R"
            Case CDec_Populer.CDec_705
                rtnval = "XI. Jumlah Surat Keputusan Penangguhan Bea Masuk dan Keputusan Pembebasan Bea Masuk "
            Case CDec_Populer.CDec_722
                rtnval = "XII. FASILITAS FISKAL DI BIDANG IMPOR"
            Case CDec_Populer.CDec_750
                rtnval = "XIII. Nilai CIF Masuk - Melalui Pelabuhan Pemasukan Menurut Negara Asal Barang"
        End Select
        GetTitleName = rtnval
    End Function

    ''' <summary>
    ''' Looks up the first Document_Source row whose filter is SeqNo joined with the row number
    ''' and returns its trimmed Row_Num. It returns an empty string when the dataset, table or
    ''' match is missing.
    ''' </summary>
    Private Function GetStrHalaman(ByVal vrownum As Integer) As String
        Dim rtnstr As String = ""
        If Not ds Is Nothing Then
            If Not ds.Tables(Document_Source) Is Nothing Then
                ' The filter expression is built by plain concatenation, so SeqNo must hold
                ' the column part of the condition that the number completes.
                Dim drDoc() As System.Data.DataRow = ds.Tables(Document_Source).Select(SeqNo & vrownum)
                If drDoc.Length > 0 Then
                    rtnstr = RmvPrmk(drDoc(0)(Row_Num)).Trim
                End If
            End If
        End If
        Return rtnstr
    End Function

    ''' <summary>
    ''' Finds the first Jenis_Report_Dinamis row that matches the trimmed name and returns its
    ''' trimmed Kode_Jenis. It returns an empty string when nothing matches.
    ''' </summary>
    Private Function GetDinamisWarehouse(ByVal vWar As String) As String
        Dim rtnstr As String = ""
        If Not ds Is Nothing Then
            If Not ds.Tables(Jenis_Report_Dinamis) Is Nothing Then
                ' The trimmed name is placed between the Nama_Jenis and Tanda_Kutip fragments
                ' to form the Select condition.
                Dim drDoc() As System.Data.DataRow = ds.Tables(Jenis_Report_Dinamis).Select(Nama_Jenis & vWar.Trim & Tanda_Kutip)
                If drDoc.Length > 0 Then
                    rtnstr = RmvPrmk(drDoc(0)(Kode_Jenis)).Trim
                End If
            End If
        End If
        Return rtnstr
    End Function

    ''' <summary>
    ''' Formats the number, then trims and lower-cases the text before matching it against the
    ''' Case list.
    ''' </summary>
    Private Function GetValueCode(ByVal vnum As Integer) As String
        Dim rtnstr As String = ""
        Select Case FormatValue(vnum).Trim.ToLower
            Case ""
                rtnstr = ""
            Case ""
                rtnstr = ""
            Case ""
                rtnstr = ""
            Case ""
                rtnstr = ""
            Case ""
                rtnstr = ""
            Case ""
                rtnstr = ""
            Case ""
                rtnstr = ""
            Case "".ToLower
                rtnstr = ""
            Case Else
                rtnstr = ""
        End Select
        Return rtnstr
    End Function

    ''' <summary>
    ''' Matches the text case- and whitespace-insensitively against four fixed phrases and
    ''' returns a two-digit code. The phrases are also trimmed and lower-cased, so matching is
    ''' symmetric.
    ''' </summary>
    Private Function StrToCodeTypeGateway(ByVal vstr As String) As String
        ' Left unassigned, so text that matches no phrase returns Nothing rather than an empty
        ' string.
        Dim rtnstr As String
        Select Case vstr.Trim.ToLower
            Case "kertas formulir aslinya.".Trim.ToLower
                rtnstr = "01"
            Case "cara menyalin, memberi konsep dan konsep pokok.".Trim.ToLower
                rtnstr = "02"
            Case "surat taanya".Trim.ToLower
                rtnstr = "03"
            Case "sementara.".Trim.ToLower
                rtnstr = "04"
        End Select
        Return rtnstr
    End Function


    ''' <summary>
    ''' Maps an upper-case month name to a two-digit string. Matching is exact, so lower-case or
    ''' padded names return an empty string.
    ''' </summary>
    Private Function ConvertMonth(ByVal vstr As String) As String
        Dim rtnstr As String = ""
        Select Case vstr
            Case "JANUARI"
                rtnstr = "01"
            Case "FEBRUARI"
                rtnstr = "02"
            Case "MARET"
                rtnstr = "03"
            Case "APRIL"
                rtnstr = "04"
            Case "MEI"
                rtnstr = "05"
            Case "JUNI"
                rtnstr = "06"
            Case "JULI"
                rtnstr = "07"
            Case "AGUSTUS"
                rtnstr = "08"
            Case "SEPTEMBER"
                rtnstr = "09"
            Case "OKTOBER"
                rtnstr = "10"
            Case "NOVEMBER"
                rtnstr = "11"
            Case "DESEMBER"
                rtnstr = "12"
        End Select
        Return rtnstr
    End Function

    ''' <summary>
    ''' Builds a lower-case Roman numeral one decimal digit at a time, lowest digit first,
    ''' prepending each digit's letters to buf. Zero returns "nihil", and a negative number gets
    ''' a leading minus on the numeral of its absolute value.
    ''' </summary>
    Private Function ConvInt2Roman(ByVal Int As Integer) As String
        If Int = 0 Then
            Return "nihil"
        End If

        Dim num As Integer = Math.Abs(Int)
        Dim buf As String = ""
        Dim i As Integer
        ' Each pass takes num Mod 10 with the letter at position i as the unit, then drops
        ' that digit. For example, 7 on the first pass gives "v" followed by two "i"
        ' characters, which makes "vii". Later passes see digit 0 and leave buf unchanged.
        For i = 1 To Len("ivxlcdm") Step 2
            Select Case num Mod 10
                Case 0, 1, 2, 3
                    ' PadLeft grows buf by exactly the digit's count of unit letters, so
                    ' digits 0 to 3 prepend zero to three copies of the letter.
                    buf = buf.PadLeft(num Mod 10 + Len(buf), Mid("ivxlcdm", i, 1))
                Case 4
                    buf = Mid("ivxlcdm", i, 2) & buf
                Case 5, 6, 7, 8
                    buf = Mid("ivxlcdm", i + 1, 1) & buf.PadLeft(num Mod 10 - 5 + Len(buf), Mid("ivxlcdm", i, 1))
                Case 9
                    buf = Mid("ivxlcdm", i, 1) & Mid("ivxlcdm", i + 2, 1) & buf
            End Select
            num = num \ 10
        Next i
        ' Any value still left in num after all four passes is shown as that many leading
        ' dots.
        buf = buf.PadLeft(num + Len(buf), ".")
        If Int < 0 Then
            buf = "-" & buf
        End If

        Return buf
    End Function

    ''' <summary>
    ''' Returns the Kode_Valen of the first Negara_Asal row that matches the trimmed country
    ''' code, or an empty string when the table is empty or nothing matches.
    ''' </summary>
    Private Function GetMataUang(ByVal vkodenegara As String) As String
        Dim rtnval As String = ""
        If Not ds Is Nothing Then
            If Not ds.Tables(Negara_Asal) Is Nothing Then
                If ds.Tables(Negara_Asal).Rows.Count > 0 Then
                    Dim dropr() As System.Data.DataRow = ds.Tables(Negara_Asal).Select(Kod_Neg & vkodenegara.Trim & Tanda_Kutip)
                    If dropr.Length > 0 Then
                        rtnval = CStr(RmvNull(dropr(0)(Kode_Valen), ""))
                    End If
                End If
            End If
            ' This Return sits inside the dataset check, so when ds is Nothing the function
            ' ends without one and returns Nothing.
            Return rtnval
        End If
    End Function

    ''' <summary>
    ''' Joins the non-empty parts in order and puts Str_Cmm after each one, so the result keeps
    ''' a trailing separator. For example, ("kg", "", "5") gives "kg", Str_Cmm, "5", Str_Cmm,
    ''' and three empty parts give "".
    ''' </summary>
    Private Function Str_Cmm_Double_Q(ByVal vMeasure As String, ByVal vCurr As String, ByVal vArmun As String) As String
        Dim rtnstr As String = ""
        If Not vMeasure = "" Then rtnstr = vMeasure & Str_Cmm
        If Not vCurr = "" Then rtnstr = rtnstr & vCurr & Str_Cmm
        If Not vArmun = "" Then rtnstr = rtnstr & vArmun & Str_Cmm
        Return rtnstr
    End Function
End Class
