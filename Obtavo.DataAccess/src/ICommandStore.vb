' Contract for storing a database command with its CommonDataSet, checking whether a command is
' already stored, and reading stored results back.
Imports Obtavo.Common
Public Interface ICommandStore
    ReadOnly Property CommandId() As Integer
    Function AddCommand(ByVal command As System.Data.IDbCommand, ByVal ds As CommonDataSet) As Boolean
    Function FindCommand(ByVal command As System.Data.IDbCommand) As Boolean
    Function RetriveFromResults() As CommonDataSet
End Interface
