' Members that the pieces of frm_viewDetails use and no piece declares, written from their callers.
Partial Class frm_viewDetails
    ''' <summary>
    ''' Both cache lists are Shared Object fields with no initializer, so they read Nothing, and one
    ''' value is shared by every frm_viewDetails instance.
    ''' </summary>
    Friend NotInheritable Class W23ACCache
        Public NotInheritable Class CacheManager
            Public Shared rmStdIDList As Object
            Public Shared mmStdIDList As Object
        End Class
    End Class
    ''' <summary>
    ''' Common's shared values also start as Nothing. Because they are Shared, a value one form
    ''' instance assigns is seen by all.
    ''' </summary>
    Friend NotInheritable Class W23ACFix
        Public NotInheritable Class Common
            Public Shared RM_DELETED_FLAG As Object
            Public Shared loggedInUserId As Object
            Public Shared cMessageTitle As Object
            Public Shared getFYear As Object
            Public Shared LAST_YEAR_PVALUE As Object
            Public Shared PRE_YEAR_INC_FLAG As Object
            Public Shared PRE_YEAR_INC_FLAG_OR As Object
        End Class
    End Class
End Class
