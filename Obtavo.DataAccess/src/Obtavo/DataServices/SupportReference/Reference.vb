' Two client proxies for the same SOAP feedback service: one derives from the WSE 3 client
' protocol and one from the plain SOAP HTTP client. They share the binding, the endpoint setting,
' the completed-event types and the event-args classes. Each offers two operations that take a
' request-info string plus a text payload and return a string. The operations are callable
' synchronously through Invoke, or asynchronously through InvokeAsync with a cached callback that
' raises a typed Completed event. In both proxies Url and UseDefaultCredentials cooperate through
' a flag, so default credentials turned on automatically for a local endpoint are turned off when
' the URL later points elsewhere.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports Microsoft.Web.Services3

Namespace Obtavo.DataServices.SupportReference
    
    ''' <summary>
    ''' Proxy built on the WSE 3 client protocol; its operations and credential handling match
    ''' FeedbackService below, and only the base class differs.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.42"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="FeedbackServiceSoap", [Namespace]:="http://Obtavo/FeedbackService")>  _
    Public Class FeedbackServiceWse
        Inherits Microsoft.Web.Services3.WebServicesClientProtocol
        
        ''' <summary>
        ''' Callback for SubmitBugReportAsync, created on first use and kept for later calls.
        ''' </summary>
        Private SubmitBugReportOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SubmitFeedbackOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' False only while default credentials are on because the constructor found a local
        ''' endpoint; any assignment through UseDefaultCredentials sets it true.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean
        
        Public Sub New()
            MyBase.New
            ' Same setting as FeedbackService, so both proxies target one address unless Url is
            ' changed.
            Me.Url = My.MySettings.Default.Obtavo_DataAccess_Obtavo_DataServices_SupportReference_FeedbackService
            ' Example: localhost on port 8080 passes the local test, so default credentials go on.
            ' The flag is then cleared, because the property setter has just set it true.
            If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
                Me.UseDefaultCredentials = true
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
                ' All three must hold: the old URL is local, the caller has not chosen
                ' credentials, and the new URL is not local. Default credentials are then switched
                ' off through MyBase, so the flag stays false.
                If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true)  _
                            AndAlso (Me.useDefaultCredentialsSetExplicitly = false))  _
                            AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
                    MyBase.UseDefaultCredentials = false
                End If
                MyBase.Url = value
            End Set
        End Property
        
        ''' <summary>
        ''' Recording the assignment makes the caller's choice win over the automatic rule in the
        ''' Url setter.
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
        
        Public Event SubmitBugReportCompleted As SubmitBugReportCompletedEventHandler
        
        Public Event SubmitFeedbackCompleted As SubmitFeedbackCompletedEventHandler
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://Obtavo/FeedbackService/SubmitBugReport", RequestNamespace:="http://Obtavo/FeedbackService", ResponseNamespace:="http://Obtavo/FeedbackService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SubmitBugReport(ByVal requestInfo As String, ByVal bugReport As String) As String
            ' Blocks until the reply arrives; a failed call throws here instead of returning.
            Dim results() As Object = Me.Invoke("SubmitBugReport", New Object() {requestInfo, bugReport})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub SubmitBugReportAsync(ByVal requestInfo As String, ByVal bugReport As String)
            Me.SubmitBugReportAsync(requestInfo, bugReport, Nothing)
        End Sub
        
        ''' <summary>
        ''' Non-blocking; userState is handed back in the event args and can be given to
        ''' CancelAsync.
        ''' </summary>
        Public Overloads Sub SubmitBugReportAsync(ByVal requestInfo As String, ByVal bugReport As String, ByVal userState As Object)
            If (Me.SubmitBugReportOperationCompleted Is Nothing) Then
                Me.SubmitBugReportOperationCompleted = AddressOf Me.OnSubmitBugReportOperationCompleted
            End If
            Me.InvokeAsync("SubmitBugReport", New Object() {requestInfo, bugReport}, Me.SubmitBugReportOperationCompleted, userState)
        End Sub
        
        Private Sub OnSubmitBugReportOperationCompleted(ByVal arg As Object)
            ' Tests the hidden delegate field behind the event, so results are dropped when there
            ' are no subscribers.
            If (Not (Me.SubmitBugReportCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The raw InvokeCompletedEventArgs is wrapped so handlers get a typed Result.
                RaiseEvent SubmitBugReportCompleted(Me, New SubmitBugReportCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://Obtavo/FeedbackService/SubmitFeedback", RequestNamespace:="http://Obtavo/FeedbackService", ResponseNamespace:="http://Obtavo/FeedbackService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SubmitFeedback(ByVal requestInfo As String, ByVal feedback As String) As String
            Dim results() As Object = Me.Invoke("SubmitFeedback", New Object() {requestInfo, feedback})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub SubmitFeedbackAsync(ByVal requestInfo As String, ByVal feedback As String)
            Me.SubmitFeedbackAsync(requestInfo, feedback, Nothing)
        End Sub
        
        Public Overloads Sub SubmitFeedbackAsync(ByVal requestInfo As String, ByVal feedback As String, ByVal userState As Object)
            ' Lazily creates the callback once, as for SubmitBugReportAsync.
            If (Me.SubmitFeedbackOperationCompleted Is Nothing) Then
                Me.SubmitFeedbackOperationCompleted = AddressOf Me.OnSubmitFeedbackOperationCompleted
            End If
            Me.InvokeAsync("SubmitFeedback", New Object() {requestInfo, feedback}, Me.SubmitFeedbackOperationCompleted, userState)
        End Sub
        
        Private Sub OnSubmitFeedbackOperationCompleted(ByVal arg As Object)
            If (Not (Me.SubmitFeedbackCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent SubmitFeedbackCompleted(Me, New SubmitFeedbackCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Cancels the pending call registered with this userState; its event then reports
        ''' Cancelled.
        ''' </summary>
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            MyBase.CancelAsync(userState)
        End Sub
        
        ''' <summary>
        ''' True only for an absolute URL on host localhost, compared without case, with port 1024
        ''' or higher. The same host on port 80 gives false, and null gives false. Text that
        ''' System.Uri cannot parse throws UriFormatException.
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
    
    ''' <summary>
    ''' Sends the same messages as FeedbackServiceWse but derives from SoapHttpClientProtocol
    ''' instead of the WSE 3 client.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.42"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="FeedbackServiceSoap", [Namespace]:="http://Obtavo/FeedbackService")>  _
    Public Class FeedbackService
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        Private SubmitBugReportOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SubmitFeedbackOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Same rule as in FeedbackServiceWse: false only while credentials were turned on
        ''' automatically for a local endpoint.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean
        
        Public Sub New()
            MyBase.New
            Me.Url = My.MySettings.Default.Obtavo_DataAccess_Obtavo_DataServices_SupportReference_FeedbackService
            ' A local endpoint gets default credentials, and the flag is then reset so the Url
            ' setter can still undo them.
            If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
                Me.UseDefaultCredentials = true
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
                ' Switches default credentials off only when leaving a local endpoint whose
                ' credential setting was automatic.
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
                ' Marks the value as the caller's choice so later Url changes leave it alone.
                MyBase.UseDefaultCredentials = value
                Me.useDefaultCredentialsSetExplicitly = true
            End Set
        End Property
        
        Public Event SubmitBugReportCompleted As SubmitBugReportCompletedEventHandler
        
        Public Event SubmitFeedbackCompleted As SubmitFeedbackCompletedEventHandler
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://Obtavo/FeedbackService/SubmitBugReport", RequestNamespace:="http://Obtavo/FeedbackService", ResponseNamespace:="http://Obtavo/FeedbackService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SubmitBugReport(ByVal requestInfo As String, ByVal bugReport As String) As String
            ' results(0) is the single reply element, cast to String.
            Dim results() As Object = Me.Invoke("SubmitBugReport", New Object() {requestInfo, bugReport})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub SubmitBugReportAsync(ByVal requestInfo As String, ByVal bugReport As String)
            Me.SubmitBugReportAsync(requestInfo, bugReport, Nothing)
        End Sub
        
        Public Overloads Sub SubmitBugReportAsync(ByVal requestInfo As String, ByVal bugReport As String, ByVal userState As Object)
            If (Me.SubmitBugReportOperationCompleted Is Nothing) Then
                Me.SubmitBugReportOperationCompleted = AddressOf Me.OnSubmitBugReportOperationCompleted
            End If
            ' Completion is reported through the cached callback, which raises
            ' SubmitBugReportCompleted.
            Me.InvokeAsync("SubmitBugReport", New Object() {requestInfo, bugReport}, Me.SubmitBugReportOperationCompleted, userState)
        End Sub
        
        Private Sub OnSubmitBugReportOperationCompleted(ByVal arg As Object)
            If (Not (Me.SubmitBugReportCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Reuses SubmitBugReportCompletedEventArgs, the class also used by
                ' FeedbackServiceWse.
                RaiseEvent SubmitBugReportCompleted(Me, New SubmitBugReportCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://Obtavo/FeedbackService/SubmitFeedback", RequestNamespace:="http://Obtavo/FeedbackService", ResponseNamespace:="http://Obtavo/FeedbackService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SubmitFeedback(ByVal requestInfo As String, ByVal feedback As String) As String
            Dim results() As Object = Me.Invoke("SubmitFeedback", New Object() {requestInfo, feedback})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub SubmitFeedbackAsync(ByVal requestInfo As String, ByVal feedback As String)
            Me.SubmitFeedbackAsync(requestInfo, feedback, Nothing)
        End Sub
        
        Public Overloads Sub SubmitFeedbackAsync(ByVal requestInfo As String, ByVal feedback As String, ByVal userState As Object)
            If (Me.SubmitFeedbackOperationCompleted Is Nothing) Then
                Me.SubmitFeedbackOperationCompleted = AddressOf Me.OnSubmitFeedbackOperationCompleted
            End If
            ' Completion flows through OnSubmitFeedbackOperationCompleted, which raises
            ' SubmitFeedbackCompleted only if someone subscribed.
            Me.InvokeAsync("SubmitFeedback", New Object() {requestInfo, feedback}, Me.SubmitFeedbackOperationCompleted, userState)
        End Sub
        
        Private Sub OnSubmitFeedbackOperationCompleted(ByVal arg As Object)
            If (Not (Me.SubmitFeedbackCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent SubmitFeedbackCompleted(Me, New SubmitFeedbackCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Cancels the pending call registered with this userState; reading Result on its completed
        ''' event then throws.
        ''' </summary>
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            MyBase.CancelAsync(userState)
        End Sub
        
        ''' <summary>
        ''' Same local test as in FeedbackServiceWse: localhost on port 1024 or higher.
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
    
    ''' <summary>
    ''' Event args shared by the SubmitBugReportCompleted events of both proxies.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.42"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class SubmitBugReportCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' The completed call's raw results; element 0 is the returned string.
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
    
    ''' <summary>
    ''' Event args shared by the SubmitFeedbackCompleted events of both proxies.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.42"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class SubmitFeedbackCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As String
            Get
                ' Same guard: an error or cancellation is raised here before results(0) is cast.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
End Namespace
