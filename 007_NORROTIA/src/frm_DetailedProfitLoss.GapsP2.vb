' Members that frm_DetailedProfitLoss uses and no piece declares, written from their callers.
' The named values below (table, column, key, message and caption names) are values the code
' hides behind names: plain stand-ins holding an empty value (0, "" or False).
' Controls the code uses that no piece declares are made with the form (New), not placed on it.
Partial Public Class frm_DetailedProfitLoss
    Friend WithEvents txt_forgnXchnGL_prevse_year_g As New TextBox
    Friend WithEvents txt_forgnXchnGL_currnt_year_g As New TextBox
    Friend WithEvents txt_forgnXchnGL_prevse_year_h As New TextBox
    Friend WithEvents txt_forgnXchnGL_currnt_year_h As New TextBox
    Friend WithEvents txt_forgnXchnGL_prevse_year_i As New TextBox
    Friend WithEvents txt_forgnXchnGL_currnt_year_i As New TextBox
    Friend WithEvents txt_forgnXchnGL_prevse_year_j As New TextBox
    Friend WithEvents txt_forgnXchnGL_currnt_year_j As New TextBox
    Friend WithEvents txt_forgnXchnGL_prevse_year_k As New TextBox
    Friend WithEvents txt_forgnXchnGL_currnt_year_k As New TextBox
    Friend WithEvents txt_forgnXchnGL_prevse_year_l As New TextBox
    Friend WithEvents txt_forgnXchnGL_currnt_year_l As New TextBox
    Friend WithEvents txt_forgnXchnGL_prevse_year_m As New TextBox
    Friend WithEvents txt_forgnXchnGL_currnt_year_m As New TextBox
    Friend WithEvents txt_forgnXchnGL_prevse_year_n As New TextBox
    Friend WithEvents txt_forgnXchnGL_currnt_year_n As New TextBox
    Friend WithEvents txt_forgnXchnGL_prevse_year_o As New TextBox
    Friend WithEvents txt_forgnXchnGL_currnt_year_o As New TextBox
    Friend WithEvents txt_forgnXchnGL_prevse_year_p As New TextBox
    Friend WithEvents txt_forgnXchnGL_currnt_year_p As New TextBox
    Friend WithEvents txt_forgnXchnGL_prevse_year_q As New TextBox
    Friend WithEvents txt_forgnXchnGL_currnt_year_q As New TextBox
    Private NotInheritable Class factMsg
        Friend Const [SAVE_MSG] As String = "Record saved successfully."
    End Class
End Class
