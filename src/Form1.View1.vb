' Redraws the chart in PictureBox1 whenever a view is picked in View1, using the form's title
' (Me.Text) to choose product-specific variants. The handler first reads the view's axis setup
' (log or linear, and the column names for X and Y) from qry_GraphSetup and maps the view text to
' the form field vGID. It then fills one of three chart series from database queries, from the
' ESRarray or SParray tables, or from cubic coefficients. The BindEsrAndScale block binds Series 1
' to qryESRvsFREQ and scales both axes from the range of Series 2. Finally it centres FreqBar1 and
' CursorTool1 on the middle frequency and stores GetSP's result for that frequency in callSP.
#Region "Imports"

Imports System
Imports Microsoft.VisualBasic
Imports System.Drawing
Imports System.ComponentModel
Imports System.Windows.Forms
Imports System.Data
Imports System.Data.OleDb
Imports Steema.TeeChart
Imports Steema.TeeChart.Styles
Imports System.Xml.Serialization

#End Region

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region "Pane 1 view"

    ''' <summary>
    ''' Handles the whole chart rebuild in one pass, and GoTo jumps choose which blocks run. The
    ''' "Current vs FREQ" view enters at AllX. The S-parameter views run their own block and then
    ''' skip to BindEsrAndScale. Each path ends in the shared axis-scaling and slider code, which
    ''' reads Series 2, so Series 2 must hold the view's frequencies before that block runs.
    ''' </summary>
    Sub View1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles View1.SelectedIndexChanged
        ' With Resume Next, any runtime error (no setup row, a null column, a failed query) skips
        ' only that statement and the handler carries on with whatever state the chart already
        ' has.
        On Error Resume Next

        ' For the IDC family a packaging choice is required before any view is drawn, and the
        ' handler returns before touching the chart if none of the four radio buttons is checked.
        If Me.Text = "FENVINIX Component Simulator: Low Inductance Series Capacitors - IDC" Then
            If radPack1.Checked = False And radPack2.Checked = False And radPack3.Checked = False And radPack4.Checked = False Then
                MsgBox("NOTE!  You MUST select a Packaging/Thickness selection FIRST.")
                Exit Sub
            End If
        End If


        ' Reads from a saved query. The selected view name is passed to it as a parameter, and
        ' OleDb matches parameters by position, not by the name "GName".
        Dim cmd As New OleDb.OleDbCommand("SELECT qry_GraphSetup.[XAxisType], qry_GraphSetup.[YAxisType], qry_GraphSetup.[XValue], qry_GraphSetup.[YValue]" _
                & " FROM(qry_GraphSetup) ", Me.ObjConnection)

        cmd.Parameters.AddWithValue("GName", Me.View1.SelectedItem.ToString)

        Dim datareaderSetup As OleDb.OleDbDataReader = cmd.ExecuteReader

        datareaderSetup.Read()

        ' Only the first row of the setup is used. XValue and YValue are column names that are
        ' later used as DataMember values and axis captions, so they must match columns returned
        ' by the data queries.
        Dim varXAxisType As String = datareaderSetup("XAxisType").ToString
        Dim varYAxisType As String = datareaderSetup("YAxisType").ToString
        Dim varXaxisName As String = datareaderSetup("XValue").ToString
        Dim varYaxisName As String = datareaderSetup("YValue").ToString

        ' An axis is logarithmic only when its type text is exactly "Log". Any other value,
        ' including an empty one, gives a linear axis.
        Dim boolXLog As Boolean = False
        If varXAxisType = "Log" Then
            boolXLog = True
        End If

        Dim boolYlog As Boolean = False

        If varYAxisType = "Log" Then
            boolYlog = True
        End If

        cmd.Dispose()

        ' Series 0 is the Smith chart, Series 1 is bound to query results, and Series 2 holds the
        ' plotted X/Y points that the later scaling code reads.
        Me.PictureBox1.Series(0).Clear()
        Me.PictureBox1.Series(1).Clear()
        Me.PictureBox1.Series(2).Clear()

        ' The view text must match these strings exactly, or vGID keeps its value from the
        ' previous selection.
        Select Case Me.View1.SelectedItem.ToString

            Case "S11/S22 vs FREQ (smith)"
                Me.vGID = 0
            Case "S12/21 vs FREQ (smith)"
                Me.vGID = 1
            Case "ESR vs FREQ (x,y)"
                Me.vGID = 2
            Case "Q vs FREQ (x,y)"
                Me.vGID = 3
            Case "S11/S22 vs FREQ (x,y)"
                Me.vGID = 4
            Case "S12/S21 vs FREQ (x,y)"
                Me.vGID = 5
            Case "S11/S22 vs FREQ (smith)"
                Me.vGID = 6
            Case "Current vs FREQ (x,y)"
                Me.vGID = 7
            Case "Impedance vs FREQ (x,y)"
                Me.vGID = 8
            Case "L vs FREQ (x,y)"
                Me.vGID = 9
            Case "Temperature Coefficient (x,y)"
                Me.vGID = 10
            Case "Inductance vs FREQ (x,y)"
                Me.vGID = 11
        End Select

        'GET DATASOURCE:  vgid=0 - S11, S22; 2 - ESR; 3 - Q
        'IDENTIFY AXIS TITLES
        If Me.View1.SelectedItem.ToString = "Current vs FREQ (x,y)" Then
            ' Current views bypass the S-parameter block entirely and plot from ESRarray row 4 in
            ' the AllX section (the vGID 7 branch).
            GoTo AllX
        End If

        ' S-parameter views. Here vGID 0 and 1 draw on the Smith series, and the other S-parameter
        ' views draw on the X/Y Series 2 with the cursor enabled.
        If Me.vGID = 0 Or Me.vGID = 1 Or Me.vGID = 4 Or Me.vGID = 5 Or Me.vGID = 6 Then

            Dim cmdSP As New OleDb.OleDbCommand
            cmdSP.Connection = Me.ObjConnection
            If Me.vGID < 2 Then
                Me.PictureBox1.Series(0).Visible = True
                Me.PictureBox1.Series(1).Visible = False
                Me.PictureBox1.Series(2).Visible = False
                Me.CursorTool1.Active = False
            Else
                Me.PictureBox1.Series(0).Visible = False
                Me.PictureBox1.Series(1).Visible = False
                Me.PictureBox1.Series(2).Visible = True
                Me.PictureBox1.Axes.Left.Visible = True
                Me.CursorTool1.Active = True
            End If
            cmdSP.CommandType = CommandType.StoredProcedure
            ' The part number text is the only parameter the stored queries receive.
            cmdSP.Parameters.AddWithValue("PNum", Me.FENVINIXPartNumber.Text)

            Select Case Me.vGID

                Case 0
                    cmdSP.CommandText = "qryS11pnumFLY"
                Case 1
                    cmdSP.CommandText = "qryS12pnumFLY"
                Case 2
                    cmdSP.CommandText = "qryS21pnumFLY"
                Case 3
                    cmdSP.CommandText = "qryS22pnumFLY"
                Case 4
                    ' The S11 X/Y view reads MHz/dB pairs straight into Series 2 rather than going
                    ' through the adapter below.
                    Dim cmdmHz As New OleDb.OleDbCommand("SELECT qryXYSParam11.Mhz, qryXYSParam11.dB" _
                    & " FROM qryXYSParam11 ", Me.ObjConnection)

                    cmdmHz.Parameters.AddWithValue("PNum", Me.FENVINIXPartNumber.Text)

                    Dim datareadermHz As OleDb.OleDbDataReader = cmdmHz.ExecuteReader

                    Me.PictureBox1.Series(2).Clear()
                    Do While datareadermHz.Read()
                        Me.PictureBox1.Series(2).Add(CDbl(datareadermHz("Mhz").ToString), CDbl(datareadermHz("dB").ToString))
                        datareaderSetup.Read()

                    Loop
                    datareadermHz.Close()
                Case 5

                    Select Case Me.Text
                        ' LGA parts take their S12 curve from ESRarray rows 0 and 1. Every other
                        ' family reads qryXYSParam12 from the database.
                        Case Is <> "FENVINIX Component Simulator: Low Inductance Capacitors - LGA"
                            Dim cmdmHz As New OleDb.OleDbCommand("SELECT qryXYSParam12.Mhz, qryXYSParam12.dB" _
                            & " FROM qryXYSParam12 ", Me.ObjConnection)

                            cmdmHz.Parameters.AddWithValue("PNum", Me.FENVINIXPartNumber.Text)

                            Dim datareadermHz As OleDb.OleDbDataReader = cmdmHz.ExecuteReader

                            Me.PictureBox1.Series(2).Clear()
                            Do While datareadermHz.Read()
                                Me.PictureBox1.Series(2).Add(CDbl(datareadermHz("Mhz").ToString), CDbl(datareadermHz("dB").ToString))
                                datareaderSetup.Read()
                            Loop
                            datareadermHz.Close()
                        Case Is = "FENVINIX Component Simulator: Low Inductance Capacitors - LGA"

                            Dim i As Integer = 0
                            Me.PictureBox1.Series(2).Clear()

                            ' Columns are read until the first column whose row-0 frequency equals
                            ' Nothing, so row 0 acts as the end marker for the table.
                            Do While ESRarray(0, i) <> Nothing

                                Me.PictureBox1.Series(2).Add(ESRarray(0, i), ESRarray(1, i))
                                i = i + 1

                            Loop
                    End Select

                Case 6
                    cmdSP.CommandText = "qryXYSParam21"
                Case 7
                    cmdSP.CommandText = "qryXYSParam22"

            End Select

            ' Runs whichever CommandText the Select above set, and the first table of the result
            ' becomes the data source below.
            Dim adapterSP As New OleDb.OleDbDataAdapter
            Dim dsSP As New DataSet
            adapterSP.SelectCommand = cmdSP
            adapterSP.Fill(dsSP, "qry11pnum")

            ' Only the Smith views (vGID 0 and 1) bind the query result to Series 0.
            If Me.vGID < 2 Then

                Me.PictureBox1.Series(0).DataSource = dsSP.Tables(0)

                ' The column names from the setup are applied to Series 1 here even though Series
                ' 0 is the series bound on this path.
                Me.PictureBox1.Series(1).XValues.DataMember = varXaxisName
                Me.PictureBox1.Series(1).YValues.DataMember = varYaxisName

                ' Base-10 log axes are set before Logarithmic is switched on, so the axis uses
                ' decades.
                If boolXLog = True Then
                    Me.PictureBox1.Axes.Bottom.LogarithmicBase = 10
                    Me.PictureBox1.Axes.Bottom.Logarithmic = True
                Else
                    Me.PictureBox1.Axes.Bottom.Logarithmic = False
                End If

                If boolYlog = True Then
                    Me.PictureBox1.Axes.Left.LogarithmicBase = 10
                    Me.PictureBox1.Axes.Left.Logarithmic = True
                Else
                    Me.PictureBox1.Axes.Left.Logarithmic = False
                End If

                ' Makes TeeChart reload Series 0's points from its DataTable now.
                Me.PictureBox1.Series(0).CheckDataSource()

                Me.PictureBox1.Header.Text = ""
                Me.PictureBox1.Footer.Text = ""
            Else
                ' The X/Y S-parameter path binds Series 1 to the query result but takes its axis
                ' ranges from Series 2.
                Me.PictureBox1.Series(1).Clear()
                Me.PictureBox1.Series(1).DataSource = dsSP.Tables(0)

                Me.PictureBox1.Series(1).XValues.DataMember = varXaxisName
                Me.PictureBox1.Series(1).YValues.DataMember = varYaxisName

                ' Pads the X range 10 below and 1000 above the data, for example 1 to 6000 gives
                ' -9 to 7000.
                Me.PictureBox1.Axes.Bottom.Minimum = Me.PictureBox1.Series(2).XValues.Minimum - 10
                Me.PictureBox1.Axes.Bottom.Maximum = Me.PictureBox1.Series(2).XValues.Maximum + 1000

                ' A minimum strictly between 0 and 1 is floored to 0.009, otherwise the minimum is
                ' the data minimum itself. A maximum below 1 gets 10% headroom, for example 0.5
                ' gives 0.55.
                If Me.PictureBox1.Series(2).YValues.Minimum < 1 And Me.PictureBox1.Series(2).YValues.Minimum > 0 Then
                    Me.PictureBox1.Axes.Left.Minimum = 0.009
                Else
                    Me.PictureBox1.Axes.Left.Minimum = Me.PictureBox1.Series(2).YValues.Minimum
                End If
                If Me.PictureBox1.Series(2).YValues.Maximum < 1 Then
                    Me.PictureBox1.Axes.Left.Maximum = Me.PictureBox1.Series(2).YValues.Maximum * 1.1
                Else
                    Me.PictureBox1.Axes.Left.Maximum = Me.PictureBox1.Series(2).YValues.Maximum
                End If

                If boolYlog = True Then
                    Me.PictureBox1.Axes.Left.LogarithmicBase = 10
                    Me.PictureBox1.Axes.Left.MinorGrid.Visible = True
                    Me.PictureBox1.Axes.Left.Logarithmic = True
                Else
                    ' Automatic False keeps TeeChart from recomputing the minimum and maximum just
                    ' set.
                    Me.PictureBox1.Axes.Left.Automatic = False
                    Me.PictureBox1.Axes.Left.Logarithmic = False
                    Me.PictureBox1.Axes.Left.MinorGrid.Visible = False
                End If

                If boolXLog = True Then
                    Me.PictureBox1.Axes.Bottom.Logarithmic = True
                    Me.PictureBox1.Axes.Bottom.LogarithmicBase = 10
                    Me.PictureBox1.Axes.Bottom.MinorGrid.Visible = True

                Else
                    Me.PictureBox1.Axes.Bottom.Logarithmic = False
                    Me.PictureBox1.Axes.Bottom.MinorGrid.Visible = False
                End If

                Me.PictureBox1.Series(1).CheckDataSource()

                ' Axis titles are the raw column names from the graph setup.
                Me.PictureBox1.Axes.Left.Title.Caption = varYaxisName
                Me.PictureBox1.Axes.Bottom.Title.Caption = varXaxisName


            End If


        End If

        ' Only vGID 2, 3 and 7–11 continue into AllX. Every other view skips to BindEsrAndScale.
        If Me.vGID <> 2 And Me.vGID <> 3 AndAlso Me.vGID <> 7 AndAlso Me.vGID <> 8 AndAlso Me.vGID <> 9 AndAlso Me.vGID <> 10 AndAlso Me.vGID <> 11 Then

            GoTo BindEsrAndScale

        End If

