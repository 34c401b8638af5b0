Imports Obtavo.Common
Imports Obtavo.DataAccess.GenericDBManager

''' <summary>
''' Represents a base class for all collection of GenericOwnedEntities
''' </summary>
''' <remarks>
''' This class inherits from the GenericManagedEntityCollection class and is used by subclasses 
''' to construct collections of GenericOwnedEntities.
''' </remarks>
Partial Public MustInherit Class GenericOwnedEntityCollection
    Inherits GenericManagedEntityCollection

    '''--------------------------------------------------------------------------------------
    ''' <summary>
    ''' Retrieves the <see cref="OwnerEntity">OwnerEntity</see> that
    ''' owns this collection.
    ''' </summary>
    '''--------------------------------------------------------------------------------------
    Private _Owner As OwnerEntity
    Public ReadOnly Property Owner() As OwnerEntity
        Get
            ' The owner is fixed at construction and is passed to every owned entity that
            ' subclasses create.
            Return _Owner
        End Get
    End Property

    Protected Overrides ReadOnly Property ManagerType() As System.Type
        Get
            Return GetType(GenericOwnedEntity)
        End Get
    End Property


    '''-------------------------------------------------------------------------------------
    ''' <summary> Creates a new instance of this collection, and sets its owner.
    ''' </summary>
    '''-------------------------------------------------------------------------------------
    Protected Friend Sub New(ByVal parent As DataAwareManager, ByVal currentOwner As OwnerEntity, ByVal commandName As String, ByVal parentParameterName As String, ByVal addedParameterName As String, ByVal removedParameterName As String, ByVal guidId As String)
        ' currentOwner must not be Nothing, because its Manager is read before any field is
        ' set. Reading it on Nothing throws NullReferenceException.
        MyBase.New(parent, currentOwner.Manager, commandName, parentParameterName, addedParameterName, removedParameterName, guidId)
        _Owner = currentOwner
    End Sub

    '''-------------------------------------------------------------------------------------
    ''' <summary> Creates a new instance of this collection and initializes it with the provided
    ''' <see cref="CommonDataSet">CommonDataSet</see>.
    ''' </summary>
    '''-------------------------------------------------------------------------------------
    Protected Friend Sub New(ByVal parent As DataAwareManager, ByVal newProperties As CommonDataSet, ByVal condition As FilterCondition, ByVal currentOwner As OwnerEntity, ByVal commandName As String, ByVal parentParameterName As String, ByVal addedParameterName As String, ByVal removedParameterName As String, ByVal guidId As String)
        Me.New(parent, currentOwner, commandName, parentParameterName, addedParameterName, removedParameterName, guidId)
        ' This constructor chains to the non-loading constructor, so _Owner is set before
        ' Initialize loads rows. Rows loaded through CreateTypedManager can therefore use
        ' Owner.
        Me.Initialize(parent, newProperties, condition, guidId)
    End Sub
End Class
