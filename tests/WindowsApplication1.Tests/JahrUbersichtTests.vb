' Jobs of the year view (JahrUbersicht): four-month grid, "Text eintragen" and "Einträge löschen"
' over a date range, paging by month, Schliessen recalculates the overview.
Public Class JahrUbersichtTests

    <Fact>
    Public Sub FreieTageEintragenUndLoeschen()
        Select Case Programmlauf(Me)
            Case 1
                Dim u = Eingerichtet()
                Dim e = My.Forms.Einstellungen
                e.Show()
                ' The start date is set to 1 January and all seven weekdays get a 1:00 target, so
                ' every day of the year so far has a target.
                e.einstellungenStartDatumPicker.Value = CDate("01.01." & Now.Year)
                For Each b In {e.einstellungenStdEingabe_1, e.einstellungenStdEingabe_2, e.einstellungenStdEingabe_3, e.einstellungenStdEingabe_4, e.einstellungenStdEingabe_5, e.einstellungenStdEingabe_6, e.einstellungenStdEingabe_7}
                    b.Text = "1:00"
                Next
                Antworten(Sub() e.einstellungenSpeichernButton.PerformClick())
                ' The overview is set to 12.05, the day whose free-day text is checked after the
                ' year view closes.
                u.ubersichtDateTimePicker.Value = CDate("12.05." & Now.Year)
                Dim vorher = AnzeigeVal(u.ubersichtUberzeitJahr.Text)
                Assert.Equal({"Jahresübersicht " & Now.Year}, Antworten(Sub() u.ubersichtFreieTageButton.PerformClick()))
                Dim j = My.Forms.JahrUbersicht
                j.Show()
                ' This looks up a day's cell in the first month column. Cell 00 of each column
                ' holds the month name, as the next assert shows.
                Dim zelle = Function(tag As Integer) j.Controls.Find("jahrubersichtData1" & Format(tag, "00"), True)(0).Text
                Assert.Equal({"Mai", "Juni", "Juli", "August"}, {j.jahrubersichtData100.Text, j.jahrubersichtData200.Text, j.jahrubersichtData300.Text, j.jahrubersichtData400.Text})
                j.jahrubersichtStartdatum.Value = CDate("11.05." & Now.Year)
                j.jahrubersichtEnddatum.Value = CDate("13.05." & Now.Year)
                j.jahrubersichtEintrag.Text = "Ferien"
                j.jahrubersichtEintragenButton.PerformClick()
                ' Entering over 11.05 to 13.05 marks only those days, and 10 and 14 stay blank. A
                ' leading "S" is stripped before comparing.
                Assert.Equal({"10   ", "11   Ferien", "13   Ferien", "14   "}, {zelle(10), zelle(11), zelle(13), zelle(14)}.Select(Function(t) t.TrimStart("S"c)))
                j.jahrubersichtStartdatum.Value = CDate("13.05." & Now.Year)
                ' With start and end both on 13.05, Löschen clears only that day, and 12.05 keeps
                ' Ferien.
                j.jahrubersichtLoschenButton.PerformClick()
                Assert.Equal({"12   Ferien", "13   "}, {zelle(12), zelle(13)}.Select(Function(t) t.TrimStart("S"c)))
                Dim datei = Function(tag As String) File.ReadAllLines(sPfadDaten & "/DTag" & Format(CDate(tag & Now.Year).DayOfYear, "000") & ".zef").Skip(1).Take(2)
                Assert.Equal({"0000S", "Ferien"}, datei("12.05."))
                ' The cleared day gets back its target as "0100V" and an empty text, while the
                ' marked day holds "0000S".
                Assert.Equal({"0100V", ""}, datei("13.05."))
                j.jahrubersichtRechts.PerformClick()
                Assert.Equal("Juni", j.jahrubersichtData100.Text)
                j.jahrubersichtLinks.PerformClick()
                Assert.Equal("Mai", j.jahrubersichtData100.Text)
                ' Until Speichern closes the year view, the overview's free-day field stays empty.
                Assert.Equal("", u.ubersichtFreieTage.Text)
                j.jahrubersichtSpeichernButton.PerformClick()
                Assert.False(j.Visible)
                Assert.Equal("Ferien", u.ubersichtFreieTage.Text)
                ' Two free days up to 12.05 no longer count their target of 1:00 against the overtime.
                Assert.Equal(Summe(vorher, 200), AnzeigeVal(u.ubersichtUberzeitJahr.Text))
        End Select
    End Sub

End Class
