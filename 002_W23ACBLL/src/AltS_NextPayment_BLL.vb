' Builds each queued item in two steps. AddAltS_NextPayment_AddParent sets the filled
' AltS_NextPayment as Parents of the current EntityPChild, and AddAltS_NextPayment_AddToList then
' queues that EntityPChild. Insert and GetDataList go through CallRemote and pass the exception
' through a local copy.
Imports W23ACEntity
Imports W23ACDALC

''' <summary>
''' Next payments against share allotments: each AltS_NextPayment row becomes the parent of one
''' EntityPChild and the list is saved through GetRemotClassObject, like ApplicantMas_BLL.
''' </summary>
Public Class AltS_NextPayment_BLL : Inherits bll_RemoteFunction

    Private _listEntity As New List(Of EntityPChild)
    Public objAltS_NextPayment As New EntityPChild
    Public DataAltS_NextPayment As New AltS_NextPayment

    ''' <summary>
    ''' Calling this twice before AddToList replaces the first parent, which is then dropped.
    ''' Calling AddToList without it queues an EntityPChild whose Parents was never set here.
    ''' </summary>
    Public Sub AddAltS_NextPayment_AddParent()
        objAltS_NextPayment.Parents = DataAltS_NextPayment
        DataAltS_NextPayment = New AltS_NextPayment
    End Sub

    Public Sub AddAltS_NextPayment_AddToList()
        _listEntity.Add(objAltS_NextPayment)
        objAltS_NextPayment = New EntityPChild
    End Sub

    Public Function Insert(ByRef webex As BrasatiaException.BrasatiaException, ByVal compId As Integer) As Boolean
        Dim ex As BrasatiaException.BrasatiaException = webex
        Insert = CallRemote(Function(r) r.AltS_NextPayment_DALC_Insert(_listEntity, ex, compId), "AltS_NextPayment_BLL.Insert")
        webex = ex
    End Function

    Public Function GetDataList(ByVal compId As Integer, ByRef webex As BrasatiaException.BrasatiaException) As DataSet
        Dim ex As BrasatiaException.BrasatiaException = webex
        GetDataList = CallRemote(Function(r) r.AltS_NextPayment_DALC_GetDataList(compId, ex), "AltS_NextPayment_BLL.GetDataList")
        webex = ex
    End Function

End Class
