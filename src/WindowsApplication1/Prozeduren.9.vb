' Switches the working year of the time tracking, rebuilds the year overview and computes category
' percentages and weekly totals. Module state shared with other procedures decides which "DZeit" +
' year folder is read: dDatum, iTag, sJahr, iMaxTage, sPfadDaten, sStartDatum and sPassivKonten.
' When a year folder is missing, the two year-change procedures create it in a fixed order:
' settings, then JahresDatenAnlegen, AuswertungRechnen and AuswertungSpeichern. JahrTageLesen and
' ZWoArbeit walk every day through DTagLesen, which overwrites DTag, so both re-read the current
' day iTag before returning.
Namespace WindowsApplication1
Partial Module Prozeduren

#Region "Datum"

    ''' <summary>
    ''' Runs for the date chosen in the overview picker. If that year's folder already exists, it
    ''' only sets the year state and redisplays the overview. Otherwise it may create the folder.
    ''' Unlike DatenJahrWechselnStart, it never changes Config.sDatenJahr.
    ''' </summary>
    Public Sub DatenJahrWechselnTimePicker()

        Dim result As DialogResult

        dDatum = Ubersicht.ubersichtDateTimePicker.Value
        iTag = dDatum.DayOfYear
        sJahr = dDatum.Date.Year
        ' The day of year of 31 December gives the year's length, so 2023 gives 365 and 2024 gives
        ' 366. CDate parses the string with the current culture, so this relies on day-first date
        ' parsing.
        iMaxTage = CDate("31.12." & sJahr).DayOfYear
        ' The year is padded to four digits, so 2024 gives the folder "\DZeit2024" under the data
        ' directory.
        sPfadDaten = Config.sDatenDir & "\DZeit" & Format(dDatum.Date.Year, "0000")
        Ubersicht.Text = "Zeiterfassung " & sJahr

        'Jahrwechsel aktivieren, wenn überhaupt kein Verzeichnis vorhanden
        If Not My.Computer.FileSystem.DirectoryExists(sPfadDaten) Then

            ' A picked year earlier than the configured data year is never created. The view
            ' returns to today instead.
            If Val(Config.sDatenJahr) > Val(Format(dDatum.Date.Year, "0000")) Then
                MessageBox.Show("Keine Daten in diesem Jahr gefunden!", "Jahreswechsel")
                HeuteReset()
                UbersichtLesenAnzeigen()
                Exit Sub
            End If

            ' Answering No returns to today's date. Only Yes continues to folder creation.
            result = MessageBox.Show("Soll die Datenbank für das neue Jahr angelegt werden?", "Jahreswechsel", MessageBoxButtons.YesNo)
            Select Case result
                Case DialogResult.No
                    HeuteReset()
                    UbersichtLesenAnzeigen()
                    Exit Sub
                Case DialogResult.Abort
                    HeuteReset()
                    UbersichtLesenAnzeigen()
                    Exit Sub
            End Select

            ' No resets the settings: it checks and reads them for the new path, starts on 1
            ' January and sets all twelve sPassivKonten flags to "1". It then builds the year and
            ' opens the settings dialog. This branch exits before the final UbersichtLesenAnzeigen
            ' call.
            result = MessageBox.Show("Sollen die bisherigen Einstellungen für das neue Jahr übernommen werden? Sie können später mit «Einstellungen» geändert werden.", "Jahreswechsel", MessageBoxButtons.YesNo)
            Select Case result
                Case DialogResult.No
                    'Neue Datenbank anlegen Einstellungen löschen
                    'In Definitionen.sPassivKonten gespeicherts wird überschrieben
                    Ubersicht.Cursor = Cursors.WaitCursor
                    iTag = dDatum.DayOfYear
                    sJahr = dDatum.Date.Year
                    iMaxTage = CDate("31.12." & sJahr).DayOfYear
                    sPfadDaten = Config.sDatenDir & "\DZeit" & dDatum.Date.Year
                    Ubersicht.Text = "Zeiterfassung " & sJahr
                    ZEinstellungenPrufen()
                    ZEinstellungenLesen(sPfadDaten)
                    sStartDatum = "01.01." & sJahr
                    sPassivKonten = "111111111111"
                    JahresDatenAnlegen()
                    AuswertungRechnen()               ' Arbeitszeiten
                    AuswertungSpeichern()
                    Ubersicht.Cursor = Cursors.Default
                    'Jahr und Einstellungen
                    Einstellungen.ShowDialog()
                    Exit Sub
                Case DialogResult.Abort
                    'Neue Datenbank anlegen Einstellungen löschen
                    Ubersicht.Cursor = Cursors.WaitCursor
                    iTag = dDatum.DayOfYear
                    sJahr = dDatum.Date.Year
                    iMaxTage = CDate("31.12." & sJahr).DayOfYear
                    sPfadDaten = Config.sDatenDir & "\DZeit" & dDatum.Date.Year
                    Ubersicht.Text = "Zeiterfassung " & sJahr
                    ZEinstellungenPrufen()
                    ZEinstellungenLesen(sPfadDaten)
                    sStartDatum = "01.01." & sJahr
                    sPassivKonten = "111111111111"
                    JahresDatenAnlegen()
                    AuswertungRechnen()               ' Arbeitszeiten
                    AuswertungSpeichern()
                    Ubersicht.Cursor = Cursors.Default
                    'Jahr
                    Einstellungen.ShowDialog()
                    Exit Sub
            End Select

            'Neue Datenbank anlegen Einstellungen übernehmen
            Ubersicht.Cursor = Cursors.WaitCursor
            ' Yes keeps the settings already in memory but restarts at 1 January with an overtime
            ' carry of "00000". ZEinstellungenSpeichern writes them before the year data is
            ' created. sJahr was already set above.
            iTag = dDatum.DayOfYear
            iMaxTage = CDate("31.12." & sJahr).DayOfYear
            sPfadDaten = Config.sDatenDir & "\DZeit" & dDatum.Date.Year
            Ubersicht.Text = "Zeiterfassung " & sJahr
            sStartDatum = "01.01." & dDatum.Date.Year
            sStartUberzeit = "00000"
            ZEinstellungenSpeichern()
            JahresDatenAnlegen()
            AuswertungRechnen()               ' Arbeitszeiten
            AuswertungSpeichern()
        End If

        ' Reached both when the folder already existed and after the Yes path.
        UbersichtLesenAnzeigen()
        Ubersicht.Cursor = Cursors.Default


    End Sub


    ''' <summary>
    ''' Used at start-up with dDatum and sPfadDaten already set by the caller. It does nothing when
    ''' the folder exists. Every creating path ends by storing the new year in Config.sDatenJahr and
    ''' saving the configuration.
    ''' </summary>
    Public Sub DatenJahrWechselnStart()
        'Anlegen der Datenbank, falls nicht vorhanden
        Dim result As DialogResult
        If Not My.Computer.FileSystem.DirectoryExists(sPfadDaten) Then
            MessageBox.Show("Die Zeiterfassung legt für das neue Jahr die Datenbank an. Nach OK bitte warten, bis die Daten geschrieben sind!", "Jahreswechsel")
            result = MessageBox.Show("Sollen die bisherigen Einstellungen für das neue Jahr übernommen werden? Sie können später mit «Einstellungen» geändert werden.", "Jahreswechsel", MessageBoxButtons.YesNo)

            Select Case result
                Case DialogResult.No
                    'Neue Datenbank anlegen Einstellungen löschen
                    'In Definitionen.sPassivKonten gespeicherts wird überschrieben
                    Ubersicht.Cursor = Cursors.WaitCursor
                    iTag = dDatum.DayOfYear
                    sJahr = dDatum.Date.Year
                    iMaxTage = CDate("31.12." & sJahr).DayOfYear
                    sPfadDaten = Config.sDatenDir & "\DZeit" & dDatum.Date.Year
                    Ubersicht.Text = "Zeiterfassung " & sJahr
                    ZEinstellungenPrufen()
                    ZEinstellungenLesen(sPfadDaten)
                    sStartDatum = "01.01." & sJahr
                    sPassivKonten = "111111111111"
                    JahresDatenAnlegen()
                    AuswertungRechnen()               ' Arbeitszeiten
                    AuswertungSpeichern()
                    'Jahr
                    Einstellungen.ShowDialog()
                    ' The dialog closes before the year is recorded, written as four digits.
                    Config.sDatenJahr = Format(dDatum.Date.Year, "0000")
                    ZeitConfigSpeichern()
                    UbersichtLesenAnzeigen()
                    Ubersicht.Cursor = Cursors.Default
                    Exit Sub

                Case DialogResult.Abort
                    'Neue Datenbank anlegen Einstellungen löschen
                    Ubersicht.Cursor = Cursors.WaitCursor
                    iTag = dDatum.DayOfYear
                    sJahr = dDatum.Date.Year
                    iMaxTage = CDate("31.12." & sJahr).DayOfYear
                    sPfadDaten = Config.sDatenDir & "\DZeit" & dDatum.Date.Year
                    Ubersicht.Text = "Zeiterfassung " & sJahr
                    ZEinstellungenPrufen()
                    ZEinstellungenLesen(sPfadDaten)
                    sStartDatum = "01.01." & sJahr
                    sPassivKonten = "111111111111"
                    JahresDatenAnlegen()
                    AuswertungRechnen()               ' Arbeitszeiten
                    AuswertungSpeichern()
                    'Jahr
                    Einstellungen.ShowDialog()
                    Config.sDatenJahr = Format(dDatum.Date.Year, "0000")
                    ZeitConfigSpeichern()
                    UbersichtLesenAnzeigen()
                    Ubersicht.Cursor = Cursors.Default
                    Exit Sub
            End Select

            'Lesen der Jahreseinstellungen
            Try
                ' To carry settings over, they are read from the folder of the previous data year,
                ' Config.sDatenJahr. If that read throws, the code falls back to the same reset
                ' sequence as the No answer.
                ZEinstellungenLesen(Config.sDatenDir & "\DZeit" & Config.sDatenJahr)
            Catch ex As Exception
                MessageBox.Show("Einstellungsdaten nicht gefunden!", "Fehler")
                Ubersicht.Cursor = Cursors.WaitCursor
                iTag = dDatum.DayOfYear
                sJahr = dDatum.Date.Year
                iMaxTage = CDate("31.12." & sJahr).DayOfYear
                sPfadDaten = Config.sDatenDir & "\DZeit" & dDatum.Date.Year
                Ubersicht.Text = "Zeiterfassung " & sJahr
                ZEinstellungenPrufen()
                ZEinstellungenLesen(sPfadDaten)
                sStartDatum = "01.01." & sJahr
                sPassivKonten = "111111111111"
                JahresDatenAnlegen()
                AuswertungRechnen()               ' Arbeitszeiten
                AuswertungSpeichern()
                'Jahr
                Einstellungen.ShowDialog()
                Config.sDatenJahr = Format(dDatum.Date.Year, "0000")
                ZeitConfigSpeichern()
                UbersichtLesenAnzeigen()
                Ubersicht.Cursor = Cursors.Default
                Exit Sub
            End Try
            'Wenn vorhanden neues Jahr anlegen
            Ubersicht.Cursor = Cursors.WaitCursor
            ' The start date, the zeroed overtime and the saved settings must be in place before
            ' JahresDatenAnlegen builds the year. After that, the new year becomes the configured
            ' data year.
            sStartDatum = "01.01." & dDatum.Date.Year
            sStartUberzeit = "00000"
            ZEinstellungenSpeichern()
            JahresDatenAnlegen()
            AuswertungRechnen()               ' Arbeitszeiten
            AuswertungSpeichern()
            Config.sDatenJahr = Format(dDatum.Date.Year, "0000")
            ZeitConfigSpeichern()
            UbersichtLesenAnzeigen()

            Ubersicht.Cursor = Cursors.Default
        End If
    End Sub

