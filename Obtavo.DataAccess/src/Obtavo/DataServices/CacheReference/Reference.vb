' Client proxies for a remote cache service with three SOAP operations: CheckModifiedData,
' RequestLockForUpdate and UnlockAfterUpdate. Each takes a request string and serialized byte
' arrays and returns a byte array. The same operations appear on two classes, one built on
' WebServicesClientProtocol and one on SoapHttpClientProtocol. Each call either blocks through
' Invoke or starts through InvokeAsync and reports back through a per-operation event carrying
' typed event args, whose Result rethrows any failure. The endpoint comes from application
' settings, and Url and UseDefaultCredentials share a flag so that credentials switched on
' automatically for localhost are dropped when the URL moves elsewhere.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace Obtavo.DataServices.CacheReference
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.42"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="CacheServiceSoap", [Namespace]:="http://Obtavo/CacheService/")>  _
    Partial Public Class CacheServiceWse
        Inherits Microsoft.Web.Services3.WebServicesClientProtocol
        
        ''' <summary>
        ''' Built on the first CheckModifiedDataAsync call and reused afterwards, so every later
        ''' async call hands InvokeAsync the same delegate.
        ''' </summary>
        Private CheckModifiedDataOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Built lazily on the first RequestLockForUpdateAsync call, then reused.
        ''' </summary>
        Private RequestLockForUpdateOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Built lazily on the first UnlockAfterUpdateAsync call, then reused.
        ''' </summary>
        Private UnlockAfterUpdateOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' While False, the credential setting counts as automatic and the Url setter may turn it
        ''' off. It becomes True when a caller assigns UseDefaultCredentials or when the constructor
        ''' finds a non-local endpoint.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean
        
        '''<remarks/>
        Public Sub New()
            MyBase.New
            ' Assigning through the shadowed Url property runs its setter, which inspects the
            ' previous base URL before storing the settings value.
            Me.Url = Global.Obtavo.DataAccess.My.MySettings.Default.Obtavo_DataAccess_Obtavo_DataServices_CacheReference_CacheService
            ' An endpoint on localhost with a port of 1024 or above gets the current user's
            ' default credentials. Any other endpoint, including a Nothing setting, leaves the
            ' base default alone.
            If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
                Me.UseDefaultCredentials = true
                ' Must follow the line above: the shadowed UseDefaultCredentials setter has just
                ' set the flag to True. Resetting it marks the choice as automatic, so the Url
                ' setter can later undo it.
                Me.useDefaultCredentialsSetExplicitly = false
            Else
                ' A non-local endpoint is treated as an explicit choice. The Url setter's
                ' condition then never holds, so later URL changes never touch credentials on this
                ' instance.
                Me.useDefaultCredentialsSetExplicitly = true
            End If
        End Sub
        
        Public Shadows Property Url() As String
            Get
                Return MyBase.Url
            End Get
            Set
                ' Credentials are cleared only when the current URL is a local endpoint, nobody
                ' chose credentials explicitly, and the new value is not local. Moving from
                ' localhost:8080 to another host after the constructor's automatic setting turns
                ' them off. Moving from localhost:8080 to localhost:9090 keeps them.
                If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true)  _
                            AndAlso (Me.useDefaultCredentialsSetExplicitly = false))  _
                            AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
                    ' Writes the base property directly, bypassing the shadowed setter, so the
                    ' explicit-choice flag stays False.
                    MyBase.UseDefaultCredentials = false
                End If
                ' Stored only after the check, because the check needs the old base URL.
                MyBase.Url = value
            End Set
        End Property
        
        Public Shadows Property UseDefaultCredentials() As Boolean
            Get
                Return MyBase.UseDefaultCredentials
            End Get
            Set
                MyBase.UseDefaultCredentials = value
                ' Any assignment through this property, True or False, counts as explicit and
                ' stops the Url setter from overriding it.
                Me.useDefaultCredentialsSetExplicitly = true
            End Set
        End Property
        
        '''<remarks/>
        Public Event CheckModifiedDataCompleted As CheckModifiedDataCompletedEventHandler
        
        '''<remarks/>
        Public Event RequestLockForUpdateCompleted As RequestLockForUpdateCompletedEventHandler
        
        '''<remarks/>
        Public Event UnlockAfterUpdateCompleted As UnlockAfterUpdateCompletedEventHandler
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://Obtavo/CacheService/CheckModifiedData", RequestNamespace:="http://Obtavo/CacheService/", ResponseNamespace:="http://Obtavo/CacheService/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CheckModifiedData(ByVal request As String, <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> ByVal session() As Byte, <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> ByVal modInfo() As Byte, <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> ByVal modCommand() As Byte, <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> ByVal modGroups() As Byte) As <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> Byte()
            ' Invoke finds this method by name and uses its SOAP and XML attributes to send the
            ' five arguments in signature order, with the byte arrays as base64 elements. A SOAP
            ' fault or transport failure is thrown here to the caller.
            Dim results() As Object = Me.Invoke("CheckModifiedData", New Object() {request, session, modInfo, modCommand, modGroups})
            ' Element 0 holds the response's return value. A missing value becomes Nothing, and a
            ' value of another type raises InvalidCastException.
            Return CType(results(0),Byte())
        End Function
        
        '''<remarks/>
        Public Overloads Sub CheckModifiedDataAsync(ByVal request As String, ByVal session() As Byte, ByVal modInfo() As Byte, ByVal modCommand() As Byte, ByVal modGroups() As Byte)
            ' Delegates with a Nothing user state.
            Me.CheckModifiedDataAsync(request, session, modInfo, modCommand, modGroups, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub CheckModifiedDataAsync(ByVal request As String, ByVal session() As Byte, ByVal modInfo() As Byte, ByVal modCommand() As Byte, ByVal modGroups() As Byte, ByVal userState As Object)
            ' The delegate is created once and kept in the field.
            If (Me.CheckModifiedDataOperationCompleted Is Nothing) Then
                Me.CheckModifiedDataOperationCompleted = AddressOf Me.OnCheckModifiedDataOperationCompleted
            End If
            ' Returns at once. The base class later invokes the stored callback with an
            ' InvokeCompletedEventArgs that carries the results, error, cancellation flag and this
            ' userState.
            Me.InvokeAsync("CheckModifiedData", New Object() {request, session, modInfo, modCommand, modGroups}, Me.CheckModifiedDataOperationCompleted, userState)
        End Sub
        
        Private Sub OnCheckModifiedDataOperationCompleted(ByVal arg As Object)
            ' CheckModifiedDataCompletedEvent is the backing field Visual Basic creates for the
            ' event. With no handler attached, the outcome of the call, including any error, is
            ' discarded.
            If (Not (Me.CheckModifiedDataCompletedEvent) Is Nothing) Then
                ' The cast holds because InvokeAsync passes its completion callback this argument
                ' type.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The results array is passed on unread. An error or cancellation only surfaces
                ' when a handler reads Result.
                RaiseEvent CheckModifiedDataCompleted(Me, New CheckModifiedDataCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://Obtavo/CacheService/RequestLockForUpdate", RequestNamespace:="http://Obtavo/CacheService/", ResponseNamespace:="http://Obtavo/CacheService/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function RequestLockForUpdate(ByVal request As String, <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> ByVal session() As Byte, <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> ByVal serLockedData() As Byte) As <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> Byte()
            ' Same path as CheckModifiedData, with three arguments in signature order: request,
            ' session and serLockedData.
            Dim results() As Object = Me.Invoke("RequestLockForUpdate", New Object() {request, session, serLockedData})
            ' Element 0 is the returned byte array, or Nothing if the response carried none.
            Return CType(results(0),Byte())
        End Function
        
        '''<remarks/>
        Public Overloads Sub RequestLockForUpdateAsync(ByVal request As String, ByVal session() As Byte, ByVal serLockedData() As Byte)
            ' Delegates with a Nothing user state.
            Me.RequestLockForUpdateAsync(request, session, serLockedData, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub RequestLockForUpdateAsync(ByVal request As String, ByVal session() As Byte, ByVal serLockedData() As Byte, ByVal userState As Object)
            ' Created on first use and reused for later lock requests.
            If (Me.RequestLockForUpdateOperationCompleted Is Nothing) Then
                Me.RequestLockForUpdateOperationCompleted = AddressOf Me.OnRequestLockForUpdateOperationCompleted
            End If
            ' Returns at once; completion arrives through
            ' OnRequestLockForUpdateOperationCompleted.
            Me.InvokeAsync("RequestLockForUpdate", New Object() {request, session, serLockedData}, Me.RequestLockForUpdateOperationCompleted, userState)
        End Sub
        
        Private Sub OnRequestLockForUpdateOperationCompleted(ByVal arg As Object)
            ' RequestLockForUpdateCompletedEvent is the event's backing field. Without subscribers
            ' the outcome is dropped.
            If (Not (Me.RequestLockForUpdateCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The handler must read Result to learn whether the call failed.
                RaiseEvent RequestLockForUpdateCompleted(Me, New RequestLockForUpdateCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://Obtavo/CacheService/UnlockAfterUpdate", RequestNamespace:="http://Obtavo/CacheService/", ResponseNamespace:="http://Obtavo/CacheService/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UnlockAfterUpdate(ByVal request As String, <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> ByVal session() As Byte) As <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> Byte()
            ' Sends only request and session, in that order. Faults are thrown from Invoke.
            Dim results() As Object = Me.Invoke("UnlockAfterUpdate", New Object() {request, session})
            ' Element 0 is the returned byte array, or Nothing.
            Return CType(results(0),Byte())
        End Function
        
        '''<remarks/>
        Public Overloads Sub UnlockAfterUpdateAsync(ByVal request As String, ByVal session() As Byte)
            ' Delegates with a Nothing user state.
            Me.UnlockAfterUpdateAsync(request, session, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub UnlockAfterUpdateAsync(ByVal request As String, ByVal session() As Byte, ByVal userState As Object)
            ' Created on first use and reused for later unlock calls.
            If (Me.UnlockAfterUpdateOperationCompleted Is Nothing) Then
                Me.UnlockAfterUpdateOperationCompleted = AddressOf Me.OnUnlockAfterUpdateOperationCompleted
            End If
            ' Returns at once; completion arrives through OnUnlockAfterUpdateOperationCompleted.
            Me.InvokeAsync("UnlockAfterUpdate", New Object() {request, session}, Me.UnlockAfterUpdateOperationCompleted, userState)
        End Sub
        
        Private Sub OnUnlockAfterUpdateOperationCompleted(ByVal arg As Object)
            ' Nothing is raised when no handler is attached to UnlockAfterUpdateCompleted.
            If (Not (Me.UnlockAfterUpdateCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Errors stay inside the event args until Result is read.
                RaiseEvent UnlockAfterUpdateCompleted(Me, New UnlockAfterUpdateCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            ' Forwards to the base implementation, which cancels the pending call started with
            ' this user state. That call's completion then reports Cancelled.
            MyBase.CancelAsync(userState)
        End Sub
        
        Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
            ' Nothing, or the String.Empty instance itself, returns False before any Uri is built.
            If ((url Is Nothing)  _
                        OrElse (url Is String.Empty)) Then
                Return false
            End If
            ' A relative or malformed URL makes this constructor throw UriFormatException. A bad
            ' settings value therefore fails when the proxy is constructed.
            Dim wsUri As System.Uri = New System.Uri(url)
            If ((wsUri.Port >= 1024)  _
                        AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
                Return true
            End If
            Return false
        End Function
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.42"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="CacheServiceSoap", [Namespace]:="http://Obtavo/CacheService/")>  _
    Partial Public Class CacheService
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Same lazily built, reused callback as in the other proxy, for CheckModifiedData.
        ''' </summary>
        Private CheckModifiedDataOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Lazily built callback for RequestLockForUpdateAsync.
        ''' </summary>
        Private RequestLockForUpdateOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Lazily built callback for UnlockAfterUpdateAsync.
        ''' </summary>
        Private UnlockAfterUpdateOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Same rule as the other proxy: while False, the Url setter may drop automatically enabled
        ''' default credentials.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean
        
        '''<remarks/>
        Public Sub New()
            MyBase.New
            ' Reads the same settings entry as the other proxy, through the shadowed Url setter.
            Me.Url = Global.Obtavo.DataAccess.My.MySettings.Default.Obtavo_DataAccess_Obtavo_DataServices_CacheReference_CacheService
            If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
                ' This assignment sets the explicit flag through the shadowed setter; the next
                ' line resets it.
                Me.UseDefaultCredentials = true
                Me.useDefaultCredentialsSetExplicitly = false
            Else
                ' A non-local endpoint locks in the current credential setting against later URL
                ' changes.
                Me.useDefaultCredentialsSetExplicitly = true
            End If
        End Sub
        
        Public Shadows Property Url() As String
            Get
                Return MyBase.Url
            End Get
            Set
                ' Drops default credentials only when leaving a local endpoint whose credentials
                ' were enabled automatically.
                If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true)  _
                            AndAlso (Me.useDefaultCredentialsSetExplicitly = false))  _
                            AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
                    ' Bypasses the shadowed setter so the flag is not changed.
                    MyBase.UseDefaultCredentials = false
                End If
                ' Set after the check, which reads the old URL.
                MyBase.Url = value
            End Set
        End Property
        
        Public Shadows Property UseDefaultCredentials() As Boolean
            Get
                Return MyBase.UseDefaultCredentials
            End Get
            Set
                MyBase.UseDefaultCredentials = value
                ' Any explicit assignment protects the setting from the Url setter.
                Me.useDefaultCredentialsSetExplicitly = true
            End Set
        End Property
        
        '''<remarks/>
        Public Event CheckModifiedDataCompleted As CheckModifiedDataCompletedEventHandler
        
        '''<remarks/>
        Public Event RequestLockForUpdateCompleted As RequestLockForUpdateCompletedEventHandler
        
        '''<remarks/>
        Public Event UnlockAfterUpdateCompleted As UnlockAfterUpdateCompletedEventHandler
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://Obtavo/CacheService/CheckModifiedData", RequestNamespace:="http://Obtavo/CacheService/", ResponseNamespace:="http://Obtavo/CacheService/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CheckModifiedData(ByVal request As String, <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> ByVal session() As Byte, <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> ByVal modInfo() As Byte, <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> ByVal modCommand() As Byte, <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> ByVal modGroups() As Byte) As <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> Byte()
            ' Sends the five arguments through the standard SOAP-over-HTTP base; faults are thrown
            ' here.
            Dim results() As Object = Me.Invoke("CheckModifiedData", New Object() {request, session, modInfo, modCommand, modGroups})
            ' Element 0 is the returned byte array, or Nothing.
            Return CType(results(0),Byte())
        End Function
        
        '''<remarks/>
        Public Overloads Sub CheckModifiedDataAsync(ByVal request As String, ByVal session() As Byte, ByVal modInfo() As Byte, ByVal modCommand() As Byte, ByVal modGroups() As Byte)
            ' Delegates with a Nothing user state.
            Me.CheckModifiedDataAsync(request, session, modInfo, modCommand, modGroups, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub CheckModifiedDataAsync(ByVal request As String, ByVal session() As Byte, ByVal modInfo() As Byte, ByVal modCommand() As Byte, ByVal modGroups() As Byte, ByVal userState As Object)
            ' The delegate is created once and reused.
            If (Me.CheckModifiedDataOperationCompleted Is Nothing) Then
                Me.CheckModifiedDataOperationCompleted = AddressOf Me.OnCheckModifiedDataOperationCompleted
            End If
            ' Returns immediately; the result comes back through the callback.
            Me.InvokeAsync("CheckModifiedData", New Object() {request, session, modInfo, modCommand, modGroups}, Me.CheckModifiedDataOperationCompleted, userState)
        End Sub
        
        Private Sub OnCheckModifiedDataOperationCompleted(ByVal arg As Object)
            ' With no subscribers, the result and any error are discarded.
            If (Not (Me.CheckModifiedDataCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results travel unread into the event args.
                RaiseEvent CheckModifiedDataCompleted(Me, New CheckModifiedDataCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://Obtavo/CacheService/RequestLockForUpdate", RequestNamespace:="http://Obtavo/CacheService/", ResponseNamespace:="http://Obtavo/CacheService/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function RequestLockForUpdate(ByVal request As String, <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> ByVal session() As Byte, <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> ByVal serLockedData() As Byte) As <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> Byte()
            ' Sends request, session and serLockedData in signature order.
            Dim results() As Object = Me.Invoke("RequestLockForUpdate", New Object() {request, session, serLockedData})
            ' Element 0 is the returned byte array, or Nothing.
            Return CType(results(0),Byte())
        End Function
        
        '''<remarks/>
        Public Overloads Sub RequestLockForUpdateAsync(ByVal request As String, ByVal session() As Byte, ByVal serLockedData() As Byte)
            ' Delegates with a Nothing user state.
            Me.RequestLockForUpdateAsync(request, session, serLockedData, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub RequestLockForUpdateAsync(ByVal request As String, ByVal session() As Byte, ByVal serLockedData() As Byte, ByVal userState As Object)
            ' The delegate is created once and reused.
            If (Me.RequestLockForUpdateOperationCompleted Is Nothing) Then
                Me.RequestLockForUpdateOperationCompleted = AddressOf Me.OnRequestLockForUpdateOperationCompleted
            End If
            ' Returns immediately; the outcome comes through the completed event.
            Me.InvokeAsync("RequestLockForUpdate", New Object() {request, session, serLockedData}, Me.RequestLockForUpdateOperationCompleted, userState)
        End Sub
        
        Private Sub OnRequestLockForUpdateOperationCompleted(ByVal arg As Object)
            ' Raises nothing when no handler is attached.
            If (Not (Me.RequestLockForUpdateCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Failures surface only when Result is read.
                RaiseEvent RequestLockForUpdateCompleted(Me, New RequestLockForUpdateCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://Obtavo/CacheService/UnlockAfterUpdate", RequestNamespace:="http://Obtavo/CacheService/", ResponseNamespace:="http://Obtavo/CacheService/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UnlockAfterUpdate(ByVal request As String, <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> ByVal session() As Byte) As <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> Byte()
            ' Sends request and session only.
            Dim results() As Object = Me.Invoke("UnlockAfterUpdate", New Object() {request, session})
            ' Element 0 is the returned byte array, or Nothing.
            Return CType(results(0),Byte())
        End Function
        
        '''<remarks/>
        Public Overloads Sub UnlockAfterUpdateAsync(ByVal request As String, ByVal session() As Byte)
            ' Delegates with a Nothing user state.
            Me.UnlockAfterUpdateAsync(request, session, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub UnlockAfterUpdateAsync(ByVal request As String, ByVal session() As Byte, ByVal userState As Object)
            ' The delegate is created once and reused.
            If (Me.UnlockAfterUpdateOperationCompleted Is Nothing) Then
                Me.UnlockAfterUpdateOperationCompleted = AddressOf Me.OnUnlockAfterUpdateOperationCompleted
            End If
            ' Returns immediately; the outcome comes through the completed event.
            Me.InvokeAsync("UnlockAfterUpdate", New Object() {request, session}, Me.UnlockAfterUpdateOperationCompleted, userState)
        End Sub
        
        Private Sub OnUnlockAfterUpdateOperationCompleted(ByVal arg As Object)
            ' Raises nothing when no handler is attached.
            If (Not (Me.UnlockAfterUpdateCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Failures surface only when Result is read.
                RaiseEvent UnlockAfterUpdateCompleted(Me, New UnlockAfterUpdateCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            ' Cancels the pending call started with this user state.
            MyBase.CancelAsync(userState)
        End Sub
        
        Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
            ' Nothing, or the String.Empty instance itself, short-circuits to False.
            If ((url Is Nothing)  _
                        OrElse (url Is String.Empty)) Then
                Return false
            End If
            ' Throws UriFormatException for a relative or malformed URL.
            Dim wsUri As System.Uri = New System.Uri(url)
            ' True only for host localhost, in any letter case, on port 1024 or above.
            If ((wsUri.Port >= 1024)  _
                        AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
                Return true
            End If
            Return false
        End Function
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.42")>  _
    Public Delegate Sub CheckModifiedDataCompletedEventHandler(ByVal sender As Object, ByVal e As CheckModifiedDataCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.42"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class CheckModifiedDataCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Keeps the raw results array from InvokeAsync; only element 0 is read.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' The base class keeps the error, cancellation flag and user state that Result checks.
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As Byte()
            Get
                ' Throws before touching results. A failed call raises TargetInvocationException
                ' wrapping Error, and a cancelled call raises InvalidOperationException, so
                ' element 0 is read only after success.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),Byte())
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.42")>  _
    Public Delegate Sub RequestLockForUpdateCompletedEventHandler(ByVal sender As Object, ByVal e As RequestLockForUpdateCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.42"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class RequestLockForUpdateCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Raw results array; element 0 is the returned byte array.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' The base class stores the error, cancellation flag and user state.
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As Byte()
            Get
                ' Rethrows a failure or cancellation before any result is read.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),Byte())
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.42")>  _
    Public Delegate Sub UnlockAfterUpdateCompletedEventHandler(ByVal sender As Object, ByVal e As UnlockAfterUpdateCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.42"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class UnlockAfterUpdateCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Raw results array; element 0 is the returned byte array.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' The base class stores the error, cancellation flag and user state.
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As Byte()
            Get
                ' Rethrows a failure or cancellation before element 0 is read.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),Byte())
            End Get
        End Property
    End Class
End Namespace
