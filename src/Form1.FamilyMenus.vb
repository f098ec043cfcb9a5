' Menu handlers that switch the form between product families: 3dB couplers, LGA, LICC and IDC
' low-inductance capacitors. Each family handler works in the same order. It calls ResetVals,
' points CurDBval and the form-level ObjConnection at that family's Access file through the Jet
' OLE DB provider, and refills selSize from the saved query qry_SizeSelect. It then relabels,
' shows or hides and unchecks the tolerance, termination and packaging radio buttons, calls
' selChip_SelectedIndexChanged, and finally shows or hides the charts and readouts for that
' family. Each family handler leaves its new connection open, and
' ProductSelectionToolStripMenuItem_Click restores default tolerance texts and layout, which the
' LICC handler builds on.
Option Strict Off
Option Explicit On

Imports System.Data.OleDb

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Sets the form up for 3dB couplers: four loss traces, a center frequency box and cursor
    ''' tools, with the capacitor selectors and the extra views hidden.
    ''' </summary>
    Private Sub DBToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DBToolStripMenuItem.Click

        ' Runs first so that every family-specific setting below is applied on top of whatever it
        ' restores.
        ResetVals()
        ' Unchecks the tolerance, termination and packaging radios so that no choice made under
        ' the previous family stays selected once the texts change.
        radTol1.Checked = False
        radTol2.Checked = False
        radTol3.Checked = False
        radTol4.Checked = False
        radTol5.Checked = False
        radTol6.Checked = False
        radTol7.Checked = False
        radTol8.Checked = False
        radTol9.Checked = False
        RadTol10.Checked = False
        RadTol11.Checked = False
        radTerm1.Checked = False
        radTerm2.Checked = False
        radTerm3.Checked = False
        radTerm4.Checked = False
        radPack1.Checked = False
        radPack2.Checked = False
        radPack3.Checked = False
        radPack4.Checked = False

        ' Set before selChip_SelectedIndexChanged is called further down, so that handler runs
        ' with this family's name already in selChip.
        selChip.Text = "3dBCouplers"

        Label44.Visible = True
        Label45.Visible = True
        Me.Text = "FENVINIX Component Simulator: 3dB Couplers"
        ' Holds the same path as the connection string below; if the file moves, both must change
        ' together.
        CurDBval = "C:\FENVINIX\Datafiles\IxriVeldb.mdb"

        ' The old connection object is closed and replaced, not reused. Closing an OleDbConnection
        ' that is already closed does not throw, so this works whatever state the previous handler
        ' left it in.
        ObjConnection.Close()

        ' The Jet 4.0 provider reads .mdb files and is available only to 32-bit processes.
        strConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0; Data Source=C:\FENVINIX\Datafiles\IxriVeldb.mdb" & ";"
        ObjConnection = New OleDbConnection(strConnectionString)
        ' If the file is missing or the provider can't load, Open throws, and nothing after this
        ' line runs, because the handler has no error handling.
        ObjConnection.Open()

        Dim Ocmd As OleDbCommand  'gives read ability to db
        ' Reads the Size column of the saved query and aliases it as Sval, the name the loop below
        ' reads by.
        Ocmd = New OleDbCommand("SELECT qry_SizeSelect.[Size] as Sval FROM(qry_SizeSelect) ", ObjConnection)
        Dim odr As OleDbDataReader
        odr = Ocmd.ExecuteReader()
        Dim i As Integer

        ' i counts the rows read, so each Insert puts its row at the end and the list keeps the
        ' query's order: the first row goes to index 0, the second to 1, and so on.
        i = 0
        ' All four selectors are emptied so values from the previous family can't mix in. Only
        ' selSize is filled here; voltage, temperature and tolerance stay empty.
        selSize.Items.Clear()
        selVoltage.Items.Clear()
        selTemp.Items.Clear()
        selTolerance.Items.Clear()
        selSize.Text = ""
        selVoltage.Text = ""
        selTemp.Text = ""
        selTolerance.Text = ""
        ' If the query returns no rows, selSize stays empty.
        While odr.Read
            selSize.Items.Insert(i, odr.Item("Sval").ToString)
            i = i + 1
        End While
        ' The reader is closed before its command is disposed. The connection itself stays open
        ' after this handler.
        odr.Close()
        Ocmd.Dispose()

        ' Legend captions for the four coupler traces. They are the same quantities as the readout
        ' labels set just below.
        Label38.Visible = True
        Label41.Visible = True
        Label40.Visible = True
        Label39.Visible = True
        Label38.Text = " ---- Insertion Loss (1)"
        Label39.Text = " ---- Isolation"
        Label41.Text = " ---- Return Loss"
        Label40.Text = " ---- Insertion Loss (2)"

        Label35.Visible = True
        selFreq2.Visible = True

        FreqBar2.Visible = True
        Button5.Visible = True
        Button7.Visible = True
        Button8.Visible = True
        Button6.Visible = True
        Label36.Visible = True
        Label32.Visible = True
        Label31.Visible = True

        ' The coupler readouts show return loss and isolation; the txtDir box and its label are
        ' hidden.
        Label37.Visible = False
        txtRL.Visible = True
        txtIs.Visible = True
        txtDir.Visible = False
        Label34.Text = "Return Loss"
        Label33.Text = "Isolation"
        Label32.Text = "Insertion Loss (1)"
        Label31.Text = "Insertion Loss (2)"

        Label33.Visible = True
        Label32.Visible = True
        Label31.Visible = True

        ' The center frequency box takes the place of the capacitance selector, and Label11 is
        ' relabelled to match. The capacitor handlers set Label11 back to "Cap (pF)" and hide this
        ' box again.
        CplStartFreq.Visible = True
        Label11.Text = "Center Frequency"
        Label11.Visible = True
        ' Among the tolerance radios, only RadTol10 and RadTol11 are shown for couplers.
        radTol1.Visible = False
        radTol2.Visible = False
        RadTol10.Visible = True
        RadTol11.Visible = True
        GroupBox7.Visible = False
        Label10.Visible = False

        ' Only two terminations, L and N, are offered for couplers, reusing radTerm1 and radTerm2
        ' with new texts.
        radTerm1.Text = "L = LGA Sn90/Pb10"
        radTerm2.Text = "N = LGA Sn100"

        radTerm1.Visible = True
        radTerm2.Visible = True
        radTerm1.Enabled = True
        radTerm2.Enabled = True
        radTerm3.Visible = False
        radTerm4.Visible = False
        radPack1.Text = "TR = Tape and Reel"
        radPack2.Visible = False
        radPack3.Visible = False
        radPack4.Visible = False

        ' Called directly with this handler's own sender and e. The visibility lines after it come
        ' later, so they take effect over anything the call sets for those controls.
        selChip_SelectedIndexChanged(sender, e)

        ' Couplers have no capacitance, temperature or voltage selection, so these selectors are
        ' hidden.
        selCap.Visible = False
        selTemp.Visible = False
        selVoltage.Visible = False

        View1.Visible = False

        SizeBox1.Visible = False
        ' The same 378 by 273 chart size that each family handler in this file sets.
        PictureBox1.Width = 378
        PictureBox1.Height = 273
        SizeBox3.Visible = False
        View3.Visible = False
        PictureBox3.Visible = False
        View2.Visible = False
        Label18.Visible = False
        Label8.Visible = False
        PictureBox2a.Visible = False
        PictureBox3.Visible = True

        ' Only series 0 to 2 are hidden for couplers; the capacitor handlers hide 0 to 6 on
        ' PictureBox1 and 0 to 4 on PictureBox3, so the charts must hold at least that many
        ' series.
        PictureBox1.Series(0).Visible = False
        PictureBox1.Series(1).Visible = False
        PictureBox1.Series(2).Visible = False
        PictureBox3.Series(0).Visible = False
        PictureBox3.Series(1).Visible = False
        PictureBox3.Series(2).Visible = False
        ' Automatic is turned off so the fixed Minimum and Maximum hold. The range runs from -60
        ' dB to 0.1 dB, so a trace at 0 dB stays just inside the plot. The dB axes are linear and
        ' the frequency axes span the part's data, whatever an earlier view left.
        PictureBox1.Axes.Left.Automatic = False
        PictureBox1.Axes.Left.Minimum = -60
        PictureBox1.Axes.Left.Maximum = 0.1
        PictureBox1.Axes.Left.Logarithmic = False : PictureBox1.Axes.Right.Logarithmic = False
        PictureBox1.Axes.Bottom.Automatic = True : PictureBox1.Axes.Bottom.Logarithmic = False
        ' Unlike PictureBox1's fixed dB range, PictureBox3's vertical axis scales itself to its
        ' data.
        PictureBox3.Axes.Left.Automatic = True : PictureBox3.Axes.Left.Logarithmic = False
        PictureBox3.Axes.Bottom.Automatic = True : PictureBox3.Axes.Bottom.Logarithmic = False
        PictureBox1.Axes.Left.Title.Caption = "dB"
        PictureBox1.Axes.Bottom.Title.Caption = "MHz"
        PictureBox3.Axes.Left.Title.Caption = "dB"
        PictureBox3.Axes.Bottom.Title.Caption = "MHz"
        PictureBox1.Axes.Right.Title.Visible = False
        GroupBox4.Visible = False
        GroupBox2.Visible = True

        ' Both cursor tools are switched on for the coupler charts; the other handlers in this
        ' file leave them as they are.
        CursorTool1.Active = True
        CursorTool2.Active = True

        CplLegend.Visible = True
        ' The integer 900 becomes the text "900" through an implicit conversion, which Option
        ' Strict Off allows. This is the starting center frequency.
        CplStartFreq.Text = 900

        Exit Sub
    End Sub

    Private Sub CheckForUpdateToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim localDBRev As Integer
        Dim onlineDBRev As Integer

        ObjConnection.Close()
        strConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0; Data Source=C:\FENVINIX\Datafiles\IxriVel.mdb" & ";"
        ObjConnection = New OleDbConnection(strConnectionString)
        ObjConnection.Open()

        Dim Ocmd As OleDbCommand  'gives read ability to db
        Ocmd = New OleDbCommand("SELECT SProc_LocalRevLevel![RevLevel] as RevLevel FROM(SProc_LocalRevLevel) ", ObjConnection)
        Dim odr As OleDbDataReader
        odr = Ocmd.ExecuteReader()
        odr.Read()
        localDBRev = odr.Item("RevLevel").ToString
        Ocmd.Dispose()
        odr.Close()
        ObjConnection.Close()

        strConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0; Data Source=ftp://ftp.booking.example/webroot/onlinebooking/SpiMicRevLevel.mdb" & ";"
        ObjConnection = New OleDbConnection(strConnectionString)
        ObjConnection.Open()

        Dim OnlineCmd As OleDbCommand  'gives read ability to db
        OnlineCmd = New OleDbCommand("SELECT tblRevLevel![RevLevel] as RevLevel FROM(tblRevLevel) ", ObjConnection)
        Dim odr2 As OleDbDataReader
        odr2 = OnlineCmd.ExecuteReader()
        odr2.Read()
        onlineDBRev = odr2.Item("RevLevel").ToString
        OnlineCmd.Dispose()
        odr2.Close()
        ObjConnection.Close()

        MsgBox("Online Rev: " & onlineDBRev & ", Local Rev: " & localDBRev & ".")
    End Sub

    ''' <summary>
    ''' Sets the form up for the LGA capacitors in the same order as the coupler handler, but it
    ''' offers only tolerance M, termination T and two packaging reels.
    ''' </summary>
    Private Sub LGAToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LGAToolStripMenuItem.Click
        ResetVals()

        ' Each view selector goes back to its prompt text so that no output chosen under an
        ' earlier family stays shown.
        View1.Text = "Select Output"
        View2.Text = "Select Output"
        View3.Text = "Select Output"

        ' The reverse of the coupler setup: the center frequency box and GroupBox2 are hidden,
        ' GroupBox4 is shown, and Label11 is a capacitance label again.
        CplStartFreq.Visible = False
        Label11.Text = "Cap (pF)"
        GroupBox2.Visible = False
        GroupBox4.Visible = True
        ' Label21, CurS21 and ImaxUnits are hidden for this family.
        Label21.Visible = False
        CurS21.Visible = False
        ImaxUnits.Visible = False

        selChip.Text = "Low Inductance - LGA"

        Me.Text = "FENVINIX Component Simulator: Low Inductance Series Capacitors - LGA"
        CurDBval = "C:\FENVINIX\Datafiles\IxriVelLGA.mdb"

        ObjConnection.Close()

        strConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0; Data Source=C:\FENVINIX\Datafiles\IxriVelLGA.mdb" & ";"
        ObjConnection = New OleDbConnection(strConnectionString)
        ObjConnection.Open()

        Dim Ocmd As OleDbCommand  'gives read ability to db
        Ocmd = New OleDbCommand("SELECT qry_SizeSelect.[Size] as Sval FROM(qry_SizeSelect) ", ObjConnection)
        Dim odr As OleDbDataReader
        odr = Ocmd.ExecuteReader()
        Dim i As Integer

        i = 0
        selSize.Items.Clear()
        selVoltage.Items.Clear()
        selTemp.Items.Clear()
        selTolerance.Items.Clear()
        selSize.Text = ""
        selVoltage.Text = ""
        selTemp.Text = ""
        selTolerance.Text = ""
        While odr.Read
            selSize.Items.Insert(i, odr.Item("Sval").ToString)
            i = i + 1
        End While
        odr.Close()
        Ocmd.Dispose()

        ' radTol1 is given the text M here, so what it stands for depends on which handler ran
        ' last: M here and in the IDC handler, K in the LICC handler, and P after
        ' ProductSelectionToolStripMenuItem_Click.
        radTol1.Visible = True
        radTol1.Text = "M = +-20%"
        radTol2.Visible = False
        radTol3.Visible = False
        radTol4.Visible = False
        radTol5.Visible = False
        radTol6.Visible = False
        radTol7.Visible = False
        radTol12.Visible = False
        radTol8.Visible = False
        radTol9.Visible = False
        RadTol10.Visible = False
        RadTol11.Visible = False
        ' The Enabled flags only matter once a radio is shown again. Here only radTol1 is visible.
        radTol1.Enabled = True
        radTol2.Enabled = True
        radTol3.Enabled = True
        radTol4.Enabled = True
        radTol5.Enabled = True
        radTol6.Enabled = True
        radTol7.Enabled = False
        radTol8.Enabled = False
        radTol9.Enabled = False
        RadTol10.Enabled = False
        RadTol11.Enabled = False
        radTol12.Enabled = True
        GroupBox7.Visible = True
        Label10.Visible = True
        Label25.Text = "Termination"
        ' radTerm2 is given the gold-plated text but stays hidden, so T is the only termination
        ' offered.
        radTerm1.Text = "T = Plated Ni and Sn"
        radTerm2.Text = "7 = Gold Plated"
        radTerm1.Visible = True
        radTerm2.Visible = False
        radTerm3.Visible = False
        radTerm4.Visible = False
        RadTerm5.Visible = False
        Label26.Text = "Packaging / Thickness"
        ' The doubled quote inside the string produces one literal quote character, so the text
        ' reads as 7" Reel.
        radPack1.Text = "2 = 7"" Reel / S=0.55mm max"
        radPack2.Text = "4 = 13"" Reel / S=0.55mm max"
        radPack2.Visible = True
        radPack3.Visible = False
        radPack4.Visible = False

        ' The checks are cleared after the relabelling and before selChip_SelectedIndexChanged
        ' runs, so that handler sees no tolerance, termination or packaging selected.
        radTol1.Checked = False
        radTol2.Checked = False
        radTol3.Checked = False
        radTol4.Checked = False
        radTol5.Checked = False
        radTol6.Checked = False
        radTol7.Checked = False
        radTol8.Checked = False
        radTol9.Checked = False
        RadTol10.Checked = False
        RadTol11.Checked = False
        radTerm1.Checked = False
        radTerm2.Checked = False
        radTerm3.Checked = False
        radTerm4.Checked = False
        radPack1.Checked = False
        radPack2.Checked = False
        radPack3.Checked = False
        radPack4.Checked = False

        selChip_SelectedIndexChanged(sender, e)

        ' SizeBox1 starts at "Normal", which matches the 378 by 273 chart size set just below.
        SizeBox1.Text = "Normal"
        SizeBox1.Visible = True
        View1.Visible = True
        PictureBox1.Width = 378
        PictureBox1.Height = 273
        SizeBox3.Visible = True
        View3.Visible = True
        PictureBox3.Visible = True
        View2.Visible = True
        PictureBox2a.Visible = True

        Label11.Visible = True
        Label18.Visible = True
        Label8.Visible = True
        selCap.Visible = True
        selTemp.Visible = True
        selVoltage.Visible = True

        ' All seven PictureBox1 series and all five PictureBox3 series start hidden for capacitor
        ' families.
        PictureBox1.Series(0).Visible = False
        PictureBox1.Series(1).Visible = False
        PictureBox1.Series(2).Visible = False
        PictureBox1.Series(3).Visible = False
        PictureBox1.Series(4).Visible = False
        PictureBox1.Series(5).Visible = False
        PictureBox1.Series(6).Visible = False
        PictureBox3.Series(0).Visible = False
        PictureBox3.Series(1).Visible = False
        PictureBox3.Series(2).Visible = False
        PictureBox3.Series(3).Visible = False
        PictureBox3.Series(4).Visible = False
        PictureBox1.Axes.Right.Title.Visible = False
        CplLegend.Visible = False
        Label11.Visible = True
        Label11.Text = "Cap (pF)"
        selCap.Visible = True
        Label2.Visible = True
        Label3.Visible = True
        Label4.Visible = True
        Label19.Visible = True
        Label14.Visible = True
        Label15.Visible = True
        EffCapval.Visible = True
        TextBox5.Visible = True
        TextBox6.Visible = True
        ' The readout labelled Z is given Ohms as its unit, in place of the coupler readouts.
        Label5.Text = "Z"
        Label29.Text = "Ohms"
    End Sub

    ''' <summary>
    ''' Restores the default option layout. It hides the LGA and terminator extras, moves the
    ''' capacitance, temperature and voltage rows back to fixed positions, hides every tolerance and
    ''' termination radio and restores the default tolerance texts. It opens no database and
    ''' unchecks nothing.
    ''' </summary>
    Private Sub ProductSelectionToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ProductSelectionToolStripMenuItem.Click
        radPack5.Visible = False
        Label46.Visible = False
        Terminators.Visible = False
        LGAbox.Visible = False

        ' Each label sits 3 or 4 pixels below its combo box. For example, Label11 is at 52 beside
        ' selCap at 48, and Label8 is at 99 beside selVoltage at 96.
        Label11.Top = 52
        Label18.Top = 76
        Label8.Top = 99
        selCap.Top = 48
        selTemp.Top = 72
        selVoltage.Top = 96

        radTol1.Visible = False
        radTol2.Visible = False
        radTol3.Visible = False
        radTol4.Visible = False
        radTol5.Visible = False
        radTol6.Visible = False
        radTol7.Visible = False
        radTol8.Visible = False
        radTol9.Visible = False
        RadTol10.Visible = False
        RadTol11.Visible = False
        radTol12.Visible = False

        ' The first six texts are absolute tolerances in pF and the last five are percentages.
        ' radTol12 is given no text, and all of them stay hidden until a family handler shows the
        ' ones it needs.
        radTol1.Text = "P = +-0.02 pF"
        radTol2.Text = "Q = +-0.03 pF"
        radTol3.Text = "A = +-0.05 pF"
        radTol4.Text = "B = +-0.1 pF"
        radTol5.Text = "C = +-0.25 pF"
        radTol6.Text = "D = +-0.5 pF"
        radTol7.Text = "F = +-1%"
        radTol8.Text = "G = +-2%"
        radTol9.Text = "J = +-5%"
        RadTol10.Text = "K = +-10%"
        RadTol11.Text = "M = +-20%"
        radTol12.Text = ""

        ' Hides all five termination radios. A family handler has to show the ones it offers after
        ' calling this.
        radTerm1.Visible = False
        radTerm2.Visible = False
        radTerm3.Visible = False
        radTerm4.Visible = False
        RadTerm5.Visible = False
    End Sub

    ''' <summary>
    ''' The integer Value becomes label text through an implicit conversion, which Option Strict Off
    ''' allows.
    ''' </summary>
    Private Sub VoltBar_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VoltBar.Scroll
        VoltBarval.Text = VoltBar.Value
    End Sub

    ''' <summary>
    ''' Copies the bar position into TempBarVal the same way VoltBar_Scroll does for voltage.
    ''' </summary>
    Private Sub TempBar_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TempBar.Scroll
        TempBarVal.Text = TempBar.Value
    End Sub

    ''' <summary>
    ''' Unlike the family handlers, this one doesn't call ResetVals or swap the database. It only
    ''' shows the second view and hides the LGA and terminator extras.
    ''' </summary>
    Private Sub AccuPToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AccuPToolStripMenuItem.Click
        View2.Visible = True
        PictureBox2.Visible = True
        Label46.Visible = False
        Terminators.Visible = False
        LGAbox.Visible = False
    End Sub

    ''' <summary>
    ''' Switches to the LICC family, with its K and M tolerances, T termination and packaging texts.
    ''' </summary>
    Private Sub LICCRoHSToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LICCRoHSToolStripMenuItem.Click
        ' From here to the size list, the steps match the LGA handler except for the LICC database
        ' file.
        ResetVals()

        View1.Text = "Select Output"
        View2.Text = "Select Output"
        View3.Text = "Select Output"

        CplStartFreq.Visible = False
        Label11.Text = "Cap (pF)"
        GroupBox2.Visible = False
        GroupBox4.Visible = True
        Label21.Visible = False
        CurS21.Visible = False
        ImaxUnits.Visible = False

        selChip.Text = "Low Inductance - LICC"

        Me.Text = "FENVINIX Component Simulator: Low Inductance Series Capacitors - LICC"
        CurDBval = "C:\FENVINIX\Datafiles\IxriVelLICC.mdb"

        ObjConnection.Close()

        strConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0; Data Source=C:\FENVINIX\Datafiles\IxriVelLICC.mdb" & ";"
        ObjConnection = New OleDbConnection(strConnectionString)
        ObjConnection.Open()

        Dim Ocmd As OleDbCommand  'gives read ability to db
        Ocmd = New OleDbCommand("SELECT qry_SizeSelect.[Size] as Sval FROM(qry_SizeSelect) ", ObjConnection)
        Dim odr As OleDbDataReader
        odr = Ocmd.ExecuteReader()
        Dim i As Integer

        i = 0
        selSize.Items.Clear()
        selVoltage.Items.Clear()
        selTemp.Items.Clear()
        selTolerance.Items.Clear()
        selSize.Text = ""
        selVoltage.Text = ""
        selTemp.Text = ""
        selTolerance.Text = ""
        While odr.Read
            selSize.Items.Insert(i, odr.Item("Sval").ToString)
            i = i + 1
        End While
        odr.Close()
        Ocmd.Dispose()

        ' Tolerances K and M (the K/M letter of its order codes), termination T and two reels.
        ProductSelectionToolStripMenuItem_Click(sender, e)
        ' The call above has hidden every tolerance and termination radio and put back the default
        ' texts. These lines must come after it, and only have to relabel and re-show the two
        ' tolerances, the single termination and the packaging options.
        radTol1.Text = "K = +-10%" : radTol2.Text = "M = +-20%"
        radTol1.Visible = True : radTol2.Visible = True
        radTol1.Enabled = True : radTol2.Enabled = True
        GroupBox7.Visible = True : Label10.Visible = True
        Label25.Text = "Termination" : Label26.Text = "Packaging / Thickness"
        radTerm1.Text = "T = Plated Ni and Sn" : radTerm1.Visible = True : radTerm1.Enabled = True
        radPack1.Text = "2 = 7"" Reel / S=0.55mm max" : radPack2.Text = "4 = 13"" Reel / S=0.55mm max"
        ' Two packaging choices are shown; radPack5 was already hidden by
        ' ProductSelectionToolStripMenuItem_Click.
        radPack2.Visible = True : radPack3.Visible = False : radPack4.Visible = False

        radTol1.Checked = False
        radTol2.Checked = False
        radTol3.Checked = False
        radTol4.Checked = False
        radTol5.Checked = False
        radTol6.Checked = False
        radTol7.Checked = False
        radTol8.Checked = False
        radTol9.Checked = False
        RadTol10.Checked = False
        RadTol11.Checked = False
        radTerm1.Checked = False
        radTerm2.Checked = False
        radTerm3.Checked = False
        radTerm4.Checked = False
        radPack1.Checked = False
        radPack2.Checked = False
        radPack3.Checked = False
        radPack4.Checked = False
        ' radPack5 is also unchecked in this handler, after the same clearing the other families
        ' do.
        radPack5.Checked = False

        ' The display setup that follows is the same as in the LGA handler.
        selChip_SelectedIndexChanged(sender, e)

        SizeBox1.Text = "Normal"
        SizeBox1.Visible = True
        View1.Visible = True
        PictureBox1.Width = 378
        PictureBox1.Height = 273
        SizeBox3.Visible = True
        View3.Visible = True
        PictureBox3.Visible = True
        View2.Visible = True
        PictureBox2a.Visible = True

        Label11.Visible = True
        Label18.Visible = True
        Label8.Visible = True
        selCap.Visible = True
        selTemp.Visible = True
        selVoltage.Visible = True

        PictureBox1.Series(0).Visible = False
        PictureBox1.Series(1).Visible = False
        PictureBox1.Series(2).Visible = False
        PictureBox1.Series(3).Visible = False
        PictureBox1.Series(4).Visible = False
        PictureBox1.Series(5).Visible = False
        PictureBox1.Series(6).Visible = False
        PictureBox3.Series(0).Visible = False
        PictureBox3.Series(1).Visible = False
        PictureBox3.Series(2).Visible = False
        PictureBox3.Series(3).Visible = False
        PictureBox3.Series(4).Visible = False
        PictureBox1.Axes.Right.Title.Visible = False
        CplLegend.Visible = False
        Label11.Visible = True
        Label11.Text = "Cap (pF)"
        selCap.Visible = True
        Label2.Visible = True
        Label3.Visible = True
        Label4.Visible = True
        Label19.Visible = True
        Label14.Visible = True
        Label15.Visible = True
        EffCapval.Visible = True
        TextBox5.Visible = True
        TextBox6.Visible = True
        Label5.Text = "Z"
        Label29.Text = "Ohms"

    End Sub

    ''' <summary>
    ''' This menu item loads the IDC database and labels. The steps are the same as in the LGA
    ''' handler, except for four packaging choices.
    ''' </summary>
    Private Sub LICCSnPbToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LICCSnPbToolStripMenuItem.Click

        ResetVals()

        View1.Text = "Select Output"
        View2.Text = "Select Output"
        View3.Text = "Select Output"

        CplStartFreq.Visible = False
        Label11.Text = "Cap (pF)"
        GroupBox2.Visible = False
        GroupBox4.Visible = True
        Label21.Visible = False
        CurS21.Visible = False
        ImaxUnits.Visible = False

        ' selChip and the window title both name the IDC family, so selChip_SelectedIndexChanged
        ' runs for IDC.
        selChip.Text = "Low Inductance - IDC"

        Me.Text = "FENVINIX Component Simulator: Low Inductance Series Capacitors - IDC"
        CurDBval = "C:\FENVINIX\Datafiles\IxriVelIDC.mdb"

        ObjConnection.Close()

        strConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0; Data Source=C:\FENVINIX\Datafiles\IxriVelIDC.mdb" & ";"
        ObjConnection = New OleDbConnection(strConnectionString)
        ObjConnection.Open()

        Dim Ocmd As OleDbCommand  'gives read ability to db
        Ocmd = New OleDbCommand("SELECT qry_SizeSelect.[Size] as Sval FROM(qry_SizeSelect) ", ObjConnection)
        Dim odr As OleDbDataReader
        odr = Ocmd.ExecuteReader()
        Dim i As Integer

        i = 0
        selSize.Items.Clear()
        selVoltage.Items.Clear()
        selTemp.Items.Clear()
        selTolerance.Items.Clear()
        selSize.Text = ""
        selVoltage.Text = ""
        selTemp.Text = ""
        selTolerance.Text = ""
        While odr.Read
            selSize.Items.Insert(i, odr.Item("Sval").ToString)
            i = i + 1
        End While
        odr.Close()
        Ocmd.Dispose()

        ' As in the LGA handler, only tolerance M is offered, and radTol1 carries its text.
        radTol1.Visible = True
        radTol1.Text = "M = +-20%"
        radTol2.Visible = False
        radTol3.Visible = False
        radTol4.Visible = False
        radTol5.Visible = False
        radTol6.Visible = False
        radTol7.Visible = False
        radTol12.Visible = False
        radTol8.Visible = False
        radTol9.Visible = False
        RadTol10.Visible = False
        RadTol11.Visible = False
        radTol1.Enabled = True
        radTol2.Enabled = True
        radTol3.Enabled = True
        radTol4.Enabled = True
        radTol5.Enabled = True
        radTol6.Enabled = True
        radTol7.Enabled = False
        radTol8.Enabled = False
        radTol9.Enabled = False
        RadTol10.Enabled = False
        RadTol11.Enabled = False
        radTol12.Enabled = True
        GroupBox7.Visible = True
        Label10.Visible = True
        Label25.Text = "Termination"
        radTerm1.Text = "T = Plated Ni and Sn"
        radTerm2.Text = "7 = Gold Plated"
        radTerm1.Visible = True
        radTerm2.Visible = False
        radTerm3.Visible = False
        radTerm4.Visible = False
        RadTerm5.Visible = False
        Label26.Text = "Packaging / Thickness"
        ' Code 1 (7" reel) and code 3 (13" reel) each come in two thicknesses, A and S. Because
        ' radPack1 and radPack2 share code 1, the code alone does not tell which radio is checked;
        ' the thickness is needed as well.
        radPack1.Text = "1 = 7"" Reel / A=0.95mm (0.037in)"
        radPack2.Text = "1 = 7"" Reel / S=0.55mm (0.022in)"
        radPack3.Text = "3 = 13"" Reel / A=0.95mm (0.037in)"
        radPack4.Text = "3 = 13"" Reel / S=0.55mm (0.022in)"
        radPack2.Visible = True
        radPack3.Visible = True
        radPack4.Visible = True

        radTol1.Checked = False
        radTol2.Checked = False
        radTol3.Checked = False
        radTol4.Checked = False
        radTol5.Checked = False
        radTol6.Checked = False
        radTol7.Checked = False
        radTol8.Checked = False
        radTol9.Checked = False
        RadTol10.Checked = False
        RadTol11.Checked = False
        radTerm1.Checked = False
        radTerm2.Checked = False
        radTerm3.Checked = False
        radTerm4.Checked = False
        radPack1.Checked = False
        radPack2.Checked = False
        radPack3.Checked = False
        radPack4.Checked = False

        ' Called after the radios are relabelled and unchecked, as in the other family handlers.
        selChip_SelectedIndexChanged(sender, e)

        SizeBox1.Text = "Normal"
        SizeBox1.Visible = True
        View1.Visible = True
        PictureBox1.Width = 378
        PictureBox1.Height = 273
        SizeBox3.Visible = True
        View3.Visible = True
        PictureBox3.Visible = True
        View2.Visible = True
        PictureBox2a.Visible = True

        Label11.Visible = True
        Label18.Visible = True
        Label8.Visible = True
        selCap.Visible = True
        selTemp.Visible = True
        selVoltage.Visible = True

        ' Every series starts hidden, the same as in the LGA and LICC handlers.
        PictureBox1.Series(0).Visible = False
        PictureBox1.Series(1).Visible = False
        PictureBox1.Series(2).Visible = False
        PictureBox1.Series(3).Visible = False
        PictureBox1.Series(4).Visible = False
        PictureBox1.Series(5).Visible = False
        PictureBox1.Series(6).Visible = False
        PictureBox3.Series(0).Visible = False
        PictureBox3.Series(1).Visible = False
        PictureBox3.Series(2).Visible = False
        PictureBox3.Series(3).Visible = False
        PictureBox3.Series(4).Visible = False
        PictureBox1.Axes.Right.Title.Visible = False
        CplLegend.Visible = False
        Label11.Visible = True
        Label11.Text = "Cap (pF)"
        selCap.Visible = True
        Label2.Visible = True
        Label3.Visible = True
        Label4.Visible = True
        Label19.Visible = True
        Label14.Visible = True
        Label15.Visible = True
        EffCapval.Visible = True
        TextBox5.Visible = True
        TextBox6.Visible = True
        ' The same impedance readout as the other capacitor families: Z in Ohms.
        Label5.Text = "Z"
        Label29.Text = "Ohms"

    End Sub

End Class
