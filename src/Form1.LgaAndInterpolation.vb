' Loads a part's tabulated ESR, Q, inductance and impedance points and its S-parameter points from
' the database into the shared ESRarray and SParray tables, then linearly interpolates those
' tables at a chosen frequency to fill the form's readouts. BuildESRSPforLGA has to run first: it
' zeroes the frequency row of both tables, so a frequency of 0 marks the end of the loaded points,
' and it packs rows in query order and sets vSP, the view lists and the link fields. GetESR, GetSP
' and GetFilterVar each search a table, assumed to be in ascending frequency, for the first point
' above the requested frequency and pair it with the point before it. Which boxes they write, and
' from which columns, depends on the form's title text.
Imports System
Imports System.DateTime
Imports System.Data.OleDb
Imports System.Math
Imports Steema.TeeChart
Imports Microsoft.Office.Interop
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills the shared tables for the part number in FENVINIXPartNumber.Text. Per-part scalars
    ''' come from the first qryGetPART row, frequency points from every row of that query,
    ''' S-parameter points from qry_LoadSPnative, and link text from qryGetSizeVariables, keyed on
    ''' the selected size.
    ''' </summary>
    Private Function BuildESRSPforLGA(ByVal whatpack As String) As Double

        Dim I As Integer

        Dim FreqLow, FreqHigh, C1Val, ESRSRFval, SRFnum, ESLval, Ind1val, Q1val As Double
        Dim PPDval As Integer

        ' OleDb binds parameters by position, so the single PNum value feeds the parameter that
        ' the saved query qryGetPART declares.
        ESRdata = New OleDbCommand("SELECT qryGetPART.SRF as SRFval, qryGetPART.PointsPerDecade as PPD, qryGetPART.C1Mhz as C1Val, qryGetPART.Ind1 as IndVal, qryGetPart.LowF as FreqLow, qryGetPart.HighF as FreqHigh, qryGetPart.CalcQ1 as Q1val, qryGetPart.ESRatSRF as ESRSRFval, qryGetPart.SParam, qryGetPart.ESRval, qryGetPart.Impval, qryGetPart.Qval, qryGetPart.Mhz, qryGetPart.ESLval, qryGetPart.PC1, qryGetPart.PL1, qryGetPart.PL2, qryGetPart.PR1, qryGetPart.PR2, qryGetPart.LVal  FROM qryGetPART", ObjConnection)
        ESRdata.Parameters.AddWithValue("PNum", FENVINIXPartNumber.Text)
        Dim datareader As OleDbDataReader = ESRdata.ExecuteReader()

        I = 0

        ' Only row 0, the frequency, is cleared. A 0 there is what later searches treat as the end
        ' of the data, while the other rows may keep values from an earlier part.
        Do Until I > 5000
            ESRarray(0, I) = 0
            I = I + 1
        Loop

        I = 0
        vSP = False

        ' This one Read both tests for a row and positions the reader on the first row, which
        ' supplies the per-part fields below.
        datareader.Read()
        If datareader.HasRows = False Then
            MsgBox("Warning!  No part data present for the selected Packaging/Thickness combination.  Please review your selection and try again.")
            datareader.Close()
            ESRdata.Cancel()
        Else
            If datareader.HasRows = True Then

                ' The & "" > "" test is true for any non-empty text. A DBNull field gives empty
                ' text, so a missing value clears the box.
                If datareader("PC1").ToString & "" > "" Then
                    PC1.Text = datareader("PC1").ToString
                Else
                    PC1.Text = ""
                End If

                If datareader("PR1").ToString & "" > "" Then
                    PR1.Text = datareader("PR1").ToString
                Else
                    PR1.Text = ""
                End If
                If datareader("PR2").ToString & "" > "" Then
                    PR2.Text = datareader("PR2").ToString
                Else
                    PR2.Text = ""
                End If
                If datareader("PL1").ToString & "" > "" Then
                    PL1.Text = datareader("PL1").ToString
                Else
                    PL1.Text = ""
                End If
                If datareader("PL2").ToString & "" > "" Then
                    PL2.Text = datareader("PL2").ToString
                Else
                    PL2.Text = ""
                End If

                ' Each missing scalar warns the user and falls back to 0 rather than stopping the
                ' load, so later calculations may run with zeros.
                If datareader("FreqLow").ToString & "" > "" Then
                    FreqLow = CDbl(datareader("FreqLow").ToString)
                Else : MsgBox("No Lower Frequency defined for this part.")
                    FreqLow = 0
                End If

                If datareader("FreqHigh").ToString & "" > "" Then
                    FreqHigh = CDbl(datareader("FreqHigh").ToString)
                Else : MsgBox("No Upper Frequency defined for this part.")
                    FreqHigh = 0
                End If


                If datareader("SRFVal").ToString & "" > "" Then
                    SRFnum = CDbl(datareader("SRFVal").ToString)
                Else : MsgBox("No SRF Value defined for this part.")
                    SRFnum = 0
                End If

                If datareader("ESLval").ToString & "" > "" Then
                    ESLval = CDbl(datareader("ESLval").ToString)
                Else : MsgBox("No ESL Value defined for this part size.")
                    ESLval = 0
                End If


                If datareader("IndVal").ToString & "" > "" Then
                    Ind1val = CDbl(datareader("IndVal").ToString)
                Else : MsgBox("No Ind value defined for this part.")
                    Ind1val = 0
                End If

                If datareader("PPD").ToString & "" > "" Then
                    PPDval = CInt(datareader("PPD").ToString)

                Else : MsgBox("No PPD value indicated for this part.")
                    PPDval = 0
                End If

                If datareader("Q1val").ToString & "" > "" Then
                    Q1val = CDbl(datareader("Q1val").ToString)
                Else : MsgBox("No Q1 value indicated for this part.")
                    Q1val = 0
                End If

                If datareader("C1val").ToString & "" > "" Then
                    C1Val = CDbl(datareader("C1val").ToString)
                Else : MsgBox("No C1 value indicated for this part.")
                    C1Val = 0
                End If

                If datareader("ESRSRFval").ToString & "" > "" Then
                    ESRSRFval = CDbl(datareader("ESRSRFval").ToString)
                Else : MsgBox("No ESR at SRF value indicated for this part.")
                    ESRSRFval = 0
                End If

                ' vSP only changes when SParam has text. Any value other than YES turns it off,
                ' and an empty field leaves the False set earlier.
                If datareader("SParam").ToString & "" > "" Then
                    If datareader("SParam").ToString = "YES" Then
                        vSP = True
                    Else
                        vSP = False
                    End If
                End If
                SRFval.Text = SRFnum
                TextBox6.Text = ESLval
                ' With S-parameter data, each of the three view lists gets seven chart choices,
                ' Smith and x,y. Otherwise each gets four x,y choices, including Current.
                If vSP = True Then
                    View1.Items.Clear()
                    View1.Items.Add("S11/S22 vs FREQ (smith)")
                    View1.Items.Add("S12/21 vs FREQ (smith)")
                    View1.Items.Add("ESR vs FREQ (x,y)")
                    View1.Items.Add("S11/S22 vs FREQ (x,y)")
                    View1.Items.Add("S12/S21 vs FREQ (x,y)")
                    View1.Items.Add("Impedance vs FREQ (x,y)")
                    View1.Items.Add("Inductance vs FREQ (x,y)")
                    View2.Items.Clear()
                    View2.Items.Add("S11/S22 vs FREQ (smith)")
                    View2.Items.Add("S12/21 vs FREQ (smith)")
                    View2.Items.Add("ESR vs FREQ (x,y)")
                    View2.Items.Add("S11/S22 vs FREQ (x,y)")
                    View2.Items.Add("S12/S21 vs FREQ (x,y)")
                    View2.Items.Add("Impedance vs FREQ (x,y)")
                    View2.Items.Add("Inductance vs FREQ (x,y)")
                    View3.Items.Clear()
                    View3.Items.Add("S11/S22 vs FREQ (smith)")
                    View3.Items.Add("S12/21 vs FREQ (smith)")
                    View3.Items.Add("ESR vs FREQ (x,y)")
                    View3.Items.Add("S11/S22 vs FREQ (x,y)")
                    View3.Items.Add("S12/S21 vs FREQ (x,y)")
                    View3.Items.Add("Impedance vs FREQ (x,y)")
                    View3.Items.Add("Inductance vs FREQ (x,y)")
                Else
                    View1.Items.Clear()
                    View1.Items.Add("ESR vs FREQ (x,y)")
                    View1.Items.Add("Current vs FREQ (x,y)")
                    View1.Items.Add("Impedance vs FREQ (x,y)")
                    View1.Items.Add("Inductance vs FREQ (x,y)")
                    View2.Items.Clear()
                    View2.Items.Add("ESR vs FREQ (x,y)")
                    View2.Items.Add("Current vs FREQ (x,y)")
                    View2.Items.Add("Impedance vs FREQ (x,y)")
                    View2.Items.Add("Inductance vs FREQ (x,y)")
                    View3.Items.Clear()
                    View3.Items.Add("ESR vs FREQ (x,y)")
                    View3.Items.Add("Current vs FREQ (x,y)")
                    View3.Items.Add("Impedance vs FREQ (x,y)")
                    View3.Items.Add("Inductance vs FREQ (x,y)")
                End If

            End If

            ' The first Read above already advanced the reader, so this loop starts from that
            ' same first row.
            Do
                ' Rows with an empty Mhz are skipped without advancing I, so the table stays
                ' packed with no gap before the zero end marker. Row 2 gets the single Ind1val for
                ' every point, so interpolating it returns that constant, while row 4 holds each
                ' point's LVal and row 5 its impedance.
                If datareader("Mhz").ToString & "" > "" Then

                    ESRarray(0, I) = IIf(datareader("Mhz").ToString & "" > "", datareader("Mhz").ToString, 0)


                    ESRarray(1, I) = IIf(datareader("ESRval").ToString & "" > "", datareader("ESRval").ToString, 0)

                    ESRarray(2, I) = Ind1val

                    ESRarray(3, I) = IIf(datareader("Qval").ToString & "" > "", datareader("Qval").ToString, 0)

                    ESRarray(5, I) = IIf(datareader("Impval").ToString & "" > "", datareader("Impval").ToString, 0)

                    ESRarray(4, I) = IIf(datareader("LVal").ToString & "" > "", datareader("LVal").ToString, 0)

                    I = I + 1
                End If
            Loop While datareader.Read()
            datareader.Close()
            ESRdata.Dispose()

            ' Uses the same positional PNum binding. Each S-parameter row lands in SParray columns
            ' 1 to 4 beside its frequency in column 0.
            SPdata = New OleDbCommand("SELECT qry_LoadSPnative.[Mhz] as FreqVal, qry_LoadSPnative.[S11dB] as S11val, qry_LoadSPnative.[S12dB] as S12val, qry_LoadSPnative.[S21dB] as S21val, qry_LoadSPnative.[S22dB] as S22val FROM(qry_LoadSPnative) ", ObjConnection)
            SPdata.Parameters.AddWithValue("PNum", FENVINIXPartNumber.Text)
            Dim spdatareader As OleDbDataReader = SPdata.ExecuteReader()

            I = 0


            ' As with ESRarray, only the frequency row is zeroed, which gives GetSP and
            ' GetFilterVar their 0 end marker.
            Do Until I > 5000
                SParray(0, I) = 0
                I = I + 1
            Loop
            I = 0
            While (spdatareader.Read())
                If spdatareader("FreqVal").ToString & "" > "" Then

                    SParray(0, I) = IIf(spdatareader("FreqVal").ToString & "" > "", spdatareader("FreqVal").ToString, 0)

                    SParray(1, I) = IIf(spdatareader("S11val").ToString & "" > "", spdatareader("S11val").ToString, 0)

                    SParray(2, I) = IIf(spdatareader("S12val").ToString & "" > "", spdatareader("S12val").ToString, 0)

                    SParray(3, I) = IIf(spdatareader("S21val").ToString & "" > "", spdatareader("S21val").ToString, 0)

                    SParray(4, I) = IIf(spdatareader("S22val").ToString & "" > "", spdatareader("S22val").ToString, 0)


                    I = I + 1


                End If
            End While

            spdatareader.Close()
            SPdata.Dispose()


            ' The link fields start from fixed defaults and are replaced only by non-empty values.
            ' S2PHyperlink has no default and keeps its previous value when its field is empty.
            HPdata = New OleDbCommand("SELECT qryGetSizeVariables.[hyperlinkPAD] as PadVal, qryGetSizeVariables.[hyperlinkSPEC] as Specval, qryGetSizeVariables.[hyperlinkS2P] as S2Pval FROM(qryGetSizeVariables) ", ObjConnection)
            HPdata.Parameters.AddWithValue("Size", selSize.SelectedItem.ToString)

            Dim hpdatareader As OleDbDataReader = HPdata.ExecuteReader()

            PadHyperlink = "http://www.capacitors.example"
            SpecHyperlink = "http://www.capacitors.example"


            hpdatareader.Read()
            If hpdatareader("PadVal").ToString & "" > "" Then
                PadHyperlink = hpdatareader("PadVal").ToString
            End If

            If hpdatareader("SpecVal").ToString & "" > "" Then
                SpecHyperlink = hpdatareader("SpecVal").ToString
            End If

            If hpdatareader("S2Pval").ToString & "" > "" Then
                S2PHyperlink = hpdatareader("S2Pval").ToString
            End If
            hpdatareader.Close()
            HPdata.Dispose()

        End If

    End Function

    ''' <summary>
    ''' Linearly interpolates ESR, Q and inductance from ESRarray at curFreq and returns the ESR
    ''' rounded to four places, then derives impedance, effective capacitance and allowed current
    ''' for the readouts. Example: points (100, 0.20) and (200, 0.40) at curFreq 150 give 0.20 +
    ''' 0.20 × 50 / 100 = 0.3000.
    ''' </summary>
    Private Function GetESR(curFreq As Double) As Double
        Dim I As Integer
        Dim DXHL, DYHEL, DYLEL, ImpVal, DYHImp As Double
        Dim DYLQ
        ' Any runtime error, such as index I-1 becoming -1 when curFreq is below the first table
        ' frequency, jumps to err_handler. The function then returns 0, and boxes not yet written
        ' keep their earlier values.
        On Error GoTo err_handler
        I = 0

        Do Until I > 5000
            ' Finds the first table frequency above curFreq, or equal to it past the first point, so
            ' an exact match returns its own value, the last point's too.
            If ESRarray(0, I) > curFreq Or (I > 0 And ESRarray(0, I) = curFreq) Then GoTo FoundIndex
            I = I + 1
        Loop
        I = I + 1
