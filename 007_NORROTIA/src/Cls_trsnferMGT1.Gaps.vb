' Members that the pieces of Cls_trsnferMGT1 use and no piece declares, written from their callers.
Partial Class Cls_trsnferMGT1
    Friend NotInheritable Class String1
        Public Shared tagName As Object
        Public Shared fieldName As Object
        Public Shared dfHtmlDataString As Object
    End Class
End Class
