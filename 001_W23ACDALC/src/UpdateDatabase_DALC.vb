Imports System.Data.OleDb
Imports System.IO
Imports System.Xml
Imports W23ACEntity
Imports BrasatiaException

''' <summary>
''' The &lt;Serializable&gt; attribute and the trailing underscore carry on to the class line below,
''' so the attribute applies to UpdateDatabase_DALC.
''' </summary>
<Serializable> _
    Public Class UpdateDatabase_DALC
        Implements IDisposable

        Private webex As BrasatiaException.BrasatiaException
        ''' <summary>
        ''' ConComp holds the connection to the company database currently being updated.
        ''' UpdateCompDatabase sets it and clears it in its Finally block, so it is Nothing between
        ''' calls.
        ''' </summary>
        Private ConComp As ConClass
        ''' <summary>
        ''' Old_Rev_No and Old_Token_No hold the installed revision pair. They stay 0 until
        ''' getCoreRevNo reads Setup.Xml, and every revision-gated step compares its own pair
        ''' against them.
        ''' </summary>
        Private Old_Rev_No As Integer
        Private Old_Token_No As Integer
        Private Old_Rev_No_Doc As Integer
        Private Old_Token_No_Doc As Integer


        ''' <summary>
        ''' Calls ConClass.CreateAccessConnection for the organisation database. UpdateCompDatabase
        ''' repeats this step for each database before it builds the ConClass that opens that
        ''' database.
        ''' </summary>
        Public Sub New()
            ConClass.CreateAccessConnection(DatabaseSetup.DBPath, "DBO", "<DB_PASSWORD>", DatabaseSetup.DBOrganisation)
        End Sub

        Public Function UpdateDatabase() As Boolean

            ' getCoreRevNo must run first. Every ExecuteDBCommand call below decides whether to
            ' run by comparing against the revision it loads.
            getCoreRevNo()

            Dim Cmd As OleDbCommand
            Dim Con_Add As ConClass
            UpdateDatabase = True
            Con_Add = New ConClass(DatabaseSetup.DBOrganisation)
            Dim ds As New DataSet
            Dim ProcNames As New ArrayList
            Dim TableNames As New ArrayList
            Dim dr As DataRow

            Try
                If Con_Add.Open = True Then
                    Cmd = New OleDbCommand
                    ProcNames.Add("PROC_GETCOMPANYDATACOREREVNO")
                    TableNames.Add("CompanyData")
                    Cmd.CommandType = CommandType.StoredProcedure
                    ' Only the CompanyData table is filled here, from the stored procedure name
                    ' passed in ProcNames. Its COMP_CODE column later drives the loop over company
                    ' databases.
                    ds = Con_Add.GetDataSet(Cmd, ProcNames, TableNames)
                    'update data in core setup
                    If Not UpdateCoreDatabase(Con_Add) Then UpdateDatabase = False
                    ' The core connection is closed before the company updates start, because
                    ' UpdateCompDatabase opens its own connection for each database.
                    Con_Add.Close()
                    Cmd = Nothing
                    Con_Add = Nothing

                    'update data in the core company database
                    If Not UpdateCompDatabase(0) Then UpdateDatabase = False
                    'update data in each company database
                    If Not ds Is Nothing Then
                        If Not ds.Tables("CompanyData") Is Nothing Then
                            For Each dr In ds.Tables("CompanyData").Rows
                                ' Each row's COMP_CODE picks one company database. For example,
                                ' code 3 opens DatabaseSetup.DBComp & "3" &
                                ' DatabaseSetup.DBAdditional.
                                If Not UpdateCompDatabase(CInt(dr("COMP_CODE"))) Then UpdateDatabase = False
                            Next
                        End If
                    End If
                End If
            Catch ex As Exception
                ' An exception stops the remaining company updates and closes the core connection
                ' if it is still open. False is also returned when UpdateCoreDatabase or
                ' UpdateCompDatabase reports a failure.
                If Not Con_Add Is Nothing Then Con_Add.Close()
                UpdateDatabase = False
            End Try

        End Function
        Private Sub getCoreRevNo()
            Dim Str_Doc As String
            Dim xXml As New XmlDocument
            Dim _XMLPath As String = Windows.Forms.Application.StartupPath + "\Setup.Xml"

            Try
                ' If Setup.Xml is missing, both numbers stay 0. Every gated step then counts as
                ' newer, and all of them run.
                If File.Exists(Windows.Forms.Application.StartupPath + "\Setup.Xml") Then
                    'Read the installed database revision
                    xXml.Load(_XMLPath)
                    Dim node As XmlNodeList = xXml.GetElementsByTagName("DATABASE_REV")
                    Str_Doc = node(0).InnerText
                    ' DATABASE_REV is read as "rev_token". For example, "6_2" gives Old_Rev_No 6
                    ' and Old_Token_No 2. Without an underscore, IndexOf returns -1 and Substring
                    ' throws. The Catch below then leaves both numbers as they were.
                    Dim index As Integer = Str_Doc.IndexOf("_")
                    Old_Rev_No = CInt(Str_Doc.Substring(0, index))
                    Old_Token_No = CInt(Str_Doc.Substring(index + 1))
                End If
            Catch ex As Exception

            End Try
        End Sub
        Private Function UpdateCompDatabase(ByVal Comp_Code As Integer) As Boolean
            Dim CommandText As String

            UpdateCompDatabase = True
            ' Code 0 is the core company database, which is named by DatabaseSetup.DBOrganisation
            ' instead of the DBComp pattern.
            If Comp_Code = 0 Then
                Dim ConnectionCreateAccessConnection As Boolean = _
            ConClass.CreateAccessConnection(DatabaseSetup.DBPath, "DBO", DatabaseSetup.DBCompPwd, DatabaseSetup.DBOrganisation)

                ConComp = New ConClass(DatabaseSetup.DBOrganisation)
            Else
                Dim ConnectionCreateAccessConnection As Boolean = _
           ConClass.CreateAccessConnection(DatabaseSetup.DBPath, "DBO", DatabaseSetup.DBCompPwd, _
                                            DatabaseSetup.DBComp & CStr(Comp_Code) & DatabaseSetup.DBAdditional)


                ConComp = New ConClass(DatabaseSetup.DBComp & CStr(Comp_Code) & DatabaseSetup.DBAdditional)
            End If

            Try
                ' If Open returns False, nothing is changed and the function still returns True.
                If ConComp.Open = True Then
                    'Sync update for UOM table 
                    'columns removed - CreatedOn,CreatedBy,ModifiedOn,ModifiedBy
                    CommandText = "DELETE FROM UOM WHERE" & Chr(13) & _
                                " (REV_NO < 6 or (REV_NO = 6 and TOKEN_NO < 3)) AND" & Chr(13) & _
                                " (REV_NO > 2 or (REV_NO = 2 and TOKEN_NO >= 7))"
                    ' The three UOM steps share the gate 6_3 and run in order. The delete first
                    ' removes rows stamped in the window from 2_7 up to, but not including, 6_3.
                    ' The insert then copies the same window from UnitOfMeasureTable, so the
                    ' copied rows do not duplicate older ones. Chr(13) acts as whitespace between
                    ' SQL fragments, so removing it would join words such as UnitOfMeasureTable
                    ' and WHERE.
                    ExecuteDBCommand(CommandText, 6, 3, ConComp)
                    CommandText = "INSERT INTO UOM(UOM_CODE, UOM_NAME,  REV_NO, TOKEN_NO)" & Chr(13) & _
                                "SELECT UNIT_CODE, UNIT_NAME,  REV_NO, TOKEN_NO FROM UnitOfMeasureTable" & Chr(13) & _
                                             "WHERE (REV_NO > 2 or (REV_NO = 2 and TOKEN_NO >= 7)) AND" & Chr(13) & _
                                             "(REV_NO < 6 or (REV_NO = 6 and TOKEN_NO < 3))"
                    ExecuteDBCommand(CommandText, 6, 3, ConComp)

                    CommandText = "UPDATE UOM SET" & Chr(13) & _
                                "REV_NO = 6," & Chr(13) & _
                                "Token_No = 3 WHERE REV_NO < 6 or (REV_NO = 6 and TOKEN_NO < 3)"
                    ' Restamps every UOM row below 6_3 as 6_3, so those rows fall outside the
                    ' delete and insert window used above.
                    ExecuteDBCommand(CommandText, 6, 3, ConComp)

                    'Sync update for Classtable
                    CommandText = "UPDATE CLASSTABLE SET" & Chr(13) & _
                                 " CLASS_NAME = 'Config Items'," & Chr(13) & _
                                 " REV_NO = 8," & Chr(13) & _
                                 " TOKEN_NO = 5" & Chr(13) & _
                                 " WHERE CLASS_CODE = '11'"
                    ' Runs only when the installed revision is below 8_5. For example, with 8_4
                    ' installed, 8 = 8 and 4 < 5, so the rename runs.
                    ExecuteDBCommand(CommandText, 8, 5, ConComp)
                End If
            Catch ex As Exception
                UpdateCompDatabase = False
            Finally
                ' The connection is closed and cleared whether the steps succeed or fail,
                ' including when Open returned False.
                Dim ConnectionClose As Boolean = ConComp.Close
                ConComp = Nothing

            End Try
        End Function
        Private Function UpdateCoreDatabase(ByVal Conn As ConClass) As Boolean
            Dim CommandText As String

            UpdateCoreDatabase = True
            Try
                ' Gated at 1_1, so this runs only on an installation whose revision is 0_x or 1_0.
                CommandText = "UPDATE ComapnyDataTable SET DB_FILENAME = 'COR_03072006_3' WHERE COMP_CODE = 0"
                ExecuteDBCommand(CommandText, 1, 1, Conn)

                'InsertUpdate for classtable
                CommandText = "SELECT COUNT(*) FROM CLASSTABLE WHERE CLASS_CODE = '17'"
                ' If the installed revision is already 8_9 or later, ExecuteDBScalar skips the
                ' query and returns 0. The test passes, but ExecuteDBCommand applies the same 8_9
                ' gate and skips the insert as well.
                If (ExecuteDBScalar(CommandText, 8, 9, Conn) <= 0) Then
                    CommandText = "INSERT INTO CLASSTABLE(" & Chr(13) & _
                                    "CLASS_CODE," & Chr(13) & _
                                    "CLASS_NAME," & Chr(13) & _
                                    "REV_NO," & Chr(13) & _
                                    "TOKEN_NO)" & Chr(13) & _
                                    "VALUES ('17','Security Access',8,9)"
                    ExecuteDBCommand(CommandText, 8, 9, Conn)
                End If

                'Insert categories for classtable
                Insert_INTO_UPDATE_CLASS_TABLE_CATEGORIES("1", "Standard", 0, 8, 11, Conn)
                ' These category calls are not gated by revision. The count query inside
                ' Insert_INTO_UPDATE_CLASS_TABLE_CATEGORIES is what keeps a repeat run from adding
                ' the same category code to the same class again.
                Insert_INTO_UPDATE_CLASS_TABLE_CATEGORIES("2", "Under 16", 0, 8, 11, Conn)
                Insert_INTO_UPDATE_CLASS_TABLE_CATEGORIES("A", "Adult", 0, 8, 11, Conn)
                Insert_INTO_UPDATE_CLASS_TABLE_CATEGORIES("B", "Adult", 0, 8, 11, Conn)
            Catch ex As Exception
                ' One failure skips the remaining core steps. UpdateDatabase still carries on to
                ' the company databases.
                UpdateCoreDatabase = False
            End Try

        End Function

        ''' <summary>
        ''' Runs the command only if the step's revision pair is newer than the installed one.
        ''' Revision is compared first, then token. For example, with 6_2 installed, a step at 6_3
        ''' runs, and steps at 5_9 or 6_2 are skipped.
        ''' </summary>
        Private Sub ExecuteDBCommand(ByVal commandText As String, ByVal revNo As Integer, _
            ByVal tokenNo As Integer, ByVal conn As ConClass)

            If Old_Rev_No < revNo Or (Old_Rev_No = revNo And Old_Token_No < tokenNo) Then
                Dim command As New OleDbCommand
                command.CommandText = commandText
                command.CommandType = CommandType.Text

                ' The row count returned by ExecuteNonQuery is kept in IntStatus but never read.
                Dim IntStatus As Integer = conn.ExecuteNonQuery(command)
            End If
        End Sub

        Private Function ExecuteDBScalar(ByVal commandText As String, ByVal revNo As Integer, _
            ByVal tokenNo As Integer, ByVal conn As ConClass) As Integer
            ' If the step is not newer, no Return is reached, so the function yields the Integer
            ' default of 0.
            If Old_Rev_No < revNo Or (Old_Rev_No = revNo And Old_Token_No < tokenNo) Then
                Dim command As New OleDbCommand
                command.CommandText = commandText
                command.CommandType = CommandType.Text
                Return CInt(conn.ExecuteScalar(command))
            End If
        End Function

        ''' <summary>
        ''' The second argument is both the category code that is checked for and the value inserted
        ''' as CATEGORY_CODE.
        ''' </summary>
        Private Sub Insert_INTO_UPDATE_CLASS_TABLE_CATEGORIES(ByVal ClassCode As String, _
                                              ByVal CategoryCode As String, _
                                              ByVal CategoryName As Double, _
                                              ByVal RevNo As Integer, _
                                              ByVal TokenNo As Integer, _
                                              ByVal ConName As ConClass)
            Dim Command As New OleDbCommand

            Command.CommandType = CommandType.Text
            Command.CommandText = "SELECT COUNT(0) FROM ClassCategories WHERE CATEGORY_CODE =@category_code AND CLASS_CODE =@classcode"
            Command.Parameters.Add(DatabaseSetup.AddParameter("@category_code", CategoryCode, OleDb.OleDbType.VarChar))
            Command.Parameters.Add(DatabaseSetup.AddParameter("@classcode", ClassCode, OleDb.OleDbType.VarWChar))
            ' If a row already has this category code for this class code, the method exits before inserting.
            If CDbl(ConName.ExecuteScalar(Command)) > 0 Then Exit Sub

            ' A fresh command is used so the parameters added for the count query are not carried
            ' into the insert.
            Command = New OleDbCommand

            Dim Text As String = "INSERT INTO ClassCategories " & _
                                                  "(CLASS_CODE,CATEGORY_CODE,CATEGORY_NAME) " & _
                                                   "VALUES " & _
                                                   "(@classcode,@category_code,@categoryname) "


            ' OleDb binds parameters by position, not by name, so these Add calls must stay in the
            ' same order as the placeholders in Text.
            Command.Parameters.Add(DatabaseSetup.AddParameter("@classcode", ClassCode, OleDb.OleDbType.VarWChar))
            Command.Parameters.Add(DatabaseSetup.AddParameter("@category_code", CategoryCode, OleDb.OleDbType.VarChar))
            Command.Parameters.Add(DatabaseSetup.AddParameter("@categoryname", CategoryName, OleDb.OleDbType.Double))

            Command.CommandText = Text
            Command.CommandType = CommandType.Text
            ConName.ExecuteNonQuery(Command)

        End Sub
#Region "Dispose"
        Private disposedValue As Boolean = False        ' To detect redundant calls

        ' IDisposable
        Protected Overridable Sub Dispose(ByVal disposing As Boolean)
            If Not Me.disposedValue Then
            End If
            Me.disposedValue = True
        End Sub

#Region " IDisposable Support "
        ' Do not change this code.  Put cleanup code in Dispose(ByVal disposing As Boolean) above.
        Public Sub Dispose() Implements IDisposable.Dispose
            ' Do not change this code.  Put cleanup code in Dispose(ByVal disposing As Boolean) above.
            Dispose(True)
            ' Tells the runtime not to run a finalizer for this object, because Dispose has
            ' already been called.
            GC.SuppressFinalize(Me)
        End Sub
#End Region
#End Region

    End Class
