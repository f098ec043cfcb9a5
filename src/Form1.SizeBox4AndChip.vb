' Two handlers for pane 4 and the chip type. The SizeBox4 handler moves and resizes pane 4, and
' hides or shows the other panes to make room. The chip handler clears the part chosen so far: its
' selections, number, SRF, links, pane 2 curves and first data rows. SelectCapFamily also calls
' the chip handler directly, after OpenFamily has loaded the new sizes, so a family switch starts
' from an empty part.
Imports VB = Microsoft.VisualBasic

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region "Pane 4 size and chip type"

    ''' <summary>
    ''' "Normal" puts pane 4 back at 602,386 and shows panes 1 to 3. "Wide" stretches it left to 232
    ''' over pane 2's space and hides pane 2. "Full Screen" also raises it to the top and hides
    ''' panes 1 to 3. Any other text matches no case and leaves the layout as it is.
    ''' </summary>
    Private Sub SizeBox4_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SizeBox4.SelectedIndexChanged
        Select Case SizeBox4.SelectedItem.ToString
            Case "Normal"
                View4.Left = 602 : View4.Top = 360 : SizeBox4.Left = 800 : SizeBox4.Top = 360
                PictureBox4.Width = 344 : PictureBox4.Height = 288 : PictureBox4.Left = 602 : PictureBox4.Top = 386
                SizeBox1.Visible = True : View1.Visible = True : PictureBox1.Visible = True
                SizeBox2.Visible = True : View2.Visible = True : PictureBox2a.Visible = True
                SizeBox3.Visible = True : View3.Visible = True : PictureBox3.Visible = True
            Case "Wide"
                View4.Left = 232 : View4.Top = 360 : SizeBox4.Left = 424 : SizeBox4.Top = 360
                PictureBox4.Left = 232 : PictureBox4.Top = 386 : PictureBox4.Width = 720 : PictureBox4.Height = 288
                SizeBox2.Visible = False : View2.Visible = False : PictureBox2a.Visible = False
                SizeBox1.Visible = True : View1.Visible = True : PictureBox1.Visible = True
            Case "Full Screen"
                View4.Left = 232 : View4.Top = 72 : SizeBox4.Left = 424 : SizeBox4.Top = 72
                PictureBox4.Left = 232 : PictureBox4.Top = 104 : PictureBox4.Width = 720 : PictureBox4.Height = 617
                SizeBox3.Visible = False : View3.Visible = False : PictureBox3.Visible = False
                SizeBox1.Visible = False : View1.Visible = False : PictureBox1.Visible = False
                SizeBox2.Visible = False : View2.Visible = False : PictureBox2a.Visible = False
        End Select
    End Sub

    Private Sub selChip_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles selChip.SelectedIndexChanged
        selVoltage.Items.Clear()
        selTemp.Items.Clear()
        selTolerance.Items.Clear()
        selCap.Items.Clear()


        selVoltage.Text = ""
        selTemp.Text = ""
        selTolerance.Text = ""
        selCap.Text = ""

        ' No part is chosen yet: none of the previous one's number, choices, links, curves or data
        ' stay, and tolerances D to M wait until the new family's value enables them.
        FENVINIXPartNumber.Text = "None Selected"
        FENVINIXPartNumberFINAL.Text = "None Selected"
        SRFval.Text = ""
        curTol = Nothing : curTerm = Nothing : curPack = Nothing
        SpecHyperlink = Nothing : PadHyperlink = Nothing : S2PHyperlink = Nothing
        PictureBox2a.Series(0).Clear() : PictureBox2a.Series(1).Clear() : PictureBox2a.Series(2).Clear()
        radTol6.Enabled = False : radTol7.Enabled = False : radTol8.Enabled = False
        radTol9.Enabled = False : RadTol10.Enabled = False : RadTol11.Enabled = False
        Dim i As Integer
        ' Only row 0 of ESRarray and SParray is zeroed, for indices 0 to 5000 (5001 entries);
        ' other rows keep their values.
        For i = 0 To 5000
            ESRarray(0, i) = 0
            SParray(0, i) = 0
        Next i

    End Sub


#End Region


End Class
