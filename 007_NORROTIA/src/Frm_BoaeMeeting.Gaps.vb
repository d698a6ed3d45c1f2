' Members that the pieces of Frm_BoaeMeeting use and no piece declares, joined to the program's own.
Partial Class Frm_BoaeMeeting
    Friend NotInheritable Class ModGlobal
        Public Shared Function CheckNull(ByVal value As Object, ByVal kind As String) As Object
            Return Common.CheckNull(value, kind)
        End Function
        Public Shared Function GetFullName(ByVal first As Object, ByVal middle As Object, ByVal last As Object) As String
            Return NullHelpers.GetFullName(first, middle, last)
        End Function
        Public Shared Sub changeSkin_form(ByVal frm As Form)
            ApplyFormSettings(frm)
        End Sub
    End Class
    ' The company worked on (the compId the BLL calls take), its name, and the year chosen.
    Friend NotInheritable Class GlobVar
        Public Shared ReadOnly Property giUserid As Integer
            Get
                Return CLSCompny.c_CompId
            End Get
        End Property
        Public Shared ReadOnly Property gCompanyName As String
            Get
                Return CLSCompny.c_CoName
            End Get
        End Property
        Public Shared ReadOnly Property gintCompId As Integer
            Get
                Return Brasatia.Web.WebUtil23AC.FormUtil.FinancialYear
            End Get
        End Property
    End Class
    ' The main window's launchers the Next and Previous buttons go on to.
    Friend NotInheritable Class HP_Menu
        Public Shared Sub OpenSecurityofcompany()
            gg_MdiMain.OpenSecurityofcompany()
        End Sub
        Public Shared Sub OpenCommiteemas()
            gg_MdiMain.OpenCommiteemas()
        End Sub
    End Class
End Class
