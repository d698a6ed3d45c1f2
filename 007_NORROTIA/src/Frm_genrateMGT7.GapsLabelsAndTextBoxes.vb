' Controls the pieces of Frm_genrateMGT7 fill and read and no piece declares;
' created with the form (As New), like the other pieces' gaps.
Partial Class Frm_genrateMGT7
    Friend lblText1 As New Label
    Friend lblText2 As New Label
    Friend lblText3 As New Label
    Friend lblText4 As New Label
    Friend lblText5 As New Label
    Friend lblText6 As New Label
    Friend lblText7 As New Label
    Friend txtText1 As New WebControl.WebTextBox
    Friend txtText2 As New WebControl.WebTextBox
    Friend txtText3 As New WebControl.WebTextBox
    Friend txtText7 As New WebControl.WebTextBox
End Class
