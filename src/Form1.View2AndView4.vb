' Draws the second and fourth chart panes when their chart-type lists change, and resizes the
' second pane when its size list changes. The form title tells the handlers which product family
' is shown. The pane-2 handler first reads axis types and titles for the chosen chart from a
' graph-setup query. It then fills the chart from database queries or from the shared ESRarray
' table and cubic coefficients, sets axis ranges and log scaling, and resets the frequency slider,
' cursor and selected frequency through GetSP. The pane-4 handler binds query results to its chart
' by list index. Both chart handlers need ObjConnection open and FENVINIXPartNumber holding the
' current part.
Imports System.Data.OleDb
Imports Microsoft.Office.Interop
Imports Microsoft.Office.Interop.Outlook
Imports System.Drawing.Imaging
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Public Sub View2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles View2.SelectedIndexChanged
        ' For the IDC family, the handler shows a notice and returns unless one of the four
        ' packaging radio buttons is checked.
        If Me.Text = "FENVINIX Component Simulator: Low Inductance Series Capacitors - IDC" Then

            If radPack1.Checked = False And radPack2.Checked = False And radPack3.Checked = False And radPack4.Checked = False Then
                MsgBox("NOTE!  You MUST select a Packaging/Thickness selection FIRST.")
                Exit Sub
            End If
        End If
        ' From here on, a runtime error does not stop the handler: execution resumes at the next
        ' statement. A failed query, a missing row or a bad conversion is passed over, and later
        ' steps run with whatever values were already set.
        On Error Resume Next
        Dim myReader As OleDbDataReader
        ' The chart name is passed positionally as the query's only parameter, since OLE DB
        ' matches parameters by position. Only the first row is read; it gives the axis types and
        ' the column titles used as data members and captions.
        Dim myCommand As New OleDbCommand("SELECT qry_GraphSetup.[XAxisType], qry_GraphSetup.[YAxisType], qry_GraphSetup.[XValue], qry_GraphSetup.[YValue] FROM(qry_GraphSetup) ", ObjConnection)
        myCommand.Parameters.AddWithValue("GName", View2.SelectedItem.ToString)
        myReader = myCommand.ExecuteReader()
        myReader.Read()
        Dim xAxisType As String = myReader.Item("XAxisType").ToString
        Dim yAxisType As String = myReader.Item("YAxisType").ToString
        Dim xTitle As String = myReader.Item("XValue").ToString
        Dim yTitle As String = myReader.Item("YValue").ToString

        ' An axis is logarithmic only when its type text is exactly "Log"; any other value gives a
        ' linear axis.
        Dim xLog, yLog As Boolean
        xLog = False
        If xAxisType = "Log" Then xLog = True
        yLog = False
        If yAxisType = "Log" Then yLog = True
        myCommand.Dispose()


        ' Series 0 holds Smith-chart data, series 1 a bound x,y table, and series 2 the points
        ' drawn for x,y views, which also set the slider range.
        PictureBox2a.Series(0).Clear()
        PictureBox2a.Series(1).Clear()
        PictureBox2a.Series(2).Clear()
        ' The chart name maps to the numeric view id vGID, which drives every later branch; a name
        ' not listed leaves vGID at its previous value.
        Select Case View2.SelectedItem.ToString
            Case "S11/S22 vs FREQ (smith)"
                vGID = 0
            Case "S12/21 vs FREQ (smith)"
                vGID = 1
            Case "ESR vs FREQ (x,y)"
                vGID = 2
            Case "Q vs FREQ (x,y)"
                vGID = 3
            Case "S11/S22 vs FREQ (x,y)"
                vGID = 4
            Case "S12/S21 vs FREQ (x,y)"
                vGID = 5
            Case "S11/S22 vs FREQ (smith)"
                vGID = 6
            Case "Current vs FREQ (x,y)"
                vGID = 7
            Case "Impedance vs FREQ (x,y)"
                vGID = 8
            Case "L vs FREQ (x,y)"
                vGID = 9
            Case "Temperature Coefficient (x,y)"
                vGID = 10
            Case "Inductance vs FREQ (x,y)"
                vGID = 11
        End Select

        ' The Current view skips the query section and jumps straight into the array-drawing block
        ' at AllX with vGID 7.
        If View2.SelectedItem.ToString = "Current vs FREQ (x,y)" Then
            GoTo AllX
        End If

        ' Ids 0 and 1 are Smith charts on series 0 with the cursor tool off; the other ids in this
        ' branch are x,y plots on series 2 with the cursor on.
        If vGID = 0 Or vGID = 1 Or vGID = 4 Or vGID = 5 Or vGID = 6 Then
            Dim da As New OleDbDataAdapter
            Dim ds As New DataSet
            Dim myCommand1 As New OleDbCommand
            myCommand1.Connection = ObjConnection

            If vGID < 2 Then
                PictureBox2a.Series(0).Visible = True
                PictureBox2a.Series(1).Visible = False
                PictureBox2a.Series(2).Visible = False
                CursorTool3.Active = False

            Else
                PictureBox2a.Series(0).Visible = False
                PictureBox2a.Series(1).Visible = False
                PictureBox2a.Series(2).Visible = True
                PictureBox2a.Axes.Left.Visible = True
                CursorTool3.Active = True
            End If

            ' Each stored procedure takes the part number as its one parameter.
            myCommand1.CommandType = CommandType.StoredProcedure
            myCommand1.Parameters.AddWithValue("PNum", FENVINIXPartNumber.Text)

            Select Case vGID
                Case 0
                    myCommand1.CommandText = "qryS11pnumFLY"
                Case 1
                    myCommand1.CommandText = "qryS12pnumFLY"
                Case 2
                    myCommand1.CommandText = "qryS21pnumFLY"
                Case 3
                    myCommand1.CommandText = "qryS22pnumFLY"
                Case 4
                    ' S11 x,y points are read straight from qryXYSParam11 into series 2 as (Mhz,
                    ' dB) pairs, each value parsed from text with CDbl.
                    Dim myCommand3 As New OleDbCommand("SELECT qryXYSParam11.Mhz, qryXYSParam11.dB FROM qryXYSParam11 ", ObjConnection)
                    myCommand3.Parameters.AddWithValue("PNum", FENVINIXPartNumber.Text)
                    Dim myReader3 As OleDbDataReader = myCommand3.ExecuteReader()
                    PictureBox2a.Series(2).Clear()
                    Do While myReader3.Read
                        PictureBox2a.Series(2).Add(CDbl(myReader3.Item("Mhz").ToString), CDbl(myReader3.Item("dB").ToString))
                        myReader.Read()
                    Loop
                    myReader3.Close()
                    myCommand3.Dispose()
                Case 5
                    ' For LGA parts, S12 x,y is not queried; series 2 is filled from ESRarray rows
                    ' 0 and 1. A zero frequency in row 0 marks the end of the data.
                    If Me.Text <> "FENVINIX Component Simulator: Low Inductance Capacitors - LGA" Then
                        Dim myCommand4 As New OleDbCommand("SELECT qryXYSParam12.Mhz, qryXYSParam12.dB FROM qryXYSParam12 ", ObjConnection)
                        myCommand4.Parameters.AddWithValue("PNum", FENVINIXPartNumber.Text)
                        Dim myReader4 As OleDbDataReader = myCommand4.ExecuteReader()
                        PictureBox2a.Series(2).Clear()
                        Do While myReader4.Read
                            PictureBox2a.Series(2).Add(CDbl(myReader4.Item("Mhz").ToString), CDbl(myReader4.Item("dB").ToString))
                            myReader.Read()
                        Loop
                        myReader4.Close()
                        myCommand4.Dispose()
                    Else
                        Dim x As Integer = 0
                        PictureBox2a.Series(2).Clear()
                        Do While ESRarray(0, x) <> 0.0
                            PictureBox2a.Series(2).Add(ESRarray(0, x), ESRarray(1, x))
                            x += 1
                        Loop
                    End If
                Case 6
                    myCommand1.CommandText = "qryXYSParam11"
                Case 7
                    myCommand1.CommandText = "qryXYSParam12"
                Case 8
                    myCommand1.CommandText = "qryXYSParam21"
                Case 9
                    myCommand1.CommandText = "qryXYSParam22"
            End Select

            da.SelectCommand = myCommand1
            da.Fill(ds, "qry11pnum")
            ' Smith views bind the filled table to series 0, and the base-10 log flags follow the
            ' setup row.
            If vGID < 2 Then
                PictureBox2a.Series(0).DataSource = ds.Tables(0)
                PictureBox2a.Series(1).XValues.DataMember = xTitle
                PictureBox2a.Series(1).YValues.DataMember = yTitle
                If xLog Then
                    PictureBox2a.Axes.Bottom.LogarithmicBase = 10
                    PictureBox2a.Axes.Bottom.Logarithmic = True
                Else
                    PictureBox2a.Axes.Bottom.Logarithmic = False
                End If
                If yLog Then
                    PictureBox2a.Axes.Left.LogarithmicBase = 10
                    PictureBox2a.Axes.Left.Logarithmic = True
                Else
                    PictureBox2a.Axes.Left.Logarithmic = False
                End If
                PictureBox2a.Series(0).CheckDataSource()
                PictureBox2a.Header.Text = ""
                PictureBox2a.Footer.Text = ""

            Else
                ' X,y views bind the table to series 1 by setup titles, but axis ranges come from
                ' the points already in series 2. The bottom axis spans their x range padded 10
                ' below and 1000 above. The left minimum becomes 0.009 when the smallest y is
                ' strictly between 0 and 1. A maximum below 1 gets 10% headroom, so 0.5 gives
                ' 0.55.
                PictureBox2a.Series(1).DataSource = ds.Tables(0)
                PictureBox2a.Series(1).XValues.DataMember = xTitle
                PictureBox2a.Series(1).YValues.DataMember = yTitle
                PictureBox2a.Axes.Bottom.Minimum = PictureBox2a.Series(2).XValues.Minimum - 10
                PictureBox2a.Axes.Bottom.Maximum = PictureBox2a.Series(2).XValues.Maximum + 1000
                If PictureBox2a.Series(2).YValues.Minimum < 1 And PictureBox2a.Series(2).YValues.Minimum > 0 Then
                    PictureBox2a.Axes.Left.Minimum = 0.009
                Else
                    PictureBox2a.Axes.Left.Minimum = PictureBox2a.Series(2).YValues.Minimum
                End If
                If PictureBox2a.Series(2).YValues.Maximum < 1 Then
                    PictureBox2a.Axes.Left.Maximum = PictureBox2a.Series(2).YValues.Maximum * 1.1
                Else
                    PictureBox2a.Axes.Left.Maximum = PictureBox2a.Series(2).YValues.Maximum
                End If
                'Need to assure left logarithmic scaling when Y is log and X linear
                If yLog Then
                    PictureBox2a.Axes.Left.Automatic = False
                    PictureBox2a.Axes.Left.LogarithmicBase = 10
                    PictureBox2a.Axes.Left.MinorGrid.Visible = True
                    PictureBox2a.Axes.Left.Logarithmic = True
                Else
                    PictureBox2a.Axes.Left.Automatic = False
                    PictureBox2a.Axes.Left.Logarithmic = False
                    PictureBox2a.Axes.Left.MinorGrid.Visible = False
                End If
                'Need to assure logarithmic scaling if X is log and Y is lineardB
                If xLog Then
                    PictureBox2a.Axes.Bottom.Automatic = False
                    PictureBox2a.Axes.Bottom.LogarithmicBase = 10
                    PictureBox2a.Axes.Bottom.Logarithmic = True
                    PictureBox2a.Axes.Bottom.MinorGrid.Visible = True
                Else
                    PictureBox2a.Axes.Bottom.Logarithmic = False
                    PictureBox2a.Axes.Bottom.MinorGrid.Visible = False
                End If
                ' Axis captions and label text both use the setup titles, after the series has
                ' rechecked its data source.
                PictureBox2a.Series(1).CheckDataSource()
                PictureBox2a.Axes.Left.Title.Caption = yTitle
                PictureBox2a.Axes.Bottom.Title.Caption = xTitle
                PictureBox2a.Axes.Left.Labels.Text = yTitle
                PictureBox2a.Axes.Bottom.Labels.Text = xTitle
            End If
        End If
        ' Array-drawn views, and the Current jump, enter here. Each loop reads ESRarray column by
        ' column from index 0 and stops where row 0 (frequency) is zero.
        If vGID = 2 Or vGID = 3 Or vGID = 7 Or vGID = 8 Or vGID = 9 Or vGID = 10 Or vGID = 11 Then
