''' <summary>
''' Wraps GenericEntityCollection as a list of DescriptionEntity, with typed indexer and list
''' overloads. The overridden properties give the base the element class and a fixed entity-type
''' code. CreateTypedManager builds each element from an id and attaches the collection's parent
''' only when that parent is an ItemEntity. Select creates a filtered collection that keeps the same
''' parent, data set, command names and Id. This shapes how elements it creates are linked.
''' </summary>
Public Class DescriptionEntityCollection
    Inherits GenericEntityCollection

#Region " Properties "

    Default Public Shadows ReadOnly Property Item(ByVal index As Integer) As DescriptionEntity
        Get
            ' A stored element that is not a DescriptionEntity makes DirectCast raise
            ' InvalidCastException.
            Return DirectCast(MyBase.Item(index), DescriptionEntity)
        End Get
    End Property

    Protected Overrides ReadOnly Property ManagerType() As System.Type
        Get
            Return GetType(DescriptionEntity)
        End Get
    End Property

    Protected Overrides ReadOnly Property EntityTypeId() As Obtavo.DataAccess.GenericDBManager.EntityType
        Get
            ' The value 73 is cast to the enum with no check that the enum defines it.
            Return CType(73, Obtavo.DataAccess.GenericDBManager.EntityType)
        End Get
    End Property

#End Region

#Region " Constructors "

    Public Sub New()
        ' Six Nothing arguments bind to the six-parameter base constructor, not the
        ' eight-parameter one the sibling collections call, so no data set or filter condition is
        ' passed.
        MyBase.New(Nothing, Nothing, Nothing, Nothing, Nothing, Nothing)
    End Sub

    Protected Friend Sub New(ByVal parent As DataAwareManager, _
                             ByVal commandName As String, _
                             ByVal parentParameterName As String, _
                             ByVal addedParameterName As String, _
                             ByVal removedParameterName As String, _
                             ByVal guidId As String)
        MyBase.New(parent, commandName, parentParameterName, addedParameterName, removedParameterName, guidId)
    End Sub

    Protected Friend Sub New(ByVal parent As DataAwareManager, _
                             ByVal newProperties As Common.CommonDataSet, _
                             ByVal condition As Common.FilterCondition, _
                             ByVal commandName As String, _
                             ByVal parentParameterName As String, _
                             ByVal addedParameterName As String, _
                             ByVal removedParameterName As String, _
                             ByVal guidId As String)
        MyBase.New(parent, newProperties, condition, commandName, parentParameterName, addedParameterName, removedParameterName, guidId)
    End Sub

#End Region

#Region " Overloaded Methods"

    Public Overloads Sub Add(ByVal value As DescriptionEntity)
        ' The upcast makes the call bind to the base overload that takes a GenericEntity.
        MyBase.Add(CType(value, GenericEntity))
    End Sub

    Public Overloads Function Contains(ByVal value As DescriptionEntity) As Boolean
        Return MyBase.Contains(value)
    End Function

    Public Overloads Function IndexOf(ByVal value As DescriptionEntity) As Integer
        Return MyBase.IndexOf(CType(value, GenericEntity))
    End Function

    Public Overloads Sub Insert(ByVal index As Integer, ByVal value As DescriptionEntity)
        MyBase.Insert(index, CType(value, GenericEntity))
    End Sub

    Public Overloads Sub Remove(ByVal value As DescriptionEntity)
        MyBase.Remove(CType(value, GenericEntity))
    End Sub

    Public Overloads Sub CopyTo(ByVal array As DescriptionEntity(), _
                                    ByVal index As Integer)
        MyBase.CopyTo(array, index)
    End Sub

#End Region

#Region " Methods "

    Public Function [Select](ByVal filter As Common.FilterCondition) As DescriptionEntityCollection
        Dim compFilter As Common.FilterCondition = CreateCompositeFilter(filter)
        ' CreateCompositeFilter combines filter with this collection's condition. The new
        ' collection reuses Parent, Properties, the command and parameter names and Id.
        [Select] = New DescriptionEntityCollection(Parent, Properties, compFilter, _
                                                  CommandName, ParentParameterName, _
                                                  AddedParameterName, RemovedParameterName, _
                                                  Id)
    End Function

    Protected Overrides Function CreateTypedManager(ByVal id As Integer) As DataAwareManager
        ' TypeOf returns False when Parent is Nothing, so a collection built with the public
        ' constructor always takes the Else branch.
        If TypeOf Parent Is ItemEntity Then
            ' Passing the parent links the description to its ItemEntity. The CType narrows Parent
            ' from DataAwareManager to GenericEntity and succeeds only if the parent object is
            ' one.
            Dim itemDesc As New DescriptionEntity(id, CType(Parent, GenericEntity))
            Return itemDesc
        Else
            ' For a parent of any other type, or none, the description is built from its id alone.
            Return New DescriptionEntity(id)
        End If
    End Function

#End Region

End Class
