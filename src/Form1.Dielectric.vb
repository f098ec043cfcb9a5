' Handles a change of dielectric (temperature characteristic) selection for the selected
' capacitor. It builds the part number from the size, voltage, dielectric and capacitance
' selections. For some product families it then loads that part's ESR, Q, impedance and current
' curve into ESRarray, either from stored measurements or from a formula. It also loads
' S-parameter rows into SParray, refreshes the chosen graph views and reads the size-specific
' hyperlinks. The form's title text decides the product family, and so which branch runs. The
' readers share the one ObjConnection, so each is closed before the next command runs.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The form title selects the family. The LGA, LICC and IDC titles only set the part number and
    ''' leave early. Every other title goes on to the ESR, S-parameter, view and hyperlink steps,
    ''' with the surface-mount title taking its own branches.
    ''' </summary>
    Private Sub selTemp_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles selTemp.SelectedIndexChanged

        Dim hFreq As Double
        Dim lFreq As Double
        Dim srfValue As Double

        Dim c As Double
        Dim ind As Double
        Dim esL As Double
        Dim i As Integer
        Dim PPD As Integer
        Dim c1val As Double
        Dim esrsrfVal As Double
        Dim q1val As Double
        Dim ctemp As Double
        Dim dbrT As OleDb.OleDbDataReader


        Dim dbrP As OleDb.OleDbDataReader

        Dim dbrH As OleDb.OleDbDataReader

        ResetVals()




        ' Concatenating "" keeps a Nothing text from failing the comparison. The voltage list is
        ' rebuilt only when both size and capacitance are chosen.
        If selSize.Text & "" > "" And selCap.Text & "" > "" Then
            Dim v As Integer

            Dim dbrV As OleDb.OleDbDataReader
            Dim cmdV As OleDb.OleDbCommand


            cmdV = New OleDb.OleDbCommand("SELECT qry_voltselect.[Voltage] as Vval " & _
                "FROM(qry_voltselect) ", ObjConnection)

            ' OleDb binds parameters by position, not by name, so these three must be added in the
            ' order the saved query qry_voltselect declares its parameters.
            cmdV.Parameters.AddWithValue("sval", selSize.Text)
            cmdV.Parameters.AddWithValue("cval", selCap.Text)
            cmdV.Parameters.AddWithValue("dval", selTemp.Text)


            dbrV = cmdV.ExecuteReader()
            selVoltage.Items.Clear()
            selVoltage.Text = ""
            While dbrV.Read()
                ' v counts the rows read, so each voltage is inserted at the end of the list in
                ' reader order.
                selVoltage.Items.Insert(v, dbrV("Vval").ToString)
                v = v + 1
            End While
            dbrV.Close()

            ' The first voltage is chosen when the query returned any.
            If v > 0 Then selVoltage.SelectedIndex = 0
        End If
        Dim lgaPrefix As String
        Dim liccPrefix As String
        Dim idcPrefix As String


        ' An unlisted size leaves the prefix as Nothing, which concatenates as an empty string.
        ' Example: size 0306, voltage starting "V", dielectric starting "T" and capacitance
        ' starting "123" give LG22VT123, and LG22VT123MAT for the FINAL box.
        If Me.Text = "FENVINIX Component Simulator: Low Inductance Series Capacitors - LGA" Then
            Select Case selSize.Text
                Case "0204"
                    lgaPrefix = "LG12"
                Case "0306"
                    lgaPrefix = "LG22"
                Case "0508"
                    lgaPrefix = "LG32"
                Case "0805"
                    lgaPrefix = "LGC2"
            End Select
            FENVINIXPartNumber.Text = lgaPrefix & Mid(selVoltage.Text, 1, 1) & Mid(selTemp.Text, 1, 1) & Mid(selCap.Text, 1, 3)
            FENVINIXPartNumberFINAL.Text = lgaPrefix & Mid(selVoltage.Text, 1, 1) & Mid(selTemp.Text, 1, 1) & Mid(selCap.Text, 1, 3) & "MAT"
            ' Leaving here skips the ESR, S-parameter, view and hyperlink loading for this family.
            Exit Sub

        Else
            If Me.Text = "FENVINIX Component Simulator: Low Inductance Series Capacitors - LICC" Then
                Select Case selSize.Text
                    Case "0306"
                        liccPrefix = "LD16"
                    Case "0508"
                        liccPrefix = "LD17"
                    Case "0805"
                        liccPrefix = "LD18"
                End Select
                FENVINIXPartNumber.Text = liccPrefix & Mid(selVoltage.Text, 1, 1) & Mid(selTemp.Text, 1, 1) & Mid(selCap.Text, 1, 3)
                FENVINIXPartNumberFINAL.Text = liccPrefix & Mid(selVoltage.Text, 1, 1) & Mid(selTemp.Text, 1, 1) & Mid(selCap.Text, 1, 3) & "MAT"
                Exit Sub
            Else
                ' For other families the size itself is the prefix and no suffix is added. The IDC
                ' and surface-mount checks below may overwrite both boxes.
                FENVINIXPartNumber.Text = selSize.Text & Mid(selVoltage.Text, 1, 1) & Mid(selTemp.Text, 1, 1) & Mid(selCap.Text, 1, 3)
                FENVINIXPartNumberFINAL.Text = selSize.Text & Mid(selVoltage.Text, 1, 1) & Mid(selTemp.Text, 1, 1) & Mid(selCap.Text, 1, 3)

            End If
        End If

        ' The IDC title replaces the size-prefixed number set just above. It checks radTol1 and
        ' leaves before any data is loaded.
        If Me.Text = "FENVINIX Component Simulator: Low Inductance Series Capacitors - IDC" Then
            Select Case selSize.Text
                Case "0508"
                    idcPrefix = "W2L1"
                Case "0612"
                    idcPrefix = "W3L1"

            End Select


            radTol1.Checked = True

            FENVINIXPartNumber.Text = idcPrefix & Mid(selVoltage.Text, 1, 1) & Mid(selTemp.Text, 1, 1) & Mid(selCap.Text, 1, 3)
            FENVINIXPartNumberFINAL.Text = idcPrefix & Mid(selVoltage.Text, 1, 1) & Mid(selTemp.Text, 1, 1) & Mid(selCap.Text, 1, 3) & "MAT"
            Exit Sub

        Else
            If Me.Text = "FENVINIX Component Simulator: Surface Mount Series Capacitors" Then
                ' Surface-mount numbers end in "K" in both boxes, so the lookup key and the
                ' displayed final number match.
                FENVINIXPartNumber.Text = selSize.Text & Mid(selVoltage.Text, 1, 1) & Mid(selTemp.Text, 1, 1) & Mid(selCap.Text, 1, 3) & "K"
                FENVINIXPartNumberFINAL.Text = selSize.Text & Mid(selVoltage.Text, 1, 1) & Mid(selTemp.Text, 1, 1) & Mid(selCap.Text, 1, 3) & "K"

                ' Only dielectrics starting with A, D or C change which tolerance and termination
                ' buttons are visible. Any other first letter leaves them as they were.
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


            End If
        End If

        If Me.Text = "FENVINIX Component Simulator: Surface Mount Series Capacitors" Then

            ' The surface-mount query returns measured per-frequency columns (Mhz, ESRval, Impval,
            ' Qval). The other query returns only part-level values and a constant 0 ESLval, so
            ' the missing-ESL message never appears for it.
            ESRdata = New OleDb.OleDbCommand("SELECT " & _
                "qryGetPART.SRF as SRFval, " & _
                "qryGetPART.PointsPerDecade as PPD, " & _
                "qryGetPART.C1Mhz as C1Val, " & _
                "qryGetPART.Ind1 as IndVal, " & _
                "qryGetPart.LowF as FreqLow, " & _
                "qryGetPart.HighF as FreqHigh, " & _
                "qryGetPart.CalcQ1 as Q1val, " & _
                "qryGetPart.ESRatSRF as ESRSRFval, " & _
                "qryGetPart.SParam, " & _
                "qryGetPart.ESRval, " & _
                "qryGetPart.Impval, " & _
                "qryGetPart.Qval, " & _
                "qryGetPart.Mhz, " & _
                "qryGetPart.ESLval " & _
                " FROM qryGetPART", ObjConnection)
        Else
            ESRdata = New OleDb.OleDbCommand("SELECT " & _
                "qryGetPART.SRF as SRFval, " & _
                "qryGetPART.PointsPerDecade as PPD, " & _
                "qryGetPART.C1Mhz as C1Val, " & _
                "qryGetPART.Ind1 as IndVal, " & _
                "qryGetPart.LowF as FreqLow, " & _
                "qryGetPart.HighF as FreqHigh, " & _
                "qryGetPart.CalcQ1 as Q1val, " & _
                "qryGetPart.ESRatSRF as ESRSRFval, " & _
                "qryGetPart.SParam, " & _
                "0 as ESLval" & _
                " FROM qryGetPART", ObjConnection)


        End If


        ' The lookup key is FENVINIXPartNumber, not the FINAL text.
        ESRdata.Parameters.AddWithValue("PNum", FENVINIXPartNumber.Text)
        dbrT = ESRdata.ExecuteReader()

        ' Only the frequency row of ESRarray is zeroed. Its other rows keep values from an earlier
        ' part beyond the new point count.
        For i = 0 To 5000
            ESRarray(0, i) = 0
        Next i
        i = 0

        vSP = False

        ' This first Read supplies the part-level fields. The surface-mount loop below starts
        ' from this same row, so its frequency data is stored too.
        dbrT.Read()

        ' HasRows is checked after the Read. With no matching part, the whole curve section is
        ' skipped and ESRarray keeps only the zeroed frequencies.
        If dbrT.HasRows = True Then

            ' Each blank field shows a message and falls back to 0. The text is converted
            ' implicitly to the numeric local. A zero q1val, c1val or srfValue later makes the
            ' formula's Double divisions infinite or NaN rather than throwing.
            If dbrT("FreqLow").ToString & "" > "" Then
                lFreq = dbrT("FreqLow").ToString
            Else
                MsgBox("No Lower Frequency defined for this part.")
                lFreq = 0
            End If
            If dbrT("FreqHigh").ToString & "" > "" Then
                hFreq = dbrT("FreqHigh").ToString
            Else
                MsgBox("No Upper Frequency defined for this part.")
                hFreq = 0
            End If
            If dbrT("SRFVal").ToString & "" > "" Then
                srfValue = dbrT("SRFVal").ToString
            Else
                MsgBox("No SRF Value defined for this part.")
                srfValue = 0
            End If
            If dbrT("ESLval").ToString & "" > "" Then
                esL = dbrT("ESLval").ToString
            Else
                MsgBox("No ESL Value defined for this part size.")
                esL = 0
            End If
            If dbrT("IndVal").ToString & "" > "" Then
                ind = dbrT("IndVal").ToString
            Else
                MsgBox("No Ind value defined for this part.")
                ind = 0
            End If
            If dbrT("PPD").ToString & "" > "" Then
                PPD = dbrT("PPD").ToString
            Else
                MsgBox("No PPD value indicated for this part.")
                PPD = 0
            End If
            If dbrT("Q1val").ToString & "" > "" Then
                q1val = dbrT("Q1val").ToString
            Else
                MsgBox("No Q1 value indicated for this part.")
                q1val = 0
            End If
            If dbrT("C1val").ToString & "" > "" Then
                c1val = dbrT("C1val").ToString
            Else
                MsgBox("No C1 value indicated for this part.")
                c1val = 0
            End If
            If dbrT("ESRSRFval").ToString & "" > "" Then
                esrsrfVal = dbrT("ESRSRFval").ToString
            Else
                MsgBox("No ESR at SRF value indicated for this part.")
                esrsrfVal = 0
            End If


            'If its not blank...then Its an S-Parm Part
            If dbrT("SParam").ToString & "" > "" Then
                'S-Parm Flag -->>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>
                If dbrT("SParam").ToString = "YES" Then
                    ' Only the exact text YES marks an S-parameter part. A blank column leaves vSP
                    ' at the False set before the Read.
                    vSP = True
                Else
                    vSP = False
                End If

            End If
            SRFval.Text = srfValue


            ' Surface-mount parts show IndVal. The others show ESLval, which their query always
            ' returns as 0.
            If Me.Text = "FENVINIX Component Simulator: Surface Mount Series Capacitors" Then
                TextBox6.Text = ind
            Else
                TextBox6.Text = esL
            End If

            ' S-parameter parts get eight graph choices, or seven on the surface-mount form, which
            ' omits Current. Other parts get the four ESR-Q choices. All three view lists stay
            ' identical.
            If vSP = True Then
                'A. Load the View1 combo box with graph options for S-Parms
                View1.Items.Clear()
                View1.Items.Add("S11/S22 vs FREQ (smith)")
                View1.Items.Add("S12/21 vs FREQ (smith)")
                View1.Items.Add("ESR vs FREQ (x,y)")
                View1.Items.Add("Q vs FREQ (x,y)")
                View1.Items.Add("S11/S22 vs FREQ (x,y)")
                View1.Items.Add("S12/S21 vs FREQ (x,y)")
                If Me.Text <> "FENVINIX Component Simulator: Surface Mount Series Capacitors" Then
                    View1.Items.Add("Current vs FREQ (x,y)")
                End If

                View1.Items.Add("Impedance vs FREQ (x,y)")

                'B. Load the View2 combo box with graph options for S-Parms
                View2.Items.Clear()
                View2.Items.Add("S11/S22 vs FREQ (smith)")
                View2.Items.Add("S12/21 vs FREQ (smith)")
                View2.Items.Add("ESR vs FREQ (x,y)")
                View2.Items.Add("Q vs FREQ (x,y)")
                View2.Items.Add("S11/S22 vs FREQ (x,y)")
                View2.Items.Add("S12/S21 vs FREQ (x,y)")
                If Me.Text <> "FENVINIX Component Simulator: Surface Mount Series Capacitors" Then
                    View2.Items.Add("Current vs FREQ (x,y)")
                End If

                View2.Items.Add("Impedance vs FREQ (x,y)")

                'C. Load the View3 combo box with graph options for S-Parms
                View3.Items.Clear()
                View3.Items.Add("S11/S22 vs FREQ (smith)")
                View3.Items.Add("S12/21 vs FREQ (smith)")
                View3.Items.Add("ESR vs FREQ (x,y)")
                View3.Items.Add("Q vs FREQ (x,y)")
                View3.Items.Add("S11/S22 vs FREQ (x,y)")
                View3.Items.Add("S12/S21 vs FREQ (x,y)")
                If Me.Text <> "FENVINIX Component Simulator: Surface Mount Series Capacitors" Then
                    View3.Items.Add("Current vs FREQ (x,y)")
                End If

                View3.Items.Add("Impedance vs FREQ (x,y)")

            Else
                'A. Load the View1 combo box with graph options for ESR-Q
                View1.Items.Clear()
                View1.Items.Add("ESR vs FREQ (x,y)")
                View1.Items.Add("Q vs FREQ (x,y)")
                View1.Items.Add("Current vs FREQ (x,y)")
                View1.Items.Add("Impedance vs FREQ (x,y)")

                'B. Load the View2 combo box with graph options for ESR-Q
                View2.Items.Clear()
                View2.Items.Add("ESR vs FREQ (x,y)")
                View2.Items.Add("Q vs FREQ (x,y)")
                View2.Items.Add("Current vs FREQ (x,y)")
                View2.Items.Add("Impedance vs FREQ (x,y)")

                'C. Load the View3 combo box with graph options for ESR-Q
                View3.Items.Clear()
                View3.Items.Add("ESR vs FREQ (x,y)")
                View3.Items.Add("Q vs FREQ (x,y)")
                View3.Items.Add("Current vs FREQ (x,y)")
                View3.Items.Add("Impedance vs FREQ (x,y)")
            End If

            'Power Rating ------------>>>>>>>>>>>>>>>>>>>>>>>>>>>

            'This table is subject to changes in future versions of this script
            Select Case selSize.Text
                ' vWatt is a field, so a size not listed here keeps whatever value it held before.
                Case "SQCA"
                    vWatt = 1.55
                Case "SQCB"
                    vWatt = 3
                Case "1210"
                    vWatt = 3
                Case "SQCS"
                    vWatt = 1.5
                Case "0603"
                    vWatt = 1.5
                Case "SQCF"
                    vWatt = 2.2
                Case "0805"
                    vWatt = 2.2
                Case "0402"
                    vWatt = 0.75
                Case "0201"
                    vWatt = 0.4
            End Select

            ' The voltage text runs from its fifth character up to, but not including, its last,
            ' and that number is multiplied by 5. For a 9-character text this reads characters 5
            ' through 8.
            wVolt = Mid(selVoltage.Text, 5, Len(selVoltage.Text) - 5) * 5

            If Me.Text = "FENVINIX Component Simulator: Surface Mount Series Capacitors" Then
                Do
                    If dbrT("Mhz").ToString & "" > "" Then
                        ' Each row's measurements fill one column: row 0 frequency, 1 ESR, 2
                        ' IndVal, 3 Q, 5 impedance. Blank cells become 0. Rows with a blank Mhz
                        ' are skipped without advancing i.
                        ESRarray(0, i) = IIf(dbrT("Mhz").ToString & "" > "", dbrT("Mhz").ToString, 0)
                        ESRarray(1, i) = IIf(dbrT("ESRval").ToString & "" > "", dbrT("ESRval").ToString, 0)
                        ESRarray(2, i) = ind
                        ESRarray(3, i) = IIf(dbrT("Qval").ToString & "" > "", dbrT("Qval").ToString, 0)
                        ESRarray(5, i) = IIf(dbrT("Impval").ToString & "" > "", dbrT("Impval").ToString, 0)
                        ' The stored current is the smaller of the voltage limit 0.707·wVolt/Z and
                        ' the power limit √(vWatt/ESR). With wVolt=250 and Z=5 the first is 35.35;
                        ' with vWatt=1.5 and ESR=0.1 the second is 3.873, so 3.873 is kept.
                        If (0.707 * wVolt / ESRarray(5, i)) > Math.Sqrt(vWatt / ESRarray(1, i)) Then
                            ESRarray(4, i) = Math.Sqrt(vWatt / ESRarray(1, i))
                        Else
                            ESRarray(4, i) = (0.707 * wVolt / ESRarray(5, i))
                        End If
                        i = i + 1
                    End If
                Loop While dbrT.Read()

            Else


                ' The first point is computed at lFreq before the loop, because the loop steps the
                ' frequency before computing each point.
                ESRarray(0, i) = lFreq
                c = lFreq
                ' ESR is a falling 1/f term, scaled by q1val and c1val, plus esrsrfVal growing as
                ' √(f/SRF), all divided by 1000. With c=100, q1val=1000, c1val=10, esrsrfVal=100
                ' and srfValue=100: 111408/1000/10 = 11.14, plus 100, gives 111.14, then 0.111.
                ESRarray(1, i) = ((7 * (10 ^ 7) / (2 * Math.PI * c)) / q1val / c1val + esrsrfVal * Math.Sqrt(c / srfValue)) / 1000

                ESRarray(2, i) = ind
                ' The effective capacitance rises toward resonance as the denominator nears zero.
                ' With c1val=10, ind=1 and c=100 the denominator is 1−0.00395, so ctemp is about
                ' 10.04.
                ctemp = c1val / (1 - (6.2832 * c) ^ (2) * (ind * (10 ^ -9) * c1val))


                ' Q = 1/(2π·f·C·ESR·10⁻⁶). The worked values above (c=100, ctemp≈10.04, ESR≈0.111)
                ' give about 1428.
                ESRarray(3, i) = 1 / (6.2832 * c * ctemp * ESRarray(1, i) * (10 ^ -6))
                ' cfreq and cCap are fields set only at this first point. The loop below keeps
                ' using this cCap for the reactance.
                cfreq = c
                cCap = ctemp
                xL = 2 * Math.PI * cfreq * ind * 0.001
                ' Net reactance is the inductive term minus the capacitive term 10⁶/(2π·f·C).
                xNet = xL - 10 ^ 6 / (2 * Math.PI * cfreq * cCap)
                ' Format rounds |Z| to four decimal places before the value is stored back as a
                ' number.
                ESRarray(5, i) = Format(Math.Sqrt(xNet ^ 2 + ESRarray(1, i) ^ 2), "0.0000")

                'Current based on Voltage--------------------------
                If (0.707 * wVolt / ESRarray(5, i)) > Math.Sqrt(vWatt / ESRarray(1, i)) Then
                    ESRarray(4, i) = Math.Sqrt(vWatt / ESRarray(1, i))
                Else
                    ESRarray(4, i) = (0.707 * wVolt / ESRarray(5, i))

                End If

                'Main Loop
                i = i + 1

                ' Each pass multiplies c by 10^(1/PPD); PPD=10 steps by about 1.2589, which gives
                ' ten points per decade. The test runs before the step, so the last point can lie
                ' up to one step above hFreq. A lFreq of zero or less never grows, so it ends the
                ' loop at once. A PPD of 0 makes the step infinite and ends the loop after one more
                ' point. i must stay within ESRarray's second bound.
                Do Until c > hFreq Or c <= 0
                    ' The new frequency is written into the array and then read back as c, so the
                    ' array and c stay equal.
                    ESRarray(0, i) = c * (10 ^ (1 / PPD))
                    c = ESRarray(0, i)

                    ESRarray(1, i) = ((7 * (10 ^ 7) / (2 * Math.PI * c)) / q1val / c1val + esrsrfVal * Math.Sqrt(c / srfValue)) / 1000

                    ESRarray(2, i) = ind
                    ctemp = c1val / (1 - (6.2832 * c) ^ (2) * (ind * (10 ^ -9) * c1val))

                    ESRarray(3, i) = 1 / (6.2832 * c * ctemp * ESRarray(1, i) * (10 ^ -6))
                    'Freq, ESR, Q Calculation -->>>>>>>>>>>>>>>>>>>>>>

                    'Current (Amps) & Impedance calcs based on Frequency -------------->>>>>>>>>>>>>>>>>>>>>>>>>>>
                    xL = 2 * Math.PI * c * ind * 0.001
                    ' Q at this step uses ctemp for the current frequency, but the capacitive
                    ' reactance uses cCap from the first point.
                    xNet = xL - 10 ^ 6 / (2 * Math.PI * c * cCap)
                    ESRarray(5, i) = Format(Math.Sqrt(xNet ^ 2 + ESRarray(1, i) ^ 2), "0.0000")

                    'Current based on Voltage--------------------------
                    If (0.707 * wVolt / ESRarray(5, i)) > Math.Sqrt(vWatt / ESRarray(1, i)) Then
                        ESRarray(4, i) = Math.Sqrt(vWatt / ESRarray(1, i))
                    Else
                        ESRarray(4, i) = (0.707 * wVolt / ESRarray(5, i))

                    End If
                    i = i + 1

                Loop
            End If


        End If

        ' Closing the reader here frees ObjConnection for the S-parameter command that follows.
        dbrT.Close()
        ESRdata.Dispose()

        ' The query returns S21 and S22 as constant zeros, so SParray rows 3 and 4 are always 0
        ' from this load.
        SPdata = New OleDb.OleDbCommand("SELECT " & _
           "qry_LoadSPnative.[Mhz] as FreqVal, " & _
           "qry_LoadSPnative.[S11dB] as S11val, " & _
           "qry_LoadSPnative.[S12dB] as S12val, " & _
           "0 as S21val, " & _
           "0 as S22val " & _
           "FROM(qry_LoadSPnative) ", ObjConnection)


        ' The same part-number key as the ESR lookup, so the S-parameter rows match the part just
        ' loaded.
        SPdata.Parameters.AddWithValue("PNum", FENVINIXPartNumber.Text)
        dbrP = SPdata.ExecuteReader()

        ' The whole of row 0 is cleared, so a part with fewer points keeps none of the last one's.
        For i = 0 To 5000
            SParray(0, i) = 0
        Next i
        i = 0

        While dbrP.Read()

            If dbrP("FreqVal").ToString & "" > "" Then

                ' SParray rows are 0 frequency, 1 S11, 2 S12, 3 S21, 4 S22. Rows with a blank
                ' frequency are skipped without advancing i.
                SParray(0, i) = IIf(dbrP("FreqVal").ToString & "" > "", dbrP("FreqVal").ToString, 0)

                SParray(1, i) = IIf(dbrP("S11val").ToString & "" > "", dbrP("S11val").ToString, 0)
                SParray(2, i) = IIf(dbrP("S12val").ToString & "" > "", dbrP("S12val").ToString, 0)
                SParray(3, i) = IIf(dbrP("S21val").ToString & "" > "", dbrP("S21val").ToString, 0)
                SParray(4, i) = IIf(dbrP("S22val").ToString & "" > "", dbrP("S22val").ToString, 0)
                i = i + 1
            End If
        End While

        dbrP.Close()
        SPdata.Dispose()

        ' Each view with an output chosen is redrawn for the new part: the lists above were
        ' rebuilt, so its output is chosen again, which runs its handler.
        If View1.Text <> "Select Output" Then
            View1.SelectedItem = View1.Text
        End If
        If View2.Text <> "Select Output" Then
            View2.SelectedItem = View2.Text
        End If
        If View3.Text <> "Select Output" Then
            View3.SelectedItem = View3.Text
        End If
        If View4.Text <> "Select Output" Then
            ' View4's list is not rebuilt here, so its handler is called directly to redraw it.
            View4_SelectedIndexChanged(View4, e)
        End If

        'Hyper Links
        HPdata = New OleDb.OleDbCommand("SELECT " & _
            "qryGetSizeVariables.[hyperlinkPAD] as PadVal, " & _
            "qryGetSizeVariables.[hyperlinkSPEC] as Specval, " & _
            "qryGetSizeVariables.[hyperlinkS2P] as S2Pval " & _
           "FROM(qryGetSizeVariables) ", ObjConnection)

        ' The hyperlinks depend only on size, not on the full part number.
        HPdata.Parameters.AddWithValue("Sizeval", selSize.Text)
        dbrH = HPdata.ExecuteReader()

        ' All three fields start from the same default and are replaced only by a non-blank column
        ' from the size row.
        PadHyperlink = "http://www.components.example"
        SpecHyperlink = "http://www.components.example"
        S2PHyperlink = "http://www.components.example"


        dbrH.Read()

        If dbrH("PadVal").ToString & "" > "" Then
            PadHyperlink = dbrH("PadVal").ToString()
        End If
        If dbrH("SpecVal").ToString & "" > "" Then
            SpecHyperlink = dbrH("SpecVal").ToString()
        End If
        If dbrH("S2PVal").ToString & "" > "" Then
            S2PHyperlink = dbrH("S2PVal").ToString
        End If
        dbrH.Close()



        If Me.Text = "FENVINIX Component Simulator: Surface Mount Series Capacitors" Then

            Dim selectedValue As Double
            ' This takes the text from two characters after "=" up to, but not including, the last
            ' two characters. Example: "x = 4.7pF" has "=" at 3, so it starts at 5 with length
            ' 9−3−3=3, giving 4.7. A value below 10 enables radTol1–3; otherwise radTol4–5 are
            ' enabled.
            selectedValue = Mid(selCap.Text, InStr(selCap.Text, "=") + 2, Len(selCap.Text) - InStr(selCap.Text, "=") - 3)
            If selectedValue < 10 Then
                Me.radTol1.Enabled = True
                Me.radTol2.Enabled = True
                Me.radTol3.Enabled = True
                Me.radTol4.Enabled = False
                Me.radTol5.Enabled = False
            Else
                Me.radTol1.Enabled = False
                Me.radTol2.Enabled = False
                Me.radTol3.Enabled = False
                Me.radTol4.Enabled = True
                Me.radTol5.Enabled = True
            End If

        End If

    End Sub

    ''' <summary>
    ''' A tolerance selection has no effect here.
    ''' </summary>
    Private Sub selTolerance_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles selTolerance.SelectedIndexChanged


    End Sub

End Class
