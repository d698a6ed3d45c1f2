' Members that frm_DetailedProfitLoss uses and no piece declares, written from their callers.
' The named values below (table, column, key, message and caption names) are values the code
' hides behind names: plain stand-ins holding an empty value (0, "" or False).
' The boxes of rows g to q are the form's boxes 10008 to 10021 (InitializeComponent joins them).
Partial Public Class frm_DetailedProfitLoss
    Friend WithEvents txt_forgnXchnGL_prevse_year_g As WebControl.WebTextBox
    Friend WithEvents txt_forgnXchnGL_currnt_year_g As WebControl.WebTextBox
    Friend WithEvents txt_forgnXchnGL_prevse_year_h As WebControl.WebTextBox
    Friend WithEvents txt_forgnXchnGL_currnt_year_h As WebControl.WebTextBox
    Friend WithEvents txt_forgnXchnGL_prevse_year_i As WebControl.WebTextBox
    Friend WithEvents txt_forgnXchnGL_currnt_year_i As WebControl.WebTextBox
    Friend WithEvents txt_forgnXchnGL_prevse_year_j As WebControl.WebTextBox
    Friend WithEvents txt_forgnXchnGL_currnt_year_j As WebControl.WebTextBox
    Friend WithEvents txt_forgnXchnGL_prevse_year_k As WebControl.WebTextBox
    Friend WithEvents txt_forgnXchnGL_currnt_year_k As WebControl.WebTextBox
    Friend WithEvents txt_forgnXchnGL_prevse_year_l As WebControl.WebTextBox
    Friend WithEvents txt_forgnXchnGL_currnt_year_l As WebControl.WebTextBox
    Friend WithEvents txt_forgnXchnGL_prevse_year_m As WebControl.WebTextBox
    Friend WithEvents txt_forgnXchnGL_currnt_year_m As WebControl.WebTextBox
    Friend WithEvents txt_forgnXchnGL_prevse_year_n As WebControl.WebTextBox
    Friend WithEvents txt_forgnXchnGL_currnt_year_n As WebControl.WebTextBox
    Friend WithEvents txt_forgnXchnGL_prevse_year_o As WebControl.WebTextBox
    Friend WithEvents txt_forgnXchnGL_currnt_year_o As WebControl.WebTextBox
    Friend WithEvents txt_forgnXchnGL_prevse_year_p As WebControl.WebTextBox
    Friend WithEvents txt_forgnXchnGL_currnt_year_p As WebControl.WebTextBox
    Friend WithEvents txt_forgnXchnGL_prevse_year_q As WebControl.WebTextBox
    Friend WithEvents txt_forgnXchnGL_currnt_year_q As WebControl.WebTextBox
    Private NotInheritable Class factMsg
        Friend Const [SAVE_MSG] As String = "Record saved successfully."
    End Class
End Class
