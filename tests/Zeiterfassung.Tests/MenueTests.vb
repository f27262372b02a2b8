''' <summary>Auswertung › Monatsansicht, Seriennummer, über and Programmfarben.</summary>
Public Class MenueTests

    <Fact>
    Public Sub Monatsansicht_zeigt_Monate_ab_Start_und_die_Zeilen_des_Monats()
        Neu()
        ' The user starts on the first of the month two months back, with a start balance of 60
        ' minutes.
        Dim erster = New Date(Today.Year, Today.Month, 1).AddMonths(-2)
        Dim datei = MitBenutzer(erster, startSaldo:=60)
        Dim f = Formulare()
        UI.Run(Sub()
                   f.Form_Hauptmenue.Menü_Monat.PerformClick()
                   Aktivieren(f.Form_Auswertung)
               End Sub)
        Dim a = f.Form_Auswertung
        ' The month list holds three entries, the start month through the current one, as month
        ' name and year. The current month is preselected.
        Assert.Equal({0, 1, 2}.Select(Function(m) Monatsname(erster.AddMonths(m).Month) & " " & erster.AddMonths(m).Year).ToArray(),
                     Hole(Function() a.com_monat.Items.Cast(Of String).ToArray()))
        Assert.Equal(Monatsname(Today.Month) & " " & Today.Year, Hole(Function() a.com_monat.Text))
        ' demo: no printing, also after choosing another month
        Assert.False(Hole(Function() a.cmd_drucken.Enabled Or a.cmd_druckvorschau.Enabled))
        ' Choosing the first month fills the list with that month's rows, which are checked below.
        UI.Run(Sub() a.com_monat.SelectedIndex = 0)
        Assert.False(Hole(Function() a.cmd_drucken.Enabled Or a.cmd_druckvorschau.Enabled))
        ' Page setup and close stay enabled.
        Assert.True(Hole(Function() a.cmd_Pagesetup.Enabled And a.cmd_close.Enabled))

        Dim zeilen = Hole(Function() a.MonatsView.Items.Cast(Of ListViewItem).Select(Function(i) i.SubItems.Cast(Of ListViewItem.ListViewSubItem).Select(Function(s) s.Text).ToArray()).ToArray())
        Dim tage = Date.DaysInMonth(erster.Year, erster.Month)
        Dim arbeitstage = Enumerable.Range(0, tage).Count(Function(d) erster.AddDays(d).DayOfWeek <> DayOfWeek.Saturday AndAlso erster.AddDays(d).DayOfWeek <> DayOfWeek.Sunday)
        Dim sonntage = Enumerable.Range(0, tage).Count(Function(d) erster.AddDays(d).DayOfWeek = DayOfWeek.Sunday)
        ' opening saldo, a rule, each day, a week row per Sunday, a rule, the month end saldo
        Assert.Equal(2 + tage + sonntage + 2, zeilen.Length)
        ' The opening row shows the start balance of 60 as 01:00 in column 13, dated the day
        ' before the start.
        Assert.Equal("01:00", zeilen(0)(13))
        Assert.Equal(CStr(erster.AddDays(-1)), zeilen(0)(0))
        ' Row 2 is the first day, with its weekday abbreviation in column 1.
        Assert.Equal(txtWochentagText(erster), zeilen(2)(1))
        Dim kw = zeilen.First(Function(z) z(11).StartsWith("KW "))
        Assert.Equal("Saldo", kw(12))
        Dim ende = zeilen.Last()
        ' With nothing booked, the month end is the start balance minus 480 per Monday-to-Friday
        ' day. For example, 21 such days give 60 - 10080 = -10020 minutes.
        Assert.Equal({"Monat", "Saldo", MinToStdMin(60 - 480 * arbeitstage)}, ende.Skip(11).ToArray())
    End Sub

    Private Shared Function txtWochentagText(d As Date) As String
        ' DayOfWeek counts Sunday as 0, so the array starts with So.
        Return {"So", "Mo", "Di", "Mi", "Do", "Fr", "Sa"}(d.DayOfWeek)
    End Function

    <Fact>
    Public Sub Seriennummer_Anfrage_aus_Email_und_falscher_Key_wird_abgelehnt()
        Neu()
        Dim f = Formulare()
        UI.Run(Sub()
                   f.Form_Hauptmenue.Show()
                   f.Form_Hauptmenue.Menü_Serial.PerformClick()
                   Aktivieren(f.Form_Serial)
                   f.Form_Serial.txt_email.Text = "kein-mail"
                   f.Form_Serial.cmd_request.PerformClick()
               End Sub)
        ' An invalid address gives one message and no request.
        Assert.Contains("nicht gültig", UI.Meldungen.Single())
        Assert.Equal("", Hole(Function() f.Form_Serial.txt_request.Text))
        UI.Run(Sub()
                   f.Form_Serial.txt_email.Text = "erika@firma.example"
                   f.Form_Serial.cmd_request.PerformClick()
               End Sub)
        Dim anfrage = Hole(Function() f.Form_Serial.txt_request.Text)
        ' The request is hex. Decrypted, it is three parts joined by "~", the last two being the
        ' address and MachineSignature.
        Assert.Equal("az-counter~erika@firma.example~" & MachineSignature(), Modul_Crpyt.decrypt("ENCRYPTION_PASSWORD_PLACEHOLDER", hexToKey(anfrage)))
        ' the request pasted back as key, with the line breaks of a mail, is no key
        UI.Run(Sub()
                   f.Form_Serial.txt_Key.Text = anfrage
                   f.Form_Serial.cmd_test_key.PerformClick()
               End Sub)
        Assert.Contains("fehlerhaft", UI.Meldungen.Last())
        ' The program stays in demo mode, no key is written to the INI file, and the form stays
        ' open.
        Assert.True(prgDemo)
        Assert.Equal("", New INIDatei().WertLesen(iniFile, "User", "Key", "", 1024))
        Assert.True(Hole(Function() f.Form_Serial.Visible))
    End Sub

    <Fact>
    Public Sub Datenverzeichnis_aufrufen_startet_explorer_mit_dem_Ordner()
        Dim ordner = Neu()
        ' a recording explorer.exe first on the PATH
        Dim bin = Path.Combine(ordner, "bin")
        Directory.CreateDirectory(bin)
        ' The fake explorer.exe is a shell script that writes its arguments to aufruf.txt.
        File.WriteAllText(Path.Combine(bin, "explorer.exe"), "#!/bin/sh" & vbLf & "echo ""$*"" > """ & Path.Combine(ordner, "aufruf.txt") & """" & vbLf)
        Process.Start("chmod", "+x " & Path.Combine(bin, "explorer.exe")).WaitForExit()
        Dim pfad = Environment.GetEnvironmentVariable("PATH")
        ' PATH entries are separated by ":", and bin goes first so this script is found before any
        ' other explorer.exe.
        Environment.SetEnvironmentVariable("PATH", bin & ":" & pfad)
        Try
            Dim f = Formulare()
            UI.Run(Sub()
                       f.Form_Hauptmenue.Show()
                       f.Form_Hauptmenue.Menü_DatenVerz.PerformClick()
                   End Sub)
            Warten(Function() File.Exists(Path.Combine(ordner, "aufruf.txt")))
            ' The short pause lets the script finish writing after the file first appears.
            Threading.Thread.Sleep(200)
            ' The menu starts explorer with "/e," followed by the data folder.
            Assert.Equal("/e," & ordner, File.ReadAllText(Path.Combine(ordner, "aufruf.txt")).Trim())
        Finally
            ' PATH is restored even when an assert fails.
            Environment.SetEnvironmentVariable("PATH", pfad)
        End Try
    End Sub

    <Fact>
    Public Sub Ueber_zeigt_Version_und_Lizenzstand_und_kehrt_zurueck()
        Neu()
        Dim f = Formulare()
        UI.Run(Sub()
                   f.Form_Hauptmenue.Show()
                   f.Form_Hauptmenue.Menü_über.PerformClick()
                   Aktivieren(f.Form_About)
               End Sub)
        ' While About is shown the main menu is hidden, and OK brings it back.
        Assert.False(Hole(Function() f.Form_Hauptmenue.Visible))
        Assert.Equal("Version 2.0.0", Hole(Function() f.Form_About.lbl_Version.Text))
        Assert.Contains("Demoversion", Hole(Function() f.Form_About.lbl_Lizenz.Text))
        UI.Run(Sub() f.Form_About.cmd_ok.PerformClick())
        Assert.True(Hole(Function() f.Form_Hauptmenue.Visible))
    End Sub

    <Fact>
    Public Sub Programmfarben_speichert_die_gewaehlte_Farbe()
        Neu()
        Dim f = Formulare()
        Dim gewaehlt As Drawing.Color
        UI.Dialog = Sub(dlg)
                        ' InternalColor is read through reflection from each colour field.
                        Dim farbe = Function(c As Control) CType(c.GetType().GetProperty("InternalColor").GetValue(c), Drawing.Color)
                        ' The handler takes the first opaque colour field whose green is below 200
                        ' and records its colour.
                        Dim feld = Alle(dlg).First(Function(c) c.GetType().Name = "SmallColorControl" AndAlso farbe(c).A = 255 AndAlso farbe(c).G < 200)
                        gewaehlt = farbe(feld)
                        Aufruf(feld, "OnClick", EventArgs.Empty)
                        Alle(dlg).OfType(Of Button).First(Function(b) b.Text = "OK").PerformClick()
                    End Sub
        UI.Run(Sub()
                   f.Form_Hauptmenue.Show()
                   f.Form_Hauptmenue.Menü_Farben.PerformClick()
                   Aktivieren(f.Form_color)
                   f.Form_color.cmd_hintergrund.PerformClick()
               End Sub)
        ' The chosen colour is saved in the settings and applied to the colour form.
        Assert.Equal(gewaehlt.ToArgb(), My.MySettings.Default.backgroundColor.ToArgb())
        Assert.Equal(gewaehlt.ToArgb(), Hole(Function() f.Form_color.BackColor.ToArgb()))
        UI.Run(Sub() f.Form_color.cmd_zurück.PerformClick())
        Assert.True(Hole(Function() f.Form_Hauptmenue.Visible))
    End Sub
End Class
