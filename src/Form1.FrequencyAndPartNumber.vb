Imports System.Data.OleDb
Imports Steema.TeeChart.Styles 'Needed for Midpoint lines
Imports Steema.TeeChart

Partial Public Class Form1
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' The four frequency buttons differ only in the step size. If the step pushes FreqBar1 past
    ''' its Minimum or Maximum, the TrackBar raises an error and control jumps to err_handler, so
    ''' none of the cursors or readouts change.
    ''' </summary>
    Private Sub FreqDown_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FreqDown.Click
        'This routine (with the other Freq buttons' Click handlers) simulate user input on the selfreq.text
        On Error GoTo err_handler
        FreqBar1.Value -= 1
        ' The integer trackbar position is divided by graph1Power to get the displayed frequency.
        ' For example, a position of 250 with graph1Power 10 shows 25. The string is converted to
        ' Double at run time before the division.
        selFREQ.Text = (FreqBar1.Value.ToString / graph1Power)
        'relates value in the text box to CursorTool values (x and Y of cursor)
        'Also 'relates the tackbar to the Cursor
        CursorTool1.XValue = (FreqBar1.Value / graph1Power)
        CursorTool2.XValue = (FreqBar1.Value / graph1Power)
        CursorTool3.XValue = (FreqBar1.Value / graph1Power)
        CursorTool4.XValue = (FreqBar1.Value / graph1Power)

        ' CDbl(selFREQ.Text) raises an error on non-numeric text, which skips the Q and L readouts
        ' below.
        Dim cursPosInt As Integer
        'trap for the presence of ESr data for the selected part number
        TextBox5.Text = GetESR(selFREQ.Text)
        callSP = GetSP(CDbl(selFREQ.Text)) 'Load SP variable with value
        ' CInt rounds to the nearest whole number, with halves going to the even number. The
        ' polynomials are therefore evaluated at an integer, not at the exact cursor position.
        cursPosInt = CInt(CursorTool1.XValue)

        ' The form's title text selects the component mode, so renaming the window changes the
        ' behaviour here.
        If Me.Text = "FENVINIX Component Simulator: Inductors" Then
            ' Q3..Qval and L3..Lval are the cubic coefficients for the current part. For example,
            ' at cursPosInt 2 with Q3 0, Q2 1, Q1 3 and Qval 5, the result is 4 + 6 + 5, shown as
            ' "15.0000".
            CurQ.Text = Format((((Q3 * (cursPosInt ^ 3)) + (Q2 * (cursPosInt ^ 2)) + (Q1 * cursPosInt) + Qval)), "0.0000")
            TextBox7.Text = Format((((L3 * (cursPosInt ^ 3)) + (L2 * (cursPosInt ^ 2)) + (L1 * cursPosInt) + Lval)), "0.0000")

        End If


' Normal completion also falls through this label, so it serves only as the exit point.
err_handler:

    End Sub

    Private Sub FreqUp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FreqUp.Click
        'This routine (with the other Freq buttons' Click handlers) simulate user input on the selfreq.text
        On Error GoTo err_handler
        FreqBar1.Value += 1
        selFREQ.Text = (FreqBar1.Value.ToString / graph1Power)
        'relates value in the text box to CursorTool values (x and Y of cursor)
        'Also 'relates the tackbar to the Cursor
        CursorTool1.XValue = (FreqBar1.Value / graph1Power)
        CursorTool2.XValue = (FreqBar1.Value / graph1Power)
        CursorTool3.XValue = (FreqBar1.Value / graph1Power)
        CursorTool4.XValue = (FreqBar1.Value / graph1Power)

        Dim cursPosInt As Integer
        'trap for the presence of ESr data for the selected part number
        TextBox5.Text = GetESR(selFREQ.Text)
        callSP = GetSP(CDbl(selFREQ.Text)) 'Load SP variable with value
        cursPosInt = CInt(CursorTool1.XValue)

        If Me.Text = "FENVINIX Component Simulator: Inductors" Then
            CurQ.Text = Format((((Q3 * (cursPosInt ^ 3)) + (Q2 * (cursPosInt ^ 2)) + (Q1 * cursPosInt) + Qval)), "0.0000")
            TextBox7.Text = Format((((L3 * (cursPosInt ^ 3)) + (L2 * (cursPosInt ^ 2)) + (L1 * cursPosInt) + Lval)), "0.0000")
        End If

err_handler:

    End Sub
    Private Sub FreqUpTen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FreqUpTen.Click
        'This routine (with the other Freq buttons' Click handlers) simulate user input on the selfreq.text
        On Error GoTo err_handler
        FreqBar1.Value += 10
        selFREQ.Text = (FreqBar1.Value.ToString / graph1Power)
        'relates value in the text box to CursorTool values (x and Y of cursor)
        'Also 'relates the tackbar to the Cursor
        CursorTool1.XValue = (FreqBar1.Value / graph1Power)
        CursorTool2.XValue = (FreqBar1.Value / graph1Power)
        CursorTool3.XValue = (FreqBar1.Value / graph1Power)
        CursorTool4.XValue = (FreqBar1.Value / graph1Power)

        Dim cursPosInt As Integer
        'trap for the presence of ESr data for the selected part number
        TextBox5.Text = GetESR(selFREQ.Text)
        callSP = GetSP(CDbl(selFREQ.Text)) 'Load SP variable with value
        cursPosInt = CInt(CursorTool1.XValue)

        If Me.Text = "FENVINIX Component Simulator: Inductors" Then
            CurQ.Text = Format((((Q3 * (cursPosInt ^ 3)) + (Q2 * (cursPosInt ^ 2)) + (Q1 * cursPosInt) + Qval)), "0.0000")
            TextBox7.Text = Format((((L3 * (cursPosInt ^ 3)) + (L2 * (cursPosInt ^ 2)) + (L1 * cursPosInt) + Lval)), "0.0000")
        End If
err_handler:

    End Sub
    Private Sub FreqDownten_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FreqDownten.Click
        'This routine (with the other Freq buttons' Click handlers) simulate user input on the selfreq.text
        On Error GoTo err_handler
        FreqBar1.Value -= 10
        selFREQ.Text = (FreqBar1.Value.ToString / graph1Power)
        'relates value in the text box to CursorTool values (x and Y of cursor)
        'Also 'relates the tackbar to the Cursor
        CursorTool1.XValue = (FreqBar1.Value / graph1Power)
        CursorTool2.XValue = (FreqBar1.Value / graph1Power)
        CursorTool3.XValue = (FreqBar1.Value / graph1Power)
        CursorTool4.XValue = (FreqBar1.Value / graph1Power)

        Dim cursPosInt As Integer
        'trap for the presence of ESr data for the selected part number
        TextBox5.Text = GetESR(selFREQ.Text)
        callSP = GetSP(CDbl(selFREQ.Text)) 'Load SP variable with value
        cursPosInt = CInt(CursorTool1.XValue)

        If Me.Text = "FENVINIX Component Simulator: Inductors" Then
            CurQ.Text = Format((((Q3 * (cursPosInt ^ 3)) + (Q2 * (cursPosInt ^ 2)) + (Q1 * cursPosInt) + Qval)), "0.0000")
            TextBox7.Text = Format((((L3 * (cursPosInt ^ 3)) + (L2 * (cursPosInt ^ 2)) + (L1 * cursPosInt) + Lval)), "0.0000")
        End If
err_handler:

    End Sub


    'in order to report Crossing values on X axis, which covers all series, we need a function to loop each series to get each value

    Private Function GetYVal(ByVal series As Line, ByVal curval As Double)
        On Error GoTo err_handler
        Dim first As Integer
        ' The scan starts at 1 so that first - 1 is always a valid index for the previous point.
        ' It stops at the first X value greater than curval.
        For first = 1 To 1000
            If series.XValues.Item(first) > curval Then
                Exit For
            End If

        Next
        If first > 1000 Then first -= 1
        Dim delta1 As Double
        Dim delta2 As Double

        delta1 = series.XValues.Value(first) - series.XValues.Value(first - 1)
        delta2 = series.YValues.Value(first) - series.YValues.Value(first - 1)

        ' With two equal X values the function assigns nothing and returns Nothing. Any error
        ' returns Nothing too.
        If delta1 <> 0 Then
            ' This is linear interpolation between the points on either side, returned as a
            ' formatted string. For example, with points (10, 2) and (20, 6), a curval of 15 gives
            ' 2 + 4 * 5 / 10 = "4.0000".
            GetYVal = Format(((((delta2 * (curval - series.XValues.Value(first - 1)) / delta1) + series.YValues.Value(first - 1)))), "0.0000")

        End If
err_handler:
    End Function


    Private Sub CursorTool1_Change(ByVal sender As Object, ByVal e As Steema.TeeChart.Tools.CursorChangeEventArgs) Handles CursorTool1.Change
        'This routine maps the changes made to the plot by the mouse to the selfreq.text item
        'it also maps some text to some of the cursortools. See also FreqUp.Click
        On Error GoTo err_handler
        ' The cursor X value is scaled by graph1Power to the trackbar's steps. A value outside the
        ' trackbar range raises an error and skips the rest.
        FreqBar1.Value = CInt(CursorTool1.XValue * graph1Power)
        CursorTool2.XValue = FreqBar1.Value / graph1Power
        selFREQ.Text = (FreqBar1.Value.ToString / graph1Power)
        'Here we call the frequency dependant SP
        callSP = GetSP(CDbl(selFREQ.Text))
err_handler:

        Exit Sub

    End Sub
    ''' <summary>
    ''' "Select Output" is the placeholder text. Only views that already have an output chosen are
    ''' redrawn for the new part. A list the part's loader rebuilt has dropped its selection, so its
    ''' output is chosen again, which runs its handler; a list left as it was still holds it.
    ''' </summary>
    Private Sub MasterPartList_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

        If View1.SelectedItem Is Nothing Then
            View1.SelectedItem = View1.Text
        ElseIf View1.Text <> "Select Output" Then
            Call View1_SelectedIndexChanged(View1, e)
        End If
        If View2.SelectedItem Is Nothing Then
            View2.SelectedItem = View2.Text
        ElseIf View2.Text <> "Select Output" Then
            Call View2_SelectedIndexChanged(View2, e)
        End If
        If View3.SelectedItem Is Nothing Then
            View3.SelectedItem = View3.Text
        ElseIf View3.Text <> "Select Output" Then
            Call View3_SelectedIndexChanged(View3, e)
        End If
        If View4.Text <> "Select Output" Then Call View4_SelectedIndexChanged(View4, e)


    End Sub
    Private Sub FENVINIXPartNumber_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FENVINIXPartNumber.TextChanged
        'Modified to work with selVoltage index change
        '6/28/2006
        On Error GoTo err_handler
        Dim command As OleDbCommand
        Dim myReader As OleDbDataReader
        ' "None Selected" is the sentinel for no part, and it skips the database lookup.
        If FENVINIXPartNumber.Text <> "None Selected" Then
            ' OLE DB binds "?" parameters by position, so the name given below is not used for
            ' matching.
            command = New OleDbCommand("SELECT FENVINIX_Caps.[Part Number], FENVINIX_Caps.C1MHz, FENVINIX_Caps.SRF FROM(FENVINIX_Caps) WHERE (((FENVINIX_Caps.[Part Number])=?)) ", ObjConnection)
            command.Parameters.AddWithValue("@PartNumber", FENVINIXPartNumber.Text)
            myReader = command.ExecuteReader()
            ' If no row matches, SRFval and calcCap keep their previous values. If several rows
            ' match, the last one wins.
            While myReader.Read()
                SRFval.Text = (myReader.Item("SRF").ToString)
                calcCap.Text = (myReader.Item("C1MHz").ToString)
            End While
            myReader.Close()
            command.Dispose()
        End If

