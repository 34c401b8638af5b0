' Presents a GenericEntityCollection as a list of ModuleEntity objects. Each typed member forwards
' to the base: Item casts the stored element back, Contains and IndexOf widen their argument to
' GenericEntity, and the other members pass it unchanged. ManagerType, EntityTypeId and
' CreateTypedManager tell the base which class it holds and how to build one from an integer id.
' Select makes a new collection with the same parent, data set, command, parameter names and id
' but a combined filter.
Imports System.xml
Imports Obtavo.DataAccess
Imports Obtavo.Common

Public Class ModuleEntityCollection
    Inherits GenericEntityCollection

#Region "Constructors"
    Public Sub New()
        ' Every argument is Nothing, so a collection built through the public constructor has no
        ' parent, command or id. Only Protected Friend callers can supply these values.
        MyClass.New(Nothing, Nothing, Nothing, Nothing, Nothing, Nothing)
    End Sub

    Protected Friend Sub New(ByVal parent As DataAwareManager, _
        ByVal commandName As String, _
        ByVal parentParameterName As String, _
        ByVal addedParameterName As String, _
        ByVal removedParameterName As String, _
        ByVal guidId As String)

        MyBase.New(parent, commandName, parentParameterName, addedParameterName, removedParameterName, guidId)

    End Sub

    ''' <summary>
    ''' This is the form Select uses to build a subset, with the data set and filter condition
    ''' passed in.
    ''' </summary>
    Protected Friend Sub New(ByVal parent As DataAwareManager, _
        ByVal newProperties As CommonDataSet, _
       ByVal condition As FilterCondition, _
        ByVal commandName As String, _
        ByVal parentParameterName As String, _
        ByVal addedParameterName As String, _
        ByVal removedParameterName As String, _
        ByVal guidId As String)

        MyBase.New(parent, newProperties, condition, commandName, parentParameterName, addedParameterName, removedParameterName, guidId)

    End Sub
#End Region

#Region "Public Properties"

    Default Public Overloads ReadOnly Property Item(ByVal index As Integer) As ModuleEntity
        Get
            ' Throws InvalidCastException if the stored element is not a ModuleEntity; a Nothing
            ' element is returned as Nothing.
            Return CType(MyBase.Item(index), ModuleEntity)
        End Get
    End Property
#End Region

#Region "Protected Properties"
    ''' <summary>
    ''' Returns the type of module the collection holds
    ''' </summary>
    Protected Overrides ReadOnly Property ManagerType() As System.Type
        Get
            ' Agrees with the cast in Item and the class created in CreateTypedManager; changing
            ' one means changing all three.
            Return GetType(ModuleEntity)
        End Get
    End Property

    ''' <summary>
    ''' Returns the entity type of the module the collection holds
    ''' </summary>
    Protected Overrides ReadOnly Property EntityTypeId() As GenericDBManager.EntityType
        Get
            Return GenericDBManager.EntityType.ModuleEntity
        End Get
    End Property
#End Region

#Region "Public Methods"
    Public Overloads Sub Add(ByVal value As ModuleEntity)

        MyBase.Add(value)

    End Sub

    Public Overloads Function Contains(ByVal value As ModuleEntity) As Boolean
        ' Widening to GenericEntity selects the base overload that takes that type.
        Return MyBase.Contains(CType(value, GenericEntity))
    End Function

    Public Overloads Function IndexOf(ByVal value As ModuleEntity) As Integer
        Return MyBase.IndexOf(CType(value, GenericEntity))
    End Function

    Public Overloads Sub Insert(ByVal index As Integer, ByVal value As ModuleEntity)


        MyBase.Insert(index, value)

    End Sub

    Public Overloads Sub Remove(ByVal value As ModuleEntity)

        MyBase.Remove(value)
    End Sub

    Public Overloads Sub CopyTo(ByVal array() As ModuleEntity, ByVal index As Integer)
        MyBase.CopyTo(array, index)
    End Sub


    Public Overloads Function [Select](ByVal filter As FilterCondition) As ModuleEntityCollection
        Dim subset As ModuleEntityCollection

        ' The condition given to the subset is whatever CreateCompositeFilter derives from the
        ' argument, not the argument alone.
        Dim compositeFilter As FilterCondition = CreateCompositeFilter(filter)

        'Load data
        subset = New ModuleEntityCollection(Me.Parent, Me.Properties, compositeFilter, Me.CommandName, Me.ParentParameterName, Me.AddedParameterName, Me.RemovedParameterName, Me.Id)

        Return subset
    End Function
#End Region

#Region "Protected Methods"
    Protected Overrides Function CreateTypedManager(ByVal id As Integer) As DataAwareManager
        ' Builds the entity from the id only; nothing else from this collection is handed to it.
        Return New ModuleEntity(id)
    End Function
#End Region

End Class
