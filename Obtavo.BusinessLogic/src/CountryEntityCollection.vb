''' <summary>
''' Wraps GenericEntityCollection as a list of CountryEntity, so callers can index, add and search
''' without casting. The base class gets the element class and a fixed entity-type code from the two
''' overridden properties, and builds each element from a database id through CreateTypedManager.
''' Select returns a new, narrower collection that keeps this one's parent, data set, command and
''' parameter names and Id. The public constructor makes a collection with no parent; the Friend
''' ones bind it to a parent and to its stored command and parameter names.
''' </summary>
Public Class CountryEntityCollection
    Inherits GenericEntityCollection

#Region " Properties "


    Default Public Shadows ReadOnly Property Item(ByVal index As Integer) As CountryEntity
        Get
            ' If the stored element is some other GenericEntity type, DirectCast raises
            ' InvalidCastException instead of returning Nothing.
            Return DirectCast(MyBase.Item(index), CountryEntity)
        End Get
    End Property

    Protected Overrides ReadOnly Property ManagerType() As System.Type
        Get
            Return GetType(CountryEntity)
        End Get
    End Property

    Protected Overrides ReadOnly Property EntityTypeId() As Obtavo.DataAccess.GenericDBManager.EntityType
        Get
            ' CType from Integer to an enum does no range check, so 56 is returned as is whether
            ' or not the enum names a member for it.
            Return CType(56, Obtavo.DataAccess.GenericDBManager.EntityType)
        End Get
    End Property

#End Region


#Region " Constructors "

    Public Sub New()
        ' The eight Nothing arguments select the eight-parameter base constructor, so the
        ' collection starts with no parent, data set, filter, command or parameter names.
        MyBase.New(Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing)
    End Sub

    Protected Friend Sub New(ByVal parent As DataAwareManager, _
                             ByVal commandName As String, _
                             ByVal parentParameterName As String, _
                             ByVal addedParameterName As String, _
                             ByVal removedParameterName As String, _
                             ByVal guidId As String)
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
        MyBase.new(parent, newProperties, condition, commandName, parentParameterName, addedParameterName, removedParameterName, guidId)
    End Sub

#End Region

#Region " Overloaded Methods"

    Public Overloads Sub Add(ByVal value As CountryEntity)
        MyBase.Add(CType(value, GenericEntity))
    End Sub

    Public Overloads Function Contains(ByVal value As CountryEntity) As Boolean
        Return MyBase.Contains(value)
    End Function

    Public Overloads Function IndexOf(ByVal value As CountryEntity) As Integer
        Return MyBase.IndexOf(CType(value, GenericEntity))
    End Function

    Public Overloads Sub Insert(ByVal index As Integer, ByVal value As CountryEntity)
        MyBase.Insert(index, CType(value, GenericEntity))
    End Sub

    Public Overloads Sub Remove(ByVal value As CountryEntity)
        MyBase.Remove(CType(value, GenericEntity))
    End Sub

    Public Overloads Sub CopyTo(ByVal array As CountryEntity(), _
                                    ByVal index As Integer)
        MyBase.CopyTo(array, index)
    End Sub

#End Region

#Region " Methods "

    Public Function [Select](ByVal filter As Common.FilterCondition) As CountryEntityCollection
        Dim compFilter As Common.FilterCondition = CreateCompositeFilter(filter)
        ' CreateCompositeFilter merges filter with this collection's own condition. The result is
        ' a separate collection built from the same Parent, Properties, command and parameter
        ' names and Id.
        [Select] = New CountryEntityCollection(Parent, Properties, compFilter, _
                                              CommandName, ParentParameterName, _
                                              AddedParameterName, RemovedParameterName, _
                                              Id)
    End Function

    Protected Overrides Function CreateTypedManager(ByVal id As Integer) As DataAwareManager
        ' Only the id is passed, so the new CountryEntity gets no parent or other link from this
        ' collection.
        Return New CountryEntity(id)
    End Function

#End Region

End Class
