Imports Obtavo.Common
Imports Obtavo.DataAccess.GenericDBManager

''' <summary>
''' Represents a base class for all collection of GenericManagedEntities
''' </summary>
''' <remarks>
''' This class inherits from the GenericEntityCollection class and is used by subclasses 
''' to construct collections of GenericManagedEntities.
''' </remarks>
Partial Public MustInherit Class GenericManagedEntityCollection
    Inherits GenericEntityCollection

    '''--------------------------------------------------------------------------------------
    ''' <summary>
    ''' Retrieves the <see cref="ManagerEntity">ManagerEntity</see> which
    ''' has one or more instances of this collection.
    ''' </summary>
    '''--------------------------------------------------------------------------------------
    Private _Manager As ManagerEntity
    Public ReadOnly Property Manager() As ManagerEntity
        Get
            ' This is the manager passed at construction. For owned collections, it is the
            ' owner's Manager.
            Return _Manager
        End Get
    End Property

    Protected Overrides ReadOnly Property ManagerType() As System.Type
        Get
            Return GetType(GenericManagedEntity)
        End Get
    End Property

    '''-------------------------------------------------------------------------------------
    ''' <summary> Creates a new instance of this collection, and sets its manager.
    ''' </summary>
    '''-------------------------------------------------------------------------------------
    Protected Friend Sub New(ByVal parent As DataAwareManager, ByVal currentManager As ManagerEntity, ByVal commandName As String, ByVal parentParameterName As String, ByVal addedParameterName As String, ByVal removedParameterName As String, ByVal guidId As String)

        ' The non-loading base constructor is used here, so it runs Initialize only with no
        ' data set.
        MyBase.New(parent, commandName, parentParameterName, addedParameterName, removedParameterName, guidId)
        _Manager = currentManager

    End Sub

    '''-------------------------------------------------------------------------------------
    ''' <summary> Creates a new instance of this collection and initializes it with the provided
    ''' <see cref="CommonDataSet">CommonDataSet</see>, and sets its manager.
    ''' </summary>
    '''-------------------------------------------------------------------------------------
    Protected Friend Sub New(ByVal parent As DataAwareManager, ByVal newProperties As CommonDataSet, ByVal condition As FilterCondition, ByVal currentManager As ManagerEntity, ByVal commandName As String, ByVal parentParameterName As String, ByVal addedParameterName As String, ByVal removedParameterName As String, ByVal guidId As String)
        Me.New(parent, currentManager, commandName, parentParameterName, addedParameterName, removedParameterName, guidId)
        ' This second Initialize call runs after _Manager is set. It is the one that loads
        ' rows, so entities created during loading can read Manager.
        Me.Initialize(parent, newProperties, condition, guidId)

    End Sub

End Class
