' Members that the pieces of FormCHG7 use and no piece declares, written from their callers.
Partial Class FormCHG7
    Friend NotInheritable Class WindowsUtil2008
        Public Shared classfontname As Object
    End Class
    Friend NotInheritable Class Util23AC
        Public Shared formatshortdate As Object
        Public Shared DataLines_count As Object
        Public Shared m_guid As Object
        Public Shared SheetExcelChgName As Object
        Public Shared setForm As Object
    End Class
    Friend NotInheritable Class BusinessEntities
        Public Shared Classes As Object
    End Class
    Friend NotInheritable Class DataCl
        Public Shared G_title As Object
        Public Shared User_guid As Object
        Public Shared DataTable As Object
        Public Shared column_Nom_DataCl As Object
        Public Shared DBValuesIntialized As Object
    End Class
    Friend Function NVLString(ParamArray args() As Object) As Object
        Return If(args.Length > 0, args(0), Nothing)
    End Function
    Friend Sub BringFormToFront(ParamArray args() As Object)
    End Sub
End Class
