' Plain stand-in for the hidden-value calls A.k.sj, A.j.re, A.j.aaos and A.j.aaor that the screens
' make, and for the hidden lookups A.dy.vxg/vxi/vwx/vxm, A.dv.vpb/vpd/vpg/vpi/vpj, A.fd.vxf/wam/wat
' and A.IsXBRLDynamicForm. The values they hand out are hidden and nothing here holds them: each returns the empty
' value of its type ("" or 0).
Namespace Global.A

    Friend Module k
        Friend Function sj(ByVal n As Integer) As String
            Return ""
        End Function
    End Module

    Friend Module j
        Friend Function re(ByVal n As Integer) As Integer
            Return 0
        End Function

        Friend Function aaos(ByVal n As Integer) As Double
            Return 0
        End Function

        Friend Function aaor(ByVal n As Integer) As Single
            Return 0
        End Function
    End Module

    Partial Friend Module dy
        ' The financial year worked on: the AOC-4 and MGT-7 screens head their year columns with it
        ' and with it less one and two.
        Friend ReadOnly Property vxg As String
            Get
                Return CStr(Global.NORROTIA.FinYear)
            End Get
        End Property

        Friend ReadOnly Property vxi As Integer
            Get
                Return 0
            End Get
        End Property

        Friend ReadOnly Property vwx As String
            Get
                Return ""
            End Get
        End Property

        Friend Function vxm() As String
            Return ""
        End Function
    End Module

    Partial Friend Module dv
        Friend Function vpf(ByVal code As Object) As String
            Return ""
        End Function

        Friend Function vpb(ByVal n As Integer) As String
            Return ""
        End Function

        Friend Function vpg(ByVal n As Integer) As String
            Return ""
        End Function

        Friend Function vpg(ByVal control As Object) As String
            Return ""
        End Function

        Friend Function vpj(ByVal n As Integer) As String
            Return ""
        End Function

        Friend Function vpi(ByVal value As String) As String
            Return ""
        End Function

        Friend Function vpd(ByVal value As String) As String
            Return ""
        End Function

        Friend Function vpd(ByVal a As String, ByVal b As String, ByVal c As String) As Boolean
            Return False
        End Function
    End Module

    Partial Friend Module fd
        Friend ReadOnly vxf As Integer = 0
        Friend ReadOnly wam As Integer = 0
        Friend ReadOnly wat As Integer = 0
    End Module

    Friend Module XbrlForms
        Friend Function IsXBRLDynamicForm() As Boolean
            Return False
        End Function
    End Module

End Namespace
