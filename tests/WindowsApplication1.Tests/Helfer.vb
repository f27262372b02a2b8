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
                If Not pr.WaitForExit(120000) Then pr.Kill()
                pr.WaitForExit()
                Assert.True(pr.ExitCode = 0, name & " Lauf " & i & ": " & ausgabe & fehler.Result)
            End Using
        Next
        Directory.Delete(ordner, True)
        Return 0
    End Function

    <Runtime.InteropServices.DllImport("libc")>
    Private Sub _exit(code As Integer)
    End Sub

    ''' <summary>The program process: runs one test body, run number args(2).</summary>
    Public Sub Main(args() As String)
        iLauf = CInt(args(2))
        ' Mono finalizes the forms at exit, and a form's finalizer lays out its owner form, whose
        ' font may be finalized already (GDI+ InvalidParameter). The run ends before that.
        AddHandler AppDomain.CurrentDomain.ProcessExit, Sub() _exit(Environment.ExitCode)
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

    ''' <summary>The data folder of a year (default this year), as the program names it.</summary>
    Public Function Jahr(Optional j As Integer = 0) As String
        Return Ordner() & "/Daten/Zeiterfassung/DZeit" & If(j = 0, Now.Year, j)
    End Function

    ''' <summary>The lines of the day file of a date (default today).</summary>
    Public Function TagDatei(Optional tag As Date = Nothing) As String()
        If tag = Nothing Then tag = Now
        Return File.ReadAllLines(Jahr(tag.Year) & "/DTag" & Format(tag.DayOfYear, "000") & ".zef")
    End Function

    ''' <summary>Starts the overview as My.MyApplication does: its default instance, shown, so Load runs.</summary>
    Public Function Starte() As Ubersicht
        My.Forms.Ubersicht.Show()
        Application.DoEvents()
        Return My.Forms.Ubersicht
    End Function

    ''' <summary>
    ''' Runs schritt; each modal dialog (MsgBox, MessageBox or form) that opens meanwhile gets the
    ''' next of the given answers: a DialogResult closes it with that result, a Sub(f As SomeForm)
    ''' is run on it in its own message loop (it fills the form in and closes it itself). OK when the answers run out. The
    ''' newest dialog is served first, after a little more than one tick of the overview's timer.
    ''' Returns the dialogs' captions.
    ''' </summary>
    Public Function Antworten(schritt As Action, ParamArray antwort() As Object) As List(Of String)
        Dim titel As New List(Of String), bedient As New HashSet(Of Form)
        Dim uhr As New Timer With {.Interval = 700}
        AddHandler uhr.Tick, Sub()
                                 Dim f = Application.OpenForms.Cast(Of Form).LastOrDefault(Function(x) x.Modal AndAlso x.Visible AndAlso Not bedient.Contains(x))
                                 If f Is Nothing Then Return
                                 bedient.Add(f)
                                 titel.Add(f.Text)
                                 Dim a = If(titel.Count <= antwort.Length, antwort(titel.Count - 1), DialogResult.OK)
                                 If TypeOf a Is DialogResult Then f.DialogResult = a Else f.BeginInvoke(CType(a, [Delegate]), f)
                             End Sub
        uhr.Start()
        Try
            schritt()
        Finally
            uhr.Dispose()
        End Try
        Return titel
    End Function

    ''' <summary>Lets the program run (its timer ticks, dialogs open) for the given seconds.</summary>
    Public Sub Warte(sekunden As Double)
        Dim bis = Now.AddSeconds(sekunden)
        Do While Now < bis
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        Loop
    End Sub

    ''' <summary>A user's click on a control, labels included: its Click handlers run.</summary>
    Public Sub Klick(c As Control)
        GetType(Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(c, {EventArgs.Empty})
    End Sub

    ''' <summary>Types into a box as a user does: focus in, text, focus on to danach (GotFocus/LostFocus run).</summary>
    Public Sub Tippe(feld As Control, text As String, Optional danach As Control = Nothing)
        feld.Focus()
        feld.Text = text
        If danach Is Nothing Then danach = My.Forms.Ubersicht.ubersichtDateTimePicker
        danach.Focus()
    End Sub

    ''' <summary>
    ''' First start as a user does it: the licence notice is closed, "Einrichten" clicked, and in
    ''' the Einstellungen that opens, category 1 "Projekt" with sub-categories "Planung" and "Bau"
    ''' and category 2 "Büro" are entered and saved. Returns the overview.
    ''' </summary>
    Public Function Eingerichtet() As Ubersicht
        Antworten(AddressOf Starte)
        Antworten(Sub() My.Forms.Ubersicht.ubersichtEinstellungenButton.PerformClick(),
                  Sub(e As Einstellungen)
                      Tippe(e.einstellungenKatEingabe_1, "Projekt", e.einstellungenKatEingabe_2)
                      Tippe(e.einstellungenKatEingabe_2, "Büro", e.einstellungenKatEingabe_1)
                      Tippe(e.einstellungenUKatEingabe_1, "Planung", e.einstellungenUKatEingabe_2)
                      Tippe(e.einstellungenUKatEingabe_2, "Bau", e.einstellungenSpeichernButton)
                      e.einstellungenSpeichernButton.PerformClick()
                  End Sub)
        My.Forms.Ubersicht.Activate()
        Return My.Forms.Ubersicht
    End Function
End Module
