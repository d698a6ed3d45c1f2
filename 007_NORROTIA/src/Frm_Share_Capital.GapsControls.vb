' Members that the pieces of Frm_Share_Capital use and no piece declares, written from their callers.
' Controls the code reads but the designer lacks are created with the form (As New) and not placed on it.
Partial Class Frm_Share_Capital
    Friend WithEvents __n047da525b8931691a621d885 As New TextBox
    Friend WithEvents __n218dce40be32f613cff79013 As New TextBox
    Friend WithEvents __n9385514d971afeefb74d9e1a As New TextBox
    Friend WithEvents __n97eafe52c20479ce5d2e4479 As New TextBox
    Friend WithEvents __n9b0d9ea2b13953454052944b As New TextBox
    Friend WithEvents __nca6c6588fa01171b20074034 As New TextBox
End Class
