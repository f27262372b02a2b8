' Jobs of the settings dialog (Einstellungen): Speichern of every setting, Abbrechen, "Daten löschen".
Public Class EinstellungenTests

    ''' <summary>
    ''' Runs in two program processes on one folder: run 1 changes every setting and saves, and run
    ''' 2 starts the program anew and checks that all of it was read back.
    ''' </summary>
    <Fact>
    Public Sub SpeichernBleibtNachNeustart()
        Dim neu = Path.Combine(Path.GetTempPath(), "wa1neu-" & Guid.NewGuid().ToString("N"))
        ' In the outer test run Programmlauf starts both processes and returns 0, so no Case runs
        ' there; in each process it returns that run's number.
        Select Case Programmlauf(Me, 2)
            Case 1
                Eingerichtet()
                Dim e = My.Forms.Einstellungen
                e.Show()
                ' As a user: a category's sub-categories open once its name is entered and the box entered again.
                e.einstellungenKatEingabe_1.Focus()
                e.einstellungenKatEingabe_1.Text = "Projekt"
                e.einstellungenKatEingabe_2.Focus()
                e.einstellungenKatEingabe_2.Text = "Schule"
                e.einstellungenKatEingabe_1.Focus()
                e.einstellungenUKatEingabe_1.Focus()
                e.einstellungenUKatEingabe_1.Text = "Planung"
                e.einstellungenKatEingabe_2.Focus()
                e.einstellungenCheckKat_2.Checked = False
                e.einstellungenStdEingabe_1.Text = "8:15"
                e.einstellungenStartUberzeit.Text = "10:30"
                e.einstellungenStartDatumPicker.Value = CDate("05.01." & Now.Year)
                ' This is the new data folder, where run 2 looks for this year's day files.
                e.einstellungenDatenSpeichern.Text = Ordner() & "/Neu"
                e.einstellungenBackupSpeichern.Text = Ordner() & "/Sicher"
                e.einstellungenZoomProzent.Value = 120
                e.einstellungenKontrastCheckBox.Checked = True
                e.einstellungenLizenz.Text = "Max Muster-1234567890123456789"
                ' Answers go in dialog order: OK for the licence notice, Yes to the new data
                ' folder and No to both moves; the window-size dialog gets OK because the answers
                ' have run out.
                Assert.Equal({"Lizenzierung", "Neuer Datenordner", "Daten verschieben", "Daten anderer Jahre verschieben", "Fenstergrösse"},
                             Antworten(Sub() e.einstellungenSpeichernButton.PerformClick(), DialogResult.OK, DialogResult.Yes, DialogResult.No, DialogResult.No))
                ' The licence text entered in the settings does not change the overview's licence
                ' label.
                Assert.Equal("Testphase", My.Forms.Ubersicht.ubersichtLizenzName.Text)
                ' Ends run 1 through the overview's own end button; run 2 is a new process on the
                ' same folder.
                My.Forms.Ubersicht.ubersichtEndeButton.PerformClick()
            Case 2
                ' Starting again brings up only the licence notice.
                Assert.Equal({"Lizenzierung"}, Antworten(AddressOf Starte))
                Dim jahr = Ordner() & "/Neu/DZeit" & Now.Year
                ' DTag004 is day 4 of the year, the day before the chosen start date, in the new
                ' folder; its second line is compared.
                Assert.Equal("0000L", File.ReadAllLines(jahr & "/DTag004.zef")(1))
                Dim e = My.Forms.Einstellungen
                e.Show()
                Assert.Equal({"Projekt", "Schule", "Planung", "8:15", "10:30", Ordner() & "/Neu", Ordner() & "/Sicher", "Max Muster-1234567890123456789"},
                             {e.einstellungenKatEingabe_1.Text, e.einstellungenKatEingabe_2.Text, CStr(sUnterKategorieNamen(1, 1)), e.einstellungenStdEingabe_1.Text,
                              e.einstellungenStartUberzeit.Text, e.einstellungenDatenSpeichern.Text, e.einstellungenBackupSpeichern.Text, e.einstellungenLizenz.Text})
                Assert.Equal({True, False, True}, {e.einstellungenCheckKat_1.Checked, e.einstellungenCheckKat_2.Checked, e.einstellungenKontrastCheckBox.Checked})
                Assert.Equal(CDate("05.01." & Now.Year), e.einstellungenStartDatumPicker.Value.Date)
                ' NumericUpDown.Value is a Decimal, hence 120D.
                Assert.Equal(120D, e.einstellungenZoomProzent.Value)
                Assert.Equal("Testphase", My.Forms.Ubersicht.ubersichtLizenzName.Text)
        End Select
    End Sub

    <Fact>
    Public Sub AbbrechenUndDatenLoeschen()
        Select Case Programmlauf(Me)
            Case 1
                Dim u = Eingerichtet()
                Dim e = My.Forms.Einstellungen
                e.Show()
                ' Saving unchanged settings opens no dialog.
                Assert.Empty(Antworten(Sub() e.einstellungenSpeichernButton.PerformClick()))
                ' The form is fetched again from My.Forms, which hands out a new instance once the
                ' previous one has been disposed.
                e = My.Forms.Einstellungen
                e.Show()
                Tippe(e.einstellungenKatEingabe_1, "Anders", e.einstellungenKatEingabe_2)
                e.einstellungenAbbruchButton.PerformClick()
                ' Abbrechen drops the typed name, so category 1 keeps "Projekt" from Eingerichtet.
                Assert.Equal("Projekt", sKategorieNamen(1))
                Tippe(u.ubersichtTagesNotizen, "Notiz", u.ubersichtTagesNotizenSuchen)
                Dim tag = sPfadDaten & "/DTag" & Format(Now.DayOfYear, "000") & ".zef"
                Assert.Equal("Notiz", File.ReadAllLines(tag)(17))
                e = My.Forms.Einstellungen
                e.Show()
                ' Deleting asks twice, answered OK then Yes; afterwards the note line, the first
                ' line of ZEinstellungen.zef and the category box are all empty.
                Assert.Equal({"Löschen der Jahresdaten", "Löschen der Kategoriedaten"},
                             Antworten(Sub() e.einstellungenDatenNeuButton.PerformClick(), DialogResult.OK, DialogResult.Yes))
                Assert.Equal("", File.ReadAllLines(tag)(17))
                Assert.Equal("", File.ReadAllLines(sPfadDaten & "/ZEinstellungen.zef")(0))
                Assert.Equal("", e.einstellungenKatEingabe_1.Text)
        End Select
    End Sub

    <Fact>
    Public Sub KategorieLoeschenGibtZeitAnNichtZugeordnet()
        Select Case Programmlauf(Me)
            Case 1
                Dim u = Eingerichtet()
                ' Books 1:00 on category 1 and 2:00 on category 2 for today through the overview's
                ' entry box and plus button.
                For Each k In {(u.ubersichtKatName_1, "1:00"), (u.ubersichtKatName_2, "2:00")}
                    Klick(k.Item1)
                    u.ubersichtEingabeZeit.Text = k.Item2
                    u.ubersichtEingabePlusButton.PerformClick()
                Next
                Dim e = My.Forms.Einstellungen
                e.Show()
                Tippe(e.einstellungenKatEingabe_1, "", e.einstellungenKatEingabe_2)
                Assert.Equal({"Kategorienamen gelöscht"}, Antworten(Sub() e.einstellungenSpeichernButton.PerformClick()))
                ' After the save, "Büro" has moved up to slot 1 and slot 2 is empty.
                Assert.Equal({"Büro", ""}, {sKategorieNamen(1), sKategorieNamen(2)})
                Dim zeilen = File.ReadAllLines(sPfadDaten & "/DTag" & Format(Now.DayOfYear, "000") & ".zef")
                Assert.Equal({"0100", "0200", "0000"}, zeilen.Skip(5).Take(3).Select(Function(z) z.Substring(0, 4)))
        End Select
    End Sub

    <Fact>
    Public Sub GleicheOrdnerGewaehlt()
        Select Case Programmlauf(Me)
            Case 1
                Dim u = Eingerichtet()
                ' A backup is made first, answered Yes, before the folder dialogs are tried.
                Antworten(Sub() u.ubersichtBackupButton.PerformClick(), DialogResult.Yes)
                Dim e = My.Forms.Einstellungen
                e.Show()
                ' "Durchsuchen" picks the folders already set: nothing is to be moved.
                e.FolderBrowserDialog1.SelectedPath = Ordner() & "/Daten/Zeiterfassung"
                Antworten(Sub() e.einstellungenPfadDatenButton.PerformClick())
                e.FolderBrowserDialog1.SelectedPath = Ordner() & "/Daten/Backup"
                Antworten(Sub() e.einstellungenPfadBackupButton.PerformClick())
                Assert.Equal(Ordner() & "/Daten/Backup", e.einstellungenBackupSpeichern.Text)
                ' With both folders unchanged, saving opens no dialog.
                Assert.Empty(Antworten(Sub() e.einstellungenSpeichernButton.PerformClick()))
                ' Another data folder, but a file stands in its place: the copy fails and the data folder stays.
                Dim vorher = Config.sDatenDir
                File.WriteAllText(Ordner() & "/Neu", "")
                e = My.Forms.Einstellungen
                e.Show()
                e.einstellungenDatenSpeichern.Text = Ordner() & "/Neu"
                ' The answer is Yes to the new data folder; the copy then fails and an error
                ' dialog follows.
                Assert.Equal({"Neuer Datenordner", "Fehler"}, Antworten(Sub() e.einstellungenSpeichernButton.PerformClick(), DialogResult.Yes))
                Assert.Equal(vorher, Config.sDatenDir)
        End Select
    End Sub

End Class
