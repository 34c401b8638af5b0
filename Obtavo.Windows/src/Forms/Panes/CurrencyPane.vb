' Edits one currency inside a task form. LoadPaneInternal takes the currency from its first load
' argument, copies its fields into the edit boxes and locks the base and default flags that are
' already set. SaveDataInternal writes the boxes back, then applies the default and base flags
' across all currencies. The Save command runs the save and reports OK to the parent TaskForm,
' while Close reports Cancel and closes it. Ticking the base box forces the rate to 1 and restores
' the earlier rate when it is unticked.
Imports Janus.Windows.UI.CommandBars
Imports Janus.Windows.UI.Dock

Imports Obtavo.BusinessLogic
Imports Obtavo.Windows.Forms

Namespace Forms.Panes
Public Class CurrencyPane
    Inherits GenericPane

#Region "Load Method"
    Private _Currency As CurrencyEntity
    Public ReadOnly Property Currency() As CurrencyEntity
        Get
            Return Me._Currency
        End Get
    End Property

    Protected Overloads Overrides Sub LoadPaneInternal(ByVal ParamArray loadArgs() As Object)
        Me.IsAsyncMethod = True

        ' The first argument must be a CurrencyEntity; CType throws on any other type.
        Me._Currency = CType(loadArgs(0), CurrencyEntity)

        Me.Title = Me.Title & " " & Currency.Description
        Me.NameEditBox.Text = Me.Currency.Description.ToString
        Me.AbbreviationEditBox.Text = Me.Currency.Name.ToString
        Me.SymbolEditBox.Text = Me.Currency.Symbol.ToString
        Me.RateEditBox.Text = CStr(Me.Currency.BaseRate)

        ' A currency already marked as base can't be unmarked here, and its rate stays fixed.
        If Me.Currency.IsBaseCurrency = True Then
            Me.IsBaseCheckBox.Checked = True
            Me.IsBaseCheckBox.Enabled = False
            Me.RateEditBox.ReadOnly = True
        End If

        If Me.Currency.IsDefaultCurrency = True Then
            Me.IsDefaultCheckBox.Checked = True
            Me.IsDefaultCheckBox.Enabled = False
        End If

    End Sub


#End Region

#Region "Save/Delete Method"

    Protected Overrides Function SaveDataInternal() As Boolean
        Dim editedCurrency As CurrencyEntity = Me.Currency
        Dim allCurrencies As CurrencyEntityCollection
        Dim lOldBase As Decimal
        ' The rate is kept before the rate box overwrites BaseRate, so SetBaseCurrency receives
        ' the rate from before the edit.
        lOldBase = editedCurrency.BaseRate
        editedCurrency.Description = Me.NameEditBox.Text
        editedCurrency.Name = Me.AbbreviationEditBox.Text
        editedCurrency.Symbol = Me.SymbolEditBox.Text
        ' CDec throws if the box doesn't hold a number, so neither Update call runs.
        editedCurrency.BaseRate = CDec(Me.RateEditBox.Text)
        editedCurrency.Update()

        allCurrencies = CurrencyEntity.GetCurrencies()
        If Me.IsDefaultCheckBox.Checked Then
            CurrencyEntity.SetDefaultCurrency(allCurrencies, editedCurrency)

        Else
            editedCurrency.IsDefaultCurrency = False
        End If

        If Me.IsBaseCheckBox.Checked = True Then
            CurrencyEntity.SetBaseCurrency(allCurrencies, editedCurrency, lOldBase)
        Else
            editedCurrency.IsBaseCurrency = False
        End If
        allCurrencies.Update()
        editedCurrency.Update()
        Return True
    End Function

    Protected Sub SetBaseCurrency(ByVal newBase As Decimal)

    End Sub
#End Region

#Region "Ui Command Bar 1"
    Private Sub UiCommandBar1_CommandClick(ByVal sender As Object, ByVal e As Janus.Windows.UI.CommandBars.CommandEventArgs) Handles UiCommandBar1.CommandClick
        Select Case e.Command.Key
            Case COMMAND_Save
                If Me.SaveData() Then
                    ' Only a save that returns True sets the OK result.
                    CType(Me.ParentForm, TaskForm).SetModalResult(DialogResult.OK)
                End If

            Case COMMAND_Close
                With CType(Me.ParentForm, TaskForm)
                    .SetModalResult(DialogResult.Cancel)
                    .Close()
                End With
        End Select
    End Sub
#End Region

#Region "Control Events"
    Private Sub IsBaseCheckBox_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IsBaseCheckBox.CheckedChanged
        ' Static keeps the typed rate between calls. With 1.25 entered, ticking shows 1.000 and
        ' unticking restores 1.25. Text that can't be parsed is remembered as 0.
        Static lRate As Decimal = 0
        If Me.IsBaseCheckBox.Checked = True Then
            Decimal.TryParse(Me.RateEditBox.Text.ToString, lRate)
            Me.RateEditBox.Text = (1D).ToString("F3")
            Me.RateEditBox.ReadOnly = True
        Else
            Me.RateEditBox.Text = CStr(lRate)
            Me.RateEditBox.ReadOnly = False
        End If
    End Sub

#End Region
End Class
End Namespace
