''' <summary>
''' The chart panes and the readouts at a frequency as a user meets them: a chosen output, a new
''' part, Smith views and the slider. Expected values come from the U Series 0805 parts
''' (08052A1R0, 08052A220 in IxriVelU.sql), the SMT 0805 1000pF parts (IxriVelSMT.sql), IDC
''' (IxriVelIDC.sql) and the inductor L0603100 (IxriVelInd.sql), with the program's own formulas.
''' </summary>
<Collection("Program")>
Public Class ChartPaneTests

    <Fact>
    Public Sub NewPartRedrawsTheChosenViewAndItsReadouts()
        Dim f = Pick(Function(x) x.USeriesToolStripMenuItem, "0805", "220 = 22pF", "A = NP0")
        Ui(Sub() f.View3.SelectedItem = "ESR vs FREQ (x,y)")
        Ui(Sub() f.selCap.SelectedItem = "1R0 = 1.0pF")
        Ui(Sub() f.selTemp.SelectedItem = "A = NP0")

        ' 1.0 pF at 20 MHz: (7e7 / (2 pi 20) / CalcQ1 800 / 1 pF + ESRatSRF 120 x sqrt(20 / SRF 6786)) / 1000.
        Assert.Equal("ESR vs FREQ (x,y)", Ui(Function() f.View3.SelectedItem))
        Assert.Equal(0.70282, Ui(Function() f.PictureBox3.Series(2).YValues.Value(0)), 5)
        ' At the slider's middle, 511 MHz: the 1.0 pF model's ESR and tblSParam's S11.
        Assert.Equal({"511", "0.0603", "-0.4374"}, Ui(Function() {f.selFREQ.Text, f.TextBox5.Text, f.CurS11.Text}))
    End Sub

    <Fact>
    Public Sub SmithViewOnPane1ShowsAndSpansThePartsFrequencies()
        Dim f = Pick(Function(x) x.USeriesToolStripMenuItem, "0805", "1R0 = 1.0pF", "A = NP0")
        Ui(Sub() f.View1.SelectedItem = "S11/S22 vs FREQ (smith)")
        ' The six S11 rows of 08052A1R0 (dB, phase), from 20 to 1000 MHz.
        Dim smith = Ui(Function() f.PictureBox1.Series(0))
        Assert.True(Ui(Function() smith.Visible))
        Assert.Equal({-0.0007, -0.72}, Ui(Function() {smith.XValues.Value(0), smith.YValues.Value(0)}))
        Assert.Throws(Of ArgumentOutOfRangeException)(Function() smith.XValues.Value(6))
        Assert.Equal({20, 1000, 510}, Ui(Function() {f.FreqBar1.Minimum, f.FreqBar1.Maximum, f.FreqBar1.Value}))
        Assert.Equal("-0.4353", Ui(Function() f.CurS11.Text))
    End Sub

    <Fact>
    Public Sub SmithViewOnPane2Or3KeepsTheSliderOnThePart()
        Dim f = Pick(Function(x) x.USeriesToolStripMenuItem, "0805", "1R0 = 1.0pF", "A = NP0")
        Ui(Sub() f.View2.SelectedItem = "S12/21 vs FREQ (smith)")
        Assert.Equal({20, 1000, 510}, Ui(Function() {f.FreqBar1.Minimum, f.FreqBar1.Maximum, f.FreqBar1.Value}))
        Assert.Equal({"0.0603", "A RMS at 510 MHz"}, Ui(Function() {f.TextBox5.Text, f.ImaxUnits.Text}))

        ' L0603100's S-parameters run from 400 to 2500 MHz; Q from its cubic fit at 1450.
        Ui(Sub() f.InductorsToolStripMenuItem.PerformClick())
        Ui(Sub() f.selSize.SelectedItem = "0603")
        Ui(Sub() f.selCap.SelectedItem = "100 = 10nH")
        Ui(Sub() f.View3.SelectedItem = "S11/S22 vs FREQ (smith)")
        Assert.Equal({400, 2500, 1450}, Ui(Function() {f.FreqBar1.Minimum, f.FreqBar1.Maximum, f.FreqBar1.Value}))
        Assert.Equal("68.8106", Ui(Function() f.CurQ.Text))
        Ui(Sub() f.selFREQ.Text = "2000")
        Assert.Equal(2000, Ui(Function() f.FreqBar1.Value))
    End Sub

    <Fact>
    Public Sub Pane1OutputsSetTheSliderAndAnAxisThatHoldsThem()
        Dim f = Pick(Function(x) x.USeriesToolStripMenuItem, "0805", "1R0 = 1.0pF", "A = NP0")
        Ui(Sub() f.View1.SelectedItem = "S12/S21 vs FREQ (x,y)")
        Ui(Sub() f.View1.SelectedItem = "Current vs FREQ (x,y)")
        ' The model's points run from 20 to 20 x 10^1.7 MHz; ESR at 511 as in pane 3.
        Assert.Equal({20, 1002, 511}, Ui(Function() {f.FreqBar1.Minimum, f.FreqBar1.Maximum, f.FreqBar1.Value}))
        Assert.Equal("0.0603", Ui(Function() f.TextBox5.Text))
        Dim s = Ui(Function() f.PictureBox1.Series(2))
        Assert.InRange(Ui(Function() f.PictureBox1.Axes.Left.Minimum), Double.MinValue, Ui(Function() s.YValues.Minimum))
        Assert.InRange(Ui(Function() f.PictureBox1.Axes.Left.Maximum), Ui(Function() s.YValues.Maximum), Double.MaxValue)
    End Sub

    <Fact>
    Public Sub ReadoutsFollowANewPartAtTheSameFrequency()
        Dim f As IxriVel.Form1 = App()
        Ui(Sub() f.LICCSnPbToolStripMenuItem.PerformClick())
        Ui(Sub() f.selSize.SelectedItem = "0508")
        Ui(Sub() f.selCap.SelectedItem = "104 = 100000pF")
        Ui(Sub() f.selTemp.SelectedItem = "C = X7R")
        Ui(Sub() f.radPack3.Checked = True)
        Ui(Sub() f.View3.SelectedItem = "ESR vs FREQ (x,y)")
        Ui(Sub() f.selSize.SelectedItem = "0612")
        Ui(Sub() f.selCap.SelectedItem = "104 = 100000pF")
        Ui(Sub() f.selTemp.SelectedItem = "C = X7R")
        Ui(Sub() f.radPack2.Checked = True)
        Ui(Sub() f.View3.SelectedItem = "ESR vs FREQ (x,y)")
        ' Both parts span 12 to 40 MHz; W3L14C104's rows at 26 MHz.
        Assert.Equal({"26", "0.0083", "0.0442"}, Ui(Function() {f.selFREQ.Text, f.TextBox5.Text, f.TextBox7.Text}))
    End Sub

    <Fact>
    Public Sub LastDataPointReadsItsOwnValues()
        Dim f = Pick(Function(x) x.SMTToolStripMenuItem, "0805", "102 = 1000pF", "D = X5R")
        Ui(Sub() f.View1.SelectedItem = "ESR vs FREQ (x,y)")
        Ui(Sub() f.selFREQ.Text = "180")
        ' tblSweep and tblSParam rows of 08055D102K at 180 MHz.
        Assert.Equal({"0.277", "0.9465", "-48.3972", "-0.0241"}, Ui(Function() {f.TextBox5.Text, f.CurQ.Text, f.CurS11.Text, f.CurS12.Text}))
    End Sub

    <Fact>
    Public Sub SmtCurrentComesFromTheSizesPowerAndTheVoltage()
        Dim f = Pick(Function(x) x.SMTToolStripMenuItem, "0805", "102 = 1000pF", "C = X7R")
        Ui(Sub() f.View1.SelectedItem = "Current vs FREQ (x,y)")
        ' 0805 is rated 2.2 W; at 100 MHz sqrt(2.2 / ESR 0.17328) is below 0.707 x 5 x 50 V / |Z| 1.258.
        Assert.Equal(Math.Sqrt(2.2 / 0.17328), Ui(Function() f.PictureBox1.Series(2).YValues.Value(4)), 9)
        Ui(Sub() f.selFREQ.Text = "100")
        Assert.Equal("3.5630", Ui(Function() f.CurS21.Text))
    End Sub

End Class
