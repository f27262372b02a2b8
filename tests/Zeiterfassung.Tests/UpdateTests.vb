Imports System.Net
Imports System.Net.Sockets

''' <summary>
''' The start's version check and messages against the stand-in update server (stubs/update-server), which
''' each test starts on 127.0.0.1 and the program reaches as its web proxy, like http_proxy in the README.
''' </summary>
Public Class UpdateTests
    Implements IDisposable
    Private ReadOnly stubs As String = Stubs_Ordner()
    Private ReadOnly tmp As String = Path.Combine(Path.GetTempPath(), "az-upd-" & Guid.NewGuid().ToString("N"))
    Private ReadOnly neuesProgramm As Byte() = Text.Encoding.ASCII.GetBytes("MZ neue Programmdatei")
    Private server As Process
    Private port As Integer = FreierPort()

    Private Shared Function Stubs_Ordner() As String
        Dim d = New DirectoryInfo(AppDomain.CurrentDomain.BaseDirectory)
        Do Until Directory.Exists(Path.Combine(d.FullName, "stubs", "update-server"))
            d = d.Parent
        Loop
        Return Path.Combine(d.FullName, "stubs", "update-server")
    End Function

    Private Shared Function FreierPort() As Integer
        Dim l As New TcpListener(IPAddress.Loopback, 0)
        l.Start()
        FreierPort = CType(l.LocalEndpoint, IPEndPoint).Port
        l.Stop()
    End Function

    ''' <summary>The local version as Form_Splash builds it, with the third part raised by erhoehen.</summary>
    Private Shared Function Version(Optional erhoehen As Integer = 0) As String
        Dim v = GetType(Form_Splash).Assembly.GetName().Version
        Return String.Format("{0:000}.{1:000}.{2:000}", v.Major, v.Minor, v.Revision + erhoehen)
    End Function

    ''' <summary>Starts the stand-in on a folder with version.ini (one pmsg, one emsg) and the two downloads.</summary>
    Private Sub ServerStarten(webVersion As String)
        Dim www = Path.Combine(tmp, "www")
        Directory.CreateDirectory(Path.Combine(www, "az-counter.example"))
        Directory.CreateDirectory(Path.Combine(www, "update.example"))
        File.WriteAllText(Path.Combine(www, "az-counter.example", "version.ini"), String.Join(vbCrLf,
            "[net]", "version=" & webVersion, "pmsg=1", "pmsg1=Wartung am Samstag", "emsg=1", "emsg1=Neu: Monatsansicht", "emsgnr1=7"))
        File.WriteAllBytes(Path.Combine(www, "az-counter.example", "Zeiterfassung.exe"), neuesProgramm)
        File.Copy(Path.Combine(stubs, "www", "update.example", "Update.exe"), Path.Combine(www, "update.example", "Update.exe"))
        Dim psi As New ProcessStartInfo("dotnet", String.Format("""{0}"" ""{1}"" {2}", Path.Combine(stubs, "bin", "Debug", "net10.0", "UpdateServer.dll"), www, port)) With {.UseShellExecute = False}
        psi.EnvironmentVariables("Logging__LogLevel__Default") = "Warning"
        server = Process.Start(psi)
        Dim ende = Now.AddSeconds(30)
        Do
            Try
                Using c As New TcpClient("127.0.0.1", port)
                End Using
                Exit Do
            Catch ex As SocketException When Now < ende
                Threading.Thread.Sleep(200)
            End Try
        Loop
    End Sub

    Private Sub Starten()
        WebRequest.DefaultWebProxy = New WebProxy("http://127.0.0.1:" & port)
        Dim f = Formulare()
        UI.Run(Sub() f.Form_Splash.Show())
        Warten(Function() f.Form_Hauptmenue.Visible AndAlso Not f.Form_Splash.Visible)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        If server IsNot Nothing AndAlso Not server.HasExited Then server.Kill()
        If Directory.Exists(tmp) Then Directory.Delete(tmp, True)
    End Sub

    <Fact>
    Public Sub Start_zeigt_Webversion_und_Meldungen_emsg_nur_beim_ersten_Mal_kein_Update_bei_gleicher_Version()
        Microsoft.Win32.Registry.CurrentUser.DeleteSubKeyTree("Software\azcounter", False)
        ServerStarten(Version())
        Neu()
        Starten()
        Dim v = GetType(Form_Splash).Assembly.GetName().Version
        Assert.Equal(String.Format("Version im Web {0}.{1}.{2}", v.Major, v.Minor, v.Revision), Hole(Function() Formulare.Form_Splash.VersionWeb.Text))
        Assert.Equal({"Wartung am Samstag", "Neu: Monatsansicht"}, UI.Meldungen)      ' no update question
        Assert.Equal("7", Registry_Wert_lesen("HKCU", "Software\azcounter", "emsg1"))
        Neu()
        Starten()
        Assert.Equal({"Wartung am Samstag"}, UI.Meldungen)
        ' A version.ini without a version: the start skips the check and still opens the main window.
        File.WriteAllText(Path.Combine(tmp, "www", "az-counter.example", "version.ini"), "[net]")
        Neu()
        Starten()
    End Sub

    ''' <summary>The start ends its process (End) after starting the updater, so it runs in a child process:
    ''' this test assembly from a copy of its folder (PrgPath), its message boxes answered Yes.</summary>
    <Fact>
    Public Sub Neuere_Webversion_Ja_laedt_beide_Dateien_schreibt_update_ini_und_der_Updater_ersetzt_das_Programm()
        ServerStarten(Version(1))
        Dim prg = Path.Combine(tmp, "prg")
        Directory.CreateDirectory(prg)
        For Each d In Directory.GetFiles(AppDomain.CurrentDomain.BaseDirectory)
            File.Copy(d, Path.Combine(prg, Path.GetFileName(d)))
        Next
        Dim psi As New ProcessStartInfo("mono", """" & Path.Combine(prg, "Zeiterfassung.Tests.exe") & """") With {.UseShellExecute = False}
        For Each v In {"HOME", "XDG_CONFIG_HOME"}
            psi.EnvironmentVariables(v) = tmp
        Next
        psi.EnvironmentVariables("MONO_IOMAP") = "all"
        psi.EnvironmentVariables("http_proxy") = "http://127.0.0.1:" & port
        psi.EnvironmentVariables.Remove("no_proxy")
        Using kind = Process.Start(psi)
            Dim beendet = kind.WaitForExit(60000)
            If Not beendet Then kind.Kill()
            Assert.True(beendet, "Der Start endet nicht nach dem Aufruf des Updaters")
        End Using
        Dim app = Path.Combine(tmp, "Arbeitszeiterfassung")
        Assert.Equal(neuesProgramm, File.ReadAllBytes(Path.Combine(app, "Zeiterfassung.ex")))
        Assert.Equal(File.ReadAllBytes(Path.Combine(stubs, "www", "update.example", "Update.exe")), File.ReadAllBytes(Path.Combine(app, "Update.exe")))
        Assert.Equal({"[update]", "AppPath= """ & tmp & "\Arbeitszeiterfassung""", "PrgPath= """ & prg & """", "alteDatei= ""Zeiterfassung.exe""",
                      "neueDatei= ""Zeiterfassung.ex""", "alteVersion= """ & Version() & """", "neueVersion= """ & Version(1) & """"},
                     File.ReadAllLines(Path.Combine(app, "update.ini")).Take(7).ToArray())
        Dim ende = Now.AddSeconds(20)
        Do Until File.ReadAllBytes(Path.Combine(prg, "Zeiterfassung.exe")).SequenceEqual(neuesProgramm)
            Assert.True(Now < ende, "Der Updater hat die Programmdatei nicht ersetzt")
            Threading.Thread.Sleep(200)
        Loop
    End Sub
End Class

''' <summary>Entry point of this test assembly, used only by the update test's child process: the program's
''' start in an application domain of its own (no entry assembly, as under the test runner).</summary>
Public Module Kindprozess
    Public Sub Main()
        AppDomain.CreateDomain("Programm", Nothing, AppDomain.CurrentDomain.SetupInformation).DoCallBack(AddressOf Programmstart)
    End Sub

    Private Sub Programmstart()
        UI.Run(Sub() Formulare().Form_Splash.Show())
        Threading.Thread.Sleep(Threading.Timeout.Infinite)
    End Sub
End Module
