''' <summary>
''' Base of the table entities. The subclass hands its table (a name, a table constant or a
''' number) to the constructor and maps Pvt_Position to one column in CurrObjVal, GetObjName and
''' CurrObjOleDataType. A position that GetObjName does not name (it returns Nothing) lies past
''' the last column. The walk goes: InitPos, read the current column, and go on while MoveNext
''' returns True (Do ... Loop While MoveNext, as DatabaseSetup does).
''' </summary>
<Serializable()> Public Class Entity_BaseClass
    Implements ICloneable

    ''' <summary>
    ''' Column names shared by the DALC's filters.
    ''' </summary>
    Public Class Parameters
        Public Const FYEAR As String = "Fyear"
        Public Const PRODUCTID As String = "ProductID"
        Public Const ID As String = "Id"
    End Class

    Private m_EntityName As Object
    Protected Pvt_Position As Integer

    Public Sub New(ByVal EntityName As Object)
        m_EntityName = EntityName
        Pvt_Position = 0
    End Sub

#Region "ICloneable Members"
    Private Function Clone() As Object Implements System.ICloneable.Clone
        Return Me.MemberwiseClone
    End Function
#End Region

    ''' <summary>
    ''' What the subclass handed to the constructor.
    ''' </summary>
    Public ReadOnly Property EntityName() As Object
        Get
            Return m_EntityName
        End Get
    End Property

    Public Property Position() As Integer
        Get
            Return Pvt_Position
        End Get
        Set(ByVal value As Integer)
            Pvt_Position = value
        End Set
    End Property

#Region "Position"
    ''' <summary>
    ''' Puts the cursor on column 0; True when the entity names no column at all.
    ''' </summary>
    Public Function InitPos() As Boolean
        Pvt_Position = 0
        Return GetObjName() Is Nothing
    End Function

    Public Sub ResetPosition()
        Pvt_Position = 0
    End Sub

    ''' <summary>
    ''' Moves to the next column; True while the cursor stands on a column.
    ''' </summary>
    Public Function MoveNext() As Boolean
        Pvt_Position += 1
        Return GetObjName() IsNot Nothing
    End Function

    Public Function IsFirstItem() As Boolean
        Return Pvt_Position = 0
    End Function

    ''' <summary>
    ''' True when no column follows the current one.
    ''' </summary>
    Public Function IsLastItem() As Boolean
        Dim pos As Integer = Pvt_Position
        Pvt_Position = pos + 1
        Try
            Return GetObjName() Is Nothing
        Finally
            Pvt_Position = pos
        End Try
    End Function
#End Region

#Region "Overridable"
    Public Overridable Function CurrObjVal() As Object
        Return Nothing
    End Function

    Public Overridable Function CurrObjOleDataType() As System.Data.OleDb.OleDbType
        Return New System.Data.OleDb.OleDbType
    End Function

    Public Overridable Function GetObjName() As Object
        Return Nothing
    End Function

    ''' <summary>The column of the current position: a form fragment (&lt;li field='X'&gt;...) names it in its field attribute.</summary>
    Public Function GetFieldName() As String
        Dim m = System.Text.RegularExpressions.Regex.Match(CStr(GetObjName()), "field='([^']*)'")
        Return If(m.Success, m.Groups(1).Value, CStr(GetObjName()))
    End Function

    ''' <summary>
    ''' The name handed to the constructor when it is text, else "".
    ''' </summary>
    Public Overridable Function GetTableName() As String
        If TypeOf m_EntityName Is String Then Return CStr(m_EntityName)
        Return ""
    End Function

    Public Overridable Function GetId() As Long
        Return 0
    End Function

    Public Overridable Function IsDeleteRow() As Integer
        Return 0
    End Function

    Public Overridable Function GetDelFlag() As String
        Return ""
    End Function

    Public Overridable Sub SetMasterId(ByVal MasterID As Long)
    End Sub
#End Region

End Class
