' Stand-in for SQL Server Compact 4.0's SqlCeCommand, for this machine: the SQL is turned from SQL
' CE's dialect into SQLite's (SqlCeDialect) and run through Microsoft.Data.Sqlite. Only the members
' the program calls.
Namespace System.Data.SqlServerCe

    Public NotInheritable Class SqlCeCommand
        Inherits DbCommand

        Private _connection As SqlCeConnection
        Private _transaction As SqlCeTransaction
        Private ReadOnly _parameters As New SqlCeParameterCollection()

        Public Sub New()
        End Sub

        Public Sub New(commandText As String, connection As SqlCeConnection)
            Me.CommandText = commandText
            Me.Connection = connection
        End Sub

        Public Overrides Property CommandText As String

        Public Overrides Property CommandTimeout As Integer

        ''' <summary>
        ''' CommandType is never read in this stub, so TableDirect text is run as SQL, unlike SQL
        ''' CE, which opens the named table directly for TableDirect.
        ''' </summary>
        Public Overrides Property CommandType As CommandType = CommandType.Text

        Public Overrides Property DesignTimeVisible As Boolean

        Public Overrides Property UpdatedRowSource As UpdateRowSource = UpdateRowSource.None

        Public Shadows Property Connection As SqlCeConnection
            Get
                Return _connection
            End Get
            Set(value As SqlCeConnection)
                _connection = value
            End Set
        End Property

        Protected Overrides Property DbConnection As Global.System.Data.Common.DbConnection
            Get
                Return _connection
            End Get
            Set(value As Global.System.Data.Common.DbConnection)
                _connection = DirectCast(value, SqlCeConnection)
            End Set
        End Property

        Public Shadows Property Transaction As SqlCeTransaction
            Get
                Return _transaction
            End Get
            Set(value As SqlCeTransaction)
                _transaction = value
            End Set
        End Property

        Protected Overrides Property DbTransaction As Global.System.Data.Common.DbTransaction
            Get
                Return _transaction
            End Get
            Set(value As Global.System.Data.Common.DbTransaction)
                _transaction = DirectCast(value, SqlCeTransaction)
            End Set
        End Property

        Public Shadows ReadOnly Property Parameters As SqlCeParameterCollection
            Get
                Return _parameters
            End Get
        End Property

        Protected Overrides ReadOnly Property DbParameterCollection As Global.System.Data.Common.DbParameterCollection
            Get
                Return _parameters
            End Get
        End Property

        Public Overrides Function ExecuteNonQuery() As Integer
            Using command = CreateSqliteCommand()
                Return command.ExecuteNonQuery()
            End Using
        End Function

        Public Overrides Function ExecuteScalar() As Object
            Using command = CreateSqliteCommand()
                Return command.ExecuteScalar()
            End Using
        End Function

        Public Shadows Function ExecuteReader() As SqlCeDataReader
            Return DirectCast(ExecuteDbDataReader(CommandBehavior.Default), SqlCeDataReader)
        End Function

        Protected Overrides Function ExecuteDbDataReader(behavior As CommandBehavior) As DbDataReader
            Dim command = CreateSqliteCommand()
            Try
                Return New SqlCeDataReader(command, command.ExecuteReader(behavior))
            Catch
                command.Dispose()
                Throw
            End Try
        End Function

        ''' <summary>
        ''' The SQLite command for this one run: the translated text, this command's transaction (or
        ''' else the one open on the connection, as SQLite has only one per connection), and the
        ''' parameters' values, Nothing going in as NULL.
        ''' </summary>
        Private Function CreateSqliteCommand() As SqliteCommand
            If _connection Is Nothing OrElse _connection.State <> ConnectionState.Open Then
                Throw New InvalidOperationException("The command needs an open connection; its Connection is not set or not open.")
            End If
            Dim command = _connection.Inner.CreateCommand()
            command.CommandText = SqlCeDialect.ToSqlite(CommandText)
            Dim transaction = If(_transaction, _connection.ActiveTransaction)
            If transaction IsNot Nothing Then command.Transaction = transaction.Inner
            For Each parameter As SqlCeParameter In _parameters
                command.Parameters.AddWithValue(parameter.ParameterName, If(parameter.Value, DBNull.Value))
            Next
            Return command
        End Function

        Public Overrides Sub Prepare()
            ' SQLite prepares each statement when it runs.
        End Sub

        Public Overrides Sub Cancel()
            ' Commands run synchronously to the end; there is nothing to cancel.
        End Sub

        Protected Overrides Function CreateDbParameter() As DbParameter
            Return New SqlCeParameter()
        End Function

    End Class

End Namespace
