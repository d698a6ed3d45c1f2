Option Explicit On

''' <summary>
''' Marked serializable so the .NET runtime serializers can copy instances. Each property is an
''' auto-property with a default, so a new record holds zeros and empty strings, never Nothing.
''' </summary>
<Serializable()>
Public Class Form_INC_Parmoter
	Inherits Entity_BaseClass

	''' <summary>
	''' Passes 12 to the base constructor, which matches the twelve positions 0 to 11 handled below.
	''' Adding a column means raising this count and adding the same case to all three Select
	''' blocks.
	''' </summary>
	Public Sub New()
		MyBase.New(12)
	End Sub
	Public Property Id() As Int64 = 0
	Public Property MasterId() As Int64 = 0
	Public Property dirMasterId() As Int64 = 0
	Public Property DataInput() As String = ""
	Public Property Tagvalue() As String = ""
	Public Property Fyear() As Int64 = 0
	Public Property FlagC1() As String = ""
	Public Property FlagC2() As String = ""
	Public Property FlagC3() As String = ""
	Public Property FlagN1() As Int64 = 0
	Public Property FlagN2() As Int64 = 0
	Public Property FlagN3() As Int64 = 0

	''' <summary>
	''' Returns the value of the column at the inherited Pvt_Position. A position outside 0 to 11
	''' falls through to Nothing.
	''' </summary>
	Public Overrides Function CurrObjVal() As Object
		Select Case Pvt_Position

			Case 0
				Return Id
			Case 1
				Return MasterId
			Case 2
				Return dirMasterId
			Case 3
				Return DataInput
			Case 4
				Return Tagvalue
			Case 5
				Return Fyear
			Case 6
				Return FlagC1
			Case 7
				Return FlagC2
			Case 8
				Return FlagC3
			Case 9
				Return FlagN1
			Case 10
				Return FlagN2
			Case 11
				Return FlagN3

		End Select
		Return Nothing
	End Function
	''' <summary>
	''' Position n here must describe the same column as position n in CurrObjVal and GetObjName.
	''' For example, position 5 gives Fyear, BigInt and "Fyear".
	''' </summary>
	Public Overrides Function CurrObjOleDataType() As System.Data.OleDb.OleDbType
		Select Case Pvt_Position

			Case 0
				Return OleDb.OleDbType.BigInt
			Case 1
				Return OleDb.OleDbType.BigInt
			Case 2
				Return OleDb.OleDbType.BigInt
			Case 3
				Return OleDb.OleDbType.VarChar
			Case 4
				Return OleDb.OleDbType.VarChar
			Case 5
				Return OleDb.OleDbType.BigInt
			Case 6
				Return OleDb.OleDbType.VarChar
			Case 7
				Return OleDb.OleDbType.VarChar
			Case 8
				Return OleDb.OleDbType.VarChar
			Case 9
				Return OleDb.OleDbType.BigInt
			Case 10
				Return OleDb.OleDbType.BigInt
			Case 11
				Return OleDb.OleDbType.BigInt

		End Select

	End Function

	''' <summary>
	''' The returned strings are spelled exactly like the property names, so a position maps to the
	''' same text in both.
	''' </summary>
	Public Overrides Function GetObjName() As Object
		Select Case Pvt_Position

			Case 0
				Return "Id"
			Case 1
				Return "MasterId"
			Case 2
				Return "dirMasterId"
			Case 3
				Return "DataInput"
			Case 4
				Return "Tagvalue"
			Case 5
				Return "Fyear"
			Case 6
				Return "FlagC1"
			Case 7
				Return "FlagC2"
			Case 8
				Return "FlagC3"
			Case 9
				Return "FlagN1"
			Case 10
				Return "FlagN2"
			Case 11
				Return "FlagN3"

		End Select
		Return Nothing
	End Function

End Class
