' Presents a GenericOwnedEntityCollection as a list of PackageTypeEntity objects that belong to
' one OwnerEntity. Each typed member forwards to the base, with Item casting back and Contains and
' IndexOf widening their argument to GenericEntity. The owner given at construction is read back
' as Owner both when CreateTypedManager builds an entity from an id and when Select builds a
' filtered sibling collection. ManagerType and EntityTypeId tell the base which class and entity
' type it holds. In this class the filter passed to Select is optional.
Imports System.xml
Imports Obtavo.DataAccess
Imports Obtavo.Common

Public Class PackageTypeEntityCollection
    Inherits GenericOwnedEntityCollection

#Region "Constructors"
    Public Sub New(ByVal currentOwner As OwnerEntity)
        ' Only the owner is given; the parent, command name, parameter names and id are Nothing,
        ' so this collection has no parent.
        MyClass.New(Nothing, currentOwner, Nothing, Nothing, Nothing, Nothing, Nothing)
    End Sub

    Protected Friend Sub New(ByVal parent As DataAwareManager, _
        ByVal currentOwner As OwnerEntity, _
       ByVal commandName As String, _
       ByVal parentParameterName As String, _
       ByVal addedParameterName As String, _
       ByVal removedParameterName As String, _
       ByVal guidId As String)

        MyBase.New(parent, currentOwner, commandName, parentParameterName, addedParameterName, removedParameterName, guidId)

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

        MyBase.New(parent, newProperties, condition, currentOwner, commandName, parentParameterName, addedParameterName, removedParameterName, guidId)

    End Sub

#End Region

#Region "Public Properties"
    Default Public Overloads ReadOnly Property Item(ByVal index As Integer) As PackageTypeEntity
        Get
            ' Throws InvalidCastException if the stored element is of another class; a Nothing
            ' element is returned as Nothing.
            Return CType(MyBase.Item(index), PackageTypeEntity)
        End Get
    End Property
#End Region

#Region "Protected Properties"
    ''' <summary>
    ''' Returns the type of package type the collection holds
    ''' </summary>
    Protected Overrides ReadOnly Property ManagerType() As System.Type
        Get
            ' Kept consistent with the cast in Item and the class built in CreateTypedManager.
            Return GetType(PackageTypeEntity)
        End Get
    End Property

    ''' <summary>
    ''' Returns the entity type of the package type the collection holds
    ''' </summary>
    Protected Overrides ReadOnly Property EntityTypeId() As GenericDBManager.EntityType
        Get
            Return GenericDBManager.EntityType.PackageTypeEntity
        End Get
    End Property

#End Region

#Region "Public Methods"
    Public Overloads Sub Add(ByVal value As PackageTypeEntity)

        MyBase.Add(value)

    End Sub

    Public Overloads Function Contains(ByVal value As PackageTypeEntity) As Boolean
        ' Widening to GenericEntity binds the call to the base overload for that type.
        Return MyBase.Contains(CType(value, GenericEntity))
    End Function

    Public Overloads Function IndexOf(ByVal value As PackageTypeEntity) As Integer
        Return MyBase.IndexOf(CType(value, GenericEntity))
    End Function

    Public Overloads Sub Insert(ByVal index As Integer, ByVal value As PackageTypeEntity)


        MyBase.Insert(index, value)

    End Sub

    Public Overloads Sub Remove(ByVal value As PackageTypeEntity)

        MyBase.Remove(value)
    End Sub

    Public Overloads Sub CopyTo(ByVal array() As PackageTypeEntity, ByVal index As Integer)
        MyBase.CopyTo(array, index)
    End Sub


    ''' <summary>
    ''' The filter is optional here. Calling Select() hands Nothing to CreateCompositeFilter, so the
    ''' subset's condition then depends on how that method treats a missing filter.
    ''' </summary>
    Public Overloads Function [Select](Optional ByVal filter As FilterCondition = Nothing) As PackageTypeEntityCollection
        Dim subset As PackageTypeEntityCollection

        ' The subset is built with the condition CreateCompositeFilter derives, and Me.Owner is
        ' passed on so it keeps this owner.
        Dim compositeFilter As FilterCondition = CreateCompositeFilter(filter)

        'Load data
        subset = New PackageTypeEntityCollection(Me.Parent, Me.Properties, compositeFilter, Me.Owner, Me.CommandName, Me.ParentParameterName, Me.AddedParameterName, Me.RemovedParameterName, Me.Id)

        Return subset
    End Function
#End Region

#Region "Protected Methods"
    Protected Overrides Function CreateTypedManager(ByVal id As Integer) As DataAwareManager
        ' Passes Owner after the id, tying each new entity to this collection's owner.
        Return New PackageTypeEntity(id, Owner)
    End Function
#End Region

End Class
