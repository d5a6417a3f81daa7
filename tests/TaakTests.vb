''' <summary>Functies en stop van controller 1, wisseldecoder, opslaan, schrijfreeksen.</summary>
Public Class TaakTests
    ''' <summary>
    ''' Sets the second loc to address 4 with NumericUpDown23 and Button81. Moving TrackBar2 to 10
    ''' must then send the same speed to address 4 and address 3. Button28 must then send speed 0,
    ''' with 1 as the last field, to both addresses.
    ''' </summary>
    <Fact>
    Public Sub DubbeltractieGeeftSnelheidEnRichtingVanController1AanDeTweedeLoc()
        Using centrale As New Centrale()
            OpUi(Sub()
                     Dim venster = Programma.Start()
                     venster.NumericUpDown23.Value = 4
                     venster.Button81.PerformClick()
                     Schuif(venster.TrackBar2, 10)
                     Wacht(700)
                     ' Ontvangen() is reversed and cut to two entries, so the newest command comes
                     ' first: the command for address 4 is expected to follow the one for address
                     ' 3.
                     Assert.Equal({"<t 1 4 10 0>", "<t 1 3 10 0>"}, centrale.Ontvangen().AsEnumerable().Reverse().Take(2))
                     venster.Button28.PerformClick()
                     Wacht(700)
                     Assert.Equal({"<t 1 4 0 1>", "<t 1 3 0 1>"}, centrale.Ontvangen().AsEnumerable().Reverse().Take(2))
                     venster.Close()
                 End Sub)
        End Using
    End Sub

    ''' <summary>
    ''' Checks that controller 1 keeps its speed and functions per address. At address 3, speed 40
    ''' and functions 0 and 12 are set. Address 5 shows speed 0 and light steel blue buttons.
    ''' Returning to 3 brings back 40 and royal blue. Button41 zeroes both sliders and both text
    ''' boxes.
    ''' </summary>
    <Fact>
    Public Sub Controller1BewaartFunctiesPerAdresEnStopZetDeSnelhedenOp0()
        Using centrale As New Centrale()
            OpUi(Sub()
                     Dim venster = Programma.Start()
                     ' Changes the controller 1 address and waits 100 ms after each change before
                     ' the next step reads the controls.
                     Dim adres = Sub(waarde As Integer)
                                     venster.NumericUpDown2.Value = waarde
                                     Wacht(100)
                                 End Sub
                     Schuif(venster.TrackBar2, 40)
                     Schuif(venster.TrackBar13, 20)
                     venster.Button29.PerformClick()
                     venster.NumericUpDown1.Value = 12
                     venster.Button33.PerformClick()
                     venster.NumericUpDown1.Value = 8
                     adres(5)
                     venster.NumericUpDown1.Value = 12
                     Assert.Equal({0, Color.LightSteelBlue, Color.LightSteelBlue}, {venster.TrackBar2.Value, venster.Button29.BackColor, venster.Button33.BackColor})
                     adres(3)
                     Assert.Equal({40, Color.RoyalBlue, Color.RoyalBlue}, {venster.TrackBar2.Value, venster.Button29.BackColor, venster.Button33.BackColor})

                     venster.Button41.PerformClick()
                     Assert.Equal({0, 0}, {venster.TrackBar2.Value, venster.TrackBar13.Value})
                     Assert.Equal({"0", "0"}, {venster.TextBox12.Text, venster.TextBox4.Text})
                     adres(5)
                     adres(3)
                     ' After the stop, address 3 must still read speed 0 after switching away and
                     ' back, so the stop also overwrote the stored value.
                     Assert.Equal(0, venster.TrackBar2.Value)
                     venster.Close()
                 End Sub)
            ' Compared after the form closes and in exact order, so switching between addresses 3
            ' and 5 must send no commands. Only the two throttle commands, functions 0 and 12 for
            ' address 3, and the final <!> may follow <s>.
            Assert.Equal({"<s>", "<t 1 3 40 0>", "<t 1 4 20 0>", "<F 3 0 1>", "<F 3 12 1>", "<!>"}, centrale.Ontvangen())
        End Using
    End Sub

    ''' <summary>
    ''' Shows Panel7, sets NumericUpDown25 to 3 and presses Button62; only the newest logged command
    ''' is checked.
    ''' </summary>
    <Fact>
    Public Sub WisseldecoderStuurtHetAdresVanZijnUitgang()
        Using centrale As New Centrale()
            OpUi(Sub()
                     Dim venster = Programma.Start()
                     venster.Panel7.Visible = True
                     venster.NumericUpDown25.Value = 3
                     venster.Button62.PerformClick()
                     venster.Close()
                 End Sub)
            Assert.Equal("<a 13 0>", centrale.Ontvangen().Last())
        End Using
    End Sub

    ''' <summary>
    ''' Runs two write sequences, each started with Button22 or Button148 and a value in a
    ''' NumericUpDown. Timer9 and Timer17 are set to 100 ms. WachtTot then waits until the start
    ''' button is enabled again before the next step.
    ''' </summary>
    <Fact>
    Public Sub SchrijfreeksenVanNS679EnWUBOSturenHunCVs()
        Using centrale As New Centrale()
            OpUi(Sub()
                     Dim venster = Programma.Start()
                     venster.Panel6.Visible = True
                     venster.Button22.PerformClick()
                     venster.NumericUpDown19.Value = 70
                     venster.Timer9.Interval = 100
                     venster.Button20.PerformClick()
                     Assert.True(WachtTot(Function() venster.Button20.Enabled))
                     venster.Panel6.Visible = False
                     venster.Panel14.Visible = True
                     venster.Button148.PerformClick()
                     venster.NumericUpDown38.Value = 130
                     venster.Timer17.Interval = 100
                     venster.Button132.PerformClick()
                     Assert.True(WachtTot(Function() venster.Button132.Enabled))
                     venster.Close()
                 End Sub)
            ' Only commands that start with <W are compared, in exact order: seven from the first
            ' sequence and eight from the second, each ending with CV 33 and CV 34.
            Assert.Equal({"<W 9 1>", "<W 1 6>", "<W 2 15>", "<W 3 15>", "<W 4 15>", "<W 33 2>", "<W 34 10>",
                          "<W 9 2>", "<W 1 2>", "<W 3 15>", "<W 4 15>", "<W 5 15>", "<W 6 15>", "<W 33 2>", "<W 34 8>"},
                         centrale.Ontvangen().Where(Function(opdracht) opdracht.StartsWith("<W")))
        End Using
    End Sub

    ''' <summary>
    ''' Saves a new loc named Testloc with 1234 through the loc manager. The file must then have 200
    ''' lines, with the new loc on the second line and empty trailing fields. After that, the fourth
    ''' field of the first line of aspecten.txt must hold the name typed in TextBox55.
    ''' </summary>
    <Fact>
    Public Sub LocsEnAspectnamenOpslaanHerschrijftHunBestand()
        OpUi(Sub()
                 Dim venster = Programma.Start()
                 venster.LocsBeherenToolStripMenuItem.PerformClick()
                 venster.Button94.PerformClick()
                 venster.TextBox3.Text = "Testloc"
                 venster.TextBox5.Text = "1234"
                 venster.Button93.PerformClick()
                 Dim locs = File.ReadAllLines("tractiematerieel.txt")
                 Assert.Equal({200, "Testloc;1234;;"}, {locs.Length, locs(1)})
                 venster.SeinAspectenNamenToolStripMenuItem.PerformClick()
                 venster.TextBox55.Text = "Testbeeld"
                 venster.Button5.PerformClick()
                 Assert.Equal("Testbeeld", File.ReadAllLines("aspecten.txt")(0).Split(";"c)(3))
                 venster.Close()
             End Sub)
    End Sub

    ''' <summary>
    ''' Both files are deleted after the form has started, so saving must create them again. The
    ''' DCC28 menu item must write 28 followed by empty fields on the third line.
    ''' </summary>
    <Fact>
    Public Sub DCC28EnPendelOpslaanSchrijvenOokEenVerdwenenBestand()
        Using centrale As New Centrale()
            OpUi(Sub()
                     Dim venster = Programma.Start()
                     File.Delete("instellingen.txt")
                     venster.DCC28ToolStripMenuItem.PerformClick()
                     Assert.Equal("28;;;;;;;;;;;", File.ReadAllLines("instellingen.txt")(2))
                     File.Delete("pendel.txt")
                     venster.Panel13.Visible = True
                     venster.Button140.PerformClick()
                     ' TrimEnd drops the trailing line break, so EndsWith checks the last field
                     ' written.
                     Assert.EndsWith(";1 Spoor;", File.ReadAllText("pendel.txt").TrimEnd())
                     venster.Close()
                 End Sub)
        End Using
    End Sub
End Class