' Every AllX view plots frequency from ESRarray row 0 against one other row, and the row is chosen
' by vGID and the form title.
AllX:   Me.CursorTool1.Active = True
        Dim i2 As Integer = 0
        Me.PictureBox1.Series(2).Clear()
        ' ESR uses row 1 for most families, but LGA parts keep ESR in row 2.
        If Me.vGID = 2 Then
            If Me.Text <> "FENVINIX Component Simulator: Low Inductance Capacitors - LGA" Then
                Do While Me.ESRarray(0, i2) <> Nothing

                    Me.PictureBox1.Series(2).Add(Me.ESRarray(0, i2), Me.ESRarray(1, i2))
                    i2 = i2 + 1

                Loop
            Else
                Do While Me.ESRarray(0, i2) <> Nothing

                    Me.PictureBox1.Series(2).Add(Me.ESRarray(0, i2), Me.ESRarray(2, i2))
                    i2 = i2 + 1

                Loop
            End If
        End If
        ' For non-inductor families, Q comes from row 3. Inductors compute Q from coefficients
        ' further down.
        If Me.vGID = 3 And Me.Text <> "FENVINIX Component Simulator: Inductors" Then
            Do While Me.ESRarray(0, i2) <> Nothing
                If Me.ESRarray(0, i2) <> Nothing Then

                    Me.PictureBox1.Series(2).Add(Me.ESRarray(0, i2), Me.ESRarray(3, i2))

                End If
                i2 = i2 + 1
            Loop
        End If

        ' Current uses row 4, the same row that the Inductance view (vGID 11) plots.
        If Me.vGID = 7 Then
            Do While Me.ESRarray(0, i2) <> Nothing
                If Me.ESRarray(0, i2) <> Nothing Then

                    Me.PictureBox1.Series(2).Add(Me.ESRarray(0, i2), Me.ESRarray(4, i2))

                End If
                i2 = i2 + 1
            Loop
        End If

        ' Impedance uses row 5.
        If Me.vGID = 8 Then
            Do While Me.ESRarray(0, i2) <> Nothing
                If Me.ESRarray(0, i2) <> Nothing Then

                    Me.PictureBox1.Series(2).Add(Me.ESRarray(0, i2), Me.ESRarray(5, i2))

                End If
                i2 = i2 + 1
            Loop
        End If

        ' Inductor Q is a cubic in frequency, Q3·f³ + Q2·f² + Q1·f + Qval, sampled every 50 from
        ' 500 to 2400. That gives 39 points, because the loop stops when freq reaches 2450 and
        ' that value is never added.
        If Me.vGID = 3 And Me.Text = "FENVINIX Component Simulator: Inductors" Then
            Me.PictureBox1.Series(2).Clear()
            Dim freq As Integer = 500
            Do While freq <> 2450
                Me.PictureBox1.Series(2).Add(CDbl(freq), (Me.Q3 * (freq ^ 3)) + (Me.Q2 * (freq ^ 2)) + (Me.Q1 * freq) + Me.Qval)
                freq = freq + 50
            Loop
        End If

        ' Inductor L uses the same 500 to 2400 sampling with the L3, L2, L1 and Lval coefficients.
        If Me.vGID = 9 And Me.Text = "FENVINIX Component Simulator: Inductors" Then
            Me.PictureBox1.Series(2).Clear()
            Dim freq As Integer = 500
            Do While freq <> 2450
                Me.PictureBox1.Series(2).Add(CDbl(freq), (Me.L3 * (freq ^ 3)) + (Me.L2 * (freq ^ 2)) + (Me.L1 * freq) + Me.Lval)
                freq = freq + 50
            Loop
        End If

        ' Temperature coefficient plots row 6 against row 7. Row 0 still decides where the loop
        ' stops even though it is not plotted.
        If Me.vGID = 10 Then
            Do While Me.ESRarray(0, i2) <> Nothing

                Me.PictureBox1.Series(2).Add(Me.ESRarray(6, i2), Me.ESRarray(7, i2))
                i2 = i2 + 1

            Loop
        End If

        If Me.vGID = 11 Then
            Do While Me.ESRarray(0, i2) <> Nothing

                Me.PictureBox1.Series(2).Add(Me.ESRarray(0, i2), Me.ESRarray(4, i2))
                i2 = i2 + 1

            Loop
        End If

        ' An L axis is labelled in nH. All other Y captions are the bare column name.
        If varYaxisName = "L" Then
            Me.PictureBox1.Axes.Left.Title.Caption = varYaxisName + " (nH)"

        Else

            Me.PictureBox1.Axes.Left.Title.Caption = varYaxisName

        End If

        Me.PictureBox1.Axes.Bottom.Title.Caption = varXaxisName
        If Me.vGID = 2 Then
        End If

        If Me.vGID = 3 Then

        End If

        If Me.vGID = 6 Then

        End If