err_handler:
    End Sub

    Private Sub selVoltage_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles selVoltage.SelectedIndexChanged
        ' Dependent values are reset before a new part number is built.
        ResetVals()
        If Me.Text = "FENVINIX Component Simulator: Low Inductance Capacitors - LGA" Then
            'This isolates any changes for the LGA
            'these entries are pecular to the LGA series, they do NOT follow the general rule

            Dim partPrefix As String
            ' The LGA prefix comes from a size table plus the terminator code. A size not listed
            ' here leaves partPrefix as Nothing, and the part number is then built without a prefix.
            Select Case selSize.Text
                Case "0204"
                    partPrefix = "LG12" & Terminators.Text
                Case "0306"
                    partPrefix = "LG22" & Terminators.Text
                Case "0508"
                    partPrefix = "LG32" & Terminators.Text
                Case "0805"
                    partPrefix = "LGC2" & Terminators.Text
            End Select

            radTol1.Checked = True
            radTerm1.Checked = True


            ' selVoltage.Text must contain "=". The text before it becomes the slider maximum.
            ' Without "=", Mid is given a length of -1 and raises an error, and this handler has
            ' no error trap.
            VoltBar.Maximum = Mid(selVoltage.Text, 1, InStr(selVoltage.Text, "=") - 1)
            VoltBarMax.Text = Mid(selVoltage.Text, 1, InStr(selVoltage.Text, "=") - 1)
            ' Setting this text fires FENVINIXPartNumber_TextChanged, which looks up C1MHz and
            ' SRF. For example, prefix "LG12" plus terminator, voltage "1", temperature "A" and
            ' capacitance "101" gives LG12<term>1A101. The FINAL number adds "MAT".
            FENVINIXPartNumber.Text = partPrefix & Mid(selVoltage.Text, 1, 1) & Mid(selTemp.Text, 1, 1) & Mid(selCap.Text, 1, 3)
            FENVINIXPartNumberFINAL.Text = partPrefix & Mid(selVoltage.Text, 1, 1) & Mid(selTemp.Text, 1, 1) & Mid(selCap.Text, 1, 3) & "MAT"

        ElseIf Me.Text = "FENVINIX Component Simulator: Low Inductance Capacitors - LICC" Then

            Dim partPrefix As String
            ' The LICC prefix depends only on size. Sizes 0508 and 0805 share LD17.
            Select Case selSize.Text
                Case "0306"
                    partPrefix = "LD16"
                Case "0508"
                    partPrefix = "LD17"
                Case "0805"
                    partPrefix = "LD17"
            End Select
            radTol1.Checked = True
            radTerm1.Checked = True

            VoltBar.Maximum = Mid(selVoltage.Text, 1, InStr(selVoltage.Text, "=") - 1)
            VoltBarMax.Text = Mid(selVoltage.Text, 1, InStr(selVoltage.Text, "=") - 1)
            FENVINIXPartNumber.Text = partPrefix & Mid(selVoltage.Text, 1, 1) & Mid(selTemp.Text, 1, 1) & Mid(selCap.Text, 1, 3)
            FENVINIXPartNumberFINAL.Text = partPrefix & Mid(selVoltage.Text, 1, 1) & Mid(selTemp.Text, 1, 1) & Mid(selCap.Text, 1, 3) & "MAT"

        ElseIf Me.Text = "FENVINIX Component Simulator: Surface Mount Series Capacitors" Then
            'CS12
            'RadTerm5 = Pd term falls under this temp code
            'This goes with the Pd cap 
            Dim CapVal As Double
            ' This takes the text after "=", skipping one character after it and dropping the last
            ' two characters. For example, "101= 100pF" gives 100.
            CapVal = Mid(selCap.Text, InStr(selCap.Text, "=") + 2, Len(selCap.Text) - InStr(selCap.Text, "=") - 3)
            ' Below 10, only tolerances 1 to 3 can be chosen. From 10 upward, only 4 and 5 can.
            ' Tolerances 6, 8 and 12 are not changed here.
            If CapVal < 10 Then
                radTol1.Enabled = True
                radTol2.Enabled = True
                radTol3.Enabled = True
                radTol4.Enabled = False
                radTol5.Enabled = False
            Else
                radTol1.Enabled = False
                radTol2.Enabled = False
                radTol3.Enabled = False
                radTol4.Enabled = True
                radTol5.Enabled = True
            End If

            ' Only temperature codes starting with A, D or C change which options are visible. Any
            ' other code leaves the previous visibility as it was.
            If Mid(selTemp.Text, 1, 1) = "A" Then

                radTol1.Visible = True
                radTol2.Visible = True
                radTol3.Visible = True
                radTol4.Visible = True
                radTol5.Visible = True
                radTol6.Visible = True
                radTol8.Visible = False
                radTol12.Visible = True

                radTerm2.Visible = True
                radTerm3.Visible = False
                radTerm4.Visible = False
                RadTerm5.Visible = False
            End If
            If Mid(selTemp.Text, 1, 1) = "D" Then

                radTol1.Visible = False
                radTol2.Visible = False
                radTol3.Visible = False
                radTol4.Visible = False
                radTol5.Visible = False
                radTol6.Visible = False
                radTol8.Visible = True
                radTol12.Visible = True

                radTerm2.Visible = False
                radTerm3.Visible = False
                radTerm4.Visible = False
                RadTerm5.Visible = False
            End If
            If Mid(selTemp.Text, 1, 1) = "C" Then

                radTol1.Visible = False
                radTol2.Visible = False
                radTol3.Visible = False
                radTol4.Visible = False
                radTol5.Visible = False
                radTol6.Visible = True
                radTol8.Visible = True
                radTol12.Visible = True

                radTerm2.Visible = False
                radTerm3.Visible = False
                radTerm4.Visible = False
                RadTerm5.Visible = True
            End If
        ElseIf Me.Text = "FENVINIX Component Simulator: Low Inductance Series Capacitors - IDC" Then
            Dim partPrefix As String
            ' Sizes other than 0508 and 0612 leave partPrefix as Nothing, and the part number starts
            ' directly with the voltage character.
            Select Case selSize.Text
                Case "0508"
                    partPrefix = "W2L1"
                Case "0612"
                    partPrefix = "W3L1"
            End Select

            radTol1.Checked = True
            radTerm1.Checked = True

            FENVINIXPartNumber.Text = partPrefix & Mid(selVoltage.Text, 1, 1) & Mid(selTemp.Text, 1, 1) & Mid(selCap.Text, 1, 3)
            FENVINIXPartNumberFINAL.Text = partPrefix & Mid(selVoltage.Text, 1, 1) & Mid(selTemp.Text, 1, 1) & Mid(selCap.Text, 1, 3) & "MAT"
        End If
    End Sub

End Class
