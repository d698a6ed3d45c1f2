Imports System.Collections.Generic

Partial Public Class AuthcapialMaster_DALC
    Inherits BaseDALC

#Region "Variable for Store Parameter"
    ''' <summary>
    ''' Maps each result table name to the SQL that fills it, for the base class GetData. Each
    ''' method replaces it with a new dictionary, so no query carries over from an earlier call.
    ''' </summary>
    Private mdic_ParamCondition As Dictionary(Of String, String)
#End Region

#Region "Constructor"

    ''' <summary>
    ''' 	Constructor 
    ''' </summary>
    ''' <param name="compId">Company Id</param>
    ''' <remarks>Set Connection string from base Dalc class </remarks>
    Sub New(ByVal compId As Integer)
        MyBase.New(compId)
    End Sub

#End Region

#Region "Get data method"

    ''' <summary>
    ''' Method to  get Shares Category List
    ''' </summary>
    ''' <param name="webex">web exception</param>
    ''' <returns>Dataset</returns>
    ''' <remarks></remarks>
    Public Function GetDataList(ByRef webex As BrasatiaException.BrasatiaException) As DataSet
        ' Returns all share capital categories sorted by txt_captial_master in a "Captialmaster"
        ' table. On an exception the result is Nothing, and webex carries DBERR and the error
        ' text.
        Dim ret_Ds As DataSet = Nothing
        Try
            mdic_ParamCondition = New Dictionary(Of String, String)
            mdic_ParamCondition.Add("WEBTB_Issued_Capital_Master", "SELECT * FROM Captialmaster ORDER BY txt_captial_master ASC")
            ret_Ds = GetData(mdic_ParamCondition, webex)
        Catch ex As Exception
            webex.Message = "DBERR"
            webex.DatabaseError = ex.Message
        End Try
        Return ret_Ds
    End Function

    ''' <summary>
    ''' Returns True when another category already has this name. With Id 0 every row counts. With
    ''' Id 7 the row with id 7 is excluded, so renaming a category to its own name is allowed.
    ''' Quotes in the name are doubled.
    ''' </summary>
    Public Function IsExistShareCategory(ByVal ShareCategory As String, ByVal Id As Integer, ByRef webex As BrasatiaException.BrasatiaException) As Boolean
        Dim Ret_IsExist As Boolean = False
        Try
            mdic_ParamCondition = New Dictionary(Of String, String)
            mdic_ParamCondition.Add("Captialmaster", "SELECT count(*) FROM Captialmaster WHERE txt_captial_master ='" + Replace(ShareCategory, "'", "''") + "'" & IIf(Id > 0, " and id<>" & Id, ""))

            Dim ds As DataSet = GetData(mdic_ParamCondition, webex)
            If Not ds Is Nothing Then
                If ds.Tables.Count > 0 Then
                    If Not ds.Tables("Captialmaster") Is Nothing Then
                        If ds.Tables("Captialmaster").Rows.Count > 0 Then
                            ' The unnamed count(*) column is read by the name Access gives it,
                            ' expr1000. Giving the count an alias in the query would make this
                            ' lookup fail.
                            If ds.Tables("Captialmaster").Rows(0).Item("expr1000") > 0 Then
                                Ret_IsExist = True
                            End If
                        End If
                    End If
                End If
            End If
        Catch ex As Exception
            webex.Message = "DBERR"
            webex.DatabaseError = ex.Message
        End Try

        Return Ret_IsExist
    End Function
#End Region


End Class
