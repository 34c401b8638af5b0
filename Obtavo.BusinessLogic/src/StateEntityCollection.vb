''' <summary>
''' Gives a StateEntity-typed view of GenericEntityCollection, with no owner. Typed members cast
''' what the base returns or narrow their argument before calling MyBase. ManagerType, EntityTypeId
''' and CreateTypedManager tell the base class the element type, its EntityType code and how to make
''' a StateEntity from an id. Select builds a collection that shares this one's parent, Properties,
''' command and parameter names and Id, with a condition from CreateCompositeFilter.
''' </summary>
Public Class StateEntityCollection
    Inherits GenericEntityCollection
    Default Public Overloads ReadOnly Property Item(ByVal index As Integer) As StateEntity
        Get
            ' If the element at index is not a StateEntity, CType throws InvalidCastException.
            Return CType(MyBase.Item(index), StateEntity)
        End Get
    End Property
    Protected Overrides ReadOnly Property ManagerType() As System.Type
        Get
            Return GetType(StateEntity)
        End Get
    End Property
    Protected Overrides ReadOnly Property EntityTypeId() As Obtavo.DataAccess.GenericDBManager.EntityType
        'Inheritance is a pain, because we still need to dimension the readonly property here.
        Get
            Return DataAccess.GenericDBManager.EntityType.StateEntity
        End Get
    End Property
    Public Sub New()
        ' The eight Nothing arguments match the eight-parameter constructor, so this form also
        ' passes Nothing for newProperties and condition, not only for parent and the names.
        Me.New(Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing)
    End Sub
    Protected Friend Sub New(ByVal parent As DataAwareManager, ByVal commandName As String, ByVal parentParameterName As String, ByVal addedParameterName As String, ByVal removedParameterName As String, ByVal guidId As String)
        MyBase.New(parent, commandName, parentParameterName, addedParameterName, removedParameterName, guidId)
    End Sub
    Protected Friend Sub New(ByVal parent As DataAwareManager, ByVal newProperties As Common.CommonDataSet, ByVal condition As Common.FilterCondition, ByVal commandName As String, ByVal parentParameterName As String, ByVal addedParameterName As String, ByVal removedParameterName As String, ByVal guidId As String)
        MyBase.New(parent, newProperties, condition, commandName, parentParameterName, addedParameterName, removedParameterName, guidId)
    End Sub
    Public Overloads Sub Add(ByVal value As StateEntity)
        ' The cast to GenericEntity selects the base overload for that type.
        MyBase.Add(CType(value, GenericEntity))
    End Sub
    Public Overloads Function Contains(ByVal value As StateEntity) As Boolean
        Return MyBase.Contains(value)
    End Function
    Public Overloads Function IndexOf(ByVal value As StateEntity) As Integer
        Return MyBase.IndexOf(value)
    End Function
    Public Overloads Sub Insert(ByVal index As Integer, ByVal value As StateEntity)
        MyBase.Insert(index, value)
    End Sub
    Public Overloads Sub Remove(ByVal value As StateEntity)
        MyBase.Remove(CType(value, GenericEntity))
    End Sub
    Public Overloads Sub CopyTo(ByVal array() As StateEntity, ByVal index As Integer)
        MyBase.CopyTo(array, index)
    End Sub
    Public Shadows Function [Select](ByVal filter As Common.FilterCondition) As StateEntityCollection
        ' The result is constructed with this collection's Properties reference; only the
        ' condition from CreateCompositeFilter sets it apart.
        Dim condition As Common.FilterCondition = CreateCompositeFilter(filter)
        Return New StateEntityCollection(Parent, Properties, condition, CommandName, ParentParameterName, AddedParameterName, RemovedParameterName, Id)
    End Function
    Protected Overrides Function CreateTypedManager(ByVal id As Integer) As DataAwareManager
        ' StateEntity is created from the id alone.
        Return New StateEntity(id)
    End Function
End Class
