''' <summary>
''' Gives a typed view of GenericEntityCollection for ServiceEntity items, with no owner. Typed
''' members either cast what the base returns or pass their ServiceEntity argument to MyBase. The
''' overrides report the element type and EntityType code, and CreateTypedManager makes a
''' ServiceEntity for a given id. Select creates another collection over the same parent,
''' Properties, command and parameter names and Id, with a condition from CreateCompositeFilter.
''' </summary>
Public Class ServiceEntityCollection
    Inherits GenericEntityCollection
    Default Public Overloads ReadOnly Property Item(ByVal index As Integer) As ServiceEntity
        Get
            ' An element of another type at this index makes CType throw InvalidCastException.
            Return CType(MyBase.Item(index), ServiceEntity)
        End Get
    End Property
    Protected Overrides ReadOnly Property ManagerType() As System.Type
        Get
            Return GetType(ServiceEntity)
        End Get
    End Property
    Protected Overrides ReadOnly Property EntityTypeId() As Obtavo.DataAccess.GenericDBManager.EntityType
        Get
            Return DataAccess.GenericDBManager.EntityType.ServiceEntity
        End Get
    End Property
    Public Sub New()
        ' All six arguments are Nothing, so a collection made with New() has no parent, command
        ' name, parameter names or id.
        Me.New(Nothing, Nothing, Nothing, Nothing, Nothing, Nothing)
    End Sub
    Protected Friend Sub New(ByVal parent As DataAwareManager, ByVal commandName As String, ByVal parentParameterName As String, ByVal addedParameterName As String, ByVal removedParameterName As String, ByVal guidId As String)
        MyBase.New(parent, commandName, parentParameterName, addedParameterName, removedParameterName, guidId)
    End Sub
    Protected Friend Sub New(ByVal parent As DataAwareManager, ByVal newProperties As Common.CommonDataSet, ByVal condition As Common.FilterCondition, ByVal commandName As String, ByVal parentParameterName As String, ByVal addedParameterName As String, ByVal removedParameterName As String, ByVal guidId As String)
        MyBase.New(parent, newProperties, condition, commandName, parentParameterName, addedParameterName, removedParameterName, guidId)
    End Sub
    Public Overloads Sub Add(ByVal value As ServiceEntity)
        ' The explicit cast sends the call to the base Add that takes GenericEntity.
        MyBase.Add(CType(value, GenericEntity))
    End Sub
    Public Overloads Function Contains(ByVal value As ServiceEntity) As Boolean
        Return MyBase.Contains(value)
    End Function
    Public Overloads Function IndexOf(ByVal value As ServiceEntity) As Integer
        Return MyBase.IndexOf(value)
    End Function
    Public Overloads Sub Insert(ByVal index As Integer, ByVal value As ServiceEntity)
        MyBase.Insert(index, value)
    End Sub
    Public Overloads Sub Remove(ByVal value As ServiceEntity)
        MyBase.Remove(CType(value, GenericEntity))
    End Sub
    Public Overloads Sub CopyTo(ByVal array() As ServiceEntity, ByVal index As Integer)
        MyBase.CopyTo(array, index)
    End Sub
    Public Shadows Function [Select](ByVal filter As Common.FilterCondition) As ServiceEntityCollection
        ' Shadows replaces the base Select for callers holding this type; the result shares this
        ' collection's Properties reference.
        Dim condition As Common.FilterCondition = CreateCompositeFilter(filter)
        Return New ServiceEntityCollection(Parent, Properties, condition, CommandName, ParentParameterName, AddedParameterName, RemovedParameterName, Id)
    End Function
    Protected Overrides Function CreateTypedManager(ByVal id As Integer) As DataAwareManager
        ' Each entity the base class asks for is a ServiceEntity built from the id.
        Return New ServiceEntity(id)
    End Function
End Class
