Imports System

Imports Obtavo.Common
Imports Obtavo.DataAccess


''' --- SkipSection_Note ---
'''    <summary>
'''    Represents an Attention associated with an postal address.
'''    </summary>
''' --- EndSection_Note ---
'''
Public Class AddressAttentionEntity
  Inherits GenericEntity

  ''' <summary>
  ''' Key under which IdentityId is stored through GetPropertyValue and SetPropertyValue; Friend
  ''' access lets other classes in this assembly use the same key.
  ''' </summary>
  Protected Friend Const PROPERTIES_ENTITY_IdentityId = "IdentityId"

  ''' --- SkipSection_Note ---
  '''    <Summary>
  '''    Property indicating the Identity associated with this Attention.
  '''    </Summary>
  ''' --- EndSection_Note ---
  '''
  Public Property IdentityId() As Integer
    Get
      ' 0 is passed as the fallback to AsInteger, so an unset identity reads as 0 rather than
      ' Nothing.
      Return AsInteger(GetPropertyValue(PROPERTIES_ENTITY_IdentityId), 0)
    End Get
    Set(ByVal Value As Integer)
      SetPropertyValue(PROPERTIES_ENTITY_IdentityId, Value)
    End Set
  End Property

  Protected Friend Overrides ReadOnly Property EntityTypeId() As GenericDBManager.EntityType
    Get
      Return GenericDBManager.EntityType.AddressAttentionEntity
    End Get
  End Property

  Protected Overrides ReadOnly Property CommonLoadCommandName() As String
    Get
      Return "stp_Addresses_Attentions_Load"
    End Get
  End Property

  Protected Overrides ReadOnly Property CommonUpdateCommandName() As String
    Get
      Return "stp_Addresses_Attentions_Set"
    End Get
  End Property

  ''' --- SkipSection_Note ---
  '''    <summary>
  '''    Default constructor.
  '''    </summary>
  ''' --- EndSection_Note ---
  '''
  Public Sub New()
    MyBase.New()
  End Sub

  ''' --- SkipSection_Note ---
  '''    <summary>
  '''    Constructor that initialize the AddressAttentionEntity with a specific Address Attention Id.
  '''    </summary>
  '''    <param name="id"> The Id of the Address Attention entity to load. </param>
  ''' --- EndSection_Note ---
  '''
  Public Sub New(ByVal id As Integer)
    MyBase.New(id)
  End Sub

  ''' <summary>
  ''' This entity has nothing of its own to reset, so this step always reports success.
  ''' </summary>
  Protected Overrides Function InitializeEntityInternal(ByVal id As Integer) As Boolean
    Return True
  End Function

  Protected Overrides Function FillLockListforUpdateInternal(ByVal lda As LockedDataArrays) As LockedDataArrays
    ' Only this entity is added to the lock list, and the same LockedDataArrays instance is
    ' returned so callers can keep adding to it.
    AddLockedDatum(lda, Me)

    Return lda
  End Function

End Class
