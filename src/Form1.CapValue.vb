' Reacts to a new choice in the value list and to moves of the frequency slider on the simulator
' form. The value handler picks a product family by matching the window title. It then parses the
' chosen list text, rebuilds both part-number boxes and sets which tolerance and termination
' options are shown and enabled. For some families it also loads measurement rows from the open
' OleDb connection into shared arrays and fields. The slider handler reads those shared values: it
' turns the slider position into a frequency, moves the three chart cursors and, for inductors,
' evaluates the Q and L polynomials whose coefficients the value handler stored, so its results
' follow the part last chosen in the value list.
Imports Steema.TeeChart
Imports Steema.TeeChart.Styles
Imports System.ComponentModel
Imports System.Data.OleDb

Imports System.Drawing.Printing

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Handles a change of the chosen value, with the window title deciding the branch. The
    ''' series-capacitor block runs and then carries on into the general path. The RoHS
    ''' low-inductance block loads its curve data and exits. The inductor block loads Q, L,
    ''' S-parameter and link data. Every other title takes the general path, where the three named
    ''' low-inductance families exit early with their own part numbers.
    ''' </summary>
    Private Sub selCap_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles selCap.SelectedIndexChanged

        ResetVals()
        If Me.Text = "FENVINIX Component Simulator: Surface Mount Series Capacitors" Then
            Dim capValue As Double
            ' The number starts two characters after the equals sign, and the last two characters
            ' are dropped. For the text abc = 4.7xx the equals sign is at position 5, so Mid takes
            ' 3 characters from position 7 and gives 4.7.
            capValue = CDbl(Mid(selCap.Text, InStr(selCap.Text, "=") + 2, Len(selCap.Text) - InStr(selCap.Text, "=") - 3))
            ' Values below 10 offer tolerances 1 to 3, and larger ones offer 4 and 5. Tolerance 12
            ' is offered for every value, tolerances 7 to 11 are hidden, and only terminations 1
            ' and 2 stay visible.
            If capValue < 10 Then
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
            radTol7.Visible = False
            radTol8.Visible = False
            radTol9.Visible = False
            RadTol10.Visible = False
            RadTol11.Visible = False
            radTol12.Visible = True
            radTol12.Enabled = True
            radTerm1.Visible = True
            radTerm2.Visible = True
            radTerm3.Visible = False
            radTerm4.Visible = False
            RadTerm5.Visible = False
        End If
        ' For this family the chosen size, voltage, temperature and value build the part number,
        ' and the part's measurement curves are loaded from the database.
        If Me.Text = "FENVINIX Component Simulator: Low Inductance Capacitors - LICC (RoHs)" Then
            Dim ESRresultdata As System.Data.OleDb.OleDbDataReader
            Dim i As Integer
            Dim chipSize As String
            chipSize = selSize.Text
            ' The voltage text before the equals sign sets the slider limit, so for a voltage item
            ' such as 25 = x the maximum becomes 25, since CInt accepts the trailing space. The
            ' same text is shown as the limit label.
            VoltBar.Maximum = CInt(Mid(selVoltage.Text, 1, InStr(selVoltage.Text, "=") - 1))
            VoltBarMax.Text = Mid(selVoltage.Text, 1, InStr(selVoltage.Text, "=") - 1)
            ' The part number is the size, the first character of the voltage, the first character
            ' of the temperature and the first three characters of the value. The final form adds
            ' a fixed suffix, and the shorter form is the one passed to the query.
            FENVINIXPartNumber.Text = chipSize + Mid(selVoltage.Text, 1, 1) + Mid(selTemp.Text, 1, 1) + Mid(selCap.Text, 1, 3)
            FENVINIXPartNumberFINAL.Text = chipSize + Mid(selVoltage.Text, 1, 1) + Mid(selTemp.Text, 1, 1) + Mid(selCap.Text, 1, 3) + "MAT2A"
            ' The SQL names no placeholder. OleDb binds parameters by position rather than by the
            ' name given, so this part number supplies the first parameter the saved query asks
            ' for.
            ESRdata = New System.Data.OleDb.OleDbCommand("SELECT qry_LoadLGA.[Mhz] as FreqVal, qry_LoadLGA.[Zval] as Zval, qry_LoadLGA.[ESR] as ESR, qry_LoadLGA.[S21] as S21, qry_LoadLGA.[Ind1] as Ind1, qry_LoadLGA.[TempChg] as Temp1, qry_LoadLGA.[CapChg] as Cap1 FROM(qry_LoadLGA) ", ObjConnection)
            ESRdata.Parameters.AddWithValue("PNum", FENVINIXPartNumber.Text)
            ESRresultdata = ESRdata.ExecuteReader()
            ' Only the frequency row of columns 0 to 7 is zeroed. The other rows keep what the
            ' previous part left, so a shorter result leaves zero frequencies after its last
            ' point.
            For i = 0 To 7
                ESRarray(0, i) = 0.0 ' Mhz
            Next
            i = 0
            While ESRresultdata.Read
                ' Each row overwrites the inductance box, so the box ends with the last row's
                ' value, or 0 when that row's field is empty.
                TextBox6.Text = IIf(ESRresultdata.Item("Ind1").ToString & "" > "", ESRresultdata.Item("Ind1").ToString, 0)
                ' Rows with no frequency are skipped without advancing i, which keeps the
                ' loaded points packed from column 0. Rows 3 and 4 are not written here.
                If ESRresultdata.Item("FreqVal").ToString & "" > "" Then
                    ' The IIf test repeats the check above and so always takes the read value. IIf
                    ' evaluates both branches before choosing.
                    ESRarray(0, i) = IIf(ESRresultdata.Item("FreqVal").ToString & "" > "", ESRresultdata.Item("FreqVal").ToString, 0)
                    ' Row 1 holds S21, row 2 ESR, row 5 impedance, row 6 temperature change and
                    ' row 7 capacitance change. An empty field stores 0.
                    ESRarray(1, i) = IIf(ESRresultdata.Item("S21").ToString & "" > "", ESRresultdata.Item("S21").ToString, 0)
                    ESRarray(2, i) = IIf(ESRresultdata.Item("ESR").ToString & "" > "", ESRresultdata.Item("ESR").ToString, 0)
                    ESRarray(5, i) = IIf(ESRresultdata.Item("Zval").ToString & "" > "", ESRresultdata.Item("Zval").ToString, 0)
                    ESRarray(6, i) = IIf(ESRresultdata.Item("Temp1").ToString & "" > "", ESRresultdata.Item("Temp1").ToString, 0)
                    ESRarray(7, i) = IIf(ESRresultdata.Item("Cap1").ToString & "" > "", ESRresultdata.Item("Cap1").ToString, 0)
                    i += 1
                End If
            End While
            ' The reader is closed before its command is disposed. The sub then exits, so none of
            ' the inductor or general code below runs for this family.
            ESRresultdata.Close()
            ESRdata.Dispose()
            Exit Sub

        End If
        If Me.Text = "FENVINIX Component Simulator: Inductors" Then
            Dim QLresult As System.Data.OleDb.OleDbDataReader
            Dim SPresult As System.Data.OleDb.OleDbDataReader
            Dim HPresult As System.Data.OleDb.OleDbDataReader
            Dim i As Integer
            ' As for capacitors, the previous value's choices are cleared. The handlers of the
            ' cleared buttons rewrite the code and check termination 1 and packaging 1 again, so
            ' this comes first and packaging last.
            radTol3.Checked = False : radTol4.Checked = False : radTol5.Checked = False
            radTol6.Checked = False : radTol8.Checked = False : radTol9.Checked = False
            radTerm1.Checked = False : radTerm2.Checked = False : radPack1.Checked = False
            ' Inductor part numbers are L, the size and the first three characters of the value,
            ' with no voltage or temperature. Both boxes get the same text.
            FENVINIXPartNumber.Text = "L" + selSize.Text + Mid(selCap.Text, 1, 3)
            FENVINIXPartNumberFINAL.Text = "L" + selSize.Text + Mid(selCap.Text, 1, 3)
            ' LforPrint uses the same parse as the capacitance, from two characters after the
            ' equals sign to two before the end. It is converted to a number further down.
            LforPrint = Mid(selCap.Text, InStr(selCap.Text, "=") + 2, Len(selCap.Text) - InStr(selCap.Text, "=") - 3)
            ' Only the first row is read. Its eight columns are the coefficients of two cubic
            ' polynomials, Q and L, which the slider handler evaluates at the cursor position.
            SPdata = New System.Data.OleDb.OleDbCommand("SELECT qry_LoadQL.[Q3] as Q3, qry_LoadQL.[Q2] as Q2, qry_LoadQL.[Q1] as Q1, qry_LoadQL.[Q] as Qval, qry_LoadQL.[L3] as L3, qry_LoadQL.[L2] as L2, qry_LoadQL.[L1] as L1, qry_LoadQL.[L] as Lval FROM(qry_LoadQL) ", ObjConnection)
            SPdata.Parameters.AddWithValue("PartNum", FENVINIXPartNumber.Text)
            QLresult = SPdata.ExecuteReader()
            QLresult.Read()
            ' The coefficients are kept as the reader's text, and the slider handler uses them in
            ' arithmetic.
            Q3 = QLresult.Item("Q3").ToString
            Q2 = QLresult.Item("Q2").ToString
            Q1 = QLresult.Item("Q1").ToString
            Qval = QLresult.Item("Qval").ToString
            L3 = QLresult.Item("L3").ToString
            L2 = QLresult.Item("L2").ToString
            L1 = QLresult.Item("L1").ToString
            Lval = QLresult.Item("Lval").ToString
            QLresult.Close()
            SPdata.Dispose()


            ' The part's S-parameter rows are packed into SParray from column 0. Row 0 holds the
            ' frequency, rows 1 and 2 the S11 and S12 magnitudes in dB, and rows 3 and 4 their
            ' phases.
            SPdataL = New System.Data.OleDb.OleDbCommand("SELECT qry_LoadSPnative.[Mhz] as FreqVal, qry_LoadSPnative.[S11dB] as S11dBval, qry_LoadSPnative.[S11Phase] as S11Phaseval, qry_LoadSPnative.[S12dB] as S12dBval, qry_LoadSPnative.[S12Phase] as S12Phaseval FROM(qry_LoadSPnative) ", ObjConnection)
            SPdataL.Parameters.AddWithValue("PNum", FENVINIXPartNumber.Text)
            SPresult = SPdataL.ExecuteReader()
            ' Zeroes the frequency row for columns 0 to 5000, so any column past the loaded points
            ' reads as frequency 0. The other rows are not cleared.
            For i = 0 To 5000
                SParray(0, i) = 0.0 ' Mhz
            Next
            i = 0
            While SPresult.Read
                ' As with the capacitor rows, a row with an empty frequency is skipped and i does
                ' not advance.
                If SPresult.Item("FreqVal").ToString & "" > "" Then
                    SParray(0, i) = IIf(SPresult.Item("FreqVal").ToString & "" > "", SPresult.Item("FreqVal").ToString, 0)
                    SParray(1, i) = IIf(SPresult.Item("S11dBval").ToString & "" > "", SPresult.Item("S11dBval").ToString, 0)
                    SParray(2, i) = IIf(SPresult.Item("S12dBval").ToString & "" > "", SPresult.Item("S12dBval").ToString, 0)
                    SParray(3, i) = IIf(SPresult.Item("S11Phaseval").ToString & "" > "", SPresult.Item("S11Phaseval").ToString, 0)
                    SParray(4, i) = IIf(SPresult.Item("S12Phaseval").ToString & "" > "", SPresult.Item("S12Phaseval").ToString, 0)
                    i += 1
                End If
            End While
            SPresult.Close()
            SPdataL.Dispose()

            ' Looks up the pad, specification and S2P links for the chosen size, with the size as
            ' the one positional parameter.
            HPdata = New System.Data.OleDb.OleDbCommand("SELECT qryGetSizeVariables.[hyperlinkPAD] as PadVal, qryGetSizeVariables.[hyperlinkSPEC] as Specval, qryGetSizeVariables.[hyperlinkS2P] as S2Pval FROM(qryGetSizeVariables) ", ObjConnection)
            HPdata.Parameters.AddWithValue("Sizeval", selSize.Text)
            HPresult = HPdata.ExecuteReader()
            ' Each link starts from a fixed default and is replaced only when the first row
            ' returned has a non-empty value in that field.
            PadHyperlink = "http://www.manufacturer.example"
            SpecHyperlink = "http://www.manufacturer.example"
            S2PHyperlink = "http://www.manufacturer.example"
            HPresult.Read()
            If HPresult.Item("PadVal").ToString & "" > "" Then PadHyperlink = HPresult.Item("PadVal").ToString
            If HPresult.Item("SpecVal").ToString & "" > "" Then SpecHyperlink = HPresult.Item("SpecVal").ToString
            If HPresult.Item("S2PVal").ToString & "" > "" Then S2PHyperlink = HPresult.Item("S2PVal").ToString

            HPresult.Close()
            HPdata.Dispose()
            ' The chosen views follow the new value.
            MasterPartList_SelectedIndexChanged(sender, e)
            Dim indValue As Double
            ' For abc = 4.7xx, indValue is 4.7. In 0805 or 0603 that value lands in the middle
            ' band and offers tolerances 5 and 6.
            indValue = CDbl(LforPrint)
            ' Inductors never offer tolerances 1, 2, 7, 10 or 11, and 3 only in 0402. The size and
            ' value bands below show the rest.
            radTol1.Visible = False
            radTol2.Visible = False
            radTol3.Visible = False
            radTol7.Visible = False
            RadTol10.Visible = False
            RadTol11.Visible = False
            radTol4.Visible = False : radTol5.Visible = False : radTol6.Visible = False
            ' After this line every inductor tolerance option is hidden. Only the size blocks
            ' below show some again, so a size other than 0805, 0603 or 0402 offers none.
            radTol8.Visible = False : radTol9.Visible = False

            ' These three bands do not overlap, so exactly one applies: below 4.7 gives 4/5/6, 4.7
            ' up to 10 gives 5/6, and 10 or more gives 8/9. 0402 has its own bands below.
            If selSize.Text = "0805" Or selSize.Text = "0603" Then
                If indValue < 4.7 Then
                    radTol4.Visible = True
                    radTol5.Visible = True
                    radTol6.Visible = True
                    radTol8.Visible = False
                    radTol9.Visible = False
                    radTol4.Enabled = True
                    radTol5.Enabled = True
                    radTol6.Enabled = True
                    radTol8.Enabled = False
                    radTol9.Enabled = False
                End If
                If indValue >= 4.7 And indValue < 10 Then
                    radTol4.Visible = False
                    radTol5.Visible = True
                    radTol6.Visible = True
                    radTol8.Visible = False
                    radTol9.Visible = False
                    radTol4.Enabled = False
                    radTol5.Enabled = True
                    radTol6.Enabled = True
                    radTol8.Enabled = False
                    radTol9.Enabled = False
                End If
                If indValue >= 10 Then
                    radTol4.Visible = False
                    radTol5.Visible = False
                    radTol6.Visible = False
                    radTol8.Visible = True
                    radTol9.Visible = True
                    radTol4.Enabled = False
                    radTol5.Enabled = False
                    radTol6.Enabled = False
                    radTol8.Enabled = True
                    radTol9.Enabled = True
                End If
            End If
            ' These bands only show and enable options, and they overlap. A value of 3.0 matches
            ' both the second and third bands and offers 3/4/5/6. Values below 0.82, and values
            ' between 0.82 and 1.0, show none.
            If selSize.Text = "0402" Then
                ' This is an exact comparison, so only values that parse to exactly 0.82 or 1.0
                ' match this band.
                If indValue = 0.82 Or indValue = 1.0 Then
                    radTol3.Visible = True
                    radTol4.Visible = True
                    radTol3.Enabled = True
                    radTol4.Enabled = True
                End If
                If indValue > 1.0 And indValue < 3.3 Then
                    radTol3.Visible = True
                    radTol4.Visible = True
                    radTol5.Visible = True
                    radTol3.Enabled = True
                    radTol4.Enabled = True
                    radTol5.Enabled = True
                End If
                If indValue > 2.7 Then
                    radTol4.Visible = True
                    radTol5.Visible = True
                    radTol6.Visible = True
                    radTol4.Enabled = True
                    radTol5.Enabled = True
                    radTol6.Enabled = True
                End If
            End If
        Else

            Dim DialData As System.Data.OleDb.OleDbCommand
            Dim DialResults As System.Data.OleDb.OleDbDataReader
            Dim dialCount As Integer
            ' The general path lists the temperature options allowed for the chosen size and
            ' value. Parameters go by position, size first and then value, so their order must
            ' match the saved query.
            DialData = New System.Data.OleDb.OleDbCommand("SELECT qry_DialSelect.[Temp] as Dval FROM(qry_DialSelect) ", ObjConnection)
            DialData.Parameters.AddWithValue("sval", selSize.Text)
            DialData.Parameters.AddWithValue("cval", selCap.Text)
            DialResults = DialData.ExecuteReader()
            dialCount = 0

            ' The voltage, temperature and tolerance lists and texts are emptied before the new
            ' temperatures are inserted, so those choices must be made again for this value.
            selVoltage.Items.Clear()
            selTemp.Items.Clear()
            selTolerance.Items.Clear()
            selVoltage.Text = ""
            selTemp.Text = ""
            selTolerance.Text = ""

            While DialResults.Read
                ' The options keep the order in which the query returns them.
                selTemp.Items.Insert(dialCount, DialResults.Item("Dval").ToString)
                dialCount += 1
            End While
            DialResults.Close()
            ' A new value starts with no tolerance, termination or packaging chosen. The handlers of
            ' the cleared buttons rewrite the code and curTerm, so the choices are forgotten after
            ' them, and each family's own number is built below.
            radTol1.Checked = False
            radTol2.Checked = False
            radTol3.Checked = False
            radTol4.Checked = False
            radTol5.Checked = False
            radTol6.Checked = False
            radTol7.Checked = False
            radTol8.Checked = False
            radTol9.Checked = False
            radTerm1.Checked = False
            radTerm2.Checked = False
            radTerm3.Checked = False
            RadTol10.Checked = False : RadTol11.Checked = False : radTol12.Checked = False
            radTerm4.Checked = False : RadTerm5.Checked = False
            radPack1.Checked = False : radPack2.Checked = False : radPack3.Checked = False : radPack4.Checked = False
            curTol = Nothing : curTerm = Nothing : curPack = Nothing
            ' Series capacitors need nothing more here and go straight to the part number built at
            ' the end.
            If Me.Text = "FENVINIX Component Simulator: Surface Mount Series Capacitors" Then

            Else

                ' Each of the three named low-inductance families builds its own prefix from the
                ' size and exits before the generic tolerance bands and the final part-number
                ' lines.
                If Me.Text = "FENVINIX Component Simulator: Low Inductance Series Capacitors - IDC" Then
                    Dim partPrefix As String
                    ' Only sizes 0508 and 0612 have a prefix in this family.
                    Select Case selSize.Text
                        Case Is = "0508"
                            partPrefix = "W2L1"
                        Case Is = "0612"
                            partPrefix = "W3L1"
                    End Select
                    ' Tolerance 1 is checked first, so the part number written next is the one
                    ' left in the boxes, whatever the button's handler wrote.
                    radTol1.Checked = True
                    ' The voltage and temperature texts were emptied above, so Mid returns an
                    ' empty string for them. For size 0508 and a value item starting 104, the
                    ' boxes read W2L1104 and W2L1104MAT.
                    FENVINIXPartNumber.Text = partPrefix + Mid(selVoltage.Text, 1, 1) + Mid(selTemp.Text, 1, 1) + Mid(selCap.Text, 1, 3)
                    FENVINIXPartNumberFINAL.Text = partPrefix + Mid(selVoltage.Text, 1, 1) + Mid(selTemp.Text, 1, 1) + Mid(selCap.Text, 1, 3) + "MAT"
                    Exit Sub
                End If
                If Me.Text = "FENVINIX Component Simulator: Low Inductance Series Capacitors - LGA" Then
                    Dim partPrefix As String
                    Select Case selSize.Text
                        Case Is = "0204"
                            ' The LGA prefix ends with whatever text the Terminators control
                            ' holds.
                            partPrefix = "LG12" + Terminators.Text
                        Case Is = "0306"
                            partPrefix = "LG22" + Terminators.Text
                        Case Is = "0508"
                            partPrefix = "LG32" + Terminators.Text
                        Case Is = "0805"
                            partPrefix = "LGC2" + Terminators.Text
                    End Select
                    FENVINIXPartNumber.Text = partPrefix + Mid(selVoltage.Text, 1, 1) + Mid(selTemp.Text, 1, 1) + Mid(selCap.Text, 1, 3)
                    FENVINIXPartNumberFINAL.Text = partPrefix + Mid(selVoltage.Text, 1, 1) + Mid(selTemp.Text, 1, 1) + Mid(selCap.Text, 1, 3) + "MAT"
                    Exit Sub
                End If
                ' Same pattern as the LGA family, with its own size codes.
                If Me.Text = "FENVINIX Component Simulator: Low Inductance Series Capacitors - LICC" Then
                    Dim partPrefix As String
                    Select Case selSize.Text
                        Case Is = "0306"
                            partPrefix = "LD16" + Terminators.Text
                        Case Is = "0508"
                            partPrefix = "LD17" + Terminators.Text
                        Case Is = "0805"
                            partPrefix = "LD18" + Terminators.Text
                    End Select
                    FENVINIXPartNumber.Text = partPrefix + Mid(selVoltage.Text, 1, 1) + Mid(selTemp.Text, 1, 1) + Mid(selCap.Text, 1, 3)
                    FENVINIXPartNumberFINAL.Text = partPrefix + Mid(selVoltage.Text, 1, 1) + Mid(selTemp.Text, 1, 1) + Mid(selCap.Text, 1, 3) + "MAT"
                    Exit Sub
                End If
                ' This is the generic capacitor path. All options are shown first, then enabled
                ' by value band.
                If selCap.Text & "" > "" Then ' if capacitance Not null
                    radTol1.Visible = True
                    radTol2.Visible = True
                    radTol3.Visible = True
                    radTol4.Visible = True
                    radTol5.Visible = True
                    radTol6.Visible = True
                    radTol7.Visible = True
                    radTol8.Visible = True
                    radTol9.Visible = True
                    Dim capValue As Double
                    capValue = CDbl(Mid(selCap.Text, InStr(selCap.Text, "=") + 2, Len(selCap.Text) - InStr(selCap.Text, "=") - 3))
                    ' The five bands do not overlap. Up to 2.0 enables 1 to 5; above 2.0 up to 3.0
                    ' enables 2 to 5; above 3.0 up to 5.6 enables 3 to 5; above 5.6 and below 10
                    ' enables 4 to 6; and 10 or more enables 7 to 9. For 4.7 only the third band
                    ' matches, giving 3, 4 and 5.
                    If capValue <= 2.0 Then
                        radTol1.Enabled = True
                        radTol2.Enabled = True
                        radTol3.Enabled = True
                        radTol4.Enabled = True
                        radTol5.Enabled = True
                        radTol6.Enabled = False
                        radTol7.Enabled = False
                        radTol8.Enabled = False
                        radTol9.Enabled = False
                    End If
                    If capValue > 2.0 And capValue <= 3.0 Then
                        radTol1.Enabled = False
                        radTol2.Enabled = True
                        radTol3.Enabled = True
                        radTol4.Enabled = True
                        radTol5.Enabled = True
                        radTol6.Enabled = False
                        radTol7.Enabled = False
                        radTol8.Enabled = False
                        radTol9.Enabled = False
                    End If
                    If capValue > 3.0 And capValue <= 5.6 Then
                        radTol1.Enabled = False
                        radTol2.Enabled = False
                        radTol3.Enabled = True
                        radTol4.Enabled = True
                        radTol5.Enabled = True
                        radTol6.Enabled = False
                        radTol7.Enabled = False
                        radTol8.Enabled = False
                        radTol9.Enabled = False
                    End If
                    If capValue > 5.6 And capValue < 10 Then
                        radTol1.Enabled = False
                        radTol2.Enabled = False
                        radTol3.Enabled = False
                        radTol4.Enabled = True
                        radTol5.Enabled = True
                        radTol6.Enabled = True
                        radTol7.Enabled = False
                        radTol8.Enabled = False
                        radTol9.Enabled = False
                    End If
                    If capValue >= 10 Then
                        radTol1.Enabled = False
                        radTol2.Enabled = False
                        radTol3.Enabled = False
                        radTol4.Enabled = False
                        radTol5.Enabled = False
                        radTol6.Enabled = False
                        radTol7.Enabled = True
                        radTol8.Enabled = True
                        radTol9.Enabled = True
                    End If
                    ' For one particular database file the bands above are discarded. Every
                    ' tolerance, including 10 and 11, is hidden and disabled, and only the size
                    ' groups below reopen some, so other sizes offer none.
                    If CurDBval = "C:\FENVINIX\Datafiles\IxriVelSQ.mdb" Then

                        radTol1.Enabled = False
                        radTol2.Enabled = False
                        radTol3.Enabled = False
                        radTol4.Enabled = False
                        radTol5.Enabled = False
                        radTol6.Enabled = False
                        radTol7.Enabled = False
                        radTol8.Enabled = False
                        radTol9.Enabled = False
                        RadTol10.Enabled = False
                        RadTol11.Enabled = False
                        radTol1.Visible = False
                        radTol2.Visible = False
                        radTol3.Visible = False
                        radTol4.Visible = False
                        radTol5.Visible = False
                        radTol6.Visible = False
                        radTol7.Visible = False
                        radTol8.Visible = False
                        radTol9.Visible = False
                        RadTol10.Visible = False
                        RadTol11.Visible = False

                        ' These bands overlap. A value of 6.5 matches both the 0.4 to 6.8 and the
                        ' 6.2 to 10 bands and offers 4, 5, 6, 9 and 10, while 0.25 matches the
                        ' first two bands and offers 4 and 5.
                        If selSize.Text = "SQCA" Or selSize.Text = "SQCB" Then
                            If capValue < 0.3 Then
                                radTol4.Visible = True
                                radTol4.Enabled = True
                            End If
                            If capValue > 0.2 And capValue < 0.5 Then
                                radTol4.Visible = True
                                radTol4.Enabled = True
                                radTol5.Visible = True
                                radTol5.Enabled = True
                            End If
                            If capValue > 0.4 And capValue < 6.8 Then
                                radTol4.Visible = True
                                radTol4.Enabled = True
                                radTol5.Visible = True
                                radTol5.Enabled = True
                                radTol6.Visible = True
                                radTol6.Enabled = True
                            End If
                            If capValue > 6.2 And capValue < 10 Then
                                radTol4.Visible = True
                                radTol4.Enabled = True
                                radTol5.Visible = True
                                radTol5.Enabled = True
                                radTol9.Visible = True
                                radTol9.Enabled = True
                                RadTol10.Visible = True
                                RadTol10.Enabled = True
                            End If
                            If capValue > 9.1 Then
                                radTol7.Visible = True
                                radTol7.Enabled = True
                                radTol8.Visible = True
                                radTol8.Enabled = True
                                radTol9.Visible = True
                                radTol9.Enabled = True
                                RadTol10.Visible = True
                                RadTol10.Enabled = True
                            End If
                        End If
                        ' Same overlapping scheme with other options. A value of 9.5 matches the
                        ' 6.2 to 10 band and the above 9.1 band and offers 3, 4, 5, 7, 8 and 9,
                        ' while 0.45 matches the first two bands and offers 2, 3 and 4.
                        If selSize.Text = "SQCS" Or selSize.Text = "SQCF" Then
                            If capValue < 0.5 Then
                                radTol3.Visible = True
                                radTol3.Enabled = True
                                radTol4.Visible = True
                                radTol4.Enabled = True
                            End If
                            If capValue > 0.4 And capValue < 6.8 Then
                                radTol2.Visible = True
                                radTol2.Enabled = True
                                radTol3.Visible = True
                                radTol3.Enabled = True
                                radTol4.Visible = True
                                radTol4.Enabled = True
                            End If
                            If capValue > 6.2 And capValue < 10 Then

                                radTol3.Visible = True
                                radTol3.Enabled = True
                                radTol4.Visible = True
                                radTol4.Enabled = True
                                radTol5.Visible = True
                                radTol5.Enabled = True
                            End If
                            If capValue > 9.1 Then

                                radTol7.Visible = True
                                radTol7.Enabled = True
                                radTol8.Visible = True
                                radTol8.Enabled = True
                                radTol9.Visible = True
                                radTol9.Enabled = True
                            End If
                        End If
                    End If
                    ' For another database file, tolerances 1 to 3 are disabled after the bands
                    ' have run, but they stay visible.
                    If CurDBval = "C:\FENVINIX\Datafiles\IxriVelU.mdb" Then
                        radTol1.Enabled = False
                        radTol2.Enabled = False
                        radTol3.Enabled = False
                    End If
                End If
            End If
            ' Series capacitors and the generic path end here. With voltage and temperature
            ' emptied above, the number is the size followed by the first three characters of the
            ' value, the same in both boxes.
            FENVINIXPartNumber.Text = selSize.Text + Mid(selVoltage.Text, 1, 1) + Mid(selTemp.Text, 1, 1) + Mid(selCap.Text, 1, 3)
            FENVINIXPartNumberFINAL.Text = selSize.Text + Mid(selVoltage.Text, 1, 1) + Mid(selTemp.Text, 1, 1) + Mid(selCap.Text, 1, 3)
        End If

    End Sub

    ''' <summary>
    ''' Moves the frequency readout and all three chart cursors to the slider position and refreshes
    ''' the values read at that frequency. Any error jumps to the label at the end, so the remaining
    ''' updates are skipped without a message.
    ''' </summary>
    Private Sub FreqBar1_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles FreqBar1.Scroll

        On Error GoTo err_handler
        ' The slider works in scaled integer steps, and dividing by graph1Power gives the
        ' frequency. A slider value of 250 with graph1Power 10 shows 25.
        selFREQ.Text = ((Me.FreqBar1.Value.ToString) / graph1Power)

        Me.CursorTool1.XValue = Me.FreqBar1.Value / (graph1Power)
        Me.CursorTool2.XValue = Me.FreqBar1.Value / (graph1Power)
        Me.CursorTool3.XValue = Me.FreqBar1.Value / (graph1Power)
        ' GetESR and GetSP receive the frequency text just written, not the raw slider value.
        Me.TextBox5.Text = GetESR(selFREQ.Text)
        callSP = GetSP(selFREQ.Text)
        Dim cursPosInt As Integer
        ' Math.Round rounds halves to the even neighbour, so a cursor at 2.5 gives 2 and one at
        ' 3.5 gives 4.
        cursPosInt = System.Math.Round(CursorTool1.XValue)
        If Me.Text = "FENVINIX Component Simulator: Inductors" Then
            ' Both readouts evaluate a cubic at the rounded position, using the coefficients
            ' stored by the value handler. With Q3 0, Q2 1, Q1 0 and Qval 5, position 2 gives
            ' 9.0000.
            CurQ.Text = Format(Q3 * (cursPosInt ^ 3) + Q2 * (cursPosInt ^ 2) + Q1 * cursPosInt + Qval, "0.0000")
            TextBox7.Text = Format(L3 * (cursPosInt ^ 3) + L2 * (cursPosInt ^ 2) + L1 * cursPosInt + Lval, "0.0000")
        End If
' Reached both by normal flow and by any error, so the handler ends with whatever was updated
' before a failure.
err_handler:
    End Sub

End Class
