' Presents a GenericEntityCollection as a list of ConfigurationEntity, each typed member casting
' or forwarding to the base member of the same name. ManagerType, EntityTypeId and
' CreateTypedManager give the base the entity class, its type id and a factory. That factory
' varies with the parent: under an ItemEntity parent the new entity also receives that parent.
' Select builds a new typed collection from this one's values plus a filter made by
' CreateCompositeFilter.
Imports Obtavo.Common
Imports Obtavo.DataAccess

Public Class ConfigurationEntityCollection

    Inherits GenericEntityCollection

#Region "Properties"

    Default Public ReadOnly Property Item(ByVal index As Integer) As ConfigurationEntity
        Get
            ' CType throws InvalidCastException if the element is not a ConfigurationEntity or
            ' derived from it.
            Return CType(MyBase.Item(index), ConfigurationEntity)
        End Get
    End Property

    Protected Overrides ReadOnly Property ManagerType() As System.Type
        Get
            Return GetType(ConfigurationEntity)
        End Get
    End Property

    Protected Overrides ReadOnly Property EntityTypeId() As GenericDBManager.EntityType
        Get
            Return GenericDBManager.EntityType.ConfigurationEntity
        End Get
    End Property

#End Region

    ''' <summary>
    ''' Unlike the sibling collections, this passes six Nothing arguments and so reaches the
    ''' six-parameter constructor, which takes no properties or condition.
    ''' </summary>
    Public Sub New()
        Me.New(Nothing, Nothing, Nothing, Nothing, _
                   Nothing, Nothing)
    End Sub


    Protected Friend Sub New(ByVal parent As DataAwareManager, _
                        ByVal commandName As String, _
                        ByVal parentParameterName As String, _
                        ByVal addedParameterName As String, _
                        ByVal removedParameterName As String, _
                        ByVal guidId As String)
        MyBase.New(parent, commandName, _
                   parentParameterName, addedParameterName, _
                   removedParameterName, guidId)
    End Sub

    Protected Friend Sub New(ByVal parent As DataAwareManager, _
                    ByVal newProperties As CommonDataSet, _
                    ByVal condition As FilterCondition, _
                    ByVal commandName As String, _
                    ByVal parentParameterName As String, _
                    ByVal addedParameterName As String, _
                    ByVal removedParameterName As String, _
                    ByVal guidId As String)
        MyBase.New(parent, newProperties, condition, commandName, _
                   parentParameterName, addedParameterName, _
                   removedParameterName, guidId)
    End Sub

#Region "Methods"

    Public Sub Add(ByVal value As ConfigurationEntity)
        MyBase.Add(value)
    End Sub

    Public Function Contains(ByVal value As ConfigurationEntity) As Boolean
        Return MyBase.Contains(value)
    End Function

    Public Function IndexOf(ByVal value As ConfigurationEntity) As Integer
        Return MyBase.IndexOf(value)
    End Function

    Public Sub Insert(ByVal index As Integer, ByVal value As ConfigurationEntity)
        MyBase.Insert(index, value)
    End Sub

    Public Sub Remove(ByVal value As ConfigurationEntity)
        MyBase.Remove(value)
    End Sub

    Public Shadows Sub CopyTo(ByVal array() As ConfigurationEntity, ByVal index As Integer)
        MyBase.CopyTo(array, index)
    End Sub

    ''' <summary>
    ''' Only the filter is new; parent, properties, names and id come from this collection, so the
    ''' new collection's factory makes the same parent-dependent choice.
    ''' </summary>
    Public Shadows Function [Select](ByVal filter As FilterCondition) As ConfigurationEntityCollection
        Dim compCon As FilterCondition = CreateCompositeFilter(filter)
        Return New ConfigurationEntityCollection( _
            Parent, Properties, compCon, CommandName, ParentParameterName, _
            AddedParameterName, RemovedParameterName, Id)
    End Function

    ''' <summary>
    ''' Chooses the entity's constructor by the parent's runtime type.
    ''' </summary>
    Protected Overrides Function CreateTypedManager(ByVal id As Integer) As DataAwareManager
        ' TypeOf Nothing Is ItemEntity is False, so a collection built by the public constructor,
        ' which has no parent, always takes the id-only branch.
        If TypeOf Parent Is ItemEntity Then
            ' The parent is cast to GenericEntity and passed to the entity with the id.
            Return New ConfigurationEntity(id, CType(Parent, GenericEntity))
        Else
            Return New ConfigurationEntity(id)
        End If
    End Function

#End Region
End Class
