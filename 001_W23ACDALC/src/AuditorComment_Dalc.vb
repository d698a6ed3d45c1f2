Imports W23ACEntity
Imports BrasatiaException
Imports System.Data.OleDb

''' <summary>
''' Reads, saves and deletes AuditorComment rows in one company's Access database. Every method
''' opens its own ConClass on ConString and closes it before returning, so an instance never keeps a
''' connection open between calls.
''' </summary>
Public Class AuditorComment_Dalc
    Implements IDisposable
    ''' <summary>
    ''' Holds only the company database file name: DBComp, then the company id, then ".mdb". For
    ''' company 12 that is DBComp &amp; "12.mdb", and this is the string each ConClass is built
    ''' from.
    ''' </summary>
    Dim ConString As String
    ''' <summary>
    ''' Insert points this at the caller's ByRef exception object, so a Message written here is the
    ''' Message the caller reads afterwards.
    ''' </summary>
    Dim objWebException As BrasatiaException.BrasatiaException

#Region " Constructor"
    Sub New(ByVal CompID As Integer)
        Dim db As Boolean
        ' Registers the company database with ConClass, using the shared path, the shared password
        ' and the company password, before any method opens it.
        db = ConClass.CreateAccessConnection(DatabaseSetup.DBPath, DatabaseSetup.DBPwd, DatabaseSetup.DBCompPwd, DatabaseSetup.DBComp + Convert.ToString(CompID) + ".mdb")
        ConString = DatabaseSetup.DBComp + CompID.ToString + ".mdb"
    End Sub
#End Region

#Region "Implementation of IDisposable interface - not required for our application"
    Private IsDisposed As Boolean
    ''' <summary>
    ''' Nothing is released here, because every method closes its own connection. Disposing only
    ''' sets IsDisposed.
    ''' </summary>
    Protected Overridable Overloads Sub Dispose(ByVal disposing As Boolean)
        If Not Me.IsDisposed Then

        End If
        Me.IsDisposed = True
    End Sub
    Public Overloads Sub Dispose() Implements IDisposable.Dispose
        Me.Dispose(True)
        ' Take yourself off of the finalization queue to prevent 'Finalize' being called.
        GC.SuppressFinalize(Me)
    End Sub
#End Region

