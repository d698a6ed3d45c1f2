' Stand-in for the Internet Explorer automation object (SHDocVw.InternetExplorer, ProgId
' "InternetExplorer.Application") and SHDocVw.ShellWindows. There is no browser here and nothing is
' fetched: Navigate records the address and gives a finished, empty document (mshtml.vb).
Imports System.Runtime.InteropServices

Namespace SHDocVw

    <ProgId("InternetExplorer.Application")>
    Public Class InternetExplorer
        Public Property Visible As Boolean
        Public Property Silent As Boolean
        Public ReadOnly Property Busy As Boolean
        ''' <summary>4 (READYSTATE_COMPLETE) once a navigation has finished, as it does at once here.</summary>
        Public ReadOnly Property ReadyState As Integer
        Public ReadOnly Property LocationURL As String = ""
        Public ReadOnly Property Document As Object

        Public Sub Navigate(URL As String, Optional Flags As Object = Nothing, Optional TargetFrameName As Object = Nothing,
                            Optional PostData As Object = Nothing, Optional Headers As Object = Nothing)
            _LocationURL = URL
            _Document = New mshtml.HTMLDocument() With {.url = URL}
            _ReadyState = 4
            ShellWindows.Open.Add(Me)
        End Sub

        Public Sub Navigate2(URL As Object, Optional Flags As Object = Nothing, Optional TargetFrameName As Object = Nothing,
                             Optional PostData As Object = Nothing, Optional Headers As Object = Nothing)
            Navigate(CStr(URL))
        End Sub

        Public Sub Quit()
            ShellWindows.Open.Remove(Me)
        End Sub
    End Class

    ''' <summary>The browser windows this program opened.</summary>
    Public Class ShellWindows
        Implements IEnumerable
        Friend Shared ReadOnly Open As New List(Of InternetExplorer)

        Public ReadOnly Property Count As Integer
            Get
                Return Open.Count
            End Get
        End Property

        Public Function Item(Optional index As Object = Nothing) As Object
            Dim i As Integer = If(index Is Nothing, 0, CInt(index))
            Return If(i < Open.Count, Open(i), Nothing)
        End Function

        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return Open.ToList().GetEnumerator()
        End Function
    End Class

End Namespace