#End Region

    ''' <summary>
    ''' Fills sJahrUbersichtDaten(month, day) for every day of the year. The timer is stopped during
    ''' the loop. The progress bar maximum of 366 also covers leap years.
    ''' </summary>
    Public Sub JahrTageLesen()

        Dim i As Short
        Dim sFeiertag As String

        Ubersicht.ubersichtProgressBar.Maximum = 366
        Ubersicht.ubersichtTimer.Stop()

        For i = 1 To iMaxTage
            sFeiertag = ""
            Ubersicht.ubersichtProgressBar.Value = i
            DTagLesen(i)

            ' A target time ending in "L" clears the cell. sDatum is read as "dd.mm.yyyy":
            ' Mid(4,2) is the month and Left(2) is the day, so "05.03.2024" lands at (3, 5).
            If Right(DTag.sTagesSollzeit, 1) = "L" Then
                sJahrUbersichtDaten(Val(Mid(DTag.sDatum, 4, 2)), Val(Left(DTag.sDatum, 2))) = ""

            Else
                'Datum
                If Right(DTag.sWocheTag, 1) = "0" Then sFeiertag = "S"
                ' Only days whose date ends in the current year are written. A week-day digit of
                ' "0" adds the prefix "S", giving for example "S05   " followed by sFreierTag.
                If Right(DTag.sDatum, 4) = sJahr Then
                    sJahrUbersichtDaten(Val(Mid(DTag.sDatum, 4, 2)), Val(Left(DTag.sDatum, 2))) = sFeiertag & Left(DTag.sDatum, 2) & "   " & DTag.sFreierTag
                End If
            End If
        Next i
        'reset Datum
        DTagLesen(iTag)
        ' The preceding DTagLesen(iTag) puts DTag back on the current day, because the loop left
        ' it on the last day of the year.
        Ubersicht.ubersichtProgressBar.Value = 0
        Ubersicht.ubersichtTimer.Start()

    End Sub

    ''' <summary>
    ''' Resets the date to now and reloads the settings from the current year's folder. It then puts
    ''' the result into the picker.
    ''' </summary>
    Public Sub HeuteReset()

        dDatum = Now
        iTag = dDatum.DayOfYear
        sJahr = dDatum.Date.Year
        iMaxTage = CDate("31.12." & sJahr).DayOfYear
        sPfadDaten = Config.sDatenDir & "\DZeit" & dDatum.Date.Year
        Ubersicht.Text = "Zeiterfassung " & sJahr
        ZEinstellungenLesen(sPfadDaten)
        ' Compares the current year with the last four characters of sStartDatum, so "01.01.2024"
        ' gives 2024. If they differ and today lies before the start date, the start date is used
        ' instead.
        If Now.Date.Year = Right(sStartDatum, 4) Then
            'reset
        Else
            'Jahreswechsel ... Start immer mit Wert von sStartDatum Januar
            If Now < CDate(sStartDatum) Then dDatum = CDate(sStartDatum)
        End If
        Ubersicht.ubersichtDateTimePicker.Value = dDatum

    End Sub

