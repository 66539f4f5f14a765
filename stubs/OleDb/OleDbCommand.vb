' Stand-in for the Jet/OleDb classes of System.Data.OleDb (Mono does not implement OleDb):
' each execution copies the text and the parameters' values, in order, to a fresh OdbcCommand
' on the connection's OdbcConnection (SQLite3 ODBC driver); Odbc errors become OleDbException.
Imports System.Data.Common
Imports System.Data.Odbc

Namespace Global.System.Data.OleDb

    ''' <summary>
    ''' Carries a command for the Odbc bridge and builds a new OdbcCommand from it on each run.
    ''' CommandType and the transaction are stored but never passed on, so every command runs as
    ''' plain text, unlike System.Data.OleDb, which honours both.
    ''' </summary>
    Public NotInheritable Class OleDbCommand
        Inherits DbCommand

        Private _connection As OleDbConnection
        Private ReadOnly _parameters As New OleDbParameterCollection()

        Public Sub New()
        End Sub

        Public Sub New(ByVal cmdText As String, ByVal connection As OleDbConnection)
            Me.CommandText = cmdText
            _connection = connection
        End Sub

        Public Overrides Property CommandText As String = ""
        Public Overrides Property CommandTimeout As Integer = 30
        Public Overrides Property CommandType As CommandType = CommandType.Text
        Public Overrides Property UpdatedRowSource As UpdateRowSource = UpdateRowSource.Both
        Public Overrides Property DesignTimeVisible As Boolean = True
        Protected Overrides Property DbTransaction As DbTransaction

        Public Shadows Property Connection() As OleDbConnection
            Get
                Return _connection
            End Get
            Set(ByVal value As OleDbConnection)
                _connection = value
            End Set
        End Property

        Protected Overrides Property DbConnection() As DbConnection
            Get
                Return _connection
            End Get
            Set(ByVal value As DbConnection)
                _connection = DirectCast(value, OleDbConnection)
            End Set
        End Property

        Public Shadows ReadOnly Property Parameters() As OleDbParameterCollection
            Get
                Return _parameters
            End Get
        End Property

        Protected Overrides ReadOnly Property DbParameterCollection() As DbParameterCollection
            Get
                Return _parameters
            End Get
        End Property

        Protected Overrides Function CreateDbParameter() As DbParameter
            Return New OleDbParameter()
        End Function

        ''' <summary>An OdbcCommand on the open connection, with this command's values by position.</summary>
        Private Function ToOdbc() As OdbcCommand
            If _connection Is Nothing OrElse _connection.Inner Is Nothing OrElse _connection.State <> ConnectionState.Open Then
                Throw New InvalidOperationException("The command needs an open connection.")
            End If
            Dim odbc As New OdbcCommand(CommandText, _connection.Inner)
            odbc.CommandTimeout = CommandTimeout
            For Each p As OleDbParameter In _parameters
                Dim value As Object = p.Value
                If value Is Nothing Then value = DBNull.Value
                odbc.Parameters.Add(New OdbcParameter("?", value))
            Next
            Return odbc
        End Function

        Protected Overrides Function ExecuteDbDataReader(ByVal behavior As CommandBehavior) As DbDataReader
            Dim odbc As OdbcCommand = ToOdbc()
            Try
                Return odbc.ExecuteReader(behavior)
            Catch ex As OdbcException
                odbc.Dispose()
                Throw New OleDbException(ex.Message, ex)
            End Try
        End Function

        Public Overrides Function ExecuteNonQuery() As Integer
            Using odbc As OdbcCommand = ToOdbc()
                Try
                    Return odbc.ExecuteNonQuery()
                Catch ex As OdbcException
                    Throw New OleDbException(ex.Message, ex)
                End Try
            End Using
        End Function

        Public Overrides Function ExecuteScalar() As Object
            Using odbc As OdbcCommand = ToOdbc()
                Try
                    Return odbc.ExecuteScalar()
                Catch ex As OdbcException
                    Throw New OleDbException(ex.Message, ex)
                End Try
            End Using
        End Function

        ''' <summary>
        ''' Does nothing, while the real OleDbCommand prepares the statement at the provider.
        ''' </summary>
        Public Overrides Sub Prepare()
        End Sub

        ''' <summary>
        ''' Does nothing, while the real OleDbCommand tries to cancel a running command.
        ''' </summary>
        Public Overrides Sub Cancel()
        End Sub

    End Class

End Namespace
