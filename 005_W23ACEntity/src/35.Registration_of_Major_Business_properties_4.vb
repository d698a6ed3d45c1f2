''' <summary>
''' This record has 23 positions, 0 to 22, read through the inherited Pvt_Position by the three
''' functions at the end of the class, which must agree position by position. The properties only
''' store and return their fields. Several of the database names built in GetObjName add underscores
''' or differ in spelling from the property names.
''' </summary>
<Serializable()> Public Class RegisterMBP_4
    Inherits Entity_BaseClass

    Sub New()

        ' "tbl_RegisterMBP_4" is the only value given to the base constructor, and nothing here
        ' reads it again.
        MyBase.New("tbl_RegisterMBP_4")

    End Sub

    ''' <summary>
    ''' Declaration order matches positions 0 to 22. Fields start from CONS_Zero_Value or
    ''' CONS_blank_Value, so an unset property returns that constant.
    ''' </summary>
    Dim PVT_Id As Long = CONS_Zero_Value
    Dim PVT_PartyName As String = CONS_blank_Value
    Dim PVT_dirName As String = CONS_blank_Value
    Dim PVT_Relcompany As String = CONS_blank_Value
    Dim PVT_TermCondition As String = CONS_blank_Value
    ''' <summary>
    ''' wethertran is free text saved as WChar at position 5 under the column name "whethertran".
    ''' </summary>
    Dim PVT_wethertran As String = CONS_blank_Value
    ''' <summary>
    ''' Dateofmeeting, dateofNextmeeting and dateOfshare are Long values written as Numeric at
    ''' positions 6, 11 and 14. Nothing here checks that the next meeting comes after the meeting.
    ''' </summary>
    Dim PVT_Dateofmeeting As Long = CONS_Zero_Value
    ''' <summary>
    ''' Noofdirector is a Long, while the three director vote fields that follow are strings. This
    ''' class therefore makes no check that the votes add up to the number of directors: a count of
    ''' 7 is saved whatever those strings say.
    ''' </summary>
    Dim PVT_Noofdirector As Long = CONS_Zero_Value
    Dim PVT_dirviotfavior As String = CONS_blank_Value
    Dim PVT_dirviotingaginest As String = CONS_blank_Value
    Dim PVT_dirremaningnature As String = CONS_blank_Value
    Dim PVT_dateofNextmeeting As Long = CONS_Zero_Value
    Dim PVT_refernceterm As String = CONS_blank_Value
    ''' <summary>
    ''' amountOfContract is the only Double among the non-flag fields and goes out as Double at
    ''' position 13.
    ''' </summary>
    Dim PVT_amountOfContract As Double = CONS_Zero_Value
    Dim PVT_dateOfshare As Long = CONS_Zero_Value
    Dim PVT_sing As String = CONS_blank_Value
    Dim PVT_Remarks As String = CONS_blank_Value
    Dim PVT_FlagC1 As String = CONS_blank_Value
    Dim PVT_FlagC2 As String = CONS_blank_Value
    Dim PVT_FlagC3 As String = CONS_blank_Value
    ''' <summary>
    ''' FlagN1 is a Long here, unlike FlagN2 and FlagN3 and unlike the other two classes, so
    ''' position 20 uses Numeric while 21 and 22 use Double.
    ''' </summary>
    Dim PVT_FlagN1 As Long = CONS_Zero_Value
    Dim PVT_FlagN2 As Double = CONS_Zero_Value
    Dim PVT_FlagN3 As Double = CONS_Zero_Value

    ''' <summary>
    ''' Get Set Property For Id 
    ''' </summary>
    ''' <value>Long</value>
    Public Property Id() As Long

        Get

            ' Id goes out at position 0 as Numeric under CONS_obj_Id, and nothing here assigns or
            ' checks it.
            Return PVT_Id

        End Get

        Set(value As Long)

            PVT_Id = value

        End Set

    End Property
    ''' <summary>
    ''' Get Set Property For PartyName
    ''' </summary>
    ''' <value>String</value>
    Public Property PartyNam() As String

        Get

            ' The property is named PartyNam while its field is PVT_PartyName and its column is
            ' "Party_Name", so code that reaches this value by property name must use PartyNam.
            Return PVT_PartyName

        End Get

        Set(value As String)

            PVT_PartyName = value

        End Set

    End Property
    ''' <summary>
    ''' Get Set Property For dirName
    ''' </summary>
    ''' <value>String</value>
    Public Property dirName() As String

        Get

            Return PVT_dirName

        End Get

        Set(value As String)

            PVT_dirName = value

        End Set

    End Property
    ''' <summary>
    ''' Get Set Property For Relcompany
    ''' </summary>
    ''' <value>String</value>
    Public Property Relcompany() As String

        Get

            Return PVT_Relcompany

        End Get

        Set(value As String)

            PVT_Relcompany = value

        End Set

    End Property
    ''' <summary>
    ''' Get Set Property For TermCondition
    ''' </summary>
    ''' <value>String</value>

    Public Property TermCondition() As String

        Get

            Return PVT_TermCondition

        End Get

        Set(value As String)

            PVT_TermCondition = value

        End Set

    End Property
    ''' <summary>
    ''' Get Set Property For wethertran
    ''' </summary>
    ''' <value>String</value>
    Public Property wethertran() As String

        Get

            Return PVT_wethertran

        End Get

        Set(value As String)

            PVT_wethertran = value

        End Set

    End Property
    ''' <summary>
    ''' Get Set Property For Dateofmeeting
    ''' </summary>
    ''' <value>Long</value>

    Public Property Dateofmeeting() As Long

        Get

            Return PVT_Dateofmeeting

        End Get

        Set(value As Long)

            PVT_Dateofmeeting = value

        End Set

    End Property
    ''' <summary>
    ''' Get Set Property For Noofdirector
    ''' </summary>
    ''' <value>Long</value>

    Public Property Noofdirector() As Long

        Get

            Return PVT_Noofdirector

        End Get

        Set(value As Long)

            ' Any Long is accepted, including zero or negative numbers, and saved at position 7
            ' unchanged.
            PVT_Noofdirector = value

        End Set

    End Property
    ''' <summary>
    ''' Get Set Property For dirviotfavior
    ''' </summary>
    ''' <value>String</value>
    Public Property dirviotfavior() As String

        Get

            Return PVT_dirviotfavior

        End Get

        Set(value As String)

            PVT_dirviotfavior = value

        End Set

    End Property
    ''' <summary>
    ''' Get Set Property For dirviotingaginest
    ''' </summary>
    ''' <value>String</value>
    Public Property dirviotingaginest() As String

        Get

            Return PVT_dirviotingaginest

        End Get

        Set(value As String)

            PVT_dirviotingaginest = value

        End Set

    End Property
    ''' <summary>
    ''' Get Set Property For dirremaningnature
    ''' </summary>
    ''' <value>String</value>
    Public Property dirremaningnature() As String

        Get

            Return PVT_dirremaningnature

        End Get

        Set(value As String)

            PVT_dirremaningnature = value

        End Set

    End Property
    ''' <summary>
    ''' Get Set Property For dateofNextmeeting
    ''' </summary>
    ''' <value>Long</value>
    Public Property dateofNextmeeting() As Long

        Get

            Return PVT_dateofNextmeeting

        End Get

        Set(value As Long)

            PVT_dateofNextmeeting = value

        End Set

    End Property
    ''' <summary>
    ''' Get Set Property For refernceterm
    ''' </summary>
    ''' <value>String</value>

    Public Property refernceterm() As String

        Get

            Return PVT_refernceterm

        End Get

        Set(value As String)

            PVT_refernceterm = value

        End Set

    End Property
    ''' <summary>
    ''' Get Set Property For amountOfContract
    ''' </summary>
    ''' <value>Double</value>
    Public Property amountOfContract() As Double

        Get

            Return PVT_amountOfContract

        End Get

        Set(value As Double)

            PVT_amountOfContract = value

        End Set

    End Property
    ''' <summary>
    ''' Get Set Property For dateOfshare
    ''' </summary>
    ''' <value>Long</value>
    Public Property dateOfshare() As Long

        Get

            Return PVT_dateOfshare

        End Get

        Set(value As Long)

            PVT_dateOfshare = value

        End Set

    End Property
    ''' <summary>
    ''' Get Set Property For sing
    ''' </summary>
    ''' <value>String</value>

    Public Property sing() As String

        Get

            Return PVT_sing

        End Get

        Set(value As String)

            PVT_sing = value

        End Set

    End Property
    ''' <summary>
    ''' Get Set Property For Remarks
    ''' </summary>
    ''' <value>String</value>

    Public Property Remarks() As String

        Get

            Return PVT_Remarks

        End Get

        Set(value As String)

            PVT_Remarks = value

        End Set

    End Property
    ''' <summary>
    ''' Get Set Property For FlagC1
    ''' </summary>
    ''' <value>String</value>

    Public Property FlagC1() As String

        Get

            Return PVT_FlagC1

        End Get

        Set(value As String)

            PVT_FlagC1 = value

        End Set

    End Property
    ''' <summary>
    ''' Get Set Property For FlagC2
    ''' </summary>
    ''' <value>String</value>

    Public Property FlagC2() As String

        Get

            Return PVT_FlagC2

        End Get

        Set(value As String)

            PVT_FlagC2 = value

        End Set

    End Property
    ''' <summary>
    ''' Get Set Property For FlagC3
    ''' </summary>
    ''' <value>String</value>

    Public Property FlagC3() As String

        Get

            Return PVT_FlagC3

        End Get

        Set(value As String)

            PVT_FlagC3 = value

        End Set

    End Property
    ''' <summary>
    ''' Get Set Property For FlagN1
    ''' </summary>
    ''' <value>Long</value>
    Public Property FlagN1() As Long

        Get

            Return PVT_FlagN1

        End Get

        Set(value As Long)

            PVT_FlagN1 = value

        End Set

    End Property
    ''' <summary>
    ''' Get Set Property For FlagN2
    ''' </summary>
    ''' <value>Double</value>
    Public Property FlagN2() As Double

        Get

            Return PVT_FlagN2

        End Get

        Set(value As Double)

            PVT_FlagN2 = value

        End Set

    End Property
    ''' <summary>
    ''' Get Set Property For FlagN3
    ''' </summary>
    ''' <value>Double</value>
    Public Property FlagN3() As Double

        Get

            Return PVT_FlagN3

        End Get

        Set(value As Double)

            PVT_FlagN3 = value

        End Set

    End Property


    ''' <summary>
    ''' The type is picked per position by hand. A position outside 0 to 22 matches no Case and
    ''' returns 0, which is OleDbType.Empty.
    ''' </summary>
    Public Overrides Function CurrObjOleDataType() As System.Data.OleDb.OleDbType

        Select Case Pvt_Position

            Case 0 : Return OleDb.OleDbType.Numeric
            Case 1 : Return OleDb.OleDbType.WChar
            Case 2 : Return OleDb.OleDbType.WChar
            Case 3 : Return OleDb.OleDbType.WChar
            Case 4 : Return OleDb.OleDbType.WChar
            Case 5 : Return OleDb.OleDbType.WChar
            ' Positions 6 and 7 are the Long fields Dateofmeeting and Noofdirector, so they use
            ' Numeric between the runs of text columns.
            Case 6 : Return OleDb.OleDbType.Numeric
            Case 7 : Return OleDb.OleDbType.Numeric
            Case 8 : Return OleDb.OleDbType.WChar
            Case 9 : Return OleDb.OleDbType.WChar
            Case 10 : Return OleDb.OleDbType.WChar
            ' Position 11 is dateofNextmeeting, a Long, and position 12 switches back to text for
            ' refernceterm.
            Case 11 : Return OleDb.OleDbType.Numeric
            Case 12 : Return OleDb.OleDbType.WChar
            ' Position 13 is amountOfContract as Double, then position 14 is the Long dateOfshare
            ' as Numeric.
            Case 13 : Return OleDb.OleDbType.Double
            Case 14 : Return OleDb.OleDbType.Numeric
            Case 15 : Return OleDb.OleDbType.WChar
            Case 16 : Return OleDb.OleDbType.WChar
            Case 17 : Return OleDb.OleDbType.WChar
            Case 18 : Return OleDb.OleDbType.WChar
            Case 19 : Return OleDb.OleDbType.WChar
            ' Position 20 uses Numeric because FlagN1 is a Long in this class, while FlagN2 and
            ' FlagN3 at 21 and 22 are Doubles.
            Case 20 : Return OleDb.OleDbType.Numeric
            Case 21 : Return OleDb.OleDbType.Double
            Case 22 : Return OleDb.OleDbType.Double

        End Select

    End Function

    ''' <summary>
    ''' Returns the private field at Pvt_Position boxed as Object, or Nothing for a position outside
    ''' 0 to 22.
    ''' </summary>
    Public Overrides Function CurrObjVal() As Object

        Select Case Pvt_Position

            ' For example, with Pvt_Position at 13 the three functions give Double,
            ' PVT_amountOfContract and "amount_Of_Contract".
            Case 0 : Return PVT_Id
            Case 1 : Return PVT_PartyName
            Case 2 : Return PVT_dirName
            Case 3 : Return PVT_Relcompany
            Case 4 : Return PVT_TermCondition
            Case 5 : Return PVT_wethertran
            Case 6 : Return PVT_Dateofmeeting
            Case 7 : Return PVT_Noofdirector
            Case 8 : Return PVT_dirviotfavior
            Case 9 : Return PVT_dirviotingaginest
            Case 10 : Return PVT_dirremaningnature
            Case 11 : Return PVT_dateofNextmeeting
            Case 12 : Return PVT_refernceterm
            Case 13 : Return PVT_amountOfContract
            Case 14 : Return PVT_dateOfshare
            Case 15 : Return PVT_sing
            Case 16 : Return PVT_Remarks
            Case 17 : Return PVT_FlagC1
            Case 18 : Return PVT_FlagC2
            Case 19 : Return PVT_FlagC3
            Case 20 : Return PVT_FlagN1
            Case 21 : Return PVT_FlagN2
            Case 22 : Return PVT_FlagN3

        End Select

    End Function

    ''' <summary>
    ''' Most literal names here insert underscores that the properties lack, such as dirName being
    ''' saved as "dir_Name". Renaming a property therefore never changes a column, and column names
    ''' must be edited here.
    ''' </summary>
    Public Overrides Function GetObjName() As Object

        Select Case Pvt_Position

            Case 0 : Return CONS_obj_Id
            Case 1 : Return "Party_Name"
            Case 2 : Return "dir_Name"
            Case 3 : Return "Relcompany"
            Case 4 : Return "Term_Condition"
            ' The column is spelled "whethertran", while both the property and the field use
            ' wethertran.
            Case 5 : Return "whethertran"

            Case 6 : Return "Date_ofmeeting"
            Case 7 : Return "No_ofdirector"
            Case 8 : Return "dir_viotfavior"
            Case 9 : Return "dir_viotingaginest"
            Case 10 : Return "dir_remaningnature"

            Case 11 : Return "date_ofNextmeeting"
            Case 12 : Return "refernce_term"
            Case 13 : Return "amount_Of_Contract"


            Case 14 : Return "date_Of_share"
            ' Positions 15 to 22 use shared CONS_obj_ constants. Sing and Remarks therefore get
            ' the same names as the matching fields in RegMBP and RegisterMBP_3.
            Case 15 : Return CONS_obj_Sing

            Case 16 : Return CONS_obj_Remarks
            Case 17 : Return CONS_obj_FlagC1
            Case 18 : Return CONS_obj_FlagC2
            Case 19 : Return CONS_obj_FlagC3
            Case 20 : Return CONS_obj_FlagN1
            Case 21 : Return CONS_obj_FlagN2
            Case 22 : Return CONS_obj_FlagN3

        End Select

    End Function

End Class
