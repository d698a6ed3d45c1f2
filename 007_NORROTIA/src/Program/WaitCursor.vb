''' <summary>
''' Shows the wait cursor from its creation until it is disposed, then puts back the cursor that
''' was shown before.
''' </summary>
Public NotInheritable Class WaitCursor
    Implements IDisposable

    Private ReadOnly previous As Cursor

    Public Sub New()
        previous = Cursor.Current
        Cursor.Current = Cursors.WaitCursor
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Cursor.Current = previous
    End Sub

End Class
