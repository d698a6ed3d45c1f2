' The designation-master names that DesignationId reads as W23ACEntity.DesignationMaster.X: the
' DesignationMas table of W23ACBLL.DesignationMaster.GetDesigList with its Id and Designation
' columns. They sit in the class, since a W23ACEntity.DesignationMaster type would make the
' DesignationMaster of the screens that import both W23ACEntity and W23ACBLL ambiguous.
Partial Class cls_ImportForm23AC
    Private NotInheritable Class W23ACEntity
        Friend NotInheritable Class DesignationMaster
            Public Const tblName As String = "DesignationMas"
            Public Const strDesigId As String = "Id"
            Public Const strDesigName As String = "Designation"
        End Class
    End Class
End Class
