' Members that FormSH_3Excel uses and no piece declares, written from their callers.
Partial Public Class FormSH_3Excel

    ' The helpers the SH-3 sheet calls through UtilCls23AC. The current company, the program name
    ' (as message caption) and the MDI window are namespace A's.
    Private NotInheritable Class UtilCls23AC
        Friend Const formatdateshort As String = "dd/MM/yyyy"
        Friend Shared ReadOnly Property msgCaptionFnd As String
            Get
                Return Global.A.dy.vvc
            End Get
        End Property
        Friend Shared ReadOnly Property presentSherka As Integer
            Get
                Return Global.A.dy.vvs
            End Get
        End Property
        Friend Shared ReadOnly Property presentSherkaName As String
            Get
                Return CStr(Global.A.dy.vvs)
            End Get
        End Property
        Friend Shared ReadOnly Property GfrmSherka As Form
            Get
                Return Global.A.dx.vqv
            End Get
        End Property
        ' A sheet cell's value; a blank cell gives 0 for the number codes "J" and "E", else "".
        Friend Shared Function NullToValue(ByVal value As Object, ByVal type As String) As Object
            If value Is Nothing OrElse IsDBNull(value) OrElse value.ToString.Trim = "" Then
                If type = "J" OrElse type = "E" Then Return 0
                Return ""
            End If
            ' A calendar cell holds a Date; a text kind reads it as text.
            If TypeOf value Is Date AndAlso type <> "J" AndAlso type <> "E" Then Return CStr(value)
            Return value
        End Function
        Friend Shared Function IsValidDate(ByVal value As String) As Boolean
            Return IsDate(value)
        End Function
        Friend Shared Function IsValidNumber(ByVal value As String) As Boolean
            Return IsNumeric(value)
        End Function
        ' No other language is kept for the form's captions.
        Friend Shared Sub setLanguage(ByVal form As Form)
        End Sub
    End Class
    Private RESPONC As System.Windows.Forms.DialogResult
    Private resa As System.Windows.Forms.DialogResult
    Private resp As System.Windows.Forms.DialogResult
    Private response As System.Windows.Forms.DialogResult
End Class
