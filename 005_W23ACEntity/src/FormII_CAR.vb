Imports System.Data.OleDb

<Serializable()> _
Public Class FormII_CAR : Inherits Entity_BaseClass


#Region " CTOR "
    Sub New()
        ' Passes the table name Form_II_CAR to the base class, and all values and column names
        ' below are for that table.
        MyBase.New("Form_II_CAR")
        Id = QBClass.GetNumberValue()
        LabelName = ""
        ' WhetherTrueFalse is an Integer, not a Boolean, and is sent as OleDbType.Integer at
        ' position 2.
        WhetherTrueFalse = QBClass.GetNumberValue()
        DetailInfo = ""
        FYear = QBClass.GetNumberValue
        FlagC1 = ""
        FlagC2 = ""
        FlagC3 = ""
        ' The three numeric flags are Double and start from QBClass.GetDoubleValue instead of
        ' GetNumberValue, in line with the OleDbType.Double given to positions 8 to 10.
        FlagN1 = QBClass.GetDoubleValue
        With Me
            .FlagN2 = QBClass.GetDoubleValue
        End With
        With Me
            .FlagN3 = QBClass.GetDoubleValue
        End With
        TagID = QBClass.GetNumberValue
    End Sub

    ''' <summary>
    ''' Declaration order from Id to TagID is the position order, 0 to 11, used by the three
    ''' switches.
    ''' </summary>
    Public Property Id() As Integer
    Public Property LabelName() As String
    Public Property WhetherTrueFalse() As Integer
    Public Property DetailInfo() As String
    Public Property FYear() As Integer
    Public Property FlagC1() As String
    Public Property FlagC2() As String
    Public Property FlagC3() As String
    Public Property FlagN1() As Double
    Public Property FlagN2() As Double
    Public Property FlagN3() As Double
    Public Property TagID() As Integer

#End Region

    ''' <summary>
    ''' Returns the field at the current position, 0 to 11. Any other position returns Nothing. For
    ''' example, Pvt_Position = 4 returns FYear, and 8 returns FlagN1 boxed as a Double.
    ''' </summary>
    Public Overrides Function CurrObjVal() As Object
        Select Case Pvt_Position
            Case 0
                Return Me.Id
            Case 1
                Return Me.LabelName
            Case 2
                Return Me.WhetherTrueFalse
            Case 3
                Return Me.DetailInfo
            Case 4
                Return Me.FYear
            Case 5
                Return Me.FlagC1
            Case 6
                Return Me.FlagC2
            Case 7
                Return Me.FlagC3
            Case 8
                Return Me.FlagN1
            Case 9
                Return Me.FlagN2
            Case 10
                Return Me.FlagN3
            Case 11
                Return Me.TagID
        End Select
    End Function
    ''' <summary>
    ''' Position 3, DetailInfo, is the only LongVarChar, so that text is sent as a long text
    ''' parameter rather than VarChar. The other types follow the property types, and a position
    ''' that matches no case returns OleDbType.Empty.
    ''' </summary>
    Public Overrides Function CurrObjOleDataType() As OleDb.OleDbType
        Select Case Pvt_Position
            Case 0
                Return OleDbType.Integer
            Case 1
                Return OleDbType.VarChar
            Case 2
                Return OleDbType.Integer
            Case 3
                Return OleDbType.LongVarChar
            Case 4
                Return OleDbType.Integer
            Case 5
                Return OleDbType.VarChar
            Case 6
                Return OleDbType.VarChar
            Case 7
                Return OleDbType.VarChar
            Case 8
                Return OleDbType.Double
            Case 9
                Return OleDbType.Double
            Case 10
                Return OleDbType.Double
            Case 11
                Return OleDbType.Integer
        End Select
    End Function
    ''' <summary>
    ''' Id uses the shared Cls_ColNames.ID key. Each case number here must equal the one for the
    ''' same field in CurrObjVal and CurrObjOleDataType, or a value is written under another field's
    ''' column.
    ''' </summary>
    Public Overrides Function GetObjName() As Object
        Select Case Pvt_Position
            Case 0
                Return QBMasterClass.GetColName(Cls_ColNames.ID)
            Case 1
                Return QBMasterClass.GetColName(Cls_ColNames.LabelName)
            Case 2
                Return QBMasterClass.GetColName(Cls_ColNames.WhetherTrueFalse)
            Case 3
                Return QBMasterClass.GetColName(Cls_ColNames.DetailInfo)
            Case 4
                Return QBMasterClass.GetColName(Cls_ColNames.FYear)
            Case 5
                Return QBMasterClass.GetColName(Cls_ColNames.FlagC1)
            Case 6
                Return QBMasterClass.GetColName(Cls_ColNames.FlagC2)
            Case 7
                Return QBMasterClass.GetColName(Cls_ColNames.FlagC3)
            Case 8
                Return QBMasterClass.GetColName(Cls_ColNames.FlagN1)
            Case 9
                Return QBMasterClass.GetColName(Cls_ColNames.FlagN2)
            Case 10
                Return QBMasterClass.GetColName(Cls_ColNames.FlagN3)
            Case 11
                Return QBMasterClass.GetColName(Cls_ColNames.TagID)
        End Select
    End Function

End Class
