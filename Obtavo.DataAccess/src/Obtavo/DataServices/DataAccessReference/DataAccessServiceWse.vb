' Gives the program a SOAP client for a remote data-access service, with one blocking call and one
' event-based asynchronous call for each of six operations: scalar, non-query, binary data set,
' data set, XML and execute-permission requests. Each blocking method packs its arguments into an
' array whose order must match its parameter list, calls Invoke with the operation name, and casts
' the first result. Each Async method calls InvokeAsync with a lazily created callback, and that
' callback raises the matching Completed event. The shadowed Url and UseDefaultCredentials
' properties share one flag: default Windows credentials are switched on only for a localhost
' endpoint and switched off again when the client moves to a remote one.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Data
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization
Imports Microsoft.Web.Services3

Namespace Obtavo.DataServices.DataAccessReference

    ''' <summary>
    ''' The binding attribute ties every SoapDocumentMethod below to the named SOAP binding, and the
    ''' debugger steps over these members; inheriting from the Microsoft.Web.Services3 client
    ''' protocol sends each call through that library's pipeline.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.42"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="DataAccessServiceSoap", [Namespace]:="http://Obtavo/DataAccessService")>  _
    Public Class DataAccessServiceWse
        Inherits Microsoft.Web.Services3.WebServicesClientProtocol

        ''' <summary>
        ''' Each of the six callback fields is created on the first Async call for its operation and
        ''' then reused, so repeated calls do not allocate a new delegate.
        ''' </summary>
        Private ExecuteScalarOperationCompleted As System.Threading.SendOrPostCallback

        Private ExecuteNonQueryOperationCompleted As System.Threading.SendOrPostCallback

        Private ExecuteBinaryDataSetOperationCompleted As System.Threading.SendOrPostCallback

        Private ExecuteDataSetOperationCompleted As System.Threading.SendOrPostCallback

        Private ExecuteXmlOperationCompleted As System.Threading.SendOrPostCallback

        Private RequestExecutePermissionOperationCompleted As System.Threading.SendOrPostCallback

        ''' <summary>
        ''' True once a caller has set UseDefaultCredentials, or when the constructor found a
        ''' non-local endpoint; False only while the constructor's automatic localhost setting is
        ''' still in force, and the Url setter relies on it to know which setting it may undo.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean

        '''<remarks/>
        Public Sub New()
            MyBase.New()
            ' Assigning through the shadowed Url property runs its setter; the base Url is not
            ' local yet, so the setter only stores the configured endpoint.
            Url = Global.Obtavo.DataAccess.My.MySettings.Default.Obtavo_DataAccess_DataAccessReference_DataAccessService
            If (Me.IsLocalFileSystemWebService(Url) = true) Then
                UseDefaultCredentials = true
                ' This must come after the assignment above, because the shadowed setter has just
                ' set the flag to True; resetting it marks the credentials as an automatic choice
                ' that a later Url change may reverse.
                useDefaultCredentialsSetExplicitly = false
            Else
                ' A remote endpoint leaves the credentials at the base default and marks the
                ' choice as final, so later Url changes never touch them.
                useDefaultCredentialsSetExplicitly = true
            End If
        End Sub

        ''' <summary>
        ''' Shadows hides the base property only for callers typed as this class; code that sets Url
        ''' through a base-class reference skips the credential logic.
        ''' </summary>
        Public Shadows Property Url() As String
            Get
                Return MyBase.Url
            End Get
            Set
                ' Undoes the automatic credentials only when moving from a local to a non-local
                ' endpoint. Example: the constructor set credentials for localhost:8080, and Url
                ' is then set to a remote host, so they are turned off; if the caller had set
                ' UseDefaultCredentials itself, the flag is True and the caller's choice stays.
                If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true)  _
                            AndAlso (Me.useDefaultCredentialsSetExplicitly = false))  _
                            AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
                    ' Writes through MyBase so the flag stays False; going through the shadowed
                    ' setter would mark this automatic change as explicit.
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
                ' Any assignment, even of the current value, counts as explicit and stops the Url
                ' setter from changing credentials later.
                MyBase.UseDefaultCredentials = value
                Me.useDefaultCredentialsSetExplicitly = true
            End Set
        End Property

        '''<remarks/>
        Public Event ExecuteScalarCompleted As ExecuteScalarCompletedEventHandler

        '''<remarks/>
        Public Event ExecuteNonQueryCompleted As ExecuteNonQueryCompletedEventHandler

        '''<remarks/>
        Public Event ExecuteBinaryDataSetCompleted As ExecuteBinaryDataSetCompletedEventHandler

        '''<remarks/>
        Public Event ExecuteDataSetCompleted As ExecuteDataSetCompletedEventHandler

        '''<remarks/>
        Public Event ExecuteXmlCompleted As ExecuteXmlCompletedEventHandler

        '''<remarks/>
        Public Event RequestExecutePermissionCompleted As RequestExecutePermissionCompletedEventHandler

        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute _
             ("http://Obtavo/DataAccessService/ExecuteScalar", RequestNamespace:="http://Obtavo/DataAccessService", ResponseNamespace:="http://Obtavo/DataAccessService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Overloads Function ExecuteScalar(ByVal requestId As String, <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> ByVal session() As Byte, <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> ByVal serCommand() As Byte) As Object
            ' The object array's order must match the parameter order in the signature; the byte
            ' arrays go as base64 elements because of the XmlElement attributes on them.
            Dim results() As Object = Me.Invoke("ExecuteScalar", New Object(2) {requestId, session, serCommand})
            ' With the wrapped parameter style, the return value arrives as the first element of
            ' the results array.
            Return CType(results(0), Object)
        End Function

        '''<remarks/>
        Public Overloads Sub ExecuteScalarAsync(ByVal requestId As String, ByVal session() As Byte, ByVal serCommand() As Byte)
            ' Passing Nothing as userState means this call cannot be told apart from other calls
            ' in the Completed handler.
            Me.ExecuteScalarAsync(requestId, session, serCommand, Nothing)
        End Sub

        '''<remarks/>
        Public Overloads Sub ExecuteScalarAsync(ByVal requestId As String, ByVal session() As Byte, ByVal serCommand() As Byte, ByVal userState As Object)
            ' Sets up the callback once and keeps it in its field; later calls reuse the same
            ' delegate.
            If (Me.ExecuteScalarOperationCompleted Is Nothing) Then
                Me.ExecuteScalarOperationCompleted = AddressOf Me.OnExecuteScalarOperationCompleted
            End If
            ' Returns at once; once the response, a fault or a cancellation arrives, the base
            ' class calls OnExecuteScalarOperationCompleted with an InvokeCompletedEventArgs.
            Me.InvokeAsync("ExecuteScalar", New Object(2) {requestId, session, serCommand}, Me.ExecuteScalarOperationCompleted, userState)
        End Sub

        Private Sub OnExecuteScalarOperationCompleted(ByVal arg As Object)
            ' ExecuteScalarCompletedEvent is the hidden field behind the event; with no handlers
            ' attached, the result is dropped without building event arguments.
            If (Not (Me.ExecuteScalarCompletedEvent) Is Nothing) Then
                ' The base class always passes InvokeCompletedEventArgs here, so the cast matches;
                ' its Results, Error, Cancelled and UserState are copied into the typed arguments.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ExecuteScalarCompleted(Me, New ExecuteScalarCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute _
             ("http://Obtavo/DataAccessService/ExecuteNonQuery", RequestNamespace:="http://Obtavo/DataAccessService", ResponseNamespace:="http://Obtavo/DataAccessService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Overloads Function ExecuteNonQuery(ByVal requestId As String, <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> ByVal session() As Byte, <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> ByVal serCommand() As Byte) As <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> Byte()
            ' The service returns the non-query outcome as a base64 byte array, not a row count;
            ' the caller must read those bytes itself.
            Dim results() As Object = Me.Invoke("ExecuteNonQuery", New Object(2) {requestId, session, serCommand})
            Return CType(results(0), Byte())
        End Function

        '''<remarks/>
        Public Overloads Sub ExecuteNonQueryAsync(ByVal requestId As String, ByVal session() As Byte, ByVal serCommand() As Byte)
            Me.ExecuteNonQueryAsync(requestId, session, serCommand, Nothing)
        End Sub

        '''<remarks/>
        Public Overloads Sub ExecuteNonQueryAsync(ByVal requestId As String, ByVal session() As Byte, ByVal serCommand() As Byte, ByVal userState As Object)
            If (Me.ExecuteNonQueryOperationCompleted Is Nothing) Then
                Me.ExecuteNonQueryOperationCompleted = AddressOf Me.OnExecuteNonQueryOperationCompleted
            End If
            ' Works like ExecuteScalarAsync: it returns at once, and the result reaches
            ' ExecuteNonQueryCompleted handlers through OnExecuteNonQueryOperationCompleted.
            Me.InvokeAsync("ExecuteNonQuery", New Object(2) {requestId, session, serCommand}, Me.ExecuteNonQueryOperationCompleted, userState)
        End Sub

        Private Sub OnExecuteNonQueryOperationCompleted(ByVal arg As Object)
            If (Not (Me.ExecuteNonQueryCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ExecuteNonQueryCompleted(Me, New ExecuteNonQueryCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute _
             ("http://Obtavo/DataAccessService/ExecuteBinaryDataSet", RequestNamespace:="http://Obtavo/DataAccessService", ResponseNamespace:="http://Obtavo/DataAccessService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Overloads Function ExecuteBinaryDataSet(ByVal requestId As String, <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> ByVal session() As Byte, <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> ByVal serCommand() As Byte, ByVal timeout As Integer, ByVal stateValue As Integer) As <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> Byte()
            ' Unlike the scalar and non-query calls, this one also sends timeout and stateValue as
            ' plain integers, in positions four and five of the array.
            Dim results() As Object = Me.Invoke("ExecuteBinaryDataSet", New Object(4) {requestId, session, serCommand, timeout, stateValue})
            Return CType(results(0), Byte())
        End Function

        '''<remarks/>
        Public Overloads Sub ExecuteBinaryDataSetAsync(ByVal requestId As String, ByVal session() As Byte, ByVal serCommand() As Byte, ByVal timeout As Integer, ByVal stateValue As Integer)
            Me.ExecuteBinaryDataSetAsync(requestId, session, serCommand, timeout, stateValue, Nothing)
        End Sub

        '''<remarks/>
        Public Overloads Sub ExecuteBinaryDataSetAsync(ByVal requestId As String, ByVal session() As Byte, ByVal serCommand() As Byte, ByVal timeout As Integer, ByVal stateValue As Integer, ByVal userState As Object)
            If (Me.ExecuteBinaryDataSetOperationCompleted Is Nothing) Then
                Me.ExecuteBinaryDataSetOperationCompleted = AddressOf Me.OnExecuteBinaryDataSetOperationCompleted
            End If
            ' The five-element array must keep the same order as in the blocking
            ' ExecuteBinaryDataSet call, or the service will read the arguments in the wrong
            ' places.
            Me.InvokeAsync("ExecuteBinaryDataSet", New Object(4) {requestId, session, serCommand, timeout, stateValue}, Me.ExecuteBinaryDataSetOperationCompleted, userState)
        End Sub

        Private Sub OnExecuteBinaryDataSetOperationCompleted(ByVal arg As Object)
            If (Not (Me.ExecuteBinaryDataSetCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ExecuteBinaryDataSetCompleted(Me, New ExecuteBinaryDataSetCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute _
             ("http://Obtavo/DataAccessService/ExecuteDataSet", RequestNamespace:="http://Obtavo/DataAccessService", ResponseNamespace:="http://Obtavo/DataAccessService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Overloads Function ExecuteDataSet(ByVal requestId As String, <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> ByVal session() As Byte, <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> ByVal serCommand() As Byte, ByVal timeout As Integer, ByVal stateValue As Integer) As System.Data.DataSet
            ' Sends the same five arguments as ExecuteBinaryDataSet, but the response is
            ' deserialized into a DataSet rather than returned as raw bytes.
            Dim results() As Object = Me.Invoke("ExecuteDataSet", New Object(4) {requestId, session, serCommand, timeout, stateValue})
            Return CType(results(0), System.Data.DataSet)
        End Function

        '''<remarks/>
        Public Overloads Sub ExecuteDataSetAsync(ByVal requestId As String, ByVal session() As Byte, ByVal serCommand() As Byte, ByVal timeout As Integer, ByVal stateValue As Integer)
            Me.ExecuteDataSetAsync(requestId, session, serCommand, timeout, stateValue, Nothing)
        End Sub

        '''<remarks/>
        Public Overloads Sub ExecuteDataSetAsync(ByVal requestId As String, ByVal session() As Byte, ByVal serCommand() As Byte, ByVal timeout As Integer, ByVal stateValue As Integer, ByVal userState As Object)
            If (Me.ExecuteDataSetOperationCompleted Is Nothing) Then
                Me.ExecuteDataSetOperationCompleted = AddressOf Me.OnExecuteDataSetOperationCompleted
            End If
            Me.InvokeAsync("ExecuteDataSet", New Object(4) {requestId, session, serCommand, timeout, stateValue}, Me.ExecuteDataSetOperationCompleted, userState)
        End Sub

        Private Sub OnExecuteDataSetOperationCompleted(ByVal arg As Object)
            If (Not (Me.ExecuteDataSetCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Callers that need the DataSet read it from these event arguments; the cast to a
                ' DataSet happens there, not in this callback.
                RaiseEvent ExecuteDataSetCompleted(Me, New ExecuteDataSetCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute _
             ("http://Obtavo/DataAccessService/ExecuteXml", RequestNamespace:="http://Obtavo/DataAccessService", ResponseNamespace:="http://Obtavo/DataAccessService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Overloads Function ExecuteXml(ByVal requestId As String, <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> ByVal session() As Byte, <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> ByVal serCommand() As Byte) As String
            ' The XML result arrives as a single string and is returned unparsed.
            Dim results() As Object = Me.Invoke("ExecuteXml", New Object(2) {requestId, session, serCommand})
            Return CType(results(0), String)
        End Function

        '''<remarks/>
        Public Overloads Sub ExecuteXmlAsync(ByVal requestId As String, ByVal session() As Byte, ByVal serCommand() As Byte)
            Me.ExecuteXmlAsync(requestId, session, serCommand, Nothing)
        End Sub

        '''<remarks/>
        Public Overloads Sub ExecuteXmlAsync(ByVal requestId As String, ByVal session() As Byte, ByVal serCommand() As Byte, ByVal userState As Object)
            If (Me.ExecuteXmlOperationCompleted Is Nothing) Then
                Me.ExecuteXmlOperationCompleted = AddressOf Me.OnExecuteXmlOperationCompleted
            End If
            Me.InvokeAsync("ExecuteXml", New Object(2) {requestId, session, serCommand}, Me.ExecuteXmlOperationCompleted, userState)
        End Sub

        Private Sub OnExecuteXmlOperationCompleted(ByVal arg As Object)
            If (Not (Me.ExecuteXmlCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ExecuteXmlCompleted(Me, New ExecuteXmlCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute _
             ("http://Obtavo/DataAccessService/RequestExecutePermission", RequestNamespace:="http://Obtavo/DataAccessService", ResponseNamespace:="http://Obtavo/DataAccessService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Overloads Function RequestExecutePermission(ByVal requestId As String, <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> ByVal session() As Byte, ByVal commandName As String, ByVal parametersNames() As Object, ByVal parametersValues() As Object, ByVal entityIds() As Object) As System.Guid
            ' Sends the command name and three parallel object arrays; the code does not check
            ' that the names, values and entity ids have the same length.
            Dim results() As Object = Me.Invoke("RequestExecutePermission", New Object(5) {requestId, session, commandName, parametersNames, parametersValues, entityIds})
            Dim retVal As Object = results(0)
            ' Guid is a value type, so an empty result is turned into the default Guid value
            ' rather than failing on the cast.
            If (retVal Is Nothing) Then
                Return CType(Nothing, System.Guid)
            Else
                Return CType(retVal, System.Guid)
            End If
        End Function

        '''<remarks/>
        Public Overloads Sub RequestExecutePermissionAsync(ByVal requestId As String, ByVal session() As Byte, ByVal commandName As String, ByVal parametersNames() As Object, ByVal parametersValues() As Object, ByVal entityIds() As Object)
            Me.RequestExecutePermissionAsync(requestId, session, commandName, parametersNames, parametersValues, entityIds, Nothing)
        End Sub

        '''<remarks/>
        Public Overloads Sub RequestExecutePermissionAsync(ByVal requestId As String, ByVal session() As Byte, ByVal commandName As String, ByVal parametersNames() As Object, ByVal parametersValues() As Object, ByVal entityIds() As Object, ByVal userState As Object)
            If (Me.RequestExecutePermissionOperationCompleted Is Nothing) Then
                Me.RequestExecutePermissionOperationCompleted = AddressOf Me.OnRequestExecutePermissionOperationCompleted
            End If
            ' The six arguments follow the same order as the blocking call, and userState comes
            ' back unchanged in the Completed event.
            Me.InvokeAsync("RequestExecutePermission", New Object(5) {requestId, session, commandName, parametersNames, parametersValues, entityIds}, Me.RequestExecutePermissionOperationCompleted, userState)
        End Sub

        Private Sub OnRequestExecutePermissionOperationCompleted(ByVal arg As Object)
            If (Not (Me.RequestExecutePermissionCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent RequestExecutePermissionCompleted(Me, New RequestExecutePermissionCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        '''<remarks/>
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            ' Cancels the pending asynchronous call that was started with this same userState
            ' object; its Completed event then reports Cancelled.
            MyBase.CancelAsync(userState)
        End Sub

        ''' <summary>
        ''' Decides whether an endpoint counts as local: the host must be localhost, compared
        ''' without regard to case, and the port must be 1024 or higher.
        ''' </summary>
        Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
            ' A Nothing URL returns False before the Uri constructor is reached.
            If ((url Is Nothing)  _
                        OrElse (url Is String.Empty)) Then
                Return false
            End If
            ' Raises UriFormatException for a string that is not an absolute URI, and the Url
            ' setter and constructor pass that on to their callers.
            Dim wsUri As System.Uri = New System.Uri(url)
            If ((wsUri.Port >= 1024)  _
                        AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
                Return true
            End If
            Return false
        End Function
    End Class

End Namespace
