Option Explicit On

''' <summary>
''' Serializable record with eleven columns. String properties start as empty strings and numeric
''' ones at zero, so no in-range position returns Nothing.
''' </summary>
<Serializable()>
Public Class Form_INC_ParName
	Inherits Entity_BaseClass

	''' <summary>
	''' The 11 passed to the base must equal the number of cases, 0 to 10, in each Select block
	''' below.
	''' </summary>
	Public Sub New()
		MyBase.New(11)
	End Sub
	Public Property Id() As Int64 = 0
	Public Property MasterId() As Int64 = 0
	Public Property ParposeName() As String = ""
	Public Property singinfance() As String = ""
	Public Property statename() As String = ""
	Public Property FlagC1() As String = ""
	Public Property FlagC2() As String = ""
	Public Property FlagC3() As String = ""
	Public Property FlagN1() As Int64 = 0
	Public Property FlagN2() As Int64 = 0
	Public Property FlagN3() As Int64 = 0

	''' <summary>
	''' Maps the inherited Pvt_Position to a property value. For example, position 3 returns
	''' singinfance, and positions outside 0 to 10 return Nothing.
	''' </summary>
	Public Overrides Function CurrObjVal() As Object
		Select Case Pvt_Position

			Case 0
				Return Id
			Case 1
				Return MasterId
			Case 2
				Return ParposeName
			Case 3
				Return singinfance
			Case 4
				Return statename
			Case 5
				Return FlagC1
			Case 6
				Return FlagC2
			Case 7
				Return FlagC3
			Case 8
				Return FlagN1
			Case 9
				Return FlagN2
			Case 10
				Return FlagN3

		End Select
		Return Nothing
	End Function
	''' <summary>
	''' Only Id, MasterId and the three FlagN fields are BigInt. The six text fields at positions 2
	''' to 7 all map to VarChar, and this order must track CurrObjVal.
	''' </summary>
	Public Overrides Function CurrObjOleDataType() As System.Data.OleDb.OleDbType
		Select Case Pvt_Position

			Case 0
				Return OleDb.OleDbType.BigInt
			Case 1
				Return OleDb.OleDbType.BigInt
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
				Return OleDb.OleDbType.BigInt
			Case 9
				Return OleDb.OleDbType.BigInt
			Case 10
				Return OleDb.OleDbType.BigInt

		End Select

	End Function

	''' <summary>
	''' Returns the column name for the same position, spelled exactly as the property, including
	''' ParposeName and singinfance.
	''' </summary>
	Public Overrides Function GetObjName() As Object
		Select Case Pvt_Position

			Case 0
				Return "Id"
			Case 1
				Return "MasterId"
			Case 2
				Return "ParposeName"
			Case 3
				Return "singinfance"
			Case 4
				Return "statename"
			Case 5
				Return "FlagC1"
			Case 6
				Return "FlagC2"
			Case 7
				Return "FlagC3"
			Case 8
				Return "FlagN1"
			Case 9
				Return "FlagN2"
			Case 10
				Return "FlagN3"

		End Select
		Return Nothing
	End Function

End Class
