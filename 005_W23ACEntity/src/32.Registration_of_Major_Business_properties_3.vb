''' <summary>
''' This record has 25 positions, 0 to 24, each read through the inherited Pvt_Position by
''' CurrObjOleDataType, CurrObjVal and GetObjName. Those three must stay in step: adding a field
''' means adding the same new position to all three. Properties only store and return their fields,
''' so every rule about the values lives in the callers.
''' </summary>
<Serializable()> Public Class RegisterMBP_3
    Inherits Entity_BaseClass

    Sub New()

        ' "tbl_RegisterMBP_3" is the only per-class value given to the base constructor. The class
        ' never reads it again.
        MyBase.New("tbl_RegisterMBP_3")

    End Sub

    ''' <summary>
    ''' Declaration order matches positions 0 to 24. Keep a new field in the same place in all three
    ''' position functions, or values, types and names will drift apart.
    ''' </summary>
    Dim PVT_Id As Long = CONS_Zero_Value
    ''' <summary>
    ''' DateResoulation, DateInvestment and DateDisposal are kept as Long and written as Numeric at
    ''' positions 1, 2 and 14. No date conversion or ordering check between them happens here.
    ''' </summary>
    Dim PVT_DateResoulation As Long = CONS_Zero_Value
    Dim PVT_DateInvestment As Long = CONS_Zero_Value
    Dim PVT_NamePerson As String = CONS_blank_Value
    Dim PVT_Address As String = CONS_blank_Value
    Dim PVT_EmailId As String = CONS_blank_Value
    Dim PVT_PurposeInvestment As String = CONS_blank_Value
    Dim PVT_NameCompany As String = CONS_blank_Value
    Dim PVT_ClassSecurity As String = CONS_blank_Value
    ''' <summary>
    ''' NumberSecurity and NumDisSecurity are Long, but BalanceSecurity is a Double that nothing
    ''' here computes. For example, with 100 held and 40 disposed, BalanceSecurity stays at whatever
    ''' was last set, not 60.
    ''' </summary>
    Dim PVT_NumberSecurity As Long = CONS_Zero_Value
    ''' <summary>
    ''' ClientId is saved under the column name "ClientIdentification", not its own name, so it
    ''' cannot be matched to its column by name alone.
    ''' </summary>
    Dim PVT_ClientId As String = CONS_blank_Value
    Dim PVT_Facevalue As Double = CONS_Zero_Value
    Dim PVT_PaidUpvalue As Double = CONS_Zero_Value
    ''' <summary>
    ''' CostAcusation is saved under "costAcusation", spelled with a lower-case c, at position 13 as
    ''' Double.
    ''' </summary>
    Dim PVT_CostAcusation As Double = CONS_Zero_Value
    Dim PVT_DateDisposal As Long = CONS_Zero_Value
    Dim PVT_NumDisSecurity As Long = CONS_Zero_Value
    Dim PVT_SaleConsidration As Double = CONS_Zero_Value
    Dim PVT_BalanceSecurity As Double = CONS_Zero_Value
    Dim PVT_Remarks As String = CONS_blank_Value
    ''' <summary>
    ''' Text flags come before numeric flags here, at positions 19 to 21 and 22 to 24, which is the
    ''' opposite order to RegMBP.
    ''' </summary>
    Dim PVT_FlagC1 As String = CONS_blank_Value
    Dim PVT_FlagC2 As String = CONS_blank_Value
    Dim PVT_FlagC3 As String = CONS_blank_Value
    Dim PVT_FlagN1 As Double = CONS_Zero_Value
    Dim PVT_FlagN2 As Double = CONS_Zero_Value
    Dim PVT_FlagN3 As Double = CONS_Zero_Value

    ''' <summary>
    ''' Get Set Method for Id
    ''' </summary>
    ''' <value>Long</value>
    Public Property Id() As Long

        Get

            Return PVT_Id

        End Get

        Set(value As Long)

            ' Id is stored as given. Nothing here enforces uniqueness or a non-zero value, and
            ' position 0 sends it as Numeric under CONS_obj_Id.
            PVT_Id = value

        End Set

    End Property

    ''' <summary>
    ''' Get Set Method for DateResoulation
    ''' </summary>
    ''' <value>Long</value>
    Public Property DateResoulation() As Long
        Get
            Return PVT_DateResoulation

        End Get
        Set(ByVal Value As Long)
            PVT_DateResoulation = Value
        End Set
    End Property
    ''' <summary>
    ''' Get Set Method for DateInvestment
    ''' </summary>
    ''' <value>Long</value>
    Public Property DateInvestment() As Long
        Get
            Return PVT_DateInvestment

        End Get
        Set(ByVal Value As Long)
            PVT_DateInvestment = Value
        End Set
    End Property

    ''' <summary>
    ''' Get Set Method for NamePerson
    ''' </summary>
    ''' <value>String</value>
    Public Property NamePerson() As String
        Get
            Return PVT_NamePerson

        End Get
        Set(ByVal Value As String)
            PVT_NamePerson = Value
        End Set
    End Property

    ''' <summary>
    ''' Get Set Method for Address
    ''' </summary>
    ''' <value>String</value>
    Public Property Address() As String
        Get
            Return PVT_Address

        End Get
        Set(ByVal Value As String)
            PVT_Address = Value
        End Set
    End Property

    ''' <summary>
    ''' Get Set Method for EmailId
    ''' </summary>
    ''' <value>String</value>
    Public Property EmailId() As String
        Get
            Return PVT_EmailId

        End Get
        Set(ByVal Value As String)
            ' The setter accepts any string, and no address format is checked before it is saved
            ' at position 5.
            PVT_EmailId = Value
        End Set
    End Property

    ''' <summary>
    ''' Get Set Method for PurposeInvestment
    ''' </summary>
    ''' <value>String</value>
    Public Property PurposeInvestment() As String
        Get
            Return PVT_PurposeInvestment

        End Get
        Set(ByVal Value As String)
            PVT_PurposeInvestment = Value
        End Set
    End Property

    ''' <summary>
    ''' Get Set Method for NameCompany
    ''' </summary>
    ''' <value>String</value>
    Public Property NameCompany() As String
        Get
            Return PVT_NameCompany

        End Get
        Set(ByVal Value As String)
            PVT_NameCompany = Value
        End Set
    End Property

    ''' <summary>
    ''' Get Set Method for ClassSecurity
    ''' </summary>
    ''' <value>String</value>
    Public Property ClassSecurity() As String
        Get
            Return PVT_ClassSecurity

        End Get
        Set(ByVal Value As String)
            PVT_ClassSecurity = Value
        End Set
    End Property

    ''' <summary>
    ''' Get Set Method for NumberSecurity
    ''' </summary>
    ''' <value>Long</value>
    Public Property NumberSecurity() As Long
        Get
            Return PVT_NumberSecurity

        End Get
        Set(ByVal Value As Long)
            ' Zero or negative counts are stored unchanged, and the same holds for NumDisSecurity
            ' at 754.
            PVT_NumberSecurity = Value
        End Set
    End Property

    ''' <summary>
    ''' Get Set Method for ClientId
    ''' </summary>
    ''' <value>String</value>
    Public Property ClientId() As String
        Get
            Return PVT_ClientId

        End Get
        Set(ByVal Value As String)
            PVT_ClientId = Value
        End Set
    End Property

    ''' <summary>
    ''' Get Set Method for Facevalue
    ''' </summary>
    ''' <value>Double</value>
    Public Property Facevalue() As Double
        Get
            Return PVT_Facevalue

        End Get
        Set(ByVal Value As Double)
            PVT_Facevalue = Value
        End Set
    End Property

    ''' <summary>
    ''' Get Set Method for PaidUpvalue
    ''' </summary>
    ''' <value>Double</value>
    Public Property PaidUpvalue() As Double
        Get
            Return PVT_PaidUpvalue

        End Get
        Set(ByVal Value As Double)
            PVT_PaidUpvalue = Value
        End Set
    End Property

    ''' <summary>
    ''' Get Set Method for CostAcusation
    ''' </summary>
    ''' <value>Double</value>
    Public Property CostAcusation() As Double
        Get
            Return PVT_CostAcusation

        End Get
        Set(ByVal Value As Double)
            ' Face value, paid-up value, cost, sale consideration and balance are all Doubles and
            ' go out as Double at positions 11, 12, 13, 16 and 17.
            PVT_CostAcusation = Value
        End Set
    End Property

    ''' <summary>
    ''' Get Set Method for DateDisposal
    ''' </summary>
    ''' <value>Long</value>
    Public Property DateDisposal() As Long
        Get
            Return PVT_DateDisposal

        End Get
        Set(ByVal Value As Long)
            PVT_DateDisposal = Value
        End Set
    End Property

    ''' <summary>
    ''' Get Set Method for NumDisSecurity
    ''' </summary>
    ''' <value>Long</value>
    Public Property NumDisSecurity() As Long
        Get
            Return PVT_NumDisSecurity

        End Get
        Set(ByVal Value As Long)
            PVT_NumDisSecurity = Value
        End Set
    End Property

    ''' <summary>
    ''' Get Set Method for SaleConsidration
    ''' </summary>
    ''' <value>Double</value>
    Public Property SaleConsidration() As Double
        Get
            Return PVT_SaleConsidration

        End Get
        Set(ByVal Value As Double)
            PVT_SaleConsidration = Value
        End Set
    End Property

    ''' <summary>
    ''' Get Set Method for BalanceSecurity
    ''' </summary>
    ''' <value>Double</value>
    Public Property BalanceSecurity() As Double
        Get
            Return PVT_BalanceSecurity

        End Get
        Set(ByVal Value As Double)
            PVT_BalanceSecurity = Value
        End Set
    End Property

    ''' <summary>
    ''' Get Set Method for Remarks
    ''' </summary>
    ''' <value>String</value>
    Public Property Remarks() As String
        Get
            Return PVT_Remarks

        End Get
        Set(ByVal Value As String)
            PVT_Remarks = Value
        End Set
    End Property

    ''' <summary>
    ''' Get Set Method for FlagC1
    ''' </summary>
    ''' <value>String</value>
    Public Property FlagC1() As String
        Get
            Return PVT_FlagC1

        End Get
        Set(ByVal Value As String)
            PVT_FlagC1 = Value
        End Set
    End Property

    ''' <summary>
    ''' Get Set Method for FlagC2
    ''' </summary>
    ''' <value>String</value>
    Public Property FlagC2() As String
        Get
            Return PVT_FlagC2

        End Get
        Set(ByVal Value As String)
            PVT_FlagC2 = Value
        End Set
    End Property

    ''' <summary>
    ''' Get Set Method for FlagC3
    ''' </summary>
    ''' <value>String</value>
    Public Property FlagC3() As String
        Get
            Return PVT_FlagC3

        End Get
        Set(ByVal Value As String)
            PVT_FlagC3 = Value
        End Set
    End Property

    ''' <summary>
    ''' Get Set Method for FlagN1
    ''' </summary>
    ''' <value>Double</value>
    Public Property FlagN1() As Double
        Get
            Return PVT_FlagN1

        End Get
        Set(ByVal Value As Double)
            PVT_FlagN1 = Value
        End Set
    End Property

    ''' <summary>
    ''' Get Set Method for FlagN2
    ''' </summary>
    ''' <value>Double</value>
    Public Property FlagN2() As Double
        Get
            Return PVT_FlagN2

        End Get
        Set(ByVal Value As Double)
            PVT_FlagN2 = Value
        End Set
    End Property

    ''' <summary>
    ''' Get Set Method for FlagN3
    ''' </summary>
    ''' <value>Double</value>
    Public Property FlagN3() As Double
        Get
            Return PVT_FlagN3

        End Get
        Set(ByVal Value As Double)
            PVT_FlagN3 = Value
        End Set
    End Property

    ''' <summary>
    ''' The type is chosen per position by hand. A position outside 0 to 24 matches no Case and
    ''' returns 0, which is OleDbType.Empty.
    ''' </summary>
    Public Overrides Function CurrObjOleDataType() As System.Data.OleDb.OleDbType

        Select Case Pvt_Position

            Case 0 : Return OleDb.OleDbType.Numeric
            ' Positions 1 and 2 are the Long date fields, so they use Numeric like Id.
            Case 1 : Return OleDb.OleDbType.Numeric
            Case 2 : Return OleDb.OleDbType.Numeric
            Case 3 : Return OleDb.OleDbType.WChar
            Case 4 : Return OleDb.OleDbType.WChar
            Case 5 : Return OleDb.OleDbType.WChar
            Case 6 : Return OleDb.OleDbType.WChar
            Case 7 : Return OleDb.OleDbType.WChar
            Case 8 : Return OleDb.OleDbType.WChar
            ' Position 9 is NumberSecurity, a Long, sent as Numeric. Position 10 switches back to
            ' text for ClientId.
            Case 9 : Return OleDb.OleDbType.Numeric
            Case 10 : Return OleDb.OleDbType.WChar
            Case 11 : Return OleDb.OleDbType.Double
            Case 12 : Return OleDb.OleDbType.Double
            Case 13 : Return OleDb.OleDbType.Double
            ' Positions 14 and 15 are the Long fields DateDisposal and NumDisSecurity, which is
            ' why they use Numeric between runs of Double.
            Case 14 : Return OleDb.OleDbType.Numeric
            Case 15 : Return OleDb.OleDbType.Numeric
            Case 16 : Return OleDb.OleDbType.Double
            Case 17 : Return OleDb.OleDbType.Double
            Case 18 : Return OleDb.OleDbType.WChar

            ' Positions 18 to 21 are Remarks and the three text flags. Positions 22 to 24 are the
            ' Double flags.
            Case 19 : Return OleDb.OleDbType.WChar
            Case 20 : Return OleDb.OleDbType.WChar
            Case 21 : Return OleDb.OleDbType.WChar

            Case 22 : Return OleDb.OleDbType.Double
            Case 23 : Return OleDb.OleDbType.Double
            Case 24 : Return OleDb.OleDbType.Double

        End Select

    End Function

    ''' <summary>
    ''' Returns the private field at Pvt_Position boxed as Object. Long fields come back as boxed
    ''' Long and Double fields as boxed Double. A position outside 0 to 24 returns Nothing.
    ''' </summary>
    Public Overrides Function CurrObjVal() As Object

        Select Case Pvt_Position

            Case 0 : Return PVT_Id
            Case 1 : Return PVT_DateResoulation
            Case 2 : Return PVT_DateInvestment
            Case 3 : Return PVT_NamePerson
            Case 4 : Return PVT_Address
            Case 5 : Return PVT_EmailId
            Case 6 : Return PVT_PurposeInvestment
            Case 7 : Return PVT_NameCompany
            Case 8 : Return PVT_ClassSecurity
            Case 9 : Return PVT_NumberSecurity

            ' For example, with Pvt_Position at 10 the three functions give WChar, PVT_ClientId
            ' and "ClientIdentification", which together describe one column.
            Case 10 : Return PVT_ClientId
            Case 11 : Return PVT_Facevalue
            Case 12 : Return PVT_PaidUpvalue
            Case 13 : Return PVT_CostAcusation
            Case 14 : Return PVT_DateDisposal
            Case 15 : Return PVT_NumDisSecurity
            Case 16 : Return PVT_SaleConsidration
            Case 17 : Return PVT_BalanceSecurity
            Case 18 : Return PVT_Remarks
            Case 19 : Return PVT_FlagC1
            Case 20 : Return PVT_FlagC2
            Case 21 : Return PVT_FlagC3
            Case 22 : Return PVT_FlagN1
            Case 23 : Return PVT_FlagN2
            Case 24 : Return PVT_FlagN3

        End Select

    End Function

    ''' <summary>
    ''' Names are either shared CONS_obj_ constants or literals. Several literals differ from their
    ''' property names, as at positions 10 and 13, so keep this table rather than the property list
    ''' as the source of column names.
    ''' </summary>
    Public Overrides Function GetObjName() As Object

        Select Case Pvt_Position

            Case 0 : Return CONS_obj_Id
            Case 1 : Return "DateResoulation"
            Case 2 : Return "DateInvestment"
            Case 3 : Return "NamePerson"
            Case 4 : Return CONS_obj_Address
            Case 5 : Return "EmailId"
            Case 6 : Return "PurposeInvestment"
            Case 7 : Return "NameCompany"
            Case 8 : Return "ClassSecurity"
            Case 9 : Return "NumberSecurity"
            Case 10 : Return "ClientIdentification"
            Case 11 : Return "Facevalue"
            Case 12 : Return "PaidUpvalue"
            Case 13 : Return "costAcusation"
            Case 14 : Return "DateDisposal"
            Case 15 : Return "NumDisSecurity"
            Case 16 : Return "SaleConsidration"
            Case 17 : Return "BalanceSecurity"
            ' CONS_obj_Remarks is also the name RegisterMBP_4 gives its Remarks field at position
            ' 16.
            Case 18 : Return CONS_obj_Remarks
            Case 19 : Return CONS_obj_FlagC1
            Case 20 : Return CONS_obj_FlagC2
            Case 21 : Return CONS_obj_FlagC3
            Case 22 : Return CONS_obj_FlagN1
            Case 23 : Return CONS_obj_FlagN2
            Case 24 : Return CONS_obj_FlagN3

        End Select

    End Function

End Class
