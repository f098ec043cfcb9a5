' Declares the state of a Windows Forms window that reads part data over OLE DB and plots it on
' Steema TeeChart charts, including Smith series, driven by combo boxes, radio buttons, track bars
' and text boxes. The Public fields are shared state that any code holding the form instance can
' read or overwrite. The Friend WithEvents fields let event handlers attach through Handles
' clauses. The Imports let TeeChart types and the OLE DB classes be named without qualification,
' and let the Shared members of Math and Thread be called by bare name.
Imports Steema.TeeChart
Imports Steema.TeeChart.Tools
Imports Steema.TeeChart.Axis
Imports Steema.TeeChart.Functions
Imports Steema.TeeChart.Styles
Imports System.Drawing.Printing
Imports System.Data.OleDb
Imports System.Object
Imports System.Threading.Thread
Imports System.Math

Partial Public Class Form1
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' A Public connection that exists alongside the designer's OleDbConnection1; it and
    ''' strConnectionString stay Nothing until something assigns them.
    ''' </summary>
    Public ObjConnection As System.Data.OleDb.OleDbConnection
    Public strConnectionString As String
    ''' <summary>
    ''' Starts at 1, the only field here given an initializer; every other numeric field starts at
    ''' 0, Booleans at False, and strings and objects at Nothing.
    ''' </summary>
    Public graph1Power As Double = 1
    ''' <summary>
    ''' These four commands are Public and Nothing until built, so executing one before assignment
    ''' throws a NullReferenceException.
    ''' </summary>
    Public ESRdata As OleDbCommand
    Public SPdata As OleDbCommand
    Public SPdataL As OleDbCommand
    Public HPdata As OleDbCommand
    Public CurDBval As String
    Public vSP As Boolean
    Public vGID As Integer
    ''' <summary>
    ''' Declared without an As clause, so these are typed Object and can hold any value; this only
    ''' compiles with Option Strict Off.
    ''' </summary>
    Public curTerm
    Public curPack
    ''' <summary>
    ''' The single As Double applies to every name in the list, so Q1, Q2, Q3 and Qval are all
    ''' Double and all start at 0.
    ''' </summary>
    Public Q1, Q2, Q3, Qval As Double
    ''' <summary>
    ''' As with the Q fields, one As Double covers all four L names.
    ''' </summary>
    Public L1, L2, L3, Lval As Double
    Public LforPrint As String
    Public curInd As Double
    Public callSP As Double
    ''' <summary>
    ''' An Integer, unlike cfreq; a Double assigned here under Option Strict Off is rounded to even,
    ''' so 2.5 becomes 2 and 3.5 becomes 4.
    ''' </summary>
    Public cursorFreq As Integer
    Public cfreq As Double
    Public cCap As Double
    Public xL As Double
    Public xNet As Double
    Public wVolt As Double
    Public vWatt As Double
    ''' <summary>
    ''' WithEvents means any handler declared with Handles on this field follows whatever control is
    ''' currently assigned; reassigning the field moves those handlers to the new instance.
    ''' </summary>
    Friend WithEvents LowInductanceToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    ''' <summary>
    ''' The print document and the preview dialog at PrintPreviewDialog1 are separate fields, so a
    ''' preview shows a document only once the dialog's Document property points at it.
    ''' </summary>
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
    ''' <summary>
    ''' TimerCalled and the two hyperlink strings start as Nothing rather than empty strings.
    ''' </summary>
    Public TimerCalled As String
    Public PadHyperlink As String
    Public S2PHyperlink As String
    Friend WithEvents PrintPreviewDialog1 As System.Windows.Forms.PrintPreviewDialog
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents RadTol11 As System.Windows.Forms.RadioButton
    Friend WithEvents RadTol10 As System.Windows.Forms.RadioButton
    Friend WithEvents radTerm4 As System.Windows.Forms.RadioButton
    Friend WithEvents radPack4 As System.Windows.Forms.RadioButton
    Friend WithEvents radPack3 As System.Windows.Forms.RadioButton
    Friend WithEvents radPack2 As System.Windows.Forms.RadioButton
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents CurrentViewToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' FastLine series draw quickly but without per-point pointer marks, while the Line series
    ''' declared beside them support those marks.
    ''' </summary>
    Friend WithEvents FastLine4 As Steema.TeeChart.Styles.FastLine
    Friend WithEvents Line3 As Steema.TeeChart.Styles.Line
    Friend WithEvents ImaxUnits As System.Windows.Forms.Label
    Friend WithEvents Line6 As Steema.TeeChart.Styles.Line
    Friend WithEvents Line7 As Steema.TeeChart.Styles.Line
    Friend WithEvents Line8 As Steema.TeeChart.Styles.Line
    Friend WithEvents FastLine5 As Steema.TeeChart.Styles.FastLine
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents txtDir As System.Windows.Forms.TextBox
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents Button8 As System.Windows.Forms.Button
    Friend WithEvents selFreq2 As System.Windows.Forms.TextBox
    ''' <summary>
    ''' A TrackBar's Value is an Integer, so a fractional frequency shown in selFreq2 cannot come
    ''' straight from this bar's position.
    ''' </summary>
    Friend WithEvents FreqBar2 As System.Windows.Forms.TrackBar
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents txtIs As System.Windows.Forms.TextBox
    Friend WithEvents txtRL As System.Windows.Forms.TextBox
    Friend WithEvents txtIL As System.Windows.Forms.TextBox
    Friend WithEvents txtCpl As System.Windows.Forms.TextBox
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents CplLegend As System.Windows.Forms.GroupBox
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents CplStartFreq As System.Windows.Forms.TextBox
    ''' <summary>
    ''' A TeeChart cursor tool draws draggable cursor lines on its chart and raises change events as
    ''' they move, which a WithEvents field can handle.
    ''' </summary>
    Friend WithEvents CursorTool1 As Steema.TeeChart.Tools.CursorTool
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents Button9 As System.Windows.Forms.Button
    Friend WithEvents HelpToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HighDirectivityToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DBToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents FastLine6 As Steema.TeeChart.Styles.FastLine
    Friend WithEvents FastLine7 As Steema.TeeChart.Styles.FastLine
    Friend WithEvents LGAToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents Terminators As System.Windows.Forms.ComboBox
    Friend WithEvents LGAbox As System.Windows.Forms.GroupBox
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents Label47 As System.Windows.Forms.Label
    ''' <summary>
    ''' Temperature and voltage each pair a TrackBar with a text box, TempBarVal and VoltBarval, and
    ''' nothing in these declarations keeps the two in step.
    ''' </summary>
    Friend WithEvents TempBar As System.Windows.Forms.TrackBar
    Friend WithEvents VoltBar As System.Windows.Forms.TrackBar
    Friend WithEvents TempBarVal As System.Windows.Forms.TextBox
    Friend WithEvents VoltBarval As System.Windows.Forms.TextBox
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents Label51 As System.Windows.Forms.Label
    Friend WithEvents VoltBarMax As System.Windows.Forms.Label
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents LICCRoHSToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LICCSnPbToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents radPack5 As System.Windows.Forms.RadioButton
    Friend WithEvents RadTerm5 As System.Windows.Forms.RadioButton
    Friend WithEvents radTol12 As System.Windows.Forms.RadioButton
    Friend WithEvents CircuitDisplay As System.Windows.Forms.GroupBox
    Friend WithEvents PictureBox5 As System.Windows.Forms.PictureBox
    ''' <summary>
    ''' PL1, PL2, PR1, PR2 and PC1 are plain text boxes, so any value read from them is a string
    ''' until converted.
    ''' </summary>
    Friend WithEvents PL2 As System.Windows.Forms.TextBox
    Friend WithEvents PL1 As System.Windows.Forms.TextBox
    Friend WithEvents PR2 As System.Windows.Forms.TextBox
    Friend WithEvents PR1 As System.Windows.Forms.TextBox
    Friend WithEvents PC1 As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Declared apart from PadHyperlink and S2PHyperlink but of the same type, and likewise Nothing
    ''' until assigned.
    ''' </summary>
    Public SpecHyperlink As String

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' From here the fields follow the designer's layout, whose InitializeComponent creates them
    ''' and stores them in these fields.
    ''' </summary>
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents SRFval As System.Windows.Forms.TextBox
    Friend WithEvents EffCapval As System.Windows.Forms.TextBox
    Friend WithEvents TextBox5 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox6 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox7 As System.Windows.Forms.TextBox
    Friend WithEvents CurS11 As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents selTolerance As System.Windows.Forms.ComboBox
    Friend WithEvents selVoltage As System.Windows.Forms.ComboBox
    Friend WithEvents selSize As System.Windows.Forms.ComboBox
    Friend WithEvents selChip As System.Windows.Forms.ComboBox
    Friend WithEvents radDCBlock As System.Windows.Forms.RadioButton
    Friend WithEvents radShunt As System.Windows.Forms.RadioButton
    Friend WithEvents picShunt As System.Windows.Forms.PictureBox
    Friend WithEvents picDC As System.Windows.Forms.PictureBox
    Friend WithEvents SizeBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents SizeBox2 As System.Windows.Forms.ComboBox
    Friend WithEvents SizeBox3 As System.Windows.Forms.ComboBox
    Friend WithEvents SizeBox4 As System.Windows.Forms.ComboBox
    ''' <summary>
    ''' Adapters, select commands and typed IxriVel datasets are declared in numbered sets; the
    ''' shared number is the only link between them in these declarations.
    ''' </summary>
    Friend WithEvents OleDbDataAdapter1 As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbSelectCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbConnection1 As System.Data.OleDb.OleDbConnection
    Friend WithEvents ChipTypeDataSet1 As IxriVel.ChipTypeDataSet
    Friend WithEvents OleDbDataAdapter2 As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbSelectCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents CapSizeDataSet1 As IxriVel.CapSizeDataSet
    ''' <summary>
    ''' Smith series plot complex reflection or impedance data on a Smith chart grid; each is
    ''' declared next to a FastLine series.
    ''' </summary>
    Friend WithEvents Smith3 As Steema.TeeChart.Styles.Smith
    Friend WithEvents FastLine2 As Steema.TeeChart.Styles.FastLine
    Friend WithEvents Smith1 As Steema.TeeChart.Styles.Smith
    Friend WithEvents FastLine1 As Steema.TeeChart.Styles.FastLine
    ''' <summary>
    ''' Despite the name, PictureBox4 is a TeeChart TChart, as are PictureBox3, PictureBox2a and
    ''' PictureBox1, while PictureBox2 and PictureBox5 are ordinary PictureBox controls.
    ''' </summary>
    Friend WithEvents PictureBox4 As Steema.TeeChart.TChart
    Friend WithEvents Smith4 As Steema.TeeChart.Styles.Smith
    Friend WithEvents FastLine3 As Steema.TeeChart.Styles.FastLine
    Friend WithEvents PictureBox3 As Steema.TeeChart.TChart
    Friend WithEvents OleDbDataAdapter3 As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbSelectCommand3 As System.Data.OleDb.OleDbCommand
    Friend WithEvents VoltageDataSet11 As IxriVel.VoltageDataSet1
    Friend WithEvents OleDbDataAdapter4 As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbSelectCommand4 As System.Data.OleDb.OleDbCommand
    Friend WithEvents ToleranceDataSet1 As IxriVel.ToleranceDataSet
    ''' <summary>
    ''' Two instances of the same typed dataset are declared, so each can hold its own rows.
    ''' </summary>
    Friend WithEvents S11dBPhase1 As IxriVel.S11dBPhase
    Friend WithEvents OleDbDataAdapter5 As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents S11dBPhase2 As IxriVel.S11dBPhase
    Friend WithEvents OleDbSelectCommand5 As System.Data.OleDb.OleDbCommand
    ''' <summary>
    ''' A text box for FENVINIXPartNumber whose content is read as plain text.
    ''' </summary>
    Friend WithEvents FENVINIXPartNumber As System.Windows.Forms.TextBox
    ''' <summary>
    ''' The four View combo boxes are declared out of numeric order, which has no effect on
    ''' behavior.
    ''' </summary>
    Friend WithEvents View3 As System.Windows.Forms.ComboBox
    Friend WithEvents View1 As System.Windows.Forms.ComboBox
    Friend WithEvents View2 As System.Windows.Forms.ComboBox
    Friend WithEvents View4 As System.Windows.Forms.ComboBox
    Friend WithEvents PictureBox2a As Steema.TeeChart.TChart
    Friend WithEvents Line1 As Steema.TeeChart.Styles.Line
    Friend WithEvents Line2 As Steema.TeeChart.Styles.Line
    Friend WithEvents Line4 As Steema.TeeChart.Styles.Line
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As Steema.TeeChart.TChart
    Friend WithEvents Smith5 As Steema.TeeChart.Styles.Smith
    Friend WithEvents selCap As System.Windows.Forms.ComboBox
    ''' <summary>
    ''' Pairs with selFREQ as FreqBar2 pairs with selFreq2, and is subject to the same integer-only
    ''' Value.
    ''' </summary>
    Friend WithEvents FreqBar1 As System.Windows.Forms.TrackBar
    Friend WithEvents selFREQ As System.Windows.Forms.TextBox

End Class
