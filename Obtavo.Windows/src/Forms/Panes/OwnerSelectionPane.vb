' Lets a signed-in user choose which owner to work under. Loading the pane sets up the owner
' combo, then retrieval copies the user's owners into a field that binding reads to fill the combo
' and preselect an entry. SelectOwner later turns the user's owner count and the combo choice into
' a yes or no result, and on yes passes the chosen owner to the current login.
Imports Obtavo.BusinessLogic
Imports Obtavo.Common
Imports Janus.Windows.GridEX

Namespace Forms.Panes
Public Class OwnerSelectionPane

    Private _Owners As OwnerEntityCollection

    Public Sub New()
        InitializeComponent()
    End Sub

#Region " Properties "

    Private ReadOnly Property Owners() As OwnerEntityCollection
        Get
            Return _Owners
        End Get
    End Property

#End Region

#Region " Method Invocations "

    Protected Overrides Sub LoadPaneInternal(ByVal ParamArray loadArgs() As Object)
        Me.IsAsyncMethod = True
        Me.InitMultiColumnCombo(OwnerComboBox, ViewComboState.StandardView)
    End Sub

    Public Function SelectOwner() As Boolean
        Dim IsOwnerSelected As Boolean = False
        Dim tmpUser As UserEntity = Me.AppUser
        Dim tmpOwner As OwnerEntity = Nothing

        If tmpUser IsNot Nothing Then
            ' With exactly one owner no choice is needed. With more than one, a combo pick must
            ' exist and pass validation. Zero owners match no case, so the result stays False and
            ' nothing reaches the login.
            Select Case tmpUser.Owners.Count()
                Case 1
                    tmpOwner = tmpUser.Owners.Item(0)
                    IsOwnerSelected = True
                Case Is > 1
                    If OwnerComboBox.SelectedItem IsNot Nothing Then
                        tmpOwner = CType(OwnerComboBox.SelectedItem, OwnerEntity)
                        IsOwnerSelected = Me.ValidatePane(MainErrorTextBoxValidator)
                    End If
            End Select

            If IsOwnerSelected Then
                LoginManager.CurrentLogin.SelectOwner(tmpOwner)
            End If
        End If

        SelectOwner = IsOwnerSelected

    End Function

#End Region

#Region " Async Callback Methods "

    Protected Overrides Sub RetrieveDataInternal(ByVal args() As Object)
        Dim tmpUser As UserEntity = Me.AppUser
        ' Only stores the list; BindDataInternal reads _Owners, so this has to run before binding
        ' or its Count call hits Nothing.
        Me._Owners = tmpUser.Owners
    End Sub

    Protected Overrides Sub BindDataInternal(ByVal i As IAsyncResult)
        Dim tmpUser As UserEntity = Me.AppUser

        If Me._Owners.Count > 0 Then
            Me.OwnerComboBox.DataSource = Me._Owners

            Dim tmpOwner As OwnerEntity = tmpUser.CurrentOwner
            ' A current owner wins; otherwise the name of the last owner used is looked up in the
            ' list.
            If Basic.IsNull(tmpOwner) Then
                Dim lastOwnerName As String = LoginManager.CurrentLogin.LastOwnerName, pos As Integer = 0

                If Not Basic.IsEmpty(lastOwnerName) Then
                    pos = Me._Owners.IndexOf(lastOwnerName)
                    If pos >= 0 Then
                        tmpOwner = Me._Owners.Item(pos)
                    End If
                End If
                ' pos stays 0 when no last name is stored, which selects the first owner; a
                ' negative lookup result is assigned unchanged.
                Me.OwnerComboBox.SelectedIndex = pos
            Else
                ' Selects by the owner's Id value rather than by position in the list.
                Me.OwnerComboBox.Value = tmpOwner.Id
            End If
        End If

        ' set focus
        Me.OwnerComboBox.Select()
    End Sub

#End Region

#Region " Overrides "

    Protected Overrides Function GetTaskIdentifier(ByVal loadArgs() As Object) As String
        Return "OWNER_SELECT"
    End Function

#End Region

#Region " Event Handlers "

    Private Sub OwnerSelectionPane_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' load combos
        Me.LoadPane()
        Me.RefreshData()
    End Sub
    Private Sub OwnerComboBox_ValueSelected(ByVal sender As Object, ByVal e As Janus.Windows.GridEX.GridEXRow) Handles OwnerComboBox.ValueSelected
        ' Any pick from the combo marks the pane as changed.
        Me.IsModified = True
    End Sub

#End Region

End Class
End Namespace
