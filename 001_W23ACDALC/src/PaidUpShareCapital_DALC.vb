Imports System.Data.OleDb

Partial Public Class PaidUpShareCapital_DALC
    Inherits BaseDALC

    ''' <summary>
    ''' Rebuilt on every GetDataList call, so it holds only the single key-to-table pair of the
    ''' latest request.
    ''' </summary>
    Dim mDictionary As Dictionary(Of String, String)
    Public Sub New(ByVal compId As Integer)
        MyBase.New(compId)
    End Sub
    Public Function GetDataList(ByRef webex As BrasatiaException.BrasatiaException) As DataSet

        Dim ds As DataSet = Nothing
        Try
            mDictionary = New Dictionary(Of String, String)
            mDictionary.Add("ShareCapital", "SELECT * FROM " & PaidUpShareCapital.TABLE_NAME)
            ' ds stays Nothing if anything here throws, so the caller receives Nothing, with
            ' FAIL and the exception text set in webex.
            ds = GetData(mDictionary, webex)

        Catch ex As Exception
            webex.Message = status.FAIL
            webex.DatabaseError = ex.Message
        End Try

        Return ds
    End Function

End Class
