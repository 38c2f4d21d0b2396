' Stands in for the transaction class of the data-access runtime that generated the program's typed
' sets: the typed adapters' commands run inside the transaction that was begun last (begun on their
' connection at the first command); Commit makes their rows stay, Dispose rolls back what wasn't committed.
Imports System.Data.SqlClient

Public Class DeklaritTransaction
    Implements IDisposable

    <ThreadStatic> Private Shared current As DeklaritTransaction
    Private transaction As SqlTransaction

    Public Sub New()
        current = Me
    End Sub

    ''' <summary>Puts a typed adapter's command into the current transaction, if one was begun.</summary>
    Public Shared Sub Enlist(ByVal command As SqlCommand)
        If current Is Nothing Then Return
        If current.transaction Is Nothing Then current.transaction = command.Connection.BeginTransaction()
        command.Transaction = current.transaction
    End Sub

    Public Sub Commit()
        If transaction IsNot Nothing Then transaction.Commit()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        If transaction IsNot Nothing Then transaction.Dispose()
        transaction = Nothing
        If current Is Me Then current = Nothing
    End Sub

End Class
