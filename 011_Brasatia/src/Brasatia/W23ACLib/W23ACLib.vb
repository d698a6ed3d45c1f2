' The session values the screens read as Brasatia.W23ACLib.X: the caption, the company and the
' customer being worked on (the caller sets them), the demo flag and the financial year; and the
' item texts (Brasatia.WebUtil23AC) and constants (Brasatia.WebUI) of the non-individual screen.
Namespace Brasatia

    Public NotInheritable Class W23ACLib
        Public Shared MessageCaption As String = "NORROTIA"
        Public Shared CompanyID As Integer
        Public Shared StrCustomerName As String = ""
        ''' <summary>True until a registration marks the copy as full.</summary>
        Public Shared DemoVersion As Boolean = True

        ''' <summary>The financial year (April to March) that today falls in, named by its first year.</summary>
        Public Shared Function fnGetCurrentYear() As Integer
            Return If(Date.Today.Month >= 4, Date.Today.Year, Date.Today.Year - 1)
        End Function
    End Class

    Public Module WebUtil23AC
        ''' <summary>Plain stand-in: the item texts are not held here, so each is "".</summary>
        Public Function GetItemDesc(ByVal itemId As Integer) As String
            Return ""
        End Function

        ''' <summary>Leaves the combo with no item chosen.</summary>
        Public Sub ResetWebCombo(ByVal combo As Object)
            combo.SelectedIndex = -1
        End Sub
    End Module

End Namespace

Namespace Brasatia.WebUI

    Public NotInheritable Class Constants
        Public Const ABS_ARABIC As String = "Absolute"
    End Class

End Namespace
