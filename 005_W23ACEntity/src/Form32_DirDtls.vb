''' <summary>
''' Serializable makes .NET serialization copy every private field, including the arrList_OE list.
''' Binary serialization of an ArrayList throws a SerializationException if any element it holds is
''' of a type not marked serializable. What is put in that list therefore decides whether the whole
''' record can be serialized.
''' </summary>
<Serializable()> _
Public Class Form32_DirDtls '--Change 1 : Classname
    Inherits Entity_BaseClass


    ''' <summary>
    ''' The base constructor receives only the integer looked up by key 9592, a different key from
    ''' the 9404 that Form32 uses. VB runs the field initializers below after MyBase.New returns, so
    ''' the base constructor cannot see these defaults or the new list.
    ''' </summary>
    Public Sub New()
        MyBase.New(ConstantStore.Numbers.GetInteger(9592))
    End Sub
    ''' <summary>
    ''' Position 0. It is an Integer here, whereas Form32 keeps its ID as a Long. Under Option
    ''' Strict Off, assigning a Long above 2,147,483,647 to this property raises an
    ''' OverflowException.
    ''' </summary>
    Private _ID As Integer = ConstantStore.Numbers.GetInteger(9596)                                                                                'Change 3     '1 appln
    Public Property ID() As Integer
        Get
            Return _ID
        End Get
        Set(ByVal value As Integer)
            _ID = value
        End Set
    End Property

    ''' <summary>
    ''' Position 1, with its own Double default from key 9600.
    ''' </summary>
    Private _Amount As Double = ConstantStore.Numbers.GetDouble(9600)                                                                                'Change 3     '1 appln
    Public Property Amount() As Double
        Get
            Return _Amount
        End Get
        Set(ByVal value As Double)
            _Amount = value
        End Set
    End Property

    ''' <summary>
    ''' Position 2. Starting as an empty string means a new record returns a String for this
    ''' position rather than Nothing.
    ''' </summary>
    Private _ElementName As String = ""                                                                                'Change 3     '1 appln
    Public Property ElementName() As String
        Get
            Return _ElementName
        End Get
        Set(ByVal value As String)
            _ElementName = value
        End Set
    End Property
    ''' <summary>
    ''' Position 3. It is an Integer here and a Long in Form32, defaulted from key 9608.
    ''' </summary>
    Private _FYear As Integer = ConstantStore.Numbers.GetInteger(9608)                                                                                'Change 3     '1 appln
    Public Property FYear() As Integer
        Get
            Return _FYear
        End Get
        Set(ByVal value As Integer)
            _FYear = value
        End Set
    End Property
    ''' <summary>
    ''' Position 4. It starts empty, unlike Form32's FrmType, which takes a looked-up text, so a new
    ''' record of this class has no FrmType until one is assigned.
    ''' </summary>
    Private _FrmType As String = ""                                                                                'Change 3     '1 appln
    Public Property FrmType() As String
        Get
            Return _FrmType
        End Get
        Set(ByVal value As String)
            _FrmType = value
        End Set
    End Property
    ''' <summary>
    ''' Position 5, a single free-text column. Nothing in the class ties the columns filled in
    ''' further down to the value stored here.
    ''' </summary>
    Private _Appntmnt_Cess_ChngInDesig As String = ""                                                                                'Change 3     '1 appln
    Public Property Appntmnt_Cess_ChngInDesig() As String
        Get
            Return _Appntmnt_Cess_ChngInDesig
        End Get
        Set(ByVal value As String)
            _Appntmnt_Cess_ChngInDesig = value
        End Set
    End Property
    ''' <summary>
    ''' Position 6. A date kept as text, so its format is whatever the caller sets, while its OleDb
    ''' type comes from key 9488 in CurrObjOleDataType.
    ''' </summary>
    Private _DateOfAppntmntOrChngInDesig As String = ""                                                                                'Change 3     '1 appln
    Public Property DateOfAppntmntOrChngInDesig() As String
        Get
            Return _DateOfAppntmntOrChngInDesig
        End Get
        Set(ByVal value As String)
            _DateOfAppntmntOrChngInDesig = value
        End Set
    End Property
    ''' <summary>
    ''' Position 7, whose column name is under text key 10946.
    ''' </summary>
    Private _Appntmnt_Desig As String = ""                                                                                'Change 3     '1 appln
    Public Property Appntmnt_Desig() As String
        Get
            Return _Appntmnt_Desig
        End Get
        Set(ByVal value As String)
            _Appntmnt_Desig = value
        End Set
    End Property
    ''' <summary>
    ''' Position 8, a free string with no check in the setter.
    ''' </summary>
    Private _Appntmnt_Category As String = ""                                                                                'Change 3     '1 appln
    Public Property Appntmnt_Category() As String
        Get
            Return _Appntmnt_Category
        End Get
        Set(ByVal value As String)
            _Appntmnt_Category = value
        End Set
    End Property
    ''' <summary>
    ''' Positions 9 to 11 (Chairman, ExecDirector, NonExecDirector) are three independent string
    ''' columns. The class does nothing to keep them exclusive of one another or consistent.
    ''' </summary>
    Private _Chairman As String = ""                                                                                'Change 3     '1 appln
    Public Property Chairman() As String
        Get
            Return _Chairman
        End Get
        Set(ByVal value As String)
            _Chairman = value
        End Set
    End Property
    ''' <summary>
    ''' Position 10, stored exactly as set.
    ''' </summary>
    Private _ExecDirector As String = ""                                                                                'Change 3     '1 appln
    Public Property ExecDirector() As String
        Get
            Return _ExecDirector
        End Get
        Set(ByVal value As String)
            _ExecDirector = value
        End Set
    End Property
    ''' <summary>
    ''' Position 11, stored exactly as set.
    ''' </summary>
    Private _NonExecDirector As String = ""                                                                                'Change 3     '1 appln
    Public Property NonExecDirector() As String
        Get
            Return _NonExecDirector
        End Get
        Set(ByVal value As String)
            _NonExecDirector = value
        End Set
    End Property
    ''' <summary>
    ''' Positions 12 and 13 hold AltDir_Name and AltDir_DIN as separate strings. Nothing in the
    ''' class requires one when the other is set.
    ''' </summary>
    Private _AltDir_Name As String = ""                                                                                'Change 3     '1 appln
    Public Property AltDir_Name() As String
        Get
            Return _AltDir_Name
        End Get
        Set(ByVal value As String)
            _AltDir_Name = value
        End Set
    End Property
    ''' <summary>
    ''' Position 13. Kept as a String, so the value is stored character for character as set, with
    ''' no numeric conversion.
    ''' </summary>
    Private _AltDir_DIN As String = ""                                                                                'Change 3     '1 appln
    Public Property AltDir_DIN() As String
        Get
            Return _AltDir_DIN
        End Get
        Set(ByVal value As String)
            _AltDir_DIN = value
        End Set
    End Property
    ''' <summary>
    ''' Position 14, a string with an empty default and a column name under text key 11127.
    ''' </summary>
    Private _NomDir_Name As String = ""                                                                                'Change 3     '1 appln
    Public Property NomDir_Name() As String
        Get
            Return _NomDir_Name
        End Get
        Set(ByVal value As String)
            _NomDir_Name = value
        End Set
    End Property
    ''' <summary>
    ''' Position 15. The setter accepts any string, with no format check.
    ''' </summary>
    Private _EmailID As String = ""                                                                                'Change 3     '1 appln
    Public Property EmailID() As String
        Get
            Return _EmailID
        End Get
        Set(ByVal value As String)
            _EmailID = value
        End Set
    End Property
    ''' <summary>
    ''' Positions 16 to 18 (Cess_DirOrMD, CessDate_From, ReasonForCess) are all plain strings with
    ''' empty defaults.
    ''' </summary>
    Private _Cess_DirOrMD As String = ""                                                                                'Change 3     '1 appln
    Public Property Cess_DirOrMD() As String
        Get
            Return _Cess_DirOrMD
        End Get
        Set(ByVal value As String)
            _Cess_DirOrMD = value
        End Set
    End Property
    ''' <summary>
    ''' Position 17. A date held as text, so no parsing or range check happens here.
    ''' </summary>
    Private _CessDate_From As String = ""                                                                                'Change 3     '1 appln
    Public Property CessDate_From() As String
        Get
            Return _CessDate_From
        End Get
        Set(ByVal value As String)
            _CessDate_From = value
        End Set
    End Property
    ''' <summary>
    ''' Position 18, stored exactly as set.
    ''' </summary>
    Private _ReasonForCess As String = ""                                                                                'Change 3     '1 appln
    Public Property ReasonForCess() As String
        Get
            Return _ReasonForCess
        End Get
        Set(ByVal value As String)
            _ReasonForCess = value
        End Set
    End Property
    ''' <summary>
    ''' Positions 19 and 20 (NameOfDir_Main, DINOfDir_Main) are the last string columns before
    ''' ID_MainRecord. Their names come from text keys 11244 and 11273.
    ''' </summary>
    Private _NameOfDir_Main As String = ""                                                                                'Change 3     '1 appln
    Public Property NameOfDir_Main() As String
        Get
            Return _NameOfDir_Main
        End Get
        Set(ByVal value As String)
            _NameOfDir_Main = value
        End Set
    End Property
    Private _DINOfDir_Main As String = ""                                                                                'Change 3     '1 appln
    Public Property DINOfDir_Main() As String
        Get
            Return _DINOfDir_Main
        End Get
        Set(ByVal value As String)
            _DINOfDir_Main = value
        End Set
    End Property
    ''' <summary>
    ''' Position 21, the only numeric column among positions 5 to 21, defaulted from key 9612. Being
    ''' an Integer, it shares the range limit of ID at position 0.
    ''' </summary>
    Private _ID_MainRecord As Integer = ConstantStore.Numbers.GetInteger(9612)                                                                                'Change 3     '1 appln
    Public Property ID_MainRecord() As Integer
        Get
            Return _ID_MainRecord
        End Get
        Set(ByVal value As Integer)
            _ID_MainRecord = value
        End Set
    End Property

    ''' <summary>
    ''' FlagC1 to FlagC5 sit at positions 22 to 26. They reuse the name keys 52, 65, 1696, 2832 and
    ''' 2926 that Form32 uses for the same flags at positions 10 to 14, so matching flag columns are
    ''' 12 positions apart between the two classes.
    ''' </summary>
    Private _FlagC1 As String = ""                                                                                'Change 3     '1 appln
    Public Property FlagC1() As String
        Get
            Return _FlagC1
        End Get
        Set(ByVal value As String)
            _FlagC1 = value
        End Set
    End Property

    Private _FlagC2 As String = ""                                                                                'Change 3     '1 appln
    Public Property FlagC2() As String
        Get
            Return _FlagC2
        End Get
        Set(ByVal value As String)
            _FlagC2 = value
        End Set
    End Property

    Private _FlagC3 As String = ""                                                                                'Change 3     '1 appln
    Public Property FlagC3() As String
        Get
            Return _FlagC3
        End Get
        Set(ByVal value As String)
            _FlagC3 = value
        End Set
    End Property

    Private _FlagC4 As String = ""                                                                                'Change 3     '1 appln
    Public Property FlagC4() As String
        Get
            Return _FlagC4
        End Get
        Set(ByVal value As String)
            _FlagC4 = value
        End Set
    End Property

    Private _FlagC5 As String = ""                                                                                'Change 3     '1 appln
    Public Property FlagC5() As String
        Get
            Return _FlagC5
        End Get
        Set(ByVal value As String)
            _FlagC5 = value
        End Set
    End Property
    ''' <summary>
    ''' FlagN1 to FlagN5 are positions 27 to 31, the last column positions. Each has its own Double
    ''' default, keys 9616 to 9648.
    ''' </summary>
    Private _FlagN1 As Double = ConstantStore.Numbers.GetDouble(9616)                                                                                'Change 3     '1 appln
    Public Property FlagN1() As Double
        Get
            Return _FlagN1
        End Get
        Set(ByVal value As Double)
            _FlagN1 = value
        End Set
    End Property
    Private _FlagN2 As Double = ConstantStore.Numbers.GetDouble(9624)                                                                                'Change 3     '1 appln
    Public Property FlagN2() As Double
        Get
            Return _FlagN2
        End Get
        Set(ByVal value As Double)
            _FlagN2 = value
        End Set
    End Property
    Private _FlagN3 As Double = ConstantStore.Numbers.GetDouble(9632)                                                                                'Change 3     '1 appln
    Public Property FlagN3() As Double
        Get
            Return _FlagN3
        End Get
        Set(ByVal value As Double)
            _FlagN3 = value
        End Set
    End Property
    Private _FlagN4 As Double = ConstantStore.Numbers.GetDouble(9640)                                                                                'Change 3     '1 appln
    Public Property FlagN4() As Double
        Get
            Return _FlagN4
        End Get
        Set(ByVal value As Double)
            _FlagN4 = value
        End Set
    End Property
    Private _FlagN5 As Double = ConstantStore.Numbers.GetDouble(9648)                                                                                'Change 3     '1 appln
    Public Property FlagN5() As Double
        Get
            Return _FlagN5
        End Get
        Set(ByVal value As Double)
            _FlagN5 = value
        End Set
    End Property
    ''' <summary>
    ''' Created per instance by this initializer, so it is not Nothing unless the setter is given
    ''' Nothing. None of the three positional methods returns it, so it has no column position, and
    ''' any table reading or writing done through those methods does not touch it. It is still
    ''' serialized with the record.
    ''' </summary>
    Private _arrList_OE As New System.Collections.ArrayList                                                                                'Change 3     '1 appln
    ''' <summary>
    ''' The setter stores the reference, not a copy. The caller and this record then share one list,
    ''' and changes made through either are seen by both.
    ''' </summary>
    Public Property arrList_OE() As System.Collections.ArrayList
        Get
            Return _arrList_OE
        End Get
        Set(ByVal value As System.Collections.ArrayList)
            _arrList_OE = value
        End Set
    End Property
    

    ''' <summary>
    ''' Returns the boxed value of the column at Pvt_Position, for positions 0 to 31. Each case must
    ''' sit at the same number as its case in CurrObjOleDataType and GetObjName. Adding a column
    ''' means adding a field, a property and a case in all three methods; appending it as position
    ''' 32 leaves existing positions as they are, while inserting it earlier renumbers every later
    ''' case. For example, Pvt_Position 21 returns _ID_MainRecord boxed as Integer, with type key
    ''' 9548 and name key 11300.
    ''' </summary>
    Public Overrides Function CurrObjVal() As Object
        Select Case Pvt_Position                                                                              'Intellisense helps
            Case 0
                Return _ID  '--Change 5 : Add case
            Case 1
                Return _Amount  '--Change 5 : Add case
            Case 2
                Return _ElementName  '--Change 5 : Add case
            Case 3
                Return _FYear  '--Change 5 : Add case
            Case 4
                Return _FrmType  '--Change 5 : Add case
            Case 5
                ' Position 5 is where this class's columns start to differ from Form32's, whose
                ' position 5 is FormFor.
                Return _Appntmnt_Cess_ChngInDesig  '--Change 5 : Add case
            Case 6
                Return _DateOfAppntmntOrChngInDesig  '--Change 5 : Add case
            Case 7
                Return _Appntmnt_Desig  '--Change 5 : Add case
            Case 8
                Return _Appntmnt_Category  '--Change 5 : Add case
            Case 9
                Return _Chairman  '--Change 5 : Add case
            Case 10
                Return _ExecDirector  '--Change 5 : Add case
            Case 11
                Return _NonExecDirector  '--Change 5 : Add case
            Case 12
                Return _AltDir_Name  '--Change 5 : Add case
            Case 13
                Return _AltDir_DIN  '--Change 5 : Add case
            Case 14
                Return _NomDir_Name  '--Change 5 : Add case
            Case 15
                Return _EmailID  '--Change 5 : Add case
            Case 16
                Return _Cess_DirOrMD  '--Change 5 : Add case
            Case 17
                Return _CessDate_From  '--Change 5 : Add case
            Case 18
                Return _ReasonForCess  '--Change 5 : Add case
            Case 19
                Return _NameOfDir_Main  '--Change 5 : Add case
            Case 20
                Return _DINOfDir_Main  '--Change 5 : Add case
            Case 21
                Return _ID_MainRecord  '--Change 5 : Add case
            Case 22
                Return _FlagC1  '--Change 5 : Add case
            Case 23
                Return _FlagC2  '--Change 5 : Add case

            Case 24
                Return _FlagC3  '--Change 5 : Add case

            Case 25
                Return _FlagC4  '--Change 5 : Add case
            Case 26
                Return _FlagC5  '--Change 5 : Add case
            Case 27
                Return _FlagN1  '--Change 5 : Add case
            Case 28
                Return _FlagN2  '--Change 5 : Add case
            Case 29
                Return _FlagN3  '--Change 5 : Add case
            Case 30
                Return _FlagN4  '--Change 5 : Add case
            Case 31
                Return _FlagN5  '--Change 5 : Add case
        End Select
        ' Any position outside 0 to 31, such as 32 or -1, returns Nothing rather than throwing.
        Return Nothing                                                                                      'Intellisense helps
    End Function

    ''' <summary>
    ''' Converts an integer stored in ConstantStore.Numbers (keys 9464 to 9588, in position order)
    ''' to OleDbType. These keys do not overlap Form32's 9324 to 9400, so the two classes can report
    ''' different types for columns of the same property name, such as ID and FYear.
    ''' </summary>
    Public Overrides Function CurrObjOleDataType() As System.Data.OleDb.OleDbType '--Change 6 : Related to OleDb Parameter
        Select Case Pvt_Position                                                                              'Intellisense helps
            Case 0
                Return ConstantStore.Numbers.GetInteger(9464) '_ID  '--Change 6B : Add case
            Case 1
                Return ConstantStore.Numbers.GetInteger(9468) '_Amount  '--Change 6B : Add case
            Case 2
                Return ConstantStore.Numbers.GetInteger(9472) '_ElementName  '--Change 6B : Add case
            Case 3
                Return ConstantStore.Numbers.GetInteger(9476) '_FYear  '--Change 6B : Add case
            Case 4
                Return ConstantStore.Numbers.GetInteger(9480) '_FrmType  '--Change 6B : Add case
            Case 5
                Return ConstantStore.Numbers.GetInteger(9484) '_Appntmnt_Cess_ChngInDesig  '--Change 6B : Add case
            Case 6
                Return ConstantStore.Numbers.GetInteger(9488) '_DateOfAppntmntOrChngInDesig  '--Change 6B : Add case
            Case 7
                Return ConstantStore.Numbers.GetInteger(9492) '_Appntmnt_Desig  '--Change 6B : Add case
            Case 8
                Return ConstantStore.Numbers.GetInteger(9496) '_Appntmnt_Category  '--Change 6B : Add case
            Case 9
                Return ConstantStore.Numbers.GetInteger(9500) '_Chairman  '--Change 6B : Add case
            Case 10
                Return ConstantStore.Numbers.GetInteger(9504) '_ExecDirector  '--Change 6B : Add case
            Case 11
                Return ConstantStore.Numbers.GetInteger(9508) '_NonExecDirector  '--Change 6B : Add case
            Case 12
                Return ConstantStore.Numbers.GetInteger(9512) '_AltDir_Name  '--Change 6B : Add case
            Case 13
                Return ConstantStore.Numbers.GetInteger(9516) '_AltDir_DIN  '--Change 6B : Add case
            Case 14
                Return ConstantStore.Numbers.GetInteger(9520) '_NomDir_Name  '--Change 6B : Add case
            Case 15
                Return ConstantStore.Numbers.GetInteger(9524) '_EmailID  '--Change 6B : Add case
            Case 16
                Return ConstantStore.Numbers.GetInteger(9528) '_Cess_DirOrMD  '--Change 6B : Add case
            Case 17
                Return ConstantStore.Numbers.GetInteger(9532) '_CessDate_From  '--Change 6B : Add case
            Case 18
                Return ConstantStore.Numbers.GetInteger(9536) '_ReasonForCess  '--Change 6B : Add case
            Case 19
                Return ConstantStore.Numbers.GetInteger(9540) '_NameOfDir_Main  '--Change 6B : Add case
            Case 20
                Return ConstantStore.Numbers.GetInteger(9544) '_DINOfDir_Main  '--Change 6B : Add case
            Case 21
                ' Position 21 returns the value under key 9548 for _ID_MainRecord. The trailing
                ' comment on each case is the only link in this method between key and field.
                Return ConstantStore.Numbers.GetInteger(9548) '_ID_MainRecord  '--Change 6B : Add case
            Case 22
                Return ConstantStore.Numbers.GetInteger(9552) '_FlagC1  '--Change 6B : Add case
            Case 23
                Return ConstantStore.Numbers.GetInteger(9556) '_FlagC2  '--Change 6B : Add case

            Case 24
                Return ConstantStore.Numbers.GetInteger(9560) '_FlagC3  '--Change 6B : Add case

            Case 25
                Return ConstantStore.Numbers.GetInteger(9564) '_FlagC4  '--Change 6B : Add case
            Case 26
                Return ConstantStore.Numbers.GetInteger(9568) '_FlagC5  '--Change 6B : Add case
            Case 27
                Return ConstantStore.Numbers.GetInteger(9572) '_FlagN1  '--Change 6B : Add case
            Case 28
                Return ConstantStore.Numbers.GetInteger(9576) '_FlagN2  '--Change 6B : Add case
            Case 29
                Return ConstantStore.Numbers.GetInteger(9580) '_FlagN3  '--Change 6B : Add case
            Case 30
                Return ConstantStore.Numbers.GetInteger(9584) '_FlagN4  '--Change 6B : Add case
            Case 31
                Return ConstantStore.Numbers.GetInteger(9588) '_FlagN5  '--Change 6B : Add case
        End Select
        ' Nothing returned as OleDbType becomes the enum's zero value, OleDbType.Empty, so an
        ' unknown position gives Empty rather than a null reference.
        Return Nothing                                                                                      'Intellisense helps
    End Function

    ''' <summary>
    ''' Returns the column name for Pvt_Position from ConstantStore.Texts. Positions 0 to 4 and 22
    ''' to 31 use the same keys as Form32's columns of the same property name; only positions 5 to
    ''' 21 use keys of their own.
    ''' </summary>
    Public Overrides Function GetObjName() As Object
        Select Case Pvt_Position                                                                              'Intellisense helps
            Case 0
                ' Key 216 is the same one Form32 uses at position 0, so both classes name their ID
                ' column identically.
                Return ConstantStore.Texts.GetText(216) '--Change 7 : Add case
            Case 1
                Return ConstantStore.Texts.GetText(2420) '--Change 7 : Add case
            Case 2
                Return ConstantStore.Texts.GetText(1830) '--Change 7 : Add case
            Case 3
                Return ConstantStore.Texts.GetText(1685) '--Change 7 : Add case
            Case 4
                Return ConstantStore.Texts.GetText(3400) '--Change 7 : Add case
            Case 5
                ' Keys 10840 to 11300 on positions 5 to 21 name the columns that exist only in
                ' this class.
                Return ConstantStore.Texts.GetText(10840) '--Change 7 : Add case
            Case 6
                Return ConstantStore.Texts.GetText(10891) '--Change 7 : Add case
            Case 7
                Return ConstantStore.Texts.GetText(10946) '--Change 7 : Add case
            Case 8
                Return ConstantStore.Texts.GetText(10975) '--Change 7 : Add case
            Case 9
                Return ConstantStore.Texts.GetText(11010) '--Change 7 : Add case
            Case 10
                Return ConstantStore.Texts.GetText(11027) '--Change 7 : Add case
            Case 11
                Return ConstantStore.Texts.GetText(11052) '--Change 7 : Add case
            Case 12
                Return ConstantStore.Texts.GetText(11083) '--Change 7 : Add case
            Case 13
                Return ConstantStore.Texts.GetText(11106) '--Change 7 : Add case
            Case 14
                Return ConstantStore.Texts.GetText(11127) '--Change 7 : Add case
            Case 15
                Return ConstantStore.Texts.GetText(11150) '--Change 7 : Add case
            Case 16
                Return ConstantStore.Texts.GetText(11165) '--Change 7 : Add case
            Case 17
                Return ConstantStore.Texts.GetText(11190) '--Change 7 : Add case
            Case 18
                Return ConstantStore.Texts.GetText(11217) '--Change 7 : Add case
            Case 19
                Return ConstantStore.Texts.GetText(11244) '--Change 7 : Add case
            Case 20
                Return ConstantStore.Texts.GetText(11273) '--Change 7 : Add case
            Case 21
                Return ConstantStore.Texts.GetText(11300) '--Change 7 : Add case
            Case 22
                ' Position 22 reuses key 52, which Form32 uses at position 10 for its FlagC1.
                Return ConstantStore.Texts.GetText(52) '--Change 7 : Add case
            Case 23
                Return ConstantStore.Texts.GetText(65) '--Change 7 : Add case

            Case 24
                Return ConstantStore.Texts.GetText(1696) '--Change 7 : Add case

            Case 25
                Return ConstantStore.Texts.GetText(2832) '--Change 7 : Add case
            Case 26
                Return ConstantStore.Texts.GetText(2926) '--Change 7 : Add case
            Case 27
                Return ConstantStore.Texts.GetText(78) '--Change 7 : Add case
            Case 28
                Return ConstantStore.Texts.GetText(91) '--Change 7 : Add case
            Case 29
                Return ConstantStore.Texts.GetText(1709) '--Change 7 : Add case
            Case 30
                Return ConstantStore.Texts.GetText(2345) '--Change 7 : Add case
            Case 31
                Return ConstantStore.Texts.GetText(2845) '--Change 7 : Add case

        End Select
        ' Positions outside 0 to 31 have no name and return Nothing.
        Return Nothing                                                                                      'Intellisense helps
    End Function
   
End Class
