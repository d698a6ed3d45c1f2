' The node kinds frm_ExtractMinutBM stores as TagType of the nodes it extracts
' (NT_Secra for a node matched in the template, CT_Secra for one that is not). Their numbers are
' values the code hides, like CNodeType in frm_ExtractMinutBM.Gaps.vb: plain stand-ins (0).
Partial Class frm_ExtractMinutBM
    Private Enum ET_NKType
        [Nothing] = 0
    End Enum
    Private NotInheritable Class NodeType
        Friend Const NT_Secra As Integer = 0
        Friend Const CT_Secra As Integer = 0
    End Class
End Class
