''' <summary>
''' Record for one article-details row. It has fifteen fields, each reached by a position from 0 to
''' 14 through the three overrides at the end of the class. The order of positions in those
''' overrides is what the base class works with, not the order in which the properties are declared.
''' </summary>
<Serializable()> _
Public Class Form1_DtlsOfArticles
    Inherits Entity_BaseClass
    Public Sub New()
        ' The base constructor receives the result of A.g.ab(6988). Form2 and Form2_tbl2 pass
        ' A.g.ab(7112) and A.g.ab(7216) instead, so each class gives its base a different
        ' argument.
        MyBase.New(A.g.ab(6988))
        ' Fields are set through their properties rather than the backing fields; every setter
        ' only stores the value, so the order of these assignments has no effect.
        Me.ID = A.g.ab(6992)
        Me.Amount = A.g.cj(6996)
        Me.FYear = A.g.ab(7004)
        ' Text fields start as empty strings rather than Nothing, so a new record returns a String
        ' from CurrObjVal for positions 3 through 9 until a caller assigns Nothing.
        Me.ArticleNum = ""
        Me.Content = ""
        Me.FlagC1 = ""
        Me.FlagC2 = ""
        Me.FlagC3 = ""
        Me.FlagC4 = ""
        Me.FlagC5 = ""
        ' Each numeric spare field gets its own A.g.cj call, with arguments from 7008 to 7040,
        ' while the Integer fields above take their values from A.g.ab calls.
        Me.FlagN1 = A.g.cj(7008)
        Me.FlagN2 = A.g.cj(7016)
        Me.FlagN3 = A.g.cj(7024)
        Me.FlagN4 = A.g.cj(7032)
        Me.FlagN5 = A.g.cj(7040)
    End Sub

    ''' <summary>
    ''' The class is marked Serializable, so binary serialization stores these private fields by
    ''' name; renaming _ID or any other backing field changes the serialized form. The setter stores
    ''' any Integer, including zero or a negative value, without checks.
    ''' </summary>
    Private _ID As Integer
    Public Property ID() As Integer
        Get
            Return Me._ID
        End Get
        Set(ByVal value As Integer)
            Me._ID = value
        End Set
    End Property

    ''' <summary>
    ''' Amount is a Double, so CurrObjVal returns it boxed as a Double for position 1; the setter
    ''' keeps NaN or infinity exactly as given.
    ''' </summary>
    Private _Amount As Double
    Public Property Amount() As Double
        Get
            Return Me._Amount
        End Get
        Set(ByVal value As Double)
            Me._Amount = value
        End Set
    End Property

    ''' <summary>
    ''' FYear sits at position 2 here but at position 3 in Form2, where ElementName comes before it,
    ''' so code that indexes by position must not assume the same layout across classes.
    ''' </summary>
    Private _FYear As Integer
    Public Property FYear() As Integer
        Get
            Return Me._FYear
        End Get
        Set(ByVal value As Integer)
            Me._FYear = value
        End Set
    End Property


    ''' <summary>
    ''' ArticleNum and Content, at positions 3 and 4, have no length or null checks; whatever string
    ''' is assigned is what CurrObjVal returns.
    ''' </summary>
    Private _ArticleNum As String
    Public Property ArticleNum() As String
        Get
            Return Me._ArticleNum
        End Get
        Set(ByVal value As String)
            Me._ArticleNum = value
        End Set
    End Property

    Private _Content As String
    Public Property Content() As String
        Get
            Return Me._Content
        End Get
        Set(ByVal value As String)
            Me._Content = value
        End Set
    End Property

    ''' <summary>
    ''' FlagC1 to FlagC5 fill positions 5 to 9. They use the same name calls, A.h.ad(52),
    ''' A.h.ad(65), A.h.ad(1696), A.h.ad(2832) and A.h.ad(2926), as the matching fields in Form2,
    ''' where they sit one position later.
    ''' </summary>
    Private _FlagC1 As String
    Public Property FlagC1() As String
        Get
            Return Me._FlagC1
        End Get
        Set(ByVal value As String)
            Me._FlagC1 = value
        End Set
    End Property

    Private _FlagC2 As String
    Public Property FlagC2() As String
        Get
            Return Me._FlagC2
        End Get
        Set(ByVal value As String)
            Me._FlagC2 = value
        End Set
    End Property

    Private _FlagC3 As String
    Public Property FlagC3() As String
        Get
            Return Me._FlagC3
        End Get
        Set(ByVal value As String)
            Me._FlagC3 = value
        End Set
    End Property

    Private _FlagC4 As String
    Public Property FlagC4() As String
        Get
            Return Me._FlagC4
        End Get
        Set(ByVal value As String)
            Me._FlagC4 = value
        End Set
    End Property

    Private _FlagC5 As String
    Public Property FlagC5() As String
        Get
            Return Me._FlagC5
        End Get
        Set(ByVal value As String)
            Me._FlagC5 = value
        End Set
    End Property

    ''' <summary>
    ''' FlagN1 to FlagN5 are Doubles at positions 10 to 14, the last entries in each Select Case of
    ''' this class.
    ''' </summary>
    Private _FlagN1 As Double
    Public Property FlagN1() As Double
        Get
            Return Me._FlagN1
        End Get
        Set(ByVal value As Double)
            Me._FlagN1 = value
        End Set
    End Property

    Private _FlagN2 As Double
    Public Property FlagN2() As Double
        Get
            Return Me._FlagN2
        End Get
        Set(ByVal value As Double)
            Me._FlagN2 = value
        End Set
    End Property

    Private _FlagN3 As Double
    Public Property FlagN3() As Double
        Get
            Return Me._FlagN3
        End Get
        Set(ByVal value As Double)
            Me._FlagN3 = value
        End Set
    End Property

    Private _FlagN4 As Double
    Public Property FlagN4() As Double
        Get
            Return Me._FlagN4
        End Get
        Set(ByVal value As Double)
            Me._FlagN4 = value
        End Set
    End Property

    Private _FlagN5 As Double
    Public Property FlagN5() As Double
        Get
            Return Me._FlagN5
        End Get
        Set(ByVal value As Double)
            Me._FlagN5 = value
        End Set
    End Property

    ''' <summary>
    ''' Returns the value of the field at Pvt_Position, which is declared in the base class; Integer
    ''' and Double fields come back boxed in an Object.
    ''' </summary>
    Public Overrides Function CurrObjVal() As Object
        ' There is no Case Else, so for a position outside 0 to 14 no Case matches and the
        ' function ends returning Nothing.
        Select Case Me.Pvt_Position
            Case 0
                Return Me.ID
            Case 1
                Return Me.Amount
            Case 2
                Return Me.FYear
            Case 3
                Return Me.ArticleNum
            Case 4
                Return Me.Content
            Case 5
                Return Me.FlagC1
            Case 6
                Return Me.FlagC2
            Case 7
                Return Me.FlagC3
            Case 8
                Return Me.FlagC4
            Case 9
                Return Me.FlagC5
            Case 10
                Return Me.FlagN1
            Case 11
                Return Me.FlagN2
            Case 12
                Return Me.FlagN3
            Case 13
                Return Me.FlagN4
            Case 14
                Return Me.FlagN5
        End Select
    End Function

    ''' <summary>
    ''' Gives the OleDbType for the same position that CurrObjVal uses. This Select Case, the one in
    ''' CurrObjVal and the one in GetObjName must keep the same position order, or a value gets
    ''' paired with another field's type or name.
    ''' </summary>
    Public Overrides Function CurrObjOleDataType() As System.Data.OleDb.OleDbType
        ' A position outside 0 to 14 falls through to the end of the function, which returns the
        ' enum's default value 0, that is OleDbType.Empty.
        Select Case Me.Pvt_Position
            Case 0
                ' CType converts the Integer into the enum without checking that it matches a
                ' defined OleDbType member, so whatever number A.g.ab returns is passed on
                ' unchanged.
                Return CType(A.g.ab(6928), System.Data.OleDb.OleDbType)
            Case 1
                Return CType(A.g.ab(6932), System.Data.OleDb.OleDbType)
            Case 2
                Return CType(A.g.ab(6936), System.Data.OleDb.OleDbType)
            Case 3
                Return CType(A.g.ab(6940), System.Data.OleDb.OleDbType)
            Case 4
                Return CType(A.g.ab(6944), System.Data.OleDb.OleDbType)
            Case 5
                Return CType(A.g.ab(6948), System.Data.OleDb.OleDbType)
            Case 6
                Return CType(A.g.ab(6952), System.Data.OleDb.OleDbType)
            Case 7
                Return CType(A.g.ab(6956), System.Data.OleDb.OleDbType)
            Case 8
                Return CType(A.g.ab(6960), System.Data.OleDb.OleDbType)
            Case 9
                Return CType(A.g.ab(6964), System.Data.OleDb.OleDbType)
            Case 10
                Return CType(A.g.ab(6968), System.Data.OleDb.OleDbType)
            Case 11
                Return CType(A.g.ab(6972), System.Data.OleDb.OleDbType)
            Case 12
                Return CType(A.g.ab(6976), System.Data.OleDb.OleDbType)
            Case 13
                Return CType(A.g.ab(6980), System.Data.OleDb.OleDbType)
            Case 14
                Return CType(A.g.ab(6984), System.Data.OleDb.OleDbType)
        End Select
    End Function

    ''' <summary>
    ''' Returns the column name for the field at Pvt_Position, typed as Object rather than String,
    ''' by calling A.h.ad with a fixed argument for each position; an unmatched position returns
    ''' Nothing.
    ''' </summary>
    Public Overrides Function GetObjName() As Object
        Select Case Me.Pvt_Position
            Case 0
                ' A.h.ad(216) names ID at position 0 in all three classes, and A.h.ad(2420) names
                ' Amount both here and in Form2.
                Return A.h.ad(216)
            Case 1
                Return A.h.ad(2420)
            Case 2
                ' For example, with Pvt_Position at 2, CurrObjVal returns FYear,
                ' CurrObjOleDataType converts A.g.ab(6936), and this line returns A.h.ad(1685).
                Return A.h.ad(1685)
            Case 3
                Return A.h.ad(7497)
            Case 4
                Return A.h.ad(7518)
            Case 5
                Return A.h.ad(52)
            Case 6
                Return A.h.ad(65)
            Case 7
                Return A.h.ad(1696)
            Case 8
                Return A.h.ad(2832)
            Case 9
                Return A.h.ad(2926)
            Case 10
                Return A.h.ad(78)
            Case 11
                Return A.h.ad(91)
            Case 12
                Return A.h.ad(1709)
            Case 13
                Return A.h.ad(2345)
            Case 14
                Return A.h.ad(2845)
        End Select
    End Function

End Class
''' <summary>
''' Record with sixteen fields at positions 0 to 15. It shares ID, Amount, FYear and the ten spare
''' flags with Form1_DtlsOfArticles. It inserts ElementName at position 2 and adds FrmType and
''' DataInput at 4 and 5, which moves every spare flag one position later.
''' </summary>
<Serializable()> _
Public Class Form2
    Inherits Entity_BaseClass
    Public Sub New()
        ' Passes A.g.ab(7112) to the base constructor. The defaults below use arguments 7116 to
        ' 7164, and the type calls in CurrObjOleDataType use 7048 to 7108.
        MyBase.New(A.g.ab(7112))
        Me.ID = A.g.ab(7116)
        Me.Amount = A.g.cj(7120)
        ' ElementName, FrmType and DataInput start empty like the spare text flags, so a new
        ' record never returns Nothing from String positions 2, 4, 5 or 6 to 10.
        Me.ElementName = ""
        Me.FYear = A.g.ab(7128)
        Me.FrmType = ""
        Me.DataInput = ""
        Me.FlagC1 = ""
        Me.FlagC2 = ""
        Me.FlagC3 = ""
        Me.FlagC4 = ""
        Me.FlagC5 = ""
        Me.FlagN1 = A.g.cj(7132)
        Me.FlagN2 = A.g.cj(7140)
        Me.FlagN3 = A.g.cj(7148)
        Me.FlagN4 = A.g.cj(7156)
        Me.FlagN5 = A.g.cj(7164)
    End Sub

    Private _ID As Integer
    Public Property ID() As Integer
        Get
            Return Me._ID
        End Get
        Set(ByVal value As Integer)
            Me._ID = value
        End Set
    End Property

    Private _Amount As Double
    Public Property Amount() As Double
        Get
            Return Me._Amount
        End Get
        Set(ByVal value As Double)
            Me._Amount = value
        End Set
    End Property

    ''' <summary>
    ''' ElementName is position 2, between Amount and FYear; its name comes from A.h.ad(1830), which
    ''' neither other class calls.
    ''' </summary>
    Private _ElementName As String
    Public Property ElementName() As String
        Get
            Return Me._ElementName
        End Get
        Set(ByVal value As String)
            Me._ElementName = value
        End Set
    End Property

    Private _FYear As Integer
    Public Property FYear() As Integer
        Get
            Return Me._FYear
        End Get
        Set(ByVal value As Integer)
            Me._FYear = value
        End Set
    End Property

    ''' <summary>
    ''' FrmType is position 4 here and position 1 in Form2_tbl2, and both classes name it with
    ''' A.h.ad(3400).
    ''' </summary>
    Private _FrmType As String
    Public Property FrmType() As String
        Get
            Return Me._FrmType
        End Get
        Set(ByVal value As String)
            Me._FrmType = value
        End Set
    End Property

    ''' <summary>
    ''' DataInput is the single input text at position 5, named by A.h.ad(4698); Form2_tbl2 instead
    ''' holds DataInput1 to DataInput4 with their own name calls.
    ''' </summary>
    Private _DataInput As String
    Public Property DataInput() As String
        Get
            Return Me._DataInput
        End Get
        Set(ByVal value As String)
            Me._DataInput = value
        End Set
    End Property

    Private _FlagC1 As String
    Public Property FlagC1() As String
        Get
            Return Me._FlagC1
        End Get
        Set(ByVal value As String)
            Me._FlagC1 = value
        End Set
    End Property

    Private _FlagC2 As String
    Public Property FlagC2() As String
        Get
            Return Me._FlagC2
        End Get
        Set(ByVal value As String)
            Me._FlagC2 = value
        End Set
    End Property

    Private _FlagC3 As String
    Public Property FlagC3() As String
        Get
            Return Me._FlagC3
        End Get
        Set(ByVal value As String)
            Me._FlagC3 = value
        End Set
    End Property

    Private _FlagC4 As String
    Public Property FlagC4() As String
        Get
            Return Me._FlagC4
        End Get
        Set(ByVal value As String)
            Me._FlagC4 = value
        End Set
    End Property

    Private _FlagC5 As String
    Public Property FlagC5() As String
        Get
            Return Me._FlagC5
        End Get
        Set(ByVal value As String)
            Me._FlagC5 = value
        End Set
    End Property

    ''' <summary>
    ''' FlagN1 to FlagN5 take positions 11 to 15, one higher than in Form1_DtlsOfArticles, while
    ''' keeping the same name calls.
    ''' </summary>
    Private _FlagN1 As Double
    Public Property FlagN1() As Double
        Get
            Return Me._FlagN1
        End Get
        Set(ByVal value As Double)
            Me._FlagN1 = value
        End Set
    End Property

    Private _FlagN2 As Double
    Public Property FlagN2() As Double
        Get
            Return Me._FlagN2
        End Get
        Set(ByVal value As Double)
            Me._FlagN2 = value
        End Set
    End Property

    Private _FlagN3 As Double
    Public Property FlagN3() As Double
        Get
            Return Me._FlagN3
        End Get
        Set(ByVal value As Double)
            Me._FlagN3 = value
        End Set
    End Property

    Private _FlagN4 As Double
    Public Property FlagN4() As Double
        Get
            Return Me._FlagN4
        End Get
        Set(ByVal value As Double)
            Me._FlagN4 = value
        End Set
    End Property

    Private _FlagN5 As Double
    Public Property FlagN5() As Double
        Get
            Return Me._FlagN5
        End Get
        Set(ByVal value As Double)
            Me._FlagN5 = value
        End Set
    End Property

    ''' <summary>
    ''' Maps positions 0 to 15 to field values; any other position returns Nothing because no Case
    ''' Else is present.
    ''' </summary>
    Public Overrides Function CurrObjVal() As Object
        Select Case Me.Pvt_Position
            Case 0
                Return Me.ID
            Case 1
                Return Me.Amount
            Case 2
                Return Me.ElementName
            Case 3
                Return Me.FYear
            Case 4
                Return Me.FrmType
            Case 5
                Return Me.DataInput
            Case 6
                Return Me.FlagC1
            Case 7
                Return Me.FlagC2
            Case 8
                Return Me.FlagC3
            Case 9
                Return Me.FlagC4
            Case 10
                Return Me.FlagC5
            Case 11
                Return Me.FlagN1
            Case 12
                Return Me.FlagN2
            Case 13
                Return Me.FlagN3
            Case 14
                Return Me.FlagN4
            Case 15
                Return Me.FlagN5
        End Select
    End Function

    ''' <summary>
    ''' Type for each position, converted from an Integer with CType and not checked against
    ''' OleDbType members; an unmatched position returns 0, OleDbType.Empty.
    ''' </summary>
    Public Overrides Function CurrObjOleDataType() As System.Data.OleDb.OleDbType
        Select Case Me.Pvt_Position
            Case 0
                Return CType(A.g.ab(7048), System.Data.OleDb.OleDbType)
            Case 1
                Return CType(A.g.ab(7052), System.Data.OleDb.OleDbType)
            Case 2
                Return CType(A.g.ab(7056), System.Data.OleDb.OleDbType)
            Case 3
                Return CType(A.g.ab(7060), System.Data.OleDb.OleDbType)
            Case 4
                Return CType(A.g.ab(7064), System.Data.OleDb.OleDbType)
            Case 5
                Return CType(A.g.ab(7068), System.Data.OleDb.OleDbType)
            Case 6
                Return CType(A.g.ab(7072), System.Data.OleDb.OleDbType)
            Case 7
                Return CType(A.g.ab(7076), System.Data.OleDb.OleDbType)
            Case 8
                Return CType(A.g.ab(7080), System.Data.OleDb.OleDbType)
            Case 9
                Return CType(A.g.ab(7084), System.Data.OleDb.OleDbType)
            Case 10
                Return CType(A.g.ab(7088), System.Data.OleDb.OleDbType)
            Case 11
                Return CType(A.g.ab(7092), System.Data.OleDb.OleDbType)
            Case 12
                Return CType(A.g.ab(7096), System.Data.OleDb.OleDbType)
            Case 13
                Return CType(A.g.ab(7100), System.Data.OleDb.OleDbType)
            Case 14
                Return CType(A.g.ab(7104), System.Data.OleDb.OleDbType)
            Case 15
                Return CType(A.g.ab(7108), System.Data.OleDb.OleDbType)
        End Select
    End Function

    ''' <summary>
    ''' Column name for each position. Adding a field means adding a Case with the same number here,
    ''' in CurrObjVal and in CurrObjOleDataType.
    ''' </summary>
    Public Overrides Function GetObjName() As Object
        Select Case Me.Pvt_Position
            Case 0
                Return A.h.ad(216)
            Case 1
                Return A.h.ad(2420)
            Case 2
                Return A.h.ad(1830)
            Case 3
                ' For example, with Pvt_Position at 3, CurrObjVal returns FYear, the type comes
                ' from A.g.ab(7060), and this line returns A.h.ad(1685), the same call that names
                ' FYear at position 2 in Form1_DtlsOfArticles.
                Return A.h.ad(1685)
            Case 4
                Return A.h.ad(3400)
            Case 5
                Return A.h.ad(4698)
            Case 6
                Return A.h.ad(52)
            Case 7
                Return A.h.ad(65)
            Case 8
                Return A.h.ad(1696)
            Case 9
                Return A.h.ad(2832)
            Case 10
                Return A.h.ad(2926)
            Case 11
                Return A.h.ad(78)
            Case 12
                Return A.h.ad(91)
            Case 13
                Return A.h.ad(1709)
            Case 14
                Return A.h.ad(2345)
            Case 15
                Return A.h.ad(2845)
        End Select
    End Function

