<Serializable()> _
Public Class Form1_dir_Compdetails
	Inherits Entity_BaseClass
	Public Sub New()
		' The 17 equals the positions 0 through 16 handled in the three lookups below; this row
		' has no Amount or year column, so CIN sits at position 1 and DirectorId at 6.
		MyBase.New(17)
	End Sub

	''' <summary>
	''' Fields start at 0 or "" so an unset row never hands Nothing to the lookups for any of its
	''' own columns.
	''' </summary>
	Dim _Id As Integer = 0
	Public Property Id() As Integer 
		Get
			Return _Id
		End Get
		Set(ByVal value As Integer)
			_Id = value
		End Set
	End Property

	Dim _CIN As String = ""
	Public Property CIN() As String
		Get
			Return _CIN
		End Get
		Set(ByVal value As String)
			_CIN = value
		End Set
	End Property

	Dim _CompanyName As String = ""
	Public Property CompanyName() As String
		Get
			Return _CompanyName
		End Get
		Set(ByVal value As String)
			_CompanyName = value
		End Set
	End Property

	''' <summary>
	''' IsDirector, IsParmoter and IsShowDetails are Integers, not Booleans, and go out as
	''' OleDbType.Integer at positions 3, 4 and 5; nothing in this class limits them to particular
	''' values.
	''' </summary>
	Dim _IsDirector As Integer = 0
	Public Property IsDirector() As Integer 
		Get
			Return _IsDirector
		End Get
		Set(ByVal value As Integer)
			_IsDirector = value
		End Set
	End Property

	Dim _IsParmoter As Integer = 0
	Public Property IsParmoter() As Integer 
		Get
			Return _IsParmoter
		End Get
		Set(ByVal value As Integer)
			_IsParmoter = value
		End Set
	End Property

	Dim _IsShowDetails As Integer = 0
	Public Property IsShowDetails() As Integer 
		Get
			Return _IsShowDetails
		End Get
		Set(ByVal value As Integer)
			_IsShowDetails = value
		End Set
	End Property

	''' <summary>
	''' DirectorId is an Integer column at position 6.
	''' </summary>
	Dim _DirectorId As Integer = 0
	Public Property DirectorId() As Integer 
		Get
			Return _DirectorId
		End Get
		Set(ByVal value As Integer)
			_DirectorId = value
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

	Dim _FlagC3 As String = ""
	Public Property FlagC3() As String
		Get
			Return _FlagC3
		End Get
		Set(ByVal value As String)
			_FlagC3 = value
		End Set
	End Property

	Dim _FlagC4 As String = ""
	Public Property FlagC4() As String
		Get
			Return _FlagC4
		End Get
		Set(ByVal value As String)
			_FlagC4 = value
		End Set
	End Property

	Dim _FlagC5 As String = ""
	Public Property FlagC5() As String
		Get
			Return _FlagC5
		End Get
		Set(ByVal value As String)
			_FlagC5 = value
		End Set
	End Property

	''' <summary>
	''' FlagN1 to FlagN5 are Long here, unlike the Double numeric flags of the other rows, and pair
	''' with OleDbType.BigInt, the 64-bit integer type, at positions 12 to 16.
	''' </summary>
	Dim _FlagN1 As Long = 0
	Public Property FlagN1() As Long 
		Get
			Return _FlagN1
		End Get
		Set(ByVal value As Long)
			_FlagN1 = value
		End Set
	End Property

	Dim _FlagN2 As Long = 0
	Public Property FlagN2() As Long 
		Get
			Return _FlagN2
		End Get
		Set(ByVal value As Long)
			_FlagN2 = value
		End Set
	End Property

	Dim _FlagN3 As Long = 0
	Public Property FlagN3() As Long 
		Get
			Return _FlagN3
		End Get
		Set(ByVal value As Long)
			_FlagN3 = value
		End Set
	End Property

	Dim _FlagN4 As Long = 0
	Public Property FlagN4() As Long 
		Get
			Return _FlagN4
		End Get
		Set(ByVal value As Long)
			_FlagN4 = value
		End Set
	End Property

	Dim _FlagN5 As Long = 0
	Public Property FlagN5() As Long 
		Get
			Return _FlagN5
		End Get
		Set(ByVal value As Long)
			_FlagN5 = value
		End Set
	End Property
	''' <summary>
	''' Reads the property at the inherited Pvt_Position; for example position 6 returns DirectorId,
	''' which the type lookup reports as Integer and the name lookup as "DirectorId".
	''' </summary>
	Public Overrides Function CurrObjVal() As Object
		 Select Pvt_Position
			 Case 0
				 Return Id
			 Case 1
				 Return CIN
			 Case 2
				 Return CompanyName
			 Case 3
				 Return IsDirector
			 Case 4
				 Return IsParmoter
			 Case 5
				 Return IsShowDetails
			 Case 6
				 Return DirectorId
			 Case 7
				 Return FlagC1
			 Case 8
				 Return FlagC2
			 Case 9
				 Return FlagC3
			 Case 10
				 Return FlagC4
			 Case 11
				 Return FlagC5
			 Case 12
				 Return FlagN1
			 Case 13
				 Return FlagN2
			 Case 14
				 Return FlagN3
			 Case 15
				 Return FlagN4
			 Case 16
				 Return FlagN5
			 ' Positions above 16 or below 0 fall through to Nothing.
			 Case Else
				  Return Nothing
		 End Select
	End Function
	''' <summary>
	''' Each case must agree with the .NET type of the property at the same position in CurrObjVal:
	''' Integer for the Int32 columns, VarChar for the strings and BigInt for the Long flags.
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
				 Return OleDb.OleDbType.Integer
			 Case 4
				 Return OleDb.OleDbType.Integer
			 Case 5
				 Return OleDb.OleDbType.Integer
			 Case 6
				 Return OleDb.OleDbType.Integer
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
				 Return OleDb.OleDbType.BigInt
			 Case 13
				 Return OleDb.OleDbType.BigInt
			 Case 14
				 Return OleDb.OleDbType.BigInt
			 Case 15
				 Return OleDb.OleDbType.BigInt
			 Case 16
				 Return OleDb.OleDbType.BigInt
			 Case Else
				 ' Nothing converts to the zero value of OleDbType, which is OleDbType.Empty.
				 Return Nothing
		 End Select
	End Function
	''' <summary>
	''' Column names copy the property spellings, including IsParmoter, so renaming either a
	''' property or a database column means changing both.
	''' </summary>
	Public Overrides Function GetObjName() As Object
		 Select Pvt_Position
		 	 Case 0
				 Return "Id"
			 Case 1
				 Return "CIN"
			 Case 2
				 Return "CompanyName"
			 Case 3
				 Return "IsDirector"
			 Case 4
				 Return "IsParmoter"
			 Case 5
				 Return "IsShowDetails"
			 Case 6
				 Return "DirectorId"
			 Case 7
				 Return "FlagC1"
			 Case 8
				 Return "FlagC2"
			 Case 9
				 Return "FlagC3"
			 Case 10
				 Return "FlagC4"
			 Case 11
				 Return "FlagC5"
			 Case 12
				 Return "FlagN1"
			 Case 13
				 Return "FlagN2"
			 Case 14
				 Return "FlagN3"
			 Case 15
				 Return "FlagN4"
			 Case 16
				 Return "FlagN5"
			 Case Else
				  Return Nothing
		 End Select
	End Function
End Class