#Region "Prozente rechnen"

    ''' <summary>
    ''' Reads Wert as hours × 100 + minutes and returns total minutes. For example, 130 → 1.30 → 1 ×
    ''' 60 + 0.30 × 100 = 90. The sum is a Single and is rounded when assigned to the Integer
    ''' result.
    ''' </summary>
    Public Function ProzentMinuten(ByVal Wert As Integer) As Integer

        Dim Prozente As Single = 0
        Prozente = (Wert / 100)
        ProzentMinuten = Fix(Prozente) * 60 + (Prozente - Fix(Prozente)) * 100
    End Function


    ''' <summary>
    ''' The base is the sum of the first six characters of sKatTotal for each category whose
    ''' sPassivKonten flag is "1". Each category's share is its total divided by that base, both
    ''' converted by ProzentMinuten.
    ''' </summary>
    Public Sub ProzentRechnenAnzeigen()

        'passive Konten ausblenden

        Dim iMinuten As Integer = 0
        Dim fProz As Single = 0
        Dim iProzBasis As Integer = 0
        Dim iMinHeute As Integer = 0

        iProzBasis = 0
        iMinuten = 0

        For i = 0 To 11
            If Mid(sPassivKonten, i + 1, 1) = "1" Then
                iMinHeute = Val(Left(Auswertung.sKatTotal(i), 6))
                iProzBasis = Summe(iProzBasis, iMinHeute)

            End If
        Next

        For i = 0 To 11
            ' A label shows "0%" when the category total is zero, today's sTagDaten value is zero,
            ' or the base is zero. This also avoids dividing by zero.
            If (Val(Left(Auswertung.sKatTotal(i), 6)) > 0) And (Val(Left(Auswertung.sTagDaten(iTag), 6)) > 0) And (iProzBasis > 0) Then
                ' For example, a category of 0130 (90 minutes) against a base of 0600 (360
                ' minutes) gives 0.25. Format "0%" multiplies by 100 and shows "25%".
                fProz = ProzentMinuten(Val(Left(Auswertung.sKatTotal(i), 6))) / ProzentMinuten(iProzBasis)

                Select Case i
                    Case 0
                        Ubersicht.ubersichtKatProzent_0.Text = Format(fProz, "0%")
                    Case 1
                        Ubersicht.ubersichtKatProzent_1.Text = Format(fProz, "0%")
                    Case 2
                        Ubersicht.ubersichtKatProzent_2.Text = Format(fProz, "0%")
                    Case 3
                        Ubersicht.ubersichtKatProzent_3.Text = Format(fProz, "0%")
                    Case 4
                        Ubersicht.ubersichtKatProzent_4.Text = Format(fProz, "0%")
                    Case 5
                        Ubersicht.ubersichtKatProzent_5.Text = Format(fProz, "0%")
                    Case 6
                        Ubersicht.ubersichtKatProzent_6.Text = Format(fProz, "0%")
                    Case 7
                        Ubersicht.ubersichtKatProzent_7.Text = Format(fProz, "0%")
                    Case 8
                        Ubersicht.ubersichtKatProzent_8.Text = Format(fProz, "0%")
                    Case 9
                        Ubersicht.ubersichtKatProzent_9.Text = Format(fProz, "0%")
                    Case 10
                        Ubersicht.ubersichtKatProzent_10.Text = Format(fProz, "0%")
                    Case 11
                        Ubersicht.ubersichtKatProzent_11.Text = Format(fProz, "0%")
                End Select
            Else
                Select Case i
                    Case 0
                        Ubersicht.ubersichtKatProzent_0.Text = Format(0, "0%")
                    Case 1
                        Ubersicht.ubersichtKatProzent_1.Text = Format(0, "0%")
                    Case 2
                        Ubersicht.ubersichtKatProzent_2.Text = Format(0, "0%")
                    Case 3
                        Ubersicht.ubersichtKatProzent_3.Text = Format(0, "0%")
                    Case 4
                        Ubersicht.ubersichtKatProzent_4.Text = Format(0, "0%")
                    Case 5
                        Ubersicht.ubersichtKatProzent_5.Text = Format(0, "0%")
                    Case 6
                        Ubersicht.ubersichtKatProzent_6.Text = Format(0, "0%")
                    Case 7
                        Ubersicht.ubersichtKatProzent_7.Text = Format(0, "0%")
                    Case 8
                        Ubersicht.ubersichtKatProzent_8.Text = Format(0, "0%")
                    Case 9
                        Ubersicht.ubersichtKatProzent_9.Text = Format(0, "0%")
                    Case 10
                        Ubersicht.ubersichtKatProzent_10.Text = Format(0, "0%")
                    Case 11
                        Ubersicht.ubersichtKatProzent_11.Text = Format(0, "0%")
                End Select
            End If
        Next

    End Sub

