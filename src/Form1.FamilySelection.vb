Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Blanks the readouts a previous part left in the Simulated Data and coupler result boxes, and
    ''' the frequency they were read at, so the next view's frequency reads the new part. The
    ''' selections, the part number and its SRF lookup stay, so running it twice in a row changes
    ''' nothing more.
    ''' </summary>
    Private Sub ResetVals()
        EffCapval.Text = "" : TextBox5.Text = "" : TextBox6.Text = "" : TextBox7.Text = ""
        CurS11.Text = "" : CurS12.Text = "" : CurS21.Text = "" : CurS22.Text = "" : CurQ.Text = "" : CurESR.Text = ""
        txtCpl.Text = "" : txtIL.Text = "" : txtRL.Text = "" : txtIs.Text = "" : txtDir.Text = ""
        selFREQ.Text = ""
    End Sub

    ''' <summary>
    ''' Switches the form to a capacitor or inductor family as the SQ Series command does, with the
    ''' base tolerance, termination and packaging texts: reconnects to the family's database,
    ''' reloads the sizes, clears every choice and shows the capacitor layout.
    ''' </summary>
    Private Sub SelectCapFamily(ByVal chip As String, ByVal title As String, ByVal dbFile As String, ByVal sender As System.Object, ByVal e As System.EventArgs)

        ResetVals()

        View1.Text = "Select Output" : View2.Text = "Select Output" : View3.Text = "Select Output"

        CplStartFreq.Visible = False
        GroupBox2.Visible = False : GroupBox4.Visible = True
        OpenFamily(chip, title, dbFile)
        selVoltage.Items.Clear() : selTemp.Items.Clear() : selTolerance.Items.Clear()
        selSize.Text = "" : selVoltage.Text = "" : selTemp.Text = "" : selTolerance.Text = ""

        ' The base tolerance texts P to M, all hidden, and the base row positions.
        ProductSelectionToolStripMenuItem_Click(sender, e)
        radTol1.Visible = True : radTol2.Visible = True : radTol3.Visible = True
        radTol4.Visible = True : radTol5.Visible = True : radTol6.Visible = True
        radTol7.Visible = True : radTol8.Visible = True : radTol9.Visible = True
        GroupBox7.Visible = True : Label10.Visible = True

        Label25.Text = "Termination" : Label26.Text = "Packaging"
        radTerm1.Text = "W = Nickel / Solder Coat"
        radTerm2.Text = "T = Nickel / High Temp Solder Coat"
        radTerm3.Text = "S = Nickel / Lead Free Solder Coat"
        radTerm1.Visible = True : radTerm2.Visible = True : radTerm3.Visible = True
        radTerm1.Enabled = True : radTerm2.Enabled = True : radTerm3.Enabled = True
        radPack1.Text = "TR = Tape and Reel"
        radPack2.Visible = False : radPack3.Visible = False : radPack4.Visible = False

        radTol1.Checked = False : radTol2.Checked = False : radTol3.Checked = False
        radTol4.Checked = False : radTol5.Checked = False : radTol6.Checked = False
        radTol7.Checked = False : radTol8.Checked = False : radTol9.Checked = False
        RadTol10.Checked = False : RadTol11.Checked = False : radTol12.Checked = False

        radTerm1.Checked = False : radTerm2.Checked = False : radTerm3.Checked = False
        radTerm4.Checked = False : RadTerm5.Checked = False : radPack1.Checked = False
        radPack2.Checked = False : radPack3.Checked = False : radPack4.Checked = False

        selChip_SelectedIndexChanged(sender, e)

        SizeBox1.Text = "Normal"
        SizeBox1.Visible = True : View1.Visible = True : PictureBox1.Width = 378 : PictureBox1.Height = 273
        SizeBox3.Visible = True : View3.Visible = True : PictureBox3.Visible = True
        View2.Visible = True : PictureBox2a.Visible = True

        Label11.Visible = True : Label18.Visible = True : Label8.Visible = True
        selCap.Visible = True : selTemp.Visible = True : selVoltage.Visible = True

        PictureBox1.Series(0).Visible = False : PictureBox1.Series(1).Visible = False
        PictureBox1.Series(2).Visible = False : PictureBox1.Series(3).Visible = False
        PictureBox1.Series(4).Visible = False : PictureBox1.Series(5).Visible = False
        PictureBox1.Series(6).Visible = False

        PictureBox3.Series(0).Visible = False : PictureBox3.Series(1).Visible = False
        PictureBox3.Series(2).Visible = False : PictureBox3.Series(3).Visible = False
        PictureBox3.Series(4).Visible = False
        PictureBox1.Axes.Right.Title.Visible = False

        CplLegend.Visible = False

        Label11.Text = "Cap (pF)"
        selCap.Visible = True : Label2.Visible = True
        Label3.Visible = True : Label4.Visible = True : Label19.Visible = True : Label21.Visible = True
        Label14.Visible = True : Label15.Visible = True
        ImaxUnits.Visible = True : EffCapval.Visible = True : TextBox5.Visible = True
        TextBox6.Visible = True : CurS21.Visible = True : Label5.Text = "Z" : Label29.Text = "Ohms"

    End Sub

    Private Sub AccuPToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AccuPToolStripMenuItem1.Click
        SelectCapFamily("Accu-P RF Capacitors", "FENVINIX Component Simulator: Accu-P RF Capacitors", "C:\FENVINIX\Datafiles\IxriVel.mdb", sender, e)
    End Sub

    Private Sub USeriesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles USeriesToolStripMenuItem.Click
        SelectCapFamily("U Series Capacitors", "FENVINIX Component Simulator: U Series Capacitors", "C:\FENVINIX\Datafiles\IxriVelU.mdb", sender, e)
    End Sub

    ''' <summary>
    ''' Surface mount series: the value, dielectric and voltage handlers decide which tolerance and
    ''' termination buttons show; only radTol12 needs its caption here.
    ''' </summary>
    Private Sub SMTToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SMTToolStripMenuItem.Click
        SelectCapFamily("Surface Mount Series Capacitors", "FENVINIX Component Simulator: Surface Mount Series Capacitors", "C:\FENVINIX\Datafiles\IxriVelSMT.mdb", sender, e)
        radTol12.Text = "K = +-10%"
    End Sub

    ''' <summary>
    ''' Inductors: the part is size and value only, so the dielectric and voltage rows are hidden.
    ''' The readouts show Q and L in nH, and the views offer the outputs the inductor code draws.
    ''' </summary>
    Private Sub InductorsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles InductorsToolStripMenuItem.Click
        SelectCapFamily("Inductors", "FENVINIX Component Simulator: Inductors", "C:\FENVINIX\Datafiles\IxriVelInd.mdb", sender, e)

        Label11.Text = "Inductance (nH)"
        selTemp.Visible = False : selVoltage.Visible = False : Label18.Visible = False : Label8.Visible = False
        ' The value's size and band (selCap) show the tolerances that apply.
        radTol4.Visible = False : radTol5.Visible = False : radTol6.Visible = False
        radTol8.Visible = False : radTol9.Visible = False
        radTol3.Text = "A = +-0.05 nH" : radTol4.Text = "B = +-0.1 nH"
        radTol5.Text = "C = +-0.2 nH" : radTol6.Text = "D = +-0.5 nH"
        radTerm2.Text = "S = Nickel / Lead Free Solder Coat"
        radTerm3.Visible = False
        CurQ.Visible = True : Label24.Visible = True : Label5.Text = "L" : Label29.Text = "nH"
        ' Only Q, L, S11 and S12 are read for an inductor: the capacitor readouts are hidden.
        Label2.Visible = False : EffCapval.Visible = False : Label14.Visible = False
        Label3.Visible = False : TextBox5.Visible = False : Label19.Visible = False
        Label4.Visible = False : TextBox6.Visible = False : Label15.Visible = False
        Label21.Visible = False : CurS21.Visible = False : ImaxUnits.Visible = False

        Dim views() As String = {"L vs FREQ (x,y)", "Q vs FREQ (x,y)", "S11/S22 vs FREQ (smith)", "S12/21 vs FREQ (smith)", "S11/S22 vs FREQ (x,y)", "S12/S21 vs FREQ (x,y)"}
        View1.Items.Clear() : View2.Items.Clear() : View3.Items.Clear()
        View1.Items.AddRange(views) : View2.Items.AddRange(views) : View3.Items.AddRange(views)
    End Sub

    ''' <summary>
    ''' Switches to a coupler or filter family as the 3dB command does; then sets the labels of the
    ''' readouts and the legend this family's results use.
    ''' </summary>
    Private Sub HighDirectivityToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HighDirectivityToolStripMenuItem.Click
        SelectCouplerFamily("Couplers", "FENVINIX Component Simulator: Couplers", "C:\FENVINIX\Datafiles\IxriVelCpl.mdb", sender, e)
        Label34.Text = "Coupling" : Label33.Text = "Insertion Loss" : Label32.Text = "Return Loss" : Label31.Text = "Isolation"
        Label37.Visible = True : txtDir.Visible = True
        Label38.Text = "----  Insertion Loss" : Label39.Text = "----  Coupling Factor"
        Label41.Text = "----  Return Loss" : Label40.Text = "----  Isolation"
    End Sub

    Private Sub FiltersToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FiltersToolStripMenuItem.Click
        SelectCouplerFamily("Low Pass Filters", "FENVINIX Component Simulator: Low Pass Filter", "C:\FENVINIX\Datafiles\IxriVelLPF.mdb", sender, e)
        Label34.Text = "Attenuation 2xf" : Label33.Text = "Attenuation 3xf"
        Label32.Visible = False : Label31.Visible = False : txtRL.Visible = False : txtIs.Visible = False
        Label39.Text = "----  S11" : Label40.Text = "----  S21"
        Label41.Visible = False : Label38.Visible = False
    End Sub

    ''' <summary>
    ''' The 3dB command's set-up under another family's title and database: the coupler result
    ''' block, the centre frequency and a -60 to 0.1 dB chart.
    ''' </summary>
    Private Sub SelectCouplerFamily(ByVal chip As String, ByVal title As String, ByVal dbFile As String, ByVal sender As System.Object, ByVal e As System.EventArgs)
        DBToolStripMenuItem_Click(sender, e)
        OpenFamily(chip, title, dbFile)
    End Sub

    ''' <summary>
    ''' Makes the family current: its chip type, title and database, reconnected, and the sizes
    ''' from its saved query qry_SizeSelect.
    ''' </summary>
    Private Sub OpenFamily(ByVal chip As String, ByVal title As String, ByVal dbFile As String)
        selChip.Text = chip
        Me.Text = title
        CurDBval = dbFile
        ObjConnection.Close()
        strConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0; Data Source=" & dbFile & ";"
        ObjConnection = New OleDb.OleDbConnection(strConnectionString)
        ObjConnection.Open()

        Dim mReader As OleDb.OleDbDataReader
        Dim objCommand As New OleDb.OleDbCommand("SELECT qry_SizeSelect.[Size] as Sval FROM(qry_SizeSelect) ", ObjConnection)
        mReader = objCommand.ExecuteReader()
        selSize.Items.Clear()
        Do While mReader.Read()
            selSize.Items.Add(mReader("Sval").ToString)
        Loop
        mReader.Close()
        objCommand.Dispose()
    End Sub

End Class
