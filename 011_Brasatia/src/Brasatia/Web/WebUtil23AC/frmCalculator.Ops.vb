Namespace Brasatia.Web.WebUtil23AC
''' <summary>
''' The calculator's entry and arithmetic, which frmCalculator's key and button handlers call.
''' sOperator holds the pending operator: an operator key applies it to dblOpr and the displayed
''' number, keeps the result in dblOpr and makes itself the pending one; "=" (Enter) shows the
''' result and hands it back through sValue.
''' </summary>
Partial Public Class frmCalculator

    ''' <summary>
    ''' Appends a digit or the decimal point to the entry; the first key after an operator (or
    ''' after the display was seeded) starts a new number. A second point is ignored.
    ''' </summary>
    Private Sub AddDigit(ByVal digit As Char)
        If Not bNewDig Then
            txtData.Text = If(digit = "."c, "0.", digit.ToString())
            bNewDig = True
        ElseIf digit = "."c Then
            If txtData.Text.IndexOf("."c) < 0 Then txtData.Text &= "."
        Else
            txtData.Text &= digit
        End If
    End Sub

    ''' <summary>
    ''' Applies the pending operator to first and second (only when a number was typed since the
    ''' last operator; otherwise first stands), then makes op the pending one, or for "=" shows the
    ''' result and stores it in sValue. Division by zero leaves first unchanged.
    ''' </summary>
    Private Sub clsOps(ByVal first As Decimal, ByVal second As Decimal, ByVal op As Char)
        Dim result As Decimal = first
        If bNewDig Then
            Select Case sOperator
                Case "+" : result = first + second
                Case "-" : result = first - second
                Case "*" : result = first * second
                Case "/" : result = If(second <> 0, first / second, first)
                Case "%" : result = first * second / 100
                Case Else : result = second
            End Select
        End If
        dblOpr = result
        If op = "="c Then
            txtData.Text = result.ToString(System.Globalization.CultureInfo.InvariantCulture)
            sValue = result.ToString(System.Globalization.CultureInfo.InvariantCulture)
            sOperator = ""
            bNewDig = False
        Else
            sOperator = op
        End If
    End Sub

    ''' <summary>
    ''' Shared click handler of the sixteen buttons: digits and the point go to AddDigit, the
    ''' operator buttons act as their keys do.
    ''' </summary>
    Private Sub Button_Click(ByVal sender As Object, ByVal e As EventArgs)
        Dim key As String = CType(sender, Button).Text
        If key = "." OrElse IsNumeric(key) Then
            AddDigit(key(0))
        Else
            bOpClick = True
            clsOps(dblOpr, CDec(Val(txtData.Text)), key(0))
            txtData.Text = "0"
            bNewDig = False
        End If
    End Sub

End Class
End Namespace
