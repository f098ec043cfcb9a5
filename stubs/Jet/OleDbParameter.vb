' Stand-in for the Jet (Access) database engine behind System.Data.OleDb: it hands the work to
' SQLite (Mono.Data.Sqlite). This file: one parameter value of a command.

Namespace Global.System.Data.OleDb

    ''' <summary>
    ''' A value for a command. Its name is kept but plays no part: Jet binds by position.
    ''' </summary>
    Public Class OleDbParameter
        Inherits Common.DbParameter

        Public Sub New()
        End Sub

        Public Sub New(ByVal name As String, ByVal value As Object)
            Me.ParameterName = name
            Me.Value = value
        End Sub

        Public Overrides Property Value() As Object

        Public Overrides Property ParameterName() As String = ""

        Public Overrides Property DbType() As DbType = DbType.Object

        Public Overrides Property Direction() As ParameterDirection = ParameterDirection.Input

        Public Overrides Property IsNullable() As Boolean

        Public Overrides Property Size() As Integer

        Public Overrides Property SourceColumn() As String = ""

        Public Overrides Property SourceColumnNullMapping() As Boolean

        Public Overrides Property SourceVersion() As DataRowVersion = DataRowVersion.Current

        Public Overrides Sub ResetDbType()
            DbType = DbType.Object
        End Sub

    End Class

End Namespace
