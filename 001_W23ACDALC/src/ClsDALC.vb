Imports System.IO
Imports System.Windows.Forms
Imports System.Data
Imports System.Data.OleDb
''' <summary>
''' Shared helpers for the data classes: a per-company Jet connection string, and an error log that
''' appends to text files in the startup folder.
''' </summary>
Public Class clsDALC
    ''' <summary>
    ''' Builds a Jet 4.0 OleDb string for the file Cert&lt;CompID&gt;.DAT in the startup folder. For
    ''' example, CompID 3 gives a data source of StartupPath &amp; "\Cert3.DAT". CompID is
    ''' concatenated as it is, so 0 gives Cert0.DAT.
    ''' </summary>
    Public Shared Function GetConnectionString(ByVal CompID As Integer) As String

        Return "provider=Microsoft.Jet.OLEDB.4.0;data source=" & System.Windows.Forms.Application.StartupPath & "\Cert" & CompID & ".DAT;Persist Security Info=False"

    End Function
    ''' <summary>
    ''' Appends one line of the form MM-dd-yyyy HH:mm:ss:message:class:function to ErrorLog.txt. The
    ''' writer opens in append mode, so earlier entries are kept. Every error path in the data
    ''' classes calls this method.
    ''' </summary>
    Public Shared Sub WriteLog(ByVal ErrMsg As String, ByVal ErrClassName As String, ByVal ErrFuncName As String)
        Try
            Dim ErrFile As New StreamWriter(Application.StartupPath & "\ErrorLog.txt", True)
            ErrFile.Write(DateTime.Now.ToString("MM-dd-yyyy HH:mm:ss") + ":" + ErrMsg + ":" + ErrClassName + ":" + ErrFuncName + vbNewLine)
            ErrFile.Close()
            ErrFile.Dispose()
            ErrFile = Nothing
        Catch ex As Exception
            ' If opening or writing ErrorLog.txt throws, it waits one second and appends the same
            ' line to ErrorLog1.txt. A failure there is swallowed, so WriteLog never passes an
            ' exception on to its caller.
            Try
                Threading.Thread.Sleep(1000)
                Dim ErrFile1 As New StreamWriter(Application.StartupPath & "\ErrorLog1.txt", True)
                ErrFile1.Write(DateTime.Now.ToString("MM-dd-yyyy HH:mm:ss") + ":" + ErrMsg + ":" + ErrClassName + ":" + ErrFuncName + vbNewLine)
                ErrFile1.Close()
                ErrFile1.Dispose()
                ErrFile1 = Nothing
            Catch ex1 As Exception

            End Try
        End Try
    End Sub

