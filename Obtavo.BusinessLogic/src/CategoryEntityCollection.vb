' Presents a GenericOwnedEntityCollection as a list of CategoryEntity and adds a lookup by
' built-in category type. The typed members cast or forward to the base members of the same name.
' Each constructor passes an OwnerEntity to the base, and the Owner goes on to every entity built
' by CreateTypedManager and to every collection built by Select. The lookup scans the elements
' through the integer indexer, so both indexers read the same base list.
Imports Obtavo.Common
Imports Obtavo.DataAccess

Public Class CategoryEntityCollection

    Inherits GenericOwnedEntityCollection

#Region "Properties"

    ''' <summary>
    ''' Linear search that returns the first element whose CategoryType equals the argument, or
    ''' Nothing when none does or the collection is empty. With types [A, B, C] and B requested,
    ''' index 0 fails, index 1 matches and item 1 is returned.
    ''' </summary>
    Default Public ReadOnly Property Item(ByVal categoryType As CategoryEntity.BuiltinCategoryType) As CategoryEntity
        Get
            Dim result As CategoryEntity
            Dim found As Boolean = False
            Dim index As Integer = 0
            result = Nothing
            ' Ends on a match or after the last index; with Count 0 the body never runs and result
            ' stays Nothing.
            Do Until found Or index >= Count
                result = Me.Item(index)
                found = result.CategoryType = categoryType
                ' The index only advances on a miss, so after a match it still points at the
                ' matching element.
                If Not found Then index += 1
            Loop
            ' After a full miss, result still holds the last element examined, so it must be
            ' cleared here.
            If Not found Then result = Nothing
            Return result
        End Get
    End Property

    Default Public ReadOnly Property Item(ByVal index As Integer) As CategoryEntity
        Get
            Return CType(MyBase.Item(index), CategoryEntity)
        End Get
    End Property

    Protected Overrides ReadOnly Property ManagerType() As System.Type
        Get
            Return GetType(CategoryEntity)
        End Get
    End Property

    Protected Overrides ReadOnly Property EntityTypeId() As GenericDBManager.EntityType
        Get
            Return GenericDBManager.EntityType.CategoryEntity
        End Get
    End Property

#End Region

    ''' <summary>
    ''' The seven-argument call reaches the constructor without properties or condition and passes
    ''' Nothing for everything except the owner.
    ''' </summary>
    Public Sub New(ByVal currentOwner As OwnerEntity)
        Me.New(Nothing, currentOwner, Nothing, Nothing, Nothing, Nothing, Nothing)
    End Sub

    Protected Friend Sub New(ByVal parent As DataAwareManager, _
                        ByVal currentOwner As OwnerEntity, _
                        ByVal commandName As String, _
                        ByVal parentParameterName As String, _
                        ByVal addedParameterName As String, _
                        ByVal removedParameterName As String, _
                        ByVal guidId As String)
        MyBase.New(parent, currentOwner, commandName, parentParameterName, _
                   addedParameterName, removedParameterName, guidId)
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
        MyBase.New(parent, newProperties, condition, currentOwner, _
                   commandName, parentParameterName, addedParameterName, _
                   removedParameterName, guidId)
    End Sub

#Region "Methods"

    Public Sub Add(ByVal value As CategoryEntity)
        MyBase.Add(value)
    End Sub

    Public Overloads Function Contains(ByVal value As CategoryEntity) As Boolean
        Return MyBase.Contains(value)
    End Function

    Public Overloads Function IndexOf(ByVal value As CategoryEntity) As Integer
        Return MyBase.IndexOf(value)
    End Function

    Public Sub Insert(ByVal index As Integer, ByVal value As CategoryEntity)
        MyBase.Insert(index, value)
    End Sub

    Public Sub Remove(ByVal value As CategoryEntity)
        MyBase.Remove(value)
    End Sub

    Public Shadows Sub CopyTo(ByVal array() As CategoryEntity, ByVal index As Integer)
        MyBase.CopyTo(array, index)
    End Sub

    ''' <summary>
    ''' Owner is passed on so the filtered collection and the entities it creates share this
    ''' collection's owner.
    ''' </summary>
    Public Shadows Function [Select](ByVal filter As FilterCondition) As CategoryEntityCollection
        Dim compCon As FilterCondition = CreateCompositeFilter(filter)
        Return New CategoryEntityCollection( _
            Parent, Properties, compCon, Owner, CommandName, _
            ParentParameterName, AddedParameterName, RemovedParameterName, Id)
    End Function

    ''' <summary>
    ''' Unlike the plain collections, the entity receives the collection's Owner as well as its id.
    ''' </summary>
    Protected Overrides Function CreateTypedManager(ByVal id As Integer) As DataAwareManager
        Return New CategoryEntity(id, Owner)
    End Function

#End Region
End Class
