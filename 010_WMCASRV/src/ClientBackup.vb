''' <summary>
''' One company picked for backup: its display name and id. (007 holds the same class in
''' cls_PrintMBP2.vb, inside a file of other classes, so it can't be compiled in here.)
''' </summary>
Public Class ClientBackup
    Public Property DisplayName As String = ""
    Public Property CompId As Integer
End Class
