' Stand-in for the Jet/OleDb classes of System.Data.OleDb (Mono does not implement OleDb):
' this OleDbConnection takes the Jet connection string and hands on to System.Data.Odbc with
' the SQLite3 ODBC driver, opening the file named by its Data Source.
Imports System.Data.Common
Imports System.Data.Odbc

Namespace Global.System.Data.OleDb

    Public NotInheritable Class OleDbConnection
        Inherits DbConnection

        Private _connectionString As String = ""
        Private _inner As OdbcConnection

        Public Sub New()
        End Sub

        Public Sub New(ByVal connectionString As String)
            Me.ConnectionString = connectionString
        End Sub

        ''' <summary>The Jet string is only kept here; it is read on Open.</summary>
        Public Overrides Property ConnectionString() As String
            Get
                Return _connectionString
            End Get
            Set(ByVal value As String)
                If value Is Nothing Then value = ""
                _connectionString = value
            End Set
        End Property

        ''' <summary>The open OdbcConnection that the commands run on; Nothing while closed.</summary>
        Friend ReadOnly Property Inner() As OdbcConnection
            Get
                Return _inner
            End Get
        End Property

        Public Overrides ReadOnly Property State() As ConnectionState
            Get
                If _inner Is Nothing Then Return ConnectionState.Closed
                Return _inner.State
            End Get
        End Property

        ''' <summary>The Data Source of the Jet string, with Windows "\" turned into "/".</summary>
        Public Overrides ReadOnly Property DataSource() As String
            Get
                Dim value As Object = Nothing
                Try
                    Dim builder As New DbConnectionStringBuilder()
                    builder.ConnectionString = _connectionString
                    If Not builder.TryGetValue("Data Source", value) Then value = ""
                Catch ex As ArgumentException
                    value = ""
                End Try
                Return CStr(value).Trim().Replace("\", "/")
            End Get
        End Property

        Public Overrides ReadOnly Property Database() As String
            Get
                Return ""
            End Get
        End Property

        Public Overrides ReadOnly Property ServerVersion() As String
            Get
                Return "SQLite3 ODBC"
            End Get
        End Property

        ''' <summary>Like Jet, fails when the file is missing (SQLite would create an empty one).</summary>
        Public Overrides Sub Open()
            If State <> ConnectionState.Closed Then
                Throw New InvalidOperationException("The connection is already open.")
            End If
            Dim file As String = DataSource
            If file = "" OrElse Not IO.File.Exists(file) Then
                Throw New OleDbException("Could not find file '" & file & "'.", Nothing)
            End If
            Dim odbc As New OdbcConnection("Driver=SQLite3;Database=" & file)
            Try
                odbc.Open()
            Catch ex As OdbcException
                odbc.Dispose()
                Throw New OleDbException(ex.Message, ex)
            End Try
            _inner = odbc
        End Sub

        ''' <summary>Closing a closed connection does nothing.</summary>
        Public Overrides Sub Close()
            If _inner IsNot Nothing Then
                _inner.Dispose()
                _inner = Nothing
            End If
        End Sub

        Protected Overrides Sub Dispose(ByVal disposing As Boolean)
            If disposing Then Close()
            MyBase.Dispose(disposing)
        End Sub

        Public Overrides Sub ChangeDatabase(ByVal databaseName As String)
            Throw New NotSupportedException()
        End Sub

        Protected Overrides Function BeginDbTransaction(ByVal isolationLevel As IsolationLevel) As DbTransaction
            Throw New NotSupportedException()
        End Function

        Protected Overrides Function CreateDbCommand() As DbCommand
            Return New OleDbCommand("", Me)
        End Function

    End Class

End Namespace
