Imports System.Data.OleDb

<Serializable()> _
Public Class ProductGroupDetails : Inherits Entity_BaseClass


#Region " CTOR "
    Sub New()
        ' Passes the table name product_group_details to the base class. The four key fields and
        ' both numeric flags start from QBClass.GetNumberValue, and the two text flags start from
        ' an empty string.
        MyBase.New("product_group_details")
        Id = QBClass.GetNumberValue()
        ProductId = QBClass.GetNumberValue()
        ProductCategory = QBClass.GetNumberValue()
        Delflag = QBClass.GetNumberValue()
        flagC1 = ""
        flagC2 = ""
        FlagN1 = QBClass.GetNumberValue()
        FlagN2 = QBClass.GetNumberValue()
    End Sub

    ''' <summary>
    ''' Declaration order is the position order, 0 to 7, used by all three switches.
    ''' </summary>
    Public Property Id() As Integer
    Public Property ProductId() As Integer
    Public Property ProductCategory() As Integer
    Public Property Delflag() As Integer
    Public Property flagC1() As String
    Public Property flagC2() As String
    Public Property FlagN1() As Integer
    Public Property FlagN2() As Integer

#End Region

    ''' <summary>
    ''' Maps positions 0 to 7 to the fields in declaration order. Any other position returns
    ''' Nothing, and, for example, position 3 returns Delflag.
    ''' </summary>
    Public Overrides Function CurrObjVal() As Object
        Select Case Pvt_Position
            Case 0
                Return Me.Id
            Case 1
                Return Me.ProductId
            Case 2
                Return Me.ProductCategory
            Case 3
                Return Me.Delflag
            Case 4
                Return Me.flagC1
            Case 5
                Return Me.flagC2
            Case 6
                Return Me.FlagN1
            Case 7
                Return Me.FlagN2
        End Select
    End Function
    ''' <summary>
    ''' Every position is Integer except 4 and 5, the two text flags, which are VarChar. A position
    ''' that matches no case returns OleDbType.Empty.
    ''' </summary>
    Public Overrides Function CurrObjOleDataType() As OleDb.OleDbType
        Select Case Pvt_Position
            Case 0
                Return OleDbType.Integer
            Case 1
                Return OleDbType.Integer
            Case 2
                Return OleDbType.Integer
            Case 3
                Return OleDbType.Integer
            Case 4
                Return OleDbType.VarChar
            Case 5
                Return OleDbType.VarChar
            Case 6
                Return OleDbType.Integer
            Case 7
                Return OleDbType.Integer
        End Select
    End Function
    ''' <summary>
    ''' Column keys need not match the property spelling: flagC1 and flagC2 use Flag_C1 and Flag_C2,
    ''' and ProductId uses productId, while FlagN1 and FlagN2 keep their own names. The key chosen
    ''' here, not the property name, decides the column.
    ''' </summary>
    Public Overrides Function GetObjName() As Object
        Select Case Pvt_Position
            Case 0
                Return QBMasterClass.GetColName(Cls_ColNames.ID)
            Case 1
                Return QBMasterClass.GetColName(Cls_ColNames.productId)
            Case 2
                Return QBMasterClass.GetColName(Cls_ColNames.ProductCategory)
            Case 3
                Return QBMasterClass.GetColName(Cls_ColNames.Delflag)
            Case 4
                Return QBMasterClass.GetColName(Cls_ColNames.Flag_C1)
            Case 5
                Return QBMasterClass.GetColName(Cls_ColNames.Flag_C2)
            Case 6
                Return QBMasterClass.GetColName(Cls_ColNames.FlagN1)
            Case 7
                Return QBMasterClass.GetColName(Cls_ColNames.FlagN2)
        End Select
    End Function

End Class
