' Client proxy for a SOAP session service with two operations, each callable synchronously or
' asynchronously. The synchronous methods pass their arguments to Invoke and cast the first
' result. The asynchronous ones hand the same arguments to InvokeAsync with a cached callback,
' which wraps the raw completion data in a typed event-args object and raises the matching
' Completed event. The endpoint comes from application settings at construction. Url and
' UseDefaultCredentials share a flag, so default credentials switched on automatically for a local
' endpoint are switched off again when the URL moves to a non-local host.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace Obtavo.DataServices.SessionReference
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.42"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="SessionServiceSoap", [Namespace]:="http://Obtavo/SessionService")>  _
    Public Class SessionService
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Completion callback for IssueSessionIdAsync, created on first use and reused for every
        ''' later call.
        ''' </summary>
        Private IssueSessionIdOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SetSessionOwnerOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Stays false only when the constructor turned default credentials on for a local
        ''' endpoint; while it is false, the Url setter may turn them off again.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean
        
        Public Sub New()
            MyBase.New
            ' The endpoint address is read from application settings, so changing that setting
            ' redirects every new instance.
            Me.Url = My.MySettings.Default.Obtavo_DataAccess_Obtavo_DataServices_SessionReference_SessionService
            ' A localhost URL on port 1024 or above gets default credentials. The flag is then
            ' reset to false because the property setter has just marked it explicit, and a false
            ' flag keeps this automatic choice reversible by the Url setter.
            If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
                Me.UseDefaultCredentials = true
                Me.useDefaultCredentialsSetExplicitly = false
            Else
                ' For any other endpoint the credential setting counts as the caller's choice, so
                ' later Url changes do not touch it.
                Me.useDefaultCredentialsSetExplicitly = true
            End If
        End Sub
        
        ''' <summary>
        ''' Shadows the base Url so that moving away from a local endpoint can undo the automatic
        ''' credential choice.
        ''' </summary>
        Public Shadows Property Url() As String
            Get
                Return MyBase.Url
            End Get
            Set
                ' Example: the old URL is localhost on port 8080, credentials were set only by the
                ' constructor, and the new host is remote. All three tests pass, so default
                ' credentials are switched off before the new URL is stored. Going through MyBase
                ' leaves the flag false.
                If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true)  _
                            AndAlso (Me.useDefaultCredentialsSetExplicitly = false))  _
                            AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
                    MyBase.UseDefaultCredentials = false
                End If
                MyBase.Url = value
            End Set
        End Property
        
        ''' <summary>
        ''' Shadows the base property only to record that the caller chose the value, which stops
        ''' the Url setter from overriding it.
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
        
        Public Event IssueSessionIdCompleted As IssueSessionIdCompletedEventHandler
        
        Public Event SetSessionOwnerCompleted As SetSessionOwnerCompletedEventHandler
        
        ''' <summary>
        ''' Sends a wrapped, literal SOAP request in which the parameters become child elements in
        ''' this order; the reply's single element is returned as a string.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://Obtavo/SessionService/IssueSessionId", RequestNamespace:="http://Obtavo/SessionService", ResponseNamespace:="http://Obtavo/SessionService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function IssueSessionId(ByVal request As String, ByVal userName As String, ByVal userId As Integer, ByVal ip As String, ByVal clientComputerName As String) As String
            ' Invoke blocks until the reply arrives and throws if the call fails; results(0) holds
            ' the one return value.
            Dim results() As Object = Me.Invoke("IssueSessionId", New Object() {request, userName, userId, ip, clientComputerName})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub IssueSessionIdAsync(ByVal request As String, ByVal userName As String, ByVal userId As Integer, ByVal ip As String, ByVal clientComputerName As String)
            Me.IssueSessionIdAsync(request, userName, userId, ip, clientComputerName, Nothing)
        End Sub
        
        ''' <summary>
        ''' Starts the call without blocking. userState is handed back in the event args and can be
        ''' passed to CancelAsync to tell concurrent calls apart.
        ''' </summary>
        Public Overloads Sub IssueSessionIdAsync(ByVal request As String, ByVal userName As String, ByVal userId As Integer, ByVal ip As String, ByVal clientComputerName As String, ByVal userState As Object)
            ' The delegate is created once, so repeated calls do not allocate a new one.
            If (Me.IssueSessionIdOperationCompleted Is Nothing) Then
                Me.IssueSessionIdOperationCompleted = AddressOf Me.OnIssueSessionIdOperationCompleted
            End If
            Me.InvokeAsync("IssueSessionId", New Object() {request, userName, userId, ip, clientComputerName}, Me.IssueSessionIdOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Runs when InvokeAsync finishes and converts the untyped completion data into
        ''' IssueSessionIdCompletedEventArgs.
        ''' </summary>
        Private Sub OnIssueSessionIdOperationCompleted(ByVal arg As Object)
            ' IssueSessionIdCompletedEvent is the hidden delegate field behind the event, so
            ' without subscribers the result is dropped.
            If (Not (Me.IssueSessionIdCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent IssueSessionIdCompleted(Me, New IssueSessionIdCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://Obtavo/SessionService/SetSessionOwner", RequestNamespace:="http://Obtavo/SessionService", ResponseNamespace:="http://Obtavo/SessionService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SetSessionOwner(ByVal requestId As String, <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> ByVal session() As Byte, ByVal ownerId As Integer) As Boolean
            Dim results() As Object = Me.Invoke("SetSessionOwner", New Object() {requestId, session, ownerId})
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub SetSessionOwnerAsync(ByVal requestId As String, ByVal session() As Byte, ByVal ownerId As Integer)
            Me.SetSessionOwnerAsync(requestId, session, ownerId, Nothing)
        End Sub
        
        Public Overloads Sub SetSessionOwnerAsync(ByVal requestId As String, ByVal session() As Byte, ByVal ownerId As Integer, ByVal userState As Object)
            If (Me.SetSessionOwnerOperationCompleted Is Nothing) Then
                Me.SetSessionOwnerOperationCompleted = AddressOf Me.OnSetSessionOwnerOperationCompleted
            End If
            Me.InvokeAsync("SetSessionOwner", New Object() {requestId, session, ownerId}, Me.SetSessionOwnerOperationCompleted, userState)
        End Sub
        
        Private Sub OnSetSessionOwnerOperationCompleted(ByVal arg As Object)
            If (Not (Me.SetSessionOwnerCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent SetSessionOwnerCompleted(Me, New SetSessionOwnerCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Forwards to the base, which cancels the pending call started with the same userState;
        ''' that call's completed event then reports Cancelled.
        ''' </summary>
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            MyBase.CancelAsync(userState)
        End Sub
        
        ''' <summary>
        ''' Returns true only for an absolute URL whose host is localhost, in any letter case, and
        ''' whose port is 1024 or above. Localhost on port 80 gives false, and null gives false.
        ''' Text that System.Uri cannot parse throws UriFormatException.
        ''' </summary>
        Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
            If ((url Is Nothing)  _
                        OrElse (url Is String.Empty)) Then
                Return false
            End If
            Dim wsUri As System.Uri = New System.Uri(url)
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
    Public Class IssueSessionIdCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Raw results of the completed call; index 0 holds the returned string.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As String
            Get
                ' Throws when the call failed or was cancelled, so the array is read only after a
                ' successful call.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.42"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class SetSessionOwnerCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Raw results of the completed call; index 0 holds the Boolean reply.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As Boolean
            Get
                ' Same guard as in IssueSessionIdCompletedEventArgs, so a failed or cancelled call
                ' surfaces here instead of a bad cast.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
    End Class
End Namespace
