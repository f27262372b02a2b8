' Keeps a stopwatch for eleven category buttons and a yearly evaluation record in step with the
' day data. StoppuhrStartStop starts, switches or stops timing, and books each finished interval
' through AuswertungUpdate, AuswertungSpeichern and the day routines. The evaluation lives in
' shared module state: Auswertung.sTagDaten holds one fixed-width line per day and
' Auswertung.sKatTotal one line per category with nine subcategory totals. AuswertungRechnen
' rebuilds both from all days, AuswertungUpdate patches them, and AuswertungSpeichern and
' AuswertungLesen write and read them in the same line order. UKatEingabeDifferenzRechnen must run
' before AuswertungUKatRechnen, because it produces the difference that the latter moves between
' subcategories.
Namespace WindowsApplication1
Partial Module Prozeduren

    ''' <summary>
    ''' Handles a press of stopwatch button iStopKindex against the running one in iStopLaufindex,
    ''' where 0 means none runs. If nothing runs, timing starts. If the pressed button is the
    ''' running one, its time is booked and the stopwatch stops. If another button runs, its time is
    ''' booked and timing restarts for the pressed category.
    ''' </summary>
    Public Sub StoppuhrStartStop()
        Dim iTotalZeit As Integer = 0
        Dim iKTotal As Integer = 0
        Dim x As Integer

        'Datum kontrolle Datum gleich zeitUhr ist
        If Format(dDatum, ("dd.MM.yyyy")) <> Format(Now(), ("dd.MM.yyyy")) Then
            ' The pressed button is forgotten: a running stopwatch stays as it was.
            iStopKindex = iStopLaufindex
            ' While a stopwatch runs, the settings button stays disabled.
            Ubersicht.ubersichtEinstellungenButton.Enabled = (iStopLaufindex = 0)
            x = MessageBox.Show("Die Stoppuhr kann nur im aktuellen Datum angewendet werden! Auf «Heute» wechseln?", "Verwendung der Stoppuhr", MessageBoxButtons.YesNo)
            ' Only Yes switches to today and reloads the overview. Even then the press is not
            ' carried out, so the user must press the button again.
            Select Case x
                Case DialogResult.No
                    Exit Sub
                Case DialogResult.Abort
                    Exit Sub
                Case Else
                    HeuteReset()
                    ' Restores the subcategory selection remembered when the running stopwatch
                    ' started.
                    If iStopKindex <> 0 Then
                        Auswertung.sUKatIndex = sStopUKatIndex
                    End If
                    UbersichtLesenAnzeigen()
                    Exit Sub
            End Select
        End If

        ' Only the pressed button is painted red. Each of the other ten buttons gets the default
        ' colour.
        If iStopKindex = 1 Then
            Ubersicht.ubersichtStartStopButton_1.BackColor = Color.Red
        Else
            Ubersicht.ubersichtStartStopButton_1.BackColor = cButtonGrund
        End If

        If iStopKindex = 2 Then
            Ubersicht.ubersichtStartStopButton_2.BackColor = Color.Red
        Else
            Ubersicht.ubersichtStartStopButton_2.BackColor = cButtonGrund
        End If

        If iStopKindex = 3 Then
            Ubersicht.ubersichtStartStopButton_3.BackColor = Color.Red
        Else
            Ubersicht.ubersichtStartStopButton_3.BackColor = cButtonGrund
        End If

        If iStopKindex = 4 Then
            Ubersicht.ubersichtStartStopButton_4.BackColor = Color.Red
        Else
            Ubersicht.ubersichtStartStopButton_4.BackColor = cButtonGrund
        End If

        If iStopKindex = 5 Then
            Ubersicht.ubersichtStartStopButton_5.BackColor = Color.Red
        Else
            Ubersicht.ubersichtStartStopButton_5.BackColor = cButtonGrund
        End If

        If iStopKindex = 6 Then
            Ubersicht.ubersichtStartStopButton_6.BackColor = Color.Red
        Else
            Ubersicht.ubersichtStartStopButton_6.BackColor = cButtonGrund
        End If

        If iStopKindex = 7 Then
            Ubersicht.ubersichtStartStopButton_7.BackColor = Color.Red
        Else
            Ubersicht.ubersichtStartStopButton_7.BackColor = cButtonGrund
        End If

        If iStopKindex = 8 Then
            Ubersicht.ubersichtStartStopButton_8.BackColor = Color.Red
        Else
            Ubersicht.ubersichtStartStopButton_8.BackColor = cButtonGrund
        End If

        If iStopKindex = 9 Then
            Ubersicht.ubersichtStartStopButton_9.BackColor = Color.Red
        Else
            Ubersicht.ubersichtStartStopButton_9.BackColor = cButtonGrund
        End If

        If iStopKindex = 10 Then
            Ubersicht.ubersichtStartStopButton_10.BackColor = Color.Red
        Else
            Ubersicht.ubersichtStartStopButton_10.BackColor = cButtonGrund
        End If

        If iStopKindex = 11 Then
            Ubersicht.ubersichtStartStopButton_11.BackColor = Color.Red
        Else
            Ubersicht.ubersichtStartStopButton_11.BackColor = cButtonGrund
        End If
        ' Sets the current category for the marking and display routines that follow.
        iKIndex = iStopKindex
        KatNamenMarkColor()

        If iStopLaufindex = 0 Then
            UKatAnzeigen()
        End If

        ' These values are kept for the running stopwatch. sStopUKatIndex is restored when
        ' switching to today and is written into the stored stopwatch record.
        sStopKatName = sKategorieNamen(iStopKindex)
        sStopUKatIndex = Auswertung.sUKatIndex

        If iStopLaufindex = 0 Then
            ' The start time is stored negated, so Summe(iStopStartZeit, current time) later
            ' yields the elapsed time. Each restart below uses the same form.
            iStopStartZeit = AnzeigeVal("-" & Format(Now(), "HH:mm"))
        End If

        ' Stop was neu starten,hier sind 2 Proz dran
        ' andere Uhr laufen
        If iStopLaufindex = iStopKindex Then
            ' Stops the stopwatch. iKIndex must name the running category before AuswertungUpdate
            ' and KatUkatArrayUpdate, because both book to it.
            iKIndex = iStopLaufindex
            iTotalZeit = Summe(iStopStartZeit, AnzeigeVal(Format(Now(), "HH:mm")))
            ' The first four characters of a category's day data hold that category's total for
            ' the day.
            iKTotal = Val(Left(DTag.sKatDaten(iKIndex), 4))

            ' Booking is refused if the day's category total would pass 2400, the 24:00 limit. The
            ' interval is then lost, because the stopwatch state is cleared below either way.
            If (Summe(iTotalZeit, iKTotal) > 2400) Then
                Call MessageBox.Show("Die berechnete Zeit darf nicht grösser als 24:00 sein!", "Falsche Zeiteingabe")
            Else
                ' Order matters: the evaluation is updated and saved, the day arrays are updated,
                ' overtime is recomputed, and only then is the day saved.
                Call AuswertungUpdate(iTotalZeit)
                Call AuswertungSpeichern()
                Call KatUkatArrayUpdate(iKIndex, iTotalZeit)
                Call TotalUberzeitHeuteRechnen()
                Call DTagSpeichern(iTag, True)
                iKIndex = iStopKindex
                UbersichtAnzeigen()
            End If

            iStopStartZeit = 0
            iStopLaufindex = 0
            iStopKindex = 0

            Ubersicht.ubersichtEinstellungenButton.Enabled = True
            Ubersicht.ubersichtStopuhrZeit.Text = ""
            ' Clearing the stored record means no running stopwatch is restored from the config.
            Config.sStopZeitSpeicher = ""
            ZeitConfigSpeichern()

            Ubersicht.ubersichtStartStopButton_1.BackColor = cButtonGrund
            Ubersicht.ubersichtStartStopButton_2.BackColor = cButtonGrund
            Ubersicht.ubersichtStartStopButton_3.BackColor = cButtonGrund
            Ubersicht.ubersichtStartStopButton_4.BackColor = cButtonGrund
            Ubersicht.ubersichtStartStopButton_5.BackColor = cButtonGrund
            Ubersicht.ubersichtStartStopButton_6.BackColor = cButtonGrund
            Ubersicht.ubersichtStartStopButton_7.BackColor = cButtonGrund
            Ubersicht.ubersichtStartStopButton_8.BackColor = cButtonGrund
            Ubersicht.ubersichtStartStopButton_9.BackColor = cButtonGrund
            Ubersicht.ubersichtStartStopButton_10.BackColor = cButtonGrund
            Ubersicht.ubersichtStartStopButton_11.BackColor = cButtonGrund

        Else
            ' Switches categories: the elapsed time is booked to the old category, then timing
            ' restarts now for the pressed one.
            If iStopLaufindex > 0 And iStopLaufindex <> iStopKindex Then
                iKIndex = iStopLaufindex
                iTotalZeit = Summe(iStopStartZeit, AnzeigeVal(Format(Now(), "HH:mm")))
                iKTotal = Val(Left(DTag.sKatDaten(iKIndex), 4))

                If (Summe(iTotalZeit, iKTotal) > 2400) Then
                    MessageBox.Show("Die berechnete Zeit darf nicht grösser als 24:00 sein!", "Falsche Zeiteingabe")
                    ' On overflow the elapsed time is dropped and the restart happens without
                    ' updating the stored record.
                    iStopStartZeit = AnzeigeVal("-" & Format(Now(), "HH:mm"))
                Else
                    Call AuswertungUpdate(iTotalZeit)
                    Call AuswertungSpeichern()
                    Call KatUkatArrayUpdate(iKIndex, iTotalZeit)
                    Call TotalUberzeitHeuteRechnen()
                    Call DTagSpeichern(iTag, True)
                    iKIndex = iStopKindex
                    UbersichtAnzeigen()
                    iStopStartZeit = AnzeigeVal("-" & Format(Now(), "HH:mm"))
                    ' The stored record is the two-digit category, then the subcategory string,
                    ' then "0000". For example, category 3 gives "03" followed by sStopUKatIndex
                    ' and "0000".
                    Config.sStopZeitSpeicher = Format(iStopKindex, "00") & sStopUKatIndex & "0000"

                    ZeitConfigSpeichern()
                End If
            End If
            ' A first start also ends here, so nothing is booked and the pressed category simply
            ' becomes the running one.
            iStopLaufindex = iStopKindex
        End If
    End Sub

    Sub AuswertungSpeichern()
        Ubersicht.ubersichtTimer.Stop()
        Dim wischreiber As IO.StreamWriter
        Dim iTeller As Integer = 0

        ' The day number comes from the current date, not dDatum, as three digits; day 45 becomes
        ' "045".
        Auswertung.sTagNr = Format(Now().DayOfYear, "000")
        wischreiber = My.Computer.FileSystem.OpenTextFileWriter(sPfadDaten & "\Auswertung.zef", False)
        For iTeller = 1 To 366 Step 1
            wischreiber.WriteLine(Auswertung.sTagDaten(iTeller))
        Next
        wischreiber.WriteLine(Auswertung.sTagNr)
        wischreiber.WriteLine(Auswertung.sUKatIndex)
        For iTeller = 0 To 11 Step 1
            wischreiber.WriteLine(Auswertung.sKatTotal(iTeller))
        Next
        wischreiber.Close()
        Ubersicht.ubersichtTimer.Start()
    End Sub

    ''' <summary>
    ''' Reads the evaluation file back in the order AuswertungSpeichern writes it. If the file is
    ''' missing, all evaluation values stay unchanged.
    ''' </summary>
    Public Sub AuswertungLesen()
        Dim iTeller As Integer = 0
        Dim schreiber As IO.StreamReader

        If My.Computer.FileSystem.FileExists(sPfadDaten & "\Auswertung.zef") Then
            Ubersicht.ubersichtTimer.Stop()
            schreiber = My.Computer.FileSystem.OpenTextFileReader(sPfadDaten & "\Auswertung.zef")
            For iTeller = 1 To 366 Step 1
                Auswertung.sTagDaten(iTeller) = schreiber.ReadLine()
            Next
            Auswertung.sTagNr = schreiber.ReadLine
            Auswertung.sUKatIndex = schreiber.ReadLine
            ' sUKatIndex holds one subcategory digit per category 1 to 11, read with
            ' Mid(sUKatIndex, iKIndex, 1). A string of any other length is replaced so that every
            ' category selects subcategory 0.
            If Len(Auswertung.sUKatIndex) <> 11 Then
                Auswertung.sUKatIndex = "00000000000"
            End If
            For iTeller = 0 To 11 Step 1
                Auswertung.sKatTotal(iTeller) = schreiber.ReadLine
            Next
            schreiber.Close()
            Ubersicht.ubersichtTimer.Start()
        End If
    End Sub


    ''' <summary>
    ''' Rebuilds the whole evaluation by reading every day from 1 to iMaxTage through DTagLesen and
    ''' carrying running sums from day to day.
    ''' </summary>
    Public Sub AuswertungRechnen()
        Dim iTeller As Integer = 0
        Dim iTeller2 As Integer = 0
        Dim iTeller3 As Integer = 0
        Dim iStringAnfang As Integer = 0
        Dim iTotaltagesuberzeit As Integer = 0
        Dim iSummeWoche As Integer = 0
        Dim iUberTag As Integer = 0
        Dim iSummeUber As Integer = 0

        ' These are running sums per category and per category and subcategory. Only indexes 0 to
        ' 11 and 0 to 8 are used.
        Dim iaRckwBlock(12) As Integer
        Dim iaKatBlock(12, 9) As Integer

        ' The running overtime starts from the carried-in value sStartUberzeit rather than zero.
        iSummeUber = Val(sStartUberzeit)

        JahrUbersicht.jahrubersichtProgressBar.Maximum = 367
        Ubersicht.ubersichtTimer.Stop()

        For iTeller = 1 To iMaxTage Step 1

            Ubersicht.ubersichtProgressBar.PerformStep()
            JahrUbersicht.jahrubersichtProgressBar.Value = iTeller
            DTagLesen(iTeller)

            iTotaltagesuberzeit = Summe(iTotaltagesuberzeit, Val(Left(DTag.sTotalTagesUberzeit, 5)))

            ' A day line has four parts: a 6-character running total, a 6-character weekly sum, a
            ' 7-character running overtime and one weekday digit. That is 20 characters, and
            ' AuswertungUpdate reads its fields at positions 7 and 13.
            Auswertung.sTagDaten(iTeller) = StringFormat6(iTotaltagesuberzeit)

            'gut, soll regel
            If Right(DTag.sTagesSollzeit, 1) <> "L" Then
                ' Days whose target ends in "L" add no overtime.
                iUberTag = Val(Right(DTag.sTotalTagesUberzeit, 5)) ' "0154f" -> iUberTag = 154
            Else
                iUberTag = 0
            End If

            'Montag
            If Val(Right(DTag.sWocheTag, 1)) <> 1 Then
                ' The weekly sum restarts on each day whose weekday digit is 1.
                iSummeWoche = Summe(iSummeWoche, iUberTag)
            Else
                iSummeWoche = 0
                iSummeWoche = Summe(iSummeWoche, iUberTag)
            End If

            Auswertung.sTagDaten(iTeller) = Auswertung.sTagDaten(iTeller) & StringFormat6(iSummeWoche)

            iSummeUber = Summe(iSummeUber, iUberTag)

            Auswertung.sTagDaten(iTeller) = Auswertung.sTagDaten(iTeller) & StringFormat7(iSummeUber)
            Auswertung.sTagDaten(iTeller) = Auswertung.sTagDaten(iTeller) & Right(DTag.sWocheTag, 1)

            'kategorien
            For iTeller2 = 0 To 11 Step 1 ' jede kategorie
                ' In the day's category data, four characters of total are followed by nine
                ' 5-character subcategory fields, starting at position 5.
                iStringAnfang = 5
                iaRckwBlock(iTeller2) = Summe(iaRckwBlock(iTeller2), Val(Left(DTag.sKatDaten(iTeller2), 4)))
                ' Each day rewrites the category line from the running sums, so after the loop it
                ' holds totals through iMaxTage. The line is a 6-character total followed by nine
                ' 6-character subtotals.
                Auswertung.sKatTotal(iTeller2) = StringFormat6(iaRckwBlock(iTeller2))

                For iTeller3 = 0 To 8 Step 1 ' jede ukategorie
                    iaKatBlock(iTeller2, iTeller3) = Summe(iaKatBlock(iTeller2, iTeller3), Val(Mid(DTag.sKatDaten(iTeller2), iStringAnfang, 5)))
                    Auswertung.sKatTotal(iTeller2) = Auswertung.sKatTotal(iTeller2) & StringFormat6(iaKatBlock(iTeller2, iTeller3))
                    iStringAnfang = iStringAnfang + 5
                Next
            Next
        Next
        ' The loop left the last day read in DTag, so the current day is reloaded.
        Call DTagLesen(iTag)

        Ubersicht.ubersichtProgressBar.Value = 0
        JahrUbersicht.jahrubersichtProgressBar.Value = 0
        Ubersicht.ubersichtTimer.Start()
    End Sub

    ''' <summary>
    ''' Adds Wert to the stored evaluation for day iTag onward, and for iKIndex above 0 also to that
    ''' category's totals. Callers set iKIndex first.
    ''' </summary>
    Sub AuswertungUpdate(ByVal Wert As Integer)
        Dim iTeller As Integer = 0

        Dim iKatTotaltag As Integer = 0
        Dim iUKat As Integer = 0
        Dim iUKatIndex As Integer = 0
        Dim iSummeWoche As Integer = 0
        Dim iSummeUber As Integer = 0
        Dim iSummeSoll As Integer = 0
        Dim iUKatTotaltag As Integer = 0
        Dim iStringAnfang As Integer = 0
        Dim iSummBT As Integer = 0

        Ubersicht.ubersichtTimer.Stop()
        If CheckKatTrue(iKIndex) Or iKIndex = 0 Then

            'auswertung tote setzen falsch
            For iTeller = iTag To iMaxTage Step 1
                ' The cumulative fields 1 and 3 of every day from iTag to iMaxTage include today,
                ' so all of them get Wert added. A target change (iKIndex 0) is no worked time
                ' and moves the overtime fields only.
                iSummeSoll = Val(Left(Auswertung.sTagDaten(iTeller), 6))
                If iKIndex <> 0 Then iSummeSoll = Summe(iSummeSoll, Wert)
                iSummeUber = Val(Mid(Auswertung.sTagDaten(iTeller), 13, 7))
                iSummeUber = Summe(iSummeUber, Wert)

                ' The local iUKatIndex serves only as a flag here. Wert goes into the weekly sums
                ' from iTag up to and including the first day whose digit is "0". For example, if
                ' iTag is a day with digit 3, the days with digits 3, 4, 5, 6 and 0 get Wert, and
                ' the following days are left alone.
                If Right(Auswertung.sTagDaten(iTeller), 1) = "1" Then
                    If iUKatIndex = 0 Then
                        iSummeWoche = Val(Mid(Auswertung.sTagDaten(iTeller), 7, 6))
                        iSummeWoche = Summe(iSummeWoche, Wert)
                    Else
                        iSummeWoche = Val(Mid(Auswertung.sTagDaten(iTeller), 7, 6))
                    End If
                Else
                    If iUKatIndex = 0 Then
                        iSummeWoche = Val(Mid(Auswertung.sTagDaten(iTeller), 7, 6))
                        iSummeWoche = Summe(iSummeWoche, Wert)
                        If Right(Auswertung.sTagDaten(iTeller), 1) = "0" Then
                            iUKatIndex = iUKatIndex + 1
                        End If
                    Else
                        iSummeWoche = Val(Mid(Auswertung.sTagDaten(iTeller), 7, 6))
                    End If
                End If

                ' The line is rebuilt with the same field widths and keeps its weekday digit.
                Auswertung.sTagDaten(iTeller) = StringFormat6(iSummeSoll) & StringFormat6(iSummeWoche) & StringFormat7(iSummeUber) & Right(Auswertung.sTagDaten(iTeller), 1)
            Next
        End If

        If iKIndex > 0 Then
            iKatTotaltag = Val(Left(Auswertung.sKatTotal(iKIndex), 6))
            iKatTotaltag = Summe(iKatTotaltag, Wert)
            Mid(Auswertung.sKatTotal(iKIndex), 1, 6) = StringFormat6(iKatTotaltag)
            ' The digit at position iKIndex of sUKatIndex picks the subcategory, whose field
            ' starts at 7 + 6 × iUKat. For iUKat 2, the loop steps through 7, 13 and 19, so the
            ' field at 19 gets Wert. A digit of 9 matches no field.
            iUKat = Val(Mid(Auswertung.sUKatIndex, iKIndex, 1))
            iStringAnfang = 7

            For iTeller = 0 To 8 Step 1
                If iTeller = iUKat Then
                    iUKatTotaltag = Val(Mid(Auswertung.sKatTotal(iKIndex), iStringAnfang, 6))
                    iUKatTotaltag = Summe(iUKatTotaltag, Wert)
                    Mid(Auswertung.sKatTotal(iKIndex), iStringAnfang, 6) = StringFormat6(iUKatTotaltag)
                End If

                iStringAnfang = iStringAnfang + 6
            Next
        Else
            ' A target change leaves the category totals alone and restores iKIndex from
            ' iKIndexSpeicher.
            iKIndex = iKIndexSpeicher
        End If
        Ubersicht.ubersichtTimer.Start()
    End Sub

    ''' <summary>
    ''' Moves iUKatAuswertungDiff from subcategory 0, at position 7, into subcategory
    ''' iUkatAuswertungIndex of category iKIndex, so the category total at position 1 stays the
    ''' same. Then it refreshes the display and saves the file.
    ''' </summary>
    Public Sub AuswertungUKatRechnen()
        Dim iWert As Integer = 0
        Dim iStringAnfang As Integer = 0
        Dim iSumme As Integer = 0
        Dim iKATSumme As Integer = 0
        Dim iAnzahlstellen As Integer = 0
        Dim iTeller As Integer = 0

        iAnzahlstellen = Len(Str(iUKatAuswertungDiff)) - 1
        ' Subcategory n starts at 13 + 6 × (n − 1), so index 3 starts at 25. An index outside 1 to
        ' 8 changes nothing, but the display and save still run.
        iStringAnfang = 13
        For iTeller = 1 To 8 Step 1     ' UKatauswertung Index
            If iTeller = iUkatAuswertungIndex Then
                iWert = Val(Mid(Auswertung.sKatTotal(iKIndex), iStringAnfang, 6))

                'Uberstd anpassen
                iSumme = Summe(iWert, iUKatAuswertungDiff)
                Mid(Auswertung.sKatTotal(iKIndex), iStringAnfang, 6) = StringFormat6(iSumme)

                'Minusstd anpassen
                iWert = Val(Mid(Auswertung.sKatTotal(iKIndex), 7, 6))
                iKATSumme = Summe(iWert, -iUKatAuswertungDiff)
                Mid(Auswertung.sKatTotal(iKIndex), 7, 6) = StringFormat6(iKATSumme)
            End If

            iStringAnfang = iStringAnfang + 6
        Next iTeller

        'UKatTotalAuswertung anzeigen
        UKatAnzeigen()

        'Auswertungsdatei speichern
        AuswertungSpeichern()
    End Sub

    ''' <summary>
    ''' Sums the eight subcategory input fields and stores the difference to the previous sum in
    ''' iUKatAuswertungDiff. The new sum becomes the baseline, so the next call measures only later
    ''' edits.
    ''' </summary>
    Public Sub UKatEingabeDifferenzRechnen()
        Dim iTotaStd As Integer = 0
        ' Taotal rechnen
        iTotaStd = AnzeigeVal(Ubersicht.ubersichtUKatTag_1.Text)
        iTotaStd = Summe(iTotaStd, AnzeigeVal(Ubersicht.ubersichtUKatTag_2.Text))
        iTotaStd = Summe(iTotaStd, AnzeigeVal(Ubersicht.ubersichtUKatTag_3.Text))
        iTotaStd = Summe(iTotaStd, AnzeigeVal(Ubersicht.ubersichtUKatTag_4.Text))
        iTotaStd = Summe(iTotaStd, AnzeigeVal(Ubersicht.ubersichtUKatTag_5.Text))
        iTotaStd = Summe(iTotaStd, AnzeigeVal(Ubersicht.ubersichtUKatTag_6.Text))
        iTotaStd = Summe(iTotaStd, AnzeigeVal(Ubersicht.ubersichtUKatTag_7.Text))
        iTotaStd = Summe(iTotaStd, AnzeigeVal(Ubersicht.ubersichtUKatTag_8.Text))

        'Differenz zum Alten Total
        iUKatAuswertungDiff = Summe(iTotaStd, -iUkatAuswertungAltWert)
        iUkatAuswertungAltWert = iTotaStd
    End Sub

    ''' <summary>
    ''' Order matters here. The settings are checked and the year data set up before
    ''' AuswertungRechnen reads every day, and the rebuilt evaluation is saved before the data year
    ''' is recorded in the config.
    ''' </summary>
    Sub DatenStartAnlegen()
        ZEinstellungenPrufen()
        JahresDatenAnlegen()
        AuswertungRechnen()
        AuswertungSpeichern()
        ' The data year is taken from dDatum as four digits.
        Config.sDatenJahr = Format(dDatum.Date.Year, "0000")
        ZeitConfigSpeichern()
    End Sub

End Module
End Namespace
