' Members that cls_GenerateXML23B uses and no piece declares (round 2, r2bx), written from their callers.
Partial Class cls_GenerateXML23B

    ' The text a stored numeric code stands for is a value the code hides: a plain stand-in giving "".
    Private Function GetCodeText(ByVal code As Integer) As String
        Return ""
    End Function
End Class
