''' <summary>The week grid of the main form: times, pause rule, Sonderfall, comments, weeks, saldo.</summary>
Public Class WocheTests
    ''' <summary>
    ''' Default form instances owned by the UI thread; every read or change of them goes through
    ''' UI.Run or Hole.
    ''' </summary>
    Private ReadOnly f As My.MyProject.MyForms
    Private ReadOnly datei As String
    Private ReadOnly start As Date     ' Wednesday two weeks back: Monday and Tuesday lie before it

    ''' <summary>
    ''' Runs once per test, so each test gets a new data folder, a fresh user database and the main
    ''' form showing the start week.
    ''' </summary>
    Public Sub New()
        Neu()
        ' (DayOfWeek + 6) Mod 7 counts days since Monday (Sunday 0 gives 6, Thursday 4 gives 3),
        ' so montag is this week's Monday and twelve days before it is the Wednesday two weeks
        ' back.
        Dim montag = Today.AddDays(-((Today.DayOfWeek + 6) Mod 7))
        start = montag.AddDays(-12)
        datei = MitBenutzer(start)
        f = Formulare()
        ' Each click steps the grid one week back, so two clicks reach the week holding start,
        ' where row 3 is start itself.
        UI.Run(Sub()
                   f.Form_Hauptmenue.cmd_wocheZuruech.PerformClick()
                   f.Form_Hauptmenue.cmd_wocheZuruech.PerformClick()
               End Sub)
    End Sub

    ''' <summary>
    ''' zeitFeld holds six boxes per weekday, row 1 Monday to row 7 Sunday, at (zeile - 1) * 6 +
    ''' spalte, so row 3 column 1 is element 13; the tests put work spans in columns 1-2 and 5-6 and
    ''' a recorded pause in 3-4.
    ''' </summary>
    Private Function Zeit(zeile As Integer, spalte As Integer) As TextBox
        Return CType(Feld(f.Form_Hauptmenue, "zeitFeld"), TextBox())((zeile - 1) * 6 + spalte)
    End Function

    ''' <summary>
    ''' statistikFeld has five labels per row starting at (zeile - 1) * 5 + 1; joined they read
    ''' brutto, pause, netto, Soll and difference, e.g. 09:30 00:45 08:45 08:00 00:45.
    ''' </summary>
    Private Function Ergebnis(zeile As Integer) As String
        Dim felder = CType(Feld(f.Form_Hauptmenue, "statistikFeld"), Label())
        Return String.Join(" ", Enumerable.Range(1, 5).Select(Function(k) felder((zeile - 1) * 5 + k).Text))
    End Function

    ''' <summary>
    ''' Sending Enter (character 13) through OnKeyPress makes the form format the box and recompute
    ''' the row as a user's keystroke would; callers wrap this in UI.Run because it touches
    ''' controls.
    ''' </summary>
    Private Sub Eingabe(zeile As Integer, ParamArray zeiten() As String)
        For i = 0 To zeiten.Length - 1
            Dim t = Zeit(zeile, i + 1)
            t.Text = zeiten(i)
            Taste(t, ChrW(13))
        Next
    End Sub

    <Fact>
    Public Sub Zeiten_eingeben_berechnet_die_Zeile_mit_Pausenregel_und_speichert()
        UI.Run(Sub() Eingabe(3, "700", "12", "", "", "12:30", "1700"))
        Assert.Equal({"07:00", "12:00", "", "", "12:30", "17:00"}, Hole(Function() Enumerable.Range(1, 6).Select(Function(s) Zeit(3, s).Text).ToArray()))
        ' 9:30 brutto is over 9 h: the long pause of 45 min; Soll 8 h
        Assert.Equal("09:30 00:45 08:45 08:00 00:45", Hole(Function() Ergebnis(3)))
        ' Two Tag rows are expected for start's date, matching the two spans entered.
        Assert.Equal(2L, Wert(datei, "select count(*) from Tag where Datum = @datum", DateTimeToUnix(start)))
        ' Day saldo in minutes: netto 8:45 minus Soll 8:00 gives 45.
        Assert.Equal(45L, Wert(datei, "select tagesSaldo from Saldo where Flags = 1 and Datum = @datum", DateTimeToUnix(start)))
        ' the week saldo: Wednesday +45, Thursday and Friday -8 h each
        Assert.Equal("-15:15", Hole(Function() CType(Feld(f.Form_Hauptmenue, "SaldoFeldWoche"), Label).Text))
    End Sub

    <Fact>
    Public Sub Pausenregel_und_erfasste_Pause()
        UI.Run(Sub()
                   Eingabe(3, "08:00", "14:00")                       ' 6 h: no pause yet
                   Eingabe(4, "08:00", "14:01")                       ' over 6 h: 30 min
                   Eingabe(5, "08:00", "16:00", "12:00", "13:00")      ' recorded 60 min beats the rule
               End Sub)
        Assert.Equal("06:00 00:00 06:00 08:00 -02:00", Hole(Function() Ergebnis(3)))
        ' Rule set by MitBenutzer: up to 6 h no pause, over 6 h 30 min, over 9 h 45 min; 6:01 -
        ' 0:30 = 5:31, which is 2:29 below the 8 h Soll.
        Assert.Equal("06:01 00:30 05:31 08:00 -02:29", Hole(Function() Ergebnis(4)))
        Assert.Equal("08:00 01:00 07:00 08:00 -01:00", Hole(Function() Ergebnis(5)))
        ' fixed pause model: always PauseFix (30)
        Kopf.Pausenmodel = 0
        UI.Run(Sub() Eingabe(3, "08:00", "10:00"))
        Assert.Equal("02:00 00:30 01:30 08:00 -06:30", Hole(Function() Ergebnis(3)))
    End Sub

    <Fact>
    Public Sub Nur_Ziffern_und_Doppelpunkt_und_ungueltige_Uhrzeit_wird_verworfen()
        ' The event arguments are built outside the UI call so their Handled flags can be read
        ' afterwards; Handled True means the box rejected the key.
        Dim ziffer = New KeyPressEventArgs("7"c), doppelpunkt = New KeyPressEventArgs(":"c), buchstabe = New KeyPressEventArgs("a"c)
        UI.Run(Sub()
                   For Each e In {ziffer, doppelpunkt, buchstabe}
                       Aufruf(Zeit(3, 1), "OnKeyPress", e)
                   Next
               End Sub)
        Assert.False(ziffer.Handled)
        Assert.False(doppelpunkt.Handled)
        Assert.True(buchstabe.Handled)
        ' 2500 is no valid time and is cleared; 8:5 becomes 08:05.
        UI.Run(Sub() Eingabe(3, "2500", "8:5"))
        Assert.Equal("", Hole(Function() Zeit(3, 1).Text))
        Assert.Equal("08:05", Hole(Function() Zeit(3, 2).Text))
        ' leaving the field validates and computes the same way
        UI.Run(Sub()
                   Zeit(3, 1).Text = "7"
                   Aufruf(Zeit(3, 1), "OnLostFocus", EventArgs.Empty)
               End Sub)
        Assert.Equal("07:00", Hole(Function() Zeit(3, 1).Text))
        ' 7:00 to 8:05 is 1:05 brutto, the first statistics value.
        Assert.Equal("01:05", Hole(Function() Ergebnis(3).Split(" "c)(0)))
    End Sub

    <Fact>
    Public Sub Woche_vor_und_zurueck_sperrt_Tage_vor_dem_Start_und_nach_heute()
        ' DatumFeld(1) is the Monday date label of the week shown.
        Dim montag = Function() CDate(Hole(Function() CType(Feld(f.Form_Hauptmenue, "DatumFeld"), Label())(1).Text))
        Assert.Equal(start.AddDays(-2), montag())
        ' Row 2 is the Tuesday before start, so it is locked; row 3, start itself, is open.
        Assert.False(Hole(Function() Zeit(2, 1).Enabled))
        Assert.True(Hole(Function() Zeit(3, 1).Enabled))
        UI.Run(Sub() Eingabe(3, "08:00", "16:00"))
        UI.Run(Sub()
                   f.Form_Hauptmenue.cmd_wocheVor.PerformClick()
                   f.Form_Hauptmenue.cmd_wocheVor.PerformClick()
               End Sub)
        Assert.Equal(Today.AddDays(-((Today.DayOfWeek + 6) Mod 7)), montag())
        Dim heute = (Today.DayOfWeek + 6) Mod 7 + 1
        Assert.True(Hole(Function() Zeit(heute, 1).Enabled))
        ' On Sunday there is no later row to check.
        If heute < 7 Then Assert.False(Hole(Function() Zeit(heute + 1, 1).Enabled))
        ' back again: the stored times and results are read in
        UI.Run(Sub()
                   f.Form_Hauptmenue.cmd_wocheZuruech.PerformClick()
                   f.Form_Hauptmenue.cmd_wocheZuruech.PerformClick()
               End Sub)
        Assert.Equal("08:00", Hole(Function() Zeit(3, 1).Text))
        ' 8 h brutto is over 6 h, so a 30 min pause, 7:30 netto, 30 min under Soll.
        Assert.Equal("08:00 00:30 07:30 08:00 -00:30", Hole(Function() Ergebnis(3)))
        ' Friday 1 January 2027 lies in calendar week 53 of 2026.
        UI.Run(Sub() f.Form_Hauptmenue.setWoche(New Date(2027, 1, 1)))
        Assert.Equal("53", Hole(Function() f.Form_Hauptmenue.txt_Kalenderwoche.Text))
    End Sub

    <Fact>
    Public Sub Sonderfall_und_Kommentar_werden_gespeichert_und_aendern_den_Saldo()
        ' Both arrays are indexed by weekday row: 4 is Thursday (start + 1) and 5 is Friday (start
        ' + 2).
        Dim kombi = Hole(Function() CType(Feld(f.Form_Hauptmenue, "sonderFall"), ComboBox()))
        Dim kommentar = Hole(Function() CType(Feld(f.Form_Hauptmenue, "Kommentar"), TextBox()))
        UI.Run(Sub()
                   kombi(4).SelectedIndex = 1          ' Urlaub: no Soll taken
                   kombi(5).SelectedIndex = 2          ' Gleitzeit: the Soll comes off the saldo
                   kommentar(4).Text = "Ostsee"
                   Aufruf(kommentar(4), "OnLostFocus", EventArgs.Empty)
               End Sub)
        ' The asserts show selected index 1 stored as Flags 2 and index 2 as Flags 3.
        Assert.Equal(2L, Wert(datei, "select Flags from Saldo where Flags between 1 and 9 and Datum = @datum", DateTimeToUnix(start.AddDays(1))))
        Assert.Equal(0L, Wert(datei, "select tagesSaldo from Saldo where Flags between 1 and 9 and Datum = @datum", DateTimeToUnix(start.AddDays(1))))
        Assert.Equal("Ostsee", Wert(datei, "select Comment from Saldo where Flags between 1 and 9 and Datum = @datum", DateTimeToUnix(start.AddDays(1))))
        Assert.Equal(-480L, Wert(datei, "select tagesSaldo from Saldo where Flags = 3 and Datum = @datum", DateTimeToUnix(start.AddDays(2))))
        ' Wednesday without times -8 h, Thursday on Urlaub 0, Friday Gleitzeit -8 h: -16:00.
        Assert.Equal("-16:00", Hole(Function() CType(Feld(f.Form_Hauptmenue, "SaldoFeldWoche"), Label).Text))
    End Sub

    <Fact>
    Public Sub Sonderbuchung_einfuegen_und_mehrere_loeschen()
        Dim gesamt = Function() StdMinToMin(Hole(Function() CType(Feld(f.Form_Hauptmenue, "SaldoFeld"), Label).Text))
        Dim vorher = gesamt()
        ' Ok without minutes keeps the dialog open and books nothing.
        UI.Run(Sub()
                   f.Form_Hauptmenue.cmd_Sonderfall.PerformClick()
                   Aktivieren(f.Form_Sonderfall)
                   f.Form_Sonderfall.cmd_ok.PerformClick()
               End Sub)
        Assert.True(Hole(Function() f.Form_Sonderfall.Visible))
        ' Two bookings on Thursday, subtracting 90 and then 30 minutes.
        For Each minuten In {"90", "30"}
            UI.Run(Sub()
                       f.Form_Hauptmenue.cmd_Sonderfall.PerformClick()
                       Aktivieren(f.Form_Sonderfall)
                       f.Form_Sonderfall.DatePick.Value = start.AddDays(1)
                       f.Form_Sonderfall.txt_kommentar.Text = "Korrektur " & minuten
                       f.Form_Sonderfall.txt_minuten.Text = minuten
                       f.Form_Sonderfall.cmb_vorzeichen.Text = "subtrahieren"
                       f.Form_Sonderfall.cmd_ok.PerformClick()
                   End Sub)
        Next
        Dim lv = f.Form_Hauptmenue.LvSonderfall
        Assert.Equal({"-01:30", "-00:30"}, Hole(Function() lv.Items.Cast(Of ListViewItem).Select(Function(i) i.SubItems(2).Text).ToArray()))
        ' Bookings are Saldo rows with Flags 10; 90 + 30 subtracted gives -120.
        Assert.Equal(-120L, Wert(datei, "select sum(tagesSaldo) from Saldo where Flags = 10"))
        Assert.Equal(vorher - 120, gesamt())
        ' Wed..Fri -8 h each and the two bookings
        Assert.Equal("-26:00", Hole(Function() CType(Feld(f.Form_Hauptmenue, "SaldoFeldWoche"), Label).Text))
        ' the list is read in again with the week
        UI.Run(Sub()
                   f.Form_Hauptmenue.cmd_wocheVor.PerformClick()
                   f.Form_Hauptmenue.cmd_wocheZuruech.PerformClick()
               End Sub)
        Assert.Equal(2, Hole(Function() lv.Items.Count))
        UI.Antwort = DialogResult.Yes
        UI.Run(Sub()
                   For Each i As ListViewItem In lv.Items
                       i.Selected = True
                   Next
                   f.Form_Hauptmenue.LöschenToolStripMenuItem.PerformClick()
               End Sub)
        ' Meldungen collects every box answered since Neu; two are expected by this point.
        Assert.Equal(2, UI.Meldungen.Count)
        Assert.Equal(0, Hole(Function() lv.Items.Count))
        Assert.Equal(0L, Wert(datei, "select count(*) from Saldo where Flags = 10"))
        ' With both bookings gone the week is back to Wednesday through Friday at -8 h each, and
        ' the total returns to its value before the bookings.
        Assert.Equal("-24:00", Hole(Function() CType(Feld(f.Form_Hauptmenue, "SaldoFeldWoche"), Label).Text))
        Assert.Equal(vorher, gesamt())
    End Sub
End Class