#Region "Insert operation"
    ''' <summary>
    ''' This function adds or updates auditor comments
    ''' </summary>
    ''' <param name="alist_AuditorComment"></param>
    ''' <param name="webexception"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function Insert(ByVal alist_AuditorComment As ArrayList, ByRef webexception As BrasatiaException.BrasatiaException) As Boolean
        ' An AuditorComment whose Id is 0 is inserted, and any other Id is updated by key. The
        ' whole list runs in one transaction, and the first failure leaves the loop. The Finally
        ' block commits only when the last Message is "DBOK", so one failing row also undoes the
        ' rows saved before it. Callers read the outcome from webexception.Message.
        Dim OleDbCmd As OleDbCommand
        Dim objConnection As New ConClass(ConString)
        Dim auditcomm As AuditorComment
        Dim ret As Boolean

        ret = False
        objWebException = webexception
        Try
            If objConnection.Open Then
                If objConnection.BeginTransaction Then
                    For Each auditcomm In alist_AuditorComment
                        If auditcomm.Id = 0 Then
                            OleDbCmd = New OleDbCommand
                            If DatabaseSetup.GetInsertQuery(auditcomm, OleDbCmd, "AuditorComment") Then
                                If objConnection.ExecuteNonQuery(OleDbCmd) > 0 Then
                                    objWebException.Message = Convert.ToString("DBOK")

                                Else
                                    objWebException.Message = Convert.ToString("DBERR")
                                    Exit For
                                End If
                            Else
                                objWebException.Message = Convert.ToString("DBERR")
                                Exit For
                            End If
                        Else
                            OleDbCmd = New OleDbCommand
                            'For Update function
                            If DatabaseSetup.GetUpdateQuery(auditcomm, OleDbCmd, "AuditorComment") Then
                                If objConnection.ExecuteNonQuery(OleDbCmd) > 0 Then
                                    objWebException.Message = Convert.ToString("DBOK")
                                Else
                                    objWebException.Message = Convert.ToString("DBERR")
                                    Exit For
                                End If
                            Else
                                objWebException.Message = Convert.ToString("DBERR")
                                Exit For
                            End If
                        End If
                        If objWebException.Message = "DBERR" Then
                            Exit For
                        End If
                    Next

                End If
            End If
        Catch ex As Exception
            ' Any exception from the query builders or execution becomes DBERR, so the Finally
            ' block rolls the transaction back.
            objWebException.Message = Convert.ToString("DBERR")

        Finally
            ' An empty list never touches Message. The commit or rollback then depends on whatever
            ' Message the caller passed in.
            If objWebException.Message = "DBOK" Then
                objConnection.Commit()
                ret = True
            Else
                objConnection.RollBack()
                ret = False
            End If
            objConnection.Close()
            objConnection = Nothing
        End Try
        Return ret
    End Function
#End Region

#Region "Get Data operation"
    ''' <summary>
    ''' This function retrieves the auditor comments data and populates in to the dataset object
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function GetData(ByVal FYear As Integer, ByVal FrmType As String) As DataSet
        ' Returns the comments for one financial year and one form type. FYear is an Integer and
        ' is concatenated as it is. Quotes in FrmType are doubled, so O'X becomes 'O''X'. Errors
        ' are swallowed, so a failed open or query returns the empty DataSet created here.
        Dim OleDbCmd As OleDbCommand
        Dim objConnection As New ConClass(ConString)
        Dim dset As New DataSet
        Dim alst_ParamSQL As New ArrayList
        Dim alst_ParamTables As New ArrayList

        Try
            If objConnection.Open Then
                OleDbCmd = New OleDbCommand
                alst_ParamSQL.Add("SELECT * FROM AuditorComment WHERE Fyear = " & FYear & " AND frmtype='" & Replace(FrmType, "'", "''") & "'")
                alst_ParamTables.Add("AuditorComment")
                ' The value 1 is CommandType.Text, so the SQL strings are run as plain text.
                OleDbCmd.CommandType = 1
                dset = objConnection.GetDataSet(OleDbCmd, alst_ParamSQL, alst_ParamTables)
            End If
        Catch ex As Exception
        Finally
            objConnection.Close()
            OleDbCmd = Nothing
            objConnection = Nothing
        End Try
        Return dset
    End Function
#End Region

#Region "Delete operation"
    ''' <summary>
    ''' This function delete Auditor comments
    ''' </summary>
    ''' <param name="FrmType"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>

    Public Function DeleteRec(ByVal FYear As Integer, ByVal FrmType As String) As Boolean
        ' Deletes the comments of one financial year and form type, inside a transaction. It
        ' commits only when at least one row was removed. A form type with no rows returns False
        ' and rolls back.
        Dim OleDbCmd As OleDbCommand
        Dim blnDeleted As Boolean = False
        Dim objConnection As New ConClass(ConString)
        Try
            If objConnection.Open Then
                If objConnection.BeginTransaction() Then
                    OleDbCmd = New OleDbCommand
                    OleDbCmd.CommandType = 1
                    OleDbCmd.CommandText = "DELETE * FROM AuditorComment WHERE Fyear = ? AND frmtype='" & Replace(FrmType, "'", "''") & "'"
                    OleDbCmd.Parameters.Add(DatabaseSetup.AddParameter("Fyear", FYear, OleDbType.Integer))
                    If objConnection.ExecuteNonQuery(OleDbCmd) > 0 Then
                        blnDeleted = True
                    Else
                        blnDeleted = False
                    End If
                End If
            End If
        Catch ex As Exception
            blnDeleted = False
        Finally
            If blnDeleted = True Then
                objConnection.Commit()
            Else
                objConnection.RollBack()
            End If
            objConnection.Close()
            OleDbCmd = Nothing
            objConnection = Nothing
        End Try
        Return blnDeleted
    End Function
#End Region

End Class
