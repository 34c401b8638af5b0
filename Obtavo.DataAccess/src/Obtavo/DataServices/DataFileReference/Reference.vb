' Defines two SOAP client proxies for a remote data file service, one built on the
' Microsoft.Web.Services3 client protocol and one on SoapHttpClientProtocol, each offering
' StoreFile and LoadFile both as blocking calls and as event-based asynchronous calls. A blocking
' call packs its arguments into an object array in parameter order, hands it to the base Invoke
' and casts the first result element to the declared return type. An asynchronous call passes a
' lazily created completion callback to InvokeAsync. That callback wraps the base results in
' StoreFileCompletedEventArgs or LoadFileCompletedEventArgs and raises the matching event, whose
' Result property rethrows any failure before it reads the value. Each proxy also records whether
' default credentials were set by hand, so that moving the Url away from a localhost port of 1024
' or more drops default credentials that the constructor switched on by itself.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace Obtavo.DataServices.DataFileReference

    ''' <summary>
    ''' Proxy on the Microsoft.Web.Services3 client protocol; the binding attribute ties its calls
    ''' to the DataFileServiceSoap binding, and the XmlInclude of Object() lets object arrays such
    ''' as serializableDataFile and the LoadFile reply pass through the XML serializer.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.42"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="DataFileServiceSoap", [Namespace]:="http://Obtavo/DataFileService"),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(Object()))>  _
    Public Class DataFileServiceWse
        Inherits Microsoft.Web.Services3.WebServicesClientProtocol

        ''' <summary>
        ''' Completion callback for StoreFileAsync, created on first use and then reused by every
        ''' later call on this instance.
        ''' </summary>
        Private StoreFileOperationCompleted As System.Threading.SendOrPostCallback

        ''' <summary>
        ''' Same lazily created callback, for LoadFileAsync.
        ''' </summary>
        Private LoadFileOperationCompleted As System.Threading.SendOrPostCallback

        ''' <summary>
        ''' True once UseDefaultCredentials has been assigned through this class's setter, or when
        ''' the endpoint was not local at construction; while it is false, the Url setter may turn
        ''' default credentials off by itself.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean

        ''' <summary>
        ''' Reads the endpoint from application settings through the shadowing Url setter, then
        ''' switches on default credentials only when that endpoint is local.
        ''' </summary>
        Public Sub New()
            MyBase.New
            Me.Url = My.MySettings.Default.Obtavo_DataAccess_DataFileReference_DataFileService
            ' The flag reset after this assignment must come second, because the
            ' UseDefaultCredentials setter always sets the flag to true; clearing it marks the
            ' credentials as automatic, so a later Url change can undo them.
            If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
                Me.UseDefaultCredentials = true
                Me.useDefaultCredentialsSetExplicitly = false
            Else
                ' A non-local start counts as explicit, so later Url changes leave the credentials
                ' alone.
                Me.useDefaultCredentialsSetExplicitly = true
            End If
        End Sub

        ''' <summary>
        ''' Shadows the base Url so that each change of endpoint made through this class passes the
        ''' credential check below.
        ''' </summary>
        Public Shadows Property Url() As String
            Get
                Return MyBase.Url
            End Get
            Set
                ' Default credentials are dropped only when all three conditions hold: the current
                ' Url is local, nobody set credentials by hand, and the new Url is not local.
                ' Moving from localhost port 8080 to another host turns them off, while moving to
                ' localhost port 9090 keeps them.
                If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true)  _
                            AndAlso (Me.useDefaultCredentialsSetExplicitly = false))  _
                            AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
                    ' Writes the base property directly so that the flag stays false and the
                    ' change still counts as automatic.
                    MyBase.UseDefaultCredentials = false
                End If
                MyBase.Url = value
            End Set
        End Property

        ''' <summary>
        ''' Shadows the base property so that any assignment by a caller is remembered as explicit
        ''' and survives later Url changes.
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
        ''' Document/literal wrapped SOAP call; the session bytes travel as a base64Binary element.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://Obtavo/DataFileService/StoreFile", RequestNamespace:="http://Obtavo/DataFileService", ResponseNamespace:="http://Obtavo/DataFileService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function StoreFile(ByVal requestId As String, <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> ByVal session() As Byte, ByVal serializableDataFile() As Object, ByVal fileNameToSave As String, ByVal fullPathOnServer As String) As Boolean
            ' The order in the array must match the parameter order, because the base Invoke maps
            ' the values to request elements by position.
            Dim results() As Object = Me.Invoke("StoreFile", New Object() {requestId, session, serializableDataFile, fileNameToSave, fullPathOnServer})
            ' The first element holds the service's return value; with Option Strict Off the cast
            ' converts it to Boolean at run time.
            Return CType(results(0),Boolean)
        End Function

        ''' <summary>
        ''' Overload without a userState, which passes Nothing.
        ''' </summary>
        Public Overloads Sub StoreFileAsync(ByVal requestId As String, ByVal session() As Byte, ByVal serializableDataFile() As Object, ByVal fileNameToSave As String, ByVal fullPathOnServer As String)
            Me.StoreFileAsync(requestId, session, serializableDataFile, fileNameToSave, fullPathOnServer, Nothing)
        End Sub

        Public Overloads Sub StoreFileAsync(ByVal requestId As String, ByVal session() As Byte, ByVal serializableDataFile() As Object, ByVal fileNameToSave As String, ByVal fullPathOnServer As String, ByVal userState As Object)
            ' Binds the callback once, so repeated calls share a single delegate.
            If (Me.StoreFileOperationCompleted Is Nothing) Then
                Me.StoreFileOperationCompleted = AddressOf Me.OnStoreFileOperationCompleted
            End If
            ' Returns at once; when the call ends, the base class hands InvokeCompletedEventArgs,
            ' carrying results, error, cancellation and userState, to the bound callback. The same
            ' userState is the key that CancelAsync uses.
            Me.InvokeAsync("StoreFile", New Object() {requestId, session, serializableDataFile, fileNameToSave, fullPathOnServer}, Me.StoreFileOperationCompleted, userState)
        End Sub

        ''' <summary>
        ''' Runs when an asynchronous StoreFile finishes and turns the untyped completion data into
        ''' StoreFileCompletedEventArgs.
        ''' </summary>
        Private Sub OnStoreFileOperationCompleted(ByVal arg As Object)
            ' StoreFileCompletedEvent is the hidden field behind the StoreFileCompleted event;
            ' with no handler attached, the outcome, including any error, is dropped.
            If (Not (Me.StoreFileCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results can be missing when Error is set or the call was cancelled; the event
                ' args guard access to them.
                RaiseEvent StoreFileCompleted(Me, New StoreFileCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://Obtavo/DataFileService/LoadFile", RequestNamespace:="http://Obtavo/DataFileService", ResponseNamespace:="http://Obtavo/DataFileService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function LoadFile(ByVal requestId As String, <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> ByVal session() As Byte, ByVal fileToLoad As String) As Object()
            Dim results() As Object = Me.Invoke("LoadFile", New Object() {requestId, session, fileToLoad})
            ' The LoadFile reply is an object array taken from the first result element.
            Return CType(results(0),Object())
        End Function

        Public Overloads Sub LoadFileAsync(ByVal requestId As String, ByVal session() As Byte, ByVal fileToLoad As String)
            Me.LoadFileAsync(requestId, session, fileToLoad, Nothing)
        End Sub

        ''' <summary>
        ''' Same lazy callback binding and InvokeAsync pattern as StoreFileAsync, with three request
        ''' values.
        ''' </summary>
        Public Overloads Sub LoadFileAsync(ByVal requestId As String, ByVal session() As Byte, ByVal fileToLoad As String, ByVal userState As Object)
            If (Me.LoadFileOperationCompleted Is Nothing) Then
                Me.LoadFileOperationCompleted = AddressOf Me.OnLoadFileOperationCompleted
            End If
            Me.InvokeAsync("LoadFile", New Object() {requestId, session, fileToLoad}, Me.LoadFileOperationCompleted, userState)
        End Sub

        Private Sub OnLoadFileOperationCompleted(ByVal arg As Object)
            ' Without subscribers the loaded data is discarded, just as for StoreFile.
            If (Not (Me.LoadFileCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent LoadFileCompleted(Me, New LoadFileCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Forwards to the base class, which cancels the pending call registered under this
        ''' userState.
        ''' </summary>
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            MyBase.CancelAsync(userState)
        End Sub

        ''' <summary>
        ''' Treats a URL as local when its host is localhost in any letter case and its port is 1024
        ''' or higher; Nothing gives False.
        ''' </summary>
        Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
            If ((url Is Nothing)  _
                        OrElse (url Is String.Empty)) Then
                Return false
            End If
            ' A relative or malformed string makes the Uri constructor throw, and the exception
            ' reaches whichever constructor or Url setter asked.
            Dim wsUri As System.Uri = New System.Uri(url)
            ' Port takes the scheme's default when none is written, so an http URL on localhost
            ' without a port gives 80 and is not local, while the same URL with port 8080 is
            ' local.
            If ((wsUri.Port >= 1024)  _
                        AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
                Return true
            End If
            Return false
        End Function
    End Class

    ''' <summary>
    ''' Same contract and credential handling as DataFileServiceWse, but built on the standard
    ''' SoapHttpClientProtocol, so calls do not pass through the Microsoft.Web.Services3 client
    ''' protocol.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.42"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="DataFileServiceSoap", [Namespace]:="http://Obtavo/DataFileService"),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(Object()))>  _
    Public Class DataFileService
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol

        Private StoreFileOperationCompleted As System.Threading.SendOrPostCallback

        Private LoadFileOperationCompleted As System.Threading.SendOrPostCallback

        Private useDefaultCredentialsSetExplicitly As Boolean

        ''' <summary>
        ''' Same start-up order as the other proxy: the settings endpoint first, then automatic
        ''' default credentials for a local endpoint.
        ''' </summary>
        Public Sub New()
            MyBase.New
            Me.Url = My.MySettings.Default.Obtavo_DataAccess_DataFileReference_DataFileService
            If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
                Me.UseDefaultCredentials = true
                ' Reset after the setter above, which would otherwise leave the flag true.
                Me.useDefaultCredentialsSetExplicitly = false
            Else
                Me.useDefaultCredentialsSetExplicitly = true
            End If
        End Sub

        Public Shadows Property Url() As String
            Get
                Return MyBase.Url
            End Get
            Set
                ' Same three-part test: local to non-local with automatic credentials turns them
                ' off.
                If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true)  _
                            AndAlso (Me.useDefaultCredentialsSetExplicitly = false))  _
                            AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
                    MyBase.UseDefaultCredentials = false
                End If
                MyBase.Url = value
            End Set
        End Property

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

        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://Obtavo/DataFileService/StoreFile", RequestNamespace:="http://Obtavo/DataFileService", ResponseNamespace:="http://Obtavo/DataFileService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function StoreFile(ByVal requestId As String, <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> ByVal session() As Byte, ByVal serializableDataFile() As Object, ByVal fileNameToSave As String, ByVal fullPathOnServer As String) As Boolean
            Dim results() As Object = Me.Invoke("StoreFile", New Object() {requestId, session, serializableDataFile, fileNameToSave, fullPathOnServer})
            Return CType(results(0),Boolean)
        End Function

        Public Overloads Sub StoreFileAsync(ByVal requestId As String, ByVal session() As Byte, ByVal serializableDataFile() As Object, ByVal fileNameToSave As String, ByVal fullPathOnServer As String)
            Me.StoreFileAsync(requestId, session, serializableDataFile, fileNameToSave, fullPathOnServer, Nothing)
        End Sub

        Public Overloads Sub StoreFileAsync(ByVal requestId As String, ByVal session() As Byte, ByVal serializableDataFile() As Object, ByVal fileNameToSave As String, ByVal fullPathOnServer As String, ByVal userState As Object)
            If (Me.StoreFileOperationCompleted Is Nothing) Then
                Me.StoreFileOperationCompleted = AddressOf Me.OnStoreFileOperationCompleted
            End If
            ' Completion comes back through OnStoreFileOperationCompleted exactly as in the other
            ' proxy.
            Me.InvokeAsync("StoreFile", New Object() {requestId, session, serializableDataFile, fileNameToSave, fullPathOnServer}, Me.StoreFileOperationCompleted, userState)
        End Sub

        Private Sub OnStoreFileOperationCompleted(ByVal arg As Object)
            If (Not (Me.StoreFileCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent StoreFileCompleted(Me, New StoreFileCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://Obtavo/DataFileService/LoadFile", RequestNamespace:="http://Obtavo/DataFileService", ResponseNamespace:="http://Obtavo/DataFileService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function LoadFile(ByVal requestId As String, <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> ByVal session() As Byte, ByVal fileToLoad As String) As Object()
            Dim results() As Object = Me.Invoke("LoadFile", New Object() {requestId, session, fileToLoad})
            Return CType(results(0),Object())
        End Function

        Public Overloads Sub LoadFileAsync(ByVal requestId As String, ByVal session() As Byte, ByVal fileToLoad As String)
            Me.LoadFileAsync(requestId, session, fileToLoad, Nothing)
        End Sub

        Public Overloads Sub LoadFileAsync(ByVal requestId As String, ByVal session() As Byte, ByVal fileToLoad As String, ByVal userState As Object)
            If (Me.LoadFileOperationCompleted Is Nothing) Then
                Me.LoadFileOperationCompleted = AddressOf Me.OnLoadFileOperationCompleted
            End If
            Me.InvokeAsync("LoadFile", New Object() {requestId, session, fileToLoad}, Me.LoadFileOperationCompleted, userState)
        End Sub

        Private Sub OnLoadFileOperationCompleted(ByVal arg As Object)
            ' Loaded data is dropped when no handler is attached.
            If (Not (Me.LoadFileCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent LoadFileCompleted(Me, New LoadFileCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        Public Shadows Sub CancelAsync(ByVal userState As Object)
            MyBase.CancelAsync(userState)
        End Sub

        Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
            If ((url Is Nothing)  _
                        OrElse (url Is String.Empty)) Then
                Return false
            End If
            Dim wsUri As System.Uri = New System.Uri(url)
            ' Same localhost test: the host must equal localhost ignoring case and the port must
            ' be at least 1024.
            If ((wsUri.Port >= 1024)  _
                        AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
                Return true
            End If
            Return false
        End Function
    End Class

    ''' <summary>
    ''' Typed completion data for StoreFileAsync; it keeps the raw result array and exposes its
    ''' first element as a Boolean.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.42"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class StoreFileCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        ''' <summary>
        ''' Friend, so only code in this assembly, here the proxies' completion handlers, can build
        ''' these args.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As Boolean
            Get
                ' Throws InvalidOperationException when the call was cancelled, and a
                ' TargetInvocationException wrapping Error when it failed, so the indexing below
                ' runs only after success.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Typed completion data for LoadFileAsync, exposing the first result as an object array.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.42"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class LoadFileCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As Object()
            Get
                ' Same guard as StoreFileCompletedEventArgs.Result before the array is read.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),Object())
            End Get
        End Property
    End Class
End Namespace
