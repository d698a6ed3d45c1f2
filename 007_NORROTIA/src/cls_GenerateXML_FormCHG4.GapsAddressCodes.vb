' More members that cls_GenerateXML_FormCHG4 uses and no piece declares, written from their callers.
' EC ends a tag (like SC in the GapsNamedValues piece).
Partial Public Class cls_GenerateXML_FormCHG4
    Private Const EC As String = ">"

    ''' <summary>The company's pin code as text (empty when none is stored).</summary>
    Private Shared Function FillPinCodes(ByVal pin As Object) As String
        If pin Is Nothing OrElse IsDBNull(pin) Then Return ""
        Return pin.ToString().Trim()
    End Function

    ''' <summary>The company's country name for the stored country id; stored text is kept as it is.</summary>
    Private Shared Function FillCountryCodes(ByVal country As Object) As String
        If country Is Nothing OrElse IsDBNull(country) Then Return ""
        Dim s As String = country.ToString().Trim()
        If IsNumeric(s) Then Return GetCountryName(CInt(s))
        Return s
    End Function
End Class
