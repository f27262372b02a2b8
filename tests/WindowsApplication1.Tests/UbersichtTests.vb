' Jobs of the overview (Ubersicht): first and second start, date navigation, categories, manual
' entry, sub-category day fields, day text and notes, stopwatch, Backup, Ende.
Public Class UbersichtTests

    <Fact>
    Public Sub ErsterUndZweiterStart()
        ' Where the timer wrote while the licence notice was open and no folder was read yet.
        Dim falsch = "/DZeit" & Now.Year & "/Auswertung.zef", vorher = File.GetLastWriteTime(falsch)
        ' Programmlauf(Me, 2) picks which of two runs this is. The first run ends by closing the
        ' overview, and the second goes through Starte again.
        Select Case Programmlauf(Me, 2)
            Case 1
                Assert.Equal({"Lizenzierung"}, Antworten(AddressOf Starte))
                ' On the first start, the settings open as a dialog captured by Antworten.
                Assert.Equal({"Einstellungen " & Now.Year}, Antworten(Sub() My.Forms.Ubersicht.ubersichtEinstellungenButton.PerformClick()))
                Assert.True(File.Exists(Ordner() & "/ZeitSys/Zeiterfassung.con"))
                Assert.Equal(Format(Now, "dd.MM.yyyy"), TagDatei()(0))
                Assert.Equal(109, File.ReadAllLines(Jahr() & "/ZEinstellungen.zef").Length)
                ' The file's write time is unchanged, so the timer wrote nothing there.
                Assert.Equal(vorher, File.GetLastWriteTime(falsch))
                My.Forms.Ubersicht.Close()
            Case 2
                Assert.Equal({"Lizenzierung"}, Antworten(AddressOf Starte))
                ' On the second start the licence notice appears again, and the overview shows the
                ' trial name.
                Assert.Equal("Testphase", My.Forms.Ubersicht.ubersichtLizenzName.Text)
        End Select
    End Sub

    <Fact>
    Public Sub DatumWechseln()
        ' When Programmlauf returns 0, the test ends without running its body.
        If Programmlauf(Me) = 0 Then Return
        Dim u = Eingerichtet(), heute = Now.Date
        u.ubersichtTagPlus.PerformClick()
        u.ubersichtTagPlus.PerformClick()
        u.ubersichtTagMinus.PerformClick()
        ' Plus, plus, minus leaves the program date on tomorrow.
        Assert.Equal(heute.AddDays(1), dDatum.Date)
        u.ubersichtHeuteButton.PerformClick()
        Assert.Equal(heute, dDatum.Date)
        ' The first start is the program's start date: the day before is refused.
        Assert.Equal({"Fehler"}, Antworten(Sub() u.ubersichtTagMinus.PerformClick()))
        ' The refused step leaves the picker on today.
        Assert.Equal(heute, u.ubersichtDateTimePicker.Value.Date)
        Assert.Equal({"Jahreswechsel", "Jahreswechsel"}, Antworten(Sub() u.ubersichtDateTimePicker.Value = New Date(heute.Year + 1, 1, 5), DialogResult.Yes, DialogResult.Yes))
        Assert.Equal("Zeiterfassung " & (heute.Year + 1), u.Text)
        Assert.Equal("05.01." & (heute.Year + 1), TagDatei(New Date(heute.Year + 1, 1, 5))(0))
    End Sub

    <Fact>
    Public Sub KategorieWaehlen()
        If Programmlauf(Me) = 0 Then Return
        Dim u = Eingerichtet()
        Assert.Equal("Projekt", u.ubersichtKatName_1.Text)
        ' Clicking a category name shows its sub-categories in the sub-category name fields.
        Klick(u.ubersichtKatName_1)
        Assert.Equal("Planung", u.ubersichtUKatName_1.Text)
        Assert.Equal("Bau", u.ubersichtUKatName_2.Text)
        Klick(u.ubersichtKatName_2)
        Assert.Equal("Büro", u.ubersichtEingabeKatName.Text)
        ' After Büro is chosen, the first sub-category day field is disabled.
        Assert.False(u.ubersichtUKatTag_1.Enabled)
    End Sub

    <Fact>
    Public Sub ZeitEingeben()
        If Programmlauf(Me) = 0 Then Return
        Dim u = Eingerichtet()
        ' "+" typed with no category marked only warns; nothing is booked.
        u.ubersichtEingabeZeit.Text = "1:00"
        ' OnKeyPress is protected, so it is called through reflection to simulate typing "+" into
        ' the time field.
        Assert.Equal({"Keine Kategorie gewählt"}, Antworten(Sub() GetType(Control).GetMethod("OnKeyPress", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(u.ubersichtEingabeZeit, {New KeyPressEventArgs("+"c)})))
        Assert.StartsWith("0000", TagDatei()(5))
        Klick(u.ubersichtKatName_1)
        u.ubersichtEingabeZeit.Text = "1:30"
        u.ubersichtEingabePlusButton.PerformClick()
        Assert.Equal("1:30", u.ubersichtKatZeit_1.Text)
        u.ubersichtEingabeStartzeit.Text = "8:00"
        u.ubersichtEingabeEndzeit.Text = "8:45"
        u.ubersichtEingabePlusButton.PerformClick()
        ' 1:30 plus the span 8:00 to 8:45 (0:45) gives 2:15, because a start and end time book
        ' their difference.
        Assert.Equal("2:15", u.ubersichtKatZeit_1.Text)
        u.ubersichtEingabeZeit.Text = "0:20"
        u.ubersichtEingabeMinusButton.PerformClick()
        Assert.Equal("1:55", u.ubersichtKatZeit_1.Text)
        u.ubersichtEingabeWiederholenButton.PerformClick()
        ' Wiederholen fills the time box with the last amount, 0:20.
        Assert.Equal("0:20", u.ubersichtEingabeZeit.Text)
        u.ubersichtEingabeMinusButton.PerformClick()
        Assert.Equal("1:35", u.ubersichtKatZeit_1.Text)
        Assert.StartsWith("0135", TagDatei()(6))
        ' Subtracting 2:00 from 1:35 would go below zero and is refused.
        Assert.Equal({"Fehler"}, Antworten(Sub()
                                               u.ubersichtEingabeZeit.Text = "2:00"
                                               u.ubersichtEingabeMinusButton.PerformClick()
                                           End Sub))
    End Sub

    <Fact>
    Public Sub UnterkategorieTag()
        If Programmlauf(Me) = 0 Then Return
        Dim u = Eingerichtet()
        Klick(u.ubersichtKatName_1)
        u.ubersichtEingabeZeit.Text = "2:00"
        u.ubersichtEingabePlusButton.PerformClick()
        Tippe(u.ubersichtUKatTag_1, "0:50", u.ubersichtUKatTag_2)
        Tippe(u.ubersichtUKatTag_2, "0:50")
        ' Sub-category 0 gets the rest: 2:00 minus 0:50 minus 0:50 gives 0:20.
        Assert.Equal("0:20", u.ubersichtUKatTag_0.Text)
        Assert.Equal("0:50", u.ubersichtUKatTotal_2.Text)
        Assert.Equal("0:20", u.ubersichtUKatTotal_0.Text)
    End Sub

    <Fact>
    Public Sub SollzeitSondertagNotizen()
        If Programmlauf(Me) = 0 Then Return
        Dim u = Eingerichtet()
        Tippe(u.ubersichtSollZeit, "8:00")
        Tippe(u.ubersichtTagesNotizen, "Kundentermin")
        ' With nothing booked, today's overtime is the negative of the target.
        Assert.Equal("-8:00", u.ubersichtUberzeitHeute.Text)
        Tippe(u.ubersichtFreieTage, "Ferien")
        Dim tag = TagDatei()
        Assert.Equal({"0800S", "Ferien"}, tag.Skip(1).Take(2))
        Assert.Equal("Kundentermin", tag.Last())
    End Sub

    <Fact>
    Public Sub SollzeitAendertNurDieUeberzeit()
        If Programmlauf(Me) = 0 Then Return
        Dim u = Eingerichtet()
        Klick(u.ubersichtKatName_1)
        u.ubersichtEingabeZeit.Text = "3:00"
        u.ubersichtEingabePlusButton.PerformClick()
        Tippe(u.ubersichtSollZeit, "7:30")
        ' 3:00 booked minus the 7:30 target gives -4:30, while the booked total stays 3:00.
        Assert.Equal("-4:30", u.ubersichtUberzeitJahr.Text)
        Assert.Equal("3:00", u.ubersichtTotalJahr.Text)
    End Sub

    <Fact>
    Public Sub Stoppuhr()
        If Programmlauf(Me) = 0 Then Return
        Dim u = Eingerichtet()
        u.ubersichtStartStopButton_1.PerformClick()
        ' While the stopwatch runs, the settings button is disabled.
        Assert.False(u.ubersichtEinstellungenButton.Enabled)
        ' The stopwatch keeps its start as a negative hhmm; moving it back is time passing.
        iStopStartZeit = Summe(iStopStartZeit, 30)
        ' Button 2 books the elapsed 0:30 to Projekt and moves the stopwatch to Büro.
        u.ubersichtStartStopButton_2.PerformClick()
        Assert.Equal("0:30", u.ubersichtKatZeit_1.Text)
        iStopStartZeit = Summe(iStopStartZeit, 15)
        u.ubersichtStartStopButton_2.PerformClick()
        Assert.Equal("0:15", u.ubersichtKatZeit_2.Text)
        ' The second press on button 2 books 0:15 to Büro and stops the stopwatch, leaving
        ' iStopKindex at 0.
        Assert.Equal(0, iStopKindex)
        u.ubersichtStartStopButton_1.PerformClick()
        iStopStartZeit = Summe(iStopStartZeit, 10)
        u.ubersichtStopuhrLoschenButton.PerformClick()
        Assert.True(u.ubersichtEinstellungenButton.Enabled)
        Assert.Equal({"0030", "0015"}, TagDatei().Skip(6).Take(2).Select(Function(z) z.Substring(0, 4)))
        ' A switch that would take Projekt past 24:00 is refused, and Büro's time starts at the switch.
        Klick(u.ubersichtKatName_1)
        u.ubersichtEingabeZeit.Text = "23:00"
        u.ubersichtEingabePlusButton.PerformClick()
        u.ubersichtStartStopButton_1.PerformClick()
        iStopStartZeit = Summe(iStopStartZeit, 45)
        ' Projekt holds 0:30 plus 23:00, which is 23:30, so another 0:45 would pass 24:00.
        Assert.Equal({"Falsche Zeiteingabe"}, Antworten(Sub() u.ubersichtStartStopButton_2.PerformClick()))
        iStopStartZeit = Summe(iStopStartZeit, 10)
        u.ubersichtStartStopButton_2.PerformClick()
        ' Büro's 0:15 from before plus the 0:10 since the refused switch gives 0:25.
        Assert.Equal("0:25", u.ubersichtKatZeit_2.Text)
    End Sub

    <Fact>
    Public Sub StoppuhrAnEinemAnderenTag()
        If Programmlauf(Me) = 0 Then Return
        Dim u = Eingerichtet()
        u.ubersichtTagPlus.PerformClick()
        ' Starting on a day other than today asks first, and No leaves the stopwatch stopped.
        Assert.Equal({"Verwendung der Stoppuhr"}, Antworten(Sub() u.ubersichtStartStopButton_1.PerformClick(), DialogResult.No))
        Assert.Equal(0, iStopKindex)
        Assert.True(u.ubersichtEinstellungenButton.Enabled)
        ' A running stopwatch keeps running.
        u.ubersichtHeuteButton.PerformClick()
        u.ubersichtStartStopButton_1.PerformClick()
        u.ubersichtTagPlus.PerformClick()
        Antworten(Sub() u.ubersichtStartStopButton_2.PerformClick(), DialogResult.Yes)
        ' Answering Yes leaves iStopKindex at 1 and the settings button still disabled.
        Assert.Equal(1, iStopKindex)
        Assert.False(u.ubersichtEinstellungenButton.Enabled)
    End Sub

    <Fact>
    Public Sub StoppuhrUeberMitternacht()
        If Programmlauf(Me) = 0 Then Return
        Dim u = Eingerichtet(), gestern = Now.Date.AddDays(-1)
        ' The start date moves to 1 January of yesterday's year, because a day before the start
        ' date is refused.
        Antworten(Sub() u.ubersichtEinstellungenButton.PerformClick(),
                  Sub(e As Einstellungen)
                      e.einstellungenStartDatumPicker.Value = New Date(gestern.Year, 1, 1)
                      e.einstellungenSpeichernButton.PerformClick()
                  End Sub)
        u.ubersichtTagMinus.PerformClick()
        ' As left by a stopwatch started on Projekt yesterday at 23:00, when the day was saved.
        iStopKindex = 1 : iStopLaufindex = 1 : iStopStartZeit = -2300
        ' Setting sTagNr to yesterday's day number and letting the timer run two seconds makes the
        ' program report the day change.
        Auswertung.sTagNr = Format(gestern.DayOfYear, "000")
        Assert.Equal({"Tageswechsel bei laufender Stoppuhr"}, Antworten(Sub() Warte(2)))
        ' Yesterday's Projekt record gets 0059, the minutes from 23:00 to 23:59.
        Assert.StartsWith("0059", TagDatei(gestern)(6))
        Assert.Equal(Now.Date, u.ubersichtDateTimePicker.Value.Date)
        ' Afterwards the overview shows today and the stopwatch is stopped.
        Assert.Equal(0, iStopKindex)
    End Sub

    <Fact>
    Public Sub StoppuhrNachAbbruch()
        Select Case Programmlauf(Me, 2)
            Case 1
                Dim u = Eingerichtet()
                ' The start and the timer's first save fall in the same minute.
                Do While Now.Second >= 55
                    Warte(1)
                Loop
                u.ubersichtStartStopButton_1.PerformClick()
                iStopStartZeit = Summe(iStopStartZeit, 45)
                ' The timer saves the running stopwatch once a minute; then the program is killed.
                Do Until Config.sStopZeitSpeicher <> ""
                    Warte(1)
                Loop
                ' Environment.Exit ends the process at once, without the program's own shutdown.
                Environment.Exit(0)
            Case 2
                ' Restarted a minute later.
                Dim con = Ordner() & "/ZeitSys/Zeiterfassung.con", z = File.ReadAllLines(con)
                z(2) = ""
                File.WriteAllLines(con, z)
                ' On restart, answering Yes to "Daten speichern" books the saved 0:45 to Projekt.
                Assert.Equal({"Lizenzierung", "Daten speichern"}, Antworten(AddressOf Starte, DialogResult.OK, DialogResult.Yes))
                Assert.Equal("0:45", My.Forms.Ubersicht.ubersichtKatZeit_1.Text)
        End Select
    End Sub

    <Fact>
    Public Sub BackupUndEnde()
        Select Case Programmlauf(Me, 2)
            Case 1
                Dim u = Eingerichtet()
                ' The first backup asks for a new backup folder, and Yes accepts it.
                Assert.Equal({"Neuer Backupordner"}, Antworten(Sub() u.ubersichtBackupButton.PerformClick(), DialogResult.Yes))
                Dim tage = New Date(Now.Year, 12, 31).DayOfYear
                ' The backup holds one file per day of the year plus two more: 367 files in a
                ' 365-day year, 368 in a leap year.
                Assert.Equal(tage + 2, Directory.GetFiles(Ordner() & "/Daten/Backup/DZeit" & Now.Year).Length)
                u.ubersichtStartStopButton_1.PerformClick()
                iStopStartZeit = Summe(iStopStartZeit, 20)
                Antworten(Sub() u.ubersichtEndeButton.PerformClick())
                ' Ende must end the process, so reaching this line fails the first run.
                Throw New Exception("Ende hat das Programm nicht beendet")
            Case 2
                Antworten(AddressOf Starte)
                ' After the restart, the 0:20 the stopwatch had run at Ende is booked to Projekt.
                Assert.Equal("0:20", My.Forms.Ubersicht.ubersichtKatZeit_1.Text)
        End Select
    End Sub

    <Fact>
    Public Sub EditorKategorie9()
        If Programmlauf(Me) = 0 Then Return
        ' satz is filled inside the editor handler so the record can be checked after the dialog
        ' closes.
        Dim u = Eingerichtet(), satz As String = Nothing
        ' The settings handler opens the data editor and cancels the settings, Yes answers the
        ' prompt in between, and the last handler works in the editor.
        Antworten(Sub() u.ubersichtEinstellungenButton.PerformClick(),
                  Sub(e As Einstellungen)
                      e.einstellungenDatenEditor.PerformClick()
                      e.einstellungenAbbruchButton.PerformClick()
                  End Sub,
                  DialogResult.Yes,
                  Sub(z As ZeitEditor)
                      Klick(z.editorKatName_9)
                      z.editorKatZeit_9.Text = "30"
                      z.editorUKat_0.Text = "30"
                      ' Clicking another category stores category 9's fields into
                      ' DTag.sKatDaten(9).
                      Klick(z.editorKatName_1)
                      satz = DTag.sKatDaten(9)
                      ' Cancel closes the editor without saving.
                      z.DialogResult = DialogResult.Cancel
                  End Sub)
        ' Category 9's record begins with the typed time and the sub-category 0 value.
        Assert.StartsWith("003000030", satz)
    End Sub

End Class
