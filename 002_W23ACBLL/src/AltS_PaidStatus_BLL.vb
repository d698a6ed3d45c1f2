Imports W23ACEntity
Imports W23ACDALC

''' <summary>
''' Instalment status of share allotments (AltS_PaidStatus), read through GetRemotClassObject.
''' </summary>
Public Class AltS_PaidStatus_BLL : Inherits bll_RemoteFunction

    Public Function GetDataList(ByVal compId As Integer, ByRef webex As BrasatiaException.BrasatiaException) As DataSet
        Dim ex As BrasatiaException.BrasatiaException = webex
        GetDataList = CallRemote(Function(r) r.AltS_PaidStatus_DALC_GetDataList(compId, ex), "AltS_PaidStatus_BLL.GetDataList")
        webex = ex
    End Function

End Class
