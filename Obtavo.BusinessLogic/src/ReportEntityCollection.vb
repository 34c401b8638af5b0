''' <summary>
''' Wraps GenericEntityCollection as a list typed to ReportTypeEntity, with no owner involved. The
''' public members cast base results to ReportTypeEntity, or take ReportTypeEntity arguments, and
''' then pass the work to MyBase. ManagerType, EntityTypeId and CreateTypedManager supply the
''' element type, its EntityType code and new ReportTypeEntity instances built from an id. Select
''' creates another collection with the same parent, Properties, command and parameter names and Id,
''' but with a condition from CreateCompositeFilter.
''' </summary>
Public Class ReportEntityCollection
    Inherits GenericEntityCollection
    Default Public Overloads ReadOnly Property Item(ByVal index As Integer) As ReportTypeEntity
        Get
            ' CType raises InvalidCastException when the element at index is not a
            ' ReportTypeEntity.
            Return CType(MyBase.Item(index), ReportTypeEntity)
        End Get
    End Property
    Protected Overrides ReadOnly Property ManagerType() As System.Type
        Get
            Return GetType(ReportTypeEntity)
        End Get
    End Property
    Protected Overrides ReadOnly Property EntityTypeId() As Obtavo.DataAccess.GenericDBManager.EntityType
        Get
            Return DataAccess.GenericDBManager.EntityType.ReportTypeEntity
        End Get
    End Property
    Public Sub New()
        ' The six Nothing arguments match the six-parameter constructor, leaving parent, command
        ' name, parameter names and id unset.
        Me.New(Nothing, Nothing, Nothing, Nothing, Nothing, Nothing)
    End Sub
    Protected Friend Sub New(ByVal parent As DataAwareManager, ByVal commandName As String, ByVal parentParameterName As String, ByVal addedParameterName As String, ByVal removedParameterName As String, ByVal guidId As String)
        MyBase.New(parent, commandName, parentParameterName, addedParameterName, removedParameterName, guidId)
    End Sub
    Protected Friend Sub New(ByVal parent As DataAwareManager, ByVal newProperties As Common.CommonDataSet, ByVal condition As Common.FilterCondition, ByVal commandName As String, ByVal parentParameterName As String, ByVal addedParameterName As String, ByVal removedParameterName As String, ByVal guidId As String)
        MyBase.New(parent, newProperties, condition, commandName, parentParameterName, addedParameterName, removedParameterName, guidId)
    End Sub
    Public Overloads Sub Add(ByVal value As ReportTypeEntity)
        ' The cast to GenericEntity selects the base overload for that type.
        MyBase.Add(CType(value, GenericEntity))
    End Sub
    Public Overloads Function Contains(ByVal value As ReportTypeEntity) As Boolean
        Return MyBase.Contains(value)
    End Function
    Public Overloads Function IndexOf(ByVal value As ReportTypeEntity) As Integer
        Return MyBase.IndexOf(value)
    End Function
    Public Overloads Sub Insert(ByVal index As Integer, ByVal value As ReportTypeEntity)
        MyBase.Insert(index, value)
    End Sub
    Public Overloads Sub Remove(ByVal value As ReportTypeEntity)
        MyBase.Remove(CType(value, GenericEntity))
    End Sub
    Public Overloads Sub CopyTo(ByVal array() As ReportTypeEntity, ByVal index As Integer)
        MyBase.CopyTo(array, index)
    End Sub
    Public Shadows Function [Select](ByVal filter As Common.FilterCondition) As ReportEntityCollection
        ' The new collection is built with this one's Properties reference, so both use one data
        ' set and differ only by condition.
        Dim condition As Common.FilterCondition = CreateCompositeFilter(filter)
        Return New ReportEntityCollection(Parent, Properties, condition, CommandName, ParentParameterName, AddedParameterName, RemovedParameterName, Id)
    End Function
    Protected Overrides Function CreateTypedManager(ByVal id As Integer) As DataAwareManager
        ' Creates the entity from its id alone, because this collection has no owner to pass on.
        Return New ReportTypeEntity(id)
    End Function
End Class
