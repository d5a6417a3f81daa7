' Toggles numbered on/off flags for the row chosen in NumericUpDown2, reporting each change over
' SerialPort1 and into DataGridView5. Each click handler flips one Integer flag between 0 and 1,
' recolours its button (RoyalBlue for 1, LightSteelBlue for 0), writes a text frame of the form
' "<F row flag state>" and stores the new state in the grid row whose index equals the
' NumericUpDown2 value. Flags 3 to 7 each have their own button, while Button33 serves flags 8 to
' 28 and takes the flag number from NumericUpDown1. The grid column for flag n is always n + 2. A
' separate handler sends "<!>", zeroes two track bar and text box pairs, and zeroes the first grid
' column.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Holds one state flag for each number from 3 to 28, each holding 0 or 1. As Integer fields
    ''' they start at 0, so the first click on any flag sends 1. They belong to the form, not to a
    ''' grid row, so a flag keeps its last value when NumericUpDown2 changes and is never read back
    ''' from DataGridView5.
    ''' </summary>
    Dim _
        C1F3, C1F4, C1F5, C1F6, _
        C1F7, C1F8, C1F9, C1F10, _
        C1F11, C1F12, C1F13, C1F14, _
        C1F15, C1F16, C1F17, C1F18, _
        C1F19, C1F20, C1F21, C1F22, _
        C1F23, C1F24, C1F25, C1F26, _
        C1F27, C1F28 As Integer


    ''' <summary>
    ''' Handles flag 3: flips C1F3, sends the new state and mirrors it into column 5. The other
    ''' single-flag handlers below follow the same steps in the same order, each with its own flag
    ''' number and column.
    ''' </summary>
    Private Sub Button35_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button35.Click
        ' The test is on the old value: 1 becomes 0, and anything else, including the initial 0,
        ' becomes 1.
        If C1F3 = 1 Then
            Button35.BackColor = Color.LightSteelBlue
            C1F3 = 0
        Else
            Button35.BackColor = Color.RoyalBlue
            C1F3 = 1
        End If
        ' Worked example: with NumericUpDown2 at 4 and C1F3 just set to 1, the frame written is
        ' "<F 4 3 1>". The flag number is a literal here, unlike in Button33, which takes it from
        ' NumericUpDown1.
        SerialPort1.Write("<F " & NumericUpDown2.Value & " " & 3 & " " & C1F3 & ">")
        ' The row index is the NumericUpDown2 value converted to Int32, so row 4 in the example,
        ' and column 5 is flag 3 plus 2. This runs after the serial write, so if Write throws, the
        ' grid keeps its old value while the flag and colour have already changed.
        DataGridView5.Rows(Convert.ToInt32(NumericUpDown2.Value)).Cells(5).Value = C1F3
    End Sub

    ''' <summary>
    ''' Button numbers do not follow flag order: Button31 drives flag 4 and writes column 6, using
    ''' the same toggle, frame and grid steps as flag 3.
    ''' </summary>
    Private Sub Button31_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button31.Click
        If C1F4 = 1 Then
            Button31.BackColor = Color.LightSteelBlue
            C1F4 = 0
        Else
            Button31.BackColor = Color.RoyalBlue
            C1F4 = 1
        End If
        SerialPort1.Write("<F " & NumericUpDown2.Value & " " & 4 & " " & C1F4 & ">")
        DataGridView5.Rows(Convert.ToInt32(NumericUpDown2.Value)).Cells(6).Value = C1F4
    End Sub

    ''' <summary>
    ''' Button36 drives flag 5 and writes column 7.
    ''' </summary>
    Private Sub Button36_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button36.Click
        If C1F5 = 1 Then
            Button36.BackColor = Color.LightSteelBlue
            C1F5 = 0
        Else
            Button36.BackColor = Color.RoyalBlue
            C1F5 = 1
        End If
        SerialPort1.Write("<F " & NumericUpDown2.Value & " " & 5 & " " & C1F5 & ">")
        DataGridView5.Rows(Convert.ToInt32(NumericUpDown2.Value)).Cells(7).Value = C1F5
    End Sub

    ''' <summary>
    ''' Button32 drives flag 6 and writes column 8.
    ''' </summary>
    Private Sub Button32_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button32.Click
        If C1F6 = 1 Then
            Button32.BackColor = Color.LightSteelBlue
            C1F6 = 0
        Else
            Button32.BackColor = Color.RoyalBlue
            C1F6 = 1
        End If
        SerialPort1.Write("<F " & NumericUpDown2.Value & " " & 6 & " " & C1F6 & ">")
        DataGridView5.Rows(Convert.ToInt32(NumericUpDown2.Value)).Cells(8).Value = C1F6
    End Sub

    ''' <summary>
    ''' Button37 drives flag 7 and writes column 9, the last of the flags that have their own
    ''' button.
    ''' </summary>
    Private Sub Button37_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button37.Click
        If C1F7 = 1 Then
            Button37.BackColor = Color.LightSteelBlue
            C1F7 = 0
        Else
            Button37.BackColor = Color.RoyalBlue
            C1F7 = 1
        End If
        SerialPort1.Write("<F " & NumericUpDown2.Value & " " & 7 & " " & C1F7 & ">")
        DataGridView5.Rows(Convert.ToInt32(NumericUpDown2.Value)).Cells(9).Value = C1F7
    End Sub

    ''' <summary>
    ''' One button serves flags 8 to 28: NumericUpDown1 picks which flag to flip, and the Case arm
    ''' for that number toggles it, recolours Button33, sends the frame and fills column number plus
    ''' 2. A value outside 8 to 28 matches no arm, so the click sends nothing and changes nothing.
    ''' </summary>
    Private Sub Button33_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button33.Click
        ' NumericUpDown1.Value is a Decimal compared against whole-number cases, so a value with a
        ' fraction, such as 8.5, matches no arm.
        Select Case NumericUpDown1.Value
            Case 8
                ' Here the test is on 0 rather than 1, but for flags that only ever hold 0 or 1
                ' the result is the same flip as in the single-flag handlers.
                If C1F8 = 0 Then
                    C1F8 = 1
                    ' Button33's colour shows only the state of the flag just toggled; choosing
                    ' another number in NumericUpDown1 does not recolour it to match that flag.
                    Button33.BackColor = Color.RoyalBlue
                Else
                    C1F8 = 0
                    Button33.BackColor = Color.LightSteelBlue
                End If
                ' The flag number in the frame comes from NumericUpDown1 rather than a literal, so
                ' toggling flag 12 on for row 2 sends "<F 2 12 1>".
                SerialPort1.Write("<F " & NumericUpDown2.Value & " " & NumericUpDown1.Value & " " & C1F8 & ">")
                ' The column is the flag number plus 2, so flag 8 lands in column 10 and flag 28
                ' in column 30; the grid therefore needs at least 31 columns for the whole range.
                DataGridView5.Rows(Convert.ToInt32(NumericUpDown2.Value)).Cells(10).Value = C1F8
            Case 9
                If C1F9 = 0 Then
                    C1F9 = 1
                    Button33.BackColor = Color.RoyalBlue
                Else
                    C1F9 = 0
                    Button33.BackColor = Color.LightSteelBlue
                End If
                SerialPort1.Write("<F " & NumericUpDown2.Value & " " & NumericUpDown1.Value & " " & C1F9 & ">")
                ' Flag 9 goes to column 11, keeping the same plus-2 offset used by every arm.
                DataGridView5.Rows(Convert.ToInt32(NumericUpDown2.Value)).Cells(11).Value = C1F9
            Case 10
                If C1F10 = 0 Then
                    C1F10 = 1
                    Button33.BackColor = Color.RoyalBlue
                Else
                    C1F10 = 0
                    Button33.BackColor = Color.LightSteelBlue
                End If
                SerialPort1.Write("<F " & NumericUpDown2.Value & " " & NumericUpDown1.Value & " " & C1F10 & ">")
                DataGridView5.Rows(Convert.ToInt32(NumericUpDown2.Value)).Cells(12).Value = C1F10
            Case 11
                If C1F11 = 0 Then
                    C1F11 = 1
                    Button33.BackColor = Color.RoyalBlue
                Else
                    C1F11 = 0
                    Button33.BackColor = Color.LightSteelBlue
                End If
                SerialPort1.Write("<F " & NumericUpDown2.Value & " " & NumericUpDown1.Value & " " & C1F11 & ">")
                DataGridView5.Rows(Convert.ToInt32(NumericUpDown2.Value)).Cells(13).Value = C1F11
            Case 12
                If C1F12 = 0 Then
                    C1F12 = 1
                    Button33.BackColor = Color.RoyalBlue
                Else
                    C1F12 = 0
                    Button33.BackColor = Color.LightSteelBlue
                End If
                SerialPort1.Write("<F " & NumericUpDown2.Value & " " & NumericUpDown1.Value & " " & C1F12 & ">")
                DataGridView5.Rows(Convert.ToInt32(NumericUpDown2.Value)).Cells(14).Value = C1F12
            Case 13
                If C1F13 = 0 Then
                    C1F13 = 1
                    Button33.BackColor = Color.RoyalBlue
                Else
                    C1F13 = 0
                    Button33.BackColor = Color.LightSteelBlue
                End If
                SerialPort1.Write("<F " & NumericUpDown2.Value & " " & NumericUpDown1.Value & " " & C1F13 & ">")
                DataGridView5.Rows(Convert.ToInt32(NumericUpDown2.Value)).Cells(15).Value = C1F13
            Case 14
                If C1F14 = 0 Then
                    C1F14 = 1
                    Button33.BackColor = Color.RoyalBlue
                Else
                    C1F14 = 0
                    Button33.BackColor = Color.LightSteelBlue
                End If
                SerialPort1.Write("<F " & NumericUpDown2.Value & " " & NumericUpDown1.Value & " " & C1F14 & ">")
                DataGridView5.Rows(Convert.ToInt32(NumericUpDown2.Value)).Cells(16).Value = C1F14
            Case 15
                If C1F15 = 0 Then
                    C1F15 = 1
                    Button33.BackColor = Color.RoyalBlue
                Else
                    C1F15 = 0
                    Button33.BackColor = Color.LightSteelBlue
                End If
                SerialPort1.Write("<F " & NumericUpDown2.Value & " " & NumericUpDown1.Value & " " & C1F15 & ">")
                DataGridView5.Rows(Convert.ToInt32(NumericUpDown2.Value)).Cells(17).Value = C1F15
            Case 16
                If C1F16 = 0 Then
                    C1F16 = 1
                    Button33.BackColor = Color.RoyalBlue
                Else
                    C1F16 = 0
                    Button33.BackColor = Color.LightSteelBlue
                End If
                SerialPort1.Write("<F " & NumericUpDown2.Value & " " & NumericUpDown1.Value & " " & C1F16 & ">")
                DataGridView5.Rows(Convert.ToInt32(NumericUpDown2.Value)).Cells(18).Value = C1F16
            Case 17
                If C1F17 = 0 Then
                    C1F17 = 1
                    Button33.BackColor = Color.RoyalBlue
                Else
                    C1F17 = 0
                    Button33.BackColor = Color.LightSteelBlue
                End If
                SerialPort1.Write("<F " & NumericUpDown2.Value & " " & NumericUpDown1.Value & " " & C1F17 & ">")
                DataGridView5.Rows(Convert.ToInt32(NumericUpDown2.Value)).Cells(19).Value = C1F17
            Case 18
                If C1F18 = 0 Then
                    C1F18 = 1
                    Button33.BackColor = Color.RoyalBlue
                Else
                    C1F18 = 0
                    Button33.BackColor = Color.LightSteelBlue
                End If
                SerialPort1.Write("<F " & NumericUpDown2.Value & " " & NumericUpDown1.Value & " " & C1F18 & ">")
                ' Flag 18 goes to column 20, and the pattern continues unchanged through flag 28.
                DataGridView5.Rows(Convert.ToInt32(NumericUpDown2.Value)).Cells(20).Value = C1F18
            Case 19
                If C1F19 = 0 Then
                    C1F19 = 1
                    Button33.BackColor = Color.RoyalBlue
                Else
                    C1F19 = 0
                    Button33.BackColor = Color.LightSteelBlue
                End If
                SerialPort1.Write("<F " & NumericUpDown2.Value & " " & NumericUpDown1.Value & " " & C1F19 & ">")
                DataGridView5.Rows(Convert.ToInt32(NumericUpDown2.Value)).Cells(21).Value = C1F19
            Case 20
                If C1F20 = 0 Then
                    C1F20 = 1
                    Button33.BackColor = Color.RoyalBlue
                Else
                    C1F20 = 0
                    Button33.BackColor = Color.LightSteelBlue
                End If
                SerialPort1.Write("<F " & NumericUpDown2.Value & " " & NumericUpDown1.Value & " " & C1F20 & ">")
                DataGridView5.Rows(Convert.ToInt32(NumericUpDown2.Value)).Cells(22).Value = C1F20
            Case 21
                If C1F21 = 0 Then
                    C1F21 = 1
                    Button33.BackColor = Color.RoyalBlue
                Else
                    C1F21 = 0
                    Button33.BackColor = Color.LightSteelBlue
                End If
                SerialPort1.Write("<F " & NumericUpDown2.Value & " " & NumericUpDown1.Value & " " & C1F21 & ">")
                DataGridView5.Rows(Convert.ToInt32(NumericUpDown2.Value)).Cells(23).Value = C1F21
            Case 22
                If C1F22 = 0 Then
                    C1F22 = 1
                    Button33.BackColor = Color.RoyalBlue
                Else
                    C1F22 = 0
                    Button33.BackColor = Color.LightSteelBlue
                End If
                SerialPort1.Write("<F " & NumericUpDown2.Value & " " & NumericUpDown1.Value & " " & C1F22 & ">")
                DataGridView5.Rows(Convert.ToInt32(NumericUpDown2.Value)).Cells(24).Value = C1F22
            Case 23
                If C1F23 = 0 Then
                    C1F23 = 1
                    Button33.BackColor = Color.RoyalBlue
                Else
                    C1F23 = 0
                    Button33.BackColor = Color.LightSteelBlue
                End If
                SerialPort1.Write("<F " & NumericUpDown2.Value & " " & NumericUpDown1.Value & " " & C1F23 & ">")
                DataGridView5.Rows(Convert.ToInt32(NumericUpDown2.Value)).Cells(25).Value = C1F23
            Case 24
                If C1F24 = 0 Then
                    C1F24 = 1
                    Button33.BackColor = Color.RoyalBlue
                Else
                    C1F24 = 0
                    Button33.BackColor = Color.LightSteelBlue
                End If
                SerialPort1.Write("<F " & NumericUpDown2.Value & " " & NumericUpDown1.Value & " " & C1F24 & ">")
                DataGridView5.Rows(Convert.ToInt32(NumericUpDown2.Value)).Cells(26).Value = C1F24
            Case 25
                If C1F25 = 0 Then
                    C1F25 = 1
                    Button33.BackColor = Color.RoyalBlue
                Else
                    C1F25 = 0
                    Button33.BackColor = Color.LightSteelBlue
                End If
                SerialPort1.Write("<F " & NumericUpDown2.Value & " " & NumericUpDown1.Value & " " & C1F25 & ">")
                DataGridView5.Rows(Convert.ToInt32(NumericUpDown2.Value)).Cells(27).Value = C1F25
            Case 26
                If C1F26 = 0 Then
                    C1F26 = 1
                    Button33.BackColor = Color.RoyalBlue
                Else
                    C1F26 = 0
                    Button33.BackColor = Color.LightSteelBlue
                End If
                SerialPort1.Write("<F " & NumericUpDown2.Value & " " & NumericUpDown1.Value & " " & C1F26 & ">")
                DataGridView5.Rows(Convert.ToInt32(NumericUpDown2.Value)).Cells(28).Value = C1F26
            Case 27
                If C1F27 = 0 Then
                    C1F27 = 1
                    Button33.BackColor = Color.RoyalBlue
                Else
                    C1F27 = 0
                    Button33.BackColor = Color.LightSteelBlue
                End If
                SerialPort1.Write("<F " & NumericUpDown2.Value & " " & NumericUpDown1.Value & " " & C1F27 & ">")
                DataGridView5.Rows(Convert.ToInt32(NumericUpDown2.Value)).Cells(29).Value = C1F27
            Case 28
                If C1F28 = 0 Then
                    C1F28 = 1
                    Button33.BackColor = Color.RoyalBlue
                Else
                    C1F28 = 0
                    Button33.BackColor = Color.LightSteelBlue
                End If
                SerialPort1.Write("<F " & NumericUpDown2.Value & " " & NumericUpDown1.Value & " " & C1F28 & ">")
                ' This is the last arm: flag 28 goes to column 30, the highest column any handler
                ' in this file writes.
                DataGridView5.Rows(Convert.ToInt32(NumericUpDown2.Value)).Cells(30).Value = C1F28
        End Select
    End Sub

    ''' <summary>
    ''' Sends "&lt;!&gt;" over SerialPort1 before touching any control, then zeroes TrackBar2 with
    ''' TextBox12 and TrackBar13 with TextBox4, and finally writes 0 into grid column 0. The C1F
    ''' flags and the flag columns are left as they are, so the next flag click still toggles from
    ''' its previous state.
    ''' </summary>
    Private Sub Button41_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button41.Click
        SerialPort1.Write("<!>")
        TrackBar2.Value = 0
        ' Assigning the Integer 0 to Text relies on implicit conversion to the string "0";
        ' TextBox4 below gets the same treatment.
        TextBox12.Text = 0
        TrackBar13.Value = 0
        TextBox4.Text = 0

        ' The loop bounds are fixed at 0 and 10000 inclusive, so it visits 10001 row indexes
        ' regardless of how many rows DataGridView5 holds.
        For i = 0 To 10000
            DataGridView5.Rows(i).Cells(0).Value = 0
        Next


    End Sub


End Class