AllX:
            Dim i As Integer = 0
            PictureBox2a.Series(2).Clear()
            ' ESR comes from row 1, except for LGA parts, where it comes from row 2.
            If vGID = 2 Then

                If Me.Text <> "FENVINIX Component Simulator: Low Inductance Capacitors - LGA" Then
                    Do While ESRarray(0, i) <> 0.0
                        PictureBox2a.Series(2).Add(ESRarray(0, i), ESRarray(1, i))
                        i += 1
                    Loop
                Else
                    Do While ESRarray(0, i) <> 0.0
                        PictureBox2a.Series(2).Add(ESRarray(0, i), ESRarray(2, i))
                        i += 1
                    Loop
                End If
            End If
            ' Non-inductor Q comes from row 3. The inner zero test repeats the loop condition, so
            ' each visited column is drawn.
            If vGID = 3 And Me.Text <> "FENVINIX Component Simulator: Inductors" Then
                Do While ESRarray(0, i) <> 0.0
                    If ESRarray(0, i) <> 0.0 Then
                        PictureBox2a.Series(2).Add(ESRarray(0, i), ESRarray(3, i))
                    End If
                    i += 1
                Loop
            End If
            ' Current vs frequency plots row 4.
            If vGID = 7 Then
                Do While ESRarray(0, i) <> 0.0
                    If ESRarray(0, i) <> 0.0 Then
                        PictureBox2a.Series(2).Add(ESRarray(0, i), ESRarray(4, i))
                    End If
                    i += 1
                Loop
            End If
            ' Impedance vs frequency plots row 5.
            If vGID = 8 Then
                Do While ESRarray(0, i) <> 0.0
                    If ESRarray(0, i) <> 0.0 Then
                        PictureBox2a.Series(2).Add(ESRarray(0, i), ESRarray(5, i))
                    End If
                    i += 1
                Loop
            End If
            If vGID = 3 And Me.Text = "FENVINIX Component Simulator: Inductors" Then
                PictureBox2a.Series(2).Clear()
                Dim freq As Integer = 500
                Do Until freq = 2450
                    ' Q for inductors comes from a cubic in freq, not from stored points. freq runs
                    ' 500, 550, … 2400, and the loop exits when freq reaches 2450, so it draws 39 points:
                    ' (2400 − 500) / 50 + 1.
                    PictureBox2a.Series(2).Add(CDbl(freq), (Q3 * (freq ^ 3) + Q2 * (freq ^ 2) + Q1 * freq + Qval))
                    freq += 50
                Loop
            End If

            ' Inductor inductance uses the same 39-point sweep as inductor Q above, with cubic
            ' coefficients L3, L2, L1 and Lval. For other families vGID 9 adds nothing here, so
            ' series 2 stays empty.
            If vGID = 9 And Me.Text = "FENVINIX Component Simulator: Inductors" Then
                PictureBox2a.Series(2).Clear()
                Dim freq As Integer = 500
                Do Until freq = 2450
                    PictureBox2a.Series(2).Add(CDbl(freq), (L3 * (freq ^ 3) + L2 * (freq ^ 2) + L1 * freq + Lval))
                    freq += 50
                Loop
            End If
            ' Temperature coefficient plots row 7 against row 6 rather than against frequency, but
            ' it still stops where row 0 is zero.
            If vGID = 10 Then
                Do While ESRarray(0, i) <> 0.0
                    PictureBox2a.Series(2).Add(ESRarray(6, i), ESRarray(7, i))
                    i += 1
                Loop
            End If
            ' The inductance view plots row 4, the same row as the current view.
            If vGID = 11 Then
                Do While ESRarray(0, i) <> 0.0
                    PictureBox2a.Series(2).Add(ESRarray(0, i), ESRarray(4, i))
                    i += 1
                Loop
            End If

            ' An "L" title gets an nH unit suffix on the left-axis caption only.
            If yTitle = "L" Then
                PictureBox2a.Axes.Left.Title.Caption = yTitle & " (nH)"
            Else
                PictureBox2a.Axes.Left.Title.Caption = yTitle
            End If
            PictureBox2a.Axes.Bottom.Title.Caption = xTitle

            ' Only series 2 is shown. The left axis is switched to manual range and log scaling
            ' with a minor grid, though the yLog block below turns log back off when the setup
            ' says linear.
            PictureBox2a.Series(0).Visible = False
            PictureBox2a.Series(1).Visible = False
            PictureBox2a.Series(2).Visible = True
            PictureBox2a.Axes.Left.Visible = True
            PictureBox2a.Axes.Left.Automatic = False
            PictureBox2a.Axes.Left.Logarithmic = True
            PictureBox2a.Axes.Left.MinorGrid.Visible = True


            PictureBox2a.Axes.Bottom.LogarithmicBase = 10
            ' Fixed left ranges apply first: inductor Q runs from 9 to 200, other Q from 0.09 up
            ' to the data maximum, and L from 0.09 to 101.
            If yTitle = "Q" Then
                If Me.Text = "FENVINIX Component Simulator: Inductors" Then
                    PictureBox2a.Axes.Left.Minimum = 9
                    PictureBox2a.Axes.Left.Maximum = 200
                Else
                    PictureBox2a.Axes.Left.Minimum = 0.09
                    PictureBox2a.Axes.Left.Maximum = PictureBox2a.Series(2).YValues.Maximum
                End If
            Else
                If yTitle = "L" Then
                    PictureBox2a.Axes.Left.Minimum = 0.09
                    PictureBox2a.Axes.Left.Maximum = 101
                Else
                    ' For LGA parts, impedance pads the data range by 1 on each side; other LGA
                    ' views use a fixed 0.09 to 101.
                    If Me.Text = "FENVINIX Component Simulator: Low Inductance Capacitors - LGA" Then
                        If vGID = 8 Then
                            PictureBox2a.Axes.Left.Minimum = PictureBox2a.Series(2).YValues.Minimum - 1.0
                            PictureBox2a.Axes.Left.Maximum = PictureBox2a.Series(2).YValues.Maximum + 1.0
                        Else
                            PictureBox2a.Axes.Left.Minimum = 0.09
                            PictureBox2a.Axes.Left.Maximum = 101
                        End If
                    Else
                        ' For other families, the minimum snaps to 0.009 for data in (0,1) or to
                        ' 0.9 for data in (1,10); otherwise the data minimum is used as is, so
                        ' exactly 1 stays 1. A minimum of 3.2 gives 0.9.
                        If PictureBox2a.Series(2).YValues.Minimum < 1 And PictureBox2a.Series(2).YValues.Minimum > 0 Then
                            PictureBox2a.Axes.Left.Minimum = 0.009
                        Else
                            If PictureBox2a.Series(2).YValues.Minimum > 1 And PictureBox2a.Series(2).YValues.Minimum < 10 Then
                                PictureBox2a.Axes.Left.Minimum = 0.9
                            Else
                                PictureBox2a.Axes.Left.Minimum = PictureBox2a.Series(2).YValues.Minimum
                            End If
                        End If
                        ' A maximum below 1 gets 10% headroom; one strictly between 1 and 10
                        ' becomes 11, so 4.7 gives 11; anything else, including exactly 1 or 10,
                        ' is used as is.
                        If PictureBox2a.Series(2).YValues.Maximum < 1 Then
                            PictureBox2a.Axes.Left.Maximum = PictureBox2a.Series(2).YValues.Maximum * 1.1
                        Else
                            If PictureBox2a.Series(2).YValues.Maximum > 1 And PictureBox2a.Series(2).YValues.Maximum < 10 Then
                                PictureBox2a.Axes.Left.Maximum = 11
                            Else
                                PictureBox2a.Axes.Left.Maximum = PictureBox2a.Series(2).YValues.Maximum
                            End If
                        End If
                    End If
                End If
            End If
            ' For surface-mount series capacitor ESR, this overrides the range above with whole
            ' numbers bracketing the data: a y span from 0.37 to 2.4 gives 0 to 3.
            If Me.Text = "FENVINIX Component Simulator: Surface Mount Series Capacitors" And vGID = 2 Then
                PictureBox2a.Axes.Left.Minimum = Int(PictureBox2a.Series(2).YValues.Minimum)
                PictureBox2a.Axes.Left.Maximum = Int(PictureBox2a.Series(2).YValues.Maximum) + 1
            End If

            ' Bottom-axis log scaling follows the setup row, with a minor grid only when
            ' logarithmic.
            If xLog Then
                PictureBox2a.Axes.Bottom.Automatic = False
                PictureBox2a.Axes.Bottom.LogarithmicBase = 10
                PictureBox2a.Axes.Bottom.Logarithmic = True
                PictureBox2a.Axes.Bottom.MinorGrid.Visible = True
            Else
                PictureBox2a.Axes.Bottom.Logarithmic = False
                PictureBox2a.Axes.Bottom.MinorGrid.Visible = False
            End If

            'Need to assure left logarithmic scaling
            If yLog Then
                PictureBox2a.Axes.Left.MinorGrid.Visible = True
                If yTitle <> "Ohms" Then
                    PictureBox2a.Axes.Left.Automatic = False
                    PictureBox2a.Axes.Left.LogarithmicBase = 10
                Else
                    PictureBox2a.Axes.Left.Automatic = False
                    PictureBox2a.Axes.Left.LogarithmicBase = 10
                End If
                PictureBox2a.Axes.Left.Logarithmic = True
            Else
                ' Without a log y setting, the left axis returns to linear, undoing the log
                ' scaling forced above.
                PictureBox2a.Axes.Left.Logarithmic = False
                PictureBox2a.Axes.Left.MinorGrid.Visible = False
            End If

            ' The bottom range is padded as in the x,y branch: points from 500 to 2400 give 490 to
            ' 3400.
            PictureBox2a.Axes.Bottom.Minimum = PictureBox2a.Series(2).XValues.Minimum - 10
            PictureBox2a.Axes.Bottom.Maximum = PictureBox2a.Series(2).XValues.Maximum + 1000
        End If
