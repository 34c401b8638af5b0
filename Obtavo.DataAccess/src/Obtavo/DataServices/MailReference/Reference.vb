' Client proxies for a SOAP mail service with two operations: StoreFile sends a data array to be
' saved under a name and server path, and LoadFile returns an object array for a named file.
' MailServiceWse derives from the Microsoft.Web.Services3 client protocol, and MailService derives
' from the plain SoapHttpClientProtocol; otherwise the two classes have the same members. Each
' synchronous call packs its arguments in order into an object array, runs Invoke, and casts
' element zero of the reply. Each asynchronous call runs InvokeAsync through a cached callback
' that raises a Completed event, and the event args cast the reply when Result is read. Both
' proxies read the endpoint from application settings, turn on default credentials for localhost
' on ports from 1024 up, and turn them off again if the URL later moves away, unless the caller
' set them.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization


Namespace Obtavo.DataServices.MailReference
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.42"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(Object())),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="MailServiceSoap", [Namespace]:="http://Obtavo/MailService")>  _
    Partial Public Class MailServiceWse
        Inherits Microsoft.Web.Services3.WebServicesClientProtocol
        
        ''' <summary>
        ''' Created on the first StoreFileAsync call and reused for every later one, so each call
        ''' does not allocate a new delegate.
        ''' </summary>
        Private StoreFileOperationCompleted As System.Threading.SendOrPostCallback
        
        Private LoadFileOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' False only while default credentials were turned on implicitly for a localhost endpoint.
        ''' Any assignment through the UseDefaultCredentials property sets it to true, and the Url
        ''' setter then leaves credentials alone.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean
        
        ''' <summary>
        ''' Assigns through the shadowed Url setter, so the local-endpoint check runs against the
        ''' base URL before it holds the configured value.
        ''' </summary>
        Public Sub New()
            MyBase.New
            Me.Url = My.MySettings.Default.Obtavo_DataAccess_MailReference_MailService
            If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
                Me.UseDefaultCredentials = true
                Me.useDefaultCredentialsSetExplicitly = false
            Else
                Me.useDefaultCredentialsSetExplicitly = true
            End If
        End Sub
        
        ''' <summary>
        ''' Shadows the base Url so a change of endpoint can also revoke implicitly granted
        ''' credentials.
        ''' </summary>
        Public Shadows Property Url() As String
            Get
                Return MyBase.Url
            End Get
            Set
                If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true)  _
                            AndAlso (Me.useDefaultCredentialsSetExplicitly = false))  _
                            AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
                    ' Writes the base property directly so the explicit flag stays false.
                    MyBase.UseDefaultCredentials = false
                End If
                MyBase.Url = value
            End Set
        End Property
        
        ''' <summary>
        ''' Any write here counts as the caller's own choice, and later Url changes then keep the
        ''' value.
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
        ''' Raised only for calls started with StoreFileAsync; synchronous StoreFile never raises
        ''' it.
        ''' </summary>
        Public Event StoreFileCompleted As StoreFileCompletedEventHandler
        
        Public Event LoadFileCompleted As LoadFileCompletedEventHandler
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://Obtavo/MailService/StoreFile", RequestNamespace:="http://Obtavo/MailService", ResponseNamespace:="http://Obtavo/MailService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function StoreFile(ByVal requestId As String, <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> ByVal session() As Byte, ByVal serializableDataFile() As Object, ByVal fileNameToSave As String, ByVal fullPathOnServer As String) As Boolean
            ' Arguments must stay in the order of the SOAP message parts; the reply array carries
            ' the return value at index zero.
            Dim results() As Object = Me.Invoke("StoreFile", New Object() {requestId, session, serializableDataFile, fileNameToSave, fullPathOnServer})
            ' With Option Strict Off, this cast also converts a non-Boolean value where a
            ' conversion exists.
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Passes Nothing as userState, so a pending call started through this overload cannot be
        ''' told apart from another such call when cancelling.
        ''' </summary>
        Public Overloads Sub StoreFileAsync(ByVal requestId As String, ByVal session() As Byte, ByVal serializableDataFile() As Object, ByVal fileNameToSave As String, ByVal fullPathOnServer As String)
            Me.StoreFileAsync(requestId, session, serializableDataFile, fileNameToSave, fullPathOnServer, Nothing)
        End Sub
        
        Public Overloads Sub StoreFileAsync(ByVal requestId As String, ByVal session() As Byte, ByVal serializableDataFile() As Object, ByVal fileNameToSave As String, ByVal fullPathOnServer As String, ByVal userState As Object)
            If (Me.StoreFileOperationCompleted Is Nothing) Then
                Me.StoreFileOperationCompleted = AddressOf Me.OnStoreFileOperationCompleted
            End If
            ' The base class calls the callback once the reply arrives, fails or is cancelled,
            ' with userState passed through unchanged.
            Me.InvokeAsync("StoreFile", New Object() {requestId, session, serializableDataFile, fileNameToSave, fullPathOnServer}, Me.StoreFileOperationCompleted, userState)
        End Sub
        
        Private Sub OnStoreFileOperationCompleted(ByVal arg As Object)
            ' StoreFileCompletedEvent is the hidden delegate field behind the event. With no
            ' handler attached, the reply and any error are discarded without notice.
            If (Not (Me.StoreFileCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Copies the results array, error, cancellation flag and userState as they are.
                ' Nothing is cast here, so a failure shows only when the handler reads Result.
                RaiseEvent StoreFileCompleted(Me, New StoreFileCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://Obtavo/MailService/LoadFile", RequestNamespace:="http://Obtavo/MailService", ResponseNamespace:="http://Obtavo/MailService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function LoadFile(ByVal requestId As String, <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> ByVal session() As Byte, ByVal fileToLoad As String) As Object()
            Dim results() As Object = Me.Invoke("LoadFile", New Object() {requestId, session, fileToLoad})
            ' The reply's element zero is itself an array; a reply of another type makes this cast
            ' throw.
            Return CType(results(0),Object())
        End Function
        
        ''' <summary>
        ''' Same as the StoreFileAsync overload without userState, with Nothing as the token.
        ''' </summary>
        Public Overloads Sub LoadFileAsync(ByVal requestId As String, ByVal session() As Byte, ByVal fileToLoad As String)
            Me.LoadFileAsync(requestId, session, fileToLoad, Nothing)
        End Sub
        
        ''' <summary>
        ''' Caches the completion delegate on the first call, like StoreFileAsync, but in its own
        ''' field.
        ''' </summary>
        Public Overloads Sub LoadFileAsync(ByVal requestId As String, ByVal session() As Byte, ByVal fileToLoad As String, ByVal userState As Object)
            If (Me.LoadFileOperationCompleted Is Nothing) Then
                Me.LoadFileOperationCompleted = AddressOf Me.OnLoadFileOperationCompleted
            End If
            Me.InvokeAsync("LoadFile", New Object() {requestId, session, fileToLoad}, Me.LoadFileOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' As with StoreFile, nothing is raised when no LoadFileCompleted handler is attached.
        ''' </summary>
        Private Sub OnLoadFileOperationCompleted(ByVal arg As Object)
            If (Not (Me.LoadFileCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent LoadFileCompleted(Me, New LoadFileCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Passes the token to the base class, which cancels the pending call started with the same
        ''' userState.
        ''' </summary>
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            MyBase.CancelAsync(userState)
        End Sub
        
        ''' <summary>
        ''' Decides whether a URL counts as a local development endpoint, which drives the
        ''' default-credentials rules in the constructor and in the Url setter.
        ''' </summary>
        Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
            ' Nothing counts as not local, so an unset URL never grants or revokes credentials.
            If ((url Is Nothing)  _
                        OrElse (url Is String.Empty)) Then
                Return false
            End If
            ' The Uri constructor throws for a string that isn't an absolute URI, so a malformed
            ' URL fails here before any call is made.
            Dim wsUri As System.Uri = New System.Uri(url)
            If ((wsUri.Port >= 1024)  _
                        AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
                Return true
            End If
            Return false
        End Function
    End Class
    
    <System.Xml.Serialization.XmlIncludeAttribute(GetType(Object())),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.42"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="MailServiceSoap", [Namespace]:="http://Obtavo/MailService"),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Partial Public Class MailService
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Cached completion callback for StoreFile, filled in on the first StoreFileAsync call.
        ''' </summary>
        Private StoreFileOperationCompleted As System.Threading.SendOrPostCallback
        
        Private LoadFileOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Same meaning as in MailServiceWse: it is false only while default credentials were
        ''' granted implicitly for a localhost URL.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean
        
        ''' <summary>
        ''' Same start-up order as MailServiceWse: configured URL, then the local check, then the
        ''' credential flag.
        ''' </summary>
        Public Sub New()
            MyBase.New
            Me.Url = My.MySettings.Default.Obtavo_DataAccess_MailReference_MailService
            If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
                Me.UseDefaultCredentials = true
                Me.useDefaultCredentialsSetExplicitly = false
            Else
                Me.useDefaultCredentialsSetExplicitly = true
            End If
        End Sub
        
        ''' <summary>
        ''' Same rule as in MailServiceWse: leaving a local endpoint for a remote one revokes only
        ''' implicitly granted credentials.
        ''' </summary>
        Public Shadows Property Url() As String
            Get
                Return MyBase.Url
            End Get
            Set
                ' All three conditions must hold: the old URL is local, the credentials are
                ' implicit, and the new URL is not local.
                If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true)  _
                            AndAlso (Me.useDefaultCredentialsSetExplicitly = false))  _
                            AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
                    MyBase.UseDefaultCredentials = false
                End If
                MyBase.Url = value
            End Set
        End Property
        
        ''' <summary>
        ''' Writing here marks the credentials as explicit, so later URL changes keep them.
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
        
        Public Event StoreFileCompleted As StoreFileCompletedEventHandler
        
        Public Event LoadFileCompleted As LoadFileCompletedEventHandler
        
        ''' <summary>
        ''' Same SOAP action and wrapped literal encoding as in MailServiceWse, so both proxies send
        ''' the same message.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://Obtavo/MailService/StoreFile", RequestNamespace:="http://Obtavo/MailService", ResponseNamespace:="http://Obtavo/MailService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function StoreFile(ByVal requestId As String, <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> ByVal session() As Byte, ByVal serializableDataFile() As Object, ByVal fileNameToSave As String, ByVal fullPathOnServer As String) As Boolean
            ' Argument order must match the service's message parts; the reply's index zero holds
            ' the return value.
            Dim results() As Object = Me.Invoke("StoreFile", New Object() {requestId, session, serializableDataFile, fileNameToSave, fullPathOnServer})
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub StoreFileAsync(ByVal requestId As String, ByVal session() As Byte, ByVal serializableDataFile() As Object, ByVal fileNameToSave As String, ByVal fullPathOnServer As String)
            Me.StoreFileAsync(requestId, session, serializableDataFile, fileNameToSave, fullPathOnServer, Nothing)
        End Sub
        
        ''' <summary>
        ''' Shares the lazily created callback with the overload that has no userState.
        ''' </summary>
        Public Overloads Sub StoreFileAsync(ByVal requestId As String, ByVal session() As Byte, ByVal serializableDataFile() As Object, ByVal fileNameToSave As String, ByVal fullPathOnServer As String, ByVal userState As Object)
            If (Me.StoreFileOperationCompleted Is Nothing) Then
                Me.StoreFileOperationCompleted = AddressOf Me.OnStoreFileOperationCompleted
            End If
            Me.InvokeAsync("StoreFile", New Object() {requestId, session, serializableDataFile, fileNameToSave, fullPathOnServer}, Me.StoreFileOperationCompleted, userState)
        End Sub
        
        Private Sub OnStoreFileOperationCompleted(ByVal arg As Object)
            ' With no handler attached, the reply and any error are dropped.
            If (Not (Me.StoreFileCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent StoreFileCompleted(Me, New StoreFileCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Returns the service's reply as an object array; its elements keep whatever types the XML
        ''' serializer produced for them.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://Obtavo/MailService/LoadFile", RequestNamespace:="http://Obtavo/MailService", ResponseNamespace:="http://Obtavo/MailService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function LoadFile(ByVal requestId As String, <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> ByVal session() As Byte, ByVal fileToLoad As String) As Object()
            Dim results() As Object = Me.Invoke("LoadFile", New Object() {requestId, session, fileToLoad})
            ' The cast throws if element zero is not an object array.
            Return CType(results(0),Object())
        End Function
        
        Public Overloads Sub LoadFileAsync(ByVal requestId As String, ByVal session() As Byte, ByVal fileToLoad As String)
            Me.LoadFileAsync(requestId, session, fileToLoad, Nothing)
        End Sub
        
        ''' <summary>
        ''' Like StoreFileAsync, it passes userState through so CancelAsync can select this call.
        ''' </summary>
        Public Overloads Sub LoadFileAsync(ByVal requestId As String, ByVal session() As Byte, ByVal fileToLoad As String, ByVal userState As Object)
            If (Me.LoadFileOperationCompleted Is Nothing) Then
                Me.LoadFileOperationCompleted = AddressOf Me.OnLoadFileOperationCompleted
            End If
            Me.InvokeAsync("LoadFile", New Object() {requestId, session, fileToLoad}, Me.LoadFileOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Wraps the raw completion data; the reply is only cast when Result is read.
        ''' </summary>
        Private Sub OnLoadFileOperationCompleted(ByVal arg As Object)
            If (Not (Me.LoadFileCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent LoadFileCompleted(Me, New LoadFileCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Cancels the pending call that was started with this userState.
        ''' </summary>
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            MyBase.CancelAsync(userState)
        End Sub
        
        ''' <summary>
        ''' Same rule as in MailServiceWse: local means the host is localhost, in any letter case,
        ''' and the port is 1024 or higher.
        ''' </summary>
        Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
            If ((url Is Nothing)  _
                        OrElse (url Is String.Empty)) Then
                Return false
            End If
            Dim wsUri As System.Uri = New System.Uri(url)
            ' The port comes from the URI, so a URL with no explicit port is checked against its
            ' scheme's default port, such as 80 for http.
            If ((wsUri.Port >= 1024)  _
                        AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
                Return true
            End If
            Return false
        End Function
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.42"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class StoreFileCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' The reply array exactly as the base class delivered it; the constructor does not check
        ''' its contents.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Friend, so only code in the same assembly, such as the proxies' completion handlers,
        ''' creates these args.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As Boolean
            Get
                ' Throws when the call failed, with the error wrapped, or when it was cancelled,
                ' so Result never returns a value for an unsuccessful call.
                Me.RaiseExceptionIfNecessary
                ' Reached only for a successful call, whose reply holds the Boolean return value
                ' at index zero.
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.42"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class LoadFileCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        ''' <summary>
        ''' Keeps the array as delivered, and Result casts it later, so a bad reply fails only when
        ''' Result is read.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As Object()
            Get
                ' Same rule as StoreFileCompletedEventArgs: an error or a cancellation throws
                ' before the reply is touched.
                Me.RaiseExceptionIfNecessary
                ' The cast throws if element zero of the reply is not an object array.
                Return CType(Me.results(0),Object())
            End Get
        End Property
    End Class
End Namespace
