Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace mcaService
    
    ''' <summary>
    ''' Wraps the remote SOAP service as a proxy with two operations. Each operation has a blocking
    ''' call that returns the deserialized response, plus a pair of Async overloads that report back
    ''' through a Completed event. The Url and UseDefaultCredentials properties share the
    ''' useDefaultCredentialsSetExplicitly flag with the constructor, so credentials turned on
    ''' automatically for a local endpoint are turned off again when the proxy is pointed elsewhere.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="NCAPrefillServicePortBinding", [Namespace]:="http://ncaprifill.org/wsdl")>  _
    Public Class NCAPrefillService
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Created on the first getNCAPrefillDetailsAsync call and reused by later calls. It routes
        ''' the base class's completion callback to OngetNCAPrefillDetailsOperationCompleted, which
        ''' raises the public event.
        ''' </summary>
        Private getNCAPrefillDetailsOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Cached in the same way as the field above, but for the stamp duty operation, and it
        ''' targets OngetNCAStampDutyPrefillDetailsOperationCompleted.
        ''' </summary>
        Private getNCAStampDutyPrefillDetailsOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' False only while default credentials were switched on automatically because the URL was
        ''' local. The Url setter resets credentials only in that state, so a value the caller chose
        ''' is never overwritten.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean
        
        Public Sub New()
            MyBase.New
            ' Because Url is shadowed, this assignment runs the Url setter below. The base Url is
            ' still Nothing at this point, and IsLocalFileSystemWebService returns False for
            ' Nothing, so the setter just stores the value and leaves credentials alone.
            Me.Url = My.MySettings.Default.WCAR_mcaService_PrefillServiceService
            ' For a local endpoint, the Windows identity of the process is sent. The flag is
            ' cleared afterwards, on purpose: the shadowed UseDefaultCredentials setter has just
            ' set it to True, and leaving it True would stop a later move to a remote URL from
            ' turning the credentials back off.
            If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
                Me.UseDefaultCredentials = true
                Me.useDefaultCredentialsSetExplicitly = false
            Else
                ' A non-local starting URL counts as an explicit choice, so later Url changes
                ' never touch UseDefaultCredentials on this instance.
                Me.useDefaultCredentialsSetExplicitly = true
            End If
        End Sub
        
        ''' <summary>
        ''' Shadows the base property so every URL change passes through the credential check before
        ''' the new value is stored.
        ''' </summary>
        Public Shadows Property Url() As String
            Get
                Return MyBase.Url
            End Get
            Set
                ' All three conditions must hold. For example, the proxy starts on localhost port
                ' 8080 with automatic credentials, and is then set to a remote host: the old URL
                ' is local, the flag is False and the new URL is not local, so credentials are
                ' dropped. Moving from one local port to another keeps them.
                If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true)  _
                            AndAlso (Me.useDefaultCredentialsSetExplicitly = false))  _
                            AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
                    MyBase.UseDefaultCredentials = false
                End If
                MyBase.Url = value
            End Set
        End Property
        
        ''' <summary>
        ''' Shadows the base property so that any assignment by a caller marks the credential choice
        ''' as explicit, which exempts it from the reset in the Url setter.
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
        ''' Raised once per getNCAPrefillDetailsAsync call, on whatever thread or context the base
        ''' class's InvokeAsync machinery posts its callback to.
        ''' </summary>
        Public Event getNCAPrefillDetailsCompleted As getNCAPrefillDetailsCompletedEventHandler
        
        Public Event getNCAStampDutyPrefillDetailsCompleted As getNCAStampDutyPrefillDetailsCompletedEventHandler
        
        ''' <summary>
        ''' Document/literal wrapped style: the request body is an element named after the method,
        ''' with the DTO as its single child. The empty action string means the SOAPAction header
        ''' carries no value.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("", RequestNamespace:="http://ncaprifill.org/wsdl", ResponseNamespace:="http://ncaprifill.org/wsdl", ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped, Use:=System.Web.Services.Description.SoapBindingUse.Literal)>  _
        Public Function getNCAPrefillDetails(<System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal NCAPrefillProcessorDTO As ncaPrefillRequestDTO) As <System.Xml.Serialization.XmlElementAttribute("return", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ncaPrefillResponseDTO
            ' Blocks until the reply arrives. The DTO is serialized as the one parameter, and a
            ' SOAP fault from the server surfaces as an exception from Invoke rather than as a
            ' return value.
            Dim results() As Object = Me.Invoke("getNCAPrefillDetails", New Object() {NCAPrefillProcessorDTO})
            ' The response element named "return" is the first and only result. CType of Nothing
            ' yields Nothing, so an empty response body gives a Nothing result instead of an
            ' error.
            Return CType(results(0),ncaPrefillResponseDTO)
        End Function
        
        ''' <summary>
        ''' Convenience overload. It passes Nothing as userState, so handlers cannot tell apart
        ''' concurrent calls started this way, and CancelAsync cannot single one of them out.
        ''' </summary>
        Public Overloads Sub getNCAPrefillDetailsAsync(ByVal NCAPrefillProcessorDTO As ncaPrefillRequestDTO)
            Me.getNCAPrefillDetailsAsync(NCAPrefillProcessorDTO, Nothing)
        End Sub
        
        Public Overloads Sub getNCAPrefillDetailsAsync(ByVal NCAPrefillProcessorDTO As ncaPrefillRequestDTO, ByVal userState As Object)
            ' The delegate is created lazily, once per proxy instance, and every later call reuses
            ' the cached one.
            If (Me.getNCAPrefillDetailsOperationCompleted Is Nothing) Then
                Me.getNCAPrefillDetailsOperationCompleted = AddressOf Me.OngetNCAPrefillDetailsOperationCompleted
            End If
            ' Returns at once. The reply, error or cancellation arrives later through the cached
            ' callback, together with the userState given here.
            Me.InvokeAsync("getNCAPrefillDetails", New Object() {NCAPrefillProcessorDTO}, Me.getNCAPrefillDetailsOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Runs when the base class completes the asynchronous invoke that
        ''' getNCAPrefillDetailsAsync started.
        ''' </summary>
        Private Sub OngetNCAPrefillDetailsOperationCompleted(ByVal arg As Object)
            ' getNCAPrefillDetailsCompletedEvent is the hidden delegate field Visual Basic creates
            ' for the event. When no handler is attached, the event args are never built and the
            ' result is discarded.
            If (Not (Me.getNCAPrefillDetailsCompletedEvent) Is Nothing) Then
                ' The base class always passes an InvokeCompletedEventArgs here, so the cast only
                ' fails if this method is called some other way.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results, Error, Cancelled and UserState are passed on unchanged, so handlers can
                ' match each completion to the call and userState that started it.
                RaiseEvent getNCAPrefillDetailsCompleted(Me, New getNCAPrefillDetailsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same binding style as getNCAPrefillDetails, with the stamp duty request and response
        ''' types.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("", RequestNamespace:="http://ncaprifill.org/wsdl", ResponseNamespace:="http://ncaprifill.org/wsdl", ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped, Use:=System.Web.Services.Description.SoapBindingUse.Literal)>  _
        Public Function getNCAStampDutyPrefillDetails(<System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal NCAStampDutyPrefillProcessorDTO As ncaStampDutyPrefillRequestDTO) As <System.Xml.Serialization.XmlElementAttribute("return", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ncaStampDutyPrefillResponseDTO
            ' Blocks and throws on a SOAP fault, just as getNCAPrefillDetails does.
            Dim results() As Object = Me.Invoke("getNCAStampDutyPrefillDetails", New Object() {NCAStampDutyPrefillProcessorDTO})
            ' An absent "return" element gives Nothing. Callers should check for it before reading
            ' the amounts.
            Return CType(results(0),ncaStampDutyPrefillResponseDTO)
        End Function
        
        ''' <summary>
        ''' Passes Nothing as userState, with the same limits on cancellation and on matching
        ''' results as the prefill overload.
        ''' </summary>
        Public Overloads Sub getNCAStampDutyPrefillDetailsAsync(ByVal NCAStampDutyPrefillProcessorDTO As ncaStampDutyPrefillRequestDTO)
            Me.getNCAStampDutyPrefillDetailsAsync(NCAStampDutyPrefillProcessorDTO, Nothing)
        End Sub
        
        Public Overloads Sub getNCAStampDutyPrefillDetailsAsync(ByVal NCAStampDutyPrefillProcessorDTO As ncaStampDutyPrefillRequestDTO, ByVal userState As Object)
            ' Lazily caches the completion delegate, in the same way as the prefill operation
            ' does.
            If (Me.getNCAStampDutyPrefillDetailsOperationCompleted Is Nothing) Then
                Me.getNCAStampDutyPrefillDetailsOperationCompleted = AddressOf Me.OngetNCAStampDutyPrefillDetailsOperationCompleted
            End If
            ' Non-blocking. The completion is reported through
            ' OngetNCAStampDutyPrefillDetailsOperationCompleted.
            Me.InvokeAsync("getNCAStampDutyPrefillDetails", New Object() {NCAStampDutyPrefillProcessorDTO}, Me.getNCAStampDutyPrefillDetailsOperationCompleted, userState)
        End Sub
        
        Private Sub OngetNCAStampDutyPrefillDetailsOperationCompleted(ByVal arg As Object)
            ' Skips building the event args when nothing is subscribed to
            ' getNCAStampDutyPrefillDetailsCompleted.
            If (Not (Me.getNCAStampDutyPrefillDetailsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Passes the raw results and status on to the stamp duty Completed handlers.
                RaiseEvent getNCAStampDutyPrefillDetailsCompleted(Me, New getNCAStampDutyPrefillDetailsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Cancels the pending asynchronous call that was started with this same userState object.
        ''' A call started through a one-argument overload was given Nothing.
        ''' </summary>
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            MyBase.CancelAsync(userState)
        End Sub
        
        ''' <summary>
        ''' Decides whether the proxy counts as talking to a local development service. This choice
        ''' drives the automatic default-credentials behaviour in the constructor and in the Url
        ''' setter.
        ''' </summary>
        Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
            ' A missing URL counts as not local. This is what lets the constructor's first
            ' assignment pass through the Url setter while the base Url is still Nothing.
            If ((url Is Nothing)  _
                        OrElse (url Is String.Empty)) Then
                Return false
            End If
            ' System.Uri throws UriFormatException for a relative or malformed string, so an
            ' invalid setting value makes the constructor or the Url setter throw.
            Dim wsUri As System.Uri = New System.Uri(url)
            ' Both conditions are needed, and the host name is compared without regard to case.
            ' Host localhost on port 8080 is local. Localhost on the default HTTP port 80 is not,
            ' and neither is a remote host on port 8080.
            If ((wsUri.Port >= 1024)  _
                        AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
                Return true
            End If
            Return false
        End Function
    End Class
    
    ''' <summary>
    ''' Request body for getNCAPrefillDetails. Every member is a string. XmlSerializer leaves out
    ''' the element for any property left as Nothing, so only the values a caller sets are sent.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.34230"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://ncaprifill.org/wsdl")>  _
    Public Class ncaPrefillRequestDTO
        
        Private callIDField As String
        
        Private chargeIdField As String
        
        Private cinField As String
        
        Private dinField As String
        
        Private fcrnField As String
        
        Private formIDField As String
        
        Private inputField As String
        
        Private panPassportField As String
        
        Private purposeRField As String
        
        Private sidField As String
        
        Private srnField As String
        
        ''' <summary>
        ''' Unqualified form means each child element is written without a namespace prefix. The
        ''' same applies to every property in these DTOs.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property callID() As String
            Get
                Return Me.callIDField
            End Get
            Set
                Me.callIDField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property chargeId() As String
            Get
                Return Me.chargeIdField
            End Get
            Set
                Me.chargeIdField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property cin() As String
            Get
                Return Me.cinField
            End Get
            Set
                Me.cinField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property din() As String
            Get
                Return Me.dinField
            End Get
            Set
                Me.dinField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property fcrn() As String
            Get
                Return Me.fcrnField
            End Get
            Set
                Me.fcrnField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property formID() As String
            Get
                Return Me.formIDField
            End Get
            Set
                Me.formIDField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property input() As String
            Get
                Return Me.inputField
            End Get
            Set
                Me.inputField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property panPassport() As String
            Get
                Return Me.panPassportField
            End Get
            Set
                Me.panPassportField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property purposeR() As String
            Get
                Return Me.purposeRField
            End Get
            Set
                Me.purposeRField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property sid() As String
            Get
                Return Me.sidField
            End Get
            Set
                Me.sidField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property srn() As String
            Get
                Return Me.srnField
            End Get
            Set
                Me.srnField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Reply to getNCAStampDutyPrefillDetails, filled by XmlSerializer. Each decimal amount is
    ''' paired with a Specified flag that tells a real value apart from the default of zero.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.34230"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://ncaprifill.org/wsdl")>  _
    Public Class ncaStampDutyPrefillResponseDTO
        
        ''' <summary>
        ''' A Short has no Specified companion, so an absent flag element reads as 0.
        ''' </summary>
        Private flagField As Short
        
        ''' <summary>
        ''' Nothing when the reply holds no messageDtails elements. Otherwise it has one entry per
        ''' element.
        ''' </summary>
        Private messageDtailsField() As messageTabItemDetailsDTO
        
        Private stampAoAAmtField As Decimal
        
        ''' <summary>
        ''' Set to True by XmlSerializer only when stampAoAAmt was present in the reply.
        ''' </summary>
        Private stampAoAAmtFieldSpecified As Boolean
        
        Private stampDutyAmtField As Decimal
        
        Private stampDutyAmtFieldSpecified As Boolean
        
        Private stampMoAAmtField As Decimal
        
        Private stampMoAAmtFieldSpecified As Boolean
        
        Private statusField As String
        
        ''' <summary>
        ''' The meaning of the values is defined by the service; the code here only stores the
        ''' number.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property flag() As Short
            Get
                Return Me.flagField
            End Get
            Set
                Me.flagField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Because the array carries XmlElementAttribute, its items appear as repeated
        ''' messageDtails elements with no wrapping element. IsNullable lets an item be a nil
        ''' element, which shows up here as a Nothing entry.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("messageDtails", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true)>  _
        Public Property messageDtails() As messageTabItemDetailsDTO()
            Get
                Return Me.messageDtailsField
            End Get
            Set
                Me.messageDtailsField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Reads as 0 both when the service sent zero and when it sent nothing; only
        ''' stampAoAAmtSpecified tells the two apart.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property stampAoAAmt() As Decimal
            Get
                Return Me.stampAoAAmtField
            End Get
            Set
                Me.stampAoAAmtField = value
            End Set
        End Property
        
        ''' <summary>
        ''' XmlSerializer's Specified convention: this property is never written as XML itself, but
        ''' it records whether stampAoAAmt was present. Check it before trusting a 0 amount.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property stampAoAAmtSpecified() As Boolean
            Get
                Return Me.stampAoAAmtFieldSpecified
            End Get
            Set
                Me.stampAoAAmtFieldSpecified = value
            End Set
        End Property
        
        ''' <summary>
        ''' Same zero-versus-absent rule as stampAoAAmt, governed by stampDutyAmtSpecified.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property stampDutyAmt() As Decimal
            Get
                Return Me.stampDutyAmtField
            End Get
            Set
                Me.stampDutyAmtField = value
            End Set
        End Property
        
        ''' <summary>
        ''' True only when the reply carried a stampDutyAmt element.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property stampDutyAmtSpecified() As Boolean
            Get
                Return Me.stampDutyAmtFieldSpecified
            End Get
            Set
                Me.stampDutyAmtFieldSpecified = value
            End Set
        End Property
        
        ''' <summary>
        ''' Same zero-versus-absent rule, governed by stampMoAAmtSpecified.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property stampMoAAmt() As Decimal
            Get
                Return Me.stampMoAAmtField
            End Get
            Set
                Me.stampMoAAmtField = value
            End Set
        End Property
        
        ''' <summary>
        ''' True only when the reply carried a stampMoAAmt element.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property stampMoAAmtSpecified() As Boolean
            Get
                Return Me.stampMoAAmtFieldSpecified
            End Get
            Set
                Me.stampMoAAmtFieldSpecified = value
            End Set
        End Property
        
        ''' <summary>
        ''' Nothing when the reply had no status element.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property status() As String
            Get
                Return Me.statusField
            End Get
            Set
                Me.statusField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' One entry of the messageDtails array in the stamp duty reply. All four members are strings
    ''' and are Nothing when their element is absent.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.34230"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://ncaprifill.org/wsdl")>  _
    Public Class messageTabItemDetailsDTO
        
        Private idField As String
        
        Private messageNumberField As String
        
        Private messageTextField As String
        
        Private typeField As String
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property id() As String
            Get
                Return Me.idField
            End Get
            Set
                Me.idField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property messageNumber() As String
            Get
                Return Me.messageNumberField
            End Get
            Set
                Me.messageNumberField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property messageText() As String
            Get
                Return Me.messageTextField
            End Get
            Set
                Me.messageTextField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property type() As String
            Get
                Return Me.typeField
            End Get
            Set
                Me.typeField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Request body for getNCAStampDutyPrefillDetails. String members are omitted when they are
    ''' Nothing. The date and decimal members are sent only when their matching Specified property
    ''' is True.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.34230"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://ncaprifill.org/wsdl")>  _
    Public Class ncaStampDutyPrefillRequestDTO
        
        Private cinField As String
        
        ''' <summary>
        ''' Backing store for dateOne. It is sent only when dateOneFieldSpecified is True.
        ''' </summary>
        Private dateOneField As Date
        
        Private dateOneFieldSpecified As Boolean
        
        Private existingShareCapitalField As Decimal
        
        Private existingShareCapitalFieldSpecified As Boolean
        
        Private formIDField As String
        
        Private revisedShareCapitalField As Decimal
        
        Private revisedShareCapitalFieldSpecified As Boolean
        
        Private shareCapitalFlagField As String
        
        Private srnField As String
        
        Private stateCodeField As String
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property cin() As String
            Get
                Return Me.cinField
            End Get
            Set
                Me.cinField = value
            End Set
        End Property
        
        ''' <summary>
        ''' No DataType is given, so XmlSerializer writes this as an xs:dateTime value, time part
        ''' included.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property dateOne() As Date
            Get
                Return Me.dateOneField
            End Get
            Set
                Me.dateOneField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Must be set to True, or the date is left out of the request entirely. Assigning dateOne
        ''' alone does not set it.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property dateOneSpecified() As Boolean
            Get
                Return Me.dateOneFieldSpecified
            End Get
            Set
                Me.dateOneFieldSpecified = value
            End Set
        End Property
        
        ''' <summary>
        ''' For example, setting existingShareCapital to 500 without setting
        ''' existingShareCapitalSpecified to True sends no existingShareCapital element at all.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property existingShareCapital() As Decimal
            Get
                Return Me.existingShareCapitalField
            End Get
            Set
                Me.existingShareCapitalField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Must be set alongside existingShareCapital for the value to be serialized.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property existingShareCapitalSpecified() As Boolean
            Get
                Return Me.existingShareCapitalFieldSpecified
            End Get
            Set
                Me.existingShareCapitalFieldSpecified = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property formID() As String
            Get
                Return Me.formIDField
            End Get
            Set
                Me.formIDField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Follows the same rule: it is only sent when revisedShareCapitalSpecified is True.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property revisedShareCapital() As Decimal
            Get
                Return Me.revisedShareCapitalField
            End Get
            Set
                Me.revisedShareCapitalField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Left False, it omits revisedShareCapital from the request, even when that value is
        ''' nonzero.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property revisedShareCapitalSpecified() As Boolean
            Get
                Return Me.revisedShareCapitalFieldSpecified
            End Get
            Set
                Me.revisedShareCapitalFieldSpecified = value
            End Set
        End Property
        
        ''' <summary>
        ''' Sent as free text. Its accepted values are decided by the service, not checked here.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property shareCapitalFlag() As String
            Get
                Return Me.shareCapitalFlagField
            End Get
            Set
                Me.shareCapitalFlagField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property srn() As String
            Get
                Return Me.srnField
            End Get
            Set
                Me.srnField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property stateCode() As String
            Get
                Return Me.stateCodeField
            End Get
            Set
                Me.stateCodeField = value
            End Set
        End Property
    End Class
    
End Namespace
