''' <summary>Datei menu (Benutzer anlegen, laden, schließen, Programmende), Wochenzeiten ändern and
''' the database the user file holds.</summary>
Public Class BenutzerTests

    <Fact>
    Public Sub Benutzer_anlegen_legt_die_Datenbank_an()
        ' Neu gives the test folder. MitBenutzer(Today) returns the file of a user starting today,
        ' which is kept to check where times go.
        Dim ordner = Neu()
        Dim geladen = MitBenutzer(Today)
        Dim f = Formulare()
        UI.Run(Sub()
                   f.Form_Hauptmenue.Menü_Benutzer_anlegen.PerformClick()
                   Aktivieren(f.Form_Neuer_User)
               End Sub)
        ' The test waits until the new-user form shows its default 40:00 before typing.
        Warten(Function() f.Form_Neuer_User.txt_Zeit_pro_Woche.Text = "40:00")
        UI.Run(Sub()
                   f.Form_Neuer_User.txt_Benutzername.Text = "Erika Muster!"
                   ' Aufruf calls the protected OnKeyUp, as a key release after typing the name.
                   Aufruf(f.Form_Neuer_User.txt_Benutzername, "OnKeyUp", New KeyEventArgs(Keys.OemPeriod))
                   f.Form_Neuer_User.DateTimePicker.Value = New Date(2026, 11, 2)
                   f.Form_Neuer_User.txt_Startsaldo.Text = "5"
                   ' Losing focus turns the balance 5 into 05:00.
                   Aufruf(f.Form_Neuer_User.txt_Startsaldo, "OnLostFocus", EventArgs.Empty)
               End Sub)
        ' The file name drops the space and the exclamation mark of the typed name.
        Dim datei = Path.Combine(ordner, "ErikaMuster.db3")
        Assert.Equal("05:00", Hole(Function() f.Form_Neuer_User.txt_Startsaldo.Text))
        UI.Run(Sub() f.Form_Neuer_User.cmd_Ok.PerformClick())
        Assert.Contains("angelegt", UI.Meldungen.Single())
        Assert.True(File.Exists(datei))
        ' Times are stored in minutes: 40:00 is 2400, Friday 480, Saturday 0, and the 05:00
        ' balance is 300 in Saldo row 1.
        Assert.Equal(2L, Wert(datei, "select Version from Version"))
        Assert.Equal("Erika Muster!", Wert(datei, "select benutzerName from Kopf"))
        Assert.Equal(2400L, Wert(datei, "select wochenArbeitsZeit from Kopf"))
        Assert.Equal(480L, Wert(datei, "select stundenFr from Kopf"))
        Assert.Equal(0L, Wert(datei, "select stundenSa from Kopf"))
        Assert.Equal(31L, Wert(datei, "select arbeitsTage from Kopf"))
        ' The start date is stored as Unix time.
        Assert.Equal(CLng(DateTimeToUnix(New Date(2026, 11, 2))), Wert(datei, "select startDatum from Kopf"))
        Assert.Equal(300L, Wert(datei, "select tagesSaldo from Saldo where id = 1"))
        Assert.Equal(0L, Wert(datei, "select count(*) from Tag"))
        Assert.True(Hole(Function() f.Form_Hauptmenue.Visible And Not f.Form_Neuer_User.Visible))
        ' the shown user is still the one whose times are written
        UI.Run(Sub()
                   ' Each weekday has six fields, Monday first. (DayOfWeek + 6) Mod 7 makes Monday
                   ' 0 and Sunday 6, so Monday's first field is 1 and Sunday's is 37.
                   Dim heute = CType(Feld(f.Form_Hauptmenue, "zeitFeld"), TextBox())((Today.DayOfWeek + 6) Mod 7 * 6 + 1)
                   heute.Text = "08:00"
                   ' Enter saves the row into the loaded user's file, not the new one.
                   Taste(heute, ChrW(13))
               End Sub)
        Assert.Equal(1L, Wert(geladen, "select count(*) from Tag"))
        Assert.Equal(0L, Wert(datei, "select count(*) from Tag"))
    End Sub

    <Fact>
    Public Sub Benutzer_laden_merkt_ihn_in_der_INI_und_schliessen_vergisst_ihn()
        Dim ordner = Neu()
        Dim datei = MitBenutzer(Today.AddDays(-3))
        ' Today's Tag row is written before the copies are made, so each copy holds it.
        Tag_write_Tag(datei, DateTimeToUnix(Today), 480, 960, 0, 0, 0, 0)
        Dim f = Formulare()
        Dim zweiter = Path.Combine(ordner, "Zweiter.db3"), anderswo = Path.Combine(ordner, "alt", "Dritter.db3")
        File.Copy(datei.Replace("\", "/"), zweiter)
        ' The copy is marked version 1, so loading it runs the update.
        create_versionTable(zweiter, 1)
        Dim vierter = Path.Combine(ordner, "Vierter.db3"), fuenfter = Path.Combine(ordner, "Fuenfter.db3")
        File.Copy(zweiter, vierter)
        File.Copy(zweiter, fuenfter)
        ' Rows with only Datum and Flags set give the later update old rows with empty columns.
        Wert(vierter, "insert into Saldo (Datum, Flags) values (1, 10)")
        Wert(fuenfter, "insert into Tag (Datum, Flags) values (1, 1)")
        Directory.CreateDirectory(Path.GetDirectoryName(anderswo))
        File.Copy(datei.Replace("\", "/"), anderswo)
        UI.Run(Sub() f.Form_Hauptmenue.Menü_Benutzer_schließen.PerformClick())
        Assert.False(Hole(Function() f.Form_Hauptmenue.Box_Zeiterfassung.Visible))
        Assert.False(Hole(Function() f.Form_Hauptmenue.Menü_Auswertung.Enabled))
        ' It is read with default "x": a missing key returns the default, as the INI test below
        ' shows, so "" means closing wrote the entry empty.
        Assert.Equal("", New INIDatei().WertLesen(iniFile, "user", "LETZTER BENUTZER", "x", 1024))

        Dim laden = Sub(gewaehlt As String)
                        UI.Dialog = Sub(dlg)
                                        ' The open-file dialog's editable, visible combo box takes
                                        ' the path, and the Open button is found by its English or
                                        ' German caption.
                                        Dim name = Alle(dlg).OfType(Of ComboBox).First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown AndAlso c.Visible)
                                        name.Text = gewaehlt
                                        Alle(dlg).OfType(Of Button).First(Function(b) b.Text.Contains("Open") OrElse b.Text.Contains("Öffnen")).PerformClick()
                                    End Sub
                        UI.Run(Sub() f.Form_Hauptmenue.Menü_Benutzer_laden.PerformClick())
                    End Sub
        ' A file outside the program folder is not opened, and the open user's file stays active.
        laden(anderswo)
        Assert.EndsWith("Test.db3", sqliteUserDatei)
        laden(zweiter)
        ' Loading a version 1 file shows one message with "nicht mehr aktuell" and updates it to
        ' version 2.
        Assert.Contains("nicht mehr aktuell", UI.Meldungen.Single())
        Assert.Equal(2L, Wert(zweiter, "select Version from Version"))
        ' The loaded file keeps its times, and so does the file that was open.
        Assert.Equal(1L, Wert(zweiter, "select count(*) from Tag"))
        Assert.Equal(1L, Wert(datei, "select count(*) from Tag"))
        ' The INI file keeps only the file name, read back here with other casing of section and
        ' key.
        Assert.Equal("Zweiter.db3", New INIDatei().WertLesen(iniFile, "User", "letzter Benutzer", "", 1024))
        Assert.True(Hole(Function() f.Form_Hauptmenue.Box_Zeiterfassung.Visible))
        ' The label shows the name from the copied file's head, Test.
        Assert.Equal("Test", Hole(Function() f.Form_Hauptmenue.lbl_Benutzer.Text))
        Assert.EndsWith("Zweiter.db3", sqliteUserDatei)
        ' An update that stops at an old row with empty columns fails, and the open user stays.
        laden(vierter)
        laden(fuenfter)
        Assert.EndsWith("Zweiter.db3", sqliteUserDatei)
    End Sub

    <Fact>
    Public Sub Alte_Datenbank_wird_beim_Start_auf_Version_2_gebracht()
        Neu()
        Dim datei = MitBenutzer(Today.AddDays(-3))
        Dim f = Formulare()
        ' The form is disposed and shown again, so its loading runs after the file is set back to
        ' version 1.
        UI.Run(Sub() f.Form_Hauptmenue.Dispose())
        Tag_write_Tag(datei, DateTimeToUnix(Today), 480, 960, 0, 0, 0, 0)
        create_versionTable(datei, 1)
        UI.Run(Sub() f.Form_Hauptmenue.Show())
        Assert.Contains("nicht mehr aktuell", UI.Meldungen.Single())
        Assert.Equal(2L, Wert(datei, "select Version from Version"))
        Assert.Equal(1L, Wert(datei, "select count(*) from Tag"))
        Assert.Equal("Test", Hole(Function() f.Form_Hauptmenue.lbl_Benutzer.Text))
        ' The update leaves a copy ending in .v1 beside the file.
        Assert.True(File.Exists(datei.Replace(".db3", ".v1").Replace("\", "/")))
    End Sub

    <Fact>
    Public Sub Wochenzeiten_aendern_speichert_neue_Kopfdaten()
        Neu()
        Dim datei = MitBenutzer(Today.AddDays(-3))
        Dim f = Formulare()
        UI.Run(Sub()
                   f.Form_Hauptmenue.Menü_Wochenzeiten_ändern.PerformClick()
                   Aktivieren(f.Form_Neuer_User)
               End Sub)
        ' Changing week times opens the same form, prefilled with the current user and with the
        ' name box disabled.
        Warten(Function() f.Form_Neuer_User.txt_Benutzername.Text = "Test")
        Assert.Equal("40:00", Hole(Function() f.Form_Neuer_User.txt_Zeit_pro_Woche.Text))
        Assert.False(Hole(Function() f.Form_Neuer_User.Box_Name.Enabled))
        UI.Run(Sub()
                   f.Form_Neuer_User.txt_Zeit_pro_Woche.Text = "3000"
                   ' "3000" plus Enter becomes 30:00.
                   Taste(f.Form_Neuer_User.txt_Zeit_pro_Woche, ChrW(13))
               End Sub)
        Assert.Equal("30:00", Hole(Function() f.Form_Neuer_User.txt_Zeit_pro_Woche.Text))
        UI.Run(Sub() f.Form_Neuer_User.cmd_Ok.PerformClick())
        Assert.Contains("gespeichert", UI.Meldungen.Single())
        Assert.Equal(1800L, Wert(datei, "select wochenArbeitsZeit from Kopf order by id desc limit 1"))
        Assert.Equal(360L, Wert(datei, "select stundenMo from Kopf order by id desc limit 1"))
        ' Saving adds a second Kopf row instead of overwriting. The newest row has 1800 minutes
        ' and Monday 360, a fifth of the week, just as 2400 gave Friday 480.
        Assert.Equal(2L, Wert(datei, "select count(*) from Kopf"))
    End Sub

    <Fact>
    Public Sub Leere_Tage_bekommen_ihr_Soll_auch_am_Sonntag()
        Neu()
        ' Days since Monday are (DayOfWeek + 6) Mod 7, and seven more reaches last week's Monday.
        ' On a Wednesday, for example, that is 2 + 7 = 9 days back.
        Dim montag = Today.AddDays(-((Today.DayOfWeek + 6) Mod 7) - 7)
        Dim datei = MitBenutzer(montag, sonntag:=120)
        ' Empty days get Saldo rows with Flags 1 and that day's target: Sunday 120 as passed,
        ' Monday 480, Saturday 0.
        Assert.Equal(120L, Wert(datei, "select tagesSoll from Saldo where Flags = 1 and Datum = @datum", DateTimeToUnix(montag.AddDays(6))))
        Assert.Equal(480L, Wert(datei, "select tagesSoll from Saldo where Flags = 1 and Datum = @datum", DateTimeToUnix(montag)))
        Assert.Equal(0L, Wert(datei, "select tagesSoll from Saldo where Flags = 1 and Datum = @datum", DateTimeToUnix(montag.AddDays(5))))
    End Sub

    <Fact>
    Public Sub Programmende_fragt_nach()
        Neu()
        Dim f = Formulare()
        ' Answering No to the exit question keeps the program open.
        UI.Antwort = DialogResult.No
        UI.Run(Sub()
                   f.Form_Hauptmenue.Show()
                   f.Form_Hauptmenue.Menü_Programmende.PerformClick()
               End Sub)
        Assert.Contains("verlassen", UI.Meldungen.Single())
        Assert.True(Hole(Function() f.Form_Hauptmenue.Visible))
    End Sub

    <Fact>
    Public Sub INIDatei_Abschnitte_und_Schluessel_ohne_Gross_Kleinschreibung()
        Dim datei = Path.Combine(Neu(), "neu.ini")
        Dim ini As New INIDatei
        ' A missing file or key returns the default.
        Assert.Equal("vorgabe", ini.WertLesen(datei, "User", "Key", "vorgabe", 1024))
        ini.WertSchreiben(datei, "User", "letzter Benutzer", "a.db3")
        ini.WertSchreiben(datei, "net", "version", "001.002.003")
        ini.WertSchreiben(datei, "USER", "Key", "k")
        ini.WertSchreiben(datei, "user", "LETZTER benutzer", "b.db3")
        ' Sections and keys match regardless of case: the later write with other casing replaces
        ' the value, and the file keeps only two sections.
        Assert.Equal("b.db3", ini.WertLesen(datei, "user", "letzter Benutzer", "", 1024))
        Assert.Equal("k", ini.WertLesen(datei, "User", "key", "", 1024))
        Assert.Equal("001.002.003", ini.WertLesen(datei, "NET", "Version", "", 1024))
        Assert.Equal(2, File.ReadAllLines(datei).Count(Function(z) z.StartsWith("[")))
    End Sub
End Class
