' Drives the pane-3 chart and the screen layout of a form that plots measured and fitted component
' data. Form1_Load opens the shared OleDb connection, ObjConnection, and the pane-3 handler later
' queries it. Choosing a graph name in View3 reads that graph's axis scales and column names,
' turns the name into the shared code vGID, and fills chart series from saved queries or from the
' ESRarray and SParray tables. Every plot path meets at Scale_Slider, which sets the frequency
' slider, the cursor and callSP from series 2. The small Double functions turn dB/angle pairs and
' reflection coefficients into rectangular and impedance values.
Imports System.Data.OleDb
Imports System.Math
Imports System.Data

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Keeps the shunt and DC-block options opposite and shows the matching picture. Setting
    ''' radDCBlock.Checked raises that button's own handler. The echo stops there because assigning
    ''' a Checked value that is already set raises no further CheckedChanged event.
    ''' </summary>
    Private Sub radShunt_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radShunt.CheckedChanged
        If radShunt.Checked = True Then
            radDCBlock.Checked = False
            picShunt.Visible = True
            picDC.Visible = False
        Else
            ' Unchecking shunt checks DC block instead, so one of the two pictures is always
            ' visible after either handler runs.
            radDCBlock.Checked = True
            picDC.Visible = True
            picShunt.Visible = False
        End If
    End Sub

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Fills the capacitor table of the typed dataset before anything else on the form reads
        ' it.
        Me.FENVINIX_CapsTableAdapter.Fill(Me.IxriVelDataSet1.FENVINIX_Caps)

        strConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0; Data Source=C:\FENVINIX\Datafiles\IxriVel.mdb;"
        ObjConnection = New OleDbConnection(strConnectionString)
        ' The connection stays open for the life of the form. Each query in the View3 handler runs
        ' on this one connection rather than opening its own.
        ObjConnection.Open()

        ' Setting this raises radShunt_CheckedChanged, so the form starts with the shunt picture
        ' shown and DC block cleared.
        radShunt.Checked = True
        selSize.Refresh()
        Me.WindowState = FormWindowState.Maximized


    End Sub

    ''' <summary>
    ''' Mirror of radShunt_CheckedChanged. Each handler clears the other button, and the two settle
    ''' after one round of events.
    ''' </summary>
    Private Sub radDCBlock_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radDCBlock.CheckedChanged
        If radDCBlock.Checked = True Then
            radShunt.Checked = False
            picDC.Visible = True
            picShunt.Visible = False
        Else
            radShunt.Checked = True
            picShunt.Visible = True
            picDC.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Resizes pane 1 and hides or restores the other panes so that the larger sizes have room.
    ''' Normal is 378x273, Wide is 720x273 and hides pane 3, and Full Screen is 720x617 and hides
    ''' panes 2 and 3.
    ''' </summary>
    Private Sub SizeBox1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles SizeBox1.SelectedIndexChanged
        Select Case SizeBox1.SelectedItem.ToString
            Case "Normal"
                PictureBox1.Width = 378
                PictureBox1.Height = 273
                SizeBox3.Visible = True
                View3.Visible = True
                PictureBox3.Visible = True
                ' Pane 2 comes back only when the title is none of the three low-inductance series
                ' capacitor variants, so those views keep it hidden.
                If Me.Text <> "FENVINIX Component Simulator: Low Inductance Series Capacitors - LGA" And Me.Text <> "FENVINIX Component Simulator: Low Inductance Series Capacitors - IDC" And Me.Text <> "FENVINIX Component Simulator: Low Inductance Series Capacitors - LICC" Then
                    View2.Visible = True
                    PictureBox2a.Visible = True
                End If
            Case "Wide"
                PictureBox1.Width = 720
                PictureBox1.Height = 273
                SizeBox3.Visible = False
                View3.Visible = False
                PictureBox3.Visible = False
                If Me.Text <> "FENVINIX Component Simulator: Low Inductance Series Capacitors - LGA" And Me.Text <> "FENVINIX Component Simulator: Low Inductance Series Capacitors - IDC" And Me.Text <> "FENVINIX Component Simulator: Low Inductance Series Capacitors - LICC" Then
                    View2.Visible = True
                    PictureBox2a.Visible = True
                End If
            ' Full Screen also hides SizeBox2, which the Normal and Wide branches do not touch.
            Case "Full Screen"
                PictureBox1.Width = 720
                PictureBox1.Height = 617
                SizeBox3.Visible = False
                View3.Visible = False
                PictureBox3.Visible = False
                SizeBox2.Visible = False
                View2.Visible = False
                PictureBox2a.Visible = False

        End Select
    End Sub

    ''' <summary>
    ''' Same layout rules as SizeBox1, applied to pane 3. Wide and Full Screen move pane 3 left to
    ''' 232 so that it takes the space that pane 1 gives up, and Normal moves it back to 619.
    ''' </summary>
    Private Sub SizeBox3_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles SizeBox3.SelectedIndexChanged
        Select Case SizeBox3.SelectedItem.ToString
            Case "Normal"
                View3.Left = 619
                SizeBox3.Left = 843
                PictureBox3.Width = 378
                PictureBox3.Height = 273
                PictureBox3.Left = 619
                SizeBox1.Visible = True
                View1.Visible = True
                PictureBox1.Visible = True
                If Me.Text <> "FENVINIX Component Simulator: Low Inductance Series Capacitors - LGA" And Me.Text <> "FENVINIX Component Simulator: Low Inductance Series Capacitors - IDC" And Me.Text <> "FENVINIX Component Simulator: Low Inductance Series Capacitors - LICC" Then
                    View2.Visible = True
                    PictureBox2a.Visible = True
                End If
            Case "Wide"
                View3.Left = 232
                SizeBox3.Left = 457
                PictureBox3.Left = 232
                PictureBox3.Width = 720
                PictureBox3.Height = 273
                SizeBox1.Visible = False
                View1.Visible = False
                PictureBox1.Visible = False
                If Me.Text <> "FENVINIX Component Simulator: Low Inductance Series Capacitors - LGA" And Me.Text <> "FENVINIX Component Simulator: Low Inductance Series Capacitors - IDC" And Me.Text <> "FENVINIX Component Simulator: Low Inductance Series Capacitors - LICC" Then
                    View2.Visible = True
                    PictureBox2a.Visible = True
                End If
            ' The size box sits at 424 here and at 457 in Wide, though the chart uses the same
            ' left edge in both.
            Case "Full Screen"
                View3.Left = 232
                SizeBox3.Left = 424
                PictureBox3.Left = 232
                PictureBox3.Width = 720
                PictureBox3.Height = 617
                SizeBox1.Visible = False
                View1.Visible = False
                PictureBox1.Visible = False
                SizeBox2.Visible = False
                View2.Visible = False
                PictureBox2a.Visible = False
        End Select
    End Sub


    ''' <summary>
    ''' Converts degrees to radians with pi rounded to 3.14159265. For example, 180 gives 3.14159265
    ''' and 90 gives about 1.5708.
    ''' </summary>
    Public Function RADIANS(ByVal angl As Double) As Double
        RADIANS = 3.14159265 * angl / 180
    End Function

    Public Function RealCalc(ByVal val1 As Double, ByVal val2 As Double) As Double
        ' Treats val1 as a magnitude in dB and val2 as an angle in degrees, and returns the real
        ' part. 10^(dB/20) is the linear magnitude. For example, -6 dB at 60 degrees gives 0.501 *
        ' 0.5, about 0.25.
        RealCalc = (10 ^ (val1 / 20)) * Cos(RADIANS(val2))
    End Function

    Public Function ImgCalc(ByVal val1 As Double, ByVal val2 As Double) As Double
        ' Imaginary counterpart of RealCalc. For the same -6 dB at 60 degrees it gives 0.501 *
        ' 0.866, about 0.434.
        ImgCalc = (10 ^ (val1 / 20)) * Sin(RADIANS(val2))
    End Function

    Public Function realimp(ByVal val1 As Double, ByVal val2 As Double) As Double
        ' Real part of the normalized impedance (1+G)/(1-G) for a reflection coefficient G = val1
        ' + j*val2. For example, G = 0.5 gives (1-0.25)/0.25 = 3. At G = 1 the Double division is
        ' 0/0 and returns NaN, not an exception.
        realimp = (1 - val1 ^ 2 - val2 ^ 2) / ((1 - val1) ^ 2 + val2 ^ 2)
    End Function

    Public Function ImgImp(ByVal val1 As Double, ByVal val2 As Double) As Double
        ' Imaginary part of the same (1+G)/(1-G), over the same denominator |1-G|^2. For example,
        ' G = 0 + j0.5 gives 1/1.25 = 0.8, and G = 1 gives NaN.
        ImgImp = (2 * val2) / ((1 - val1) ^ 2 + val2 ^ 2)
    End Function


    ''' <summary>
    ''' Rebuilds pane 3 for the chosen graph. The setup row gives the axis scales and the column
    ''' names, then the name picks a data source, and every path ends at Scale_Slider.
    ''' </summary>
    Public Sub View3_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles View3.SelectedIndexChanged
        If Me.Text = "FENVINIX Component Simulator: Low Inductance Series Capacitors - IDC" Then  'for IDC - you choose Packaging/Thickness before all else...
            If radPack1.Checked = False And radPack2.Checked = False And radPack3.Checked = False And radPack4.Checked = False Then   'If none are checked...
                ' The handler returns before any query runs, so the chart keeps whatever it showed
                ' before.
                MsgBox("NOTE!  You MUST select a Packaging/Thickness selection FIRST.")
                Exit Sub
            End If
        End If
        ' From here to the end, a run-time error in any statement is skipped and execution goes on
        ' with the next statement, so a failed query leaves the values it would have set
        ' unchanged.
        On Error Resume Next
        Dim reader As OleDb.OleDbDataReader
        Dim objCommand As New OleDb.OleDbCommand("SELECT qry_GraphSetup.[XAxisType], qry_GraphSetup.[YAxisType], qry_GraphSetup.[XValue], qry_GraphSetup.[YValue]" & _
                                                 " FROM(qry_GraphSetup) ", Me.ObjConnection)

        ' OleDb binds parameters by position, not by the name given here, so this value fills the
        ' first parameter that the saved query takes.
        objCommand.Parameters.AddWithValue("GName", View3.SelectedItem.ToString)

        reader = objCommand.ExecuteReader
        ' Only the first returned row is used. The reader stays open until Scale_Slider closes it,
        ' because both plot paths still share it.
        reader.Read()
        Dim xAxisType As String = reader("XAxisType").ToString
        Dim yAxisType As String = reader("YAxisType").ToString
        Dim Xval As String = reader("XValue").ToString
        Dim Yval As String = reader("YValue").ToString
        ' The scale flags are True only for the exact text "Log". Any other text, including empty,
        ' means a linear axis.
        Dim xLog As Boolean = False
        If xAxisType = "Log" Then
            xLog = True
        End If
        Dim yLog As Boolean = False
        If yAxisType = "Log" Then
            yLog = True
        End If
        objCommand.Dispose()
        ' Clearing all three series first means that points from the previous graph never mix with
        ' the new ones.
        PictureBox3.Series(0).Clear()        'Turn everything off
        PictureBox3.Series(1).Clear()
        PictureBox3.Series(2).Clear()
        ' Maps the display name to the numeric code that every later branch tests. The first
        ' matching Case wins.
        Select Case View3.SelectedItem.ToString
            Case "S11/S22 vs FREQ (smith)" : vGID = 0
            Case "S12/21 vs FREQ (smith)" : vGID = 1
            Case "ESR vs FREQ (x,y)" : vGID = 2
            Case "Q vs FREQ (x,y)" : vGID = 3
            Case "S11/S22 vs FREQ (x,y)" : vGID = 4
            Case "S12/S21 vs FREQ (x,y)" : vGID = 5
            Case "S11/S22 vs FREQ (smith)" : vGID = 6
            Case "Current vs FREQ (x,y)" : vGID = 7
            Case "Impedance vs FREQ (x,y)" : vGID = 8
            Case "L vs FREQ (x,y)" : vGID = 9
            Case "Inductance vs FREQ (x,y)" : vGID = 11
        End Select
        ' The Current view skips the whole S-parameter block and falls through to begin_here,
        ' where vGID 7 plots ESRarray row 4.
        If View3.SelectedItem.ToString = "Current vs FREQ (x,y)" Then
        Else
            ' Only the S-parameter codes go through the database block. The other codes jump to
            ' begin_here below.
            If vGID = 0 Or vGID = 1 Or vGID = 4 Or vGID = 5 Or vGID = 6 Then
                Dim objCMD As New System.Data.OleDb.OleDbCommand
                objCMD.Connection = ObjConnection
                ' Smith views (codes 0 and 1) draw series 0 with the cursor off. The x,y views
                ' draw series 2 with CursorTool2 on.
                If vGID < 2 Then
                    PictureBox3.Series(0).Visible = True
                    PictureBox3.Series(1).Visible = False
                    PictureBox3.Series(2).Visible = False

                    CursorTool2.Active = False
                Else
                    PictureBox3.Series(0).Visible = False
                    PictureBox3.Series(1).Visible = False
                    PictureBox3.Series(2).Visible = True
                    PictureBox3.Axes.Left.Visible = True
                    CursorTool2.Active = True
                End If
                objCMD.CommandType = CommandType.StoredProcedure
                ' The part number from the form is the parameter of every part-specific query
                ' below.
                objCMD.Parameters.AddWithValue("PNum", FENVINIXPartNumber.Text)
                Select Case vGID
                    Case 0 : objCMD.CommandText = "qryS11pnumFLY"
                    Case 1 : objCMD.CommandText = "qryS12pnumFLY"
                    Case 2 : objCMD.CommandText = "qryS21pnumFLY"
                    Case 3 : objCMD.CommandText = "qryS22pnumFLY"
                    Case 4
                        ' Loads frequency/dB rows straight into series 2. The values are passed as
                        ' text and converted by the chart's Add.
                        Dim xyCommand As New System.Data.OleDb.OleDbCommand("SELECT qryXYSParam11.Mhz, qryXYSParam11.dB FROM qryXYSParam11 ", ObjConnection)
                        xyCommand.Parameters.AddWithValue("PNum", FENVINIXPartNumber.Text)
                        Dim xyReader As System.Data.OleDb.OleDbDataReader
                        xyReader = xyCommand.ExecuteReader()
                        PictureBox3.Series(2).Clear()
                        Do While xyReader.Read()
                            PictureBox3.Series(2).Add(xyReader("Mhz").ToString, xyReader("dB").ToString)
                            reader.Read()
                        Loop
                        xyReader.Close()
                        xyCommand.Dispose()
                    Case 5
                        ' For every title except the LGA low-inductance one, S12 comes from the
                        ' saved query. For LGA it is copied from ESRarray rows 0 and 1.
                        If Me.Text <> "FENVINIX Component Simulator: Low Inductance Capacitors - LGA" Then
                            Dim xyCommand As New System.Data.OleDb.OleDbCommand("SELECT qryXYSParam12.Mhz, qryXYSParam12.dB FROM qryXYSParam12 ", ObjConnection)
                            xyCommand.Parameters.AddWithValue("PNum", FENVINIXPartNumber.Text)
                            Dim xyReader As System.Data.OleDb.OleDbDataReader
                            xyReader = xyCommand.ExecuteReader()
                            PictureBox3.Series(2).Clear()
                            Do While xyReader.Read()
                                PictureBox3.Series(2).Add(xyReader("Mhz").ToString, xyReader("dB").ToString)
                                reader.Read()
                            Loop
                            xyReader.Close()
                            xyCommand.Dispose()
                        Else
                            Dim g As Integer = 0
                            PictureBox3.Series(2).Clear()
                            ' Walks ESRarray columns until the row-0 entry compares equal to
                            ' Nothing, the default value of its type, so the first empty frequency
                            ' ends the table.
                            Do While ESRarray(0, g) <> Nothing
                                PictureBox3.Series(2).Add(ESRarray(0, g), ESRarray(1, g))
                                g = g + 1
                            Loop
                        End If
                    Case 6 : objCMD.CommandText = "qryXYSParam11"
                    Case 7 : objCMD.CommandText = "qryXYSParam12"
                    Case 8 : objCMD.CommandText = "qryXYSParam21"
                    Case 9 : objCMD.CommandText = "qryXYSParam22"
                End Select
                Dim dataAdapter As System.Data.OleDb.OleDbDataAdapter
                Dim dataSet As System.Data.DataSet
                dataAdapter = New System.Data.OleDb.OleDbDataAdapter()
                dataSet = New System.Data.DataSet()
                dataAdapter.SelectCommand = objCMD
                ' Fills a fresh DataSet from objCMD. The first table becomes the data source for
                ' the Smith or x,y series set below.
                dataAdapter.Fill(dataSet, "qry11pnum")
                If vGID < 2 Then
                    ' Smith path. Series 0 is bound to the whole result table, and series 1 takes
                    ' its column names from the setup row.
                    PictureBox3.Series(0).DataSource = dataSet.Tables(0) 'just your basic sparameter plot
                    PictureBox3.Series(1).XValues.DataMember = Xval 'plots the cursors and scds
                    PictureBox3.Series(1).YValues.DataMember = Yval
                    If xLog = True Then
                        PictureBox3.Axes.Bottom.LogarithmicBase = 10
                        PictureBox3.Axes.Bottom.Logarithmic = True
                    Else
                        PictureBox3.Axes.Bottom.Logarithmic = False
                    End If
                    If yLog = True Then
                        PictureBox3.Axes.Left.LogarithmicBase = 10
                        PictureBox3.Axes.Left.Logarithmic = True
                    Else
                        PictureBox3.Axes.Left.Logarithmic = False
                    End If
                    ' Re-reads series 0 from its new DataSource so that the bound rows appear.
                    PictureBox3.Series(0).CheckDataSource()
                    PictureBox3.Header.Text = ""
                    PictureBox3.Footer.Text = ""
                Else
                    ' x,y path. Series 1 is bound to the table, and the axes are sized from the
                    ' points already added to series 2.
                    PictureBox3.Series(1).DataSource = dataSet.Tables(0)
                    PictureBox3.Series(1).XValues.DataMember = Xval
                    PictureBox3.Series(1).YValues.DataMember = Yval    'plots the cursors and scds
                    ' Pads the frequency axis 10 below the lowest point and 1000 above the
                    ' highest. For example, points from 1 to 6000 give an axis from -9 to 7000.
                    PictureBox3.Axes.Bottom.Minimum = PictureBox3.Series(2).XValues.Minimum - 10
                    PictureBox3.Axes.Bottom.Maximum = PictureBox3.Series(2).XValues.Maximum + 1000

                    ' A minimum strictly between 0 and 1 is floored to 0.009, and any other
                    ' minimum is used as it is. For example, a minimum of 0.05 gives 0.009.
                    If PictureBox3.Series(2).YValues.Minimum < 1 And PictureBox3.Series(2).YValues.Minimum > 0 Then
                        PictureBox3.Axes.Left.Minimum = 0.009
                    Else
                        PictureBox3.Axes.Left.Minimum = PictureBox3.Series(2).YValues.Minimum
                    End If
                    ' Maxima below 1 get 10% headroom, so 0.8 becomes 0.88. Maxima of 1 and above
                    ' are used unchanged.
                    If PictureBox3.Series(2).YValues.Maximum < 1 Then
                        PictureBox3.Axes.Left.Maximum = PictureBox3.Series(2).YValues.Maximum * 1.1
                    Else
                        PictureBox3.Axes.Left.Maximum = PictureBox3.Series(2).YValues.Maximum
                    End If
                    If yLog = True Then
                        PictureBox3.Axes.Left.Automatic = False
                        PictureBox3.Axes.Left.LogarithmicBase = 10
                        PictureBox3.Axes.Left.MinorGrid.Visible = True
                        PictureBox3.Axes.Left.Logarithmic = True
                    Else
                        PictureBox3.Axes.Left.Logarithmic = False
                        PictureBox3.Axes.Left.MinorGrid.Visible = False
                    End If
                    If xLog = True Then
                        PictureBox3.Axes.Bottom.Automatic = False
                        PictureBox3.Axes.Bottom.LogarithmicBase = 10
                        PictureBox3.Axes.Bottom.Logarithmic = True
                        PictureBox3.Axes.Bottom.MinorGrid.Visible = True
                    Else
                        PictureBox3.Axes.Bottom.Logarithmic = False
                        PictureBox3.Axes.Bottom.MinorGrid.Visible = False
                    End If
                    PictureBox3.Series(1).CheckDataSource()

                    ' The setup row's column names double as the axis titles and labels.
                    PictureBox3.Axes.Left.Title.Caption = Yval
                    PictureBox3.Axes.Bottom.Title.Caption = Xval
                    PictureBox3.Axes.Left.Labels.Text = Yval      'Adds message on graph too
                    PictureBox3.Axes.Bottom.Labels.Text = Xval
                End If
            End If
            'GRAPH #2
            If vGID = 2 Or vGID = 3 Or vGID = 7 Or vGID = 8 Or vGID = 9 Or vGID = 11 Then
                ' ESR, Q, Current, Impedance, L and Inductance continue to the array plots below.
                ' Every other code skips straight to the slider setup.
                GoTo begin_here
            Else
                GoTo Scale_Slider
            End If
        End If
