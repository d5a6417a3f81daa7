' Toggles on/off flags for numbered functions of the item chosen in NumericUpDown23, and sends
' each change both to a serial link and to a grid. Functions 1 to 7 each have their own button,
' while Button86 serves functions 8 to 28, chosen through NumericUpDown24. Each handler flips one
' class-level flag between 0 and 1 and recolours its button, RoyalBlue for 1 and LightSteelBlue
' for 0. It then writes an "<F item function state>" message to SerialPort1. Last, it stores the
' new state in DataGridView5, in the row indexed by the NumericUpDown23 value and the column two
' past the function number. The flags are class fields rather than per-item values, so one flag
' keeps its state when NumericUpDown23 moves to another item.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form


    '[Conv F]

    Private Sub Button85_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button85.Click
        ' Function 1 toggle. The test is against 1, so any value other than 1, including 0,
        ' becomes 1, and only 1 becomes 0.
        If C2F1 = 1 Then
            Button85.BackColor = Color.LightSteelBlue
            C2F1 = 0
        Else
            Button85.BackColor = Color.RoyalBlue
            C2F1 = 1
        End If
        ' The message is built by string concatenation, so with NumericUpDown23 at 3 and C2F1 just
        ' set to 1 the port receives "<F 3 1 1>". The write runs after the flag and colour change,
        ' so if it throws, the flag and button already show the new state but the grid cell is
        ' left unchanged.
        SerialPort1.Write("<F " & NumericUpDown23.Value & " 1 " & C2F1 & ">")
        ' The NumericUpDown23 value doubles as the row index, converted from Decimal by
        ' Convert.ToInt32. A value at or past the grid's row count raises an exception here, after
        ' the message has already gone out. Column 3 holds function 1, following the rule column =
        ' function + 2.
        DataGridView5.Rows(Convert.ToInt32(NumericUpDown23.Value)).Cells(3).Value = C2F1
    End Sub

    ''' <summary>
    ''' Function 2 toggle. It follows the same order as Button85: flag, colour, serial message, grid
    ''' cell.
    ''' </summary>
    Private Sub Button89_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button89.Click
        ' Flips C2F2 with the same test against 1, so a value other than 0 or 1 ends up as 1.
        If C2F2 = 1 Then
            Button89.BackColor = Color.LightSteelBlue
            C2F2 = 0
        Else
            Button89.BackColor = Color.RoyalBlue
            C2F2 = 1
        End If
        ' With item 3 and the flag turned off, the text sent is "<F 3 2 0>".
        SerialPort1.Write("<F " & NumericUpDown23.Value & " 2 " & C2F2 & ">")
        ' Function 2 maps to column 4 (2 + 2).
        DataGridView5.Rows(Convert.ToInt32(NumericUpDown23.Value)).Cells(4).Value = C2F2
    End Sub

    ''' <summary>
    ''' Function 3 toggle, same pattern, writing to column 5.
    ''' </summary>
    Private Sub Button84_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button84.Click
        If C2F3 = 1 Then
            Button84.BackColor = Color.LightSteelBlue
            C2F3 = 0
        Else
            Button84.BackColor = Color.RoyalBlue
            C2F3 = 1
        End If
        ' With item 1 and the flag turned on, this sends "<F 1 3 1>".
        SerialPort1.Write("<F " & NumericUpDown23.Value & " 3 " & C2F3 & ">")
        DataGridView5.Rows(Convert.ToInt32(NumericUpDown23.Value)).Cells(5).Value = C2F3
    End Sub

    ''' <summary>
    ''' Function 4 toggle; its state lands in column 6.
    ''' </summary>
    Private Sub Button88_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button88.Click
        If C2F4 = 1 Then
            Button88.BackColor = Color.LightSteelBlue
            C2F4 = 0
        Else
            Button88.BackColor = Color.RoyalBlue
            C2F4 = 1
        End If
        SerialPort1.Write("<F " & NumericUpDown23.Value & " 4 " & C2F4 & ">")
        DataGridView5.Rows(Convert.ToInt32(NumericUpDown23.Value)).Cells(6).Value = C2F4
    End Sub

    ''' <summary>
    ''' Function 5 toggle; its state lands in column 7.
    ''' </summary>
    Private Sub Button83_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button83.Click
        If C2F5 = 1 Then
            Button83.BackColor = Color.LightSteelBlue
            C2F5 = 0
        Else
            Button83.BackColor = Color.RoyalBlue
            C2F5 = 1
        End If
        SerialPort1.Write("<F " & NumericUpDown23.Value & " 5 " & C2F5 & ">")
        DataGridView5.Rows(Convert.ToInt32(NumericUpDown23.Value)).Cells(7).Value = C2F5
    End Sub

    ''' <summary>
    ''' Function 6 toggle; its state lands in column 8.
    ''' </summary>
    Private Sub Button87_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button87.Click
        If C2F6 = 1 Then
            Button87.BackColor = Color.LightSteelBlue
            C2F6 = 0
        Else
            Button87.BackColor = Color.RoyalBlue
            C2F6 = 1
        End If
        SerialPort1.Write("<F " & NumericUpDown23.Value & " 6 " & C2F6 & ">")
        DataGridView5.Rows(Convert.ToInt32(NumericUpDown23.Value)).Cells(8).Value = C2F6
    End Sub

    ''' <summary>
    ''' Function 7 toggle, the last function with a button of its own; its state lands in column 9.
    ''' </summary>
    Private Sub Button82_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button82.Click
        If C2F7 = 1 Then
            Button82.BackColor = Color.LightSteelBlue
            C2F7 = 0
        Else
            Button82.BackColor = Color.RoyalBlue
            C2F7 = 1
        End If
        ' With item 4 and the flag turned on, this sends "<F 4 7 1>".
        SerialPort1.Write("<F " & NumericUpDown23.Value & " 7 " & C2F7 & ">")
        DataGridView5.Rows(Convert.ToInt32(NumericUpDown23.Value)).Cells(9).Value = C2F7
    End Sub

    ''' <summary>
    ''' Shared handler for functions 8 to 28. NumericUpDown24 chooses which flag is toggled, so one
    ''' button serves 21 functions.
    ''' </summary>
    Private Sub Button86_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button86.Click
        ' The Decimal value is matched against integer Case labels. A value outside 8 to 28
        ' matches no Case, and with no Case Else the click then changes no flag, colour, port
        ' output or grid cell.
        Select Case NumericUpDown24.Value
            Case 8
                ' Here the test is against 0, not 1, so a value other than 0 or 1 flips to 0, the
                ' opposite of the handlers for functions 1 to 7.
                If C2F8 = 0 Then
                    C2F8 = 1
                    ' Button86's colour is set only from the flag toggled by this click, so it
                    ' reflects whichever function NumericUpDown24 selected at that moment.
                    Button86.BackColor = Color.RoyalBlue
                Else
                    C2F8 = 0
                    Button86.BackColor = Color.LightSteelBlue
                End If
                ' Unlike the fixed handlers, the function number in the message comes from
                ' NumericUpDown24 itself. With item 5, function 8 and the flag now 1, the text is
                ' "<F 5 8 1>".
                SerialPort1.Write("<F " & NumericUpDown23.Value & " " & NumericUpDown24.Value & " " & C2F8 & ">")
                ' Column 10 for function 8 continues the column = function + 2 rule used by
                ' functions 1 to 7.
                DataGridView5.Rows(Convert.ToInt32(NumericUpDown23.Value)).Cells(10).Value = C2F8
            Case 9
                If C2F9 = 0 Then
                    C2F9 = 1
                    Button86.BackColor = Color.RoyalBlue
                Else
                    C2F9 = 0
                    Button86.BackColor = Color.LightSteelBlue
                End If
                SerialPort1.Write("<F " & NumericUpDown23.Value & " " & NumericUpDown24.Value & " " & C2F9 & ">")
                ' Function 9 goes to column 11.
                DataGridView5.Rows(Convert.ToInt32(NumericUpDown23.Value)).Cells(11).Value = C2F9
            Case 10
                If C2F10 = 0 Then
                    C2F10 = 1
                    Button86.BackColor = Color.RoyalBlue
                Else
                    C2F10 = 0
                    Button86.BackColor = Color.LightSteelBlue
                End If
                SerialPort1.Write("<F " & NumericUpDown23.Value & " " & NumericUpDown24.Value & " " & C2F10 & ">")
                DataGridView5.Rows(Convert.ToInt32(NumericUpDown23.Value)).Cells(12).Value = C2F10
            Case 11
                If C2F11 = 0 Then
                    C2F11 = 1
                    Button86.BackColor = Color.RoyalBlue
                Else
                    C2F11 = 0
                    Button86.BackColor = Color.LightSteelBlue
                End If
                SerialPort1.Write("<F " & NumericUpDown23.Value & " " & NumericUpDown24.Value & " " & C2F11 & ">")
                DataGridView5.Rows(Convert.ToInt32(NumericUpDown23.Value)).Cells(13).Value = C2F11
            Case 12
                If C2F12 = 0 Then
                    C2F12 = 1
                    Button86.BackColor = Color.RoyalBlue
                Else
                    C2F12 = 0
                    Button86.BackColor = Color.LightSteelBlue
                End If
                SerialPort1.Write("<F " & NumericUpDown23.Value & " " & NumericUpDown24.Value & " " & C2F12 & ">")
                ' Function 12 goes to column 14.
                DataGridView5.Rows(Convert.ToInt32(NumericUpDown23.Value)).Cells(14).Value = C2F12
            Case 13
                If C2F13 = 0 Then
                    C2F13 = 1
                    Button86.BackColor = Color.RoyalBlue
                Else
                    C2F13 = 0
                    Button86.BackColor = Color.LightSteelBlue
                End If
                ' With item 2 and the flag turned off, this sends "<F 2 13 0>".
                SerialPort1.Write("<F " & NumericUpDown23.Value & " " & NumericUpDown24.Value & " " & C2F13 & ">")
                DataGridView5.Rows(Convert.ToInt32(NumericUpDown23.Value)).Cells(15).Value = C2F13
            Case 14
                If C2F14 = 0 Then
                    C2F14 = 1
                    Button86.BackColor = Color.RoyalBlue
                Else
                    C2F14 = 0
                    Button86.BackColor = Color.LightSteelBlue
                End If
                SerialPort1.Write("<F " & NumericUpDown23.Value & " " & NumericUpDown24.Value & " " & C2F14 & ">")
                DataGridView5.Rows(Convert.ToInt32(NumericUpDown23.Value)).Cells(16).Value = C2F14
            Case 15
                If C2F15 = 0 Then
                    C2F15 = 1
                    Button86.BackColor = Color.RoyalBlue
                Else
                    C2F15 = 0
                    Button86.BackColor = Color.LightSteelBlue
                End If
                SerialPort1.Write("<F " & NumericUpDown23.Value & " " & NumericUpDown24.Value & " " & C2F15 & ">")
                DataGridView5.Rows(Convert.ToInt32(NumericUpDown23.Value)).Cells(17).Value = C2F15
            Case 16
                If C2F16 = 0 Then
                    C2F16 = 1
                    Button86.BackColor = Color.RoyalBlue
                Else
                    C2F16 = 0
                    Button86.BackColor = Color.LightSteelBlue
                End If
                SerialPort1.Write("<F " & NumericUpDown23.Value & " " & NumericUpDown24.Value & " " & C2F16 & ">")
                ' Function 16 goes to column 18.
                DataGridView5.Rows(Convert.ToInt32(NumericUpDown23.Value)).Cells(18).Value = C2F16
            Case 17
                If C2F17 = 0 Then
                    C2F17 = 1
                    Button86.BackColor = Color.RoyalBlue
                Else
                    C2F17 = 0
                    Button86.BackColor = Color.LightSteelBlue
                End If
                ' With item 6 and the flag turned on, this sends "<F 6 17 1>".
                SerialPort1.Write("<F " & NumericUpDown23.Value & " " & NumericUpDown24.Value & " " & C2F17 & ">")
                DataGridView5.Rows(Convert.ToInt32(NumericUpDown23.Value)).Cells(19).Value = C2F17
            Case 18
                If C2F18 = 0 Then
                    C2F18 = 1
                    Button86.BackColor = Color.RoyalBlue
                Else
                    C2F18 = 0
                    Button86.BackColor = Color.LightSteelBlue
                End If
                SerialPort1.Write("<F " & NumericUpDown23.Value & " " & NumericUpDown24.Value & " " & C2F18 & ">")
                DataGridView5.Rows(Convert.ToInt32(NumericUpDown23.Value)).Cells(20).Value = C2F18
            Case 19
                If C2F19 = 0 Then
                    C2F19 = 1
                    Button86.BackColor = Color.RoyalBlue
                Else
                    C2F19 = 0
                    Button86.BackColor = Color.LightSteelBlue
                End If
                SerialPort1.Write("<F " & NumericUpDown23.Value & " " & NumericUpDown24.Value & " " & C2F19 & ">")
                DataGridView5.Rows(Convert.ToInt32(NumericUpDown23.Value)).Cells(21).Value = C2F19
            Case 20
                If C2F20 = 0 Then
                    C2F20 = 1
                    Button86.BackColor = Color.RoyalBlue
                Else
                    C2F20 = 0
                    Button86.BackColor = Color.LightSteelBlue
                End If
                SerialPort1.Write("<F " & NumericUpDown23.Value & " " & NumericUpDown24.Value & " " & C2F20 & ">")
                ' Function 20 goes to column 22.
                DataGridView5.Rows(Convert.ToInt32(NumericUpDown23.Value)).Cells(22).Value = C2F20
            Case 21
                If C2F21 = 0 Then
                    C2F21 = 1
                    Button86.BackColor = Color.RoyalBlue
                Else
                    C2F21 = 0
                    Button86.BackColor = Color.LightSteelBlue
                End If
                ' With item 1 and the flag turned on, this sends "<F 1 21 1>".
                SerialPort1.Write("<F " & NumericUpDown23.Value & " " & NumericUpDown24.Value & " " & C2F21 & ">")
                DataGridView5.Rows(Convert.ToInt32(NumericUpDown23.Value)).Cells(23).Value = C2F21
            Case 22
                If C2F22 = 0 Then
                    C2F22 = 1
                    Button86.BackColor = Color.RoyalBlue
                Else
                    C2F22 = 0
                    Button86.BackColor = Color.LightSteelBlue
                End If
                SerialPort1.Write("<F " & NumericUpDown23.Value & " " & NumericUpDown24.Value & " " & C2F22 & ">")
                DataGridView5.Rows(Convert.ToInt32(NumericUpDown23.Value)).Cells(24).Value = C2F22
            Case 23
                If C2F23 = 0 Then
                    C2F23 = 1
                    Button86.BackColor = Color.RoyalBlue
                Else
                    C2F23 = 0
                    Button86.BackColor = Color.LightSteelBlue
                End If
                SerialPort1.Write("<F " & NumericUpDown23.Value & " " & NumericUpDown24.Value & " " & C2F23 & ">")
                DataGridView5.Rows(Convert.ToInt32(NumericUpDown23.Value)).Cells(25).Value = C2F23
            Case 24
                If C2F24 = 0 Then
                    C2F24 = 1
                    Button86.BackColor = Color.RoyalBlue
                Else
                    C2F24 = 0
                    Button86.BackColor = Color.LightSteelBlue
                End If
                SerialPort1.Write("<F " & NumericUpDown23.Value & " " & NumericUpDown24.Value & " " & C2F24 & ">")
                ' Function 24 goes to column 26.
                DataGridView5.Rows(Convert.ToInt32(NumericUpDown23.Value)).Cells(26).Value = C2F24
            Case 25
                If C2F25 = 0 Then
                    C2F25 = 1
                    Button86.BackColor = Color.RoyalBlue
                Else
                    C2F25 = 0
                    Button86.BackColor = Color.LightSteelBlue
                End If
                ' With item 7 and the flag turned off, this sends "<F 7 25 0>".
                SerialPort1.Write("<F " & NumericUpDown23.Value & " " & NumericUpDown24.Value & " " & C2F25 & ">")
                DataGridView5.Rows(Convert.ToInt32(NumericUpDown23.Value)).Cells(27).Value = C2F25
            Case 26
                If C2F26 = 0 Then
                    C2F26 = 1
                    Button86.BackColor = Color.RoyalBlue
                Else
                    C2F26 = 0
                    Button86.BackColor = Color.LightSteelBlue
                End If
                SerialPort1.Write("<F " & NumericUpDown23.Value & " " & NumericUpDown24.Value & " " & C2F26 & ">")
                DataGridView5.Rows(Convert.ToInt32(NumericUpDown23.Value)).Cells(28).Value = C2F26
            Case 27
                If C2F27 = 0 Then
                    C2F27 = 1
                    Button86.BackColor = Color.RoyalBlue
                Else
                    C2F27 = 0
                    Button86.BackColor = Color.LightSteelBlue
                End If
                SerialPort1.Write("<F " & NumericUpDown23.Value & " " & NumericUpDown24.Value & " " & C2F27 & ">")
                DataGridView5.Rows(Convert.ToInt32(NumericUpDown23.Value)).Cells(29).Value = C2F27
            ' Function 28, the highest value with a branch. Its toggle also tests against 0, like
            ' the other branches of this handler.
            Case 28
                If C2F28 = 0 Then
                    C2F28 = 1
                    Button86.BackColor = Color.RoyalBlue
                Else
                    C2F28 = 0
                    Button86.BackColor = Color.LightSteelBlue
                End If
                ' With item 2 and the flag turned off, this sends "<F 2 28 0>".
                SerialPort1.Write("<F " & NumericUpDown23.Value & " " & NumericUpDown24.Value & " " & C2F28 & ">")
                ' Column 30 (28 + 2) is the highest grid column this code writes, so the grid
                ' needs at least 31 columns for this line to succeed.
                DataGridView5.Rows(Convert.ToInt32(NumericUpDown23.Value)).Cells(30).Value = C2F28

        End Select

    End Sub

End Class
