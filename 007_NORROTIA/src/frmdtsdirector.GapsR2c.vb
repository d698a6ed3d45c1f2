' More members frmdtsdirector uses and no piece declares, written from their callers.
Partial Class frmdtsdirector
    ' The No code of the ceased flag, as Filldata reads it back (0 checks No).
    Friend NN As Integer = 0
End Class
