' Stand-in for the Jet (Access) database engine behind System.Data.OleDb: it hands the work to
' SQLite (Mono.Data.Sqlite). This file: the rows a command returned.

Namespace Global.System.Data.OleDb

    ''' <summary>
    ''' Reads a result that was fetched whole before it was handed back, so it stays readable while
    ''' the same connection runs other statements, and leaving it open holds nothing in SQLite.
    ''' Columns are found by name without regard to case.
    ''' </summary>
    Public Class OleDbDataReader

        Private ReadOnly _rows As DataTableReader

        Friend Sub New(ByVal table As DataTable)
            _rows = New DataTableReader(table)
        End Sub

        ''' <summary>
        ''' Moves to the next row; False after the last one.
        ''' </summary>
        Public Function Read() As Boolean
            Return _rows.Read()
        End Function

        Public ReadOnly Property HasRows() As Boolean
            Get
                Return _rows.HasRows
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal name As String) As Object
            Get
                Return _rows(name)
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal ordinal As Integer) As Object
            Get
                Return _rows(ordinal)
            End Get
        End Property

        Public Function GetOrdinal(ByVal name As String) As Integer
            Return _rows.GetOrdinal(name)
        End Function

        Public Sub Close()
            _rows.Close()
        End Sub

    End Class

End Namespace
