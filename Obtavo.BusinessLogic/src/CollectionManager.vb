' Keeps in-memory entity collections in step with CollectionModified messages raised by the
' interpreter. The constructor subscribes to the interpreter's Message event. Each matching
' message carries a group id, an added-id list and a deleted-id list. Every collection registered
' under that group id in GenericEntity.InstanceGroupsCollectionTable gets those ids added and
' removed. Dispose or RemoveInterpreterMessageHandelr detaches the handler, so after either call
' no further messages are processed.
Imports Obtavo.Common

Public Class CollectionManager
    Inherits Obtavo.Common.GenericManager

    Private _Interpreter As IInterpreter

    Public Sub New(ByVal interpreter As IInterpreter)
        _Interpreter = interpreter
        AddHandler _Interpreter.Message, AddressOf Interpreter_Message
    End Sub

    Public Overloads Sub Dispose()
        RemoveHandler _Interpreter.Message, AddressOf Interpreter_Message
    End Sub

    Public Sub Interpreter_Message(ByVal sender As Object, ByVal e As MessageEventArgs)
        ' Every other message type is ignored.
        If e.Message.MessageTypeId = GenericMessage.Messages.CollectionModified Then
            HandleCollectionModified(e.Message.Args)
        End If
    End Sub

    Private Sub HandleCollectionModified(ByVal args As String)
        '// Рrocess received message here
        Dim argsArray() As String = Basic.StringToList(args, ":")
        Dim groupId As String = argsArray(0)
        Dim addedIds As String = argsArray(1)
        Dim deletedIds As String = argsArray(2)

        '// Get all collections with matching groupId
        '// Add or delete entities to/from collection
        Dim collections As ArrayList = GetCollections(groupId)
        If Not IsEmpty(collections) Then
            Dim co As GenericEntityCollection
            Dim coObj As Object
            Dim idArray() As String
            For Each coObj In collections
                co = coObj
                ' An empty added or deleted part skips that step, so a message may only add or
                ' only remove.
                If Not IsEmpty(addedIds) Then
                    idArray = Basic.StringToList(addedIds)
                    co.Add(False, addedIds)
                End If
                If Not IsEmpty(deletedIds) Then
                    co.Remove(False, deletedIds)
                End If
            Next
        End If

    End Sub

    Public Sub RemoveInterpreterMessageHandelr()
        '//  General order when user is logging out.
        '//  I don't want to have problems when we marks collection for update.
        RemoveHandler _Interpreter.Message, AddressOf Interpreter_Message
    End Sub

    Private Function GetCollections(ByVal groupId As String) As ArrayList
        '//  Return ArrayList with all collections what referred to this groupId
        Dim collections As ArrayList
        With GenericEntity.InstanceGroupsCollectionTable
            Dim rows() As DataRow = .Select(New FilterCondition("GroupId", FilterCondition.EqualityCondition.Equals, FilterCondition.CreateStringArgument(New String() {groupId})).ToString())
            collections = Nothing
            ' Returns Nothing instead of an empty list when no collection has this group id; the
            ' caller checks with IsEmpty.
            If rows.Length > 0 Then
                Dim row As DataRow
                Dim collection As GenericEntityCollection
                collections = New ArrayList
                For Each row In rows
                    collection = CType(row.Item("Collection"), GenericEntityCollection)
                    collections.Add(collection)
                Next
            End If
        End With
        Return collections
    End Function

End Class
