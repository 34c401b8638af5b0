''' <summary>
''' Exposes GenericEntityCollection as a collection of CycleCountingEntity. It has typed members
''' that cast on the way out and upcast on the way in. The base class gets the element class and a
''' fixed entity-type code from the overridden properties. It makes each element from a database id
''' through CreateTypedManager. Select creates another collection bound to the same parent, data
''' set, command names and Id, with the caller's filter combined into the current condition. The
''' public constructor yields an unbound collection; the Friend constructors attach it to a parent's
''' command and parameter names.
''' </summary>
Public Class CycleCountingEntityCollection
    Inherits GenericEntityCollection

#Region " Properties "


    Default Public Shadows ReadOnly Property Item(ByVal index As Integer) As CycleCountingEntity
        Get
            ' An element that is not a CycleCountingEntity makes DirectCast raise
            ' InvalidCastException.
            Return DirectCast(MyBase.Item(index), CycleCountingEntity)
        End Get
    End Property

    Protected Overrides ReadOnly Property ManagerType() As System.Type
        Get
            Return GetType(CycleCountingEntity)
        End Get
    End Property

    Protected Overrides ReadOnly Property EntityTypeId() As Obtavo.DataAccess.GenericDBManager.EntityType
        Get
            ' The value 30 is cast to the enum with no check that the enum defines it.
            Return CType(30, Obtavo.DataAccess.GenericDBManager.EntityType)
        End Get
    End Property

#End Region


#Region " Constructors "

    Public Sub New()
        ' Eight Nothing arguments pick the eight-parameter base constructor, so the collection has
        ' no parent, properties, condition or command.
        MyBase.New(Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing)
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
        ' Unlike the six-argument overload, this one also forwards a data set and a filter
        ' condition, which Select uses to build narrowed collections.
        MyBase.new(parent, newProperties, condition, commandName, parentParameterName, addedParameterName, removedParameterName, guidId)
    End Sub

#End Region

#Region " Overloaded Methods"

    Public Overloads Sub Add(ByVal value As CycleCountingEntity)
        MyBase.Add(CType(value, GenericEntity))
    End Sub

    Public Overloads Function Contains(ByVal value As CycleCountingEntity) As Boolean
        ' No explicit cast is needed here because the argument widens to the base parameter type
        ' implicitly.
        Return MyBase.Contains(value)
    End Function

    Public Overloads Function IndexOf(ByVal value As CycleCountingEntity) As Integer
        Return MyBase.IndexOf(CType(value, GenericEntity))
    End Function

    Public Overloads Sub Insert(ByVal index As Integer, ByVal value As CycleCountingEntity)
        MyBase.Insert(index, CType(value, GenericEntity))
    End Sub

    Public Overloads Sub Remove(ByVal value As CycleCountingEntity)
        MyBase.Remove(CType(value, GenericEntity))
    End Sub

    Public Overloads Sub CopyTo(ByVal array As CycleCountingEntity(), _
                                    ByVal index As Integer)
        MyBase.CopyTo(array, index)
    End Sub

#End Region

#Region " Methods "

    Public Function [Select](ByVal filter As Common.FilterCondition) As CycleCountingEntityCollection
        Dim compFilter As Common.FilterCondition = CreateCompositeFilter(filter)
        ' CreateCompositeFilter merges filter into this collection's condition. The new collection
        ' reuses Parent, Properties, CommandName, the three parameter names and Id.
        [Select] = New CycleCountingEntityCollection(Parent, Properties, compFilter, _
                                                   CommandName, ParentParameterName, _
                                                   AddedParameterName, RemovedParameterName, _
                                                   Id)
    End Function

    Protected Overrides Function CreateTypedManager(ByVal id As Integer) As DataAwareManager
        ' Each CycleCountingEntity is made from its id only, with no parent passed from this
        ' collection.
        Return New CycleCountingEntity(id)
    End Function

#End Region

End Class
