' Contract for an object known by an integer Id and a Name, loadable by either, with Load
' reporting success.
Imports System

Public Interface IBindableNode

#Region " Properties "

    ReadOnly Property Id() As Integer
    Property Name() As String
    ReadOnly Property ObjectType() As Type
    ReadOnly Property ObjectTypeName() As String
    Property Sequence() As Object

#End Region

#Region " Methods "

    Function Load(ByVal id As Integer) As Boolean
    Function Load(ByVal name As String) As Boolean

#End Region

End Interface
