Imports System.Reflection
Imports Microsoft.Win32

''' <summary>Verbinden met de centrale (de stand-in): vanzelf bij het opstarten en met de knoppen op Panel1.</summary>
Public Class VerbindingTests
    <Fact>
    Public Sub VerbindtBijHetOpstartenEnStuurtDeSnelheidVanController1()
        ' The Centrale is disposed only after the UI work has finished, so Ontvangen can be read
        ' after the window has closed.
        Using centrale As New Centrale()
            OpUi(Sub()
                     Dim venster = Programma.Start()
                     ' When a Centrale is present at start-up, Label3 stays hidden; the other
                     ' tests expect it to be visible when none is present.
                     Assert.False(venster.Label3.Visible)
                     venster.TrackBar2.Value = 40
                     ' Setting Value alone does not raise Scroll, so the protected OnScroll is
                     ' invoked through reflection, just as a user drag would do.
                     GetType(TrackBar).GetMethod("OnScroll", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(venster.TrackBar2, {EventArgs.Empty})
                     venster.Close()
                 End Sub)
            ' The 40 in the second message is the TrackBar2 value set above.
            Assert.Equal({"<s>", "<t 1 3 40 0>"}, centrale.Ontvangen())
        End Using
    End Sub

    <Fact>
    Public Sub VerbindingsschermVraagtEerstEenApparaatEnVerbindtDanMetDeKeuze()
        OpUi(Sub()
                 Dim venster = Programma.Start()
                 Assert.True(venster.Label3.Visible)
                 ' Panel8 is made visible first, so the test can show that the menu item hides it
                 ' when it shows Panel1.
                 venster.Panel8.Visible = True
                 venster.VerbindingToolStripMenuItem.PerformClick()
                 Assert.True(venster.Panel1.Visible)
                 Assert.False(venster.Panel8.Visible)
                 Dim melding As String = Nothing
                 ' PerformClick below blocks while a modal dialog is open; this timer ticks on the
                 ' UI thread, records the title and control texts of any other open form, and
                 ' closes it.
                 Dim sluiter As New Timer With {.Interval = 100, .Enabled = True}
                 AddHandler sluiter.Tick, Sub()
                                              For Each scherm In Application.OpenForms.Cast(Of Form)().Where(Function(f) f IsNot venster).ToList()
                                                  melding = scherm.Text & ": " & String.Join(" ", scherm.Controls.Cast(Of Control)().Select(Function(c) c.Text))
                                                  scherm.Close()
                                              Next
                                          End Sub
                 venster.Button10.PerformClick()
                 sluiter.Dispose()
                 Assert.StartsWith("BelreVel: ", melding)
                 Assert.True(venster.Label3.Visible)
                 Assert.False(venster.SerialPort1.IsOpen)
                 Using centrale As New Centrale()
                     ' Button6 fills ComboBox1 with the detected ports; the first entry must match
                     ' this format.
                     venster.Button6.PerformClick()
                     Assert.Matches("ttyCH340 USB-SERIAL CH340 \(.*ttyCH340\)", venster.ComboBox1.Items(0).ToString())
                     venster.ComboBox1.SelectedIndex = 0
                     venster.Button10.PerformClick()
                     Assert.False(venster.Label3.Visible)
                     venster.Close()
                     ' Connecting through the button sends only "<s>".
                     Assert.Equal({"<s>"}, centrale.Ontvangen())
                 End Using
             End Sub)
    End Sub
    <Fact>
    Public Sub StartOnverbondenAlsDeCH340UitgeplugdIs()
        ' Windows houdt een eerder geziene CH340 in Enum\USB; aanwezig is hij pas met zijn poort in SERIALCOMM.
        Dim sleutel = "SYSTEM\CurrentControlSet\Enum\USB\VID_1A86&PID_7523\uitgeplugd"
        ' The device gets a FriendlyName and PortName under Enum\USB but no SERIALCOMM entry.
        Using apparaat = Registry.LocalMachine.CreateSubKey(sleutel), parameters = apparaat.CreateSubKey("Device Parameters")
            apparaat.SetValue("FriendlyName", "USB-SERIAL CH340 (COM3)")
            parameters.SetValue("PortName", "/dev/ttyCH340-uitgeplugd")
            apparaat.Flush() : parameters.Flush()
        End Using
        Try
            OpUi(Sub()
                     Dim venster = Programma.Start()
                     Assert.True(venster.Label3.Visible)
                     venster.Button6.PerformClick()
                     Assert.Empty(venster.ComboBox1.Items)
                     venster.Close()
                 End Sub)
        Finally
            ' This runs in Finally, so the key is removed even when an assertion fails.
            Registry.LocalMachine.DeleteSubKeyTree(sleutel)
        End Try
    End Sub
End Class
