Imports W23ACEntity.XmlStructureMasEntity
Imports W23ACBLL

Partial Public Class frm_ShareApplicationMaster
    Inherits Form

    '申込トラン行数
    Dim iTrnTblLption_No As Integer
    '多端末排他用のBLLクラス
    Dim tbl As XmlStructureMas_BLL
    '国Codeマスター参照用
    Dim dtCountryCodeMaster As DataSet
    ''現在国名を保持
    Dim strCurrContryName As String
    '優先順位マスター参照用
    Dim dtPriorityCodeMaster As DataSet
    Dim dtFATCA As DataSet

    ''' <summary>
    ''' Runs when the code combo's selection changes and on each key press in
    ''' txt_NISSOU_Gyousha_Code_1. It rebuilds or empties the two dependent combos, then looks up
    ''' the country master to fill the priority-level text.
    ''' </summary>
    Private Sub cmb_SYOZOKUKOKU_Code_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_NISSOU_Gyousha_Code_1.KeyDown, cmb_SYOZOKUKOKU_Code.SelectedIndexChanged
        '区分の「海外国」がHit時の処理
        Dim dr_tbl_row() As DataRow    '追加 2010.01.05 カントリーコードテーブルから国名を初期表示
        ' Index 0 fills cmb_SYOZOKUKOKU and makes both dependent combos editable drop-downs. Any
        ' other index empties their items, data lists and text and switches them to the Simple
        ' style, so stale country or priority entries cannot stay selected.
        If cmb_SYOZOKUKOKU_Code.SelectedIndex = 0 Then

            SetCountryCombo(cmb_SYOZOKUKOKU)
            cmb_SYOZOKUKOKU.DropDownStyle = ComboBoxStyle.DropDown
            cmb_SYOZOKU_NISPA_Code.DropDownStyle = ComboBoxStyle.DropDown
        Else
            cmb_SYOZOKUKOKU.ItemData.Clear()
            cmb_SYOZOKUKOKU.Items.Clear()
            cmb_SYOZOKUKOKU.Text = ""
            cmb_SYOZOKU_NISPA_Code.ItemData.Clear()
            cmb_SYOZOKU_NISPA_Code.Items.Clear()
            cmb_SYOZOKU_NISPA_Code.Text = ""
            cmb_SYOZOKUKOKU.DropDownStyle = ComboBoxStyle.Simple
            cmb_SYOZOKU_NISPA_Code.DropDownStyle = ComboBoxStyle.Simple
        End If


        ' The master is fetched again each time this handler runs, overwriting
        ' dtCountryCodeMaster. The BLL reference is dropped straight after the call.
        tbl = New XmlStructureMas_BLL()
        dtCountryCodeMaster = tbl.GetData_CountryCodeMaster()
        tbl = Nothing
        If dtCountryCodeMaster IsNot Nothing Then
            If dtCountryCodeMaster.Tables(CNT_TBL_ATTRIBUTENO_01_COUNTRY_CODE_MASTER) IsNot Nothing Then
                If dtCountryCodeMaster.Tables(CNT_TBL_ATTRIBUTENO_01_COUNTRY_CODE_MASTER).Rows.Count > 0 Then
                    ' Rows are matched by comparing the country-name column with the trimmed text
                    ' of the code combo. Only the first match is used. If nothing matches,
                    ' cmb_GyoushaPriorityLevel keeps whatever text it already had.
                    dr_tbl_row = dtCountryCodeMaster.Tables(CNT_TBL_ATTRIBUTENO_01_COUNTRY_CODE_MASTER).Select(CNT_ITEM_CELL_COUNTRY_NAME & "='" & cmb_SYOZOKUKOKU_Code.Text.Trim & "'")
                    If dr_tbl_row.Length > 0 Then
                        cmb_GyoushaPriorityLevel.Text = FORMAT_SRV_CONT(dr_tbl_row(0)(CNT_ITEM_CELL_1CHAR_CODE), CNT_DATATYPE_STRING)    '国名の1文字を表示
                    End If
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Fires when the country combo's selection changes. It only acts when the index is above the
    ''' constant, so the leading entry never triggers a lookup.
    ''' </summary>
    Private Sub cmb_SYOZOKU_NISPA_Code_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmb_SYOZOKUKOKU.SelectedIndexChanged, __n14016934aaeb3931346dc771.SelectedIndexChanged
        If cmb_SYOZOKUKOKU.SelectedIndex > CNT_INITIAL_VAL_0_INTARGE Then
            ' ItemData1 is read at SelectedIndex minus a constant, so its entries are offset from
            ' the combo items by that amount. An empty value here skips the priority refill.
            strCurrContryName = cmb_SYOZOKUKOKU.ItemData1(cmb_SYOZOKUKOKU.SelectedIndex - CNT_ATAI_1_INTARGE)
            If strCurrContryName.Length > CNT_ATAI_0_INTARGE Then
                '選択時設定
                SetSYOZOKU_NISPA(strCurrContryName)
            End If
        End If
    End Sub

    ''' <summary>
    ''' 国コード取得⇒_Code -> text
    ''' </summary>
    Private Sub SetSYOZOKU_NISPA(ByVal ID As String)
        ' Clears all three lists first, so each call replaces rather than appends. If
        ' dtPriorityCodeMaster or its table is Nothing, the combo is left empty.
        Dim dr_tbl_row As DataRow
        Dim iLoopCount As Integer
        cmb_SYOZOKU_NISPA_Code.Items.Clear()
        cmb_SYOZOKU_NISPA_Code.ItemData.Clear()
        cmb_SYOZOKU_NISPA_Code.ItemData1.Clear()

        If dtPriorityCodeMaster IsNot Nothing Then
            If dtPriorityCodeMaster.Tables(CNT_TBL_PRIORITY_CODE_MASTER) IsNot Nothing Then
                Dim dr_tbl_rows() As DataRow = dtPriorityCodeMaster.Tables(CNT_TBL_PRIORITY_CODE_MASTER).Select(CNT_ITEM_CELL_PRIORITY_COUNTRY_NAME & "='" & ID & "'")
                ' Each matching row adds one display name to Items and one numeric code to
                ' ItemData in the same iteration. A given index therefore refers to the same row
                ' in both lists.
                For iLoopCount = 0 To dr_tbl_rows.Length - CNT_ATAI_1_INTARGE
                    dr_tbl_row = dr_tbl_rows(iLoopCount)
                    '国名をアイテムDATAに設定　1バイト国名をValueデータに設定
                    Dim iItemIndex As Integer = cmb_SYOZOKU_NISPA_Code.Items.Add(FORMAT_SRV_CONT(dr_tbl_row(CNT_ITEM_CELL_PRIORITY_NAME), CNT_DATATYPE_STRING))
                    Dim iDataIndex As Integer = cmb_SYOZOKU_NISPA_Code.ItemData.Add(FORMAT_SRV_CONT(dr_tbl_row(CNT_ITEM_CELL_PRIORITY_CODE), CNT_DATATYPE_NUMERIC))
                Next iLoopCount
            End If
        End If

    End Sub

    ''' <summary>
    ''' Checks the account number on btn_KouzaCheck. With trimmed text, exactly 7 characters calls
    ''' SetCalcAL. Any other length, for example 5, focuses the box and shows the digit-count
    ''' warning. Text that is empty after trimming shows the not-entered warning instead.
    ''' </summary>
    Private Sub mtb_KIGO01_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_KouzaCheck.Click

        ''未入力の場合
        If Me.mtb_MainKouza_1.Text.Trim.Length > CNT_ATAI_0_INTARGE Then
            If Me.mtb_MainKouza_1.Text.Trim.Length = 7 Then
                'AＬ関連
                SetCalcAL()
            Else
                Dim Result1 As Boolean = mtb_MainKouza_1.Focus
                ''桁数エラーの場合
                MessageBox.Show(MSG_ERROR_KETA_OVER1, CNT_DOUBLE_DOT, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
            End If
        Else
            Dim Result1 As Boolean = mtb_MainKouza_1.Focus
            Dim result As DialogResult = MessageBox.Show(MSG_ERROR_ICHIRAN_NOTYPE, CNT_DOUBLE_DOT, MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End If

    End Sub

    Private Sub SetCalcAL() Handles btn_CalcAL.Click


    End Sub

    Private Sub btnClear_Click() Handles btnClear.Click
        ' Changing rb_BunriKaz_Shinki here also raises its CheckedChanged event. If the state
        ' actually changes, clearData runs as well.
        rb_BunriKaz_Shinki.Checked = CNT_INITIAL_VAL_0_INTARGE
        rb_BunriKaz_Jyouto.Checked = CNT_INITIAL_VAL_0_INTARGE
        '単位
        txt_TankaSu_Jyouto.Text = ""
        txt_Tanka_JyoutoKin.Text = ""
        mtb_MainKouza_1.Text = ""
    End Sub

    ''' <summary>
    ''' Bound to CheckedChanged, so it runs both when the radio button becomes checked and when it
    ''' becomes unchecked.
    ''' </summary>
    Private Sub clearData() Handles rb_BunriKaz_Shinki.CheckedChanged
        txt_NISSOU_Gyousha_Code_1.Text = ""
        txt_NISSOU_Gyousha_Meisho_1.Text = ""
        cmb_GyoushaClass.SelectedIndex = CNT_INITIAL_VAL_0_INTARGE
        cmb_GyoushaPriorityLevel.SelectedIndex = CNT_INITIAL_VAL_0_INTARGE
        dtp_Date_1.Checked = False
        dtp_Date_1.Value = DateTime.Now
        dtp_Date_2.Checked = False
        dtp_Date_2.Value = DateTime.Now
        'カナ
        txt_fatca_kana.Text = ""
        txt_fatca_kanji.Text = ""
        ' The code combo is reset before the country and priority combos. Its change handler may
        ' refill cmb_SYOZOKUKOKU before that combo's own index is set.
        cmb_SYOZOKUKOKU_Code.SelectedIndex = 0
        cmb_SYOZOKUKOKU.SelectedIndex = 0
        cmb_SYOZOKU_NISPA_Code.SelectedIndex = 0
        txt_26_tokusokuhouzinkabusuu1.Text = ""
        txt_26_tokusokuhouzinkabusuu2.Text = ""
        txt_26_tokusokuhouzinkabusuu3.Text = ""
        txt_26_tokusokuhouzinkabusuu4.Text = ""
    End Sub

    ''' <summary>
    ''' Runs every time focus leaves txt_TankaSu_Jyouto, not only when its text changes. It wipes
    ''' every entry field on the form, including dates and radio choices.
    ''' </summary>
    Private Sub clearInputItem() Handles txt_TankaSu_Jyouto.Leave
        txt_Koumoku_01.Text = String.Empty
        dtp_Date_1.Value = DateTime.Now
        dtp_Date_1.Checked = False
        rb_Sentaku_01.Checked = False
        rb_Sentaku_02.Checked = False
        rb_Sentaku_03.Checked = False
        txt_Koumoku_02.Text = String.Empty
        rb_Sentaku_04.Checked = False
        rb_Sentaku_05.Checked = False
        txt_Koumoku_03.Text = String.Empty
        txt_Koumoku_04.Text = String.Empty
        dtp_Date_2.Value = DateTime.Now
        dtp_Date_2.Checked = False
        txt_Koumoku_05.Text = String.Empty
        txt_Koumoku_06.Text = String.Empty
        txt_Koumoku_07.Text = String.Empty
        txt_Koumoku_08.Text = ""
        txt_Koumoku_09.Text = ""
        txt_Koumoku_10.Text = ""
        txt_Koumoku_11.Text = ""
        txt_Koumoku_12.Text = ""
        txt_Koumoku_13.Text = ""
        txt_NISSOU_Gyousha_Code_1.Text = ""
        txt_NISSOU_Gyousha_Meisho_1.Text = ""
        txt_fatca_kana.Text = ""
        txt_fatca_kanji.Text = ""
        txt_26_tokusokuhouzinkabusuu1.Text = ""
        txt_26_tokusokuhouzinkabusuu2.Text = ""
        txt_26_tokusokuhouzinkabusuu3.Text = ""
        txt_26_tokusokuhouzinkabusuu4.Text = ""
    End Sub

    ''' <summary>
    ''' Registration only proceeds when every check passes. After SetInputData, the input group and
    ''' rb_Sentaku_01 are disabled, so the entered values cannot be edited.
    ''' </summary>
    Private Sub btnClearPriority_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCheckInput.Click
        If btnCheckPriority() Then
            SetInputData()
            grp_Nyuryoku.Enabled = False
            rb_Sentaku_01.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Checks run in a fixed order and stop at the first failure. Each failure shows its own
    ''' warning, moves focus to the offending control, and leaves via Exit Try with blnRet still
    ''' False.
    ''' </summary>
    Private Function btnCheckPriority() As Boolean
        Dim blnRet As Boolean = False
        Try
            If Len(Trim(txt_Koumoku_01.Text)) = 0 Then
                Dim result As DialogResult = MessageBox.Show(MSG_ERROR_KOUMOKU_01, CNT_DOUBLE_DOT, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Dim blnFocus As Boolean = txt_Koumoku_01.Focus()
                Exit Try
            End If
            If Not dtp_Date_1.Checked Then
                MessageBox.Show(MSG_ERROR_HIZUKE_01, CNT_DOUBLE_DOT, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                dtp_Date_1.Focus()
                Exit Try
            End If
            ' The first entry of cmb_Sentaku_01 counts as nothing selected.
            If cmb_Sentaku_01.SelectedIndex = CNT_INITIAL_VAL_0_INTARGE Then
                Dim result As DialogResult = MessageBox.Show(MSG_ERROR_SENTAKU_01, CNT_DOUBLE_DOT, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Dim blnFocus As Boolean = cmb_Sentaku_01.Focus()
                Exit Try
            End If
            If Len(Trim(txt_NISSOU_Gyousha_Code_1.Text)) = 0 Then
                Dim result As DialogResult = MessageBox.Show(MSG_ERROR_GYOUSHA_CODE, CNT_DOUBLE_DOT, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                txt_NISSOU_Gyousha_Code_1.Focus()
                Exit Try
            End If
            If Len(Trim(txt_Koumoku_09.Text)) = 0 Then
                MessageBox.Show(MSG_ERROR_KOUMOKU_09, CNT_DOUBLE_DOT, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Dim blnFocus As Boolean = txt_Koumoku_09.Focus()
                Exit Try
            End If
            If Len(Trim(txt_Koumoku_10.Text)) = 0 Then
                Dim result As DialogResult = MessageBox.Show(MSG_ERROR_KOUMOKU_10, CNT_DOUBLE_DOT, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                txt_Koumoku_10.Focus()
                Exit Try
            End If
            ' The duplicate check only runs when iTrnTblLption_No is above zero. Zero or a
            ' negative number skips it.
            If iTrnTblLption_No > 0 Then
                If ChkFATCAData(iTrnTblLption_No) Then
                    Dim result As DialogResult = MessageBox.Show(MSG_ERROR_FATCA_EXIST, CNT_DOUBLE_DOT, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Exit Try
                End If
            End If
            ' Reached only when every check has passed. Any exception is swallowed by the empty
            ' Catch, so the function then returns False without a message.
            blnRet = True
        Catch ex As Exception
        End Try
        Return blnRet
    End Function

    ''' <summary>
    ''' Returns True only when dtFATCA holds its table with at least one row whose number column
    ''' equals iNo. For iNo = 3 the filter is the column name followed by "=3". A missing dataset, a
    ''' missing table or no rows all give False, so the caller treats the record as new.
    ''' </summary>
    Private Function ChkFATCAData(ByVal iNo As Integer) As Boolean
        Dim blnExist As Boolean = False
        If dtFATCA IsNot Nothing Then
            If dtFATCA.Tables(CNT_TBL_FATCA) IsNot Nothing Then
                If dtFATCA.Tables(CNT_TBL_FATCA).Rows.Count > 0 Then
                    Dim dr_tbl_row() As DataRow = dtFATCA.Tables(CNT_TBL_FATCA).Select(CNT_ITEM_CELL_FATCA_NO & "=" & CStr(iNo))
                    If dr_tbl_row.Length > 0 Then
                        blnExist = True
                    End If
                End If
            End If
        End If
        Return blnExist
    End Function

End Class
