''' <summary>
''' Record for a company document registration: document type and number, a location split across
''' several text fields plus a numeric pin, and a MasterId, all exposed by position for persistence.
''' </summary>
<Serializable()> _
Public Class Tbl_docCompany
    Inherits Entity_BaseClass

#Region "Property Location Enumerator.. For Indexing Each Property.."


#End Region


#Region "Properties.."
    ''' <summary>
    ''' Every text field is a String and every number an Int64, so CurrObjVal for this class returns
    ''' either a boxed String or a boxed Int64.
    ''' </summary>
    Private _Id As Int64
    Private _DocType As String
    Private _DocNum As String
    Private _sub_Reg As String
    Private _Taluka As String
    Private _Disttrict As String
    Private _State As String
    Private _country As String
    ''' <summary>
    ''' pin is numeric, so leading zeros are not kept. For example, converting the text "012345" to
    ''' Int64 stores 12345.
    ''' </summary>
    Private _pin As Int64

	Private _FlagC1 As String
	Private _FlagC2 As String
	Private _FlagC3 As String
	Private _FlagN1 As Int64
	Private _FlagN2 As Int64
	Private _FlagN3 As Int64
	''' <summary>
	''' MasterId is the last case in all three Select Case blocks and defaults to 0, like the
	''' numeric flags.
	''' </summary>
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

    Public Property DocType() As String
        Get
            Return _DocType
        End Get
        Set(ByVal value As String)
            _DocType = value
        End Set
    End Property

    Public Property DocNum() As String
        Get
            Return _DocNum
        End Get
        Set(ByVal value As String)
            _DocNum = value
        End Set
    End Property

    Public Property sub_Reg() As String
        Get
            Return _sub_Reg
        End Get
        Set(ByVal value As String)
            _sub_Reg = value
        End Set
    End Property
    Public Property Taluka() As String
        Get
            Return _Taluka
        End Get
        Set(ByVal value As String)
            _Taluka = value
        End Set
    End Property
    Public Property Disttrict() As String
        Get
            Return _Disttrict
        End Get
        Set(ByVal value As String)
            _Disttrict = value
        End Set
    End Property
    Public Property State() As String
        Get
            Return _State
        End Get
        Set(ByVal value As String)
            _State = value
        End Set
    End Property

    Public Property country() As String
        Get
            Return _country
        End Get
        Set(ByVal value As String)
            _country = value
        End Set
    End Property
    Public Property pin() As Int64
        Get
            Return _pin
        End Get
        Set(ByVal value As Int64)
            _pin = value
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

	''' <summary>
	''' Initialises every field so none reads back as Nothing: text fields start as empty strings
	''' and numbers start at 0.
	''' </summary>
	Public Sub New()
		MyBase.New("Tbl_docCompany")
		_Id = 0
		_DocType = ""
		_DocNum = ""
		_sub_Reg = ""
		_Taluka = ""
		_Disttrict = ""
		_State = ""
		_country = ""
		' Assigning Nothing to an Int64 gives its default value, so pin starts at 0, the same as
		' writing 0.
		_pin = Nothing

		_FlagC1 = ""
		_FlagC2 = ""
		_FlagC3 = ""
		_FlagN1 = 0
		_FlagN2 = 0
		_FlagN3 = 0
		_MasterId = 0

	End Sub

	''' <summary>
	''' Reads the field selected by Pvt_Position and boxes it. On a new record, position
	''' m_Tbl_docCompany.pin returns the Int64 0 and m_Tbl_docCompany.Taluka returns "".
	''' </summary>
	Public Overrides Function CurrObjVal() As [Object]

		Select Case Pvt_Position

			Case m_Tbl_docCompany.Id
				Return Id
			Case m_Tbl_docCompany.DocType
				Return DocType
			Case m_Tbl_docCompany.DocNum
				Return DocNum
			Case m_Tbl_docCompany.sub_Reg
				Return sub_Reg
			Case m_Tbl_docCompany.Taluka
				Return Taluka
			Case m_Tbl_docCompany.Disttrict
				Return Disttrict
			Case m_Tbl_docCompany.State
				Return State
			Case m_Tbl_docCompany.country
				Return country
			Case m_Tbl_docCompany.pin
				Return pin

			Case m_Tbl_docCompany.FlagC1
				Return FlagC1
			Case m_Tbl_docCompany.FlagC2
				Return FlagC2
			Case m_Tbl_docCompany.FlagC3
				Return FlagC3
			Case m_Tbl_docCompany.FlagN1
				Return FlagN1
			Case m_Tbl_docCompany.FlagN2
				Return FlagN2
			Case m_Tbl_docCompany.FlagN3
				Return FlagN3
			Case m_Tbl_docCompany.MasterId
				Return MasterId
			' Positions not covered by the seventeen cases give Nothing.
			Case Else
				Return Nothing
		End Select
	End Function


	''' <summary>
	''' Must cover the same seventeen positions as CurrObjVal and GetObjName, so that the value,
	''' type and name for one column stay lined up.
	''' </summary>
	Public Overrides Function CurrObjOleDataType() As System.Data.OleDb.OleDbType

		Select Case Pvt_Position
			Case m_Tbl_docCompany.Id
				Return OleDb.OleDbType.Integer
			Case m_Tbl_docCompany.DocType
				Return OleDb.OleDbType.VarChar
			Case m_Tbl_docCompany.DocNum
				Return OleDb.OleDbType.VarChar
			Case m_Tbl_docCompany.sub_Reg
				Return OleDb.OleDbType.VarChar
			Case m_Tbl_docCompany.Taluka
				Return OleDb.OleDbType.VarChar
			Case m_Tbl_docCompany.Disttrict
				Return OleDb.OleDbType.VarChar
			Case m_Tbl_docCompany.State
				Return OleDb.OleDbType.VarChar
			Case m_Tbl_docCompany.country
				Return OleDb.OleDbType.VarChar
			Case m_Tbl_docCompany.pin
				Return OleDb.OleDbType.Integer
			Case m_Tbl_docCompany.FlagC1
				Return OleDb.OleDbType.VarChar
			Case m_Tbl_docCompany.FlagC2
				Return OleDb.OleDbType.VarChar
			Case m_Tbl_docCompany.FlagC3
				Return OleDb.OleDbType.VarChar
			Case m_Tbl_docCompany.FlagN1
				Return OleDb.OleDbType.Integer
			Case m_Tbl_docCompany.FlagN2
				Return OleDb.OleDbType.Integer
			Case m_Tbl_docCompany.FlagN3
				Return OleDb.OleDbType.Integer
			Case m_Tbl_docCompany.MasterId
				Return OleDb.OleDbType.Integer
			' An unmatched position returns Nothing, which as an OleDbType becomes Empty.
			Case Else

				Return Nothing
		End Select
	End Function

	''' <summary>
	''' Returns the column names as literals spelled and cased exactly like the properties. Changing
	''' a property name must not change these literals unless the column itself changes too.
	''' </summary>
	Public Overrides Function GetObjName() As [Object]
		Select Case Pvt_Position
			Case m_Tbl_docCompany.Id
				Return "Id"
			Case m_Tbl_docCompany.DocType
				Return "DocType"
			Case m_Tbl_docCompany.DocNum
				Return "DocNum"
			Case m_Tbl_docCompany.sub_Reg
				Return "sub_Reg"
			Case m_Tbl_docCompany.Taluka
				Return "Taluka"
			Case m_Tbl_docCompany.Disttrict
				Return "Disttrict"
			Case m_Tbl_docCompany.State
				Return "State"
			Case m_Tbl_docCompany.country
				Return "country"
			Case m_Tbl_docCompany.pin
				Return "pin"

			Case m_Tbl_docCompany.FlagC1
				Return "FlagC1"
			Case m_Tbl_docCompany.FlagC2
				Return "FlagC2"
			Case m_Tbl_docCompany.FlagC3
				Return "FlagC3"
			Case m_Tbl_docCompany.FlagN1
				Return "FlagN1"
			Case m_Tbl_docCompany.FlagN2
				Return "FlagN2"
			Case m_Tbl_docCompany.FlagN3
				Return "FlagN3"
			Case m_Tbl_docCompany.MasterId
				Return "MasterId"

			Case Else
				Return Nothing
		End Select
	End Function
End Class
