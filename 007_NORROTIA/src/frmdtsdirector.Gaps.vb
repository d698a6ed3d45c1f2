' Members that the pieces of frmdtsdirector use and no piece declares, written from their callers.
Partial Class frmdtsdirector
    Friend gWebVarApplTitle As Object
    Friend NODATA As Object
    ' The directors' table GetFrom_dirlist returns, its designation and id columns, the company worked on,
    ' and the designation text column of its DESIGNATION table (first matching row).
    Friend Const FORMSFLAGID As String = "DesignationID"
    Friend ReadOnly Property gCompId As Integer
        Get
            Return CLSCompny.c_CompId
        End Get
    End Property
    Friend Const FORMSINDX As String = "DirMaster"
    Friend Const FORMSVERSIONNO As String = "ID"
    Friend AMNDDIRECEASEDNO As Object
    Friend drNo1 As Integer = 0
    Friend Const FORMSNAMEENG3 As String = "Designation"
    ' The Yes code of the ceased flag, as Filldata reads it back (1 checks Yes).
    Friend YY As Integer = 1
    ' The designation text a listed director's designation holds (lower case, as compared).
    Friend Const REPORTTYPES20 As String = "director"
End Class
