' Names frm_Panelmain uses for this form's members: joins to what the form holds.
Partial Class frm_Runtimeform

    ''' <summary>Where the built controls go: the tab the save loop reads.</summary>
    Friend ReadOnly Property pnlControls As Control
        Get
            Return TabPage2
        End Get
    End Property

    ''' <summary>Bookmark name to its format combo (Close_Table).</summary>
    Friend Property dctControlList As Hashtable
        Get
            Return Close_Table
        End Get
        Set(ByVal value As Hashtable)
            Close_Table = value
        End Set
    End Property

    ''' <summary>The values collected on save (Htbl_Dsplydata).</summary>
    Friend ReadOnly Property dctTextList As Hashtable
        Get
            Return Htbl_Dsplydata
        End Get
    End Property

    ''' <summary>True when the form closed through a successful save (is_save).</summary>
    Friend ReadOnly Property blnSave As Boolean
        Get
            Return is_save
        End Get
    End Property
End Class
