' Builds the displayed part number from the size, voltage, temperature and capacitance selections
' plus the chosen tolerance radio button, and enables termination buttons from a database query.
' Each radTolN CheckedChanged handler writes FENVINIXPartNumberFINAL, stores the button's Text in
' curTol, and clears every termination and packaging radio button. The form caption (Me.Text)
' selects a family rule: the LGA, IDC and LICC capacitor families and an Inductors layout, with a
' default capacitor pattern for all others. Some branches re-check radTerm1 and radPack1 after the
' clear, so the order of clearing and checking in each handler matters. EnableTerminations runs a
' parameterised query on ObjConnection and only ever turns termination buttons on.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Holds the Text of whichever tolerance handler ran last; handlers that don't test Checked
    ''' also set it while their button is being cleared.
    ''' </summary>
    Public curTol As Object

    ''' <summary>
    ''' Enables each of radTerm1, radTerm2 and radTerm3 whose Text equals a returned
    ''' TerminationCode; it never disables a button or touches radTerm4, and no Return sets the
    ''' Integer result, so it is 0.
    ''' </summary>
    Private Function EnableTerminations(ByVal selTerm As String) As Integer

        ' & "" turns Nothing into "", and any non-empty string compares greater than "".
        ' This block runs only when size, voltage and capacitance all have text.
        If Me.selSize.Text & "" > "" And Me.selVoltage.Text & "" > "" And Me.selCap.Text & "" > "" Then
            Dim ResultSet As OleDb.OleDbDataReader
            Dim cmdResult As OleDb.OleDbCommand

            ' OleDb binds parameters by position, not by name, so these five AddWithValue calls
            ' must stay in the order the saved query expects them.
            cmdResult = New OleDb.OleDbCommand("SELECT qry_TermSelect.[TerminationCode] as Termval FROM(qry_TermSelect) ", ObjConnection)
            cmdResult.Parameters.AddWithValue("sval", Me.selSize.Text)
            cmdResult.Parameters.AddWithValue("vval", Me.selVoltage.Text)
            ' selTemp is passed even though the guard above does not require it to have text.
            cmdResult.Parameters.AddWithValue("dval", Me.selTemp.Text)
            cmdResult.Parameters.AddWithValue("cval", Me.selCap.Text)
            cmdResult.Parameters.AddWithValue("tval", selTerm)
            ResultSet = cmdResult.ExecuteReader


            cursorFreq = 1
            If ResultSet.HasRows Then
                While ResultSet.Read()

                    ' Every row is tested against all three buttons, and a code that matches no
                    ' button's Text is ignored.
                    If ResultSet.Item("Termval").ToString = Me.radTerm1.Text Then Me.radTerm1.Enabled = True
                    If ResultSet.Item("Termval").ToString = Me.radTerm2.Text Then Me.radTerm2.Enabled = True
                    If ResultSet.Item("Termval").ToString = Me.radTerm3.Text Then Me.radTerm3.Enabled = True
                End While
            End If
            ResultSet.Close()
        End If

    End Function

    Private Sub GroupBox7_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GroupBox7.Enter
        ' Example: size "0805", voltage "2x", temp "Xx", cap "1010" give "08052X101", with no
        ' tolerance or suffix.
        Me.FENVINIXPartNumberFINAL.Text = Me.selSize.Text & Mid(Me.selVoltage.Text, 1, 1) & Mid(Me.selTemp.Text, 1, 1) & Mid(Me.selCap.Text, 1, 3)

    End Sub
    ''' <summary>
    ''' The LGA branch and the default path don't test radTol1.Checked, so they also run when
    ''' radTol1 is being cleared.
    ''' </summary>
    Private Sub radTol1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radTol1.CheckedChanged
        ' Set by whichever family branch matches; the caption equals at most one of the three
        ' strings, so only one branch runs. It also decides whether radTerm1 is cleared at the
        ' end.
        Dim handled As Boolean = False


        If Me.Text = "FENVINIX Component Simulator: Low Inductance Series Capacitors - LGA" Then
            handled = True
            Dim chipValue As String
            ' A size not listed leaves chipValue Nothing, which concatenates as an empty string,
            ' so the number then begins with the voltage letter.
            Select Case Me.selSize.Text
                Case "0204"
                    chipValue = "LG12"
                Case "0306"
                    chipValue = "LG22"
                Case "0508"
                    chipValue = "LG32"
                Case "0805"
                    chipValue = "LGC2"
            End Select

            ' + binds tighter than &, but every operand is a string, so the result is a plain
            ' join: size "0306", voltage "5x", temp "Xx", cap "1040" give "LG225X104MAT".
            Me.FENVINIXPartNumberFINAL.Text = chipValue & Mid(Me.selVoltage.Text, 1, 1) & Mid(Me.selTemp.Text, 1, 1) & Mid(Me.selCap.Text, 1, 3) + "MAT"
            ' Termination 1 is both checked and enabled here, whatever EnableTerminations last
            ' left enabled.
            Me.radTerm1.Checked = True
            Me.radTerm1.Enabled = True
        End If
        If Me.Text = "FENVINIX Component Simulator: Low Inductance Series Capacitors - IDC" And Me.radTol1.Checked Then
            handled = True
            Dim chipValue As String
            Select Case Me.selSize.Text
                Case "0508"
                    chipValue = "W2L1"
                Case "0612"
                    chipValue = "W3L1"
            End Select

            ' IDC has this one tolerance, so checking it also checks termination 1.
            Me.radTol1.Checked = True
            Me.radTerm1.Checked = True
            ' FENVINIXPartNumber gets the number without the "MAT" suffix, and FINAL gets it with
            ' the suffix.
            Me.FENVINIXPartNumber.Text = chipValue & Mid(Me.selVoltage.Text, 1, 1) & Mid(Me.selTemp.Text, 1, 1) & Mid(Me.selCap.Text, 1, 3)
            Me.FENVINIXPartNumberFINAL.Text = chipValue & Mid(Me.selVoltage.Text, 1, 1) & Mid(Me.selTemp.Text, 1, 1) & Mid(Me.selCap.Text, 1, 3) + "MAT"
        End If
        If Me.Text = "FENVINIX Component Simulator: Low Inductance Series Capacitors - LICC" And Me.radTol1.Checked Then
            handled = True
            Dim chipSize As String
            chipSize = Me.selSize.Text
            Me.radTol1.Checked = True
            Me.radTerm1.Checked = True
            ' "XX" replaces the voltage and temperature letters here; size "0612" with cap "1020"
            ' gives "0612XX102".
            Me.FENVINIXPartNumber.Text = chipSize & "XX" & Mid(Me.selCap.Text, 1, 3)
            ' LICC with tolerance 1 ends in "KAT", while the LICC branch of radTol2 ends in "MAT".
            Me.FENVINIXPartNumberFINAL.Text = chipSize & Mid(Me.selVoltage.Text, 1, 1) & Mid(Me.selTemp.Text, 1, 1) & Mid(Me.selCap.Text, 1, 3) + "KAT"
        End If
        If Not handled Then
            ' Default pattern: size "0805", voltage "2x", temp "Xx", cap "1010", tolerance Text
            ' "F..." give "08052X101F", then "B" when selChip reads "Accu-P RF Capacitors" and "A"
            ' otherwise.
            Me.FENVINIXPartNumberFINAL.Text = Me.selSize.Text + Mid(Me.selVoltage.Text, 1, 1) + Mid(Me.selTemp.Text, 1, 1) + Mid(Me.selCap.Text, 1, 3) + Mid(Me.radTol1.Text, 1, 1) + IIf(Me.selChip.Text = "Accu-P RF Capacitors", "B", "A")
        End If
        Me.curTol = Me.radTol1.Text
        ' These clears run after the family branches; the radTerm1 check a family branch made above
        ' is kept.
        If Not handled Then Me.radTerm1.Checked = False
        Me.radTerm2.Checked = False
        Me.radTerm3.Checked = False
        Me.radTerm4.Checked = False
        ' Packaging buttons are cleared on every path, including the family branches.
        Me.radPack1.Checked = False
        Me.radPack2.Checked = False
        Me.radPack3.Checked = False
        Me.radPack4.Checked = False
    End Sub
    Private Sub radTol2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radTol2.CheckedChanged
        If Me.Text = "FENVINIX Component Simulator: Low Inductance Series Capacitors - LICC" And Me.radTol2.Checked Then
            Dim chipSize As String
            chipSize = Me.selSize.Text
            ' If radTol1 was checked, this raises radTol1_CheckedChanged, which with radTol1
            ' unchecked takes its default path and writes FINAL and curTol. The two assignments
            ' below run afterwards and overwrite both.
            Me.radTol1.Checked = False
            Me.radTol2.Checked = True
            Me.FENVINIXPartNumber.Text = chipSize & "XX" & Mid(Me.selCap.Text, 1, 3)
            Me.FENVINIXPartNumberFINAL.Text = chipSize & Mid(Me.selVoltage.Text, 1, 1) & Mid(Me.selTemp.Text, 1, 1) & Mid(Me.selCap.Text, 1, 3) + "MAT"
        Else
            ' This branch also runs under the LICC caption when radTol2 is being cleared, because
            ' the If above requires Checked.
            Me.FENVINIXPartNumberFINAL.Text = Me.selSize.Text + Mid(Me.selVoltage.Text, 1, 1) + Mid(Me.selTemp.Text, 1, 1) + Mid(Me.selCap.Text, 1, 3) + Mid(Me.radTol2.Text, 1, 1) + IIf(Me.selChip.Text = "Accu-P RF Capacitors", "B", "A")
        End If
        Me.curTol = Me.radTol2.Text
        ' Unlike radTol1, no branch here keeps radTerm1 checked.
        Me.radTerm1.Checked = False
        Me.radTerm2.Checked = False
        Me.radTerm3.Checked = False
        Me.radTerm4.Checked = False
        Me.radPack1.Checked = False
        Me.radPack2.Checked = False
        Me.radPack3.Checked = False
        Me.radPack4.Checked = False
    End Sub
    Private Sub radTol3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radTol3.CheckedChanged
        ' The capacitor pattern is written for every caption first; under Inductors with a 0402
        ' size it is replaced below.
        Me.FENVINIXPartNumberFINAL.Text = Me.selSize.Text + Mid(Me.selVoltage.Text, 1, 1) + Mid(Me.selTemp.Text, 1, 1) + Mid(Me.selCap.Text, 1, 3) + Mid(Me.radTol3.Text, 1, 1) + IIf(Me.selChip.Text = "Accu-P RF Capacitors", "B", "A")
        Me.curTol = Me.radTol3.Text
        Me.radTerm1.Checked = False
        Me.radTerm2.Checked = False
        Me.radTerm3.Checked = False
        Me.radTerm4.Checked = False
        Me.radPack1.Checked = False
        Me.radPack2.Checked = False
        Me.radPack3.Checked = False
        Me.radPack4.Checked = False
        If Me.Text = "FENVINIX Component Simulator: Inductors" Then
            If Mid(Me.selSize.Text, 1, 4) = "0402" Then
                ' FINAL is assigned after these two checks, so it ends up holding the descriptor
                ' value whatever their own change events wrote.
                Me.radTerm1.Checked = True
                Me.radPack1.Checked = True
                Dim descriptor As String
                ' Inside this 0402 branch the nested IIf always yields "H", so the descriptor is
                ' "AHNTR". It is appended to FENVINIXPartNumber, not to the text built above.
                descriptor = "A" & IIf(Mid(Me.selSize.Text, 1, 4) = "0805", "E", IIf(Mid(Me.selSize.Text, 1, 4) = "0402", "H", "G")) & "NTR"
                Me.FENVINIXPartNumberFINAL.Text = Me.FENVINIXPartNumber.Text + descriptor
            End If
        End If
    End Sub
    ''' <summary>
    ''' Under any caption except Inductors this uses the default capacitor pattern; under Inductors
    ''' the tolerance letter is "B" and the voltage and temperature are left out.
    ''' </summary>
    Private Sub radTol4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radTol4.CheckedChanged
        If Me.Text <> "FENVINIX Component Simulator: Inductors" Then
            Me.FENVINIXPartNumberFINAL.Text = Me.selSize.Text + Mid(Me.selVoltage.Text, 1, 1) + Mid(Me.selTemp.Text, 1, 1) + Mid(Me.selCap.Text, 1, 3) + Mid(Me.radTol4.Text, 1, 1) + IIf(Me.selChip.Text = "Accu-P RF Capacitors", "B", "A")
        Else
            ' Size "0603" with cap "1N0x" gives "L06031N0BG"; a size starting "0805" ends in "E"
            ' instead of "G".
            Me.FENVINIXPartNumberFINAL.Text = "L" + Me.selSize.Text + Mid(Me.selCap.Text, 1, 3) + "B" + IIf(Mid(Me.selSize.Text, 1, 4) = "0805", "E", "G")
        End If


        Me.curTol = Me.radTol4.Text
        Me.radTerm1.Checked = False
        Me.radTerm2.Checked = False
        Me.radTerm3.Checked = False
        Me.radTerm4.Checked = False
        Me.radPack1.Checked = False
        Me.radPack2.Checked = False
        Me.radPack3.Checked = False
        Me.radPack4.Checked = False
        If Me.Text = "FENVINIX Component Simulator: Inductors" Then
            ' A 0402 size replaces the Inductors number with FENVINIXPartNumber plus "BHNTR", and
            ' termination 1 and packaging 1 are checked again after the clear.
            If Mid(Me.selSize.Text, 1, 4) = "0402" Then
                Me.radTerm1.Checked = True
                Me.radPack1.Checked = True
                Dim descriptor As String
                ' The size here always starts "0402", so the nested IIf yields "H".
                descriptor = "B" & IIf(Mid(Me.selSize.Text, 1, 4) = "0805", "E", IIf(Mid(Me.selSize.Text, 1, 4) = "0402", "H", "G")) & "NTR"
                Me.FENVINIXPartNumberFINAL.Text = Me.FENVINIXPartNumber.Text + descriptor
            End If

        End If

    End Sub
    ''' <summary>
    ''' Same flow as radTol4, with letter "C" in the Inductors pattern and the descriptor "CHNTR"
    ''' for 0402 sizes.
    ''' </summary>
    Private Sub radTol5_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radTol5.CheckedChanged

        If Me.Text <> "FENVINIX Component Simulator: Inductors" Then
            Me.FENVINIXPartNumberFINAL.Text = Me.selSize.Text + Mid(Me.selVoltage.Text, 1, 1) + Mid(Me.selTemp.Text, 1, 1) + Mid(Me.selCap.Text, 1, 3) + Mid(Me.radTol5.Text, 1, 1) + IIf(Me.selChip.Text = "Accu-P RF Capacitors", "B", "A")
        Else
            Me.FENVINIXPartNumberFINAL.Text = "L" + Me.selSize.Text + Mid(Me.selCap.Text, 1, 3) + "C" + IIf(Mid(Me.selSize.Text, 1, 4) = "0805", "E", "G")
        End If

        Me.curTol = Me.radTol5.Text
        Me.radTerm1.Checked = False
        Me.radTerm2.Checked = False
        Me.radTerm3.Checked = False
        Me.radTerm4.Checked = False
        Me.radPack1.Checked = False
        Me.radPack2.Checked = False
        Me.radPack3.Checked = False
        Me.radPack4.Checked = False
        If Me.Text = "FENVINIX Component Simulator: Inductors" Then
            If Mid(Me.selSize.Text, 1, 4) = "0402" Then
                Me.radTerm1.Checked = True
                Me.radPack1.Checked = True
                Dim descriptor As String
                descriptor = "C" & IIf(Mid(Me.selSize.Text, 1, 4) = "0805", "E", IIf(Mid(Me.selSize.Text, 1, 4) = "0402", "H", "G")) & "NTR"
                Me.FENVINIXPartNumberFINAL.Text = Me.FENVINIXPartNumber.Text + descriptor
            End If

        End If

    End Sub
    ''' <summary>
    ''' Same flow as radTol4, with letter "D" and the descriptor "DHNTR" for 0402 sizes.
    ''' </summary>
    Private Sub radTol6_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radTol6.CheckedChanged
        If Me.Text <> "FENVINIX Component Simulator: Inductors" Then
            Me.FENVINIXPartNumberFINAL.Text = Me.selSize.Text + Mid(Me.selVoltage.Text, 1, 1) + Mid(Me.selTemp.Text, 1, 1) + Mid(Me.selCap.Text, 1, 3) + Mid(Me.radTol6.Text, 1, 1) + IIf(Me.selChip.Text = "Accu-P RF Capacitors", "B", "A")
        Else
            Me.FENVINIXPartNumberFINAL.Text = "L" + Me.selSize.Text + Mid(Me.selCap.Text, 1, 3) + "D" + IIf(Mid(Me.selSize.Text, 1, 4) = "0805", "E", "G")
        End If
        Me.curTol = Me.radTol6.Text
        Me.radTerm1.Checked = False
        Me.radTerm2.Checked = False
        Me.radTerm3.Checked = False
        Me.radTerm4.Checked = False
        Me.radPack1.Checked = False
        Me.radPack2.Checked = False
        Me.radPack3.Checked = False
        Me.radPack4.Checked = False
        If Me.Text = "FENVINIX Component Simulator: Inductors" Then
            If Mid(Me.selSize.Text, 1, 4) = "0402" Then
                Me.radTerm1.Checked = True
                Me.radPack1.Checked = True
                Dim descriptor As String
                descriptor = "D" & IIf(Mid(Me.selSize.Text, 1, 4) = "0805", "E", IIf(Mid(Me.selSize.Text, 1, 4) = "0402", "H", "G")) & "NTR"
                Me.FENVINIXPartNumberFINAL.Text = Me.FENVINIXPartNumber.Text + descriptor
            End If

        End If
    End Sub
    ''' <summary>
    ''' There is no Inductors branch here, so under every caption the capacitor pattern is written
    ''' using radTol7's first letter.
    ''' </summary>
    Private Sub radTol7_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radTol7.CheckedChanged
        Me.FENVINIXPartNumberFINAL.Text = Me.selSize.Text + Mid(Me.selVoltage.Text, 1, 1) + Mid(Me.selTemp.Text, 1, 1) + Mid(Me.selCap.Text, 1, 3) + Mid(Me.radTol7.Text, 1, 1) + IIf(Me.selChip.Text = "Accu-P RF Capacitors", "B", "A")
        Me.curTol = Me.radTol7.Text
        Me.radTerm1.Checked = False
        Me.radTerm2.Checked = False
        Me.radTerm3.Checked = False
        Me.radTerm4.Checked = False
        Me.radPack1.Checked = False
        Me.radPack2.Checked = False
        Me.radPack3.Checked = False
        Me.radPack4.Checked = False

    End Sub
    ''' <summary>
    ''' Inductors get letter "G", but there is no 0402 override, so radTerm1 and radPack1 stay
    ''' cleared.
    ''' </summary>
    Private Sub radTol8_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radTol8.CheckedChanged
        If Me.Text <> "FENVINIX Component Simulator: Inductors" Then
            Me.FENVINIXPartNumberFINAL.Text = Me.selSize.Text + Mid(Me.selVoltage.Text, 1, 1) + Mid(Me.selTemp.Text, 1, 1) + Mid(Me.selCap.Text, 1, 3) + Mid(Me.radTol8.Text, 1, 1) + IIf(Me.selChip.Text = "Accu-P RF Capacitors", "B", "A")
        Else
            Me.FENVINIXPartNumberFINAL.Text = "L" + Me.selSize.Text + Mid(Me.selCap.Text, 1, 3) + "G" + IIf(Mid(Me.selSize.Text, 1, 4) = "0805", "E", "G")
        End If

        Me.curTol = Me.radTol8.Text
        Me.radTerm1.Checked = False
        Me.radTerm2.Checked = False
        Me.radTerm3.Checked = False
        Me.radTerm4.Checked = False
        Me.radPack1.Checked = False
        Me.radPack2.Checked = False
        Me.radPack3.Checked = False
        Me.radPack4.Checked = False
    End Sub
    ''' <summary>
    ''' Inductors get letter "J"; as in radTol8, there is no 0402 override, and all termination and
    ''' packaging buttons stay cleared.
    ''' </summary>
    Private Sub radTol9_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radTol9.CheckedChanged
        If Me.Text <> "FENVINIX Component Simulator: Inductors" Then
            Me.FENVINIXPartNumberFINAL.Text = Me.selSize.Text + Mid(Me.selVoltage.Text, 1, 1) + Mid(Me.selTemp.Text, 1, 1) + Mid(Me.selCap.Text, 1, 3) + Mid(Me.radTol9.Text, 1, 1) + IIf(Me.selChip.Text = "Accu-P RF Capacitors", "B", "A")
        Else
            Me.FENVINIXPartNumberFINAL.Text = "L" + Me.selSize.Text + Mid(Me.selCap.Text, 1, 3) + "J" + IIf(Mid(Me.selSize.Text, 1, 4) = "0805", "E", "G")
        End If

        Me.curTol = Me.radTol9.Text
        Me.radTerm1.Checked = False
        Me.radTerm2.Checked = False
        Me.radTerm3.Checked = False
        Me.radTerm4.Checked = False
        Me.radPack1.Checked = False
        Me.radPack2.Checked = False
        Me.radPack3.Checked = False
        Me.radPack4.Checked = False
    End Sub


End Class
