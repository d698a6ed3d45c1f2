Imports System
Imports System.Collections.Generic
Imports System.Data
Imports System.Data.OleDb
Imports BrasatiaException
Imports W23ACEntity
''' <summary>
''' Reads issued capital rows for one company through the GetData method inherited from BaseDALC.
''' GetData takes a dictionary that pairs a table name with a column name or a condition. compId is
''' passed straight to the base constructor.
''' </summary>
Public Class IssuedCapitalMaster_DALC : Inherits BaseDALC

    ''' <summary>
    ''' A new dictionary is built on every call, so entries from an earlier call never carry over.
    ''' </summary>
    Dim dic_tableColumn As Dictionary(Of String, String)

    Public Sub New(ByVal compId As Integer)
        MyBase.New(compId)
    End Sub


    ''' <summary>
    ''' Pairs the issued capital table with the colId column name. If an exception occurs, webex
    ''' receives DB_FAILURE plus the exception text, and Nothing is returned.
    ''' </summary>
    Public Function GetDatalist(ByRef webex As BrasatiaException.BrasatiaException) As System.Data.DataSet
        Dim ds As DataSet = Nothing
        Try
            dic_tableColumn = New Dictionary(Of String, String)()
            dic_tableColumn.Add(DBConstants.DB_Comp_IssCaptMast, DatabaseSetup.colId)
            ds = GetData(dic_tableColumn, webex)
        Catch objException As Exception
            webex.Message = DBConstants.DB_FAILURE
            webex.DatabaseError = objException.Message
        End Try
        Return ds

    End Function
    ''' <summary>
    ''' Returns True only when the first matching row has a share count above zero. For example,
    ''' AuthCapMasId 5 builds the condition colAuthCapmsId &amp; " = 5"; a first row holding 0
    ''' shares returns False even though a row exists. A failed read or a failed conversion sets
    ''' webex to DB_FAILURE and returns False.
    ''' </summary>
    Public Function IsExist_InIssuedCapitalMaster(ByVal AuthCapMasId As Integer, ByRef webex As BrasatiaException.BrasatiaException) As Boolean
        Dim isExist As Boolean = False
        Try
            dic_tableColumn = New Dictionary(Of String, String)()
            dic_tableColumn.Add(DBConstants.DB_Comp_IssCaptMast, DatabaseSetup.colAuthCapmsId & " = " & AuthCapMasId)
            Dim ds As DataSet = GetData(dic_tableColumn, webex)
            If (ds IsNot Nothing) Then
                If (ds.Tables.Count > 0) Then
                    If (ds.Tables(DBConstants.DB_Comp_IssCaptMast) IsNot Nothing) Then
                        If (ds.Tables(DBConstants.DB_Comp_IssCaptMast).Rows.Count > 0) Then
                            If (CType(ds.Tables(DBConstants.DB_Comp_IssCaptMast).Rows(0)(DatabaseSetup.colNoOfShare), Integer) > 0) Then
                                isExist = True
                            End If
                        End If
                    End If
                End If
            End If
        Catch objException As Exception
            webex.Message = DBConstants.DB_FAILURE
            webex.DatabaseError = objException.Message
        End Try
        Return isExist
    End Function
End Class
