' Stand-in for the hard-disk id libraries that 011_Brasatia loads from its own folder:
' Disk.dll (DllHardDiskNumber.HardDiskNumber) and hdserial.dll (Express.BasicAuth). They read an id
' from the machine's disk, a device that is not here. Only the members called are present; each
' gives no id (an empty string). hdisk.dll's GetHardDiskId is a native export and needs no stand-in:
' the code calls it only when that file sits beside the program.

Namespace DllHardDiskNumber
    Public Class HardDiskNumber
        Public Function getHardDiskNumber() As String
            Return ""
        End Function
    End Class
End Namespace

Namespace Express
    Public Class BasicAuth
        Public Sub New(ByVal thumbprints() As String)
        End Sub

        Public Function getHashType() As String
            Return ""
        End Function
    End Class
End Namespace
