Imports BrasatiaException
Imports W23ACEntity
Imports Brasatia.Web.WebUtil23AC
Imports RegistrationCommn


Public Class Presentation_DALC
    Implements IDisposable


    ''' <summary>
    ''' Holds the per-company database file name: DatabaseSetup.DBComp, then the company id, then
    ''' ".mdb". Each method builds its own ConClass from this name, so one instance always works on
    ''' one company's database.
    ''' </summary>
    Private ConnString As String
    ''' <summary>
    ''' Insert, InsertCalculation and DeletePresentation point this at the caller's exception object
    ''' on entry. InsertData takes no exception parameter and reports its errors through this field.
    ''' </summary>
    Private webexception As BrasatiaException.BrasatiaException
    ''' <summary>
    ''' Set by Dispose. The shown methods never read it.
    ''' </summary>
    Private disposed As Boolean

    ''' <summary>
    ''' Initialises Connection string
    ''' </summary>
    ''' <param name="CompID">Store Company Id</param>
    Public Sub New(ByVal CompID As Integer)
        ' Sets up the company's Access database through ConClass with the configured path and
        ' password. The file name is built the same way as ConnString, so CompID 7 gives DBComp
        ' followed by "7.mdb".
        ConClass.CreateAccessConnection(DatabaseSetup.DBPath, "Tabl", DatabaseSetup.DBCompPwd, DatabaseSetup.DBComp & CompID & ".mdb")
        ConnString = DatabaseSetup.DBComp & CompID & ".mdb"
    End Sub


    ''' <summary>
    ''' Only records that disposal happened. The instance keeps no open connection, because every
    ''' method opens and closes its own ConClass.
    ''' </summary>
    Protected Overridable Sub Dispose(ByVal disposing As Boolean)
        If Not Me.disposed Then

        End If
        Me.disposed = True
    End Sub

    Public Sub Dispose() Implements System.IDisposable.Dispose
        Dispose(True)
        ' Standard IDisposable pattern: the object was disposed explicitly, so finalization is
        ' skipped.
        GC.SuppressFinalize(Me)
    End Sub

    Public Function DeletePresentation(ByRef Webexeption As BrasatiaException.BrasatiaException) As Boolean

        ' Runs an unfiltered DELETE on RTFTab inside a transaction. The Finally block then commits
        ' or rolls back, and always closes the connection.
        Dim IsDeleted As Boolean = False
        Dim Conn As ConClass = New ConClass(ConnString)
        Dim Command As OleDb.OleDbCommand

        Try
            webexception = Webexeption
            If Conn.Open Then
                If Conn.BeginTransaction Then
                    Command = New OleDb.OleDbCommand()
                    Command.CommandType = CommandType.Text

                    Command.CommandText = "DELETE * FROM RTFTab"
                    ' Zero affected rows counts as failure here, so an RTFTab that is already
                    ' empty also ends in a rollback.
                    If (Conn.ExecuteNonQuery(Command) = 0) Then
                        webexception.Message = "Updation Failed"
                    Else
                        webexception.Message = "Information Updated successfully"
                    End If
                End If
            End If
        Catch ex As Exception
            webexception.Message = "Updation Failed"
            webexception.DatabaseError = ex.Message
        Finally
            ' The decision compares the exact message text. Any other text, including one the
            ' passed object already carried, rolls the delete back.
            If (webexception.Message = "Information Updated successfully") Then
                Dim IsCommit As Boolean = Conn.Commit
                IsDeleted = IsCommit
            Else
                Dim IsRollBack As Boolean = Conn.RollBack
                IsDeleted = False
            End If
            Dim IsClosed As Boolean = Conn.Close()
            Conn = Nothing

        End Try
        Return IsDeleted
    End Function

    ''' <summary>
    ''' Insert Presentation details into Access database
    ''' </summary>
    ''' <param name="Taxonomytype">Account type (BS or PL or CA)</param>
    ''' <param name="alist_Presentation">Contains account code and description</param>
    ''' <param name="webexception">Brasatia exception object</param>
    ''' <returns>Return boolean value</returns>
    Public Function Insert(ByVal Taxonomytype As String, ByVal alist_Presentation As ArrayList, ByRef webexception As BrasatiaException.BrasatiaException) As Boolean

        ' Replaces all Presentation rows of one taxonomy type in a single transaction. It deletes
        ' that type's rows, then inserts the list in order and rewrites each item's parent link to
        ' the database id of the row inserted before it.
        Dim bIsInserted As Boolean = False
        Dim ConClass As ConClass = New ConClass(ConnString)

        Dim CmdInsert As OleDb.OleDbCommand

        ' Maps a row key (ParentId + 1 of an inserted item) to the id the database gave that item.
        ' Example: an item with ParentId 0 gets id 501 and is stored under key 1; a later item
        ' with ParentId 1 finds key 1 and gets Pid 501. A lookup only sees earlier inserts, so
        ' parents must precede their children in the list.
        Dim OBSAccount As New Hashtable()

        Try
            Me.webexception = webexception
            If ConClass.Open Then
                If ConClass.BeginTransaction Then

                    CmdInsert = New OleDb.OleDbCommand()
                    CmdInsert.CommandType = CommandType.Text
                    ' The type is trimmed and single quotes are doubled to keep it inside the SQL
                    ' literal, so "BS " matches 'BS'. The deleted count is not checked, so a type
                    ' with no rows yet is fine.
                    CmdInsert.CommandText = "Delete * from Presentation where TaxonomyType='" & Taxonomytype.Trim().Replace("'", "''") & "'"

                    Dim Count1 As Integer = ConClass.ExecuteNonQuery(CmdInsert)
                    Dim increment As Integer

                    For Each p_Presentation As Presentation In alist_Presentation
                        ' A ParentId of 0 or less, or a key not yet in the map, leaves Pid as the
                        ' caller set it.
                        If (p_Presentation.ParentId > 0) Then
                            Dim BsParentid As Integer = p_Presentation.ParentId
                            If (OBSAccount.Contains(BsParentid)) Then
                                Dim ParId As Integer = OBSAccount(BsParentid)
                                p_Presentation.Pid = ParId
                            End If
                        End If

                        increment = 0
                        increment = InsertData(p_Presentation, ConClass, "Presentation")

                        If (increment > 0) Then
                            ' Several items can share a ParentId, so the latest insert replaces
                            ' the mapping. Remove comes first because Hashtable.Add throws on a
                            ' duplicate key.
                            Dim rowno As Integer = p_Presentation.ParentId + 1
                            If (OBSAccount.Contains(rowno)) Then
                                OBSAccount.Remove(rowno)
                            End If
                            OBSAccount.Add(rowno, increment)
                            ' Message is set for every item, and the first failure ends the loop,
                            ' so a later item cannot hide it. An empty list leaves whatever
                            ' Message the passed object already held.
                            webexception.Message = "Information Updated successfully"
                        Else
                            webexception.Message = "Updation Failed"
                            Exit For
                        End If

                    Next


                End If
            End If
        Catch ex As Exception
            ' Any exception, such as an InvalidCastException when a list element is not a
            ' Presentation, records the database error text and leads to a rollback in Finally.
            webexception.Message = "Updation Failed"
            webexception.DatabaseError = ex.Message
        Finally

            If (webexception.Message = "Information Updated successfully") Then
                Dim bIsCommit As Boolean = ConClass.Commit
                bIsInserted = bIsCommit
            Else
                Dim bIsRollBack As Boolean = ConClass.RollBack
                bIsInserted = False
            End If
            ' The connection is closed on every path, whether the transaction was committed or
            ' rolled back.
            Dim bIsClosed As Boolean = ConClass.Close()
            ConClass = Nothing
            CmdInsert = Nothing

        End Try
        Return bIsInserted

    End Function

    ''' <summary>
    ''' Insert Data into Access database
    ''' </summary>
    Private Function InsertData(ByVal o As Entity_BaseClass, ByRef ConClass As ConClass, ByVal EntityName As String) As Integer
        ' Builds the INSERT for the named table through DatabaseSetup.GetInsertQuery. It runs on
        ' the caller's ConClass, so the insert joins the open transaction, and then the new row id
        ' is fetched. Returns 0 when no query is built, no row is affected, or no id is found.
        ' Only the last case writes error text; callers treat 0 as failure.
        Dim Command = New OleDb.OleDbCommand()
        Dim id As Integer = 0

        If DatabaseSetup.GetInsertQuery(o, Command, EntityName) Then
            If ConClass.ExecuteNonQuery(Command) > 0 Then
                id = DatabaseSetup.GetNewInsertedID(ConClass, EntityName)
                If id = 0 Then
                    webexception.DatabaseError = "New Inserted Row Id not found... " & EntityName
                    webexception.Message = "Updation Failed"
                End If
            End If
        End If

        Command = Nothing
        Return id
    End Function

    ''' <summary>
    ''' Insert Calculation details into Access database
    ''' </summary>
    ''' <param name="Taxonomytype">Account type Taxonomy (BS or PL or CA)</param>
    ''' <param name="webexception">Brasatia exception object</param>
    ''' <returns>Return boolean value</returns>
    Public Function InsertCalculation(ByVal Taxonomytype As String, ByVal alist_Presentation As ArrayList, ByRef webexception As BrasatiaException.BrasatiaException) As Boolean

        ' Same replace-and-relink flow as Insert, but on the Calculation table. The items are
        ' still read as Presentation objects and keyed by ParentId + 1.
        Dim bIsInserted As Boolean = False
        Dim ConClass As ConClass = New ConClass(ConnString)
        Dim CmdInsert As OleDb.OleDbCommand

        Dim OBSAccount As New Hashtable()
        Try
            Me.webexception = webexception
            If ConClass.Open Then
                If ConClass.BeginTransaction Then

                    CmdInsert = New OleDb.OleDbCommand()
                    CmdInsert.CommandType = CommandType.Text
                    ' Unlike Insert, the type is not trimmed here, so "BS " only matches rows
                    ' stored as 'BS '.
                    CmdInsert.CommandText = "Delete * from Calculation where TaxonomyType='" & Taxonomytype.Replace("'", "''") & "'"

                    Dim Count1 As Integer = ConClass.ExecuteNonQuery(CmdInsert)
                    Dim increment As Integer

                    For Each p_Presentation As Presentation In alist_Presentation
                        If (p_Presentation.ParentId > 0) Then
                            Dim BsParentid As Integer = p_Presentation.ParentId
                            If (OBSAccount.Contains(BsParentid)) Then
                                Dim ParId As Integer = OBSAccount(BsParentid)
                                p_Presentation.Pid = ParId
                            End If
                        End If

                        increment = 0
                        increment = InsertData(p_Presentation, ConClass, "Calculation")

                        If (increment > 0) Then
                            Dim rowno As Integer = p_Presentation.ParentId + 1
                            If (OBSAccount.Contains(rowno)) Then
                                OBSAccount.Remove(rowno)
                            End If
                            OBSAccount.Add(rowno, increment)
                            webexception.Message = "Information Updated successfully"
                        Else
                            webexception.Message = "Updation Failed"
                            Exit For
                        End If


                    Next


                End If
            End If

        Catch ex As Exception
            webexception.Message = "Updation Failed"
            webexception.DatabaseError = ex.Message
        Finally
            If (webexception.Message = "Information Updated successfully") Then
                Dim bIsCommit As Boolean = ConClass.Commit
                bIsInserted = bIsCommit
            Else
                Dim bIsRollBack As Boolean = ConClass.RollBack
                bIsInserted = False
            End If
            Dim bIsClosed As Boolean = ConClass.Close()
            ConClass = Nothing
            CmdInsert = Nothing
        End Try
        Return bIsInserted
    End Function


    ''' <summary>
    ''' Retrieve presentation details from access table
    ''' </summary>
    Public Function GetdataPresentation(ByVal Taxonomytype As String) As DataSet
        ' The whole SELECT text goes into strWhere and "Presentation" into strOrderBY; both are
        ' handed to ConClass.GetDataSet with an empty command. Errors are swallowed, so a failed
        ' open or query returns the empty DataSet created above.
        Dim ConClass As ConClass = New ConClass(ConnString)
        Dim CmdSelect As OleDb.OleDbCommand
        Dim ds_Result As New DataSet
        Dim strWhere As New ArrayList()
        Dim strOrderBY As New ArrayList()
        Try
            If ConClass.Open Then
                CmdSelect = New OleDb.OleDbCommand()
                Dim k As Integer = strWhere.Add("Select  *  from  Presentation where   TaxonomyType='" & Taxonomytype.Trim().Replace("'", "''") & "'")
                Dim ik As Integer = strOrderBY.Add("Presentation")
                CmdSelect.CommandType = CommandType.Text
                ds_Result = ConClass.GetDataSet(CmdSelect, strWhere, strOrderBY)
            End If
        Catch ex As System.Exception

        Finally
            Dim IsClosed As Boolean = ConClass.Close()
            ' CmdSelect is still Nothing if Open failed; clearing it again is harmless.
            CmdSelect = Nothing
            ConClass = Nothing
        End Try
        Return ds_Result

    End Function

    ''' <summary>
    ''' Retrieve presentation details from access table
    ''' </summary>
    Public Function GetdataPresentation(ByVal Fyear As Integer) As DataSet
        ' Filters by financial year only, across all taxonomy types. Fyear is an Integer, so it is
        ' concatenated unquoted. "SortID" is passed to GetDataSet in the order list.
        Dim ConClass As ConClass = New ConClass(ConnString)
        Dim CmdSelect As OleDb.OleDbCommand
        Dim ds_Result As New DataSet
        Dim strWhere As New ArrayList()
        Dim strOrderBY As New ArrayList()
        Try
            If ConClass.Open Then
                CmdSelect = New OleDb.OleDbCommand()
                Dim k As Integer = strWhere.Add("Select  *  from  Presentation where   Fyear = " & Fyear)
                Dim ik As Integer = strOrderBY.Add("SortID")
                CmdSelect.CommandType = CommandType.Text
                ds_Result = ConClass.GetDataSet(CmdSelect, strWhere, strOrderBY)
            End If
        Catch ex As System.Exception

        Finally
            Dim IsClosed As Boolean = ConClass.Close()
            CmdSelect = Nothing
            ConClass = Nothing
        End Try
        Return ds_Result

    End Function

    ''' <summary>
    ''' Retrieve presentation details from access table for PDF generation
    ''' </summary>
    Public Function GetdataPDFGeneration(ByVal BSType As String, ByVal Fyear As Integer) As DataSet
        ' Combines both filters, for example Fyear 2 with type "PL". The type is trimmed and
        ' quote-doubled as in the type-only overload, and "SortID" again goes into the order list.
        ' Failures again return an empty DataSet.
        Dim ConClass As ConClass = New ConClass(ConnString)
        Dim CmdSelect As OleDb.OleDbCommand
        Dim ds_Result As New DataSet
        Dim strWhere As New ArrayList()
        Dim strOrderBY As New ArrayList()
        Try
            If ConClass.Open Then
                CmdSelect = New OleDb.OleDbCommand()
                Dim k As Integer = strWhere.Add("Select  *  from  Presentation where   Fyear = " & Fyear & " and TaxonomyType='" & BSType.Trim().Replace("'", "''") & "'")
                Dim ik As Integer = strOrderBY.Add("SortID")
                CmdSelect.CommandType = CommandType.Text
                ds_Result = ConClass.GetDataSet(CmdSelect, strWhere, strOrderBY)
            End If
        Catch ex As System.Exception

        Finally
            Dim IsClosed As Boolean = ConClass.Close()
            CmdSelect = Nothing
            ConClass = Nothing
        End Try
        Return ds_Result

    End Function



End Class
