' Members that the pieces of DirectorMasterAddidtionldetails use and no piece declares, written from their callers.
Partial Class DirectorMasterAddidtionldetails
    Friend Sub DirectorMasterAddidtionldetails_load()
    End Sub
End Class