FoundIndex:
        ' Each DY is the step across the bracketing pair in one table row. ImpVal holds the row 5
        ' impedance step and DYHImp the row 4 inductance step.
        DXHL = ESRarray(0, I) - ESRarray(0, I - 1)
        DYHEL = ESRarray(1, I) - ESRarray(1, I - 1)
        DYLEL = ESRarray(2, I) - ESRarray(2, I - 1)
        DYLQ = ESRarray(3, I) - ESRarray(3, I - 1)
        DYHImp = ESRarray(4, I) - ESRarray(4, I - 1)
        ImpVal = ESRarray(5, I) - ESRarray(5, I - 1)

        ' DXHL is 0 only when both points share a frequency, as with a repeated point. In that
        ' case nothing is written and 0 is returned.
        If DXHL <> 0 Then
            GetESR = CDbl(Format((DYHEL * (curFreq - ESRarray(0, I - 1)) / DXHL + ESRarray(1, I - 1)), "0.0000"))
            CurESR.Text = GetESR

            CurQ.Text = Format(DYLQ * (curFreq - ESRarray(0, I - 1)) / DXHL + ESRarray(3, I - 1), "0.0000")

            curInd = CDbl(Format((DYLEL * (curFreq - ESRarray(0, I - 1)) / DXHL + ESRarray(2, I - 1)), "0.0000"))

            Dim Omegal, Xcap, newcapval, newZval As Double

            Dim selFreqVal As Double
            ' Reactance and effective capacitance use the frequency typed in selFREQ, not curFreq,
            ' while ESR and inductance come from curFreq.
            selFreqVal = CDbl(selFREQ.Text)

            newcapval = CDbl(calcCap.Text)


            ' The 0.001 and 1000000 factors give ohms when frequency is in MHz, inductance in nH
            ' and capacitance in pF. Xcap is the net series reactance: inductive minus capacitive.
            Omegal = 2 * PI * selFreqVal * curInd * 0.001
            Xcap = Omegal - (1000000 / (2 * PI * selFreqVal * newcapval))

            ' Example: an Xcap of 3 and an ESR of 4 give an impedance of 5.0000.
            newZval = CDbl(Format(Math.Sqrt((Xcap ^ 2) + (GetESR ^ 2)), "0.0000"))

            ' Effective capacitance is C / (1 − ω²LC), with 3.1416 standing in for pi; the 1e-9
            ' factor follows the same MHz, nH and pF scaling. The value grows sharply as ω²LC
            ' nears 1.
            EffCapval.Text = Format(newcapval / (1 - ((((2 * 3.1416 * selFreqVal) ^ 2) * curInd * 0.000000001 * newcapval))), "0.0000")

            ' Forms with titles other than LGA, LICC and IDC show the computed impedance and the
            ' row 2 inductance. Those three titles show the tabulated row 5 impedance and row 4
            ' inductance instead, always in nF.
            If Me.Text <> "FENVINIX Component Simulator: Low Inductance Series Capacitors - LGA" And Me.Text <> "FENVINIX Component Simulator: Low Inductance Series Capacitors - LICC" And Me.Text <> "FENVINIX Component Simulator: Low Inductance Series Capacitors - IDC" Then

                TextBox7.Text = newZval
                TextBox6.Text = curInd
                Label14.Text = "pF"
                If Me.Text = "FENVINIX Component Simulator: Surface Mount Series Capacitors" Then
                    ' EffCapval.Text is converted to a number for the comparison, so 1500 pF is
                    ' shown as 1.5000 nF.
                    If EffCapval.Text >= 1000 Then
                        EffCapval.Text = Format(EffCapval.Text / 1000, "0.0000")
                        Label14.Text = "nF"
                    End If
                End If
            Else

                TextBox7.Text = Format(ImpVal * (curFreq - ESRarray(0, I - 1)) / DXHL + ESRarray(5, I - 1), "0.0000")


                TextBox6.Text = Format(DYHImp * (curFreq - ESRarray(0, I - 1)) / DXHL + ESRarray(4, I - 1), "0.0000")
                ' curInd is reassigned from row 4 here so that the effective capacitance below
                ' uses the tabulated inductance. The pF result is then divided by 1000 into nF.
                curInd = Format(DYHImp * (curFreq - ESRarray(0, I - 1)) / DXHL + ESRarray(4, I - 1), "0.0000")
                EffCapval.Text = Format(newcapval / (1 - ((((2 * 3.1416 * selFreqVal) ^ 2) * curInd * 0.000000001 * newcapval))), "0.0000")
                EffCapval.Text = Format(EffCapval.Text / 1000, "0.0000")
                Label14.Text = "nF"
            End If

            ' Allowed current is the smaller of the voltage limit 0.707·wVolt/Z and the power
            ' limit √(vWatt/ESR). Example: wVolt 100 with Z 10 gives 7.07, and vWatt 1 with ESR
            ' 0.01 gives 10, so 7.0700 is shown.
            If (0.707 * wVolt / newZval) > Math.Sqrt(vWatt / GetESR) Then
                CurS21.Text = Format(Math.Sqrt(vWatt / GetESR), "0.0000")
            Else : CurS21.Text = Format(0.707 * wVolt / newZval, "0.0000")

            End If

        End If

        Exit Function

