Option Explicit On

''' <summary>
''' Serializable record of sixteen columns, the widest in this group, mixing 64-bit integers, text
''' and one Double.
''' </summary>
<Serializable()>
Public Class FormINC29_dir
	Inherits Entity_BaseClass

	''' <summary>
	''' Passes 16, the count of positions 0 to 15 used below. Unlike the other two classes here, it
	''' has only two FlagC and two FlagN columns.
	''' </summary>
	Public Sub New()
		MyBase.New(16)
	End Sub
	Public Property Id() As Int64 = 0
	Public Property MasterId() As Int64 = 0
	Public Property DirId() As Int64 = 0
	Public Property Wether() As String = ""
	Public Property Nationality() As String = ""
	Public Property RegNum() As String = ""
	Public Property dirName() As String = ""
	Public Property Address() As String = ""
	Public Property Designation() As String = ""
	''' <summary>
	''' PreShareAmt is an Int64 while Amount is a Double, so the two amounts take different database
	''' types.
	''' </summary>
	Public Property PreShareAmt() As Int64 = 0
	Public Property Amount() As Double = 0
	Public Property Other() As String = ""
	Public Property FlagC1() As String = ""
	Public Property FlagC2() As String = ""
	Public Property FlagN1() As Int64 = 0
	Public Property FlagN2() As Int64 = 0

	''' <summary>
	''' The position order is ids at 0 to 2, text details at 3 to 8, amounts at 9 and 10, Other at
	''' 11 and flags at 12 to 15. An out-of-range position gives Nothing.
	''' </summary>
	Public Overrides Function CurrObjVal() As Object
		Select Case Pvt_Position

			Case 0
				Return Id
			Case 1
				Return MasterId
			Case 2
				Return DirId
			Case 3
				Return Wether
			Case 4
				Return Nationality
			Case 5
				Return RegNum
			Case 6
				Return dirName
			Case 7
				Return Address
			Case 8
				Return Designation
			Case 9
				Return PreShareAmt
			Case 10
				Return Amount
			Case 11
				Return Other
			Case 12
				Return FlagC1
			Case 13
				Return FlagC2
			Case 14
				Return FlagN1
			Case 15
				Return FlagN2

		End Select
		Return Nothing
	End Function
	''' <summary>
	''' Amount at position 10 is the only Double column, matching its Double property, while
	''' PreShareAmt at 9 is BigInt. Keep these in step with the property types when changing either.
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
				Return OleDb.OleDbType.VarChar
			Case 6
				Return OleDb.OleDbType.VarChar
			Case 7
				Return OleDb.OleDbType.VarChar
			Case 8
				Return OleDb.OleDbType.VarChar
			Case 9
				Return OleDb.OleDbType.BigInt
			Case 10
				Return OleDb.OleDbType.Double
			Case 11
				Return OleDb.OleDbType.VarChar
			Case 12
				Return OleDb.OleDbType.VarChar
			Case 13
				Return OleDb.OleDbType.VarChar
			Case 14
				Return OleDb.OleDbType.BigInt
			Case 15
				Return OleDb.OleDbType.BigInt

		End Select

	End Function

	''' <summary>
	''' Names must line up with the same positions as CurrObjVal. For example, position 6 pairs
	''' dirName with VarChar and the string "dirName".
	''' </summary>
	Public Overrides Function GetObjName() As Object
		Select Case Pvt_Position

			Case 0
				Return "Id"
			Case 1
				Return "MasterId"
			Case 2
				Return "DirId"
			Case 3
				Return "Wether"
			Case 4
				Return "Nationality"
			Case 5
				Return "RegNum"
			Case 6
				Return "dirName"
			Case 7
				Return "Address"
			Case 8
				Return "Designation"
			Case 9
				Return "PreShareAmt"
			Case 10
				Return "Amount"
			Case 11
				Return "Other"
			Case 12
				Return "FlagC1"
			Case 13
				Return "FlagC2"
			Case 14
				Return "FlagN1"
			Case 15
				Return "FlagN2"

		End Select
		Return Nothing
	End Function

End Class
