Imports System.Data.OleDb

<Serializable()> _
Public Class NewNotesTagging : Inherits Entity_BaseClass


#Region " CTOR "
    Sub New()
        ' Passes the table name notes_tags to the base class.
        MyBase.New("notes_tags")
        Id = QBClass.GetNumberValue()
        AccountName = ""
        ElementName = ""
        ParentElementName = ""
        RoleName = ""
        Data = ""
        YYear = QBClass.GetNumberValue()
        ' Flag_S1 is a byte array and starts as Nothing, unlike the other text-named flags, so a
        ' new record carries no binary content until one is assigned.
        Flag_S1 = Nothing
        Flag_S2 = ""
        Flag_S3 = ""
        Flag_N1 = QBClass.GetNumberValue()
        Flag_N2 = QBClass.GetNumberValue()
        Flag_N3 = QBClass.GetNumberValue()
    End Sub
    ''' <summary>
    ''' Declaration order from Id to Flag_N3 is the position order, 0 to 12, used by the three
    ''' switches.
    ''' </summary>
    Public Property Id() As Integer
    Public Property AccountName() As String
    Public Property ElementName() As String
    Public Property ParentElementName() As String
    Public Property RoleName() As String
    Public Property Data() As String
    Public Property YYear() As Integer
    ''' <summary>
    ''' Although named like the text flags, Flag_S1 holds bytes and is sent as LongVarBinary at
    ''' position 7.
    ''' </summary>
    Public Property Flag_S1() As Byte()
    Public Property Flag_S2() As String
    Public Property Flag_S3() As String
    Public Property Flag_N1() As Integer
    Public Property Flag_N2() As Integer
    Public Property Flag_N3() As Integer

#End Region

    ''' <summary>
    ''' Returns the field at the current position, 0 to 12. Position 7 returns the byte array
    ''' itself, which is Nothing on a new record that has not been given one. An out-of-range
    ''' position also returns Nothing.
    ''' </summary>
    Public Overrides Function CurrObjVal() As Object
        Select Case Pvt_Position
            Case 0
                Return Me.Id
            Case 1
                Return Me.AccountName
            Case 2
                Return Me.ElementName
            Case 3
                Return Me.ParentElementName
            Case 4
                Return Me.RoleName
            Case 5
                Return Me.Data
            Case 6
                Return Me.YYear
            Case 7
                Return Me.Flag_S1
            Case 8
                Return Me.Flag_S2
            Case 9
                Return Me.Flag_S3
            Case 10
                Return Me.Flag_N1
            Case 11
                Return Me.Flag_N2
            Case 12
                Return Me.Flag_N3
        End Select
    End Function
    ''' <summary>
    ''' Data at position 5 is LongVarChar and Flag_S1 at position 7 is LongVarBinary. The rest are
    ''' VarChar for text or Integer for numbers, and each case must stay aligned with the same
    ''' number in the other two switches.
    ''' </summary>
    Public Overrides Function CurrObjOleDataType() As OleDb.OleDbType
        Select Case Pvt_Position
            Case 0
                Return OleDbType.Integer
            Case 1
                Return OleDbType.VarChar
            Case 2
                Return OleDbType.VarChar
            Case 3
                Return OleDbType.VarChar
            Case 4
                Return OleDbType.VarChar
            Case 5
                Return OleDbType.LongVarChar
            Case 6
                Return OleDbType.Integer
            Case 7
                Return OleDbType.LongVarBinary
            Case 8
                Return OleDbType.VarChar
            Case 9
                Return OleDbType.VarChar
            Case 10
                Return OleDbType.Integer
            Case 11
                Return OleDbType.Integer
            Case 12
                Return OleDbType.Integer
        End Select
    End Function
    ''' <summary>
    ''' Uses the same Cls_ColNames keys, RoleName and the Flag_ names, that Presentation uses. Which
    ''' table the column belongs to comes from the name given to the base class, not from the key.
    ''' </summary>
    Public Overrides Function GetObjName() As Object
        Select Case Pvt_Position
            Case 0
                Return QBMasterClass.GetColName(Cls_ColNames.ID)
            Case 1
                Return QBMasterClass.GetColName(Cls_ColNames.AccountName)
            Case 2
                Return QBMasterClass.GetColName(Cls_ColNames.ElementName)
            Case 3
                Return QBMasterClass.GetColName(Cls_ColNames.ParentElementName)
            Case 4
                Return QBMasterClass.GetColName(Cls_ColNames.RoleName)
            Case 5
                Return QBMasterClass.GetColName(Cls_ColNames.Data)
            Case 6
                Return QBMasterClass.GetColName(Cls_ColNames.YYear)
            Case 7
                Return QBMasterClass.GetColName(Cls_ColNames.Flag_S1)
            Case 8
                Return QBMasterClass.GetColName(Cls_ColNames.Flag_S2)
            Case 9
                Return QBMasterClass.GetColName(Cls_ColNames.Flag_S3)
            Case 10
                Return QBMasterClass.GetColName(Cls_ColNames.Flag_N1)
            Case 11
                Return QBMasterClass.GetColName(Cls_ColNames.Flag_N2)
            Case 12
                Return QBMasterClass.GetColName(Cls_ColNames.Flag_N3)
        End Select
    End Function

End Class
