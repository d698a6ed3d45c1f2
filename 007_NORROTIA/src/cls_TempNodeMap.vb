''' <summary>
''' Records one tree node's type, ID, parent ID and order, together with ResolutinMasterID, which
''' the constructor always sets to 0.
''' </summary>
Public Class cls_TempNodeMap
    Public NodeType As NodeItemType
    Public NodeId As Integer
    Public NodeParentId As Integer
    Public OrderID As Integer
    Public ResolutinMasterID As Integer
    Public Sub New(ByVal PNodeType As NodeItemType, ByVal PNodeId As Integer, ByVal PNodeParentId As Integer, ByVal POrderID As Integer)
        NodeType = PNodeType
        NodeId = PNodeId
        NodeParentId = PNodeParentId
        OrderID = POrderID
        ResolutinMasterID = 0
    End Sub
End Class
