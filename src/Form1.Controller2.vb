' Drives a second locomotive controller on the form, keeping a per-address state table in
' DataGridView5 and sending text commands over SerialPort1. DataGridView5 rows are indexed by the
' address in NumericUpDown23: cell 0 holds speed, cell 1 direction, and cells 2 to 30 hold F0 to
' F28, mirrored in the Dir2 and C2F0 to C2F28 fields. Timer14 loads one row into those fields and
' the buttons and then stops, while NumericUpDown24 picks which of F8 to F28 Button86 shows. The
' direction buttons, TrackBar13 and Button91 write both the grid and the port, and Timer10 locks
' or unlocks the controls against controller 1's address and the DubbelTractie mode.
Imports System.IO.Ports
Imports Microsoft.Win32
Imports Microsoft.VisualBasic
Imports System
Imports System.Windows.Forms
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Works as a one-shot load. Every read indexes DataGridView5 by NumericUpDown23.Value, so the
    ''' grid needs a row for that address, and cell 0 must fit TrackBar13's range or the assignment
    ''' throws. RoyalBlue marks an active state and LightSteelBlue an inactive one, and the click
    ''' handlers below use the same colours.
    ''' </summary>
    Private Sub Timer14_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer14.Tick
        TextBox4.Text = DataGridView5.Rows(NumericUpDown23.Value).Cells(0).Value
        TrackBar13.Value = DataGridView5.Rows(NumericUpDown23.Value).Cells(0).Value
        ' Cell 1 is the direction. A value of 1 lights Button90 and any other value lights
        ' Button92, which matches Dir2 = 1 in Button90_Click and Dir2 = 0 in Button92_Click.
        Dir2 = DataGridView5.Rows(NumericUpDown23.Value).Cells(1).Value
        If Dir2 = 1 Then
            Button92.BackColor = Color.LightSteelBlue
            Button90.BackColor = Color.RoyalBlue
        Else
            Button90.BackColor = Color.LightSteelBlue
            Button92.BackColor = Color.RoyalBlue
        End If
        ' Cells 2 to 9 hold F0 to F7, and each has its own button, so function n sits in cell n +
        ' 2. For example, F5 is read from cell 7 into C2F5 and drives Button83.
        C2F0 = DataGridView5.Rows(NumericUpDown23.Value).Cells(2).Value
        If C2F0 = 1 Then
            Button91.BackColor = Color.RoyalBlue
        Else
            Button91.BackColor = Color.LightSteelBlue
        End If

        C2F1 = DataGridView5.Rows(NumericUpDown23.Value).Cells(3).Value
        If C2F1 = 1 Then
            Button85.BackColor = Color.RoyalBlue
        Else
            Button85.BackColor = Color.LightSteelBlue
        End If

        C2F2 = DataGridView5.Rows(NumericUpDown23.Value).Cells(4).Value
        If C2F2 = 1 Then
            Button89.BackColor = Color.RoyalBlue
        Else
            Button89.BackColor = Color.LightSteelBlue
        End If

        C2F3 = DataGridView5.Rows(NumericUpDown23.Value).Cells(5).Value
        If C2F3 = 1 Then
            Button84.BackColor = Color.RoyalBlue
        Else
            Button84.BackColor = Color.LightSteelBlue
        End If

        C2F4 = DataGridView5.Rows(NumericUpDown23.Value).Cells(6).Value
        If C2F4 = 1 Then
            Button88.BackColor = Color.RoyalBlue
        Else
            Button88.BackColor = Color.LightSteelBlue
        End If

        C2F5 = DataGridView5.Rows(NumericUpDown23.Value).Cells(7).Value
        If C2F5 = 1 Then
            Button83.BackColor = Color.RoyalBlue
        Else
            Button83.BackColor = Color.LightSteelBlue
        End If

        C2F6 = DataGridView5.Rows(NumericUpDown23.Value).Cells(8).Value
        If C2F6 = 1 Then
            Button87.BackColor = Color.RoyalBlue
        Else
            Button87.BackColor = Color.LightSteelBlue
        End If

        C2F7 = DataGridView5.Rows(NumericUpDown23.Value).Cells(9).Value
        If C2F7 = 1 Then
            Button82.BackColor = Color.RoyalBlue
        Else
            Button82.BackColor = Color.LightSteelBlue
        End If

        ' F8 to F28 are all read for the new address, so NumericUpDown24_ValueChanged shows and
        ' Button86 toggles the state of this address whichever function is picked later.
        C2F8 = DataGridView5.Rows(NumericUpDown23.Value).Cells(10).Value
        C2F9 = DataGridView5.Rows(NumericUpDown23.Value).Cells(11).Value
        C2F10 = DataGridView5.Rows(NumericUpDown23.Value).Cells(12).Value
        C2F11 = DataGridView5.Rows(NumericUpDown23.Value).Cells(13).Value
        C2F12 = DataGridView5.Rows(NumericUpDown23.Value).Cells(14).Value
        C2F13 = DataGridView5.Rows(NumericUpDown23.Value).Cells(15).Value
        C2F14 = DataGridView5.Rows(NumericUpDown23.Value).Cells(16).Value
        C2F15 = DataGridView5.Rows(NumericUpDown23.Value).Cells(17).Value
        C2F16 = DataGridView5.Rows(NumericUpDown23.Value).Cells(18).Value
        C2F17 = DataGridView5.Rows(NumericUpDown23.Value).Cells(19).Value
        C2F18 = DataGridView5.Rows(NumericUpDown23.Value).Cells(20).Value
        C2F19 = DataGridView5.Rows(NumericUpDown23.Value).Cells(21).Value
        C2F20 = DataGridView5.Rows(NumericUpDown23.Value).Cells(22).Value
        C2F21 = DataGridView5.Rows(NumericUpDown23.Value).Cells(23).Value
        C2F22 = DataGridView5.Rows(NumericUpDown23.Value).Cells(24).Value
        C2F23 = DataGridView5.Rows(NumericUpDown23.Value).Cells(25).Value
        C2F24 = DataGridView5.Rows(NumericUpDown23.Value).Cells(26).Value
        C2F25 = DataGridView5.Rows(NumericUpDown23.Value).Cells(27).Value
        C2F26 = DataGridView5.Rows(NumericUpDown23.Value).Cells(28).Value
        C2F27 = DataGridView5.Rows(NumericUpDown23.Value).Cells(29).Value
        C2F28 = DataGridView5.Rows(NumericUpDown23.Value).Cells(30).Value
        ' Only the function currently chosen in NumericUpDown24 colours the shared Button86. For
        ' example, with 12 selected, cell 14 gives C2F12 and its colour. Values outside 8 to 28
        ' match no case and leave Button86 unchanged.
        Select Case NumericUpDown24.Value
            Case 8
                C2F8 = DataGridView5.Rows(NumericUpDown23.Value).Cells(10).Value
                If C2F8 = 1 Then
                    Button86.BackColor = Color.RoyalBlue
                Else
                    Button86.BackColor = Color.LightSteelBlue
                End If
            Case 9
                C2F9 = DataGridView5.Rows(NumericUpDown23.Value).Cells(11).Value
                If C2F9 = 1 Then
                    Button86.BackColor = Color.RoyalBlue
                Else
                    Button86.BackColor = Color.LightSteelBlue
                End If
            Case 10
                C2F10 = DataGridView5.Rows(NumericUpDown23.Value).Cells(12).Value
                If C2F10 = 1 Then
                    Button86.BackColor = Color.RoyalBlue
                Else
                    Button86.BackColor = Color.LightSteelBlue
                End If
            Case 11
                C2F11 = DataGridView5.Rows(NumericUpDown23.Value).Cells(13).Value
                If C2F11 = 1 Then
                    Button86.BackColor = Color.RoyalBlue
                Else
                    Button86.BackColor = Color.LightSteelBlue
                End If
            Case 12
                C2F12 = DataGridView5.Rows(NumericUpDown23.Value).Cells(14).Value
                If C2F12 = 1 Then
                    Button86.BackColor = Color.RoyalBlue
                Else
                    Button86.BackColor = Color.LightSteelBlue
                End If
            Case 13
                C2F13 = DataGridView5.Rows(NumericUpDown23.Value).Cells(15).Value
                If C2F13 = 1 Then
                    Button86.BackColor = Color.RoyalBlue
                Else
                    Button86.BackColor = Color.LightSteelBlue
                End If
            Case 14
                C2F14 = DataGridView5.Rows(NumericUpDown23.Value).Cells(16).Value
                If C2F14 = 1 Then
                    Button86.BackColor = Color.RoyalBlue
                Else
                    Button86.BackColor = Color.LightSteelBlue
                End If
            Case 15
                C2F15 = DataGridView5.Rows(NumericUpDown23.Value).Cells(17).Value
                If C2F15 = 1 Then
                    Button86.BackColor = Color.RoyalBlue
                Else
                    Button86.BackColor = Color.LightSteelBlue
                End If
            Case 16
                C2F16 = DataGridView5.Rows(NumericUpDown23.Value).Cells(18).Value
                If C2F16 = 1 Then
                    Button86.BackColor = Color.RoyalBlue
                Else
                    Button86.BackColor = Color.LightSteelBlue
                End If
            Case 17
                C2F17 = DataGridView5.Rows(NumericUpDown23.Value).Cells(19).Value
                If C2F17 = 1 Then
                    Button86.BackColor = Color.RoyalBlue
                Else
                    Button86.BackColor = Color.LightSteelBlue
                End If
            Case 18
                C2F18 = DataGridView5.Rows(NumericUpDown23.Value).Cells(20).Value
                If C2F18 = 1 Then
                    Button86.BackColor = Color.RoyalBlue
                Else
                    Button86.BackColor = Color.LightSteelBlue
                End If
            Case 19
                C2F19 = DataGridView5.Rows(NumericUpDown23.Value).Cells(21).Value
                If C2F19 = 1 Then
                    Button86.BackColor = Color.RoyalBlue
                Else
                    Button86.BackColor = Color.LightSteelBlue
                End If
            Case 20
                C2F20 = DataGridView5.Rows(NumericUpDown23.Value).Cells(22).Value
                If C2F20 = 1 Then
                    Button86.BackColor = Color.RoyalBlue
                Else
                    Button86.BackColor = Color.LightSteelBlue
                End If
            Case 21
                C2F21 = DataGridView5.Rows(NumericUpDown23.Value).Cells(23).Value
                If C2F21 = 1 Then
                    Button86.BackColor = Color.RoyalBlue
                Else
                    Button86.BackColor = Color.LightSteelBlue
                End If
            Case 22
                C2F22 = DataGridView5.Rows(NumericUpDown23.Value).Cells(24).Value
                If C2F22 = 1 Then
                    Button86.BackColor = Color.RoyalBlue
                Else
                    Button86.BackColor = Color.LightSteelBlue
                End If
            Case 23
                C2F23 = DataGridView5.Rows(NumericUpDown23.Value).Cells(25).Value
                If C2F23 = 1 Then
                    Button86.BackColor = Color.RoyalBlue
                Else
                    Button86.BackColor = Color.LightSteelBlue
                End If
            Case 24
                C2F24 = DataGridView5.Rows(NumericUpDown23.Value).Cells(26).Value
                If C2F24 = 1 Then
                    Button86.BackColor = Color.RoyalBlue
                Else
                    Button86.BackColor = Color.LightSteelBlue
                End If
            Case 25
                C2F25 = DataGridView5.Rows(NumericUpDown23.Value).Cells(27).Value
                If C2F25 = 1 Then
                    Button86.BackColor = Color.RoyalBlue
                Else
                    Button86.BackColor = Color.LightSteelBlue
                End If
            Case 26
                C2F26 = DataGridView5.Rows(NumericUpDown23.Value).Cells(28).Value
                If C2F26 = 1 Then
                    Button86.BackColor = Color.RoyalBlue
                Else
                    Button86.BackColor = Color.LightSteelBlue
                End If
            Case 27
                C2F27 = DataGridView5.Rows(NumericUpDown23.Value).Cells(29).Value
                If C2F27 = 1 Then
                    Button86.BackColor = Color.RoyalBlue
                Else
                    Button86.BackColor = Color.LightSteelBlue
                End If
            Case 28
                C2F28 = DataGridView5.Rows(NumericUpDown23.Value).Cells(30).Value
                If C2F28 = 1 Then
                    Button86.BackColor = Color.RoyalBlue
                Else
                    Button86.BackColor = Color.LightSteelBlue
                End If
        End Select


        ' Because the timer is disabled at the end, each time it is enabled it reloads the row
        ' exactly once.
        Timer14.Enabled = False
    End Sub
    ''' <summary>
    ''' Clamps the selection to 8 to 28, the range Button86 covers. Assigning Value here raises
    ''' ValueChanged again; that nested call sees an in-range value and runs the whole handler, and
    ''' then the outer call continues with the same clamped value.
    ''' </summary>
    Private Sub NumericUpDown24_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumericUpDown24.ValueChanged
        If NumericUpDown24.Value > 28 Then
            NumericUpDown24.Value = 28
        End If
        If NumericUpDown24.Value < 8 Then
            NumericUpDown24.Value = 8
        End If
        ' Reads the cached C2F fields rather than the grid, so the colour reflects the row as
        ' Timer14 last loaded it, or as these fields were changed since.
        Select Case NumericUpDown24.Value
            Case 8
                If C2F8 = 1 Then
                    Button86.BackColor = Color.RoyalBlue
                Else
                    Button86.BackColor = Color.LightSteelBlue
                End If
            Case 9
                If C2F9 = 1 Then
                    Button86.BackColor = Color.RoyalBlue
                Else
                    Button86.BackColor = Color.LightSteelBlue
                End If
            Case 10
                If C2F10 = 1 Then
                    Button86.BackColor = Color.RoyalBlue
                Else
                    Button86.BackColor = Color.LightSteelBlue
                End If
            Case 11
                If C2F11 = 1 Then
                    Button86.BackColor = Color.RoyalBlue
                Else
                    Button86.BackColor = Color.LightSteelBlue
                End If
            Case 12
                If C2F12 = 1 Then
                    Button86.BackColor = Color.RoyalBlue
                Else
                    Button86.BackColor = Color.LightSteelBlue
                End If
            Case 13
                If C2F13 = 1 Then
                    Button86.BackColor = Color.RoyalBlue
                Else
                    Button86.BackColor = Color.LightSteelBlue
                End If
            Case 14
                If C2F14 = 1 Then
                    Button86.BackColor = Color.RoyalBlue
                Else
                    Button86.BackColor = Color.LightSteelBlue
                End If
            Case 15
                If C2F15 = 1 Then
                    Button86.BackColor = Color.RoyalBlue
                Else
                    Button86.BackColor = Color.LightSteelBlue
                End If
            Case 16
                If C2F16 = 1 Then
                    Button86.BackColor = Color.RoyalBlue
                Else
                    Button86.BackColor = Color.LightSteelBlue
                End If
            Case 17
                If C2F17 = 1 Then
                    Button86.BackColor = Color.RoyalBlue
                Else
                    Button86.BackColor = Color.LightSteelBlue
                End If
            Case 18
                If C2F18 = 1 Then
                    Button86.BackColor = Color.RoyalBlue
                Else
                    Button86.BackColor = Color.LightSteelBlue
                End If
            Case 19
                If C2F19 = 1 Then
                    Button86.BackColor = Color.RoyalBlue
                Else
                    Button86.BackColor = Color.LightSteelBlue
                End If
            Case 20
                If C2F20 = 1 Then
                    Button86.BackColor = Color.RoyalBlue
                Else
                    Button86.BackColor = Color.LightSteelBlue
                End If
            Case 21
                If C2F21 = 1 Then
                    Button86.BackColor = Color.RoyalBlue
                Else
                    Button86.BackColor = Color.LightSteelBlue
                End If
            Case 22
                If C2F22 = 1 Then
                    Button86.BackColor = Color.RoyalBlue
                Else
                    Button86.BackColor = Color.LightSteelBlue
                End If
            Case 23
                If C2F23 = 1 Then
                    Button86.BackColor = Color.RoyalBlue
                Else
                    Button86.BackColor = Color.LightSteelBlue
                End If
            Case 24
                If C2F24 = 1 Then
                    Button86.BackColor = Color.RoyalBlue
                Else
                    Button86.BackColor = Color.LightSteelBlue
                End If
            Case 25
                If C2F25 = 1 Then
                    Button86.BackColor = Color.RoyalBlue
                Else
                    Button86.BackColor = Color.LightSteelBlue
                End If
            Case 26
                If C2F26 = 1 Then
                    Button86.BackColor = Color.RoyalBlue
                Else
                    Button86.BackColor = Color.LightSteelBlue
                End If
            Case 27
                If C2F27 = 1 Then
                    Button86.BackColor = Color.RoyalBlue
                Else
                    Button86.BackColor = Color.LightSteelBlue
                End If
            Case 28
                If C2F28 = 1 Then
                    Button86.BackColor = Color.RoyalBlue
                Else
                    Button86.BackColor = Color.LightSteelBlue
                End If
        End Select
        ' Also stops Timer14, so a load that is still pending when the function number changes
        ' does not run.
        Timer14.Enabled = False
    End Sub
    ''' <summary>
    ''' Selects direction 0 and always stops loco 2. For example, address 3 sends "&lt;t 1 3 0
    ''' 0&gt;" and stores 0 in cells 1 and 0 of row 3.
    ''' </summary>
    Private Sub Button92_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button92.Click
        Button92.BackColor = Color.RoyalBlue
        Button90.BackColor = Color.LightSteelBlue
        Dir2 = 0
        ' In DubbelTractie mode the two locos change together, so controller 1's slider, its text
        ' and its loco at NumericUpDown2's address are stopped too, keeping its own direction
        ' Dir1.
        If DubbelTractie = 1 Then
            TrackBar2.Value = 0
            TrackBar13.Value = 0
            TextBox12.Text = "0"
            TextBox4.Text = "0"
            SerialPort1.Write("<t 1 " & NumericUpDown2.Value & " " & 0 & " " & Dir1 & ">")
        End If
        ' The direction is stored before the stop command is sent, and the speed cell is written
        ' last from the zeroed TrackBar13. A later Timer14 load of this row therefore gives speed
        ' 0 and the new direction.
        DataGridView5.Rows(NumericUpDown23.Value).Cells(1).Value = Dir2
        ' Reversing stops loco 2, as Button27/28 stop loco 1. The command format is
        ' "<t 1 address speed direction>".
        SerialPort1.Write("<t 1 " & NumericUpDown23.Value & " " & 0 & " " & Dir2 & ">")

        TextBox4.Text = 0
        TrackBar13.Value = 0

        DataGridView5.Rows(NumericUpDown23.Value).Cells(0).Value = TrackBar13.Value
    End Sub

    ''' <summary>
    ''' Mirror of Button92_Click for direction 1. For example, address 3 sends "&lt;t 1 3 0 1&gt;",
    ''' including the same DubbelTractie stop of controller 1.
    ''' </summary>
    Private Sub Button90_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button90.Click
        Button92.BackColor = Color.LightSteelBlue
        Button90.BackColor = Color.RoyalBlue
        Dir2 = 1
        If DubbelTractie = 1 Then
            TrackBar2.Value = 0
            TrackBar13.Value = 0
            TextBox12.Text = "0"
            TextBox4.Text = "0"
            SerialPort1.Write("<t 1 " & NumericUpDown2.Value & " " & 0 & " " & Dir1 & ">")
        End If
        DataGridView5.Rows(NumericUpDown23.Value).Cells(1).Value = Dir2
        SerialPort1.Write("<t 1 " & NumericUpDown23.Value & " " & 0 & " " & Dir2 & ">")
        TextBox4.Text = 0
        TrackBar13.Value = 0

        DataGridView5.Rows(NumericUpDown23.Value).Cells(0).Value = TrackBar13.Value
    End Sub

    ''' <summary>
    ''' Sends the speed on every Scroll after storing it in cell 0. For example, the slider at 40
    ''' with address 3 and Dir2 = 1 gives "&lt;t 1 3 40 1&gt;". Timer10 calls this handler directly
    ''' with Nothing arguments, which the body never reads.
    ''' </summary>
    Private Sub TrackBar13_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackBar13.Scroll
        TextBox4.Text = TrackBar13.Value
        DataGridView5.Rows(NumericUpDown23.Value).Cells(0).Value = TrackBar13.Value
        SerialPort1.Write("<t 1 " & NumericUpDown23.Value & " " & (TrackBar13.Value) & " " & Dir2 & ">")
    End Sub
    ''' <summary>
    ''' Re-evaluates the lock state on every tick instead of on change events, so the controls
    ''' follow NumericUpDown2, NumericUpDown23, DubbelTractie, Panel13 and Button134 within one
    ''' timer interval.
    ''' </summary>
    Private Sub Timer10_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer10.Tick
        ' Two controllers on the same address would command the same loco, so every controller 2
        ' control is disabled and ComboBox7 shows a notice in place of a selection.
        If NumericUpDown2.Value = NumericUpDown23.Value Then
            Button92.Enabled = False
            Button90.Enabled = False
            Button91.Enabled = False
            Button85.Enabled = False
            Button89.Enabled = False
            Button84.Enabled = False
            Button88.Enabled = False
            Button83.Enabled = False
            Button87.Enabled = False
            Button82.Enabled = False
            Button86.Enabled = False
            Button81.Enabled = False
            NumericUpDown24.Enabled = False
            TrackBar13.Enabled = False
            ComboBox7.Text = "Adres in gebruik op controller 1"
        Else
            ' The notice is replaced only if ComboBox7 still holds exactly that text, so a
            ' selection made there is not overwritten on each tick.
            If ComboBox7.Text = "Adres in gebruik op controller 1" Then
                ComboBox7.Text = "Selecteer tractiematerieel"
            End If
            Button92.Enabled = True
            Button90.Enabled = True
            Button91.Enabled = True
            Button85.Enabled = True
            Button89.Enabled = True
            Button84.Enabled = True
            Button88.Enabled = True
            Button83.Enabled = True
            Button87.Enabled = True
            Button82.Enabled = True
            Button86.Enabled = True
            ' Button81 is re-enabled only while Panel13 is hidden; otherwise it keeps whatever
            ' state it had.
            If Panel13.Visible = False Then
                Button81.Enabled = True
            End If
            NumericUpDown24.Enabled = True
            TrackBar13.Enabled = True
            'Run een dubbeltractie loc op clock A
            If DubbelTractie = 1 Then
                ' Order matters here: TrackBar13 was enabled just above, and this later assignment
                ' wins. In DubbelTractie mode the slider and both address selectors stay locked,
                ' and controller 2 only follows controller 1.
                NumericUpDown23.Enabled = False
                NumericUpDown2.Enabled = False
                ComboBox6.Enabled = False
                ComboBox7.Enabled = False
                TrackBar13.Enabled = False
            Else
                ' Controller 1's selectors are re-enabled only while Button134 is enabled, but
                ' controller 2's own selectors are always re-enabled in this branch.
                If Button134.Enabled Then
                    NumericUpDown2.Enabled = True
                    ComboBox6.Enabled = True
                End If
                NumericUpDown23.Enabled = True
                ComboBox7.Enabled = True
            End If

            ' Copies controller 1's speed onto controller 2's display on every tick. Setting the
            ' value in code raises no Scroll, so a changed speed is sent here through TrackBar13_Scroll.
            If DubbelTractie = 1 Then
                ' When the two speeds already match nothing is sent, so an idle tick produces no
                ' serial traffic. TrackBar13 must accept any value TrackBar2 can hold, or this
                ' assignment throws.
                If TrackBar13.Value <> TrackBar2.Value Then
                    TrackBar13.Value = TrackBar2.Value
                    TrackBar13_Scroll(Nothing, Nothing)
                End If
                ' This follow-up sits in the Else branch, so it is skipped entirely while both
                ' controllers have the same address.
                TextBox4.Text = TextBox12.Text
            End If
        End If
    End Sub

    ''' <summary>
    ''' Toggles F0 using the cached C2F0, not the button colour, to decide the new state. For
    ''' example, C2F0 = 1 on address 3 becomes 0, sends "&lt;F 3 0 0&gt;" and writes 0 to cell 2 of
    ''' row 3.
    ''' </summary>
    Private Sub Button91_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button91.Click
        If C2F0 = 1 Then
            Button91.BackColor = Color.LightSteelBlue
            C2F0 = 0
        Else
            Button91.BackColor = Color.RoyalBlue
            C2F0 = 1
        End If
        ' The command format is "<F address function state>", and it goes only to controller 2's
        ' address; DubbelTractie plays no part in function commands here.
        SerialPort1.Write("<F " & NumericUpDown23.Value & " 0 " & C2F0 & ">")
        DataGridView5.Rows(NumericUpDown23.Value).Cells(2).Value = C2F0
    End Sub
End Class