err_handler:
    End Function

    ''' <summary>
    ''' Linearly interpolates the S-parameter table at curFreq into the S11 and S12 readouts and the
    ''' dB boxes, with column mappings that depend on the form's title. Only the first 500 table
    ''' points are searched.
    ''' </summary>
    Private Function GetSP(curFreq As Double) As Double
        Dim I As Integer
        Dim DXHL, DY11, DY12, DY21, DY22, DY12B, DY21B As Double
        ' Any error, including curFreq below the first table frequency, ends the function at
        ' err_handler silently.
        On Error GoTo err_handler
        I = 0

        Do Until I > 499
            If SParray(0, I) > curFreq Or (I > 0 And SParray(0, I) = curFreq) Then GoTo FoundIndex
            I = I + 1
        Loop
        I = I + 1
FoundIndex:


        DXHL = SParray(0, I) - SParray(0, I - 1)
        DY11 = SParray(1, I) - SParray(1, I - 1)
        DY12 = SParray(2, I) - SParray(2, I - 1)
        ' DY12B and DY21B equal DY12 and DY21. The B versions feed the dB boxes, and the plain
        ' ones feed the raw readouts and the low pass filter boxes.
        DY12B = SParray(2, I) - SParray(2, I - 1)
        DY21 = SParray(3, I) - SParray(3, I - 1)
        DY21B = SParray(3, I) - SParray(3, I - 1)
        DY22 = SParray(4, I) - SParray(4, I - 1)

        ' For the IDC title, the inductance box comes from ESRarray row 4, found with the same
        ' search that GetESR uses.
        If Me.Text = "FENVINIX Component Simulator: Low Inductance Series Capacitors - IDC" Then
            Dim J As Integer
            J = 0
            Do Until J > 5000
                If ESRarray(0, J) > curFreq Or (J > 0 And ESRarray(0, J) = curFreq) Then GoTo FoundEsrIndex

                J = J + 1
            Loop
            J = J + 1
FoundEsrIndex:

            Dim DYHImp As Double
            DYHImp = ESRarray(4, J) - ESRarray(4, J - 1)

            TextBox6.Text = Format((DYHImp * (curFreq - ESRarray(0, J - 1)) / (ESRarray(0, J) - ESRarray(0, J - 1)) + ESRarray(4, J - 1)), "0.0000")

        End If

        ' Interpolated magnitudes are rounded to seven places and shown as 20·log10 with two
        ' decimals. Example: 0.1 gives -20.00, and an interpolated 1 gives 0.00, which the loss
        ' boxes replace with ---.
        If DXHL <> 0 Then
            CurS11.Text = Format((DY11 * (curFreq - SParray(0, I - 1)) / DXHL + SParray(1, I - 1)), "0.0000")
            CurS12.Text = Format((DY12 * (curFreq - SParray(0, I - 1)) / DXHL + SParray(2, I - 1)), "0.0000")
            ' For other titles, coupling comes from column 3, insertion loss from column 2, return
            ' loss from column 1 and isolation from column 4. Directivity is isolation minus
            ' coupling in dB, so -40.00 and -20.00 give -20.00.
            If Me.Text <> "FENVINIX Component Simulator: 3dB Couplers" Then
                txtCpl.Text = Format(20 * Math.Log(Format((DY21B * (curFreq - SParray(0, I - 1)) / DXHL + SParray(3, I - 1)), "0.0000000"), 10), "0.00")
                txtIL.Text = Format(20 * Math.Log(Format((DY12B * (curFreq - SParray(0, I - 1)) / DXHL + SParray(2, I - 1)), "0.0000000"), 10), "0.00")
                If txtIL.Text = "0.00" Then txtIL.Text = "---"
                txtRL.Text = Format(20 * Math.Log(Format((DY11 * (curFreq - SParray(0, I - 1)) / DXHL + SParray(1, I - 1)), "0.0000000"), 10), "0.00")
                txtIs.Text = Format(20 * Math.Log(Format((DY22 * (curFreq - SParray(0, I - 1)) / DXHL + SParray(4, I - 1)), "0.0000000"), 10), "0.00")
                txtDir.Text = Format(CDbl(txtIs.Text) - CDbl(txtCpl.Text), "0.00")
            Else
                ' For 3dB couplers the mapping rotates: column 3 gives isolation, column 2 return
                ' loss, column 1 insertion loss and column 4 coupling, and directivity is left
                ' unchanged.
                txtIs.Text = Format(20 * Math.Log(Format((DY21B * (curFreq - SParray(0, I - 1)) / DXHL + SParray(3, I - 1)), "0.0000000"), 10), "0.00")
                txtRL.Text = Format(20 * Math.Log(Format((DY12B * (curFreq - SParray(0, I - 1)) / DXHL + SParray(2, I - 1)), "0.0000000"), 10), "0.00")
                If txtRL.Text = "0.00" Then txtRL.Text = "---"
                txtIL.Text = Format(20 * Math.Log(Format((DY11 * (curFreq - SParray(0, I - 1)) / DXHL + SParray(1, I - 1)), "0.0000000"), 10), "0.00")
                txtCpl.Text = Format(20 * Math.Log(Format((DY22 * (curFreq - SParray(0, I - 1)) / DXHL + SParray(4, I - 1)), "0.0000000"), 10), "0.00")
            End If

        End If

        ' The final part number is characters 1 to 7 of selSize, then selFreq2, then character 12
        ' of selSize, then LTR or NTR for whichever termination is checked. This also runs when
        ' DXHL is 0, and radPack1 is selected each time.
        If Me.Text = "FENVINIX Component Simulator: Couplers" Then
            FENVINIXPartNumberFINAL.Text = Mid(selSize.Text, 1, 7) & selFreq2.Text & Mid(selSize.Text, 12, 1)
            If radTerm1.Checked = True Then
                FENVINIXPartNumberFINAL.Text = FENVINIXPartNumberFINAL.Text & "LTR"
            End If
            If radTerm2.Checked = True Then
                FENVINIXPartNumberFINAL.Text = FENVINIXPartNumberFINAL.Text & "NTR"
            End If
            radPack1.Checked = True
        End If

        ' Low pass filter titles overwrite txtCpl and txtIL with the interpolated columns 1 and 3,
        ' without the log conversion and at two decimals. A zero column 3 step shows ---.
        If Me.Text = "FENVINIX Component Simulator: Low Pass Filter" Then
            txtCpl.Text = Format(DY11 * (curFreq - SParray(0, I - 1)) / DXHL + SParray(1, I - 1), "0.00")
            txtIL.Text = Format(DY21 * (curFreq - SParray(0, I - 1)) / DXHL + SParray(3, I - 1), "0.00")
            If DY21 = 0 Then
                txtIL.Text = "---"
            End If
        End If

        Exit Function

err_handler:
    End Function

    ''' <summary>
    ''' Reports the S21 values near the 2nd and 3rd harmonics of curFreq in dB, "---" past the
    ''' part's data, and shows their chart marks.
    ''' </summary>
    Private Function GetFilterVar(curFreq As Double) As Double
        Dim I, K As Integer
        Dim curPosgain, curPosLoss As Double
        On Error GoTo err_handler
        I = 0

        Do Until I > 499
            If SParray(0, I) > curFreq * 2 Then GoTo Found2f
            I = I + 1
        Loop
        I = I + 1
Found2f:

        K = 0

        Do Until K > 499
            If SParray(0, K) > curFreq * 3 Then GoTo Found3f
            K = K + 1
        Loop
        K = K + 1
Found3f:


        ' The midpoint of the two neighbouring linear magnitudes, not an interpolation at the
        ' harmonic, shown as 20*log10. Example: 0.03423 and 0.02937 give -29.95. A harmonic past
        ' the part's data finds no higher frequency and ends on a cleared frequency of 0.
        curPosgain = (SParray(3, I) + SParray(3, I - 1)) / 2
        curPosLoss = (SParray(3, K) + SParray(3, K - 1)) / 2

        txtCpl.Text = Format(20 * Math.Log(curPosgain, 10), "0.00")
        txtIL.Text = Format(20 * Math.Log(curPosLoss, 10), "0.00")
        ' A cleared frequency means the harmonic lies past the data, so --- replaces the log value
        ' computed above.
        If SParray(0, I) = 0 Then txtCpl.Text = "---"
        If SParray(0, K) = 0 Then txtIL.Text = "---"
        ' The chart mark at each found index is made visible, and marks shown by earlier calls are
        ' left as they are.
        PictureBox1.Series(5).Marks.Items(I).Visible = True
        PictureBox1.Series(5).Marks.Items(K).Visible = True

        Exit Function

err_handler:
        ' Unlike in GetESR and GetSP, errors here are reported to the user with their description.
        MsgBox(Err.Description)
    End Function


End Class
