' Declares what a server-specific translator provides: an OleDb connection and transaction with
' open, close, commit and rollback, validation of a TLCommand and its translation into SQL text,
' and execution of that text with pre- and post-execute hooks.
Imports System.Data.OleDb

Public Interface ITLTranslatorBase

    Property ConnectionString() As String

    Sub OpenConnection()
    ReadOnly Property Connection() As OleDbConnection
    Sub CloseConnection()

    Sub BeginTransaction()
    ReadOnly Property Transaction() As OleDbTransaction
    Sub CommitTransaction()
    Sub RollbackTransaction()

    Function TranslateCommand(ByVal command As TLCommand) As String
    Sub ValidateCommand(ByVal command As TLCommand)

    Sub ExecuteCommand(ByVal command As String)
    Sub PreExecuteEvent()
    Sub PostExecuteEvent()
End Interface
