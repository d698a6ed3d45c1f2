' Members that the pieces of frm_GenerateXML23ACANew use and no piece declares, written from their callers.
' Where the callers show only a member's shape: a value holder is an Object left empty (Nothing), a
' function hands back its first argument, and a Sub does nothing.
Partial Class frm_GenerateXML23ACANew
    Friend NotInheritable Class webtelutility
        Public NotInheritable Class ClsGen
            Public Shared Function Convert_e_object_to_string(ParamArray args() As Object) As Object
                Return If(args.Length > 0, args(0), Nothing)
            End Function
        End Class
    End Class
    Friend main As Object
    Friend dlgResult As System.Windows.Forms.DialogResult
End Class
