' Rebuilds the form's part-number text whenever the radTerm1 or radTerm2 termination radio
' changes, choosing a product family by comparing the form's title text with fixed strings. Each
' handler clears the four packaging radios. It then either runs a family-specific branch that
' writes the number and exits, or falls through to a generic builder. That builder joins the size,
' the first character of voltage and temperature, three capacitance characters, a tolerance code
' and a termination code. Both handlers read which radios are checked at that moment rather than
' the sender, so they run on both check and uncheck and rebuild from the current state.
Imports System.Math
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Handles radTerm1 for every family; the title string alone decides which branch builds the
    ''' number.
    ''' </summary>
    Private Sub radTerm1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radTerm1.CheckedChanged
        'FENVINIX Part Number Generator
        curTerm = radTerm1.Text
        If Me.Text = "FENVINIX Component Simulator: Low Inductance Series Capacitors - LGA" Or Me.Text = "FENVINIX Component Simulator: Low Inductance Capacitors - IDC" Then Exit Sub


        Dim strTol As String
        Dim xTerm As String
        ' WinForms raises CheckedChanged on any radio whose value actually changes, so clearing a
        ' packaging radio that was checked runs that radio's handler here.
        radPack1.Checked = False
        radPack2.Checked = False
        radPack3.Checked = False
        radPack4.Checked = False


        If Me.Text = "FENVINIX Component Simulator: Low Inductance Capacitors - LICC" Then
            ' The base number keeps only size, "XX" and up to three capacitance characters; Mid
            ' returns fewer characters, without error, when the text is shorter.
            FENVINIXPartNumber.Text = selSize.Text & "XX" & Mid(selCap.Text, 1, 3)

            If radTol1.Checked = True Then
                ' radTol1 selects the K suffix and any other tolerance selects M; the trailing 2
                ' is specific to this termination.
                Me.FENVINIXPartNumberFINAL.Text = selSize.Text & Mid(selVoltage.Text, 1, 1) & Mid(selTemp.Text, 1, 1) & Mid(selCap.Text, 1, 3) & "KAT2"

            Else
                Me.FENVINIXPartNumberFINAL.Text = selSize.Text & Mid(selVoltage.Text, 1, 1) & Mid(selTemp.Text, 1, 1) & Mid(selCap.Text, 1, 3) & "MAT2"

            End If
            Exit Sub
        End If


        If Me.Text = "FENVINIX Component Simulator: Couplers" Then
            ' Takes size characters 1 to 7, inserts the frequency text, then size character 12; if
            ' the size text is shorter than 12 characters, Mid yields an empty string for that
            ' last part.
            FENVINIXPartNumberFINAL.Text = Mid(selSize.Text, 1, 7) & selFreq2.Text & Mid(selSize.Text, 12, 1)
            ' radTerm1 adds L and radTerm2 adds N, each followed by TR; with neither checked, no
            ' suffix is added.
            If radTerm1.Checked = True Then FENVINIXPartNumberFINAL.Text = FENVINIXPartNumberFINAL.Text & "LTR"
            If radTerm2.Checked = True Then FENVINIXPartNumberFINAL.Text = FENVINIXPartNumberFINAL.Text & "NTR"
            ' Checked only after the number is written, so any handler this raises sees the
            ' finished text.
            radPack1.Checked = True
            Exit Sub
        End If

        If Me.Text = "FENVINIX Component Simulator: Inductors" Then

            If radTol3.Checked = True Then
                ' The second letter depends on the first four size characters: radTol3 with "0805"
                ' gives "AEWTR", with "0402" gives "AHWTR", and with any other size gives "AGWTR".
                strTol = "A" & IIf(Mid(selSize.Text, 1, 4) = "0805", "E", IIf(Mid(selSize.Text, 1, 4) = "0402", "H", "G")) & "WTR"
            End If
            If radTol4.Checked = True Then
                strTol = "B" & IIf(Mid(selSize.Text, 1, 4) = "0805", "E", IIf(Mid(selSize.Text, 1, 4) = "0402", "H", "G")) & "WTR"
            End If
            If radTol5.Checked = True Then
                strTol = "C" & IIf(Mid(selSize.Text, 1, 4) = "0805", "E", IIf(Mid(selSize.Text, 1, 4) = "0402", "H", "G")) & "WTR"
            End If
            If radTol6.Checked = True Then
                strTol = "D" & IIf(Mid(selSize.Text, 1, 4) = "0805", "E", IIf(Mid(selSize.Text, 1, 4) = "0402", "H", "G")) & "WTR"
            End If
            If radTol8.Checked = True Then
                strTol = "G" & IIf(Mid(selSize.Text, 1, 4) = "0805", "E", IIf(Mid(selSize.Text, 1, 4) = "0402", "H", "G")) & "WTR"
            End If
            If radTol9.Checked = True Then
                strTol = "J" & IIf(Mid(selSize.Text, 1, 4) = "0805", "E", IIf(Mid(selSize.Text, 1, 4) = "0402", "H", "G")) & "WTR"
            End If

            ' If none of the handled tolerance radios is checked, strTol is Nothing and
            ' concatenates as an empty string, leaving only the base number.
            FENVINIXPartNumberFINAL.Text = FENVINIXPartNumber.Text & strTol

            radPack1.Checked = True
            Exit Sub
        End If

        ' The tolerance code is the first character of the checked radio's caption, plus B when
        ' selChip's text equals that one family name and A otherwise. If more than one were
        ' checked, the latest test in this list wins.
        If radTol1.Checked = True Then strTol = Mid(radTol1.Text, 1, 1) & IIf(selChip.Text = "Accu-P RF Capacitors", "B", "A")
        If radTol2.Checked = True Then strTol = Mid(radTol2.Text, 1, 1) & IIf(selChip.Text = "Accu-P RF Capacitors", "B", "A")
        If radTol3.Checked = True Then strTol = Mid(radTol3.Text, 1, 1) & IIf(selChip.Text = "Accu-P RF Capacitors", "B", "A")
        If radTol4.Checked = True Then strTol = Mid(radTol4.Text, 1, 1) & IIf(selChip.Text = "Accu-P RF Capacitors", "B", "A")
        If radTol5.Checked = True Then strTol = Mid(radTol5.Text, 1, 1) & IIf(selChip.Text = "Accu-P RF Capacitors", "B", "A")
        If radTol6.Checked = True Then strTol = Mid(radTol6.Text, 1, 1) & IIf(selChip.Text = "Accu-P RF Capacitors", "B", "A")
        If radTol7.Checked = True Then strTol = Mid(radTol7.Text, 1, 1) & IIf(selChip.Text = "Accu-P RF Capacitors", "B", "A")
        If radTol8.Checked = True Then strTol = Mid(radTol8.Text, 1, 1) & IIf(selChip.Text = "Accu-P RF Capacitors", "B", "A")
        If radTol9.Checked = True Then strTol = Mid(radTol9.Text, 1, 1) & IIf(selChip.Text = "Accu-P RF Capacitors", "B", "A")
        If radTol10.Checked = True Then strTol = Mid(radTol10.Text, 1, 1) & IIf(selChip.Text = "Accu-P RF Capacitors", "B", "A")
        If radTol11.Checked = True Then strTol = Mid(radTol11.Text, 1, 1) & IIf(selChip.Text = "Accu-P RF Capacitors", "B", "A")
        If radTol12.Checked = True Then strTol = Mid(radTol12.Text, 1, 1) & IIf(selChip.Text = "Accu-P RF Capacitors", "B", "A")

        ' The termination code is the first caption character of the checked radTerm radio. TR is
        ' added only if radPack1 is checked at this point.
        If radTerm1.Checked = True Then xTerm = Microsoft.VisualBasic.Left(radTerm1.Text, 1)
        If radTerm2.Checked = True Then xTerm = Microsoft.VisualBasic.Left(radTerm2.Text, 1)
        If radTerm3.Checked = True Then xTerm = Microsoft.VisualBasic.Left(radTerm3.Text, 1)
        If radTerm4.Checked = True Then xTerm = Microsoft.VisualBasic.Left(radTerm4.Text, 1)
        If radPack1.Checked = True Then xTerm = xTerm & "TR"

        If Me.Text = "FENVINIX Component Simulator: Low Inductance Series Capacitors - IDC" Then
            ' A clear, by another choice or another family's command, stays a clear.
            If radTerm1.Checked = False Then Exit Sub
            Dim partPrefix As String
            ' Sizes other than 0508 and 0612 leave partPrefix as Nothing, so the number starts
            ' directly with the voltage character.
            Select Case selSize.Text
                Case "0508"
                    partPrefix = "W2L1"
                Case "0612"
                    partPrefix = "W3L1"
            End Select

            ' Assigning True to an already checked radTerm1 raises no CheckedChanged.
            radTol1.Checked = True
            radTerm1.Checked = True
            ' Only the final number gets "MAT"; e.g. size "0508", voltage starting "1", temp
            ' starting "C", cap starting "104" gives base "W2L11C104" and final "W2L11C104MAT".
            FENVINIXPartNumber.Text = partPrefix & Mid(selVoltage.Text, 1, 1) & Mid(selTemp.Text, 1, 1) & Mid(selCap.Text, 1, 3)
            FENVINIXPartNumberFINAL.Text = partPrefix & Mid(selVoltage.Text, 1, 1) & Mid(selTemp.Text, 1, 1) & Mid(selCap.Text, 1, 3) & "MAT"

        Else
            ' Worked case: size "0805", voltage "3…", temp "A…", cap "101…", tolerance caption
            ' "K…" with a non-matching chip, and termination "T…" without packaging give
            ' "08053A101KAT".
            FENVINIXPartNumberFINAL.Text = selSize.Text & Mid(selVoltage.Text, 1, 1) & Mid(selTemp.Text, 1, 1) & Mid(selCap.Text, 1, 3) & strTol & xTerm

        End If

    End Sub


    ''' <summary>
    ''' Mirrors the radTerm1 handler with differences. Titles are not checked for an early exit, and
    ''' no Series IDC branch exists. LICC suffixes end in 4, and inductor codes end in STR with no
    ''' 0402 or radTol3 case.
    ''' </summary>
    Private Sub radTerm2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radTerm2.CheckedChanged
        Dim strTol As String
        Dim xTerm As String
        radPack1.Checked = False
        radPack2.Checked = False
        radPack3.Checked = False
        radPack4.Checked = False

        If Me.Text = "FENVINIX Component Simulator: Low Inductance Capacitors - LICC" Then
            FENVINIXPartNumber.Text = selSize.Text & "XX" & Mid(selCap.Text, 1, 3)

            If radTol1.Checked = True Then
                FENVINIXPartNumberFINAL.Text = selSize.Text & Mid(selVoltage.Text, 1, 1) & Mid(selTemp.Text, 1, 1) & Mid(selCap.Text, 1, 3) & "KAT4"
            Else
                FENVINIXPartNumberFINAL.Text = selSize.Text & Mid(selVoltage.Text, 1, 1) & Mid(selTemp.Text, 1, 1) & Mid(selCap.Text, 1, 3) & "MAT4"

            End If
            Exit Sub
        End If

        ' Unlike radTerm1, curTerm is updated only after the LICC branch, so under that title this
        ' handler leaves curTerm unchanged.
        curTerm = radTerm2.Text

        If Me.Text = "FENVINIX Component Simulator: Couplers" Then
            FENVINIXPartNumberFINAL.Text = Mid(selSize.Text, 1, 7) & selFreq2.Text & Mid(selSize.Text, 12, 1)
            If radTerm1.Checked = True Then FENVINIXPartNumberFINAL.Text = FENVINIXPartNumberFINAL.Text & "LTR"
            If radTerm2.Checked = True Then FENVINIXPartNumberFINAL.Text = FENVINIXPartNumberFINAL.Text & "NTR"
            radPack1.Checked = True
            Exit Sub
        End If

        If Me.Text = "FENVINIX Component Simulator: Inductors" Then

            If radTol4.Checked = True Then
                ' Only "0805" sizes get E here; radTol4 with a "0402" size gives "BGSTR", not the
                ' H used by radTerm1.
                strTol = "B" & IIf(Mid(selSize.Text, 1, 4) = "0805", "E", "G") & "STR"
            End If
            If radTol5.Checked = True Then
                strTol = "C" & IIf(Mid(selSize.Text, 1, 4) = "0805", "E", "G") & "STR"
            End If
            If radTol6.Checked = True Then
                strTol = "D" & IIf(Mid(selSize.Text, 1, 4) = "0805", "E", "G") & "STR"
            End If
            If radTol8.Checked = True Then
                strTol = "G" & IIf(Mid(selSize.Text, 1, 4) = "0805", "E", "G") & "STR"
            End If
            If radTol9.Checked = True Then
                strTol = "J" & IIf(Mid(selSize.Text, 1, 4) = "0805", "E", "G") & "STR"
            End If

            ' Inductor numbers append the tolerance and termination code to the base text already
            ' shown, which this handler never rebuilds.
            FENVINIXPartNumberFINAL.Text = FENVINIXPartNumber.Text & strTol

            radPack1.Checked = True
            Exit Sub
        End If

        ' Same tolerance-code rule as the radTerm1 handler: the first caption character plus B or
        ' A by chip family.
        If radTol1.Checked = True Then strTol = Mid(radTol1.Text, 1, 1) & IIf(selChip.Text = "Accu-P RF Capacitors", "B", "A")
        If radTol2.Checked = True Then strTol = Mid(radTol2.Text, 1, 1) & IIf(selChip.Text = "Accu-P RF Capacitors", "B", "A")
        If radTol3.Checked = True Then strTol = Mid(radTol3.Text, 1, 1) & IIf(selChip.Text = "Accu-P RF Capacitors", "B", "A")
        If radTol4.Checked = True Then strTol = Mid(radTol4.Text, 1, 1) & IIf(selChip.Text = "Accu-P RF Capacitors", "B", "A")
        If radTol5.Checked = True Then strTol = Mid(radTol5.Text, 1, 1) & IIf(selChip.Text = "Accu-P RF Capacitors", "B", "A")
        If radTol6.Checked = True Then strTol = Mid(radTol6.Text, 1, 1) & IIf(selChip.Text = "Accu-P RF Capacitors", "B", "A")
        If radTol7.Checked = True Then strTol = Mid(radTol7.Text, 1, 1) & IIf(selChip.Text = "Accu-P RF Capacitors", "B", "A")
        If radTol8.Checked = True Then strTol = Mid(radTol8.Text, 1, 1) & IIf(selChip.Text = "Accu-P RF Capacitors", "B", "A")
        If radTol9.Checked = True Then strTol = Mid(radTol9.Text, 1, 1) & IIf(selChip.Text = "Accu-P RF Capacitors", "B", "A")
        If radTol10.Checked = True Then strTol = Mid(radTol10.Text, 1, 1) & IIf(selChip.Text = "Accu-P RF Capacitors", "B", "A")
        If radTol11.Checked = True Then strTol = Mid(radTol11.Text, 1, 1) & IIf(selChip.Text = "Accu-P RF Capacitors", "B", "A")
        If radTol12.Checked = True Then strTol = Mid(radTol12.Text, 1, 1) & IIf(selChip.Text = "Accu-P RF Capacitors", "B", "A")

        If radTerm1.Checked = True Then xTerm = Microsoft.VisualBasic.Left(radTerm1.Text, 1)
        If radTerm2.Checked = True Then xTerm = Microsoft.VisualBasic.Left(radTerm2.Text, 1)
        If radTerm3.Checked = True Then xTerm = Microsoft.VisualBasic.Left(radTerm3.Text, 1)
        If radTerm4.Checked = True Then xTerm = Microsoft.VisualBasic.Left(radTerm4.Text, 1)
        If radPack1.Checked = True Then xTerm = xTerm & "TR"

        ' Same layout as the generic radTerm1 case; an unset strTol or xTerm contributes nothing
        ' to the number.
        FENVINIXPartNumberFINAL.Text = selSize.Text & Mid(selVoltage.Text, 1, 1) & Mid(selTemp.Text, 1, 1) & Mid(selCap.Text, 1, 3) & strTol & xTerm
    End Sub

End Class
