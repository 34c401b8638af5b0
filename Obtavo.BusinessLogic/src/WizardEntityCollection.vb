' Gives WizardEntity objects a typed face over GenericEntityCollection, which does the real
' storage and database work. Item and the list methods cast to WizardEntity or forward to MyBase.
' The overridden ManagerType, EntityTypeId and CreateTypedManager fix the entity class, its
' database type id and how one WizardEntity is made from an id. Select builds a filtered
' WizardEntityCollection on the same parent, properties, command names and Id as this one.
Imports Obtavo.DataAccess
Imports Obtavo.Common

Public Class WizardEntityCollection
    Inherits GenericEntityCollection

#Region " Properties "

    Default Public Shadows ReadOnly Property Item(ByVal index As Integer) As WizardEntity
        Get
            ' CType fails with InvalidCastException if an element is not a WizardEntity. Since
            ' Item is declared Shadows, a caller typed as the base class reaches the base property
            ' instead.
            Return CType(MyBase.Item(index), WizardEntity)
        End Get
    End Property

    Protected Overrides ReadOnly Property ManagerType() As System.Type
        Get
            Return GetType(WizardEntity)
        End Get
    End Property

    Protected Overrides ReadOnly Property EntityTypeId() As DataAccess.GenericDBManager.EntityType
        Get
            Return GenericDBManager.EntityType.WizardEntity
        End Get
    End Property

#End Region

#Region " Constructors "

    Public Sub New()
        ' Chains to the six-argument constructor with all Nothing, so the result is not attached
        ' to a parent manager or to any command.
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

    ''' <summary>
    ''' Add has no Overloads modifier, so by Visual Basic rules it hides every base Add of that name
    ''' from callers typed as WizardEntityCollection.
    ''' </summary>
    Public Sub Add(ByVal value As WizardEntity)
        MyBase.Add(value)
    End Sub

    Public Function Contains(ByVal value As WizardEntity) As Boolean
        Return MyBase.Contains(value)
    End Function

    Public Function IndexOf(ByVal value As WizardEntity) As Integer
        Return MyBase.IndexOf(value)
    End Function

    Public Sub Insert(ByVal index As Integer, ByVal value As WizardEntity)
        MyBase.Insert(index, value)
    End Sub

    Public Sub Remove(ByVal value As WizardEntity)
        MyBase.Remove(value)
    End Sub

    Public Sub CopyTo(ByVal array As WizardEntity(), ByVal index As Integer)
        MyBase.CopyTo(array, index)
    End Sub

    Public Shadows Function [Select](ByVal filter As FilterCondition) As WizardEntityCollection
        ' A new collection is returned; this one is left unchanged. The new one's condition is
        ' whatever CreateCompositeFilter yields for the caller's filter.
        Dim compositeFilter As FilterCondition = CreateCompositeFilter(filter)
        Return New WizardEntityCollection( _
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
        ' Returns a WizardEntity built from the id alone.
        Return New WizardEntity(id)
    End Function

#End Region

End Class
