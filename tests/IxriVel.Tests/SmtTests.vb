''' <summary>
''' The surface mount series as a user goes through it: the "K" part, the K tolerance and X
''' termination, the ESR chart from the part's per-frequency rows and the readouts in nF.
''' Expected values come from src/Datafiles/IxriVelSMT.sql (tblSweep, tblSParam, FENVINIX_Caps).
''' </summary>
<Collection("Program")>
Public Class SmtTests

    <Fact>
    Public Sub ChainGivesKPartAndOrderCodeWithTol12AndTerm5()
        Dim f = Pick(Function(x) x.SMTToolStripMenuItem, "0805", "102 = 1000pF", "C = X7R")
        Assert.Equal("FENVINIX Component Simulator: Surface Mount Series Capacitors", Ui(Function() f.Text))
        Assert.Equal("5 = 50V", Ui(Function() f.selVoltage.Text))
        Assert.Equal("08055C102K", Ui(Function() f.FENVINIXPartNumber.Text))
        Assert.Equal("08055C102K", Ui(Function() f.FENVINIXPartNumberFINAL.Text))
        Assert.Equal("215", Ui(Function() f.SRFval.Text))
        ' Dielectric C: K tolerance and the X termination, not T.
        Assert.True(Ui(Function() f.radTol12.Visible))
        Assert.True(Ui(Function() f.RadTerm5.Visible))
        Assert.False(Ui(Function() f.radTerm2.Visible))

        Ui(Sub() f.radTol12.Checked = True)
        Assert.Equal("08055C102KA", Ui(Function() f.FENVINIXPartNumberFINAL.Text))
        Ui(Sub() f.RadTerm5.Checked = True)
        Assert.Equal("08055C102KAX", Ui(Function() f.FENVINIXPartNumberFINAL.Text))
        Assert.Equal("K = +-10%", Ui(Function() f.curTol))
        Assert.Equal("X = FLEXITERM with 5% min Lead", Ui(Function() f.curTerm))
    End Sub

    <Fact>
    Public Sub NpoKThenTKeepsTheKAndTheReel()
        Dim f = Pick(Function(x) x.SMTToolStripMenuItem, "0805", "101 = 100pF", "A = NP0")
        Assert.Equal("08051A101K", Ui(Function() f.FENVINIXPartNumber.Text))
        ' Dielectric A: the W and T terminations.
        Assert.True(Ui(Function() f.radTerm2.Visible))

        Ui(Sub() f.radTol12.Checked = True)
        Ui(Sub() f.radTerm2.Checked = True)
        Assert.Equal("08051A101KAT", Ui(Function() f.FENVINIXPartNumberFINAL.Text))
        Assert.Equal("T = Nickel / High Temp Solder Coat", Ui(Function() f.curTerm))
        ' The reel adds the "TR" the termination handlers build for radPack1.
        Ui(Sub() f.radPack1.Checked = True)
        Assert.Equal("08051A101KATTR", Ui(Function() f.FENVINIXPartNumberFINAL.Text))
    End Sub

    <Fact>
    Public Sub AnotherValueStartsWithNoChoices()
        Dim f = Pick(Function(x) x.SMTToolStripMenuItem, "0805", "101 = 100pF", "A = NP0")
        Ui(Sub() f.radTol5.Checked = True)
        Ui(Sub() f.radTerm1.Checked = True)
        Ui(Sub() f.radPack1.Checked = True)
        Assert.Equal("08051A101CAWTR", Ui(Function() f.FENVINIXPartNumberFINAL.Text))

        ' 1000 pF X7R: C, W and the reel are no longer chosen, so choosing them again builds its code.
        Ui(Sub() f.selCap.SelectedItem = "102 = 1000pF")
        Ui(Sub() f.selTemp.SelectedItem = "C = X7R")
        Assert.False(Ui(Function() f.radTol5.Checked Or f.radTerm1.Checked Or f.radPack1.Checked))
        Assert.Equal({Nothing, Nothing, Nothing}, Ui(Function() {f.curTol, f.curTerm, f.curPack}))
        Ui(Sub() f.radTol5.Checked = True)
        Ui(Sub() f.radTerm1.Checked = True)
        Ui(Sub() f.radPack1.Checked = True)
        Assert.Equal("08055C102CAWTR", Ui(Function() f.FENVINIXPartNumberFINAL.Text))
    End Sub

    <Fact>
    Public Sub EsrOutputIsDrawnFromThePerFrequencyRows()
        Dim f = Pick(Function(x) x.SMTToolStripMenuItem, "0805", "102 = 1000pF", "D = X5R")
        Assert.Equal("08055D102K", Ui(Function() f.FENVINIXPartNumber.Text))
        ' An S-parameter part, but this family has no current column.
        Assert.Contains("S11/S22 vs FREQ (smith)", Ui(Function() f.View2.Items.Cast(Of Object)().ToArray()))
        Assert.DoesNotContain("Current vs FREQ (x,y)", Ui(Function() f.View2.Items.Cast(Of Object)().ToArray()))

        Ui(Sub() f.View2.SelectedItem = "ESR vs FREQ (x,y)")
        ' tblSweep, 08055D102K, from qryGetPART's first row on.
        Dim mhz() As Double = {20, 30, 50, 70, 100, 140, 180}
        Dim esr() As Double = {0.11378, 0.12692, 0.15359, 0.17755, 0.20905, 0.24527, 0.27697}
        Dim s = Ui(Function() f.PictureBox2a.Series(2))
        For i As Integer = 0 To 6
            Assert.Equal(mhz(i), Ui(Function() s.XValues.Value(i)))
            Assert.Equal(esr(i), Ui(Function() s.YValues.Value(i)))
        Next
        Assert.Throws(Of ArgumentOutOfRangeException)(Function() s.XValues.Value(7))
        ' Whole numbers around the data.
        Assert.Equal(0.0, Ui(Function() f.PictureBox2a.Axes.Left.Minimum))
        Assert.Equal(1.0, Ui(Function() f.PictureBox2a.Axes.Left.Maximum))
    End Sub

    <Fact>
    Public Sub ReadoutsAtAFrequencyShowTheCapacitanceInNf()
        Dim f = Pick(Function(x) x.SMTToolStripMenuItem, "0805", "102 = 1000pF", "D = X5R")
        Ui(Sub() f.View3.SelectedItem = "Q vs FREQ (x,y)")
        Ui(Sub() f.selFREQ.Text = "42")

        ' Between the 30 and 50 MHz rows; Ind1 0.55 nH and C1MHz 1000 pF give 1039.8 pF.
        Assert.Equal("0.1429", Ui(Function() f.TextBox5.Text))
        Assert.Equal("28.1532", Ui(Function() f.CurQ.Text))
        Assert.Equal("3.6471", Ui(Function() f.TextBox7.Text))
        Assert.Equal("0.55", Ui(Function() f.TextBox6.Text))
        Assert.Equal("1.0398", Ui(Function() f.EffCapval.Text))
        Assert.Equal("nF", Ui(Function() f.Label14.Text))
        Assert.Equal("-28.5393", Ui(Function() f.CurS11.Text))
        Assert.Equal("-0.0195", Ui(Function() f.CurS12.Text))
    End Sub

    <Fact>
    Public Sub OnlyTheValuesTolerancesAreEnabledAfterAnotherFamily()
        Dim f As IxriVel.Form1 = App()
        ' LGA's command enables tolerances P to D; 1000 pF X7R offers only K.
        Ui(Sub() f.LGAToolStripMenuItem.PerformClick())
        f = Pick(Function(x) x.SMTToolStripMenuItem, "0805", "102 = 1000pF", "C = X7R")
        Assert.Equal({True, True, True}, Ui(Function() {f.radTol6.Visible, f.radTol8.Visible, f.radTol12.Visible}))
        Assert.Equal({False, False, True}, Ui(Function() {f.radTol6.Enabled, f.radTol8.Enabled, f.radTol12.Enabled}))
    End Sub

End Class
