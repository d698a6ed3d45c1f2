Option Compare Text

Namespace Brasatia.Web.WebUtil23AC
''' <summary>
''' The text cases a WebTextBox can keep its text in (its StringFormat). ConvertCase applies one to
''' a text; the numeric and date cases are filtered key by key in WebTextBox and pass unchanged.
''' </summary>
Public Class WebString

    Public Enum StringCase
        Normal = 0
        Upper = 1
        BufferUpper = 2
        StringCaseSentence = 3
        StringCaseNumeric = 4
        StringCaseDateMMDDYY = 5
    End Enum

    ''' <summary>
    ''' Upper and BufferUpper give upper case; Sentence capitalises the first character and keeps
    ''' the rest as typed; the others return the text as it is.
    ''' </summary>
    Public Function ConvertCase(ByVal Text As String, ByVal TextCase As StringCase) As String
        If String.IsNullOrEmpty(Text) Then Return Text
        Select Case TextCase
            Case StringCase.Upper, StringCase.BufferUpper
                Return UCase(Text)
            Case StringCase.StringCaseSentence
                Return UCase(Text.Substring(0, 1)) & Text.Substring(1)
            Case Else
                Return Text
        End Select
    End Function

End Class
End Namespace
