Imports W23ACEntity
Imports BrasatiaException
Imports System.Data.OleDb

''' <summary>
''' Stores the company's autofill values in the Autofill table of its Access database. It also lets
''' callers load them or ask whether any have been saved. Each method opens and closes its own
''' ConClass connection.
''' </summary>
Public Class Autofill_DALC
    Implements IDisposable
    ''' <summary>
    ''' Holds the company database file name, DBComp plus the company id plus ".mdb", which ConClass
    ''' opens.
    ''' </summary>
    Dim ConString As String
    ''' <summary>
    ''' During Insert this refers to the caller's ByRef exception object, so the status written here
    ''' reaches the caller.
    ''' </summary>
    Dim objWebException As BrasatiaException.BrasatiaException

#Region " Constructor"
    Sub New(ByVal CompID As Integer)
        Dim db As Boolean
        ' Registers the company database file with ConClass, using the shared path and passwords,
        ' before the methods open it.
        db = ConClass.CreateAccessConnection(DatabaseSetup.DBPath, DatabaseSetup.DBPwd, DatabaseSetup.DBCompPwd, DatabaseSetup.DBComp + Convert.ToString(CompID) + ".mdb")
        ConString = DatabaseSetup.DBComp + CompID.ToString + ".mdb"
    End Sub
#End Region

#Region "Implementation of IDisposable interface - not required for our application"
    Private IsDisposed As Boolean
    ''' <summary>
    ''' Only sets IsDisposed, because no connection or other resource is held between calls.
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
    ''' This function adds or updates autofill records
    ''' </summary>
    ''' <param name="alist_Autofill"></param>
    ''' <param name="webexception"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function Insert(ByVal alist_Autofill As ArrayList, ByRef webexception As BrasatiaException.BrasatiaException) As Boolean
        ' An Autofill item whose Id is 0 is inserted, and any other Id is updated by key, all in
        ' one transaction. The first failing row ends the loop, and the Finally block then rolls
        ' back every earlier row too. The outcome reaches the caller only through
        ' webexception.Message, as "DBOK" or "DBERR".
        Dim OleDbCmd As OleDbCommand
        Dim objConnection As New ConClass(ConString)
        Dim auditcomm As Autofill
        Dim ret As Boolean

        ret = False
        objWebException = webexception
        Try
            If objConnection.Open Then
                If objConnection.BeginTransaction Then
                    For Each auditcomm In alist_Autofill
                        If auditcomm.Id = 0 Then
                            OleDbCmd = New OleDbCommand
                            If DatabaseSetup.GetInsertQuery(auditcomm, OleDbCmd, "Autofill") Then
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
                            If DatabaseSetup.GetUpdateQuery(auditcomm, OleDbCmd, "Autofill") Then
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
            ' An exception during building or execution becomes DBERR, which forces the rollback
            ' below.
            objWebException.Message = Convert.ToString("DBERR")

        Finally
            ' With an empty list Message is never written, so the commit or rollback follows the
            ' caller's incoming value.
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
    ''' This function retrieves the autofill data and populates in to the dataset object
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function GetData() As DataSet
        ' Returns every Autofill row in a DataSet table named "Autofill". Errors leave the empty
        ' DataSet created above.
        Dim OleDbCmd As OleDbCommand
        Dim objConnection As New ConClass(ConString)
        Dim dset As New DataSet
        Dim alst_ParamSQL As New ArrayList
        Dim alst_ParamTables As New ArrayList

        Try
            If objConnection.Open Then
                OleDbCmd = New OleDbCommand
                alst_ParamSQL.Add("SELECT * FROM Autofill")
                alst_ParamTables.Add("Autofill")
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

#Region "Check Autofill Record saved or not"
    ''' <summary>
    ''' Returns True when the Autofill table holds at least one row. It loads the whole table to
    ''' count the rows. A failed open, a failed query or an empty table all give False.
    ''' </summary>
    Public Function IsRecordSaved() As Boolean
        Dim OleDbCmd As OleDbCommand
        Dim objConnection As New ConClass(ConString)
        Dim dset As New DataSet
        Dim alst_ParamSQL As New ArrayList
        Dim alst_ParamTables As New ArrayList
        Dim Flag As Boolean
        Flag = False

        Try
            If objConnection.Open Then
                OleDbCmd = New OleDbCommand
                alst_ParamSQL.Add("SELECT * FROM Autofill")
                alst_ParamTables.Add("Autofill")
                OleDbCmd.CommandType = 1
                dset = objConnection.GetDataSet(OleDbCmd, alst_ParamSQL, alst_ParamTables)
                ' GetDataSet may return no DataSet or no "Autofill" table, so each level is
                ' checked before reading Rows.Count.
                If Not dset Is Nothing Then
                    If dset.Tables("Autofill") IsNot Nothing Then
                        If dset.Tables("Autofill").Rows.Count > 0 Then
                            Flag = True
                        End If
                    End If
                End If
            End If
        Catch ex As Exception
        Finally
            objConnection.Close()
            OleDbCmd = Nothing
            objConnection = Nothing
        End Try
        dset = Nothing
        Return Flag
    End Function
#End Region

End Class
