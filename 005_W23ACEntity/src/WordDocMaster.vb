Imports System.Data.OleDb

<Serializable()> _
Public Class WordDocMaster : Inherits Entity_BaseClass

#Region " CTOR "
    Sub New()
        ' Passes the table name word_doc to the base class.
        MyBase.New("word_doc")
        Id = QBClass.GetNumberValue()
        DocFullPath = ""
        DocName = ""
        ' Document holds the file's bytes and starts as Nothing, while the path, name and
        ' extension start as empty strings and the numeric fields start from GetNumberValue.
        Document = Nothing
        Extention = ""
        FlagN1 = QBClass.GetNumberValue()
        FlagN2 = QBClass.GetNumberValue()
        FlagN3 = QBClass.GetNumberValue()
        FlagC1 = ""
        FlagC2 = ""
        FlagC3 = ""
        FYear = QBClass.GetNumberValue()
    End Sub
    ''' <summary>
    ''' Declaration order from Id to FYear is the position order, 0 to 11, used by the three
    ''' switches.
    ''' </summary>
    Public Property Id() As Integer
    Public Property DocFullPath() As String
    Public Property DocName() As String
    Public Property Document() As Byte()
    Public Property Extention() As String
    Public Property FlagN1() As Integer
    Public Property FlagN2() As Integer
    Public Property FlagN3() As Integer
    Public Property FlagC1() As String
    Public Property FlagC2() As String
    Public Property FlagC3() As String
    Public Property FYear() As Integer

#End Region

    ''' <summary>
    ''' Returns the field at the current position, 0 to 11, with the byte content at position 3
    ''' between DocName and Extention. Any other position returns Nothing. For example, Pvt_Position
    ''' = 3 returns the Document array, or Nothing if none was set.
    ''' </summary>
    Public Overrides Function CurrObjVal() As Object
        Select Case Pvt_Position
            Case 0
                Return Me.Id
            Case 1
                Return Me.DocFullPath
            Case 2
                Return Me.DocName
            Case 3
                Return Me.Document
            Case 4
                Return Me.Extention
            Case 5
                Return Me.FlagN1
            Case 6
                Return Me.FlagN2
            Case 7
                Return Me.FlagN3
            Case 8
                Return Me.FlagC1
            Case 9
                Return Me.FlagC2
            Case 10
                Return Me.FlagC3
            Case 11
                Return Me.FYear
        End Select
    End Function
    ''' <summary>
    ''' Only position 3 is LongVarBinary, for the document bytes. The numeric flags at 5 to 7 and
    ''' FYear at 11 are Integer, and the text fields are VarChar. A position that matches no case
    ''' returns OleDbType.Empty.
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
                Return OleDbType.LongVarBinary
            Case 4
                Return OleDbType.VarChar
            Case 5
                Return OleDbType.Integer
            Case 6
                Return OleDbType.Integer
            Case 7
                Return OleDbType.Integer
            Case 8
                Return OleDbType.VarChar
            Case 9
                Return OleDbType.VarChar
            Case 10
                Return OleDbType.VarChar
            Case 11
                Return OleDbType.Integer
        End Select
    End Function
    ''' <summary>
    ''' Extention keeps that spelling as a Cls_ColNames key. The case numbers here must match the
    ''' other two switches so that, for example, position 3 pairs the bytes with the Document column
    ''' and the LongVarBinary type.
    ''' </summary>
    Public Overrides Function GetObjName() As Object
        Select Case Pvt_Position
            Case 0
                Return QBMasterClass.GetColName(Cls_ColNames.ID)
            Case 1
                Return QBMasterClass.GetColName(Cls_ColNames.DocFullPath)
            Case 2
                Return QBMasterClass.GetColName(Cls_ColNames.DocName)
            Case 3
                Return QBMasterClass.GetColName(Cls_ColNames.Document)
            Case 4
                Return QBMasterClass.GetColName(Cls_ColNames.Extention)
            Case 5
                Return QBMasterClass.GetColName(Cls_ColNames.FlagN1)
            Case 6
                Return QBMasterClass.GetColName(Cls_ColNames.FlagN2)
            Case 7
                Return QBMasterClass.GetColName(Cls_ColNames.FlagN3)
            Case 8
                Return QBMasterClass.GetColName(Cls_ColNames.FlagC1)
            Case 9
                Return QBMasterClass.GetColName(Cls_ColNames.FlagC2)
            Case 10
                Return QBMasterClass.GetColName(Cls_ColNames.FlagC3)
            Case 11
                Return QBMasterClass.GetColName(Cls_ColNames.FYear)
        End Select
    End Function

End Class
