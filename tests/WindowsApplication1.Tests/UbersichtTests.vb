' Jobs of the overview (Ubersicht): first and second start, date navigation, categories, manual
' entry, sub-category day fields, day text and notes, stopwatch, Backup, Ende.
Public Class UbersichtTests

    <Fact>
    Public Sub ErsterUndZweiterStart()
        ' Where the timer wrote while the licence notice was open and no folder was read yet.
        Dim falsch = "/DZeit" & Now.Year & "/Auswertung.zef", vorher = File.GetLastWriteTime(falsch)
        Select Case Programmlauf(Me, 2)
            Case 1
                Assert.Equal({"Lizenzierung"}, Antworten(AddressOf Starte))
                Assert.Equal({"Einstellungen " & Now.Year}, Antworten(Sub() My.Forms.Ubersicht.ubersichtEinstellungenButton.PerformClick()))
                Assert.True(File.Exists(Ordner() & "/ZeitSys/Zeiterfassung.con"))
                Assert.Equal(Format(Now, "dd.MM.yyyy"), TagDatei()(0))
                Assert.Equal(109, File.ReadAllLines(Jahr() & "/ZEinstellungen.zef").Length)
                Assert.Equal(vorher, File.GetLastWriteTime(falsch))
                My.Forms.Ubersicht.Close()
            Case 2
                Assert.Equal({"Lizenzierung"}, Antworten(AddressOf Starte))
                Assert.Equal("Testphase", My.Forms.Ubersicht.ubersichtLizenzName.Text)
        End Select
    End Sub

    <Fact>
    Public Sub DatumWechseln()
        If Programmlauf(Me) = 0 Then Return
        Dim u = Eingerichtet(), heute = Now.Date
        u.ubersichtTagPlus.PerformClick()
        u.ubersichtTagPlus.PerformClick()
        u.ubersichtTagMinus.PerformClick()
        Assert.Equal(heute.AddDays(1), dDatum.Date)
        u.ubersichtHeuteButton.PerformClick()
        Assert.Equal(heute, dDatum.Date)
        ' The first start is the program's start date: the day before is refused.
        Assert.Equal({"Fehler"}, Antworten(Sub() u.ubersichtTagMinus.PerformClick()))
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
        Klick(u.ubersichtKatName_1)
        Assert.Equal("Planung", u.ubersichtUKatName_1.Text)
        Assert.Equal("Bau", u.ubersichtUKatName_2.Text)
        Klick(u.ubersichtKatName_2)
        Assert.Equal("Büro", u.ubersichtEingabeKatName.Text)
        Assert.False(u.ubersichtUKatTag_1.Enabled)
    End Sub

    <Fact>
    Public Sub ZeitEingeben()
        If Programmlauf(Me) = 0 Then Return
        Dim u = Eingerichtet()
        Klick(u.ubersichtKatName_1)
        u.ubersichtEingabeZeit.Text = "1:30"
        u.ubersichtEingabePlusButton.PerformClick()
        Assert.Equal("1:30", u.ubersichtKatZeit_1.Text)
        u.ubersichtEingabeStartzeit.Text = "8:00"
        u.ubersichtEingabeEndzeit.Text = "8:45"
        u.ubersichtEingabePlusButton.PerformClick()
        Assert.Equal("2:15", u.ubersichtKatZeit_1.Text)
        u.ubersichtEingabeZeit.Text = "0:20"
        u.ubersichtEingabeMinusButton.PerformClick()
        Assert.Equal("1:55", u.ubersichtKatZeit_1.Text)
        u.ubersichtEingabeWiederholenButton.PerformClick()
        Assert.Equal("0:20", u.ubersichtEingabeZeit.Text)
        u.ubersichtEingabeMinusButton.PerformClick()
        Assert.Equal("1:35", u.ubersichtKatZeit_1.Text)
        Assert.StartsWith("0135", TagDatei()(6))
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
        Assert.Equal("-8:00", u.ubersichtUberzeitHeute.Text)
        Tippe(u.ubersichtFreieTage, "Ferien")
        Dim tag = TagDatei()
        Assert.Equal({"0800S", "Ferien"}, tag.Skip(1).Take(2))
        Assert.Equal("Kundentermin", tag.Last())
    End Sub

End Class
