Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Lists the values of the chosen size from the saved query qry_CapSelect. Couplers and filters
    ''' have no values: there the size is the part itself, so its S-parameters are loaded instead.
    ''' </summary>
    Private Sub selSize_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles selSize.SelectedIndexChanged
        If Me.Text = "FENVINIX Component Simulator: Couplers" Or Me.Text = "FENVINIX Component Simulator: 3dB Couplers" Or Me.Text = "FENVINIX Component Simulator: Low Pass Filter" Then
            LoadCouplerPart(sender, e)
            Exit Sub
        End If

        ' The value, dielectric, voltage and tolerance lists belong to the previous size.
        selChip_SelectedIndexChanged(sender, e)

        Dim capReader As OleDb.OleDbDataReader
        Dim capCommand As New OleDb.OleDbCommand("SELECT qry_CapSelect.[Cap] as Cval FROM(qry_CapSelect) ", ObjConnection)
        capCommand.Parameters.AddWithValue("sval", selSize.Text)
        capReader = capCommand.ExecuteReader()
        ' Each text reads "101 = 100pF": the 3-character code, " = ", the value and its unit.
        Do While capReader.Read()
            selCap.Items.Add(capReader("Cval").ToString)
        Loop
        capReader.Close()
        capCommand.Dispose()
    End Sub

    ''' <summary>
    ''' Loads the coupler or filter part named by the size into SParray (linear magnitudes, as
    ''' GetSP reads them), draws each in dB, sets FreqBar2 to the data's frequencies and goes to the
    ''' part's centre frequency, characters 8 to 11 of its name.
    ''' </summary>
    Private Sub LoadCouplerPart(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim SPvalue As OleDb.OleDbDataReader
        Dim I, S As Integer
        ' Chart series 3 to 6 of PictureBox1 (red, violet, blue, green, as the legend names them)
        ' take these SParray rows: the insertion loss, coupling, isolation and return loss as GetSP
        ' reads the rows; for 3dB insertion loss (1), isolation, insertion loss (2), return loss;
        ' for filters S11 in series 4 and S21 in series 5, whose marks GetFilterVar shows.
        Dim rowOf() As Integer = {2, 3, 4, 1}
        If Me.Text = "FENVINIX Component Simulator: 3dB Couplers" Then rowOf = New Integer() {2, 1, 3, 4}
        If Me.Text = "FENVINIX Component Simulator: Low Pass Filter" Then rowOf = New Integer() {2, 1, 3, 4}

        FENVINIXPartNumber.Text = selSize.Text : FENVINIXPartNumberFINAL.Text = selSize.Text

        SPdata = New OleDb.OleDbCommand("SELECT qry_LoadSPnative.[Mhz] as FreqVal, qry_LoadSPnative.[S11dB] as S11val, qry_LoadSPnative.[S12dB] as S12val, qry_LoadSPnative.[S21dB] as S21val, qry_LoadSPnative.[S22dB] as S22val FROM(qry_LoadSPnative) ", ObjConnection)
        SPdata.Parameters.AddWithValue("PNum", selSize.Text)
        SPvalue = SPdata.ExecuteReader()
        For I = 0 To 5000
            SParray(0, I) = 0.0
        Next
        I = 0
        While SPvalue.Read
            SParray(0, I) = SPvalue.Item("FreqVal") : SParray(1, I) = SPvalue.Item("S11val")
            SParray(2, I) = SPvalue.Item("S12val") : SParray(3, I) = SPvalue.Item("S21val")
            SParray(4, I) = SPvalue.Item("S22val")
            I = I + 1
        End While
        SPvalue.Close()
        SPdata.Dispose()
        If I = 0 Then Exit Sub

        For S = 3 To 6
            PictureBox1.Series(S).Clear()
            PictureBox1.Series(S).Visible = (Me.Text <> "FENVINIX Component Simulator: Low Pass Filter" Or rowOf(S - 3) = 1 Or rowOf(S - 3) = 3)
        Next
        PictureBox3.Series(3).Clear() : PictureBox3.Series(4).Clear()
        PictureBox3.Series(3).Visible = (Me.Text = "FENVINIX Component Simulator: 3dB Couplers")
        PictureBox3.Series(4).Visible = PictureBox3.Series(3).Visible
        For S = 0 To I - 1
            PictureBox1.Series(3).Add(SParray(0, S), 20 * Math.Log10(SParray(rowOf(0), S)))
            PictureBox1.Series(4).Add(SParray(0, S), 20 * Math.Log10(SParray(rowOf(1), S)))
            PictureBox1.Series(5).Add(SParray(0, S), 20 * Math.Log10(SParray(rowOf(2), S)))
            PictureBox1.Series(6).Add(SParray(0, S), 20 * Math.Log10(SParray(rowOf(3), S)))
            ' The 3dB coupler's second chart holds its two insertion losses.
            PictureBox3.Series(3).Add(SParray(0, S), 20 * Math.Log10(SParray(2, S)))
            PictureBox3.Series(4).Add(SParray(0, S), 20 * Math.Log10(SParray(3, S)))
        Next

        FreqBar2.Maximum = CInt(SParray(0, I - 1))
        FreqBar2.Minimum = CInt(SParray(0, 0))
        CplStartFreq.Text = Mid(selSize.Text, 8, 4)
        ' The centre frequency may equal the text already shown, which raises no TextChanged.
        selFreq2_TextChanged(sender, e)
    End Sub

    Private Sub FreqBar2_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FreqBar2.Scroll
        selFreq2.Text = FreqBar2.Value
    End Sub

    ''' <summary>
    ''' The coupler buttons &lt;&lt; &lt; &gt; &gt;&gt; step FreqBar2 by -10, -1, +1 and +10. A step
    ''' past its Minimum or Maximum raises an error, and nothing changes.
    ''' </summary>
    Private Sub CplFreqStep_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click, Button7.Click, Button8.Click, Button6.Click
        On Error GoTo err_handler
        Select Case sender.Text
            Case "<<" : FreqBar2.Value -= 10
            Case "<" : FreqBar2.Value -= 1
            Case ">" : FreqBar2.Value += 1
            Case ">>" : FreqBar2.Value += 10
        End Select
        selFreq2.Text = FreqBar2.Value
err_handler:
    End Sub

    ''' <summary>
    ''' Moves the coupler slider and cursors to the typed frequency and reads the results there;
    ''' filters also get their attenuation at 2f and 3f. Any failure, such as a frequency outside
    ''' the slider, ends it silently.
    ''' </summary>
    Private Sub selFreq2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles selFreq2.TextChanged
        On Error GoTo EndChanged
        FreqBar2.Value = CInt(selFreq2.Text)
        CursorTool1.XValue = FreqBar2.Value : CursorTool2.XValue = FreqBar2.Value
        callSP = GetSP(CDbl(selFreq2.Text))
        If Me.Text = "FENVINIX Component Simulator: Low Pass Filter" Then GetFilterVar(CDbl(selFreq2.Text))
EndChanged:
    End Sub

    ''' <summary>
    ''' A chosen part's centre frequency moves the readouts there; the set-up's default before a part
    ''' is chosen reads nothing.
    ''' </summary>
    Private Sub CplStartFreq_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CplStartFreq.TextChanged
        If selSize.Text & "" > "" Then selFreq2.Text = CplStartFreq.Text
    End Sub

    ''' <summary>
    ''' Keeps the chosen packaging for the report. IDC and LGA parts, and LICC parts through the
    ''' same queries, are loaded for their packaging and thickness, and the chosen views redrawn. The
    ''' termination handlers clear the packaging before they add "TR" for radPack1, so for the
    ''' capacitor codes they build radPack1 adds it here, and another packaging takes it off again.
    ''' </summary>
    Private Sub radPack_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radPack1.CheckedChanged, radPack2.CheckedChanged, radPack3.CheckedChanged, radPack4.CheckedChanged
        If sender.Checked = False Then Exit Sub
        curPack = sender.Text
        If Me.Text = "FENVINIX Component Simulator: Accu-P RF Capacitors" Or Me.Text = "FENVINIX Component Simulator: U Series Capacitors" Or Me.Text = "FENVINIX Component Simulator: Surface Mount Series Capacitors" Or Me.Text = "FENVINIX Component Simulator: SQ Series Capacitors" Then
            If Microsoft.VisualBasic.Right(FENVINIXPartNumberFINAL.Text, 2) = "TR" Then FENVINIXPartNumberFINAL.Text = Microsoft.VisualBasic.Left(FENVINIXPartNumberFINAL.Text, Len(FENVINIXPartNumberFINAL.Text) - 2)
            If sender Is radPack1 Then FENVINIXPartNumberFINAL.Text = FENVINIXPartNumberFINAL.Text & "TR"
        End If
        If Me.Text = "FENVINIX Component Simulator: Low Inductance Series Capacitors - IDC" Then BuildESRSPforIDC(curPack) : MasterPartList_SelectedIndexChanged(sender, e)
        If Me.Text = "FENVINIX Component Simulator: Low Inductance Series Capacitors - LGA" Or Me.Text = "FENVINIX Component Simulator: Low Inductance Series Capacitors - LICC" Then BuildESRSPforLGA(curPack) : MasterPartList_SelectedIndexChanged(sender, e)
    End Sub

    Private Sub radTerm3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radTerm3.CheckedChanged
        ' radTerm4's handler builds the order code with the checked termination's letter.
        radTerm4_CheckedChanged(sender, e)
        curTerm = radTerm3.Text
    End Sub

    Private Sub RadTerm5_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadTerm5.CheckedChanged
        If RadTerm5.Checked = False Then Exit Sub
        ' radTerm1's handler builds the code up to the tolerance pair, as no other termination is
        ' checked now.
        radTerm1_CheckedChanged(sender, e)
        curTerm = RadTerm5.Text
        FENVINIXPartNumberFINAL.Text = FENVINIXPartNumberFINAL.Text & Mid(RadTerm5.Text, 1, 1)
    End Sub

    Private Sub radTol12_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radTol12.CheckedChanged
        FENVINIXPartNumberFINAL.Text = selSize.Text & Mid(selVoltage.Text, 1, 1) & Mid(selTemp.Text, 1, 1) & Mid(selCap.Text, 1, 3) & Mid(radTol12.Text, 1, 1) & IIf(selChip.Text = "Accu-P RF Capacitors", "B", "A")
        curTol = radTol12.Text
        radTerm1.Checked = False : radTerm2.Checked = False
        radTerm3.Checked = False : radTerm4.Checked = False

        radPack1.Checked = False : radPack2.Checked = False
        radPack3.Checked = False : radPack4.Checked = False
    End Sub

    Private Sub Terminators_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Terminators.SelectedIndexChanged
        ' The LGA and LICC branches of the value handler put the terminator count in the number.
        selCap_SelectedIndexChanged(sender, e)
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        BrowserView.Visible = True : BrowserView.WebBrowser1.Navigate(SpecHyperlink)
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        BrowserView.Visible = True : BrowserView.WebBrowser1.Navigate(PadHyperlink)
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        BrowserView.Visible = True : BrowserView.WebBrowser1.Navigate(S2PHyperlink)
    End Sub

    Private Sub Button9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button9.Click
        RequestAddress.PartNumber.Text = FENVINIXPartNumberFINAL.Text
        RequestAddress.Visible = True
    End Sub

    Private Sub HelpToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HelpToolStripMenuItem.Click
        ' BrowserView opens on the supplier's website.
        BrowserView.Visible = True
    End Sub

    Private Sub CurrentViewToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CurrentViewToolStripMenuItem.Click
        ' The preview's page raises PictureBox1.ChartPrint, which draws the report.
        PictureBox1.Printer.Preview()
    End Sub

    Private Sub CloseApplicationToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CloseApplicationToolStripMenuItem.Click
        Me.Close()
    End Sub

End Class
