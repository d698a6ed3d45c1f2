''' <summary>
''' Serializable lets the runtime formatters save and restore an instance through its private
''' fields, so the underscore fields below are the state that is carried; renaming one changes the
''' serialized shape.
''' </summary>
<Serializable()> _
Public Class Form1
	Inherits Entity_BaseClass
	Public Sub New()
		' The 16 passed to the base equals the sixteen positions, 0 through 15, that CurrObjVal,
		' CurrObjOleDataType and GetObjName each handle, so adding or removing a column means
		' changing this number and all three Select blocks together.
		MyBase.New(16)
	End Sub

	''' <summary>
	''' Every field starts at zero or an empty string rather than Nothing, so a freshly built row
	''' reports 0, 0.0 or "" for each column until it is filled.
	''' </summary>
	Dim _ID As Integer=0
	Public Property ID() As Integer 
		 Get
			  Return _ID
		 End Get
		 Set (byVal Value As Integer )
			  _ID = Value
		 End Set
	End Property

	''' <summary>
	''' Amount is held as a Double and reported as OleDbType.Double at position 1, so it carries
	''' binary floating point rounding rather than exact decimals.
	''' </summary>
	Dim _Amount As Double= 0.00
	Public Property Amount() As Double 
		 Get
			  Return _Amount
		 End Get
		 Set (ByVal Value As Double )
			  _Amount = Value
		 End Set
	End Property

	Dim _ElementName As String=""
	Public Property ElementName() As String
		 Get
			  Return _ElementName
		 End Get
		 Set (ByVal Value As String )
			  _ElementName = Value
		 End Set
	End Property

	''' <summary>
	''' FYear is an Integer and maps to OleDbType.Integer at position 3.
	''' </summary>
	Dim _FYear As Integer=0
	Public Property FYear() As Integer 
		 Get
			  Return _FYear
		 End Get
		 Set (ByVal Value As Integer )
			  _FYear = Value
		 End Set
	End Property

	Dim _FrmType As String=""
	Public Property FrmType() As String
		 Get
			  Return _FrmType
		 End Get
		 Set (ByVal Value As String )
			  _FrmType = Value
		 End Set
	End Property

	Dim _DataInput As String=""
	Public Property DataInput() As String
		 Get
			  Return _DataInput
		 End Get
		 Set (ByVal Value As String )
			  _DataInput = Value
		 End Set
	End Property

	Dim _FlagC1 As String=""
	Public Property FlagC1() As String
		 Get
			  Return _FlagC1
		 End Get
		 Set (ByVal Value As String )
			  _FlagC1 = Value
		 End Set
	End Property

	Dim _FlagC2 As String=""
	Public Property FlagC2() As String
		 Get
			  Return _FlagC2
		 End Get
		 Set (ByVal Value As String )
			  _FlagC2 = Value
		 End Set
	End Property

	Dim _FlagC3 As String=""
	Public Property FlagC3() As String
		 Get
			  Return _FlagC3
		 End Get
		 Set (ByVal Value As String )
			  _FlagC3 = Value
		 End Set
	End Property

	Dim _FlagC4 As String=""
	Public Property FlagC4() As String
		 Get
			  Return _FlagC4
		 End Get
		 Set (ByVal Value As String )
			  _FlagC4 = Value
		 End Set
	End Property

	Dim _FlagC5 As String=""
	Public Property FlagC5() As String
		 Get
			  Return _FlagC5
		 End Get
		 Set (ByVal Value As String )
			  _FlagC5 = Value
		 End Set
	End Property

	''' <summary>
	''' FlagN1 through FlagN5 are Doubles here and take positions 11 to 15 with OleDbType.Double.
	''' </summary>
	Dim _FlagN1 As Double = 0.00
	Public Property FlagN1() As Double 
		 Get
			  Return _FlagN1
		 End Get
		 Set (ByVal Value As Double )
			  _FlagN1 = Value
		 End Set
	End Property

	Dim _FlagN2 As Double = 0.00
	Public Property FlagN2() As Double 
		 Get
			  Return _FlagN2
		 End Get
		 Set (ByVal Value As Double )
			  _FlagN2 = Value
		 End Set
	End Property

	Dim _FlagN3 As Double = 0.00
	Public Property FlagN3() As Double 
		 Get
			  Return _FlagN3
		 End Get
		 Set (ByVal Value As Double )
			  _FlagN3 = Value
		 End Set
	End Property

	Dim _FlagN4 As Double = 0.00
	Public Property FlagN4() As Double 
		 Get
			  Return _FlagN4
		 End Get
		 Set (ByVal Value As Double )
			  _FlagN4 = Value
		 End Set
	End Property

	Dim _FlagN5 As Double = 0.00
	Public Property FlagN5() As Double 
		 Get
			  Return _FlagN5
		 End Get
		 Set (ByVal Value As Double )
			  _FlagN5 = Value
		 End Set
	End Property
	''' <summary>
	''' Returns the value of the column at the inherited Pvt_Position, and value types such as ID or
	''' Amount come back boxed as Object; for example, with Pvt_Position at 1 this returns Amount,
	''' while CurrObjOleDataType gives Double and GetObjName gives "Amount" for the same position.
	''' </summary>
	Public Overrides Function CurrObjVal() As Object
		 Select Pvt_Position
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
			 ' Any position outside 0 to 15 yields Nothing instead of raising an error.
			 Case Else
				  Return Nothing
		 End Select
	End Function
	''' <summary>
	''' Gives the OLE DB type for the same position CurrObjVal reads, so each case must stay in line
	''' with the property returned there: Integer for ID and FYear, Double for Amount and FlagN1 to
	''' FlagN5, and VarChar for the strings.
	''' </summary>
	Public Overrides Function CurrObjOleDataType() As System.Data.OleDb.OleDbType
		 Select Pvt_Position
		 	 Case 0
                Return OleDb.OleDbType.Integer
			 Case 1
                Return OleDb.OleDbType.Double
			 Case 2
                Return OleDb.OleDbType.VarChar
			 Case 3
                Return OleDb.OleDbType.Integer
			 Case 4
                Return OleDb.OleDbType.VarChar
			 Case 5
                Return OleDb.OleDbType.VarChar
			 Case 6
                Return OleDb.OleDbType.VarChar
			 Case 7
                Return OleDb.OleDbType.VarChar
			 Case 8
                Return OleDb.OleDbType.VarChar
			 Case 9
                Return OleDb.OleDbType.VarChar
			 Case 10
                Return OleDb.OleDbType.VarChar
			 Case 11
                Return OleDb.OleDbType.Double
			 Case 12
                Return OleDb.OleDbType.Double
			 Case 13
                Return OleDb.OleDbType.Double
			 Case 14
                Return OleDb.OleDbType.Double
			 Case 15
                Return OleDb.OleDbType.Double
			 ' The function returns an enum, so Nothing here becomes the enum's zero value,
			 ' OleDbType.Empty, not a null reference.
			 Case Else
				 Return Nothing
		 End Select
	End Function
	''' <summary>
	''' Returns the database column name for the current position as a string inside an Object, and
	''' each name spells the matching property name exactly.
	''' </summary>
	Public Overrides Function GetObjName() As Object
		 Select Pvt_Position
			 Case 0
                Return "ID"
			 Case 1
                Return "Amount"
			 Case 2
                Return "ElementName"
			 Case 3
                Return "FYear"
			 Case 4
                Return "FrmType"
			 Case 5
                Return "DataInput"
			 Case 6
                Return "FlagC1"
			 Case 7
                Return "FlagC2"
			 Case 8
                Return "FlagC3"
			 Case 9
                Return "FlagC4"
			 Case 10
                Return "FlagC5"
			 Case 11
                Return "FlagN1"
			 Case 12
                Return "FlagN2"
			 Case 13
                Return "FlagN3"
			 Case 14
                Return "FlagN4"
			 Case 15
                Return "FlagN5"
			 ' Out of range positions give Nothing, as in the other two lookups.
			 Case Else
				  Return Nothing
		 End Select
	End Function
End Class