End Class
''' <summary>
''' Data access for certificates, their timing records, the uninstall period and logins. Each method
''' creates its own ConClass on DBCertificate, runs its commands and closes the connection in
''' Finally, so no connection is kept between calls. Most write methods return an Integer status (0
''' success, 1 nothing done, 2 exception, plus some method-specific codes). The read methods that
''' return a DataSet give back an empty one when the connection does not open or a query throws.
''' </summary>
Public Class StorePFX
    Private strError As String
    ''' <summary>
    ''' Set from the caller's webexception argument at the start of each write method, so that the
    ''' Catch blocks can put the exception message into its DatabaseError property.
    ''' </summary>
    Dim webexc As BrasatiaException.BrasatiaException
    ''' <summary>
    ''' Calls ConClass.CreateAccessConnection with the shared DBPath, DBProvider, DBPassword and
    ''' DBCertificate values. This runs once per instance, before any method can be called. Every
    ''' method then builds its ConClass from DBCertificate.
    ''' </summary>
    Sub New()
        Dim bFlag As Boolean
        bFlag = ConClass.CreateAccessConnection(DBPath, DBProvider, DBPassword, DBCertificate)
    End Sub
    ''' <summary>
    ''' Replaces the stored uninstall period with utime inside one transaction. All Uninstall_time
    ''' rows are deleted and a single row is inserted, so the table holds at most one value, which
    ''' GetUninstallTime reads. Returns 0 when the insert affected a row; 1 when the connection or
    ''' transaction did not start or nothing was inserted; 2 on an exception.
    ''' </summary>
    Function insertUnistime(ByVal utime As Integer, ByRef webexception As BrasatiaException.BrasatiaException) As Integer
        Dim objConnection As ConClass
        objConnection = New ConClass(DBCertificate)
        Dim objcmd As OleDb.OleDbCommand
        Dim checkVal As Integer
        checkVal = 1
        Try
            webexc = webexception
            If objConnection.Open = True Then
                If objConnection.BeginTransaction = True Then
                    Dim Deletcmd As New OleDbCommand
                    Deletcmd.CommandType = CommandType.Text
                    Deletcmd.CommandText = "delete * from Uninstall_time"
                    objConnection.ExecuteNonQuery(Deletcmd)

                    objcmd = New OleDbCommand()
                    objcmd.CommandType = CommandType.Text
                    ' utime is an Integer, so it is concatenated as a number: utime 30 produces
                    ' "insert into Uninstall_time(Time_Days) values(30)".
                    objcmd.CommandText = " insert into Uninstall_time(Time_Days) values(" & utime & ")"
                    If objConnection.ExecuteNonQuery(objcmd) > 0 Then
                        checkVal = 0
                    End If
                End If
            End If
        Catch ex As Exception
            checkVal = 2
            clsDALC.WriteLog(ex.Message, "Ulogin", "insertexception")
            webexc.DatabaseError = ex.Message
        Finally
            ' Commits only after a successful insert. Any other outcome rolls back, which also
            ' undoes the delete above, so the previous period survives a failed insert. Commit or
            ' RollBack is called even when Open or BeginTransaction returned False.
            If checkVal = 0 Then
                If (objConnection.Commit()) Then

                End If
            Else
                If (objConnection.RollBack()) Then

                End If
            End If
            Dim val As Boolean = objConnection.Close
            objConnection = Nothing
            objcmd = Nothing
        End Try
        Return checkVal
    End Function
    ''' <summary>
    ''' Removes a certificate from four tables in one transaction. Each delete runs only if the
    ''' previous one affected at least one row, and True comes back only when all four did;
    ''' otherwise Finally rolls everything back. So a certificate that has no row in one of the
    ''' tables, for instance no Cert_time record, is left fully in place and False is returned.
    ''' </summary>
    Function Delete_Cert(ByVal Id As Integer, ByRef webexception As BrasatiaException.BrasatiaException) As Boolean
        Dim objConnection As ConClass
        objConnection = New ConClass(DBCertificate)
        Dim objcmd As OleDb.OleDbCommand
        Delete_Cert = False
        Try
            webexc = webexception
            If objConnection.Open = True Then
                If objConnection.BeginTransaction = True Then
                    objcmd = New OleDbCommand()
                    objcmd.CommandType = CommandType.Text
                    objcmd.CommandText = "Delete from Certinfo where Cert_Id=" & Id
                    If objConnection.ExecuteNonQuery(objcmd) > 0 Then
                        objcmd = New OleDbCommand()
                        objcmd.CommandType = CommandType.Text
                        objcmd.CommandText = "Delete from [Cert info_Cert data] where Cert_DataId=" & Id
                        If objConnection.ExecuteNonQuery(objcmd) > 0 Then
                            objcmd = New OleDbCommand()
                            objcmd.CommandType = CommandType.Text
                            objcmd.CommandText = "Delete from CertData where Cert_Id=" & Id
                            If objConnection.ExecuteNonQuery(objcmd) > 0 Then
                                objcmd = New OleDbCommand()
                                objcmd.CommandType = CommandType.Text
                                objcmd.CommandText = "Delete from Cert_time where Cert_Id=" & Id
                                If objConnection.ExecuteNonQuery(objcmd) > 0 Then
                                    Delete_Cert = True
                                End If
                            End If
                        End If
                    End If
                End If
            End If
        Catch ex As Exception
            ' Records the message on the caller's exception object and in the log. Delete_Cert is
            ' forced to False so that Finally rolls back any deletes already made.
            webexc.DatabaseError = ex.Message
            clsDALC.WriteLog(ex.Message, "DALC", "insertexception")
            Delete_Cert = False
        Finally
            ' The function's own name holds the result, and Finally uses it to choose between
            ' rollback and commit.
            If Not Delete_Cert Then
                If (objConnection.RollBack()) Then

                End If
            Else

                If objConnection.Commit() Then

                End If
            End If
            Dim val As Boolean = objConnection.Close
            objConnection = Nothing
            objcmd = Nothing
        End Try
        Return Delete_Cert
    End Function
    ''' <summary>
    ''' Returns every column of Uninstall_time as a DataSet. Mappingtable and Fieldtable are filled
    ''' in step, so entry i of one pairs with entry i of the other, and the command passed to
    ''' GetDataSet has no CommandText. If the connection does not open or an exception occurs, the
    ''' empty DataSet created at the start is returned.
    ''' </summary>
    Public Function GetTime() As DataSet
        Dim dsTemplist As New DataSet()
        Dim objConnection As ConClass
        objConnection = New ConClass(DBCertificate)
        Dim objcmd As OleDb.OleDbCommand
        Dim Mappingtable As New ArrayList
        Dim Fieldtable As New ArrayList
        Try
            If objConnection.Open = True Then
                objcmd = New OleDbCommand()
                objcmd.CommandType = CommandType.Text

                Mappingtable.Add("*")
                Fieldtable.Add("Uninstall_time")
                dsTemplist = objConnection.GetDataSet(objcmd, Mappingtable, Fieldtable)
            End If
        Catch ex As Exception
            clsDALC.WriteLog(ex.Message, "DALC", "GetTime")
        Finally
            Dim val As Boolean = objConnection.Close
            objcmd = Nothing
            objConnection = Nothing
        End Try
        Return dsTemplist
    End Function
    ''' <summary>
    ''' Deletes one certificate's Cert_time row, with no transaction. Returns 0 when at least one
    ''' row was deleted; 1 when none matched or the connection did not open; 2 on an exception.
    ''' </summary>
    Function DeleteCerttime(ByVal Cert_Id As Integer, ByRef webexception As BrasatiaException.BrasatiaException) As Integer
        Dim objConnection As ConClass
        objConnection = New ConClass(DBCertificate)
        Dim objcmd As OleDb.OleDbCommand
        Dim checkVal As Integer
        checkVal = 1
        Try
            webexc = webexception
            If objConnection.Open = True Then

                objcmd = New OleDbCommand()
                objcmd.CommandType = CommandType.Text
                objcmd.CommandText = "Delete from Cert_time where Cert_Id=?"
                ' Cert_Id is bound to the positional ? placeholder rather than concatenated into
                ' the text.
                objcmd.Parameters.Add(DatabaseSetup.AddParameter("Cert_Id", Cert_Id, OleDbType.Integer))
                If objConnection.ExecuteNonQuery(objcmd) > 0 Then
                    checkVal = 0
                End If
            End If
        Catch ex As Exception
            checkVal = 2
            webexc.DatabaseError = ex.Message
            clsDALC.WriteLog(ex.Message, "DALC", "insertexception")

        Finally

            Dim val As Boolean = objConnection.Close
            objConnection = Nothing
            objcmd = Nothing
        End Try
        Return checkVal
    End Function
    ''' <summary>
    ''' Stores a new certificate in one transaction: the CertData row first, then a CertInfo row
    ''' linked to it. Returns 0 on success; 4 when the trimmed serial number already exists in
    ''' CertInfo; 2 on an exception; 1 when the connection, the transaction or either insert did not
    ''' go through. Every non-zero result is rolled back in Finally.
    ''' </summary>
    Function InsertPFX(ByVal objCertificate As W23ACEntity.Certificate, ByVal objCertificateInfo As W23ACEntity.CertificateInfo, ByRef webexception As BrasatiaException.BrasatiaException) As Integer
        Dim objConnection As ConClass
        objConnection = New ConClass(DBCertificate)
        Dim objcmd As OleDb.OleDbCommand
        Dim checkVal As Integer
        checkVal = 1
        Try
            webexc = webexception
            If objConnection.Open = True Then
                If objConnection.BeginTransaction = True Then
                    objcmd = New OleDbCommand()
                    objcmd.CommandType = CommandType.Text
                    objcmd.CommandText = "select count(*) from CertInfo where Serial_no=?"
                    objcmd.Parameters.Add(DatabaseSetup.AddParameter("Serial_no", objCertificateInfo.SerialNo.Trim, OleDbType.VarChar))
                    ' The duplicate check runs inside the same transaction. Returning 4 from
                    ' inside Try still runs Finally, which rolls back (checkVal is not 0) and
                    ' closes the connection.
                    If objConnection.ExecuteScalar(objcmd) > 0 Then
                        checkVal = 4
                        Return checkVal
                    End If
                    objcmd = New OleDbCommand()
                    If (DatabaseSetup.GetInsertQuery(objCertificate, objcmd, "CertData")) Then
                        If objConnection.ExecuteNonQuery(objcmd) > 0 Then
                            ' The ID of the CertData row just inserted is read on the same
                            ' connection and copied into objCertificateInfo.CertID before the
                            ' CertInfo insert is built. This makes the CertInfo row point at its
                            ' CertData parent; building that insert first would store whatever
                            ' CertID the object held before.
                            objCertificateInfo.CertID = DatabaseSetup.GetNewInsertedID(objConnection, "CertData")
                            objcmd = New OleDbCommand()
                            If (DatabaseSetup.GetInsertQuery(objCertificateInfo, objcmd, "CertInfo")) Then
                                If objConnection.ExecuteNonQuery(objcmd) > 0 Then
                                    checkVal = 0
                                End If
                            End If
                        End If
                    End If
                End If
            End If
        Catch ex As Exception
            checkVal = 2
            webexc.DatabaseError = ex.Message
            clsDALC.WriteLog(ex.Message, "DALC", "insertexception")
        Finally


            If checkVal = 0 Then
                If (objConnection.Commit()) Then

                End If
            Else
                If (objConnection.RollBack()) Then

                End If
            End If
            objConnection.Close()
            objConnection = Nothing
            objcmd = Nothing
        End Try
        Return checkVal
    End Function
    ''' <summary>
    ''' Links a certificate to a director and company by updating its CertData row, with no
    ''' transaction. Returns 0 when a row was updated; 1 when Id matched nothing or the connection
    ''' did not open; 2 on an exception.
    ''' </summary>
    Function UpdateLinkDINDetails(ByVal Id As Integer, ByVal DirID As Integer, ByVal CompId As Integer, ByVal DIN As String, ByVal DName As String, ByRef webexception As BrasatiaException.BrasatiaException) As Integer
        Dim objConnection As ConClass
        objConnection = New ConClass(DBCertificate)
        Dim objcmd As OleDb.OleDbCommand
        Dim checkVal As Integer = 1
        ' An empty DIN or DName is stored as "_" rather than an empty string: DIN "" becomes "_",
        ' while "ABC" is kept as it is.
        If DIN.Length = 0 Then
            DIN = "_"
        End If
        If DName.Length = 0 Then
            DName = "_"
        End If
        Try
            webexc = webexception
            If objConnection.Open = True Then
                objcmd = New OleDbCommand()
                objcmd.CommandType = CommandType.Text
                ' DirID, CompId and Id are concatenated as integers, while DIN and DName bind to
                ' the two ? placeholders. OleDb binds by position, so the two Parameters.Add calls
                ' must stay in the order DIN, then DName.
                objcmd.CommandText = "update CertData set Dir_Name=" & DirID & ",Comp_Id=" & CompId & ",DIN=?,DName=? where Cert_Id=" & Id
                objcmd.Parameters.Add(DatabaseSetup.AddParameter("DIN", DIN, OleDbType.VarChar))
                objcmd.Parameters.Add(DatabaseSetup.AddParameter("DName", DName, OleDbType.VarChar))
                If objConnection.ExecuteNonQuery(objcmd) > 0 Then
                    checkVal = 0
                End If
            End If
        Catch ex As Exception
            checkVal = 2
            webexc.DatabaseError = ex.Message
            clsDALC.WriteLog(ex.Message, "DALC", "insertexception")
        Finally

            Dim val As Boolean = objConnection.Close
            objConnection = Nothing
            objcmd = Nothing
        End Try
        Return checkVal
    End Function
    ''' <summary>
    ''' Replaces a certificate's timing record: any Cert_time row for Cert_Id is deleted, then a new
    ''' one is inserted. The delete's row count is ignored, so the first insert for a certificate
    ''' with no earlier row still succeeds. Returns 0 when the insert added a row; 1 when the
    ''' connection did not open or nothing was inserted; 2 on an exception.
    ''' </summary>
    Function insertCerttime(ByVal Cert_Id As Integer, ByVal Cert_time As String, ByRef webexception As BrasatiaException.BrasatiaException) As Integer
        Dim objConnection As ConClass
        objConnection = New ConClass(DBCertificate)
        Dim objcmd As OleDb.OleDbCommand
        Dim checkVal As Integer
        checkVal = 1
        Try
            webexc = webexception
            If objConnection.Open = True Then
                Dim Deletcmd As New OleDbCommand
                Deletcmd.CommandType = CommandType.Text
                Deletcmd.CommandText = "Delete from Cert_time where Cert_Id=?"
                ' The delete and the insert use separate commands, and each binds Cert_Id to its
                ' own ? placeholder.
                Deletcmd.Parameters.Add(DatabaseSetup.AddParameter("Cert_Id", Cert_Id, OleDbType.Integer))
                objConnection.ExecuteNonQuery(Deletcmd)

                objcmd = New OleDbCommand()
                objcmd.CommandType = CommandType.Text
                objcmd.CommandText = "insert into Cert_time(Cert_Id,Cert_time) values(?,?)"
                objcmd.Parameters.Add(DatabaseSetup.AddParameter("Cert_Id", Cert_Id, OleDbType.Integer))
                ' Values are bound in the order of the values(?,?) list: Cert_Id first, then
                ' Cert_time.
                objcmd.Parameters.Add(DatabaseSetup.AddParameter("Cert_time", Cert_time, OleDbType.VarChar))
                If objConnection.ExecuteNonQuery(objcmd) > 0 Then
                    checkVal = 0
                End If
            End If
        Catch ex As Exception
            checkVal = 2
            webexc.DatabaseError = ex.Message
            clsDALC.WriteLog(ex.Message, "DALC", "insertexception")

        Finally

            objConnection.Close()
            objConnection = Nothing
            objcmd = Nothing
        End Try
        Return checkVal
    End Function
    ''' <summary>
    ''' Adds a login after checking the trimmed UserID against Ulogin, with no transaction. Returns
    ''' 6 when that user already exists, 0 when the insert added a row, and 1 otherwise. The Catch
    ''' leaves checkVal unchanged, so an exception also yields 1 after the message is logged.
    ''' </summary>
    Function InsertUser(ByVal obj_LoginEntity As W23ACEntity.Login_Entity, ByRef webexception As BrasatiaException.BrasatiaException) As Integer
        Dim objConnection As ConClass
        objConnection = New ConClass(DBCertificate)
        Dim objcmd As OleDb.OleDbCommand
        Dim checkVal As Integer
        checkVal = 1
        Try
            webexc = webexception
            If objConnection.Open = True Then
                objcmd = New OleDbCommand()
                objcmd.CommandType = CommandType.Text
                objcmd.CommandText = "select count(*) from Ulogin where UserID=?"
                objcmd.Parameters.Add(DatabaseSetup.AddParameter("UserID", obj_LoginEntity.UserID.Trim(), OleDbType.VarChar))
                ' Returning inside Try still runs Finally, so the connection is closed on the
                ' duplicate path too.
                If objConnection.ExecuteScalar(objcmd) > 0 Then
                    checkVal = 6
                    Return checkVal
                End If
                objcmd = New OleDbCommand()
                If (DatabaseSetup.GetInsertQuery(obj_LoginEntity, objcmd, "Ulogin")) Then
                    If objConnection.ExecuteNonQuery(objcmd) > 0 Then
                        checkVal = 0
                    End If
                End If
            End If
        Catch ex As Exception
            webexc.DatabaseError = ex.Message
            clsDALC.WriteLog(ex.Message, "DALC", "insertexception")
        Finally

            objConnection.Close()
            objConnection = Nothing
            objcmd = Nothing
        End Try
        Return checkVal
    End Function
    ''' <summary>
    ''' Returns all Ulogin rows in a DataSet. If the connection does not open or the query throws,
    ''' the empty DataSet created at the start is returned.
    ''' </summary>
    Public Function GetUser() As DataSet
        Dim dsTemplist As New DataSet()
        Dim objConnection As ConClass
        objConnection = New ConClass(DBCertificate)
        Dim objcmd As OleDb.OleDbCommand
        Dim Mappingtable As New ArrayList
        Dim Fieldtable As New ArrayList
        Try
            If objConnection.Open = True Then
                objcmd = New OleDbCommand()
                objcmd.CommandType = CommandType.Text
                Mappingtable.Add("*")
                Fieldtable.Add("Ulogin")
                dsTemplist = objConnection.GetDataSet(objcmd, Mappingtable, Fieldtable)
            End If
        Catch ex As Exception
            clsDALC.WriteLog(ex.Message, "DALC", "GetUser")
        Finally
            Dim val As Boolean = objConnection.Close
            objcmd = Nothing
            objConnection = Nothing
        End Try
        Return dsTemplist
    End Function
    ''' <summary>
    ''' Returns the uninstall period stored by insertUnistime, read as Time_Days from the first
    ''' Uninstall_time row. The function's name holds the result and starts at 0, so a closed
    ''' connection, an exception, a missing table or an empty table all give 0.
    ''' </summary>
    Function GetUninstallTime() As Integer
        Dim objConnection As ConClass
        objConnection = New ConClass(DBCertificate)
        Dim objcmd As OleDb.OleDbCommand
        Dim Dset As DataSet
        Dset = New DataSet()
        Dim Mappingtable As New ArrayList
        Dim Fieldtable As New ArrayList
        GetUninstallTime = 0
        Try
            If objConnection.Open = True Then
                objcmd = New OleDbCommand()
                objcmd.CommandType = CommandType.Text
                Mappingtable.Add("Uninstall_time.Time_Days")
                Fieldtable.Add("Uninstall_time")
                Dset = objConnection.GetDataSet(objcmd, Mappingtable, Fieldtable)
            End If
        Catch ex As Exception
            GetUninstallTime = 0
            clsDALC.WriteLog(ex.Message, "DALC", "GetUninstallTime")
        Finally
            Dim val As Boolean = objConnection.Close
            objcmd = Nothing
            objConnection = Nothing
        End Try
        ' The DataSet is read after Finally has closed the connection, because its rows are
        ' already filled in. A stored value of 15 in row 0 returns 15.
        If Dset IsNot Nothing Then
            If Dset.Tables("Uninstall_time") IsNot Nothing Then
                If Dset.Tables("Uninstall_time").Rows.Count > 0 Then
                    GetUninstallTime = CInt(Dset.Tables("Uninstall_time").Rows(0)("Time_Days"))
                End If
            End If
        End If
        Dset = Nothing
    End Function
    ''' <summary>
    ''' Returns all Cert_Time rows, or an empty DataSet when the connection does not open or the
    ''' query throws.
    ''' </summary>
    Public Function GetCertificateTime() As DataSet
        Dim dsTemplist As New DataSet()
        Dim objConnection As ConClass
        objConnection = New ConClass(DBCertificate)
        Dim objcmd As OleDb.OleDbCommand
        Dim Mappingtable As New ArrayList
        Dim Fieldtable As New ArrayList
        Try
            If objConnection.Open Then
                objcmd = New OleDbCommand()
                objcmd.CommandType = CommandType.Text
                Mappingtable.Add("*")
                Fieldtable.Add("Cert_Time")
                dsTemplist = objConnection.GetDataSet(objcmd, Mappingtable, Fieldtable)
            End If
        Catch ex As Exception
            clsDALC.WriteLog(ex.Message, "DALC", "GetCertificateTime")
        Finally
            Dim val As Boolean = objConnection.Close
            objcmd = Nothing
            objConnection = Nothing
        End Try
        Return dsTemplist
    End Function
    ''' <summary>
    ''' Loads two tables into one DataSet: the SerialNo column of CertInfo and every column of
    ''' CertData. Each pair is added to Mappingtable and Fieldtable in the same order. An empty
    ''' DataSet comes back when the connection does not open or the query throws.
    ''' </summary>
    Public Function GetPFXInfo() As DataSet
        Dim dsTemplist As New DataSet()
        Dim objConnection As ConClass
        objConnection = New ConClass(DBCertificate)
        Dim objcmd As OleDb.OleDbCommand
        Dim Mappingtable As New ArrayList
        Dim Fieldtable As New ArrayList
        Try
            If objConnection.Open Then
                objcmd = New OleDbCommand()
                objcmd.CommandType = CommandType.Text
                Mappingtable.Add("CertInfo.SerialNo")
                Fieldtable.Add("CertInfo")
                Mappingtable.Add("*")
                Fieldtable.Add("CertData")
                ' One row per certificate under the names the certificate list reads.
                Mappingtable.Add("*")
                Fieldtable.Add("pfxinfo")
                dsTemplist = objConnection.GetDataSet(objcmd, Mappingtable, Fieldtable)
            End If
        Catch ex As Exception
            clsDALC.WriteLog(ex.Message, "DALC", "GetPFXInfo")
        Finally
            Dim val As Boolean = objConnection.Close
            objcmd = Nothing
            objConnection = Nothing
        End Try
        Return dsTemplist
    End Function
    ''' <summary>
    ''' Sets Pwd and Admin_Pwd for the login whose UserID matches, trimming all three values first.
    ''' Returns 0 when a row was updated; 1 when no UserID matched or the connection did not open; 2
    ''' on an exception.
    ''' </summary>
    Function UpdateUser(ByVal obj_LoginEntity As W23ACEntity.Login_Entity, ByRef webexception As BrasatiaException.BrasatiaException) As Integer
        Dim objConnection As ConClass
        objConnection = New ConClass(DBCertificate)
        Dim objcmd As OleDb.OleDbCommand
        Dim checkVal As Integer
        checkVal = 1
        Try
            webexc = webexception
            If objConnection.Open = True Then
                objcmd = New OleDbCommand()
                objcmd.CommandType = CommandType.Text
                objcmd.CommandText = "Update  ULogin set Pwd=?,Admin_Pwd=? where UserID=?"
                objcmd.Parameters.Add(DatabaseSetup.AddParameter("Pwd", obj_LoginEntity.Pwd.Trim, OleDbType.VarChar))
                objcmd.Parameters.Add(DatabaseSetup.AddParameter("Admin_Pwd", obj_LoginEntity.Admin_Pwd.Trim, OleDbType.VarChar))
                ' The parameter names do not drive binding. The three values fill the ?
                ' placeholders in order: Pwd, Admin_Pwd, UserID, matching the SET list and then
                ' the WHERE clause.
                objcmd.Parameters.Add(DatabaseSetup.AddParameter("UserId", obj_LoginEntity.UserID.Trim, OleDbType.VarChar))
                If objConnection.ExecuteNonQuery(objcmd) > 0 Then
                    checkVal = 0
                End If
            End If
        Catch ex As Exception
            checkVal = 2
            webexc.DatabaseError = ex.Message
            clsDALC.WriteLog(ex.Message, "DALC", "updateexception")
        Finally

            objConnection.Close()
            objConnection = Nothing
            objcmd = Nothing
        End Try
        Return checkVal
    End Function
End Class
