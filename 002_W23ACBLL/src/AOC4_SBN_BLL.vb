' Queues AOC4_SBN rows the same way AOC4_BLL does, then sends the list with the company id through
' CallRemote to AOC4_SBN_Insert. GetData reads by year and form type.
Imports W23ACEntity
Imports W23ACDALC

''' <summary>
''' Details of specified bank notes for AOC-4 (AOC4_SBN rows), queued by AddDetlSpecBnkNotes and
''' saved through GetRemotClassObject.AOC4_SBN_Insert.
''' </summary>
Public Class AOC4_SBN_BLL : Inherits bll_RemoteFunction

    Public Data_DetlSpecBnkNotes As New AOC4_SBN
    Private aryDetlSpecBnkNotes As New ArrayList

    Public Sub AddDetlSpecBnkNotes()
        aryDetlSpecBnkNotes.Add(Data_DetlSpecBnkNotes)
        Data_DetlSpecBnkNotes = New AOC4_SBN
    End Sub

    ''' <summary>
    ''' Takes the exception first and CompId second, the reverse of AOC4_BLL.Insert. The local webex
    ''' carries the exception into the lambda and back out.
    ''' </summary>
    Public Function Insert(ByRef webexception As BrasatiaException.BrasatiaException, ByVal CompId As Integer) As Boolean
        Dim webex As BrasatiaException.BrasatiaException = webexception
        Insert = CallRemote(Function(r) r.AOC4_SBN_Insert(aryDetlSpecBnkNotes, CompId, webex), "AOC4_SBN_BLL.Insert")
        webexception = webex
    End Function

    Public Function GetData(ByVal FYear As Integer, ByVal FrmType As String, ByVal CompId As Integer) As DataSet
        Return CallRemote(Function(r) r.AOC4_SBN_DALC_GetData(FYear, FrmType, CompId), "AOC4_SBN_BLL.GetData")
    End Function

End Class
