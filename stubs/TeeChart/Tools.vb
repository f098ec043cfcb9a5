' Stand-in for the Steema TeeChart charting library: the cursor tool, a vertical line that the
' chart draws at XValue and that the user moves by clicking or dragging on the chart.

Imports Steema.TeeChart.Drawing

Namespace Steema.TeeChart.Tools

    Public Enum CursorToolStyles
        Vertical
    End Enum

    ''' <summary>
    ''' The argument of CursorTool.Change.
    ''' </summary>
    Public Class CursorChangeEventArgs
        Inherits EventArgs
    End Class

    ''' <summary>
    ''' A vertical cursor at XValue (in Bottom axis units), drawn with Pen while Active. Setting
    ''' XValue from code only moves it; Change is raised when the user moves it with the mouse.
    ''' </summary>
    Public Class CursorTool
        Private mActive As Boolean = True
        Private mXValue As Double

        ''' <summary>
        ''' The chart this tool was added to (Nothing until then); it is redrawn on changes.
        ''' </summary>
        Friend Chart As TChart

        Public Event Change As EventHandler(Of CursorChangeEventArgs)

        Public ReadOnly Property Pen As New ChartPen
        Public Property Series As Styles.Series
        Public Property Style As CursorToolStyles = CursorToolStyles.Vertical

        Public Property Active As Boolean
            Get
                Return mActive
            End Get
            Set(value As Boolean)
                mActive = value
                Redraw()
            End Set
        End Property

        Public Property XValue As Double
            Get
                Return mXValue
            End Get
            Set(value As Double)
                mXValue = value
                Redraw()
            End Set
        End Property

        ''' <summary>
        ''' Called by the chart when the user clicks or drags at x: moves the cursor there and
        ''' raises Change.
        ''' </summary>
        Friend Sub MoveByUser(x As Double)
            XValue = x
            RaiseEvent Change(Me, New CursorChangeEventArgs)
        End Sub

        Private Sub Redraw()
            If Chart IsNot Nothing Then Chart.Invalidate()
        End Sub
    End Class

End Namespace
