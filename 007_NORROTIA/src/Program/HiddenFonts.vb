' Some designers give their fonts a hidden family and size (A.k.sj / A.j.aaor, LayoutValues, ResourceLoader) and some
' labels and pickers a hidden alignment or format (A.j.re), whose stand-ins hand out "" and 0. A font of size 0 cannot be made,
' so such a font stays the default one.
Friend Module HiddenFonts
    Friend Function HiddenFont(ByVal familyName As String, ByVal emSize As Single, ByVal style As System.Drawing.FontStyle, ByVal unit As System.Drawing.GraphicsUnit, ByVal gdiCharSet As Byte) As System.Drawing.Font
        If emSize <= 0 Then Return System.Windows.Forms.Control.DefaultFont
        Return New System.Drawing.Font(familyName, emSize, style, unit, gdiCharSet)
    End Function

    ' A hidden text alignment (A.j.re) is 0, which no ContentAlignment holds: such a control keeps its default alignment.
    Friend Function HiddenAlignment(ByVal value As Integer, Optional ByVal defaultAlignment As System.Drawing.ContentAlignment = System.Drawing.ContentAlignment.TopLeft) As System.Drawing.ContentAlignment
        If value = 0 Then Return defaultAlignment
        Return CType(value, System.Drawing.ContentAlignment)
    End Function

    ' A hidden date format (A.j.re) is 0, which no DateTimePickerFormat holds: such a picker keeps its default (Long) format.
    Friend Function HiddenPickerFormat(ByVal value As Integer) As System.Windows.Forms.DateTimePickerFormat
        If value = 0 Then Return System.Windows.Forms.DateTimePickerFormat.Long
        Return CType(value, System.Windows.Forms.DateTimePickerFormat)
    End Function
End Module