Scale_Slider:
        ' Both chart branches end here. The setup reader stays open until now and is closed before
        ' the slider is reset.
        myReader.Close()
        ' As in pane 1, a Smith view leaves series 2 empty, so it is refilled from SParray rows 0
        ' and 1 for the slider range below.
        If PictureBox2a.Series(0).Visible = True Then
            Dim i3 As Integer = 0
            PictureBox2a.Series(2).Clear()
            Do While SParray(0, i3) <> 0.0
                PictureBox2a.Series(2).Add(SParray(0, i3), SParray(1, i3))
                i3 += 1
            Loop
        End If
        ' The slider works in frequency times graph1Power. Its range is series 2's x span scaled
        ' that way, and it starts at the midpoint. With graph1Power 10 and x from 500 to 2400, the
        ' slider runs 5000 to 24000, starts at 14500, and the selected frequency is 1450.
        FreqBar1.Maximum = PictureBox2a.Series(2).XValues.Maximum * graph1Power
        FreqBar1.Minimum = PictureBox2a.Series(2).XValues.Minimum * graph1Power
        FreqBar1.Value = (FreqBar1.Minimum + FreqBar1.Maximum) / 2
        ' The selected-frequency text and the cursor position are scaled back by graph1Power.
        ' GetSP is then called with that frequency, and its result is kept in callSP.
        selFREQ.Text = FreqBar1.Value.ToString / graph1Power
        CursorTool3.XValue = FreqBar1.Value / graph1Power
        callSP = GetSP(CDbl(selFREQ.Text))
        Exit Sub

    End Sub
    Private Sub View4_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles View4.SelectedIndexChanged
        ' The same packaging check as pane 2 applies for the IDC family.
        If Me.Text = "FENVINIX Component Simulator: Low Inductance Series Capacitors - IDC" Then

            If radPack1.Checked = False And radPack2.Checked = False And radPack3.Checked = False And radPack4.Checked = False Then
                MsgBox("NOTE!  You MUST select a Packaging/Thickness selection FIRST.")
                Exit Sub
            End If
        End If
        ' "OUTPUT VALUES" shows no chart: the chart is hidden and GroupBox4 moves to 600,423. Any
        ' other choice shows the chart and returns the group box to 8,280 before drawing.
        If View4.SelectedItem.ToString = "OUTPUT VALUES" Then
            PictureBox4.Visible = False
            GroupBox4.Left = 600
            GroupBox4.Top = 423
            Exit Sub
        Else
            PictureBox4.Visible = True
            GroupBox4.Left = 8
            GroupBox4.Top = 280

        End If
        ' The Current item skips the S-parameter query and goes straight to the ESR query.
        If View4.SelectedItem.ToString = "Current vs FREQ (x,y)" Then
            GoTo EsrQuery
        End If

        ' Pane 4 branches on list index, not text: 0–3 are Smith charts on series 0, 6–9 are x,y
        ' plots on series 1, and 4 and 5 go to the ESR query below.
        If View4.SelectedIndex < 4 Or View4.SelectedIndex > 5 Then
            Dim da As New OleDbDataAdapter
            Dim ds As New DataSet
            Dim myCommand As New OleDbCommand
            myCommand.Connection = ObjConnection

            If View4.SelectedIndex < 4 Then
                PictureBox4.Series(0).Visible = True
                PictureBox4.Series(1).Visible = False
                PictureBox4.Series(2).Visible = False

            Else
                PictureBox4.Series(0).Visible = False
                PictureBox4.Series(1).Visible = False
                PictureBox4.Series(2).Visible = True
                PictureBox4.Axes.Left.Visible = True
            End If

            myCommand.CommandType = CommandType.StoredProcedure
            myCommand.Parameters.AddWithValue("PNum", FENVINIXPartNumber.Text)

            Select Case View4.SelectedIndex
                Case 0
                    myCommand.CommandText = "qryS11pnumFLY"
                Case 1
                    myCommand.CommandText = "qryS12pnumFLY"
                Case 2
                    myCommand.CommandText = "qryS21pnumFLY"
                Case 3
                    myCommand.CommandText = "qryS22pnumFLY"
                Case 6
                    myCommand.CommandText = "qryXYSParam11"
                Case 7
                    myCommand.CommandText = "qryXYSParam12"
                Case 8
                    myCommand.CommandText = "qryXYSParam21"
                Case 9
                    myCommand.CommandText = "qryXYSParam22"
            End Select

            da.SelectCommand = myCommand
            da.Fill(ds, "qry11pnum")
            ' Column names are fixed to Mhz and dB rather than read from the setup query, and the
            ' x,y views force both axes linear.
            If View4.SelectedIndex < 4 Then
                PictureBox4.Series(0).DataSource = ds.Tables(0)
                PictureBox4.Series(1).XValues.DataMember = "Mhz"
                PictureBox4.Series(1).YValues.DataMember = "dB"
                PictureBox4.Series(0).CheckDataSource()

            Else
                PictureBox4.Series(1).DataSource = ds.Tables(0)
                PictureBox4.Series(1).XValues.DataMember = "Mhz"
                PictureBox4.Series(1).YValues.DataMember = "dB"
                PictureBox4.Axes.Left.Logarithmic = False
                PictureBox4.Axes.Bottom.Logarithmic = False
                PictureBox4.Series(1).CheckDataSource()
            End If
        End If

        ' Only indices 4 and 5 fall into the ESR section; the Current item reaches it through the
        ' earlier jump, and other indices finish at Done.
        If View4.SelectedIndex <> 4 And View4.SelectedIndex <> 5 Then
            GoTo Done
        End If
