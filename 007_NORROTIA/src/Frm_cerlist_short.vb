Imports W23ACBLL.Token_BLL

''' <summary>
''' Reads stored certificate data from Token_BLL into ds_pfx when the form loads. Clicking OK
''' re-reads that data and builds a temporary table of decrypted serial numbers and flags. It then
''' filters that table by the search text and lists every PFX row whose flag matches, one checkbox
''' row per certificate.
''' </summary>
Public Class Frm_cerlist_short

    Dim ds_pfx As DataSet
  
    Private Sub Frm_cerlist_short_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim oTokenBLL As W23ACBLL.Token_BLL
        oTokenBLL = New W23ACBLL.Token_BLL
        ds_pfx = oTokenBLL.GetPFXInfo()

        oTokenBLL = Nothing
    End Sub

    Private Sub btn_close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_close.Click
        Me.Close()
    End Sub

    Private Sub btn_ok_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_ok.Click

        Dim oTokenBLL As W23ACBLL.Token_BLL
        oTokenBLL = New W23ACBLL.Token_BLL
        ds_pfx = oTokenBLL.GetPFXInfo()
        oTokenBLL = Nothing


        Dim dt_pfx As New DataTable("dt_pfx")
        Dim dc_seri As DataColumn = dt_pfx.Columns.Add("Serial Number", Type.GetType("System.String"))
        Dim dc_flag As DataColumn = dt_pfx.Columns.Add("Flag", Type.GetType("System.String"))
        
        Dim len_tbl As Integer
        ' Rows of PFX_Details and PFX are paired by the same index, so PFX needs at least this
        ' many rows in matching order.
        len_tbl = ds_pfx.Tables("PFX_Details").Rows.Count

        'masukin data dari tabel hasil query ke tabel temporari
        For s As Integer = 0 To len_tbl - 1
            Dim row_ As DataRow = dt_pfx.NewRow()
            row_.Item("flag") = ds_pfx.Tables("PFX").Rows(s).Item("flag")
            row_.Item("serial number") = EncriptDecript.Decrypt(ds_pfx.Tables("PFX_Details").Rows(s).Item("Serial Number").ToString())

            dt_pfx.Rows.Add(row_)
            dt_pfx.AcceptChanges()
        Next

        list_pfx.Items.Clear()
        'filter text box dengan serial number
        For Each row_ As DataRow In dt_pfx.Select("[Serial Number] Like '%" + txt_searchfile.Text.Trim.Replace("'", "''") + "%'")
            Dim row_noflag As DataRow
            ' The flag is inserted unquoted, and every PFX row with that flag is listed, so rows
            ' sharing a flag can appear more than once.
            For Each row_noflag In ds_pfx.Tables("PFX").Select("flag=" & row_.Item(1) & "")
                Dim lvi As ListViewItem
                lvi = list_pfx.Items.Add(EncriptDecript.Decrypt(row_noflag.Item(0).ToString.Trim))
                lvi.SubItems.Add(EncriptDecript.Decrypt(row_noflag.Item(1).ToString.Trim))
                ' Columns 2 and 3 are read as tick counts and shown as short dates.
                lvi.SubItems.Add(New Date(row_noflag.Item(2)).ToShortDateString())
                lvi.SubItems.Add(New Date(row_noflag.Item(3)).ToShortDateString())

                lvi.SubItems.Add(EncriptDecript.Decrypt(row_noflag.Item(4).ToString.Trim))
                lvi.SubItems.Add(EncriptDecript.Decrypt(row_noflag.Item(5).ToString.Trim))
                lvi.SubItems.Add(EncriptDecript.Decrypt(row_noflag.Item(6).ToString.Trim))


                ' These three values are shown as stored, without decryption.
                lvi.SubItems.Add(row_noflag("keyUsage"))
                lvi.SubItems.Add(row_noflag("extkey"))
                lvi.SubItems.Add(row_noflag("usernotice"))

            Next
        Next

    End Sub


End Class
