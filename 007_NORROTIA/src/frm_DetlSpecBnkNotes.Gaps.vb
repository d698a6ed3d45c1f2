' Members that the pieces of frm_DetlSpecBnkNotes use and no piece declares, written from their callers.
' Values the code hides or that no caller shows (constants given "", fields left unset, lookups that
' give "", 0 or Nothing) are plain stand-ins holding the type's empty value; nothing is decoded.
Partial Class frm_DetlSpecBnkNotes
    Friend Const Col_Data As String = "Data"
    Friend Const Col_ID As String = "ID"
    ' The number a box or Tag holds; the default when it is empty.
    Friend Function cstr_d(ByVal value As Object, Optional ByVal defaultValue As Object = "0") As Double
        If value Is Nothing OrElse IsDBNull(value) OrElse CStr(value).Trim = "" Then value = defaultValue
        Return Val(CStr(value))
    End Function
    Friend gb_Archive As Boolean
    ' The element-name column and the table that AOC4_SBN_Dalc.GetData fills.
    Friend Const GC_COL_ELEMENTNAME As String = "Elementname"
    Friend Const GC_MSG_ENTER_DATA As String = "Please enter the amount."
    Friend Const GC_MSG_RCD_SAVED As String = "Record saved successfully."
    ' Message boxes carry the program name as their title.
    Friend ReadOnly Property GC_MSG_TITLE_ERROR As String
        Get
            Return M_APP_NAME
        End Get
    End Property
    Friend Const GC_TABLE_DATA As String = "AOC4_SBN"
    Friend NotInheritable Class ModulMain
        ' The main window, which opens the next and previous pages.
        Public Shared ReadOnly Property gfrm_Main As MdiMain
            Get
                Return gg_MdiMain
            End Get
        End Property
    End Class
    Public ResDialog As System.Windows.Forms.DialogResult
    Friend Sub SetFormHelp(ByVal arg1 As Object)
    End Sub
    Friend NotInheritable Class Variables
        ' The financial year worked on.
        Public Shared ReadOnly Property gn_fy As Integer
            Get
                Return FinYear
            End Get
        End Property
        ' Passed where the BLL takes the company id.
        Public Shared ReadOnly Property gs_ConnectionString As Integer
            Get
                Return CLSCompny.c_CompId
            End Get
        End Property
    End Class
End Class
