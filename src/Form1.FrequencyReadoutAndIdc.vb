' Keeps the frequency readout in step with the typed frequency and loads one part's data from an
' OleDb database into form state. Changing selFREQ moves FreqBar1 and the four chart cursors, then
' asks GetESR and GetSP for values at that frequency; on the inductor form it also evaluates cubic
' fits for Q and L. BuildESRSPforIDC copies the part's fields into text boxes and fills the shared
' ESRarray and SParray with one column per frequency point. It also sets vSP, which decides which
' plots the three View lists offer, and sets the pad and spec hyperlinks.
Option Explicit On
Option Strict On

Imports System
Imports System.Drawing
Imports System.ComponentModel
Imports System.Windows.Forms
Imports System.Data.OleDb

Partial Public Class Form1
	Inherits System.Windows.Forms.Form

    Private Sub selFREQ_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles selFREQ.TextChanged
        ' Any failure below, such as empty or non-numeric text or a value outside FreqBar1's
        ' range, jumps to EndChanged. Updates made before the failing line stay in place and the
        ' rest are skipped.
        On Error GoTo EndChanged

        ' graph1Power scales MHz to the bar's integer steps. With a scale of 100, the text 12.345
        ' gives 1234.5, which CInt rounds half-to-even to 1234.
        FreqBar1.Value = CInt(CDbl(selFREQ.Text) * graph1Power)

        ' The cursors are placed from the rounded bar value, not the raw text. In the example
        ' above they sit at 12.34, while GetESR and GetSP below still receive 12.345.
        CursorTool1.XValue = FreqBar1.Value / graph1Power
        CursorTool2.XValue = FreqBar1.Value / graph1Power
        CursorTool3.XValue = FreqBar1.Value / graph1Power
        CursorTool4.XValue = FreqBar1.Value / graph1Power
        TextBox5.Text = CStr(GetESR(CDbl(selFREQ.Text)))
        callSP = GetSP(CDbl(selFREQ.Text))


        ImaxUnits.Text = "A RMS at " + selFREQ.Text + " MHz"
        ' cursorFreq is an Integer, so the fits below are evaluated at the cursor frequency
        ' rounded to a whole number: 12 in the example above.
        cursorFreq = CInt(CursorTool1.XValue)
        ' This is an exact title match. Only the inductor variant of the form updates CurQ and
        ' TextBox7; any other title leaves them unchanged.
        If Me.Text = "FENVINIX Component Simulator: Inductors" Then
            ' Cubic fit, e.g. Q3=0, Q2=0, Q1=2, Qval=5 at cursorFreq=10 gives 25.0000.
            CurQ.Text = Format(Q3 * cursorFreq ^ 3 + Q2 * cursorFreq ^ 2 + Q1 * cursorFreq + Qval, "0.0000")
            ' This is the same cubic form, using L3, L2, L1 and Lval, shown to four decimals.
            TextBox7.Text = Format(L3 * cursorFreq ^ 3 + L2 * cursorFreq ^ 2 + L1 * cursorFreq + Lval, "0.0000")
        End If
