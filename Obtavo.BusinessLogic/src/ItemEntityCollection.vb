' Collection of ItemEntity objects that belong to an OwnerEntity; the owner is held by
' GenericOwnedEntityCollection. CreateTypedManager turns loaded rows into ItemEntity instances,
' and Select derives narrower collections from the shared dataset. The remaining typed members
' cast to or from ItemEntity and forward to the base class.
Imports Obtavo.Common
Imports Obtavo.DataAccess.GenericDBManager
Imports Obtavo.DataAccess.SessionManager

' <summary> Summary of ItemEntityCollection.
'  </summary>
Public Class ItemEntityCollection
    Inherits GenericOwnedEntityCollection

    Default Public ReadOnly Property Item(ByVal index As Integer) As ItemEntity
        Get
            Return CType(MyBase.Item(index), ItemEntity)
        End Get
    End Property

    Protected Overrides ReadOnly Property ManagerType() As Type
        Get
            Return GetType(ItemEntity)
        End Get
    End Property

    ''' <summary>
    ''' Names the ItemEntity table that InitializeDataSet reads.
    ''' </summary>
    Protected Overrides ReadOnly Property EntityTypeId() As EntityType
        Get
            Return EntityType.ItemEntity
        End Get
    End Property

    ''' <summary>
    ''' The owner must not be Nothing, because the GenericOwnedEntityCollection constructor reads
    ''' currentOwner.Manager. All other arguments are Nothing, so no rows are loaded.
    ''' </summary>
    Sub New(ByVal currentOwner As OwnerEntity)
        Me.New(Nothing, currentOwner, Nothing, Nothing, Nothing, Nothing, Nothing)
    End Sub

    Protected Friend Sub New(ByVal parent As DataAwareManager, ByVal currentOwner As OwnerEntity, ByVal commandName As String, ByVal parentParameterName As String, ByVal addedParameterName As String, ByVal removedParameterName As String, ByVal guidId As String)
        MyBase.New(parent, currentOwner, commandName, parentParameterName, addedParameterName, removedParameterName, guidId)
    End Sub

    Protected Friend Sub New(ByVal parent As DataAwareManager, ByVal newProperties As CommonDataSet, ByVal condition As FilterCondition, ByVal currentOwner As OwnerEntity, ByVal commandName As String, ByVal parentParameterName As String, ByVal addedParameterName As String, ByVal removedParameterName As String, ByVal guidId As String)
        MyBase.New(parent, newProperties, condition, currentOwner, commandName, parentParameterName, addedParameterName, removedParameterName, guidId)
    End Sub

    Public Overloads Sub Add(ByVal value As ItemEntity)
        MyBase.Add(CType(value, GenericEntity))
    End Sub

    Public Overloads Function Contains(ByVal value As ItemEntity) As Boolean
        Return MyBase.Contains(value)
    End Function

    Public Overloads Function IndexOf(ByVal value As ItemEntity) As Integer
        Return MyBase.IndexOf(value)
    End Function

    Public Overloads Sub Insert(ByVal index As Integer, ByVal value As ItemEntity)
        MyBase.Insert(index, value)
    End Sub

    Public Overloads Sub Remove(ByVal value As ItemEntity)
        MyBase.Remove(CType(value, GenericEntity))
    End Sub

    Public Overloads Sub CopyTo(ByVal Array() As ItemEntity, ByVal Index As Integer)
        MyBase.CopyTo(Array, Index)
    End Sub

    ''' <summary>
    ''' The filter is optional. When it is omitted, the condition is the stored Filter, or an
    ''' EntityId IN list of the current members, so Select() gives a new collection of the same
    ''' members read again from the dataset. The Owner, command settings and Id are carried over.
    ''' </summary>
    Public Function [Select](Optional ByVal filter As FilterCondition = Nothing) As ItemEntityCollection
        Dim condition As FilterCondition = Me.CreateCompositeFilter(filter)
        Return New ItemEntityCollection(Me.Parent, Me.Properties, condition, Me.Owner, Me.CommandName, Me.ParentParameterName, Me.AddedParameterName, Me.RemovedParameterName, Me.Id)
    End Function

    ''' <summary>
    ''' Passes Owner, so each ItemEntity built from a row shares this collection's owner.
    ''' </summary>
    Protected Overrides Function CreateTypedManager(ByVal id As Integer) As DataAwareManager
        Return New ItemEntity(id, Me.Owner)
    End Function

End Class
