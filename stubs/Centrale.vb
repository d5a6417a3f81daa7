''' <summary>
''' Stand-in for the command station (the "centrale") at the far end of BelreVel's USB serial
''' line. socat gives a pty whose other end is this program's stdin/stdout. It speaks the text
''' protocol BelreVel writes, keeps the station's state, logs each command with its effect to
''' &lt;logmap&gt;/centrale.log, and announces itself as a plugged-in CH340 in the registry the
''' Windows way, under Enum\USB with its port in SERIALCOMM (removed again when it stops: end of
''' input or Ctrl-C/SIGINT).
''' Start: Centrale.exe &lt;poort&gt; &lt;logmap&gt; [software=1.0] [serienummer=1001] [decoder=geen] [cvN=W]…
''' Answers, one line each: &lt;i software serienummer&gt; to &lt;s&gt;; &lt;r cv waarde&gt; to &lt;R&gt; (CV1, the
''' loc address), &lt;R cv&gt;, &lt;W waarde&gt; (CV1) and &lt;W cv waarde&gt;, -1 when no decoder is on the
''' programming track (decoder=geen); &lt;n 0&gt; once a second while the file &lt;logmap&gt;/netvoeding-uit
''' exists (supply cut).
''' </summary>
Module Centrale
    ReadOnly Instellingen As New Dictionary(Of String, String) From {{"software", "1.0"}, {"serienummer", "1001"}, {"decoder", "ja"}}
    ReadOnly CVs As New Dictionary(Of Integer, Integer) From {{1, 3}, {2, 3}, {3, 4}, {4, 3}, {5, 255}}   ' a new loc decoder
    ReadOnly Locs As New Dictionary(Of Integer, Integer())   ' adres → snelheid, richting, F0..F28
    ReadOnly Accessoires As New Dictionary(Of Integer, Integer)
    ReadOnly Uitgangen As New Dictionary(Of Integer, Integer)
    Dim Spanning As String = "uit"
    Dim Rijstappen As String = "128"
    Dim Logboek As StreamWriter
    Dim Uit As Stream
    Dim Sleutel As String
    Const SerialComm = "HARDWARE\DEVICEMAP\SERIALCOMM"
    ReadOnly Apparaatnaam As String = "\Device\CH340_" & Process.GetCurrentProcess().Id

    Sub Main(args As String())
        Dim Poort = args(0), Map = args(1)
        For Each Arg In args.Skip(2)
            Dim Deel = Arg.Split("="c)
            If Deel(0).StartsWith("cv") Then CVs(CInt(Deel(0).Substring(2))) = CInt(Deel(1)) Else Instellingen(Deel(0)) = Deel(1)
        Next
        Logboek = New StreamWriter(Path.Combine(Map, "centrale.log"), True) With {.AutoFlush = True}
        Uit = Console.OpenStandardOutput()
        Sleutel = "SYSTEM\CurrentControlSet\Enum\USB\VID_1A86&PID_7523\" & Process.GetCurrentProcess().Id
        Using Apparaat = Registry.LocalMachine.CreateSubKey(Sleutel), Parameters = Apparaat.CreateSubKey("Device Parameters")
            Apparaat.SetValue("FriendlyName", "USB-SERIAL CH340 (" & Poort & ")")
            Parameters.SetValue("PortName", Poort)
            Apparaat.Flush() : Parameters.Flush()
        End Using
        Using Poorten = Registry.LocalMachine.CreateSubKey(SerialComm)
            Poorten.SetValue(Apparaatnaam, Poort)
            Poorten.Flush()
        End Using
        AddHandler Console.CancelKeyPress, Sub() Stoppen()
        Dim Netvoeding As New Thread(Sub() BewaakNetvoeding(Path.Combine(Map, "netvoeding-uit"))) With {.IsBackground = True}
        Netvoeding.Start()
        Schrijf("gereed op " & Poort & " als USB-SERIAL CH340, software " & Instellingen("software") & ", S/N " & Instellingen("serienummer"))

        Dim Invoer = Console.OpenStandardInput()
        Dim Opdracht As String = ""
        Do
            Dim Teken = Invoer.ReadByte()
            If Teken < 0 Then Exit Do
            If Teken = AscW("<") Then Opdracht = ""
            Opdracht &= ChrW(Teken)
            If Teken = AscW(">") Then Schrijf(Opdracht & "  " & Verwerk(Opdracht.Trim("<"c, ">"c).Split({" "c}, StringSplitOptions.RemoveEmptyEntries)))
        Loop
        Stoppen()
    End Sub

    ''' <summary>Voert één opdracht uit op de toestand en geeft het effect als tekst.</summary>
    Function Verwerk(Deel As String()) As String
        Select Case Deel(0)
            Case "!"
                For Each Toestand In Locs.Values : Toestand(0) = 0 : Next
                Return "noodstop: alle locs snelheid 0"
            Case "0"
                Spanning = "uit"
                Return "spanning uit"
            Case "1"
                Spanning = If(Deel.Length > 1 AndAlso Deel(1) = "JOIN", "aan, hoofd- en programmeerspoor samen", "aan")
                Return "spanning " & Spanning
            Case "D"
                Rijstappen = Deel(1).Replace("SPEED", "")
                Return "rijstappen " & Rijstappen
            Case "t"
                Dim Loc = LocToestand(CInt(Deel(2)))
                Loc(0) = CInt(Deel(3)) : Loc(1) = CInt(Deel(4))
                Return "loc " & Deel(2) & ": snelheid " & Loc(0) & ", " & If(Loc(1) = 1, "vooruit", "achteruit")
            Case "F"
                LocToestand(CInt(Deel(1)))(2 + CInt(Deel(2))) = CInt(Deel(3))
                Return "loc " & Deel(1) & ": F" & Deel(2) & If(Deel(3) = "1", " aan", " uit")
            Case "a"
                Accessoires(CInt(Deel(1))) = CInt(Deel(2))
                Return "accessoire " & Deel(1) & ": stand " & Deel(2)
            Case "Z"
                Uitgangen(CInt(Deel(2))) = CInt(Deel(3))
                Return "uitgang " & Deel(2) & If(Deel(3) = "1", " aan", " uit")
            Case "s"
                Return "status → " & Antwoord("<i " & Instellingen("software") & " " & Instellingen("serienummer") & ">")
            Case "R"
                Dim Cv = If(Deel.Length > 1, CInt(Deel(1)), 1)
                Dim Waarde As Integer = 0
                CVs.TryGetValue(Cv, Waarde)
                Return "CV" & Cv & " lezen → " & Antwoord("<r " & Cv & " " & If(Instellingen("decoder") = "geen", -1, Waarde) & ">")
            Case "W"
                Dim Cv = If(Deel.Length > 2, CInt(Deel(1)), 1)
                If Instellingen("decoder") = "geen" Then Return "CV" & Cv & " schrijven, geen decoder → " & Antwoord("<r " & Cv & " -1>")
                CVs(Cv) = CInt(Deel(Deel.Length - 1))
                Return "CV" & Cv & " = " & CVs(Cv) & " → " & Antwoord("<r " & Cv & " " & CVs(Cv) & ">")
        End Select
        Return "onbekende opdracht, genegeerd"
    End Function

    Function LocToestand(Adres As Integer) As Integer()
        If Not Locs.ContainsKey(Adres) Then Locs(Adres) = New Integer(30) {}
        Return Locs(Adres)
    End Function

    ''' <summary>Stuurt een antwoord als één regel over de seriële lijn.</summary>
    Function Antwoord(Tekst As String) As String
        Dim Bytes = Text.Encoding.ASCII.GetBytes(Tekst & vbLf)
        SyncLock Uit
            Uit.Write(Bytes, 0, Bytes.Length)
            Uit.Flush()
        End SyncLock
        Return Tekst
    End Function

    ''' <summary>Zolang het bestand bestaat is de netvoeding weg: elke seconde een melding.</summary>
    Sub BewaakNetvoeding(Bestand As String)
        Dim Weg = False
        Do
            If File.Exists(Bestand) Then
                Schrijf("netvoeding weg → " & Antwoord("<n 0>"))
                Weg = True
            ElseIf Weg Then
                Schrijf("netvoeding terug")
                Weg = False
            End If
            Thread.Sleep(1000)
        Loop
    End Sub

    Sub Schrijf(Regel As String)
        SyncLock Logboek
            Logboek.WriteLine(Regel)
        End SyncLock
    End Sub

    Sub Stoppen()
        Registry.LocalMachine.DeleteSubKeyTree(Sleutel, False)
        Using Poorten = Registry.LocalMachine.OpenSubKey(SerialComm, True)
            Poorten.DeleteValue(Apparaatnaam, False)
            Poorten.Flush()
        End Using
        Schrijf("gestopt")
    End Sub
End Module
