' More members cls_GenerateXML_FormMGT14 uses and no piece declares, written from their callers.
Partial Public Class cls_GenerateXML_FormMGT14
    ''' <summary>The menu whose item count the MGT-14 variable reports; no open menu form holds a
    ''' tvwMenu list, so it is an empty list here.</summary>
    Private NotInheritable Class frmMenu
        Public Shared ReadOnly tvwMenu As New ListView
    End Class
End Class
