' Members that the pieces of frm_Form8_NewOrUpdate use and no piece declares, written from their callers.
Partial Class frm_Form8_NewOrUpdate
    ''' <summary>
    ''' Shared fields exist once for the whole run, so a value set through UtilMod by one form
    ''' instance is what every other instance reads.
    ''' </summary>
    Friend NotInheritable Class UtilMod
        Public Shared frm_form8_edit As Object
        Public Shared gForm As Object
        Public Shared NOT_SELECTED_ITEM As Object
        Public Shared G_str_AppName As Object
        Public Shared DELETE_SELECTED_ITEM As Object
        Public Shared DELETE_ITEM_SUCCESS As Object
        Public Shared DELETE_ITEM_FAILED As Object
        Public Shared G_INT_NOFPRIORYRS As Object
    End Class
    Friend NotInheritable Class Form8EntityA_F
        Public Shared Form8FinalID As Object
        Public Shared Form8PeriodStartDate As Object
        Public Shared Form8Status As Object
        Public Shared Form8UpdatedOn As Object
        Public Shared Form8PrimaryID As Object
    End Class
    ''' <summary>
    ''' Instance fields, unlike the Shared ones above, give each open form its own copy, starting as
    ''' Nothing.
    ''' </summary>
    Friend G_INT_Form8_SubItemId As Object
    Friend NotInheritable Class W23ACDataType
        Public Shared form8_Update_from_List_Click As Object
    End Class
    Friend G_INT_COMPID As Object
End Class
