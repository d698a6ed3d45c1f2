''' <summary>
''' Marked Serializable, and every property is an Integer or String auto-property, so the record's
''' field values travel with it when the object is serialized.
''' </summary>
<Serializable()> _
Public Class Presentation : Inherits Entity_BaseClass
#Region " CTOR "
    ''' <summary>
    ''' Builds an empty Presentation record so that every field already has a value before any
    ''' position-driven method reads it.
    ''' </summary>
    Sub New()
        ' Passes the table name to the base class, and every value, type and column name returned
        ' below belongs to this table.
        MyBase.New("Presentation")
        ' Numeric fields start from QBClass.GetNumberValue() and text fields start from an empty
        ' string, so a newly built record has no Nothing text field for CurrObjVal to return.
        ID = QBClass.GetNumberValue()
        DisplayName = ""
        NameSpacee = ""
        PeriodType = ""
        LabelName = ""
        BalanceType = ""
        IsAbstract = ""
        DataType = ""
        OrderNo = QBClass.GetNumberValue
        Definition = ""
        ItemType = ""
        ParentName = ""
        IsRole = ""
        TagWeight = QBClass.GetNumberValue
        RoleName = ""
        Flag_N1 = QBClass.GetNumberValue
        Flag_N2 = QBClass.GetNumberValue
        Flag_N3 = QBClass.GetNumberValue
        Flag_S1 = ""
        Flag_S2 = ""
        Flag_S3 = ""
        Pid = QBClass.GetNumberValue
        FullPath = ""
        ' ParentId is declared As String, so the number from GetNumberValue is converted by Visual
        ' Basic to its text form when it is stored here.
        With Me
            .ParentId = QBClass.GetNumberValue()
        End With

    End Sub
