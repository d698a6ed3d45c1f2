Imports System.Data.OleDb

''' <summary>
''' Form_SH2 uses the same scheme as the charge record in this namespace: each column has a fixed
''' position, from Id at 0 to FlagN3 at 23. CurrObjOleDataType, CurrObjVal and GetObjName all switch
''' on the inherited Pvt_Position, so one position yields the column's type, value and form fragment
''' together. The class is Serializable, so all of its private fields travel with an instance when
''' it is serialized.
''' </summary>
<System.Serializable()> Public Class Form_SH2
    Inherits Entity_BaseClass

    ''' <summary>
    ''' Every field starts at its default until set, so strings are Nothing and numbers are 0.
    ''' </summary>
    Public Sub New()
        MyBase.New("Form_SH2") 'TableName of Data in Class
    End Sub


    ''' <summary>
    ''' Fields are declared in position order, Id at 0 through FlagN3 at 23, and the case numbers in
    ''' the three overrides follow that order. Inserting or moving a field means renumbering the
    ''' matching case in all three.
    ''' </summary>
    Private PVT_Id As Int64
    Private PVT_S_No As Integer
    Private PVT_Folio_No As String
    Private PVT_P_Name As String
    ''' <summary>
    ''' Date_of_Issue, Date_original_Share and Date_Duplicate are held as Integer and declared
    ''' SmallInt at positions 4, 6 and 11, so the stored values must fit -32768 to 32767. No
    ''' conversion from a calendar date happens in this class.
    ''' </summary>
    Private PVT_Date_of_Issue As Integer
    Private PVT_Class_Share As String
    Private PVT_Date_original_Share As Integer
    Private PVT_Original_Share As String
    ''' <summary>
    ''' The three share counts, Total_Num_Share, No_Sh_Applicable and Total_No_Sh_Dup, are Double at
    ''' positions 8, 13 and 16, and nothing here relates them to each other.
    ''' </summary>
    Private PVT_Total_Num_Share As Double
    ''' <summary>
    ''' Distinctive_From and Distinctive_To are strings at positions 9 and 10, so this class neither
    ''' checks nor implies any numeric ordering between the two bounds.
    ''' </summary>
    Private PVT_Distinctive_From As String
    Private PVT_Distinctive_To As String
    Private PVT_Date_Duplicate As Integer
    Private PVT_Resion_Duplicate As String
    Private PVT_No_Sh_Applicable As Double
    Private PVT_Ref_Member As String
    Private PVT_Remarks As String
    Private PVT_Total_No_Sh_Dup As Double
    ''' <summary>
    ''' FYear is position 17 and is declared SmallInt like S_No at position 1, so both must fit the
    ''' SmallInt range.
    ''' </summary>
    Private PVT_FYear As Integer
    ''' <summary>
    ''' The flags sit at positions 18 to 23 here, four lower than in the charge record: the three
    ''' strings go as VarWChar and the three Doubles as Double.
    ''' </summary>
    Private PVT_FlagC1 As String
    Private PVT_FlagC2 As String
    Private PVT_FlagC3 As String
    Private PVT_FlagN1 As Double
    Private PVT_FlagN2 As Double
    Private PVT_FlagN3 As Double
    ''' <summary>
    ''' Id is position 0, the only Int64 column, sent as BigInt and rendered by GetObjName as a
    ''' hidden input.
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
    ''' This property and those below are plain pass-throughs with no validation, trimming or range
    ''' check.
    ''' </summary>
    Public Property S_No() As Integer
        Get
            Return PVT_S_No
        End Get
        Set(ByVal value As Integer)
            PVT_S_No = value
        End Set
    End Property
    Public Property Folio_No() As String
        Get
            Return PVT_Folio_No
        End Get
        Set(ByVal value As String)
            PVT_Folio_No = value
        End Set
    End Property
    Public Property P_Name() As String
        Get
            Return PVT_P_Name
        End Get
        Set(ByVal value As String)
            PVT_P_Name = value
        End Set
    End Property
    Public Property Date_of_Issue() As Integer
        Get
            Return PVT_Date_of_Issue
        End Get
        Set(ByVal value As Integer)
            PVT_Date_of_Issue = value
        End Set
    End Property
    Public Property Class_Share() As String
        Get
            Return PVT_Class_Share
        End Get
        Set(ByVal value As String)
            PVT_Class_Share = value
        End Set
    End Property
    Public Property Date_original_Share() As Integer
        Get
            Return PVT_Date_original_Share
        End Get
        Set(ByVal value As Integer)
            PVT_Date_original_Share = value
        End Set
    End Property
    Public Property Original_Share() As String
        Get
            Return PVT_Original_Share
        End Get
        Set(ByVal value As String)
            PVT_Original_Share = value
        End Set
    End Property
    Public Property Total_Num_Share() As Double
        Get
            Return PVT_Total_Num_Share
        End Get
        Set(ByVal value As Double)
            PVT_Total_Num_Share = value
        End Set
    End Property
    Public Property Distinctive_From() As String
        Get
            Return PVT_Distinctive_From
        End Get
        Set(ByVal value As String)
            PVT_Distinctive_From = value
        End Set
    End Property
    Public Property Distinctive_To() As String
        Get
            Return PVT_Distinctive_To
        End Get
        Set(ByVal value As String)
            PVT_Distinctive_To = value
        End Set
    End Property
    Public Property Date_Duplicate() As Integer
        Get
            Return PVT_Date_Duplicate
        End Get
        Set(ByVal value As Integer)
            PVT_Date_Duplicate = value
        End Set
    End Property
    Public Property Resion_Duplicate() As String
        Get
            Return PVT_Resion_Duplicate
        End Get
        Set(ByVal value As String)
            PVT_Resion_Duplicate = value
        End Set
    End Property
    Public Property No_Sh_Applicable() As Double
        Get
            Return PVT_No_Sh_Applicable
        End Get
        Set(ByVal value As Double)
            PVT_No_Sh_Applicable = value
        End Set
    End Property
    Public Property Ref_Member() As String
        Get
            Return PVT_Ref_Member
        End Get
        Set(ByVal value As String)
            PVT_Ref_Member = value
        End Set
    End Property
    Public Property Remarks() As String
        Get
            Return PVT_Remarks
        End Get
        Set(ByVal value As String)
            PVT_Remarks = value
        End Set
    End Property
    Public Property Total_No_Sh_Dup() As Double
        Get
            Return PVT_Total_No_Sh_Dup
        End Get
        Set(ByVal value As Double)
            PVT_Total_No_Sh_Dup = value
        End Set
    End Property
    Public Property FYear() As Integer
        Get
            Return PVT_FYear
        End Get
        Set(ByVal value As Integer)
            PVT_FYear = value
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
    ''' Returns the OleDbType for the current position: Id maps to BigInt, Integer fields to
    ''' SmallInt, Double fields to Double and String fields to VarWChar. For example, position 4
    ''' returns SmallInt for Date_of_Issue and position 8 returns Double for Total_Num_Share. A
    ''' position outside 0 to 23 matches no case, so the function ends without a Return and yields
    ''' OleDbType.Empty, the enum's zero value.
    ''' </summary>
    Public Overloads Overrides Function CurrObjOleDataType() As System.Data.OleDb.OleDbType
        ' The cases cover exactly 0 to 23 with no Case Else and must stay aligned with CurrObjVal
        ' and GetObjName.
        Select Case Me.Pvt_Position
            Case 0
                Return OleDbType.BigInt
            Case 1
                Return OleDbType.SmallInt
            Case 2
                Return OleDbType.VarWChar
            Case 3
                Return OleDbType.VarWChar
            Case 4
                ' Position 4, like positions 6, 11 and 17, is an Integer field sent as SmallInt.
                Return OleDbType.SmallInt
            Case 5
                Return OleDbType.VarWChar
            Case 6
                Return OleDbType.SmallInt
            Case 7
                Return OleDbType.VarWChar
            Case 8
                Return OleDbType.Double
            Case 9
                Return OleDbType.VarWChar
            Case 10
                Return OleDbType.VarWChar
            Case 11
                Return OleDbType.SmallInt
            Case 12
                Return OleDbType.VarWChar
            Case 13
                Return OleDbType.Double
            Case 14
                Return OleDbType.VarWChar
            Case 15
                Return OleDbType.VarWChar
            Case 16
                Return OleDbType.Double
            Case 17
                Return OleDbType.SmallInt
            Case 18
                Return OleDbType.VarWChar
            Case 19
                Return OleDbType.VarWChar
            Case 20
                Return OleDbType.VarWChar
            Case 21
                Return OleDbType.Double
            Case 22
                Return OleDbType.Double
            Case 23
                Return OleDbType.Double
        End Select
    End Function

    ''' <summary>
    ''' Returns the backing field for the current position as an Object, boxing numeric fields and
    ''' giving Nothing for a String that was never set. For example, position 11 returns
    ''' PVT_Date_Duplicate as a boxed Integer, while CurrObjOleDataType reports SmallInt for the
    ''' same position. A position outside 0 to 23 returns Nothing.
    ''' </summary>
    Public Overloads Overrides Function CurrObjVal() As Object
        Select Case Me.Pvt_Position
            Case 0
                Return Me.PVT_Id
            Case 1
                Return Me.PVT_S_No
            Case 2
                Return Me.PVT_Folio_No
            Case 3
                Return Me.PVT_P_Name
            Case 4
                Return Me.PVT_Date_of_Issue
            Case 5
                Return Me.PVT_Class_Share
            Case 6
                Return Me.PVT_Date_original_Share
            Case 7
                Return Me.PVT_Original_Share
            Case 8
                Return Me.PVT_Total_Num_Share
            Case 9
                Return Me.PVT_Distinctive_From
            Case 10
                Return Me.PVT_Distinctive_To
            Case 11
                Return Me.PVT_Date_Duplicate
            Case 12
                Return Me.PVT_Resion_Duplicate
            Case 13
                Return Me.PVT_No_Sh_Applicable
            Case 14
                Return Me.PVT_Ref_Member
            Case 15
                Return Me.PVT_Remarks
            Case 16
                Return Me.PVT_Total_No_Sh_Dup
            Case 17
                Return Me.PVT_FYear
            Case 18
                Return Me.PVT_FlagC1
            Case 19
                Return Me.PVT_FlagC2
            Case 20
                Return Me.PVT_FlagC3
            Case 21
                Return Me.PVT_FlagN1
            Case 22
                Return Me.PVT_FlagN2
            Case 23
                Return Me.PVT_FlagN3
        End Select
    End Function
    ''' <summary>
    ''' Returns the li fragment for the current position: its field attribute is the property name,
    ''' and the label and input ids are _lbl_ and _txt_ followed by that name. The fragment holds no
    ''' value, so data comes only from CurrObjVal. Out-of-range positions return Nothing. For
    ''' example, position 13 gives field No_Sh_Applicable with the label Share Duplicate against
    ''' original share.
    ''' </summary>
    Public Overloads Overrides Function GetObjName() As Object
        Select Case Me.Pvt_Position
            Case 0
                ' Position 0 is a hidden input with id _li_Id and no label, unlike every other
                ' position.
                Return "<li field='Id'><input type='Hidden' id='_li_Id' /> </li>"
            Case 1
                Return "<li field='S_No'><label id='_lbl_S_No'>Sr.No</label> <input type='text' id='_txt_S_No' /></li>"
            Case 2
                Return "<li field='Folio_No'><label id='_lbl_Folio_No'>Folio No/DP XX00/00000000</label><input type='text' id='_txt_Folio_No' /> </li>"
            Case 3
                Return "<li field='P_Name'> <label id='_lbl_P_Name'>Name of Proposed/Actual Allotee</label><input type='text' id='_txt_P_Name' /> </li>"
            Case 4
                Return "<li field='Date_of_Issue'><label id='_lbl_Date_of_Issue'>Date of Issue of share Certificate</label><input type='text' id='_txt_Date_of_Issue' /></li>"
            Case 5
                Return "<li field='Class_Share'><label id='_lbl_Class_Share'>Class of Shares</label><input type='text' id='_txt_Class_Share' /></li>"
            Case 6
                Return "<li field='Date_original_Share'><label id='_lbl_Date_original_Share'>Date of Original Issue Of share Certif</label><input type='text' id='_txt_Date_original_Share' /></li>"
            Case 7
                Return "<li field='Original_Share'><label id='_lbl_Original_Share'>Original share certificate </label><input type='text' id='_txt_Original_Share' /></li>"
            Case 8
                Return "<li field='Total_Num_Share'><label id='_lbl_Total_Num_Share'>Total Number of Shares</label><input type='text' id='_txt_Total_Num_Share' /></li>"
            Case 9
                Return "<li field='Distinctive_From'><label id='_lbl_Distinctive_From'>Distinctive No(from)</label> <input type='text' id='_txt_Distinctive_From' /></li>"
            Case 10
                Return "<li field='Distinctive_To'><label id='_lbl_Distinctive_To'>Distinctive No(To)</label><input type='text' id='_txt_Distinctive_To' /></li>"
            Case 11
                Return "<li field='Date_Duplicate'><label id='_lbl_Date_Duplicate'>Date of Duplicate Share</label><input type='text' id='_txt_Date_Duplicate' /></li>"
            Case 12
                Return "<li field='Resion_Duplicate'><label id='_lbl_Resion_Duplicate'>Reason For Duplicate Share</label><input type='text' id='_txt_Resion_Duplicate' /></li>"
            Case 13
                Return "<li field='No_Sh_Applicable'><label id='_lbl_No_Sh_Applicable'>Share Duplicate against original share </label><input type='text' id='_txt_No_Sh_Applicable' /></li>"
            Case 14
                Return "<li field='Ref_Member'><label id='_lbl_Ref_Member'>Reference to Register of Members</label><input type='text' id='_txt_Ref_Member' /></li>"
            Case 15
                Return "<li field='Remarks'><label id='_lbl_Remarks'>Remarks(Eg.Sh lying in Demat A/C )</label><input type='text' id='_txt_Remarks' /></li>"
            Case 16
                Return "<li field='Total_No_Sh_Dup'><label id='_lbl_Total_No_Sh_Dup'>Total No Of Shares Duplicate</label><input type='text' id='_txt_Total_No_Sh_Dup' /></li>"
            Case 17
                Return "<li field='FYear'><label id='_lbl_FYear'> F.Year</label> <input type='text' id='_txt_FYear' /></li>"
            Case 18
                Return "<li field='FlagC1'><label id='_lbl_FlagC1'>Flag C1</label> <input type='text' id='_txt_FlagC1' /></li>"
            Case 19
                Return "<li field='FlagC2'><label id='_lbl_FlagC2'>Flag C2</label> <input type='text' id='_txt_FlagC2' /></li>"
            Case 20
                Return "<li field='FlagC3'><label id='_lbl_FlagC3'>Flag C3</label> <input type='text' id='_txt_FlagC3' /></li>"
            Case 21
                Return "<li field='FlagN1'><label id='_lbl_FlagN1'>Flag N1</label> <input type='text' id='_txt_FlagN1' /></li>"
            Case 22
                Return "<li field='FlagN2'><label id='_lbl_FlagN2'>Flag N2</label> <input type='text' id='_txt_FlagN2' /></li>"
            Case 23
                ' Position 23 is the last case; a new column needs case 24 here and in both
                ' functions above.
                Return "<li field='FlagN3'><label id='_lbl_FlagN3'>Flag N3</label> <input type='text' id='_txt_FlagN3' /></li>"
        End Select
    End Function
End Class
