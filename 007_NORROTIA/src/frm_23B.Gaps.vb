' Members that the pieces of frm_23B use and no piece declares, written from their callers.
' Where the callers show only a member's shape: a value holder is an Object left empty (Nothing), a
' function hands back its first argument, and a Sub does nothing.
Partial Class frm_23B
    Friend TitleForMessageBox As Object
    Friend RB_YES As Object
    Friend RB_NO As Object
    Friend FromDate As Object
    Friend RB_NA As Object
    Friend USERGUIDE_TITLE As Object
    Friend SAVEMESSAGE As Object
    Friend Sub AplyGridSetting(ParamArray args() As Object)
    End Sub
    Friend TempXML As Object
    Friend Date23Format As Object
    Friend AutoGererate As Object
    Friend SAVEFILTER As Object
    Friend TempC1 As Object
    Friend FileNameC1 As Object
    Friend QRYCLOSE2 As Object
End Class
