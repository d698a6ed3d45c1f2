' Names frm_Panelleft uses for this dialog's result: joins to pm_Change, pm_RP_Name, pm_RP_ID.
Partial Class frm_SelectResolution

    ''' <summary>True once a resolution was picked (pm_Change).</summary>
    Friend Property IssubResoultion As Boolean
        Get
            Return pm_Change
        End Get
        Set(ByVal value As Boolean)
            pm_Change = value
        End Set
    End Property

    ''' <summary>The picked resolution's name (pm_RP_Name).</summary>
    Friend ReadOnly Property SubResoultionTag As String
        Get
            Return pm_RP_Name
        End Get
    End Property

    ''' <summary>The picked resolution's id (pm_RP_ID).</summary>
    Friend ReadOnly Property SubResoultionTagID As Integer
        Get
            Return pm_RP_ID
        End Get
    End Property
End Class
