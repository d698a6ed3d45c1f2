' More members frm_AddNode uses and no piece declares, written from their callers.
Partial Class frm_AddNode
    ''' <summary>The open template tree (frm_Panelleft) that gets the new node; Nothing when none is open.</summary>
    Private ReadOnly Property frm_TmplEntity As frm_Panelleft
        Get
            Return Application.OpenForms.OfType(Of frm_Panelleft)().FirstOrDefault()
        End Get
    End Property
End Class
