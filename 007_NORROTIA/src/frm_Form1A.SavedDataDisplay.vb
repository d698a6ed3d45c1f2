Imports W23AC.CLS.Log
Imports W23ACBLL

Partial Public Class frm_Form1A
    Inherits System.Windows.Forms.Form

#Region " Fields "

    ''' <summary>
    ''' Filter argument passed unchanged to GetData_Form1A together with the filing index.
    ''' </summary>
    Dim criterias As String

    ''' <summary>
    ''' Index of the saved filing that aGetData last loaded; it is kept after the load finishes.
    ''' </summary>
    Dim _idxinstantc As Integer

    ''' <summary>
    ''' Data-access object that exists only for the duration of one GetData_Form1A call in aGetData.
    ''' </summary>
    Dim _obgetdata As Form1A_BLL

    ''' <summary>
    ''' Dataset shared by aGetData and the aShow methods; it is non-Nothing only while aShowData
    ''' runs, so these methods display nothing when a control event fires them at any other time.
    ''' </summary>
    Dim _dsgetdata As DataSet

#End Region

#Region " Ham Load Du Lieu Tu Bang Instance "

    ''' <summary>
    ''' Returns the form to a blank state by unchecking the choices, clearing every combo selection
    ''' (index -1) and emptying the text boxes, then continues with aTruong_btl_1. It handles no
    ''' event, so choosing an auction option leaves loaded or entered data as it is.
    ''' </summary>
    Private Sub aTruong_btl()
        ' The date is set before the box is unchecked, so a later re-check starts from the current
        ' date rather than from a loaded one.
        chkngaygiaodichtrongky.Value = Date.Now
        chkngaygiaodichtrongky.Checked = False
        rad_hoatdongdaune_c.Checked = False
        rad_daudutuhanchele_c.Checked = False
        rad_cpvadoanhthusaukhicp_c.Checked = False
        rad_hddtpt_c.Checked = False
        rad_baocaoketqua_m.Checked = False
        rad_nguoiphutrach_m_Truong.Checked = False
        rad_BigFour.Checked = False
        rad_hangkhac_c.Checked = False
        rad_nopthuetheo_c_truong.Checked = False
        rad_nopthuetheo_m_truong.Checked = False
        rad_nuocngoai_c.Checked = False
        rad_trongnuoc_c.Checked = False
        rad_daidien_c_truong.Checked = False
        radUyQuyen_C.Checked = False
        rad_dieugiaotra_m_truong.Checked = False
        rad_chuyengiao_m_truong.Checked = False
        rad_daugia_c_truong.Checked = False
        rad_daugia_m_truong.Checked = False
        rad_doichieu_catkc.Checked = False
        rad_dvthucpham_c.Checked = False
        rad_nangluongvatlieu_c.Checked = False
        rad_cpchuyennodauquyen_c.Checked = False
        rad_theodanhsachdadang_c.Checked = False
        rad_cogiahan_c.Checked = False
        rad_namgiahan_c.Checked = False
        rad_phanhuadieu_c.Checked = False
        cboTenThanhVien.SelectedIndex = -1
        cboTheLoaiHoatDong.SelectedIndex = -1
        cboPhuongPhapLapBCLCTT.SelectedIndex = -1
        cboBaoCaoTheoLoaiHinh.SelectedIndex = -1
        cboMaThue.SelectedIndex = -1
        cboLoaiTien.SelectedIndex = -1
        cboLoaiCoDongPhatHanh.SelectedIndex = -1

        txtMaChungKhoan.Text = ""
        cboSanGiaoDich.SelectedIndex = -1
        txtTenChungKhoan.Text = ""

        txtSoCPPhoThong.Text = ""
        txtSoCPUuDai.Text = ""
        txtMaCoPhieu.Text = ""
        txtSDTLHC_Truong.Text = ""
        txtFaxLHC_Truong.Text = ""
        txtEmailLHC_Truong.Text = ""
        txtWebsiteLHC_Truong.Text = ""
        txtSoGiayPhepThanhLapHD_Truong.Text = ""
        txtNgayCapThanhLapHD_Truong.Text = ""
        txtNguoiCapThanhLapHD_Truong.Text = ""
        txtNoiDangKyKinhDoanh_Truong.Text = ""
        txtSoLanDieuChinhGPKD_Truong.Text = ""
        txtNgayDieuChinhGanNhatGPKD_Truong.Text = ""
        txtSoLuongNhanVien_Truong.Text = ""
        txtNganhNgheKinhDoanh_Truong.Text = ""
        txtVonDieuleDaGopTyDong.Text = ""
        txtTongSoCPDaPhatHanh.Text = ""
        txtCP_dutrobiphathanhdechuyendoi.Text = ""
        txtViTriDeTrenBCDKT_Truong.Text = ""
        txtSoCPDatBanCoSat5PhTongSoCP.Text = ""
        txtCPDaNiemYet.Text = ""
        txtCPDaHuyNiemYet.Text = ""
        txtSoLanThayDoiGPKD_Truong.Text = ""

        Call aTruong_btl_1()
    End Sub

    ''' <summary>
    ''' Loads one saved filing by index and displays it; the fetched dataset stays in _dsgetdata
    ''' until aShowData releases it.
    ''' </summary>
    Private Sub aGetData(ByVal adTruong2 As Integer)
        _obgetdata = New Form1A_BLL
        _idxinstantc = adTruong2
        _dsgetdata = _obgetdata.GetData_Form1A(env.aCommand, criterias, _idxinstantc)
        _obgetdata = Nothing
        Call aShowData()
    End Sub

    ''' <summary>
    ''' Nothing is shown unless GDT_Form1A has at least one row; in that case the grid and the
    ''' result ticks stay untouched even if their own tables hold data.
    ''' </summary>
    Private Sub aShowData()

        If Not _dsgetdata Is Nothing Then
            If Not _dsgetdata.Tables("GDT_Form1A") Is Nothing Then
                If _dsgetdata.Tables("GDT_Form1A").Rows.Count > 0 Then
                    ' Company details go first, so any row count written into txt_sodong_m at this
                    ' step exists before ValidatePromoter compares it with the filled grid.
                    Call aShowThongTinDoanhNghiepData()
                    Call aShowDataGridThanhLapCongTy()
                    aShowDnBanKhoanData()
                End If
            End If
        End If
        ' Releasing the dataset here makes later TextChanged and CheckedChanged calls to the aShow
        ' handlers skip their loading steps.
        _dsgetdata = Nothing

    End Sub

    ''' <summary>
    ''' Rebuilds dataGrid_C from the GDT_Tr4_Form1A table, one list item per row, then brings the
    ''' row count field up to the grid size. When fired by txtSoCPPhoThong outside a load, it only
    ''' clears the grid and runs ValidatePromoter.
    ''' </summary>
    Private Sub aShowDataGridThanhLapCongTy() Handles txtSoCPPhoThong.TextChanged

        ' Clearing first keeps a repeated load from appending the same rows twice.
        dataGrid_C.Items.Clear()
        Dim item1 As New ListViewItem

        If Not _dsgetdata Is Nothing Then
            If Not _dsgetdata.Tables("GDT_Tr4_Form1A") Is Nothing Then
                If _dsgetdata.Tables("GDT_Tr4_Form1A").Rows.Count > 0 Then
                    For Each dtrrow4 As DataRow In _dsgetdata.Tables("GDT_Tr4_Form1A").Rows
                        ' STT becomes the item text and the four values after it become subitems
                        ' in a fixed order, which has to match the column order of dataGrid_C.
                        item1 = dataGrid_C.Items.Add(aGiaTri(dtrrow4("STT"), ""))

                        item1.SubItems.Add(aGiaTri(dtrrow4("DonViTinhKhac"), ""))

                        item1.SubItems.Add(aGiaTri(dtrrow4("DuKienTongSoTienDau"), ""))

                        item1.SubItems.Add(aGiaTri(dtrrow4("DVT_KetQua"), ""))

                        item1.SubItems.Add(aGiaTri(dtrrow4("SoTienDaDau_kycuoi"), ""))

                    Next

                End If
            End If
        End If
        ValidatePromoter()

    End Sub

    ''' <summary>
    ''' Only ever raises txt_sodong_m and never lowers it. Val reads the leading number of the text
    ''' and gives 0 for empty text. Example: 3 grid rows with "2" in the field gives "3", with "5"
    ''' leaves "5", and with "" gives "3".
    ''' </summary>
    Sub ValidatePromoter()

        If Val(dataGrid_C.Items.Count) > Val(txt_sodong_m.Text) Then

            ' The Integer count goes into Text through implicit conversion.
            txt_sodong_m.Text = dataGrid_C.Items.Count

        End If

    End Sub

    ''' <summary>
    ''' For each GDT_Tr3_Form1A row, finds the lisViewHoatDong item whose first column equals the
    ''' row's KetQua_BC code, ticks it and writes DVT_KetQua into its third column. Items with no
    ''' matching row are never unchecked here.
    ''' </summary>
    Private Sub aShowDnBanKhoanData() Handles rad_trongnuoc_c.CheckedChanged

        If Not _dsgetdata Is Nothing Then
            If Not _dsgetdata.Tables("GDT_Tr3_Form1A") Is Nothing Then

                For Each dtrrow3 As DataRow In _dsgetdata.Tables("GDT_Tr3_Form1A").Rows
                    ' The Integer is compared with the item's first-column text, so the comparison
                    ' is numeric: a code of 12 matches an item showing "12".
                    Dim noidungKetQua As Integer = aGiaTri(dtrrow3("KetQua_BC"), "0")

                    For Each item1 As ListViewItem In lisViewHoatDong.Items
                        If noidungKetQua = item1.SubItems(0).Text Then
                            item1.Checked = True
                            item1.SubItems(2).Text = aGiaTri(dtrrow3("DVT_KetQua"), "0")
                            ' Only the first item with a matching code is updated; later items
                            ' with the same code stay as they were.
                            Exit For
                        End If
                    Next
                Next

            End If
        End If

    End Sub

    ''' <summary>
    ''' Copies the saved values into the visible controls by passing each source control and its
    ''' target choice controls, combo or text box to one of the aBao helpers. Sources passed with a
    ''' position 1, 2 or 3 are read three times, and each position goes to a different target text
    ''' box.
    ''' </summary>
    Private Sub aShowThongTinDoanhNghiepData() Handles rad_nuocngoai_c.CheckedChanged

        If Not _dsgetdata Is Nothing Then
            If Not _dsgetdata.Tables("GDT_Form1A") Is Nothing Then
                If _dsgetdata.Tables("GDT_Form1A").Rows.Count > 0 Then

                    Call aBaoTruong(txtNgayGiaoDichTrongKy, chkngaygiaodichtrongky)
                    Call aBaoVa2Truong(txtLanhVucHoatDong, rad_hoatdongdaune_c, rad_daudutuhanchele_c)
                    Call aBaoTruongChon(txtTenCuaThanhVien, cboTenThanhVien)
                    Call aBaoVa4Truong(txtHoatDongNgana, rad_PhatHanhCo_c, rad_UyQuyenPhatHanhCo_c, rad_TraCoTuc_c, rad_cpvadoanhthusaukhicp_c)
                    Call aBaoVaTruong(txtTheLoaiHoatDong, cboTheLoaiHoatDong)
                    Call aBaoVaTruong(txtPhanKhuc, rad_hddtpt_c, rad_hdddnochi_c, rad_hdmddttt_c)
                    Call aBaoVaTruong(txtPhuongPhapLapBCLCTT, cboPhuongPhapLapBCLCTT)
                    Call aBaoVaTruongKhac(txtBaoCaoTheoLoaiHinh, cboBaoCaoTheoLoaiHinh)
                    Call aBaoTruong(txtMaCopPhieu, txtMaChungKhoan)
                    Call aBaoVaTruong(txtDoiTuongLamDichVuKoToan, rad_baocaoketqua_c, rad_baocaoketqua_m)
                    Call aBaoVaTruong(txtDoiTuongLapBaoCao, rad_nguoiphutrach_c_Truong, rad_nguoiphutrach_m_Truong)
                    Call aBaoVaTruong(txtHangKiemToan, rad_BigFour, rad_hangkhac_c)
                    Call aBaoVaTruong(txtNopThueTNDN, rad_nopthuetheo_c_truong, rad_nopthuetheo_m_truong)
                    Call aBaoVaTruong(txtKieuCongTy, rad_nuocngoai_c, rad_trongnuoc_c)
                    Call aBaoVaTruongKhac(txtDoiTuongQuanLy, rad_daidien_c_truong, radUyQuyen_C)

                    ' For example, txtEmailLHC feeds txtEmailLHC_Truong at position 1,
                    ' txtSoLanDieuChinhGPKD_Truong at 2 and txtCP_dutrobiphathanhdechuyendoi at 3.
                    Call aBaoTruong(txtEmailLHC, txtEmailLHC_Truong, 1)
                    Call aBaoTruong(txtEmailLHC, txtSoLanDieuChinhGPKD_Truong, 2)
                    Call aBaoTruong(txtEmailLHC, txtCP_dutrobiphathanhdechuyendoi, 3)
                    Call aBaoTruong(txtWebsiteLHC, txtWebsiteLHC_Truong, 1)
                    Call aBaoTruong(txtWebsiteLHC, txtNgayDieuChinhGanNhatGPKD_Truong, 2)
                    Call aBaoTruong(txtWebsiteLHC, txtViTriDeTrenBCDKT_Truong, 3)
                    Call aBaoTruong(txtSoGiayPhepThanhLapHD, txtSoGiayPhepThanhLapHD_Truong, 1)
                    Call aBaoTruong(txtSoGiayPhepThanhLapHD, txtSoLuongNhanVien_Truong, 2)
                    Call aBaoTruong(txtSoGiayPhepThanhLapHD, txtSoCPDatBanCoSat5PhTongSoCP, 3)
                    Call aBaoTruong(txtNgayCapThanhLapHD, txtNgayCapThanhLapHD_Truong, 1)
                    Call aBaoTruong(txtNgayCapThanhLapHD, txtNganhNgheKinhDoanh_Truong, 2)
                    Call aBaoTruong(txtNgayCapThanhLapHD, txtCPDaNiemYet, 3)
                    Call aBaoTruong(txtNguoiCapThanhLapHD, txtNguoiCapThanhLapHD_Truong, 1)
                    Call aBaoTruong(txtNguoiCapThanhLapHD, txtVonDieuleDaGopTyDong, 2)
                    Call aBaoTruong(txtNguoiCapThanhLapHD, txtCPDaHuyNiemYet, 3)
                    Call aBaoTruong(txtNoiDangKyKinhDoanh, txtNoiDangKyKinhDoanh_Truong, 1)
                    Call aBaoTruong(txtNoiDangKyKinhDoanh, txtTongSoCPDaPhatHanh, 2)
                    Call aBaoTruong(txtNoiDangKyKinhDoanh, txtSoLanThayDoiGPKD_Truong, 3)

                    Call aBaoVaTruong(txtSoCoPhongThuHoi, rad_dieugiaotra_c_truong, rad_dieugiaotra_m_truong)
                    Call aBaoVaTruong(txtNganHangDangGiaoDich, cboSanGiaoDich)
                    Call aBaoVaTruong(txtGiaTriTaiSanVe, rad_chuyengiao_c_truong, rad_chuyengiao_m_truong)
                    Call aBaoVaTruongPhu(txtGiaDauGia, rad_daugia_c_truong, rad_daugia_m_truong)

                    Call aBaoTruong(txtTenCopPhieu, txtTenChungKhoan)
                    Call aBaoTruong(txt_sodong, txt_sodong_m)
                    Call aBaoTruong(txtSoCoPhieuBiTamNgung, txtSoCPPhoThong)
                    Call aBaoTruong(txtSoCPUuDaiBiTamNgung, txtSoCPUuDai)
                    Call aBaoTruong(txtMaCoPhieuBiTamNgung, txtMaCoPhieu)
                    Call aBaoTruong(txtSDTLHC, txtSDTLHC_Truong)
                    Call aBaoTruong(txtFaxLHC, txtFaxLHC_Truong)

                    Call aBaoVaTruong(txtSoKetTrongBang, rad_doichieu_soketoan, rad_doichieu_catkc)
                    Call aBaoVaTruong(txtSoKetNgoaiBang, rad_dvthucpham_c, rad_nangluongvatlieu_c)
                    Call aBaoVaTruong(txt_cptiencongtrinh, rad_cptiencongtrinh_c, rad_cpchuyennodauquyen_c)
                    Call aBaoVaTruong(txt_tennguoiphathanh, rad_dacuatoichuc_m, rad_theodanhsachdadang_c)
                    Call aBaoVaTruong(txt_danhsach1co_0ido_c, rad_ktgiatriuoctinh_khinoduoc_c, rad_cogiahan_c)
                    Call aBaoVaTruong(txt_traochole_c, rad__tamuytaiduong_c, rad_namgiahan_c)
                    Call aBaoVaTruong(txt_phanhuanoikoquang_c, rad_phanhuakhach_c, rad_phanhuadieu_c)

                    Call aBaoVa2Truong(txtNgayDauKyTaiChinh, cboMaThue)
                    Call aBaoVaTruong(txtNgayCuoiKyTaiChinh, cboLoaiTien)
                    Call aBaoTruongChon(txtLoaiCoDongPhatHanh, cboLoaiCoDongPhatHanh)

                End If
            End If
        End If

    End Sub

#End Region

End Class
