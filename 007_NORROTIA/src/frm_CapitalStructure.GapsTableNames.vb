' Table and column names frm_CapitalStructure reads from CapitalStructure_BLL.GetData.
' The capital-structure rows come back as the CapitalStructure table (DatabaseSetup.DBCapitalStru)
' with the schema's columns; the entity-name table and its column are named nowhere: stand-ins ("").
Partial Class frm_CapitalStructure
    Private NotInheritable Class TableName
        Friend Const CapStruct As String = "CapitalStructure"
        Friend Const UserEntData As String = ""
    End Class
    Private NotInheritable Class FieldName
        Friend Const ElementName As String = "ElementName"
        Friend Const Amount As String = "Amount"
        Friend Const Id As String = "ID"
        Friend Const Name As String = ""
    End Class
End Class
