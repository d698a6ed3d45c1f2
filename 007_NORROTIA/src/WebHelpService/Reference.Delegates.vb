' Declares the delegate types that the web help service proxy's Completed events are typed with,
' one per service operation, each taking the sender and that operation's completed-event
' arguments.
Option Strict Off
Option Explicit On

Namespace WebHelpService

    ' The event handler types that the proxy's Completed events name (the generated file lacked them).
    Public Delegate Sub HelloWorldCompletedEventHandler(ByVal sender As Object, ByVal e As HelloWorldCompletedEventArgs)
    ''' <summary>
    ''' A handler attached with AddHandler must match its event's delegate exactly, so changing a
    ''' second parameter's type here breaks every handler wired to that event.
    ''' </summary>
    Public Delegate Sub GetTopicMasterCompletedEventHandler(ByVal sender As Object, ByVal e As GetTopicMasterCompletedEventArgs)
    ''' <summary>
    ''' UnpackResource alone uses the plain AsyncCompletedEventArgs, so its handler sees only Error,
    ''' Cancelled and UserState and no result value.
    ''' </summary>
    Public Delegate Sub UnpackResourceCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)
    Public Delegate Sub DeleteTopicCompletedEventHandler(ByVal sender As Object, ByVal e As DeleteTopicCompletedEventArgs)
    Public Delegate Sub InsertTopicCompletedEventHandler(ByVal sender As Object, ByVal e As InsertTopicCompletedEventArgs)
    Public Delegate Sub UpdateTopicContentCompletedEventHandler(ByVal sender As Object, ByVal e As UpdateTopicContentCompletedEventArgs)
    Public Delegate Sub IsUserValidCompletedEventHandler(ByVal sender As Object, ByVal e As IsUserValidCompletedEventArgs)
    Public Delegate Sub GetVersionCompletedEventHandler(ByVal sender As Object, ByVal e As GetVersionCompletedEventArgs)
    Public Delegate Sub GetProductMasterCompletedEventHandler(ByVal sender As Object, ByVal e As GetProductMasterCompletedEventArgs)
    Public Delegate Sub GetTopicPageDataCompletedEventHandler(ByVal sender As Object, ByVal e As GetTopicPageDataCompletedEventArgs)

End Namespace
