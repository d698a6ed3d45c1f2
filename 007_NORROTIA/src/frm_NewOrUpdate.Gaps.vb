' Members that frm_NewOrUpdate uses and no piece declares, written from their callers.
' The caption and the form-type option are values the code hides behind names: plain stand-ins
' holding "". The main window, company, year and table are the ones the launcher works with.
' Controls the code uses that no piece declares are made with the form (New), not placed on it.
Partial Public Class frm_NewOrUpdate
    ' The main window the Form 17 screen opens in.
    Private ReadOnly Property _f17_frmParent As Form
        Get
            Return frmMdiMain
        End Get
    End Property
    Private Const _frmcaption As String = ""
    ' The company worked on and the year chosen (Form17_BLL.GetData's Compid and FYear).
    Private ReadOnly Property _namtc As Integer
        Get
            Return CLSCompny.c_CompId
        End Get
    End Property
    Private ReadOnly Property _kytke As Integer
        Get
            Return FinYear
        End Get
    End Property
    Private NotInheritable Class Form17_Table_Name
        ' The table Form17_DALC.GetData returns.
        Friend Const [F17_Table_DL] As String = "tbl_Form17_2"
    End Class
    Private NotInheritable Class options
        Friend NotInheritable Class Utility
            Friend Const [Option_Var_Table] As String = ""
        End Class
    End Class
End Class