EsrQuery:
        PictureBox4.Series(0).Visible = False
        PictureBox4.Series(1).Visible = False
        PictureBox4.Series(2).Visible = True
        PictureBox4.Axes.Left.Visible = True

        ' ESR data for the part is fetched into its own table and bound to series 1. Index 4 maps
        ' Freq to x and ESR to y; index 5 maps Q to x and ESR to y.
        Dim da1 As New OleDbDataAdapter
        Dim ds1 As New DataSet
        Dim myCommand2 As New OleDbCommand
        myCommand2.Connection = ObjConnection
        myCommand2.CommandText = "qryESRvsFREQ"
        myCommand2.CommandType = CommandType.StoredProcedure
        myCommand2.Parameters.AddWithValue("PNum", FENVINIXPartNumber.Text)
        da1.SelectCommand = myCommand2
        da1.Fill(ds1, "qryESRvsFREQ")
        PictureBox4.Series(1).DataSource = ds1.Tables(0)
        If View4.SelectedIndex = 4 Then
            PictureBox4.Series(1).XValues.DataMember = "Freq"
            PictureBox4.Series(1).YValues.DataMember = "ESR"
        End If
        If View4.SelectedIndex = 5 Then
            PictureBox4.Series(1).XValues.DataMember = "Q"
            PictureBox4.Series(1).YValues.DataMember = "ESR"
        End If
        If View4.SelectedItem.ToString = "Current vs FREQ (x,y)" Then
            PictureBox4.Series(1).XValues.DataMember = "Current vs FREQ (x,y)"
            PictureBox4.Series(1).YValues.DataMember = "FREQ"
        End If
        PictureBox4.Series(1).CheckDataSource()
