''' <summary>
''' Capacitor > Low Inductance > LGA, LICC and IDC: from size, value and dielectric to the part number
''' and order code, then the packaging choice that loads the part's circuit, chart and readouts.
''' </summary>
<Collection("Program")>
Public Class LowInductanceTests

    ''' <summary>Picks size, value and dielectric as a user does; the voltage follows by itself.</summary>
    Private Sub Choose(ByVal f As IxriVel.Form1, ByVal size As String)
        Ui(Sub() f.selSize.SelectedItem = size)
        Ui(Sub() f.selCap.SelectedItem = "104 = 100000pF")
        Ui(Sub() f.selTemp.SelectedItem = "C = X7R")
    End Sub

    ''' <summary>
    ''' Checks a packaging button. The loaders warn in a message box when the part's data is missing:
    ''' that box is closed and the test fails, rather than the run waiting on it.
    ''' </summary>
    Private Sub Pack(ByVal button As RadioButton)
        Dim done As IAsyncResult = Start(Sub() button.Checked = True)
        If done.AsyncWaitHandle.WaitOne(20000) Then App().EndInvoke(done) : Return
        Dim box As Form = WaitFor(Function(x) x.GetType().Name.Contains("MessageBox"))
        box.Invoke(New Action(Sub() box.Close()))
        Assert.Fail("the packaging choice found no part data")
    End Sub

    <Fact>
    Public Sub LgaChainGivesPartNumberAndOrderCode()
        Dim f As IxriVel.Form1 = App()
        Ui(Sub() f.LGAToolStripMenuItem.PerformClick())
        Choose(f, "0306")
        Assert.Equal("4 = 4V", Ui(Function() f.selVoltage.Text))
        ' LG22 for 0306, then voltage, dielectric and value codes; the part's SRF is looked up.
        Assert.Equal("LG224C104", Ui(Function() f.FENVINIXPartNumber.Text))
        Assert.Equal("LG224C104MAT", Ui(Function() f.FENVINIXPartNumberFINAL.Text))
        Assert.Equal("50.3", Ui(Function() f.SRFval.Text))
        ' Its one tolerance (M) and termination (T) keep the LGA order code.
        Ui(Sub() f.radTol1.Checked = True)
        Ui(Sub() f.radTerm1.Checked = True)
        Assert.Equal("LG224C104MAT", Ui(Function() f.FENVINIXPartNumberFINAL.Text))
        ' The report prints the chosen termination.
        Assert.Equal("T = Plated Ni and Sn", Ui(Function() f.curTerm))
    End Sub

    <Fact>
    Public Sub PackagingLoadsCircuitChartAndReadouts()
        Dim f As IxriVel.Form1 = App()
        Ui(Sub() f.LGAToolStripMenuItem.PerformClick())
        Choose(f, "0306")
        Pack(f.radPack1)
        Assert.Equal({"100nF", "0.05nH", "0.05nH", "0.005", "0.005"}, Ui(Function() {f.PC1.Text, f.PL1.Text, f.PL2.Text, f.PR1.Text, f.PR2.Text}))
        ' LG224C104 has S-parameters, so all seven views are offered.
        Assert.Equal(7, Ui(Function() f.View3.Items.Count))

        Ui(Sub() f.View3.SelectedItem = "Impedance vs FREQ (x,y)")
        Dim s = Ui(Function() f.PictureBox3.Series(2))
        Assert.Equal({12.0, 40.0, 0.0467, 0.0217}, Ui(Function() {s.XValues.Minimum, s.XValues.Maximum, s.YValues.Value(3), s.YValues.Value(6)}))
        ' The slider spans the chart and starts half way.
        Assert.Equal("26", Ui(Function() f.selFREQ.Text))

        ' At 28 MHz, between the 26 and 30 MHz rows: ESR, |Z| and L interpolated, and
        ' C/(1 - (2 pi f)^2 L C) with C1MHz 100000 pF and L 0.101 nH, shown in nF.
        Ui(Sub() f.selFREQ.Text = "28")
        Assert.Equal({"0.0138", "0.0418", "0.1010", "145.4773", "nF"}, Ui(Function() {f.TextBox5.Text, f.TextBox7.Text, f.TextBox6.Text, f.EffCapval.Text, f.Label14.Text}))
    End Sub

    <Fact>
    Public Sub AnotherSizesPackagingRedrawsTheChosenView()
        Dim f As IxriVel.Form1 = App()
        Ui(Sub() f.LGAToolStripMenuItem.PerformClick())
        Choose(f, "0306")
        Ui(Sub() f.radTerm1.Checked = True)
        Pack(f.radPack1)
        Ui(Sub() f.View1.SelectedItem = "ESR vs FREQ (x,y)")
        Choose(f, "0508")
        Ui(Sub() f.radTerm1.Checked = True)
        Pack(f.radPack1)
        ' LG324C104's seven rows, and its ESR at 26 MHz, without choosing the view again.
        Dim s = Ui(Function() f.PictureBox1.Series(2))
        Assert.Equal({0.008, 0.013}, Ui(Function() {s.YValues.Minimum, s.YValues.Maximum}))
        Assert.Throws(Of ArgumentOutOfRangeException)(Sub() s.XValues.Value(7).ToString())
        Assert.Equal({"26", "0.0109"}, Ui(Function() {f.selFREQ.Text, f.TextBox5.Text}))
        Assert.Equal({"T = Plated Ni and Sn", "2 = 7"" Reel / S=0.55mm max"}, Ui(Function() {f.curTerm, f.curPack}))
    End Sub

    <Fact>
    Public Sub LiccLoadsItsPartUnderTheToleranceKey()
        Dim f As IxriVel.Form1 = App()
        Ui(Sub() f.LICCRoHSToolStripMenuItem.PerformClick())
        Choose(f, "0508")
        Assert.Equal("LD174C104", Ui(Function() f.FENVINIXPartNumber.Text))
        Assert.Equal("LD174C104MAT", Ui(Function() f.FENVINIXPartNumberFINAL.Text))
        ' A tolerance turns the key into size & "XX" & value; the order code starts with the size.
        ' K, then M: M stays; M, then K: K stays.
        Ui(Sub() f.radTol1.Checked = True)
        Ui(Sub() f.radTol2.Checked = True)
        Assert.Equal({False, True}, Ui(Function() {f.radTol1.Checked, f.radTol2.Checked}))
        Assert.Equal("0508XX104", Ui(Function() f.FENVINIXPartNumber.Text))
        Ui(Sub() f.radTol1.Checked = True)
        Ui(Sub() f.radTerm1.Checked = True)
        Assert.Equal({True, False}, Ui(Function() {f.radTol1.Checked, f.radTol2.Checked}))
        Assert.Equal("0508XX104", Ui(Function() f.FENVINIXPartNumber.Text))
        Assert.Equal("05084C104KAT", Ui(Function() f.FENVINIXPartNumberFINAL.Text))
        ' The packaging then loads LD174C104's data under that key.
        Pack(f.radPack1)
        Assert.Equal({"48", "0.0045", "0.055nH"}, Ui(Function() {f.SRFval.Text, f.PR1.Text, f.PL1.Text}))
    End Sub

    <Fact>
    Public Sub IdcDrawsOnlyAfterPackaging()
        Dim f As IxriVel.Form1 = App()
        Ui(Sub() f.LICCSnPbToolStripMenuItem.PerformClick())
        Choose(f, "0612")
        ' Its single tolerance and termination are chosen for the user.
        Assert.Equal("W3L14C104", Ui(Function() f.FENVINIXPartNumber.Text))
        Assert.Equal("W3L14C104MAT", Ui(Function() f.FENVINIXPartNumberFINAL.Text))
        Assert.True(Ui(Function() f.radTol1.Checked And f.radTerm1.Checked))

        ' Choosing a view before a packaging choice only brings a note. (The list is the last
        ' family's and keeps its selection, so the other of its first two items is chosen.)
        Dim picked = Start(Sub() f.View3.SelectedIndex = If(f.View3.SelectedIndex = 0, 1, 0))
        Dim note As Form = WaitFor(Function(x) x.GetType().Name.Contains("MessageBox"))
        note.Invoke(New Action(Sub() note.Close()))
        App().EndInvoke(picked)
        Assert.False(Ui(Function() f.PictureBox3.Series(2).Visible))

        Pack(f.radPack3)
        Assert.Equal({"100nF", "0.055nH", "0.003"}, Ui(Function() {f.PC1.Text, f.PL2.Text, f.PR2.Text}))
        ' W3L14C104 has no S-parameters: four views, the inductance one from its LVal rows.
        Assert.Equal(4, Ui(Function() f.View3.Items.Count))
        Ui(Sub() f.View3.SelectedItem = "Inductance vs FREQ (x,y)")
        Dim s = Ui(Function() f.PictureBox3.Series(2))
        Assert.Equal({0.112, 0.109, 0.108}, Ui(Function() {s.YValues.Value(0), s.YValues.Value(3), s.YValues.Value(6)}))
        Assert.True(Ui(Function() s.Visible))
    End Sub

End Class
