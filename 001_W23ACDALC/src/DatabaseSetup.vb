Imports System.Data.OleDb
Imports System.Reflection
Imports System.Windows.Forms
Imports BrasatiaException
Imports W23ACEntity

''' <summary>
''' Holds shared database file locations and shared helpers that build OLE DB commands from entity
''' objects, create and alter table text, and map data tables to typed lists; nothing here keeps
''' per-instance state.
''' </summary>
<Serializable()>
Partial Public Class DatabaseSetup

    Public Shared DBOrganisation As String = "DataBase/Organisation.mdb"
    Public Shared DBComp As String = "DataBase/CompositionLayer.mdb"
    Public Shared DBCompPwd As String = "<DB_PASSWORD>"
    ''' <summary>
    ''' Unlike the other relative paths, DBPath is built from the executable's folder when the
    ''' shared fields are first initialised, so it stays fixed for the life of the process.
    ''' </summary>
    Public Shared DBPath As String = Application.StartupPath + "/DataBase/CompositionLayer.mdb"
    Public Shared DBTemplate As String = "DataBase/EpBaseNew.ompl"
    Public Shared DBXmlTemplate As String = "DataBase/EpBaseNew.xml"
    Public Shared DBCertificate As String = "DataBase/Envir.certif"
    Public Shared DBWordAutomation As String = "DataBase/WordAutomation.mdb"
    Public Shared DBWordAutomationtemp As String = "DataBase/WordAutomationnew.mdb"

    ''' <summary>
    ''' OLE DB command parameters are bound by position rather than by name, so callers must add
    ''' parameters in the same order as their placeholders appear in the command text; the name
    ''' given here is only a label.
    ''' </summary>
    Public Shared Function AddParameter(ByVal PName As String, ByVal PValue As Object, ByVal PDBType As OleDb.OleDbType) As OleDbParameter
        Dim Param As New OleDbParameter(PName, PDBType)
        Param.Value = PValue
        Return Param
    End Function

    ''' <summary>
    ''' Walks the entity's fields in order and builds an INSERT whose column list and values list
    ''' grow together, adding one "?" parameter per field written into the text; returns True
    ''' when the command was built, False on failure with details left on the shared error object.
    ''' </summary>
    Public Shared Function GetInsertQuery(ByVal objEntity As Entity_BaseClass, ByRef cmd As OleDbCommand, ByVal TableName As String) As Boolean
        If String.IsNullOrEmpty(TableName) Then TableName = objEntity.GetTableName() ' no name given: the entity's own table
        Dim Err As Boolean = False
        Dim SqlQueryValues, SqlQueryFields As New System.Text.StringBuilder
        Dim schema As Object
        ' getObject hands back a shared error object, so a failure here overwrites whatever
        ' message an earlier call left on it.
        Dim objError As BrasatiaException.BrasatiaException = BrasatiaException.BrasatiaException.getObject()

        SqlQueryFields.Append("Insert Into " & TableName & " (")
        SqlQueryValues.Append(" Values( ")
        ' InitPos resets the entity's field cursor; the Do...Loop While then reads the first field
        ' before MoveNext is called, so the cursor must already be on a valid field.
        objEntity.InitPos()
        Dim nCount As Integer = 0
        Try
            Do
                ' A date field with no value is left out of both the text and the parameters,
                ' which keeps them the same length; Continue Do still evaluates MoveNext, so the
                ' loop advances.
                If objEntity.CurrObjOleDataType = OleDb.OleDbType.Date And objEntity.CurrObjVal Is Nothing Then
                    Continue Do
                Else
                    ' The last field closes both parenthesised lists, and it is checked before the
                    ' id test.
                    If (objEntity.IsLastItem = True) Then
                        SqlQueryFields.Append("," & objEntity.GetFieldName & " )")
                        SqlQueryValues.Append(",? )")
                    Else
                        ' The id column is never written by an insert, and Continue Do also skips
                        ' adding its parameter.
                        If objEntity.GetFieldName.ToString.ToLower = "id" Then
                            Continue Do
                        Else
                            If nCount = 0 Then
                                '// Instead of appending Query directly append into Builder
                                SqlQueryFields.Append(objEntity.GetFieldName)
                                SqlQueryValues.Append("?")
                                nCount += 1
                            Else
                                '// Instead of appending Query directly append into Builder
                                SqlQueryFields.Append("," & objEntity.GetFieldName)
                                SqlQueryValues.Append(",?")
                            End If
                        End If
                    End If
                    ' Date and timestamp values that are blank after trimming are sent as a single
                    ' space rather than as an empty string.
                    If (objEntity.CurrObjOleDataType = OleDb.OleDbType.DBTimeStamp) Or (objEntity.CurrObjOleDataType = OleDb.OleDbType.Date) Then
                        If objEntity.CurrObjVal.ToString.Trim.Length = 0 Then
                            schema = " "
                        Else
                            schema = objEntity.CurrObjVal
                        End If
                    Else
                        schema = objEntity.CurrObjVal
                    End If
                    ' The parameter is added in the same pass that appends the field name, so its
                    ' position matches that name's place in the values list.
                    Dim param As OleDbParameter = cmd.Parameters.Add(AddParameter(" " & objEntity.GetFieldName, schema, objEntity.CurrObjOleDataType))
                End If

            Loop While objEntity.MoveNext
            ' The text is assigned only after every field has been visited, so a failure part way
            ' through leaves cmd with parameters but without new command text.
            cmd.CommandType = CommandType.Text
            cmd.CommandText = SqlQueryFields.ToString + " " + SqlQueryValues.ToString
            SqlQueryFields = Nothing
            SqlQueryValues = Nothing
        Catch ex As Exception
            Err = True
            objError.DatabaseError = ex.Message
            objError.Message = "Errors while executing Insert Query "
        End Try
        Return Not Err
    End Function
    ''' <summary>
    ''' Reads the largest id in the table through con.ExecuteScalar and converts it with
    ''' DOMTypes.GetInt; it is meant to be called straight after an insert into the same table.
    ''' </summary>
    Public Shared Function GetNewInsertedID(ByRef con As ConClass, ByVal TableName As String) As Integer
        Dim cmd As New OleDbCommand
        Dim id As Integer = 0
        cmd.CommandType = CommandType.Text
        cmd.CommandText = "Select Max(" & "id" & ") from " & TableName
        id = DOMTypes.GetInt(con.ExecuteScalar(cmd), "id")
        cmd = Nothing
        Return id
    End Function
    ''' <summary>
    ''' Builds "Update Table SET a=?,b=? ... WHERE id=?" from the entity's fields, with one
    ''' positional parameter per SET entry followed by the id parameter last to match the trailing
    ''' placeholder.
    ''' </summary>
    Public Shared Function GetUpdateQuery(ByVal objEntity As Entity_BaseClass, ByRef cmd As OleDbCommand, ByVal TableName As String) As Boolean
        If String.IsNullOrEmpty(TableName) Then TableName = objEntity.GetTableName() ' no name given: the entity's own table
        Dim Err As Boolean = False
        Dim SqlQuery As New System.Text.StringBuilder
        Dim num As Integer
        Dim schema As Object
        Dim objError As BrasatiaException.BrasatiaException = BrasatiaException.BrasatiaException.getObject()
        SqlQuery.Append("Update " & TableName & " SET  ")
        objEntity.InitPos()
        Dim nCount As Integer = 0
        Try
            Do
                If objEntity.CurrObjOleDataType = OleDb.OleDbType.Date And objEntity.CurrObjVal Is Nothing Then
                    Continue Do
                Else
                    If objEntity.GetFieldName.ToString.ToLower = "id" Then
                        ' The id value is kept for the WHERE clause; Continue Do skips both the
                        ' SET entry and the parameter for it.
                        num = objEntity.CurrObjVal
                        Continue Do
                    Else
                        If nCount = 0 Then
                            SqlQuery.Append(objEntity.GetFieldName & "=?")
                            nCount += 1
                        Else
                            SqlQuery.Append("," & objEntity.GetFieldName & "=?")
                        End If
                    End If
                End If
                ' This branch is reached only for fields that were written into the SET list,
                ' because both skip paths above use Continue Do.
                If (objEntity.CurrObjOleDataType = OleDb.OleDbType.DBTimeStamp) Or (objEntity.CurrObjOleDataType = OleDb.OleDbType.Date) Then
                    If objEntity.CurrObjVal.ToString.Trim.Length = 0 Then
                        schema = " "
                    Else
                        schema = objEntity.CurrObjVal
                    End If
                Else
                    schema = objEntity.CurrObjVal
                End If
                Dim param As OleDbParameter = cmd.Parameters.Add(AddParameter(" " & objEntity.GetFieldName, schema, objEntity.CurrObjOleDataType))
            Loop While objEntity.MoveNext
            SqlQuery.Append(" WHERE id=?")
            ' Added after all SET parameters so its position lines up with the single "?" at the
            ' end of the text.
            cmd.Parameters.Add(AddParameter("id", num, OleDbType.Numeric))
            cmd.CommandType = CommandType.Text
            cmd.CommandText = SqlQuery.ToString
            SqlQuery = Nothing
        Catch ex As Exception
            Err = True
            objError.DatabaseError = ex.Message
            objError.Message = "Errors while executing Insert Query "
        End Try
        Return Not Err
    End Function
    ''' <summary>
    ''' Chooses the statement from the entity's own state: GetId of 0 builds an INSERT, IsDeleteRow
    ''' 1 a soft-delete UPDATE, IsDeleteRow 2 a DELETE, and anything else a full UPDATE; returns
    ''' True when the command was built, like the other builders.
    ''' </summary>
    Public Shared Function GetInsertQuery(ByVal objEntity As EntityBaseNew, ByRef cmd As OleDbCommand) As Boolean
        Dim Err As Boolean = False
        Dim SqlQueryValues, SqlQueryFields As New System.Text.StringBuilder
        Dim schema As Object
        Dim objError As BrasatiaException.BrasatiaException = BrasatiaException.BrasatiaException.getObject()

        schema = Nothing
        If objEntity.GetId() = 0 Then
            SqlQueryFields.Append("Insert Into " & objEntity.GetTableName() & " (")
            SqlQueryValues.Append(" Values( ")
            objEntity.InitPos()
            Dim nCount As Integer = 0
            Try
                Do
                    ' Here any field whose value is Nothing is left out, not only dates, so the
                    ' database supplies those columns itself.
                    If objEntity.CurrObjVal Is Nothing Then
                        Continue Do
                    Else
                        If (objEntity.IsLastItem = True) Then
                            SqlQueryFields.Append("," + objEntity.GetObjName + " )")
                            SqlQueryValues.Append(",? )")
                        Else
                            If objEntity.GetObjName.ToString.ToLower = "id" Then
                                Continue Do
                            Else
                                If nCount = 0 Then
                                    '// Instead of appending Query directly append into Builder
                                    SqlQueryFields.Append(objEntity.GetObjName)
                                    SqlQueryValues.Append("?")
                                    nCount += 1
                                Else
                                    '// Instead of appending Query directly append into Builder
                                    SqlQueryFields.Append("," + objEntity.GetObjName)
                                    SqlQueryValues.Append(",?")
                                End If
                            End If
                        End If
                        If (objEntity.CurrObjOleDataType = OleDb.OleDbType.DBTimeStamp) Or (objEntity.CurrObjOleDataType = OleDb.OleDbType.Date) Then
                            If objEntity.CurrObjVal.ToString.Trim.Length = 0 Then
                                schema = " "
                            Else
                                schema = objEntity.CurrObjVal
                            End If
                        Else
                            schema = objEntity.CurrObjVal
                        End If
                        Dim param As OleDbParameter = cmd.Parameters.Add(AddParameter(" " + objEntity.GetObjName, schema, objEntity.CurrObjOleDataType))
                    End If
                Loop While objEntity.MoveNext
                cmd.CommandType = CommandType.Text
                cmd.CommandText = SqlQueryFields.ToString + " " + SqlQueryValues.ToString
                SqlQueryFields = Nothing
                SqlQueryValues = Nothing
            Catch ex As Exception
                Err = True
                objError.DatabaseError = ex.Message
                objError.Message = "Errors while executing Insert Query "
            End Try
        Else
            ' Soft delete: only the delete-flag column is set, to -1, which Access stores as True
            ' for a Yes/No field, and no parameters are bound for it.
            If objEntity.IsDeleteRow() = 1 Then
                SqlQueryFields.Append("Update " & objEntity.GetTableName() & " SET  ")
                objEntity.InitPos()
                Dim num As Int64 = 0
                Dim i As Integer = 0
                Try
                    Do
                        If objEntity.CurrObjVal Is Nothing Then
                            Continue Do
                        Else
                            If objEntity.GetObjName.ToString.ToLower = "id" Then
                                ' The id is picked up only if it comes before the delete-flag
                                ' field in the entity's order, because the loop stops at the flag;
                                ' otherwise num stays 0 in the WHERE parameter.
                                num = Convert.ToInt64(objEntity.CurrObjVal)
                                Continue Do
                            Else
                                ' The flag column name comes from GetDelFlag and is compared
                                ' case-insensitively; Exit Do ends the walk as soon as it is
                                ' found.
                                If (objEntity.GetDelFlag.ToLower = objEntity.GetObjName.ToString.ToLower) Then
                                    SqlQueryFields.Append(objEntity.GetObjName + "=-1 ")
                                    Exit Do
                                Else
                                    i = i + 1
                                End If
                            End If

                        End If
                    Loop While objEntity.MoveNext

                    SqlQueryFields.Append(" WHERE id=?")
                    Dim param As OleDbParameter = cmd.Parameters.Add(AddParameter("id", num, OleDbType.Numeric))
                    cmd.CommandType = CommandType.Text
                    cmd.CommandText = SqlQueryFields.ToString
                    SqlQueryFields = Nothing
                Catch ex As Exception
                    Err = True
                    objError.DatabaseError = ex.Message
                    objError.Message = "Errors while executing Insert Query "
                End Try
            ElseIf objEntity.IsDeleteRow() = 2 Then 'purge
                Try
                    SqlQueryFields.Append("DELETE FROM " & objEntity.GetTableName() & " WHERE id=?")
                    Dim param As OleDbParameter = cmd.Parameters.Add(AddParameter("id", objEntity.GetId, OleDbType.Numeric))
                    cmd.CommandType = CommandType.Text
                    cmd.CommandText = SqlQueryFields.ToString
                    SqlQueryFields = Nothing
                Catch ex As Exception
                    Err = True
                    objError.DatabaseError = ex.Message
                    objError.Message = "Errors while executing Insert Query "
                End Try
            Else
                ' Full update: fields whose value is Nothing are left out entirely, so those
                ' columns keep their stored values; for example, with Name set and Notes Nothing,
                ' only "Name=?" is written.
                Dim num As Int64 = 0
                SqlQueryFields.Append("Update " & objEntity.GetTableName() & " SET  ")
                Dim ibDo As Boolean = objEntity.InitPos()
                Dim i As Integer = 0
                Try
                    Do
                        If objEntity.CurrObjVal Is Nothing Then
                            Continue Do
                        Else
                            If objEntity.GetObjName.ToString.ToLower = "id" Then
                                num = Convert.ToInt64(objEntity.CurrObjVal)
                                Continue Do
                            Else
                                If i = 0 Then
                                    SqlQueryFields.Append(objEntity.GetObjName + "=?")
                                    i += 1
                                Else
                                    SqlQueryFields.Append("," + objEntity.GetObjName + "=?")
                                End If
                            End If
                        End If
                        If (objEntity.CurrObjOleDataType = OleDb.OleDbType.DBTimeStamp) Or (objEntity.CurrObjOleDataType = OleDb.OleDbType.Date) Then
                            If objEntity.CurrObjVal.ToString.Trim.Length = 0 Then
                                schema = " "
                            Else
                                ' Unlike the insert path, non-blank date and timestamp values are
                                ' bound as their string form.
                                schema = objEntity.CurrObjVal.ToString
                            End If
                        Else
                            schema = objEntity.CurrObjVal
                        End If
                        Dim param As OleDbParameter = cmd.Parameters.Add(AddParameter(" " + objEntity.GetObjName, schema, objEntity.CurrObjOleDataType))
                    Loop While objEntity.MoveNext
                    SqlQueryFields.Append(" WHERE id=?")
                    ' Named param1 because param is already declared inside the loop; it is added
                    ' last to match the closing "WHERE id=?".
                    Dim param1 As OleDbParameter = cmd.Parameters.Add(AddParameter("id", num, OleDbType.Numeric))
                    cmd.CommandType = CommandType.Text
                    cmd.CommandText = SqlQueryFields.ToString
                    SqlQueryFields = Nothing
                Catch ex As Exception
                    Err = True
                    objError.DatabaseError = ex.Message
                    objError.Message = "Errors while executing Insert Query "
                End Try
            End If
        End If
        Return Not Err
    End Function

    ''' <summary>
    ''' Creates one T per row and copies each column into the public property of the same name,
    ''' converted with Convert.ChangeType; a null table gives an empty list, and any error outside
    ''' the per-property step gives Nothing.
    ''' </summary>
    Public Shared Function DataTableToList(Of T As {Class, New})(ByVal table As DataTable) As List(Of T)
        Try
            Dim list As New List(Of T)()
            If table IsNot Nothing Then
                Dim row As DataRow

                For Each row In table.AsEnumerable()
                    Dim obj As New T()
                    Dim prop As PropertyInfo
                    Dim propDesc As Object

                    ' Each property is handled on its own: a missing column or a failed conversion
                    ' leaves that property at its default, and the rest of the row is still
                    ' copied.
                    For Each propDesc In obj.GetType().GetProperties()
                        Try
                            prop = obj.GetType().GetProperty(propDesc.Name)

                            prop.SetValue(obj, Convert.ChangeType(row(propDesc.Name), prop.PropertyType), Nothing)
                        Catch
                        End Try
                    Next
                    list.Add(obj)
                Next
            End If

            Return list
        Catch
            Return Nothing

        End Try

    End Function

    ''' <summary>
    ''' Builds CREATE TABLE text from the entity's fields, for example id, Name (VarWChar) and
    ''' Amount (Single) give "Create TABLE T ( id INT  PRIMARY KEY IDENTITY(1,1) ,Name  memo,Amount
    ''' currency)"; any exception is swallowed and whatever text was built so far is returned.
    ''' </summary>
    Public Shared Function CreateTableQuery(ByVal objEntity As EntityBaseNew) As String
        Dim Sql As New System.Text.StringBuilder
        Dim sqlAppend = Sql.Append("Create TABLE " & objEntity.GetTableName() + " ( ")
        Dim Blnnext As Boolean = objEntity.InitPos()
        Try
            Do
                ' The last field closes the column list with ")", so the entity's field order
                ' decides where the statement ends.
                If objEntity.IsLastItem = True Then
                    sqlAppend = Sql.Append(objEntity.GetObjName + " " + GetVbTypeCreatetable(objEntity.CurrObjOleDataType) + ")")
                Else

                    If objEntity.GetObjName.ToString.ToLower = "id" Then
                        ' An id column that is not last is always declared as an auto-numbered
                        ' primary key, whatever type the entity gives it.
                        sqlAppend = Sql.Append("id INT  PRIMARY KEY IDENTITY(1,1) ,")
                        Continue Do
                    End If

                    sqlAppend = Sql.Append(objEntity.GetObjName + " " + GetVbTypeCreatetable(objEntity.CurrObjOleDataType) + ",")
                End If
            Loop While objEntity.MoveNext
        Catch ex As Exception

        End Try
        Return Sql.ToString
    End Function

    ''' <summary>
    ''' Maps an OLE DB type to an Access column type with a leading space; unlisted types, including
    ''' OleDbType.Date, fall through to "String", so a Date field becomes "Due String".
    ''' </summary>
    Public Shared Function GetVbTypeCreatetable(ByVal sqlType As OleDbType) As String
        Dim newVbType As String = "String"

        Select Case sqlType
            Case OleDbType.Char, OleDbType.VarChar, OleDbType.LongVarChar
                newVbType = " text(100)"
            Case OleDbType.WChar, OleDbType.VarWChar, OleDbType.LongVarWChar
                newVbType = " memo"
            Case OleDbType.Integer
                newVbType = " integer"
            Case OleDbType.Single
                newVbType = " currency"
            Case OleDbType.DBTimeStamp
                newVbType = " date"
        End Select
        Return newVbType
    End Function

    ''' <summary>
    ''' Maps an OLE DB type to a VB type name; any type not listed, such as Boolean, keeps the
    ''' default "String".
    ''' </summary>
    Public Shared Function GetVbType(ByVal sqlType As OleDbType) As String
        Dim newVbType As String = "String"

        Select Case sqlType
            Case OleDbType.Char, OleDbType.VarChar, OleDbType.LongVarChar
                newVbType = "Char"
            Case OleDbType.WChar, OleDbType.VarWChar, OleDbType.LongVarWChar
                newVbType = "String"
            Case OleDbType.BigInt, OleDbType.Integer
                newVbType = "Integer"
            Case OleDbType.Single
                newVbType = "Single"
            Case OleDbType.Numeric
                newVbType = "Integer"
            Case OleDbType.DBTimeStamp
                newVbType = "Integer"
        End Select

        Return newVbType
    End Function

    ''' <summary>
    ''' Compares the entity's fields with the column names in Dtschema and returns an ALTER TABLE
    ''' ... ADD for the ones not found, setting Istablechange to True; for fields id, Name and Notes
    ''' against a schema holding id and Name it returns "ALTER TABLE T ADD ( Notes  memo)", and if
    ''' nothing is missing it returns an empty string.
    ''' </summary>
    Public Shared Function UpdateTableQuery(ByVal objEntity As EntityBaseNew, ByVal Dtschema As DataTable, ByRef Istablechange As Boolean) As String
        Istablechange = False
        Dim Sql As New System.Text.StringBuilder
        Dim altquery As String = "ALTER TABLE " + objEntity.GetTableName() + " ADD ( "
        Dim Blnnext As Boolean = objEntity.InitPos()
        Dim cnt As Integer = 0
        Dim dtr As DataRow()
        Try
            Do
                ' A null schema table matches nothing, so cnt stays 0 and the empty string is
                ' returned.
                If Not Dtschema Is Nothing Then
                    ' The field name is put inside a DataTable.Select filter expression, matching
                    ' the schema's ColumnName column exactly.
                    dtr = Dtschema.Select("ColumnName='" & objEntity.GetObjName & "'")
                    If dtr.Length = 0 Then
                        cnt = cnt + 1
                        Dim sqlAppend As System.Text.StringBuilder = Sql.Append(objEntity.GetObjName + " " + GetVbTypeCreatetable(objEntity.CurrObjOleDataType) + ",")
                    End If
                End If

            Loop While objEntity.MoveNext
        Catch ex As Exception

        End Try
        If cnt > 0 Then
            ' Every added column ends with a comma, so cutting at the last comma removes only the
            ' trailing one before the closing bracket is appended.
            altquery = altquery + Sql.ToString.Substring(0, Sql.ToString.LastIndexOf(",")) + ")"
            Istablechange = True
            Return altquery
        Else
            Return ""
        End If

    End Function


End Class
