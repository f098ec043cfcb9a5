' Stand-in for the Jet (Access) database engine behind System.Data.OleDb: it hands the work to
' SQLite (Mono.Data.Sqlite). This file: the adapter that fills DataSets and DataTables.

Namespace Global.System.Data.OleDb

    ''' <summary>
    ''' Fills tables from its SelectCommand. Fill, TableMappings and the opening and closing of a
    ''' closed connection around the fill come from DbDataAdapter.
    ''' </summary>
    Public Class OleDbDataAdapter
        Inherits Common.DbDataAdapter

        Public Sub New()
        End Sub

        Public Sub New(ByVal selectCommand As OleDbCommand)
            Me.SelectCommand = selectCommand
        End Sub

        Public Shadows Property SelectCommand() As OleDbCommand
            Get
                Return CType(MyBase.SelectCommand, OleDbCommand)
            End Get
            Set(ByVal value As OleDbCommand)
                MyBase.SelectCommand = value
            End Set
        End Property

    End Class

End Namespace
