' Stand-in for the Internet Explorer automation object (SHDocVw.InternetExplorer, ProgId
' "InternetExplorer.Application") and SHDocVw.ShellWindows (declared only). There is no browser here and nothing is
' fetched: Navigate records the address and gives a finished, empty document (mshtml.vb).
Imports System.Runtime.InteropServices

Namespace SHDocVw

    <ProgId("InternetExplorer.Application")>
    Public Class InternetExplorer
        Public Property Visible As Boolean
        Public ReadOnly Property Busy As Boolean
        ''' <summary>4 (READYSTATE_COMPLETE) once a navigation has finished, as it does at once here.</summary>
        Public ReadOnly Property ReadyState As Integer
        Public ReadOnly Property Document As Object

        Public Sub Navigate(URL As String, Optional Flags As Object = Nothing, Optional TargetFrameName As Object = Nothing,
                            Optional PostData As Object = Nothing, Optional Headers As Object = Nothing)
            _Document = New mshtml.HTMLDocument() With {.url = URL}
            _ReadyState = 4
        End Sub

        Public Sub Quit()
            _Document = Nothing
            _ReadyState = 0
        End Sub
    End Class

    ''' <summary>The shell's browser windows; the code only declares a variable of this type.</summary>
    Public Class ShellWindows
    End Class

End Namespace
