''' <summary>
''' As with the other rows, Serializable carries the private fields, including _Type behind the
''' bracketed Type property.
''' </summary>
<Serializable()> _
Public Class Form23_Liquidator
	Inherits Entity_BaseClass
	Public Sub New()
		' The 20 equals positions 0 through 19 handled in the lookups below, the widest row of
		' these classes.
		MyBase.New(20)
	End Sub

	''' <summary>
	''' ID is a Long here and maps to OleDbType.BigInt, while Form1 holds its ID as an Integer, so a
	''' value above 2,147,483,647 fits this row but not that one.
	''' </summary>
	Dim _ID As Long = 0
	Public Property ID() As Long 
		 Get
			  Return _ID
		 End Get
		 Set (byVal Value As Long )
			  _ID = Value
		 End Set
	End Property

	''' <summary>
	''' Amount is a Double sent as OleDbType.Double at position 1, the same slot it has in Form1.
	''' </summary>
	Dim _Amount As Double = 0.00
	Public Property Amount() As Double 
		 Get
			  Return _Amount
		 End Get
		 Set (ByVal Value As Double )
			  _Amount = Value
		 End Set
	End Property

	Dim _ElementName As String = ""
	Public Property ElementName() As String
		 Get
			  Return _ElementName
		 End Get
		 Set (ByVal Value As String )
			  _ElementName = Value
		 End Set
	End Property

	''' <summary>
	''' FYear is also a Long and BigInt here, at position 3, where Form1 uses Integer.
	''' </summary>
	Dim _FYear As Long = 0
	Public Property FYear() As Long 
		 Get
			  Return _FYear
		 End Get
		 Set (byVal Value As Long )
			  _FYear = Value
		 End Set
	End Property

	Dim _FrmType As String = ""
	Public Property FrmType() As String
		 Get
			  Return _FrmType
		 End Get
		 Set (ByVal Value As String )
			  _FrmType = Value
		 End Set
	End Property

	''' <summary>
	''' DataInput1 to DataInput9 are strings at positions 5 to 13, all sent as VarChar.
	''' </summary>
	Dim _DataInput1 As String = ""
	Public Property DataInput1() As String
		 Get
			  Return _DataInput1
		 End Get
		 Set (ByVal Value As String )
			  _DataInput1 = Value
		 End Set
	End Property

	Dim _DataInput2 As String = ""
	Public Property DataInput2() As String
		 Get
			  Return _DataInput2
		 End Get
		 Set (ByVal Value As String )
			  _DataInput2 = Value
		 End Set
	End Property

	Dim _DataInput3 As String = ""
	Public Property DataInput3() As String
		 Get
			  Return _DataInput3
		 End Get
		 Set (ByVal Value As String )
			  _DataInput3 = Value
		 End Set
	End Property

	Dim _DataInput4 As String = ""
	Public Property DataInput4() As String
		 Get
			  Return _DataInput4
		 End Get
		 Set (ByVal Value As String )
			  _DataInput4 = Value
		 End Set
	End Property

	Dim _DataInput5 As String = ""
	Public Property DataInput5() As String
		 Get
			  Return _DataInput5
		 End Get
		 Set (ByVal Value As String )
			  _DataInput5 = Value
		 End Set
	End Property

	Dim _DataInput6 As String = ""
	Public Property DataInput6() As String
		 Get
			  Return _DataInput6
		 End Get
		 Set (ByVal Value As String )
			  _DataInput6 = Value
		 End Set
	End Property

	Dim _DataInput7 As String = ""
	Public Property DataInput7() As String
		 Get
			  Return _DataInput7
		 End Get
		 Set (ByVal Value As String )
			  _DataInput7 = Value
		 End Set
	End Property

	Dim _DataInput8 As String = ""
	Public Property DataInput8() As String
		 Get
			  Return _DataInput8
		 End Get
		 Set (ByVal Value As String )
			  _DataInput8 = Value
		 End Set
	End Property

	Dim _DataInput9 As String = ""
	Public Property DataInput9() As String
		 Get
			  Return _DataInput9
		 End Get
		 Set (ByVal Value As String )
			  _DataInput9 = Value
		 End Set
	End Property

	''' <summary>
	''' The property name is bracketed because Type is a Visual Basic keyword; the backing field
	''' needs no brackets, and GetObjName returns the plain text "Type" for position 14.
	''' </summary>
	Dim _Type As String = ""
	Public Property [Type]() As String
		 Get
			  Return _Type
		 End Get
		 Set (ByVal Value As String )
			  _Type = Value
		 End Set
	End Property

	Dim _FlagC1 As String = ""
	Public Property FlagC1() As String
		 Get
			  Return _FlagC1
		 End Get
		 Set (ByVal Value As String )
			  _FlagC1 = Value
		 End Set
	End Property

	Dim _FlagC2 As String = ""
	Public Property FlagC2() As String
		 Get
			  Return _FlagC2
		 End Get
		 Set (ByVal Value As String )
			  _FlagC2 = Value
		 End Set
	End Property

	''' <summary>
	''' FlagN1 to FlagN3 are Doubles at positions 17 to 19.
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
	''' <summary>
	''' Returns the property at the inherited Pvt_Position; for example position 14 returns the Type
	''' string, with VarChar and "Type" from the other two lookups, and position 3 returns FYear
	''' boxed as a Long.
	''' </summary>
	Public Overrides Function CurrObjVal() As Object
		 Select Pvt_Position
			 Case 0
				 Return ID
			 Case 1
				 Return Amount
			 Case 2
				 Return ElementName
			 Case 3
                Return FYear
			 Case 4
                Return FrmType
			 Case 5
				 Return DataInput1
			 Case 6
				 Return DataInput2
			 Case 7
				 Return DataInput3
			 Case 8
				 Return DataInput4
			 Case 9
				 Return DataInput5
			 Case 10
				 Return DataInput6
			 Case 11
				 Return DataInput7
			 Case 12
				 Return DataInput8
			 Case 13
				 Return DataInput9
			 Case 14
				 Return [Type]
			 Case 15
				 Return FlagC1
			 Case 16
				 Return FlagC2
			 Case 17
                Return FlagN1
			 Case 18
                Return FlagN2
			 Case 19
                Return FlagN3
			 ' Positions outside 0 to 19 give Nothing.
			 Case Else
				  Return Nothing
		 End Select
	End Function
	''' <summary>
	''' Only positions 0 and 3 are BigInt, for the Long ID and FYear; positions 1 and 17 to 19 are
	''' Double and every other position is VarChar, and each case must keep matching the property
	''' CurrObjVal returns at that position.
	''' </summary>
	Public Overrides Function CurrObjOleDataType() As System.Data.OleDb.OleDbType
		 Select Pvt_Position
		 	 Case 0
                Return OleDb.OleDbType.BigInt
			 Case 1
                Return OleDb.OleDbType.Double
			 Case 2
                Return OleDb.OleDbType.VarChar
			 Case 3
                Return OleDb.OleDbType.BigInt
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
                Return OleDb.OleDbType.VarChar
			 Case 12
                Return OleDb.OleDbType.VarChar
			 Case 13
                Return OleDb.OleDbType.VarChar
			 Case 14
                Return OleDb.OleDbType.VarChar
			 Case 15
                Return OleDb.OleDbType.VarChar
			 Case 16
                Return OleDb.OleDbType.VarChar
			 Case 17
                Return OleDb.OleDbType.Double
			 Case 18
                Return OleDb.OleDbType.Double
			 Case 19
                Return OleDb.OleDbType.Double
			 Case Else
				 ' Because the result is an enum, Nothing turns into OleDbType.Empty.
				 Return Nothing
		 End Select
	End Function
	''' <summary>
	''' Column names spell the property names, with "Type" unbracketed since here it is only string
	''' text.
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
                Return "DataInput1"
			 Case 6
                Return "DataInput2"
			 Case 7
                Return "DataInput3"
			 Case 8
                Return "DataInput4"
			 Case 9
                Return "DataInput5"
			 Case 10
                Return "DataInput6"
			 Case 11
                Return "DataInput7"
			 Case 12
                Return "DataInput8"
			 Case 13
                Return "DataInput9"
			 Case 14
                Return "Type"
			 Case 15
                Return "FlagC1"
			 Case 16
                Return "FlagC2"
			 Case 17
                Return "FlagN1"
			 Case 18
                Return "FlagN2"
			 Case 19
                Return "FlagN3"
			 Case Else
				  Return Nothing
		 End Select
	End Function
End Class
