''' <summary>
''' Starts the program from its splash form on the shared UI thread, after Neu has given it a fresh
''' data folder, then waits for the splash to hand over to the main menu. A nodl file in that folder
''' keeps the version check local. With a version.ini naming the same version, no update question or
''' message appears. Without one, and behind a refusing proxy, the splash reports no connection and
''' the main menu still opens.
''' </summary>
Public Class StartTests
    <Fact>
    Public Sub Start_zeigt_Titel_und_Version_geht_zum_Hauptmenue_und_Demo_zaehlt()
        Dim ordner = Neu()
        ' nodl with a local version.ini: no web request; the same version offers no update
        File.WriteAllText(Path.Combine(ordner, "nodl"), "")
        File.WriteAllText(Path.Combine(ordner, "version.ini"), "[net]" & vbLf & "version=002.000.000" & vbLf)
        Dim f = Formulare()
        UI.Run(Sub() f.Form_Splash.Show())
        Assert.Equal("Arbeitszeiterfassung", Hole(Function() f.Form_Splash.ApplicationTitle.Text))
        Assert.Equal("Version 2.0.0", Hole(Function() f.Form_Splash.Version.Text))
        Assert.Equal("Version im Web 2.0.0", Hole(Function() f.Form_Splash.VersionWeb.Text))
        Warten(Function() f.Form_Hauptmenue.Visible AndAlso Not f.Form_Splash.Visible)
        Assert.True(Hole(Function() f.Form_Hauptmenue.Menü_Serial.Enabled))
        Warten(Function() f.Form_Demo.Visible AndAlso CInt(f.Form_Demo.lbl_zeit.Text) < 10)
        Assert.Empty(UI.Meldungen)
        Assert.True(File.Exists(Path.Combine(ordner, "version.ini")))
    End Sub

    <Fact>
    Public Sub Ohne_Verbindung_und_ohne_version_ini_geht_es_zum_Hauptmenue()
        Dim ordner = Neu()
        File.WriteAllText(Path.Combine(ordner, "nodl"), "")
        ' the web address goes through a proxy that refuses: no connection
        Environment.SetEnvironmentVariable("http_proxy", "http://127.0.0.1:9")
        Try
            Dim f = Formulare()
            UI.Run(Sub() f.Form_Splash.Show())
            Assert.Equal("keine Internetverbindung", Hole(Function() f.Form_Splash.lbl_Status.Text))
            Warten(Function() f.Form_Hauptmenue.Visible)
        Finally
            ' Cleared in Finally because the variable is process-wide and the tests run one after
            ' another in the same process.
            Environment.SetEnvironmentVariable("http_proxy", Nothing)
        End Try
    End Sub
End Class