End Class
''' <summary>
''' Record with eleven fields at positions 0 to 10 and no Amount or FYear. It keeps ID and FrmType
''' and holds four text inputs, two text and two numeric spare flags, and a DelFlag stored as a
''' Double.
''' </summary>
<Serializable()> _
Public Class Form2_tbl2
    Inherits Entity_BaseClass
    Public Sub New()
        ' Passes A.g.ab(7216) to the base constructor, a different argument from the other two
        ' classes.
        MyBase.New(A.g.ab(7216))
        Me.ID = A.g.ab(7220)
        Me.FrmType = ""
        Me.DataInput1 = ""
        Me.DataInput2 = ""
        Me.DataInput3 = ""
        Me.FlagC1 = ""
        Me.FlagC2 = ""
        Me.FlagN1 = A.g.cj(7224)
        Me.FlagN2 = A.g.cj(7232)
        ' DelFlag is a Double, not a Boolean, and is set from A.g.cj like the numeric flags. No
        ' code here treats any particular value specially.
        Me.DelFlag = A.g.cj(7240)
        ' DataInput4 is assigned last and also holds the last position, 10, while DataInput1 to
        ' DataInput3 sit at positions 2 to 4.
        Me.DataInput4 = ""
    End Sub

    Private _ID As Integer
    Public Property ID() As Integer
        Get
            Return Me._ID
        End Get
        Set(ByVal value As Integer)
            Me._ID = value
        End Set
    End Property


    ''' <summary>
    ''' FrmType is position 1 here, directly after ID, and shares its name call A.h.ad(3400) with
    ''' Form2.
    ''' </summary>
    Private _FrmType As String
    Public Property FrmType() As String
        Get
            Return Me._FrmType
        End Get
        Set(ByVal value As String)
            Me._FrmType = value
        End Set
    End Property

    ''' <summary>
    ''' DataInput1 to DataInput3 are named by A.h.ad(4720), A.h.ad(4741) and A.h.ad(4762); none of
    ''' them is reused by DataInput in Form2.
    ''' </summary>
    Private _DataInput1 As String
    Public Property DataInput1() As String
        Get
            Return Me._DataInput1
        End Get
        Set(ByVal value As String)
            Me._DataInput1 = value
        End Set
    End Property

    Private _DataInput2 As String
    Public Property DataInput2() As String
        Get
            Return Me._DataInput2
        End Get
        Set(ByVal value As String)
            Me._DataInput2 = value
        End Set
    End Property

    Private _DataInput3 As String
    Public Property DataInput3() As String
        Get
            Return Me._DataInput3
        End Get
        Set(ByVal value As String)
            Me._DataInput3 = value
        End Set
    End Property

    Private _FlagC1 As String
    Public Property FlagC1() As String
        Get
            Return Me._FlagC1
        End Get
        Set(ByVal value As String)
            Me._FlagC1 = value
        End Set
    End Property

    Private _FlagC2 As String
    Public Property FlagC2() As String
        Get
            Return Me._FlagC2
        End Get
        Set(ByVal value As String)
            Me._FlagC2 = value
        End Set
    End Property

    Private _FlagN1 As Double
    Public Property FlagN1() As Double
        Get
            Return Me._FlagN1
        End Get
        Set(ByVal value As Double)
            Me._FlagN1 = value
        End Set
    End Property

    Private _FlagN2 As Double
    Public Property FlagN2() As Double
        Get
            Return Me._FlagN2
        End Get
        Set(ByVal value As Double)
            Me._FlagN2 = value
        End Set
    End Property

    ''' <summary>
    ''' DelFlag takes position 9 and is named by A.h.ad(104), which neither other class calls; its
    ''' setter accepts any Double.
    ''' </summary>
    Private _DelFlag As Double
    Public Property DelFlag() As Double
        Get
            Return Me._DelFlag
        End Get
        Set(ByVal value As Double)
            Me._DelFlag = value
        End Set
    End Property

    Private _DataInput4 As String
    Public Property DataInput4() As String
        Get
            Return Me._DataInput4
        End Get
        Set(ByVal value As String)
            Me._DataInput4 = value
        End Set
    End Property

    ''' <summary>
    ''' Positions 0 to 10; a position of 11 or more, or a negative one, matches no Case and the
    ''' function returns Nothing.
    ''' </summary>
    Public Overrides Function CurrObjVal() As Object
        Select Case Me.Pvt_Position
            Case 0
                Return Me.ID
            Case 1
                Return Me.FrmType
            Case 2
                Return Me.DataInput1
            Case 3
                Return Me.DataInput2
            Case 4
                Return Me.DataInput3
            Case 5
                Return Me.FlagC1
            Case 6
                Return Me.FlagC2
            Case 7
                Return Me.FlagN1
            Case 8
                Return Me.FlagN2
            Case 9
                Return Me.DelFlag
            Case 10
                Return Me.DataInput4
        End Select
    End Function

    ''' <summary>
    ''' The type calls run from A.g.ab(7172) to A.g.ab(7212), one per position in CurrObjVal's
    ''' order. An unmatched position yields OleDbType.Empty.
    ''' </summary>
    Public Overrides Function CurrObjOleDataType() As System.Data.OleDb.OleDbType
        Select Case Me.Pvt_Position
            Case 0
                Return CType(A.g.ab(7172), System.Data.OleDb.OleDbType)
            Case 1
                Return CType(A.g.ab(7176), System.Data.OleDb.OleDbType)
            Case 2
                Return CType(A.g.ab(7180), System.Data.OleDb.OleDbType)
            Case 3
                Return CType(A.g.ab(7184), System.Data.OleDb.OleDbType)
            Case 4
                Return CType(A.g.ab(7188), System.Data.OleDb.OleDbType)
            Case 5
                Return CType(A.g.ab(7192), System.Data.OleDb.OleDbType)
            Case 6
                Return CType(A.g.ab(7196), System.Data.OleDb.OleDbType)
            Case 7
                Return CType(A.g.ab(7200), System.Data.OleDb.OleDbType)
            Case 8
                Return CType(A.g.ab(7204), System.Data.OleDb.OleDbType)
            Case 9
                Return CType(A.g.ab(7208), System.Data.OleDb.OleDbType)
            Case 10
                Return CType(A.g.ab(7212), System.Data.OleDb.OleDbType)
        End Select
    End Function

    ''' <summary>
    ''' FlagC1, FlagC2, FlagN1 and FlagN2 use the same name calls as in the other classes,
    ''' A.h.ad(52), A.h.ad(65), A.h.ad(78) and A.h.ad(91), but here they sit at positions 5 to 8.
    ''' </summary>
    Public Overrides Function GetObjName() As Object
        Select Case Me.Pvt_Position
            Case 0
                Return A.h.ad(216)
            Case 1
                Return A.h.ad(3400)
            Case 2
                Return A.h.ad(4720)
            Case 3
                Return A.h.ad(4741)
            Case 4
                Return A.h.ad(4762)
            Case 5
                Return A.h.ad(52)
            Case 6
                Return A.h.ad(65)
            Case 7
                Return A.h.ad(78)
            Case 8
                Return A.h.ad(91)
            Case 9
                Return A.h.ad(104)
            Case 10
                ' DataInput4 at position 10 is named by A.h.ad(4783); a field appended after it
                ' would take position 11 in all three Select Case blocks.
                Return A.h.ad(4783)
        End Select
    End Function

End Class
