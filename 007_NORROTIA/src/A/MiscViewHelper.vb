Namespace Global.A
    ''' <summary>
    ''' Called when the year, the SIRN declaration flag or the preview flag of GlobalModule
    ''' changes, to refresh views that show them. No view registers for these here, so there is
    ''' nothing to refresh.
    ''' </summary>
    Friend Module MiscViewHelper
        Friend Sub RefreshYear()
        End Sub

        Friend Sub RefreshSirnDec()
        End Sub

        Friend Sub RefreshPreviewing()
        End Sub
    End Module
End Namespace
