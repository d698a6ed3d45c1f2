''' <summary>
''' Names of the tables and columns in the DataSets these business classes hand to the screens
''' (as the data layer fills them), which the screens read through the classes.
''' </summary>
Partial Public Class WordUtility_BLL
    ' GetTemplate: the template and its nodes
    Public Const DataThisTableinWord As String = "TemplateMas"
    Public Const DataThisTableinWord_COl_Name As String = "TempName"
    Public Const DataThisTableinWord_COl_Desc As String = "TempDesc"
    Public Const DataTemplateNode As String = "TemplateNode"
    Public Const DataTempNodeData_COl_ID As String = "ID"
    Public Const DataTempNodeData_COl_TempMasterID As String = "TempMasterID"
    Public Const DataTempNodeData_COl_TagName As String = "TagName"
    Public Const DataTempNodeData_COl_TagType As String = "TagType"
    Public Const DataTempNodeData_COl_ParentID As String = "ParentID"
    Public Const DataTempNodeData_COl_OrderID As String = "OrderID"
    Public Const DataTempNodeData_COl_TagDesc As String = "TagDesc"
    Public Const DataTempNodeData_Col_FlagN1 As String = "FlagN1"
    Public Const DataTempNodeData_Col_FlagN2 As String = "FlagN2"
    ' GetNodeTagData: the node's own data, then the default document rows under it
    Public Const Data_TableNodeTagData_name As String = "NodeData"
    Public Const DataThisTableinWord_WordCol As String = "NodeTagData"
    Public Const DataNodeTagData_Col_ID As String = "ID"
    Public Const DataNodeTagData_Col_TagData As String = "TagData"
    ' GetResolutionMasById
    Public Const Data_TableMasterData_name As String = "ResolutionMas"
    Public Const DataMasterData_Col_ID As String = "ID"
    Public Const DataMasterData_Col_WORD As String = "ResData"
End Class

Partial Public Class FinancialTag_BLL
    Public Const Tables_finTag As String = "FinancialTag"
    Public Const Field_finTagID As String = "ID"
    Public Const Field_finTagElementname As String = "ElementName"
    Public Const Field_finTagRolename As String = "RoleName"

    Public NotInheritable Class cFinancialTag
        Public Const TagName As String = "TagName"
        Public Const FlagC2 As String = "FlagC2"
    End Class
End Class

Partial Public Class XmlStructureMas_BLL
    Public Const Table As String = "ProductService"
    Public Const reference_tag As String = "ProductServiceCode"
    Public Const Product_Desc As String = "ProductServiceDesc"
End Class

Partial Public Class AuditorMaster
    Public Const TableName As String = "AuditorMaster"
    Public Const AudFirstname As String = "auditor_name"
End Class
