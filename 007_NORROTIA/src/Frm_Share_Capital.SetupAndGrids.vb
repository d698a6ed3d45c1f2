Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports WebControl
Imports Brasatia.Web.WebUtil23AC
Imports WebWinFormsUI


Partial Public Class Frm_Share_Capital
    Inherits System.Windows.Forms.Form

    Friend WithEvents txt_6510_kh_mp_dk As WebControl.WebTextBox
    Friend WithEvents txt_6511_Tien_kh_mp_dk As WebControl.WebTextBox
    Friend WithEvents txt_6512_Nhadat_kh_mp_dk As WebControl.WebTextBox
    Friend WithEvents txt_6513_Hangtonkho_kh_mp_dk As WebControl.WebTextBox
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents txt_6591_kh_mp_dk As WebControl.WebTextBox
    Friend WithEvents txt_6592_kh_mp_dk As WebControl.WebTextBox
    Friend WithEvents txt_6590_kh_mp_dk As WebControl.WebTextBox
    Friend WithEvents txt_6600_ck_mp_dk As WebControl.WebTextBox
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents txt_6610_ck_mp_dk As WebControl.WebTextBox
    Friend WithEvents txt_6611_ck_mp_dk As WebControl.WebTextBox
    Friend WithEvents txt_6612_ck_mp_dk As WebControl.WebTextBox
    Friend WithEvents txt_6613_ck_mp_dk As WebControl.WebTextBox
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents txt_6591_ck_mp_dk As WebControl.WebTextBox
    Friend WithEvents txt_6592_ck_mp_dk As WebControl.WebTextBox
    Friend WithEvents txt_6590_ck_mp_dk As WebControl.WebTextBox
    Friend WithEvents txt_6600_kh_mp_cky_1 As WebControl.WebTextBox
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents txt_6610_kh_mp_cky_1 As WebControl.WebTextBox
    Friend WithEvents txt_6611_kh_mp_cky_1 As WebControl.WebTextBox
    Friend WithEvents txt_6612_kh_mp_cky_1 As WebControl.WebTextBox
    Friend WithEvents txt_6613_kh_mp_cky_1 As WebControl.WebTextBox
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents txt_6591_kh_mp_cky_1 As WebControl.WebTextBox
    Friend WithEvents txt_6592_kh_mp_cky_1 As WebControl.WebTextBox
    Friend WithEvents txt_6590_kh_mp_cky_1 As WebControl.WebTextBox
    Friend WithEvents txt_6600_ck_mp_cky_1 As WebControl.WebTextBox
    Friend WithEvents Label51 As System.Windows.Forms.Label
    Friend WithEvents txt_6610_ck_mp_cky_1 As WebControl.WebTextBox
    Friend WithEvents txt_6611_ck_mp_cky_1 As WebControl.WebTextBox
    Friend WithEvents txt_6612_ck_mp_cky_1 As WebControl.WebTextBox
    Friend WithEvents Label52 As System.Windows.Forms.Label
    Friend WithEvents Label53 As System.Windows.Forms.Label
    Friend WithEvents Label54 As System.Windows.Forms.Label
    Friend WithEvents Label55 As System.Windows.Forms.Label
    Friend WithEvents Label56 As System.Windows.Forms.Label
    Friend WithEvents BtnSave As System.Windows.Forms.Button
    Friend WithEvents BtnReset As System.Windows.Forms.Button
    Friend WithEvents btnPrint As System.Windows.Forms.Button
    Friend WithEvents btnExport As System.Windows.Forms.Button
    Friend WithEvents btnImport As System.Windows.Forms.Button

