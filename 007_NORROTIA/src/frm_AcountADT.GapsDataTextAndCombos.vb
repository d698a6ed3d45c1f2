' More members frm_AcountADT uses and no piece declares, written from their callers.
Partial Public Class frm_AcountADT
    ''' <summary>A database value made safe to show: text ("" for a null) that also reads as a number.</summary>
    Private NotInheritable Class DataText
        Private ReadOnly m_Text As String
        Public Sub New(ByVal text As String)
            m_Text = text
        End Sub
        Public Function Trim() As String
            Return m_Text.Trim
        End Function
        Public Function ToDouble() As Double
            Return Val(m_Text)
        End Function
        Public Overrides Function ToString() As String
            Return m_Text
        End Function
        Public Shared Widening Operator CType(ByVal value As DataText) As String
            Return value.m_Text
        End Operator
    End Class

    ''' <summary>The value as DataText; a null or missing value gives the default.</summary>
    Private Function adjustData(ByVal value As Object, Optional ByVal defaultValue As Object = "") As DataText
        If value Is Nothing OrElse IsDBNull(value) Then Return New DataText(NullToString(defaultValue))
        Return New DataText(value.ToString)
    End Function

    ''' <summary>The person combo of the second type: the same homes list as inicmbtypfrmof1.</summary>
    Private Sub inicmbfrmof2(ByRef cmb As WebControl.WebCombo)
        inicmbtypfrmof1(cmb)
    End Sub

    ' The lists of the format and date-format combos are values the code hides: the combos stay empty.
    Private Sub inicmbfrmof(ByVal cmb As WebControl.WebCombo)
        cmb.Items.Clear()
    End Sub
    Private Sub inicmbfrdt(ByVal cmb As WebControl.WebCombo)
        cmb.Items.Clear()
    End Sub

    ' Which template file a document id names is a value the code hides: a plain stand-in giving "".
    Private Function getdoc_1type_fromdocid(ByVal docId As String) As String
        Return ""
    End Function
End Class
