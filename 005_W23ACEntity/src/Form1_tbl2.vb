<Serializable()> _
Public Class Form1_tbl2
	Inherits Entity_BaseClass
	Public Sub New()
		' The 12 matches positions 0 through 11 in the three lookups; this row carries five text
		' inputs, two string flags and three Double columns.
		MyBase.New(12)
	End Sub

	Dim _ID As Integer = 0
	Public Property ID() As Integer 
		Get
			Return _ID
		End Get
		Set(ByVal value As Integer)
			_ID = value
		End Set
	End Property

	Dim _FrmType As String = ""
	Public Property FrmType() As String
		Get
			Return _FrmType
		End Get
		Set(ByVal value As String)
			_FrmType = value
		End Set
	End Property

	''' <summary>
	''' DataInput1 to DataInput5 are strings at positions 2 to 6, all sent as VarChar.
	''' </summary>
	Dim _DataInput1 As String = ""
	Public Property DataInput1() As String
		Get
			Return _DataInput1
		End Get
		Set(ByVal value As String)
			_DataInput1 = value
		End Set
	End Property

	Dim _DataInput2 As String = ""
	Public Property DataInput2() As String
		Get
			Return _DataInput2
		End Get
		Set(ByVal value As String)
			_DataInput2 = value
		End Set
	End Property

	Dim _DataInput3 As String = ""
	Public Property DataInput3() As String
		Get
			Return _DataInput3
		End Get
		Set(ByVal value As String)
			_DataInput3 = value
		End Set
	End Property

	Dim _DataInput4 As String = ""
	Public Property DataInput4() As String
		Get
			Return _DataInput4
		End Get
		Set(ByVal value As String)
			_DataInput4 = value
		End Set
	End Property

	Dim _DataInput5 As String = ""
	Public Property DataInput5() As String
		Get
			Return _DataInput5
		End Get
		Set(ByVal value As String)
			_DataInput5 = value
		End Set
	End Property

	Dim _FlagC1 As String = ""
	Public Property FlagC1() As String
		Get
			Return _FlagC1
		End Get
		Set(ByVal value As String)
			_FlagC1 = value
		End Set
	End Property

	Dim _FlagC2 As String = ""
	Public Property FlagC2() As String
		Get
			Return _FlagC2
		End Get
		Set(ByVal value As String)
			_FlagC2 = value
		End Set
	End Property

	''' <summary>
	''' FlagN1 and FlagN2 are Doubles at positions 9 and 10.
	''' </summary>
	Dim _FlagN1 As Double = 0
	Public Property FlagN1() As Double 
		Get
			Return _FlagN1
		End Get
		Set(ByVal value As Double)
			_FlagN1 = value
		End Set
	End Property

	Dim _FlagN2 As Double = 0
	Public Property FlagN2() As Double 
		Get
			Return _FlagN2
		End Get
		Set(ByVal value As Double)
			_FlagN2 = value
		End Set
	End Property

	''' <summary>
	''' DelFlag is held as a Double and mapped to OleDbType.Double at position 11, the last
	''' position; it is stored like the other numeric flags and nothing in this class reads or tests
	''' it.
	''' </summary>
	Dim _DelFlag As Double = 0
	Public Property DelFlag() As Double 
		Get
			Return _DelFlag
		End Get
		Set(ByVal value As Double)
			_DelFlag = value
		End Set
	End Property
	''' <summary>
	''' Returns the property at the inherited Pvt_Position; position 11 returns DelFlag boxed as
	''' Object, matching the Double type and the "DelFlag" name that the other two lookups give for
	''' 11.
	''' </summary>
	Public Overrides Function CurrObjVal() As Object
		 Select Pvt_Position
			 Case 0
				 Return ID
			 Case 1
				 Return FrmType
			 Case 2
				 Return DataInput1
			 Case 3
				 Return DataInput2
			 Case 4
				 Return DataInput3
			 Case 5
				 Return DataInput4
			 Case 6
				 Return DataInput5
			 Case 7
				 Return FlagC1
			 Case 8
				 Return FlagC2
			 Case 9
				 Return FlagN1
			 Case 10
				 Return FlagN2
			 Case 11
				 Return DelFlag
			 Case Else
				  Return Nothing
		 End Select
	End Function
	''' <summary>
	''' Case order must track CurrObjVal: only ID is Integer, positions 1 to 8 are VarChar and
	''' positions 9 to 11 are Double.
	''' </summary>
	Public Overrides Function CurrObjOleDataType() As System.Data.OleDb.OleDbType
		 Select Pvt_Position
		 	 Case 0
				 Return OleDb.OleDbType.Integer
			 Case 1
				 Return OleDb.OleDbType.VarChar
			 Case 2
				 Return OleDb.OleDbType.VarChar
			 Case 3
				 Return OleDb.OleDbType.VarChar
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
				 Return OleDb.OleDbType.Double
			 Case 10
				 Return OleDb.OleDbType.Double
			 Case 11
				 Return OleDb.OleDbType.Double
			 ' As the result is an enum, Nothing becomes OleDbType.Empty.
			 Case Else
				 Return Nothing
		 End Select
	End Function
	''' <summary>
	''' Names match property names one to one, and positions outside 0 to 11 give Nothing.
	''' </summary>
	Public Overrides Function GetObjName() As Object
		 Select Pvt_Position
		 	 Case 0
				 Return "ID"
			 Case 1
				 Return "FrmType"
			 Case 2
				 Return "DataInput1"
			 Case 3
				 Return "DataInput2"
			 Case 4
				 Return "DataInput3"
			 Case 5
				 Return "DataInput4"
			 Case 6
				 Return "DataInput5"
			 Case 7
				 Return "FlagC1"
			 Case 8
				 Return "FlagC2"
			 Case 9
				 Return "FlagN1"
			 Case 10
				 Return "FlagN2"
			 Case 11
				 Return "DelFlag"
			 Case Else
				  Return Nothing
		 End Select
	End Function
End Class
