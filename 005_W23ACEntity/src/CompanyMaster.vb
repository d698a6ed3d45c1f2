Imports System.Data.OleDb

''' <summary>
''' Marked serializable; the class holds only Integer, Double and String fields.
''' </summary>
<Serializable()> _
Public Class CompanyMaster
    Inherits Entity_BaseClass

    ''' <summary>
    ''' Fields are declared in position order, from _Id at 0 through _FlagN15 at 40, and the
    ''' three positional functions follow the same order.
    ''' </summary>
    Private _Id As Integer
    Private _CompanyCIN As String
    Private _CompanyGLN As String
    ''' <summary>
    ''' DelFlag is position 3 here, not the last position as in RelatedPartyTran. Code that
    ''' finds it by index must use this class's own numbering.
    ''' </summary>
    Private _DelFlag As Integer
    ''' <summary>
    ''' The digit in a flag's name does not give its position. FlagC1 and FlagC2 are positions 4
    ''' and 5, FlagN1 and FlagN2 are 6 and 7, and FlagC3 and FlagC4 are 8 and 9, so text and
    ''' number flags alternate in pairs.
    ''' </summary>
    Private _FlagC1 As String
    Private _FlagC2 As String
    Private _FlagN1 As Integer
    Private _FlagN2 As Integer
    Private _FlagC3 As String
    Private _FlagC4 As String
    ''' <summary>
    ''' FlagN3 to FlagN5 take positions 10 to 12. SubsdiaryTotNo, at 13, sits between them and
    ''' FlagN6, so the numbered flags skip one index there.
    ''' </summary>
    Private _FlagN3 As Integer
    Private _FlagN4 As Integer
    Private _FlagN5 As Integer
    ''' <summary>
    ''' An Integer count that this class only stores; no code here ties it to any list of
    ''' related records.
    ''' </summary>
    Private _SubsdiaryTotNo As Integer
    ''' <summary>
    ''' FlagN6 to FlagN8 are Integers at positions 14 to 16. Text flags FlagC5 and FlagC6 follow
    ''' at 17 and 18.
    ''' </summary>
    Private _FlagN6 As Integer
    Private _FlagN7 As Integer
    Private _FlagN8 As Integer
    Private _FlagC5 As String
    Private _FlagC6 As String
    ''' <summary>
    ''' Auth_capital, at position 19, is a Double. NoOfMembr (20) and TypeOfComp (21) are
    ''' Integers, so values assigned to the latter two are held as whole numbers.
    ''' </summary>
    Private _Auth_capital As Double
    Private _NoOfMembr As Integer
    Private _TypeOfComp As Integer
    Private _FlagN9 As Integer
    ''' <summary>
    ''' FlagN10, at position 23, is a Double, although FlagN9 and FlagN11 on either side of it
    ''' are Integers. Values meant for it keep their fraction, while the same value put into
    ''' FlagN9 or FlagN11 is held as an Integer.
    ''' </summary>
    Private _FlagN10 As Double
    Private _FlagN11 As Integer
    ''' <summary>
    ''' FlagC7 to FlagC9 are text at positions 25 to 27, just before the String type fields.
    ''' </summary>
    Private _FlagC7 As String
    Private _FlagC8 As String
    Private _FlagC9 As String
    ''' <summary>
    ''' TypeOfcomppany, at position 28, is a String and a separate field from the Integer
    ''' TypeOfComp at 21. This class does not keep the two consistent with each other.
    ''' </summary>
    Private _TypeOfcomppany As String
    ''' <summary>
    ''' Statepurofcomp, classofcomp and Subcatofcomp take positions 29 to 31. Each is free text
    ''' with no check on its content.
    ''' </summary>
    Private _Statepurofcomp As String
    Private _classofcomp As String
    Private _Subcatofcomp As String
    ''' <summary>
    ''' FlagC10 to FlagC14 fill positions 32 to 36. The four Doubles FlagN12 to FlagN15 then
    ''' close the record at positions 37 to 40.
    ''' </summary>
    Private _FlagC10 As String
    Private _FlagC11 As String
    Private _FlagC12 As String
    Private _FlagC13 As String
    Private _FlagC14 As String
    Private _FlagN12 As Double
    Private _FlagN13 As Double
    Private _FlagN14 As Double
    Private _FlagN15 As Double

    Public Sub New()
        ' The 41 equals the number of positions, 0 to 40, handled by the three functions
        ' below. A new field needs this count raised and a Case added at the same index in all
        ' three functions, or names and values will no longer pair up.
        MyBase.New(41)
        Me.Id = 0
        ' Every String starts as empty text rather than Nothing. A new record therefore yields
        ' non-null strings at all text positions.
        Me.CompanyCIN = ""
        Me.CompanyGLN = ""
        Me.DelFlag = 0
        Me.FlagC1 = ""
        Me.FlagC2 = ""
        Me.FlagN1 = 0
        Me.FlagN2 = 0
        Me.FlagC3 = ""
        Me.FlagC4 = ""
        Me.FlagN3 = 0
        Me.FlagN4 = 0
        Me.FlagN5 = 0
        Me.SubsdiaryTotNo = 0
        Me.FlagN6 = 0
        Me.FlagN7 = 0
        Me.FlagN8 = 0
        Me.FlagC5 = ""
        Me.FlagC6 = ""
        ' Double fields start at 0.0 and Integer fields at 0, so a new record returns zero,
        ' never Nothing, at every numeric position.
        Me.Auth_capital = 0.0
        Me.NoOfMembr = 0
        Me.TypeOfComp = 0
        Me.FlagN9 = 0
        Me.FlagN10 = 0.0
        Me.FlagN11 = 0
        Me.FlagC7 = ""
        Me.FlagC8 = ""
        Me.FlagC9 = ""
        Me.TypeOfcomppany = ""
        Me.Statepurofcomp = ""
        Me.classofcomp = ""
        Me.Subcatofcomp = ""
        Me.FlagC10 = ""
        Me.FlagC11 = ""
        Me.FlagC12 = ""
        Me.FlagC13 = ""
        Me.FlagC14 = ""
        Me.FlagN12 = 0.0
        Me.FlagN13 = 0.0
        Me.FlagN14 = 0.0
        Me.FlagN15 = 0.0
    End Sub

    ''' <summary>
    ''' The properties below are plain get and set pairs with no validation. Any Integer, Double
    ''' or String, including Nothing, is stored as given.
    ''' </summary>
    Public Property Id() As Integer
        Get
            Return _Id
        End Get
        Set(ByVal value As Integer)
            _Id = value
        End Set
    End Property

    Public Property CompanyCIN() As String
        Get
            Return _CompanyCIN
        End Get
        Set(ByVal value As String)
            _CompanyCIN = value
        End Set
    End Property

    Public Property CompanyGLN() As String
        Get
            Return _CompanyGLN
        End Get
        Set(ByVal value As String)
            _CompanyGLN = value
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

    Public Property FlagC3() As String
        Get
            Return _FlagC3
        End Get
        Set(ByVal value As String)
            _FlagC3 = value
        End Set
    End Property

    Public Property FlagC4() As String
        Get
            Return _FlagC4
        End Get
        Set(ByVal value As String)
            _FlagC4 = value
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

    Public Property FlagN4() As Integer
        Get
            Return _FlagN4
        End Get
        Set(ByVal value As Integer)
            _FlagN4 = value
        End Set
    End Property

    Public Property FlagN5() As Integer
        Get
            Return _FlagN5
        End Get
        Set(ByVal value As Integer)
            _FlagN5 = value
        End Set
    End Property

    Public Property SubsdiaryTotNo() As Integer
        Get
            Return _SubsdiaryTotNo
        End Get
        Set(ByVal value As Integer)
            _SubsdiaryTotNo = value
        End Set
    End Property

    Public Property FlagN6() As Integer
        Get
            Return _FlagN6
        End Get
        Set(ByVal value As Integer)
            _FlagN6 = value
        End Set
    End Property

    Public Property FlagN7() As Integer
        Get
            Return _FlagN7
        End Get
        Set(ByVal value As Integer)
            _FlagN7 = value
        End Set
    End Property

    Public Property FlagN8() As Integer
        Get
            Return _FlagN8
        End Get
        Set(ByVal value As Integer)
            _FlagN8 = value
        End Set
    End Property

    Public Property FlagC5() As String
        Get
            Return _FlagC5
        End Get
        Set(ByVal value As String)
            _FlagC5 = value
        End Set
    End Property

    Public Property FlagC6() As String
        Get
            Return _FlagC6
        End Get
        Set(ByVal value As String)
            _FlagC6 = value
        End Set
    End Property

    Public Property Auth_capital() As Double
        Get
            Return _Auth_capital
        End Get
        Set(ByVal value As Double)
            _Auth_capital = value
        End Set
    End Property

    Public Property NoOfMembr() As Integer
        Get
            Return _NoOfMembr
        End Get
        Set(ByVal value As Integer)
            _NoOfMembr = value
        End Set
    End Property

    Public Property TypeOfComp() As Integer
        Get
            Return _TypeOfComp
        End Get
        Set(ByVal value As Integer)
            _TypeOfComp = value
        End Set
    End Property

    Public Property FlagN9() As Integer
        Get
            Return _FlagN9
        End Get
        Set(ByVal value As Integer)
            _FlagN9 = value
        End Set
    End Property

    Public Property FlagN10() As Double
        Get
            Return _FlagN10
        End Get
        Set(ByVal value As Double)
            _FlagN10 = value
        End Set
    End Property

    Public Property FlagN11() As Integer
        Get
            Return _FlagN11
        End Get
        Set(ByVal value As Integer)
            _FlagN11 = value
        End Set
    End Property

    Public Property FlagC7() As String
        Get
            Return _FlagC7
        End Get
        Set(ByVal value As String)
            _FlagC7 = value
        End Set
    End Property

    Public Property FlagC8() As String
        Get
            Return _FlagC8
        End Get
        Set(ByVal value As String)
            _FlagC8 = value
        End Set
    End Property

    Public Property FlagC9() As String
        Get
            Return _FlagC9
        End Get
        Set(ByVal value As String)
            _FlagC9 = value
        End Set
    End Property

    Public Property TypeOfcomppany() As String
        Get
            Return _TypeOfcomppany
        End Get
        Set(ByVal value As String)
            _TypeOfcomppany = value
        End Set
    End Property

    Public Property Statepurofcomp() As String
        Get
            Return _Statepurofcomp
        End Get
        Set(ByVal value As String)
            _Statepurofcomp = value
        End Set
    End Property

    Public Property classofcomp() As String
        Get
            Return _classofcomp
        End Get
        Set(ByVal value As String)
            _classofcomp = value
        End Set
    End Property

    Public Property Subcatofcomp() As String
        Get
            Return _Subcatofcomp
        End Get
        Set(ByVal value As String)
            _Subcatofcomp = value
        End Set
    End Property

    Public Property FlagC10() As String
        Get
            Return _FlagC10
        End Get
        Set(ByVal value As String)
            _FlagC10 = value
        End Set
    End Property

    Public Property FlagC11() As String
        Get
            Return _FlagC11
        End Get
        Set(ByVal value As String)
            _FlagC11 = value
        End Set
    End Property

    Public Property FlagC12() As String
        Get
            Return _FlagC12
        End Get
        Set(ByVal value As String)
            _FlagC12 = value
        End Set
    End Property

    Public Property FlagC13() As String
        Get
            Return _FlagC13
        End Get
        Set(ByVal value As String)
            _FlagC13 = value
        End Set
    End Property

    Public Property FlagC14() As String
        Get
            Return _FlagC14
        End Get
        Set(ByVal value As String)
            _FlagC14 = value
        End Set
    End Property

    Public Property FlagN12() As Double
        Get
            Return _FlagN12
        End Get
        Set(ByVal value As Double)
            _FlagN12 = value
        End Set
    End Property

    Public Property FlagN13() As Double
        Get
            Return _FlagN13
        End Get
        Set(ByVal value As Double)
            _FlagN13 = value
        End Set
    End Property

    Public Property FlagN14() As Double
        Get
            Return _FlagN14
        End Get
        Set(ByVal value As Double)
            _FlagN14 = value
        End Set
    End Property

    Public Property FlagN15() As Double
        Get
            Return _FlagN15
        End Get
        Set(ByVal value As Double)
            _FlagN15 = value
        End Set
    End Property

    ''' <summary>
    ''' Returns the field at Pvt_Position, boxed as Object. For example, position 13 returns
    ''' SubsdiaryTotNo as a boxed Integer, and position 19 returns Auth_capital as a boxed
    ''' Double. A position outside 0 to 40 matches no Case and returns Nothing.
    ''' </summary>
    Public Overrides Function CurrObjVal() As Object
        Select Case Pvt_Position
            Case 0
                Return Me.Id
            Case 1
                Return Me.CompanyCIN
            Case 2
                Return Me.CompanyGLN
            Case 3
                Return Me.DelFlag
            Case 4
                Return Me.FlagC1
            Case 5
                Return Me.FlagC2
            Case 6
                Return Me.FlagN1
            Case 7
                Return Me.FlagN2
            Case 8
                Return Me.FlagC3
            Case 9
                Return Me.FlagC4
            Case 10
                Return Me.FlagN3
            Case 11
                Return Me.FlagN4
            Case 12
                Return Me.FlagN5
            Case 13
                Return Me.SubsdiaryTotNo
            Case 14
                Return Me.FlagN6
            Case 15
                Return Me.FlagN7
            Case 16
                Return Me.FlagN8
            Case 17
                Return Me.FlagC5
            Case 18
                Return Me.FlagC6
            Case 19
                Return Me.Auth_capital
            Case 20
                Return Me.NoOfMembr
            Case 21
                Return Me.TypeOfComp
            Case 22
                Return Me.FlagN9
            Case 23
                Return Me.FlagN10
            Case 24
                Return Me.FlagN11
            Case 25
                Return Me.FlagC7
            Case 26
                Return Me.FlagC8
            Case 27
                Return Me.FlagC9
            ' Position 28 returns the String TypeOfcomppany, while position 21 above returns
            ' the Integer TypeOfComp. Callers receive different runtime types for these two
            ' fields.
            Case 28
                Return Me.TypeOfcomppany
            Case 29
                Return Me.Statepurofcomp
            Case 30
                Return Me.classofcomp
            Case 31
                Return Me.Subcatofcomp
            Case 32
                Return Me.FlagC10
            Case 33
                Return Me.FlagC11
            Case 34
                Return Me.FlagC12
            Case 35
                Return Me.FlagC13
            Case 36
                Return Me.FlagC14
            Case 37
                Return Me.FlagN12
            Case 38
                Return Me.FlagN13
            Case 39
                Return Me.FlagN14
            Case 40
                Return Me.FlagN15
        End Select
    End Function

    ''' <summary>
    ''' All 41 positions report VarWChar, whether the property is an Integer, a Double or a
    ''' String. For example, Auth_capital at 19 and FlagN12 at 37 both report VarWChar. Outside
    ''' 0 to 40 it returns the enum default 0, which is OleDbType.Empty.
    ''' </summary>
    Public Overrides Function CurrObjOleDataType() As System.Data.OleDb.OleDbType
        Select Case Pvt_Position
            Case 0
                Return OleDbType.VarWChar
            Case 1
                Return OleDbType.VarWChar
            Case 2
                Return OleDbType.VarWChar
            Case 3
                Return OleDbType.VarWChar
            Case 4
                Return OleDbType.VarWChar
            Case 5
                Return OleDbType.VarWChar
            Case 6
                Return OleDbType.VarWChar
            Case 7
                Return OleDbType.VarWChar
            Case 8
                Return OleDbType.VarWChar
            Case 9
                Return OleDbType.VarWChar
            Case 10
                Return OleDbType.VarWChar
            Case 11
                Return OleDbType.VarWChar
            Case 12
                Return OleDbType.VarWChar
            Case 13
                Return OleDbType.VarWChar
            Case 14
                Return OleDbType.VarWChar
            Case 15
                Return OleDbType.VarWChar
            Case 16
                Return OleDbType.VarWChar
            Case 17
                Return OleDbType.VarWChar
            Case 18
                Return OleDbType.VarWChar
            Case 19
                Return OleDbType.VarWChar
            Case 20
                Return OleDbType.VarWChar
            Case 21
                Return OleDbType.VarWChar
            Case 22
                Return OleDbType.VarWChar
            Case 23
                Return OleDbType.VarWChar
            Case 24
                Return OleDbType.VarWChar
            Case 25
                Return OleDbType.VarWChar
            Case 26
                Return OleDbType.VarWChar
            Case 27
                Return OleDbType.VarWChar
            Case 28
                Return OleDbType.VarWChar
            Case 29
                Return OleDbType.VarWChar
            Case 30
                Return OleDbType.VarWChar
            Case 31
                Return OleDbType.VarWChar
            Case 32
                Return OleDbType.VarWChar
            Case 33
                Return OleDbType.VarWChar
            Case 34
                Return OleDbType.VarWChar
            Case 35
                Return OleDbType.VarWChar
            Case 36
                Return OleDbType.VarWChar
            Case 37
                Return OleDbType.VarWChar
            Case 38
                Return OleDbType.VarWChar
            Case 39
                Return OleDbType.VarWChar
            Case 40
                Return OleDbType.VarWChar
        End Select
    End Function

    ''' <summary>
    ''' Returns the column name for the current position, matching the property name as written.
    ''' That includes "Id" with a lower-case d, unlike "ID" in the other two classes, and the
    ''' spellings "TypeOfcomppany" and "classofcomp". Each index must name the same field that
    ''' CurrObjVal returns there.
    ''' </summary>
    Public Overrides Function GetObjName() As Object
        Select Case Pvt_Position
            Case 0
                Return "Id"
            Case 1
                Return "CompanyCIN"
            Case 2
                Return "CompanyGLN"
            Case 3
                Return "DelFlag"
            Case 4
                Return "FlagC1"
            Case 5
                Return "FlagC2"
            Case 6
                Return "FlagN1"
            Case 7
                Return "FlagN2"
            Case 8
                Return "FlagC3"
            Case 9
                Return "FlagC4"
            Case 10
                Return "FlagN3"
            Case 11
                Return "FlagN4"
            Case 12
                Return "FlagN5"
            Case 13
                Return "SubsdiaryTotNo"
            Case 14
                Return "FlagN6"
            Case 15
                Return "FlagN7"
            Case 16
                Return "FlagN8"
            Case 17
                Return "FlagC5"
            Case 18
                Return "FlagC6"
            Case 19
                Return "Auth_capital"
            Case 20
                Return "NoOfMembr"
            Case 21
                Return "TypeOfComp"
            Case 22
                Return "FlagN9"
            Case 23
                Return "FlagN10"
            Case 24
                Return "FlagN11"
            Case 25
                Return "FlagC7"
            Case 26
                Return "FlagC8"
            Case 27
                Return "FlagC9"
            Case 28
                Return "TypeOfcomppany"
            Case 29
                Return "Statepurofcomp"
            Case 30
                Return "classofcomp"
            Case 31
                Return "Subcatofcomp"
            Case 32
                Return "FlagC10"
            Case 33
                Return "FlagC11"
            Case 34
                Return "FlagC12"
            Case 35
                Return "FlagC13"
            Case 36
                Return "FlagC14"
            Case 37
                Return "FlagN12"
            Case 38
                Return "FlagN13"
            Case 39
                Return "FlagN14"
            ' Position 40 is the last one; its index is one less than the count 41 passed to
            ' the base constructor.
            Case 40
                Return "FlagN15"
        End Select
    End Function
End Class