#Region "Thiet lap gia tri"
    ''' <summary>
    ''' Entry point that prepares the year state before anything is shown: it runs Formload and the
    ''' culture setup, takes the reporting year from ngay_bao_cao, starts an empty mGT7EInput list,
    ''' sets Fyear and FyearBack, then calls Display. For example, a report date in 2016 gives Fyear
    ''' 2016 and FyearBack 2015, and the print button is shown.
    ''' </summary>
    Public Sub Sendopetion()
        Dim mGT7EInput As List(Of W23ACEntity.EntityBaseNew), nam_bao_cao As Object
        ' chktest is enabled only when LINK is exactly "1"; otherwise its enabled state is left as
        ' it was.
        If LINK = "1" Then
            chktest.Enabled = True
        End If
        Formload()
        CultureConfig.ApplyCulture(Me)
        nam_bao_cao = Year(ngay_bao_cao)
        mGT7EInput = New List(Of W23ACEntity.EntityBaseNew)
        ' init_fyear_back reads FyearBack on the form's Load event, so this must be set before the
        ' form loads for the prior-year data to be fetched for the right year.
        FyearBack = nam_bao_cao - 1
        Fyear = nam_bao_cao
        ' Display must come after Fyear is assigned, because init queries the business layer with
        ' Fyear.
        Display()
        ' btnPrint is only ever made visible here, never hidden, so for years before 2015 it keeps
        ' whatever visibility it already had.
        If Fyear >= 2015 Then
            btnPrint.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' Order matters: init fills DataSet, DisplayGrid rebuilds both grids from it, and only then do
    ''' LoadValues, LoadPreviousYear, CalculateTotals and SetControls run, so they always see
    ''' freshly built rows.
    ''' </summary>
    Private Sub Display() Handles dgvIncrease.CurrentCellDirtyStateChanged, dgvDecrease.DataError, dgvDecrease.CellMouseClick
        init()
        DisplayGrid()
        LoadValues()
        LoadPreviousYear()
        CalculateTotals()
        SetControls()
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dgvIncrease.DataError, btnClose.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' A new business object and a new exception object are created on every call; the MGT7
    ''' reference is dropped once DataSet is filled for Fyear and W23ACCommon.TennguoiSD.
    ''' </summary>
    Private Sub init() Handles dgvDecrease.CurrentCellDirtyStateChanged
        Dim _MGT7Business As W23ACBLL.MGT7, _objException As Object
        _MGT7Business = New W23ACBLL.MGT7
        _objException = BrasatiaException.BrasatiaException.getNewObject
        DataSet = _MGT7Business.GetDataFormMGT17(Fyear, _objException, W23ACCommon.TennguoiSD)
        _MGT7Business = Nothing
    End Sub

    ''' <summary>
    ''' Same fetch as init, but for FyearBack, storing the result in DataSetFyearBack; it runs on
    ''' the form's Load event.
    ''' </summary>
    Private Sub init_fyear_back() Handles MyBase.Load
        Dim _MGT7Business As W23ACBLL.MGT7, _objException As Object
        Dim DataSetFyearBack As Object
        _MGT7Business = New W23ACBLL.MGT7
        _objException = BrasatiaException.BrasatiaException.getNewObject
        DataSetFyearBack = _MGT7Business.GetDataFormMGT17(FyearBack, _objException, W23ACCommon.TennguoiSD)
        _MGT7Business = Nothing
    End Sub

    ''' <summary>
    ''' Rebuilds both grids from DataSet: parent rows of table G7 matching G7Filter go to
    ''' dgvIncrease and those matching G7Filter2 go to dgvDecrease. If DataSet or its G7 table is
    ''' Nothing, both grids stay empty.
    ''' </summary>
    Private Sub DisplayGrid() Handles btnRefresh.Click
        ' Clearing first makes Rows.Add return 0, 1, 2 and so on in step with the loop counter,
        ' which is why Rows.Item(i) below addresses the row just added.
        dgvIncrease.Rows.Clear()
        dgvDecrease.Rows.Clear()
        If DataSet IsNot Nothing Then
            If DataSet.Tables(G7) IsNot Nothing Then
                Dim dic As DataRow()
                ' DataTable.Select returns an empty array when nothing matches, so the length
                ' check skips the loop.
                dic = DataSet.Tables(G7).Select(G7Filter)
                If dic.Length > 0 Then
                    Dim i As Integer
                    For i = 0 To dic.Length - 1
                        Dim row As Integer = dgvIncrease.Rows.Add()
                        ' Column 1 holds the parent id and column 2 its tag; column 0 is not set
                        ' here.
                        dgvIncrease.Rows.Item(i).Cells(1).Value = W23ACCommon.getValidDataFromDataRow(dic(i), idColumn)
                        dgvIncrease.Rows.Item(i).Cells(2).Value = W23ACCommon.getValidDataFromDataRow(dic(i), tagColumnpkh)
                        ' Without a G7D table the row gets no detail list, and its key cell Tag
                        ' stays Nothing.
                        If (DataSet.Tables(G7D) IsNot Nothing) Then
                            Dim listIncrease As New List(Of W23ACEntity.EntityBaseNew)
                            Dim dr As DataRow()
                            ' The child filter is the filter prefix with the parent id appended as
                            ' text; for a parent id 42 the expression ends in "42".
                            dr = DataSet.Tables(G7D).Select(String.Concat(g7DChildSingleIncreaseFilter, W23ACCommon.getValidDataFromDataRow(dic(i), idColumn)))
                            If dr.Length > 0 Then
                                Dim drd As DataRow
                                Dim mg7eData As W23ACEntity.FormMGT7
                                Dim index As Integer = 0
                                For index = 0 To dr.Length - 1
                                    drd = dr(index)
                                    mg7eData = New W23ACEntity.FormMGT7
                                    ' The id is read as Int64, while the value and tag are read
                                    ' with the same helper without a type name.
                                    mg7eData.Id = W23ACCommon.getValidDataFromDataRow(drd, idColumn, True, "Int64")
                                    mg7eData.DataInput = W23ACCommon.getValidDataFromDataRow(drd, valueColumn, True)
                                    mg7eData.TagId = W23ACCommon.getValidDataFromDataRow(drd, tagColumnpkh, True)
                                    ' Each detail entity carries the current Fyear and the
                                    ' increase flag, so later code can tell which year and which
                                    ' side it belongs to.
                                    mg7eData.Fyear = Fyear
                                    mg7eData.FlagC1 = g7CIncreaseFlagc1
                                    listIncrease.Add(mg7eData)
                                Next
                                ' The list is attached only when at least one detail row matched,
                                ' so code reading keyCollumn Tag must allow for Nothing.
                                dgvIncrease.Rows(i).Cells(keyCollumn).Tag = listIncrease
                            End If
                        End If
                    Next
                End If
                'xu ly ben giam
                dic = DataSet.Tables(G7).Select(G7Filter2)
                ' The decrease side repeats the increase steps for rows matching G7Filter2, with
                ' dgvDecrease and its own row counter y.
                If dic.Length > 0 Then
                    Dim y As Integer
                    For y = 0 To dic.Length - 1
                        Dim row2 As Integer = dgvDecrease.Rows.Add()
                        dgvDecrease.Rows(y).Cells(1).Value = W23ACCommon.getValidDataFromDataRow(dic(y), idColumn)
                        dgvDecrease.Rows.Item(y).Cells(2).Value = W23ACCommon.getValidDataFromDataRow(dic(y), tagColumnpkh)
                        If (DataSet.Tables(G7D) IsNot Nothing) Then
                            Dim listDecrease As New List(Of W23ACEntity.EntityBaseNew)
                            Dim dr As DataRow()
                            dr = DataSet.Tables(G7D).Select(String.Concat(g7DChildSingleIncreaseFilter, W23ACCommon.getValidDataFromDataRow(dic(y), idColumn)))
                            If dr.Length > 0 Then
                                Dim drd1 As DataRow
                                Dim mg7eData1 As W23ACEntity.FormMGT7
                                Dim index2 As Integer = 0
                                For index2 = 0 To dr.Length - 1
                                    drd1 = dr(index2)
                                    mg7eData1 = New W23ACEntity.FormMGT7
                                    mg7eData1.Id = W23ACCommon.getValidDataFromDataRow(drd1, idColumn, True, "Int64")
                                    mg7eData1.DataInput = W23ACCommon.getValidDataFromDataRow(drd1, valueColumn, True)
                                    mg7eData1.TagId = W23ACCommon.getValidDataFromDataRow(drd1, tagColumnpkh, True)
                                    mg7eData1.Fyear = Fyear
                                    ' Decrease entries get g7CDecreaseFlagc1 instead of the
                                    ' increase flag; this is the only field that separates them
                                    ' from increase entries.
                                    mg7eData1.FlagC1 = g7CDecreaseFlagc1
                                    listDecrease.Add(mg7eData1)
                                Next
                                ' As on the increase side, the Tag is set only when detail rows
                                ' exist.
                                dgvDecrease.Rows(y).Cells(keyCollumn).Tag = listDecrease
                            End If
                        End If
                    Next
                End If
            End If
        End If
    End Sub
#End Region
End Class
