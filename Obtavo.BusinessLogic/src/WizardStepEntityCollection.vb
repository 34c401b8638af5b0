' Offers WizardStepEntity objects as a typed list whose storage and database handling live in
' GenericEntityCollection. Item and the list methods cast or forward to MyBase. ManagerType,
' EntityTypeId and CreateTypedManager let the base know which entity class and database type id it
' handles and how to make an element from an id. Select passes the caller's filter through
' CreateCompositeFilter and returns a new collection that shares this one's parent, properties,
' command and parameter names and Id.
Imports Obtavo.DataAccess
Imports Obtavo.Common

Public Class WizardStepEntityCollection
    Inherits GenericEntityCollection

#Region " Properties "

    Default Public Shadows ReadOnly Property Item(ByVal index As Integer) As WizardStepEntity
        Get
            ' Cast by CType, so a stored element that is not a WizardStepEntity raises
            ' InvalidCastException. Through a base-class reference, the base Item is used instead,
            ' because this one is Shadows.
            Return CType(MyBase.Item(index), WizardStepEntity)
        End Get
    End Property

    Protected Overrides ReadOnly Property ManagerType() As System.Type
        Get
            Return GetType(WizardStepEntity)
        End Get
    End Property

    Protected Overrides ReadOnly Property EntityTypeId() As DataAccess.GenericDBManager.EntityType
        Get
            Return GenericDBManager.EntityType.WizardStepEntity
        End Get
    End Property

#End Region

#Region " Constructors "

    Public Sub New()
        ' All six arguments are Nothing, so the collection starts with no parent manager and no
        ' command or parameter names.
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

    Public Sub Add(ByVal value As WizardStepEntity)
        MyBase.Add(value)
    End Sub

    Public Function Contains(ByVal value As WizardStepEntity) As Boolean
        Return MyBase.Contains(value)
    End Function

    Public Function IndexOf(ByVal value As WizardStepEntity) As Integer
        Return MyBase.IndexOf(value)
    End Function

    ''' <summary>
    ''' Only forwards to the base Insert; any check on the index is done there.
    ''' </summary>
    Public Sub Insert(ByVal index As Integer, ByVal value As WizardStepEntity)
        MyBase.Insert(index, value)
    End Sub

    Public Sub Remove(ByVal value As WizardStepEntity)
        MyBase.Remove(value)
    End Sub

    Public Sub CopyTo(ByVal array As WizardStepEntity(), ByVal index As Integer)
        MyBase.CopyTo(array, index)
    End Sub

    Public Shadows Function [Select](ByVal filter As FilterCondition) As WizardStepEntityCollection
        ' Returns a separate collection rather than filtering this one in place. It reuses Parent,
        ' Properties, CommandName, the three parameter names and Id unchanged.
        Dim compositeFilter As FilterCondition = CreateCompositeFilter(filter)
        Return New WizardStepEntityCollection( _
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
        ' Builds a WizardStepEntity from the given id alone.
        Return New WizardStepEntity(id)
    End Function

#End Region

End Class
