Imports BrasatiaException
Partial Public Class frm_Form8
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Wait form shown while a save runs. save_btton creates a new one for each save, closes it
    ''' before showing any message box, and disposes it at the end.
    ''' </summary>
    Dim form8_wait As frm_wait
    ''' <summary>
    ''' Business-layer object that takes the staged grid rows and performs the Insert. save_btton
    ''' assigns it, and it is set back to Nothing when that save ends. The grid save routines make
    ''' one of their own when they run with no save running.
    ''' </summary>
    Dim form8_bll As W23ACBLL.Form8_BLL
    ''' <summary>
    ''' Error holder handed to Insert. When the Insert result fails the success check, its
    ''' DatabaseError text is what the user sees.
    ''' </summary>
    Dim wtex As BrasatiaException.BrasatiaException
    ''' <summary>
    ''' Receives the Insert result. It is assigned only on the success branch of save_btton.
    ''' </summary>
    Dim error_id As Integer
    ''' <summary>
    ''' Data set the rank-holder grid is rebuilt from. It must already hold the loaded data before
    ''' load_grid_fp_8_details_of_rnk_hldrs runs, because that method indexes its Tables collection
    ''' directly.
    ''' </summary>
    Dim dt_Main As DataSet

    ''' <summary>
    ''' Each ctl_ field below is passed to checkValueChange together with the input it belongs with:
    ''' a radio button, check box, combo box, text box or a second Control. WithEvents is what lets
    ''' the Handles clauses in this class attach the save and load routines to these controls'
    ''' events.
    ''' </summary>
    Friend WithEvents ctl_part8_1a As Control
    Friend WithEvents ctl_part8_1b As Control
    Friend WithEvents ctl_part8_2a As Control
    Friend WithEvents ctl_part8_2b As Control
    Friend WithEvents ctl_part8_3a As Control
    Friend WithEvents ctl_part8_3b As Control
    Friend WithEvents ctl_part8_4a As Control
    Friend WithEvents ctl_part8_4b As Control
    Friend WithEvents ctl_part8_5a As Control
    Friend WithEvents ctl_part8_5b As Control
    Friend WithEvents ctl_part8_6a As Control
    Friend WithEvents ctl_part8_6b As Control
    Friend WithEvents ctl_part8_opt1 As Control
    Friend WithEvents rdb_part8_opt1 As RadioButton
    Friend WithEvents ctl_part8_opt2 As Control
    Friend WithEvents rdb_part8_opt2 As RadioButton
    Friend WithEvents ctl_part8_opt3 As Control
    Friend WithEvents rdb_part8_opt3 As RadioButton
    Friend WithEvents ctl_part8_opt4 As Control
    Friend WithEvents rdb_part8_opt4 As RadioButton
    Friend WithEvents ctl_part8_opt5 As Control
    Friend WithEvents rdb_part8_opt5 As RadioButton
    Friend WithEvents ctl_part8_opt6 As Control
    Friend WithEvents rdb_part8_opt6 As RadioButton
    Friend WithEvents ctl_part8_opt7 As Control
    Friend WithEvents rdb_part8_opt7 As RadioButton
    Friend WithEvents ctl_part8_opt8 As Control
    Friend WithEvents rdb_part8_opt8 As RadioButton
    Friend WithEvents ctl_part8_opt9 As Control
    Friend WithEvents rdb_part8_opt9 As RadioButton
    Friend WithEvents ctl_part8_opt10 As Control
    Friend WithEvents rdb_part8_opt10 As RadioButton
    Friend WithEvents ctl_part8_opt11 As Control
    Friend WithEvents rdb_part8_opt11 As RadioButton
    ''' <summary>
    ''' One control is shared by all sixteen change check boxes. Each check box is passed against it
    ''' in its own checkValueChange call.
    ''' </summary>
    Friend WithEvents ctl_part8_change_list As Control
    Friend WithEvents chk_part8_change_1 As CheckBox
    Friend WithEvents chk_part8_change_2 As CheckBox
    Friend WithEvents chk_part8_change_3 As CheckBox
    Friend WithEvents chk_part8_change_4 As CheckBox
    Friend WithEvents chk_part8_change_5 As CheckBox
    Friend WithEvents chk_part8_change_6 As CheckBox
    Friend WithEvents chk_part8_change_7 As CheckBox
    Friend WithEvents chk_part8_change_8 As CheckBox
    Friend WithEvents chk_part8_change_9 As CheckBox
    Friend WithEvents chk_part8_change_10 As CheckBox
    Friend WithEvents chk_part8_change_11 As CheckBox
    Friend WithEvents chk_part8_change_12 As CheckBox
    Friend WithEvents chk_part8_change_13 As CheckBox
    Friend WithEvents chk_part8_change_14 As CheckBox
    Friend WithEvents chk_part8_change_15 As CheckBox
    Friend WithEvents chk_part8_change_16 As CheckBox
    Friend WithEvents ctl_part8_sel_1a As Control
    Friend WithEvents cmb_part8_sel_1 As ComboBox
    Friend WithEvents ctl_part8_sel_2a As Control
    Friend WithEvents cmb_part8_sel_2 As ComboBox
    Friend WithEvents ctl_part8_sel_3a As Control
    Friend WithEvents ctl_part8_sel_3b As Control
    Friend WithEvents ctl_part8_sel_4a As Control
    Friend WithEvents ctl_part8_sel_4b As Control
    Friend WithEvents ctl_part8_sel_5a As Control
    Friend WithEvents ctl_part8_sel_5b As Control
    Friend WithEvents ctl_part8_sel_6a As Control
    Friend WithEvents ctl_part8_sel_6b As Control
    Friend WithEvents ctl_part8_txt_1 As Control
    Friend WithEvents txt_part8_1 As TextBox
    Friend WithEvents ctl_part8_txt_2 As Control
    Friend WithEvents txt_part8_2 As TextBox
    Friend WithEvents ctl_part8_txt_3 As Control
    Friend WithEvents txt_part8_3 As TextBox
    Friend WithEvents ctl_part8_txt_4 As Control
    Friend WithEvents txt_part8_4 As TextBox
    Friend WithEvents ctl_part8_txt_5 As Control
    Friend WithEvents txt_part8_5 As TextBox
    Friend WithEvents ctl_part8_txt_6 As Control
    Friend WithEvents txt_part8_6 As TextBox
    Friend WithEvents ctl_part8_txt_7 As Control
    Friend WithEvents txt_part8_7 As TextBox
    Friend WithEvents ctl_part8_txt_8 As Control
    Friend WithEvents txt_part8_8 As TextBox
    Friend WithEvents ctl_part8_txt_9 As Control
    Friend WithEvents txt_part8_9 As TextBox
    Friend WithEvents ctl_part8_txt_10 As Control
    Friend WithEvents txt_part8_10 As TextBox
    Friend WithEvents ctl_part8_txt_11 As Control
    Friend WithEvents txt_part8_11 As TextBox
    Friend WithEvents ctl_part8_txt_12 As Control
    Friend WithEvents txt_part8_12 As TextBox
    Friend WithEvents ctl_part8_txt_13 As Control
    Friend WithEvents txt_part8_13 As TextBox
    Friend WithEvents ctl_part8_txt_14 As Control
    Friend WithEvents txt_part8_14 As TextBox
    Friend WithEvents ctl_part8_txt_15 As Control
    Friend WithEvents txt_part8_15 As TextBox
    Friend WithEvents ctl_part8_txt_16 As Control
    Friend WithEvents txt_part8_16 As TextBox
    Friend WithEvents ctl_part8_txt_17 As Control
    Friend WithEvents txt_part8_17 As TextBox
    Friend WithEvents ctl_part8_txt_18 As Control
    Friend WithEvents txt_part8_18 As TextBox
    Friend WithEvents ctl_part8_txt_19 As Control
    Friend WithEvents txt_part8_19 As TextBox
    Friend WithEvents ctl_part8_txt_20 As Control
    Friend WithEvents txt_part8_20 As TextBox
    Friend WithEvents ctl_part8_txt_21 As Control
    Friend WithEvents txt_part8_21 As TextBox
    Friend WithEvents ctl_part8_txt_22 As Control
    Friend WithEvents txt_part8_22 As TextBox
    Friend WithEvents ctl_part8_txt_23 As Control
    Friend WithEvents txt_part8_23 As TextBox
    Friend WithEvents ctl_part8_txt_24 As Control
    Friend WithEvents txt_part8_24 As TextBox
    Friend WithEvents ctl_part8_txt_25 As Control
    Friend WithEvents txt_part8_25 As TextBox
    Friend WithEvents ctl_part8_txt_26 As Control
    Friend WithEvents txt_part8_26 As TextBox
    Friend WithEvents ctl_part8_txt_27 As Control
    Friend WithEvents txt_part8_27 As TextBox
    Friend WithEvents ctl_part8_txt_28 As Control
    Friend WithEvents txt_part8_28 As TextBox
    Friend WithEvents ctl_part8_txt_29 As Control
    Friend WithEvents txt_part8_29 As TextBox
    Friend WithEvents ctl_part8_txt_30 As Control
    Friend WithEvents txt_part8_30 As TextBox
    Friend WithEvents ctl_part8_txt_31 As Control
    Friend WithEvents txt_part8_31 As TextBox
    ''' <summary>
    ''' Detail-section controls. check_detail_values pairs each one with its input, in the same
    ''' ctl_/input pattern as the Part 8 fields above.
    ''' </summary>
    Friend WithEvents ctl_detail_opt1 As Control
    Friend WithEvents rdb_detail_opt1 As RadioButton
    Friend WithEvents ctl_detail_opt2 As Control
    Friend WithEvents rdb_detail_opt2 As RadioButton
    Friend WithEvents ctl_detail_txt1 As Control
    Friend WithEvents txt_detail_1 As TextBox
    Friend WithEvents ctl_detail_txt2 As Control
    Friend WithEvents txt_detail_2 As TextBox
    Friend WithEvents ctl_detail_sel1a As Control
    Friend WithEvents ctl_detail_sel1b As Control
    Friend WithEvents ctl_detail_txt3 As Control
    Friend WithEvents txt_detail_3 As TextBox
    Friend WithEvents ctl_detail_txt4 As Control
    Friend WithEvents txt_detail_4 As TextBox
    Friend WithEvents ctl_detail_sel2a As Control
    Friend WithEvents ctl_detail_sel2b As Control
    Friend WithEvents ctl_detail_txt5 As Control
    Friend WithEvents txt_detail_5 As TextBox
    Friend WithEvents ctl_detail_opt3 As Control
    ''' <summary>
    ''' Yes and no buttons of one question. They are passed together in a single call rather than as
    ''' two separate pairs.
    ''' </summary>
    Friend WithEvents rdb_detail_opt3_yes As RadioButton
    Friend WithEvents rdb_detail_opt3_no As RadioButton
    Friend WithEvents ctl_detail_txt6 As Control
    Friend WithEvents txt_detail_6 As TextBox
    Friend WithEvents ctl_detail_txt7 As Control
    Friend WithEvents txt_detail_7 As TextBox
    Friend WithEvents ctl_detail_txt8 As Control
    Friend WithEvents txt_detail_8 As TextBox
    Friend WithEvents ctl_detail_txt9 As Control
    Friend WithEvents txt_detail_9 As TextBox
    Friend WithEvents ctl_detail_txt10 As Control
    Friend WithEvents txt_detail_10 As TextBox
    Friend WithEvents ctl_detail_txt11 As Control
    Friend WithEvents txt_detail_11 As TextBox
    Friend WithEvents ctl_detail_txt12 As Control
    Friend WithEvents txt_detail_12 As TextBox
    Friend WithEvents ctl_detail_txt13 As Control
    Friend WithEvents txt_detail_13 As TextBox
    Friend WithEvents ctl_detail_txt14 As Control
    Friend WithEvents txt_detail_14 As TextBox
    Friend WithEvents ctl_detail_txt15 As Control
    Friend WithEvents txt_detail_15 As TextBox
    Friend WithEvents ctl_detail_txt16 As Control
    Friend WithEvents txt_detail_16 As TextBox
    Friend WithEvents ctl_detail_txt17 As Control
    Friend WithEvents txt_detail_17 As TextBox
    Friend WithEvents ctl_detail_txt18 As Control
    Friend WithEvents txt_detail_18 As TextBox
    Friend WithEvents ctl_detail_txt19 As Control
    Friend WithEvents txt_detail_19 As TextBox
    Friend WithEvents ctl_detail_sel3a As Control
    Friend WithEvents ctl_detail_sel3b As Control
    Friend WithEvents ctl_detail_sel4a As Control
    Friend WithEvents ctl_detail_sel4b As Control
    Friend WithEvents ctl_detail_txt20 As Control
    Friend WithEvents txt_detail_20 As TextBox
    Friend WithEvents ctl_detail_txt21 As Control
    Friend WithEvents txt_detail_21 As TextBox
    Friend WithEvents ctl_detail_txt22 As Control
    Friend WithEvents txt_detail_22 As TextBox
    Friend WithEvents ctl_detail_txt23 As Control
    Friend WithEvents txt_detail_23 As TextBox
    Friend WithEvents ctl_detail_txt24 As Control
    Friend WithEvents txt_detail_24 As TextBox
    Friend WithEvents ctl_detail_txt25 As Control
    Friend WithEvents txt_detail_25 As TextBox
    Friend WithEvents ctl_detail_txt26 As Control
    Friend WithEvents txt_detail_26 As TextBox
    Friend WithEvents ctl_detail_txt27 As Control
    Friend WithEvents txt_detail_27 As TextBox
    Friend WithEvents ctl_detail_txt28 As Control
    Friend WithEvents txt_detail_28 As TextBox
    ''' <summary>
    ''' The two grids that are staged row by row onto form8_bll during a save. The rank-holder grid
    ''' is also rebuilt from dt_Main.
    ''' </summary>
    Friend WithEvents dg_part8_rank_holders As DataGridView
    Friend WithEvents dg_part8_company_docs As DataGridView
    ''' <summary>
    ''' These buttons' Click events run check_detail_values and save_grid_fp_8_details_of_cmp_doc on
    ''' their own, outside the full save.
    ''' </summary>
    Friend WithEvents btn_part8_detail_save As Button
    Friend WithEvents btn_part8_company_docs_save As Button


#Region "Save"
    ''' <summary>
    ''' Full save of the filing, run whenever chk_part8_change_16 is toggled. The order matters: all
    ''' Part 8 fields are checked, then the detail fields, then both grids are staged on form8_bll,
    ''' and only then is Insert called. This way every staged row is already on form8_bll when
    ''' Insert runs. save_data and save_location_data are reached only after a successful Insert.
    ''' </summary>
    Private Sub save_btton() Handles chk_part8_change_16.CheckedChanged
        ' The work below runs synchronously on the UI thread. DoEvents right after Show lets the
        ' wait form paint before that work blocks the message loop.
        form8_wait = New frm_wait
        form8_wait.Show()
        Application.DoEvents()
        ' A fresh business object and error holder are created for every save. Nothing staged on
        ' an earlier form8_bll or recorded in an earlier wtex is reused.
        form8_bll = New W23ACBLL.Form8_BLL
        wtex = BrasatiaException.BrasatiaException.getNewObject()
        ' Paired Part 8 fields, each checked with its companion control.
        checkValueChange(ctl_part8_1a, ctl_part8_1b)
        checkValueChange(ctl_part8_2a, ctl_part8_2b)
        checkValueChange(ctl_part8_3a, ctl_part8_3b)
        checkValueChange(ctl_part8_4a, ctl_part8_4b)
        checkValueChange(ctl_part8_5a, ctl_part8_5b)
        checkValueChange(ctl_part8_6a, ctl_part8_6b)

        ' The eleven option radio buttons, each checked with its own host control.
        checkValueChange(ctl_part8_opt1, rdb_part8_opt1)
        checkValueChange(ctl_part8_opt2, rdb_part8_opt2)
        checkValueChange(ctl_part8_opt3, rdb_part8_opt3)
        checkValueChange(ctl_part8_opt4, rdb_part8_opt4)
        checkValueChange(ctl_part8_opt5, rdb_part8_opt5)
        checkValueChange(ctl_part8_opt6, rdb_part8_opt6)
        checkValueChange(ctl_part8_opt7, rdb_part8_opt7)
        checkValueChange(ctl_part8_opt8, rdb_part8_opt8)
        checkValueChange(ctl_part8_opt9, rdb_part8_opt9)
        checkValueChange(ctl_part8_opt10, rdb_part8_opt10)
        checkValueChange(ctl_part8_opt11, rdb_part8_opt11)

        ' Every change check box is checked against the shared list control, with four further
        ' values per call. The third of those four is the same in all sixteen calls, while the
        ' first, second and fourth vary by box.
        checkValueChange(ctl_part8_change_list, chk_part8_change_1, A.j.re(122052), A.k.sj(372616), A.k.sj(372625), A.k.sj(348209))
        checkValueChange(ctl_part8_change_list, chk_part8_change_2, A.j.re(122056), A.k.sj(372634), A.k.sj(372625), A.k.sj(348076))
        checkValueChange(ctl_part8_change_list, chk_part8_change_3, A.j.re(122060), A.k.sj(372643), A.k.sj(372625), A.k.sj(347941))
        checkValueChange(ctl_part8_change_list, chk_part8_change_4, A.j.re(122064), A.k.sj(372652), A.k.sj(372625), A.k.sj(347250))
        checkValueChange(ctl_part8_change_list, chk_part8_change_5, A.j.re(122068), A.k.sj(372661), A.k.sj(372625), A.k.sj(347776))
        checkValueChange(ctl_part8_change_list, chk_part8_change_6, A.j.re(122072), A.k.sj(372670), A.k.sj(372625), A.k.sj(347659))
        checkValueChange(ctl_part8_change_list, chk_part8_change_7, A.j.re(122076), A.k.sj(372679), A.k.sj(372625), A.k.sj(347564))
        checkValueChange(ctl_part8_change_list, chk_part8_change_8, A.j.re(122080), A.k.sj(372688), A.k.sj(372625), A.k.sj(347191))
        checkValueChange(ctl_part8_change_list, chk_part8_change_9, A.j.re(122084), A.k.sj(372688), A.k.sj(372625), A.k.sj(347102))
        checkValueChange(ctl_part8_change_list, chk_part8_change_10, A.j.re(122088), A.k.sj(372697), A.k.sj(372625), A.k.sj(347031))
        checkValueChange(ctl_part8_change_list, chk_part8_change_11, A.j.re(122092), A.k.sj(372706), A.k.sj(372625), A.k.sj(347345))
        checkValueChange(ctl_part8_change_list, chk_part8_change_12, A.j.re(122096), A.k.sj(372715), A.k.sj(372625), A.k.sj(346958))
        checkValueChange(ctl_part8_change_list, chk_part8_change_13, A.j.re(122100), A.k.sj(372724), A.k.sj(372625), A.k.sj(346722))
        checkValueChange(ctl_part8_change_list, chk_part8_change_14, A.j.re(122104), A.k.sj(372733), A.k.sj(372625), A.k.sj(346807))
        checkValueChange(ctl_part8_change_list, chk_part8_change_15, A.j.re(122108), A.k.sj(372742), A.k.sj(372625), A.k.sj(346609))
        checkValueChange(ctl_part8_change_list, chk_part8_change_16, A.j.re(122112), A.k.sj(372751), A.k.sj(372625), A.k.sj(346553))

        ' The first two selections pair a control with a combo box. Selections 3 to 6 pair two
        ' plain Controls.
        checkValueChange(ctl_part8_sel_1a, cmb_part8_sel_1)
        checkValueChange(ctl_part8_sel_2a, cmb_part8_sel_2)
        checkValueChange(ctl_part8_sel_3a, ctl_part8_sel_3b)
        checkValueChange(ctl_part8_sel_4a, ctl_part8_sel_4b)
        checkValueChange(ctl_part8_sel_5a, ctl_part8_sel_5b)
        checkValueChange(ctl_part8_sel_6a, ctl_part8_sel_6b)

        ' Text fields 1 to 31, each checked with its host control.
        checkValueChange(ctl_part8_txt_1, txt_part8_1)
        checkValueChange(ctl_part8_txt_2, txt_part8_2)
        checkValueChange(ctl_part8_txt_3, txt_part8_3)
        checkValueChange(ctl_part8_txt_4, txt_part8_4)
        checkValueChange(ctl_part8_txt_5, txt_part8_5)
        checkValueChange(ctl_part8_txt_6, txt_part8_6)
        checkValueChange(ctl_part8_txt_7, txt_part8_7)
        checkValueChange(ctl_part8_txt_8, txt_part8_8)
        checkValueChange(ctl_part8_txt_9, txt_part8_9)
        checkValueChange(ctl_part8_txt_10, txt_part8_10)
        checkValueChange(ctl_part8_txt_11, txt_part8_11)
        checkValueChange(ctl_part8_txt_12, txt_part8_12)
        checkValueChange(ctl_part8_txt_13, txt_part8_13)
        checkValueChange(ctl_part8_txt_14, txt_part8_14)
        checkValueChange(ctl_part8_txt_15, txt_part8_15)
        checkValueChange(ctl_part8_txt_16, txt_part8_16)
        checkValueChange(ctl_part8_txt_17, txt_part8_17)
        checkValueChange(ctl_part8_txt_18, txt_part8_18)
        checkValueChange(ctl_part8_txt_19, txt_part8_19)
        checkValueChange(ctl_part8_txt_20, txt_part8_20)
        checkValueChange(ctl_part8_txt_21, txt_part8_21)
        checkValueChange(ctl_part8_txt_22, txt_part8_22)
        checkValueChange(ctl_part8_txt_23, txt_part8_23)
        checkValueChange(ctl_part8_txt_24, txt_part8_24)
        checkValueChange(ctl_part8_txt_25, txt_part8_25)
        checkValueChange(ctl_part8_txt_26, txt_part8_26)
        checkValueChange(ctl_part8_txt_27, txt_part8_27)
        checkValueChange(ctl_part8_txt_28, txt_part8_28)
        checkValueChange(ctl_part8_txt_29, txt_part8_29)
        checkValueChange(ctl_part8_txt_30, txt_part8_30)
        checkValueChange(ctl_part8_txt_31, txt_part8_31)

        ' Unlike the pairs above, this call passes four inputs together: the second combo box,
        ' text boxes 15 and 29, and ctl_part8_6b. It therefore uses a different checkValueChange
        ' overload.
        checkValueChange(cmb_part8_sel_2, txt_part8_15, txt_part8_29, ctl_part8_6b)

        ' check_detail_values is also the detail button's Click handler. Calling it here means the
        ' detail fields are checked as part of every full save, not only when that button is
        ' pressed.
        check_detail_values()
        ' Both grids are staged before Insert, rank holders first and company documents second,
        ' and both use the form8_bll created above.
        save_grid_fp_8_details_of_rnk_hldrs()
        save_grid_fp_8_details_of_cmp_doc()

        ' Insert takes wtex along with its first argument and returns an Int32 that decides which
        ' branch runs below.
        Dim l As Int32 = form8_bll.Insert(A.dy.vvs, wtex)

        ' Only a result strictly greater than the compared value counts as success. A result equal
        ' to it or below it takes the error branch and shows wtex.DatabaseError instead.
        If (l > A.j.re(122116)) Then
            error_id = l
            ' These two calls come after error_id is set, and only after a successful Insert.
            save_data()
            save_location_data()
            ' The wait form is closed, and messages are pumped, before the modal message box
            ' opens. This keeps the wait form from staying on screen behind the message.
            form8_wait.Close()
            Application.DoEvents()
            Dim dg As DialogResult = MessageBox.Show("CFC Part 8 Inserted" & " successfully.", A.dy.vvc, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else
            ' On failure the same close-and-pump step runs, so the wait form is gone before the
            ' error message box appears.
            form8_wait.Close()
            Application.DoEvents()
            Dim dg As DialogResult = MessageBox.Show(wtex.DatabaseError, A.dy.vvc, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If

        ' Releases the business object. The next save creates a new one at its start.
        form8_bll = Nothing
        form8_wait.Dispose()
        Application.DoEvents()

    End Sub

    ''' <summary>
    ''' Checks each detail field against its host control, in the same pair pattern as the Part 8
    ''' fields. It runs both from the detail save button and from save_btton. It only calls
    ''' checkValueChange and never touches form8_bll, so it works even when no save is running.
    ''' </summary>
    Private Sub check_detail_values() Handles btn_part8_detail_save.Click
        checkValueChange(ctl_detail_opt1, rdb_detail_opt1)
        checkValueChange(ctl_detail_opt2, rdb_detail_opt2)
        checkValueChange(ctl_detail_txt1, txt_detail_1)
        checkValueChange(ctl_detail_txt2, txt_detail_2)
        checkValueChange(ctl_detail_sel1a, ctl_detail_sel1b)
        checkValueChange(ctl_detail_txt3, txt_detail_3)
        checkValueChange(ctl_detail_txt4, txt_detail_4)
        checkValueChange(ctl_detail_sel2a, ctl_detail_sel2b)
        checkValueChange(ctl_detail_txt5, txt_detail_5)
        ' Question 3 passes its yes and no buttons together in one three-argument call.
        checkValueChange(ctl_detail_opt3, rdb_detail_opt3_yes, rdb_detail_opt3_no)
        checkValueChange(ctl_detail_txt6, txt_detail_6)
        checkValueChange(ctl_detail_txt7, txt_detail_7)
        checkValueChange(ctl_detail_txt8, txt_detail_8)
        checkValueChange(ctl_detail_txt9, txt_detail_9)
        checkValueChange(ctl_detail_txt10, txt_detail_10)
        checkValueChange(ctl_detail_txt11, txt_detail_11)
        checkValueChange(ctl_detail_txt12, txt_detail_12)
        checkValueChange(ctl_detail_txt13, txt_detail_13)
        checkValueChange(ctl_detail_txt14, txt_detail_14)
        checkValueChange(ctl_detail_txt15, txt_detail_15)
        checkValueChange(ctl_detail_txt16, txt_detail_16)
        checkValueChange(ctl_detail_txt17, txt_detail_17)
        checkValueChange(ctl_detail_txt18, txt_detail_18)
        checkValueChange(ctl_detail_txt19, txt_detail_19)
        checkValueChange(ctl_detail_sel3a, ctl_detail_sel3b)
        checkValueChange(ctl_detail_sel4a, ctl_detail_sel4b)
        checkValueChange(ctl_detail_txt20, txt_detail_20)
        checkValueChange(ctl_detail_txt21, txt_detail_21)
        checkValueChange(ctl_detail_txt22, txt_detail_22)
        checkValueChange(ctl_detail_txt23, txt_detail_23)
        checkValueChange(ctl_detail_txt24, txt_detail_24)
        checkValueChange(ctl_detail_txt25, txt_detail_25)
        checkValueChange(ctl_detail_txt26, txt_detail_26)
        checkValueChange(ctl_detail_txt27, txt_detail_27)
        checkValueChange(ctl_detail_txt28, txt_detail_28)
    End Sub

    ''' <summary>
    ''' Stages every rank-holder row on form8_bll. For each row, Id, Rank and Charegeholder on the
    ''' single Data_Tbl_Rank object are overwritten and then AddRank is called. AddRank must
    ''' therefore take those values before the next row replaces them. This method is also wired to
    ''' cmb_part8_sel_2.SelectedIndexChanged, and there it stages on a business object of its own.
    ''' </summary>
    Private Sub save_grid_fp_8_details_of_rnk_hldrs() Handles cmb_part8_sel_2.SelectedIndexChanged
        ' A selection change with no save running stages on a business object of its own.
        If form8_bll Is Nothing Then form8_bll = New W23ACBLL.Form8_BLL

        ' The loop bounds are read from Rows.Count at call time, so rows added or deleted in the
        ' grid are picked up on the next save. With a positive step, an end value below the start
        ' value means the body runs zero times.
        For i As Int32 = A.j.re(122136) To dg_part8_rank_holders.Rows.Count - A.j.re(122140) Step A.j.re(122156)

            ' Id is converted with CLng, which throws InvalidCastException when the value it
            ' receives cannot be read as a number. That exception leaves the whole save. Rank and
            ' Charegeholder go through CStr instead.
            form8_bll.Data_Tbl_Rank.Id = CLng(A.ea.vxv(dg_part8_rank_holders.Rows(i).Cells(A.j.re(122144)).Value, A.k.sj(220912)))
            form8_bll.Data_Tbl_Rank.Rank = CStr(A.ea.vxv(dg_part8_rank_holders.Rows(i).Cells(A.j.re(122148)).Value, A.k.sj(244065)))
            form8_bll.Data_Tbl_Rank.Charegeholder = CStr(A.ea.vxv(dg_part8_rank_holders.Rows(i).Cells(A.j.re(122152)).Value, A.k.sj(244065)))

            ' AddRank is called once per grid row, after all three properties for that row are
            ' set.
            form8_bll.AddRank()
        Next

    End Sub

    ''' <summary>
    ''' Rebuilds the rank-holder grid from one named table in dt_Main, and runs when
    ''' cmb_part8_sel_1's selection changes. The grid is cleared first, so any unsaved edits in it
    ''' are lost. One row is then appended per data row, with four cells filled from named columns.
    ''' </summary>
    Private Sub load_grid_fp_8_details_of_rnk_hldrs() Handles cmb_part8_sel_1.SelectedIndexChanged
        ' Clearing first lets rowIndex line up with each row that Rows.Add appends. Without it,
        ' the cell writes below would land on older rows.
        dg_part8_rank_holders.Rows.Clear()
        Dim rowIndex As Int32 = A.j.re(122160)
        ' The DataTableCollection name indexer returns Nothing for a table the set does not hold.
        ' A missing table therefore leaves the grid empty instead of throwing.
        If dt_Main.Tables(A.k.sj(372760)) IsNot Nothing Then
            ' An empty table also leaves the grid cleared, with no rows added.
            If dt_Main.Tables(A.k.sj(372760)).Rows.Count > A.j.re(122164) Then
                For Each dr As DataRow In dt_Main.Tables(A.k.sj(372760)).Rows
                    dg_part8_rank_holders.Rows.Add()
                    ' The cell positions written here and the positions
                    ' save_grid_fp_8_details_of_rnk_hldrs reads must stay consistent. A change to
                    ' the grid's columns has to be made in both methods.
                    dg_part8_rank_holders.Rows(rowIndex).Cells(A.j.re(122168)).Value = A.ea.vxv(dr(A.k.sj(346046)), A.k.sj(244065))
                    dg_part8_rank_holders.Rows(rowIndex).Cells(A.j.re(122172)).Value = A.ea.vxv(dr(A.k.sj(372777)), A.k.sj(244065))
                    dg_part8_rank_holders.Rows(rowIndex).Cells(A.j.re(122176)).Value = A.ea.vxv(dr(A.k.sj(214225)), A.k.sj(220912))
                    dg_part8_rank_holders.Rows(rowIndex).Cells(A.j.re(122180)).Value = A.ea.vxv(dr(A.k.sj(346111)), A.k.sj(220912))
                    ' Advances to the index of the next appended row. This keeps each iteration
                    ' writing into the row that was just added.
                    rowIndex = rowIndex + A.j.re(122184)
                Next
            End If
        End If
    End Sub

    ''' <summary>
    ''' Stages every company document row in the same way as the rank-holder save. For each row, the
    ''' nine properties of the single Data_Tbl_docCompany object are overwritten and then
    ''' AdddocCompany is called. It is reached from the document save button's Click and from
    ''' save_btton, and both paths use form8_bll.
    ''' </summary>
    Private Sub save_grid_fp_8_details_of_cmp_doc() Handles btn_part8_company_docs_save.Click
        ' The button's own click stages on a business object of its own when no save has made one.
        If form8_bll Is Nothing Then form8_bll = New W23ACBLL.Form8_BLL

        ' Bounds come from the document grid's Rows.Count at call time, on the same pattern as the
        ' rank-holder loop.
        For i As Int32 = A.j.re(122188) To dg_part8_company_docs.Rows.Count - A.j.re(122192) Step A.j.re(122232)

            form8_bll.Data_Tbl_docCompany.DocType = CStr(A.ea.vxv(dg_part8_company_docs.Rows(i).Cells(A.j.re(122196)).Value, A.k.sj(244065)))
            form8_bll.Data_Tbl_docCompany.DocNum = CStr(A.ea.vxv(dg_part8_company_docs.Rows(i).Cells(A.j.re(122200)).Value, A.k.sj(244065)))
            form8_bll.Data_Tbl_docCompany.sub_Reg = CStr(A.ea.vxv(dg_part8_company_docs.Rows(i).Cells(A.j.re(122204)).Value, A.k.sj(244065)))
            form8_bll.Data_Tbl_docCompany.Taluka = CStr(A.ea.vxv(dg_part8_company_docs.Rows(i).Cells(A.j.re(122208)).Value, A.k.sj(244065)))
            form8_bll.Data_Tbl_docCompany.Disttrict = CStr(A.ea.vxv(dg_part8_company_docs.Rows(i).Cells(A.j.re(122212)).Value, A.k.sj(244065)))
            form8_bll.Data_Tbl_docCompany.State = CStr(A.ea.vxv(dg_part8_company_docs.Rows(i).Cells(A.j.re(122216)).Value, A.k.sj(244065)))
            form8_bll.Data_Tbl_docCompany.country = CStr(A.ea.vxv(dg_part8_company_docs.Rows(i).Cells(A.j.re(122220)).Value, A.k.sj(244065)))
            ' pin and Id go through CLng, so a non-numeric value in either cell throws and ends
            ' the save. The other seven properties are read as strings with CStr.
            form8_bll.Data_Tbl_docCompany.pin = CLng(A.ea.vxv(dg_part8_company_docs.Rows(i).Cells(A.j.re(122224)).Value, A.k.sj(220912)))
            form8_bll.Data_Tbl_docCompany.Id = CLng(A.ea.vxv(dg_part8_company_docs.Rows(i).Cells(A.j.re(122228)).Value, A.k.sj(220912)))

            ' AdddocCompany is called once per row, after all nine properties for that row are
            ' set.
            form8_bll.AdddocCompany()
        Next
    End Sub

#End Region

End Class
