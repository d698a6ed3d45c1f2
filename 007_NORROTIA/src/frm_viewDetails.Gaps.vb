' Members that the pieces of frm_viewDetails use and no piece declares, written from their callers.
Partial Class frm_viewDetails
    Friend NotInheritable Class W23ACCache
        Public Shared CacheManager As Object
    End Class
    Friend NotInheritable Class W23ACFix
        Public Shared Common As Object
    End Class
End Class
