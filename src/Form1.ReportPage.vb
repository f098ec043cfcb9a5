' Renders the printed chart report page for whichever simulator mode the form is in, using the
' window title as the mode selector. The code counts the selected graph outputs, draws a logo and
' part-number header, then writes the current selections and computed results as text at fixed
' page coordinates. The three coupler and filter modes return right after their parameter block.
' Every other mode goes on to draw a results block, then graph captions, plus a circuit diagram
' for the low-inductance capacitor modes. Positions are absolute, so the layout chosen depends on
' the title and on how many graphs are selected.
Option Strict Off
Option Explicit On
Imports System.Data.OleDb
Imports Outlook = Microsoft.Office.Interop.Outlook
Imports System.Math

Imports System.data
Imports System.object
Imports System.String
Imports System.Drawing.Printing
Imports System.Drawing


Partial Public Class Form1
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Paint handler for the ChartPrint event of PictureBox1. All mode tests below compare Me.Text
    ''' against exact title strings, so renaming a title silently sends that mode into the generic
    ''' capacitor branch.
    ''' </summary>
    Private Sub PictureBox1_ChartPrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PictureBox1.ChartPrint
        ' Set only for the three low-inductance capacitor titles. It hides the Imax and Q result
        ' lines, which those modes do not print.
        Dim IsLOWIND As Boolean
        IsLOWIND = False
        Dim NumGraphs As Integer
        NumGraphs = 0
        ' Counts the chart views that have an output chosen, one point per view still not at the
        ' "Select Output" prompt. The count picks between the two results layouts and the caption
        ' positions further down.
        If View1.Text <> "Select Output" Then NumGraphs += 1
        If View3.Text <> "Select Output" Then NumGraphs += 1

        If View2.Text <> "Select Output" Then NumGraphs += 1
        ' Vertical offset added to the compact results layout. It becomes 10 for the
        ' low-inductance modes, whose parameter block has one more line (Thickness at y 275) than
        ' the generic block.
        Dim ShiftLine As Integer
        ShiftLine = 0
        ' Logo and header are drawn for every mode, before any branch can exit.
        e.Graphics.DrawImage(My.Resources.FENVINIXLogo1, 260, 25, 275, 100)

        e.Graphics.DrawString("FENVINIX Chart Output for part: " & FENVINIXPartNumberFINAL.Text, Label16.Font, New SolidBrush(Color.Black), 195, 140)
        ' Fixed graph counts for the coupler and filter modes override the counted value.
        If Me.Text = "FENVINIX Component Simulator: Couplers" Or Me.Text = "FENVINIX Component Simulator: Low Pass Filter" Then NumGraphs = 1
        If Me.Text = "FENVINIX Component Simulator: 3dB Couplers" Then NumGraphs = 2
        ' Coupler mode prints only its parameter and result lines and then exits, so no results
        ' block or captions follow. Each quantity has its own text colour.
        If Me.Text = "FENVINIX Component Simulator: Couplers" Then
            e.Graphics.DrawString("Termination: " & curTerm, Me.Font, New SolidBrush(Color.Black), 290, 245)
            e.Graphics.DrawString("Packaging: " & curPack, Me.Font, New SolidBrush(Color.Black), 290, 260)
            e.Graphics.DrawString("Coupling: " & txtCpl.Text, Me.Font, New SolidBrush(Color.Purple), 290, 300)
            e.Graphics.DrawString("Insertion Loss: " & txtIL.Text, Me.Font, New SolidBrush(Color.Red), 290, 315)
            e.Graphics.DrawString("Return Loss: " & txtRL.Text, Me.Font, New SolidBrush(Color.Green), 290, 330)
            e.Graphics.DrawString("Isolation: " & txtIs.Text, Me.Font, New SolidBrush(Color.Blue), 290, 345)
            e.Graphics.DrawString("Directivity: " & txtDir.Text, Me.Font, New SolidBrush(Color.Black), 290, 360)
            e.Graphics.DrawString("Frequency: " & selFreq2.Text & " MHz", Me.Font, New SolidBrush(Color.Black), 290, 385)
            Exit Sub
        End If
        ' The 3dB mode reuses the same four text boxes as the coupler mode under different labels.
        ' Here txtCpl carries return loss, txtIL isolation, txtRL and txtIs the two insertion
        ' losses. Each box keeps the colour it has in the coupler branch.
        If Me.Text = "FENVINIX Component Simulator: 3dB Couplers" Then
            e.Graphics.DrawString("Termination: " & curTerm, Me.Font, New SolidBrush(Color.Black), 290, 245)
            e.Graphics.DrawString("Packaging: " & curPack, Me.Font, New SolidBrush(Color.Black), 290, 260)
            e.Graphics.DrawString("Return Loss: " & txtCpl.Text, Me.Font, New SolidBrush(Color.Purple), 290, 300)
            e.Graphics.DrawString("Isolation: " & txtIL.Text, Me.Font, New SolidBrush(Color.Red), 290, 315)
            e.Graphics.DrawString("Insertion Loss (1): " & txtRL.Text, Me.Font, New SolidBrush(Color.Green), 290, 330)
            e.Graphics.DrawString("Insertion Loss (2): " & txtIs.Text, Me.Font, New SolidBrush(Color.Blue), 290, 345)
            e.Graphics.DrawString("Frequency: " & selFreq2.Text & " MHz", Me.Font, New SolidBrush(Color.Black), 290, 385)
            Exit Sub
        End If
        ' Low pass filter mode shows two attenuation values from txtCpl and txtIL, then exits.
        If Me.Text = "FENVINIX Component Simulator: Low Pass Filter" Then
            e.Graphics.DrawString("Termination: " & curTerm, Me.Font, New SolidBrush(Color.Black), 290, 245)
            e.Graphics.DrawString("Packaging: " & curPack, Me.Font, New SolidBrush(Color.Black), 290, 260)
            e.Graphics.DrawString("Attenuation 2xf:   " & txtCpl.Text & " dB", Me.Font, New SolidBrush(Color.Black), 290, 300)
            e.Graphics.DrawString("Attenuation 3xf:   " & txtIL.Text & " dB", Me.Font, New SolidBrush(Color.Black), 290, 315)
            ' These two lines carry no values. The dashes in blue and purple act as a colour key
            ' naming S11 and S21.
            e.Graphics.DrawString("----------  S11: ", Me.Font, New SolidBrush(Color.Blue), 290, 350)
            e.Graphics.DrawString("----------  S21: ", Me.Font, New SolidBrush(Color.Purple), 290, 365)
            Exit Sub
        End If
        ' The inductor block starts at y 170, like the capacitor blocks. It has no capacitance,
        ' temperature or voltage lines, and the code then falls through to the generic Else below.
        If Me.Text = "FENVINIX Component Simulator: Inductors" Then
            ' Mid takes four characters starting at the second, so the first character of the size
            ' text is dropped. For example "(0402)" prints as "0402".
            e.Graphics.DrawString(Label12.Text & ": " & Mid(selSize.Text, 2, 4), Me.Font, New SolidBrush(Color.Black), 290, 170)
            e.Graphics.DrawString("Inductance: " & LforPrint, Me.Font, New SolidBrush(Color.Black), 290, 185)
            e.Graphics.DrawString("Tolerance: " & curTol, Me.Font, New SolidBrush(Color.Black), 290, 200)
            e.Graphics.DrawString("Termination: " & curTerm, Me.Font, New SolidBrush(Color.Black), 290, 215)
            e.Graphics.DrawString("Packaging: " & curPack, Me.Font, New SolidBrush(Color.Black), 290, 230)
        End If
        ' The three low-inductance titles share the same layout and offsets. They differ only in
        ' which title matched.
        If Me.Text = "FENVINIX Component Simulator: Low Inductance Series Capacitors - LGA" Or Me.Text = "FENVINIX Component Simulator: Low Inductance Series Capacitors - LICC" Or Me.Text = "FENVINIX Component Simulator: Low Inductance Series Capacitors - IDC" Then
            ShiftLine = 10
            IsLOWIND = True
            If Me.Text = "FENVINIX Component Simulator: Low Inductance Series Capacitors - LGA" Then
                e.Graphics.DrawString(Label12.Text & ": " & selSize.Text, Me.Font, New SolidBrush(Color.Black), 290, 170)
                e.Graphics.DrawString(Label11.Text & ": " & selCap.Text, Me.Font, New SolidBrush(Color.Black), 290, 185)
                e.Graphics.DrawString(Label18.Text & ": " & selTemp.Text, Me.Font, New SolidBrush(Color.Black), 290, 200)
                e.Graphics.DrawString(Label8.Text & ": " & selVoltage.Text, Me.Font, New SolidBrush(Color.Black), 290, 215)
                e.Graphics.DrawString("Tolerance: " & curTol, Me.Font, New SolidBrush(Color.Black), 290, 230)
                e.Graphics.DrawString("Termination: " & curTerm, Me.Font, New SolidBrush(Color.Black), 290, 245)
                ' These modes expect curPack to hold "/". Packaging is everything before the
                ' slash, and Thickness is everything from two characters after it. With "Reel /
                ' 1.0" the slash is at position 6, so Packaging is "Reel " (trailing space kept).
                ' Thickness starts at position 8 with length 4, and Mid returns the three
                ' characters left: "1.0".
                e.Graphics.DrawString("Packaging: " & Mid(curPack, 1, InStr(curPack, "/") - 1), Me.Font, New SolidBrush(Color.Black), 290, 260)

                ' Without a "/" in curPack, InStr returns 0 and the Packaging call above asks Mid
                ' for length -1, which raises an argument exception.
                e.Graphics.DrawString("Thickness: " & Mid(curPack, InStr(curPack, "/") + 2, Len(curPack) - InStr(curPack, "/")), Me.Font, New SolidBrush(Color.Black), 290, 275)
            End If
            If Me.Text = "FENVINIX Component Simulator: Low Inductance Series Capacitors - LICC" Then
                e.Graphics.DrawString(Label12.Text & ": " & selSize.Text, Me.Font, New SolidBrush(Color.Black), 290, 170)
                e.Graphics.DrawString(Label11.Text & ": " & selCap.Text, Me.Font, New SolidBrush(Color.Black), 290, 185)
                e.Graphics.DrawString(Label18.Text & ": " & selTemp.Text, Me.Font, New SolidBrush(Color.Black), 290, 200)
                e.Graphics.DrawString(Label8.Text & ": " & selVoltage.Text, Me.Font, New SolidBrush(Color.Black), 290, 215)
                e.Graphics.DrawString("Tolerance: " & curTol, Me.Font, New SolidBrush(Color.Black), 290, 230)

                e.Graphics.DrawString("Termination: " & curTerm, Me.Font, New SolidBrush(Color.Black), 290, 245)
                e.Graphics.DrawString("Packaging: " & Mid(curPack, 1, InStr(curPack, "/") - 1), Me.Font, New SolidBrush(Color.Black), 290, 260)
                e.Graphics.DrawString("Thickness: " & Mid(curPack, InStr(curPack, "/") + 2, Len(curPack) - InStr(curPack, "/")), Me.Font, New SolidBrush(Color.Black), 290, 275)
            End If
            If Me.Text = "FENVINIX Component Simulator: Low Inductance Series Capacitors - IDC" Then
                e.Graphics.DrawString(Label12.Text & ": " & selSize.Text, Me.Font, New SolidBrush(Color.Black), 290, 170)
                e.Graphics.DrawString(Label11.Text & ": " & selCap.Text, Me.Font, New SolidBrush(Color.Black), 290, 185)
                e.Graphics.DrawString(Label18.Text & ": " & selTemp.Text, Me.Font, New SolidBrush(Color.Black), 290, 200)
                e.Graphics.DrawString(Label8.Text & ": " & selVoltage.Text, Me.Font, New SolidBrush(Color.Black), 290, 215)
                e.Graphics.DrawString("Tolerance: " & curTol, Me.Font, New SolidBrush(Color.Black), 290, 230)

                e.Graphics.DrawString("Termination: " & curTerm, Me.Font, New SolidBrush(Color.Black), 290, 245)

                e.Graphics.DrawString("Packaging: " & Mid(curPack, 1, InStr(curPack, "/") - 1), Me.Font, New SolidBrush(Color.Black), 290, 260)
                e.Graphics.DrawString("Thickness: " & Mid(curPack, InStr(curPack, "/") + 2, Len(curPack) - InStr(curPack, "/")), Me.Font, New SolidBrush(Color.Black), 290, 275)
            End If
        Else
            ' Every title not matched above gets the generic capacitor block, including the
            ' inductor mode. The inductor mode therefore also prints size, capacitance,
            ' temperature and voltage lines at y 170–215, on top of its own lines.
            e.Graphics.DrawString(Label12.Text & ": " & selSize.Text, Me.Font, New SolidBrush(Color.Black), 290, 170)
            e.Graphics.DrawString(Label11.Text & ": " & selCap.Text, Me.Font, New SolidBrush(Color.Black), 290, 185)
            e.Graphics.DrawString(Label18.Text & ": " & selTemp.Text, Me.Font, New SolidBrush(Color.Black), 290, 200)
            e.Graphics.DrawString(Label8.Text & ": " & selVoltage.Text, Me.Font, New SolidBrush(Color.Black), 290, 215)

            e.Graphics.DrawString("Tolerance: " & curTol, Me.Font, New SolidBrush(Color.Black), 290, 230)

            e.Graphics.DrawString("Termination: " & curTerm, Me.Font, New SolidBrush(Color.Black), 290, 245)

            e.Graphics.DrawString("Packaging: " & curPack, Me.Font, New SolidBrush(Color.Black), 290, 260)

        End If
        ' With three graphs the results block moves to the lower right (x 430, from y 780), out of
        ' the way of the three chart areas. With fewer graphs it sits beside the parameters at x
        ' 220, from y 285.
        If NumGraphs = 3 Then
            If Me.Text = "FENVINIX Component Simulator: Inductors" Then
                ' Inductor results report the resonance in MHz and L in nH. Frequency is drawn
                ' last at y 855, below Q at 840, even though it is issued second.
                e.Graphics.DrawString("Series Resonance:       " & SRFval.Text & " MHz", Me.Font, New SolidBrush(Color.Black), 430, 780)
                e.Graphics.DrawString("             Frequency:       " & selFREQ.Text & " MHz", Me.Font, New SolidBrush(Color.Black), 430, 855)
                e.Graphics.DrawString("               S11 / S22:       " & CurS11.Text & " dB", Me.Font, New SolidBrush(Color.Black), 430, 795)
                e.Graphics.DrawString("               S21 / S12:       " & CurS12.Text & " dB", Me.Font, New SolidBrush(Color.Black), 430, 810)
                e.Graphics.DrawString("                            L:       " & TextBox7.Text & " nH", Me.Font, New SolidBrush(Color.Black), 430, 825)
                e.Graphics.DrawString("                            Q:       " & CurQ.Text, Me.Font, New SolidBrush(Color.Black), 430, 840)
            Else
                ' Capacitor modes report resonance in GHz, and TextBox7 here is an impedance in
                ' ohms rather than the inductance it holds in inductor mode.
                e.Graphics.DrawString("Series Resonance:       " & SRFval.Text & " GHz", Me.Font, New SolidBrush(Color.Black), 430, 780)
                e.Graphics.DrawString("        Effective Cap:       " & EffCapval.Text & " pF", Me.Font, New SolidBrush(Color.Black), 430, 795)
                e.Graphics.DrawString("                      ESR:       " & TextBox5.Text & " Ohms", Me.Font, New SolidBrush(Color.Black), 430, 810)
                e.Graphics.DrawString("            Inductance:       " & TextBox6.Text & " nH", Me.Font, New SolidBrush(Color.Black), 430, 825)
                ' When IsLOWIND is set, the Imax slot at y 840 and the Q slot at y 915 are simply
                ' left blank. The lines below keep their fixed positions rather than moving up.
                If IsLOWIND = False Then
                    e.Graphics.DrawString("                      Imax:       " & CurS21.Text & " A RMS at " & selFREQ.Text & " MHz", Me.Font, New SolidBrush(Color.Black), 430, 840)
                End If
                e.Graphics.DrawString("             Frequency:       " & selFREQ.Text & " MHz", Me.Font, New SolidBrush(Color.Black), 430, 855)
                e.Graphics.DrawString("               S11 / S22:       " & CurS11.Text & " dB", Me.Font, New SolidBrush(Color.Black), 430, 870)
                e.Graphics.DrawString("               S21 / S12:       " & CurS12.Text & " dB", Me.Font, New SolidBrush(Color.Black), 430, 885)
                e.Graphics.DrawString("                            Z:       " & TextBox7.Text & " Ohms", Me.Font, New SolidBrush(Color.Black), 430, 900)
                If IsLOWIND = False Then
                    e.Graphics.DrawString("                            Q:       " & CurQ.Text, Me.Font, New SolidBrush(Color.Black), 430, 915)
                End If
            End If
        Else
            ' The compact inductor layout uses rows 285–345 and puts Frequency at 425, leaving a
            ' gap where the capacitor layout has Z and Q. ShiftLine is not applied here because it
            ' is always 0 for inductors.
            If Me.Text = "FENVINIX Component Simulator: Inductors" Then
                e.Graphics.DrawString("Series Resonance:       " & SRFval.Text & " MHz", Me.Font, New SolidBrush(Color.Black), 220, 285)
                e.Graphics.DrawString("             Frequency:       " & selFREQ.Text & " MHz", Me.Font, New SolidBrush(Color.Black), 220, 425)
                e.Graphics.DrawString("               S11 / S22:       " & CurS11.Text & " dB", Me.Font, New SolidBrush(Color.Black), 220, 300)
                e.Graphics.DrawString("               S21 / S12:       " & CurS12.Text & " dB", Me.Font, New SolidBrush(Color.Black), 220, 315)
                e.Graphics.DrawString("                            L:       " & TextBox7.Text & " nH", Me.Font, New SolidBrush(Color.Black), 220, 330)

                e.Graphics.DrawString("                            Q:       " & CurQ.Text, Me.Font, New SolidBrush(Color.Black), 220, 345)
            Else
                ' ShiftLine is added to every row of the compact capacitor layout. In
                ' low-inductance mode Series Resonance lands at y 295 instead of 285, just below
                ' Thickness at 275.
                e.Graphics.DrawString("Series Resonance:       " & SRFval.Text & " GHz", Me.Font, New SolidBrush(Color.Black), 220, 285 + ShiftLine)

                e.Graphics.DrawString("        Effective Cap:       " & EffCapval.Text & " pF", Me.Font, New SolidBrush(Color.Black), 220, 300 + ShiftLine)

                e.Graphics.DrawString("                       ESR:       " & TextBox5.Text & " Ohms", Me.Font, New SolidBrush(Color.Black), 220, 315 + ShiftLine)

                e.Graphics.DrawString("            Inductance:       " & TextBox6.Text & " nH", Me.Font, New SolidBrush(Color.Black), 220, 330 + ShiftLine)
                If IsLOWIND = False Then
                    e.Graphics.DrawString("                      Imax:       " & CurS21.Text & " A RMS at " & selFREQ.Text & " MHz", Me.Font, New SolidBrush(Color.Black), 220, 345 + ShiftLine)
                End If
                ' Frequency goes at 425 (+shift), after Q at 405, keeping the same order as the
                ' three-graph layout.
                e.Graphics.DrawString("             Frequency:       " & selFREQ.Text & " MHz", Me.Font, New SolidBrush(Color.Black), 220, 425 + ShiftLine)
                e.Graphics.DrawString("               S11 / S22:       " & CurS11.Text & " dB", Me.Font, New SolidBrush(Color.Black), 220, 360 + ShiftLine)

                e.Graphics.DrawString("               S21 / S12:       " & CurS12.Text & " dB", Me.Font, New SolidBrush(Color.Black), 220, 375 + ShiftLine)

                e.Graphics.DrawString("                            Z:       " & TextBox7.Text & " Ohms", Me.Font, New SolidBrush(Color.Black), 220, 390 + ShiftLine)
                If IsLOWIND = False Then
                    e.Graphics.DrawString("                            Q:       " & CurQ.Text, Me.Font, New SolidBrush(Color.Black), 220, 405 + ShiftLine)
                End If
            End If

        End If
        ' Low-inductance modes draw an equivalent-circuit image with component values overlaid,
        ' plus captions at fixed positions whatever NumGraphs is.
        If Me.Text = "FENVINIX Component Simulator: Low Inductance Series Capacitors - LGA" Or Me.Text = "FENVINIX Component Simulator: Low Inductance Series Capacitors - LICC" Or Me.Text = "FENVINIX Component Simulator: Low Inductance Series Capacitors - IDC" Then


            ' The PC1, PR1, PL1, PR2 and PL2 texts sit at offsets chosen to match spots on the
            ' image placed at (220, 850). Moving or resizing the image requires moving all five
            ' labels with it.
            e.Graphics.DrawImage(My.Resources.LowIndCircuit2, 220, 850)
            e.Graphics.DrawString(PC1.Text, Me.Font, New SolidBrush(Color.Black), 279, 959)
            e.Graphics.DrawString(PR1.Text, Me.Font, New SolidBrush(Color.Black), 379, 869)
            e.Graphics.DrawString(PL1.Text, Me.Font, New SolidBrush(Color.Black), 495, 869)

            e.Graphics.DrawString(PR2.Text, Me.Font, New SolidBrush(Color.Black), 379, 997)
            e.Graphics.DrawString(PL2.Text, Me.Font, New SolidBrush(Color.Black), 495, 997)
            ' Only View1 and View3 get captions in this branch, both at y 470. View2 is counted in
            ' NumGraphs but never captioned here.
            e.Graphics.DrawString("Graph 1: " & View1.Text, Me.Font, New SolidBrush(Color.Black), 175, 470)

            If View3.Text <> "Select Output" Then e.Graphics.DrawString("Graph 2: " & View3.Text, Me.Font, New SolidBrush(Color.Black), 450, 470)

        Else
            ' Caption positions follow the chart arrangement implied by the graph count. One graph
            ' puts a single caption at (200, 485). Two graphs put captions side by side at y 590.
            ' Three graphs put Graph 1 and Graph 2 at y 330 and Graph 3 lower at (20, 680).
            Select Case NumGraphs
                Case 1

                    e.Graphics.DrawString("Graph 1: " & View1.Text, Me.Font, New SolidBrush(Color.Black), 200, 485)


                Case 2
                    e.Graphics.DrawString("Graph 1: " & View1.Text, Me.Font, New SolidBrush(Color.Black), 70, 590)

                Case 3

                    e.Graphics.DrawString("Graph 1: " & View1.Text, Me.Font, New SolidBrush(Color.Black), 20, 330)

            End Select
            ' When exactly two graphs are selected, View3 and View2 both use the second slot at
            ' (450, 590) under the label "Graph 2". Normally only one of them is selected
            ' alongside View1.
            If View3.Text <> "Select Output" Then

                Select Case NumGraphs
                    Case 2

                        e.Graphics.DrawString("Graph 2: " & View3.Text, Me.Font, New SolidBrush(Color.Black), 450, 590)

                    Case 3

                        e.Graphics.DrawString("Graph 2: " & View3.Text, Me.Font, New SolidBrush(Color.Black), 450, 330)


                End Select
            End If
            If View2.Text <> "Select Output" Then
                Select Case NumGraphs
                    Case 2

                        e.Graphics.DrawString("Graph 2: " & View2.Text, Me.Font, New SolidBrush(Color.Black), 450, 590)

                    Case 3
                        ' Only in the three-graph case is View2 labelled "Graph 3". It takes the
                        ' lower-left position, below Graph 1 at the same x.
                        e.Graphics.DrawString("Graph 3: " & View2.Text, Me.Font, New SolidBrush(Color.Black), 20, 680)


                End Select
            End If
        End If

    End Sub


End Class
