Imports System.Data.OleDb
''' <summary>
''' Each instance holds fourteen columns at positions 0 to 13. It is registered with the base
''' class under "TempNodeData", and CurrObjVal, CurrObjOleDataType and GetObjName each switch on
''' the inherited Pvt_Position, so one position number always names one property across all
''' three.
''' </summary>
<Serializable()>
Public Class TempNodeData
    Inherits Entity_BaseClass

    ''' <summary>
    ''' The declaration order matches the position order used by the overrides, with ID at 0 and
    ''' FlagN3 at 13. Reordering fields has no effect, but reordering Cases does.
    ''' </summary>
    Private _ID As Long
    Private _TempMasterID As Long
    ''' <summary>
    ''' TagName, TagType and TagDesc are plain strings at positions 2, 3 and 6, each sent as
    ''' VarChar. Nothing in the class limits their length or content.
    ''' </summary>
    Private _TagName As String
    Private _TagType As String
    ''' <summary>
    ''' ParentID and OrderID are Longs at positions 4 and 5, sent as Numeric. Both start at
    ''' zero, so an object whose caller never sets them carries zero for each.
    ''' </summary>
    Private _ParentID As Long
    Private _OrderID As Long
    Private _TagDesc As String
    ''' <summary>
    ''' DelFlag is an Integer at position 7 and goes out as Numeric, like the Long columns, not
    ''' as an integer type. The class stores whatever value it is given.
    ''' </summary>
    Private _DelFlag As Integer
    Private _FlagC1 As String
    Private _FlagC2 As String
    Private _FlagC3 As String
    ''' <summary>
    ''' FlagN1 to FlagN3 are Integers here, sent as Numeric at positions 11 to 13. In Form17 the
    ''' numeric flags are Doubles sent as Double, so the same flag names do not share a type
    ''' across classes.
    ''' </summary>
    Private _FlagN1 As Integer
    Private _FlagN2 As Integer
    Private _FlagN3 As Integer

    ''' <summary>
    ''' All strings start as "" and all numbers as 0, so every position from 0 to 13 returns a
    ''' non-Nothing value on a fresh object.
    ''' </summary>
    Public Sub New()
        MyBase.New("TempNodeData")
        _ID = 0
        _TempMasterID = 0
        _TagName = ""
        _TagType = ""
        _ParentID = 0
        _OrderID = 0
        _TagDesc = ""
        _DelFlag = 0
        _FlagC1 = ""
        _FlagC2 = ""
        _FlagC3 = ""
        _FlagN1 = 0
        _FlagN2 = 0
        _FlagN3 = 0
    End Sub

    Public Property ID() As Long
        Get
            Return _ID
        End Get
        Set(ByVal value As Long)
            _ID = value
        End Set
    End Property
    Public Property TempMasterID() As Long
        Get
            Return _TempMasterID
        End Get
        Set(ByVal value As Long)
            _TempMasterID = value
        End Set
    End Property
    Public Property TagName() As String
        Get
            Return _TagName
        End Get
        Set(ByVal value As String)
            _TagName = value
        End Set
    End Property
    Public Property TagType() As String
        Get
            Return _TagType
        End Get
        Set(ByVal value As String)
            _TagType = value
        End Set
    End Property
    Public Property ParentID() As Long
        Get
            Return _ParentID
        End Get
        Set(ByVal value As Long)
            _ParentID = value
        End Set
    End Property
    Public Property OrderID() As Long
        Get
            Return _OrderID
        End Get
        Set(ByVal value As Long)
            _OrderID = value
        End Set
    End Property
    Public Property TagDesc() As String
        Get
            Return _TagDesc
        End Get
        Set(ByVal value As String)
            _TagDesc = value
        End Set
    End Property
    Public Property DelFlag() As Integer
        Get
            Return _DelFlag
        End Get
        Set(ByVal value As Integer)
            _DelFlag = value
        End Set
    End Property
    Public Property FlagC1() As String
        Get
            Return _FlagC1
        End Get
        Set(ByVal value As String)
            _FlagC1 = value
        End Set
    End Property
    Public Property FlagC2() As String
        Get
            Return _FlagC2
        End Get
        Set(ByVal value As String)
            _FlagC2 = value
        End Set
    End Property
    Public Property FlagC3() As String
        Get
            Return _FlagC3
        End Get
        Set(ByVal value As String)
            _FlagC3 = value
        End Set
    End Property
    Public Property FlagN1() As Integer
        Get
            Return _FlagN1
        End Get
        Set(ByVal value As Integer)
            _FlagN1 = value
        End Set
    End Property
    Public Property FlagN2() As Integer
        Get
            Return _FlagN2
        End Get
        Set(ByVal value As Integer)
            _FlagN2 = value
        End Set
    End Property
    Public Property FlagN3() As Integer
        Get
            Return _FlagN3
        End Get
        Set(ByVal value As Integer)
            _FlagN3 = value
        End Set
    End Property

    ''' <summary>
    ''' Returns the property for the current position, boxed as Object. For example, position 7
    ''' yields DelFlag and position 13 yields FlagN3. Any other position matches no Case, and
    ''' the function returns Nothing because it falls off the end.
    ''' </summary>
    Public Overrides Function CurrObjVal() As Object
        Select Case Pvt_Position
            Case 0
                Return ID
            Case 1
                Return TempMasterID
            Case 2
                Return TagName
            Case 3
                Return TagType
            Case 4
                Return ParentID
            Case 5
                Return OrderID
            Case 6
                Return TagDesc
            Case 7
                Return DelFlag
            Case 8
                Return FlagC1
            Case 9
                Return FlagC2
            Case 10
                Return FlagC3
            Case 11
                Return FlagN1
            Case 12
                Return FlagN2
            Case 13
                Return FlagN3
        End Select
    End Function

    ''' <summary>
    ''' Parameter type per position. The two strings at 2 and 3, TagDesc at 6 and FlagC1 to
    ''' FlagC3 at 8 to 10 are VarChar, and every numeric column, whether Long or Integer, is
    ''' Numeric. An unmatched position returns OleDbType.Empty, the enum's zero value.
    ''' </summary>
    Public Overrides Function CurrObjOleDataType() As System.Data.OleDb.OleDbType
        Select Case Pvt_Position
            Case 0
                Return OleDbType.Numeric
            Case 1
                Return OleDbType.Numeric
            Case 2
                Return OleDbType.VarChar
            Case 3
                Return OleDbType.VarChar
            Case 4
                Return OleDbType.Numeric
            Case 5
                Return OleDbType.Numeric
            Case 6
                Return OleDbType.VarChar
            Case 7
                Return OleDbType.Numeric
            Case 8
                Return OleDbType.VarChar
            Case 9
                Return OleDbType.VarChar
            Case 10
                Return OleDbType.VarChar
            Case 11
                Return OleDbType.Numeric
            Case 12
                Return OleDbType.Numeric
            Case 13
                Return OleDbType.Numeric
        End Select
    End Function

    ''' <summary>
    ''' Column names equal the property names one for one, so position 1 gives "TempMasterID"
    ''' while CurrObjVal gives TempMasterID and CurrObjOleDataType gives Numeric.
    ''' </summary>
    Public Overrides Function GetObjName() As Object
        Select Case Pvt_Position
            Case 0
                Return "ID"
            Case 1
                Return "TempMasterID"
            Case 2
                Return "TagName"
            Case 3
                Return "TagType"
            Case 4
                Return "ParentID"
            Case 5
                Return "OrderID"
            Case 6
                Return "TagDesc"
            Case 7
                Return "DelFlag"
            Case 8
                Return "FlagC1"
            Case 9
                Return "FlagC2"
            Case 10
                Return "FlagC3"
            Case 11
                Return "FlagN1"
            Case 12
                Return "FlagN2"
            Case 13
                Return "FlagN3"
        End Select
    End Function

End Class

''' <summary>
''' Each instance is an eleven-column row registered as "NodeTagData", with positions 0 to 10.
''' It carries a byte array alongside the usual ID, description and flag columns, and its three
''' overrides share one position-to-column mapping.
''' </summary>
<Serializable()>
Public Class NodeTagData
    Inherits Entity_BaseClass

    Private _ID As Long
    ''' <summary>
    ''' TempNodeDataId is a Long at position 1, sent as Numeric. It starts at zero until a
    ''' caller assigns it.
    ''' </summary>
    Private _TempNodeDataId As Long
    ''' <summary>
    ''' The only reference-typed non-string column, at position 2 and typed VarBinary. It starts
    ''' as Nothing, so CurrObjVal returns Nothing for position 2 until bytes are assigned.
    ''' </summary>
    Private _TagData As Byte()
    Private _TagDesc As String
    Private _FlagC1 As String
    Private _FlagC2 As String
    Private _FlagC3 As String
    Private _FlagN1 As Integer
    Private _FlagN2 As Integer
    Private _FlagN3 As Integer
    ''' <summary>
    ''' DelFlag is declared last and sits at position 10. In TempNodeData it is at position 7,
    ''' so code that indexes columns by number cannot reuse one class's numbers for the other.
    ''' </summary>
    Private _DelFlag As Integer

    ''' <summary>
    ''' The byte array is cleared through the TagData property rather than the field. The setter
    ''' only assigns, so the effect is the same, and every other column gets "" or 0.
    ''' </summary>
    Public Sub New()
        MyBase.New("NodeTagData")
        _ID = 0
        _TempNodeDataId = 0
        TagData = Nothing
        _TagDesc = ""
        _FlagC1 = ""
        _FlagC2 = ""
        _FlagC3 = ""
        _FlagN1 = 0
        _FlagN2 = 0
        _FlagN3 = 0
        _DelFlag = 0
    End Sub
    Public Property ID() As Long
        Get
            Return _ID
        End Get
        Set(ByVal value As Long)
            _ID = value
        End Set
    End Property

    Public Property TempNodeDataId() As Long
        Get
            Return _TempNodeDataId
        End Get
        Set(ByVal value As Long)
            _TempNodeDataId = value
        End Set
    End Property

    ''' <summary>
    ''' The getter hands out the stored array itself and the setter keeps the caller's array.
    ''' Both sides therefore share one buffer, and changing its bytes later changes what
    ''' CurrObjVal returns.
    ''' </summary>
    Public Property TagData() As Byte()
        Get
            Return _TagData
        End Get
        Set(ByVal value As Byte())
            _TagData = value
        End Set
    End Property

    Public Property TagDesc() As String
        Get
            Return _TagDesc
        End Get
        Set(ByVal value As String)
            _TagDesc = value
        End Set
    End Property

    Public Property FlagC1() As String
        Get
            Return _FlagC1
        End Get
        Set(ByVal value As String)
            _FlagC1 = value
        End Set
    End Property

    Public Property FlagC2() As String
        Get
            Return _FlagC2
        End Get
        Set(ByVal value As String)
            _FlagC2 = value
        End Set
    End Property

    Public Property FlagC3() As String
        Get
            Return _FlagC3
        End Get
        Set(ByVal value As String)
            _FlagC3 = value
        End Set
    End Property

    Public Property FlagN1() As Integer
        Get
            Return _FlagN1
        End Get
        Set(ByVal value As Integer)
            _FlagN1 = value
        End Set
    End Property

    Public Property FlagN2() As Integer
        Get
            Return _FlagN2
        End Get
        Set(ByVal value As Integer)
            _FlagN2 = value
        End Set
    End Property

    Public Property FlagN3() As Integer
        Get
            Return _FlagN3
        End Get
        Set(ByVal value As Integer)
            _FlagN3 = value
        End Set
    End Property

    Public Property DelFlag() As Integer
        Get
            Return _DelFlag
        End Get
        Set(ByVal value As Integer)
            _DelFlag = value
        End Set
    End Property

    ''' <summary>
    ''' The source order differs from the other classes, with types before values, but the index
    ''' mapping is identical. Position 2 is VarBinary, FlagC1 to FlagC3 at 4 to 6 are VarChar,
    ''' and the Integer flags plus DelFlag at 7 to 10 are Numeric.
    ''' </summary>
    Public Overrides Function CurrObjOleDataType() As System.Data.OleDb.OleDbType
        Select Case Pvt_Position
            Case 0
                Return OleDbType.Numeric
            Case 1
                Return OleDbType.Numeric
            Case 2
                Return OleDbType.VarBinary
            Case 3
                Return OleDbType.VarChar
            Case 4
                Return OleDbType.VarChar
            Case 5
                Return OleDbType.VarChar
            Case 6
                Return OleDbType.VarChar
            Case 7
                Return OleDbType.Numeric
            Case 8
                Return OleDbType.Numeric
            Case 9
                Return OleDbType.Numeric
            Case 10
                Return OleDbType.Numeric
        End Select
    End Function
    ''' <summary>
    ''' Position 2 returns the same array reference that TagData holds, not a copy. Positions
    ''' outside 0 to 10 return Nothing.
    ''' </summary>
    Public Overrides Function CurrObjVal() As Object
        Select Case Pvt_Position
            Case 0
                Return ID
            Case 1
                Return TempNodeDataId
            Case 2
                Return TagData
            Case 3
                Return TagDesc
            Case 4
                Return FlagC1
            Case 5
                Return FlagC2
            Case 6
                Return FlagC3
            Case 7
                Return FlagN1
            Case 8
                Return FlagN2
            Case 9
                Return FlagN3
            Case 10
                Return DelFlag
        End Select
    End Function

    ''' <summary>
    ''' The names match the property names. For example, position 10 gives "DelFlag", which
    ''' pairs with Numeric and the DelFlag value in the other two overrides.
    ''' </summary>
    Public Overrides Function GetObjName() As Object
        Select Case Pvt_Position
            Case 0
                Return "ID"
            Case 1
                Return "TempNodeDataId"
            Case 2
                Return "TagData"
            Case 3
                Return "TagDesc"
            Case 4
                Return "FlagC1"
            Case 5
                Return "FlagC2"
            Case 6
                Return "FlagC3"
            Case 7
                Return "FlagN1"
            Case 8
                Return "FlagN2"
            Case 9
                Return "FlagN3"
            Case 10
                Return "DelFlag"
        End Select
    End Function

