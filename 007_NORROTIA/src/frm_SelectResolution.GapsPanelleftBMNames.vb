' Names frm_PanelleftBM uses for this dialog's result: joins to pm_Change, pm_RP_Name, pm_RP_ID
' (as the GapsPanelleftMinutNames and GapsPanelleftNames pieces do for frm_PanelleftMinut and frm_Panelleft).
Partial Class frm_SelectResolution

    ''' <summary>True once a resolution was picked (pm_Change).</summary>
    Friend Property msglbl As Boolean
        Get
            Return pm_Change
        End Get
        Set(ByVal value As Boolean)
            pm_Change = value
        End Set
    End Property

    ''' <summary>The picked resolution's name, stored as the new node's tag (pm_RP_Name).</summary>
    Friend ReadOnly Property tagname As String
        Get
            Return pm_RP_Name
        End Get
    End Property

    ''' <summary>The picked resolution's id, stored in the node's FlagN2 (pm_RP_ID).</summary>
    Friend ReadOnly Property FlagN2 As Integer
        Get
            Return pm_RP_ID
        End Get
    End Property
End Class
