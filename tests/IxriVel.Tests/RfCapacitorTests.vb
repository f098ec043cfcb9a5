''' <summary>
''' The RF capacitor families (Accu-P, SQ Series, U Series) as a user goes through them: menu,
''' size, value, dielectric and voltage, then the order code, a chart and the readouts. Expected
''' values come from src/Datafiles/IxriVel.sql, IxriVelSQ.sql and IxriVelU.sql with the program's
''' own ESR, Q, |Z| and current formulas (selTemp_SelectedIndexChanged, GetESR, GetSP).
''' </summary>
<Collection("Program")>
Public Class RfCapacitorTests

    <Fact>
    Public Sub AccuPChainGivesPartSrfAndOrderCodeWithB()
        Dim f = Pick(Function(x) x.AccuPToolStripMenuItem1, "0603", "100 = 10pF", "A = NP0")
        Assert.Equal("FENVINIX Component Simulator: Accu-P RF Capacitors", Ui(Function() f.Text))
        Assert.Equal("5 = 50V", Ui(Function() f.selVoltage.Text))
        Assert.Equal("06035A100", Ui(Function() f.FENVINIXPartNumber.Text))
        Assert.Equal("2516", Ui(Function() f.SRFval.Text))
        ' 10 pF: only the percentage tolerances F, G, J.
        Assert.False(Ui(Function() f.radTol6.Enabled))
        Assert.True(Ui(Function() f.radTol8.Enabled))

        Ui(Sub() f.radTol8.Checked = True)
        Assert.Equal("06035A100GB", Ui(Function() f.FENVINIXPartNumberFINAL.Text))
        Ui(Sub() f.radTerm2.Checked = True)
        Assert.Equal("06035A100GBT", Ui(Function() f.FENVINIXPartNumberFINAL.Text))
        ' The reel completes the code with the "TR" the termination handlers build for radPack1.
        Ui(Sub() f.radPack1.Checked = True)
        Assert.Equal("06035A100GBTTR", Ui(Function() f.FENVINIXPartNumberFINAL.Text))
        Assert.Equal("G = +-2%", Ui(Function() f.curTol))
        Assert.Equal("T = Nickel / High Temp Solder Coat", Ui(Function() f.curTerm))
        Assert.Equal("TR = Tape and Reel", Ui(Function() f.curPack))
    End Sub

    <Fact>
    Public Sub SqSeriesChainGivesPartSrfAndOrderCodeWithItsCaptions()
        Dim f = Pick(Function(x) x.AccuLToolStripMenuItem, "SQCA", "101 = 100pF", "A = NP0")
        Assert.Equal("1 = 100V", Ui(Function() f.selVoltage.Text))
        Assert.Equal("SQCA1A101", Ui(Function() f.FENVINIXPartNumber.Text))
        Assert.Equal("1592", Ui(Function() f.SRFval.Text))
        ' SQCA above 9.1 pF: F, G, J and K, not D or M.
        Assert.True(Ui(Function() f.RadTol10.Enabled))
        Assert.False(Ui(Function() f.RadTol11.Enabled))
        Assert.False(Ui(Function() f.radTol6.Enabled))

        Ui(Sub() f.RadTol10.Checked = True)
        Ui(Sub() f.radTerm4.Checked = True)
        ' radPack1 adds "TR" as for the other capacitors; a waffle pack adds nothing.
        Ui(Sub() f.radPack1.Checked = True)
        Assert.Equal("SQCA1A101KATTR", Ui(Function() f.FENVINIXPartNumberFINAL.Text))
        Ui(Sub() f.radPack3.Checked = True)
        Assert.Equal("SQCA1A101KAT", Ui(Function() f.FENVINIXPartNumberFINAL.Text))
        Assert.Equal("K = +-10%", Ui(Function() f.curTol))
        Assert.Equal("T = 100% Tin (Standard)", Ui(Function() f.curTerm))
        Assert.Equal("6A = Waffle Pack Unmarked", Ui(Function() f.curPack))
    End Sub

    <Fact>
    Public Sub USeriesChainGivesPartSrfAndLdOrderCode()
        ' The SQ Series' termination T, chosen before a part, is cleared as U Series is chosen.
        Ui(Sub() App().AccuLToolStripMenuItem.PerformClick())
        Ui(Sub() App().radTerm4.Checked = True)
        Dim f = Pick(Function(x) x.USeriesToolStripMenuItem, "0805", "1R0 = 1.0pF", "A = NP0")
        Assert.Equal("FENVINIX Component Simulator: U Series Capacitors", Ui(Function() f.Text))
        Assert.Equal("2 = 200V", Ui(Function() f.selVoltage.Text))
        Assert.Equal("08052A1R0", Ui(Function() f.FENVINIXPartNumber.Text))
        Assert.Equal("6786", Ui(Function() f.SRFval.Text))
        ' 1.0 pF offers P to C, but U Series never P, Q or A.
        Assert.False(Ui(Function() f.radTol3.Enabled))
        Assert.True(Ui(Function() f.radTol4.Enabled))

        Ui(Sub() f.radTol4.Checked = True)
        Ui(Sub() f.radTerm3.Checked = True)
        Ui(Sub() f.radPack1.Checked = True)
        Assert.Equal("LD052A1R0BASTR", Ui(Function() f.FENVINIXPartNumberFINAL.Text))
        Assert.Equal("B = +-0.1 pF", Ui(Function() f.curTol))
        Assert.Equal("S = Nickel / Lead Free Solder Coat", Ui(Function() f.curTerm))
        Assert.Equal("TR = Tape and Reel", Ui(Function() f.curPack))
    End Sub

    <Fact>
    Public Sub AnotherFamilyStartsWithNoPart()
        Dim f = Pick(Function(x) x.AccuPToolStripMenuItem1, "0603", "100 = 10pF", "A = NP0")
        Ui(Sub() f.radTol8.Checked = True)
        Ui(Sub() f.radTerm2.Checked = True)
        Ui(Sub() f.radPack1.Checked = True)
        Ui(Sub() f.View2.SelectedItem = "ESR vs FREQ (x,y)")

        Ui(Sub() f.AccuLToolStripMenuItem.PerformClick())
        Assert.Equal({"None Selected", "None Selected", ""}, Ui(Function() {f.FENVINIXPartNumberFINAL.Text, f.FENVINIXPartNumber.Text, f.SRFval.Text}))
        Assert.Equal(New Object() {Nothing, Nothing, Nothing}, Ui(Function() New Object() {f.curTol, f.curTerm, f.curPack}))
        Assert.Equal(New String() {Nothing, Nothing, Nothing}, Ui(Function() {f.SpecHyperlink, f.PadHyperlink, f.S2PHyperlink}))
        ' Neither pane 2's curve nor an output chosen before a part shows the Accu-P part.
        Assert.Throws(Of ArgumentOutOfRangeException)(Function() f.PictureBox2a.Series(2).XValues.Value(0))
        Ui(Sub() f.View1.SelectedItem = "Q vs FREQ (x,y)")
        Assert.Throws(Of ArgumentOutOfRangeException)(Function() f.PictureBox1.Series(2).XValues.Value(0))
        Assert.Equal({"", ""}, Ui(Function() {f.TextBox5.Text, f.CurS11.Text}))
    End Sub

    <Fact>
    Public Sub ChosenOutputFillsItsPaneFromTheSParameters()
        Dim f = Pick(Function(x) x.AccuLToolStripMenuItem, "SQCA", "101 = 100pF", "A = NP0")
        Ui(Sub() f.View1.SelectedItem = "S12/S21 vs FREQ (x,y)")

        ' tblSParam, SQCA1A101, S12.
        Dim mhz() As Double = {20, 50, 100, 200, 500, 1000}
        Dim dB() As Double = {-2.1308, -0.4196, -0.1096, -0.0291, -0.0075, -0.0059}
        Dim s = Ui(Function() f.PictureBox1.Series(2))
        For i As Integer = 0 To 5
            Assert.Equal(mhz(i), Ui(Function() s.XValues.Value(i)))
            Assert.Equal(dB(i), Ui(Function() s.YValues.Value(i)))
        Next
        Assert.Throws(Of ArgumentOutOfRangeException)(Function() s.XValues.Value(6))
        Assert.Equal("dB", Ui(Function() f.PictureBox1.Axes.Left.Title.Caption))
        ' The slider spans the data and starts in the middle.
        Assert.Equal(20, Ui(Function() f.FreqBar1.Minimum))
        Assert.Equal(1000, Ui(Function() f.FreqBar1.Maximum))
        Assert.Equal("510", Ui(Function() f.selFREQ.Text))
    End Sub

    <Fact>
    Public Sub ReadoutsAtATypedFrequencyFollowTheModelAndSParameters()
        Dim f = Pick(Function(x) x.USeriesToolStripMenuItem, "0805", "220 = 22pF", "A = NP0")
        Ui(Sub() f.View3.SelectedItem = "ESR vs FREQ (x,y)")
        Ui(Sub() f.selFREQ.Text = "140")

        ' 08052A220: Ind1 0.55 nH, C1MHz 22 pF, ESR and Q from CalcQ1 800, ESRatSRF 120, SRF 1447
        ' on 20 MHz x 10^(k/10), interpolated at 140; current limited by 2.2 W (0805) at 200 V.
        Assert.Equal(140, Ui(Function() f.FreqBar1.Value))
        Assert.Equal("0.0418", Ui(Function() f.TextBox5.Text))
        Assert.Equal("1246.6212", Ui(Function() f.CurQ.Text))
        Assert.Equal("51.1899", Ui(Function() f.TextBox7.Text))
        Assert.Equal("0.55", Ui(Function() f.TextBox6.Text))
        Assert.Equal("22.2079", Ui(Function() f.EffCapval.Text))
        Assert.Equal("pF", Ui(Function() f.Label14.Text))
        Assert.Equal("7.2548", Ui(Function() f.CurS21.Text))
        Assert.Equal("A RMS at 140 MHz", Ui(Function() f.ImaxUnits.Text))
        ' tblSParam S11 and S12 between 100 and 200 MHz.
        Assert.Equal("-6.6093", Ui(Function() f.CurS11.Text))
        Assert.Equal("-1.2970", Ui(Function() f.CurS12.Text))
    End Sub

    <Fact>
    Public Sub StepPastTheSliderEndLeavesTheReadouts()
        Dim f = Pick(Function(x) x.AccuPToolStripMenuItem1, "0603", "100 = 10pF", "A = NP0")
        Ui(Sub() f.View3.SelectedItem = "Impedance vs FREQ (x,y)")
        ' The last point is 20 x 10^1.7 = 1002.4 MHz, so the slider ends at 1002.
        Assert.Equal(1002, Ui(Function() f.FreqBar1.Maximum))

        Ui(Sub() f.selFREQ.Text = "1001")
        Ui(Sub() f.FreqUp.PerformClick())
        Assert.Equal("1002", Ui(Function() f.selFREQ.Text))
        Dim shown As Func(Of String()) = Function() {f.TextBox5.Text, f.CurQ.Text, f.TextBox7.Text, f.EffCapval.Text, f.CurS21.Text, f.CurS11.Text, f.selFREQ.Text, CStr(f.FreqBar1.Value)}
        Dim atEnd() As String = Ui(shown)
        Assert.DoesNotContain("", atEnd)

        Ui(Sub() f.FreqUp.PerformClick())
        Ui(Sub() f.FreqUpTen.PerformClick())
        Assert.Equal(atEnd, Ui(shown))

        ' The same at the low end (20): 25 - 10 is past it, 25 - 1 is not.
        Ui(Sub() f.selFREQ.Text = "25")
        Dim atLow() As String = Ui(shown)
        Ui(Sub() f.FreqDownten.PerformClick())
        Assert.Equal(atLow, Ui(shown))
        Ui(Sub() f.FreqDown.PerformClick())
        Assert.Equal("24", Ui(Function() f.selFREQ.Text))
    End Sub

End Class
