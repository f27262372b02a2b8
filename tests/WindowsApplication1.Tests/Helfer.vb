' Shared test helper. Each test runs its body in a fresh program process (Programmlauf), with a new
' empty home folder as the program's drive root (sLaufwerk), so the program's shared module state,
' its default form instances and its End statements stay inside that process. Dialogs that open
' while a step runs are answered by Antworten.
Imports System.Reflection
Imports System.Runtime.CompilerServices

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Public Module Helfer

    Private iLauf As Integer

    ''' <summary>
    ''' In the test run: starts this test's body in as many program processes as there are runs, one
    ''' after the other on the same new folder, asserts each ends with code 0, and returns 0. In a
    ''' program process: returns the number of this run (1, 2, ...), so the body picks its step.
    ''' </summary>
    Public Function Programmlauf(test As Object, Optional laufe As Integer = 1, <CallerMemberName> Optional name As String = "") As Integer
        If iLauf > 0 Then Return iLauf
        Dim ordner = Path.Combine(Path.GetTempPath(), "wa1test-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(ordner)
        For i = 1 To laufe
            Dim p As New ProcessStartInfo("mono", """" & New Uri(Assembly.GetExecutingAssembly().CodeBase).LocalPath & """ " & test.GetType().FullName & " " & name & " " & i) With {
                .UseShellExecute = False, .RedirectStandardOutput = True, .RedirectStandardError = True, .WorkingDirectory = ordner}
            p.EnvironmentVariables("HOME") = ordner
            Using pr = Process.Start(p)
                Dim fehler = pr.StandardError.ReadToEndAsync()
                Dim ausgabe = pr.StandardOutput.ReadToEnd()
                pr.WaitForExit()
                Assert.True(pr.ExitCode = 0, name & " Lauf " & i & ": " & ausgabe & fehler.Result)
            End Using
        Next
        Return 0
    End Function

    ''' <summary>The program process: runs one test body, run number args(2).</summary>
    Public Sub Main(args() As String)
        iLauf = CInt(args(2))
        Dim t = Type.GetType(args(0))
        Try
            t.GetMethod(args(1)).Invoke(Activator.CreateInstance(t), Nothing)
        Catch ex As TargetInvocationException
            Console.Error.WriteLine(ex.InnerException)
            Environment.Exit(1)
        End Try
        Environment.Exit(0)
    End Sub

    ''' <summary>The program's drive root in this run (its home folder).</summary>
    Public Function Ordner() As String
        Return sLaufwerk
    End Function

    ''' <summary>Starts the overview as My.MyApplication does: its default instance, shown, so Load runs.</summary>
    Public Function Starte() As Ubersicht
        My.Forms.Ubersicht.Show()
        Application.DoEvents()
        Return My.Forms.Ubersicht
    End Function

    ''' <summary>
    ''' Runs schritt; each modal dialog (MsgBox, MessageBox or form) that opens meanwhile is closed
    ''' with the next of the given answers (OK when they run out). Returns the dialogs' captions.
    ''' The dialog stays open a little longer than one tick of the overview's timer.
    ''' </summary>
    Public Function Antworten(schritt As Action, ParamArray antwort() As DialogResult) As List(Of String)
        Dim titel As New List(Of String)
        Dim uhr As New Timer With {.Interval = 700}
        AddHandler uhr.Tick, Sub()
                                 For Each f As Form In Application.OpenForms
                                     If f.Modal AndAlso f.Visible Then
                                         titel.Add(f.Text)
                                         f.DialogResult = If(titel.Count <= antwort.Length, antwort(titel.Count - 1), DialogResult.OK)
                                         Exit For
                                     End If
                                 Next
                             End Sub
        uhr.Start()
        Try
            schritt()
        Finally
            uhr.Dispose()
        End Try
        Return titel
    End Function

    ''' <summary>First start as a user does it: the licence notice is closed, then "Einrichten" and Einstellungen closed.</summary>
    Public Function Eingerichtet() As Ubersicht
        Dim u = Antworten(AddressOf Starte).Count
        Antworten(Sub() My.Forms.Ubersicht.ubersichtEinstellungenButton.PerformClick())
        Return My.Forms.Ubersicht
    End Function
End Module
