Imports System.Threading

''' <summary>
''' Testhulp: de stand-in van de centrale (stubs/Centrale.vb) op een socat-pty, aangemeld als
''' CH340 in het Mono-register van de testrun (MONO_REGISTRY_PATH en LD_PRELOAD zet tests/run).
''' Map is de logmap van de stand-in (centrale.log; het bestand netvoeding-uit snijdt de voeding af).
''' </summary>
Public Class Centrale
    Implements IDisposable

    Public ReadOnly Map As String = Path.Combine(Path.GetTempPath(), "centrale-" & Guid.NewGuid().ToString("N"))
    Private ReadOnly Socat As Process

    ''' <summary>Start de stand-in met zijn startargumenten (bv. "decoder=geen cv2=7") en wacht tot hij klaar is.</summary>
    Public Sub New(Optional argumenten As String = "")
        Directory.CreateDirectory(Map)
        Dim standIn = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Centrale.exe")
        Dim poort = Path.Combine(Map, "ttyCH340")
        Socat = Process.Start(New ProcessStartInfo("socat", "pty,link=" & poort & ",raw,echo=0 ""EXEC:" & ("mono " & standIn & " " & poort & " " & Map & " " & argumenten).Trim() & """") With {.UseShellExecute = False})
        Assert.True(Wacht(Function() File.Exists(poort) AndAlso Logboek().Any(Function(regel) regel.StartsWith("gereed"))), "de stand-in start niet")
    End Sub

    ''' <summary>De opdrachten die de stand-in tot nu toe kreeg, op volgorde, bv. "&lt;t 1 3 40 1&gt;".</summary>
    Public Function Ontvangen() As List(Of String)
        Dim regels = Logboek()
        Do  ' tot de stand-in alles verwerkt heeft: 300 ms geen nieuwe regels
            Thread.Sleep(300)
            Dim vorige = regels.Count
            regels = Logboek()
            If regels.Count = vorige Then Exit Do
        Loop
        Return regels.Where(Function(regel) regel.StartsWith("<")).Select(Function(regel) regel.Substring(0, regel.IndexOf(">") + 1)).ToList()
    End Function

    Private Function Logboek() As List(Of String)
        Dim bestand = Path.Combine(Map, "centrale.log")
        If Not File.Exists(bestand) Then Return New List(Of String)
        Using lezer As New StreamReader(New FileStream(bestand, FileMode.Open, FileAccess.Read, FileShare.ReadWrite))
            Return lezer.ReadToEnd().Split({vbLf}, StringSplitOptions.RemoveEmptyEntries).ToList()
        End Using
    End Function

    Private Shared Function Wacht(voorwaarde As Func(Of Boolean)) As Boolean
        For keer = 1 To 100
            If voorwaarde() Then Return True
            Thread.Sleep(100)
        Next
        Return False
    End Function

    ''' <summary>Stopt socat; de stand-in ziet het einde van zijn invoer en meldt zich af uit het register.</summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        Socat.Kill()
        Wacht(Function() Logboek().Contains("gestopt"))
        Directory.Delete(Map, True)
    End Sub
End Class
