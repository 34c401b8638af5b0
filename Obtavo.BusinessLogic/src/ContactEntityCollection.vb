' Presents a GenericOwnedEntityCollection as a list of ContactEntity, with each typed member
' casting or forwarding to the base member of the same name. Every constructor passes an
' OwnerEntity to the base. That Owner is handed on both to each entity CreateTypedManager builds
' and to each collection Select builds. ManagerType and EntityTypeId tell the base which entity
' class and type id the collection holds.
Imports Obtavo.Common
Imports Obtavo.DataAccess

Public Class ContactEntityCollection

    Inherits GenericOwnedEntityCollection

#Region "Properties"

    Default Public ReadOnly Property Item(ByVal index As Integer) As ContactEntity
        Get
            ' The cast throws InvalidCastException when the element is not a ContactEntity or
            ' derived from it.
            Return CType(MyBase.Item(index), ContactEntity)
        End Get
    End Property

    Protected Overrides ReadOnly Property ManagerType() As System.Type
        Get
            Return GetType(ContactEntity)
        End Get
    End Property

    Protected Overrides ReadOnly Property EntityTypeId() As GenericDBManager.EntityType
        Get
            Return GenericDBManager.EntityType.ContactEntity
        End Get
    End Property

#End Region

    ''' <summary>
    ''' Reaches the seven-parameter constructor, passing Nothing for parent, command and parameter
    ''' names and id but keeping the owner.
    ''' </summary>
    Public Sub New(ByVal currentOwner As OwnerEntity)
        Me.New(Nothing, currentOwner, Nothing, Nothing, Nothing, Nothing, Nothing)
    End Sub

    Protected Friend Sub New(ByVal parent As DataAwareManager, _
                        ByVal currentOwner As OwnerEntity, _
                        ByVal commandName As String, _
                        ByVal parentParameterName As String, _
                        ByVal addedParameterName As String, _
                        ByVal removedParameterName As String, _
                        ByVal guidId As String)
        MyBase.New(parent, currentOwner, commandName, parentParameterName, _
                   addedParameterName, removedParameterName, guidId)
    End Sub

    Protected Friend Sub New(ByVal parent As DataAwareManager, _
                    ByVal newProperties As CommonDataSet, _
                    ByVal condition As FilterCondition, _
                    ByVal currentOwner As OwnerEntity, _
                    ByVal commandName As String, _
                    ByVal parentParameterName As String, _
                    ByVal addedParameterName As String, _
                    ByVal removedParameterName As String, _
                    ByVal guidId As String)
        MyBase.New(parent, newProperties, condition, currentOwner, _
                   commandName, parentParameterName, addedParameterName, _
                   removedParameterName, guidId)
    End Sub

#Region "Methods"

    Public Sub Add(ByVal value As ContactEntity)
        MyBase.Add(value)
    End Sub

    ''' <summary>
    ''' Overloads keeps the base Contains visible beside this typed one; the unmarked methods shadow
    ''' their base members by name.
    ''' </summary>
    Public Overloads Function Contains(ByVal value As ContactEntity) As Boolean
        Return MyBase.Contains(value)
    End Function

    Public Function IndexOf(ByVal value As ContactEntity) As Integer
        Return MyBase.IndexOf(value)
    End Function

    Public Sub Insert(ByVal index As Integer, ByVal value As ContactEntity)
        MyBase.Insert(index, value)
    End Sub

    Public Sub Remove(ByVal value As ContactEntity)
        MyBase.Remove(value)
    End Sub

    Public Shadows Sub CopyTo(ByVal array() As ContactEntity, ByVal index As Integer)
        MyBase.CopyTo(array, index)
    End Sub

    ''' <summary>
    ''' The new collection shares this one's owner, parent, properties, names and id, and differs
    ''' only in the condition from CreateCompositeFilter.
    ''' </summary>
    Public Shadows Function [Select](ByVal filter As FilterCondition) As ContactEntityCollection
        Dim compCon As FilterCondition = CreateCompositeFilter(filter)
        Return New ContactEntityCollection( _
            Parent, Properties, compCon, Owner, CommandName, _
            ParentParameterName, AddedParameterName, RemovedParameterName, Id)
    End Function

    ''' <summary>
    ''' The entity is given the collection's Owner along with its id.
    ''' </summary>
    Protected Overrides Function CreateTypedManager(ByVal id As Integer) As DataAwareManager
        Return New ContactEntity(id, Owner)
    End Function

#End Region
End Class
