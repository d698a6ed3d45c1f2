Imports System.Data
Imports System.Data.OleDb
Imports W23ACEntity

''' <summary>
''' Reads certificate data from a database file named by a path, such as a backup, using the same
''' connection setup call as StorePFX.
''' </summary>
Public Class Restore_tokenDALC
    Private strError As String
    Dim webexc As BrasatiaException.BrasatiaException
    Sub New()
        Dim bFlag As Boolean
        bFlag = ConClass.CreateAccessConnection(DBPath, DBProvider, DBPassword, DBCertificate)
    End Sub
    ''' <summary>
    ''' Passes path in place of DBPath and keeps the shared provider, password and DBCertificate
    ''' values.
    ''' </summary>
    Sub New(ByVal path As String)
        Dim bFlag As Boolean
        bFlag = ConClass.CreateAccessConnection(path, DBProvider, DBPassword, DBCertificate)
    End Sub
    ''' <summary>
    ''' Makes the same pair of selections as StorePFX.GetPFXInfo: the SerialNo column of CertInfo
    ''' and all of CertData. An empty DataSet is returned when the connection does not open or the
    ''' query throws.
    ''' </summary>
    Function GetPFXInfoBackuplist() As DataSet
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
                Mappingtable.Add("SerialNo")
                Fieldtable.Add("CertInfo")
                Mappingtable.Add("*")
                Fieldtable.Add("CertData")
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
End Class