' The AllX path shows Series 2 here and goes on to the axis scaling and slider setup after BindEsrAndScale.

        Me.PictureBox1.Series(0).Visible = False

        ' From here on, AllX views show only Series 2.
        Me.PictureBox1.Series(1).Visible = False

        Me.PictureBox1.Series(2).Visible = True
        Me.PictureBox1.Axes.Left.Visible = True


BindEsrAndScale:
        ' Closes the setup reader on every path. Both the AllX path and the GoTo from the
        ' S-parameter block arrive here.
        datareaderSetup.Close()
        Dim cmdFreq As New OleDb.OleDbCommand
        cmdFreq.Connection = Me.ObjConnection
        ' Series 1 is rebound to the ESR-vs-frequency query for every view, using the setup column
        ' names for X and Y.
        cmdFreq.CommandText = "qryESRvsFREQ"
        cmdFreq.CommandType = CommandType.StoredProcedure
        cmdFreq.Parameters.AddWithValue("PNum", Me.FENVINIXPartNumber.Text)

        Dim adapterFreq As New OleDb.OleDbDataAdapter
        Dim dsFreq As New DataSet
        adapterFreq.SelectCommand = cmdFreq
        adapterFreq.Fill(dsFreq, "qryESRvsFREQ")
        Me.PictureBox1.Series(1).DataSource = dsFreq.Tables(0)
        Me.PictureBox1.Series(1).XValues.DataMember = varXaxisName
        Me.PictureBox1.Axes.Bottom.Labels.Text = varXaxisName
        Me.PictureBox1.Series(1).YValues.DataMember = varYaxisName
        Me.PictureBox1.Axes.Left.Labels.Text = varYaxisName

        ' Starts the left axis as manual and logarithmic. The boolYlog block below can switch it
        ' back to linear.
        Me.PictureBox1.Axes.Left.Automatic = False
        Me.PictureBox1.Axes.Left.Logarithmic = True
        Me.PictureBox1.Axes.Left.MinorGrid.Visible = True
        Me.PictureBox1.Axes.Bottom.LogarithmicBase = 10

        ' Left-axis range rules: inductor Q runs from 9 to 200, other Q from 0.09 to the data
        ' maximum, L from 0.09 to 101, LGA impedance from the data range widened by 1 on each
        ' side, and other LGA views from 0.09 to 101.
        If varYaxisName = "Q" Then
            If Me.Text = "FENVINIX Component Simulator: Inductors" Then
                Me.PictureBox1.Axes.Left.Minimum = 9
                Me.PictureBox1.Axes.Left.Maximum = 200


            Else
                Me.PictureBox1.Axes.Left.Minimum = 0.09
                Me.PictureBox1.Axes.Left.Maximum = Me.PictureBox1.Series(2).YValues.Maximum
            End If
        ElseIf varYaxisName = "L" Then

            Me.PictureBox1.Axes.Left.Minimum = 0.09
            Me.PictureBox1.Axes.Left.Maximum = 101

        ElseIf Me.Text = "FENVINIX Component Simulator: Low Inductance Capacitors - LGA" Then

            If Me.vGID = 8 Then
                Me.PictureBox1.Axes.Left.Minimum = Me.PictureBox1.Series(2).YValues.Minimum - 1
                Me.PictureBox1.Axes.Left.Maximum = Me.PictureBox1.Series(2).YValues.Maximum + 1
            Else
                Me.PictureBox1.Axes.Left.Minimum = 0.09
                Me.PictureBox1.Axes.Left.Maximum = 101
            End If

        Else

            ' For the remaining views, a minimum in (0,1) becomes 0.009 and a minimum in (1,10)
            ' becomes 0.9. A value of exactly 1 or 10 falls through to the data minimum itself.
            If Me.PictureBox1.Series(2).YValues.Minimum < 1 And Me.PictureBox1.Series(2).YValues.Minimum > 0 Then
                Me.PictureBox1.Axes.Left.Minimum = 0.009
            ElseIf Me.PictureBox1.Series(2).YValues.Minimum > 1 And Me.PictureBox1.Series(2).YValues.Minimum < 10 Then
                Me.PictureBox1.Axes.Left.Minimum = 0.9
            Else
                Me.PictureBox1.Axes.Left.Minimum = Me.PictureBox1.Series(2).YValues.Minimum
            End If
            ' A maximum below 1 gets 10% headroom and a maximum in (1,10) is set to 11. Anything
            ' else, including exactly 1 or 10, uses the data maximum.
            If Me.PictureBox1.Series(2).YValues.Maximum < 1 Then
                Me.PictureBox1.Axes.Left.Maximum = Me.PictureBox1.Series(2).YValues.Maximum * 1.1
            ElseIf Me.PictureBox1.Series(2).YValues.Maximum > 1 And Me.PictureBox1.Series(2).YValues.Maximum < 10 Then
                Me.PictureBox1.Axes.Left.Maximum = 11
            Else
                Me.PictureBox1.Axes.Left.Maximum = Me.PictureBox1.Series(2).YValues.Maximum
            End If
        End If

        ' Surface-mount ESR overrides the rules above with whole-number bounds, for example data
        ' from 0.37 to 2.8 gives an axis of 0 to 3.
        If Me.Text = "FENVINIX Component Simulator: Surface Mount Series Capacitors" And Me.vGID = 2 Then
            Me.PictureBox1.Axes.Left.Minimum = Int(Me.PictureBox1.Series(2).YValues.Minimum)
            Me.PictureBox1.Axes.Left.Maximum = Int(Me.PictureBox1.Series(2).YValues.Maximum) + 1
        End If


        ' These flags from the graph setup decide the final log or linear state and override the
        ' log setting applied earlier.
        If boolXLog = True Then
            Me.PictureBox1.Axes.Bottom.Automatic = False
            Me.PictureBox1.Axes.Bottom.LogarithmicBase = 10
            Me.PictureBox1.Axes.Bottom.Logarithmic = True
            Me.PictureBox1.Axes.Bottom.MinorGrid.Visible = True
        Else
            Me.PictureBox1.Axes.Bottom.Logarithmic = False
            Me.PictureBox1.Axes.Bottom.MinorGrid.Visible = False
        End If

        If boolYlog = True Then
            Me.PictureBox1.Axes.Left.MinorGrid.Visible = True
            Me.PictureBox1.Axes.Left.Logarithmic = True
            If varYaxisName <> "Ohms" Then
                Me.PictureBox1.Axes.Left.LogarithmicBase = 10
            Else
                Me.PictureBox1.Axes.Left.LogarithmicBase = 10
            End If

        Else
            ' A linear left axis stays manual, so it keeps the range chosen above.
            Me.PictureBox1.Axes.Left.Automatic = False
            Me.PictureBox1.Axes.Left.Logarithmic = False
            Me.PictureBox1.Axes.Left.MinorGrid.Visible = False
        End If

        ' The bottom axis is always fixed to Series 2's X range, padded 10 below and 1000 above,
        ' whatever was set earlier.
        Me.PictureBox1.Axes.Bottom.Automatic = False
        Me.PictureBox1.Axes.Bottom.Minimum = Me.PictureBox1.Series(2).XValues.Minimum - 10
        Me.PictureBox1.Axes.Bottom.Maximum = Me.PictureBox1.Series(2).XValues.Maximum + 1000

        ' Series 0 is visible only for vGID 0 and 1. Series 2 is hidden then but is refilled from
        ' SParray rows 0 and 1 so the slider range below has frequencies.
        If Me.PictureBox1.Series(0).Visible = True Then
            Dim i3 As Integer = 0
            Me.PictureBox1.Series(2).Clear()
            Do While Me.SParray(0, i3) <> Nothing

                Me.PictureBox1.Series(2).Add(Me.SParray(0, i3), Me.SParray(1, i3))
                i3 = i3 + 1

            Loop
        End If
        ' FreqBar1 only holds integers, so graph1Power scales small frequencies up. A maximum of 1
        ' or more uses 1, from 0.1 to below 1 uses 1000, from 0.01 to below 0.1 uses 10000, and
        ' from 0.001 to below 0.01 uses 100000.
        Dim maxFreq As Double = Me.PictureBox1.Series(2).XValues.Maximum
        Me.graph1Power = 1

        ' A maximum below 0.001 returns before the slider, cursor and callSP are updated.
        If maxFreq < 1 Then
            If maxFreq < 0.1 Then
                If maxFreq < 0.01 Then
                    If maxFreq < 0.001 Then
                        Exit Sub
                    Else
                        Me.graph1Power = 100000
                    End If
                Else
                    Me.graph1Power = 10000
                End If
            Else
                Me.graph1Power = 1000
            End If
        End If
        ' Slider bounds are the scaled X range, for example 0.05 to 0.5 with power 1000 gives 50
        ' to 500.
        Me.FreqBar1.Maximum = CInt(Me.PictureBox1.Series(2).XValues.Maximum * Me.graph1Power)

        Me.FreqBar1.Minimum = CInt(Me.PictureBox1.Series(2).XValues.Minimum * Me.graph1Power)

        ' The slider starts at the midpoint. For 50 and 500 that is CInt(275) = 275.
        Me.FreqBar1.Value = CInt((Me.FreqBar1.Minimum + Me.FreqBar1.Maximum) / 2)

        ' Undoing the scaling gives the frequency shown in selFREQ and used for the cursor, for
        ' example 275 / 1000 = 0.275.
        Me.selFREQ.Text = CStr(CDbl(Me.FreqBar1.Value.ToString) / Me.graph1Power)
        Me.CursorTool1.XValue = Me.FreqBar1.Value / graph1Power
        ' GetSP is called with the frequency parsed back from selFREQ's text, and its result is
        ' kept in callSP.
        Me.callSP = GetSP(CDbl(Me.selFREQ.Text))
    End Sub


#End Region


End Class
