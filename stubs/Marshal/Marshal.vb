' Stand-in for the two members of System.Runtime.InteropServices.Marshal that 007 calls, for the
' Office/ActiveX stand-ins (stubs/Word, Excel, DSOFramer, OWC). They are plain .NET objects, not COM
' objects, and Mono's Marshal.ReleaseComObject throws ArgumentException for them, which would stop
' the caller's Try block half way. Compiled into 007 (<Compile Include="..\..\stubs\Marshal\*.vb" />):
' a type declared in the project's own source wins over mscorlib's, as for stubs/OleDb.
Namespace Global.System.Runtime.InteropServices

    Public NotInheritable Class Marshal
        Private Shared ReadOnly Real As Type = GetType(SafeHandle).Assembly.GetType("System.Runtime.InteropServices.Marshal")

        ''' <summary>Releases a real COM object as mscorlib does; a stand-in object holds nothing to release (0).</summary>
        Public Shared Function ReleaseComObject(o As Object) As Integer
            If o Is Nothing OrElse Not o.GetType().IsCOMObject Then Return 0
            Return CInt(Real.GetMethod("ReleaseComObject").Invoke(Nothing, New Object() {o}))
        End Function

        Public Shared Function PtrToStructure(ptr As IntPtr, structureType As Type) As Object
            Return Real.GetMethod("PtrToStructure", New Type() {GetType(IntPtr), GetType(Type)}).Invoke(Nothing, New Object() {ptr, structureType})
        End Function
    End Class

End Namespace
