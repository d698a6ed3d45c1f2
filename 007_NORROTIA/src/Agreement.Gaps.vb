' Members Agreement uses and no piece declares, written from its callers.
Partial Public Class Agreement
    Private NotInheritable Class ClsPublic
        ''' <summary>Gives the list its flat, full-row look.</summary>
        Public Shared Sub RoundCornerGrid(ByVal lvw As ListView)
            lvw.FullRowSelect = True
            lvw.BorderStyle = BorderStyle.FixedSingle
        End Sub
    End Class
End Class