#End Region

#Region "Zeiten im Vergleich rechnen"

    ''' <summary>
    ''' Builds a weekly table in sZSpeicher. Each row is a week, columns 1–11 hold categories 1–11,
    ''' column 12 holds category 0 and column 13 the day totals. All are shifted by iBeschriftung,
    ''' which adds a title row and column when it is 1. The table size is left in iXSpeicher and
    ''' iYSpeicher.
    ''' </summary>
    Public Sub ZWoArbeit()
        'Pro Woche rechnen mit Aufstellung der Arbeitszeiten

        Dim i As Short
        Dim iWoche As Short
        Dim iArbeitsMinuten(12) As Integer
        Dim iArbeitsMinutenWoche(14) As Integer
        Dim iArbeitsMinutenDay As Integer = 0
        Dim iWochenBeginn As Short = 1
        Dim iMerkTotaleMinuten As Integer = 0
        Dim iMerkZeile As Integer = 1
        Dim iWocheFreieTage As Integer = 0

        ' If 1 January falls in week 52 or 53, that week is renamed week "00". Counting then
        ' starts at week 0 and the rows shift by one through iWocheFreieTage. The weekday digit is
        ' kept.
        DTagLesen(1)          'um 1.1.1970 ausschliessen
        If Left(DTag.sWocheTag, 2) = "53" Or Left(DTag.sWocheTag, 2) = "52" Then
            DTag.sWocheTag = "00" & Right(DTag.sWocheTag, 1)
            iWochenBeginn = 0
            iMerkZeile = 0
            iWocheFreieTage = 1
        End If

        'Titel
        If iBeschriftung = 1 Then
            sZSpeicher(1, 1) = "Arbeitszeit"
            ' Row titles read "Wo 1" to "Wo 53", because Str puts a leading space before positive
            ' numbers.
            For i = iMerkZeile To 53
                sZSpeicher(i + 1 + iWocheFreieTage, 1) = "Wo" & Str(i)
            Next i

            For i = 1 To 11
                ' Categories that CheckKatTrue rejects get the prefix "- " in their title.
                If CheckKatTrue(i) = True Then
                    sZSpeicher(1, i + 1) = sKategorieNamen(i)
                Else
                    sZSpeicher(1, i + 1) = "- " & sKategorieNamen(i)
                End If
            Next i

            sZSpeicher(1, 13) = sKategorieNamen(0)
            sZSpeicher(1, 14) = "Total"
        End If

        For i = 1 To iMaxTage
            DTagLesen(i)
            If Left(DTag.sWocheTag, 2) = "53" Or Left(DTag.sWocheTag, 2) = "52" Then
                ' Only the first nine days of January are renamed to week "00", so weeks 52 and 53
                ' at year end stay unchanged.
                If i < 10 Then DTag.sWocheTag = "00" & Right(DTag.sWocheTag, 1)
            End If

            For n = 0 To 11
                ' The first four characters of each category entry are taken as that day's
                ' minutes.
                iArbeitsMinuten(n) = Val(Left(DTag.sKatDaten(n), 4))
            Next n

            ' The day total starts with category 0 and adds categories 1–11 through Summe.
            iArbeitsMinutenDay = iArbeitsMinuten(0)
            For n = 1 To 11           'als 0=in Kat 1 enthalten
                iArbeitsMinutenDay = Summe(iArbeitsMinutenDay, iArbeitsMinuten(n))
            Next n


            ' If the day belongs to the current week, it is added to the sums and the loop ends.
            ' Otherwise the current week's row is written, the week advances, the sums are cleared
            ' and the test repeats. A week with no days therefore still gets a row of ZFormat(0).
            Do
                If iWochenBeginn = Val(Left(DTag.sWocheTag, 2)) Then

                    For n = 0 To 11
                        iArbeitsMinutenWoche(n) = Summe(iArbeitsMinutenWoche(n), iArbeitsMinuten(n))
                    Next n

                    iMerkTotaleMinuten = Summe(iMerkTotaleMinuten, iArbeitsMinutenDay)

                    Exit Do
                End If
                For n = 1 To 11
                    sZSpeicher(iWochenBeginn + iBeschriftung + iWocheFreieTage, n + iBeschriftung) = ZFormat(iArbeitsMinutenWoche(n))
                Next n

                sZSpeicher(iWochenBeginn + iBeschriftung + iWocheFreieTage, 12 + iBeschriftung) = ZFormat(iArbeitsMinutenWoche(0))
                sZSpeicher(iWochenBeginn + iBeschriftung + iWocheFreieTage, 13 + iBeschriftung) = ZFormat(iMerkTotaleMinuten)

                iWochenBeginn = iWochenBeginn + 1
                iMerkTotaleMinuten = 0
                For n = 0 To 11
                    iArbeitsMinutenWoche(n) = 0
                Next n
            Loop

        Next i

        'letzten Tag speichern
        For n = 1 To 11
            ' The last week is never closed inside the loop, so its row is written here.
            sZSpeicher(iWochenBeginn + iBeschriftung + iWocheFreieTage, n + iBeschriftung) = ZFormat(iArbeitsMinutenWoche(n))
        Next n
        sZSpeicher(iWochenBeginn + iBeschriftung + iWocheFreieTage, 12 + iBeschriftung) = ZFormat(iArbeitsMinutenWoche(0))
        sZSpeicher(iWochenBeginn + iBeschriftung + iWocheFreieTage, 13 + iBeschriftung) = ZFormat(iMerkTotaleMinuten)

        ' The table extent is 53 weeks plus the title and week-0 offsets, and 13 columns plus the
        ' title offset.
        iXSpeicher = 53 + iBeschriftung + iWocheFreieTage
        iYSpeicher = 13 + iBeschriftung
        'Datum
        DTagLesen(iTag)

    End Sub

#End Region


End Module
End Namespace
