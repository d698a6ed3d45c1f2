' Supplies the delegate types, completion-argument classes and reply type that the mcaService
' proxy uses for its two asynchronous prefill calls. When a call finishes, the proxy wraps its raw
' results array, error and cancel flag in the matching event-args class and raises the event
' through a handler of the matching delegate. A handler must read Result to get the reply. Result
' first rethrows any failure or cancellation and then casts the first slot of the array.
Option Strict Off
Option Explicit On

Namespace mcaService

    ' The proxy's event handler types, completion arguments and reply type, which the generated file names and lacks.
    Public Delegate Sub getNCAPrefillDetailsCompletedEventHandler(ByVal sender As Object, ByVal e As getNCAPrefillDetailsCompletedEventArgs)
    Public Delegate Sub getNCAStampDutyPrefillDetailsCompletedEventHandler(ByVal sender As Object, ByVal e As getNCAStampDutyPrefillDetailsCompletedEventArgs)

    Public Class getNCAPrefillDetailsCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            ' The results array is kept as it arrives, and nothing reads it until Result is
            ' called.
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As ncaPrefillResponseDTO
            Get
                ' This call throws when the call failed or was cancelled, so a handler that reads
                ' Result without first checking Error or Cancelled gets an exception.
                Me.RaiseExceptionIfNecessary()
                ' Only slot 0 is read. An empty array throws here, and a slot holding another type
                ' fails the cast.
                Return CType(Me.results(0), ncaPrefillResponseDTO)
            End Get
        End Property
    End Class

    Public Class getNCAStampDutyPrefillDetailsCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As ncaStampDutyPrefillResponseDTO
            Get
                Me.RaiseExceptionIfNecessary()
                Return CType(Me.results(0), ncaStampDutyPrefillResponseDTO)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' The XML type attribute ties the reply to the service's namespace so the serializer can map
    ''' it. The class declares no members, so no reply content is kept on it.
    ''' </summary>
    <System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://ncaprifill.org/wsdl")>
    Public Class ncaPrefillResponseDTO
    End Class

End Namespace
