' More members frm_PanelleftBM uses and no piece declares, written from their callers.
Partial Public Class frm_PanelleftBM
    ''' <summary>The document pane every template is rendered through (a frm_PanelmainBM), once one is open.</summary>
    Friend NotInheritable Class DocumentClass
        Public Shared Doc As frm_PanelmainBM
    End Class

    ''' <summary>The same document pane, as the drag code names it.</summary>
    Private ReadOnly Property Doc As frm_PanelmainBM
        Get
            Return DocumentClass.Doc
        End Get
    End Property

    ''' <summary>The Word-automation window whose DockPanel hosts this pane and the list forms.</summary>
    Private ReadOnly Property dock_main As frmWrdAutomation
        Get
            Return formCollection.frmWrdAutomation
        End Get
    End Property

    ''' <summary>State and country names by code, for the registered-office address.</summary>
    Private NotInheritable Class objother
        ' No table or code of the program holds the state and country names by code: both give "".
        Public Shared Function StateDesc(ByVal code As Integer) As String
            Return ""
        End Function
        Public Shared Function CountryDesc(ByVal code As Integer) As String
            Return ""
        End Function
    End Class

    ''' <summary>Closes the document panes left open by a previous template before a new one loads.</summary>
    Private Sub ClearWindows(ByVal owner As Form)
        If DocumentClass.Doc IsNot Nothing AndAlso Not DocumentClass.Doc.IsDisposed Then
            DocumentClass.Doc.Close()
        End If
        DocumentClass.Doc = Nothing
    End Sub
End Class
