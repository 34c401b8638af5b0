' Calls a remote SOAP data-access service over HTTP. It offers six operations: scalar, non-query,
' binary data set, DataSet, XML and a permission request that returns a Guid. Each operation has a
' blocking method and two async overloads, and every call carries a request id and a serialized
' session byte array. An async call runs through InvokeAsync to a private completion callback,
' which raises the matching public event with a typed event-args object. That object's Result
' property rethrows any error or cancellation before it unwraps the first returned value. The Url
' and UseDefaultCredentials overrides share one flag, so moving the proxy off a localhost endpoint
' drops automatic credentials unless the caller set them explicitly.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace Obtavo.DataServices.DataAccessReference

    ''' <summary>
    ''' Client proxy bound to the DataAccessServiceSoap binding, whose operations are all
    ''' document/literal, wrapped. Base-class Invoke and InvokeAsync handle serialization and
    ''' transport, and this class supplies the per-operation signatures and the async event
    ''' plumbing.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.42"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="DataAccessServiceSoap", [Namespace]:="http://Obtavo/DataAccessService")>  _
    Public Class DataAccessService
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol

        ''' <summary>
        ''' Completion delegate for async ExecuteScalar calls. It is created on the first async call
        ''' and reused afterwards, and the other five OperationCompleted fields below follow the
        ''' same pattern for their own operations.
        ''' </summary>
        Private ExecuteScalarOperationCompleted As System.Threading.SendOrPostCallback

        Private ExecuteNonQueryOperationCompleted As System.Threading.SendOrPostCallback

        Private ExecuteBinaryDataSetOperationCompleted As System.Threading.SendOrPostCallback

        Private ExecuteDataSetOperationCompleted As System.Threading.SendOrPostCallback

        Private ExecuteXmlOperationCompleted As System.Threading.SendOrPostCallback

        Private RequestExecutePermissionOperationCompleted As System.Threading.SendOrPostCallback

        ''' <summary>
        ''' True once a caller has chosen the credential mode, or when the endpoint was not local at
        ''' construction. While it is False, the Url setter may turn default credentials off when
        ''' the endpoint moves away from localhost.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean

        ''' <summary>
        ''' Takes the endpoint from application settings and, for a localhost endpoint, turns on
        ''' default credentials without counting that as the caller's choice.
        ''' </summary>
        Public Sub New()
            MyBase.New
            ' Assigns through the shadowed Url property below, so the localhost credential check
            ' in its setter also runs here.
            Me.Url = My.MySettings.Default.Obtavo_DataAccess_DataAccessReference_DataAccessService
            If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
                ' Setting the shadowed property also sets the explicit flag to True, which is why
                ' the next line must run after it to mark the choice as automatic.
                Me.UseDefaultCredentials = true
                ' Leaving the flag False lets a later move to a non-local Url turn the automatic
                ' credentials back off.
                Me.useDefaultCredentialsSetExplicitly = false
            Else
                ' For a non-local starting endpoint the flag is True from the start, so later Url
                ' changes never touch UseDefaultCredentials.
                Me.useDefaultCredentialsSetExplicitly = true
            End If
        End Sub

        ''' <summary>
        ''' Shadows the base Url so that changing the endpoint can undo credentials that were only
        ''' switched on for a localhost endpoint.
        ''' </summary>
        Public Shadows Property Url() As String
            Get
                Return MyBase.Url
            End Get
            Set
                ' All three conditions must hold: the current endpoint is localhost, the
                ' credentials were set automatically, and the new endpoint is not localhost. For
                ' example, moving from localhost port 8080 to a remote host turns credentials off,
                ' but moving between two localhost ports changes nothing.
                If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true)  _
                            AndAlso (Me.useDefaultCredentialsSetExplicitly = false))  _
                            AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
                    ' Writes to the base property directly so the explicit flag stays False,
                    ' whereas the shadowed setter would set it to True.
                    MyBase.UseDefaultCredentials = false
                End If
                MyBase.Url = value
            End Set
        End Property

        ''' <summary>
        ''' Shadows the base property so that any assignment by a caller counts as an explicit
        ''' choice and protects it from the Url setter.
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
        ''' Each event below fires on completion of the matching *Async call. It is raised only if
        ''' at least one handler is attached.
        ''' </summary>
        Public Event ExecuteScalarCompleted As ExecuteScalarCompletedEventHandler

        Public Event ExecuteNonQueryCompleted As ExecuteNonQueryCompletedEventHandler

        Public Event ExecuteBinaryDataSetCompleted As ExecuteBinaryDataSetCompletedEventHandler

        Public Event ExecuteDataSetCompleted As ExecuteDataSetCompletedEventHandler

        Public Event ExecuteXmlCompleted As ExecuteXmlCompletedEventHandler

        Public Event RequestExecutePermissionCompleted As RequestExecutePermissionCompletedEventHandler

        ''' <summary>
        ''' SOAP action and namespaces in the attribute must match the service contract, or the
        ''' server will not dispatch the request.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://Obtavo/DataAccessService/ExecuteScalar", RequestNamespace:="http://Obtavo/DataAccessService", ResponseNamespace:="http://Obtavo/DataAccessService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ExecuteScalar(ByVal requestId As String, <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> ByVal session() As Byte, <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> ByVal serCommand() As Byte) As Object
            ' Invoke finds the operation by this method name and maps the object array to the
            ' parameters in order. The array order must therefore match the parameter list
            ' exactly.
            Dim results() As Object = Me.Invoke("ExecuteScalar", New Object() {requestId, session, serCommand})
            ' Element 0 holds the operation's return value. It is returned untyped because the
            ' operation's result is declared as Object.
            Return results(0)
        End Function

        ''' <summary>
        ''' Convenience overload with no user state, so this call cannot be picked out on its own by
        ''' CancelAsync.
        ''' </summary>
        Public Overloads Sub ExecuteScalarAsync(ByVal requestId As String, ByVal session() As Byte, ByVal serCommand() As Byte)
            Me.ExecuteScalarAsync(requestId, session, serCommand, Nothing)
        End Sub

        ''' <summary>
        ''' userState is handed back unchanged in the event args and is also the key that
        ''' CancelAsync uses to find this call.
        ''' </summary>
        Public Overloads Sub ExecuteScalarAsync(ByVal requestId As String, ByVal session() As Byte, ByVal serCommand() As Byte, ByVal userState As Object)
            ' The delegate is made lazily once per proxy instance and shared by every later
            ' ExecuteScalar async call.
            If (Me.ExecuteScalarOperationCompleted Is Nothing) Then
                Me.ExecuteScalarOperationCompleted = AddressOf Me.OnExecuteScalarOperationCompleted
            End If
            Me.InvokeAsync("ExecuteScalar", New Object() {requestId, session, serCommand}, Me.ExecuteScalarOperationCompleted, userState)
        End Sub

        ''' <summary>
        ''' Runs when InvokeAsync finishes and turns the untyped completion data into the typed
        ''' event args for handlers.
        ''' </summary>
        Private Sub OnExecuteScalarOperationCompleted(ByVal arg As Object)
            ' ExecuteScalarCompletedEvent is the event's hidden backing delegate. When no handler
            ' is attached it is Nothing, and the result is silently dropped.
            If (Not (Me.ExecuteScalarCompletedEvent) Is Nothing) Then
                ' The protocol passes InvokeCompletedEventArgs as Object, so the cast is needed to
                ' read Results, Error, Cancelled and UserState.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ExecuteScalarCompleted(Me, New ExecuteScalarCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Returns the reply as raw bytes for the caller to interpret. The attribute encodes it as
        ''' base64 on the wire.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://Obtavo/DataAccessService/ExecuteNonQuery", RequestNamespace:="http://Obtavo/DataAccessService", ResponseNamespace:="http://Obtavo/DataAccessService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ExecuteNonQuery(ByVal requestId As String, <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> ByVal session() As Byte, <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> ByVal serCommand() As Byte) As <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> Byte()
            Dim results() As Object = Me.Invoke("ExecuteNonQuery", New Object() {requestId, session, serCommand})
            ' Cast to Byte(), so a reply of another type fails here with a cast exception.
            Return CType(results(0),Byte())
        End Function

        Public Overloads Sub ExecuteNonQueryAsync(ByVal requestId As String, ByVal session() As Byte, ByVal serCommand() As Byte)
            Me.ExecuteNonQueryAsync(requestId, session, serCommand, Nothing)
        End Sub

        Public Overloads Sub ExecuteNonQueryAsync(ByVal requestId As String, ByVal session() As Byte, ByVal serCommand() As Byte, ByVal userState As Object)
            If (Me.ExecuteNonQueryOperationCompleted Is Nothing) Then
                Me.ExecuteNonQueryOperationCompleted = AddressOf Me.OnExecuteNonQueryOperationCompleted
            End If
            Me.InvokeAsync("ExecuteNonQuery", New Object() {requestId, session, serCommand}, Me.ExecuteNonQueryOperationCompleted, userState)
        End Sub

        Private Sub OnExecuteNonQueryOperationCompleted(ByVal arg As Object)
            If (Not (Me.ExecuteNonQueryCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ExecuteNonQueryCompleted(Me, New ExecuteNonQueryCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Unlike the scalar, non-query and XML calls, both data set operations also send a timeout
        ''' and a stateValue integer. These are passed through unchanged after serCommand.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://Obtavo/DataAccessService/ExecuteBinaryDataSet", RequestNamespace:="http://Obtavo/DataAccessService", ResponseNamespace:="http://Obtavo/DataAccessService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ExecuteBinaryDataSet(ByVal requestId As String, <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> ByVal session() As Byte, <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> ByVal serCommand() As Byte, ByVal timeout As Integer, ByVal stateValue As Integer) As <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> Byte()
            ' timeout and stateValue must stay in positions 3 and 4 of the array to match the
            ' declared parameter order.
            Dim results() As Object = Me.Invoke("ExecuteBinaryDataSet", New Object() {requestId, session, serCommand, timeout, stateValue})
            Return CType(results(0),Byte())
        End Function

        Public Overloads Sub ExecuteBinaryDataSetAsync(ByVal requestId As String, ByVal session() As Byte, ByVal serCommand() As Byte, ByVal timeout As Integer, ByVal stateValue As Integer)
            Me.ExecuteBinaryDataSetAsync(requestId, session, serCommand, timeout, stateValue, Nothing)
        End Sub

        ''' <summary>
        ''' Same lazy delegate and InvokeAsync flow as ExecuteScalarAsync, but with the
        ''' five-argument payload.
        ''' </summary>
        Public Overloads Sub ExecuteBinaryDataSetAsync(ByVal requestId As String, ByVal session() As Byte, ByVal serCommand() As Byte, ByVal timeout As Integer, ByVal stateValue As Integer, ByVal userState As Object)
            If (Me.ExecuteBinaryDataSetOperationCompleted Is Nothing) Then
                Me.ExecuteBinaryDataSetOperationCompleted = AddressOf Me.OnExecuteBinaryDataSetOperationCompleted
            End If
            Me.InvokeAsync("ExecuteBinaryDataSet", New Object() {requestId, session, serCommand, timeout, stateValue}, Me.ExecuteBinaryDataSetOperationCompleted, userState)
        End Sub

        Private Sub OnExecuteBinaryDataSetOperationCompleted(ByVal arg As Object)
            If (Not (Me.ExecuteBinaryDataSetCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ExecuteBinaryDataSetCompleted(Me, New ExecuteBinaryDataSetCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Returns a System.Data.DataSet that the XML serializer rebuilds from the response,
        ''' whereas ExecuteBinaryDataSet returns raw bytes.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://Obtavo/DataAccessService/ExecuteDataSet", RequestNamespace:="http://Obtavo/DataAccessService", ResponseNamespace:="http://Obtavo/DataAccessService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ExecuteDataSet(ByVal requestId As String, <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> ByVal session() As Byte, <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> ByVal serCommand() As Byte, ByVal timeout As Integer, ByVal stateValue As Integer) As System.Data.DataSet
            Dim results() As Object = Me.Invoke("ExecuteDataSet", New Object() {requestId, session, serCommand, timeout, stateValue})
            ' Cast to DataSet, so a response that deserializes to another type fails here with a
            ' cast exception.
            Return CType(results(0),System.Data.DataSet)
        End Function

        Public Overloads Sub ExecuteDataSetAsync(ByVal requestId As String, ByVal session() As Byte, ByVal serCommand() As Byte, ByVal timeout As Integer, ByVal stateValue As Integer)
            Me.ExecuteDataSetAsync(requestId, session, serCommand, timeout, stateValue, Nothing)
        End Sub

        Public Overloads Sub ExecuteDataSetAsync(ByVal requestId As String, ByVal session() As Byte, ByVal serCommand() As Byte, ByVal timeout As Integer, ByVal stateValue As Integer, ByVal userState As Object)
            If (Me.ExecuteDataSetOperationCompleted Is Nothing) Then
                Me.ExecuteDataSetOperationCompleted = AddressOf Me.OnExecuteDataSetOperationCompleted
            End If
            Me.InvokeAsync("ExecuteDataSet", New Object() {requestId, session, serCommand, timeout, stateValue}, Me.ExecuteDataSetOperationCompleted, userState)
        End Sub

        Private Sub OnExecuteDataSetOperationCompleted(ByVal arg As Object)
            If (Not (Me.ExecuteDataSetCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ExecuteDataSetCompleted(Me, New ExecuteDataSetCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Returns the result as a String, with no parsing on the client side.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://Obtavo/DataAccessService/ExecuteXml", RequestNamespace:="http://Obtavo/DataAccessService", ResponseNamespace:="http://Obtavo/DataAccessService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ExecuteXml(ByVal requestId As String, <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> ByVal session() As Byte, <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> ByVal serCommand() As Byte) As String
            Dim results() As Object = Me.Invoke("ExecuteXml", New Object() {requestId, session, serCommand})
            Return CType(results(0),String)
        End Function

        Public Overloads Sub ExecuteXmlAsync(ByVal requestId As String, ByVal session() As Byte, ByVal serCommand() As Byte)
            Me.ExecuteXmlAsync(requestId, session, serCommand, Nothing)
        End Sub

        Public Overloads Sub ExecuteXmlAsync(ByVal requestId As String, ByVal session() As Byte, ByVal serCommand() As Byte, ByVal userState As Object)
            If (Me.ExecuteXmlOperationCompleted Is Nothing) Then
                Me.ExecuteXmlOperationCompleted = AddressOf Me.OnExecuteXmlOperationCompleted
            End If
            Me.InvokeAsync("ExecuteXml", New Object() {requestId, session, serCommand}, Me.ExecuteXmlOperationCompleted, userState)
        End Sub

        Private Sub OnExecuteXmlOperationCompleted(ByVal arg As Object)
            If (Not (Me.ExecuteXmlCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ExecuteXmlCompleted(Me, New ExecuteXmlCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Sends the command name with three parallel Object arrays of parameter names, parameter
        ''' values and entity ids. No serialized command or timeout is sent, and the reply is a
        ''' Guid.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://Obtavo/DataAccessService/RequestExecutePermission", RequestNamespace:="http://Obtavo/DataAccessService", ResponseNamespace:="http://Obtavo/DataAccessService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function RequestExecutePermission(ByVal requestId As String, <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> ByVal session() As Byte, ByVal commandName As String, ByVal parametersNames() As Object, ByVal parametersValues() As Object, ByVal entityIds() As Object) As System.Guid
            Dim results() As Object = Me.Invoke("RequestExecutePermission", New Object() {requestId, session, commandName, parametersNames, parametersValues, entityIds})
            ' Unboxes element 0 to a Guid.
            Return CType(results(0),System.Guid)
        End Function

        Public Overloads Sub RequestExecutePermissionAsync(ByVal requestId As String, ByVal session() As Byte, ByVal commandName As String, ByVal parametersNames() As Object, ByVal parametersValues() As Object, ByVal entityIds() As Object)
            Me.RequestExecutePermissionAsync(requestId, session, commandName, parametersNames, parametersValues, entityIds, Nothing)
        End Sub

        ''' <summary>
        ''' Follows the same pattern as the other async operations, with the six-argument payload
        ''' and its own completion delegate.
        ''' </summary>
        Public Overloads Sub RequestExecutePermissionAsync(ByVal requestId As String, ByVal session() As Byte, ByVal commandName As String, ByVal parametersNames() As Object, ByVal parametersValues() As Object, ByVal entityIds() As Object, ByVal userState As Object)
            If (Me.RequestExecutePermissionOperationCompleted Is Nothing) Then
                Me.RequestExecutePermissionOperationCompleted = AddressOf Me.OnRequestExecutePermissionOperationCompleted
            End If
            Me.InvokeAsync("RequestExecutePermission", New Object() {requestId, session, commandName, parametersNames, parametersValues, entityIds}, Me.RequestExecutePermissionOperationCompleted, userState)
        End Sub

        Private Sub OnRequestExecutePermissionOperationCompleted(ByVal arg As Object)
            If (Not (Me.RequestExecutePermissionCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent RequestExecutePermissionCompleted(Me, New RequestExecutePermissionCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Cancels the pending async call whose userState matches. Its completion event then
        ''' reports Cancelled, and reading Result on it throws.
        ''' </summary>
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            MyBase.CancelAsync(userState)
        End Sub

        ''' <summary>
        ''' Treats an endpoint as local only when its host is "localhost" (any letter case) and its
        ''' port is 1024 or higher. A localhost URL on port 8080 counts as local, one on the default
        ''' HTTP port 80 does not, and neither does a URL that reaches the machine by address or
        ''' machine name.
        ''' </summary>
        Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
            If ((url Is Nothing)  _
                        OrElse (url Is String.Empty)) Then
                ' With no URL there is nothing to parse, so the endpoint counts as non-local.
                Return false
            End If
            ' Parsing throws UriFormatException for a relative or malformed URL, and the exception
            ' escapes from both the constructor and the Url setter.
            Dim wsUri As System.Uri = New System.Uri(url)
            If ((wsUri.Port >= 1024)  _
                        AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
                Return true
            End If
            Return false
        End Function
    End Class

    ''' <summary>
    ''' Typed event data for ExecuteScalarCompleted. It holds the raw result array and defers error
    ''' handling until Result is read.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.42"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class ExecuteScalarCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        ''' <summary>
        ''' The untyped values from the async call, where element 0 is the operation's return value.
        ''' Each event-args class below stores its results the same way.
        ''' </summary>
        Private results() As Object

        ''' <summary>
        ''' Friend, so only code in this assembly, such as the proxy's completion callbacks, can
        ''' create instances.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As Object
            Get
                ' Throws if the call failed or was cancelled, with the failure wrapped in
                ' TargetInvocationException and cancellation reported as
                ' InvalidOperationException. This way a handler never reads a stale or missing
                ' result.
                Me.RaiseExceptionIfNecessary
                ' Reached only after a successful call, and returns the value untyped as
                ' ExecuteScalar does.
                Return Me.results(0)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Event data for ExecuteNonQueryCompleted, whose Result gives the reply bytes.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.42"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class ExecuteNonQueryCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As Byte()
            Get
                Me.RaiseExceptionIfNecessary
                ' The Byte() cast matches the return type of the blocking ExecuteNonQuery.
                Return CType(Me.results(0),Byte())
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Event data for ExecuteBinaryDataSetCompleted, whose Result gives the binary data set bytes.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.42"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class ExecuteBinaryDataSetCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As Byte()
            Get
                Me.RaiseExceptionIfNecessary
                ' Reached only after RaiseExceptionIfNecessary passes, like every Result getter in
                ' this document.
                Return CType(Me.results(0),Byte())
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Event data for ExecuteDataSetCompleted, whose Result gives the deserialized DataSet.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.42"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class ExecuteDataSetCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As System.Data.DataSet
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),System.Data.DataSet)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Event data for ExecuteXmlCompleted, whose Result gives the XML text as a String.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.42"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class ExecuteXmlCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As String
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Event data for RequestExecutePermissionCompleted, whose Result gives the Guid returned by
    ''' the service.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.42"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class RequestExecutePermissionCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As System.Guid
            Get
                Me.RaiseExceptionIfNecessary
                ' Unboxes element 0 to a Guid, in the same way as the blocking
                ' RequestExecutePermission.
                Return CType(Me.results(0),System.Guid)
            End Get
        End Property
    End Class

End Namespace
