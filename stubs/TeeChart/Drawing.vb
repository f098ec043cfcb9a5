' Stand-in for the Steema TeeChart charting library: the pen, brush, font, shadow, gradient and
' bevel settings that the designer assigns. Only the pen's Color and Width and the brush's Color
' are used when the chart paints; the rest are kept as set.

Namespace Steema.TeeChart.Drawing

    ''' <summary>
    ''' The outer bevel of the chart panel. The designer only ever chooses None.
    ''' </summary>
    Public Enum BevelStyles
        None
    End Enum

    ''' <summary>
    ''' A line style: the chart draws series lines and cursors with its Color and Width.
    ''' </summary>
    Public Class ChartPen
        Public Property Color As Color = Color.Black
        Public Property Width As Integer = 1
        Public Property Style As DashStyle = DashStyle.Solid
        Public Property Visible As Boolean = True
        Public Property ZPosition As Double
    End Class

    ''' <summary>
    ''' A fill colour, with a gradient that is only kept.
    ''' </summary>
    Public Class ChartBrush
        Public Property Color As Color = Color.Empty
        Public ReadOnly Property Gradient As New Gradient
    End Class

    ''' <summary>
    ''' Text settings. The stand-in draws its captions in the control's own Font and ForeColor.
    ''' </summary>
    Public Class ChartFont
        Public Property Bold As Boolean
        Public ReadOnly Property Brush As New ChartBrush
        Public ReadOnly Property Shadow As New Shadow
    End Class

    ''' <summary>
    ''' A drop shadow's settings, kept but not drawn.
    ''' </summary>
    Public Class Shadow
        Public Property Visible As Boolean
        Public Property Height As Integer
        Public Property Width As Integer
        Public ReadOnly Property Brush As New ChartBrush
    End Class

    ''' <summary>
    ''' A colour gradient's settings, kept but not drawn.
    ''' </summary>
    Public Class Gradient
        Public Property StartColor As Color
        Public Property MiddleColor As Color
        Public Property EndColor As Color
        Public Property Visible As Boolean
        Public Property UseMiddle As Boolean
        Public Property Direction As LinearGradientMode
        Public Property Transparency As Integer
    End Class

    ''' <summary>
    ''' The panel's bevel, kept but not drawn.
    ''' </summary>
    Public Class Bevel
        Public Property Outer As BevelStyles = BevelStyles.None
    End Class

End Namespace
