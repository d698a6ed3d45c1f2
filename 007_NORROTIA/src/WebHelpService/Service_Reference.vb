Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace WebHelpService

    ''' <summary>
    ''' SOAP client proxy for the help web service. Each operation has three public forms. The
    ''' blocking method passes the operation name and a positional argument array to Invoke. Two
    ''' Async overloads pass the same array to InvokeAsync. They share a completion delegate,
    ''' created the first time it is needed, that routes the raw result through a private
    ''' On...Completed handler into a public ...Completed event carrying typed event args. The class
    ''' also tracks whether the caller chose UseDefaultCredentials, so the Url setter knows whether
    ''' it may undo the localhost default set in the constructor.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="WebHelpServiceSoap", [Namespace]:="http://brasatia.in/webservices/"),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class WebHelpService
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol

        ''' <summary>
        ''' The completion delegate fields stay Nothing until the first Async call of their
        ''' operation. That call creates the delegate, and later calls of the same operation reuse
        ''' it instead of allocating a new one each time.
        ''' </summary>
        Private HelloWorldOperationCompleted As System.Threading.SendOrPostCallback

        Private GetTopicMasterOperationCompleted As System.Threading.SendOrPostCallback

        Private UnpackResourceOperationCompleted As System.Threading.SendOrPostCallback

        Private DeleteTopicOperationCompleted As System.Threading.SendOrPostCallback

        Private InsertTopicOperationCompleted As System.Threading.SendOrPostCallback

        Private UpdateTopicContentOperationCompleted As System.Threading.SendOrPostCallback

        Private IsUserValidOperationCompleted As System.Threading.SendOrPostCallback

        Private GetVersionOperationCompleted As System.Threading.SendOrPostCallback

        Private GetProductMasterOperationCompleted As System.Threading.SendOrPostCallback

        Private GetTopicPageDataOperationCompleted As System.Threading.SendOrPostCallback

        ''' <summary>
        ''' This is False only when the constructor itself switched default credentials on for a
        ''' localhost endpoint. Any assignment through the shadowed UseDefaultCredentials property
        ''' sets it True, after which the Url setter leaves credentials alone.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean

        ''' <summary>
        ''' The endpoint comes from application settings. Suppose it has host localhost and port
        ''' 8080: 8080 &gt;= 1024, so default credentials are turned on and marked as not chosen by
        ''' the caller. For any other host, or for a localhost URL on port 80, the flag is set True
        ''' and UseDefaultCredentials keeps the base class value.
        ''' </summary>
        Public Sub New()
            MyBase.New
            ' Assigning through Me.Url runs the shadowed setter below, not the base property
            ' directly, so its credential check also runs for the initial URL.
            Me.Url = Global.NORROTIA.My.MySettings.Default.NORROTIA_WebHelpService_WebHelpService
            ' IsLocalFileSystemWebService throws if the configured setting is not an absolute URI,
            ' so a malformed setting makes construction fail.
            If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
                Me.UseDefaultCredentials = true
                Me.useDefaultCredentialsSetExplicitly = false
            Else
                Me.useDefaultCredentialsSetExplicitly = true
            End If
        End Sub

        ''' <summary>
        ''' Url is declared Shadows, not Overrides. Code that holds this object through a
        ''' SoapHttpClientProtocol or WebClientProtocol reference sets the base Url directly and
        ''' skips the credential logic here.
        ''' </summary>
        Public Shadows Property Url() As String
            Get
                Return MyBase.Url
            End Get
            Set
                ' The test reads the old MyBase.Url before it is replaced. It switches default
                ' credentials off only for a move from a localhost endpoint to a non-localhost
                ' one, and only when the constructor, not the caller, had switched them on. Moving
                ' from localhost:8080 to a remote host turns them off. Moving between two
                ' localhost ports changes nothing.
                If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true)  _
                            AndAlso (Me.useDefaultCredentialsSetExplicitly = false))  _
                            AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
                    ' This writes MyBase directly, so the explicit flag stays False. Setting the
                    ' URL back to localhost later does not switch credentials on again, because
                    ' only the constructor does that.
                    MyBase.UseDefaultCredentials = false
                End If
                MyBase.Url = value
            End Set
        End Property

        ''' <summary>
        ''' Also Shadows. Any write through this class, even of the current value, marks the choice
        ''' as explicit, and after that the Url setter never changes it.
        ''' </summary>
        Public Shadows Property UseDefaultCredentials() As Boolean
            Get
                Return MyBase.UseDefaultCredentials
            End Get
            Set
                MyBase.UseDefaultCredentials = value
                Me.useDefaultCredentialsSetExplicitly = true
            End Set
        End Property

        ''' <summary>
        ''' The completion events are raised only when an Async overload finishes. The blocking
        ''' methods return their result or throw and never raise them.
        ''' </summary>
        Public Event HelloWorldCompleted As HelloWorldCompletedEventHandler

        Public Event GetTopicMasterCompleted As GetTopicMasterCompletedEventHandler

        ''' <summary>
        ''' This event uses the plain AsyncCompletedEventArgs handler type, because UnpackResource
        ''' returns nothing and there is no result to carry.
        ''' </summary>
        Public Event UnpackResourceCompleted As UnpackResourceCompletedEventHandler

        Public Event DeleteTopicCompleted As DeleteTopicCompletedEventHandler

        Public Event InsertTopicCompleted As InsertTopicCompletedEventHandler

        Public Event UpdateTopicContentCompleted As UpdateTopicContentCompletedEventHandler

        Public Event IsUserValidCompleted As IsUserValidCompletedEventHandler

        Public Event GetVersionCompleted As GetVersionCompletedEventHandler

        Public Event GetProductMasterCompleted As GetProductMasterCompletedEventHandler

        Public Event GetTopicPageDataCompleted As GetTopicPageDataCompletedEventHandler

        ''' <summary>
        ''' The attribute maps the call to a wrapped, literal document-style SOAP message. Invoke
        ''' finds the operation from the method name passed to it. A SOAP fault or transport error
        ''' surfaces as an exception from Invoke, not as a return value.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://brasatia.in/webservices/HelloWorld", RequestNamespace:="http://brasatia.in/webservices/", ResponseNamespace:="http://brasatia.in/webservices/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function HelloWorld() As String
            ' New Object(-1) {} is a zero-length array, because Visual Basic array bounds give the
            ' upper index. HelloWorld therefore sends no parameters.
            Dim results() As Object = Me.Invoke("HelloWorld", New Object(-1) {})
            ' Element 0 of the results array holds the operation's single return value.
            Return CType(results(0),String)
        End Function

        Public Overloads Sub HelloWorldAsync()
            ' This passes Nothing as userState. InvokeAsync keys pending calls by userState, so
            ' starting a second call while one with the same state is still running makes it
            ' throw. That includes two pending calls made through these parameterless overloads.
            Me.HelloWorldAsync(Nothing)
        End Sub

        ''' <summary>
        ''' InvokeAsync captures the caller's synchronization context. When it is started on a
        ''' Windows Forms UI thread, the completion event is raised back on that thread, so handlers
        ''' can touch controls directly.
        ''' </summary>
        Public Overloads Sub HelloWorldAsync(ByVal userState As Object)
            If (Me.HelloWorldOperationCompleted Is Nothing) Then
                Me.HelloWorldOperationCompleted = AddressOf Me.OnHelloWorldOperationCompleted
            End If
            Me.InvokeAsync("HelloWorld", New Object(-1) {}, Me.HelloWorldOperationCompleted, userState)
        End Sub

        ''' <summary>
        ''' arg is the InvokeCompletedEventArgs built by the base class. When no handler is attached
        ''' to the event's backing delegate, the result, including any error, is discarded without
        ''' being read.
        ''' </summary>
        Private Sub OnHelloWorldOperationCompleted(ByVal arg As Object)
            If (Not (Me.HelloWorldCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The raw results array, error, cancel flag and userState are copied into the
                ' typed args. Reading Result later re-throws the error.
                RaiseEvent HelloWorldCompleted(Me, New HelloWorldCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Invoke maps the argument array to this method's parameters by position, so the array
        ''' order must match the parameter list. The return value travels as base64Binary text and
        ''' arrives already decoded into a Byte array.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://brasatia.in/webservices/GetTopicMaster", RequestNamespace:="http://brasatia.in/webservices/", ResponseNamespace:="http://brasatia.in/webservices/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetTopicMaster(ByVal ProductId As Integer, ByVal UserName As String, ByVal Password As String) As <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> Byte()
            Dim results() As Object = Me.Invoke("GetTopicMaster", New Object() {ProductId, UserName, Password})
            Return CType(results(0),Byte())
        End Function

        Public Overloads Sub GetTopicMasterAsync(ByVal ProductId As Integer, ByVal UserName As String, ByVal Password As String)
            Me.GetTopicMasterAsync(ProductId, UserName, Password, Nothing)
        End Sub

        Public Overloads Sub GetTopicMasterAsync(ByVal ProductId As Integer, ByVal UserName As String, ByVal Password As String, ByVal userState As Object)
            If (Me.GetTopicMasterOperationCompleted Is Nothing) Then
                Me.GetTopicMasterOperationCompleted = AddressOf Me.OnGetTopicMasterOperationCompleted
            End If
            ' This array must stay in the same order as the one in the blocking GetTopicMaster. A
            ' mismatch would send values under the wrong element names, because both calls share
            ' the same operation description.
            Me.InvokeAsync("GetTopicMaster", New Object() {ProductId, UserName, Password}, Me.GetTopicMasterOperationCompleted, userState)
        End Sub

        Private Sub OnGetTopicMasterOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetTopicMasterCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetTopicMasterCompleted(Me, New GetTopicMasterCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' A Sub with no return value. It sends the buffer base64-encoded together with both file
        ''' names and the integer ids. The results array from Invoke is ignored, so success is known
        ''' only by the absence of an exception.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://brasatia.in/webservices/UnpackResource", RequestNamespace:="http://brasatia.in/webservices/", ResponseNamespace:="http://brasatia.in/webservices/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Sub UnpackResource(ByVal ProductId As Integer, ByVal UserId As Integer, ByVal UpdDate As Integer, ByVal TopicId As Integer, <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> ByVal buffer() As Byte, ByVal FileName As String, ByVal DestFileName As String, ByVal UserName As String, ByVal Password As String)
            Me.Invoke("UnpackResource", New Object() {ProductId, UserId, UpdDate, TopicId, buffer, FileName, DestFileName, UserName, Password})
        End Sub

        Public Overloads Sub UnpackResourceAsync(ByVal ProductId As Integer, ByVal UserId As Integer, ByVal UpdDate As Integer, ByVal TopicId As Integer, ByVal buffer() As Byte, ByVal FileName As String, ByVal DestFileName As String, ByVal UserName As String, ByVal Password As String)
            Me.UnpackResourceAsync(ProductId, UserId, UpdDate, TopicId, buffer, FileName, DestFileName, UserName, Password, Nothing)
        End Sub

        Public Overloads Sub UnpackResourceAsync(ByVal ProductId As Integer, ByVal UserId As Integer, ByVal UpdDate As Integer, ByVal TopicId As Integer, ByVal buffer() As Byte, ByVal FileName As String, ByVal DestFileName As String, ByVal UserName As String, ByVal Password As String, ByVal userState As Object)
            If (Me.UnpackResourceOperationCompleted Is Nothing) Then
                Me.UnpackResourceOperationCompleted = AddressOf Me.OnUnpackResourceOperationCompleted
            End If
            ' The argument array holds nine elements, in the same order as the parameter list of
            ' UnpackResource.
            Me.InvokeAsync("UnpackResource", New Object() {ProductId, UserId, UpdDate, TopicId, buffer, FileName, DestFileName, UserName, Password}, Me.UnpackResourceOperationCompleted, userState)
        End Sub

        Private Sub OnUnpackResourceOperationCompleted(ByVal arg As Object)
            If (Not (Me.UnpackResourceCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' There are no results to carry, so the plain AsyncCompletedEventArgs is built
                ' from only the error, cancel flag and userState. Handlers must inspect Error
                ' themselves to detect a failure.
                RaiseEvent UnpackResourceCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Returns the Integer from element 0 of the results. Its meaning is defined by the
        ''' service. UpdDate is sent as a plain Integer with no conversion here.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://brasatia.in/webservices/DeleteTopic", RequestNamespace:="http://brasatia.in/webservices/", ResponseNamespace:="http://brasatia.in/webservices/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function DeleteTopic(ByVal UserId As Integer, ByVal UpdDate As Integer, ByVal TopicId As Integer, ByVal UserName As String, ByVal Password As String) As Integer
            Dim results() As Object = Me.Invoke("DeleteTopic", New Object() {UserId, UpdDate, TopicId, UserName, Password})
            Return CType(results(0),Integer)
        End Function

        Public Overloads Sub DeleteTopicAsync(ByVal UserId As Integer, ByVal UpdDate As Integer, ByVal TopicId As Integer, ByVal UserName As String, ByVal Password As String)
            Me.DeleteTopicAsync(UserId, UpdDate, TopicId, UserName, Password, Nothing)
        End Sub

        Public Overloads Sub DeleteTopicAsync(ByVal UserId As Integer, ByVal UpdDate As Integer, ByVal TopicId As Integer, ByVal UserName As String, ByVal Password As String, ByVal userState As Object)
            If (Me.DeleteTopicOperationCompleted Is Nothing) Then
                Me.DeleteTopicOperationCompleted = AddressOf Me.OnDeleteTopicOperationCompleted
            End If
            ' Argument order must mirror DeleteTopic: UserId, UpdDate, TopicId, then the two
            ' credential strings.
            Me.InvokeAsync("DeleteTopic", New Object() {UserId, UpdDate, TopicId, UserName, Password}, Me.DeleteTopicOperationCompleted, userState)
        End Sub

        Private Sub OnDeleteTopicOperationCompleted(ByVal arg As Object)
            If (Not (Me.DeleteTopicCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent DeleteTopicCompleted(Me, New DeleteTopicCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Eight positional arguments. ProductId, UserId, ParentId and CreDate are all Integer, so
        ''' swapping two of them still compiles but sends each value under the wrong element.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://brasatia.in/webservices/InsertTopic", RequestNamespace:="http://brasatia.in/webservices/", ResponseNamespace:="http://brasatia.in/webservices/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function InsertTopic(ByVal ProductId As Integer, ByVal UserId As Integer, ByVal ParentId As Integer, ByVal CreDate As Integer, ByVal TopicText As String, ByVal TopicToolTip As String, ByVal UserName As String, ByVal Password As String) As Integer
            Dim results() As Object = Me.Invoke("InsertTopic", New Object() {ProductId, UserId, ParentId, CreDate, TopicText, TopicToolTip, UserName, Password})
            Return CType(results(0),Integer)
        End Function

        Public Overloads Sub InsertTopicAsync(ByVal ProductId As Integer, ByVal UserId As Integer, ByVal ParentId As Integer, ByVal CreDate As Integer, ByVal TopicText As String, ByVal TopicToolTip As String, ByVal UserName As String, ByVal Password As String)
            Me.InsertTopicAsync(ProductId, UserId, ParentId, CreDate, TopicText, TopicToolTip, UserName, Password, Nothing)
        End Sub

        Public Overloads Sub InsertTopicAsync(ByVal ProductId As Integer, ByVal UserId As Integer, ByVal ParentId As Integer, ByVal CreDate As Integer, ByVal TopicText As String, ByVal TopicToolTip As String, ByVal UserName As String, ByVal Password As String, ByVal userState As Object)
            If (Me.InsertTopicOperationCompleted Is Nothing) Then
                Me.InsertTopicOperationCompleted = AddressOf Me.OnInsertTopicOperationCompleted
            End If
            ' The completion args expose the same Integer that the blocking InsertTopic returns,
            ' read from element 0.
            Me.InvokeAsync("InsertTopic", New Object() {ProductId, UserId, ParentId, CreDate, TopicText, TopicToolTip, UserName, Password}, Me.InsertTopicOperationCompleted, userState)
        End Sub

        Private Sub OnInsertTopicOperationCompleted(ByVal arg As Object)
            If (Not (Me.InsertTopicCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent InsertTopicCompleted(Me, New InsertTopicCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' The order here starts with TopicId, then ProductId, unlike the other topic calls. Both
        ''' are Integer, so a caller passing them in the wrong order gets no compile error. PageData
        ''' is sent base64-encoded.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://brasatia.in/webservices/UpdateTopicContent", RequestNamespace:="http://brasatia.in/webservices/", ResponseNamespace:="http://brasatia.in/webservices/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UpdateTopicContent(ByVal TopicId As Integer, ByVal ProductId As Integer, ByVal UserId As Integer, ByVal UpdDate As Integer, <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> ByVal PageData() As Byte, ByVal UserName As String, ByVal Password As String) As Integer
            Dim results() As Object = Me.Invoke("UpdateTopicContent", New Object() {TopicId, ProductId, UserId, UpdDate, PageData, UserName, Password})
            Return CType(results(0),Integer)
        End Function

        Public Overloads Sub UpdateTopicContentAsync(ByVal TopicId As Integer, ByVal ProductId As Integer, ByVal UserId As Integer, ByVal UpdDate As Integer, ByVal PageData() As Byte, ByVal UserName As String, ByVal Password As String)
            Me.UpdateTopicContentAsync(TopicId, ProductId, UserId, UpdDate, PageData, UserName, Password, Nothing)
        End Sub

        Public Overloads Sub UpdateTopicContentAsync(ByVal TopicId As Integer, ByVal ProductId As Integer, ByVal UserId As Integer, ByVal UpdDate As Integer, ByVal PageData() As Byte, ByVal UserName As String, ByVal Password As String, ByVal userState As Object)
            If (Me.UpdateTopicContentOperationCompleted Is Nothing) Then
                Me.UpdateTopicContentOperationCompleted = AddressOf Me.OnUpdateTopicContentOperationCompleted
            End If
            ' This must mirror the seven-element array in UpdateTopicContent.
            Me.InvokeAsync("UpdateTopicContent", New Object() {TopicId, ProductId, UserId, UpdDate, PageData, UserName, Password}, Me.UpdateTopicContentOperationCompleted, userState)
        End Sub

        Private Sub OnUpdateTopicContentOperationCompleted(ByVal arg As Object)
            If (Not (Me.UpdateTopicContentCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent UpdateTopicContentCompleted(Me, New UpdateTopicContentCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Sends two separate pairs of strings, uid and pwd first and then UserName and Password,
        ''' as four positional arguments. Mixing up the two pairs would go unnoticed at compile
        ''' time.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://brasatia.in/webservices/IsUserValid", RequestNamespace:="http://brasatia.in/webservices/", ResponseNamespace:="http://brasatia.in/webservices/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function IsUserValid(ByVal uid As String, ByVal pwd As String, ByVal UserName As String, ByVal Password As String) As Integer
            Dim results() As Object = Me.Invoke("IsUserValid", New Object() {uid, pwd, UserName, Password})
            Return CType(results(0),Integer)
        End Function

        Public Overloads Sub IsUserValidAsync(ByVal uid As String, ByVal pwd As String, ByVal UserName As String, ByVal Password As String)
            Me.IsUserValidAsync(uid, pwd, UserName, Password, Nothing)
        End Sub

        Public Overloads Sub IsUserValidAsync(ByVal uid As String, ByVal pwd As String, ByVal UserName As String, ByVal Password As String, ByVal userState As Object)
            If (Me.IsUserValidOperationCompleted Is Nothing) Then
                Me.IsUserValidOperationCompleted = AddressOf Me.OnIsUserValidOperationCompleted
            End If
            ' Because the completion delegate is shared, results from several concurrent
            ' IsUserValid calls are told apart only by the userState each was started with.
            Me.InvokeAsync("IsUserValid", New Object() {uid, pwd, UserName, Password}, Me.IsUserValidOperationCompleted, userState)
        End Sub

        Private Sub OnIsUserValidOperationCompleted(ByVal arg As Object)
            If (Not (Me.IsUserValidCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent IsUserValidCompleted(Me, New IsUserValidCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Takes the same ProductId, UserName, Password triple as GetTopicMaster but returns a
        ''' single Integer from element 0.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://brasatia.in/webservices/GetVersion", RequestNamespace:="http://brasatia.in/webservices/", ResponseNamespace:="http://brasatia.in/webservices/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetVersion(ByVal ProductId As Integer, ByVal UserName As String, ByVal Password As String) As Integer
            Dim results() As Object = Me.Invoke("GetVersion", New Object() {ProductId, UserName, Password})
            Return CType(results(0),Integer)
        End Function

        Public Overloads Sub GetVersionAsync(ByVal ProductId As Integer, ByVal UserName As String, ByVal Password As String)
            Me.GetVersionAsync(ProductId, UserName, Password, Nothing)
        End Sub

        Public Overloads Sub GetVersionAsync(ByVal ProductId As Integer, ByVal UserName As String, ByVal Password As String, ByVal userState As Object)
            If (Me.GetVersionOperationCompleted Is Nothing) Then
                Me.GetVersionOperationCompleted = AddressOf Me.OnGetVersionOperationCompleted
            End If
            Me.InvokeAsync("GetVersion", New Object() {ProductId, UserName, Password}, Me.GetVersionOperationCompleted, userState)
        End Sub

        Private Sub OnGetVersionOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetVersionCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetVersionCompleted(Me, New GetVersionCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' The only operation that takes no id, just the two credential strings. The returned bytes
        ''' arrive decoded from base64Binary.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://brasatia.in/webservices/GetProductMaster", RequestNamespace:="http://brasatia.in/webservices/", ResponseNamespace:="http://brasatia.in/webservices/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetProductMaster(ByVal UserName As String, ByVal Password As String) As <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> Byte()
            Dim results() As Object = Me.Invoke("GetProductMaster", New Object() {UserName, Password})
            Return CType(results(0),Byte())
        End Function

        Public Overloads Sub GetProductMasterAsync(ByVal UserName As String, ByVal Password As String)
            Me.GetProductMasterAsync(UserName, Password, Nothing)
        End Sub

        Public Overloads Sub GetProductMasterAsync(ByVal UserName As String, ByVal Password As String, ByVal userState As Object)
            If (Me.GetProductMasterOperationCompleted Is Nothing) Then
                Me.GetProductMasterOperationCompleted = AddressOf Me.OnGetProductMasterOperationCompleted
            End If
            ' A two-element array, UserName then Password, matching GetProductMaster.
            Me.InvokeAsync("GetProductMaster", New Object() {UserName, Password}, Me.GetProductMasterOperationCompleted, userState)
        End Sub

        Private Sub OnGetProductMasterOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetProductMasterCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetProductMasterCompleted(Me, New GetProductMasterCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Fetches one topic's page bytes by TopicId. The payload format is defined by the service
        ''' and is not interpreted here.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://brasatia.in/webservices/GetTopicPageData", RequestNamespace:="http://brasatia.in/webservices/", ResponseNamespace:="http://brasatia.in/webservices/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetTopicPageData(ByVal TopicId As Integer, ByVal UserName As String, ByVal Password As String) As <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> Byte()
            Dim results() As Object = Me.Invoke("GetTopicPageData", New Object() {TopicId, UserName, Password})
            Return CType(results(0),Byte())
        End Function

        Public Overloads Sub GetTopicPageDataAsync(ByVal TopicId As Integer, ByVal UserName As String, ByVal Password As String)
            Me.GetTopicPageDataAsync(TopicId, UserName, Password, Nothing)
        End Sub

        Public Overloads Sub GetTopicPageDataAsync(ByVal TopicId As Integer, ByVal UserName As String, ByVal Password As String, ByVal userState As Object)
            If (Me.GetTopicPageDataOperationCompleted Is Nothing) Then
                Me.GetTopicPageDataOperationCompleted = AddressOf Me.OnGetTopicPageDataOperationCompleted
            End If
            ' The Byte array reaches handlers through GetTopicPageDataCompletedEventArgs.Result.
            Me.InvokeAsync("GetTopicPageData", New Object() {TopicId, UserName, Password}, Me.GetTopicPageDataOperationCompleted, userState)
        End Sub

        Private Sub OnGetTopicPageDataOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetTopicPageDataCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetTopicPageDataCompleted(Me, New GetTopicPageDataCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' This forwards to the base class, which finds the pending call by the same userState
        ''' object passed to the Async overload. A caller who wants to cancel must keep that object.
        ''' </summary>
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            MyBase.CancelAsync(userState)
        End Sub

        Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
            If ((url Is Nothing)  _
                        OrElse (url Is String.Empty)) Then
                Return false
            End If
            ' The Uri constructor throws UriFormatException for a relative or malformed string.
            ' That exception propagates out of the constructor or the Url setter.
            Dim wsUri As System.Uri = New System.Uri(url)
            If ((wsUri.Port >= 1024)  _
                        AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
                Return true
            End If
            Return false
        End Function
    End Class

    ''' <summary>
    ''' Typed completion args for HelloWorld. They hold the raw results array and expose element 0
    ''' as a String, but only after the base class confirms the call neither failed nor was
    ''' cancelled.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440"),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class HelloWorldCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        ''' <summary>
        ''' The results array passed to InvokeAsync's completion. Element 0 is the operation's
        ''' return value.
        ''' </summary>
        Private results() As Object

        ''' <summary>
        ''' This constructor is Friend, so only code in this assembly, such as the service's
        ''' completion handlers, creates these args.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As String
            Get
                ' Throws a TargetInvocationException wrapping Error when the call failed, and an
                ' InvalidOperationException when it was cancelled. It must run before indexing
                ' results, so a failure surfaces instead of a missing value being read.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Typed completion args for GetTopicMaster. They follow the same pattern as
    ''' HelloWorldCompletedEventArgs but expose the decoded Byte array.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440"),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetTopicMasterCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        ''' <summary>
        ''' Each read re-checks for an error or cancellation before returning.
        ''' </summary>
        Public ReadOnly Property Result() As Byte()
            Get
                Me.RaiseExceptionIfNecessary
                ' The cast returns the same array object held in results, not a copy, so changes
                ' made by one handler are visible to any other handler reading Result.
                Return CType(Me.results(0),Byte())
            End Get
        End Property
    End Class

End Namespace
