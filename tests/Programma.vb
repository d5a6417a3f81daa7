Imports System.Collections.Concurrent
Imports System.Reflection
Imports System.Runtime.ExceptionServices
Imports System.Threading

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Testhulp: alle Windows Forms-werk van de tests loopt op één eigen UI-draad, en het programma
''' start zoals het zichzelf start: Form1 in een eigen werkmap met de gegevensbestanden.
''' </summary>
Public Module Programma
    Private ReadOnly Werk As New BlockingCollection(Of Action)
    Private UiDraad As Thread

    Public Sub OpUi(actie As Action)
        If UiDraad Is Nothing Then
            UiDraad = New Thread(Sub()
                                     For Each stap In Werk.GetConsumingEnumerable()
                                         stap()
                                     Next
                                 End Sub)
            UiDraad.SetApartmentState(ApartmentState.STA)
            UiDraad.IsBackground = True
            UiDraad.Start()
        End If
        Dim fout As ExceptionDispatchInfo = Nothing
        Dim klaar As New ManualResetEventSlim()
        Werk.Add(Sub()
                     Try
                         actie()
                     Catch ex As Exception
                         fout = ExceptionDispatchInfo.Capture(ex)
                     End Try
                     klaar.Set()
                 End Sub)
        klaar.Wait()
        If fout IsNot Nothing Then fout.Throw()
    End Sub

    ''' <summary>Maakt een werkmap met de gegevensbestanden (voorbereiden mag ze daar wijzigen), maakt Form1 daarin en toont het.</summary>
    Public Function Start(Optional voorbereiden As Action = Nothing) As Form1
        ' Een venster dat een mislukte test open liet, sluiten: het houdt anders de poort en zijn leesdraad.
        For Each oud In Application.OpenForms.OfType(Of Form1)().ToList() : oud.Close() : Next
        Dim map = Path.Combine(Path.GetTempPath(), "belrevel-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(map)
        For Each bestand In Directory.GetFiles(AppDomain.CurrentDomain.BaseDirectory)
            If bestand.EndsWith(".txt") OrElse bestand.EndsWith(".wav") Then File.Copy(bestand, Path.Combine(map, Path.GetFileName(bestand)))
        Next
        Directory.SetCurrentDirectory(map)
        If voorbereiden IsNot Nothing Then voorbereiden()
        Dim venster As New Form1()
        venster.Show()
        Wacht(500)
        Return venster
    End Function

    ''' <summary>Zet de schuif op waarde en meldt dat als Scroll, zoals een gebruiker hem verschuift.</summary>
    Public Sub Schuif(balk As TrackBar, waarde As Integer)
        balk.Value = waarde
        GetType(TrackBar).GetMethod("OnScroll", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(balk, {EventArgs.Empty})
    End Sub

    ''' <summary>Laat de berichtenlus (timers, klikken) ms milliseconden lopen.</summary>
    Public Sub Wacht(ms As Integer)
        Dim einde = DateTime.Now.AddMilliseconds(ms)
        Do
            Application.DoEvents()
            Thread.Sleep(10)
        Loop While DateTime.Now < einde
    End Sub

    ''' <summary>Laat de berichtenlus lopen tot de voorwaarde geldt, hoogstens ms milliseconden.</summary>
    Public Function WachtTot(voorwaarde As Func(Of Boolean), Optional ms As Integer = 5000) As Boolean
        Dim einde = DateTime.Now.AddMilliseconds(ms)
        Do
            Application.DoEvents()
            If voorwaarde() Then Return True
            Thread.Sleep(10)
        Loop While DateTime.Now < einde
        Return voorwaarde()
    End Function
End Module
