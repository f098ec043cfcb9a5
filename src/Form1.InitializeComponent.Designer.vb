Partial Class Form1
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.radPack5 = New System.Windows.Forms.RadioButton
        Me.Label46 = New System.Windows.Forms.Label
        Me.Terminators = New System.Windows.Forms.ComboBox
        Me.CplStartFreq = New System.Windows.Forms.TextBox
        Me.radPack4 = New System.Windows.Forms.RadioButton
        Me.radPack3 = New System.Windows.Forms.RadioButton
        Me.radPack2 = New System.Windows.Forms.RadioButton
        Me.Label25 = New System.Windows.Forms.Label
        Me.GroupBox8 = New System.Windows.Forms.GroupBox
        Me.RadTerm5 = New System.Windows.Forms.RadioButton
        Me.radTerm4 = New System.Windows.Forms.RadioButton
        Me.radTerm3 = New System.Windows.Forms.RadioButton
        Me.radTerm2 = New System.Windows.Forms.RadioButton
        Me.radTerm1 = New System.Windows.Forms.RadioButton
        Me.Label10 = New System.Windows.Forms.Label
        Me.GroupBox7 = New System.Windows.Forms.GroupBox
        Me.radTol12 = New System.Windows.Forms.RadioButton
        Me.RadTol11 = New System.Windows.Forms.RadioButton
        Me.RadTol10 = New System.Windows.Forms.RadioButton
        Me.radTol1 = New System.Windows.Forms.RadioButton
        Me.radTol9 = New System.Windows.Forms.RadioButton
        Me.radTol2 = New System.Windows.Forms.RadioButton
        Me.radTol8 = New System.Windows.Forms.RadioButton
        Me.radTol3 = New System.Windows.Forms.RadioButton
        Me.radTol7 = New System.Windows.Forms.RadioButton
        Me.radTol4 = New System.Windows.Forms.RadioButton
        Me.radTol6 = New System.Windows.Forms.RadioButton
        Me.radTol5 = New System.Windows.Forms.RadioButton
        Me.radPack1 = New System.Windows.Forms.RadioButton
        Me.Label26 = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.selTemp = New System.Windows.Forms.ComboBox
        Me.selCap = New System.Windows.Forms.ComboBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.selTolerance = New System.Windows.Forms.ComboBox
        Me.selVoltage = New System.Windows.Forms.ComboBox
        Me.selSize = New System.Windows.Forms.ComboBox
        Me.selChip = New System.Windows.Forms.ComboBox
        Me.ChipTypeDataSet1 = New IxriVel.ChipTypeDataSet
        Me.CapSizeDataSet1 = New IxriVel.CapSizeDataSet
        Me.ToleranceDataSet1 = New IxriVel.ToleranceDataSet
        Me.VoltageDataSet11 = New IxriVel.VoltageDataSet1
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.ImaxUnits = New System.Windows.Forms.Label
        Me.calcCap = New System.Windows.Forms.TextBox
        Me.Label30 = New System.Windows.Forms.Label
        Me.Label29 = New System.Windows.Forms.Label
        Me.Label28 = New System.Windows.Forms.Label
        Me.Label27 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label24 = New System.Windows.Forms.Label
        Me.CurQ = New System.Windows.Forms.TextBox
        Me.Label23 = New System.Windows.Forms.Label
        Me.Label22 = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.CurESR = New System.Windows.Forms.TextBox
        Me.CurS22 = New System.Windows.Forms.TextBox
        Me.CurS21 = New System.Windows.Forms.TextBox
        Me.CurS12 = New System.Windows.Forms.TextBox
        Me.TextBox7 = New System.Windows.Forms.TextBox
        Me.TextBox6 = New System.Windows.Forms.TextBox
        Me.TextBox5 = New System.Windows.Forms.TextBox
        Me.EffCapval = New System.Windows.Forms.TextBox
        Me.SRFval = New System.Windows.Forms.TextBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.FreqDownten = New System.Windows.Forms.Button
        Me.FreqUpTen = New System.Windows.Forms.Button
        Me.FreqDown = New System.Windows.Forms.Button
        Me.FreqUp = New System.Windows.Forms.Button
        Me.selFREQ = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.CurS11 = New System.Windows.Forms.TextBox
        Me.FreqBar1 = New System.Windows.Forms.TrackBar
        Me.Label17 = New System.Windows.Forms.Label
        Me.FENVINIXPartNumber = New System.Windows.Forms.TextBox
        Me.GroupBox6 = New System.Windows.Forms.GroupBox
        Me.picDC = New System.Windows.Forms.PictureBox
        Me.picShunt = New System.Windows.Forms.PictureBox
        Me.radDCBlock = New System.Windows.Forms.RadioButton
        Me.radShunt = New System.Windows.Forms.RadioButton
        Me.Label16 = New System.Windows.Forms.Label
        Me.View1 = New System.Windows.Forms.ComboBox
        Me.View2 = New System.Windows.Forms.ComboBox
        Me.View4 = New System.Windows.Forms.ComboBox
        Me.View3 = New System.Windows.Forms.ComboBox
        Me.SizeBox1 = New System.Windows.Forms.ComboBox
        Me.SizeBox2 = New System.Windows.Forms.ComboBox
        Me.SizeBox3 = New System.Windows.Forms.ComboBox
        Me.SizeBox4 = New System.Windows.Forms.ComboBox
        Me.OleDbDataAdapter1 = New System.Data.OleDb.OleDbDataAdapter
        Me.OleDbSelectCommand1 = New System.Data.OleDb.OleDbCommand
        Me.OleDbConnection1 = New System.Data.OleDb.OleDbConnection
        Me.OleDbDataAdapter2 = New System.Data.OleDb.OleDbDataAdapter
        Me.OleDbSelectCommand2 = New System.Data.OleDb.OleDbCommand
        Me.OleDbDataAdapter5 = New System.Data.OleDb.OleDbDataAdapter
        Me.OleDbSelectCommand5 = New System.Data.OleDb.OleDbCommand
        Me.PictureBox3 = New Steema.TeeChart.TChart
        Me.Smith3 = New Steema.TeeChart.Styles.Smith
        Me.FastLine2 = New Steema.TeeChart.Styles.FastLine
        Me.Line4 = New Steema.TeeChart.Styles.Line
        Me.FastLine6 = New Steema.TeeChart.Styles.FastLine
        Me.FastLine7 = New Steema.TeeChart.Styles.FastLine
        Me.CursorTool2 = New Steema.TeeChart.Tools.CursorTool
        Me.PictureBox2a = New Steema.TeeChart.TChart
        Me.Smith1 = New Steema.TeeChart.Styles.Smith
        Me.FastLine1 = New Steema.TeeChart.Styles.FastLine
        Me.Line2 = New Steema.TeeChart.Styles.Line
        Me.CursorTool3 = New Steema.TeeChart.Tools.CursorTool
        Me.PictureBox4 = New Steema.TeeChart.TChart
        Me.Smith4 = New Steema.TeeChart.Styles.Smith
        Me.FastLine3 = New Steema.TeeChart.Styles.FastLine
        Me.Line1 = New Steema.TeeChart.Styles.Line
        Me.CursorTool4 = New Steema.TeeChart.Tools.CursorTool
        Me.OleDbDataAdapter3 = New System.Data.OleDb.OleDbDataAdapter
        Me.OleDbSelectCommand3 = New System.Data.OleDb.OleDbCommand
        Me.OleDbDataAdapter4 = New System.Data.OleDb.OleDbDataAdapter
        Me.OleDbSelectCommand4 = New System.Data.OleDb.OleDbCommand
        Me.S11dBPhase2 = New IxriVel.S11dBPhase
        Me.PictureBox1 = New Steema.TeeChart.TChart
        Me.Smith5 = New Steema.TeeChart.Styles.Smith
        Me.FastLine4 = New Steema.TeeChart.Styles.FastLine
        Me.Line3 = New Steema.TeeChart.Styles.Line
        Me.FastLine5 = New Steema.TeeChart.Styles.FastLine
        Me.Line6 = New Steema.TeeChart.Styles.Line
        Me.Line7 = New Steema.TeeChart.Styles.Line
        Me.Line8 = New Steema.TeeChart.Styles.Line
        Me.CursorTool1 = New Steema.TeeChart.Tools.CursorTool
        Me.IxriVelDataSet1 = New IxriVel.IxriVelDataSet1
        Me.FENVINIXCapsBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.FENVINIX_CapsTableAdapter = New IxriVel.IxriVelDataSet1TableAdapters.FENVINIX_CapsTableAdapter
        Me.FENVINIXPartNumberFINAL = New System.Windows.Forms.TextBox
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip
        Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CloseApplicationToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.OutputToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CurrentViewToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ProductSelectionToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CapacitorToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.AccuPToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.AccuPToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.AccuLToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.USeriesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SMTToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.LowInductanceToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.LICCRoHSToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.LGAToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.LICCSnPbToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.InductorsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CouplersToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.HighDirectivityToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.DBToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.FiltersToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.HelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Button1 = New System.Windows.Forms.Button
        Me.Button2 = New System.Windows.Forms.Button
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument
        Me.PrintPreviewDialog1 = New System.Windows.Forms.PrintPreviewDialog
        Me.Label13 = New System.Windows.Forms.Label
        Me.Button3 = New System.Windows.Forms.Button
        Me.Button4 = New System.Windows.Forms.Button
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.Label45 = New System.Windows.Forms.Label
        Me.Label44 = New System.Windows.Forms.Label
        Me.Label43 = New System.Windows.Forms.Label
        Me.Label42 = New System.Windows.Forms.Label
        Me.txtDir = New System.Windows.Forms.TextBox
        Me.Label37 = New System.Windows.Forms.Label
        Me.Label35 = New System.Windows.Forms.Label
        Me.Button5 = New System.Windows.Forms.Button
        Me.Button6 = New System.Windows.Forms.Button
        Me.Button7 = New System.Windows.Forms.Button
        Me.Button8 = New System.Windows.Forms.Button
        Me.selFreq2 = New System.Windows.Forms.TextBox
        Me.FreqBar2 = New System.Windows.Forms.TrackBar
        Me.Label36 = New System.Windows.Forms.Label
        Me.txtIs = New System.Windows.Forms.TextBox
        Me.txtRL = New System.Windows.Forms.TextBox
        Me.txtIL = New System.Windows.Forms.TextBox
        Me.txtCpl = New System.Windows.Forms.TextBox
        Me.Label31 = New System.Windows.Forms.Label
        Me.Label32 = New System.Windows.Forms.Label
        Me.Label33 = New System.Windows.Forms.Label
        Me.Label34 = New System.Windows.Forms.Label
        Me.CplLegend = New System.Windows.Forms.GroupBox
        Me.Label41 = New System.Windows.Forms.Label
        Me.Label40 = New System.Windows.Forms.Label
        Me.Label39 = New System.Windows.Forms.Label
        Me.Label38 = New System.Windows.Forms.Label
        Me.Button9 = New System.Windows.Forms.Button
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        Me.LGAbox = New System.Windows.Forms.GroupBox
        Me.Label50 = New System.Windows.Forms.Label
        Me.Label51 = New System.Windows.Forms.Label
        Me.VoltBarMax = New System.Windows.Forms.Label
        Me.Label49 = New System.Windows.Forms.Label
        Me.TempBarVal = New System.Windows.Forms.TextBox
        Me.VoltBarval = New System.Windows.Forms.TextBox
        Me.Label48 = New System.Windows.Forms.Label
        Me.Label47 = New System.Windows.Forms.Label
        Me.TempBar = New System.Windows.Forms.TrackBar
        Me.VoltBar = New System.Windows.Forms.TrackBar
        Me.CircuitDisplay = New System.Windows.Forms.GroupBox
        Me.PL2 = New System.Windows.Forms.TextBox
        Me.PL1 = New System.Windows.Forms.TextBox
        Me.PR2 = New System.Windows.Forms.TextBox
        Me.PR1 = New System.Windows.Forms.TextBox
        Me.PC1 = New System.Windows.Forms.TextBox
        Me.PictureBox5 = New System.Windows.Forms.PictureBox
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        CType(Me.ChipTypeDataSet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CapSizeDataSet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ToleranceDataSet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.VoltageDataSet11, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox4.SuspendLayout()
        CType(Me.FreqBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox6.SuspendLayout()
        CType(Me.picDC, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picShunt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.S11dBPhase2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.IxriVelDataSet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FENVINIXCapsBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MenuStrip1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.FreqBar2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.CplLegend.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LGAbox.SuspendLayout()
        CType(Me.TempBar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.VoltBar, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.CircuitDisplay.SuspendLayout()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.LightYellow
        Me.GroupBox1.Controls.Add(Me.radPack5)
        Me.GroupBox1.Controls.Add(Me.Label46)
        Me.GroupBox1.Controls.Add(Me.Terminators)
        Me.GroupBox1.Controls.Add(Me.CplStartFreq)
        Me.GroupBox1.Controls.Add(Me.radPack4)
        Me.GroupBox1.Controls.Add(Me.radPack3)
        Me.GroupBox1.Controls.Add(Me.radPack2)
        Me.GroupBox1.Controls.Add(Me.Label25)
        Me.GroupBox1.Controls.Add(Me.GroupBox8)
        Me.GroupBox1.Controls.Add(Me.Label10)
        Me.GroupBox1.Controls.Add(Me.GroupBox7)
        Me.GroupBox1.Controls.Add(Me.radPack1)
        Me.GroupBox1.Controls.Add(Me.Label26)
        Me.GroupBox1.Controls.Add(Me.Label18)
        Me.GroupBox1.Controls.Add(Me.selTemp)
        Me.GroupBox1.Controls.Add(Me.selCap)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.Label11)
        Me.GroupBox1.Controls.Add(Me.Label12)
        Me.GroupBox1.Controls.Add(Me.selTolerance)
        Me.GroupBox1.Controls.Add(Me.selVoltage)
        Me.GroupBox1.Controls.Add(Me.selSize)
        Me.GroupBox1.Controls.Add(Me.selChip)
        Me.GroupBox1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.GroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.ForeColor = System.Drawing.Color.Black
        Me.GroupBox1.Location = New System.Drawing.Point(10, 102)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(216, 471)
        Me.GroupBox1.TabIndex = 14
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Product Selection"
        '
        'radPack5
        '
        Me.radPack5.AutoSize = True
        Me.radPack5.Location = New System.Drawing.Point(108, 452)
        Me.radPack5.Name = "radPack5"
        Me.radPack5.Size = New System.Drawing.Size(90, 17)
        Me.radPack5.TabIndex = 55
        Me.radPack5.TabStop = True
        Me.radPack5.Text = "RadioButton1"
        Me.radPack5.UseVisualStyleBackColor = True
        Me.radPack5.Visible = False
        '
        'Label46
        '
        Me.Label46.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label46.Location = New System.Drawing.Point(9, 124)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(73, 16)
        Me.Label46.TabIndex = 54
        Me.Label46.Text = "Terminators"
        Me.Label46.Visible = False
        '
        'Terminators
        '
        Me.Terminators.FormattingEnabled = True
        Me.Terminators.Items.AddRange(New Object() {"2", "3", "4", "6", "8"})
        Me.Terminators.Location = New System.Drawing.Point(88, 121)
        Me.Terminators.Name = "Terminators"
        Me.Terminators.Size = New System.Drawing.Size(121, 21)
        Me.Terminators.TabIndex = 15
        Me.Terminators.Visible = False
        '
        'CplStartFreq
        '
        Me.CplStartFreq.Location = New System.Drawing.Point(136, 48)
        Me.CplStartFreq.Name = "CplStartFreq"
        Me.CplStartFreq.Size = New System.Drawing.Size(74, 20)
        Me.CplStartFreq.TabIndex = 52
        Me.CplStartFreq.Text = "2400"
        Me.CplStartFreq.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.CplStartFreq.Visible = False
        '
        'radPack4
        '
        Me.radPack4.AutoSize = True
        Me.radPack4.Location = New System.Drawing.Point(5, 451)
        Me.radPack4.Name = "radPack4"
        Me.radPack4.Size = New System.Drawing.Size(86, 17)
        Me.radPack4.TabIndex = 51
        Me.radPack4.TabStop = True
        Me.radPack4.Text = "TR = Tape 4"
        Me.radPack4.UseVisualStyleBackColor = True
        Me.radPack4.Visible = False
        '
        'radPack3
        '
        Me.radPack3.AutoSize = True
        Me.radPack3.Location = New System.Drawing.Point(5, 435)
        Me.radPack3.Name = "radPack3"
        Me.radPack3.Size = New System.Drawing.Size(123, 17)
        Me.radPack3.TabIndex = 50
        Me.radPack3.TabStop = True
        Me.radPack3.Text = "TR = Tape and Reel"
        Me.radPack3.UseVisualStyleBackColor = True
        Me.radPack3.Visible = False
        '
        'radPack2
        '
        Me.radPack2.AutoSize = True
        Me.radPack2.Location = New System.Drawing.Point(5, 417)
        Me.radPack2.Name = "radPack2"
        Me.radPack2.Size = New System.Drawing.Size(123, 17)
        Me.radPack2.TabIndex = 49
        Me.radPack2.TabStop = True
        Me.radPack2.Text = "TR = Tape and Reel"
        Me.radPack2.UseVisualStyleBackColor = True
        Me.radPack2.Visible = False
        '
        'Label25
        '
        Me.Label25.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.Location = New System.Drawing.Point(8, 266)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(79, 13)
        Me.Label25.TabIndex = 29
        Me.Label25.Text = "Termination"
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.RadTerm5)
        Me.GroupBox8.Controls.Add(Me.radTerm4)
        Me.GroupBox8.Controls.Add(Me.radTerm3)
        Me.GroupBox8.Controls.Add(Me.radTerm2)
        Me.GroupBox8.Controls.Add(Me.radTerm1)
        Me.GroupBox8.Location = New System.Drawing.Point(2, 268)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(208, 108)
        Me.GroupBox8.TabIndex = 48
        Me.GroupBox8.TabStop = False
        '
        'RadTerm5
        '
        Me.RadTerm5.AutoSize = True
        Me.RadTerm5.Location = New System.Drawing.Point(4, 90)
        Me.RadTerm5.Name = "RadTerm5"
        Me.RadTerm5.Size = New System.Drawing.Size(189, 17)
        Me.RadTerm5.TabIndex = 38
        Me.RadTerm5.TabStop = True
        Me.RadTerm5.Text = "X = FLEXITERM with 5% min Lead"
        Me.RadTerm5.UseVisualStyleBackColor = True
        Me.RadTerm5.Visible = False
        '
        'radTerm4
        '
        Me.radTerm4.AutoSize = True
        Me.radTerm4.Location = New System.Drawing.Point(3, 69)
        Me.radTerm4.Name = "radTerm4"
        Me.radTerm4.Size = New System.Drawing.Size(191, 17)
        Me.radTerm4.TabIndex = 37
        Me.radTerm4.TabStop = True
        Me.radTerm4.Text = "S = Nickel / Lead Free Solder Coat"
        Me.radTerm4.UseVisualStyleBackColor = True
        Me.radTerm4.Visible = False
        '
        'radTerm3
        '
        Me.radTerm3.AutoSize = True
        Me.radTerm3.Location = New System.Drawing.Point(3, 49)
        Me.radTerm3.Name = "radTerm3"
        Me.radTerm3.Size = New System.Drawing.Size(191, 17)
        Me.radTerm3.TabIndex = 36
        Me.radTerm3.TabStop = True
        Me.radTerm3.Text = "S = Nickel / Lead Free Solder Coat"
        Me.radTerm3.UseVisualStyleBackColor = True
        '
        'radTerm2
        '
        Me.radTerm2.AutoSize = True
        Me.radTerm2.Location = New System.Drawing.Point(3, 31)
        Me.radTerm2.Name = "radTerm2"
        Me.radTerm2.Size = New System.Drawing.Size(195, 17)
        Me.radTerm2.TabIndex = 35
        Me.radTerm2.TabStop = True
        Me.radTerm2.Text = "T = Nickel / High Temp Solder Coat"
        Me.radTerm2.UseVisualStyleBackColor = True
        '
        'radTerm1
        '
        Me.radTerm1.AutoSize = True
        Me.radTerm1.Location = New System.Drawing.Point(3, 13)
        Me.radTerm1.Name = "radTerm1"
        Me.radTerm1.Size = New System.Drawing.Size(144, 17)
        Me.radTerm1.TabIndex = 34
        Me.radTerm1.TabStop = True
        Me.radTerm1.Text = "W = Nickel / Solder Coat"
        Me.radTerm1.UseVisualStyleBackColor = True
        '
        'Label10
        '
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(8, 139)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(64, 16)
        Me.Label10.TabIndex = 47
        Me.Label10.Text = "Tolerance"
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.radTol12)
        Me.GroupBox7.Controls.Add(Me.RadTol11)
        Me.GroupBox7.Controls.Add(Me.RadTol10)
        Me.GroupBox7.Controls.Add(Me.radTol1)
        Me.GroupBox7.Controls.Add(Me.radTol9)
        Me.GroupBox7.Controls.Add(Me.radTol2)
        Me.GroupBox7.Controls.Add(Me.radTol8)
        Me.GroupBox7.Controls.Add(Me.radTol3)
        Me.GroupBox7.Controls.Add(Me.radTol7)
        Me.GroupBox7.Controls.Add(Me.radTol4)
        Me.GroupBox7.Controls.Add(Me.radTol6)
        Me.GroupBox7.Controls.Add(Me.radTol5)
        Me.GroupBox7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox7.ForeColor = System.Drawing.Color.Black
        Me.GroupBox7.Location = New System.Drawing.Point(2, 140)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(208, 125)
        Me.GroupBox7.TabIndex = 46
        Me.GroupBox7.TabStop = False
        '
        'radTol12
        '
        Me.radTol12.AutoSize = True
        Me.radTol12.Location = New System.Drawing.Point(116, 104)
        Me.radTol12.Name = "radTol12"
        Me.radTol12.Size = New System.Drawing.Size(90, 17)
        Me.radTol12.TabIndex = 48
        Me.radTol12.TabStop = True
        Me.radTol12.Text = "RadioButton1"
        Me.radTol12.UseVisualStyleBackColor = True
        Me.radTol12.Visible = False
        '
        'RadTol11
        '
        Me.RadTol11.AutoSize = True
        Me.RadTol11.Enabled = False
        Me.RadTol11.Location = New System.Drawing.Point(116, 86)
        Me.RadTol11.Name = "RadTol11"
        Me.RadTol11.Size = New System.Drawing.Size(75, 17)
        Me.RadTol11.TabIndex = 47
        Me.RadTol11.TabStop = True
        Me.RadTol11.Text = "M = +-20%"
        Me.RadTol11.UseVisualStyleBackColor = True
        '
        'RadTol10
        '
        Me.RadTol10.AutoSize = True
        Me.RadTol10.Enabled = False
        Me.RadTol10.Location = New System.Drawing.Point(116, 68)
        Me.RadTol10.Name = "RadTol10"
        Me.RadTol10.Size = New System.Drawing.Size(73, 17)
        Me.RadTol10.TabIndex = 46
        Me.RadTol10.TabStop = True
        Me.RadTol10.Text = "K = +-10%"
        Me.RadTol10.UseVisualStyleBackColor = True
        '
        'radTol1
        '
        Me.radTol1.AutoSize = True
        Me.radTol1.Enabled = False
        Me.radTol1.Location = New System.Drawing.Point(3, 15)
        Me.radTol1.Name = "radTol1"
        Me.radTol1.Size = New System.Drawing.Size(89, 17)
        Me.radTol1.TabIndex = 37
        Me.radTol1.TabStop = True
        Me.radTol1.Text = "P = +-0.02 pF"
        Me.radTol1.UseVisualStyleBackColor = True
        '
        'radTol9
        '
        Me.radTol9.AutoSize = True
        Me.radTol9.Enabled = False
        Me.radTol9.Location = New System.Drawing.Point(116, 51)
        Me.radTol9.Name = "radTol9"
        Me.radTol9.Size = New System.Drawing.Size(65, 17)
        Me.radTol9.TabIndex = 45
        Me.radTol9.TabStop = True
        Me.radTol9.Text = "J = +-5%"
        Me.radTol9.UseVisualStyleBackColor = True
        '
        'radTol2
        '
        Me.radTol2.AutoSize = True
        Me.radTol2.Enabled = False
        Me.radTol2.Location = New System.Drawing.Point(3, 33)
        Me.radTol2.Name = "radTol2"
        Me.radTol2.Size = New System.Drawing.Size(90, 17)
        Me.radTol2.TabIndex = 38
        Me.radTol2.TabStop = True
        Me.radTol2.Text = "Q = +-0.03 pF"
        Me.radTol2.UseVisualStyleBackColor = True
        '
        'radTol8
        '
        Me.radTol8.AutoSize = True
        Me.radTol8.Enabled = False
        Me.radTol8.Location = New System.Drawing.Point(116, 33)
        Me.radTol8.Name = "radTol8"
        Me.radTol8.Size = New System.Drawing.Size(68, 17)
        Me.radTol8.TabIndex = 44
        Me.radTol8.TabStop = True
        Me.radTol8.Text = "G = +-2%"
        Me.radTol8.UseVisualStyleBackColor = True
        '
        'radTol3
        '
        Me.radTol3.AutoSize = True
        Me.radTol3.Enabled = False
        Me.radTol3.Location = New System.Drawing.Point(3, 51)
        Me.radTol3.Name = "radTol3"
        Me.radTol3.Size = New System.Drawing.Size(89, 17)
        Me.radTol3.TabIndex = 39
        Me.radTol3.TabStop = True
        Me.radTol3.Text = "A = +-0.05 pF"
        Me.radTol3.UseVisualStyleBackColor = True
        '
        'radTol7
        '
        Me.radTol7.AutoSize = True
        Me.radTol7.Enabled = False
        Me.radTol7.Location = New System.Drawing.Point(116, 15)
        Me.radTol7.Name = "radTol7"
        Me.radTol7.Size = New System.Drawing.Size(66, 17)
        Me.radTol7.TabIndex = 43
        Me.radTol7.TabStop = True
        Me.radTol7.Text = "F = +-1%"
        Me.radTol7.UseVisualStyleBackColor = True
        '
        'radTol4
        '
        Me.radTol4.AutoSize = True
        Me.radTol4.Enabled = False
        Me.radTol4.Location = New System.Drawing.Point(3, 69)
        Me.radTol4.Name = "radTol4"
        Me.radTol4.Size = New System.Drawing.Size(83, 17)
        Me.radTol4.TabIndex = 40
        Me.radTol4.TabStop = True
        Me.radTol4.Text = "B = +-0.1 pF"
        Me.radTol4.UseVisualStyleBackColor = True
        '
        'radTol6
        '
        Me.radTol6.AutoSize = True
        Me.radTol6.Enabled = False
        Me.radTol6.Location = New System.Drawing.Point(3, 105)
        Me.radTol6.Name = "radTol6"
        Me.radTol6.Size = New System.Drawing.Size(84, 17)
        Me.radTol6.TabIndex = 42
        Me.radTol6.TabStop = True
        Me.radTol6.Text = "D = +-0.5 pF"
        Me.radTol6.UseVisualStyleBackColor = True
        '
        'radTol5
        '
        Me.radTol5.AutoSize = True
        Me.radTol5.Enabled = False
        Me.radTol5.Location = New System.Drawing.Point(3, 87)
        Me.radTol5.Name = "radTol5"
        Me.radTol5.Size = New System.Drawing.Size(89, 17)
        Me.radTol5.TabIndex = 41
        Me.radTol5.TabStop = True
        Me.radTol5.Text = "C = +-0.25 pF"
        Me.radTol5.UseVisualStyleBackColor = True
        '
        'radPack1
        '
        Me.radPack1.AutoSize = True
        Me.radPack1.Location = New System.Drawing.Point(5, 399)
        Me.radPack1.Name = "radPack1"
        Me.radPack1.Size = New System.Drawing.Size(123, 17)
        Me.radPack1.TabIndex = 33
        Me.radPack1.TabStop = True
        Me.radPack1.Text = "TR = Tape and Reel"
        Me.radPack1.UseVisualStyleBackColor = True
        '
        'Label26
        '
        Me.Label26.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.Location = New System.Drawing.Point(8, 380)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(192, 16)
        Me.Label26.TabIndex = 32
        Me.Label26.Text = "Packaging"
        '
        'Label18
        '
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(9, 76)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(68, 16)
        Me.Label18.TabIndex = 27
        Me.Label18.Text = "Dieletctric"
        '
        'selTemp
        '
        Me.selTemp.Items.AddRange(New Object() {"J", "K"})
        Me.selTemp.Location = New System.Drawing.Point(88, 72)
        Me.selTemp.Name = "selTemp"
        Me.selTemp.Size = New System.Drawing.Size(122, 21)
        Me.selTemp.TabIndex = 17
        '
        'selCap
        '
        Me.selCap.Items.AddRange(New Object() {"0R1", "0R2", "0R4", "0R6", "0R8", "1R0", "1R2", "1R4", "1R6", "1R8", "2R0", "2R4", "3R0", "3R6", "3R9", "4R2", "4R4", "4R7", "5R6", "6R0", "6R2", "6R4", "6R6", "6R8", "8R2", "9R1", "100", "120", "140", "160", "180", "200", "220"})
        Me.selCap.Location = New System.Drawing.Point(88, 48)
        Me.selCap.Name = "selCap"
        Me.selCap.Size = New System.Drawing.Size(122, 21)
        Me.selCap.TabIndex = 16
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(9, 99)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(64, 16)
        Me.Label8.TabIndex = 24
        Me.Label8.Text = "Voltage"
        '
        'Label11
        '
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(9, 52)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(121, 16)
        Me.Label11.TabIndex = 21
        Me.Label11.Text = "Cap (pF)"
        '
        'Label12
        '
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(9, 27)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(64, 16)
        Me.Label12.TabIndex = 20
        Me.Label12.Text = "Size"
        '
        'selTolerance
        '
        Me.selTolerance.Location = New System.Drawing.Point(82, 140)
        Me.selTolerance.Name = "selTolerance"
        Me.selTolerance.Size = New System.Drawing.Size(86, 21)
        Me.selTolerance.TabIndex = 17
        Me.selTolerance.Visible = False
        '
        'selVoltage
        '
        Me.selVoltage.Items.AddRange(New Object() {"3", "Y", "Z"})
        Me.selVoltage.Location = New System.Drawing.Point(88, 96)
        Me.selVoltage.Name = "selVoltage"
        Me.selVoltage.Size = New System.Drawing.Size(122, 21)
        Me.selVoltage.TabIndex = 18
        '
        'selSize
        '
        Me.selSize.Location = New System.Drawing.Point(88, 24)
        Me.selSize.Name = "selSize"
        Me.selSize.Size = New System.Drawing.Size(122, 21)
        Me.selSize.TabIndex = 14
        '
        'selChip
        '
        Me.selChip.DataSource = Me.ChipTypeDataSet1
        Me.selChip.DisplayMember = "Product Type Master.Product Type"
        Me.selChip.DropDownWidth = 200
        Me.selChip.Location = New System.Drawing.Point(82, 20)
        Me.selChip.Name = "selChip"
        Me.selChip.Size = New System.Drawing.Size(103, 21)
        Me.selChip.TabIndex = 13
        Me.selChip.Visible = False
        '
        'ChipTypeDataSet1
        '
        Me.ChipTypeDataSet1.DataSetName = "ChipTypeDataSet"
        Me.ChipTypeDataSet1.Locale = New System.Globalization.CultureInfo("en-US")
        Me.ChipTypeDataSet1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'CapSizeDataSet1
        '
        Me.CapSizeDataSet1.DataSetName = "CapSizeDataSet"
        Me.CapSizeDataSet1.Locale = New System.Globalization.CultureInfo("en-US")
        Me.CapSizeDataSet1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'ToleranceDataSet1
        '
        Me.ToleranceDataSet1.DataSetName = "ToleranceDataSet"
        Me.ToleranceDataSet1.Locale = New System.Globalization.CultureInfo("en-US")
        Me.ToleranceDataSet1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'VoltageDataSet11
        '
        Me.VoltageDataSet11.DataSetName = "VoltageDataSet1"
        Me.VoltageDataSet11.Locale = New System.Globalization.CultureInfo("en-US")
        Me.VoltageDataSet11.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.ImaxUnits)
        Me.GroupBox4.Controls.Add(Me.calcCap)
        Me.GroupBox4.Controls.Add(Me.Label30)
        Me.GroupBox4.Controls.Add(Me.Label29)
        Me.GroupBox4.Controls.Add(Me.Label28)
        Me.GroupBox4.Controls.Add(Me.Label27)
        Me.GroupBox4.Controls.Add(Me.Label15)
        Me.GroupBox4.Controls.Add(Me.Label19)
        Me.GroupBox4.Controls.Add(Me.Label14)
        Me.GroupBox4.Controls.Add(Me.Label7)
        Me.GroupBox4.Controls.Add(Me.Label24)
        Me.GroupBox4.Controls.Add(Me.CurQ)
        Me.GroupBox4.Controls.Add(Me.Label23)
        Me.GroupBox4.Controls.Add(Me.Label22)
        Me.GroupBox4.Controls.Add(Me.Label21)
        Me.GroupBox4.Controls.Add(Me.Label20)
        Me.GroupBox4.Controls.Add(Me.CurESR)
        Me.GroupBox4.Controls.Add(Me.CurS22)
        Me.GroupBox4.Controls.Add(Me.CurS21)
        Me.GroupBox4.Controls.Add(Me.CurS12)
        Me.GroupBox4.Controls.Add(Me.TextBox7)
        Me.GroupBox4.Controls.Add(Me.TextBox6)
        Me.GroupBox4.Controls.Add(Me.TextBox5)
        Me.GroupBox4.Controls.Add(Me.EffCapval)
        Me.GroupBox4.Controls.Add(Me.SRFval)
        Me.GroupBox4.Controls.Add(Me.Label9)
        Me.GroupBox4.Controls.Add(Me.FreqDownten)
        Me.GroupBox4.Controls.Add(Me.FreqUpTen)
        Me.GroupBox4.Controls.Add(Me.FreqDown)
        Me.GroupBox4.Controls.Add(Me.FreqUp)
        Me.GroupBox4.Controls.Add(Me.selFREQ)
        Me.GroupBox4.Controls.Add(Me.Label6)
        Me.GroupBox4.Controls.Add(Me.Label5)
        Me.GroupBox4.Controls.Add(Me.Label4)
        Me.GroupBox4.Controls.Add(Me.Label3)
        Me.GroupBox4.Controls.Add(Me.Label2)
        Me.GroupBox4.Controls.Add(Me.Label1)
        Me.GroupBox4.Controls.Add(Me.CurS11)
        Me.GroupBox4.Controls.Add(Me.FreqBar1)
        Me.GroupBox4.Controls.Add(Me.Label17)
        Me.GroupBox4.Location = New System.Drawing.Point(619, 409)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(378, 276)
        Me.GroupBox4.TabIndex = 20
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Simulated Data"
        '
        'ImaxUnits
        '
        Me.ImaxUnits.AutoSize = True
        Me.ImaxUnits.Location = New System.Drawing.Point(176, 125)
        Me.ImaxUnits.Name = "ImaxUnits"
        Me.ImaxUnits.Size = New System.Drawing.Size(56, 13)
        Me.ImaxUnits.TabIndex = 69
        Me.ImaxUnits.Text = "A RMS at "
        '
        'calcCap
        '
        Me.calcCap.Location = New System.Drawing.Point(10, 159)
        Me.calcCap.Name = "calcCap"
        Me.calcCap.Size = New System.Drawing.Size(57, 20)
        Me.calcCap.TabIndex = 68
        Me.calcCap.Visible = False
        '
        'Label30
        '
        Me.Label30.Location = New System.Drawing.Point(323, 223)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(26, 16)
        Me.Label30.TabIndex = 67
        Me.Label30.Text = "dB"
        Me.Label30.Visible = False
        '
        'Label29
        '
        Me.Label29.Location = New System.Drawing.Point(341, 73)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(36, 16)
        Me.Label29.TabIndex = 66
        Me.Label29.Text = "Ohms"
        '
        'Label28
        '
        Me.Label28.Location = New System.Drawing.Point(346, 49)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(26, 16)
        Me.Label28.TabIndex = 65
        Me.Label28.Text = "dB"
        '
        'Label27
        '
        Me.Label27.Location = New System.Drawing.Point(346, 27)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(26, 16)
        Me.Label27.TabIndex = 64
        Me.Label27.Text = "dB"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(176, 100)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(21, 13)
        Me.Label15.TabIndex = 63
        Me.Label15.Text = "pH"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(176, 76)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(29, 13)
        Me.Label19.TabIndex = 62
        Me.Label19.Text = "Ohm"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(176, 52)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(19, 13)
        Me.Label14.TabIndex = 61
        Me.Label14.Text = "pF"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(176, 29)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(29, 13)
        Me.Label7.TabIndex = 60
        Me.Label7.Text = "MHz"
        '
        'Label24
        '
        Me.Label24.Location = New System.Drawing.Point(210, 99)
        Me.Label24.Name = "Label24"
        Me.Label24.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Label24.Size = New System.Drawing.Size(45, 16)
        Me.Label24.TabIndex = 59
        Me.Label24.Text = "Q"
        Me.Label24.Visible = False
        '
        'CurQ
        '
        Me.CurQ.Location = New System.Drawing.Point(263, 97)
        Me.CurQ.Name = "CurQ"
        Me.CurQ.Size = New System.Drawing.Size(78, 20)
        Me.CurQ.TabIndex = 58
        Me.CurQ.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.CurQ.Visible = False
        '
        'Label23
        '
        Me.Label23.Location = New System.Drawing.Point(297, 206)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(49, 16)
        Me.Label23.TabIndex = 57
        Me.Label23.Text = "ESR"
        Me.Label23.Visible = False
        '
        'Label22
        '
        Me.Label22.Location = New System.Drawing.Point(297, 239)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(52, 16)
        Me.Label22.TabIndex = 56
        Me.Label22.Text = "S22"
        Me.Label22.Visible = False
        '
        'Label21
        '
        Me.Label21.Location = New System.Drawing.Point(2, 123)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(52, 16)
        Me.Label21.TabIndex = 55
        Me.Label21.Text = "Imax"
        '
        'Label20
        '
        Me.Label20.Location = New System.Drawing.Point(210, 52)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(52, 16)
        Me.Label20.TabIndex = 54
        Me.Label20.Text = "S12/S21"
        '
        'CurESR
        '
        Me.CurESR.Location = New System.Drawing.Point(348, 144)
        Me.CurESR.Name = "CurESR"
        Me.CurESR.Size = New System.Drawing.Size(19, 20)
        Me.CurESR.TabIndex = 53
        Me.CurESR.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.CurESR.Visible = False
        '
        'CurS22
        '
        Me.CurS22.Location = New System.Drawing.Point(300, 223)
        Me.CurS22.Name = "CurS22"
        Me.CurS22.Size = New System.Drawing.Size(23, 20)
        Me.CurS22.TabIndex = 52
        Me.CurS22.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.CurS22.Visible = False
        '
        'CurS21
        '
        Me.CurS21.Location = New System.Drawing.Point(101, 121)
        Me.CurS21.Name = "CurS21"
        Me.CurS21.Size = New System.Drawing.Size(75, 20)
        Me.CurS21.TabIndex = 51
        Me.CurS21.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'CurS12
        '
        Me.CurS12.Location = New System.Drawing.Point(263, 49)
        Me.CurS12.Name = "CurS12"
        Me.CurS12.Size = New System.Drawing.Size(78, 20)
        Me.CurS12.TabIndex = 50
        Me.CurS12.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox7
        '
        Me.TextBox7.Location = New System.Drawing.Point(263, 72)
        Me.TextBox7.Name = "TextBox7"
        Me.TextBox7.Size = New System.Drawing.Size(78, 20)
        Me.TextBox7.TabIndex = 4
        Me.TextBox7.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox6
        '
        Me.TextBox6.Location = New System.Drawing.Point(101, 97)
        Me.TextBox6.Name = "TextBox6"
        Me.TextBox6.Size = New System.Drawing.Size(75, 20)
        Me.TextBox6.TabIndex = 3
        Me.TextBox6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox5
        '
        Me.TextBox5.Location = New System.Drawing.Point(101, 73)
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.Size = New System.Drawing.Size(75, 20)
        Me.TextBox5.TabIndex = 2
        Me.TextBox5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'EffCapval
        '
        Me.EffCapval.Location = New System.Drawing.Point(101, 49)
        Me.EffCapval.Name = "EffCapval"
        Me.EffCapval.Size = New System.Drawing.Size(75, 20)
        Me.EffCapval.TabIndex = 1
        Me.EffCapval.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'SRFval
        '
        Me.SRFval.Location = New System.Drawing.Point(101, 25)
        Me.SRFval.Name = "SRFval"
        Me.SRFval.Size = New System.Drawing.Size(75, 20)
        Me.SRFval.TabIndex = 0
        Me.SRFval.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(242, 246)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(27, 13)
        Me.Label9.TabIndex = 49
        Me.Label9.Text = "Mhz"
        '
        'FreqDownten
        '
        Me.FreqDownten.Location = New System.Drawing.Point(105, 171)
        Me.FreqDownten.Name = "FreqDownten"
        Me.FreqDownten.Size = New System.Drawing.Size(27, 20)
        Me.FreqDownten.TabIndex = 48
        Me.FreqDownten.Text = "<<"
        Me.FreqDownten.UseVisualStyleBackColor = True
        '
        'FreqUpTen
        '
        Me.FreqUpTen.Location = New System.Drawing.Point(254, 171)
        Me.FreqUpTen.Name = "FreqUpTen"
        Me.FreqUpTen.Size = New System.Drawing.Size(27, 20)
        Me.FreqUpTen.TabIndex = 47
        Me.FreqUpTen.Text = ">>"
        Me.FreqUpTen.UseVisualStyleBackColor = True
        '
        'FreqDown
        '
        Me.FreqDown.Location = New System.Drawing.Point(131, 171)
        Me.FreqDown.Name = "FreqDown"
        Me.FreqDown.Size = New System.Drawing.Size(27, 20)
        Me.FreqDown.TabIndex = 46
        Me.FreqDown.Text = "<"
        Me.FreqDown.UseVisualStyleBackColor = True
        '
        'FreqUp
        '
        Me.FreqUp.Location = New System.Drawing.Point(228, 171)
        Me.FreqUp.Name = "FreqUp"
        Me.FreqUp.Size = New System.Drawing.Size(27, 20)
        Me.FreqUp.TabIndex = 45
        Me.FreqUp.Text = ">"
        Me.FreqUp.UseVisualStyleBackColor = True
        '
        'selFREQ
        '
        Me.selFREQ.Location = New System.Drawing.Point(131, 239)
        Me.selFREQ.Name = "selFREQ"
        Me.selFREQ.Size = New System.Drawing.Size(106, 20)
        Me.selFREQ.TabIndex = 44
        Me.selFREQ.Text = "0"
        Me.selFREQ.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(210, 29)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(52, 16)
        Me.Label6.TabIndex = 11
        Me.Label6.Text = "S11/S22"
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(210, 74)
        Me.Label5.Name = "Label5"
        Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Label5.Size = New System.Drawing.Size(44, 16)
        Me.Label5.TabIndex = 10
        Me.Label5.Text = "Z"
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(2, 100)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(93, 16)
        Me.Label4.TabIndex = 9
        Me.Label4.Text = "Inductance"
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(3, 76)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(81, 16)
        Me.Label3.TabIndex = 8
        Me.Label3.Text = "ESR"
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(3, 51)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(101, 16)
        Me.Label2.TabIndex = 7
        Me.Label2.Text = "Effective Cap"
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(3, 28)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(101, 16)
        Me.Label1.TabIndex = 6
        Me.Label1.Text = "Series Resonance"
        '
        'CurS11
        '
        Me.CurS11.Location = New System.Drawing.Point(263, 25)
        Me.CurS11.Name = "CurS11"
        Me.CurS11.Size = New System.Drawing.Size(78, 20)
        Me.CurS11.TabIndex = 5
        Me.CurS11.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'FreqBar1
        '
        Me.FreqBar1.LargeChange = 10
        Me.FreqBar1.Location = New System.Drawing.Point(110, 192)
        Me.FreqBar1.Maximum = 10000
        Me.FreqBar1.Name = "FreqBar1"
        Me.FreqBar1.Size = New System.Drawing.Size(160, 45)
        Me.FreqBar1.TabIndex = 42
        '
        'Label17
        '
        Me.Label17.Location = New System.Drawing.Point(161, 168)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(64, 23)
        Me.Label17.TabIndex = 43
        Me.Label17.Text = "Frequency"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'FENVINIXPartNumber
        '
        Me.FENVINIXPartNumber.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FENVINIXPartNumber.Location = New System.Drawing.Point(670, 39)
        Me.FENVINIXPartNumber.Name = "FENVINIXPartNumber"
        Me.FENVINIXPartNumber.Size = New System.Drawing.Size(230, 38)
        Me.FENVINIXPartNumber.TabIndex = 21
        Me.FENVINIXPartNumber.Text = "None Selected"
        Me.FENVINIXPartNumber.Visible = False
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.picDC)
        Me.GroupBox6.Controls.Add(Me.picShunt)
        Me.GroupBox6.Controls.Add(Me.radDCBlock)
        Me.GroupBox6.Controls.Add(Me.radShunt)
        Me.GroupBox6.Location = New System.Drawing.Point(24, 696)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(184, 72)
        Me.GroupBox6.TabIndex = 23
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "Connection Mode"
        Me.GroupBox6.Visible = False
        '
        'picDC
        '
        Me.picDC.Image = CType(resources.GetObject("picDC.Image"), System.Drawing.Image)
        Me.picDC.Location = New System.Drawing.Point(88, 16)
        Me.picDC.Name = "picDC"
        Me.picDC.Size = New System.Drawing.Size(88, 48)
        Me.picDC.TabIndex = 3
        Me.picDC.TabStop = False
        Me.picDC.Visible = False
        '
        'picShunt
        '
        Me.picShunt.Image = CType(resources.GetObject("picShunt.Image"), System.Drawing.Image)
        Me.picShunt.Location = New System.Drawing.Point(88, 16)
        Me.picShunt.Name = "picShunt"
        Me.picShunt.Size = New System.Drawing.Size(88, 48)
        Me.picShunt.TabIndex = 2
        Me.picShunt.TabStop = False
        Me.picShunt.Visible = False
        '
        'radDCBlock
        '
        Me.radDCBlock.Location = New System.Drawing.Point(8, 40)
        Me.radDCBlock.Name = "radDCBlock"
        Me.radDCBlock.Size = New System.Drawing.Size(72, 24)
        Me.radDCBlock.TabIndex = 1
        Me.radDCBlock.Text = "DC Block"
        Me.radDCBlock.Visible = False
        '
        'radShunt
        '
        Me.radShunt.Location = New System.Drawing.Point(8, 16)
        Me.radShunt.Name = "radShunt"
        Me.radShunt.Size = New System.Drawing.Size(72, 24)
        Me.radShunt.TabIndex = 0
        Me.radShunt.Text = "Shunt"
        Me.radShunt.Visible = False
        '
        'Label16
        '
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(229, 45)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(150, 27)
        Me.Label16.TabIndex = 24
        Me.Label16.Text = "Part Number:"
        '
        'View1
        '
        Me.View1.Items.AddRange(New Object() {"S11/S22 vs FREQ (smith)", "S12/21 vs FREQ (smith)", "ESR vs FREQ (x,y)", "Q vs FREQ (x,y)", "S11/S22 vs FREQ (x,y)", "S12/S21 vs FREQ (x,y)", "Current vs FREQ (x,y)", "Impedance vs FREQ (x,y)"})
        Me.View1.Location = New System.Drawing.Point(232, 79)
        Me.View1.Name = "View1"
        Me.View1.Size = New System.Drawing.Size(219, 21)
        Me.View1.TabIndex = 29
        Me.View1.Text = "Select Output"
        '
        'View2
        '
        Me.View2.Items.AddRange(New Object() {"S11/S22 vs FREQ (smith)", "S12/21 vs FREQ (smith)", "ESR vs FREQ (x,y)", "Q vs FREQ (x,y)", "S11/S22 vs FREQ (x,y)", "S12/S21 vs FREQ (x,y)", "Current vs FREQ (x,y)"})
        Me.View2.Location = New System.Drawing.Point(232, 386)
        Me.View2.Name = "View2"
        Me.View2.Size = New System.Drawing.Size(219, 21)
        Me.View2.TabIndex = 30
        Me.View2.Text = "Select Output"
        '
        'View4
        '
        Me.View4.Items.AddRange(New Object() {"S11 vs FREQ (smith)", "S12 vs FREQ (smith)", "S21 vs FREQ (smith)", "S22 vs FREQ (smith)", "ESR vs FREQ (x,y)", "Q vs FREQ (x,y)", "S11 vs FREQ (x,y)", "S12 vs FREQ (x,y)", "S21 vs FREQ (x,y)", "S22 vs FREQ (x,y)", "OUTPUT VALUES"})
        Me.View4.Location = New System.Drawing.Point(619, 386)
        Me.View4.Name = "View4"
        Me.View4.Size = New System.Drawing.Size(176, 21)
        Me.View4.TabIndex = 32
        Me.View4.Text = "Select Output"
        Me.View4.Visible = False
        '
        'View3
        '
        Me.View3.Items.AddRange(New Object() {"S11/S22 vs FREQ (smith)", "S12/21 vs FREQ (smith)", "ESR vs FREQ (x,y)", "Q vs FREQ (x,y)", "S11/S22 vs FREQ (x,y)", "S12/S21 vs FREQ (x,y)", "Current vs FREQ (x,y)"})
        Me.View3.Location = New System.Drawing.Point(619, 79)
        Me.View3.Name = "View3"
        Me.View3.Size = New System.Drawing.Size(219, 21)
        Me.View3.TabIndex = 31
        Me.View3.Text = "Select Output"
        '
        'SizeBox1
        '
        Me.SizeBox1.Items.AddRange(New Object() {"Normal", "Wide"})
        Me.SizeBox1.Location = New System.Drawing.Point(457, 79)
        Me.SizeBox1.Name = "SizeBox1"
        Me.SizeBox1.Size = New System.Drawing.Size(152, 21)
        Me.SizeBox1.TabIndex = 33
        Me.SizeBox1.Text = "Normal"
        '
        'SizeBox2
        '
        Me.SizeBox2.Items.AddRange(New Object() {"Normal", "Wide", "Full Screen"})
        Me.SizeBox2.Location = New System.Drawing.Point(457, 386)
        Me.SizeBox2.Name = "SizeBox2"
        Me.SizeBox2.Size = New System.Drawing.Size(152, 21)
        Me.SizeBox2.TabIndex = 34
        Me.SizeBox2.Text = "Normal"
        Me.SizeBox2.Visible = False
        '
        'SizeBox3
        '
        Me.SizeBox3.Items.AddRange(New Object() {"Normal", "Wide"})
        Me.SizeBox3.Location = New System.Drawing.Point(843, 79)
        Me.SizeBox3.Name = "SizeBox3"
        Me.SizeBox3.Size = New System.Drawing.Size(152, 21)
        Me.SizeBox3.TabIndex = 35
        Me.SizeBox3.Text = "Normal"
        '
        'SizeBox4
        '
        Me.SizeBox4.Items.AddRange(New Object() {"Normal", "Wide", "Full Screen"})
        Me.SizeBox4.Location = New System.Drawing.Point(817, 386)
        Me.SizeBox4.Name = "SizeBox4"
        Me.SizeBox4.Size = New System.Drawing.Size(152, 21)
        Me.SizeBox4.TabIndex = 36
        Me.SizeBox4.Text = "Normal"
        Me.SizeBox4.Visible = False
        '
        'OleDbDataAdapter1
        '
        Me.OleDbDataAdapter1.SelectCommand = Me.OleDbSelectCommand1
        Me.OleDbDataAdapter1.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "Product Type Master", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("Product Type", "Product Type")})})
        '
        'OleDbSelectCommand1
        '
        Me.OleDbSelectCommand1.CommandText = "SELECT [Product Type], ID FROM [Product Type Master] ORDER BY [Product Type]"
        Me.OleDbSelectCommand1.Connection = Me.OleDbConnection1
        '
        'OleDbConnection1
        '
        Me.OleDbConnection1.ConnectionString = resources.GetString("OleDbConnection1.ConnectionString")
        '
        'OleDbDataAdapter2
        '
        Me.OleDbDataAdapter2.SelectCommand = Me.OleDbSelectCommand2
        Me.OleDbDataAdapter2.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "Capacitor Size Master", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("Sizeval", "Sizeval")})})
        '
        'OleDbSelectCommand2
        '
        Me.OleDbSelectCommand2.CommandText = "SELECT Sizeval, ID FROM [Capacitor Size Master]"
        Me.OleDbSelectCommand2.Connection = Me.OleDbConnection1
        '
        'OleDbDataAdapter5
        '
        Me.OleDbDataAdapter5.SelectCommand = Me.OleDbSelectCommand5
        Me.OleDbDataAdapter5.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "qryS11", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("mhz", "mhz"), New System.Data.Common.DataColumnMapping("S11dB", "S11dB"), New System.Data.Common.DataColumnMapping("S11Phase", "S11Phase")})})
        '
        'OleDbSelectCommand5
        '
        Me.OleDbSelectCommand5.CommandText = "SELECT mhz, S11dB, S11Phase FROM qryS11 ORDER BY mhz"
        Me.OleDbSelectCommand5.Connection = Me.OleDbConnection1
        '
        'PictureBox3
        '
        '
        '
        '
        Me.PictureBox3.Aspect.Elevation = 315
        Me.PictureBox3.Aspect.ElevationFloat = 315
        Me.PictureBox3.Aspect.Orthogonal = False
        Me.PictureBox3.Aspect.Perspective = 0
        Me.PictureBox3.Aspect.Rotation = 360
        Me.PictureBox3.Aspect.RotationFloat = 360
        Me.PictureBox3.Aspect.View3D = False
        '
        '
        '
        Me.PictureBox3.Axes.Bottom.Automatic = True
        Me.PictureBox3.Axes.Bottom.Grid.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.PictureBox3.Axes.Bottom.Grid.ZPosition = 0
        Me.PictureBox3.Axes.Bottom.Labels.CustomSize = 5
        Me.PictureBox3.Axes.Bottom.Logarithmic = True
        Me.PictureBox3.Axes.Bottom.MinorGrid.Color = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.PictureBox3.Axes.Bottom.MinorGrid.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.PictureBox3.Axes.Bottom.MinorGrid.Visible = True
        Me.PictureBox3.Axes.Bottom.MinorTickCount = 8
        Me.PictureBox3.Axes.Bottom.MinorTicks.Length = 0
        Me.PictureBox3.Axes.Bottom.Ticks.Length = 2
        Me.PictureBox3.Axes.Bottom.Title.Font.Bold = True
        Me.PictureBox3.Axes.Bottom.Title.Font.Brush.Color = System.Drawing.Color.White
        Me.PictureBox3.Axes.Bottom.Title.Font.Shadow.Brush.Color = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PictureBox3.Axes.Bottom.Title.Font.Shadow.Height = 12
        Me.PictureBox3.Axes.Bottom.Title.Font.Shadow.Visible = True
        Me.PictureBox3.Axes.Bottom.Title.Lines = New String() {""}
        '
        '
        '
        Me.PictureBox3.Axes.Depth.Automatic = True
        Me.PictureBox3.Axes.Depth.Grid.Style = System.Drawing.Drawing2D.DashStyle.Dash
        Me.PictureBox3.Axes.Depth.Grid.ZPosition = 0
        Me.PictureBox3.Axes.Depth.Ticks.Length = 2
        '
        '
        '
        Me.PictureBox3.Axes.DepthTop.Automatic = True
        Me.PictureBox3.Axes.DepthTop.Grid.Style = System.Drawing.Drawing2D.DashStyle.Dash
        Me.PictureBox3.Axes.DepthTop.Grid.ZPosition = 0
        Me.PictureBox3.Axes.DepthTop.Ticks.Length = 2
        '
        '
        '
        Me.PictureBox3.Axes.Left.AutomaticMaximum = False
        Me.PictureBox3.Axes.Left.AutomaticMinimum = False
        Me.PictureBox3.Axes.Left.Grid.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.PictureBox3.Axes.Left.Grid.ZPosition = 0
        Me.PictureBox3.Axes.Left.Labels.CustomSize = 5
        Me.PictureBox3.Axes.Left.Logarithmic = True
        Me.PictureBox3.Axes.Left.Maximum = 1
        Me.PictureBox3.Axes.Left.Minimum = 0
        Me.PictureBox3.Axes.Left.MinorGrid.Color = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.PictureBox3.Axes.Left.MinorGrid.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.PictureBox3.Axes.Left.MinorGrid.Visible = True
        Me.PictureBox3.Axes.Left.MinorTickCount = 8
        Me.PictureBox3.Axes.Left.MinorTicks.Length = 0
        Me.PictureBox3.Axes.Left.Ticks.Length = 2
        Me.PictureBox3.Axes.Left.Title.Font.Bold = True
        Me.PictureBox3.Axes.Left.Title.Font.Brush.Color = System.Drawing.Color.White
        Me.PictureBox3.Axes.Left.Title.Font.Shadow.Brush.Color = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PictureBox3.Axes.Left.Title.Font.Shadow.Height = -25
        Me.PictureBox3.Axes.Left.Title.Font.Shadow.Visible = True
        Me.PictureBox3.Axes.Left.Title.Lines = New String() {""}
        '
        '
        '
        Me.PictureBox3.Axes.Right.Automatic = True
        Me.PictureBox3.Axes.Right.Grid.Style = System.Drawing.Drawing2D.DashStyle.Dash
        Me.PictureBox3.Axes.Right.Grid.ZPosition = 0
        Me.PictureBox3.Axes.Right.Logarithmic = True
        Me.PictureBox3.Axes.Right.Ticks.Length = 2
        Me.PictureBox3.Axes.Right.Visible = False
        '
        '
        '
        Me.PictureBox3.Axes.Top.Automatic = True
        Me.PictureBox3.Axes.Top.Grid.Style = System.Drawing.Drawing2D.DashStyle.Dash
        Me.PictureBox3.Axes.Top.Grid.ZPosition = 0
        Me.PictureBox3.Axes.Top.Logarithmic = True
        Me.PictureBox3.Axes.Top.Ticks.Length = 2
        Me.PictureBox3.Axes.Top.Visible = False
        Me.PictureBox3.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox3.Cursor = System.Windows.Forms.Cursors.Default
        Me.PictureBox3.Footer.Bottom = 0
        Me.PictureBox3.Footer.CustomPosition = True
        Me.PictureBox3.Footer.Font.Bold = True
        Me.PictureBox3.Footer.Font.Brush.Color = System.Drawing.Color.Black
        Me.PictureBox3.Footer.Left = 80
        Me.PictureBox3.Footer.Right = 0
        Me.PictureBox3.Footer.Top = 250
        Me.PictureBox3.Footer.Visible = False
        Me.PictureBox3.Header.AdjustFrame = False
        Me.PictureBox3.Header.Alignment = System.Drawing.StringAlignment.Near
        Me.PictureBox3.Header.Bottom = 215
        Me.PictureBox3.Header.CustomPosition = True
        Me.PictureBox3.Header.Font.Bold = True
        Me.PictureBox3.Header.Font.Brush.Color = System.Drawing.Color.Black
        Me.PictureBox3.Header.Left = -4
        Me.PictureBox3.Header.Lines = New String() {""}
        Me.PictureBox3.Header.Right = 10
        Me.PictureBox3.Header.Top = 200
        Me.PictureBox3.Header.Visible = False
        Me.PictureBox3.Legend.Gradient.EndColor = System.Drawing.Color.Yellow
        Me.PictureBox3.Legend.Gradient.MiddleColor = System.Drawing.Color.Empty
        Me.PictureBox3.Legend.Gradient.StartColor = System.Drawing.Color.White
        Me.PictureBox3.Legend.Gradient.Visible = True
        Me.PictureBox3.Legend.Shadow.Brush.Color = System.Drawing.Color.FromArgb(CType(CType(127, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PictureBox3.Legend.Shadow.Brush.Gradient.Transparency = 50
        Me.PictureBox3.Legend.Shadow.Visible = True
        Me.PictureBox3.Legend.Title.Font.Bold = True
        Me.PictureBox3.Legend.Title.Pen.Visible = False
        Me.PictureBox3.Legend.Visible = False
        Me.PictureBox3.Location = New System.Drawing.Point(619, 104)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Panel.Bevel.Outer = Steema.TeeChart.Drawing.BevelStyles.None
        Me.PictureBox3.Panel.Brush.Color = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.PictureBox3.Panel.Gradient.Direction = System.Drawing.Drawing2D.LinearGradientMode.BackwardDiagonal
        Me.PictureBox3.Panel.Gradient.EndColor = System.Drawing.Color.LightYellow
        Me.PictureBox3.Panel.Gradient.MiddleColor = System.Drawing.Color.LightYellow
        Me.PictureBox3.Panel.Gradient.StartColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PictureBox3.Panel.Gradient.UseMiddle = True
        Me.PictureBox3.Panel.Gradient.Visible = True
        Me.PictureBox3.Panel.MarginBottom = 6.0R
        Me.PictureBox3.Panel.MarginLeft = 10.0R
        Me.PictureBox3.Panel.MarginRight = 6.0R
        Me.PictureBox3.Panel.MarginTop = 3.0R
        Me.PictureBox3.Panel.Pen.Color = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(122, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.PictureBox3.Panel.Pen.Visible = True
        Me.PictureBox3.Panel.Pen.Width = 7
        Me.PictureBox3.Panel.Shadow.Brush.Color = System.Drawing.Color.Black
        Me.PictureBox3.Panel.Shadow.Height = 10
        Me.PictureBox3.Panel.Shadow.Width = 10
        Me.PictureBox3.Series.Add(Me.Smith3)
        Me.PictureBox3.Series.Add(Me.FastLine2)
        Me.PictureBox3.Series.Add(Me.Line4)
        Me.PictureBox3.Series.Add(Me.FastLine6)
        Me.PictureBox3.Series.Add(Me.FastLine7)
        Me.PictureBox3.Size = New System.Drawing.Size(378, 273)
        Me.PictureBox3.TabIndex = 38
        Me.PictureBox3.Tools.Add(Me.CursorTool2)
        '
        '
        '
        Me.PictureBox3.Walls.Back.AutoHide = False
        Me.PictureBox3.Walls.Back.Gradient.EndColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(122, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.PictureBox3.Walls.Back.Gradient.MiddleColor = System.Drawing.Color.Empty
        Me.PictureBox3.Walls.Back.Gradient.StartColor = System.Drawing.Color.White
        Me.PictureBox3.Walls.Back.Gradient.Visible = True
        Me.PictureBox3.Walls.Back.Transparent = False
        Me.PictureBox3.Walls.Back.Visible = False
        '
        '
        '
        Me.PictureBox3.Walls.Bottom.AutoHide = False
        Me.PictureBox3.Walls.Bottom.Gradient.EndColor = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PictureBox3.Walls.Bottom.Gradient.StartColor = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(133, Byte), Integer), CType(CType(47, Byte), Integer))
        Me.PictureBox3.Walls.Bottom.Gradient.Visible = True
        Me.PictureBox3.Walls.Bottom.Visible = False
        '
        '
        '
        Me.PictureBox3.Walls.Left.AutoHide = False
        Me.PictureBox3.Walls.Left.Brush.Color = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PictureBox3.Walls.Left.Gradient.EndColor = System.Drawing.Color.FromArgb(CType(CType(252, Byte), Integer), CType(CType(209, Byte), Integer), CType(CType(36, Byte), Integer))
        Me.PictureBox3.Walls.Left.Gradient.StartColor = System.Drawing.Color.FromArgb(CType(CType(124, Byte), Integer), CType(CType(188, Byte), Integer), CType(CType(13, Byte), Integer))
        Me.PictureBox3.Walls.Left.Gradient.Visible = True
        '
        '
        '
        Me.PictureBox3.Walls.Right.AutoHide = False
        Me.PictureBox3.Walls.Right.Brush.Color = System.Drawing.Color.Silver
        '
        'Smith3
        '
        Me.Smith3.Brush.Color = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Smith3.CircleBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Smith3.ImagSymbol = "i"
        Me.Smith3.Marks.Gradient.StartColor = System.Drawing.Color.Silver
        Me.Smith3.Marks.Gradient.Visible = True
        Me.Smith3.Marks.Callout.ArrowHead = Steema.TeeChart.Styles.ArrowHeadStyles.None
        Me.Smith3.Marks.Callout.ArrowHeadSize = 8
        Me.Smith3.Marks.Callout.Brush.Color = System.Drawing.Color.Black
        Me.Smith3.Marks.Callout.Distance = 0
        Me.Smith3.Marks.Callout.Draw3D = False
        Me.Smith3.Marks.Callout.Length = 10
        Me.Smith3.Marks.Callout.Style = Steema.TeeChart.Styles.PointerStyles.Rectangle
        Me.Smith3.Marks.Shadow.Visible = True
        Me.Smith3.Marks.Symbol.Shadow.Visible = True
        Me.Smith3.Pointer.Brush.Color = System.Drawing.Color.Red
        Me.Smith3.Pointer.Dark3D = False
        Me.Smith3.Pointer.Draw3D = False
        Me.Smith3.Pointer.HorizSize = 1
        Me.Smith3.Pointer.Style = Steema.TeeChart.Styles.PointerStyles.Nothing
        Me.Smith3.Pointer.VertSize = 1
        Me.Smith3.Pointer.Visible = True
        Me.Smith3.Title = "smith1"
        Me.Smith3.XValues.DataMember = "dB"
        Me.Smith3.YValues.DataMember = "Phase"
        '
        'FastLine2
        '
        Me.FastLine2.LabelMember = "mhz"
        Me.FastLine2.LinePen.Color = System.Drawing.Color.Red
        Me.FastLine2.Marks.Gradient.StartColor = System.Drawing.Color.Silver
        Me.FastLine2.Marks.Gradient.Visible = True
        Me.FastLine2.Marks.Callout.ArrowHead = Steema.TeeChart.Styles.ArrowHeadStyles.None
        Me.FastLine2.Marks.Callout.ArrowHeadSize = 8
        Me.FastLine2.Marks.Callout.Brush.Color = System.Drawing.Color.Black
        Me.FastLine2.Marks.Callout.Distance = 0
        Me.FastLine2.Marks.Callout.Draw3D = False
        Me.FastLine2.Marks.Callout.Length = 10
        Me.FastLine2.Marks.Callout.Style = Steema.TeeChart.Styles.PointerStyles.Rectangle
        Me.FastLine2.Marks.Shadow.Visible = True
        Me.FastLine2.Marks.Symbol.Shadow.Visible = True
        Me.FastLine2.Title = "FastLine2"
        Me.FastLine2.XValues.DataMember = "S11dB"
        Me.FastLine2.XValues.Order = Steema.TeeChart.Styles.ValueListOrder.Ascending
        Me.FastLine2.YValues.DataMember = "S11Phase"
        '
        'Line4
        '
        Me.Line4.Brush.Color = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Line4.LabelMember = "Labels"
        Me.Line4.LinePen.Color = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Line4.Marks.Brush.Color = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Line4.Marks.Gradient.StartColor = System.Drawing.Color.Silver
        Me.Line4.Marks.Gradient.Visible = True
        Me.Line4.Marks.Callout.ArrowHead = Steema.TeeChart.Styles.ArrowHeadStyles.None
        Me.Line4.Marks.Callout.ArrowHeadSize = 8
        Me.Line4.Marks.Callout.Brush.Color = System.Drawing.Color.Black
        Me.Line4.Marks.Callout.Distance = 0
        Me.Line4.Marks.Callout.Draw3D = False
        Me.Line4.Marks.Callout.Length = 10
        Me.Line4.Marks.Callout.Style = Steema.TeeChart.Styles.PointerStyles.Rectangle
        Me.Line4.Marks.Shadow.Brush.Color = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Line4.Marks.Shadow.Visible = True
        Me.Line4.Marks.Symbol.Shadow.Brush.Color = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.Line4.Marks.Symbol.Shadow.Visible = True
        Me.Line4.Pointer.Brush.Color = System.Drawing.Color.Yellow
        Me.Line4.Pointer.Style = Steema.TeeChart.Styles.PointerStyles.Rectangle
        Me.Line4.Title = "Line4"
        Me.Line4.XValues.DataMember = "X"
        Me.Line4.XValues.Order = Steema.TeeChart.Styles.ValueListOrder.Ascending
        Me.Line4.YValues.DataMember = "Y"
        '
        'FastLine6
        '
        Me.FastLine6.LinePen.Color = System.Drawing.Color.Green
        Me.FastLine6.Marks.Callout.ArrowHead = Steema.TeeChart.Styles.ArrowHeadStyles.None
        Me.FastLine6.Marks.Callout.ArrowHeadSize = 8
        Me.FastLine6.Marks.Callout.Brush.Color = System.Drawing.Color.Black
        Me.FastLine6.Marks.Callout.Distance = 0
        Me.FastLine6.Marks.Callout.Draw3D = False
        Me.FastLine6.Marks.Callout.Length = 10
        Me.FastLine6.Marks.Callout.Style = Steema.TeeChart.Styles.PointerStyles.Rectangle
        Me.FastLine6.Marks.Shadow.Visible = True
        Me.FastLine6.Marks.Symbol.Shadow.Visible = True
        Me.FastLine6.Title = "dB1"
        Me.FastLine6.XValues.DataMember = "X"
        Me.FastLine6.XValues.Order = Steema.TeeChart.Styles.ValueListOrder.Ascending
        Me.FastLine6.YValues.DataMember = "Y"
        '
        'FastLine7
        '
        Me.FastLine7.LinePen.Color = System.Drawing.Color.Yellow
        Me.FastLine7.Marks.Callout.ArrowHead = Steema.TeeChart.Styles.ArrowHeadStyles.None
        Me.FastLine7.Marks.Callout.ArrowHeadSize = 8
        Me.FastLine7.Marks.Callout.Brush.Color = System.Drawing.Color.Black
        Me.FastLine7.Marks.Callout.Distance = 0
        Me.FastLine7.Marks.Callout.Draw3D = False
        Me.FastLine7.Marks.Callout.Length = 10
        Me.FastLine7.Marks.Callout.Style = Steema.TeeChart.Styles.PointerStyles.Rectangle
        Me.FastLine7.Marks.Shadow.Visible = True
        Me.FastLine7.Marks.Symbol.Shadow.Visible = True
        Me.FastLine7.Title = "dB2"
        Me.FastLine7.XValues.DataMember = "X"
        Me.FastLine7.XValues.Order = Steema.TeeChart.Styles.ValueListOrder.Ascending
        Me.FastLine7.YValues.DataMember = "Y"
        '
        'CursorTool2
        '
        Me.CursorTool2.Pen.Color = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.CursorTool2.Pen.Width = 2
        Me.CursorTool2.Series = Me.Line4
        Me.CursorTool2.Style = Steema.TeeChart.Tools.CursorToolStyles.Vertical
        '
        'PictureBox2a
        '
        '
        '
        '
        Me.PictureBox2a.Aspect.Elevation = 315
        Me.PictureBox2a.Aspect.ElevationFloat = 315
        Me.PictureBox2a.Aspect.Orthogonal = False
        Me.PictureBox2a.Aspect.Perspective = 0
        Me.PictureBox2a.Aspect.Rotation = 360
        Me.PictureBox2a.Aspect.RotationFloat = 360
        Me.PictureBox2a.Aspect.View3D = False
        '
        '
        '
        Me.PictureBox2a.Axes.Bottom.Automatic = True
        Me.PictureBox2a.Axes.Bottom.Grid.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.PictureBox2a.Axes.Bottom.Grid.ZPosition = 0
        Me.PictureBox2a.Axes.Bottom.Labels.CustomSize = 5
        Me.PictureBox2a.Axes.Bottom.Logarithmic = True
        Me.PictureBox2a.Axes.Bottom.MinorGrid.Color = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.PictureBox2a.Axes.Bottom.MinorGrid.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.PictureBox2a.Axes.Bottom.MinorGrid.Visible = True
        Me.PictureBox2a.Axes.Bottom.MinorTickCount = 8
        Me.PictureBox2a.Axes.Bottom.MinorTicks.Length = 0
        Me.PictureBox2a.Axes.Bottom.Ticks.Length = 2
        Me.PictureBox2a.Axes.Bottom.Title.Font.Bold = True
        Me.PictureBox2a.Axes.Bottom.Title.Font.Brush.Color = System.Drawing.Color.White
        Me.PictureBox2a.Axes.Bottom.Title.Font.Shadow.Brush.Color = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PictureBox2a.Axes.Bottom.Title.Font.Shadow.Height = 12
        Me.PictureBox2a.Axes.Bottom.Title.Font.Shadow.Visible = True
        '
        '
        '
        Me.PictureBox2a.Axes.Depth.Automatic = True
        Me.PictureBox2a.Axes.Depth.Grid.Style = System.Drawing.Drawing2D.DashStyle.Dash
        Me.PictureBox2a.Axes.Depth.Grid.ZPosition = 0
        Me.PictureBox2a.Axes.Depth.Ticks.Length = 2
        '
        '
        '
        Me.PictureBox2a.Axes.DepthTop.Automatic = True
        Me.PictureBox2a.Axes.DepthTop.Grid.Style = System.Drawing.Drawing2D.DashStyle.Dash
        Me.PictureBox2a.Axes.DepthTop.Grid.ZPosition = 0
        Me.PictureBox2a.Axes.DepthTop.Ticks.Length = 2
        '
        '
        '
        Me.PictureBox2a.Axes.Left.Automatic = True
        Me.PictureBox2a.Axes.Left.Grid.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.PictureBox2a.Axes.Left.Grid.ZPosition = 0
        Me.PictureBox2a.Axes.Left.Labels.CustomSize = 5
        Me.PictureBox2a.Axes.Left.Logarithmic = True
        Me.PictureBox2a.Axes.Left.MinorGrid.Color = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.PictureBox2a.Axes.Left.MinorGrid.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.PictureBox2a.Axes.Left.MinorGrid.Visible = True
        Me.PictureBox2a.Axes.Left.MinorTickCount = 8
        Me.PictureBox2a.Axes.Left.MinorTicks.Length = 0
        Me.PictureBox2a.Axes.Left.Ticks.Length = 2
        Me.PictureBox2a.Axes.Left.Title.Font.Bold = True
        Me.PictureBox2a.Axes.Left.Title.Font.Brush.Color = System.Drawing.Color.White
        Me.PictureBox2a.Axes.Left.Title.Font.Shadow.Brush.Color = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PictureBox2a.Axes.Left.Title.Font.Shadow.Height = -25
        Me.PictureBox2a.Axes.Left.Title.Font.Shadow.Visible = True
        '
        '
        '
        Me.PictureBox2a.Axes.Right.Automatic = True
        Me.PictureBox2a.Axes.Right.Grid.Style = System.Drawing.Drawing2D.DashStyle.Dash
        Me.PictureBox2a.Axes.Right.Grid.ZPosition = 0
        Me.PictureBox2a.Axes.Right.Logarithmic = True
        Me.PictureBox2a.Axes.Right.Ticks.Length = 2
        Me.PictureBox2a.Axes.Right.Visible = False
        '
        '
        '
        Me.PictureBox2a.Axes.Top.Automatic = True
        Me.PictureBox2a.Axes.Top.Grid.Style = System.Drawing.Drawing2D.DashStyle.Dash
        Me.PictureBox2a.Axes.Top.Grid.ZPosition = 0
        Me.PictureBox2a.Axes.Top.Logarithmic = True
        Me.PictureBox2a.Axes.Top.Ticks.Length = 2
        Me.PictureBox2a.Axes.Top.Visible = False
        Me.PictureBox2a.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox2a.Cursor = System.Windows.Forms.Cursors.Default
        Me.PictureBox2a.Footer.Bottom = 0
        Me.PictureBox2a.Footer.CustomPosition = True
        Me.PictureBox2a.Footer.Font.Bold = True
        Me.PictureBox2a.Footer.Font.Brush.Color = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PictureBox2a.Footer.Left = 80
        Me.PictureBox2a.Footer.Right = 0
        Me.PictureBox2a.Footer.Top = 250
        Me.PictureBox2a.Footer.Visible = False
        Me.PictureBox2a.Header.AdjustFrame = False
        Me.PictureBox2a.Header.Alignment = System.Drawing.StringAlignment.Near
        Me.PictureBox2a.Header.Bottom = 215
        Me.PictureBox2a.Header.CustomPosition = True
        Me.PictureBox2a.Header.Font.Bold = True
        Me.PictureBox2a.Header.Font.Brush.Color = System.Drawing.Color.Black
        Me.PictureBox2a.Header.Left = -4
        Me.PictureBox2a.Header.Lines = New String() {""}
        Me.PictureBox2a.Header.Right = 338
        Me.PictureBox2a.Header.Top = 200
        Me.PictureBox2a.Header.Visible = False
        Me.PictureBox2a.Legend.Gradient.EndColor = System.Drawing.Color.Yellow
        Me.PictureBox2a.Legend.Gradient.MiddleColor = System.Drawing.Color.Empty
        Me.PictureBox2a.Legend.Gradient.StartColor = System.Drawing.Color.White
        Me.PictureBox2a.Legend.Gradient.Visible = True
        Me.PictureBox2a.Legend.Shadow.Brush.Color = System.Drawing.Color.FromArgb(CType(CType(127, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PictureBox2a.Legend.Shadow.Brush.Gradient.Transparency = 50
        Me.PictureBox2a.Legend.Shadow.Visible = True
        Me.PictureBox2a.Legend.Title.Font.Bold = True
        Me.PictureBox2a.Legend.Title.Pen.Visible = False
        Me.PictureBox2a.Legend.Visible = False
        Me.PictureBox2a.Location = New System.Drawing.Point(234, 412)
        Me.PictureBox2a.Name = "PictureBox2a"
        Me.PictureBox2a.Panel.Bevel.Outer = Steema.TeeChart.Drawing.BevelStyles.None
        Me.PictureBox2a.Panel.Brush.Color = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PictureBox2a.Panel.Gradient.Direction = System.Drawing.Drawing2D.LinearGradientMode.BackwardDiagonal
        Me.PictureBox2a.Panel.Gradient.EndColor = System.Drawing.Color.LightYellow
        Me.PictureBox2a.Panel.Gradient.MiddleColor = System.Drawing.Color.LightYellow
        Me.PictureBox2a.Panel.Gradient.StartColor = System.Drawing.Color.LightYellow
        Me.PictureBox2a.Panel.Gradient.UseMiddle = True
        Me.PictureBox2a.Panel.Gradient.Visible = True
        Me.PictureBox2a.Panel.MarginBottom = 6.0R
        Me.PictureBox2a.Panel.MarginLeft = 10.0R
        Me.PictureBox2a.Panel.MarginRight = 6.0R
        Me.PictureBox2a.Panel.MarginTop = 3.0R
        Me.PictureBox2a.Panel.Pen.Color = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(122, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.PictureBox2a.Panel.Pen.Visible = True
        Me.PictureBox2a.Panel.Pen.Width = 7
        Me.PictureBox2a.Panel.Shadow.Brush.Color = System.Drawing.Color.Black
        Me.PictureBox2a.Panel.Shadow.Height = 10
        Me.PictureBox2a.Panel.Shadow.Width = 10
        Me.PictureBox2a.Series.Add(Me.Smith1)
        Me.PictureBox2a.Series.Add(Me.FastLine1)
        Me.PictureBox2a.Series.Add(Me.Line2)
        Me.PictureBox2a.Size = New System.Drawing.Size(384, 273)
        Me.PictureBox2a.TabIndex = 39
        Me.PictureBox2a.Tools.Add(Me.CursorTool3)
        '
        '
        '
        Me.PictureBox2a.Walls.Back.AutoHide = False
        Me.PictureBox2a.Walls.Back.Gradient.EndColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(122, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.PictureBox2a.Walls.Back.Gradient.MiddleColor = System.Drawing.Color.Empty
        Me.PictureBox2a.Walls.Back.Gradient.StartColor = System.Drawing.Color.White
        Me.PictureBox2a.Walls.Back.Gradient.Visible = True
        Me.PictureBox2a.Walls.Back.Transparent = False
        Me.PictureBox2a.Walls.Back.Visible = False
        '
        '
        '
        Me.PictureBox2a.Walls.Bottom.AutoHide = False
        Me.PictureBox2a.Walls.Bottom.Gradient.EndColor = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PictureBox2a.Walls.Bottom.Gradient.StartColor = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(133, Byte), Integer), CType(CType(47, Byte), Integer))
        Me.PictureBox2a.Walls.Bottom.Gradient.Visible = True
        Me.PictureBox2a.Walls.Bottom.Visible = False
        '
        '
        '
        Me.PictureBox2a.Walls.Left.AutoHide = False
        Me.PictureBox2a.Walls.Left.Brush.Color = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PictureBox2a.Walls.Left.Gradient.EndColor = System.Drawing.Color.FromArgb(CType(CType(252, Byte), Integer), CType(CType(209, Byte), Integer), CType(CType(36, Byte), Integer))
        Me.PictureBox2a.Walls.Left.Gradient.StartColor = System.Drawing.Color.FromArgb(CType(CType(124, Byte), Integer), CType(CType(188, Byte), Integer), CType(CType(13, Byte), Integer))
        Me.PictureBox2a.Walls.Left.Gradient.Visible = True
        Me.PictureBox2a.Walls.Left.Visible = False
        '
        '
        '
        Me.PictureBox2a.Walls.Right.AutoHide = False
        Me.PictureBox2a.Walls.Right.Brush.Color = System.Drawing.Color.Silver
        '
        'Smith1
        '
        Me.Smith1.Brush.Color = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Smith1.CircleBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Smith1.ImagSymbol = "i"
        Me.Smith1.Marks.Gradient.StartColor = System.Drawing.Color.Silver
        Me.Smith1.Marks.Gradient.Visible = True
        Me.Smith1.Marks.Callout.ArrowHead = Steema.TeeChart.Styles.ArrowHeadStyles.None
        Me.Smith1.Marks.Callout.ArrowHeadSize = 8
        Me.Smith1.Marks.Callout.Brush.Color = System.Drawing.Color.Black
        Me.Smith1.Marks.Callout.Distance = 0
        Me.Smith1.Marks.Callout.Draw3D = False
        Me.Smith1.Marks.Callout.Length = 10
        Me.Smith1.Marks.Callout.Style = Steema.TeeChart.Styles.PointerStyles.Rectangle
        Me.Smith1.Marks.Shadow.Visible = True
        Me.Smith1.Marks.Symbol.Shadow.Visible = True
        Me.Smith1.Pointer.Brush.Color = System.Drawing.Color.Red
        Me.Smith1.Pointer.Dark3D = False
        Me.Smith1.Pointer.Draw3D = False
        Me.Smith1.Pointer.HorizSize = 1
        Me.Smith1.Pointer.Style = Steema.TeeChart.Styles.PointerStyles.Nothing
        Me.Smith1.Pointer.VertSize = 1
        Me.Smith1.Pointer.Visible = True
        Me.Smith1.Title = "Smith3"
        Me.Smith1.XValues.DataMember = "dB"
        Me.Smith1.YValues.DataMember = "Phase"
        '
        'FastLine1
        '
        Me.FastLine1.LinePen.Color = System.Drawing.Color.Red
        Me.FastLine1.Marks.Gradient.StartColor = System.Drawing.Color.Silver
        Me.FastLine1.Marks.Gradient.Visible = True
        Me.FastLine1.Marks.Callout.ArrowHead = Steema.TeeChart.Styles.ArrowHeadStyles.None
        Me.FastLine1.Marks.Callout.ArrowHeadSize = 8
        Me.FastLine1.Marks.Callout.Brush.Color = System.Drawing.Color.Black
        Me.FastLine1.Marks.Callout.Distance = 0
        Me.FastLine1.Marks.Callout.Draw3D = False
        Me.FastLine1.Marks.Callout.Length = 10
        Me.FastLine1.Marks.Callout.Style = Steema.TeeChart.Styles.PointerStyles.Rectangle
        Me.FastLine1.Marks.Shadow.Visible = True
        Me.FastLine1.Marks.Symbol.Shadow.Visible = True
        Me.FastLine1.Title = "FastLine1"
        Me.FastLine1.XValues.DataMember = "X"
        Me.FastLine1.XValues.Order = Steema.TeeChart.Styles.ValueListOrder.Ascending
        Me.FastLine1.YValues.DataMember = "Y"
        '
        'Line2
        '
        Me.Line2.Brush.Color = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Line2.DataSource = Me.FastLine1
        Me.Line2.Marks.Gradient.StartColor = System.Drawing.Color.Silver
        Me.Line2.Marks.Gradient.Visible = True
        Me.Line2.Marks.Callout.ArrowHead = Steema.TeeChart.Styles.ArrowHeadStyles.None
        Me.Line2.Marks.Callout.ArrowHeadSize = 8
        Me.Line2.Marks.Callout.Brush.Color = System.Drawing.Color.Black
        Me.Line2.Marks.Callout.Distance = 0
        Me.Line2.Marks.Callout.Draw3D = False
        Me.Line2.Marks.Callout.Length = 10
        Me.Line2.Marks.Callout.Style = Steema.TeeChart.Styles.PointerStyles.Rectangle
        Me.Line2.Marks.Shadow.Visible = True
        Me.Line2.Marks.Symbol.Shadow.Visible = True
        Me.Line2.Pointer.Brush.Color = System.Drawing.Color.Yellow
        Me.Line2.Pointer.Style = Steema.TeeChart.Styles.PointerStyles.Rectangle
        Me.Line2.Title = "Line2"
        Me.Line2.XValues.Order = Steema.TeeChart.Styles.ValueListOrder.Ascending
        '
        'CursorTool3
        '
        Me.CursorTool3.Pen.Color = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.CursorTool3.Pen.Width = 2
        Me.CursorTool3.Series = Me.Line2
        Me.CursorTool3.Style = Steema.TeeChart.Tools.CursorToolStyles.Vertical
        '
        'PictureBox4
        '
        '
        '
        '
        Me.PictureBox4.Aspect.Elevation = 315
        Me.PictureBox4.Aspect.ElevationFloat = 315
        Me.PictureBox4.Aspect.Orthogonal = False
        Me.PictureBox4.Aspect.Perspective = 0
        Me.PictureBox4.Aspect.Rotation = 360
        Me.PictureBox4.Aspect.RotationFloat = 360
        Me.PictureBox4.Aspect.View3D = False
        '
        '
        '
        Me.PictureBox4.Axes.Bottom.Automatic = True
        Me.PictureBox4.Axes.Bottom.Grid.Style = System.Drawing.Drawing2D.DashStyle.Dash
        Me.PictureBox4.Axes.Bottom.Grid.ZPosition = 0
        Me.PictureBox4.Axes.Bottom.Logarithmic = True
        '
        '
        '
        Me.PictureBox4.Axes.Depth.Automatic = True
        Me.PictureBox4.Axes.Depth.Grid.Style = System.Drawing.Drawing2D.DashStyle.Dash
        Me.PictureBox4.Axes.Depth.Grid.ZPosition = 0
        '
        '
        '
        Me.PictureBox4.Axes.DepthTop.Automatic = True
        Me.PictureBox4.Axes.DepthTop.Grid.Style = System.Drawing.Drawing2D.DashStyle.Dash
        Me.PictureBox4.Axes.DepthTop.Grid.ZPosition = 0
        '
        '
        '
        Me.PictureBox4.Axes.Left.Automatic = True
        Me.PictureBox4.Axes.Left.Grid.Style = System.Drawing.Drawing2D.DashStyle.Dash
        Me.PictureBox4.Axes.Left.Grid.ZPosition = 0
        Me.PictureBox4.Axes.Left.Logarithmic = True
        '
        '
        '
        Me.PictureBox4.Axes.Right.Automatic = True
        Me.PictureBox4.Axes.Right.Grid.Style = System.Drawing.Drawing2D.DashStyle.Dash
        Me.PictureBox4.Axes.Right.Grid.ZPosition = 0
        Me.PictureBox4.Axes.Right.Logarithmic = True
        '
        '
        '
        Me.PictureBox4.Axes.Top.Automatic = True
        Me.PictureBox4.Axes.Top.Grid.Style = System.Drawing.Drawing2D.DashStyle.Dash
        Me.PictureBox4.Axes.Top.Grid.ZPosition = 0
        Me.PictureBox4.Axes.Top.Logarithmic = True
        Me.PictureBox4.BackColor = System.Drawing.SystemColors.Info
        Me.PictureBox4.Cursor = System.Windows.Forms.Cursors.Default
        Me.PictureBox4.Header.Lines = New String() {"TeeChart"}
        Me.PictureBox4.Header.Visible = False
        Me.PictureBox4.Legend.Shadow.Visible = True
        Me.PictureBox4.Legend.Title.Font.Bold = True
        Me.PictureBox4.Legend.Title.Pen.Visible = False
        Me.PictureBox4.Legend.Visible = False
        Me.PictureBox4.Location = New System.Drawing.Point(1054, 577)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Panel.Brush.Color = System.Drawing.SystemColors.Info
        Me.PictureBox4.Panel.MarginBottom = 6.0R
        Me.PictureBox4.Panel.MarginLeft = 8.0R
        Me.PictureBox4.Panel.MarginRight = 0.0R
        Me.PictureBox4.Panel.MarginTop = 2.0R
        Me.PictureBox4.Series.Add(Me.Smith4)
        Me.PictureBox4.Series.Add(Me.FastLine3)
        Me.PictureBox4.Series.Add(Me.Line1)
        Me.PictureBox4.Size = New System.Drawing.Size(336, 266)
        Me.PictureBox4.TabIndex = 40
        Me.PictureBox4.Tools.Add(Me.CursorTool4)
        Me.PictureBox4.Visible = False
        '
        '
        '
        Me.PictureBox4.Walls.Back.AutoHide = False
        '
        '
        '
        Me.PictureBox4.Walls.Bottom.AutoHide = False
        '
        '
        '
        Me.PictureBox4.Walls.Left.AutoHide = False
        '
        '
        '
        Me.PictureBox4.Walls.Right.AutoHide = False
        '
        'Smith4
        '
        Me.Smith4.Brush.Color = System.Drawing.Color.Red
        Me.Smith4.CircleBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Smith4.ImagSymbol = "i"
        Me.Smith4.Marks.Callout.ArrowHead = Steema.TeeChart.Styles.ArrowHeadStyles.None
        Me.Smith4.Marks.Callout.ArrowHeadSize = 8
        Me.Smith4.Marks.Callout.Brush.Color = System.Drawing.Color.Black
        Me.Smith4.Marks.Callout.Distance = 0
        Me.Smith4.Marks.Callout.Draw3D = False
        Me.Smith4.Marks.Callout.Length = 10
        Me.Smith4.Marks.Callout.Style = Steema.TeeChart.Styles.PointerStyles.Rectangle
        Me.Smith4.Marks.Shadow.Visible = True
        Me.Smith4.Marks.Symbol.Shadow.Visible = True
        Me.Smith4.Pointer.Brush.Color = System.Drawing.Color.Red
        Me.Smith4.Pointer.Dark3D = False
        Me.Smith4.Pointer.Draw3D = False
        Me.Smith4.Pointer.HorizSize = 1
        Me.Smith4.Pointer.Style = Steema.TeeChart.Styles.PointerStyles.Nothing
        Me.Smith4.Pointer.VertSize = 1
        Me.Smith4.Pointer.Visible = True
        Me.Smith4.Title = "Smith3"
        Me.Smith4.XValues.DataMember = "dB"
        Me.Smith4.YValues.DataMember = "Phase"
        '
        'FastLine3
        '
        Me.FastLine3.LinePen.Color = System.Drawing.Color.Green
        Me.FastLine3.Marks.Callout.ArrowHead = Steema.TeeChart.Styles.ArrowHeadStyles.None
        Me.FastLine3.Marks.Callout.ArrowHeadSize = 8
        Me.FastLine3.Marks.Callout.Brush.Color = System.Drawing.Color.Black
        Me.FastLine3.Marks.Callout.Distance = 0
        Me.FastLine3.Marks.Callout.Draw3D = False
        Me.FastLine3.Marks.Callout.Length = 10
        Me.FastLine3.Marks.Callout.Style = Steema.TeeChart.Styles.PointerStyles.Rectangle
        Me.FastLine3.Marks.Shadow.Visible = True
        Me.FastLine3.Marks.Symbol.Shadow.Visible = True
        Me.FastLine3.Title = "FastLine3"
        Me.FastLine3.XValues.DataMember = "X"
        Me.FastLine3.XValues.Order = Steema.TeeChart.Styles.ValueListOrder.Ascending
        Me.FastLine3.YValues.DataMember = "Y"
        '
        'Line1
        '
        Me.Line1.Brush.Color = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Line1.DataSource = Me.FastLine3
        Me.Line1.Marks.Callout.ArrowHead = Steema.TeeChart.Styles.ArrowHeadStyles.None
        Me.Line1.Marks.Callout.ArrowHeadSize = 8
        Me.Line1.Marks.Callout.Brush.Color = System.Drawing.Color.Black
        Me.Line1.Marks.Callout.Distance = 0
        Me.Line1.Marks.Callout.Draw3D = False
        Me.Line1.Marks.Callout.Length = 10
        Me.Line1.Marks.Callout.Style = Steema.TeeChart.Styles.PointerStyles.Rectangle
        Me.Line1.Marks.Shadow.Visible = True
        Me.Line1.Marks.Symbol.Shadow.Visible = True
        Me.Line1.Pointer.Brush.Color = System.Drawing.Color.Yellow
        Me.Line1.Pointer.Style = Steema.TeeChart.Styles.PointerStyles.Rectangle
        Me.Line1.Title = "Line1"
        Me.Line1.XValues.Order = Steema.TeeChart.Styles.ValueListOrder.Ascending
        '
        'CursorTool4
        '
        Me.CursorTool4.Pen.Color = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.CursorTool4.Pen.Width = 2
        Me.CursorTool4.Series = Me.Line1
        Me.CursorTool4.Style = Steema.TeeChart.Tools.CursorToolStyles.Vertical
        '
        'OleDbDataAdapter3
        '
        Me.OleDbDataAdapter3.SelectCommand = Me.OleDbSelectCommand3
        Me.OleDbDataAdapter3.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "Capacitor Voltage Master", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("Voltage", "Voltage")})})
        '
        'OleDbSelectCommand3
        '
        Me.OleDbSelectCommand3.CommandText = "SELECT Voltage, ID FROM [Capacitor Voltage Master] ORDER BY ID"
        Me.OleDbSelectCommand3.Connection = Me.OleDbConnection1
        '
        'OleDbDataAdapter4
        '
        Me.OleDbDataAdapter4.SelectCommand = Me.OleDbSelectCommand4
        Me.OleDbDataAdapter4.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "Capacitor Tolerance Master", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("Tolerance", "Tolerance")})})
        '
        'OleDbSelectCommand4
        '
        Me.OleDbSelectCommand4.CommandText = "SELECT Tolerance, ID FROM [Capacitor Tolerance Master] ORDER BY ID"
        Me.OleDbSelectCommand4.Connection = Me.OleDbConnection1
        '
        'S11dBPhase2
        '
        Me.S11dBPhase2.DataSetName = "S11dBPhase"
        Me.S11dBPhase2.Locale = New System.Globalization.CultureInfo("en-US")
        Me.S11dBPhase2.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'PictureBox1
        '
        '
        '
        '
        Me.PictureBox1.Aspect.Elevation = 315
        Me.PictureBox1.Aspect.ElevationFloat = 315
        Me.PictureBox1.Aspect.Orthogonal = False
        Me.PictureBox1.Aspect.Perspective = 0
        Me.PictureBox1.Aspect.Rotation = 360
        Me.PictureBox1.Aspect.RotationFloat = 360
        Me.PictureBox1.Aspect.View3D = False
        '
        '
        '
        Me.PictureBox1.Axes.Bottom.Automatic = True
        Me.PictureBox1.Axes.Bottom.Grid.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.PictureBox1.Axes.Bottom.Grid.ZPosition = 0
        Me.PictureBox1.Axes.Bottom.Labels.CustomSize = 5
        Me.PictureBox1.Axes.Bottom.Labels.OnAxis = False
        Me.PictureBox1.Axes.Bottom.Labels.RoundFirstLabel = False
        Me.PictureBox1.Axes.Bottom.Labels.Separation = 0
        Me.PictureBox1.Axes.Bottom.Logarithmic = True
        Me.PictureBox1.Axes.Bottom.MinorGrid.Color = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.PictureBox1.Axes.Bottom.MinorGrid.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.PictureBox1.Axes.Bottom.MinorGrid.Visible = True
        Me.PictureBox1.Axes.Bottom.MinorTickCount = 8
        Me.PictureBox1.Axes.Bottom.MinorTicks.Length = 0
        Me.PictureBox1.Axes.Bottom.Ticks.Length = 2
        Me.PictureBox1.Axes.Bottom.Title.Font.Bold = True
        Me.PictureBox1.Axes.Bottom.Title.Font.Brush.Color = System.Drawing.Color.White
        Me.PictureBox1.Axes.Bottom.Title.Font.Shadow.Brush.Color = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PictureBox1.Axes.Bottom.Title.Font.Shadow.Height = 13
        Me.PictureBox1.Axes.Bottom.Title.Font.Shadow.Visible = True
        Me.PictureBox1.Axes.Bottom.Title.Lines = New String() {""}
        '
        '
        '
        Me.PictureBox1.Axes.Depth.Automatic = True
        Me.PictureBox1.Axes.Depth.Grid.Style = System.Drawing.Drawing2D.DashStyle.Dash
        Me.PictureBox1.Axes.Depth.Grid.ZPosition = 0
        Me.PictureBox1.Axes.Depth.Ticks.Length = 2
        '
        '
        '
        Me.PictureBox1.Axes.DepthTop.Automatic = True
        Me.PictureBox1.Axes.DepthTop.Grid.Style = System.Drawing.Drawing2D.DashStyle.Dash
        Me.PictureBox1.Axes.DepthTop.Grid.ZPosition = 0
        Me.PictureBox1.Axes.DepthTop.Ticks.Length = 2
        '
        '
        '
        Me.PictureBox1.Axes.Left.Automatic = True
        Me.PictureBox1.Axes.Left.Grid.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.PictureBox1.Axes.Left.Grid.ZPosition = 0
        Me.PictureBox1.Axes.Left.Labels.CustomSize = 5
        Me.PictureBox1.Axes.Left.Labels.OnAxis = False
        Me.PictureBox1.Axes.Left.Labels.RoundFirstLabel = False
        Me.PictureBox1.Axes.Left.Logarithmic = True
        Me.PictureBox1.Axes.Left.MinorGrid.Color = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.PictureBox1.Axes.Left.MinorGrid.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.PictureBox1.Axes.Left.MinorGrid.Visible = True
        Me.PictureBox1.Axes.Left.MinorTickCount = 8
        Me.PictureBox1.Axes.Left.MinorTicks.Length = 0
        Me.PictureBox1.Axes.Left.TickOnLabelsOnly = False
        Me.PictureBox1.Axes.Left.Ticks.Length = 2
        Me.PictureBox1.Axes.Left.Title.Font.Bold = True
        Me.PictureBox1.Axes.Left.Title.Font.Brush.Color = System.Drawing.Color.White
        Me.PictureBox1.Axes.Left.Title.Font.Shadow.Brush.Color = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PictureBox1.Axes.Left.Title.Font.Shadow.Height = -20
        Me.PictureBox1.Axes.Left.Title.Font.Shadow.Visible = True
        Me.PictureBox1.Axes.Left.Title.Font.Shadow.Width = 0
        Me.PictureBox1.Axes.Left.Title.Lines = New String() {""}
        '
        '
        '
        Me.PictureBox1.Axes.Right.AutomaticMaximum = False
        Me.PictureBox1.Axes.Right.AutomaticMinimum = False
        Me.PictureBox1.Axes.Right.Grid.Style = System.Drawing.Drawing2D.DashStyle.Dash
        Me.PictureBox1.Axes.Right.Grid.ZPosition = 0
        Me.PictureBox1.Axes.Right.Labels.Font.Brush.Color = System.Drawing.Color.Red
        Me.PictureBox1.Axes.Right.Logarithmic = True
        Me.PictureBox1.Axes.Right.Maximum = 0.001
        Me.PictureBox1.Axes.Right.Minimum = -12
        Me.PictureBox1.Axes.Right.Ticks.Length = 2
        Me.PictureBox1.Axes.Right.Title.Caption = "IL dB"
        Me.PictureBox1.Axes.Right.Title.Font.Bold = True
        Me.PictureBox1.Axes.Right.Title.Font.Brush.Color = System.Drawing.Color.White
        Me.PictureBox1.Axes.Right.Title.Font.Shadow.Brush.Color = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PictureBox1.Axes.Right.Title.Font.Shadow.Height = -15
        Me.PictureBox1.Axes.Right.Title.Font.Shadow.Visible = True
        Me.PictureBox1.Axes.Right.Title.Lines = New String() {"IL dB"}
        Me.PictureBox1.Axes.Right.Visible = False
        '
        '
        '
        Me.PictureBox1.Axes.Top.Automatic = True
        Me.PictureBox1.Axes.Top.Grid.Style = System.Drawing.Drawing2D.DashStyle.Dash
        Me.PictureBox1.Axes.Top.Grid.ZPosition = 0
        Me.PictureBox1.Axes.Top.Logarithmic = True
        Me.PictureBox1.Axes.Top.Ticks.Length = 2
        Me.PictureBox1.Axes.Top.Visible = False
        Me.PictureBox1.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox1.Cursor = System.Windows.Forms.Cursors.Default
        Me.PictureBox1.Footer.Bottom = 265
        Me.PictureBox1.Footer.Brush.Color = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PictureBox1.Footer.CustomPosition = True
        Me.PictureBox1.Footer.Font.Bold = True
        Me.PictureBox1.Footer.Font.Brush.Color = System.Drawing.Color.Black
        Me.PictureBox1.Footer.Left = 80
        Me.PictureBox1.Footer.Lines = New String() {""}
        Me.PictureBox1.Footer.Right = 94
        Me.PictureBox1.Footer.Top = 250
        Me.PictureBox1.Footer.Visible = False
        Me.PictureBox1.Header.AdjustFrame = False
        Me.PictureBox1.Header.Alignment = System.Drawing.StringAlignment.Near
        Me.PictureBox1.Header.Bottom = 215
        Me.PictureBox1.Header.CustomPosition = True
        Me.PictureBox1.Header.Font.Bold = True
        Me.PictureBox1.Header.Font.Brush.Color = System.Drawing.Color.Black
        Me.PictureBox1.Header.Left = -4
        Me.PictureBox1.Header.Lines = New String() {""}
        Me.PictureBox1.Header.Right = 10
        Me.PictureBox1.Header.Top = 200
        Me.PictureBox1.Header.Visible = False
        Me.PictureBox1.Legend.Gradient.EndColor = System.Drawing.Color.Yellow
        Me.PictureBox1.Legend.Gradient.MiddleColor = System.Drawing.Color.Empty
        Me.PictureBox1.Legend.Gradient.StartColor = System.Drawing.Color.White
        Me.PictureBox1.Legend.Gradient.Visible = True
        Me.PictureBox1.Legend.Shadow.Brush.Color = System.Drawing.Color.FromArgb(CType(CType(127, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PictureBox1.Legend.Shadow.Brush.Gradient.Transparency = 50
        Me.PictureBox1.Legend.Shadow.Visible = True
        Me.PictureBox1.Legend.Title.Font.Bold = True
        Me.PictureBox1.Legend.Title.Pen.Visible = False
        Me.PictureBox1.Legend.Visible = False
        Me.PictureBox1.Location = New System.Drawing.Point(232, 104)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Panel.Bevel.Outer = Steema.TeeChart.Drawing.BevelStyles.None
        Me.PictureBox1.Panel.Brush.Color = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.PictureBox1.Panel.Gradient.Direction = System.Drawing.Drawing2D.LinearGradientMode.BackwardDiagonal
        Me.PictureBox1.Panel.Gradient.EndColor = System.Drawing.Color.LightYellow
        Me.PictureBox1.Panel.Gradient.MiddleColor = System.Drawing.Color.LightYellow
        Me.PictureBox1.Panel.Gradient.StartColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PictureBox1.Panel.Gradient.UseMiddle = True
        Me.PictureBox1.Panel.Gradient.Visible = True
        Me.PictureBox1.Panel.MarginBottom = 6.0R
        Me.PictureBox1.Panel.MarginLeft = 10.0R
        Me.PictureBox1.Panel.MarginRight = 6.0R
        Me.PictureBox1.Panel.MarginTop = 3.0R
        Me.PictureBox1.Panel.Pen.Color = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(122, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.PictureBox1.Panel.Pen.Visible = True
        Me.PictureBox1.Panel.Pen.Width = 7
        Me.PictureBox1.Panel.Shadow.Brush.Color = System.Drawing.Color.Black
        Me.PictureBox1.Panel.Shadow.Height = 10
        Me.PictureBox1.Panel.Shadow.Width = 10
        Me.PictureBox1.Printer.PrintPanelBackground = True
        Me.PictureBox1.Series.Add(Me.Smith5)
        Me.PictureBox1.Series.Add(Me.FastLine4)
        Me.PictureBox1.Series.Add(Me.Line3)
        Me.PictureBox1.Series.Add(Me.FastLine5)
        Me.PictureBox1.Series.Add(Me.Line6)
        Me.PictureBox1.Series.Add(Me.Line7)
        Me.PictureBox1.Series.Add(Me.Line8)
        Me.PictureBox1.Size = New System.Drawing.Size(384, 273)
        Me.PictureBox1.TabIndex = 41
        Me.PictureBox1.Tools.Add(Me.CursorTool1)
        '
        '
        '
        Me.PictureBox1.Walls.Back.AutoHide = False
        Me.PictureBox1.Walls.Back.Brush.Color = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.PictureBox1.Walls.Back.Gradient.EndColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(122, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.PictureBox1.Walls.Back.Gradient.MiddleColor = System.Drawing.Color.Empty
        Me.PictureBox1.Walls.Back.Gradient.StartColor = System.Drawing.Color.White
        Me.PictureBox1.Walls.Back.Gradient.Visible = True
        Me.PictureBox1.Walls.Back.Pen.Color = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PictureBox1.Walls.Back.Transparent = False
        '
        '
        '
        Me.PictureBox1.Walls.Bottom.AutoHide = False
        Me.PictureBox1.Walls.Bottom.Brush.Color = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PictureBox1.Walls.Bottom.Gradient.EndColor = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PictureBox1.Walls.Bottom.Gradient.StartColor = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(133, Byte), Integer), CType(CType(47, Byte), Integer))
        Me.PictureBox1.Walls.Bottom.Gradient.Visible = True
        Me.PictureBox1.Walls.Bottom.Visible = False
        '
        '
        '
        Me.PictureBox1.Walls.Left.AutoHide = False
        Me.PictureBox1.Walls.Left.Brush.Color = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PictureBox1.Walls.Left.Gradient.EndColor = System.Drawing.Color.FromArgb(CType(CType(252, Byte), Integer), CType(CType(209, Byte), Integer), CType(CType(36, Byte), Integer))
        Me.PictureBox1.Walls.Left.Gradient.StartColor = System.Drawing.Color.FromArgb(CType(CType(124, Byte), Integer), CType(CType(188, Byte), Integer), CType(CType(13, Byte), Integer))
        Me.PictureBox1.Walls.Left.Gradient.Visible = True
        '
        '
        '
        Me.PictureBox1.Walls.Right.AutoHide = False
        Me.PictureBox1.Walls.Right.Brush.Color = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PictureBox1.Walls.Right.Pen.Width = 2
        Me.PictureBox1.Walls.Right.Visible = True
        Me.PictureBox1.Walls.Visible = False
        '
        'Smith5
        '
        Me.Smith5.Brush.Color = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Smith5.CircleBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Smith5.ImagSymbol = "i"
        Me.Smith5.Marks.Gradient.StartColor = System.Drawing.Color.Silver
        Me.Smith5.Marks.Gradient.Visible = True
        Me.Smith5.Marks.Callout.ArrowHead = Steema.TeeChart.Styles.ArrowHeadStyles.None
        Me.Smith5.Marks.Callout.ArrowHeadSize = 8
        Me.Smith5.Marks.Callout.Brush.Color = System.Drawing.Color.Black
        Me.Smith5.Marks.Callout.Distance = 0
        Me.Smith5.Marks.Callout.Draw3D = False
        Me.Smith5.Marks.Callout.Length = 10
        Me.Smith5.Marks.Callout.Style = Steema.TeeChart.Styles.PointerStyles.Rectangle
        Me.Smith5.Marks.Shadow.Visible = True
        Me.Smith5.Marks.Symbol.Shadow.Visible = True
        Me.Smith5.Pointer.Brush.Color = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Smith5.Pointer.Dark3D = False
        Me.Smith5.Pointer.Draw3D = False
        Me.Smith5.Pointer.HorizSize = 1
        Me.Smith5.Pointer.Style = Steema.TeeChart.Styles.PointerStyles.Nothing
        Me.Smith5.Pointer.VertSize = 1
        Me.Smith5.Pointer.Visible = True
        Me.Smith5.Title = "smith5"
        Me.Smith5.XValues.DataMember = "dB"
        Me.Smith5.YValues.DataMember = "Phase"
        '
        'FastLine4
        '
        Me.FastLine4.LabelMember = "mhz"
        Me.FastLine4.LinePen.Color = System.Drawing.Color.Red
        Me.FastLine4.Marks.Callout.ArrowHead = Steema.TeeChart.Styles.ArrowHeadStyles.None
        Me.FastLine4.Marks.Callout.ArrowHeadSize = 8
        Me.FastLine4.Marks.Callout.Brush.Color = System.Drawing.Color.Black
        Me.FastLine4.Marks.Callout.Distance = 0
        Me.FastLine4.Marks.Callout.Draw3D = False
        Me.FastLine4.Marks.Callout.Length = 10
        Me.FastLine4.Marks.Callout.Style = Steema.TeeChart.Styles.PointerStyles.Rectangle
        Me.FastLine4.Marks.Shadow.Visible = True
        Me.FastLine4.Marks.Symbol.Shadow.Visible = True
        Me.FastLine4.Title = "FastLine4"
        Me.FastLine4.XValues.DataMember = "mhz"
        Me.FastLine4.XValues.Order = Steema.TeeChart.Styles.ValueListOrder.Ascending
        Me.FastLine4.YValues.DataMember = "S11dB"
        '
        'Line3
        '
        Me.Line3.Brush.Color = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Line3.LabelMember = "Labels"
        Me.Line3.LinePen.Color = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Line3.Marks.Callout.ArrowHead = Steema.TeeChart.Styles.ArrowHeadStyles.None
        Me.Line3.Marks.Callout.ArrowHeadSize = 8
        Me.Line3.Marks.Callout.Brush.Color = System.Drawing.Color.Black
        Me.Line3.Marks.Callout.Distance = 0
        Me.Line3.Marks.Callout.Draw3D = False
        Me.Line3.Marks.Callout.Length = 10
        Me.Line3.Marks.Callout.Style = Steema.TeeChart.Styles.PointerStyles.Rectangle
        Me.Line3.Marks.Shadow.Visible = True
        Me.Line3.Marks.Symbol.Shadow.Visible = True
        Me.Line3.Pointer.Brush.Color = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Line3.Pointer.Style = Steema.TeeChart.Styles.PointerStyles.Rectangle
        Me.Line3.Title = "Line3"
        Me.Line3.XValues.DataMember = "X"
        Me.Line3.XValues.Order = Steema.TeeChart.Styles.ValueListOrder.Ascending
        Me.Line3.YValues.DataMember = "Y"
        '
        'FastLine5
        '
        Me.FastLine5.LinePen.Color = System.Drawing.Color.Red
        Me.FastLine5.Marks.Callout.ArrowHead = Steema.TeeChart.Styles.ArrowHeadStyles.None
        Me.FastLine5.Marks.Callout.ArrowHeadSize = 8
        Me.FastLine5.Marks.Callout.Brush.Color = System.Drawing.Color.Black
        Me.FastLine5.Marks.Callout.Distance = 0
        Me.FastLine5.Marks.Callout.Draw3D = False
        Me.FastLine5.Marks.Callout.Length = 10
        Me.FastLine5.Marks.Callout.Style = Steema.TeeChart.Styles.PointerStyles.Rectangle
        Me.FastLine5.Marks.Shadow.Visible = True
        Me.FastLine5.Marks.Symbol.Shadow.Visible = True
        Me.FastLine5.Title = "InsertionLoss"
        Me.FastLine5.VertAxis = Steema.TeeChart.Styles.VerticalAxis.Right
        Me.FastLine5.XValues.DataMember = "X"
        Me.FastLine5.XValues.Order = Steema.TeeChart.Styles.ValueListOrder.Ascending
        Me.FastLine5.YValues.DataMember = "Y"
        '
        'Line6
        '
        Me.Line6.Brush.Color = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Line6.LinePen.Color = System.Drawing.Color.FromArgb(CType(CType(153, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(153, Byte), Integer))
        Me.Line6.Marks.Callout.ArrowHead = Steema.TeeChart.Styles.ArrowHeadStyles.None
        Me.Line6.Marks.Callout.ArrowHeadSize = 8
        Me.Line6.Marks.Callout.Brush.Color = System.Drawing.Color.Black
        Me.Line6.Marks.Callout.Distance = 0
        Me.Line6.Marks.Callout.Draw3D = False
        Me.Line6.Marks.Callout.Length = 10
        Me.Line6.Marks.Callout.Style = Steema.TeeChart.Styles.PointerStyles.Rectangle
        Me.Line6.Marks.Shadow.Visible = True
        Me.Line6.Marks.Symbol.Shadow.Visible = True
        Me.Line6.Pointer.Brush.Color = System.Drawing.Color.Yellow
        Me.Line6.Pointer.Style = Steema.TeeChart.Styles.PointerStyles.Rectangle
        Me.Line6.Title = "CouplingFactor"
        Me.Line6.XValues.DataMember = "X"
        Me.Line6.XValues.Order = Steema.TeeChart.Styles.ValueListOrder.Ascending
        Me.Line6.YValues.DataMember = "Y"
        '
        'Line7
        '
        Me.Line7.Brush.Color = System.Drawing.Color.Blue
        Me.Line7.LinePen.Color = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(153, Byte), Integer))
        Me.Line7.Marks.Callout.ArrowHead = Steema.TeeChart.Styles.ArrowHeadStyles.None
        Me.Line7.Marks.Callout.ArrowHeadSize = 8
        Me.Line7.Marks.Callout.Brush.Color = System.Drawing.Color.Black
        Me.Line7.Marks.Callout.Distance = 0
        Me.Line7.Marks.Callout.Draw3D = False
        Me.Line7.Marks.Callout.Length = 10
        Me.Line7.Marks.Callout.Style = Steema.TeeChart.Styles.PointerStyles.Rectangle
        Me.Line7.Marks.Shadow.Visible = True
        Me.Line7.Marks.Symbol.Shadow.Visible = True
        Me.Line7.Pointer.Brush.Color = System.Drawing.Color.Blue
        Me.Line7.Pointer.Style = Steema.TeeChart.Styles.PointerStyles.Rectangle
        Me.Line7.Title = "Isolation"
        Me.Line7.XValues.DataMember = "X"
        Me.Line7.XValues.Order = Steema.TeeChart.Styles.ValueListOrder.Ascending
        Me.Line7.YValues.DataMember = "Y"
        '
        'Line8
        '
        Me.Line8.Brush.Color = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Line8.LinePen.Color = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Line8.Marks.Callout.ArrowHead = Steema.TeeChart.Styles.ArrowHeadStyles.None
        Me.Line8.Marks.Callout.ArrowHeadSize = 8
        Me.Line8.Marks.Callout.Brush.Color = System.Drawing.Color.Black
        Me.Line8.Marks.Callout.Distance = 0
        Me.Line8.Marks.Callout.Draw3D = False
        Me.Line8.Marks.Callout.Length = 10
        Me.Line8.Marks.Callout.Style = Steema.TeeChart.Styles.PointerStyles.Rectangle
        Me.Line8.Marks.Shadow.Visible = True
        Me.Line8.Marks.Symbol.Shadow.Visible = True
        Me.Line8.Pointer.Brush.Color = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Line8.Pointer.Style = Steema.TeeChart.Styles.PointerStyles.Rectangle
        Me.Line8.Title = "ReturnLoss"
        Me.Line8.XValues.DataMember = "X"
        Me.Line8.XValues.Order = Steema.TeeChart.Styles.ValueListOrder.Ascending
        Me.Line8.YValues.DataMember = "Y"
        '
        'CursorTool1
        '
        Me.CursorTool1.Pen.Width = 2
        Me.CursorTool1.Style = Steema.TeeChart.Tools.CursorToolStyles.Vertical
        '
        'IxriVelDataSet1
        '
        Me.IxriVelDataSet1.DataSetName = "IxriVelDataSet1"
        Me.IxriVelDataSet1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'FENVINIXCapsBindingSource
        '
        Me.FENVINIXCapsBindingSource.DataMember = "FENVINIX_Caps"
        Me.FENVINIXCapsBindingSource.DataSource = Me.IxriVelDataSet1
        '
        'FENVINIX_CapsTableAdapter
        '
        Me.FENVINIX_CapsTableAdapter.ClearBeforeFill = True
        '
        'FENVINIXPartNumberFINAL
        '
        Me.FENVINIXPartNumberFINAL.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FENVINIXPartNumberFINAL.Location = New System.Drawing.Point(373, 39)
        Me.FENVINIXPartNumberFINAL.Name = "FENVINIXPartNumberFINAL"
        Me.FENVINIXPartNumberFINAL.Size = New System.Drawing.Size(288, 38)
        Me.FENVINIXPartNumberFINAL.TabIndex = 46
        Me.FENVINIXPartNumberFINAL.Text = "None Selected"
        '
        'MenuStrip1
        '
        Me.MenuStrip1.BackColor = System.Drawing.Color.White
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem, Me.OutputToolStripMenuItem, Me.HelpToolStripMenuItem, Me.ProductSelectionToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(1390, 27)
        Me.MenuStrip1.TabIndex = 47
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'FileToolStripMenuItem
        '
        Me.FileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CloseApplicationToolStripMenuItem})
        Me.FileToolStripMenuItem.Name = "FileToolStripMenuItem"
        Me.FileToolStripMenuItem.Size = New System.Drawing.Size(35, 23)
        Me.FileToolStripMenuItem.Text = "File"
        '
        'CloseApplicationToolStripMenuItem
        '
        Me.CloseApplicationToolStripMenuItem.Name = "CloseApplicationToolStripMenuItem"
        Me.CloseApplicationToolStripMenuItem.Size = New System.Drawing.Size(166, 22)
        Me.CloseApplicationToolStripMenuItem.Text = "Close Application"
        '
        'OutputToolStripMenuItem
        '
        Me.OutputToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CurrentViewToolStripMenuItem})
        Me.OutputToolStripMenuItem.Name = "OutputToolStripMenuItem"
        Me.OutputToolStripMenuItem.Size = New System.Drawing.Size(53, 23)
        Me.OutputToolStripMenuItem.Text = "Output"
        '
        'CurrentViewToolStripMenuItem
        '
        Me.CurrentViewToolStripMenuItem.Name = "CurrentViewToolStripMenuItem"
        Me.CurrentViewToolStripMenuItem.Size = New System.Drawing.Size(148, 22)
        Me.CurrentViewToolStripMenuItem.Text = "Print Preview"
        '
        'ProductSelectionToolStripMenuItem
        '
        Me.ProductSelectionToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CapacitorToolStripMenuItem, Me.InductorsToolStripMenuItem, Me.CouplersToolStripMenuItem, Me.FiltersToolStripMenuItem})
        Me.ProductSelectionToolStripMenuItem.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold)
        Me.ProductSelectionToolStripMenuItem.ForeColor = System.Drawing.Color.Red
        Me.ProductSelectionToolStripMenuItem.Margin = New System.Windows.Forms.Padding(90, 0, 0, 0)
        Me.ProductSelectionToolStripMenuItem.Name = "ProductSelectionToolStripMenuItem"
        Me.ProductSelectionToolStripMenuItem.Size = New System.Drawing.Size(279, 23)
        Me.ProductSelectionToolStripMenuItem.Text = "Start Here-> Product  Selection"
        '
        'CapacitorToolStripMenuItem
        '
        Me.CapacitorToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AccuPToolStripMenuItem, Me.SMTToolStripMenuItem, Me.LowInductanceToolStripMenuItem})
        Me.CapacitorToolStripMenuItem.Name = "CapacitorToolStripMenuItem"
        Me.CapacitorToolStripMenuItem.Size = New System.Drawing.Size(172, 24)
        Me.CapacitorToolStripMenuItem.Text = "Capacitor"
        '
        'AccuPToolStripMenuItem
        '
        Me.AccuPToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AccuPToolStripMenuItem1, Me.AccuLToolStripMenuItem, Me.USeriesToolStripMenuItem})
        Me.AccuPToolStripMenuItem.Name = "AccuPToolStripMenuItem"
        Me.AccuPToolStripMenuItem.Size = New System.Drawing.Size(222, 24)
        Me.AccuPToolStripMenuItem.Text = "RF"
        '
        'AccuPToolStripMenuItem1
        '
        Me.AccuPToolStripMenuItem1.Name = "AccuPToolStripMenuItem1"
        Me.AccuPToolStripMenuItem1.Size = New System.Drawing.Size(171, 24)
        Me.AccuPToolStripMenuItem1.Text = "Accu-P"
        '
        'AccuLToolStripMenuItem
        '
        Me.AccuLToolStripMenuItem.Name = "AccuLToolStripMenuItem"
        Me.AccuLToolStripMenuItem.Size = New System.Drawing.Size(171, 24)
        Me.AccuLToolStripMenuItem.Text = "SQ Series"
        '
        'USeriesToolStripMenuItem
        '
        Me.USeriesToolStripMenuItem.Name = "USeriesToolStripMenuItem"
        Me.USeriesToolStripMenuItem.Size = New System.Drawing.Size(171, 24)
        Me.USeriesToolStripMenuItem.Text = "U Series"
        '
        'SMTToolStripMenuItem
        '
        Me.SMTToolStripMenuItem.Name = "SMTToolStripMenuItem"
        Me.SMTToolStripMenuItem.Size = New System.Drawing.Size(222, 24)
        Me.SMTToolStripMenuItem.Text = "SMT"
        '
        'LowInductanceToolStripMenuItem
        '
        Me.LowInductanceToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.LICCRoHSToolStripMenuItem, Me.LGAToolStripMenuItem, Me.LICCSnPbToolStripMenuItem})
        Me.LowInductanceToolStripMenuItem.Name = "LowInductanceToolStripMenuItem"
        Me.LowInductanceToolStripMenuItem.Size = New System.Drawing.Size(222, 24)
        Me.LowInductanceToolStripMenuItem.Text = "Low Inductance"
        '
        'LICCRoHSToolStripMenuItem
        '
        Me.LICCRoHSToolStripMenuItem.Name = "LICCRoHSToolStripMenuItem"
        Me.LICCRoHSToolStripMenuItem.Size = New System.Drawing.Size(132, 24)
        Me.LICCRoHSToolStripMenuItem.Text = "LICC"
        '
        'LGAToolStripMenuItem
        '
        Me.LGAToolStripMenuItem.Name = "LGAToolStripMenuItem"
        Me.LGAToolStripMenuItem.Size = New System.Drawing.Size(132, 24)
        Me.LGAToolStripMenuItem.Text = "LGA"
        '
        'LICCSnPbToolStripMenuItem
        '
        Me.LICCSnPbToolStripMenuItem.Name = "LICCSnPbToolStripMenuItem"
        Me.LICCSnPbToolStripMenuItem.Size = New System.Drawing.Size(132, 24)
        Me.LICCSnPbToolStripMenuItem.Text = "IDC"
        '
        'InductorsToolStripMenuItem
        '
        Me.InductorsToolStripMenuItem.Name = "InductorsToolStripMenuItem"
        Me.InductorsToolStripMenuItem.Size = New System.Drawing.Size(172, 24)
        Me.InductorsToolStripMenuItem.Text = "Inductors"
        '
        'CouplersToolStripMenuItem
        '
        Me.CouplersToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.HighDirectivityToolStripMenuItem, Me.DBToolStripMenuItem})
        Me.CouplersToolStripMenuItem.Name = "CouplersToolStripMenuItem"
        Me.CouplersToolStripMenuItem.Size = New System.Drawing.Size(172, 24)
        Me.CouplersToolStripMenuItem.Text = "Couplers"
        '
        'HighDirectivityToolStripMenuItem
        '
        Me.HighDirectivityToolStripMenuItem.Name = "HighDirectivityToolStripMenuItem"
        Me.HighDirectivityToolStripMenuItem.Size = New System.Drawing.Size(220, 24)
        Me.HighDirectivityToolStripMenuItem.Text = "High Directivity"
        '
        'DBToolStripMenuItem
        '
        Me.DBToolStripMenuItem.Name = "DBToolStripMenuItem"
        Me.DBToolStripMenuItem.Size = New System.Drawing.Size(220, 24)
        Me.DBToolStripMenuItem.Text = "3dB"
        '
        'FiltersToolStripMenuItem
        '
        Me.FiltersToolStripMenuItem.Name = "FiltersToolStripMenuItem"
        Me.FiltersToolStripMenuItem.Size = New System.Drawing.Size(172, 24)
        Me.FiltersToolStripMenuItem.Text = "Filters"
        '
        'HelpToolStripMenuItem
        '
        Me.HelpToolStripMenuItem.Name = "HelpToolStripMenuItem"
        Me.HelpToolStripMenuItem.Size = New System.Drawing.Size(40, 23)
        Me.HelpToolStripMenuItem.Text = "Help"
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(11, 593)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(82, 28)
        Me.Button1.TabIndex = 48
        Me.Button1.Text = "Spec"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(112, 593)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(82, 28)
        Me.Button2.TabIndex = 49
        Me.Button2.Text = "Pad Layout"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'PrintPreviewDialog1
        '
        Me.PrintPreviewDialog1.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.PrintPreviewDialog1.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.PrintPreviewDialog1.ClientSize = New System.Drawing.Size(400, 300)
        Me.PrintPreviewDialog1.Enabled = True
        Me.PrintPreviewDialog1.Icon = CType(resources.GetObject("PrintPreviewDialog1.Icon"), System.Drawing.Icon)
        Me.PrintPreviewDialog1.Name = "PrintPreviewDialog1"
        Me.PrintPreviewDialog1.Visible = False
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(19, 577)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(90, 13)
        Me.Label13.TabIndex = 50
        Me.Label13.Text = "Online Options"
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(11, 623)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(82, 28)
        Me.Button3.TabIndex = 51
        Me.Button3.Text = "Stock Check"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Button4
        '
        Me.Button4.Location = New System.Drawing.Point(112, 623)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(82, 28)
        Me.Button4.TabIndex = 52
        Me.Button4.Text = "S2P File"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label45)
        Me.GroupBox2.Controls.Add(Me.Label44)
        Me.GroupBox2.Controls.Add(Me.Label43)
        Me.GroupBox2.Controls.Add(Me.Label42)
        Me.GroupBox2.Controls.Add(Me.txtDir)
        Me.GroupBox2.Controls.Add(Me.Label37)
        Me.GroupBox2.Controls.Add(Me.Label35)
        Me.GroupBox2.Controls.Add(Me.Button5)
        Me.GroupBox2.Controls.Add(Me.Button6)
        Me.GroupBox2.Controls.Add(Me.Button7)
        Me.GroupBox2.Controls.Add(Me.Button8)
        Me.GroupBox2.Controls.Add(Me.selFreq2)
        Me.GroupBox2.Controls.Add(Me.FreqBar2)
        Me.GroupBox2.Controls.Add(Me.Label36)
        Me.GroupBox2.Controls.Add(Me.txtIs)
        Me.GroupBox2.Controls.Add(Me.txtRL)
        Me.GroupBox2.Controls.Add(Me.txtIL)
        Me.GroupBox2.Controls.Add(Me.txtCpl)
        Me.GroupBox2.Controls.Add(Me.Label31)
        Me.GroupBox2.Controls.Add(Me.Label32)
        Me.GroupBox2.Controls.Add(Me.Label33)
        Me.GroupBox2.Controls.Add(Me.Label34)
        Me.GroupBox2.Location = New System.Drawing.Point(425, 411)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(378, 276)
        Me.GroupBox2.TabIndex = 53
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Simulated Data"
        Me.GroupBox2.Visible = False
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Location = New System.Drawing.Point(271, 100)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(20, 13)
        Me.Label45.TabIndex = 63
        Me.Label45.Text = "dB"
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Location = New System.Drawing.Point(271, 77)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(20, 13)
        Me.Label44.TabIndex = 62
        Me.Label44.Text = "dB"
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Location = New System.Drawing.Point(271, 27)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(20, 13)
        Me.Label43.TabIndex = 61
        Me.Label43.Text = "dB"
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Location = New System.Drawing.Point(271, 52)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(20, 13)
        Me.Label42.TabIndex = 60
        Me.Label42.Text = "dB"
        '
        'txtDir
        '
        Me.txtDir.Location = New System.Drawing.Point(193, 128)
        Me.txtDir.Name = "txtDir"
        Me.txtDir.Size = New System.Drawing.Size(75, 20)
        Me.txtDir.TabIndex = 58
        Me.txtDir.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label37
        '
        Me.Label37.Location = New System.Drawing.Point(78, 131)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(109, 16)
        Me.Label37.TabIndex = 59
        Me.Label37.Text = "Directivity"
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Location = New System.Drawing.Point(233, 241)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(27, 13)
        Me.Label35.TabIndex = 57
        Me.Label35.Text = "Mhz"
        '
        'Button5
        '
        Me.Button5.Location = New System.Drawing.Point(96, 166)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(27, 20)
        Me.Button5.TabIndex = 56
        Me.Button5.Text = "<<"
        Me.Button5.UseVisualStyleBackColor = True
        '
        'Button6
        '
        Me.Button6.Location = New System.Drawing.Point(245, 166)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(27, 20)
        Me.Button6.TabIndex = 55
        Me.Button6.Text = ">>"
        Me.Button6.UseVisualStyleBackColor = True
        '
        'Button7
        '
        Me.Button7.Location = New System.Drawing.Point(122, 166)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(27, 20)
        Me.Button7.TabIndex = 54
        Me.Button7.Text = "<"
        Me.Button7.UseVisualStyleBackColor = True
        '
        'Button8
        '
        Me.Button8.Location = New System.Drawing.Point(219, 166)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(27, 20)
        Me.Button8.TabIndex = 53
        Me.Button8.Text = ">"
        Me.Button8.UseVisualStyleBackColor = True
        '
        'selFreq2
        '
        Me.selFreq2.Location = New System.Drawing.Point(122, 234)
        Me.selFreq2.Name = "selFreq2"
        Me.selFreq2.Size = New System.Drawing.Size(106, 20)
        Me.selFreq2.TabIndex = 52
        Me.selFreq2.Text = "0"
        Me.selFreq2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'FreqBar2
        '
        Me.FreqBar2.LargeChange = 10
        Me.FreqBar2.Location = New System.Drawing.Point(101, 187)
        Me.FreqBar2.Maximum = 10000
        Me.FreqBar2.Name = "FreqBar2"
        Me.FreqBar2.Size = New System.Drawing.Size(160, 45)
        Me.FreqBar2.TabIndex = 50
        '
        'Label36
        '
        Me.Label36.Location = New System.Drawing.Point(152, 163)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(64, 23)
        Me.Label36.TabIndex = 51
        Me.Label36.Text = "Frequency"
        Me.Label36.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtIs
        '
        Me.txtIs.Location = New System.Drawing.Point(193, 96)
        Me.txtIs.Name = "txtIs"
        Me.txtIs.Size = New System.Drawing.Size(75, 20)
        Me.txtIs.TabIndex = 13
        Me.txtIs.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtRL
        '
        Me.txtRL.Location = New System.Drawing.Point(193, 72)
        Me.txtRL.Name = "txtRL"
        Me.txtRL.Size = New System.Drawing.Size(75, 20)
        Me.txtRL.TabIndex = 12
        Me.txtRL.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtIL
        '
        Me.txtIL.Location = New System.Drawing.Point(193, 48)
        Me.txtIL.Name = "txtIL"
        Me.txtIL.Size = New System.Drawing.Size(75, 20)
        Me.txtIL.TabIndex = 11
        Me.txtIL.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtCpl
        '
        Me.txtCpl.Location = New System.Drawing.Point(193, 24)
        Me.txtCpl.Name = "txtCpl"
        Me.txtCpl.Size = New System.Drawing.Size(75, 20)
        Me.txtCpl.TabIndex = 10
        Me.txtCpl.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label31
        '
        Me.Label31.Location = New System.Drawing.Point(78, 99)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(109, 16)
        Me.Label31.TabIndex = 17
        Me.Label31.Text = "Isolation"
        '
        'Label32
        '
        Me.Label32.Location = New System.Drawing.Point(79, 75)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(97, 16)
        Me.Label32.TabIndex = 16
        Me.Label32.Text = "Return Loss"
        '
        'Label33
        '
        Me.Label33.Location = New System.Drawing.Point(79, 50)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(117, 16)
        Me.Label33.TabIndex = 15
        Me.Label33.Text = "Insertion Loss"
        Me.Label33.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label34
        '
        Me.Label34.Location = New System.Drawing.Point(79, 27)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(117, 16)
        Me.Label34.TabIndex = 14
        Me.Label34.Text = "Coupling"
        '
        'CplLegend
        '
        Me.CplLegend.Controls.Add(Me.Label41)
        Me.CplLegend.Controls.Add(Me.Label40)
        Me.CplLegend.Controls.Add(Me.Label39)
        Me.CplLegend.Controls.Add(Me.Label38)
        Me.CplLegend.Location = New System.Drawing.Point(228, 411)
        Me.CplLegend.Name = "CplLegend"
        Me.CplLegend.Size = New System.Drawing.Size(191, 276)
        Me.CplLegend.TabIndex = 54
        Me.CplLegend.TabStop = False
        Me.CplLegend.Text = "Coupler Graph Legend"
        Me.CplLegend.Visible = False
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label41.ForeColor = System.Drawing.Color.Green
        Me.Label41.Location = New System.Drawing.Point(14, 103)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(99, 13)
        Me.Label41.TabIndex = 3
        Me.Label41.Text = "----  Return Loss"
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label40.ForeColor = System.Drawing.Color.Blue
        Me.Label40.Location = New System.Drawing.Point(14, 135)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(79, 13)
        Me.Label40.TabIndex = 2
        Me.Label40.Text = "----  Isolation"
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label39.ForeColor = System.Drawing.Color.DarkViolet
        Me.Label39.Location = New System.Drawing.Point(14, 73)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(120, 13)
        Me.Label39.TabIndex = 1
        Me.Label39.Text = "----  Coupling Factor"
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label38.ForeColor = System.Drawing.Color.Red
        Me.Label38.Location = New System.Drawing.Point(14, 46)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(110, 13)
        Me.Label38.TabIndex = 0
        Me.Label38.Text = "----  Insertion Loss"
        '
        'Button9
        '
        Me.Button9.Location = New System.Drawing.Point(11, 653)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(183, 35)
        Me.Button9.TabIndex = 55
        Me.Button9.Text = "Request Sample"
        Me.Button9.UseVisualStyleBackColor = True
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = My.Resources.Resources.FENVINIXLogo2
        Me.PictureBox2.Location = New System.Drawing.Point(41, 27)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(165, 70)
        Me.PictureBox2.TabIndex = 56
        Me.PictureBox2.TabStop = False
        '
        'LGAbox
        '
        Me.LGAbox.Controls.Add(Me.Label50)
        Me.LGAbox.Controls.Add(Me.Label51)
        Me.LGAbox.Controls.Add(Me.VoltBarMax)
        Me.LGAbox.Controls.Add(Me.Label49)
        Me.LGAbox.Controls.Add(Me.TempBarVal)
        Me.LGAbox.Controls.Add(Me.VoltBarval)
        Me.LGAbox.Controls.Add(Me.Label48)
        Me.LGAbox.Controls.Add(Me.Label47)
        Me.LGAbox.Controls.Add(Me.TempBar)
        Me.LGAbox.Controls.Add(Me.VoltBar)
        Me.LGAbox.Location = New System.Drawing.Point(234, 412)
        Me.LGAbox.Name = "LGAbox"
        Me.LGAbox.Size = New System.Drawing.Size(378, 276)
        Me.LGAbox.TabIndex = 57
        Me.LGAbox.TabStop = False
        Me.LGAbox.Text = "LGA Factors"
        Me.LGAbox.Visible = False
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.Location = New System.Drawing.Point(222, 240)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(31, 13)
        Me.Label50.TabIndex = 9
        Me.Label50.Text = "+125"
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.Location = New System.Drawing.Point(29, 240)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(22, 13)
        Me.Label51.TabIndex = 8
        Me.Label51.Text = "-55"
        '
        'VoltBarMax
        '
        Me.VoltBarMax.AutoSize = True
        Me.VoltBarMax.Location = New System.Drawing.Point(234, 118)
        Me.VoltBarMax.Name = "VoltBarMax"
        Me.VoltBarMax.Size = New System.Drawing.Size(13, 13)
        Me.VoltBarMax.TabIndex = 7
        Me.VoltBarMax.Text = "0"
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.Location = New System.Drawing.Point(34, 118)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(13, 13)
        Me.Label49.TabIndex = 6
        Me.Label49.Text = "0"
        '
        'TempBarVal
        '
        Me.TempBarVal.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TempBarVal.Location = New System.Drawing.Point(267, 198)
        Me.TempBarVal.Name = "TempBarVal"
        Me.TempBarVal.Size = New System.Drawing.Size(73, 26)
        Me.TempBarVal.TabIndex = 5
        Me.TempBarVal.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'VoltBarval
        '
        Me.VoltBarval.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.VoltBarval.Location = New System.Drawing.Point(267, 78)
        Me.VoltBarval.Name = "VoltBarval"
        Me.VoltBarval.Size = New System.Drawing.Size(73, 26)
        Me.VoltBarval.TabIndex = 4
        Me.VoltBarval.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label48.Location = New System.Drawing.Point(28, 158)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(100, 20)
        Me.Label48.TabIndex = 3
        Me.Label48.Text = "Temperature"
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label47.Location = New System.Drawing.Point(28, 41)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(126, 20)
        Me.Label47.TabIndex = 2
        Me.Label47.Text = "DC Bias Voltage"
        '
        'TempBar
        '
        Me.TempBar.Location = New System.Drawing.Point(27, 198)
        Me.TempBar.Maximum = 125
        Me.TempBar.Minimum = -55
        Me.TempBar.Name = "TempBar"
        Me.TempBar.Size = New System.Drawing.Size(227, 45)
        Me.TempBar.TabIndex = 1
        '
        'VoltBar
        '
        Me.VoltBar.Location = New System.Drawing.Point(27, 78)
        Me.VoltBar.Name = "VoltBar"
        Me.VoltBar.Size = New System.Drawing.Size(227, 45)
        Me.VoltBar.TabIndex = 0
        '
        'CircuitDisplay
        '
        Me.CircuitDisplay.Controls.Add(Me.PL2)
        Me.CircuitDisplay.Controls.Add(Me.PL1)
        Me.CircuitDisplay.Controls.Add(Me.PR2)
        Me.CircuitDisplay.Controls.Add(Me.PR1)
        Me.CircuitDisplay.Controls.Add(Me.PC1)
        Me.CircuitDisplay.Controls.Add(Me.PictureBox5)
        Me.CircuitDisplay.Location = New System.Drawing.Point(232, 409)
        Me.CircuitDisplay.Name = "CircuitDisplay"
        Me.CircuitDisplay.Size = New System.Drawing.Size(380, 237)
        Me.CircuitDisplay.TabIndex = 58
        Me.CircuitDisplay.TabStop = False
        Me.CircuitDisplay.Text = "Circuit Diagram"
        Me.CircuitDisplay.Visible = False
        '
        'PL2
        '
        Me.PL2.Location = New System.Drawing.Point(266, 172)
        Me.PL2.Name = "PL2"
        Me.PL2.Size = New System.Drawing.Size(79, 20)
        Me.PL2.TabIndex = 5
        '
        'PL1
        '
        Me.PL1.Location = New System.Drawing.Point(266, 49)
        Me.PL1.Name = "PL1"
        Me.PL1.Size = New System.Drawing.Size(79, 20)
        Me.PL1.TabIndex = 4
        '
        'PR2
        '
        Me.PR2.Location = New System.Drawing.Point(162, 172)
        Me.PR2.Name = "PR2"
        Me.PR2.Size = New System.Drawing.Size(79, 20)
        Me.PR2.TabIndex = 3
        '
        'PR1
        '
        Me.PR1.Location = New System.Drawing.Point(162, 50)
        Me.PR1.Name = "PR1"
        Me.PR1.Size = New System.Drawing.Size(79, 20)
        Me.PR1.TabIndex = 2
        '
        'PC1
        '
        Me.PC1.Location = New System.Drawing.Point(62, 134)
        Me.PC1.Name = "PC1"
        Me.PC1.Size = New System.Drawing.Size(69, 20)
        Me.PC1.TabIndex = 1
        '
        'PictureBox5
        '
        Me.PictureBox5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PictureBox5.Image = My.Resources.Resources.LowIndCircuit2
        Me.PictureBox5.Location = New System.Drawing.Point(13, 30)
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.Size = New System.Drawing.Size(356, 182)
        Me.PictureBox5.TabIndex = 0
        Me.PictureBox5.TabStop = False
        '
        'Form1
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.LightYellow
        Me.ClientSize = New System.Drawing.Size(1284, 698)
        Me.Controls.Add(Me.CircuitDisplay)
        Me.Controls.Add(Me.LGAbox)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.Button9)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.CplLegend)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.Button4)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.FENVINIXPartNumberFINAL)
        Me.Controls.Add(Me.SizeBox3)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.PictureBox2a)
        Me.Controls.Add(Me.PictureBox3)
        Me.Controls.Add(Me.SizeBox4)
        Me.Controls.Add(Me.SizeBox2)
        Me.Controls.Add(Me.SizeBox1)
        Me.Controls.Add(Me.View4)
        Me.Controls.Add(Me.View3)
        Me.Controls.Add(Me.View2)
        Me.Controls.Add(Me.View1)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.GroupBox6)
        Me.Controls.Add(Me.FENVINIXPartNumber)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.PictureBox4)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "Form1"
        Me.Text = "FENVINIX Component Simulator: No Product Selected (Select from Product Selection Me" & _
            "nu Item)"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        CType(Me.ChipTypeDataSet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CapSizeDataSet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ToleranceDataSet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.VoltageDataSet11, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        CType(Me.FreqBar1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox6.ResumeLayout(False)
        CType(Me.picDC, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picShunt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.S11dBPhase2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.IxriVelDataSet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FENVINIXCapsBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.FreqBar2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.CplLegend.ResumeLayout(False)
        Me.CplLegend.PerformLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LGAbox.ResumeLayout(False)
        Me.LGAbox.PerformLayout()
        CType(Me.TempBar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.VoltBar, System.ComponentModel.ISupportInitialize).EndInit()
        Me.CircuitDisplay.ResumeLayout(False)
        Me.CircuitDisplay.PerformLayout()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
