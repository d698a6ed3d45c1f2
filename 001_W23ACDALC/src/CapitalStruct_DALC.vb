Imports W23ACEntity
Imports BrasatiaException

''' <summary>
''' Saves and reads capital structure rows in one company's own Access database. The constructor
''' registers a connection for that company's database file and keeps the file name. Each method
''' hands that name to a new ConClass, which it opens and closes itself. Insert writes a list of
''' rows in one transaction and reports through the caller's error object; GetData reads the rows
''' for one year and form type.
''' </summary>
Public Class CapitalStruct_DALC
    Implements IDisposable
#Region "Constructor"
    ''' <summary>
    ''' Built from the company number, e.g. CompID 7 gives DBComp &amp; 7 &amp; DBExtn, the same
    ''' name passed to CreateAccessConnection.
    ''' </summary>
    Dim Con_String As String
    Public Sub New(ByVal CompID As Integer)
        Dim IS_CREATED As Boolean
        IS_CREATED = ConClass.CreateAccessConnection(DatabaseSetup.DBPath, DatabaseSetup.AccProvider, DatabaseSetup.DBCompPwd, DatabaseSetup.DBComp & CompID & DatabaseSetup.DBExtn)
        Con_String = DatabaseSetup.DBComp & CompID & DatabaseSetup.DBExtn
    End Sub

#End Region

#Region "IDisposable Members"
    Dim _disposed As Boolean
    ''' <summary>
    ''' Each method opens and closes its own connection, so disposing only sets the flag.
    ''' </summary>
    Protected Overridable Sub Dispose(ByVal disposing As Boolean)
        If Not Me._disposed Then
            If disposing Then

            End If
        End If
        Me._disposed = True
    End Sub
    Public Sub Dispose() Implements System.IDisposable.Dispose
        Me.Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub
#End Region

#Region "Private methods and Veriables"
    Dim web_Exception As BrasatiaException.BrasatiaException
#End Region

#Region "Insert"
    ''' <summary>
    ''' Returns True only when the transaction commits, and that happens only if the message ends as
    ''' "Success". The loop stops at the first failing row, so any failure rolls back every row. For
    ''' example, with three rows and the second failing, the first insert is undone and the third
    ''' never runs. With an empty list the message stays as the caller set it, and that decides the
    ''' outcome.
    ''' </summary>
    Public Function Insert(ByVal alist_CapStruct As ArrayList, ByRef webexception As BrasatiaException.BrasatiaException) As Boolean
        Dim blnReturn As Boolean = True
        Dim Con As New ConClass(Con_String)
        Dim Cmd As System.Data.OleDb.OleDbCommand
        Dim _CapStruct As CapitalStructure
        web_Exception = webexception
        Try
            If Con.Open() Then
                If Con.BeginTransaction() Then
                Dim rowno As Integer
                For Each _CapStruct In alist_CapStruct
                    If _CapStruct.Id = 0 Then
                        Cmd = New System.Data.OleDb.OleDbCommand
                        If DatabaseSetup.GetInsertQuery(_CapStruct, Cmd, DatabaseSetup.DBCapitalStru) Then
                            If Con.ExecuteNonQuery(Cmd) > 0 Then
                                web_Exception.Message = "Success"
                            Else
                                web_Exception.Message = "Error in inserting Data in " & DatabaseSetup.DBCapitalStru
                            End If
                        Else
                            web_Exception.Message = "Error in inserting Data in " & DatabaseSetup.DBCapitalStru
                            Exit For
                        End If
                    Else
                        Cmd = New System.Data.OleDb.OleDbCommand
                        If DatabaseSetup.GetUpdateQuery(_CapStruct, Cmd, DatabaseSetup.DBCapitalStru) Then
                            If Con.ExecuteNonQuery(Cmd) > 0 Then
                                web_Exception.Message = "Success"
                            Else
                                web_Exception.Message = "Error in inserting Data in " & DatabaseSetup.DBCapitalStru
                                Exit For
                            End If
                        Else
                            web_Exception.Message = "Error in inserting Data in " & DatabaseSetup.DBCapitalStru
                            Exit For
                        End If
                    End If
                    ' An insert that changed no rows only sets the message, so this check is what
                    ' ends the loop for it.
                    If web_Exception.Message = "Error in inserting Data in " & DatabaseSetup.DBCapitalStru Then
                        Exit For
                    End If
                Next
            End If
            End If
        Catch ex As Exception
            web_Exception.Message = "Error in inserting Data in " & DatabaseSetup.DBCapitalStru
        Finally
            ' Commit or rollback is chosen from the message text alone, so it must match these
            ' strings exactly.
            If web_Exception.Message = "Success" Then
                Dim val As Boolean = Con.Commit
            Else
                Dim val As Boolean = Con.RollBack
                blnReturn = False
            End If
            Dim val1 As Boolean = Con.Close()
            Con = Nothing
        End Try

        Return blnReturn
    End Function
#End Region

#Region "GetData"
    Public Function GetData(ByVal FYear As Integer, ByVal _frmtype As String) As System.Data.DataSet
        Dim Con As New ConClass(Con_String)
        Dim Ds As New System.Data.DataSet
        Dim Cmd As System.Data.OleDb.OleDbCommand
        Dim StrWhereClause As New ArrayList
        Dim orderBy As New ArrayList
        Try
            If Con.Open() Then
                Cmd = New System.Data.OleDb.OleDbCommand
                ' The rows of the year and form type the save writes (Fyear, FrmType); single quotes
                ' are doubled so the value stays inside its literal.
                StrWhereClause.Add("Where Fyear=" & FYear & " and FrmType='" & Replace(_frmtype, "'", "''") & "'")
                orderBy.Add(DatabaseSetup.DBCapitalStru)
                StrWhereClause.Add("Id")
                orderBy.Add("Id")
                Cmd.CommandType = Data.CommandType.StoredProcedure
                Ds = Con.GetDataSet(Cmd, StrWhereClause, orderBy)
            End If
        Catch ex As Exception

        Finally
            ' Errors are swallowed, so a failed open or query returns an empty DataSet rather than
            ' throwing.
            Dim val As Boolean = Con.Close()
            Cmd = Nothing
            Con = Nothing
        End Try
        Return Ds
    End Function
#End Region

End Class
