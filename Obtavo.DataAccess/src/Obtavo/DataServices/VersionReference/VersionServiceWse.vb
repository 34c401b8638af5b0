' Client proxy, built on the WSE 3 client protocol, for a version service with one operation that
' sends request and version strings and returns a string. CheckForUpdate blocks on Invoke and
' returns the first result. CheckForUpdateAsync goes through InvokeAsync and a cached callback
' that raises CheckForUpdateCompleted with typed args. The endpoint is read from application
' settings at construction. A flag shared by Url and UseDefaultCredentials lets default
' credentials switched on for a local endpoint be switched off once the URL moves to a non-local
' host.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports Microsoft.Web.Services3

Namespace Obtavo.DataServices.VersionReference
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.42"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="VersionServiceSoap", [Namespace]:="http://Obtavo/UpdateService")>  _
    Public Class VersionServiceWse
        Inherits Microsoft.Web.Services3.WebServicesClientProtocol
        
        Private CheckForUpdateOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Stays false only when the constructor enabled default credentials for a local endpoint;
        ''' any caller assignment sets it true.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean
        
        Public Sub New()
            MyBase.New
            Me.Url = My.MySettings.Default.Obtavo_DataAccess_Obtavo_DataServices_VersionReference_VersionService
            ' Example: localhost on port 8080 counts as local, so default credentials go on and
            ' the flag is then cleared, because the property setter has just set it.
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
                ' Example: moving from localhost on port 8080 to a remote host while the flag is
                ' false turns default credentials off. MyBase is used so the flag is not set.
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
                ' Once the caller sets this, the Url setter no longer overrides it.
                MyBase.UseDefaultCredentials = value
                Me.useDefaultCredentialsSetExplicitly = true
            End Set
        End Property
        
        Public Event CheckForUpdateCompleted As CheckForUpdateCompletedEventHandler
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://Obtavo/UpdateService/CheckForUpdate", RequestNamespace:="http://Obtavo/UpdateService", ResponseNamespace:="http://Obtavo/UpdateService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CheckForUpdate(ByVal requestInfo As String, ByVal versionInfo As String) As String
            Dim results() As Object = Me.Invoke("CheckForUpdate", New Object() {requestInfo, versionInfo})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub CheckForUpdateAsync(ByVal requestInfo As String, ByVal versionInfo As String)
            Me.CheckForUpdateAsync(requestInfo, versionInfo, Nothing)
        End Sub
        
        Public Overloads Sub CheckForUpdateAsync(ByVal requestInfo As String, ByVal versionInfo As String, ByVal userState As Object)
            ' The callback is created once and reused for later calls.
            If (Me.CheckForUpdateOperationCompleted Is Nothing) Then
                Me.CheckForUpdateOperationCompleted = AddressOf Me.OnCheckForUpdateOperationCompleted
            End If
            Me.InvokeAsync("CheckForUpdate", New Object() {requestInfo, versionInfo}, Me.CheckForUpdateOperationCompleted, userState)
        End Sub
        
        Private Sub OnCheckForUpdateOperationCompleted(ByVal arg As Object)
            ' Raises the event only when someone has subscribed; otherwise the result is dropped.
            If (Not (Me.CheckForUpdateCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent CheckForUpdateCompleted(Me, New CheckForUpdateCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Cancels the pending call started with this userState.
        ''' </summary>
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            MyBase.CancelAsync(userState)
        End Sub
        
        Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
            If ((url Is Nothing)  _
                        OrElse (url Is String.Empty)) Then
                Return false
            End If
            Dim wsUri As System.Uri = New System.Uri(url)
            ' Localhost on port 80 fails this test, while port 1024 or higher passes; the host
            ' comparison ignores letter case.
            If ((wsUri.Port >= 1024)  _
                        AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
                Return true
            End If
            Return false
        End Function
    End Class
End Namespace
