' Event handlers on the main form that switch the simulator to one capacitor series, open a web
' lookup for the current part, and assemble the final part number from the chosen options. The
' menu handler reconnects the shared OleDb connection to the series database, refills the size
' list from a query, relabels and clears the tolerance, termination and packaging radio buttons,
' and shows or hides the matching labels and chart series. The tolerance and termination handlers
' then join the leading characters of the size, voltage, temperature, capacitance and option texts
' into the final part-number box, which the lookup button reads back. The menu handler has to run
' first, so that the option texts these codes are cut from hold this series' values.
Imports VB = Microsoft.VisualBasic


Partial Public Class Form1
    Inherits System.Windows.Forms.Form


    Private Sub AccuLToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AccuLToolStripMenuItem.Click

        ' Resets values before the new series is set up, so the settings below are applied on top
        ' of a fresh state.
        Call ResetVals()

        View1.Text = "Select Output" : View2.Text = "Select Output" : View3.Text = "Select Output"

        CplStartFreq.Visible = False : Label11.Text = "Cap (pF)"
        GroupBox2.Visible = False : GroupBox4.Visible = True
        selChip.Text = "SQ Series Capacitors"
        Me.Text = "FENVINIX Component Simulator: SQ Series Capacitors"
        CurDBval = "C:\FENVINIX\Datafiles\IxriVelSQ.mdb"
        ' The shared connection is closed and replaced, so later queries through ObjConnection run
        ' against this series' Jet database file rather than the one opened before.
        ObjConnection.Close()
        strConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0; Data Source=C:\FENVINIX\Datafiles\IxriVelSQ.mdb;"
        ObjConnection = New System.Data.OleDb.OleDbConnection(strConnectionString)
        ObjConnection.Open()


        Dim mReader As System.Data.OleDb.OleDbDataReader
        ' Reads the Size column under the alias Sval, which the loop below looks up by name.
        Dim objCommand As New System.Data.OleDb.OleDbCommand("SELECT qry_SizeSelect.[Size] as Sval FROM(qry_SizeSelect) ", ObjConnection)

        mReader = objCommand.ExecuteReader()

        ' The four selection lists and their texts are emptied so no size, voltage, temperature or
        ' tolerance from the previous series stays selectable.
        Dim i As Integer : i = 0 : selSize.Items.Clear() : selVoltage.Items.Clear() : selTemp.Items.Clear() : selTolerance.Items.Clear()
        selSize.Text = "" : selVoltage.Text = "" : selTemp.Text = "" : selTolerance.Text = ""


        Do While mReader.Read()
            ' Because i always equals the number of items already inserted, each insert appends,
            ' so the list keeps the order the query returns.
            selSize.Items.Insert(i, mReader("Sval").ToString)
            i = i + 1
        Loop
        mReader.Close()
        objCommand.Dispose()

        ' The first two tolerance buttons are hidden, but radTol1 still gets a label whose first
        ' letter the code builders below can read.
        radTol1.Visible = False : radTol1.Text = "P = +-0.02 pF"
        radTol2.Visible = False

        radTol3.Text = "A = +-0.05 pF" : radTol3.Visible = True
        radTol4.Text = "B = +-0.1 pF" : radTol4.Visible = True
        radTol5.Text = "C = +-0.25 pF" : radTol5.Visible = True
        radTol6.Text = "D = +-0.5 pF" : radTol6.Visible = True
        radTol7.Text = "F = +-1%" : radTol7.Visible = True
        radTol8.Text = "G = +-2%" : radTol8.Visible = True
        radTol9.Text = "J = +-5%" : radTol9.Visible = True
        RadTol10.Text = "K = +-10%" : RadTol10.Visible = True
        RadTol11.Text = "M = +-20%" : RadTol11.Visible = True


        GroupBox7.Visible = True : Label10.Visible = True
        radTerm1.Text = "1 = Pd / Ag"
        radTerm2.Text = "7 = Ag / Ni / Au"
        radTerm3.Text = "J = Nickel Barrier Sn/Pb (60/40)"
        radTerm1.Visible = True : radTerm2.Visible = True : radTerm3.Visible = True : radTerm4.Visible = True

        radTerm4.Text = "T = 100% Tin (Standard)"
        radPack1.Text = "1A = 7"" Reel Unmarked"
        radPack2.Visible = True : radPack3.Visible = True : radPack4.Visible = True
        radPack2.Text = "ME = 7"" Reel Marked"
        radPack3.Text = "6A = Waffle Pack Unmarked"
        radPack4.Text = "WE = Waffle Pack Marked"

        ' Every tolerance, termination and packaging button is unchecked, so no option from the
        ' previous series carries into the new part number; unchecking a checked button also
        ' raises its CheckedChanged handler.
        radTol1.Checked = False : radTol2.Checked = False : radTol3.Checked = False
        radTol4.Checked = False : radTol5.Checked = False : radTol6.Checked = False
        radTol7.Checked = False : radTol8.Checked = False : radTol9.Checked = False
        RadTol10.Checked = False : RadTol11.Checked = False

        radTerm1.Checked = False : radTerm2.Checked = False : radTerm3.Checked = False
        radTerm4.Checked = False : radPack1.Checked = False : radPack2.Checked = False
        radPack3.Checked = False : radPack4.Checked = False

        ' Calls the chip-change handler directly with this click's arguments; the visibility and
        ' text settings that follow run after it, so they take effect over anything it sets on the
        ' same controls.
        selChip_SelectedIndexChanged(sender, e)

        SizeBox1.Text = "Normal"


        SizeBox1.Visible = True : View1.Visible = True : PictureBox1.Width = 378 : PictureBox1.Height = 273
        SizeBox3.Visible = True : View3.Visible = True : PictureBox3.Visible = True
        View2.Visible = True : PictureBox2a.Visible = True


        Label11.Visible = True : Label18.Visible = True : Label8.Visible = True
        selCap.Visible = True : selTemp.Visible = True : selVoltage.Visible = True


        ' Chart series 0 to 6 of the first chart and 0 to 4 of the third are hidden, so no curve
        ' from an earlier series is shown until an output is chosen again.
        PictureBox1.Series(0).Visible = False : PictureBox1.Series(1).Visible = False
        PictureBox1.Series(2).Visible = False : PictureBox1.Series(3).Visible = False
        PictureBox1.Series(4).Visible = False : PictureBox1.Series(5).Visible = False
        PictureBox1.Series(6).Visible = False

        PictureBox3.Series(0).Visible = False : PictureBox3.Series(1).Visible = False
        PictureBox3.Series(2).Visible = False : PictureBox3.Series(3).Visible = False
        PictureBox3.Series(4).Visible = False
        PictureBox1.Axes.Right.Title.Visible = False

        CplLegend.Visible = False

        Label11.Visible = True : Label11.Text = "Cap (pF)"
        selCap.Visible = True : Label2.Visible = True
        Label3.Visible = True : Label4.Visible = True : Label19.Visible = True : Label21.Visible = True
        Label14.Visible = True : Label15.Visible = True
        ImaxUnits.Visible = True : EffCapval.Visible = True : TextBox5.Visible = True
        TextBox6.Visible = True : CurS21.Visible = True : Label5.Text = "Z" : Label29.Text = "Ohms"

    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click

        BrowserView.Visible = True : Dim StrSite As String
        ' The form title, set by the series menu handlers, decides how many leading characters of
        ' the final part number go into the query: 7 for couplers, 11 for low pass filters, 8 for
        ' inductors and 10 otherwise; a shorter part number is passed whole.
        If Me.Text = "FENVINIX Component Simulator: Couplers" Then
            StrSite = "http://www.stkcheck.com/evs/avxcorp/avxcorpheader.asp?mfg=avxcorp&Part=" & VB.Left(FENVINIXPartNumberFINAL.Text, 7)

        ElseIf Me.Text = "FENVINIX Component Simulator: Low Pass Filter" Then
            StrSite = "http://www.stkcheck.com/evs/avxcorp/avxcorpheader.asp?mfg=avxcorp&Part=" & VB.Left(FENVINIXPartNumberFINAL.Text, 11)
        ElseIf Me.Text = "FENVINIX Component Simulator: Inductors" Then
            StrSite = "http://www.stkcheck.com/evs/avxcorp/avxcorpheader.asp?mfg=avxcorp&Part=" & VB.Left(FENVINIXPartNumberFINAL.Text, 8)

        Else
            StrSite = "http://www.stkcheck.com/evs/avxcorp/avxcorpheader.asp?mfg=avxcorp&Part=" & VB.Left(FENVINIXPartNumberFINAL.Text, 10)
        End If

        BrowserView.WebBrowser1.Navigate(StrSite)

    End Sub

    Private Sub RadTol10_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadTol10.CheckedChanged


        ' The part number is the whole size text plus the first character of voltage and
        ' temperature, the first three of capacitance, the tolerance letter and a suffix; for
        ' example size "0805", texts starting "1", "A" and "100" with tolerance K give
        ' "08051A100KA", or a final "B" for the one chip family tested here.
        FENVINIXPartNumberFINAL.Text = selSize.Text & Mid(selVoltage.Text, 1, 1) & Mid(selTemp.Text, 1, 1) & Mid(selCap.Text, 1, 3) & Mid(RadTol10.Text, 1, 1) & IIf(selChip.Text = "Accu-P RF Capacitors", "B", "A")
        curTol = RadTol10.Text
        ' Termination and packaging are cleared after a tolerance change, so they must be picked
        ' again and their handler rebuilds the full code.
        radTerm1.Checked = False : radTerm2.Checked = False
        radTerm3.Checked = False : radTerm4.Checked = False

        radPack1.Checked = False : radPack2.Checked = False
        radPack3.Checked = False : radPack4.Checked = False

    End Sub

    Private Sub RadTol11_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadTol11.CheckedChanged

        FENVINIXPartNumberFINAL.Text = selSize.Text & Mid(selVoltage.Text, 1, 1) & Mid(selTemp.Text, 1, 1) & Mid(selCap.Text, 1, 3) & Mid(RadTol11.Text, 1, 1) & IIf(selChip.Text = "Accu-P RF Capacitors", "B", "A")
        ' Same construction as the K handler, using the first letter of this button's text, M.
        curTol = RadTol11.Text
        radTerm1.Checked = False : radTerm2.Checked = False
        radTerm3.Checked = False : radTerm4.Checked = False

        radPack1.Checked = False : radPack2.Checked = False
        radPack3.Checked = False : radPack4.Checked = False

    End Sub

    Private Sub radTerm4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radTerm4.CheckedChanged

        ' All three variables are String. Unassigned ones are Nothing, which concatenates as an
        ' empty string.
        Dim strTol, strTerm, strPrefix As String
        ' Packaging is cleared whenever the termination changes, so a packaging choice must be
        ' made again after it.
        radPack1.Checked = False : radPack2.Checked = False
        radPack3.Checked = False : radPack4.Checked = False

        ' In the low inductance capacitor mode the code is built from a size prefix instead of the
        ' size text itself.
        If Me.Text = "FENVINIX Component Simulator: Low Inductance Capacitors - LICC" Then

            Select Case selSize.Text

                ' Only these three sizes map to a prefix. For any other size strPrefix stays Nothing
                ' and the code starts directly with the voltage letter.
                Case "0306" : strPrefix = "LD16"
                Case "0508" : strPrefix = "LD17"
                Case "0612" : strPrefix = "LD18"

            End Select

            ' The working part number keeps the size text, the fixed "XX" and the first three
            ' capacitance characters.
            FENVINIXPartNumber.Text = selSize.Text & "XX" & Mid(selCap.Text, 1, 3)

            ' Only radTol1 is tested here: checked gives the "KAB4" ending, anything else "MAB4";
            ' for example prefix "LD17", texts starting "1", "A" and "104" with radTol1 unchecked
            ' give "LD171A104MAB4".
            If radTol1.Checked = True Then
                FENVINIXPartNumberFINAL.Text = strPrefix & Mid(selVoltage.Text, 1, 1) & Mid(selTemp.Text, 1, 1) & Mid(selCap.Text, 1, 3) & "KAB4"
            Else : FENVINIXPartNumberFINAL.Text = strPrefix & Mid(selVoltage.Text, 1, 1) & Mid(selTemp.Text, 1, 1) & Mid(selCap.Text, 1, 3) & "MAB4"
            End If

        Else

            curTerm = radTerm4.Text
            ' Each checked tolerance button overwrites strTol in turn, so the last checked one in
            ' this order wins; if none is checked strTol stays Nothing and adds nothing to the
            ' code.
            If radTol1.Checked = True Then strTol = Mid(radTol1.Text, 1, 1) & IIf(selChip.Text = "Accu-P RF Capacitors", "B", "A")
            If radTol2.Checked = True Then strTol = Mid(radTol2.Text, 1, 1) & IIf(selChip.Text = "Accu-P RF Capacitors", "B", "A")
            If radTol3.Checked = True Then strTol = Mid(radTol3.Text, 1, 1) & IIf(selChip.Text = "Accu-P RF Capacitors", "B", "A")
            If radTol4.Checked = True Then strTol = Mid(radTol4.Text, 1, 1) & IIf(selChip.Text = "Accu-P RF Capacitors", "B", "A")
            If radTol5.Checked = True Then strTol = Mid(radTol5.Text, 1, 1) & IIf(selChip.Text = "Accu-P RF Capacitors", "B", "A")
            If radTol6.Checked = True Then strTol = Mid(radTol6.Text, 1, 1) & IIf(selChip.Text = "Accu-P RF Capacitors", "B", "A")
            If radTol7.Checked = True Then strTol = Mid(radTol7.Text, 1, 1) & IIf(selChip.Text = "Accu-P RF Capacitors", "B", "A")
            If radTol8.Checked = True Then strTol = Mid(radTol8.Text, 1, 1) & IIf(selChip.Text = "Accu-P RF Capacitors", "B", "A")
            If radTol9.Checked = True Then strTol = Mid(radTol9.Text, 1, 1) & IIf(selChip.Text = "Accu-P RF Capacitors", "B", "A")
            If RadTol10.Checked = True Then strTol = Mid(RadTol10.Text, 1, 1) & IIf(selChip.Text = "Accu-P RF Capacitors", "B", "A")
            If RadTol11.Checked = True Then strTol = Mid(RadTol11.Text, 1, 1) & IIf(selChip.Text = "Accu-P RF Capacitors", "B", "A")

            ' The termination code is the first character of the checked button's text, for
            ' example "T" from this handler's own button.
            If radTerm1.Checked = True Then strTerm = VB.Left(radTerm1.Text, 1)
            If radTerm2.Checked = True Then strTerm = VB.Left(radTerm2.Text, 1)
            If radTerm3.Checked = True Then strTerm = VB.Left(radTerm3.Text, 1)
            If radTerm4.Checked = True Then strTerm = VB.Left(radTerm4.Text, 1)

            If radPack1.Checked = True Then strTerm = strTerm & "TR"


            ' Same layout as the tolerance handlers, with strTol already holding the tolerance
            ' letter and its suffix and strTerm appended at the end.
            FENVINIXPartNumberFINAL.Text = selSize.Text & Mid(selVoltage.Text, 1, 1) & Mid(selTemp.Text, 1, 1) & Mid(selCap.Text, 1, 3) & strTol & strTerm

            ' For U Series the first two characters of the code are replaced by "LD" and the rest
            ' is kept, since Mid(text, 3) takes everything after the second character, and nothing
            ' from a shorter code. Example: a code starting "0306" becomes one starting "LD06".
            If selChip.Text = "U Series Capacitors" Then FENVINIXPartNumberFINAL.Text = "LD" & Mid(FENVINIXPartNumberFINAL.Text, 3)

        End If

    End Sub

End Class
