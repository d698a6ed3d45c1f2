Imports System.Windows.Forms
Imports W23ACEntity

''' <summary>
''' Copies template rows of one revision from the DBWordAutomationtemp database into the
''' DBWordAutomation database in three phases: designer fields, then resolution types, then
''' resolution documents. The private lookup helpers read the class-level datasets rather than
''' parameters. Before each loop runs, mdlDataset must hold the template rows and mdlDataset1 the
''' working rows of the table being processed.
''' </summary>
<Serializable()> _
Public Class UpdateDatabaseword_DALC
    Implements IDisposable
    Dim webex As BrasatiaException.BrasatiaException
    Dim ConComp As ConClass
    Dim mdlDataset As DataSet
    Dim mdlDataset1 As DataSet
    ''' <summary>
    ''' Revision filter set by Read_Revision and used in every template query; it stays 0 when no
    ''' version can be read.
    ''' </summary>
    Dim Old_Rev_No_Doc As Double
    Dim Rev_Read_Failed As Boolean
    Dim drow_ResolutionTypeMas As ResolutionTypeMas
    Dim Data_DesignerMas As W23ACEntity.DesignerMas
    Dim drow_ResolutionMas As ResolutionMas
    Dim disposedValue As Boolean = False        ' To detect redundant calls
    Public Sub New()
        ' Both database names are passed to CreateAccessConnection with the same path, provider
        ' and password, before UpdateDatabase builds ConClass instances from them.
        ConClass.CreateAccessConnection(DatabaseSetup.DBPath, "Provider=Microsoft.Jet.OLEDB.4.0;Persist Security Info=False;", DatabaseSetup.DBCompPwd, DatabaseSetup.DBWordAutomation)
        ConClass.CreateAccessConnection(DatabaseSetup.DBPath, "Provider=Microsoft.Jet.OLEDB.4.0;Persist Security Info=False;", DatabaseSetup.DBCompPwd, DatabaseSetup.DBWordAutomationtemp)
    End Sub

    Public Function UpdateDatabase() As Boolean
        Dim res As Boolean = True
        ' Read_Revision must run first, since every template query below filters on
        ' Old_Rev_No_Doc.
        Read_Revision()
        If Rev_Read_Failed Then Return False
        Dim command As OleDb.OleDbCommand
        Dim ConComp As ConClass
        Dim Conacc As ConClass
        ' Conacc points at the working database that receives rows, and ConComp at the template
        ' database they are read from.
        Conacc = New ConClass(DatabaseSetup.DBWordAutomation)
        ConComp = New ConClass(DatabaseSetup.DBWordAutomationtemp)
        Dim ArrayOfTables As New ArrayList
        Dim ArrayOfData As New ArrayList
        mdlDataset = New DataSet
        'Update Designer Master
        Try
            If ConComp.Open() Then
                If Conacc.Open() Then
                    command = New OleDb.OleDbCommand
                    ' ArrayOfTables holds the queries and ArrayOfData the table names their
                    ' results are stored under, paired by position; the code below reads the
                    ' tables back by those names.
                    ArrayOfTables.Add("select * from Designer_Mas where Rev_No=" & Old_Rev_No_Doc.ToString(System.Globalization.CultureInfo.InvariantCulture))
                    ArrayOfData.Add("Designer_Mas")
                    command.CommandType = CommandType.StoredProcedure
                    mdlDataset = ConComp.GetDataSet(command, ArrayOfTables, ArrayOfData)
                    command = New OleDb.OleDbCommand
                    ArrayOfTables = New ArrayList
                    ArrayOfData = New ArrayList
                    ArrayOfTables.Add("Select * From Designer_Mas")
                    ArrayOfData.Add("Designer_Mas")
                    command.CommandType = CommandType.StoredProcedure
                    ' Loads the whole working Designer_Mas into mdlDataset1, so
                    ' Checkfordesignertemplate can test each template name against it.
                    mdlDataset1 = Conacc.GetDataSet(command, ArrayOfTables, ArrayOfData)

                    If mdlDataset IsNot Nothing And mdlDataset1 IsNot Nothing Then
                        If mdlDataset.Tables("Designer_Mas") IsNot Nothing And mdlDataset1.Tables("Designer_Mas") IsNot Nothing Then
                            For Each drow_DesignerMas As DataRow In mdlDataset.Tables("Designer_Mas").Rows
                                ' A template row is copied only when no working row has a
                                ' Reference_Name equal to its Display_Text. The snapshot is not
                                ' refreshed after inserts, so two template rows with the same
                                ' Display_Text would both be inserted.
                                If (Not Checkfordesignertemplate(ma(drow_DesignerMas.Item("Display_Text"), "Char"))) = True Then
                                    Data_DesignerMas = New DesignerMas()
                                    Data_DesignerMas.FName = ma(drow_DesignerMas.Item("Display_Text"), "Char")
                                    Data_DesignerMas.FDisplaytxt = ma(drow_DesignerMas.Item("Reference_Display"), "Char")
                                    Data_DesignerMas.FBookmarkName = ma(drow_DesignerMas.Item("Display_Text"), "Char")
                                    Data_DesignerMas.FieldCntrlType = ma(drow_DesignerMas.Item("Field_Cntrl_Type"), "Char")
                                    ' IsReadOnly is always set to 0 rather than taken from the
                                    ' template row.
                                    Data_DesignerMas.IsReadOnly = 0
                                    Data_DesignerMas.FieldType = ma(drow_DesignerMas.Item("Field_Type"), "Char")
                                    command = New OleDb.OleDbCommand
                                    If DatabaseSetup.GetInsertQuery(Data_DesignerMas, command, "Designer_Mas") Then
                                        ' This insert runs before Conacc.BeginTransaction is
                                        ' called in the next phase. A zero row count stops the
                                        ' loop and leaves res False; the type phase below still
                                        ' runs but is then rolled back, and the document phase is
                                        ' skipped.
                                        If Conacc.ExecuteNonQuery(command) = 0 Then
                                            res = False
                                            Exit For
                                        End If
                                    End If
                                End If
                            Next
                        Else
                            res = False
                        End If
                    Else
                        res = False
                    End If
                End If
            End If
            ' Second phase, inside a transaction on Conacc, copies the resolution types whose
            ' names are missing from the working database. It runs even if the designer phase
            ' failed or its connections did not open.
            If ConComp.Open() Then
                If Conacc.Open() Then
                    If Conacc.BeginTransaction() Then
                        mdlDataset = New DataSet
                        ArrayOfTables = New ArrayList
                        ArrayOfData = New ArrayList
                        command = New OleDb.OleDbCommand
                        ArrayOfTables.Add("select * From Resolution_Type_Mas where Rev_No=" & Old_Rev_No_Doc.ToString(System.Globalization.CultureInfo.InvariantCulture))
                        ArrayOfData.Add("Resolution_Type_Mas")
                        command.CommandType = CommandType.StoredProcedure
                        mdlDataset = ConComp.GetDataSet(command, ArrayOfTables, ArrayOfData)
                        command = New OleDb.OleDbCommand
                        ArrayOfTables = New ArrayList
                        ArrayOfData = New ArrayList

                        ArrayOfTables.Add("Select * From Resolution_Type_Mas")
                        ArrayOfData.Add("Resolution_Type_Mas")
                        command.CommandType = CommandType.StoredProcedure
                        ' mdlDataset1 is replaced here, so Checkfordesignertemplate1 now sees the
                        ' working Resolution_Type_Mas instead of Designer_Mas.
                        mdlDataset1 = Conacc.GetDataSet(command, ArrayOfTables, ArrayOfData)

                        If mdlDataset IsNot Nothing And mdlDataset1 IsNot Nothing Then
                            If mdlDataset.Tables("Resolution_Type_Mas") IsNot Nothing And mdlDataset1.Tables("Resolution_Type_Mas") IsNot Nothing Then
                                For Each drowTypeMas As DataRow In mdlDataset.Tables("Resolution_Type_Mas").Rows
                                    ' Types are matched by Res_Name only, and ResName is the only
                                    ' property set on the new entity.
                                    If (Not Checkfordesignertemplate1(ma(drowTypeMas.Item("Res_Name"), "Char"))) = True Then
                                        Me.drow_ResolutionTypeMas = New ResolutionTypeMas
                                        Me.drow_ResolutionTypeMas.ResName = ma(drowTypeMas.Item("Res_Name"), "Char")
                                        command = New OleDb.OleDbCommand
                                        If DatabaseSetup.GetInsertQuery(Me.drow_ResolutionTypeMas, command, "Resolution_Type_Mas") Then
                                            If Conacc.ExecuteNonQuery(command) = 0 Then
                                                res = False
                                                Exit For
                                            End If

                                        End If
                                    End If
                                Next
                            Else
                                res = False
                            End If
                        Else
                            res = False
                        End If
                    Else
                        res = False
                    End If
                Else
                    res = False
                End If
            Else
                res = False
            End If

        Catch ex As Exception
            res = False
        Finally

            ' res decides the outcome of the whole transaction: any failed insert, unopened
            ' connection or caught exception rolls back every type insert of this phase.
            If res = False Then
                Dim roll_res As Boolean = Conacc.RollBack  'If Any Exception occured others roolback the transaction.
            Else
                Dim roll_res As Boolean = Conacc.Commit 'If No Exception occured Then commit all the transaction done should it should be done . 
            End If
            Dim res1 As Boolean = Conacc.Close  'close the connection for auto-increment compatability. 
            Dim res2 As Boolean = ConComp.Close
            Conacc = Nothing
            ConComp = Nothing

            mdlDataset = Nothing
            mdlDataset1 = Nothing

        End Try
        ' The document phase runs only when both earlier phases succeeded. It uses freshly created
        ' connections because the previous ones were closed and released in the Finally above.
        If res = True Then
            Conacc = New ConClass(DatabaseSetup.DBWordAutomation)
            ConComp = New ConClass(DatabaseSetup.DBWordAutomationtemp)
            Try
                If ConComp.Open() Then
                    If Conacc.Open() Then
                        If Conacc.BeginTransaction() Then

                            ArrayOfTables = New ArrayList
                            ArrayOfData = New ArrayList
                            command = New OleDb.OleDbCommand
                            ' Both datasets load Resolution_Type_Mas beside Resolution_Mas because
                            ' type ids can differ between the databases. gettypenamefromValue
                            ' turns a template Type_Mas_Id into a name through mdlDataset, and
                            ' convertvaluetoreaociation_name turns that name into the working Id
                            ' through mdlDataset1.
                            ArrayOfTables.Add("Select * From Resolution_Type_Mas")
                            ArrayOfData.Add("Resolution_Type_Mas")
                            ArrayOfTables.Add("select * from Resolution_Mas where Rev_No=" & Old_Rev_No_Doc.ToString(System.Globalization.CultureInfo.InvariantCulture))
                            ArrayOfData.Add("Resolution_Mas")
                            command.CommandType = CommandType.StoredProcedure
                            mdlDataset = ConComp.GetDataSet(command, ArrayOfTables, ArrayOfData)
                            command = New OleDb.OleDbCommand
                            ArrayOfTables = New ArrayList
                            ArrayOfData = New ArrayList

                            ArrayOfTables.Add("Select * From Resolution_Type_Mas")
                            ArrayOfData.Add("Resolution_Type_Mas")
                            ArrayOfTables.Add("Select * From Resolution_Mas")
                            ArrayOfData.Add("Resolution_Mas")
                            ' This working snapshot includes the types inserted in the previous
                            ' phase, since that transaction was committed before this one began.
                            mdlDataset1 = Conacc.GetDataSet(command, ArrayOfTables, ArrayOfData)

                            Dim value As Integer
                            If mdlDataset IsNot Nothing And mdlDataset1 IsNot Nothing Then
                                If mdlDataset.Tables("Resolution_Mas") IsNot Nothing And mdlDataset1.Tables("Resolution_Mas") IsNot Nothing Then
                                    For Each dt As DataRow In mdlDataset.Tables("Resolution_Mas").Rows
                                        ' Documents whose Res_Name is absent from the working
                                        ' Resolution_Mas are inserted; existing ones are updated
                                        ' in place in the Else branch.
                                        If Not checkresname(ma(dt.Item("Res_Name"), "Char")) = True Then
                                            ' For example, a template row with Type_Mas_Id 3,
                                            ' where template type 3 is named Board and the working
                                            ' type Board has Id 7, gets TypeMasId 7. If either
                                            ' lookup fails the value is 0, and the row is skipped
                                            ' without marking failure.
                                            value = convertvaluetoreaociation_name(gettypenamefromValue(ma(dt.Item("Type_Mas_Id"), "Cint")))
                                            If value > 0 Then
                                                drow_ResolutionMas = New W23ACEntity.ResolutionMas
                                                drow_ResolutionMas.ResName = ma(dt.Item("Res_Name"), "Char")
                                                drow_ResolutionMas.TypeMasId = value

                                                ' A Res_Data of DBNull cannot be cast to Byte(), so
                                                ' the cast throws, the Catch sets res to False, and
                                                ' the whole phase rolls back.
                                                drow_ResolutionMas.ResData = CType(dt("Res_Data"), Byte())
                                                command = New OleDb.OleDbCommand
                                                If DatabaseSetup.GetInsertQuery(drow_ResolutionMas, command, "Resolution_Mas") Then
                                                    If Conacc.ExecuteNonQuery(command) = 0 Then
                                                        res = False
                                                        Exit For
                                                    End If
                                                End If
                                            End If
                                        Else
                                            If mdlDataset1 IsNot Nothing Then
                                                If mdlDataset1.Tables("Resolution_Mas") IsNot Nothing Then
                                                    ' Finds the working row by name again to take its
                                                    ' Id, so the update targets the existing record
                                                    ' while name, type and data come from the template.
                                                    Dim drowRes() As DataRow = (mdlDataset1.Tables("Resolution_Mas").Select("Res_Name='" & Replace(CStr(ma(dt.Item("Res_Name"), "Char")), "'", "''") & "'"))
                                                    If drowRes.Length > 0 Then
                                                        value = convertvaluetoreaociation_name(gettypenamefromValue(ma(dt.Item("Type_Mas_Id"), "Cint")))
                                                        If value > 0 Then

                                                            drow_ResolutionMas = New W23ACEntity.ResolutionMas
                                                            drow_ResolutionMas.ID = ma(drowRes(0).Item("Id"), "Cint")
                                                            drow_ResolutionMas.ResName = ma(dt.Item("Res_Name"), "Char")
                                                            drow_ResolutionMas.TypeMasId = value

                                                            drow_ResolutionMas.ResData = CType(dt("Res_Data"), Byte())
                                                            command = New OleDb.OleDbCommand
                                                            If DatabaseSetup.GetUpdateQuery(drow_ResolutionMas, command, "Resolution_Mas") Then
                                                                If Conacc.ExecuteNonQuery(command) = 0 Then
                                                                    res = False
                                                                    Exit For
                                                                End If
                                                            End If
                                                        End If
                                                    End If
                                                End If

                                            End If
                                        End If
                                    Next
                                Else
                                    res = False
                                End If
                            Else
                                res = False
                            End If
                        Else
                            res = False
                        End If

                    Else
                        res = False
                    End If
                Else
                    res = False
                End If

            Catch ex As Exception
                res = False
            Finally
                ' As in the type phase, any failure rolls back all inserts and updates of this
                ' phase, while rows from the earlier phases stay committed.
                If res = False Then
                    Dim roll_res As Boolean = Conacc.RollBack  'If Any Exception occured others roolback the transaction.
                Else
                    Dim roll_res As Boolean = Conacc.Commit 'If No Exception occured Then commit all the transaction done should it should be done . 
                End If
                Conacc.Close()
                Dim res2 As Boolean = ConComp.Close
                Conacc = Nothing
                ConComp = Nothing
                mdlDataset = Nothing
                mdlDataset1 = Nothing
            End Try
        End If
        ' True only when every phase that ran finished without a zero row count, an unopened
        ' connection or an exception.
        Return res
    End Function
    'Fetch the Old Revision No
    Private Sub Read_Revision()
        Dim xmlfile As New Xml.XmlDocument
        Dim xmlelement As Xml.XmlNodeList
        Dim filepath As String = (Application.StartupPath & "\XML.xml")

        ' A missing file leaves Old_Rev_No_Doc at 0, and template queries then select Rev_No=0.
        ' No Version element or non-numeric text sets Rev_Read_Failed, and UpdateDatabase returns
        ' False.
        Old_Rev_No_Doc = 0.0
        Old_Rev_No_Doc = 0.0
        Rev_Read_Failed = False
        Try
            If System.IO.File.Exists(Application.StartupPath & "\XML.xml") Then

                ' Setting XmlResolver to Nothing stops Load from fetching external DTDs or
                ' entities referenced by the file.
                xmlfile.XmlResolver = Nothing
                xmlfile.Load(filepath)
                xmlelement = xmlfile.GetElementsByTagName("Version")
                ' Only the first Version element is read, and its text is parsed with the
                ' invariant culture.
                Old_Rev_No_Doc = Double.Parse(xmlelement(0).InnerText, System.Globalization.CultureInfo.InvariantCulture)
                If Old_Rev_No_Doc = 0.0 Then
                    Old_Rev_No_Doc = 0.0
                End If
            End If
        Catch ex As Exception
            Old_Rev_No_Doc = 0.0
            Rev_Read_Failed = True
        End Try
    End Sub
    ''' <summary>
    ''' Returns True when the working Designer_Mas in mdlDataset1 has a Reference_Name equal to
    ''' Fieldname. Single quotes are doubled so a name like Director's Report stays a valid filter.
    ''' It returns False when the dataset or table is missing, which makes the caller insert the
    ''' row.
    ''' </summary>
    Private Function Checkfordesignertemplate(ByVal Fieldname As String) As Boolean
        Dim res As Boolean = False
        If Me.mdlDataset1 IsNot Nothing Then
            If Me.mdlDataset1.Tables("Designer_Mas") IsNot Nothing Then
                Dim drowDesgin() As DataRow = (Me.mdlDataset1.Tables("Designer_Mas").Select("Reference_Name='" + Replace(Fieldname, "'", "''") + "'"))
                If drowDesgin.Length > 0 Then
                    res = True
                End If
            End If
        End If
        Return res
    End Function
    ''' <summary>
    ''' Same test against Res_Name in the working Resolution_Type_Mas; it gives a correct answer
    ''' only while mdlDataset1 holds that table.
    ''' </summary>
    Private Function Checkfordesignertemplate1(ByVal Fieldname As String) As Boolean
        Dim res As Boolean = False
        If Me.mdlDataset1 IsNot Nothing Then
            If Me.mdlDataset1.Tables("Resolution_Type_Mas") IsNot Nothing Then
                Dim drowDesgin() As DataRow = (Me.mdlDataset1.Tables("Resolution_Type_Mas").Select("Res_Name='" + Replace(Fieldname, "'", "''") + "'"))
                If drowDesgin.Length > 0 Then
                    res = True
                End If
            End If
        End If
        Return res
    End Function
    ''' <summary>
    ''' Maps a template type Id to its Res_Name using the template rows in mdlDataset, returning an
    ''' empty string when the Id is not found.
    ''' </summary>
    Private Function gettypenamefromValue(ByVal value As Integer) As String
        Dim _desc As String = ""
        If Me.mdlDataset IsNot Nothing Then
            If Me.mdlDataset.Tables("Resolution_Type_Mas") IsNot Nothing Then
                Dim rowcollection() As DataRow = Me.mdlDataset.Tables("Resolution_Type_Mas").Select("Id=" & value)
                If rowcollection.Length > 0 Then
                    _desc = ma(rowcollection(0).Item("Res_Name"), "Char")
                End If
            End If
        End If
        Return _desc
    End Function
    ''' <summary>
    ''' Maps a type name to the working database's Id through mdlDataset1; 0 means no match, and the
    ''' caller then skips the document.
    ''' </summary>
    Private Function convertvaluetoreaociation_name(ByVal value As String) As Integer
        Dim retValue As Integer = 0
        If Me.mdlDataset1 IsNot Nothing Then
            If Me.mdlDataset1.Tables("Resolution_Type_Mas") IsNot Nothing Then
                Dim rowcollection() As DataRow = Me.mdlDataset1.Tables("Resolution_Type_Mas").Select("Res_Name='" & Replace(value, "'", "''") & "'")
                If rowcollection.Length > 0 Then
                    retValue = ma(rowcollection(0).Item("Id"), "Cint")
                End If
            End If
        End If
        Return retValue

    End Function
    ''' <summary>
    ''' True when the working Resolution_Mas snapshot already holds a row with this Res_Name; that
    ''' result decides between insert and update.
    ''' </summary>
    Private Function checkresname(ByVal fieldname As String) As Boolean
        Dim res As Boolean = False
        If Me.mdlDataset1 IsNot Nothing Then
            If Me.mdlDataset1.Tables("Resolution_Mas") IsNot Nothing Then
                Dim drowdessig() As DataRow = (Me.mdlDataset1.Tables("Resolution_Mas").Select("Res_Name='" & Replace(fieldname, "'", "''") & "'"))
                If drowdessig.Length > 0 Then
                    res = True
                End If
            End If
        End If
        Return res
    End Function
    ''' <summary>
    ''' Only records that disposal happened. No connection is kept between calls, because
    ''' UpdateDatabase closes its own in each Finally.
    ''' </summary>
    Protected Overridable Sub Dispose(ByVal disposing As Boolean)
        If Not Me.disposedValue Then

        End If
        Me.disposedValue = True
    End Sub
    Public Sub Dispose() Implements IDisposable.Dispose
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub
End Class