' Reached from the jump above and also by falling through from the Current view.
begin_here:

        CursorTool2.Active = True

        ' One index serves all the array loops below. Only one of those loops runs for any single
        ' code, so each starts at column 0.
        Dim f As Integer = 0
        PictureBox3.Series(2).Clear()
        If vGID = 2 Then
            ' ESR normally comes from ESRarray row 1. The LGA low-inductance title uses row 2
            ' instead.
            If Me.Text <> "FENVINIX Component Simulator: Low Inductance Capacitors - LGA" Then
                Do While ESRarray(0, f) <> Nothing
                    PictureBox3.Series(2).Add(ESRarray(0, f), ESRarray(1, f))
                    f = f + 1
                Loop
            Else
                Do While ESRarray(0, f) <> Nothing
                    PictureBox3.Series(2).Add(ESRarray(0, f), ESRarray(2, f))
                    f = f + 1
                Loop
            End If
        End If


        ' Non-inductor Q is read from ESRarray row 3. Inductors compute Q from a polynomial
        ' further down.
        If vGID = 3 And Me.Text <> "FENVINIX Component Simulator: Inductors" Then
            Do While ESRarray(0, f) <> Nothing
                If ESRarray(0, f) <> Nothing Then
                    PictureBox3.Series(2).Add(ESRarray(0, f), ESRarray(3, f)) 'plot the real data points
                End If
                f = f + 1
            Loop
        End If
        ' Code 7 plots ESRarray row 4 against frequency.
        If vGID = 7 Then
            Do While ESRarray(0, f) <> Nothing
                If ESRarray(0, f) <> Nothing Then
                    PictureBox3.Series(2).Add(ESRarray(0, f), ESRarray(4, f))
                End If
                f = f + 1
            Loop
        End If

        ' Code 8 plots ESRarray row 5 against frequency.
        If vGID = 8 Then
            Do While ESRarray(0, f) <> Nothing
                If ESRarray(0, f) <> Nothing Then
                    PictureBox3.Series(2).Add(ESRarray(0, f), ESRarray(5, f))
                End If
                f = f + 1
            Loop
        End If


        ' Replaces any points with a cubic in frequency, at 500, 550 and so on up to 2400, which
        ' makes 39 points. At 1000 the value is Q3*1e9 + Q2*1e6 + Q1*1000 + Qval.
        If vGID = 3 And Me.Text = "FENVINIX Component Simulator: Inductors" Then 'plot the calculated 3rd order coefficients for INDUCTORS...
            PictureBox3.Series(2).Clear()
            For s As Integer = 500 To 2400 Step 50
                PictureBox3.Series(2).Add(s, (Q3 * s ^ 3) + (Q2 * s ^ 2) + (Q1 * s) + Qval)
            Next
        End If

        ' Same 39-point cubic sweep for inductance, using the L coefficients and Lval.
        If vGID = 9 And Me.Text = "FENVINIX Component Simulator: Inductors" Then 'plot the calculated 3rd order coefficients for INDUCTORS...
            PictureBox3.Series(2).Clear()
            For r As Integer = 500 To 2400 Step 50
                PictureBox3.Series(2).Add(r, (L3 * r ^ 3) + (L2 * r ^ 2) + (L1 * r) + Lval)
            Next
        End If

        ' Code 11 uses ESRarray row 4, the same row that code 7 plots.
        If vGID = 11 Then
            Do While ESRarray(0, f) <> Nothing
                PictureBox3.Series(2).Add(ESRarray(0, f), ESRarray(4, f))
                f = f + 1
            Loop
        End If
        ' Only an L axis gets a " (nH)" unit in its title. Other column names are shown unchanged.
        If Yval = "L" Then
            PictureBox3.Axes.Left.Title.Caption = Yval & " (nH)"
        Else
            PictureBox3.Axes.Left.Title.Caption = Yval
        End If
        PictureBox3.Axes.Bottom.Title.Caption = Xval  'Moved out for plotting bug purposes where DB/Phase bring in the If-statement

        ' All array and polynomial plots use series 2 alone, with series 0 and 1 hidden.
        PictureBox3.Series(0).Visible = False
        PictureBox3.Series(1).Visible = False
        PictureBox3.Series(2).Visible = True
        PictureBox3.Axes.Left.Visible = True

        ' This forces a log left axis for every plot. The yLog block further down runs later and
        ' turns it off again for linear views, so that block must stay after this one.
        PictureBox3.Axes.Left.Automatic = False
        PictureBox3.Axes.Left.Logarithmic = True
        PictureBox3.Axes.Left.MinorGrid.Visible = True
        PictureBox3.Axes.Bottom.LogarithmicBase = 10

        ' Fixed left-axis ranges: inductor Q is 9 to 200, other Q is 0.09 to the data maximum, and
        ' L is 0.09 to 101.
        If Yval = "Q" Then
            If Me.Text = "FENVINIX Component Simulator: Inductors" Then
                PictureBox3.Axes.Left.Minimum = 9
                PictureBox3.Axes.Left.Maximum = 200
            Else
                PictureBox3.Axes.Left.Minimum = 0.09
                PictureBox3.Axes.Left.Maximum = PictureBox3.Series(2).YValues.Maximum
            End If

        Else
            If Yval = "L" Then
                PictureBox3.Axes.Left.Minimum = 0.09
                PictureBox3.Axes.Left.Maximum = 101
            Else
                ' For the LGA title, Impedance is padded by 1 on both sides of its data. Every
                ' other non-Q, non-L view there is fixed at 0.09 to 101.
                If Me.Text = "FENVINIX Component Simulator: Low Inductance Capacitors - LGA" Then
                    If vGID = 8 Then   'for LGA only 
                        PictureBox3.Axes.Left.Minimum = PictureBox3.Series(2).YValues.Minimum - 1
                        PictureBox3.Axes.Left.Maximum = PictureBox3.Series(2).YValues.Maximum + 1
                    Else
                        PictureBox3.Axes.Left.Minimum = 0.09
                        PictureBox3.Axes.Left.Maximum = 101
                    End If
                Else
                    ' Snaps the minimum down: a value in (0,1) becomes 0.009 and a value in (1,10)
                    ' becomes 0.9. Exactly 1, 10 or above, and zero or below are used unchanged.
                    If PictureBox3.Series(2).YValues.Minimum < 1 And PictureBox3.Series(2).YValues.Minimum > 0 Then  'Set left graph axes to auto-scale Series 2
                        PictureBox3.Axes.Left.Minimum = 0.009                                                         'To rescale based on the minimum value in Series 2 (GREEN)
                    Else
                        If PictureBox3.Series(2).YValues.Minimum > 1 And PictureBox3.Series(2).YValues.Minimum < 10 Then   'added for AVR caps
                            PictureBox3.Axes.Left.Minimum = 0.9
                        Else
                            PictureBox3.Axes.Left.Minimum = PictureBox3.Series(2).YValues.Minimum
                        End If
                    End If
                    ' Maxima below 1 get 10%, a value in (1,10) becomes 11, and anything else is
                    ' used as it is. For example, data from 2.3 to 7 gives an axis from 0.9 to 11.
                    If PictureBox3.Series(2).YValues.Maximum < 1 Then    'Set left graph axes to auto-scale Series 2
                        PictureBox3.Axes.Left.Maximum = PictureBox3.Series(2).YValues.Maximum * 1.1
                    Else
                        If PictureBox3.Series(2).YValues.Maximum > 1 And PictureBox3.Series(2).YValues.Maximum < 10 Then
                            PictureBox3.Axes.Left.Maximum = 11
                        Else
                            PictureBox3.Axes.Left.Maximum = PictureBox3.Series(2).YValues.Maximum
                        End If
                    End If
                End If
            End If
        End If

        ' Overrides the limits for Surface Mount ESR with whole numbers. Int floors, so data from
        ' 0.37 to 4.6 gives an axis from 0 to 5.
        If Me.Text = "FENVINIX Component Simulator: Surface Mount Series Capacitors" And vGID = 2 And Yval <> "L" Then
            PictureBox3.Axes.Left.Minimum = Int(PictureBox3.Series(2).YValues.Minimum)
            PictureBox3.Axes.Left.Maximum = Int(PictureBox3.Series(2).YValues.Maximum) + 1
        End If

        ' Bottom-axis scale follows the setup row and is set after the left-axis limits above.
        If xLog = True Then
            PictureBox3.Axes.Bottom.Automatic = False
            PictureBox3.Axes.Bottom.LogarithmicBase = 10
            PictureBox3.Axes.Bottom.Logarithmic = True
            PictureBox3.Axes.Bottom.MinorGrid.Visible = True
        Else
            PictureBox3.Axes.Bottom.Logarithmic = False
            PictureBox3.Axes.Bottom.MinorGrid.Visible = False
        End If
        'Here - modifying low inductance so that it works like the original Spice Mic...
        If yLog = True Then
            ' Log or linear for the left axis is decided here, after the forced log setting
            ' earlier, so this setting is the one that stays.
            PictureBox3.Axes.Left.MinorGrid.Visible = True
            If Yval = "Ohms" Then
                PictureBox3.Axes.Left.Automatic = False
                PictureBox3.Axes.Left.LogarithmicBase = 10
            Else
                PictureBox3.Axes.Left.Automatic = False
                PictureBox3.Axes.Left.LogarithmicBase = 10
            End If
            PictureBox3.Axes.Left.Logarithmic = True
        Else
            PictureBox3.Axes.Left.Logarithmic = False
            PictureBox3.Axes.Left.MinorGrid.Visible = False
        End If


        ' Same padding as the x,y path: 10 below the lowest frequency and 1000 above the highest.
        PictureBox3.Axes.Bottom.Minimum = PictureBox3.Series(2).XValues.Minimum - 10
        PictureBox3.Axes.Bottom.Maximum = PictureBox3.Series(2).XValues.Maximum + 1000

