''' <summary>
''' Couplers and Low Pass Filters: a part's curves on linear dB axes in the colours their legend
''' names, and its readouts at a frequency.
''' Expected values come from the shipped scripts (linear magnitudes, shown as 20*log10).
''' </summary>
<Collection("Program")>
Public Class CouplerTests

    Private Shared Function Db(ByVal linear As Double) As Double
        Return 20 * Math.Log10(linear)
    End Function

    ''' <summary>
    ''' Each shown legend line names a curve of pane 1 drawn in its colour (the hues within 30
    ''' degrees): the visible series holding that quantity's dB value at the given row.
    ''' </summary>
    Private Shared Sub LegendNamesItsCurve(ByVal f As IxriVel.Form1, ByVal row As Integer, ByVal expected As Dictionary(Of String, Double))
        Dim shown = Ui(Function() New Label() {f.Label38, f.Label39, f.Label41, f.Label40}.Where(Function(l) l.Visible).Select(Function(l) Tuple.Create(l.Text.Trim(" -".ToCharArray()), l.ForeColor)).ToArray())
        Assert.Equal(expected.Keys.OrderBy(Function(k) k), shown.Select(Function(l) l.Item1).OrderBy(Function(k) k))
        For Each line In shown
            Dim dB As Double = expected(line.Item1)
            Dim curve As Color = Ui(Function() Enumerable.Range(3, 4).Select(Function(i) f.PictureBox1.Series(i)).Where(Function(s) s.Visible AndAlso Math.Abs(s.YValues.Value(row) - dB) < 0.000001).Select(Function(s) CType(CObj(s).LinePen.Color, Color)).Single())
            Dim apart As Double = Math.Abs(curve.GetHue() - line.Item2.GetHue())
            Assert.True(Math.Min(apart, 360 - apart) < 30, line.Item1 & ": legend " & line.Item2.ToString() & ", curve " & curve.ToString())
        Next
    End Sub

    <Fact>
    Public Sub CurvesLieOnLinearDBAxesOverThePartsWholeRange()
        ' A capacitor view first leaves pane 1's bottom axis fixed at 10 to 2000 MHz (SQCA1A101's
        ' 20 to 1000 MHz, padded by 10 and 1000).
        Dim f = Pick(Function(x) x.AccuLToolStripMenuItem, "SQCA", "101 = 100pF", "A = NP0")
        Ui(Sub() f.View1.SelectedItem = "S12/S21 vs FREQ (x,y)")
        Ui(Sub() f.DBToolStripMenuItem.PerformClick())
        Ui(Sub() f.selSize.SelectedItem = "CH0603A1900B")
        Dim p1 = Ui(Function() f.PictureBox1.Axes)
        Dim p3 = Ui(Function() f.PictureBox3.Axes)
        For Each a As Steema.TeeChart.Axis In {p1.Left, p1.Right, p1.Bottom, p3.Left, p3.Bottom}
            Assert.False(Ui(Function() a.Logarithmic))
        Next
        Assert.True(Ui(Function() p1.Bottom.Automatic AndAlso p3.Bottom.Automatic AndAlso p3.Left.Automatic))
        ' IxriVeldb.sql, CH0603A1900B: 21 points, 950 to 2850 MHz, -30.5 to -2.6 dB; insertion
        ' loss (1) in series 3 on the right axis (-12 to 0.001 dB), the others on the left (-60 to 0.1).
        For s As Integer = 3 To 6
            Dim axis As Steema.TeeChart.Axis = If(s = 3, p1.Right, p1.Left)
            Dim i As Integer = s
            Assert.True(Ui(Function() f.PictureBox1.Series(i).YValues.Minimum >= axis.Minimum AndAlso f.PictureBox1.Series(i).YValues.Maximum <= axis.Maximum))
        Next
        For s As Integer = 3 To 4
            Dim i As Integer = s
            Assert.True(Ui(Function() f.PictureBox3.Series(i).Visible))
            Assert.Equal(950.0, Ui(Function() f.PictureBox3.Series(i).XValues.Minimum))
            Assert.Equal(2850.0, Ui(Function() f.PictureBox3.Series(i).XValues.Maximum))
        Next
    End Sub

    <Fact>
    Public Sub LegendLinesNameTheCurvesOfTheirColour()
        Dim f As IxriVel.Form1 = App()
        ' IxriVelCpl.sql, CP0603A2400B at 2400 MHz (row 10): S11 0.05, S12 0.97294, S21 0.1778, S22 0.008.
        Ui(Sub() f.HighDirectivityToolStripMenuItem.PerformClick())
        Ui(Sub() f.selSize.SelectedItem = "CP0603A2400B")
        LegendNamesItsCurve(f, 10, New Dictionary(Of String, Double) From {{"Insertion Loss", Db(0.97294)}, {"Coupling Factor", Db(0.1778)}, {"Return Loss", Db(0.05)}, {"Isolation", Db(0.008)}})
        ' IxriVeldb.sql, CH0603A1900B at 1900 MHz (row 10): S11 0.03, S12 0.69914, S21 0.67171, S22 0.04.
        Ui(Sub() f.DBToolStripMenuItem.PerformClick())
        Ui(Sub() f.selSize.SelectedItem = "CH0603A1900B")
        LegendNamesItsCurve(f, 10, New Dictionary(Of String, Double) From {{"Return Loss", Db(0.04)}, {"Isolation", Db(0.03)}, {"Insertion Loss (1)", Db(0.69914)}, {"Insertion Loss (2)", Db(0.67171)}})
        ' IxriVelLPF.sql, LP0805A0900B at 900 MHz (row 17): S11 0.08182, S21 0.96802.
        Ui(Sub() f.FiltersToolStripMenuItem.PerformClick())
        Ui(Sub() f.selSize.SelectedItem = "LP0805A0900B")
        LegendNamesItsCurve(f, 17, New Dictionary(Of String, Double) From {{"S11", Db(0.08182)}, {"S21", Db(0.96802)}})
    End Sub

    <Fact>
    Public Sub ThreeDBCouplerPartDrawsItsCurvesAndReadsAtItsCentre()
        Dim f As IxriVel.Form1 = App()
        Ui(Sub() f.DBToolStripMenuItem.PerformClick())
        Ui(Sub() f.selSize.SelectedItem = "CH0603A1900B")
        ' IxriVeldb.sql at 1900 MHz: S11 0.03, S12 0.69914, S21 0.67171, S22 0.04 (row 10 of 21).
        Assert.Equal("1900", Ui(Function() f.selFreq2.Text))
        Assert.Equal(950, Ui(Function() f.FreqBar2.Minimum))
        Assert.Equal(2850, Ui(Function() f.FreqBar2.Maximum))
        ' Series 3 to 6 as the legend names them: insertion loss (1), isolation, insertion loss (2), return loss.
        Dim expected() As Double = {Db(0.69914), Db(0.03), Db(0.67171), Db(0.04)}
        For s As Integer = 3 To 6
            Dim i As Integer = s
            Assert.True(Ui(Function() f.PictureBox1.Series(i).Visible))
            Assert.Equal(950.0, Ui(Function() f.PictureBox1.Series(i).XValues.Minimum))
            Assert.Equal(2850.0, Ui(Function() f.PictureBox1.Series(i).XValues.Maximum))
            Assert.Equal(1900.0, Ui(Function() f.PictureBox1.Series(i).XValues.Value(10)))
            Assert.Equal(expected(s - 3), Ui(Function() f.PictureBox1.Series(i).YValues.Value(10)), 6)
        Next
        ' The 3dB form: return loss S22, isolation S11, insertion losses S12 and S21.
        Assert.Equal("-27.96", Ui(Function() f.txtCpl.Text))
        Assert.Equal("-30.46", Ui(Function() f.txtIL.Text))
        Assert.Equal("-3.11", Ui(Function() f.txtRL.Text))
        Assert.Equal("-3.46", Ui(Function() f.txtIs.Text))
    End Sub

    <Fact>
    Public Sub HighDirectivityStepsMoveTheFrequencyAndTheOrderCode()
        Dim f As IxriVel.Form1 = App()
        Ui(Sub() f.HighDirectivityToolStripMenuItem.PerformClick())
        Assert.Equal("FENVINIX Component Simulator: Couplers", Ui(Function() f.Text))
        Ui(Sub() f.selSize.SelectedItem = "CP0603A2400B")
        ' IxriVelCpl.sql at 2400 MHz: S11 0.05, S12 0.97294, S21 0.1778, S22 0.008.
        Assert.Equal(Db(0.97294), Ui(Function() f.PictureBox1.Series(3).YValues.Value(10)), 6)
        Assert.Equal(Db(0.1778), Ui(Function() f.PictureBox1.Series(4).YValues.Value(10)), 6)
        Assert.Equal(Db(0.008), Ui(Function() f.PictureBox1.Series(5).YValues.Value(10)), 6)
        Assert.Equal(Db(0.05), Ui(Function() f.PictureBox1.Series(6).YValues.Value(10)), 6)
        Assert.Equal("-15.00", Ui(Function() f.txtCpl.Text))
        Assert.Equal("-0.24", Ui(Function() f.txtIL.Text))
        Assert.Equal("-26.02", Ui(Function() f.txtRL.Text))
        Assert.Equal("-41.94", Ui(Function() f.txtIs.Text))
        Assert.Equal("-26.94", Ui(Function() f.txtDir.Text))
        Assert.Equal("CP0603A2400B", Ui(Function() f.FENVINIXPartNumberFINAL.Text))
        Ui(Sub() f.radTerm1.Checked = True)
        Assert.Equal("CP0603A2400BLTR", Ui(Function() f.FENVINIXPartNumberFINAL.Text))

        ' >> < << > step +10, -1, -10, +1; isolation at 2410 interpolates 0.00804 at 2520.
        Ui(Sub() f.Button6.PerformClick())
        Assert.Equal("2410", Ui(Function() f.selFreq2.Text))
        Assert.Equal(2410.0, Ui(Function() f.CursorTool1.XValue))
        Assert.Equal("-41.93", Ui(Function() f.txtIs.Text))
        Assert.Equal("-26.93", Ui(Function() f.txtDir.Text))
        Assert.Equal("CP0603A2410BLTR", Ui(Function() f.FENVINIXPartNumberFINAL.Text))
        Ui(Sub() f.Button7.PerformClick())
        Assert.Equal("2409", Ui(Function() f.selFreq2.Text))
        Ui(Sub() f.Button5.PerformClick())
        Assert.Equal("2399", Ui(Function() f.selFreq2.Text))
        Ui(Sub() f.Button8.PerformClick())
        Assert.Equal("2400", Ui(Function() f.selFreq2.Text))
        Ui(Sub() f.radTerm2.Checked = True)
        Assert.Equal("CP0603A2400BNTR", Ui(Function() f.FENVINIXPartNumberFINAL.Text))
    End Sub

    <Fact>
    Public Sub LowPassFilterReadsItsAttenuationAtTwiceAndThriceTheFrequency()
        Dim f As IxriVel.Form1 = App()
        Ui(Sub() f.FiltersToolStripMenuItem.PerformClick())
        Assert.Equal("FENVINIX Component Simulator: Low Pass Filter", Ui(Function() f.Text))
        Ui(Sub() f.selSize.SelectedItem = "LP0805A0900B")
        ' IxriVelLPF.sql: 60 points, 50 to 3000 MHz; S11 0.08182 and S21 0.96802 at 900 (row 17).
        Assert.Equal(3000, Ui(Function() f.FreqBar2.Maximum))
        Assert.Equal(Db(0.08182), Ui(Function() f.PictureBox1.Series(4).YValues.Value(17)), 6)
        Assert.Equal(Db(0.96802), Ui(Function() f.PictureBox1.Series(5).YValues.Value(17)), 6)
        Assert.False(Ui(Function() f.PictureBox1.Series(3).Visible))
        Assert.False(Ui(Function() f.PictureBox1.Series(6).Visible))
        ' 2f = 1800: 20*log10 of the mean of S21 at 1800 and 1850 (0.03423, 0.02937);
        ' 3f = 2700: of 2700 and 2750 (0.01941, 0.01941).
        Assert.Equal("-29.95", Ui(Function() f.txtCpl.Text))
        Assert.Equal("-34.24", Ui(Function() f.txtIL.Text))
        ' < to 899: 2f = 1798 takes 1750 and 1800 (0.04119, 0.03423), 3f = 2697 2650 and 2700.
        Ui(Sub() f.Button7.PerformClick())
        Assert.Equal("899", Ui(Function() f.selFreq2.Text))
        Assert.Equal("-28.47", Ui(Function() f.txtCpl.Text))
        Assert.Equal("-34.24", Ui(Function() f.txtIL.Text))
        ' The data ends at 3000 MHz: 3f = 3300 has no value; 2f = 2200 takes 2200 and 2250
        ' (0.01995, 0.01977). At 1600 neither 3200 nor 4800 has one.
        Ui(Sub() f.selFreq2.Text = "1100")
        Assert.Equal("-34.04", Ui(Function() f.txtCpl.Text))
        Assert.Equal("---", Ui(Function() f.txtIL.Text))
        Ui(Sub() f.selFreq2.Text = "1600")
        Assert.Equal("---", Ui(Function() f.txtCpl.Text))
        Assert.Equal("---", Ui(Function() f.txtIL.Text))
    End Sub

    <Fact>
    Public Sub SwitchingFamiliesReadsNothingUntilAPartIsChosen()
        Dim f As IxriVel.Form1 = App()
        Dim readouts As Func(Of String()) = Function() {f.txtCpl.Text, f.txtIL.Text, f.txtRL.Text, f.txtIs.Text, f.FENVINIXPartNumberFINAL.Text}
        Dim empty() As String = {"", "", "", "", "None Selected"}
        ' From an inductor part to 3dB, from a 3dB part to the filters, from a filter part to the
        ' filters again: each command's centre frequency of 900 MHz reads no part.
        Ui(Sub() f.InductorsToolStripMenuItem.PerformClick())
        Ui(Sub() f.selSize.SelectedItem = "0603")
        Ui(Sub() f.selCap.SelectedItem = "100 = 10nH")
        Ui(Sub() f.DBToolStripMenuItem.PerformClick())
        Assert.Equal(empty, Ui(readouts))
        Ui(Sub() f.selSize.SelectedItem = "CH0603A1900B")
        Ui(Sub() f.FiltersToolStripMenuItem.PerformClick())
        Assert.Equal(empty, Ui(readouts))
        Ui(Sub() f.selSize.SelectedItem = "LP0805A0900B")
        Ui(Sub() f.FiltersToolStripMenuItem.PerformClick())
        Assert.Equal(empty, Ui(readouts))
    End Sub

    <Fact>
    Public Sub FrequencyPastTheSliderLeavesTheReadouts()
        Dim f As IxriVel.Form1 = App()
        Ui(Sub() f.HighDirectivityToolStripMenuItem.PerformClick())
        Ui(Sub() f.selSize.SelectedItem = "CP0805A0900B")
        ' 1345 lies between 1305 and 1350 (S21 0.07604 to 0.07071, S22 0.01124 to 0.012).
        Ui(Sub() f.selFreq2.Text = "1345")
        Dim before() As String = Ui(Function() New String() {f.txtCpl.Text, f.txtIL.Text, f.txtRL.Text, f.txtIs.Text, f.FENVINIXPartNumberFINAL.Text})
        Assert.Equal(New String() {"-22.94", "-0.13", "-22.56", "-38.48", "CP0805A1345B"}, before)
        ' >> would pass the slider's end at 1350; a typed 5000 lies outside it.
        Ui(Sub() f.Button6.PerformClick())
        Assert.Equal("1345", Ui(Function() f.selFreq2.Text))
        Ui(Sub() f.selFreq2.Text = "5000")
        Assert.Equal(1345, Ui(Function() f.FreqBar2.Value))
        Assert.Equal(before, Ui(Function() New String() {f.txtCpl.Text, f.txtIL.Text, f.txtRL.Text, f.txtIs.Text, f.FENVINIXPartNumberFINAL.Text}))
    End Sub

End Class
