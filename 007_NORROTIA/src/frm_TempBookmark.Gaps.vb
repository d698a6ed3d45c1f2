' Members that the pieces of frm_TempBookmark use and no piece declares, written from their callers.
' The members the resolution master's editor reads are given; where the callers show only a member's
' shape (the other modes' members), a value holder is an Object left empty (Nothing) and a Sub does nothing.
Partial Class frm_TempBookmark
    Friend NotInheritable Class frm_mainAC
        ' The template editor docked beside this panel (the resolution master opens both); Nothing when none is open.
        Public Shared ReadOnly Property vso As frm_Panelmain
            Get
                Return Application.OpenForms.OfType(Of frm_Panelmain)().FirstOrDefault(Function(f) Not f.IsDisposed)
            End Get
        End Property
        Public Shared vsq As Object
        Public NotInheritable Class mdimain
            Public Shared GradientPanel2 As Object
        End Class
    End Class
    ' The resolution's document is written as a Word file under the start-up's temporary folder.
    Friend NotInheritable Class FilePath
        Public Const Ext_doc As String = ".doc"
        Public Const ResolutionMasTempStoragePath As String = "\TempCon\"
    End Class
    ' The columns of the tables the BLL hands back: the resolution master (ResolutionMas) and the
    ' variables (DesignerMas: the variable's tag and its id).
    Friend NotInheritable Class FieldNames
        Public Const ResData As String = "ResData"
        Public Const TagName As String = "FName"
        Public Const Tag_DetailId As String = "Id"
        Public Const ResName As String = "ResName"
        Public Const TypeMasId As String = "TypeMasId"
    End Class
    Friend NotInheritable Class enmFromType
        ' The mode the resolution master opens the editor in (frm_ResolMaster.EditResolution).
        Public Const ResolutionMaster As Integer = 11
        Public Shared Resolution As Object
    End Class
    ' The save's message: under the program's title, with an OK button.
    Friend NotInheritable Class W23ACCommonConst
        Public Shared ReadOnly Property MessageHeading As String
            Get
                Return M_APP_NAME
            End Get
        End Property
        Public Const OkbuttonMessage As MessageBoxButtons = MessageBoxButtons.OK
        Public Const InformationMessage As MessageBoxIcon = MessageBoxIcon.Information
        Public Const ErrorMessage As MessageBoxIcon = MessageBoxIcon.Error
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
