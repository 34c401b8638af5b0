' Client proxy for a SOAP update-check service: VersionService sends two strings through
' CheckForUpdate and returns the string the server answers. The service address comes from
' application settings at construction. The shadowed Url and UseDefaultCredentials properties work
' together to decide whether the process's default credentials are sent. They turn these
' credentials on for a local address and off again when a later Url leaves it, unless a caller has
' chosen explicitly. The asynchronous path runs from CheckForUpdateAsync through InvokeAsync and
' the private completion callback to the CheckForUpdateCompleted event, whose args expose the
' answer through Result.
Option Strict On
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace Obtavo.DataServices.VersionReference
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.42"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="VersionServiceSoap", [Namespace]:="http://Obtavo/UpdateService"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class VersionService
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        Private CheckForUpdateOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' True once a caller has set UseDefaultCredentials itself; while it is False, moving Url
        ''' away from a local address switches default credentials off.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean
        
        Public Sub New()
            MyBase.New
            Me.Url = My.MySettings.Default.Obtavo_DataAccess_Obtavo_DataServices_VersionReference_VersionService
            ' Assigning through the shadowed setter first marks the choice as explicit, so the
            ' flag is reset to False straight after; swapping these two lines would stop the Url
            ' setter from ever clearing the credentials.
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
        
        Public Event CheckForUpdateCompleted As CheckForUpdateCompletedEventHandler
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://Obtavo/UpdateService/CheckForUpdate", RequestNamespace:="http://Obtavo/UpdateService", ResponseNamespace:="http://Obtavo/UpdateService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CheckForUpdate(ByVal requestInfo As String, ByVal versionInfo As String) As String
            ' Invoke sends the SOAP request and returns the response values in order; element 0
            ' holds the operation's return string.
            Dim results() As Object = Me.Invoke("CheckForUpdate", New Object() {requestInfo, versionInfo})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub CheckForUpdateAsync(ByVal requestInfo As String, ByVal versionInfo As String)
            Me.CheckForUpdateAsync(requestInfo, versionInfo, Nothing)
        End Sub
        
        Public Overloads Sub CheckForUpdateAsync(ByVal requestInfo As String, ByVal versionInfo As String, ByVal userState As Object)
            ' The callback delegate is created on first use and reused by later calls.
            If (Me.CheckForUpdateOperationCompleted Is Nothing) Then
                Me.CheckForUpdateOperationCompleted = AddressOf Me.OnCheckForUpdateOperationCompleted
            End If
            Me.InvokeAsync("CheckForUpdate", New Object() {requestInfo, versionInfo}, Me.CheckForUpdateOperationCompleted, userState)
        End Sub
        
        Private Sub OnCheckForUpdateOperationCompleted(ByVal arg As Object)
            ' CheckForUpdateCompletedEvent is the event's hidden backing field; testing it skips
            ' building the args when nobody has subscribed.
            If (Not (Me.CheckForUpdateCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent CheckForUpdateCompleted(Me, New CheckForUpdateCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Cancels the pending asynchronous call that was started with the same userState object.
        ''' </summary>
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            MyBase.CancelAsync(userState)
        End Sub
        
        Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
            If ((url Is Nothing)  _
                        OrElse (url Is String.Empty)) Then
                Return false
            End If
            ' A value that is not an absolute URI makes the Uri constructor throw, so a malformed
            ' address fails here rather than returning False.
            Dim wsUri As System.Uri = New System.Uri(url)
            If ((wsUri.Port >= 1024)  _
                        AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
                Return true
            End If
            Return false
        End Function
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.42")>  _
    Public Delegate Sub CheckForUpdateCompletedEventHandler(ByVal sender As Object, ByVal e As CheckForUpdateCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.42"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class CheckForUpdateCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As String
            Get
                ' Throws if the call failed or was cancelled, so Result never hands back a value
                ' from a failed request.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
End Namespace