EndChanged:
    End Sub
    ''' <summary>
    ''' Reads the part named in FENVINIXPartNumber through qryGetPART, then the S-parameter points
    ''' through qry_LoadSPnative, then the hyperlinks for the size chosen in selSize. All three
    ''' commands run on the shared ObjConnection.
    ''' </summary>
    Private Function BuildESRSPforIDC(ByVal whatpack As String) As Double
        Dim ESRvalue As OleDbDataReader
        Dim SPvalue As OleDbDataReader
        Dim HPvalue As OleDbDataReader
        'Retreive ESR and ESL information for the selected size.
        ESRdata = New OleDbCommand("SELECT qryGetPART.SRF as SRFval, qryGetPART.PointsPerDecade as PPD, qryGetPART.C1Mhz as C1Val, qryGetPART.Ind1 as IndVal, qryGetPart.LowF as FreqLow, qryGetPart.HighF as FreqHigh, qryGetPart.CalcQ1 as Q1val, qryGetPart.ESRatSRF as ESRSRFval, qryGetPart.SParam, qryGetPart.ESRval, qryGetPart.Impval, qryGetPart.Qval, qryGetPart.Mhz, qryGetPart.ESLval, qryGetPart.PC1, qryGetPart.PL1, qryGetPart.PL2, qryGetPart.PR1, qryGetPart.PR2, qryGetPart.LVal  FROM qryGetPART", ObjConnection)
        ' OleDb binds parameters by position, so this value fills the query's first parameter
        ' whatever that parameter is named.
        ESRdata.Parameters.AddWithValue("PNum", FENVINIXPartNumber.Text)

        Dim i As Integer

        ESRvalue = ESRdata.ExecuteReader()
        i = 0
        ' Only row 0, the frequency row, is zeroed for slots 0 to 5000. The other rows keep the
        ' previous part's values wherever the new part has fewer points.
        For i = 0 To 5000
            ESRarray(0, i) = 0
        Next
        i = 0
        Dim FreqHigh As Double
        Dim FreqLow As Double
        Dim SRFValue As Double
        Dim C1Val As Double
        Dim Q1Val As Double
        Dim ESRatSRFVal As Double
        Dim ESLVal As Double
        Dim IndVal As Double
        Dim PointsPerDecade As Integer
        ' Resetting vSP here means a blank SParam column leaves the part treated as having no
        ' S-parameter data.
        vSP = False
        ' This first row supplies the part-level fields; the point loop below starts from this same
        ' row.
        ESRvalue.Read()
        ' When no row matches, the Else branch shows a message and jumps to Done, which still
        ' closes the reader.
        If ESRvalue.HasRows Then
            ' Appending "" and comparing with > "" is true for any non-empty text. A null column's
            ' ToString is empty, so a null clears the text box.
            If (ESRvalue("PC1").ToString + "") > "" Then
                PC1.Text = ESRvalue("PC1").ToString
            Else
                PC1.Text = ""
            End If
            If (ESRvalue("PR1").ToString + "") > "" Then
                PR1.Text = ESRvalue("PR1").ToString
            Else
                PR1.Text = ""
            End If
            If (ESRvalue("PR2").ToString + "") > "" Then
                PR2.Text = ESRvalue("PR2").ToString
            Else
                PR2.Text = ""
            End If
            If (ESRvalue("PL1").ToString + "") > "" Then
                PL1.Text = ESRvalue("PL1").ToString
            Else
                PL1.Text = ""
            End If
            If (ESRvalue("PL2").ToString + "") > "" Then
                PL2.Text = ESRvalue("PL2").ToString
            Else
                PL2.Text = ""
            End If

            ' A blank numeric part field raises a message box and falls back to 0. CDbl parses
            ' with the current culture and throws on non-numeric text, and nothing in this method
            ' catches that.
            If (ESRvalue("FreqLow").ToString + "") > "" Then
                FreqLow = CDbl(ESRvalue("FreqLow").ToString)
            Else
                MsgBox("No Lower Frequency defined for this part.")
                FreqLow = 0
            End If
            If (ESRvalue("FreqHigh").ToString + "") > "" Then
                FreqHigh = CDbl(ESRvalue("FreqHigh").ToString)
            Else
                MsgBox("No Upper Frequency defined for this part.")
                FreqHigh = 0
            End If
            If (ESRvalue("SRFVal").ToString + "") > "" Then
                SRFValue = CDbl(ESRvalue("SRFVal").ToString)
            Else
                MsgBox("No SRF Value defined for this part.")
                SRFValue = 0
            End If
            If (ESRvalue("ESLval").ToString + "") > "" Then
                ESLVal = CDbl(ESRvalue("ESLval").ToString)
            Else
                MsgBox("No ESL Value defined for this part size.")
                ESLVal = 0
            End If
            If (ESRvalue("IndVal").ToString + "") > "" Then
                IndVal = CDbl(ESRvalue("IndVal").ToString)
            Else
                MsgBox("No Ind value defined for this part.")
                IndVal = 0
            End If
            If (ESRvalue("PPD").ToString + "") > "" Then
                PointsPerDecade = CInt(ESRvalue("PPD").ToString)
            Else
                MsgBox("No PPD value indicated for this part.")
                PointsPerDecade = 0
            End If
            If (ESRvalue("Q1val").ToString + "") > "" Then
                Q1Val = CDbl(ESRvalue("Q1val").ToString)
            Else
                MsgBox("No Q1 value indicated for this part.")
                Q1Val = 0
            End If
            If (ESRvalue("C1val").ToString + "") > "" Then
                C1Val = CDbl(ESRvalue("C1val").ToString)
            Else
                MsgBox("No C1 value indicated for this part.")
                C1Val = 0
            End If
            If (ESRvalue("ESRSRFval").ToString + "") > "" Then
                ESRatSRFVal = CDbl(ESRvalue("ESRSRFval").ToString)
            Else
                MsgBox("No ESR at SRF value indicated for this part.")
                ESRatSRFVal = 0
            End If

            If (ESRvalue("SParam").ToString + "") > "" Then
                ' Only the exact uppercase text YES turns on the S-parameter views.
                If ESRvalue("SParam").ToString = "YES" Then
                    vSP = True
                Else
                    vSP = False
                End If
            End If
            SRFval.Text = CStr(SRFValue)
            TextBox6.Text = CStr(ESLVal)
            ' All three View lists get the same items. With vSP set they get seven, including
            ' Smith-chart and S-parameter plots; otherwise they get four x,y plots, including
            ' Current.
            If vSP Then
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

        Else
            MsgBox("No IDC Part exists for this particular packaging option.")
            GoTo Done

        End If


        ' Do...Loop While handles the already-read first row before calling Read again. A row with
        ' a blank Mhz is skipped without advancing i, so i ends as the count of stored points.
        Do
            If (ESRvalue("Mhz").ToString + "") > "" Then
                ' The column layout is: row 0 MHz, 1 ESR, 2 the part's IndVal repeated, 3 Q, 4
                ' LVal and 5 impedance. A blank cell is stored as 0.
                ESRarray(0, i) = CDbl(IIf((ESRvalue("Mhz").ToString + "") > "", ESRvalue("Mhz").ToString, 0))
                ESRarray(1, i) = CDbl(IIf((ESRvalue("ESRval").ToString + "") > "", ESRvalue("ESRval").ToString, 0))

                ESRarray(2, i) = IndVal
                ESRarray(3, i) = CDbl(IIf((ESRvalue("Qval").ToString + "") > "", ESRvalue("Qval").ToString, 0))
                ESRarray(5, i) = CDbl(IIf((ESRvalue("Impval").ToString + "") > "", ESRvalue("Impval").ToString, 0))
                ESRarray(4, i) = CDbl(IIf((ESRvalue("LVal").ToString + "") > "", ESRvalue("LVal").ToString, 0))
                i = i + 1
            End If
        Loop While ESRvalue.Read
        'Retreive S parameter information for the selected size.
        SPdata = New OleDbCommand("SELECT qry_LoadSPnative.[Mhz] as FreqVal, qry_LoadSPnative.[S11dB] as S11val, qry_LoadSPnative.[S12dB] as S12val, qry_LoadSPnative.[S21dB] as S21val, qry_LoadSPnative.[S22dB] as S22val FROM(qry_LoadSPnative) ", ObjConnection)
        SPdata.Parameters.AddWithValue("PNum", FENVINIXPartNumber.Text)
        SPvalue = SPdata.ExecuteReader()
        ' The point counter restarts because SParray has its own column numbering, independent of
        ' ESRarray.
        i = 0
        For i = 0 To 5000
            SParray(0, i) = 0
        Next
        i = 0
        ' Unlike the loop above, this one starts by calling Read, since no row of this reader has
        ' been consumed yet.
        Do Until Not SPvalue.Read
            If (SPvalue("FreqVal").ToString + "") > "" Then
                ' The SParray layout is: row 0 frequency, then rows 1 to 4 for S11, S12, S21 and
                ' S22 in dB, with a blank cell stored as 0.
                SParray(0, i) = CDbl(IIf((SPvalue("FreqVal").ToString + "") > "", SPvalue("FreqVal").ToString, 0))

                SParray(1, i) = CDbl(IIf((SPvalue("S11val").ToString + "") > "", SPvalue("S11val").ToString, 0))
                SParray(2, i) = CDbl(IIf((SPvalue("S12val").ToString + "") > "", SPvalue("S12val").ToString, 0))
                SParray(3, i) = CDbl(IIf((SPvalue("S21val").ToString + "") > "", SPvalue("S21val").ToString, 0))
                SParray(4, i) = CDbl(IIf((SPvalue("S22val").ToString + "") > "", SPvalue("S22val").ToString, 0))


                i = i + 1
            End If
        Loop
        SPvalue.Close()
        SPdata.Dispose()
        HPdata = New OleDbCommand("SELECT qryGetSizeVariables.[hyperlinkPAD] as PadVal, qryGetSizeVariables.[hyperlinkSPEC] as Specval FROM(qryGetSizeVariables) ", ObjConnection)
        ' Calling SelectedItem.ToString requires a size to be selected in selSize; with nothing
        ' selected it throws.
        HPdata.Parameters.AddWithValue("Size", selSize.SelectedItem.ToString)
        HPvalue = HPdata.ExecuteReader()
        ' Both links start from a default address and are replaced only by a non-blank PadVal or
        ' SpecVal from the first size row.
        PadHyperlink = "http://www.components.example"
        SpecHyperlink = "http://www.components.example"
        HPvalue.Read()
        If (HPvalue("PadVal").ToString + "") > "" Then
            PadHyperlink = HPvalue("PadVal").ToString
        End If
        If (HPvalue("SpecVal").ToString + "") > "" Then
            SpecHyperlink = HPvalue("SpecVal").ToString
        End If
        HPvalue.Close()

' Both the normal path and the no-part path arrive here, so the part reader is closed on either
' one.
Done:
        ESRvalue.Close()
    End Function

End Class
