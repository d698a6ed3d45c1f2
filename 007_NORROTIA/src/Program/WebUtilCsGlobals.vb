''' <summary>
''' Program values and date helpers that the AOC-4 screens call under the WebUtilCs qualifier (the
''' namespace of the PDF library, which holds none of them): the company id the BLL Insert calls
''' take (A's ConnectionString), the caption of error messages, and the text-date conversions.
''' </summary>
Namespace Global.WebUtilCs

    Public Module WebUtilGlobals

        ''' <summary>The current company's id, as A.ConnectionString gives it.</summary>
        Public ReadOnly Property ConnectionString As Integer
            Get
                Return A.GlobalModule.ConnectionString
            End Get
        End Property

        Public ReadOnly Property dlgCaption_error As String
            Get
                Return NORROTIA.M_APP_NAME
            End Get
        End Property

    End Module

    Public NotInheritable Class DateUtil

        ''' <summary>yyyyMMdd of a date given as text; "" when the text reads as no date.</summary>
        Public Shared Function DateToYYYYMMDD(ByVal value As String) As String
            If String.IsNullOrWhiteSpace(value) OrElse Not IsDate(value) Then Return ""
            Return CDate(value).ToString("yyyyMMdd")
        End Function

        ''' <summary>yyyyMMdd of a date, or of yyyyMMdd text, as a number; 0 when there is none.</summary>
        Public Shared Function DateToNumber(ByVal value As Object) As Long
            Return WebControlCS.UtilHelper.DateToNumber(value)
        End Function

    End Class

End Namespace
