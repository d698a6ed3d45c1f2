Imports System.Data.OleDb

''' <summary>
''' Serializable means binary serialization writes every private field below by name and type,
''' so renaming or retyping one changes the stored form. Serializing an instance also needs
''' Entity_BaseClass to be serializable. The class exposes nine positions, numbered 0 to 8, over
''' an amount, an element name, a year, a form type and four flags.
''' </summary>
<Serializable()> _
Public Class CapitalStructure
    Inherits Entity_BaseClass

    ''' <summary>
    ''' Default constructor
    ''' </summary>
    Public Sub New()
        ' Passes T_CapitalStructure to the base constructor; this is the only place in the
        ' class where the table is chosen.
        MyBase.New(T_CapitalStructure)
    End Sub

    ''' <summary>
    ''' Integer and Double fields start from the F_CapitalStructure_ constants and the four
    ''' String fields start empty. FlagN1 and FlagN2 are Double here, while fields with the same
    ''' names in CertificateMaster are Integer.
    ''' </summary>
    Private _Id As Integer = F_CapitalStructure_Id
    Private _Amount As Double = F_CapitalStructure_Amount
    Private _ElementName As String = ""
    Private _Fyear As Integer = F_CapitalStructure_Fyear
    Private _FrmType As String = ""
    Private _FlagC1 As String = ""
    Private _FlagC2 As String = ""
    ''' <summary>
    ''' FlagN1 and FlagN2 take their defaults from their own constants, not a literal zero, so a
    ''' new record reports whatever those constants hold at positions 7 and 8.
    ''' </summary>
    Private _FlagN1 As Double = F_CapitalStructure_FlagN1
    Private _FlagN2 As Double = F_CapitalStructure_FlagN2

    ''' <summary>
    ''' The properties copy values in and out unchanged; nothing at this level limits Fyear,
    ''' Amount or the length of the strings.
    ''' </summary>
    Public Property Id() As Integer
        Get
            Return _Id
        End Get
        Set(ByVal value As Integer)
            _Id = value
        End Set
    End Property

    Public Property Amount() As Double
        Get
            Return _Amount
        End Get
        Set(ByVal value As Double)
            _Amount = value
        End Set
    End Property

    Public Property ElementName() As String
        Get
            Return _ElementName
        End Get
        Set(ByVal value As String)
            _ElementName = value
        End Set
    End Property

    Public Property Fyear() As Integer
        Get
            Return _Fyear
        End Get
        Set(ByVal value As Integer)
            _Fyear = value
        End Set
    End Property

    Public Property FrmType() As String
        Get
            Return _FrmType
        End Get
        Set(ByVal value As String)
            _FrmType = value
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
    Public Property FlagN1() As Double
        Get
            Return _FlagN1
        End Get
        Set(ByVal value As Double)
            _FlagN1 = value
        End Set
    End Property
    Public Property FlagN2() As Double
        Get
            Return _FlagN2
        End Get
        Set(ByVal value As Double)
            _FlagN2 = value
        End Set
    End Property


    ''' <summary>
    ''' Current obj value 
    ''' </summary>
    Public Overrides Function CurrObjVal() As Object
        ' Positions 0 to 8 follow the order the fields are declared in. Id and Fyear come back
        ' as boxed Integer and Amount, FlagN1 and FlagN2 as boxed Double, so a caller that
        ' converts the returned Object must handle both numeric types as well as String.
        Select Case Pvt_Position
            Case 0
                Return _Id
            Case 1
                Return _Amount
            Case 2
                Return _ElementName
            Case 3
                Return _Fyear
            Case 4
                Return _FrmType
            Case 5
                Return _FlagC1
            Case 6
                Return _FlagC2
            Case 7
                Return _FlagN1
            Case 8
                Return _FlagN2
            ' A position of 9 or more, or below 0, returns Nothing.
            Case Else : Return Nothing
        End Select
    End Function

    ''' <summary>
    ''' Current Object DB DataType
    ''' </summary>
    Public Overrides Function CurrObjOleDataType() As OleDb.OleDbType
        ' Each position returns its own CapitalStructure_DT_ constant. The cases must stay
        ' aligned with CurrObjVal: swapping cases 1 and 2, for example, would report the
        ' ElementName column type for the Double Amount.
        Select Case Pvt_Position
            Case 0
                Return CapitalStructure_DT_Id
            Case 1
                Return CapitalStructure_DT_Amount
            Case 2
                Return CapitalStructure_DT_ElementName
            Case 3
                Return CapitalStructure_DT_Fyear
            Case 4
                Return CapitalStructure_DT_FrmType
            Case 5
                Return CapitalStructure_DT_FlagC1
            Case 6
                Return CapitalStructure_DT_FlagC2
            Case 7
                Return CapitalStructure_DT_FlagN1
            Case 8
                Return CapitalStructure_DT_FlagN2
            Case Else : Return Nothing
        End Select
    End Function

    ''' <summary>
    ''' Get the current object display name
    ''' </summary>
    Public Overrides Function GetObjName() As Object
        ' The labels come from unprefixed Lbl_ constants such as Lbl_Amount and Lbl_Fyear.
        ' Both EquityShareBreakup classes return these same constants at the same positions,
        ' so all three classes report identical labels for positions 0 to 8.
        Select Case Pvt_Position
            Case 0
                Return Lbl_Id
            Case 1
                Return Lbl_Amount
            Case 2
                Return Lbl_ElementName
            Case 3
                Return Lbl_Fyear
            Case 4
                Return Lbl_FrmType
            Case 5
                Return Lbl_FlagC1
            Case 6
                Return Lbl_FlagC2
            Case 7
                Return Lbl_FlagN1
            Case 8
                Return Lbl_FlagN2
            Case Else : Return Nothing
        End Select
    End Function

    ''' <summary>
    ''' This class is nested inside CapitalStructure and has the same name, body and table as
    ''' the EquityShareBreakup declared after CapitalStructure. Elsewhere in the namespace it
    ''' must be written CapitalStructure.EquityShareBreakup, because there the bare name means
    ''' the top-level class; inside CapitalStructure the bare name means this one. Nesting gives
    ''' it no link to any CapitalStructure instance, and it keeps its own fields.
    ''' </summary>
    <Serializable()> _
    Public Class EquityShareBreakup
        Inherits Entity_BaseClass

        ''' <summary>
        ''' Default constructor
        ''' </summary>
        Public Sub New()
            ' Uses T_EquityShareBreakup, the same table constant as the top-level class, so
            ' instances of either class describe rows of one table.
            MyBase.New(T_EquityShareBreakup)
        End Sub

        ''' <summary>
        ''' Defaults come from the F_EquityShareBreakup_ constants, which the top-level class
        ''' also uses, so changing one of those constants changes the starting values of both
        ''' classes.
        ''' </summary>
        Private _Id As Integer = F_EquityShareBreakup_Id
        Private _Amount As Double = F_EquityShareBreakup_Amount
        Private _ElementName As String = ""
        Private _Fyear As Integer = F_EquityShareBreakup_Fyear
        Private _FrmType As String = ""
        Private _FlagC1 As String = ""
        Private _FlagC2 As String = ""
        Private _FlagN1 As Double = F_EquityShareBreakup_FlagN1
        Private _FlagN2 As Double = F_EquityShareBreakup_FlagN2


        Public Property Id() As Integer
            Get
                Return _Id
            End Get
            Set(ByVal value As Integer)
                _Id = value
            End Set
        End Property

        Public Property Amount() As Double
            Get
                Return _Amount
            End Get
            Set(ByVal value As Double)
                _Amount = value
            End Set
        End Property

        Public Property ElementName() As String
            Get
                Return _ElementName
            End Get
            Set(ByVal value As String)
                _ElementName = value
            End Set
        End Property

        Public Property Fyear() As Integer
            Get
                Return _Fyear
            End Get
            Set(ByVal value As Integer)
                _Fyear = value
            End Set
        End Property

        Public Property FrmType() As String
            Get
                Return _FrmType
            End Get
            Set(ByVal value As String)
                _FrmType = value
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
        Public Property FlagN1() As Double
            Get
                Return _FlagN1
            End Get
            Set(ByVal value As Double)
                _FlagN1 = value
            End Set
        End Property
        Public Property FlagN2() As Double
            Get
                Return _FlagN2
            End Get
            Set(ByVal value As Double)
                _FlagN2 = value
            End Set
        End Property

        ''' <summary>
        ''' Current obj value 
        ''' </summary>
        Public Overrides Function CurrObjVal() As Object
            ' Same position order and boxed types as CapitalStructure.CurrObjVal: Integer at 0
            ' and 3, Double at 1, 7 and 8, and String at 2, 4, 5 and 6.
            Select Case Pvt_Position
                Case 0
                    Return _Id
                Case 1
                    Return _Amount
                Case 2
                    Return _ElementName
                Case 3
                    Return _Fyear
                Case 4
                    Return _FrmType
                Case 5
                    Return _FlagC1
                Case 6
                    Return _FlagC2
                Case 7
                    Return _FlagN1
                Case 8
                    Return _FlagN2
                Case Else : Return Nothing
            End Select
        End Function

        ''' <summary>
        ''' Current Object DB DataType
        ''' </summary>
        Public Overrides Function CurrObjOleDataType() As OleDb.OleDbType
            ' Column types come from the EquityShareBreakup_DT_ constants, which the top-level
            ' class returns for the same positions. They are a separate set from the
            ' CapitalStructure_DT_ constants, even though the fields match one for one.
            Select Case Pvt_Position
                Case 0
                    Return EquityShareBreakup_DT_Id
                Case 1
                    Return EquityShareBreakup_DT_Amount
                Case 2
                    Return EquityShareBreakup_DT_ElementName
                Case 3
                    Return EquityShareBreakup_DT_Fyear
                Case 4
                    Return EquityShareBreakup_DT_FrmType
                Case 5
                    Return EquityShareBreakup_DT_FlagC1
                Case 6
                    Return EquityShareBreakup_DT_FlagC2
                Case 7
                    Return EquityShareBreakup_DT_FlagN1
                Case 8
                    Return EquityShareBreakup_DT_FlagN2
                Case Else : Return Nothing
            End Select
        End Function

        ''' <summary>
        ''' Get the current object display name
        ''' </summary>
        Public Overrides Function GetObjName() As Object
            Select Case Pvt_Position
                Case 0
                    Return Lbl_Id
                Case 1
                    Return Lbl_Amount
                Case 2
                    Return Lbl_ElementName
                Case 3
                    Return Lbl_Fyear
                Case 4
                    Return Lbl_FrmType
                Case 5
                    Return Lbl_FlagC1
                Case 6
                    Return Lbl_FlagC2
                Case 7
                    Return Lbl_FlagN1
                Case 8
                    Return Lbl_FlagN2
                Case Else : Return Nothing
            End Select
        End Function

    End Class
End Class
''' <summary>
''' This top-level EquityShareBreakup is the type the bare name resolves to anywhere in the
''' namespace outside CapitalStructure. Its members match the nested class line for line, so a
''' change to positions, defaults or constants made in only one of them leaves the other
''' reporting the old layout.
''' </summary>
<Serializable()> _
Public Class EquityShareBreakup
    Inherits Entity_BaseClass

    ''' <summary>
    ''' Default constructor
    ''' </summary>
    Public Sub New()
        MyBase.New(T_EquityShareBreakup)
    End Sub

    ''' <summary>
    ''' Amount, FlagN1 and FlagN2 are Double while Id and Fyear are Integer, so positions 1, 7
    ''' and 8 can hold fractions and positions 0 and 3 cannot.
    ''' </summary>
    Private _Id As Integer = F_EquityShareBreakup_Id
    Private _Amount As Double = F_EquityShareBreakup_Amount
    Private _ElementName As String = ""
    Private _Fyear As Integer = F_EquityShareBreakup_Fyear
    Private _FrmType As String = ""
    Private _FlagC1 As String = ""
    Private _FlagC2 As String = ""
    Private _FlagN1 As Double = F_EquityShareBreakup_FlagN1
    Private _FlagN2 As Double = F_EquityShareBreakup_FlagN2


    ''' <summary>
    ''' The properties are pass-throughs with no check; Fyear, for one, accepts any Integer,
    ''' including zero or a negative value.
    ''' </summary>
    Public Property Id() As Integer
        Get
            Return _Id
        End Get
        Set(ByVal value As Integer)
            _Id = value
        End Set
    End Property

    Public Property Amount() As Double
        Get
            Return _Amount
        End Get
        Set(ByVal value As Double)
            _Amount = value
        End Set
    End Property

    Public Property ElementName() As String
        Get
            Return _ElementName
        End Get
        Set(ByVal value As String)
            _ElementName = value
        End Set
    End Property

    Public Property Fyear() As Integer
        Get
            Return _Fyear
        End Get
        Set(ByVal value As Integer)
            _Fyear = value
        End Set
    End Property

    Public Property FrmType() As String
        Get
            Return _FrmType
        End Get
        Set(ByVal value As String)
            _FrmType = value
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
    Public Property FlagN1() As Double
        Get
            Return _FlagN1
        End Get
        Set(ByVal value As Double)
            _FlagN1 = value
        End Set
    End Property
    Public Property FlagN2() As Double
        Get
            Return _FlagN2
        End Get
        Set(ByVal value As Double)
            _FlagN2 = value
        End Set
    End Property

    ''' <summary>
    ''' Current obj value 
    ''' </summary>
    Public Overrides Function CurrObjVal() As Object
        ' Worked case: with Pvt_Position at 1 after Amount was set to 2500.5, this returns
        ' 2500.5 boxed as Double, CurrObjOleDataType returns EquityShareBreakup_DT_Amount, and
        ' GetObjName returns Lbl_Amount.
        Select Case Pvt_Position
            Case 0
                Return _Id
            Case 1
                Return _Amount
            Case 2
                Return _ElementName
            Case 3
                Return _Fyear
            Case 4
                Return _FrmType
            Case 5
                Return _FlagC1
            Case 6
                Return _FlagC2
            Case 7
                Return _FlagN1
            Case 8
                Return _FlagN2
            Case Else : Return Nothing
        End Select
    End Function

    ''' <summary>
    ''' Current Object DB DataType
    ''' </summary>
    Public Overrides Function CurrObjOleDataType() As OleDb.OleDbType
        ' The constant for each position is fixed at compile time, so setting a property never
        ' changes the column type reported for it.
        Select Case Pvt_Position
            Case 0
                Return EquityShareBreakup_DT_Id
            Case 1
                Return EquityShareBreakup_DT_Amount
            Case 2
                Return EquityShareBreakup_DT_ElementName
            Case 3
                Return EquityShareBreakup_DT_Fyear
            Case 4
                Return EquityShareBreakup_DT_FrmType
            Case 5
                Return EquityShareBreakup_DT_FlagC1
            Case 6
                Return EquityShareBreakup_DT_FlagC2
            Case 7
                Return EquityShareBreakup_DT_FlagN1
            Case 8
                Return EquityShareBreakup_DT_FlagN2
            Case Else : Return Nothing
        End Select
    End Function

    ''' <summary>
    ''' Get the current object display name
    ''' </summary>
    Public Overrides Function GetObjName() As Object
        ' A label is returned even when the field still holds its default, because the label
        ' depends only on Pvt_Position.
        Select Case Pvt_Position
            Case 0
                Return Lbl_Id
            Case 1
                Return Lbl_Amount
            Case 2
                Return Lbl_ElementName
            Case 3
                Return Lbl_Fyear
            Case 4
                Return Lbl_FrmType
            Case 5
                Return Lbl_FlagC1
            Case 6
                Return Lbl_FlagC2
            Case 7
                Return Lbl_FlagN1
            Case 8
                Return Lbl_FlagN2
            Case Else : Return Nothing
        End Select
    End Function

End Class
''' <summary>
''' This class has thirteen positions, 0 to 12, the most of any class here. DateOfApp and
''' DateOfsigning are stored as Integer, not Date, so the form those numbers take is set by
''' whatever code fills them. Like the others it is Serializable, so its private field names and
''' types form its serialized layout.
''' </summary>
<Serializable()> _
Public Class Dir_Detail20B
    Inherits Entity_BaseClass

    ''' <summary>
    ''' Default constructor
    ''' </summary>
    Public Sub New()
        MyBase.New(T_20B_Dir_Detail)
    End Sub


    Private _ID As Integer = F_20B_Dir_Detail_ID
    Private _DateOfApp As Integer = F_20B_Dir_Detail_DateOfApp
    Private _Num_EShare As Integer = F_20B_Dir_Detail_Num_EShare
    ''' <summary>
    ''' Per_Cent is the only field whose default goes through CStr, which turns
    ''' F_20B_Dir_Detail_Per_Cent into text for the String field. CStr runs each time an
    ''' instance is constructed, so for a numeric constant with a fractional part the decimal
    ''' separator follows the culture current at that moment.
    ''' </summary>
    Private _Per_Cent As String = CStr(F_20B_Dir_Detail_Per_Cent)
    Private _WhthrSigned As Integer = F_20B_Dir_Detail_WhthrSigned
    Private _DateOfsigning As Integer = F_20B_Dir_Detail_DateOfsigning
    ''' <summary>
    ''' Fyear also appears in CapitalStructure and in both EquityShareBreakup classes. Each has
    ''' its own F_ default and DT_ constant but shares the one Lbl_Fyear label.
    ''' </summary>
    Private _Fyear As Integer = F_20B_Dir_Detail_Fyear
    Private _Detail_Type As String = ""
    ''' <summary>
    ''' DirectorMasterId starts from its own F_ constant, and nothing in this class checks it
    ''' against any other record.
    ''' </summary>
    Private _DirectorMasterId As Integer = F_20B_Dir_Detail_DirectorMasterId
    Private _FlagC1 As String = ""
    Private _FlagC2 As String = ""
    Private _FlagN1 As Integer = F_20B_Dir_Detail_FlagN1
    Private _FlagN2 As Integer = F_20B_Dir_Detail_FlagN2

    Public Property ID() As Integer
        Get
            Return _ID
        End Get
        Set(ByVal value As Integer)
            _ID = value
        End Set
    End Property

    Public Property DateOfApp() As Integer
        Get
            Return _DateOfApp
        End Get
        Set(ByVal value As Integer)
            _DateOfApp = value
        End Set
    End Property
    Public Property Num_EShare() As Integer
        Get
            Return _Num_EShare
        End Get
        Set(ByVal value As Integer)
            _Num_EShare = value
        End Set
    End Property
    ''' <summary>
    ''' Per_Cent is read and written as String, so CurrObjVal returns text at position 3 even
    ''' though positions 1 and 2 next to it return Integer values.
    ''' </summary>
    Public Property Per_Cent() As String
        Get
            Return _Per_Cent
        End Get
        Set(ByVal value As String)
            _Per_Cent = value
        End Set
    End Property
    Public Property WhthrSigned() As Integer
        Get
            Return _WhthrSigned
        End Get
        Set(ByVal value As Integer)
            _WhthrSigned = value
        End Set
    End Property

    Public Property DateOfsigning() As Integer
        Get
            Return _DateOfsigning
        End Get
        Set(ByVal value As Integer)
            _DateOfsigning = value
        End Set
    End Property
    Public Property Fyear() As Integer
        Get
            Return _Fyear
        End Get
        Set(ByVal value As Integer)
            _Fyear = value
        End Set
    End Property
    Public Property Detail_Type() As String
        Get
            Return _Detail_Type
        End Get
        Set(ByVal value As String)
            _Detail_Type = value
        End Set
    End Property
    Public Property DirectorMasterId() As Integer
        Get
            Return _DirectorMasterId
        End Get
        Set(ByVal value As Integer)
            _DirectorMasterId = value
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
    ''' <summary>
    ''' Current obj value 
    ''' </summary>
    Public Overrides Function CurrObjVal() As Object
        ' Positions follow the field declaration order, from 0 for _ID to 12 for _FlagN2. A
        ' field added at the end would take position 13 in all three methods, while one
        ' inserted in the middle would shift every later position in each of them.
        Select Case Pvt_Position
            Case 0
                Return _ID
            Case 1
                Return _DateOfApp
            Case 2
                Return _Num_EShare
            Case 3
                Return _Per_Cent
            Case 4
                Return _WhthrSigned
            Case 5
                Return _DateOfsigning
            Case 6
                Return _Fyear
            Case 7
                Return _Detail_Type
            Case 8
                Return _DirectorMasterId
            Case 9
                Return _FlagC1
            Case 10
                Return _FlagC2
            Case 11
                Return _FlagN1
            Case 12
                Return _FlagN2
            ' Positions above 12 or below 0 return Nothing.
            Case Else : Return Nothing
        End Select
    End Function

    ''' <summary>
    ''' Current Object DB DataType
    ''' </summary>
    Public Overrides Function CurrObjOleDataType() As OleDb.OleDbType
        ' For example, at position 3 this returns Dir_Detail20B_DT_Per_Cent while CurrObjVal
        ' returns the String _Per_Cent, so the reported column type comes from the constant,
        ' not from the field's .NET type.
        Select Case Pvt_Position
            Case 0
                Return Dir_Detail20B_DT_ID
            Case 1
                Return Dir_Detail20B_DT_DateOfApp
            Case 2
                Return Dir_Detail20B_DT_Num_EShare
            Case 3
                Return Dir_Detail20B_DT_Per_Cent
            Case 4
                Return Dir_Detail20B_DT_WhthrSigned
            Case 5
                Return Dir_Detail20B_DT_DateOfsigning
            Case 6
                Return Dir_Detail20B_DT_Fyear
            Case 7
                Return Dir_Detail20B_DT_Detail_Type
            Case 8
                Return Dir_Detail20B_DT_DirectorMasterId
            Case 9
                Return Dir_Detail20B_DT_FlagC1
            Case 10
                Return Dir_Detail20B_DT_FlagC2
            Case 11
                Return Dir_Detail20B_DT_FlagN1
            Case 12
                Return Dir_Detail20B_DT_FlagN2
            Case Else : Return Nothing
        End Select
    End Function

    ''' <summary>
    ''' Get the current object display name
    ''' </summary>
    Public Overrides Function GetObjName() As Object
        ' Lbl_ID, Lbl_Fyear and the four flag labels here are the same constants the other
        ' entities return. Lbl_DateOfApp through Lbl_DirectorMasterId appear in no other class
        ' in this file.
        Select Case Pvt_Position
            Case 0
                Return Lbl_ID
            Case 1
                Return Lbl_DateOfApp
            Case 2
                Return Lbl_Num_EShare
            Case 3
                Return Lbl_Per_Cent
            Case 4
                Return Lbl_WhthrSigned
            Case 5
                Return Lbl_DateOfsigning
            Case 6
                Return Lbl_Fyear
            Case 7
                Return Lbl_Detail_Type
            Case 8
                Return Lbl_DirectorMasterId
            Case 9
                Return Lbl_FlagC1
            Case 10
                Return Lbl_FlagC2
            Case 11
                Return Lbl_FlagN1
            Case 12
                Return Lbl_FlagN2
            Case Else : Return Nothing
        End Select
    End Function

End Class

''' <summary>
''' This class has twelve positions, 0 to 11, like CertificateMaster, but its ID is a Long, so
''' CurrObjVal boxes a Long at position 0 where the other entities box an Integer.
''' </summary>
<Serializable()> _
Public Class TemplateMas
    Inherits Entity_BaseClass

    ''' <summary>
    ''' In a Visual Basic class a Sub New with no access modifier is Public, so this is a public
    ''' default constructor like the others; it passes T_TemlateMaster to the base class.
    ''' </summary>
    Sub New()
        MyBase.New(T_TemlateMaster)
    End Sub

    ''' <summary>
    ''' F_TemlateMaster_ID is assigned to a Long field. The other numeric defaults come from the
    ''' F_TemlateMaster_ constants, and every String field starts empty.
    ''' </summary>
    Private _ID As Long = F_TemlateMaster_ID
    Private _TemplateName As String = ""
    Private _TempDesc As String = ""
    ''' <summary>
    ''' DelFlag is held as an Integer, not a Boolean, so any Integer can be stored and no value
    ''' is rejected here.
    ''' </summary>
    Private _DelFlag As Integer = F_TemlateMaster_DelFlag
    ''' <summary>
    ''' TempTypeS and TempTypeN are a String and an Integer at positions 4 and 5, and each has
    ''' its own column type constant.
    ''' </summary>
    Private _TempTypeS As String = ""
    Private _TempTypeN As Integer = F_TemlateMaster_TempTypeN
    Private _FlagC1 As String = ""
    Private _FlagC2 As String = ""
    Private _FlagC3 As String = ""
    Private _FlagN1 As Integer = F_TemlateMaster_FlagN1
    Private _FlagN2 As Integer = F_TemlateMaster_FlagN2
    Private _FlagN3 As Integer = F_TemlateMaster_FlagN3

    ''' <summary>
    ''' Assigning an Integer to this Long property widens implicitly. Copying the Long back into
    ''' an Integer narrows it, and Visual Basic throws OverflowException if the value is outside
    ''' the Integer range.
    ''' </summary>
    Public Property ID() As Long
        Get
            Return _ID
        End Get
        Set(ByVal value As Long)
            _ID = value
        End Set
    End Property

    Public Property TemplateName() As String
        Get
            Return _TemplateName
        End Get
        Set(ByVal value As String)
            _TemplateName = value
        End Set
    End Property

    Public Property TempDesc() As String
        Get
            Return _TempDesc
        End Get
        Set(ByVal value As String)
            _TempDesc = value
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

    Public Property TempTypeS() As String
        Get
            Return _TempTypeS
        End Get
        Set(ByVal value As String)
            _TempTypeS = value
        End Set
    End Property
    Public Property TempTypeN() As Integer
        Get
            Return _TempTypeN
        End Get
        Set(ByVal value As Integer)
            _TempTypeN = value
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
    ''' Returns the field at Pvt_Position in declaration order, from 0 for _ID to 11 for
    ''' _FlagN3. The flag order differs from CertificateMaster: there the numeric flags sit at 6
    ''' to 8 and the text flags at 9 to 11, while here the text flags take 6 to 8 and the
    ''' numeric flags 9 to 11.
    ''' </summary>
    Public Overrides Function CurrObjVal() As Object
        Select Case Pvt_Position
            Case 0
                Return _ID
            Case 1
                Return _TemplateName
            Case 2
                Return _TempDesc
            ' _DelFlag is returned as a boxed Integer at position 3; nothing in this class
            ' reads it to hide or skip a record.
            Case 3
                Return _DelFlag
            Case 4
                Return _TempTypeS
            Case 5
                Return _TempTypeN
            Case 6
                Return _FlagC1
            Case 7
                Return _FlagC2
            Case 8
                Return _FlagC3
            Case 9
                Return _FlagN1
            Case 10
                Return _FlagN2
            Case 11
                Return _FlagN3
            Case Else : Return Nothing
        End Select
    End Function
    ''' <summary>
    ''' Each position maps to a TemlateMaster_DT_ constant. At position 0 the reported type is
    ''' TemlateMaster_DT_ID, so that constant, not the Long declaration of _ID, decides the
    ''' column type reported for the ID.
    ''' </summary>
    Public Overrides Function CurrObjOleDataType() As OleDb.OleDbType
        Select Case Pvt_Position
            Case 0
                Return TemlateMaster_DT_ID
            Case 1
                Return TemlateMaster_DT_TemplateName
            Case 2
                Return TemlateMaster_DT_TempDesc
            Case 3
                Return TemlateMaster_DT_DelFlag
            Case 4
                Return TemlateMaster_DT_TempTypeS
            Case 5
                Return TemlateMaster_DT_TempTypeN
            Case 6
                Return TemlateMaster_DT_FlagC1
            Case 7
                Return TemlateMaster_DT_FlagC2
            Case 8
                Return TemlateMaster_DT_FlagC3
            Case 9
                Return TemlateMaster_DT_FlagN1
            Case 10
                Return TemlateMaster_DT_FlagN2
            Case 11
                Return TemlateMaster_DT_FlagN3
            Case Else : Return Nothing
        End Select
    End Function

    ''' <summary>
    ''' Get the current object display name
    ''' </summary>
    Public Overrides Function GetObjName() As Object
        ' At position 6 this returns Lbl_FlagC1, the same constant CertificateMaster returns
        ' at position 9, because the label follows the field name, not the position.
        Select Case Pvt_Position
            Case 0
                Return Lbl_ID
            Case 1
                Return Lbl_TemplateName
            Case 2
                Return Lbl_TempDesc
            Case 3
                Return Lbl_DelFlag
            Case 4
                Return Lbl_TempTypeS
            Case 5
                Return Lbl_TempTypeN
            Case 6
                Return Lbl_FlagC1
            Case 7
                Return Lbl_FlagC2
            Case 8
                Return Lbl_FlagC3
            Case 9
                Return Lbl_FlagN1
            Case 10
                Return Lbl_FlagN2
            Case 11
                Return Lbl_FlagN3
            Case Else : Return Nothing
        End Select
    End Function
End Class