Done:
    End Sub

    ''' <summary>
    ''' All three layouts keep pane 2 at left 232. Normal is 344 by 288 at top 386 and shows panes 1
    ''' and 3. Wide is 720 wide, hides pane 4 and shows pane 1. Full Screen moves the lists to top
    ''' 79 and the chart to top 104 at 720 by 617, hiding panes 1 and 3.
    ''' </summary>
    Private Sub SizeBox2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SizeBox2.SelectedIndexChanged
        Select Case SizeBox2.SelectedItem.ToString
            ' Normal does not set pane 4's visibility, so after Wide, pane 4 stays hidden until
            ' something else shows it.
            Case Is = "Normal"
                View2.Left = 232
                View2.Top = 386
                SizeBox2.Left = 457
                SizeBox2.Top = 386
                PictureBox2a.Width = 344
                PictureBox2a.Height = 288
                PictureBox2a.Left = 232
                PictureBox2a.Top = 386
                SizeBox1.Visible = True
                View1.Visible = True
                PictureBox1.Visible = True
                SizeBox3.Visible = True
                View3.Visible = True
                PictureBox3.Visible = True
            Case Is = "Wide"
                View2.Left = 232
                View2.Top = 386
                SizeBox2.Left = 457
                SizeBox2.Top = 386
                PictureBox2a.Left = 232
                PictureBox2a.Top = 386
                PictureBox2a.Width = 720
                PictureBox2a.Height = 288
                SizeBox4.Visible = False
                View4.Visible = False
                PictureBox4.Visible = False
                SizeBox1.Visible = True
                View1.Visible = True
                PictureBox1.Visible = True
            Case Is = "Full Screen"
                View2.Left = 232
                View2.Top = 79
                SizeBox2.Left = 457
                SizeBox2.Top = 79
                PictureBox2a.Left = 232
                PictureBox2a.Top = 104
                PictureBox2a.Width = 720
                PictureBox2a.Height = 617
                SizeBox3.Visible = False
                View3.Visible = False
                PictureBox3.Visible = False
                SizeBox1.Visible = False
                View1.Visible = False
                PictureBox1.Visible = False
        End Select
    End Sub
End Class
