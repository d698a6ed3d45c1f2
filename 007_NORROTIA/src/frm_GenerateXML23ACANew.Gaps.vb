' Members that the pieces of frm_GenerateXML23ACANew use and no piece declares, written from their callers.
' Where the callers show only a member's shape: a value holder is an Object left empty (Nothing), a
' function hands back its first argument, and a Sub does nothing.
Partial Class frm_GenerateXML23ACANew
    Friend NotInheritable Class webtelutility
        Public NotInheritable Class ClsGen
            ' A cell's value as text ("" for Nothing/DBNull), or as a Double ("D") or Decimal ("N").
            Public Shared Function Convert_e_object_to_string(ByVal value As Object, Optional ByVal kind As String = "S") As Object
                Dim text As String = If(value Is Nothing OrElse IsDBNull(value), "", CStr(value))
                If kind = W23ACBLL.DataBluePrint.convert_e_object_to_Double Then Return If(IsNumeric(text), CDbl(text), 0.0)
                If kind = W23ACBLL.DataBluePrint.convert_e_object_to_decimal Then Return If(IsNumeric(text), CDec(text), 0D)
                Return text
            End Function
        End Class
    End Class
    Friend main As Object
    Friend dlgResult As System.Windows.Forms.DialogResult
End Class
