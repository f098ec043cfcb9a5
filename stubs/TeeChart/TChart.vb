' Stand-in for the Steema TeeChart charting library: the chart control. It keeps its series and
' tools and paints each visible series as a polyline scaled to its axes (a Smith series to its own
' points, as a Smith chart has a circle of its own), the visible axes with their end values, the
' Left and Bottom axis captions and the active cursors. There is no legend, no marks, no 3D and
' no Smith grid.

Namespace Steema.TeeChart

    ''' <summary>
    ''' The chart control. Clicking or dragging with the left button in the plot area moves every
    ''' active cursor tool to that X and raises its Change event.
    ''' </summary>
    Public Class TChart
        Inherits Control

        ''' <summary>
        ''' Raised for each page while Printer.Preview renders; the handler draws the page.
        ''' </summary>
        Public Event ChartPrint As PrintPageEventHandler

        Public ReadOnly Property Aspect As New Aspect
        Public ReadOnly Property Axes As Axes
        Public ReadOnly Property Header As New Title
        Public ReadOnly Property Footer As New Title
        Public ReadOnly Property Legend As New Legend
        Public ReadOnly Property Panel As New TChartPanel
        Public ReadOnly Property Printer As Printer
        Public ReadOnly Property Walls As New Walls
        Public ReadOnly Property Series As SeriesCollection
        Public ReadOnly Property Tools As ToolsCollection

        ''' <summary>
        ''' The plot area of the last paint, in which the mouse moves the cursors.
        ''' </summary>
        Private mPlot As Rectangle

        Public Sub New()
            SetStyle(ControlStyles.SupportsTransparentBackColor Or ControlStyles.UserPaint Or
                     ControlStyles.DoubleBuffer Or ControlStyles.ResizeRedraw, True)
            Axes = New Axes(Me)
            Printer = New Printer(Me)
            Series = New SeriesCollection(Me)
            Tools = New ToolsCollection(Me)
        End Sub

        Friend Sub RaiseChartPrint(e As PrintPageEventArgs)
            RaiseEvent ChartPrint(Me, e)
        End Sub

        ''' <summary>
        ''' Maps values of one axis to pixels: linear, or log10 for a Logarithmic axis.
        ''' </summary>
        Private Class AxisScale
            Public Low As Double
            Public High As Double
            Public Log As Boolean

            ''' <summary>
            ''' The pixel of v between p0 (Low) and p1 (High), or NaN for a value of 0 or below on
            ''' a log scale.
            ''' </summary>
            Public Function ToPixel(v As Double, p0 As Integer, p1 As Integer) As Single
                If Log Then
                    If v <= 0 Then Return Single.NaN
                    v = Math.Log10(v)
                End If
                Return CSng(Math.Max(-100000.0, Math.Min(100000.0, p0 + (v - Low) / (High - Low) * (p1 - p0))))
            End Function

            Public Function FromPixel(p As Integer, p0 As Integer, p1 As Integer) As Double
                Dim v As Double = Low + (p - p0) / (p1 - p0) * (High - Low)
                Return If(Log, Math.Pow(10, v), v)
            End Function
        End Class

        ''' <summary>
        ''' The scale of an axis: the range of the visible series' X values (horizontal) or Y
        ''' values on that side, with a fixed Minimum or Maximum where the axis is not automatic.
        ''' Nothing when there is nothing to scale.
        ''' </summary>
        Private Function ScaleOf(axis As Axis, horizontal As Boolean, rightSide As Boolean) As AxisScale
            Dim low As Double = Double.MaxValue
            Dim high As Double = Double.MinValue
            For Each s As Styles.Series In Series.Items
                If s.Visible AndAlso (horizontal OrElse s.OnRightAxis = rightSide) Then
                    For Each v As Double In If(horizontal, s.XValues, s.YValues).Values
                        If Not axis.Logarithmic OrElse v > 0 Then low = Math.Min(low, v) : high = Math.Max(high, v)
                    Next
                End If
            Next
            If Not axis.AutomaticMinimum AndAlso (Not axis.Logarithmic OrElse axis.Minimum > 0) Then low = axis.Minimum
            If Not axis.AutomaticMaximum AndAlso (Not axis.Logarithmic OrElse axis.Maximum > 0) Then high = axis.Maximum
            If low > high Then Return Nothing
            If axis.Logarithmic Then low = Math.Log10(low) : high = Math.Log10(high)
            If low = high Then low -= 1 : high += 1
            Return New AxisScale With {.Low = low, .High = high, .Log = axis.Logarithmic}
        End Function

        ''' <summary>
        ''' A linear scale over the values themselves, whatever the axes.
        ''' </summary>
        Private Shared Function OwnScale(values As Styles.ValueList) As AxisScale
            Dim low As Double = values.Minimum
            Dim high As Double = values.Maximum
            If low = high Then low -= 1 : high += 1
            Return New AxisScale With {.Low = low, .High = high}
        End Function

        ''' <summary>
        ''' The values at the low and high end of a scale, as text (none without a scale).
        ''' </summary>
        Private Shared Function EndLabels(scale As AxisScale) As String()
            If scale Is Nothing Then Return New String() {"", ""}
            Return New String() {scale.FromPixel(0, 0, 1).ToString("G4"), scale.FromPixel(1, 0, 1).ToString("G4")}
        End Function

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim g As Graphics = e.Graphics
            If Not Panel.Brush.Color.IsEmpty Then
                Using fill As New SolidBrush(Panel.Brush.Color)
                    g.FillRectangle(fill, ClientRectangle)
                End Using
            End If
            Dim bottomScale As AxisScale = ScaleOf(Axes.Bottom, True, False)
            Dim leftScale As AxisScale = ScaleOf(Axes.Left, False, False)
            Dim rightScale As AxisScale = ScaleOf(Axes.Right, False, True)
            Dim leftLabels() As String = EndLabels(leftScale)
            Dim bottomLabels() As String = EndLabels(bottomScale)
            Dim h As Integer = Font.Height
            Dim labelWidth As Integer = CInt(Math.Max(g.MeasureString(leftLabels(0), Font).Width, g.MeasureString(leftLabels(1), Font).Width))
            Dim rightMargin As Integer = CInt(Math.Max(h, g.MeasureString(bottomLabels(1), Font).Width / 2 + 2))
            mPlot = Rectangle.FromLTRB(h + labelWidth + 6, h, ClientSize.Width - rightMargin, ClientSize.Height - 2 * h - 6)
            If mPlot.Width < 2 OrElse mPlot.Height < 2 Then Return

            Using pen As New Pen(ForeColor), text As New SolidBrush(ForeColor),
                  rightAligned As New StringFormat With {.Alignment = StringAlignment.Far, .LineAlignment = StringAlignment.Center},
                  centred As New StringFormat With {.Alignment = StringAlignment.Center}
                If Axes.Left.Visible Then
                    g.DrawLine(pen, mPlot.Left, mPlot.Top, mPlot.Left, mPlot.Bottom)
                    g.DrawString(leftLabels(0), Font, text, mPlot.Left - 2, mPlot.Bottom, rightAligned)
                    g.DrawString(leftLabels(1), Font, text, mPlot.Left - 2, mPlot.Top, rightAligned)
                    If Axes.Left.Title.Visible Then
                        Dim state As GraphicsState = g.Save()
                        g.TranslateTransform(2, (mPlot.Top + mPlot.Bottom) \ 2)
                        g.RotateTransform(-90)
                        g.DrawString(Axes.Left.Title.Caption, Font, text, 0, 0, centred)
                        g.Restore(state)
                    End If
                End If
                If Axes.Bottom.Visible Then
                    g.DrawLine(pen, mPlot.Left, mPlot.Bottom, mPlot.Right, mPlot.Bottom)
                    g.DrawString(bottomLabels(0), Font, text, mPlot.Left, mPlot.Bottom + 2, centred)
                    g.DrawString(bottomLabels(1), Font, text, mPlot.Right, mPlot.Bottom + 2, centred)
                    If Axes.Bottom.Title.Visible Then
                        g.DrawString(Axes.Bottom.Title.Caption, Font, text, (mPlot.Left + mPlot.Right) \ 2, mPlot.Bottom + h + 4, centred)
                    End If
                End If
                If Axes.Right.Visible Then g.DrawLine(pen, mPlot.Right, mPlot.Top, mPlot.Right, mPlot.Bottom)
                If Axes.Top.Visible Then g.DrawLine(pen, mPlot.Left, mPlot.Top, mPlot.Right, mPlot.Top)
            End Using

            If bottomScale Is Nothing Then Return
            g.SetClip(mPlot)
            For Each s As Styles.Series In Series.Items
                Dim horizontal As AxisScale = bottomScale
                Dim vertical As AxisScale = If(s.OnRightAxis, rightScale, leftScale)
                If TypeOf s Is Styles.Smith Then horizontal = OwnScale(s.XValues) : vertical = OwnScale(s.YValues)
                If Not s.Visible OrElse vertical Is Nothing Then Continue For
                Dim points As New List(Of PointF)
                For i As Integer = 0 To s.XValues.Values.Count - 1
                    Dim x As Single = horizontal.ToPixel(s.XValues.Values(i), mPlot.Left, mPlot.Right)
                    Dim y As Single = vertical.ToPixel(s.YValues.Values(i), mPlot.Bottom, mPlot.Top)
                    If Not Single.IsNaN(x) AndAlso Not Single.IsNaN(y) Then points.Add(New PointF(x, y))
                Next
                Dim colour As Color = s.LineColor
                If colour.IsEmpty OrElse colour.A = 0 Then colour = ForeColor
                If points.Count > 1 Then
                    Using pen As New Pen(colour)
                        g.DrawLines(pen, points.ToArray())
                    End Using
                End If
            Next
            For Each tool As Tools.CursorTool In Tools.Items
                Dim x As Single = bottomScale.ToPixel(tool.XValue, mPlot.Left, mPlot.Right)
                If tool.Active AndAlso Not Single.IsNaN(x) Then
                    Using pen As New Pen(tool.Pen.Color, tool.Pen.Width)
                        g.DrawLine(pen, x, mPlot.Top, x, mPlot.Bottom)
                    End Using
                End If
            Next
            g.ResetClip()
        End Sub

        Protected Overrides Sub OnMouseDown(e As MouseEventArgs)
            MyBase.OnMouseDown(e)
            MoveCursors(e)
        End Sub

        Protected Overrides Sub OnMouseMove(e As MouseEventArgs)
            MyBase.OnMouseMove(e)
            MoveCursors(e)
        End Sub

        ''' <summary>
        ''' With the left button down inside the plot area, moves the active cursors to the mouse's
        ''' X on the Bottom axis scale and raises their Change events.
        ''' </summary>
        Private Sub MoveCursors(e As MouseEventArgs)
            If e.Button <> MouseButtons.Left OrElse Not mPlot.Contains(e.Location) Then Return
            Dim bottomScale As AxisScale = ScaleOf(Axes.Bottom, True, False)
            If bottomScale Is Nothing Then Return
            Dim x As Double = bottomScale.FromPixel(e.X, mPlot.Left, mPlot.Right)
            For Each tool As Tools.CursorTool In Tools.Items.ToArray()
                If tool.Active Then tool.MoveByUser(x)
            Next
        End Sub

    End Class

End Namespace
