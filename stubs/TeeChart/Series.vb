' Stand-in for the Steema TeeChart charting library: the series styles (Line, FastLine, Smith)
' with their points, data binding and marks. Every series keeps (x, y) points and is drawn by
' its chart as a plain polyline; pointers, marks and the Smith grid are not drawn.

Imports Steema.TeeChart.Drawing

Namespace Steema.TeeChart.Styles

    Public Enum ArrowHeadStyles
        None
    End Enum

    Public Enum PointerStyles
        Rectangle
        [Nothing]
    End Enum

    ''' <summary>
    ''' Ascending keeps a series' points sorted by X as they are added.
    ''' </summary>
    Public Enum ValueListOrder
        None
        Ascending
    End Enum

    ''' <summary>
    ''' Which vertical axis scales a series.
    ''' </summary>
    Public Enum VerticalAxis
        Left
        Right
    End Enum

    ''' <summary>
    ''' What Line, FastLine and Smith share: the points, Visible, the data source and the marks.
    ''' </summary>
    Public MustInherit Class Series
        Private mVisible As Boolean = True
        Private mDataSource As Object

        ''' <summary>
        ''' The chart this series was added to (Nothing until then); it is redrawn on changes.
        ''' </summary>
        Friend Chart As TChart

        Public ReadOnly Property XValues As New ValueList
        Public ReadOnly Property YValues As New ValueList
        Public ReadOnly Property Marks As New SeriesMarks
        Public ReadOnly Property Brush As New ChartBrush
        Public Property Title As String = ""
        Public Property LabelMember As String = ""

        ''' <summary>
        ''' Adds one point. With XValues.Order Ascending it goes after the last point whose X is
        ''' not greater, otherwise at the end.
        ''' </summary>
        Public Sub Add(x As Double, y As Double)
            Dim index As Integer = XValues.Values.Count
            If XValues.Order = ValueListOrder.Ascending Then
                Do While index > 0 AndAlso XValues.Values(index - 1) > x
                    index -= 1
                Loop
            End If
            XValues.Values.Insert(index, x)
            YValues.Values.Insert(index, y)
            Redraw()
        End Sub

        ''' <summary>
        ''' Removes every point.
        ''' </summary>
        Public Sub Clear()
            XValues.Values.Clear()
            YValues.Values.Clear()
            Redraw()
        End Sub

        Public Property Visible As Boolean
            Get
                Return mVisible
            End Get
            Set(value As Boolean)
                mVisible = value
                Redraw()
            End Set
        End Property

        ''' <summary>
        ''' A DataTable, read by CheckDataSource, or another series, whose points are copied at
        ''' once (and again by CheckDataSource).
        ''' </summary>
        Public Property DataSource As Object
            Get
                Return mDataSource
            End Get
            Set(value As Object)
                mDataSource = value
                If TypeOf value Is Series Then CheckDataSource()
            End Set
        End Property

        ''' <summary>
        ''' Replaces the points with those of the DataSource. From a DataTable every row gives a
        ''' point: X from the column named by XValues.DataMember (the row number when that is
        ''' empty) and Y from the column named by YValues.DataMember; column names match in any
        ''' case, and rows with an empty cell are skipped. A missing column raises an
        ''' ArgumentException.
        ''' </summary>
        Public Sub CheckDataSource()
            If TypeOf mDataSource Is Series Then
                Dim source As Series = DirectCast(mDataSource, Series)
                Dim xs As New List(Of Double)(source.XValues.Values)
                Dim ys As New List(Of Double)(source.YValues.Values)
                Clear()
                For i As Integer = 0 To xs.Count - 1
                    Add(xs(i), ys(i))
                Next
            ElseIf TypeOf mDataSource Is DataTable Then
                Dim table As DataTable = DirectCast(mDataSource, DataTable)
                Dim xColumn As DataColumn = Nothing
                If XValues.DataMember <> "" Then xColumn = FindColumn(table, XValues.DataMember)
                Dim yColumn As DataColumn = FindColumn(table, YValues.DataMember)
                Clear()
                For row As Integer = 0 To table.Rows.Count - 1
                    Dim y As Object = table.Rows(row)(yColumn)
                    Dim x As Object = If(xColumn Is Nothing, row, table.Rows(row)(xColumn))
                    If Not IsDBNull(x) AndAlso Not IsDBNull(y) Then Add(CDbl(x), CDbl(y))
                Next
            End If
        End Sub

        Private Shared Function FindColumn(table As DataTable, name As String) As DataColumn
            For Each column As DataColumn In table.Columns
                If String.Equals(column.ColumnName, name, StringComparison.OrdinalIgnoreCase) Then Return column
            Next
            Throw New ArgumentException("Column '" & name & "' is not in the data source.")
        End Function

        ''' <summary>
        ''' The colour the chart draws this series' line in.
        ''' </summary>
        Friend Overridable ReadOnly Property LineColor As Color
            Get
                Return Brush.Color
            End Get
        End Property

        ''' <summary>
        ''' True when the series is scaled by the Right axis instead of the Left.
        ''' </summary>
        Friend Overridable ReadOnly Property OnRightAxis As Boolean
            Get
                Return False
            End Get
        End Property

        Private Sub Redraw()
            If Chart IsNot Nothing Then Chart.Invalidate()
        End Sub
    End Class

    ''' <summary>
    ''' A line series.
    ''' </summary>
    Public Class Line
        Inherits Series

        Public ReadOnly Property LinePen As New ChartPen
        Public ReadOnly Property Pointer As New SeriesPointer

        Friend Overrides ReadOnly Property LineColor As Color
            Get
                Return LinePen.Color
            End Get
        End Property
    End Class

    ''' <summary>
    ''' A fast line series; VertAxis Right scales it by the Right axis.
    ''' </summary>
    Public Class FastLine
        Inherits Series

        Public ReadOnly Property LinePen As New ChartPen
        Public Property VertAxis As VerticalAxis = VerticalAxis.Left

        Friend Overrides ReadOnly Property LineColor As Color
            Get
                Return LinePen.Color
            End Get
        End Property

        Friend Overrides ReadOnly Property OnRightAxis As Boolean
            Get
                Return VertAxis = VerticalAxis.Right
            End Get
        End Property
    End Class

    ''' <summary>
    ''' A Smith chart series. The stand-in draws its points as a polyline scaled to their own
    ''' range, not to the axes, with no Smith grid; CircleBackColor and ImagSymbol are kept as set.
    ''' </summary>
    Public Class Smith
        Inherits Series

        Public ReadOnly Property Pointer As New SeriesPointer
        Public Property CircleBackColor As Color
        Public Property ImagSymbol As String = ""
    End Class

    ''' <summary>
    ''' The X or the Y values of a series' points, in point order.
    ''' </summary>
    Public Class ValueList
        Friend ReadOnly Values As New List(Of Double)

        Public Property DataMember As String = ""
        Public Property Order As ValueListOrder = ValueListOrder.None

        ''' <summary>
        ''' The smallest value, or 0 when there are no points.
        ''' </summary>
        Public ReadOnly Property Minimum As Double
            Get
                Return If(Values.Count = 0, 0, Values.Min())
            End Get
        End Property

        ''' <summary>
        ''' The largest value, or 0 when there are no points.
        ''' </summary>
        Public ReadOnly Property Maximum As Double
            Get
                Return If(Values.Count = 0, 0, Values.Max())
            End Get
        End Property

        Public ReadOnly Property Value(index As Integer) As Double
            Get
                Return Values(index)
            End Get
        End Property

        Default Public ReadOnly Property Item(index As Integer) As Double
            Get
                Return Values(index)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' A series' point marks. Items(i) exists for any i of 0 or more; marks are not drawn.
    ''' </summary>
    Public Class SeriesMarks
        Public ReadOnly Property Items As New MarkItems
        Public ReadOnly Property Callout As New MarkCallout
        Public ReadOnly Property Gradient As New Gradient
        Public ReadOnly Property Shadow As New Shadow
        Public ReadOnly Property Symbol As New MarkSymbol
        Public ReadOnly Property Brush As New ChartBrush
    End Class

    ''' <summary>
    ''' The marks of single points, made on first use.
    ''' </summary>
    Public Class MarkItems
        Private ReadOnly mItems As New Dictionary(Of Integer, MarkItem)

        Default Public ReadOnly Property Item(index As Integer) As MarkItem
            Get
                If index < 0 Then Throw New ArgumentOutOfRangeException(NameOf(index))
                If Not mItems.ContainsKey(index) Then mItems(index) = New MarkItem
                Return mItems(index)
            End Get
        End Property
    End Class

    Public Class MarkItem
        Public Property Visible As Boolean
    End Class

    Public Class MarkCallout
        Public Property ArrowHead As ArrowHeadStyles = ArrowHeadStyles.None
        Public Property ArrowHeadSize As Integer
        Public Property Distance As Integer
        Public Property Length As Integer
        Public Property Draw3D As Boolean
        Public Property Style As PointerStyles = PointerStyles.Rectangle
        Public ReadOnly Property Brush As New ChartBrush
    End Class

    Public Class MarkSymbol
        Public ReadOnly Property Shadow As New Shadow
    End Class

    ''' <summary>
    ''' Point symbol settings, kept but not drawn.
    ''' </summary>
    Public Class SeriesPointer
        Public ReadOnly Property Brush As New ChartBrush
        Public Property Style As PointerStyles = PointerStyles.Rectangle
        Public Property Dark3D As Boolean
        Public Property Draw3D As Boolean
        Public Property Visible As Boolean
        Public Property HorizSize As Integer
        Public Property VertSize As Integer
    End Class

End Namespace