#End Region

    ''' <summary>
    ''' Declaration order from ID to FullPath is the position order, 0 to 22, that the three Select
    ''' Case methods below rely on.
    ''' </summary>
    Public Property ID() As Integer
    Public Property DisplayName() As String
    Public Property NameSpacee() As String
    Public Property PeriodType() As String
    Public Property LabelName() As String
    Public Property BalanceType() As String
    ''' <summary>
    ''' IsAbstract and IsRole are held as text rather than Boolean, and they are typed VarChar at
    ''' positions 6 and 12.
    ''' </summary>
    Public Property IsAbstract() As String
    Public Property DataType() As String
    Public Property OrderNo() As Integer
    Public Property Definition() As String
    Public Property ItemType() As String
    Public Property ParentName() As String
    Public Property IsRole() As String
    Public Property TagWeight() As Integer
    Public Property RoleName() As String
    Public Property Flag_N1() As Integer
    Public Property Flag_N2() As Integer
    Public Property Flag_N3() As Integer
    Public Property Flag_S1() As String
    Public Property Flag_S2() As String
    Public Property Flag_S3() As String
    Public Property Pid() As Integer
    Public Property FullPath() As String
    ''' <summary>
    ''' ParentId has no case in any of the three switches below, so the position-driven methods
    ''' never return its value, type or column name.
    ''' </summary>
    Public Property ParentId() As String

    ''' <summary>
    ''' Returns the value of the field at the base class's current Pvt_Position, using positions 0
    ''' to 22. A position outside that range matches no case, so the function returns Nothing. For
    ''' example, Pvt_Position = 8 returns OrderNo boxed as an Integer, and 22 returns FullPath.
    ''' </summary>
    Public Overrides Function CurrObjVal() As Object
        Select Case Pvt_Position
            Case 0
                Return Me.ID
            Case 1
                Return Me.DisplayName
            Case 2
                Return Me.NameSpacee
            Case 3
                Return Me.PeriodType
            Case 4
                Return Me.LabelName
            Case 5
                Return Me.BalanceType
            Case 6
                Return Me.IsAbstract
            Case 7
                Return Me.DataType
            Case 8
                Return Me.OrderNo
            Case 9
                Return Me.Definition
            Case 10
                Return Me.ItemType
            Case 11
                Return Me.ParentName
            Case 12
                Return Me.IsRole
            Case 13
                Return Me.TagWeight
            Case 14
                Return Me.RoleName
            Case 15
                Return Me.Flag_N1
            Case 16
                Return Me.Flag_N2
            Case 17
                Return Me.Flag_N3
            Case 18
                Return Me.Flag_S1
            Case 19
                Return Me.Flag_S2
            Case 20
                Return Me.Flag_S3
            Case 21
                Return Me.Pid
            Case 22
                Return Me.FullPath
        End Select
    End Function
    ''' <summary>
    ''' Gives the OLE DB parameter type for the same position, so its cases must stay aligned with
    ''' CurrObjVal and GetObjName. Positions 0, 8, 13, 15 to 17 and 21 are Integer, matching the
    ''' Integer properties there, and every other position is VarChar. A position that matches no
    ''' case yields the enum's default, OleDbType.Empty.
    ''' </summary>
    Public Overrides Function CurrObjOleDataType() As OleDb.OleDbType
        Select Case Pvt_Position
            Case 0
                Return OleDb.OleDbType.Integer
            Case 1
                Return OleDb.OleDbType.VarChar
            Case 2
                Return OleDb.OleDbType.VarChar
            Case 3
                Return OleDb.OleDbType.VarChar
            Case 4
                Return OleDb.OleDbType.VarChar
            Case 5
                Return OleDb.OleDbType.VarChar
            Case 6
                Return OleDb.OleDbType.VarChar
            Case 7
                Return OleDb.OleDbType.VarChar
            Case 8
                Return OleDb.OleDbType.Integer
            Case 9
                Return OleDb.OleDbType.VarChar
            Case 10
                Return OleDb.OleDbType.VarChar
            Case 11
                Return OleDb.OleDbType.VarChar
            Case 12
                Return OleDb.OleDbType.VarChar
            Case 13
                Return OleDb.OleDbType.Integer
            Case 14
                Return OleDb.OleDbType.VarChar
            Case 15
                Return OleDb.OleDbType.Integer
            Case 16
                Return OleDb.OleDbType.Integer
            Case 17
                Return OleDb.OleDbType.Integer
            Case 18
                Return OleDb.OleDbType.VarChar
            Case 19
                Return OleDb.OleDbType.VarChar
            Case 20
                Return OleDb.OleDbType.VarChar
            Case 21
                Return OleDb.OleDbType.Integer
            Case 22
                Return OleDb.OleDbType.VarChar
        End Select
    End Function
    ''' <summary>
    ''' Gives the column name for the same position by passing a Cls_ColNames key to
    ''' QBMasterClass.GetColName. Adding a field means adding a case with the same new number in all
    ''' three methods, because a gap or a shift in one of them pairs a value with the wrong column
    ''' or type. For example, position 22 gives FullPath's value, VarChar, and the FullPath column
    ''' name.
    ''' </summary>
    Public Overrides Function GetObjName() As Object
        Select Case Pvt_Position
            Case 0
                Return QBMasterClass.GetColName(Cls_ColNames.ID)
            Case 1
                Return QBMasterClass.GetColName(Cls_ColNames.DisplayName)
            Case 2
                Return QBMasterClass.GetColName(Cls_ColNames.NameSpacee)
            Case 3
                Return QBMasterClass.GetColName(Cls_ColNames.PeriodType)
            Case 4
                Return QBMasterClass.GetColName(Cls_ColNames.LabelName)
            Case 5
                Return QBMasterClass.GetColName(Cls_ColNames.BalanceType)
            Case 6
                Return QBMasterClass.GetColName(Cls_ColNames.IsAbstract)
            Case 7
                Return QBMasterClass.GetColName(Cls_ColNames.DataType)
            Case 8
                Return QBMasterClass.GetColName(Cls_ColNames.OrderNo)
            Case 9
                Return QBMasterClass.GetColName(Cls_ColNames.Definition)
            Case 10
                Return QBMasterClass.GetColName(Cls_ColNames.ItemType)
            Case 11
                Return QBMasterClass.GetColName(Cls_ColNames.ParentName)
            Case 12
                Return QBMasterClass.GetColName(Cls_ColNames.IsRole)
            Case 13
                Return QBMasterClass.GetColName(Cls_ColNames.TagWeight)
            Case 14
                Return QBMasterClass.GetColName(Cls_ColNames.RoleName)
            Case 15
                Return QBMasterClass.GetColName(Cls_ColNames.Flag_N1)
            Case 16
                Return QBMasterClass.GetColName(Cls_ColNames.Flag_N2)
            Case 17
                Return QBMasterClass.GetColName(Cls_ColNames.Flag_N3)
            Case 18
                Return QBMasterClass.GetColName(Cls_ColNames.Flag_S1)
            Case 19
                Return QBMasterClass.GetColName(Cls_ColNames.Flag_S2)
            Case 20
                Return QBMasterClass.GetColName(Cls_ColNames.Flag_S3)
            Case 21
                Return QBMasterClass.GetColName(Cls_ColNames.Pid)
            Case 22
                Return QBMasterClass.GetColName(Cls_ColNames.FullPath)
        End Select

    End Function
End Class
