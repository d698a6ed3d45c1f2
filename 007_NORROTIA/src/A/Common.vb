''' <summary>
''' The program's common helpers that screens reach as Common.X: captions, the current company,
''' user and financial year (joined to the program's own globals), null checks of cell values and
''' small text helpers. Declared in the root namespace, so Common here is this class and not the
''' System.Data.Common namespace.
''' </summary>
Public NotInheritable Class Common

    Public Shared ReadOnly Property GCAPTION As String
        Get
            Return M_APP_NAME
        End Get
    End Property

    Public Shared ReadOnly Property MBC_Headder As String
        Get
            Return M_APP_NAME
        End Get
    End Property

    Public Shared ReadOnly Property msg As String
        Get
            Return M_APP_NAME
        End Get
    End Property

    ''' <summary>The CIN of the company being worked on.</summary>
    Public Shared ReadOnly Property gstrcin As String
        Get
            Return CLSCompny.c_CoRegNo
        End Get
    End Property

    ''' <summary>The id of the company being worked on.</summary>
    Public Shared ReadOnly Property AID As Integer
        Get
            Return CLSCompny.c_CompId
        End Get
    End Property

    Public Shared ReadOnly Property W23ACEntitycode As Integer
        Get
            Return CLSCompny.c_CompId
        End Get
    End Property

    ''' <summary>The user who logged in.</summary>
    Public Shared ReadOnly Property UserCode As Integer
        Get
            Return A.dy.usr_id
        End Get
    End Property

    ''' <summary>The flag the additional-details rows are stamped with.</summary>
    Public Shared ReadOnly Property GetFlageConst As Integer
        Get
            Return 1
        End Get
    End Property

    ''' <summary>A setting of the comparison screens; none is stored, so each reads "0" (off).</summary>
    Public Shared Function GetCommonSetting(ByVal name As String) As String
        Return "0"
    End Function

    ''' <summary>The value, or when it is Nothing or DBNull: "" for the kind "", else 0.</summary>
    Public Shared Function CheckNull(ByVal value As Object, ByVal kind As String) As Object
        If value Is Nothing OrElse IsDBNull(value) Then
            If kind = "" Then Return ""
            Return 0
        End If
        Return value
    End Function

    ''' <summary>Only the letters and digits of the text.</summary>
    Public Shared Function alphaNumeric(ByVal value As Object) As String
        If value Is Nothing OrElse IsDBNull(value) Then Return ""
        Return New String(CStr(value).Where(Function(c) Char.IsLetterOrDigit(c)).ToArray())
    End Function

    ''' <summary>The part of the text before its first comma, trimmed.</summary>
    Public Shared Function GetCommaSplit(ByVal value As String) As String
        Return Split(value, ",")(0).Trim
    End Function

    Public NotInheritable Class GenFunction
        ''' <summary>The screens keep the look their designer gave them: nothing is changed.</summary>
        Public Shared Sub FormSetting(ByVal form As Form)
        End Sub

        ''' <summary>The screens keep the state their designer gave them: nothing is changed.</summary>
        Public Shared Sub FormControlsState(ByVal form As Form, ByVal enabled As Boolean, ParamArray names() As String)
        End Sub

        Public Shared Function NullCheck(ByVal value As Object, ByVal kind As String) As Object
            Return Common.CheckNull(value, kind)
        End Function
    End Class

    Public NotInheritable Class Glob
        Public Shared ReadOnly Property sUCie As Integer
            Get
                Return CLSCompny.c_CompId
            End Get
        End Property

        Public Shared ReadOnly Property Massage_caption As String
            Get
                Return M_APP_NAME
            End Get
        End Property

        Public Shared Function GetFYear() As Integer
            Return A.dy.GetFyear()
        End Function
    End Class

    Public NotInheritable Class Utility
        ''' <summary>Plain stand-in: whether the entity is an LLP is not held here; "".</summary>
        Public Shared Function IsNotForLLP() As String
            Return ""
        End Function
    End Class

End Class
