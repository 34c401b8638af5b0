' Wraps the remote session service as a SOAP client on the WSE 3.0 client protocol, exposing two
' operations both as blocking calls through Invoke and as event-based calls through InvokeAsync.
' Each async call lazily caches a callback delegate; the base class runs that callback when the
' call finishes, and the callback turns the outcome into a typed Completed event. The constructor
' loads the address from settings. The shadowed Url and UseDefaultCredentials properties share one
' flag that decides whether moving away from a localhost address turns default credentials off.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization


Namespace Obtavo.DataServices.SessionReference
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.42"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="SessionServiceSoap", [Namespace]:="http://Obtavo/SessionService")>  _
    Partial Public Class SessionServiceWse
        Inherits Microsoft.Web.Services3.WebServicesClientProtocol
        
        ''' <summary>
        ''' SessionServiceWse calls IssueSessionId and SetSessionOwner through the WSE 3.0 pipeline.
        ''' Its address comes from a separate settings entry, distinct from the mail proxies.
        ''' </summary>
        Private IssueSessionIdOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Created on the first SetSessionOwnerAsync call and reused afterwards, so every call
        ''' routes to OnSetSessionOwnerOperationCompleted.
        ''' </summary>
        Private SetSessionOwnerOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' When false, the credential mode follows Url changes. When true, Url changes leave it
        ''' alone.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean
        
        Public Sub New()
            MyBase.New
            ' This goes through the shadowed Url setter, so the old base address is tested before
            ' the new one is stored.
            Me.Url = My.MySettings.Default.Obtavo_DataAccess_Obtavo_DataServices_SessionReference_SessionService
            If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
                Me.UseDefaultCredentials = true
                ' Setting UseDefaultCredentials above marked it explicit, so the flag is cleared
                ' here. That lets a later move to a remote Url switch default credentials off.
                Me.useDefaultCredentialsSetExplicitly = false
            Else
                ' A non-local starting address pins the mode, so later Url assignments never reset
                ' credentials.
                Me.useDefaultCredentialsSetExplicitly = true
            End If
        End Sub
        
        Public Shadows Property Url() As String
            Get
                Return MyBase.Url
            End Get
            Set
                ' Test the old MyBase.Url before assigning the new one. Only a move off localhost
                ' with an unpinned mode resets credentials.
                If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true)  _
                            AndAlso (Me.useDefaultCredentialsSetExplicitly = false))  _
                            AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
                    ' For example, if the settings address is localhost on port 8080, the
                    ' constructor turns credentials on and leaves the flag false. Assigning a
                    ' remote Url afterwards reaches this line. Writing to MyBase avoids the
                    ' shadowed setter, which would pin the flag.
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
                ' Any caller assignment pins the credential mode against later Url changes.
                Me.useDefaultCredentialsSetExplicitly = true
            End Set
        End Property
        
        ''' <summary>
        ''' Raised only from the private completion callbacks, and only when a handler is attached.
        ''' </summary>
        Public Event IssueSessionIdCompleted As IssueSessionIdCompletedEventHandler
        
        Public Event SetSessionOwnerCompleted As SetSessionOwnerCompletedEventHandler
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://Obtavo/SessionService/IssueSessionId", RequestNamespace:="http://Obtavo/SessionService", ResponseNamespace:="http://Obtavo/SessionService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function IssueSessionId(ByVal request As String, ByVal userName As String, ByVal userId As Integer, ByVal ip As String, ByVal clientComputerName As String) As String
            ' Arguments are bound by position, so the order must match the signature. results(0)
            ' is the issued session id string.
            Dim results() As Object = Me.Invoke("IssueSessionId", New Object() {request, userName, userId, ip, clientComputerName})
            ' With Option Strict Off, CType converts the returned object. A non-string value would
            ' fail here at run time.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub IssueSessionIdAsync(ByVal request As String, ByVal userName As String, ByVal userId As Integer, ByVal ip As String, ByVal clientComputerName As String)
            ' The completion event args then carry Nothing as UserState.
            Me.IssueSessionIdAsync(request, userName, userId, ip, clientComputerName, Nothing)
        End Sub
        
        Public Overloads Sub IssueSessionIdAsync(ByVal request As String, ByVal userName As String, ByVal userId As Integer, ByVal ip As String, ByVal clientComputerName As String, ByVal userState As Object)
            If (Me.IssueSessionIdOperationCompleted Is Nothing) Then
                ' The delegate is assigned once per instance and reused by every later
                ' IssueSessionIdAsync call.
                Me.IssueSessionIdOperationCompleted = AddressOf Me.OnIssueSessionIdOperationCompleted
            End If
            ' Returns without waiting. The base class later calls the cached delegate with
            ' InvokeCompletedEventArgs that hold the results, error, cancel flag and userState.
            Me.InvokeAsync("IssueSessionId", New Object() {request, userName, userId, ip, clientComputerName}, Me.IssueSessionIdOperationCompleted, userState)
        End Sub
        
        Private Sub OnIssueSessionIdOperationCompleted(ByVal arg As Object)
            ' Without IssueSessionIdCompleted subscribers, the issued id or error is lost.
            If (Not (Me.IssueSessionIdCompletedEvent) Is Nothing) Then
                ' The cast depends on the base class passing InvokeCompletedEventArgs as the
                ' callback argument.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The whole Results array is handed over, so the event args type is what reads the
                ' session id out of it.
                RaiseEvent IssueSessionIdCompleted(Me, New IssueSessionIdCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://Obtavo/SessionService/SetSessionOwner", RequestNamespace:="http://Obtavo/SessionService", ResponseNamespace:="http://Obtavo/SessionService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SetSessionOwner(ByVal requestId As String, <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> ByVal session() As Byte, ByVal ownerId As Integer) As Boolean
            ' The session bytes go base64-encoded. results(0) is the Boolean from the response.
            Dim results() As Object = Me.Invoke("SetSessionOwner", New Object() {requestId, session, ownerId})
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub SetSessionOwnerAsync(ByVal requestId As String, ByVal session() As Byte, ByVal ownerId As Integer)
            ' Delegates with a Nothing userState, like the IssueSessionIdAsync overload.
            Me.SetSessionOwnerAsync(requestId, session, ownerId, Nothing)
        End Sub
        
        Public Overloads Sub SetSessionOwnerAsync(ByVal requestId As String, ByVal session() As Byte, ByVal ownerId As Integer, ByVal userState As Object)
            If (Me.SetSessionOwnerOperationCompleted Is Nothing) Then
                ' Same lazy caching as for IssueSessionId, keeping one delegate per instance.
                Me.SetSessionOwnerOperationCompleted = AddressOf Me.OnSetSessionOwnerOperationCompleted
            End If
            ' The argument order must match SetSessionOwner's signature, because the values are
            ' bound by position.
            Me.InvokeAsync("SetSessionOwner", New Object() {requestId, session, ownerId}, Me.SetSessionOwnerOperationCompleted, userState)
        End Sub
        
        Private Sub OnSetSessionOwnerOperationCompleted(ByVal arg As Object)
            ' Without SetSessionOwnerCompleted subscribers, the result or error is lost.
            If (Not (Me.SetSessionOwnerCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Error and Cancelled are passed through unchanged, so handlers must check them
                ' before reading the Boolean result.
                RaiseEvent SetSessionOwnerCompleted(Me, New SetSessionOwnerCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Cancels only the pending call whose userState matches.
        ''' </summary>
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            ' Uses the same userState that was given to IssueSessionIdAsync or
            ' SetSessionOwnerAsync.
            MyBase.CancelAsync(userState)
        End Sub
        
        Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
            ' A missing or empty address counts as not local, so no Uri is built for it.
            If ((url Is Nothing)  _
                        OrElse (url Is String.Empty)) Then
                Return false
            End If
            ' A relative or malformed settings address throws here, failing the constructor.
            Dim wsUri As System.Uri = New System.Uri(url)
            If ((wsUri.Port >= 1024)  _
                        AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
                Return true
            End If
            Return false
        End Function
    End Class
    
End Namespace
