' Stand-in for SQL Server Compact 4.0's SqlCeTransaction, for this machine: an SQLite transaction
' through Microsoft.Data.Sqlite. Only the members the program calls.
Namespace System.Data.SqlServerCe

    ''' <summary>
    ''' Wraps an SQLite transaction. Commit, Rollback or Dispose clears the connection's
    ''' ActiveTransaction, but only while it still refers to this transaction.
    ''' </summary>
    Public NotInheritable Class SqlCeTransaction
        Inherits DbTransaction

        Private ReadOnly _connection As SqlCeConnection
        Friend ReadOnly Inner As SqliteTransaction

        Friend Sub New(connection As SqlCeConnection, inner As SqliteTransaction)
            _connection = connection
            Me.Inner = inner
        End Sub

        Protected Overrides ReadOnly Property DbConnection As Global.System.Data.Common.DbConnection
            Get
                Return _connection
            End Get
        End Property

        Public Overrides ReadOnly Property IsolationLevel As IsolationLevel
            Get
                Return Inner.IsolationLevel
            End Get
        End Property

        Public Overrides Sub Commit()
            Inner.Commit()
            Ended()
        End Sub

        Public Overrides Sub Rollback()
            Inner.Rollback()
            Ended()
        End Sub

        Protected Overrides Sub Dispose(disposing As Boolean)
            If disposing Then
                Inner.Dispose()
                Ended()
            End If
            MyBase.Dispose(disposing)
        End Sub

        Private Sub Ended()
            If _connection.ActiveTransaction Is Me Then _connection.ActiveTransaction = Nothing
        End Sub

    End Class

End Namespace
