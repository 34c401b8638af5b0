' Presents a GenericManagedEntityCollection as a list of AssetTypeEntity, each typed member
' casting or forwarding to the base member of the same name. Every constructor carries a
' ManagerEntity through to the base. Select hands this collection's Manager on to the collection
' it builds, along with its parent, properties, command and parameter names and id and a filter
' made by CreateCompositeFilter. ManagerType, EntityTypeId and CreateTypedManager give the base
' the entity class, its type id and a way to build one from an id.
Imports Obtavo.Common
Imports Obtavo.DataAccess

Public Class AssetTypeEntityCollection

    Inherits GenericManagedEntityCollection

#Region "Properties"

    Default Public ReadOnly Property Item(ByVal index As Integer) As AssetTypeEntity
        Get
            ' CType throws InvalidCastException if the element is not an AssetTypeEntity or
            ' derived from it.
            Return CType(MyBase.Item(index), AssetTypeEntity)
        End Get
    End Property

    Protected Overrides ReadOnly Property ManagerType() As System.Type
        Get
            Return GetType(AssetTypeEntity)
        End Get
    End Property

    Protected Overrides ReadOnly Property EntityTypeId() As GenericDBManager.EntityType
        Get
            Return GenericDBManager.EntityType.AssetTypeEntity
        End Get
    End Property

#End Region

    ''' <summary>
    ''' The only public way to build one; the seven-argument call reaches the constructor without
    ''' properties or condition and passes Nothing for parent, command and parameter names and id.
    ''' </summary>
    Public Sub New(ByVal currentManager As ManagerEntity)
        Me.New(Nothing, currentManager, Nothing, Nothing, Nothing, Nothing, Nothing)
    End Sub

    Protected Friend Sub New(ByVal parent As DataAwareManager, _
                        ByVal currentManager As ManagerEntity, _
                        ByVal commandName As String, _
                        ByVal parentParameterName As String, _
                        ByVal addedParameterName As String, _
                        ByVal removedParameterName As String, _
                        ByVal guidId As String)
        MyBase.New(parent, currentManager, commandName, parentParameterName, _
                   addedParameterName, removedParameterName, guidId)
    End Sub

    Protected Friend Sub New(ByVal parent As DataAwareManager, _
                    ByVal newProperties As CommonDataSet, _
                    ByVal condition As FilterCondition, _
                    ByVal currentManager As ManagerEntity, _
                    ByVal commandName As String, _
                    ByVal parentParameterName As String, _
                    ByVal addedParameterName As String, _
                    ByVal removedParameterName As String, _
                    ByVal guidId As String)
        MyBase.New(parent, newProperties, condition, currentManager, _
                   commandName, parentParameterName, addedParameterName, _
                   removedParameterName, guidId)
    End Sub

#Region "Methods"

    Public Sub Add(ByVal value As AssetTypeEntity)
        MyBase.Add(value)
    End Sub

    Public Function Contains(ByVal value As AssetTypeEntity) As Boolean
        Return MyBase.Contains(value)
    End Function

    Public Function IndexOf(ByVal value As AssetTypeEntity) As Integer
        Return MyBase.IndexOf(value)
    End Function

    Public Sub Insert(ByVal index As Integer, ByVal value As AssetTypeEntity)
        MyBase.Insert(index, value)
    End Sub

    Public Sub Remove(ByVal value As AssetTypeEntity)
        MyBase.Remove(value)
    End Sub

    Public Shadows Sub CopyTo(ByVal array() As AssetTypeEntity, ByVal index As Integer)
        MyBase.CopyTo(array, index)
    End Sub

    ''' <summary>
    ''' Manager is passed along so the filtered collection is built with the same ManagerEntity as
    ''' this one.
    ''' </summary>
    Public Shadows Function [Select](ByVal filter As FilterCondition) As AssetTypeEntityCollection
        Dim compCon As FilterCondition = CreateCompositeFilter(filter)
        Return New AssetTypeEntityCollection( _
            Parent, Properties, compCon, Manager, CommandName, ParentParameterName, _
            AddedParameterName, RemovedParameterName, Id)
    End Function

    ''' <summary>
    ''' Created from the id alone; the collection's Manager is not handed to the entity.
    ''' </summary>
    Protected Overrides Function CreateTypedManager(ByVal id As Integer) As DataAwareManager
        Return New AssetTypeEntity(id)
    End Function

#End Region
End Class