End Class

''' <summary>
''' Ten columns at positions 0 to 9, registered as "ResolutionTypeMas". The flag properties use
''' underscores (Flag_C1, Flag_N1) and GetObjName returns those underscored names, unlike the
''' FlagC1 style of the classes above.
''' </summary>
<Serializable()>
Public Class ResolutionTypeMas
    Inherits Entity_BaseClass

    ''' <summary>
    ''' ID is an Integer here, not a Long as in Form17 and TempNodeData. It is still sent as
    ''' Numeric at position 0.
    ''' </summary>
    Private _ID As Integer
    Private _ResName As String
    Private _Desc As String
    ''' <summary>
    ''' Delflag (lower-case f) is an Integer at position 3, sent as Numeric, and GetObjName
    ''' returns it with that exact spelling.
    ''' </summary>
    Private _Delflag As Integer
    Private _Flag_C1 As String
    Private _Flag_C2 As String
    Private _Flag_C3 As String
    ''' <summary>
    ''' Flag_N1 to Flag_N3 are Doubles at positions 7 to 9 and are typed OleDbType.Double,
    ''' matching their storage type.
    ''' </summary>
    Private _Flag_N1 As Double
    Private _Flag_N2 As Double
    Private _Flag_N3 As Double

    ''' <summary>
    ''' Strings start empty and numbers at zero, so positions 0 to 9 never return Nothing on a
    ''' fresh object.
    ''' </summary>
    Sub New()
        MyBase.New("ResolutionTypeMas")
        _ID = 0
        _ResName = ""
        _Desc = ""
        _Delflag = 0
        _Flag_C1 = ""
        _Flag_C2 = ""
        _Flag_C3 = ""
        _Flag_N1 = 0
        _Flag_N2 = 0
        _Flag_N3 = 0
    End Sub

    Public Property ID() As Integer
        Get
            Return _ID
        End Get
        Set(ByVal value As Integer)
            _ID = value
        End Set
    End Property
    Public Property ResName() As String
        Get
            Return _ResName
        End Get
        Set(ByVal value As String)
            _ResName = value
        End Set
    End Property
    Public Property Desc() As String
        Get
            Return _Desc
        End Get
        Set(ByVal value As String)
            _Desc = value
        End Set
    End Property
    Public Property Delflag() As Integer
        Get
            Return _Delflag
        End Get
        Set(ByVal value As Integer)
            _Delflag = value
        End Set
    End Property
    Public Property Flag_C1() As String
        Get
            Return _Flag_C1
        End Get
        Set(ByVal value As String)
            _Flag_C1 = value
        End Set
    End Property
    Public Property Flag_C2() As String
        Get
            Return _Flag_C2
        End Get
        Set(ByVal value As String)
            _Flag_C2 = value
        End Set
    End Property
    Public Property Flag_C3() As String
        Get
            Return _Flag_C3
        End Get
        Set(ByVal value As String)
            _Flag_C3 = value
        End Set
    End Property
    Public Property Flag_N1() As Double
        Get
            Return _Flag_N1
        End Get
        Set(ByVal value As Double)
            _Flag_N1 = value
        End Set
    End Property
    Public Property Flag_N2() As Double
        Get
            Return _Flag_N2
        End Get
        Set(ByVal value As Double)
            _Flag_N2 = value
        End Set
    End Property
    Public Property Flag_N3() As Double
        Get
            Return _Flag_N3
        End Get
        Set(ByVal value As Double)
            _Flag_N3 = value
        End Set
    End Property
    ''' <summary>
    ''' Returns the property for the current position. For example, position 3 gives Delflag and
    ''' position 7 gives Flag_N1. Positions outside 0 to 9 return Nothing.
    ''' </summary>
    Public Overrides Function CurrObjVal() As Object
        Select Case Pvt_Position
            Case 0
                Return ID
            Case 1
                Return ResName
            Case 2
                Return Desc
            Case 3
                Return Delflag
            Case 4
                Return Flag_C1
            Case 5
                Return Flag_C2
            Case 6
                Return Flag_C3
            Case 7
                Return Flag_N1
            Case 8
                Return Flag_N2
            Case 9
                Return Flag_N3
        End Select
    End Function
    ''' <summary>
    ''' Numeric for ID and Delflag, VarChar for ResName, Desc and Flag_C1 to Flag_C3, and Double
    ''' for the three Flag_N columns. An unmatched position falls through to OleDbType.Empty.
    ''' </summary>
    Public Overrides Function CurrObjOleDataType() As System.Data.OleDb.OleDbType
        Select Case Pvt_Position
            Case 0
                Return OleDbType.Numeric
            Case 1
                Return OleDbType.VarChar
            Case 2
                Return OleDbType.VarChar
            Case 3
                Return OleDbType.Numeric
            Case 4
                Return OleDbType.VarChar
            Case 5
                Return OleDbType.VarChar
            Case 6
                Return OleDbType.VarChar
            Case 7
                Return OleDbType.Double
            Case 8
                Return OleDbType.Double
            Case 9
                Return OleDbType.Double
        End Select
    End Function
    ''' <summary>
    ''' The names follow the property spellings exactly, including "Desc", "Delflag" and the
    ''' underscored flags. They must stay index-aligned with the two methods above.
    ''' </summary>
    Public Overrides Function GetObjName() As Object
        Select Case Pvt_Position
            Case 0
                Return "ID"
            Case 1
                Return "ResName"
            Case 2
                Return "Desc"
            Case 3
                Return "Delflag"
            Case 4
                Return "Flag_C1"
            Case 5
                Return "Flag_C2"
            Case 6
                Return "Flag_C3"
            Case 7
                Return "Flag_N1"
            Case 8
                Return "Flag_N2"
            Case 9
                Return "Flag_N3"
        End Select
    End Function
End Class

''' <summary>
''' Twelve columns at positions 0 to 11, registered as "ResolutionMas". The layout is the same
''' as ResolutionTypeMas except that TypeMasId and a byte-array column are inserted at positions
''' 3 and 4, which pushes Delflag and the flags up by two.
''' </summary>
<Serializable()>
Public Class ResolutionMas
    Inherits Entity_BaseClass

    Private _ID As Integer
    Private _ResName As String
    Private _Desc As String
    ''' <summary>
    ''' TypeMasId is an Integer at position 3, sent as Numeric. It starts at zero until set.
    ''' </summary>
    Private _TypeMasId As Integer
    ''' <summary>
    ''' The byte-array column at position 4 is sent as VarBinary and starts as Nothing. The
    ''' property stores and returns the caller's array without copying it.
    ''' </summary>
    Private _ResData As Byte()
    Private _Delflag As Integer
    Private _Flag_C1 As String
    Private _Flag_C2 As String
    Private _Flag_C3 As String
    Private _Flag_N1 As Double
    Private _Flag_N2 As Double
    Private _Flag_N3 As Double

    ''' <summary>
    ''' ResData is cleared through its property setter, which only assigns the field. All other
    ''' columns start as "" or 0.
    ''' </summary>
    Sub New()
        MyBase.New("ResolutionMas")
        _ID = 0
        _ResName = ""
        _Desc = ""
        _TypeMasId = 0
        ResData = Nothing
        _Delflag = 0
        _Flag_C1 = ""
        _Flag_C2 = ""
        _Flag_C3 = ""
        _Flag_N1 = 0
        _Flag_N2 = 0
        _Flag_N3 = 0
    End Sub

    Public Property ID() As Integer
        Get
            Return _ID
        End Get
        Set(ByVal value As Integer)
            _ID = value
        End Set
    End Property
    Public Property ResName() As String
        Get
            Return _ResName
        End Get
        Set(ByVal value As String)
            _ResName = value
        End Set
    End Property
    Public Property Desc() As String
        Get
            Return _Desc
        End Get
        Set(ByVal value As String)
            _Desc = value
        End Set
    End Property
    Public Property TypeMasId() As Integer
        Get
            Return _TypeMasId
        End Get
        Set(ByVal value As Integer)
            _TypeMasId = value
        End Set
    End Property
    Public Property ResData() As Byte()
        Get
            Return _ResData
        End Get
        Set(ByVal value As Byte())
            _ResData = value
        End Set
    End Property
    Public Property Delflag() As Integer
        Get
            Return _Delflag
        End Get
        Set(ByVal value As Integer)
            _Delflag = value
        End Set
    End Property
    Public Property Flag_C1() As String
        Get
            Return _Flag_C1
        End Get
        Set(ByVal value As String)
            _Flag_C1 = value
        End Set
    End Property
    Public Property Flag_C2() As String
        Get
            Return _Flag_C2
        End Get
        Set(ByVal value As String)
            _Flag_C2 = value
        End Set
    End Property
    Public Property Flag_C3() As String
        Get
            Return _Flag_C3
        End Get
        Set(ByVal value As String)
            _Flag_C3 = value
        End Set
    End Property
    Public Property Flag_N1() As Double
        Get
            Return _Flag_N1
        End Get
        Set(ByVal value As Double)
            _Flag_N1 = value
        End Set
    End Property
    Public Property Flag_N2() As Double
        Get
            Return _Flag_N2
        End Get
        Set(ByVal value As Double)
            _Flag_N2 = value
        End Set
    End Property
    Public Property Flag_N3() As Double
        Get
            Return _Flag_N3
        End Get
        Set(ByVal value As Double)
            _Flag_N3 = value
        End Set
    End Property
    ''' <summary>
    ''' Position 4 returns the stored byte array reference, which is Nothing if ResData was
    ''' never set. Positions 5 to 11 return Delflag and the six flags, and anything beyond 11
    ''' returns Nothing.
    ''' </summary>
    Public Overrides Function CurrObjVal() As Object
        Select Case Pvt_Position
            Case 0
                Return ID
            Case 1
                Return ResName
            Case 2
                Return Desc
            Case 3
                Return TypeMasId
            Case 4
                Return ResData
            Case 5
                Return Delflag
            Case 6
                Return Flag_C1
            Case 7
                Return Flag_C2
            Case 8
                Return Flag_C3
            Case 9
                Return Flag_N1
            Case 10
                Return Flag_N2
            Case 11
                Return Flag_N3
        End Select
    End Function
    ''' <summary>
    ''' VarBinary appears only at position 4. ID, TypeMasId and Delflag are Numeric, the text
    ''' columns are VarChar, and Flag_N1 to Flag_N3 at 9 to 11 are Double.
    ''' </summary>
    Public Overrides Function CurrObjOleDataType() As System.Data.OleDb.OleDbType
        Select Case Pvt_Position
            Case 0
                Return OleDbType.Numeric
            Case 1
                Return OleDbType.VarChar
            Case 2
                Return OleDbType.VarChar
            Case 3
                Return OleDbType.Numeric
            Case 4
                Return OleDbType.VarBinary
            Case 5
                Return OleDbType.Numeric
            Case 6
                Return OleDbType.VarChar
            Case 7
                Return OleDbType.VarChar
            Case 8
                Return OleDbType.VarChar
            Case 9
                Return OleDbType.Double
            Case 10
                Return OleDbType.Double
            Case 11
                Return OleDbType.Double
        End Select
    End Function
    ''' <summary>
    ''' The names repeat the property spellings, so position 4 gives "ResData" together with
    ''' VarBinary and the array.
    ''' </summary>
    Public Overrides Function GetObjName() As Object
        Select Case Pvt_Position
            Case 0
                Return "ID"
            Case 1
                Return "ResName"
            Case 2
                Return "Desc"
            Case 3
                Return "TypeMasId"
            Case 4
                Return "ResData"
            Case 5
                Return "Delflag"
            Case 6
                Return "Flag_C1"
            Case 7
                Return "Flag_C2"
            Case 8
                Return "Flag_C3"
            Case 9
                Return "Flag_N1"
            Case 10
                Return "Flag_N2"
            Case 11
                Return "Flag_N3"
        End Select
    End Function
