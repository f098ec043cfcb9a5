' Stand-in for the Steema TeeChart charting library: the chart's axes. The chart scales its
' series with Minimum, Maximum, the Automatic flags and Logarithmic, and draws Visible axes and
' the Left and Bottom Title.Caption; the other settings are kept as set.

Imports Steema.TeeChart.Drawing

Namespace Steema.TeeChart

    ''' <summary>
    ''' The six axes of a chart.
    ''' </summary>
    Public Class Axes
        Public ReadOnly Property Left As Axis
        Public ReadOnly Property Right As Axis
        Public ReadOnly Property Top As Axis
        Public ReadOnly Property Bottom As Axis
        Public ReadOnly Property Depth As Axis
        Public ReadOnly Property DepthTop As Axis

        Friend Sub New(chart As TChart)
            Left = New Axis(chart)
            Right = New Axis(chart)
            Top = New Axis(chart)
            Bottom = New Axis(chart)
            Depth = New Axis(chart)
            DepthTop = New Axis(chart)
        End Sub
    End Class

    ''' <summary>
    ''' One axis. When AutomaticMinimum (AutomaticMaximum) is False the chart uses Minimum
    ''' (Maximum) as that end of the scale, otherwise the end of the data. Logarithmic draws a
    ''' log10 scale on which values of zero or below are left out.
    ''' </summary>
    Public Class Axis
        Private ReadOnly mChart As TChart
        Private mAutomaticMinimum As Boolean = True
        Private mAutomaticMaximum As Boolean = True
        Private mMinimum As Double
        Private mMaximum As Double
        Private mLogarithmic As Boolean
        Private mVisible As Boolean = True

        Friend Sub New(chart As TChart)
            mChart = chart
            Title = New AxisTitle(chart)
        End Sub

        ''' <summary>
        ''' True when both ends come from the data; setting it sets both AutomaticMinimum and
        ''' AutomaticMaximum.
        ''' </summary>
        Public Property Automatic As Boolean
            Get
                Return mAutomaticMinimum AndAlso mAutomaticMaximum
            End Get
            Set(value As Boolean)
                mAutomaticMinimum = value
                mAutomaticMaximum = value
                mChart.Invalidate()
            End Set
        End Property

        Public Property AutomaticMinimum As Boolean
            Get
                Return mAutomaticMinimum
            End Get
            Set(value As Boolean)
                mAutomaticMinimum = value
                mChart.Invalidate()
            End Set
        End Property

        Public Property AutomaticMaximum As Boolean
            Get
                Return mAutomaticMaximum
            End Get
            Set(value As Boolean)
                mAutomaticMaximum = value
                mChart.Invalidate()
            End Set
        End Property

        Public Property Minimum As Double
            Get
                Return mMinimum
            End Get
            Set(value As Double)
                mMinimum = value
                mChart.Invalidate()
            End Set
        End Property

        Public Property Maximum As Double
            Get
                Return mMaximum
            End Get
            Set(value As Double)
                mMaximum = value
                mChart.Invalidate()
            End Set
        End Property

        Public Property Logarithmic As Boolean
            Get
                Return mLogarithmic
            End Get
            Set(value As Boolean)
                mLogarithmic = value
                mChart.Invalidate()
            End Set
        End Property

        ''' <summary>
        ''' Kept as set; the chart always draws a logarithmic axis in base 10.
        ''' </summary>
        Public Property LogarithmicBase As Double = 10

        Public Property Visible As Boolean
            Get
                Return mVisible
            End Get
            Set(value As Boolean)
                mVisible = value
                mChart.Invalidate()
            End Set
        End Property

        Public ReadOnly Property Title As AxisTitle
        Public ReadOnly Property Labels As New AxisLabels
        Public ReadOnly Property Grid As New ChartPen
        Public ReadOnly Property MinorGrid As New ChartPen With {.Visible = False}
        Public ReadOnly Property Ticks As New AxisTicks
        Public ReadOnly Property MinorTicks As New AxisTicks
        Public Property MinorTickCount As Integer
        Public Property TickOnLabelsOnly As Boolean
    End Class

    ''' <summary>
    ''' An axis caption. The chart draws Caption beside the Left and Bottom axes.
    ''' </summary>
    Public Class AxisTitle
        Private ReadOnly mChart As TChart
        Private mCaption As String = ""
        Private mVisible As Boolean = True

        Friend Sub New(chart As TChart)
            mChart = chart
        End Sub

        Public Property Caption As String
            Get
                Return mCaption
            End Get
            Set(value As String)
                mCaption = value
                mChart.Invalidate()
            End Set
        End Property

        Public Property Visible As Boolean
            Get
                Return mVisible
            End Get
            Set(value As Boolean)
                mVisible = value
                mChart.Invalidate()
            End Set
        End Property

        Public Property Lines As String()
        Public ReadOnly Property Font As New ChartFont
    End Class

    ''' <summary>
    ''' Axis label settings, kept but not drawn.
    ''' </summary>
    Public Class AxisLabels
        Public Property Text As String
        Public Property CustomSize As Integer
        Public Property OnAxis As Boolean
        Public Property RoundFirstLabel As Boolean
        Public Property Separation As Integer
        Public ReadOnly Property Font As New ChartFont
    End Class

    ''' <summary>
    ''' Tick mark settings, kept but not drawn.
    ''' </summary>
    Public Class AxisTicks
        Public Property Length As Integer
    End Class

End Namespace
