' Exposes WizardStateEntity objects through a typed wrapper over GenericEntityCollection, and the
' base keeps all storage and data access. Item casts what the base returns, and the list methods
' pass typed values to MyBase. ManagerType, EntityTypeId and CreateTypedManager supply the base
' with the entity class, its database type id and a way to create one entity from an id. Select
' returns a new, filtered collection sharing this one's parent, properties, command and parameter
' names and Id.
Imports Obtavo.DataAccess
Imports Obtavo.Common

Public Class WizardStateEntityCollection
    Inherits GenericEntityCollection

#Region " Properties "

    Default Public Shadows ReadOnly Property Item(ByVal index As Integer) As WizardStateEntity
        Get
            ' An element that is not a WizardStateEntity makes this CType throw
            ' InvalidCastException. Shadows leaves the base Item in effect for references typed as
            ' the base class.
            Return CType(MyBase.Item(index), WizardStateEntity)
        End Get
    End Property

    Protected Overrides ReadOnly Property ManagerType() As System.Type
        Get
            Return GetType(WizardStateEntity)
        End Get
    End Property

    Protected Overrides ReadOnly Property EntityTypeId() As DataAccess.GenericDBManager.EntityType
        Get
            Return GenericDBManager.EntityType.WizardStateEntity
        End Get
    End Property

#End Region

#Region " Constructors "

    Public Sub New()
        ' Passing Nothing for parent, command and parameter names and guid id yields a standalone
        ' collection with no parent manager.
        MyClass.New(Nothing, Nothing, Nothing, Nothing, Nothing, Nothing)
    End Sub

    Protected Friend Sub New( _
        ByVal parent As DataAwareManager, _
        ByVal commandName As String, _
        ByVal parentParameterName As String, _
        ByVal addedParameterName As String, _
        ByVal removedParameterName As String, _
        ByVal guidId As String)

        MyBase.New(parent, commandName, parentParameterName, addedParameterName, removedParameterName, guidId)
    End Sub

    Protected Friend Sub New( _
        ByVal parent As DataAwareManager, _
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

#Region " Methods "

    Public Sub Add(ByVal value As WizardStateEntity)
        MyBase.Add(value)
    End Sub

    ''' <summary>
    ''' Without Overloads, this Contains hides all base Contains overloads for callers using this
    ''' type.
    ''' </summary>
    Public Function Contains(ByVal value As WizardStateEntity) As Boolean
        Return MyBase.Contains(value)
    End Function

    Public Function IndexOf(ByVal value As WizardStateEntity) As Integer
        Return MyBase.IndexOf(value)
    End Function

    Public Sub Insert(ByVal index As Integer, ByVal value As WizardStateEntity)
        MyBase.Insert(index, value)
    End Sub

    Public Sub Remove(ByVal value As WizardStateEntity)
        MyBase.Remove(value)
    End Sub

    Public Sub CopyTo(ByVal array As WizardStateEntity(), ByVal index As Integer)
        MyBase.CopyTo(array, index)
    End Sub

    Public Shadows Function [Select](ByVal filter As FilterCondition) As WizardStateEntityCollection
        ' The filter is first combined by CreateCompositeFilter. Properties is handed over as it
        ' stands, so both collections share the same data set object.
        Dim compositeFilter As FilterCondition = CreateCompositeFilter(filter)
        Return New WizardStateEntityCollection( _
            Parent, _
            Properties, _
            compositeFilter, _
            CommandName, _
            ParentParameterName, _
            AddedParameterName, _
            RemovedParameterName, _
            Id)
    End Function

    Protected Overrides Function CreateTypedManager(ByVal id As Integer) As DataAwareManager
        ' Creates one WizardStateEntity from its id; no other state is given to it.
        Return New WizardStateEntity(id)
    End Function

#End Region

End Class
