Option Compare Text

Imports System
Imports System.Runtime.InteropServices
Imports System.Security.Cryptography

Namespace Brasatia.Web.WebUtil23AC
Public Class clsUtil
    <DllImport("kernel32")> Private Shared Function LoadLibrary(ByVal X As String) As IntPtr
    End Function

    <DllImport("kernel32")> Private Shared Function FreeLibrary(ByVal X As IntPtr) As Boolean
    End Function

    ''' <summary>
    ''' Calls FreeLibrary once on the stored handle; a successful call drops the one load
    ''' reference taken by LoadHDisk on that module.
    ''' </summary>
    Public Shared Sub FreeHDisk()
        ' Gestión para cerrar el diálogo de insertar disco
        ' ya que a veces se queda cargado el puñetero

        If FreeLibrary(Instancia) Then
            aux = True
        End If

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

    Private Shared Instancia As IntPtr

    Private Shared aux As Boolean

End Class
End Namespace
