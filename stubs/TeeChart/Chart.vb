' Stand-in for the Steema TeeChart charting library: the parts of a chart besides its axes, the
' series and tools collections, and the printer. The header, footer, legend, panel, walls and
' aspect are kept as the designer sets them; of these the chart only paints the panel colour.

Imports Steema.TeeChart.Drawing

Namespace Steema.TeeChart

    ''' <summary>
    ''' A chart's series, indexed in the order they were added.
    ''' </summary>
    Public Class SeriesCollection
        Private ReadOnly mChart As TChart
        Friend ReadOnly Items As New List(Of Styles.Series)

        Friend Sub New(chart As TChart)
            mChart = chart
        End Sub

        Default Public ReadOnly Property Item(index As Integer) As Styles.Series
            Get
                Return Items(index)
            End Get
        End Property

        Public Sub Add(series As Styles.Series)
            series.Chart = mChart
            Items.Add(series)
            mChart.Invalidate()
        End Sub
    End Class

    ''' <summary>
    ''' A chart's tools.
    ''' </summary>
    Public Class ToolsCollection
        Private ReadOnly mChart As TChart
        Friend ReadOnly Items As New List(Of Tools.CursorTool)

        Friend Sub New(chart As TChart)
            mChart = chart
        End Sub

        Public Sub Add(tool As Tools.CursorTool)
            tool.Chart = mChart
            Items.Add(tool)
            mChart.Invalidate()
        End Sub
    End Class

    ''' <summary>
    ''' Prints the chart's page through its ChartPrint event.
    ''' </summary>
    Public Class Printer
        Private ReadOnly mChart As TChart

        Friend Sub New(chart As TChart)
            mChart = chart
        End Sub

        Public Property PrintPanelBackground As Boolean

        ''' <summary>
        ''' Shows a print preview of one page; the chart's ChartPrint event draws it.
        ''' </summary>
        Public Sub Preview()
            Using document As New PrintDocument, dialog As New PrintPreviewDialog
                AddHandler document.PrintPage, Sub(sender As Object, e As PrintPageEventArgs) mChart.RaiseChartPrint(e)
                dialog.Document = document
                dialog.ShowDialog()
            End Using
        End Sub
    End Class

    ''' <summary>
    ''' A header or footer text, kept but not drawn.
    ''' </summary>
    Public Class Title
        Public Property Text As String = ""
        Public Property Lines As String()
        Public Property Visible As Boolean = True
        Public Property CustomPosition As Boolean
        Public Property Left As Integer
        Public Property Top As Integer
        Public Property Right As Integer
        Public Property Bottom As Integer
        Public Property AdjustFrame As Boolean
        Public Property Alignment As StringAlignment
        Public ReadOnly Property Font As New ChartFont
        Public ReadOnly Property Brush As New ChartBrush
    End Class

    ''' <summary>
    ''' The legend's settings, kept but not drawn.
    ''' </summary>
    Public Class Legend
        Public Property Visible As Boolean = True
        Public ReadOnly Property Gradient As New Gradient
        Public ReadOnly Property Shadow As New Shadow
        Public ReadOnly Property Title As New LegendTitle
    End Class

    Public Class LegendTitle
        Public ReadOnly Property Font As New ChartFont
        Public ReadOnly Property Pen As New ChartPen
    End Class

    ''' <summary>
    ''' The chart's background panel. The chart fills itself with Brush.Color when one is set.
    ''' </summary>
    Public Class TChartPanel
        Public Property MarginLeft As Double
        Public Property MarginTop As Double
        Public Property MarginRight As Double
        Public Property MarginBottom As Double
        Public ReadOnly Property Bevel As New Bevel
        Public ReadOnly Property Brush As New ChartBrush
        Public ReadOnly Property Gradient As New Gradient
        Public ReadOnly Property Pen As New ChartPen
        Public ReadOnly Property Shadow As New Shadow
    End Class

    ''' <summary>
    ''' The 3D walls' settings, kept but not drawn.
    ''' </summary>
    Public Class Walls
        Public Property Visible As Boolean = True
        Public ReadOnly Property Back As New Wall
        Public ReadOnly Property Bottom As New Wall
        Public ReadOnly Property Left As New Wall
        Public ReadOnly Property Right As New Wall
    End Class

    Public Class Wall
        Public Property AutoHide As Boolean
        Public Property Transparent As Boolean
        Public Property Visible As Boolean = True
        Public ReadOnly Property Brush As New ChartBrush
        Public ReadOnly Property Gradient As New Gradient
        Public ReadOnly Property Pen As New ChartPen
    End Class

    ''' <summary>
    ''' The 3D view settings, kept but not used: the chart is always drawn flat.
    ''' </summary>
    Public Class Aspect
        Public Property Elevation As Integer
        Public Property ElevationFloat As Double
        Public Property Orthogonal As Boolean
        Public Property Perspective As Integer
        Public Property Rotation As Integer
        Public Property RotationFloat As Double
        Public Property View3D As Boolean
    End Class

End Namespace
