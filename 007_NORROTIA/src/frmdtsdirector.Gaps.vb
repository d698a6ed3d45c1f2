' Members that the pieces of frmdtsdirector use and no piece declares, written from their callers.
Partial Class frmdtsdirector
    Friend gWebVarApplTitle As Object
    Friend NODATA As Object
    Friend FORMSFLAGID As Object
    Friend gCompId As Object
    Friend FORMSINDX As Object
    Friend FORMSVERSIONNO As Object
    Friend AMNDDIRECEASEDNO As Object
    Friend drNo1 As Object
    Friend FORMSNAMEENG3 As Object
    Friend YY As Object
    Friend REPORTTYPES20 As Object
End Class
