' Wraps GenericOwnedEntityCollection as a collection of WorkOrderEntryEntity tied to one
' OwnerEntity. Storage and data access stay in the base. The typed members here cast or forward to
' MyBase. ManagerType and EntityTypeId name the entity class and its database type id for the
' base. CreateTypedManager builds each entry with this collection's Owner, and Select carries
' Owner, Parent, Properties, command and parameter names and Id into a filtered collection, so the
' owner follows every derived view.
Imports Obtavo.DataAccess
Imports Obtavo.Common

Public Class WorkOrderEntryEntityCollection
    Inherits GenericOwnedEntityCollection

#Region " Properties "

    Default Public Shadows ReadOnly Property Item(ByVal index As Integer) As WorkOrderEntryEntity
        Get
            ' An element that is not a WorkOrderEntryEntity makes CType throw
            ' InvalidCastException. Code holding a base reference reaches the base Item, since
            ' this one is Shadows.
            Return CType(MyBase.Item(index), WorkOrderEntryEntity)
        End Get
    End Property

    Protected Overrides ReadOnly Property ManagerType() As System.Type
        Get
            Return GetType(WorkOrderEntryEntity)
        End Get
    End Property

    Protected Overrides ReadOnly Property EntityTypeId() As DataAccess.GenericDBManager.EntityType
        Get
            Return GenericDBManager.EntityType.WorkOrderEntryEntity
        End Get
    End Property

#End Region

#Region " Constructors "

    Public Sub New(ByVal currentOwner As OwnerEntity)
        ' Everything except the owner is Nothing, so the collection has an owner but no parent
        ' manager or command names.
        MyClass.New(Nothing, currentOwner, Nothing, Nothing, Nothing, Nothing, Nothing)
    End Sub

    Protected Friend Sub New( _
        ByVal parent As DataAwareManager, _
        ByVal currentOwner As OwnerEntity, _
        ByVal commandName As String, _
        ByVal parentParameterName As String, _
        ByVal addedParameterName As String, _
        ByVal removedParameterName As String, _
        ByVal guidId As String)

        MyBase.New(parent, currentOwner, commandName, parentParameterName, addedParameterName, removedParameterName, guidId)
    End Sub

    Protected Friend Sub New( _
        ByVal parent As DataAwareManager, _
        ByVal newProperties As CommonDataSet, _
        ByVal condition As FilterCondition, _
        ByVal currentOwner As OwnerEntity, _
        ByVal commandName As String, _
        ByVal parentParameterName As String, _
        ByVal addedParameterName As String, _
        ByVal removedParameterName As String, _
        ByVal guidId As String)

        MyBase.New(parent, newProperties, condition, currentOwner, commandName, parentParameterName, addedParameterName, removedParameterName, guidId)
    End Sub

#End Region

#Region " Methods "

    Public Sub Add(ByVal value As WorkOrderEntryEntity)
        MyBase.Add(value)
    End Sub

    ''' <summary>
    ''' Declared Overloads, so the base Contains overloads stay callable alongside this one.
    ''' </summary>
    Public Overloads Function Contains(ByVal value As WorkOrderEntryEntity) As Boolean
        Return MyBase.Contains(value)
    End Function

    Public Function IndexOf(ByVal value As WorkOrderEntryEntity) As Integer
        Return MyBase.IndexOf(value)
    End Function

    Public Sub Insert(ByVal index As Integer, ByVal value As WorkOrderEntryEntity)
        MyBase.Insert(index, value)
    End Sub

    ''' <summary>
    ''' Overloads keeps the base Remove overloads visible. Add, which lacks the modifier, hides the
    ''' base Add by name instead.
    ''' </summary>
    Public Overloads Sub Remove(ByVal value As WorkOrderEntryEntity)
        MyBase.Remove(value)
    End Sub

    Public Sub CopyTo(ByVal array As WorkOrderEntryEntity(), ByVal index As Integer)
        MyBase.CopyTo(array, index)
    End Sub

    Public Shadows Function [Select](ByVal filter As FilterCondition) As WorkOrderEntryEntityCollection
        Dim compositeFilter As FilterCondition = CreateCompositeFilter(filter)
        ' The new collection gets the condition from CreateCompositeFilter and the same Owner, so
        ' entries it creates belong to that owner too.
        Return New WorkOrderEntryEntityCollection( _
            Parent, _
            Properties, _
            compositeFilter, _
            Owner, _
            CommandName, _
            ParentParameterName, _
            AddedParameterName, _
            RemovedParameterName, _
            Id)
    End Function

    Protected Overrides Function CreateTypedManager(ByVal id As Integer) As DataAwareManager
        ' Pairs the id with this collection's Owner. If the collection was built with Nothing as
        ' owner, the entry receives Nothing.
        Return New WorkOrderEntryEntity(id, Owner)
    End Function

#End Region

End Class
