' Members that the pieces of FrmDirectorList use and no piece declares, written from their callers.
' GetDistrictCode hands back the district as given: the address keeps the district's name, as the
' director master saves it.
Partial Class FrmDirectorList
    ' The messages' caption: the program's title.
    Friend ReadOnly Property strMsgTitle As String
        Get
            Return MessageTitle
        End Get
    End Property
    ' The company whose directors are read and saved: the company worked on.
    Friend ReadOnly Property strCorNo As Integer
        Get
            Return CLSCompny.c_CompId
        End Get
    End Property
    ' The open director master, whose list is reloaded after a save; Nothing when none is open.
    Friend ReadOnly Property FrmOBOmaster As Frm_DirectorMas
        Get
            Return Application.OpenForms.OfType(Of Frm_DirectorMas)().FirstOrDefault()
        End Get
    End Property
    Friend Function GetDistrictCode(ParamArray args() As Object) As Object
        Return If(args.Length > 0, args(0), Nothing)
    End Function
End Class
