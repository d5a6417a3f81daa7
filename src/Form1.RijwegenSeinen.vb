' Event handlers on the form that turn control input into shared fields: the buttons set Wissel11
' or Wissel12 and an arrow label, three check boxes set 0/1 flags, and eight combo boxes each pick
' one of eight aspects for a signal Sein1 to Sein8. A signal's address comes from a module number
' in its text box as (number − 1) × 4 + 1, plus an offset of 0 to 3 from the aspect; odd aspects
' set its Groen1Rood0 flag to 0 and even ones to 1. For signals 1 to 7 both the combo box handler
' and the text box handler run this same formula, so a maintainer must change them together. Every
' handler also turns Button125 khaki.
Imports System.IO.Ports
Imports System
Imports System.Net.Sockets
Imports System.Byte
Imports System.Numerics
Imports System.Math

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    '*************************************** Knop Relais action
    Private Sub Button120_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button120.Click
        ' Like every handler in this file, this first turns Button125 khaki, so any change made
        ' through these controls shows on that button.
        Button125.BackColor = Color.Khaki
        Label178.Text = "→"
        ' In the shown code, "→" on Label178 goes with Wissel11 = 1, and no handler here sets
        ' Wissel11 back to 0.
        Wissel11 = 1


    End Sub

    ''' <summary>
    ''' Button118 and Button116 are the two directions for Wissel12: "←" on Label174 goes with 0 and
    ''' "→" with 1. Label and field are set together, so the arrow always shows the last value
    ''' written by either button.
    ''' </summary>
    Private Sub Button118_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button118.Click
        Button125.BackColor = Color.Khaki
        Label174.Text = "←"
        Wissel12 = 0

    End Sub

    Private Sub Button116_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button116.Click
        Button125.BackColor = Color.Khaki
        Label174.Text = "→"
        Wissel12 = 1

    End Sub
    Private Sub CheckBox9_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox9.CheckedChanged
        Button125.BackColor = Color.Khaki
        ' Maps the box's state to 1 when checked and 0 when cleared. CheckedChanged also fires
        ' when Checked is set from code, so setting the box from code updates Relais1virt as well.
        If CheckBox9.Checked = True Then Relais1virt = 1 Else Relais1virt = 0

    End Sub
    Private Sub CheckBox10_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox10.CheckedChanged
        Button125.BackColor = Color.Khaki
        ' Same 1/0 mapping as CheckBox9, here for Relais2virt.
        If CheckBox10.Checked = True Then Relais2virt = 1 Else Relais2virt = 0

    End Sub
    Private Sub CheckBox12_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox12.CheckedChanged
        Button125.BackColor = Color.Khaki
        ' Same 1/0 mapping, here for RelaisAct.
        If CheckBox12.Checked = True Then RelaisAct = 1 Else RelaisAct = 0

    End Sub
    ''' <summary>
    ''' Recomputes signal 1's address and green/red state when its aspect changes. The subtraction
    ''' throws InvalidCastException if TextBox26 is empty or not numeric, so TextBox26 must hold a
    ''' number before the aspect can change.
    ''' </summary>
    Private Sub ComboBox8_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox8.SelectedIndexChanged
        Button125.BackColor = Color.Khaki
        Sein1 = ComboBox8.SelectedIndex
        ' Shifts the zero-based index so the cases run from 1 to 8. With nothing selected,
        ' SelectedIndex is −1 and Sein1 becomes 0. No case matches then, so Sein1PosAdres keeps
        ' the base address and Select1Groen1Rood0 keeps its old value.
        Sein1 = Sein1 + 1
        ' Base address of a block of four consecutive addresses per module number. For example, 1
        ' gives 1, 3 gives 9 and 511 gives 2041. The Text string is turned into a number by the
        ' subtraction itself.
        Sein1PosAdres = (TextBox26.Text - 1) * 4 + 1
        ' Aspects come in pairs on the same address: offset = (Sein1 − 1) \ 2, and the flag is 0
        ' for odd aspects and 1 for even ones. For example, TextBox26 = "3" and index 4 give Sein1
        ' = 5, address 9 + 2 = 11, flag 0. Index 5 gives the same address 11 with flag 1.
        Select Case Sein1

            Case 1
                Sein1PosAdres += 0
                Select1Groen1Rood0 = 0
            Case 2
                Sein1PosAdres += 0
                Select1Groen1Rood0 = 1
            Case 3
                Sein1PosAdres += 1
                Select1Groen1Rood0 = 0
            Case 4
                Sein1PosAdres += 1
                Select1Groen1Rood0 = 1
            Case 5
                Sein1PosAdres += 2
                Select1Groen1Rood0 = 0
            Case 6
                Sein1PosAdres += 2
                Select1Groen1Rood0 = 1
            Case 7
                Sein1PosAdres += 3
                Select1Groen1Rood0 = 0
            Case 8
                Sein1PosAdres += 3
                Select1Groen1Rood0 = 1
        End Select

    End Sub
    ''' <summary>
    ''' Same table as signal 1, here for signal 2, which uses ComboBox9 and TextBox27. As with
    ''' signal 1, the subtraction needs a number in TextBox27 when the aspect changes.
    ''' </summary>
    Private Sub ComboBox9_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox9.SelectedIndexChanged
        Button125.BackColor = Color.Khaki
        Sein2 = ComboBox9.SelectedIndex
        Sein2 = Sein2 + 1
        ' For example, TextBox27 = "2" gives base (2 − 1) × 4 + 1 = 5. Index 7 then makes Sein2 =
        ' 8, which gives address 5 + 3 = 8 and flag 1.
        Sein2PosAdres = (TextBox27.Text - 1) * 4 + 1
        Select Case Sein2

            Case 1
                Sein2PosAdres += 0
                Select2Groen1Rood0 = 0
            Case 2
                Sein2PosAdres += 0
                Select2Groen1Rood0 = 1
            Case 3
                Sein2PosAdres += 1
                Select2Groen1Rood0 = 0
            Case 4
                Sein2PosAdres += 1
                Select2Groen1Rood0 = 1
            Case 5
                Sein2PosAdres += 2
                Select2Groen1Rood0 = 0
            Case 6
                Sein2PosAdres += 2
                Select2Groen1Rood0 = 1
            Case 7
                Sein2PosAdres += 3
                Select2Groen1Rood0 = 0
            Case 8
                Sein2PosAdres += 3
                Select2Groen1Rood0 = 1
        End Select

    End Sub
    ''' <summary>
    ''' Signal 3 pairs ComboBox11 with TextBox29. The control numbers do not follow the signal
    ''' numbers, so check both names before copying one handler for another signal.
    ''' </summary>
    Private Sub ComboBox11_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox11.SelectedIndexChanged
        Button125.BackColor = Color.Khaki
        Sein3 = ComboBox11.SelectedIndex
        Sein3 = Sein3 + 1
        ' The same formula runs in TextBox29_TextChanged; both must stay the same, or the address
        ' will depend on which control was edited last.
        Sein3PosAdres = (TextBox29.Text - 1) * 4 + 1
        Select Case Sein3

            Case 1
                Sein3PosAdres += 0
                Select3Groen1Rood0 = 0
            Case 2
                Sein3PosAdres += 0
                Select3Groen1Rood0 = 1
            Case 3
                Sein3PosAdres += 1
                Select3Groen1Rood0 = 0
            Case 4
                Sein3PosAdres += 1
                Select3Groen1Rood0 = 1
            Case 5
                Sein3PosAdres += 2
                Select3Groen1Rood0 = 0
            Case 6
                Sein3PosAdres += 2
                Select3Groen1Rood0 = 1
            Case 7
                Sein3PosAdres += 3
                Select3Groen1Rood0 = 0
            Case 8
                Sein3PosAdres += 3
                Select3Groen1Rood0 = 1
        End Select

    End Sub
    ''' <summary>
    ''' Signal 4 pairs ComboBox10 with TextBox28, again out of numeric order. It uses the same
    ''' eight-case table as the other signals.
    ''' </summary>
    Private Sub ComboBox10_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox10.SelectedIndexChanged
        Button125.BackColor = Color.Khaki
        Sein4 = ComboBox10.SelectedIndex
        Sein4 = Sein4 + 1
        ' An empty or non-numeric TextBox28 makes this subtraction throw, so the aspect should
        ' only change once the module box holds a number.
        Sein4PosAdres = (TextBox28.Text - 1) * 4 + 1
        Select Case Sein4

            Case 1
                Sein4PosAdres += 0
                Select4Groen1Rood0 = 0
            Case 2
                Sein4PosAdres += 0
                Select4Groen1Rood0 = 1
            Case 3
                Sein4PosAdres += 1
                Select4Groen1Rood0 = 0
            Case 4
                Sein4PosAdres += 1
                Select4Groen1Rood0 = 1
            Case 5
                Sein4PosAdres += 2
                Select4Groen1Rood0 = 0
            Case 6
                Sein4PosAdres += 2
                Select4Groen1Rood0 = 1
            Case 7
                Sein4PosAdres += 3
                Select4Groen1Rood0 = 0
            Case 8
                Sein4PosAdres += 3
                Select4Groen1Rood0 = 1
        End Select

    End Sub

    ''' <summary>
    ''' Signal 5 pairs ComboBox13 with TextBox31. It uses the same table: offset (Sein5 − 1) \ 2,
    ''' flag 0 for odd aspects and 1 for even ones.
    ''' </summary>
    Private Sub ComboBox13_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox13.SelectedIndexChanged
        Button125.BackColor = Color.Khaki
        Sein5 = ComboBox13.SelectedIndex
        Sein5 = Sein5 + 1
        Sein5PosAdres = (TextBox31.Text - 1) * 4 + 1
        Select Case Sein5

            Case 1
                Sein5PosAdres += 0
                Select5Groen1Rood0 = 0
            Case 2
                Sein5PosAdres += 0
                Select5Groen1Rood0 = 1
            Case 3
                Sein5PosAdres += 1
                Select5Groen1Rood0 = 0
            Case 4
                Sein5PosAdres += 1
                Select5Groen1Rood0 = 1
            Case 5
                Sein5PosAdres += 2
                Select5Groen1Rood0 = 0
            Case 6
                Sein5PosAdres += 2
                Select5Groen1Rood0 = 1
            Case 7
                Sein5PosAdres += 3
                Select5Groen1Rood0 = 0
            Case 8
                Sein5PosAdres += 3
                Select5Groen1Rood0 = 1
        End Select

    End Sub

    ''' <summary>
    ''' Signal 6 pairs ComboBox12 with TextBox30. With no item selected, Sein6 becomes 0, and only
    ''' the base address is written.
    ''' </summary>
    Private Sub ComboBox12_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox12.SelectedIndexChanged
        Button125.BackColor = Color.Khaki
        Sein6 = ComboBox12.SelectedIndex
        Sein6 = Sein6 + 1
        Sein6PosAdres = (TextBox30.Text - 1) * 4 + 1
        Select Case Sein6

            Case 1
                Sein6PosAdres += 0
                Select6Groen1Rood0 = 0
            Case 2
                Sein6PosAdres += 0
                Select6Groen1Rood0 = 1
            Case 3
                Sein6PosAdres += 1
                Select6Groen1Rood0 = 0
            Case 4
                Sein6PosAdres += 1
                Select6Groen1Rood0 = 1
            Case 5
                Sein6PosAdres += 2
                Select6Groen1Rood0 = 0
            Case 6
                Sein6PosAdres += 2
                Select6Groen1Rood0 = 1
            Case 7
                Sein6PosAdres += 3
                Select6Groen1Rood0 = 0
            Case 8
                Sein6PosAdres += 3
                Select6Groen1Rood0 = 1
        End Select

    End Sub

    ''' <summary>
    ''' Signal 7 pairs ComboBox14 with TextBox32. Any change to the table must also be made in
    ''' TextBox32_TextChanged.
    ''' </summary>
    Private Sub ComboBox14_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox14.SelectedIndexChanged
        Button125.BackColor = Color.Khaki
        Sein7 = ComboBox14.SelectedIndex
        Sein7 = Sein7 + 1
        Sein7PosAdres = (TextBox32.Text - 1) * 4 + 1
        Select Case Sein7

            Case 1
                Sein7PosAdres += 0
                Select7Groen1Rood0 = 0
            Case 2
                Sein7PosAdres += 0
                Select7Groen1Rood0 = 1
            Case 3
                Sein7PosAdres += 1
                Select7Groen1Rood0 = 0
            Case 4
                Sein7PosAdres += 1
                Select7Groen1Rood0 = 1
            Case 5
                Sein7PosAdres += 2
                Select7Groen1Rood0 = 0
            Case 6
                Sein7PosAdres += 2
                Select7Groen1Rood0 = 1
            Case 7
                Sein7PosAdres += 3
                Select7Groen1Rood0 = 0
            Case 8
                Sein7PosAdres += 3
                Select7Groen1Rood0 = 1
        End Select

    End Sub

    ''' <summary>
    ''' Signal 8 pairs ComboBox15 with TextBox33. In this file only this handler computes
    ''' Sein8PosAdres, so a new module number in TextBox33 takes effect here only when the aspect is
    ''' chosen again.
    ''' </summary>
    Private Sub ComboBox15_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox15.SelectedIndexChanged
        Button125.BackColor = Color.Khaki
        Sein8 = ComboBox15.SelectedIndex
        Sein8 = Sein8 + 1
        ' TextBox33 is read here without a numeric check, so an empty or non-numeric box makes
        ' this subtraction throw.
        Sein8PosAdres = (TextBox33.Text - 1) * 4 + 1
        Select Case Sein8

            Case 1
                Sein8PosAdres += 0
                Select8Groen1Rood0 = 0
            Case 2
                Sein8PosAdres += 0
                Select8Groen1Rood0 = 1
            Case 3
                Sein8PosAdres += 1
                Select8Groen1Rood0 = 0
            Case 4
                Sein8PosAdres += 1
                Select8Groen1Rood0 = 1
            Case 5
                Sein8PosAdres += 2
                Select8Groen1Rood0 = 0
            Case 6
                Sein8PosAdres += 2
                Select8Groen1Rood0 = 1
            Case 7
                Sein8PosAdres += 3
                Select8Groen1Rood0 = 0
            Case 8
                Sein8PosAdres += 3
                Select8Groen1Rood0 = 1
        End Select

    End Sub
    Private Sub TextBox26_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox26.TextChanged
        Button125.BackColor = Color.Khaki
        ' Validates the module number before the address is computed. IsNumeric is false for an
        ' empty string, so clearing the box to retype shows the message and puts "0" back.
        If IsNumeric(TextBox26.Text) = True Then
            ' Comparing Text with a number converts the text to a number first. "600" becomes
            ' "511" and "-5" becomes "0". A value in range with a fraction, such as "2.5", passes
            ' unchanged.
            If TextBox26.Text > 511 Then TextBox26.Text = "511"
            If TextBox26.Text < 0 Then TextBox26.Text = "0"
        Else
            MessageBox.Show("Vul alleen getal in 0 t/m 511", "BelreVel")
            ' Setting Text inside its own TextChanged raises TextChanged again with "0". That
            ' nested call computes the address, and this outer call then computes it again from
            ' the same text. The same holds for the clamps above.
            TextBox26.Text = "0"
        End If

        ' This runs after the clamp above, so the subtraction on the next line always sees a number
        ' from 0 to 511. The formula and table must stay the same as in ComboBox8_SelectedIndexChanged,
        ' because whichever handler runs last decides Sein1PosAdres.
        Sein1 = ComboBox8.SelectedIndex
        Sein1 = Sein1 + 1
        Sein1PosAdres = (TextBox26.Text - 1) * 4 + 1
        Select Case Sein1

            Case 1
                Sein1PosAdres += 0
                Select1Groen1Rood0 = 0
            Case 2
                Sein1PosAdres += 0
                Select1Groen1Rood0 = 1
            Case 3
                Sein1PosAdres += 1
                Select1Groen1Rood0 = 0
            Case 4
                Sein1PosAdres += 1
                Select1Groen1Rood0 = 1
            Case 5
                Sein1PosAdres += 2
                Select1Groen1Rood0 = 0
            Case 6
                Sein1PosAdres += 2
                Select1Groen1Rood0 = 1
            Case 7
                Sein1PosAdres += 3
                Select1Groen1Rood0 = 0
            Case 8
                Sein1PosAdres += 3
                Select1Groen1Rood0 = 1
        End Select

    End Sub
    ''' <summary>
    ''' Same checks and formula as TextBox26, for signal 2 and ComboBox9. A corrected value
    ''' re-enters this handler once before the outer call finishes.
    ''' </summary>
    Private Sub TextBox27_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox27.TextChanged
        Button125.BackColor = Color.Khaki
        If IsNumeric(TextBox27.Text) = True Then
            If TextBox27.Text > 511 Then TextBox27.Text = "511"
            If TextBox27.Text < 0 Then TextBox27.Text = "0"
        Else
            MessageBox.Show("Vul alleen getal in 0 t/m 511", "BelreVel")
            TextBox27.Text = "0"
        End If

        ' Reads ComboBox9's current selection, so typing a new module number keeps the chosen
        ' aspect and only moves the base address.
        Sein2 = ComboBox9.SelectedIndex
        Sein2 = Sein2 + 1
        Sein2PosAdres = (TextBox27.Text - 1) * 4 + 1
        Select Case Sein2

            Case 1
                Sein2PosAdres += 0
                Select2Groen1Rood0 = 0
            Case 2
                Sein2PosAdres += 0
                Select2Groen1Rood0 = 1
            Case 3
                Sein2PosAdres += 1
                Select2Groen1Rood0 = 0
            Case 4
                Sein2PosAdres += 1
                Select2Groen1Rood0 = 1
            Case 5
                Sein2PosAdres += 2
                Select2Groen1Rood0 = 0
            Case 6
                Sein2PosAdres += 2
                Select2Groen1Rood0 = 1
            Case 7
                Sein2PosAdres += 3
                Select2Groen1Rood0 = 0
            Case 8
                Sein2PosAdres += 3
                Select2Groen1Rood0 = 1
        End Select

    End Sub
    ''' <summary>
    ''' Signal 3's module number, paired with ComboBox11. Non-numeric input shows the message and
    ''' resets to "0" before the address is computed.
    ''' </summary>
    Private Sub TextBox29_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox29.TextChanged
        Button125.BackColor = Color.Khaki
        If IsNumeric(TextBox29.Text) = True Then
            If TextBox29.Text > 511 Then TextBox29.Text = "511"
            If TextBox29.Text < 0 Then TextBox29.Text = "0"
        Else
            MessageBox.Show("Vul alleen getal in 0 t/m 511", "BelreVel")
            TextBox29.Text = "0"
        End If

        ' For example, "10" with index 2 gives Sein3 = 3, base (10 − 1) × 4 + 1 = 37, address 38
        ' and flag 0.
        Sein3 = ComboBox11.SelectedIndex
        Sein3 = Sein3 + 1
        Sein3PosAdres = (TextBox29.Text - 1) * 4 + 1
        Select Case Sein3

            Case 1
                Sein3PosAdres += 0
                Select3Groen1Rood0 = 0
            Case 2
                Sein3PosAdres += 0
                Select3Groen1Rood0 = 1
            Case 3
                Sein3PosAdres += 1
                Select3Groen1Rood0 = 0
            Case 4
                Sein3PosAdres += 1
                Select3Groen1Rood0 = 1
            Case 5
                Sein3PosAdres += 2
                Select3Groen1Rood0 = 0
            Case 6
                Sein3PosAdres += 2
                Select3Groen1Rood0 = 1
            Case 7
                Sein3PosAdres += 3
                Select3Groen1Rood0 = 0
            Case 8
                Sein3PosAdres += 3
                Select3Groen1Rood0 = 1
        End Select

    End Sub
    ''' <summary>
    ''' Signal 4's module number, paired with ComboBox10. It uses the same 0 to 511 clamp, so its
    ''' base address stays between −3 and 2041.
    ''' </summary>
    Private Sub TextBox28_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox28.TextChanged
        Button125.BackColor = Color.Khaki
        If IsNumeric(TextBox28.Text) = True Then
            If TextBox28.Text > 511 Then TextBox28.Text = "511"
            If TextBox28.Text < 0 Then TextBox28.Text = "0"
        Else
            MessageBox.Show("Vul alleen getal in 0 t/m 511", "BelreVel")
            TextBox28.Text = "0"
        End If

        ' If ComboBox10 has no selection, Sein4 is 0 and only the base address is written;
        ' Select4Groen1Rood0 keeps its previous value.
        Sein4 = ComboBox10.SelectedIndex
        Sein4 = Sein4 + 1
        Sein4PosAdres = (TextBox28.Text - 1) * 4 + 1
        Select Case Sein4

            Case 1
                Sein4PosAdres += 0
                Select4Groen1Rood0 = 0
            Case 2
                Sein4PosAdres += 0
                Select4Groen1Rood0 = 1
            Case 3
                Sein4PosAdres += 1
                Select4Groen1Rood0 = 0
            Case 4
                Sein4PosAdres += 1
                Select4Groen1Rood0 = 1
            Case 5
                Sein4PosAdres += 2
                Select4Groen1Rood0 = 0
            Case 6
                Sein4PosAdres += 2
                Select4Groen1Rood0 = 1
            Case 7
                Sein4PosAdres += 3
                Select4Groen1Rood0 = 0
            Case 8
                Sein4PosAdres += 3
                Select4Groen1Rood0 = 1
        End Select

    End Sub

    ''' <summary>
    ''' Signal 5's module number, paired with ComboBox13. It follows the same validate-then-compute
    ''' order as the other module boxes.
    ''' </summary>
    Private Sub TextBox31_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox31.TextChanged
        Button125.BackColor = Color.Khaki
        If IsNumeric(TextBox31.Text) = True Then
            If TextBox31.Text > 511 Then TextBox31.Text = "511"
            If TextBox31.Text < 0 Then TextBox31.Text = "0"
        Else
            MessageBox.Show("Vul alleen getal in 0 t/m 511", "BelreVel")
            TextBox31.Text = "0"
        End If

        ' Must match ComboBox13_SelectedIndexChanged, because each of the two handlers overwrites
        ' Sein5PosAdres with its own result.
        Sein5 = ComboBox13.SelectedIndex
        Sein5 = Sein5 + 1
        Sein5PosAdres = (TextBox31.Text - 1) * 4 + 1
        Select Case Sein5

            Case 1
                Sein5PosAdres += 0
                Select5Groen1Rood0 = 0
            Case 2
                Sein5PosAdres += 0
                Select5Groen1Rood0 = 1
            Case 3
                Sein5PosAdres += 1
                Select5Groen1Rood0 = 0
            Case 4
                Sein5PosAdres += 1
                Select5Groen1Rood0 = 1
            Case 5
                Sein5PosAdres += 2
                Select5Groen1Rood0 = 0
            Case 6
                Sein5PosAdres += 2
                Select5Groen1Rood0 = 1
            Case 7
                Sein5PosAdres += 3
                Select5Groen1Rood0 = 0
            Case 8
                Sein5PosAdres += 3
                Select5Groen1Rood0 = 1
        End Select

    End Sub

    ''' <summary>
    ''' Signal 6's module number, paired with ComboBox12. Out-of-range or non-numeric text is
    ''' replaced before the subtraction, so the subtraction never sees invalid text.
    ''' </summary>
    Private Sub TextBox30_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox30.TextChanged
        Button125.BackColor = Color.Khaki
        If IsNumeric(TextBox30.Text) = True Then
            If TextBox30.Text > 511 Then TextBox30.Text = "511"
            If TextBox30.Text < 0 Then TextBox30.Text = "0"
        Else
            MessageBox.Show("Vul alleen getal in 0 t/m 511", "BelreVel")
            TextBox30.Text = "0"
        End If
        ' For example, "1" with index 7 gives Sein6 = 8, address 1 + 3 = 4 and flag 1.
        Sein6 = ComboBox12.SelectedIndex
        Sein6 = Sein6 + 1
        Sein6PosAdres = (TextBox30.Text - 1) * 4 + 1
        Select Case Sein6

            Case 1
                Sein6PosAdres += 0
                Select6Groen1Rood0 = 0
            Case 2
                Sein6PosAdres += 0
                Select6Groen1Rood0 = 1
            Case 3
                Sein6PosAdres += 1
                Select6Groen1Rood0 = 0
            Case 4
                Sein6PosAdres += 1
                Select6Groen1Rood0 = 1
            Case 5
                Sein6PosAdres += 2
                Select6Groen1Rood0 = 0
            Case 6
                Sein6PosAdres += 2
                Select6Groen1Rood0 = 1
            Case 7
                Sein6PosAdres += 3
                Select6Groen1Rood0 = 0
            Case 8
                Sein6PosAdres += 3
                Select6Groen1Rood0 = 1
        End Select

    End Sub

    ''' <summary>
    ''' Signal 7's module number, paired with ComboBox14. A value above 511 is rewritten to "511",
    ''' which re-raises this handler before the computation below.
    ''' </summary>
    Private Sub TextBox32_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox32.TextChanged
        Button125.BackColor = Color.Khaki
        If IsNumeric(TextBox32.Text) = True Then
            If TextBox32.Text > 511 Then TextBox32.Text = "511"
            If TextBox32.Text < 0 Then TextBox32.Text = "0"
        Else
            MessageBox.Show("Vul alleen getal in 0 t/m 511", "BelreVel")
            TextBox32.Text = "0"
        End If
        ' The base address is 4 × (number − 1) + 1, so neighbouring module numbers never share
        ' addresses: module 2 covers 5 to 8 and module 3 covers 9 to 12.
        Sein7 = ComboBox14.SelectedIndex
        Sein7 = Sein7 + 1
        Sein7PosAdres = (TextBox32.Text - 1) * 4 + 1
        Select Case Sein7

            Case 1
                Sein7PosAdres += 0
                Select7Groen1Rood0 = 0
            Case 2
                Sein7PosAdres += 0
                Select7Groen1Rood0 = 1
            Case 3
                Sein7PosAdres += 1
                Select7Groen1Rood0 = 0
            Case 4
                Sein7PosAdres += 1
                Select7Groen1Rood0 = 1
            Case 5
                Sein7PosAdres += 2
                Select7Groen1Rood0 = 0
            Case 6
                Sein7PosAdres += 2
                Select7Groen1Rood0 = 1
            Case 7
                Sein7PosAdres += 3
                Select7Groen1Rood0 = 0
            Case 8
                Sein7PosAdres += 3
                Select7Groen1Rood0 = 1
        End Select

    End Sub


End Class
