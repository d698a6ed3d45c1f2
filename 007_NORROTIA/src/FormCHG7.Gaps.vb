' Members that the pieces of FormCHG7 use and no piece declares, written from their callers.
' Where the callers show only a member's shape: a value holder is an Object left empty (Nothing), a
' function hands back its first argument, and a Sub does nothing.
Partial Class FormCHG7
    Friend NotInheritable Class WindowsUtil2008
        Public NotInheritable Class classfontname
            Public Shared font_Name As String = System.Drawing.SystemFonts.DefaultFont.Name
            Public Shared font_size As Single = System.Drawing.SystemFonts.DefaultFont.Size
        End Class
    End Class
    Friend NotInheritable Class Util23AC
        Public Shared formatshortdate As Object
        Public Shared DataLines_count As Object
        Public Shared m_guid As Object
        Public Shared SheetExcelChgName As Object
        Public Shared setForm As Object
    End Class
    Friend NotInheritable Class BusinessEntities
        Public NotInheritable Class Classes
            Public Shared Formularfj As Object
        End Class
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
