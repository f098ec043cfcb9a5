' Stand-in for the Jet (Access) database engine behind System.Data.OleDb: it hands the work to
' SQLite (Mono.Data.Sqlite). This file: a statement run on a connection, with the few Jet SQL forms
' SQLite refuses rewritten, and the Param(n) function through which saved queries read their values.
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    ''' <summary>
    ''' A Jet SQL statement, or with CommandType StoredProcedure the name of a saved query (a SQLite
    ''' view). As in Jet, the parameter values bind by the order in which they were added, never by
    ''' name: the nth "?" of the text takes the nth value, and a saved query reads the nth value with
    ''' Param(n). Every result is read to the end before it is handed back, so readers that are never
    ''' closed hold nothing open on the connection.
    ''' </summary>
    Public Class OleDbCommand
        Inherits Common.DbCommand

        Private _commandText As String = ""
        Private _connection As OleDbConnection
        Private ReadOnly _parameters As New OleDbParameterCollection()
        Private _recordsAffected As Integer

        Public Sub New()
        End Sub

        Public Sub New(ByVal cmdText As String)
            Me.CommandText = cmdText
        End Sub

        Public Sub New(ByVal cmdText As String, ByVal connection As OleDbConnection)
            Me.CommandText = cmdText
            Me.Connection = connection
        End Sub

        Public Overrides Property CommandText() As String
            Get
                Return _commandText
            End Get
            Set(ByVal value As String)
                _commandText = If(value, "")
            End Set
        End Property

        Public Overrides Property CommandType() As CommandType = CommandType.Text

        Public Overrides Property CommandTimeout() As Integer = 30

        Public Overrides Property DesignTimeVisible() As Boolean = True

        Public Overrides Property UpdatedRowSource() As UpdateRowSource = UpdateRowSource.Both

        Protected Overrides Property DbTransaction() As Common.DbTransaction

        Public Shadows Property Connection() As OleDbConnection
            Get
                Return _connection
            End Get
            Set(ByVal value As OleDbConnection)
                _connection = value
            End Set
        End Property

        Protected Overrides Property DbConnection() As Common.DbConnection
            Get
                Return _connection
            End Get
            Set(ByVal value As Common.DbConnection)
                _connection = CType(value, OleDbConnection)
            End Set
        End Property

        Public Shadows ReadOnly Property Parameters() As OleDbParameterCollection
            Get
                Return _parameters
            End Get
        End Property

        Protected Overrides ReadOnly Property DbParameterCollection() As Common.DbParameterCollection
            Get
                Return _parameters
            End Get
        End Property

        Public Shadows Function ExecuteReader() As OleDbDataReader
            Return New OleDbDataReader(Run())
        End Function

        Protected Overrides Function ExecuteDbDataReader(ByVal behavior As CommandBehavior) As Common.DbDataReader
            Return New DataTableReader(Run())
        End Function

        ''' <summary>
        ''' The first column of the first row, or Nothing when the statement returns no rows.
        ''' </summary>
        Public Overrides Function ExecuteScalar() As Object
            Dim table As DataTable = Run()
            If table.Rows.Count = 0 OrElse table.Columns.Count = 0 Then Return Nothing
            Return table.Rows(0)(0)
        End Function

        Public Overrides Function ExecuteNonQuery() As Integer
            Run()
            Return _recordsAffected
        End Function

        Public Overrides Sub Cancel()
        End Sub

        Public Overrides Sub Prepare()
        End Sub

        Protected Overrides Function CreateDbParameter() As Common.DbParameter
            Return New OleDbParameter()
        End Function

        ''' <summary>
        ''' Runs the statement on SQLite and returns its first result as a filled table. Param(n)
        ''' sees this command's values while it runs.
        ''' </summary>
        Private Function Run() As DataTable
            If _connection Is Nothing OrElse _connection.Sqlite Is Nothing Then
                Throw New InvalidOperationException("The command needs an open connection.")
            End If
            If _commandText.Trim() = "" Then Throw New InvalidOperationException("Command text was not set for the command object.")
            Dim markers As Integer = 0
            Dim table As New DataTable()
            Dim outer As Object() = ParamFunction.Values
            Using command As New SqliteCommand(Translate(markers), _connection.Sqlite)
                For i As Integer = 1 To markers
                    If i > _parameters.Count Then Throw New InvalidOperationException("No value given for one or more required parameters.")
                    command.Parameters.Add(New SqliteParameter("@p" & i, If(_parameters(i - 1).Value, DBNull.Value)))
                Next
                ParamFunction.Values = _parameters.Values()
                Try
                    Using reader As SqliteDataReader = command.ExecuteReader()
                        Fill(table, reader)
                        reader.Close()
                        _recordsAffected = reader.RecordsAffected
                    End Using
                Finally
                    ParamFunction.Values = outer
                End Try
            End Using
            Return table
        End Function

        ''' <summary>
        ''' The SQL for SQLite. A stored procedure is its saved query read whole. Outside quoted text
        ''' and [names], each "?" becomes the numbered parameter @p1, @p2, ... and the member mark
        ''' "!" (name![col]) becomes "."; "DELETE t.* FROM t" becomes "DELETE FROM t".
        ''' </summary>
        Private Function Translate(ByRef markers As Integer) As String
            If CommandType = CommandType.StoredProcedure Then Return "SELECT * FROM [" & _commandText.Trim() & "]"
            Dim sql As New Text.StringBuilder()
            Dim closing As Char = ChrW(0)
            For Each c As Char In _commandText
                If closing <> ChrW(0) Then
                    If c = closing Then closing = ChrW(0)
                ElseIf c = "'"c OrElse c = """"c Then
                    closing = c
                ElseIf c = "["c Then
                    closing = "]"c
                ElseIf c = "?"c Then
                    markers += 1
                    sql.Append("@p" & markers)
                    Continue For
                ElseIf c = "!"c Then
                    c = "."c
                End If
                sql.Append(c)
            Next
            Return Text.RegularExpressions.Regex.Replace(sql.ToString(), "\bDELETE\s+(\[[^\]]*\]|\w+)\.\*\s+FROM\b", "DELETE FROM", Text.RegularExpressions.RegexOptions.IgnoreCase)
        End Function

        ''' <summary>
        ''' Copies the rows into the table. Numbers come back as Double or Int64 and text as String;
        ''' a column whose values are all one kind gets that type, otherwise Object.
        ''' </summary>
        Private Shared Sub Fill(ByVal table As DataTable, ByVal reader As SqliteDataReader)
            Dim rows As New List(Of Object())
            Do While reader.Read()
                Dim values(reader.FieldCount - 1) As Object
                For i As Integer = 0 To reader.FieldCount - 1
                    values(i) = Plain(reader.GetValue(i))
                Next
                rows.Add(values)
            Loop
            For i As Integer = 0 To reader.FieldCount - 1
                Dim kind As Type = Nothing
                For Each values As Object() In rows
                    If values(i) IsNot DBNull.Value Then kind = Wider(kind, values(i).GetType())
                Next
                Dim name As String = reader.GetName(i)
                If table.Columns.Contains(name) Then name = name & i
                table.Columns.Add(name, If(kind, GetType(Object)))
            Next
            For Each values As Object() In rows
                table.Rows.Add(values)
            Next
        End Sub

        Private Shared Function Plain(ByVal value As Object) As Object
            Select Case Type.GetTypeCode(value.GetType())
                Case TypeCode.Single
                    Return CDbl(CDec(value))
                Case TypeCode.Double, TypeCode.Decimal
                    Return CDbl(value)
                Case TypeCode.Byte, TypeCode.SByte, TypeCode.Int16, TypeCode.UInt16, TypeCode.Int32, TypeCode.UInt32, TypeCode.Int64
                    Return CLng(value)
            End Select
            Return value
        End Function

        Private Shared Function Wider(ByVal kind As Type, ByVal other As Type) As Type
            If kind Is Nothing OrElse kind Is other Then Return other
            If (kind Is GetType(Long) OrElse kind Is GetType(Double)) AndAlso (other Is GetType(Long) OrElse other Is GetType(Double)) Then Return GetType(Double)
            Return GetType(Object)
        End Function

    End Class

    ''' <summary>
    ''' The SQL function Param(n): the nth value added to the command now running (n = 1 is the
    ''' first). The saved queries in the data scripts are views that read their parameters this way,
    ''' as Jet fills a saved query's parameters in order. NULL when there is no nth value.
    ''' </summary>
    <SqliteFunction(Name:="Param", Arguments:=1, FuncType:=FunctionType.Scalar)> _
    Friend Class ParamFunction
        Inherits SqliteFunction

        <ThreadStatic()> Friend Shared Values As Object()
        Private Shared _registered As Boolean

        Friend Shared Sub Register()
            If Not _registered Then
                SqliteFunction.RegisterFunction(GetType(ParamFunction))
                _registered = True
            End If
        End Sub

        Public Overrides Function Invoke(ByVal args() As Object) As Object
            Dim n As Long = CLng(args(0))
            If Values Is Nothing OrElse n < 1 OrElse n > Values.Length Then Return DBNull.Value
            Return If(Values(CInt(n - 1)), DBNull.Value)
        End Function

    End Class

End Namespace
