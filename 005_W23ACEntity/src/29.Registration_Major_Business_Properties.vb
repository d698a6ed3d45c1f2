''' <summary>
''' Each public property reads or writes one private PVT_ field with no checks, and saving goes
''' through CurrObjOleDataType, CurrObjVal and GetObjName. All three are keyed on Pvt_Position,
''' which this class reads but never sets, and position n must mean the same field in all three.
''' Because the class is Serializable, the serialized form is made of the private fields, not the
''' properties, so renaming a PVT_ field changes that form.
''' </summary>
<Serializable()> Public Class RegMBP
    Inherits Entity_BaseClass

    Sub New()

        ' "tbl_RegisterMBP" is the only value this class gives the base constructor, and nothing
        ' else here reads it again. RegisterMBP_3 and RegisterMBP_4 pass their own strings the
        ' same way.
        MyBase.New("tbl_RegisterMBP")

    End Sub

    ''' <summary>
    ''' Fields are declared in the same order as positions 0 to 25 in the three functions at the end
    ''' of the class. Every field starts from CONS_Zero_Value or CONS_blank_Value, so an unset
    ''' property reads back as that constant rather than as the type's default.
    ''' </summary>
    Dim PVT_Id As Long = CONS_Zero_Value
    Dim PVT_Nature_Tras As String = CONS_blank_Value
    Dim PVT_Person_Name As String = CONS_blank_Value
    Dim PVT_Person_Add As String = CONS_blank_Value
    Dim PVT_Amount As Double = CONS_Zero_Value
    Dim PVT_Period As String = CONS_blank_Value
    Dim PVT_Porpose_Loan As String = CONS_blank_Value
    Dim PVT_Premium_Loan As Double = CONS_Zero_Value
    ''' <summary>
    ''' date_Passing, Date_Mur and Date_Selling are whole numbers, not DateTime values. They are
    ''' written with the Numeric type at positions 8, 10 and 16, and nothing here checks or converts
    ''' their contents.
    ''' </summary>
    Dim PVT_date_Passing As Long = CONS_Zero_Value
    Dim PVT_Rate As Double = CONS_Zero_Value
    Dim PVT_Date_Mur As Long = CONS_Zero_Value
    Dim PVT_Number_Sec As Double = CONS_Zero_Value
    Dim PVT_Kind_Sec As Double = CONS_Zero_Value
    Dim PVT_Nominal_Value As Double = CONS_Zero_Value
    Dim PVT_Paid As Double = CONS_Zero_Value
    Dim PVT_cost As Long = CONS_Zero_Value
    Dim PVT_Date_Selling As Long = CONS_Zero_Value
    Dim PVT_Selling_price As Double = CONS_Zero_Value
    Dim PVT_Sing As String = CONS_blank_Value
    Dim PVT_Remark As String = CONS_blank_Value
    ''' <summary>
    ''' Outside the accessors, only the three position functions touch the flag fields, saving
    ''' FlagN1 to FlagN3 at positions 20 to 22 and FlagC1 to FlagC3 at 23 to 25. This
    ''' numeric-then-text order is the reverse of RegisterMBP_3.
    ''' </summary>
    Dim PVT_FlagN1 As Double = CONS_Zero_Value
    Dim PVT_FlagN2 As Double = CONS_Zero_Value
    Dim PVT_FlagN3 As Double = CONS_Zero_Value
    Dim PVT_FlagC1 As String = CONS_blank_Value
    Dim PVT_FlagC2 As String = CONS_blank_Value
    Dim PVT_FlagC3 As String = CONS_blank_Value

    ''' <summary>
    ''' Id is position 0, sent as Numeric under CONS_obj_Id. Nothing in this class generates or
    ''' checks it, so a new record holds CONS_Zero_Value until a caller sets it.
    ''' </summary>
    Public Property Id As Long

        Get

            Return PVT_Id

        End Get

        Set(value As Long)

            PVT_Id = value

        End Set

    End Property

    Public Property Nature_Tras As String
        Get

            Return PVT_Nature_Tras


        End Get

        Set(value As String)

            PVT_Nature_Tras = value


        End Set

    End Property
    Public Property Person_Name As String
        Get
            Return PVT_Person_Name
        End Get

        Set(value As String)
            PVT_Person_Name = value

        End Set
    End Property

    Public Property Person_Add As String
        Get
            Return PVT_Person_Add
        End Get

        Set(value As String)
            PVT_Person_Add = value

        End Set
    End Property
    Public Property Amount As Double
        Get
            Return PVT_Amount
        End Get

        Set(value As Double)
            ' Like every setter here, this stores the value exactly as given, so a negative or
            ' zero Amount is saved unchanged at position 4.
            PVT_Amount = value

        End Set
    End Property
    Public Property Period As String

        Get

            Return PVT_Period

        End Get

        Set(value As String)

            PVT_Period = value

        End Set

    End Property

    Public Property Porpose_Loan As String

        Get

            Return PVT_Porpose_Loan

        End Get

        Set(value As String)

            PVT_Porpose_Loan = value

        End Set

    End Property
    Public Property Premium_Loan As Long
        Get
            Return PVT_Premium_Loan
        End Get
        Set(value As Long)
            PVT_Premium_Loan = value
        End Set
    End Property
    Public Property date_Passing As Long

        Get

            Return PVT_date_Passing

        End Get

        Set(value As Long)

            PVT_date_Passing = value

        End Set

    End Property
    Public Property Rate As Double
        Get
            Return PVT_Rate
        End Get

        Set(value As Double)
            PVT_Rate = value

        End Set
    End Property
    Public Property Date_Mur As Long

        Get

            Return PVT_Date_Mur

        End Get

        Set(value As Long)

            PVT_Date_Mur = value

        End Set

    End Property
    Public Property Number_Sec As Double
        Get
            Return PVT_Number_Sec
        End Get

        Set(value As Double)
            PVT_Number_Sec = value

        End Set
    End Property
    Public Property Kind_Sec As Double
        Get
            Return PVT_Kind_Sec
        End Get

        Set(value As Double)
            PVT_Kind_Sec = value

        End Set
    End Property
    Public Property Nominal_Value As Double
        Get
            Return PVT_Nominal_Value
        End Get

        Set(value As Double)
            PVT_Nominal_Value = value

        End Set
    End Property
    Public Property Paid As Double
        Get
            Return PVT_Paid
        End Get

        Set(value As Double)
            PVT_Paid = value

        End Set
    End Property
    Public Property cost As Long
        Get
            Return PVT_cost
        End Get

        Set(value As Long)
            PVT_cost = value

        End Set
    End Property
    Public Property Date_Selling As Long

        Get

            Return PVT_Date_Selling

        End Get

        Set(value As Long)

            PVT_Date_Selling = value

        End Set

    End Property
    Public Property Selling_price As Double
        Get
            Return PVT_Selling_price
        End Get

        Set(value As Double)
            PVT_Selling_price = value

        End Set
    End Property
    ''' <summary>
    ''' Sing is saved at position 18 under CONS_obj_Sing, the same name constant that RegisterMBP_4
    ''' uses for its sing field at position 15.
    ''' </summary>
    Public Property Sing() As String
        Get
            Return PVT_Sing

        End Get
        Set(ByVal Value As String)
            PVT_Sing = Value
        End Set
    End Property
    Public Property Remark() As String
        Get
            Return PVT_Remark

        End Get
        Set(ByVal Value As String)
            PVT_Remark = Value
        End Set
    End Property
    Public Property FlagN1() As Double

        Get

            Return PVT_FlagN1

        End Get

        Set(value As Double)

            PVT_FlagN1 = value

        End Set

    End Property

    Public Property FlagN2() As Double

        Get

            Return PVT_FlagN2

        End Get

        Set(value As Double)

            PVT_FlagN2 = value

        End Set

    End Property

    Public Property FlagN3() As Double

        Get

            Return PVT_FlagN3

        End Get

        Set(value As Double)

            PVT_FlagN3 = value

        End Set

    End Property

    Public Property FlagC1() As String

        Get

            Return PVT_FlagC1

        End Get

        Set(value As String)

            PVT_FlagC1 = value

        End Set

    End Property

    Public Property FlagC2() As String

        Get

            Return PVT_FlagC2

        End Get

        Set(value As String)

            PVT_FlagC2 = value

        End Set

    End Property

    Public Property FlagC3() As String

        Get

            Return PVT_FlagC3

        End Get

        Set(value As String)

            PVT_FlagC3 = value

        End Set

    End Property

    ''' <summary>
    ''' The OLE DB type is picked by hand for each position and is not derived from the field's .NET
    ''' type. For example, Amount is a Double but goes out as Numeric at position 4, while
    ''' Nominal_Value, also a Double, goes out as Double at 13. A position outside 0 to 25 matches
    ''' no Case, so the function returns 0, which is OleDbType.Empty.
    ''' </summary>
    Public Overrides Function CurrObjOleDataType() As System.Data.OleDb.OleDbType

        Select Case Pvt_Position

            Case 0 : Return OleDb.OleDbType.Numeric
            Case 1 : Return OleDb.OleDbType.WChar
            Case 2 : Return OleDb.OleDbType.WChar
            Case 3 : Return OleDb.OleDbType.WChar
            Case 4 : Return OleDb.OleDbType.Numeric
            Case 5 : Return OleDb.OleDbType.WChar

            Case 6 : Return OleDb.OleDbType.WChar
            Case 7 : Return OleDb.OleDbType.Numeric
            Case 8 : Return OleDb.OleDbType.Numeric
            Case 9 : Return OleDb.OleDbType.Numeric
            Case 10 : Return OleDb.OleDbType.Numeric

            ' Positions 11 to 15 all use Double, so cost at 15 has its Long value paired with a
            ' Double column type.
            Case 11 : Return OleDb.OleDbType.Double
            Case 12 : Return OleDb.OleDbType.Double
            Case 13 : Return OleDb.OleDbType.Double

            Case 14 : Return OleDb.OleDbType.Double
            Case 15 : Return OleDb.OleDbType.Double
            Case 16 : Return OleDb.OleDbType.Numeric

            Case 17 : Return OleDb.OleDbType.Double
            ' Positions 18 and 19 are the only text columns after position 6, apart from the FlagC
            ' fields at 23 to 25.
            Case 18 : Return OleDb.OleDbType.WChar
            Case 19 : Return OleDb.OleDbType.WChar
            Case 20 : Return OleDb.OleDbType.Double
            Case 21 : Return OleDb.OleDbType.Double
            Case 22 : Return OleDb.OleDbType.Double
            Case 23 : Return OleDb.OleDbType.WChar

            Case 24 : Return OleDb.OleDbType.WChar
            Case 25 : Return OleDb.OleDbType.WChar

        End Select

    End Function

    ''' <summary>
    ''' The value comes from the private field itself, boxed as Object, not from the property
    ''' getter. A position outside 0 to 25 returns Nothing.
    ''' </summary>
    Public Overrides Function CurrObjVal() As Object

        Select Case Pvt_Position

            Case 0 : Return PVT_Id
            Case 1 : Return PVT_Nature_Tras
            Case 2 : Return PVT_Person_Name
            Case 3 : Return PVT_Person_Add
            Case 4 : Return PVT_Amount
            Case 5 : Return PVT_Period
            Case 6 : Return PVT_Porpose_Loan
            Case 7 : Return PVT_Premium_Loan
            Case 8 : Return PVT_date_Passing
            Case 9 : Return PVT_Rate

            Case 10 : Return PVT_Date_Mur
            Case 11 : Return PVT_Number_Sec
            Case 12 : Return PVT_Kind_Sec

            Case 13 : Return PVT_Nominal_Value
            Case 14 : Return PVT_Paid
            Case 15 : Return PVT_cost
            Case 16 : Return PVT_Date_Selling
            Case 17 : Return PVT_Selling_price
            Case 18 : Return PVT_Sing
            Case 19 : Return PVT_Remark
            Case 20 : Return PVT_FlagN1
            Case 21 : Return PVT_FlagN2
            Case 22 : Return PVT_FlagN3
            Case 23 : Return PVT_FlagC1
            Case 24 : Return PVT_FlagC2
            Case 25 : Return PVT_FlagC3

        End Select

    End Function

    ''' <summary>
    ''' Column names are a mix of shared CONS_obj_ constants and literals. The literals here happen
    ''' to equal the property names, but they are separate strings, so renaming a property does not
    ''' rename its column.
    ''' </summary>
    Public Overrides Function GetObjName() As Object

        Select Case Pvt_Position

            ' For example, with Pvt_Position at 4 the three functions give Numeric, PVT_Amount and
            ' CONS_obj_Amount, so one position describes one complete column.
            Case 0 : Return CONS_obj_Id
            Case 1 : Return "Nature_Tras"
            Case 2 : Return "Person_Name"
            Case 3 : Return "Person_Add"
            Case 4 : Return CONS_obj_Amount
            Case 5 : Return CONS_obj_Period
            Case 6 : Return "Porpose_Loan"
            Case 7 : Return "Premium_Loan"
            Case 8 : Return "date_Passing"
            Case 9 : Return CONS_obj_Rate

            Case 10 : Return "Date_Mur"
            Case 11 : Return "Number_Sec"
            Case 12 : Return "Kind_Sec"

            Case 13 : Return "Nominal_Value"
            Case 14 : Return "Paid"
            Case 15 : Return "cost"
            Case 16 : Return "Date_Selling"
            Case 17 : Return "Selling_price"
            Case 18 : Return CONS_obj_Sing

            Case 19 : Return "Remark"

            Case 20 : Return CONS_obj_FlagN1
            Case 21 : Return CONS_obj_FlagN2
            Case 22 : Return CONS_obj_FlagN3
            Case 23 : Return CONS_obj_FlagC1
            Case 24 : Return CONS_obj_FlagC2
            Case 25 : Return CONS_obj_FlagC3

        End Select

    End Function

End Class
