''' <summary>
''' Record for officer ranks with a charge-holder text and a MasterId, persisted through the same
''' position-based value, type and name lookups as the other records.
''' </summary>
<Serializable()> _
Public Class Tbl_Rank
	Inherits Entity_BaseClass

#Region "Property Location Enumerator.. For Indexing Each Property.."


#End Region

#Region "Properties.."
	''' <summary>
	''' Ten fields map to ten m_Tbl_Rank positions. Text fields box as String and numbers as Int64
	''' when CurrObjVal returns them.
	''' </summary>
	Private _Id As Int64
	Private _Rank As String
	Private _Charegeholder As String
	Private _FlagC1 As String
	Private _FlagC2 As String
	Private _FlagC3 As String
	Private _FlagN1 As Int64
	Private _FlagN2 As Int64
	Private _FlagN3 As Int64
	Private _MasterId As Int64
#End Region


#Region " Property Get/Set Method "

	Public Property Id() As Int64
		Get
			Return _Id
		End Get
		Set(ByVal value As Int64)
			_Id = value
		End Set
	End Property
	Public Property Rank() As String
		Get
			Return _Rank
		End Get
		Set(ByVal value As String)
			_Rank = value
		End Set
	End Property
	Public Property Charegeholder() As String
		Get
			Return _Charegeholder
		End Get
		Set(ByVal value As String)
			_Charegeholder = value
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
	Public Property FlagN1() As Int64
		Get
			Return _FlagN1
		End Get
		Set(ByVal value As Int64)
			_FlagN1 = value
		End Set
	End Property
	Public Property FlagN2() As Int64
		Get
			Return _FlagN2
		End Get
		Set(ByVal value As Int64)
			_FlagN2 = value
		End Set
	End Property
	Public Property FlagN3() As Int64
		Get
			Return _FlagN3
		End Get
		Set(ByVal value As Int64)
			_FlagN3 = value
		End Set
	End Property
	Public Property MasterId() As Int64
		Get
			Return _MasterId
		End Get
		Set(ByVal value As Int64)
			_MasterId = value
		End Set
	End Property

#End Region

	Public Sub New()
		MyBase.New("Tbl_Rank")
		_Id = 0
		' CStr(0) makes Rank start as the text "0", unlike the other text fields here, which start
		' empty.
		_Rank = CStr(0)
		_Charegeholder = ""
		_FlagC1 = ""
		_FlagC2 = ""
		_FlagC3 = ""
		_FlagN1 = 0
		_FlagN2 = 0
		_FlagN3 = 0
		_MasterId = 0
	End Sub

	''' <summary>
	''' Returns the boxed field for the current Pvt_Position. On a new record, position
	''' m_Tbl_Rank.Rank yields "0" and m_Tbl_Rank.MasterId yields 0.
	''' </summary>
	Public Overrides Function CurrObjVal() As [Object]

		Select Case Pvt_Position
			Case m_Tbl_Rank.Id
				Return Id
			Case m_Tbl_Rank.Rank
				Return Rank
			Case m_Tbl_Rank.Charegeholder
				Return Charegeholder
			Case m_Tbl_Rank.FlagC1
				Return FlagC1
			Case m_Tbl_Rank.FlagC2
				Return FlagC2
			Case m_Tbl_Rank.FlagC3
				Return FlagC3
			Case m_Tbl_Rank.FlagN1
				Return FlagN1
			Case m_Tbl_Rank.FlagN2
				Return FlagN2
			Case m_Tbl_Rank.FlagN3
				Return FlagN3
			Case m_Tbl_Rank.MasterId
				Return MasterId
			' Any position outside the ten listed returns Nothing.
			Case Else
				Return Nothing

		End Select
	End Function


	''' <summary>
	''' Lists the same ten positions as the other two lookups. Its Case Else returns Nothing, which
	''' becomes OleDbType.Empty.
	''' </summary>
	Public Overrides Function CurrObjOleDataType() As System.Data.OleDb.OleDbType
		Select Case Pvt_Position
			Case m_Tbl_Rank.Id
				Return OleDb.OleDbType.Integer
			Case m_Tbl_Rank.Rank
				Return OleDb.OleDbType.VarChar
			Case m_Tbl_Rank.Charegeholder
				Return OleDb.OleDbType.VarChar
			Case m_Tbl_Rank.FlagC1
				Return OleDb.OleDbType.VarChar
			Case m_Tbl_Rank.FlagC2
				Return OleDb.OleDbType.VarChar
			Case m_Tbl_Rank.FlagC3
				Return OleDb.OleDbType.VarChar
			Case m_Tbl_Rank.FlagN1
				Return OleDb.OleDbType.Numeric
			Case m_Tbl_Rank.FlagN2
				Return OleDb.OleDbType.Numeric
			Case m_Tbl_Rank.FlagN3
				Return OleDb.OleDbType.Numeric
			Case m_Tbl_Rank.MasterId
				Return OleDb.OleDbType.Integer
			Case Else

				Return Nothing
		End Select
	End Function

	''' <summary>
	''' The returned names are the column names and equal the property names. When adding a column,
	''' add a matching case here as well as in the other two lookups, keyed by the same m_Tbl_Rank
	''' position.
	''' </summary>
	Public Overrides Function GetObjName() As [Object]
		Select Case Pvt_Position

			Case m_Tbl_Rank.Id
				Return "Id"
			Case m_Tbl_Rank.Rank
				Return "Rank"
			Case m_Tbl_Rank.Charegeholder
				Return "Charegeholder"
			Case m_Tbl_Rank.FlagC1
				Return "FlagC1"
			Case m_Tbl_Rank.FlagC2
				Return "FlagC2"
			Case m_Tbl_Rank.FlagC3
				Return "FlagC3"
			Case m_Tbl_Rank.FlagN1
				Return "FlagN1"
			Case m_Tbl_Rank.FlagN2
				Return "FlagN2"
			Case m_Tbl_Rank.FlagN3
				Return "FlagN3"
			Case m_Tbl_Rank.MasterId
				Return "MasterId"
			Case Else
				Return Nothing

		End Select
	End Function
End Class
