' Reads and deletes one company's MGT7 data for a financial year. FormMGT7_DALC inherits BaseDALC:
' the reader methods fill the shared _dict with one select statement per table, keyed by table
' name, and pass it to the inherited GetData, which returns a DataSet. The delete methods and
' GetFrom_Debenture instead open their own ConClass on the connection name the constructor
' registers. Errors from readers and deletes are reported by setting Message and DatabaseError on
' the ByRef BrasatiaException rather than by throwing.
Imports BrasatiaException
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports W23ACEntity
Imports Brasatia.Web.WebUtil23AC

Partial Public Class FormMGT7_DALC
    Inherits BaseDALC
    '=========================================================================================================
    '----- Please leave these declarations before New() constructor -----
    Dim _CompId As Integer
    ''' <summary>
    ''' Table-name-to-query map handed to GetData. The reader methods create it anew on each call,
    ''' and the two query builders add to it, so they need a dictionary already in place.
    ''' </summary>
    Dim _dict As Dictionary(Of String, String)
    Dim strConnection As String
    '==========================================================================================================
    Sub New(ByVal compId As Integer)
        ' The base class receives the company id before this class records its own copy and
        ' connection name.
        MyBase.New(compId)
        _CompId = compId
        strConnection = DatabaseSetup.DBComp & compId & ModuleConstants.AcExtension
        ' The reads and deletes below open their own connection under this name, as FormMBP1_DALC registers it.
        ConClass.CreateAccessConnection(DatabaseSetup.DBPath, ModuleConstants.DBServer, DatabaseSetup.DBCompPwd, strConnection)
    End Sub
    ''' <summary>
    ''' Adds the tbl_FormMGT7 select, restricted by cID &amp; Id only when Id &gt; 0. Id 0 selects
    ''' every row. Calling it before _dict exists throws a NullReferenceException, and calling it
    ''' twice on the same dictionary throws an ArgumentException because Dictionary.Add rejects a
    ''' duplicate key.
    ''' </summary>
    Public Sub GetMGT7Qry(Optional ByVal Id As Integer = 0)
        Dim str_Id As String = ""

        If Id > 0 Then str_Id = ModuleConstants.cID & Id

        _dict.Add(cTbl_FormMGT7, cSelect & cStar & cFrom & cTbl_FormMGT7 & str_Id)

    End Sub
    ''' <summary>
    ''' Same pattern for tbl_FormMGT7_FIIdtl, with the same preconditions on _dict.
    ''' </summary>
    Public Sub GetMGT7_InvesterQry(Optional ByVal Id As Integer = 0)
        Dim str_Id As String = ""

        If Id > 0 Then str_Id = ModuleConstants.cID & Id

        _dict.Add(cTbl_FormMGT7_FIIdtl, cSelect & cStar & cFrom & cTbl_FormMGT7_FIIdtl & str_Id)

    End Sub
    ''' <summary>
    ''' Loads every MGT7 row and every investor-detail row in one GetData call. It returns the first
    ''' as a list and hands the second back through the ByRef argument.
    ''' </summary>
    Public Function GetRecord_MGT17( _
                                  ByRef webex As BrasatiaException.BrasatiaException, _
                                  ByRef alist_FormMGT7_FIIdtl As List(Of FormMGT7_FIIdtl)) _
                                As List(Of FormMGT7)
        Dim alist_FormMGT7 As List(Of FormMGT7) = Nothing

        Try
            _dict = New Dictionary(Of String, String)
            GetMGT7Qry()
            GetMGT7_InvesterQry()
            Dim ds As DataSet = Me.GetData(_dict, webex)
            ' DataTableToList turns each DataTable into typed entities, found by the same keys
            ' used in _dict.
            alist_FormMGT7 = DatabaseSetup.DataTableToList(Of FormMGT7) _
                                                          (ds.Tables(cTbl_FormMGT7))

            alist_FormMGT7_FIIdtl = DatabaseSetup.DataTableToList(Of FormMGT7_FIIdtl) _
                                                          (ds.Tables(cTbl_FormMGT7_FIIdtl))

            ds = Nothing

        Catch ex As Exception

            ' On failure the return value stays Nothing unless the first list was already built,
            ' and the error text is copied into DatabaseError.
            webex.Message = WcModuleConst.ConIntErrorOccur
            webex.DatabaseError = ex.Message
        End Try
        Return alist_FormMGT7
    End Function
    ''' <summary>
    ''' Loads the year's MGT7 rows, the selected company's master row, and the year's managing
    ''' directors, each under its table-name key.
    ''' </summary>
    Public Function GetDataFormMGT17(ByVal FYear As Integer, _
                                    ByRef webex As BrasatiaException.BrasatiaException) As DataSet
        Dim ds As DataSet = Nothing
        Try
            _dict = New Dictionary(Of String, String)

            _dict.Add(cTbl_FormMGT7, cSelect & ModuleConstants.cStar & ModuleConstants.cFrom & cTbl_FormMGT7 & cWhere & cFY & FYear)

            _dict.Add(cTbl_CMP_Master, cSelect & ModuleConstants.cStar & ModuleConstants.cFrom & cTbl_CMP_Master & cWhere & cID & _
                           cToGetSelectedCompanyFromValueInCompMaster20 & FYear)

            _dict.Add(cTbl_ManagingDirector, cSelect & ModuleConstants.cStar & ModuleConstants.cFrom & cTbl_ManagingDirector _
                          & cWhere & cFY & FYear)

            ds = Me.GetData(_dict, webex)

        Catch ex As Exception
            webex.Message = WcModuleConst.ConIntErrorOccur
            webex.DatabaseError = ex.Message
        End Try
        Return ds
    End Function

    'DeleteGetdataFormMGT7()
    'Purpose : delete the gen entry after delete form from loading
    '         
    'Inputs  : FYear as Integer ,webex as webtelexception
    'Return  : Boolean 
    '============================================================================================
    Public Function DeleteGetdataFormMGT7(ByVal FYear As Integer, _
                                        ByRef webex As BrasatiaException.BrasatiaException) As Boolean

        ' Clears a whole year's MGT7 data from eleven tables in one transaction.
        Dim comand_mdb As OleDbCommand
        Dim conn_Ac As New ConClass(strConnection)
        Dim ok_Flag As Boolean = False
        Dim alist_Query As New ArrayList
        Try

            If conn_Ac.Open = True Then


                If conn_Ac.BeginTransaction = True Then


                    alist_Query.Add("Delete from tbl_FormMGT7 Where FY= " & FYear)
                    alist_Query.Add("Delete from tbl_FormMGT7_FIIdtl Where FY= " & FYear)
                    alist_Query.Add("Delete from tbl_FormMGT7Gen Where FY= " & FYear)
                    alist_Query.Add("Delete from tbl_FormMGT7_FIAdtl Where FY= " & FYear)

                    alist_Query.Add("Delete from tbl_FormMGT7_MD_Idtl Where FY= " & FYear)
                    alist_Query.Add("Delete from tbl_FormMGT7_MG_Idtl Where FY= " & FYear)

                    alist_Query.Add("Delete from tbl_FormMGT7_Debenture Where FY= " & FYear)
                    alist_Query.Add("Delete from tbl_Directors_MBP1 Where FY= " & FYear)
                    alist_Query.Add("Delete from tbl_ManagingDirector Where FY= " & FYear)

                    alist_Query.Add("Delete from tbl_Auditor Where FY= " & FYear)

                    alist_Query.Add("Delete from tbl_Attachments Where FY= " & FYear)

                    comand_mdb = New OleDbCommand
                    Dim I As Integer = 0
                    For I = 0 To alist_Query.Count - 1
                        comand_mdb.CommandType = CommandType.Text
                        comand_mdb.CommandText = alist_Query(I)
                        ' Row counts are ignored, so a table with no rows for the year doesn't
                        ' stop the others. Only an exception prevents the commit.
                        Dim iNumRowsInserted As Integer = conn_Ac.ExecuteNonQuery(comand_mdb)

                    Next


                    ' Set only after every delete ran, so Finally commits all eleven or rolls all
                    ' of them back.
                    ok_Flag = True


                Else
                    ' A failed BeginTransaction still reaches Finally, which calls RollBack.
                    ok_Flag = False
                End If

            End If

        Catch ex As Exception
            ok_Flag = False
            webex.Message = WcModuleConst.ConIntErrorOccur
            webex.DatabaseError = ex.Message

        Finally

            If ok_Flag = True Then
                Dim bln_commit As Boolean = conn_Ac.Commit
            Else
                Dim bln_rollback As Boolean = conn_Ac.RollBack
            End If

            Dim bln_close_con As Boolean = conn_Ac.Close
            comand_mdb = Nothing
            conn_Ac = Nothing

        End Try
        Return ok_Flag
    End Function
    ''' <summary>
    ''' Loads the year's MGT7 rows and investor-detail rows under their table-name keys.
    ''' </summary>
    Public Function GetDataInvestFormMGT17(ByVal FYear As Integer, _
                                    ByRef webex As BrasatiaException.BrasatiaException) As DataSet
        Dim ds As DataSet = Nothing
        Try
            _dict = New Dictionary(Of String, String)

            _dict.Add(cTbl_FormMGT7, cSelect & ModuleConstants.cStar & ModuleConstants.cFrom & cTbl_FormMGT7 & cWhere & cFY & FYear)

            _dict.Add(cTbl_FormMGT7_FIIdtl, cSelect & ModuleConstants.cStar & ModuleConstants.cFrom & cTbl_FormMGT7_FIIdtl & cWhere & cFY & FYear)


            ds = Me.GetData(_dict, webex)

        Catch ex As Exception
            webex.Message = WcModuleConst.ConIntErrorOccur
            webex.DatabaseError = ex.Message
        End Try
        Return ds
    End Function
    '---------------------------------------------------------------------------------------------------------------------------------------------
    'Purpose : Getting the data from debenture src
    '------------------------------------------------------------------------------------------------------------------------------------------- 
    Public Function GetFrom_Debenture(ByVal Fyear As Integer, _
                                      Optional ByVal _frmtype As String = "") As DataSet

        ' Builds one DataSet from three reads on the same connection: the year's debenture rows, a
        ' company-master row, and the saved screen answers, each merged into the first result.
        Dim comand_mdb As OleDbCommand
        Dim conn_Ac As New ConClass(strConnection)
        Dim ds As New DataSet
        Dim String_tables As New ArrayList
        Dim String_values As New ArrayList
        Try

            If conn_Ac.Open = True Then


                comand_mdb = New OleDbCommand

                String_tables.Add("select * from tbl_FormMGT7_debenture where FY=" & Fyear)
                String_values.Add("tbl_FormMGT7_debenture")

                comand_mdb.CommandType = CommandType.Text

                ds = conn_Ac.GetDataSet(comand_mdb, String_tables, String_values)

                Dim comand_master As New OleDbCommand
                Dim String_master_tables As New ArrayList
                Dim String_master_values As New ArrayList
                String_master_tables.Add("select * from tbl_CMP_Master where ID = ?")
                String_master_values.Add("tbl_CMP_Master")
                comand_master.CommandType = CommandType.Text
                ' The master row is looked up by the text Fyear & "_" & _frmtype. For Fyear 3 and
                ' _frmtype "X" the bound value is "3_X".
                comand_master.Parameters.AddWithValue("?", Fyear & "_" & _frmtype)

                ds.Merge(conn_Ac.GetDataSet(comand_master, String_master_tables, String_master_values))

                ' The screen's saved answers for the year and form (its Yes/No/Not applicable options and
                ' the date when one was given), under the name and columns the screen reads them by.
                Dim comand_info As New OleDbCommand
                Dim String_info_tables As New ArrayList
                Dim String_info_values As New ArrayList
                String_info_tables.Add("select Id, Data, ElementName AS DataField_Name from GeneralInformationNewTbl where MCAFyear = ? and Flagc1 = ? and Data <> ''")
                String_info_values.Add("Generalinfo_Multi_Option")
                comand_info.CommandType = CommandType.Text
                ' The two placeholders bind by position: first MCAFyear, then Flagc1.
                comand_info.Parameters.AddWithValue("?", Fyear)
                comand_info.Parameters.AddWithValue("?", _frmtype)
                ds.Merge(conn_Ac.GetDataSet(comand_info, String_info_tables, String_info_values))

            End If
        Catch ex As Exception


        Finally
            ' Because the Catch is empty, a failure part way through returns whatever was loaded
            ' or merged before it.
            Dim bln_close_con As Boolean = conn_Ac.Close
            comand_mdb = Nothing
            conn_Ac = Nothing
        End Try
        Return ds
    End Function

    '----------------------------------------------------------------------------------
    'DeleteFrom_Debenture()
    'Purpose : delete the entry of debenture gt 8 after deleting the form from loading
    'Inputs  : FYear as integer ,webex as webtelexception
    'Return  : integer
    '============================================================================================
    Public Function DeleteFrom_Debenture(ByVal FYear As Integer, _
                                       ByRef webex As BrasatiaException.BrasatiaException) As Integer

        ' Removes every debenture row for FYear without a transaction. Returns the number of rows
        ' deleted, or 0 when the connection doesn't open or the delete throws.
        Dim comand_mdb As OleDbCommand
        Dim conn_Ac As New ConClass(strConnection)
        Dim Rows_Deleted As Integer = 0
        Dim alist_Query As New ArrayList
        Dim alist_select_Query As New ArrayList
        Try
            If conn_Ac.Open = True Then

                comand_mdb = New OleDbCommand
                comand_mdb.CommandText = "Delete from tbl_FormMGT7_debenture Where FY= " & FYear
                comand_mdb.CommandType = CommandType.Text
                Rows_Deleted = conn_Ac.ExecuteNonQuery(comand_mdb)
            End If

        Catch ex As Exception
            webex.Message = WcModuleConst.ConIntErrorOccur
            webex.DatabaseError = ex.Message
        Finally
            Dim bln_close_con As Boolean = conn_Ac.Close
            comand_mdb = Nothing
            conn_Ac = Nothing
        End Try
        Return Rows_Deleted
    End Function

    '----------------------------------------------------------------------------------
    'Delete_Debenture_ById()
    'Purpose : delete the debenture entries of the year whose id is not in the list
    'Inputs  : idlist ,FYear as integer ,webex as webtelexception
    'Return  : integer
    '============================================================================================
    Public Function Delete_Debenture_ById(ByVal ks_IdList As String, ByVal FYear As Integer, _
ByRef webex As BrasatiaException.BrasatiaException) As Integer

        Dim comand_mdb As OleDbCommand
        Dim conn_Ac As New ConClass(strConnection)
        Dim Rows_Deleted As Integer = 0
        Dim alist_Query As New ArrayList
        Dim alist_select_Query As New ArrayList
        Try
            If conn_Ac.Open = True Then

                comand_mdb = New OleDbCommand
                Dim ids As New List(Of String)
                ' Each comma-separated entry is parsed as a Long and written back in invariant
                ' form, so only plain integers reach the IN list. Example: " 4, 17 ,9" becomes
                ' "4,17,9", and the year's rows with any other id are deleted. An empty or
                ' non-numeric entry throws a FormatException before the delete runs, so nothing is
                ' removed and 0 is returned with webex set.
                For Each str_Id As String In ks_IdList.Split(","c)
                    ids.Add(Long.Parse(str_Id.Trim(), System.Globalization.NumberStyles.Integer, _
                                       System.Globalization.CultureInfo.InvariantCulture) _
                            .ToString(System.Globalization.CultureInfo.InvariantCulture))
                Next
                comand_mdb.CommandText = "Delete from tbl_FormMGT7_debenture Where FY= " & FYear & "" & " AND id NOT IN (" & String.Join(",", ids) & ")"
                comand_mdb.CommandType = CommandType.Text
                ' Returns the number of rows removed; the statement runs on its own, outside any
                ' transaction.
                Rows_Deleted = conn_Ac.ExecuteNonQuery(comand_mdb)
            End If

        Catch ex As Exception
            webex.Message = WcModuleConst.ConIntErrorOccur
            webex.DatabaseError = ex.Message
        Finally
            Dim bln_close_con As Boolean = conn_Ac.Close
            comand_mdb = Nothing
            conn_Ac = Nothing
        End Try
        Return Rows_Deleted
    End Function


End Class
