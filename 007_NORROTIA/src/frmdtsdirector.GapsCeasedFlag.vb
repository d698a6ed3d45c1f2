' More members frmdtsdirector uses and no piece declares, written from their callers.
Partial Class frmdtsdirector
    ' The No code of the ceased flag, as Filldata reads it back (0 checks No).
    Friend NN As Integer = 0
    ' The ceased flag saved when neither Yes nor No is ticked (a number column): neither code, so
    ' reopening ticks neither.
    Friend NA As Integer = 2
    ' An empty box is no value either: the save reads the numbers of boxes left empty as their default.
    Private Function NVL(ByVal value As Object, ByVal defaultValue As Object) As Object
        If TypeOf value Is String AndAlso CStr(value).Trim.Length = 0 Then Return defaultValue
        Return NullHelpers.NVL(value, defaultValue)
    End Function
End Class