End Class

''' <summary>
''' Nine columns at positions 0 to 8, registered as "FormatSettingMas". It holds three format
''' strings and a CompanyId, and has four string flags but no numeric ones.
''' </summary>
<Serializable()>
Public Class FormatSettingMas
    Inherits Entity_BaseClass

    ''' <summary>
    ''' Id is a Long here, but GetObjName reports position 0 as "ID" in upper case. The column
    ''' name and the property name therefore differ only in case.
    ''' </summary>
    Private _Id As Long
    ''' <summary>
    ''' dateformat, timeformat and txtformat are plain strings at positions 1 to 3, sent as
    ''' VarChar. Nothing here checks that they hold valid patterns.
    ''' </summary>
    Private _dateformat As String
    Private _timeformat As String
    Private _txtformat As String
    ''' <summary>
    ''' CompanyId is an Integer at position 4, sent as Numeric, and starts at zero.
    ''' </summary>
    Private _CompanyId As Integer
    Private _Flag_C1 As String
    Private _Flag_C2 As String
    Private _Flag_C3 As String
    Private _Flag_C4 As String

    ''' <summary>
    ''' Every string starts as "" and both numbers at zero, so a fresh object yields non-Nothing
    ''' values for all nine positions.
    ''' </summary>
    Sub New()
        MyBase.New("FormatSettingMas")
        _Id = 0
        _dateformat = ""
        _timeformat = ""
        _txtformat = ""
        _CompanyId = 0
        _Flag_C1 = ""
        _Flag_C2 = ""
        _Flag_C3 = ""
        _Flag_C4 = ""
    End Sub

    Public Property Id() As Long
        Get
            Return _Id
        End Get
        Set(ByVal value As Long)
            _Id = value
        End Set
    End Property
    Public Property dateformat() As String
        Get
            Return _dateformat
        End Get
        Set(ByVal value As String)
            _dateformat = value
        End Set
    End Property
    Public Property timeformat() As String
        Get
            Return _timeformat
        End Get
        Set(ByVal value As String)
            _timeformat = value
        End Set
    End Property
    Public Property txtformat() As String
        Get
            Return _txtformat
        End Get
        Set(ByVal value As String)
            _txtformat = value
        End Set
    End Property
    Public Property CompanyId() As Integer
        Get
            Return _CompanyId
        End Get
        Set(ByVal value As Integer)
            _CompanyId = value
        End Set
    End Property
    Public Property Flag_C1() As String
        Get
            Return _Flag_C1
        End Get
        Set(ByVal value As String)
            _Flag_C1 = value
        End Set
    End Property
    Public Property Flag_C2() As String
        Get
            Return _Flag_C2
        End Get
        Set(ByVal value As String)
            _Flag_C2 = value
        End Set
    End Property
    Public Property Flag_C3() As String
        Get
            Return _Flag_C3
        End Get
        Set(ByVal value As String)
            _Flag_C3 = value
        End Set
    End Property
    Public Property Flag_C4() As String
        Get
            Return _Flag_C4
        End Get
        Set(ByVal value As String)
            _Flag_C4 = value
        End Set
    End Property

    ''' <summary>
    ''' Returns the property for the current position. For example, position 4 yields CompanyId
    ''' and position 8 yields Flag_C4. Positions outside 0 to 8 return Nothing.
    ''' </summary>
    Public Overrides Function CurrObjVal() As Object
        Select Case Pvt_Position
            Case 0
                Return Id
            Case 1
                Return dateformat
            Case 2
                Return timeformat
            Case 3
                Return txtformat
            Case 4
                Return CompanyId
            Case 5
                Return Flag_C1
            Case 6
                Return Flag_C2
            Case 7
                Return Flag_C3
            Case 8
                Return Flag_C4
        End Select
    End Function
    ''' <summary>
    ''' Only positions 0 and 4 are Numeric, and every other column is VarChar. An unmatched
    ''' position returns OleDbType.Empty.
    ''' </summary>
    Public Overrides Function CurrObjOleDataType() As System.Data.OleDb.OleDbType
        Select Case Pvt_Position
            Case 0
                Return OleDbType.Numeric
            Case 1
                Return OleDbType.VarChar
            Case 2
                Return OleDbType.VarChar
            Case 3
                Return OleDbType.VarChar
            Case 4
                Return OleDbType.Numeric
            Case 5
                Return OleDbType.VarChar
            Case 6
                Return OleDbType.VarChar
            Case 7
                Return OleDbType.VarChar
            Case 8
                Return OleDbType.VarChar
        End Select
    End Function
    ''' <summary>
    ''' Position 0 returns "ID" while the property is Id. All other names match their properties
    ''' exactly, and the list must stay index-aligned with CurrObjVal and CurrObjOleDataType.
    ''' </summary>
    Public Overrides Function GetObjName() As Object
        Select Case Pvt_Position
            Case 0
                Return "ID"
            Case 1
                Return "dateformat"
            Case 2
                Return "timeformat"
            Case 3
                Return "txtformat"
            Case 4
                Return "CompanyId"
            Case 5
                Return "Flag_C1"
            Case 6
                Return "Flag_C2"
            Case 7
                Return "Flag_C3"
            Case 8
                Return "Flag_C4"
        End Select
    End Function
End Class
