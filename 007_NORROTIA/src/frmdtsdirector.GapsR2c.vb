' More members frmdtsdirector uses and no piece declares, written from their callers.
Partial Class frmdtsdirector
    ' The "No" code, as YY is the "Yes" code in the other piece: a value the code hides.
    Friend NN As Object
End Class
