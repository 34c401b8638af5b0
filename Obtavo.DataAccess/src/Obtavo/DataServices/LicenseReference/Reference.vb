' Defines two SOAP client proxies for a remote license service, one over the
' Microsoft.Web.Services3 client protocol and one over SoapHttpClientProtocol. Both expose a
' single CreateLicense operation that takes two strings and returns a string. The blocking form
' sends the two arguments through Invoke and casts the first result element. The asynchronous form
' routes completion through a lazily created callback that raises CreateLicenseCompleted with
' CreateLicenseCompletedEventArgs. Each proxy switches on default credentials when its configured
' endpoint is a localhost port of 1024 or more, and switches them off again if the Url later moves
' elsewhere while they are still automatic.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace Obtavo.DataServices.LicenseReference

    ''' <summary>
    ''' Proxy on the Microsoft.Web.Services3 client protocol, bound to LicenseServiceSoap; it needs
    ''' no XmlInclude because its operation carries only strings.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.42"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="LicenseServiceSoap", [Namespace]:="http://Obtavo/LicenseService")>  _
    Public Class LicenseServiceWse
        Inherits Microsoft.Web.Services3.WebServicesClientProtocol

        ''' <summary>
        ''' Completion callback for CreateLicenseAsync, created on first use and then reused.
        ''' </summary>
        Private CreateLicenseOperationCompleted As System.Threading.SendOrPostCallback

        ''' <summary>
        ''' True once credentials have been assigned through this class's setter, or when the
        ''' endpoint was not local at construction; only while it is false may a Url change clear
        ''' default credentials.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean

        ''' <summary>
        ''' Endpoint from application settings first, then default credentials when that endpoint is
        ''' local.
        ''' </summary>
        Public Sub New()
            MyBase.New
            Me.Url = My.MySettings.Default.Obtavo_DataAccess_Obtavo_DataServices_LicenseReference_LicenseService
            If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
                ' The flag reset on the next line must follow this call, because the setter always
                ' marks the flag true.
                Me.UseDefaultCredentials = true
                Me.useDefaultCredentialsSetExplicitly = false
            Else
                ' A non-local start counts as explicit, so later Url changes never alter
                ' credentials.
                Me.useDefaultCredentialsSetExplicitly = true
            End If
        End Sub

        ''' <summary>
        ''' Shadows the base Url so that each change of endpoint made through this class runs the
        ''' credential check.
        ''' </summary>
        Public Shadows Property Url() As String
            Get
                Return MyBase.Url
            End Get
            Set
                ' Clears default credentials only when moving from a local Url to a non-local one
                ' while they are still automatic; moving from localhost port 8080 to another host
                ' clears them, while a move to localhost port 9090 does not.
                If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true)  _
                            AndAlso (Me.useDefaultCredentialsSetExplicitly = false))  _
                            AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
                    ' Writes the base property directly so that the flag is left false.
                    MyBase.UseDefaultCredentials = false
                End If
                MyBase.Url = value
            End Set
        End Property

        ''' <summary>
        ''' Any assignment through here pins the credentials as explicit.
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

        Public Event CreateLicenseCompleted As CreateLicenseCompletedEventHandler

        ''' <summary>
        ''' Document/literal wrapped SOAP call with two string parameters.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://Obtavo/LicenseService/CreateLicense", RequestNamespace:="http://Obtavo/LicenseService", ResponseNamespace:="http://Obtavo/LicenseService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CreateLicense(ByVal requestInfo As String, ByVal customerInfo As String) As String
            ' Array order must match the parameter order, because the base Invoke maps the values
            ' by position.
            Dim results() As Object = Me.Invoke("CreateLicense", New Object() {requestInfo, customerInfo})
            ' The first result element is the license string; the cast yields Nothing if the
            ' service returned none.
            Return CType(results(0),String)
        End Function

        Public Overloads Sub CreateLicenseAsync(ByVal requestInfo As String, ByVal customerInfo As String)
            Me.CreateLicenseAsync(requestInfo, customerInfo, Nothing)
        End Sub

        ''' <summary>
        ''' Binds the completion callback once, then starts the call and returns at once; userState
        ''' is also the key for CancelAsync.
        ''' </summary>
        Public Overloads Sub CreateLicenseAsync(ByVal requestInfo As String, ByVal customerInfo As String, ByVal userState As Object)
            If (Me.CreateLicenseOperationCompleted Is Nothing) Then
                Me.CreateLicenseOperationCompleted = AddressOf Me.OnCreateLicenseOperationCompleted
            End If
            Me.InvokeAsync("CreateLicense", New Object() {requestInfo, customerInfo}, Me.CreateLicenseOperationCompleted, userState)
        End Sub

        Private Sub OnCreateLicenseOperationCompleted(ByVal arg As Object)
            ' CreateLicenseCompletedEvent is the hidden field behind the event; with no handler,
            ' the result and any error are dropped.
            If (Not (Me.CreateLicenseCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Copies results, error, cancellation flag and userState into the typed args.
                RaiseEvent CreateLicenseCompleted(Me, New CreateLicenseCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Forwards cancellation of the call registered under this userState to the base class.
        ''' </summary>
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            MyBase.CancelAsync(userState)
        End Sub

        ''' <summary>
        ''' Local means host localhost in any letter case and a port of at least 1024; Nothing gives
        ''' False.
        ''' </summary>
        Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
            If ((url Is Nothing)  _
                        OrElse (url Is String.Empty)) Then
                Return false
            End If
            ' A relative or malformed string makes this constructor throw out of the caller's
            ' constructor or Url setter.
            Dim wsUri As System.Uri = New System.Uri(url)
            ' Without an explicit port, http resolves to 80, so such a localhost URL is not local.
            If ((wsUri.Port >= 1024)  _
                        AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
                Return true
            End If
            Return false
        End Function
    End Class

    ''' <summary>
    ''' Same contract and credential handling as LicenseServiceWse, but on SoapHttpClientProtocol.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.42"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="LicenseServiceSoap", [Namespace]:="http://Obtavo/LicenseService")>  _
    Public Class LicenseService
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol

        Private CreateLicenseOperationCompleted As System.Threading.SendOrPostCallback

        Private useDefaultCredentialsSetExplicitly As Boolean

        ''' <summary>
        ''' Same start-up order as the other proxy, ending with the flag reset after automatic
        ''' credentials.
        ''' </summary>
        Public Sub New()
            MyBase.New
            Me.Url = My.MySettings.Default.Obtavo_DataAccess_Obtavo_DataServices_LicenseReference_LicenseService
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
                ' Same local-to-non-local test before the base Url changes.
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

        Public Event CreateLicenseCompleted As CreateLicenseCompletedEventHandler

        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://Obtavo/LicenseService/CreateLicense", RequestNamespace:="http://Obtavo/LicenseService", ResponseNamespace:="http://Obtavo/LicenseService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CreateLicense(ByVal requestInfo As String, ByVal customerInfo As String) As String
            Dim results() As Object = Me.Invoke("CreateLicense", New Object() {requestInfo, customerInfo})
            Return CType(results(0),String)
        End Function

        Public Overloads Sub CreateLicenseAsync(ByVal requestInfo As String, ByVal customerInfo As String)
            Me.CreateLicenseAsync(requestInfo, customerInfo, Nothing)
        End Sub

        Public Overloads Sub CreateLicenseAsync(ByVal requestInfo As String, ByVal customerInfo As String, ByVal userState As Object)
            If (Me.CreateLicenseOperationCompleted Is Nothing) Then
                Me.CreateLicenseOperationCompleted = AddressOf Me.OnCreateLicenseOperationCompleted
            End If
            ' Completion returns through OnCreateLicenseOperationCompleted.
            Me.InvokeAsync("CreateLicense", New Object() {requestInfo, customerInfo}, Me.CreateLicenseOperationCompleted, userState)
        End Sub

        Private Sub OnCreateLicenseOperationCompleted(ByVal arg As Object)
            If (Not (Me.CreateLicenseCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent CreateLicenseCompleted(Me, New CreateLicenseCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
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
            If ((wsUri.Port >= 1024)  _
                        AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
                Return true
            End If
            Return false
        End Function
    End Class

    ''' <summary>
    ''' Typed completion data for CreateLicenseAsync, exposing the first result as a String.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.42"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class CreateLicenseCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        ''' <summary>
        ''' Friend, so only code in this assembly can build these args.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As String
            Get
                ' Throws InvalidOperationException when the call was cancelled and a
                ' TargetInvocationException wrapping Error when it failed, so the result array is
                ' read only after success.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
End Namespace
