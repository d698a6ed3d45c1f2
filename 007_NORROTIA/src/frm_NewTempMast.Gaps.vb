' Members that frm_NewTempMast uses and no piece declares, written from their callers: the three
' template panels it opens after a new template is saved, docked in the Word-automation window
' (as frm_TempMaslist opens them). The Rights / WordIO / WordParent modes are named modes whose
' values the code does not show: plain enums in the order named.
Partial Class frm_NewTempMast
    Private NotInheritable Class App
        Public Shared ParentForm As frm_Panelleft
        Public Shared BookmarkForm As frm_TempBookmark
        Public Shared ChildForm As frm_Panelmain
        Public NotInheritable Class MDI
            Public Shared ReadOnly Property MDIPanel As WeifenLuo.WinFormsUI.DockPanel
                Get
                    Return vsm.DockPanel
                End Get
            End Property
        End Class
    End Class

    ''' <summary>The program's caption for this screen's messages.</summary>
    Private NotInheritable Class Application
        Public Shared ReadOnly Property BrasatiaXBRL As String
            Get
                Return AppTitle
            End Get
        End Property
    End Class

    Private Enum Rights
        AddRights
    End Enum

    Private Enum WordIO
        Save
        Word
    End Enum

    Private Enum WordParent
        WH
    End Enum
End Class

''' <summary>Program options read by the template screens. DefaultTemplate: the default-template setting, which nothing sets (0).</summary>
Friend NotInheritable Class PO
    Public Shared DefaultTemplate As Integer = 0
End Class