Scale_Slider:
        ' Both plot paths reach this point, so the setup reader opened at the top is closed on
        ' every route through the handler.
        reader.Close()
        'THE CODE FOR SCALING THE SLIDE BOXES IN
        ' As in pane 1, a Smith view leaves series 2 empty, so it is refilled from SParray rows 0
        ' and 1 for the slider range below.
        If PictureBox3.Series(0).Visible = True Then
            Dim g As Integer = 0
            PictureBox3.Series(2).Clear()
            Do While SParray(0, g) <> Nothing
                PictureBox3.Series(2).Add(SParray(0, g), SParray(1, g))
                g = g + 1
            Loop
        End If
        ' The slider range always comes from series 2. That is why the Smith case above refills it
        ' before this point.
        Dim MaxFreqValue As Double = PictureBox3.Series(2).XValues.Maximum
        ' Chooses a multiplier so that small frequency ranges still span many slider positions. A
        ' maximum of 1 or more keeps 1, 0.1 to 1 uses 1000, 0.01 to 0.1 uses 10000, and 0.001 to
        ' 0.01 uses 100000. A maximum below 0.001 also stays at 1.
        graph1Power = 1
        If MaxFreqValue < 1 Then
            If MaxFreqValue < 0.1 Then
                If MaxFreqValue < 0.01 Then
                    If MaxFreqValue < 0.001 Then  'GUESSING at the largest VAL
                    Else : graph1Power = 100000
                    End If
                Else : graph1Power = 10000
                End If
            Else : graph1Power = 1000
            End If
        End If

        ' Slider limits are the series frequency range times the multiplier. For example, a
        ' maximum of 0.05 with 10000 gives 500.
        FreqBar1.Maximum = PictureBox3.Series(2).XValues.Maximum * graph1Power
        FreqBar1.Minimum = PictureBox3.Series(2).XValues.Minimum * graph1Power
        ' Starts the slider halfway between its limits.
        FreqBar1.Value = (FreqBar1.Minimum + FreqBar1.Maximum) / 2

        ' The text is converted back to a number for the division. A value of 250 with a
        ' multiplier of 10000 shows 0.025, which is the original frequency.
        selFREQ.Text = FreqBar1.Value.ToString / graph1Power 'make this number smaller according to the above exponents...simply
        ' Moves the chart cursor to the same unscaled frequency that selFREQ shows.
        CursorTool2.XValue = (FreqBar1.Value / graph1Power)

        ' Passes the frequency text to GetSP and keeps its result in callSP.
        callSP = GetSP(selFREQ.Text)

    End Sub


End Class
