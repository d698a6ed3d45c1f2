Option Compare Text

Imports System
Imports System.Runtime.InteropServices
Imports System.Security.Cryptography

Namespace Brasatia.Web.WebUtil23AC
Public Class clsUtil
    <DllImport("kernel32")> Private Shared Function LoadLibrary(ByVal X As String) As Integer
    End Function

    <DllImport("kernel32")> Private Shared Function FreeLibrary(ByVal X As Integer) As Boolean
    End Function

    ''' <summary>
    ''' Calls FreeLibrary on the stored handle again and again, stopping at the first call that
    ''' returns False; each successful call drops one load reference on that module.
    ''' </summary>
    Public Shared Sub FreeHDisk()
        ' Gestión para cerrar el diálogo de insertar disco
        ' ya que a veces se queda cargado el puñetero

        Do While FreeLibrary(Instancia)
            aux = True
        Loop

    End Sub

    Public Shared Sub LoadHDisk()
        ' The handle is kept in the shared field so that FreeHDisk, called just after, frees this
        ' same module.
        Instancia = LoadLibrary("kernel32")

        If Not aux Then
            aux = True
        End If

        FreeHDisk()
    End Sub

    Private Shared Instancia As Integer

    Private Shared aux As Boolean

End Class
End Namespace
