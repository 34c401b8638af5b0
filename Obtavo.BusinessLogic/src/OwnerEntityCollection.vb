' Presents a GenericManagedEntityCollection as a list of OwnerEntity objects under one
' ManagerEntity. Each typed member forwards to the base: Item casts back to OwnerEntity, and
' Contains and IndexOf widen their argument to GenericEntity. The manager given at construction is
' read back as Manager when Select builds a filtered sibling, so subsets stay under the same
' manager. CreateTypedManager, by contrast, builds each OwnerEntity from its id alone and hands it
' no manager.
Imports Obtavo.DataAccess
Imports Obtavo.Common

Public Class OwnerEntityCollection
    Inherits GenericManagedEntityCollection

#Region "Constructors"

    Public Sub New(ByVal currentManager As ManagerEntity)
        ' Only the manager is supplied; the parent, command name, parameter names and id are
        ' Nothing, so this collection has no parent. The Protected Friend constructors set those
        ' values.
        MyClass.New(Nothing, currentManager, Nothing, Nothing, Nothing, Nothing, Nothing)
    End Sub

    Protected Friend Sub New(ByVal parent As DataAwareManager, _
        ByVal currentManager As ManagerEntity, _
       ByVal commandName As String, _
        ByVal parentParameterName As String, _
        ByVal addedParameterName As String, _
        ByVal removedParameterName As String, _
        ByVal guidId As String)

        MyBase.New(parent, currentManager, commandName, parentParameterName, addedParameterName, removedParameterName, guidId)

    End Sub

    ''' <summary>
    ''' Select uses this form, passing the data set, the filter condition and the manager along with
    ''' the command settings.
    ''' </summary>
    Protected Friend Sub New(ByVal parent As DataAwareManager, _
        ByVal newProperties As CommonDataSet, _
       ByVal condition As FilterCondition, _
        ByVal currentManager As ManagerEntity, _
        ByVal commandName As String, _
        ByVal parentParameterName As String, _
        ByVal addedParameterName As String, _
        ByVal removedParameterName As String, _
        ByVal guidId As String)

        MyBase.New(parent, newProperties, condition, currentManager, commandName, parentParameterName, addedParameterName, removedParameterName, guidId)

    End Sub

#End Region

#Region "Public Properties"

    'Returns the owner for the given index
    Default Public Overloads ReadOnly Property Item(ByVal index As Integer) As OwnerEntity
        Get
            ' Throws InvalidCastException if the base element is not an OwnerEntity; Nothing
            ' passes through as Nothing.
            Return CType(MyBase.Item(index), OwnerEntity)
        End Get
    End Property
#End Region

#Region "Protected Properties"
    ''' <summary>
    ''' Returns the type of owner the collection holds
    ''' </summary>
    Protected Overrides ReadOnly Property ManagerType() As System.Type
        Get
            ' Must match the class named in Item and created in CreateTypedManager.
            Return GetType(OwnerEntity)
        End Get
    End Property

    ''' <summary>
    ''' Returns the entity type of the owner the collection holds
    ''' </summary>
    Protected Overrides ReadOnly Property EntityTypeId() As GenericDBManager.EntityType
        Get
            Return GenericDBManager.EntityType.OwnerEntity
        End Get
    End Property
#End Region

#Region "Public Methods"

    Public Overloads Sub Add(ByVal value As OwnerEntity)

        MyBase.Add(value)

    End Sub

    Public Overloads Function Contains(ByVal value As OwnerEntity) As Boolean
        ' The upcast makes the call bind to the base overload that takes a GenericEntity.
        Return MyBase.Contains(CType(value, GenericEntity))
    End Function

    Public Overloads Function IndexOf(ByVal value As OwnerEntity) As Integer
        Return MyBase.IndexOf(CType(value, GenericEntity))
    End Function

    Public Overloads Sub Insert(ByVal index As Integer, ByVal value As OwnerEntity)
        MyBase.Insert(index, value)

    End Sub

    Public Overloads Sub Remove(ByVal value As OwnerEntity)

        MyBase.Remove(value)
    End Sub

    Public Overloads Sub CopyTo(ByVal array() As OwnerEntity, ByVal index As Integer)
        MyBase.CopyTo(array, index)
    End Sub

    Public Overloads Function [Select](ByVal filter As FilterCondition) As OwnerEntityCollection
        Dim subset As OwnerEntityCollection

        ' CreateCompositeFilter derives the subset's condition from the argument; Me.Manager is
        ' passed on below, so the subset keeps this collection's manager.
        Dim compositeFilter As FilterCondition = CreateCompositeFilter(filter)

        'Load data
        subset = New OwnerEntityCollection(Me.Parent, Me.Properties, compositeFilter, Me.Manager, Me.CommandName, Me.ParentParameterName, Me.AddedParameterName, Me.RemovedParameterName, Me.Id)

        Return subset
    End Function
#End Region

#Region "Protected Methods"
    Protected Overrides Function CreateTypedManager(ByVal id As Integer) As DataAwareManager
        ' Unlike Select, this does not pass Manager; the entity gets only its id.
        Return New OwnerEntity(id)
    End Function
#End Region

End Class
