' Builds a WizardStateTypeEntity-typed collection on top of GenericEntityCollection, which holds
' the elements and talks to the database. Item casts the base result to WizardStateTypeEntity, and
' Add, Contains, IndexOf, Insert, Remove and CopyTo pass typed arguments straight to MyBase. The
' three overrides tell the base the entity class, its database type id and how to create an
' element from an id. Select yields another collection of this type that shares the parent,
' properties, command names and Id, with a composite filter.
Imports Obtavo.DataAccess
Imports Obtavo.Common

Public Class WizardStateTypeEntityCollection
    Inherits GenericEntityCollection

#Region " Properties "

    Default Public Shadows ReadOnly Property Item(ByVal index As Integer) As WizardStateTypeEntity
        Get
            ' CType throws InvalidCastException if the stored element is of another type. Being
            ' Shadows, this property is bypassed when the collection is used through a base-class
            ' reference.
            Return CType(MyBase.Item(index), WizardStateTypeEntity)
        End Get
    End Property

    Protected Overrides ReadOnly Property ManagerType() As System.Type
        Get
            Return GetType(WizardStateTypeEntity)
        End Get
    End Property

    Protected Overrides ReadOnly Property EntityTypeId() As DataAccess.GenericDBManager.EntityType
        Get
            Return GenericDBManager.EntityType.WizardStateTypeEntity
        End Get
    End Property

#End Region

#Region " Constructors "

    Public Sub New()
        ' Calls the six-argument constructor with Nothing in every slot, leaving the collection
        ' without parent, commands or guid id.
        MyClass.New(Nothing, Nothing, Nothing, Nothing, Nothing, Nothing)
    End Sub

    Protected Friend Sub New( _
        ByVal parent As DataAwareManager, _
        ByVal commandName As String, _
        ByVal parentParameterName As String, _
        ByVal addedParameterName As String, _
        ByVal removedParameterName As String, _
        ByVal guidId As String)

        MyBase.New(parent, commandName, parentParameterName, addedParameterName, removedParameterName, guidId)
    End Sub

    Protected Friend Sub New( _
        ByVal parent As DataAwareManager, _
        ByVal newProperties As CommonDataSet, _
        ByVal condition As FilterCondition, _
        ByVal commandName As String, _
        ByVal parentParameterName As String, _
        ByVal addedParameterName As String, _
        ByVal removedParameterName As String, _
        ByVal guidId As String)

        MyBase.New(parent, newProperties, condition, commandName, parentParameterName, addedParameterName, removedParameterName, guidId)
    End Sub

#End Region

#Region " Methods "

    Public Sub Add(ByVal value As WizardStateTypeEntity)
        MyBase.Add(value)
    End Sub

    Public Function Contains(ByVal value As WizardStateTypeEntity) As Boolean
        Return MyBase.Contains(value)
    End Function

    Public Function IndexOf(ByVal value As WizardStateTypeEntity) As Integer
        Return MyBase.IndexOf(value)
    End Function

    Public Sub Insert(ByVal index As Integer, ByVal value As WizardStateTypeEntity)
        MyBase.Insert(index, value)
    End Sub

    Public Sub Remove(ByVal value As WizardStateTypeEntity)
        MyBase.Remove(value)
    End Sub

    ''' <summary>
    ''' Copying starts at the given index of the destination array, which must have room for all
    ''' elements from there on.
    ''' </summary>
    Public Sub CopyTo(ByVal array As WizardStateTypeEntity(), ByVal index As Integer)
        MyBase.CopyTo(array, index)
    End Sub

    Public Shadows Function [Select](ByVal filter As FilterCondition) As WizardStateTypeEntityCollection
        ' CreateCompositeFilter turns the caller's filter into the condition given to the new
        ' collection. This collection itself is not changed.
        Dim compositeFilter As FilterCondition = CreateCompositeFilter(filter)
        Return New WizardStateTypeEntityCollection( _
            Parent, _
            Properties, _
            compositeFilter, _
            CommandName, _
            ParentParameterName, _
            AddedParameterName, _
            RemovedParameterName, _
            Id)
    End Function

    Protected Overrides Function CreateTypedManager(ByVal id As Integer) As DataAwareManager
        ' The entity is made from its id only.
        Return New WizardStateTypeEntity(id)
    End Function

#End Region

End Class
