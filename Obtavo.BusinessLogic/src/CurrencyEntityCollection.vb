''' <summary>
''' Gives a CurrencyEntity-typed face to GenericEntityCollection. The indexer and the Add, Contains,
''' IndexOf, Insert, Remove and CopyTo overloads forward to the base after upcasting. The two
''' overridden properties tell the base which element class and which fixed entity-type code belong
''' to it. CreateTypedManager turns a database id into a CurrencyEntity. Select returns a new
''' collection that keeps the parent, data set, command and parameter names and Id, under a combined
''' filter.
''' </summary>
Public Class CurrencyEntityCollection
    Inherits GenericEntityCollection

#Region " Properties "


    Default Public Shadows ReadOnly Property Item(ByVal index As Integer) As CurrencyEntity
        Get
            ' The cast fails with InvalidCastException, not Nothing, when the element at index is
            ' not a CurrencyEntity.
            Return DirectCast(MyBase.Item(index), CurrencyEntity)
        End Get
    End Property

    Protected Overrides ReadOnly Property EntityTypeId() As Obtavo.DataAccess.GenericDBManager.EntityType
        Get
            ' Converting 60 with CType does no enum range check; the number passes through as
            ' written.
            Return CType(60, Obtavo.DataAccess.GenericDBManager.EntityType)
        End Get
    End Property

    Protected Overrides ReadOnly Property ManagerType() As System.Type
        Get
            Return GetType(CurrencyEntity)
        End Get
    End Property

#End Region

#Region " Constructors "

    Public Sub New()
        ' Passing Nothing for every one of the eight arguments binds to the eight-parameter base
        ' constructor and leaves the collection unattached to any parent or command.
        MyBase.New(Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing)
    End Sub

    Protected Friend Sub New(ByVal parent As DataAwareManager, _
                             ByVal commandName As String, _
                             ByVal parentParameterName As String, _
                             ByVal addedParameterName As String, _
                             ByVal removedParameterName As String, _
                             ByVal guidId As String)
        ' This overload sends no data set or filter condition; only the parent, command name,
        ' parameter names and id reach the base.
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

#Region " Methods "

    Public Overloads Sub Add(ByVal value As CurrencyEntity)
        ' The upcast makes the call bind to the base overload that takes a GenericEntity.
        MyBase.Add(CType(value, GenericEntity))
    End Sub

    Public Overloads Function Contains(ByVal value As CurrencyEntity) As Boolean
        Return MyBase.Contains(value)
    End Function

    Public Overloads Function IndexOf(ByVal value As CurrencyEntity) As Integer
        Return MyBase.IndexOf(CType(value, GenericEntity))
    End Function

    Public Overloads Sub Insert(ByVal index As Integer, ByVal value As CurrencyEntity)
        MyBase.Insert(index, CType(value, GenericEntity))
    End Sub

    Public Overloads Sub Remove(ByVal value As CurrencyEntity)
        MyBase.Remove(CType(value, GenericEntity))
    End Sub

    Public Overloads Sub CopyTo(ByVal array As CurrencyEntity(), _
                                    ByVal index As Integer)
        ' The typed array is handed to the base as is. Arrays are covariant, so CurrencyEntity()
        ' is accepted where the base expects a wider element type.
        MyBase.CopyTo(array, index)
    End Sub


    Public Function [Select](ByVal filter As Common.FilterCondition) As CurrencyEntityCollection
        Dim compFilter As Common.FilterCondition = CreateCompositeFilter(filter)
        ' The result is a separate collection. Its condition is CreateCompositeFilter's merge of
        ' filter with this one's, and it carries the same Parent, Properties, names and Id.
        [Select] = New CurrencyEntityCollection(Parent, Properties, compFilter, _
                                            CommandName, ParentParameterName, _
                                            AddedParameterName, RemovedParameterName, _
                                            Id)
    End Function

    Protected Overrides Function CreateTypedManager(ByVal id As Integer) As DataAwareManager
        ' Only the id is given, so each CurrencyEntity is built with no parent from this
        ' collection.
        Return New CurrencyEntity(id)
    End Function

#End Region

End Class
