Imports System.Data.OleDb

''' <summary>
''' Each column of the CHG_7 row has a fixed position number, from Id at 0 to FlagN3 at 27.
''' CurrObjOleDataType, CurrObjVal and GetObjName all switch on the inherited Pvt_Position. For any
''' one position they therefore give that column's OleDb type, its current value and its form
''' fragment together. Because the class is Serializable and no field is marked NonSerialized, all
''' of its private fields go with an instance when it is serialized.
''' </summary>
<System.Serializable()> Public Class CHG_7
    Inherits Entity_BaseClass
    ''' <summary>
    ''' Every field starts at its language default until a setter fills it, so strings are Nothing
    ''' and numbers are 0.
    ''' </summary>
    Public Sub New()
        MyBase.New("CHG_7") 'TableName of Data in Class
    End Sub


    ''' <summary>
    ''' Fields are declared in position order, and the case numbers in the three overrides follow
    ''' that order. Moving, inserting or removing a field means renumbering the matching case in all
    ''' three. Otherwise one position would pair one column's type with another column's value or
    ''' form fragment.
    ''' </summary>
    Private PVT_Id As Int64
    ''' <summary>
    ''' Position 1 sends S_No as SmallInt, so although the field is an Integer, the values that go
    ''' to that column should stay between -32768 and 32767.
    ''' </summary>
    Private PVT_S_No As Integer
    Private PVT_ChargeId As String
    ''' <summary>
    ''' Date_Creation and the other date fields, Delay_Date included, are held as Double and passed
    ''' as OleDb Double with no conversion in this class. The form shows each one as a plain text
    ''' input, so any parsing into a Double happens outside this class.
    ''' </summary>
    Private PVT_Date_Creation As Double
    Private PVT_Date_Ragistrion As Double
    Private PVT_Short_Dec_pro_Chrg As String
    Private PVT_Period As String
    ''' <summary>
    ''' Amount is position 7 and goes to the database as an OleDb Double.
    ''' </summary>
    Private PVT_Amount As Double
    Private PVT_Name As String
    Private PVT_Address As String
    Private PVT_Term_Condition As String
    Private PVT_Deciprition As String
    Private PVT_Date_Modification As Double
    Private PVT_Date_Modification_reg As Double
    Private PVT_Desciprition_Modify As String
    Private PVT_Particular_Modify As String
    Private PVT_Date_Satisfication As Double
    Private PVT_Date_reg_Satisfication As Double
    Private PVT_Delay_Date As Double
    Private PVT_Delay_Fact As String
    Private PVT_Reasion_Delay As String
    ''' <summary>
    ''' Fyear is position 21 and, like S_No, is declared SmallInt, so the same -32768 to 32767 range
    ''' applies to what is stored.
    ''' </summary>
    Private PVT_Fyear As Integer
    ''' <summary>
    ''' FlagC1 to FlagC3 are positions 22 to 24 as VarWChar, and FlagN1 to FlagN3 are positions 25
    ''' to 27 as Double. Nothing in this class reads or sets them beyond the plain properties, and
    ''' their form labels are simply Flag C1 to Flag N3.
    ''' </summary>
    Private PVT_FlagC1 As String
    Private PVT_FlagC2 As String
    Private PVT_FlagC3 As String
    Private PVT_FlagN1 As Double
    Private PVT_FlagN2 As Double
    Private PVT_FlagN3 As Double
    ''' <summary>
    ''' Id is position 0, the only Int64 column, sent as BigInt. GetObjName renders it as a hidden
    ''' input with no label.
    ''' </summary>
    Public Property Id() As Int64
        Get
            Return PVT_Id
        End Get
        Set(ByVal value As Int64)
            PVT_Id = value
        End Set
    End Property
    ''' <summary>
    ''' This property and every one below store and return the backing field unchanged, with no
    ''' validation, trimming or range check, so a caller can set any value the .NET type allows.
    ''' </summary>
    Public Property S_No() As Integer
        Get
            Return PVT_S_No
        End Get
        Set(ByVal value As Integer)
            PVT_S_No = value
        End Set
    End Property
    Public Property ChargeId() As String
        Get
            Return PVT_ChargeId
        End Get
        Set(ByVal value As String)
            PVT_ChargeId = value
        End Set
    End Property
    Public Property Date_Creation() As Double
        Get
            Return PVT_Date_Creation
        End Get
        Set(ByVal value As Double)
            PVT_Date_Creation = value
        End Set
    End Property
    Public Property Date_Ragistrion() As Double
        Get
            Return PVT_Date_Ragistrion
        End Get
        Set(ByVal value As Double)
            PVT_Date_Ragistrion = value
        End Set
    End Property
    Public Property Short_Dec_pro_Chrg() As String
        Get
            Return PVT_Short_Dec_pro_Chrg
        End Get
        Set(ByVal value As String)
            PVT_Short_Dec_pro_Chrg = value
        End Set
    End Property
    Public Property Period() As String
        Get
            Return PVT_Period
        End Get
        Set(ByVal value As String)
            PVT_Period = value
        End Set
    End Property
    Public Property Amount() As Double
        Get
            Return PVT_Amount
        End Get
        Set(ByVal value As Double)
            PVT_Amount = value
        End Set
    End Property
    Public Property Name() As String
        Get
            Return PVT_Name
        End Get
        Set(ByVal value As String)
            PVT_Name = value
        End Set
    End Property
    Public Property Address() As String
        Get
            Return PVT_Address
        End Get
        Set(ByVal value As String)
            PVT_Address = value
        End Set
    End Property
    Public Property Term_Condition() As String
        Get
            Return PVT_Term_Condition
        End Get
        Set(ByVal value As String)
            PVT_Term_Condition = value
        End Set
    End Property
    Public Property Deciprition() As String
        Get
            Return PVT_Deciprition
        End Get
        Set(ByVal value As String)
            PVT_Deciprition = value
        End Set
    End Property
    Public Property Date_Modification() As Double
        Get
            Return PVT_Date_Modification
        End Get
        Set(ByVal value As Double)
            PVT_Date_Modification = value
        End Set
    End Property
    Public Property Date_Modification_reg() As Double
        Get
            Return PVT_Date_Modification_reg
        End Get
        Set(ByVal value As Double)
            PVT_Date_Modification_reg = value
        End Set
    End Property
    Public Property Desciprition_Modify() As String
        Get
            Return PVT_Desciprition_Modify
        End Get
        Set(ByVal value As String)
            PVT_Desciprition_Modify = value
        End Set
    End Property
    Public Property Particular_Modify() As String
        Get
            Return PVT_Particular_Modify
        End Get
        Set(ByVal value As String)
            PVT_Particular_Modify = value
        End Set
    End Property
    Public Property Date_Satisfication() As Double
        Get
            Return PVT_Date_Satisfication
        End Get
        Set(ByVal value As Double)
            PVT_Date_Satisfication = value
        End Set
    End Property
    Public Property Date_reg_Satisfication() As Double
        Get
            Return PVT_Date_reg_Satisfication
        End Get
        Set(ByVal value As Double)
            PVT_Date_reg_Satisfication = value
        End Set
    End Property
    Public Property Delay_Date() As Double
        Get
            Return PVT_Delay_Date
        End Get
        Set(ByVal value As Double)
            PVT_Delay_Date = value
        End Set
    End Property
    Public Property Delay_Fact() As String
        Get
            Return PVT_Delay_Fact
        End Get
        Set(ByVal value As String)
            PVT_Delay_Fact = value
        End Set
    End Property
    Public Property Reasion_Delay() As String
        Get
            Return PVT_Reasion_Delay
        End Get
        Set(ByVal value As String)
            PVT_Reasion_Delay = value
        End Set
    End Property
    Public Property Fyear() As Integer
        Get
            Return PVT_Fyear
        End Get
        Set(ByVal value As Integer)
            PVT_Fyear = value
        End Set
    End Property
    Public Property FlagC1() As String
        Get
            Return PVT_FlagC1
        End Get
        Set(ByVal value As String)
            PVT_FlagC1 = value
        End Set
    End Property
    Public Property FlagC2() As String
        Get
            Return PVT_FlagC2
        End Get
        Set(ByVal value As String)
            PVT_FlagC2 = value
        End Set
    End Property
    Public Property FlagC3() As String
        Get
            Return PVT_FlagC3
        End Get
        Set(ByVal value As String)
            PVT_FlagC3 = value
        End Set
    End Property
    Public Property FlagN1() As Double
        Get
            Return PVT_FlagN1
        End Get
        Set(ByVal value As Double)
            PVT_FlagN1 = value
        End Set
    End Property
    Public Property FlagN2() As Double
        Get
            Return PVT_FlagN2
        End Get
        Set(ByVal value As Double)
            PVT_FlagN2 = value
        End Set
    End Property
    Public Property FlagN3() As Double
        Get
            Return PVT_FlagN3
        End Get
        Set(ByVal value As Double)
            PVT_FlagN3 = value
        End Set
    End Property

    ''' <summary>
    ''' Returns the OleDbType for the column at the current position: the Int64 Id maps to BigInt,
    ''' Integer fields to SmallInt, Double fields to Double and String fields to VarWChar. For
    ''' example, position 7 returns Double for Amount and position 8 returns VarWChar for Name. A
    ''' position outside 0 to 27 matches no case, so the function ends without a Return and yields
    ''' the enum's zero value, OleDbType.Empty.
    ''' </summary>
    Public Overloads Overrides Function CurrObjOleDataType() As System.Data.OleDb.OleDbType
        ' The case numbers here must stay aligned with those in CurrObjVal and GetObjName. Each of
        ' the three lists covers exactly 0 to 27 and has no Case Else.
        Select Case Me.Pvt_Position
            Case 0
                Return OleDbType.BigInt
            Case 1
                Return OleDbType.SmallInt
            Case 2
                Return OleDbType.VarWChar
            Case 3
                Return OleDbType.Double
            Case 4
                Return OleDbType.Double
            Case 5
                Return OleDbType.VarWChar
            Case 6
                Return OleDbType.VarWChar
            Case 7
                ' Position 7 is Amount, the first Double column that is not a date.
                Return OleDbType.Double
            Case 8
                Return OleDbType.VarWChar
            Case 9
                Return OleDbType.VarWChar
            Case 10
                Return OleDbType.VarWChar
            Case 11
                Return OleDbType.VarWChar
            Case 12
                ' Positions 12 to 18 are the modification, satisfaction and delay dates, all
                ' Double, except 14 and 15, which are the two modification texts as VarWChar.
                Return OleDbType.Double
            Case 13
                Return OleDbType.Double
            Case 14
                Return OleDbType.VarWChar
            Case 15
                Return OleDbType.VarWChar
            Case 16
                Return OleDbType.Double
            Case 17
                Return OleDbType.Double
            Case 18
                Return OleDbType.Double
            Case 19
                Return OleDbType.VarWChar
            Case 20
                Return OleDbType.VarWChar
            Case 21
                ' Position 21 is Fyear, the second SmallInt column after S_No at position 1.
                Return OleDbType.SmallInt
            Case 22
                Return OleDbType.VarWChar
            Case 23
                Return OleDbType.VarWChar
            Case 24
                Return OleDbType.VarWChar
            Case 25
                ' Positions 25 to 27 are the numeric flags FlagN1 to FlagN3.
                Return OleDbType.Double
            Case 26
                Return OleDbType.Double
            Case 27
                Return OleDbType.Double
        End Select
    End Function

    ''' <summary>
    ''' Returns the backing field for the current position as an Object, so Int64, Integer and
    ''' Double fields come back boxed and a String field never set comes back as Nothing. For
    ''' example, position 2 returns PVT_ChargeId and position 21 returns PVT_Fyear as a boxed
    ''' Integer. A position outside 0 to 27 matches no case and returns Nothing.
    ''' </summary>
    Public Overloads Overrides Function CurrObjVal() As Object
        Select Case Me.Pvt_Position
            Case 0
                Return Me.PVT_Id
            Case 1
                Return Me.PVT_S_No
            Case 2
                Return Me.PVT_ChargeId
            Case 3
                Return Me.PVT_Date_Creation
            Case 4
                Return Me.PVT_Date_Ragistrion
            Case 5
                Return Me.PVT_Short_Dec_pro_Chrg
            Case 6
                Return Me.PVT_Period
            Case 7
                Return Me.PVT_Amount
            Case 8
                Return Me.PVT_Name
            Case 9
                Return Me.PVT_Address
            Case 10
                Return Me.PVT_Term_Condition
            Case 11
                Return Me.PVT_Deciprition
            Case 12
                Return Me.PVT_Date_Modification
            Case 13
                Return Me.PVT_Date_Modification_reg
            Case 14
                Return Me.PVT_Desciprition_Modify
            Case 15
                Return Me.PVT_Particular_Modify
            Case 16
                Return Me.PVT_Date_Satisfication
            Case 17
                Return Me.PVT_Date_reg_Satisfication
            Case 18
                Return Me.PVT_Delay_Date
            Case 19
                Return Me.PVT_Delay_Fact
            Case 20
                Return Me.PVT_Reasion_Delay
            Case 21
                Return Me.PVT_Fyear
            Case 22
                Return Me.PVT_FlagC1
            Case 23
                Return Me.PVT_FlagC2
            Case 24
                Return Me.PVT_FlagC3
            Case 25
                Return Me.PVT_FlagN1
            Case 26
                Return Me.PVT_FlagN2
            Case 27
                Return Me.PVT_FlagN3
        End Select
    End Function
    ''' <summary>
    ''' Returns the form fragment for the current position as a string inside an Object. The
    ''' fragment is an li whose field attribute is the property name, holding a label with id _lbl_
    ''' plus that name and a text input with id _txt_ plus that name. It carries no value, so
    ''' CurrObjVal is the only source of the column's data. A position outside 0 to 27 returns
    ''' Nothing. Label text is written separately from the name; for example, position 4 labels
    ''' Date_Ragistrion as Date of Registration.
    ''' </summary>
    Public Overloads Overrides Function GetObjName() As Object
        Select Case Me.Pvt_Position
            Case 0
                ' Position 0 breaks the pattern: it is a hidden input with id _li_Id, with no
                ' label and no _txt_ input.
                Return "<li field='Id'><input type='Hidden' id='_li_Id' /> </li>"
            Case 1
                Return "<li field='S_No'><label id='_lbl_S_No'>Sr.No</label> <input type='text' id='_txt_S_No' /></li>"
            Case 2
                Return "<li field='ChargeId'><label id='_lbl_ChargeId'>Charge Id</label> <input type='text' id='_txt_ChargeId' /></li>"
            Case 3
                Return "<li field='Date_Creation'> <label id='_lbl_Date_Creation'>Date of Creation</label><input type='text' id='_txt_Date_Creation' /></li>"
            Case 4
                Return "<li field='Date_Ragistrion'><label id='_lbl_Date_Ragistrion'>Date of Registration</label> <input type='text' id='_txt_Date_Ragistrion' /></li>"
            Case 5
                Return "<li field='Short_Dec_pro_Chrg'><label id='_lbl_Short_Dec_pro_Chrg'>Short Description of Prop Charge</label> <input type='text' id='_txt_Short_Dec_pro_Chrg' /></li>"
            Case 6
                Return "<li field='Period'><label id='_lbl_Period'>Period</label> <input type='text' id='_txt_Period' /></li>"
            Case 7
                Return "<li field='Amount'> <label id='_lbl_Amount'>Amount Secured by Cahrge</label> <input type='text' id='_txt_Amount' /></li>"
            Case 8
                Return "<li field='Name'> <label id='_lbl_Name'>Name of Secured</label> <input type='text' id='_txt_Name' /></li>"
            Case 9
                Return "<li field='Address'> <label id='_lbl_Address'>Credit Address</label><input type='text' id='_txt_Address' /></li>"
            Case 10
                Return "<li field='Term_Condition'> <label id='_lbl_Term_Condition'>Term and Codition</label> <input type='text' id='_txt_Term_Condition' /></li>"
            Case 11
                Return "<li field='Deciprition'><label id='_lbl_Deciprition'>Decription</label> <input type='text' id='_txt_Deciprition' /></li>"
            Case 12
                Return "<li field='Date_Modification'><label id='_lbl_Date_Modification'> Date of Modification</label> <input type='text' id='_txt_Date_Modification' /></li>"
            Case 13
                Return "<li field='Date_Modification_reg'> <label id='_lbl_Date_Modification_reg'>Date of Modification regis</label><input type='text' id='_txt_Date_Modification_reg' /></li>"
            Case 14
                Return "<li field='Desciprition_Modify'> <label id='_lbl_Desciprition_Modify'>Description of Modif </label><input type='text' id='_txt_Desciprition_Modify' /></li>"
            Case 15
                Return "<li field='Particular_Modify'><label id='_lbl_Particular_Modify'>Particular of Modifi</label> <input type='text' id='_txt_Particular_Modify' /></li>"
            Case 16
                Return "<li field='Date_Satisfication'><label id='_lbl_Date_Satisfication'>Date of Satisfication </label><input type='text' id='_txt_Date_Satisfication' /></li>"
            Case 17
                Return "<li field='Date_reg_Satisfication'> <label id='_lbl_Date_reg_Satisfication'>Date of registration Satisf</label> <input type='text' id='_txt_Date_reg_Satisfication' /></li>"
            Case 18
                Return "<li field='Delay_Date'> <label id='_lbl_Delay_Date'>Delay in Filling </label> <input type='text' id='_txt_Delay_Date' /></li>"
            Case 19
                Return "<li field='Delay_Fact'> <label id='_lbl_Delay_Fact'>Factor of Delay </label><input type='text' id='_txt_Delay_Fact' /></li>"
            Case 20
                Return "<li field='Reasion_Delay'> <label id='_lbl_Reasion_Delay'>Reason For delay of Filling </label><input type='text' id='_txt_Reasion_Delay' /></li>"
            Case 21
                Return "<li field='Fyear'><label id='_lbl_Fyear'> F.Year</label> <input type='text' id='_txt_Fyear' /></li>"
            Case 22
                Return "<li field='FlagC1'><label id='_lbl_FlagC1'>Flag C1</label> <input type='text' id='_txt_FlagC1' /></li>"
            Case 23
                Return "<li field='FlagC2'><label id='_lbl_FlagC2'>Flag C2</label> <input type='text' id='_txt_FlagC2' /></li>"
            Case 24
                Return "<li field='FlagC3'><label id='_lbl_FlagC3'>Flag C3</label> <input type='text' id='_txt_FlagC3' /></li>"
            Case 25
                Return "<li field='FlagN1'><label id='_lbl_FlagN1'>Flag N1</label><input type='text' id='_txt_FlagN1' /></li>"
            Case 26
                Return "<li field='FlagN2'><label id='_lbl_FlagN2'>Flag N2</label> <input type='text' id='_txt_FlagN2' /></li>"
            Case 27
                ' Position 27 is the last case; a new column would need case 28 here and in both
                ' functions above.
                Return "<li field='FlagN3'><label id='_lbl_FlagN3'>Flag N3</label> <input type='text' id='_txt_FlagN3' /></li>"
        End Select
    End Function
End Class
