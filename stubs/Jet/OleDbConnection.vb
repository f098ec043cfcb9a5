' Stand-in for the Jet (Access) database engine behind System.Data.OleDb: it hands the work to
' SQLite (Mono.Data.Sqlite). This file: the connection to an Access .mdb file, which here is a
' SQLite database file of the same name in the data folder.
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    ''' <summary>
    ''' A connection to the .mdb file named by "Data Source=" in the connection string. Only the file
    ''' name counts: C:\FENVINIX\Datafiles\X.mdb is X.mdb in the data folder, which is the
    ''' FENVINIX_DATAFILES environment variable where set, else the Datafiles folder beside the
    ''' program. Provider and the other keys are ignored, and nothing is read until Open.
    ''' </summary>
    Public Class OleDbConnection
        Inherits Common.DbConnection

        Private _connectionString As String = ""
        Private _sqlite As SqliteConnection

        Public Sub New()
        End Sub

        Public Sub New(ByVal connectionString As String)
            Me.ConnectionString = connectionString
        End Sub

        Public Overrides Property ConnectionString() As String
            Get
                Return _connectionString
            End Get
            Set(ByVal value As String)
                _connectionString = If(value, "")
            End Set
        End Property

        ''' <summary>
        ''' The open SQLite connection underneath, or Nothing while this connection is closed.
        ''' </summary>
        Friend ReadOnly Property Sqlite() As SqliteConnection
            Get
                Return _sqlite
            End Get
        End Property

        Public Overrides ReadOnly Property State() As ConnectionState
            Get
                If _sqlite Is Nothing Then Return ConnectionState.Closed
                Return ConnectionState.Open
            End Get
        End Property

        Public Overrides ReadOnly Property DataSource() As String
            Get
                Return DataSourceText()
            End Get
        End Property

        Public Overrides ReadOnly Property Database() As String
            Get
                Return ""
            End Get
        End Property

        Public Overrides ReadOnly Property ServerVersion() As String
            Get
                If _sqlite Is Nothing Then Throw New InvalidOperationException("The connection is closed.")
                Return _sqlite.ServerVersion
            End Get
        End Property

        ''' <summary>
        ''' Opens the database file, first building it from its script (X.sql beside X.mdb) when the
        ''' file is not there yet.
        ''' </summary>
        Public Overrides Sub Open()
            If _sqlite IsNot Nothing Then Throw New InvalidOperationException("The connection is already open.")
            Dim name As String = DataSourceText()
            If name = "" Then Throw New InvalidOperationException("The ConnectionString property has not been initialized.")
            name = name.Substring(Math.Max(name.LastIndexOf("\"c), name.LastIndexOf("/"c)) + 1)
            Dim file As String = IO.Path.Combine(DataFolder(), name)
            ParamFunction.Register()
            If Not IO.File.Exists(file) Then CreateDatabase(file)
            Dim connection As New SqliteConnection("Data Source=" & file)
            connection.Open()
            _sqlite = connection
        End Sub

        Public Overrides Sub Close()
            If _sqlite IsNot Nothing Then
                _sqlite.Dispose()
                _sqlite = Nothing
            End If
        End Sub

        Protected Overrides Sub Dispose(ByVal disposing As Boolean)
            If disposing Then Close()
            MyBase.Dispose(disposing)
        End Sub

        Public Overrides Sub ChangeDatabase(ByVal databaseName As String)
            Throw New NotSupportedException()
        End Sub

        Protected Overrides Function BeginDbTransaction(ByVal isolationLevel As IsolationLevel) As Common.DbTransaction
            Throw New NotSupportedException()
        End Function

        Protected Overrides Function CreateDbCommand() As Common.DbCommand
            Return New OleDbCommand("", Me)
        End Function

        ''' <summary>
        ''' The Data Source value as written in the connection string, "" when there is none.
        ''' </summary>
        Private Function DataSourceText() As String
            Dim builder As New Common.DbConnectionStringBuilder()
            Dim value As Object = Nothing
            builder.ConnectionString = _connectionString
            If builder.TryGetValue("Data Source", value) Then Return CStr(value).Trim()
            Return ""
        End Function

        ''' <summary>
        ''' The folder that holds the database files and their scripts.
        ''' </summary>
        Private Shared Function DataFolder() As String
            Dim folder As String = Environment.GetEnvironmentVariable("FENVINIX_DATAFILES")
            If folder <> "" Then Return folder
            Dim program As Reflection.Assembly = Reflection.Assembly.GetEntryAssembly()
            If program IsNot Nothing Then Return IO.Path.Combine(IO.Path.GetDirectoryName(program.Location), "Datafiles")
            Return IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Datafiles")
        End Function

        ''' <summary>
        ''' Runs the script X.sql (CREATE TABLE, INSERT, CREATE VIEW statements) into a new X.mdb. The
        ''' file is built under another name and moved into place at the end, so a script that fails
        ''' leaves no half-built database behind.
        ''' </summary>
        Private Shared Sub CreateDatabase(ByVal file As String)
            Dim script As String = IO.Path.ChangeExtension(file, ".sql")
            If Not IO.File.Exists(script) Then Throw New InvalidOperationException("Could not find file '" & file & "'.")
            Dim building As String = file & ".building"
            IO.File.Delete(building)
            Try
                Using connection As New SqliteConnection("Data Source=" & building)
                    connection.Open()
                    Using transaction As SqliteTransaction = connection.BeginTransaction()
                        Using command As New SqliteCommand(IO.File.ReadAllText(script), connection, transaction)
                            command.ExecuteNonQuery()
                        End Using
                        transaction.Commit()
                    End Using
                End Using
            Catch
                IO.File.Delete(building)
                Throw
            End Try
            IO.File.Move(building, file)
        End Sub

    End Class

End Namespace
