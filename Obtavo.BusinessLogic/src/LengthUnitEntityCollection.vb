Imports Obtavo.Common
Imports Obtavo.DataAccess
Imports Obtavo.DataAccess.GenericDBManager
Imports Obtavo.DataAccess.SessionManager

''' <summary>
''' Represents a collection of length units
''' </summary>
Public Class LengthUnitEntityCollection
    Inherits GenericOwnedEntityCollection


    ''' <summary>
    ''' Retrieves the select <see cref="LengthUnitEntity">LengthUnitEntity</see>
    ''' with the specified row number
    ''' </summary> 
    ''' <param name="index">The row number of the <see cref="LengthUnitEntity">LengthUnitEntity</see>
    ''' </param>
    Default Public ReadOnly Property Item(ByVal index As Integer) As LengthUnitEntity
        Get
            ' This returns the member typed as LengthUnitEntity. The cast throws
            ' InvalidCastException if a member of another type was stored.
            Return CType(MyBase.Item(index), LengthUnitEntity)
        End Get
    End Property

    Protected Overrides ReadOnly Property ManagerType() As System.Type
        Get
            Return GetType(LengthUnitEntity)
        End Get
    End Property

    Protected Overrides ReadOnly Property EntityTypeId() As GenericDBManager.EntityType
        Get
            Return EntityType.LengthUnitEntity
        End Get
    End Property

    Sub New(ByVal currentOwner As OwnerEntity)
        ' The owner is required here, because the owned base reads currentOwner.Manager before
        ' any field is set. Passing Nothing throws NullReferenceException. The collection also
        ' has no command name, so Update saves members and synchronises copies but never
        ' writes a relationship row.
        Me.New(Nothing, currentOwner, Nothing, Nothing, Nothing, Nothing, Nothing)
    End Sub

    Protected Friend Sub New(ByVal parent As DataAwareManager, ByVal currentOwner As OwnerEntity, ByVal commandName As String, ByVal parentParameterName As String, ByVal addedParameterName As String, ByVal removedParameterName As String, ByVal guidId As String)

        MyBase.New(parent, currentOwner, commandName, parentParameterName, addedParameterName, removedParameterName, guidId)

    End Sub

    Protected Friend Sub New(ByVal parent As DataAwareManager, ByVal newProperties As CommonDataSet, ByVal condition As FilterCondition, ByVal currentOwner As OwnerEntity, ByVal commandName As String, ByVal parentParameterName As String, ByVal addedParameterName As String, ByVal removedParameterName As String, ByVal guidId As String)

        ' Loading happens in the owned base only after the owner is set. Each row therefore
        ' becomes a LengthUnitEntity bound to this owner.
        MyBase.New(parent, newProperties, condition, currentOwner, commandName, parentParameterName, addedParameterName, removedParameterName, guidId)

    End Sub

    '''-------------------------------------------------------------------------------------
    ''' <summary>
    ''' Adds the provided <see cref="LengthUnitEntity">LengthUnitEntity</see> to the collection. 
    ''' </summary> 
    ''' <param name="value">The <see cref="LengthUnitEntity">LengthUnitEntity</see> to be 
    ''' added to the collection.</param>
    '''-------------------------------------------------------------------------------------
    Public Overloads Sub Add(ByVal value As LengthUnitEntity)
        ' This goes through GenericEntityCollection.Add, which clears the Modified flag on the
        ' Groups row before the entity is stored.
        MyBase.Add(CType(value, GenericEntity))
    End Sub

    '''-------------------------------------------------------------------------------------
    ''' <summary>
    ''' Determines whether the collection contains a <see cref="LengthUnitEntity">LengthUnitEntity</see> 
    ''' with the same entity Id as the provided
    ''' <see cref="LengthUnitEntity">LengthUnitEntity</see>.
    ''' </summary> 
    ''' <param name="value">The <see cref="LengthUnitEntity">LengthUnitEntity</see> whose 
    ''' entity Id is to be checked for occurence in the collection.</param>
    ''' <returns>True if the entity Id of the provided <see cref="LengthUnitEntity">LengthUnitEntity</see> 
    ''' is found in the collection; False otherwise.</returns>
    '''-------------------------------------------------------------------------------------
    Public Overloads Function Contains(ByVal value As LengthUnitEntity) As Boolean
        Return MyBase.Contains(value)
    End Function

    '''-------------------------------------------------------------------------------------
    ''' <summary>
    ''' Determines the location of a <see cref="LengthUnitEntity">LengthUnitEntity</see> 
    ''' in the collection based on the Id of the provided
    ''' <see cref="LengthUnitEntity">LengthUnitEntity</see>.
    ''' </summary> 
    ''' <param name="value">The <see cref="LengthUnitEntity">LengthUnitEntity</see> whose 
    ''' entity Id is to be found in the collection.</param>
    ''' <returns>The index of the <see cref="LengthUnitEntity">LengthUnitEntity</see>
    ''' with the same Id as the provided 
    ''' <see cref="LengthUnitEntity">LengthUnitEntity</see> in the collection; otherwise -1.</returns>
    '''-------------------------------------------------------------------------------------
    Public Overloads Function IndexOf(ByVal value As LengthUnitEntity) As Integer
        Return MyBase.IndexOf(value)
    End Function

    '''-------------------------------------------------------------------------------------
    ''' <summary>
    ''' Inserts the provided <see cref="LengthUnitEntity">LengthUnitEntity</see>
    ''' into the collection at the specified index.
    ''' </summary> 
    ''' <param name="index">The index in the collection at which the provided 
    ''' <see cref="LengthUnitEntity">LengthUnitEntity</see> is to be inserted.</param>
    ''' <param name="value">The <see cref="LengthUnitEntity">LengthUnitEntity</see> to be inserted 
    ''' into the collection.</param>
    '''-------------------------------------------------------------------------------------
    Public Overloads Sub Insert(ByVal index As Integer, ByVal value As LengthUnitEntity)
        ' The base Insert also clears the Modified flag on the Groups row first, just as Add
        ' does.
        MyBase.Insert(index, value)
    End Sub

    '''-------------------------------------------------------------------------------------
    ''' <summary>
    ''' Removes the provided <see cref="LengthUnitEntity">LengthUnitEntity</see> from the collection.
    ''' </summary> 
    ''' <param name="value">The <see cref="LengthUnitEntity">LengthUnitEntity</see> to be removed 
    ''' from the collection.</param>
    '''-------------------------------------------------------------------------------------
    Public Overloads Sub Remove(ByVal value As LengthUnitEntity)
        ' This goes through GenericEntityCollection.Remove, which clears the Modified flag
        ' before removing the entity.
        MyBase.Remove(CType(value, GenericEntity))
    End Sub


    '''-------------------------------------------------------------------------------------
    ''' <summary>
    ''' Copies the elements of the collection to the provided array, starting at the 
    ''' provided index.
    ''' </summary> 
    ''' <param name="array">The one-dimensional array that is the destination of the 
    ''' <see cref="LengthUnitEntity">LengthUnitEntity</see> objects copied from the collection.
    ''' The array must have zero-based indexing.</param>
    ''' <param name="index">The zero-based index in the array at which copying begins.</param>
    '''-------------------------------------------------------------------------------------
    Public Overloads Sub CopyTo(ByVal Array() As LengthUnitEntity, ByVal Index As Integer)
        ' A LengthUnitEntity array is passed where GenericEntity elements are expected.
        ' Because of array covariance, any element copied in that is not a LengthUnitEntity
        ' throws ArrayTypeMismatchException.
        MyBase.CopyTo(Array, Index)
    End Sub


    '''-------------------------------------------------------------------------------------
    ''' <summary>
    ''' Creates a new collection from the current collection by
    ''' applying the provided SQL-like filter.  The resulting collection 
    ''' can then be browsed by using the Item property, 0 being the first row in
    ''' the new collection.
    ''' </summary>
    ''' <param name="filter">A <see cref="FilterCondition">FilterCondition</see>
    ''' to be invoked on the collection.</param>
    ''' <remarks>
    ''' A valid filter should look like this:
    ''' <br/>
    '''    Name = 'inven' OR Description Like 'new'
    ''' <br/>
    ''' </remarks>
    '''-------------------------------------------------------------------------------------
    Public Function [Select](ByVal filter As FilterCondition) As LengthUnitEntityCollection

        ' A stored filter takes precedence. Without one, the result is limited to the current
        ' member Ids, for example EntityId IsIn "2,4", and the caller's filter is then
        ' combined with AND. An empty collection with no stored filter uses the caller's
        ' filter alone.
        Dim condition As FilterCondition = Me.CreateCompositeFilter(filter)
        Return New LengthUnitEntityCollection(Me.Parent, Me.Properties, condition, Me.Owner, Me.CommandName, Me.ParentParameterName, Me.AddedParameterName, Me.RemovedParameterName, Me.Id)

    End Function

    Protected Overrides Function CreateTypedManager(ByVal id As Integer) As DataAwareManager
        ' Each created length unit receives this collection's owner, so units loaded from rows
        ' share the owner passed at construction.
        Return New LengthUnitEntity(id, Me.Owner)
    End Function
End Class
