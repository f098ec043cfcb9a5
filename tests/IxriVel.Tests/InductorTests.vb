''' <summary>
''' Product Selection > Inductors: size and value give the part, its tolerances and order code; Q and L
''' come from the part's cubic fits in frequency.
''' </summary>
<Collection("Program")>
Public Class InductorTests

    Private Sub Choose(ByVal f As IxriVel.Form1, ByVal size As String, ByVal value As String)
        Ui(Sub() f.InductorsToolStripMenuItem.PerformClick())
        Ui(Sub() f.selSize.SelectedItem = size)
        Ui(Sub() f.selCap.SelectedItem = value)
    End Sub

    ''' <summary>Which of tolerance buttons 1 to 9 are shown.</summary>
    Private Function Offered(ByVal f As IxriVel.Form1) As Boolean()
        Return Ui(Function() {f.radTol1.Visible, f.radTol2.Visible, f.radTol3.Visible, f.radTol4.Visible, f.radTol5.Visible, f.radTol6.Visible, f.radTol7.Visible, f.radTol8.Visible, f.radTol9.Visible})
    End Function

    <Fact>
    Public Sub ChainGivesPartNumberAndOrderCode()
        Dim f As IxriVel.Form1 = App()
        Choose(f, "0603", "100 = 10nH")
        Assert.Equal("L0603100", Ui(Function() f.FENVINIXPartNumber.Text))
        Assert.Equal("L0603100", Ui(Function() f.FENVINIXPartNumberFINAL.Text))
        Assert.Equal("5200", Ui(Function() f.SRFval.Text))
        ' 10 nH and more in 0603 offers G and J only.
        Assert.Equal({False, False, False, False, False, False, False, True, True}, Offered(f))
        Ui(Sub() f.radTol9.Checked = True)
        Assert.Equal("L0603100JG", Ui(Function() f.FENVINIXPartNumberFINAL.Text))
        Ui(Sub() f.radTerm1.Checked = True)
        Assert.Equal("L0603100JGWTR", Ui(Function() f.FENVINIXPartNumberFINAL.Text))
    End Sub

    <Fact>
    Public Sub Size0402HasItsOwnTolerancesAndOrderCode()
        Dim f As IxriVel.Form1 = App()
        Choose(f, "0402", "1R0 = 1.0nH")
        ' 1.0 nH in 0402 offers A and B.
        Assert.Equal({False, False, True, True, False, False, False, False, False}, Offered(f))
        ' Its tolerance picks termination and reel itself and gives the H...NTR code.
        Ui(Sub() f.radTol3.Checked = True)
        Assert.Equal("L04021R0AHNTR", Ui(Function() f.FENVINIXPartNumberFINAL.Text))
        Assert.True(Ui(Function() f.radTerm1.Checked And f.radPack1.Checked))
    End Sub

    <Fact>
    Public Sub EachValueStartsWithoutChoicesAndWithItsOwnTolerances()
        Dim f As IxriVel.Form1 = App()
        Choose(f, "0603", "6R8 = 6.8nH")
        Ui(Sub() f.radTol5.Checked = True)
        Ui(Sub() f.radTerm1.Checked = True)
        Assert.Equal("L06036R8CGWTR", Ui(Function() f.FENVINIXPartNumberFINAL.Text))

        ' Another value clears tolerance, termination and reel; C then gives its code.
        Ui(Sub() f.selCap.SelectedItem = "2R2 = 2.2nH")
        Assert.Equal("L06032R2", Ui(Function() f.FENVINIXPartNumberFINAL.Text))
        Assert.False(Ui(Function() f.radTol5.Checked Or f.radTerm1.Checked Or f.radTerm2.Checked Or f.radPack1.Checked))
        Ui(Sub() f.radTol5.Checked = True)
        Assert.Equal("L06032R2CG", Ui(Function() f.FENVINIXPartNumberFINAL.Text))

        ' 10 nH in 0603 offers G and J; 1.0 nH in 0402 then only A and B.
        Ui(Sub() f.selCap.SelectedItem = "100 = 10nH")
        Assert.Equal({False, False, False, False, False, False, False, True, True}, Offered(f))
        Ui(Sub() f.selSize.SelectedItem = "0402")
        Ui(Sub() f.selCap.SelectedItem = "1R0 = 1.0nH")
        Assert.Equal({False, False, True, True, False, False, False, False, False}, Offered(f))
    End Sub

    <Fact>
    Public Sub LViewAndReadoutsFollowTheCubicFits()
        Dim f As IxriVel.Form1 = App()
        Choose(f, "0805", "220 = 22nH")
        ' L0805220: L = 1.725911e-9 f^3 - 3.254772e-6 f^2 + 0.004492741 f + 20.72153, on 500..2400 MHz.
        Ui(Sub() f.View3.SelectedItem = "L vs FREQ (x,y)")
        Dim s = Ui(Function() f.PictureBox3.Series(2))
        Assert.Equal({500.0, 1450.0, 2400.0}, Ui(Function() {s.XValues.Value(0), s.XValues.Value(19), s.XValues.Value(38)}))
        Assert.Equal(22.369946375, Ui(Function() s.YValues.Value(0)), 9)
        Assert.Equal(25.654501742375, Ui(Function() s.YValues.Value(19)), 9)
        Assert.Equal(36.615615344, Ui(Function() s.YValues.Value(38)), 9)
        Assert.Throws(Of ArgumentOutOfRangeException)(Sub() s.XValues.Value(39).ToString())

        ' The slider starts half way; Q and L there, one step up, and at a typed 1200.4 (read at 1200).
        Assert.Equal({"1450", "90.2645", "25.6545"}, Ui(Function() {f.selFREQ.Text, f.CurQ.Text, f.TextBox7.Text}))
        Ui(Sub() f.FreqUp.PerformClick())
        Assert.Equal({"1451", "90.2671", "25.6604"}, Ui(Function() {f.selFREQ.Text, f.CurQ.Text, f.TextBox7.Text}))
        Ui(Sub() f.selFREQ.Text = "1200.4")
        Assert.Equal({"87.8529", "24.4083"}, Ui(Function() {f.CurQ.Text, f.TextBox7.Text}))
    End Sub

    <Fact>
    Public Sub AnotherValueRedrawsTheChosenView()
        Dim f As IxriVel.Form1 = App()
        Choose(f, "0603", "100 = 10nH")
        Ui(Sub() f.View1.SelectedItem = "L vs FREQ (x,y)")
        Ui(Sub() f.selCap.SelectedItem = "2R2 = 2.2nH")
        ' L06032R2's cubic fits, without choosing the view again.
        Dim s = Ui(Function() f.PictureBox1.Series(2))
        Assert.Equal({2.20611, 2.34998}, Ui(Function() {Math.Round(s.YValues.Minimum, 5), Math.Round(s.YValues.Maximum, 5)}))
        Assert.Equal({"1450", "46.9335", "2.2524"}, Ui(Function() {f.selFREQ.Text, f.CurQ.Text, f.TextBox7.Text}))
    End Sub

    <Fact>
    Public Sub ReadoutsAreTheInductorsOwnWithS12InDb()
        Dim f = Pick(Function(x) x.AccuPToolStripMenuItem1, "0603", "100 = 10pF", "A = NP0")
        Ui(Sub() f.View3.SelectedItem = "ESR vs FREQ (x,y)")
        Choose(f, "0603", "100 = 10nH")
        Ui(Sub() f.View3.SelectedItem = "L vs FREQ (x,y)")
        ' L0603100's S11 and S12 in dB between its 1400 and 1500 MHz rows.
        Assert.Equal({"1450", "-3.1334", "-3.0203"}, Ui(Function() {f.selFREQ.Text, f.CurS11.Text, f.CurS12.Text}))
        ' ESR, effective capacitance, inductance and Imax are a capacitor's readouts.
        Assert.Equal({False, False, False, False}, Ui(Function() {f.TextBox5.Visible, f.EffCapval.Visible, f.TextBox6.Visible, f.CurS21.Visible}))
    End Sub

End Class
