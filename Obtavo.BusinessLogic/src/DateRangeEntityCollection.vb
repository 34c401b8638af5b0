''' <summary>
''' Holds DateRangeEntity objects on top of GenericOwnedEntityCollection. Every constructor takes an
''' OwnerEntity, which the base exposes as Owner. The typed members cast to and from GenericEntity.
''' The overridden properties give the base the element class and a fixed entity-type code.
''' CreateTypedManager passes Owner into each DateRangeEntity it builds, so elements share the
''' collection's owner. Select makes a new collection that keeps the Owner, parent, data set,
''' command and parameter names and Id.
''' </summary>
Public Class DateRangeEntityCollection
    Inherits GenericOwnedEntityCollection

#Region " Properties "

    Default Public Shadows ReadOnly Property Item(ByVal index As Integer) As DateRangeEntity
        Get
            ' If the element at index is not a DateRangeEntity, DirectCast raises
            ' InvalidCastException.
            Return DirectCast(MyBase.Item(index), DateRangeEntity)
        End Get
    End Property

    Protected Overrides ReadOnly Property ManagerType() As System.Type
        Get
            Return GetType(DateRangeEntity)
        End Get
    End Property

    Protected Overrides ReadOnly Property EntityTypeId() As Obtavo.DataAccess.GenericDBManager.EntityType
        Get
            ' CType converts 58 to the enum without any range check.
            Return CType(58, Obtavo.DataAccess.GenericDBManager.EntityType)
        End Get
    End Property

#End Region

#Region " Constructors "

    Public Sub New(ByVal currentOwner As OwnerEntity)
        ' The public constructor needs an owner. It passes Nothing for the parent, command name,
        ' the three parameter names and the id.
        MyBase.New(Nothing, currentOwner, Nothing, Nothing, Nothing, Nothing, Nothing)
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
                             ByVal newProperties As Common.CommonDataSet, _
                             ByVal condition As Common.FilterCondition, _
                             ByVal currentOwner As OwnerEntity, _
                             ByVal commandName As String, _
                             ByVal parentParameterName As String, _
                             ByVal addedParameterName As String, _
                             ByVal removedParameterName As String, _
                             ByVal guidId As String)
        ' This overload is the one Select calls. It forwards the data set, the condition and the
        ' owner so that the new collection matches its source.
        MyBase.New(parent, newProperties, condition, currentOwner, commandName, _
                   parentParameterName, addedParameterName, removedParameterName, _
                   guidId)
    End Sub

#End Region

#Region " Overloaded Methods"

    Public Overloads Sub Add(ByVal value As DateRangeEntity)
        ' The upcast binds the call to the base overload that takes a GenericEntity.
        MyBase.Add(CType(value, GenericEntity))
    End Sub

    Public Overloads Function Contains(ByVal value As DateRangeEntity) As Boolean
        Return MyBase.Contains(value)
    End Function

    Public Overloads Function IndexOf(ByVal value As DateRangeEntity) As Integer
        Return MyBase.IndexOf(CType(value, GenericEntity))
    End Function

    Public Overloads Sub Insert(ByVal index As Integer, ByVal value As DateRangeEntity)
        MyBase.Insert(index, CType(value, GenericEntity))
    End Sub

    Public Overloads Sub Remove(ByVal value As DateRangeEntity)
        MyBase.Remove(CType(value, GenericEntity))
    End Sub

    Public Overloads Sub CopyTo(ByVal array As DateRangeEntity(), _
                                    ByVal index As Integer)
        MyBase.CopyTo(array, index)
    End Sub

#End Region

#Region " Methods "

    ''' <summary>
    ''' Unlike the Select methods of the sibling collections, filter is optional here. A call with
    ''' no argument hands Nothing to CreateCompositeFilter, so the result then depends on how that
    ''' method treats a missing filter.
    ''' </summary>
    Public Function [Select](Optional ByVal filter As Common.FilterCondition = Nothing) As DateRangeEntityCollection
        Dim compFilter As Common.FilterCondition = CreateCompositeFilter(filter)
        ' Owner is forwarded with the other settings, so the filtered collection builds its
        ' elements for the same owner.
        [Select] = New DateRangeEntityCollection(Parent, Properties, compFilter, _
                                               Owner, CommandName, ParentParameterName, _
                                               AddedParameterName, RemovedParameterName, _
                                               Id)
    End Function

    Protected Overrides Function CreateTypedManager(ByVal id As Integer) As DataAwareManager
        ' Each new DateRangeEntity gets the collection's Owner along with its id, so elements made
        ' through this collection are tied to that owner.
        Return New DateRangeEntity(id, Owner)
    End Function

#End Region

End Class
