' Members that the pieces of frm_TempBookmark use and no piece declares, written from their callers.
' Where the callers show only a member's shape: a value holder is an Object left empty (Nothing), a
' function hands back its first argument, and a Sub does nothing.
Partial Class frm_TempBookmark
    Friend NotInheritable Class frm_mainAC
        Public Shared vso As Object
        Public Shared vsq As Object
        Public NotInheritable Class mdimain
            Public Shared GradientPanel2 As Object
        End Class
    End Class
    Friend NotInheritable Class FilePath
        Public Shared Ext_doc As Object
        Public Shared ResolutionMasTempStoragePath As Object
    End Class
    Friend NotInheritable Class FieldNames
        Public Shared ResData As Object
        Public Shared TagName As Object
        Public Shared Tag_DetailId As Object
        Public Shared ResName As Object
        Public Shared TypeMasId As Object
    End Class
    Friend NotInheritable Class enmFromType
        Public Shared ResolutionMaster As Object
        Public Shared Resolution As Object
    End Class
    Friend NotInheritable Class W23ACCommonConst
        Public Shared MessageHeading As Object
        Public Shared OkbuttonMessage As Object
        Public Shared InformationMessage As Object
        Public Shared ErrorMessage As Object
    End Class
    Friend NotInheritable Class ColumnNames
        Public Shared BrasatiaString As Object
    End Class
    Friend Sub RefreshListView(ParamArray args() As Object)
    End Sub
    Friend ResolutionMaster As Object
    Friend NotInheritable Class ResolutionMasType
        Public Shared Bookmarks As Object
    End Class
End Class
