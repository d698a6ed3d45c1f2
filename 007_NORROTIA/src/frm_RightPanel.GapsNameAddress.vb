' The company's name-and-address line as the panel last built it.
Partial Class frm_RightPanel
    Friend NameAddress As String = ""
End Class
