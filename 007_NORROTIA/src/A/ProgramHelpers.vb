''' <summary>
''' Members the screens use on the program's own CODEC1 and SystemInformation, declared in the
''' root namespace: CODEC1.ConvertNull reads a cell as text, SystemInformation gives the current
''' financial year and the caption (SystemInformation here is this class, not the Windows Forms one).
''' </summary>
Partial Public Class CODEC1
    ''' <summary>The value as text; Nothing or DBNull gives the default ("" unless one is given).</summary>
    Public Shared Function ConvertNull(ByVal value As Object, Optional ByVal defaultValue As String = "") As String
        If value Is Nothing OrElse IsDBNull(value) Then Return defaultValue
        Return CStr(value)
    End Function
End Class

Public NotInheritable Class SystemInformation
    ''' <summary>The financial year (April to March) that today falls in, named by its first year.</summary>
    Public Shared ReadOnly Property GetYear As Integer
        Get
            Return A.dy.GetFyear()
        End Get
    End Property

    Public Shared ReadOnly Property MessageTitle As String
        Get
            Return M_APP_NAME
        End Get
    End Property
End Class
