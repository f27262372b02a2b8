' Drives the overview form of a time recorder. A timer tick keeps the clock, the running stopwatch
' and a blinking label current, saves the stopwatch's progress each minute, and books a running
' stopwatch into the old day when the day changes. The date picker's ValueChanged handler is the
' single path for date changes: it reloads the year's data when needed, enforces the start date
' and refreshes the display. Category labels set the shared index iKIndex. The plus and minus
' buttons use that index to add or subtract a duration, given directly or as a start and end time.
' Each entry is checked against 0:00 and 24:00 before the evaluation, the category arrays and the
' day record are updated and saved.
Namespace WindowsApplication1
Partial Public Class Ubersicht
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs on every timer tick and is where a change of minute or day is noticed. The steps keep a
    ''' fixed order because the first check reads the clock label before the per-minute step further
    ''' down overwrites it.
    ''' </summary>
    Private Sub ubersichtTimer_Tick(sender As System.Object, e As System.EventArgs) Handles ubersichtTimer.Tick

        Dim nTagesZeit As Integer = 0

        ' Midnight is detected by the label still showing the previous minute "23:59" while the
        ' system clock reads "00:00". This works only because the label is updated after this
        ' comparison. Without a running stopwatch, only the date picker is moved to today.
        If ubersichtZeit.Text = "23:59" And Format(Now, "HH:mm") = "00:00" Then
            ' A nonzero iStopKindex means the stopwatch is running. Its time from iStopStartZeit
            ' up to 2359 is booked before the day is left.
            If iStopKindex <> 0 Then
                ' The timer is stopped while the message box is open, because a WinForms timer
                ' keeps ticking during a modal dialog and would re-enter this handler. It is
                ' started again once the stopwatch state is cleared.
                ubersichtTimer.Stop()
                MessageBox.Show("Die Stoppuhr wird angehalten und die Zeit im vergangenen Tag gespeichert", "Mitternacht")
                ' The marked category index is overwritten with the stopwatch's index, so
                ' KatUkatArrayUpdate books into the category the stopwatch ran for rather than the
                ' one the user has marked.
                iKIndex = iStopLaufindex
                nTagesZeit = Summe(iStopStartZeit, 2359)
                AuswertungUpdate(nTagesZeit)
                KatUkatArrayUpdate(iKIndex, nTagesZeit)
                TotalUberzeitHeuteRechnen()
                ' The day number comes from Auswertung.sTagNr, the day still loaded, not from the
                ' current date, so the time lands in the day that has just ended.
                DTagSpeichern(Val(Auswertung.sTagNr), True)
                AuswertungSpeichern()
                ' Clearing the three stopwatch fields marks it as stopped. Because iStopKindex is
                ' now 0, the day-change block below takes its Else branch on this same tick.
                iStopStartZeit = 0
                iStopLaufindex = 0
                iStopKindex = 0
                ubersichtEinstellungenButton.Enabled = True
                ' Setting the picker fires ValueChanged, which loads and displays the new date.
                ubersichtDateTimePicker.Value = Now
                ubersichtTimer.Start()
            Else
                ubersichtDateTimePicker.Value = Now
            End If
        End If

        ' Second day-change check, by day of year: Auswertung.sTagNr is compared as a three-digit
        ' string, so day 5 must read "005". It also catches a change that the 23:59/00:00 label
        ' comparison above does not see, such as a tick sequence that skipped either minute.
        If Auswertung.sTagNr <> Format(Now.DayOfYear, "000") Then
            If iStopKindex <> 0 Then
                ubersichtTimer.Stop()
                MessageBox.Show("Die Stoppuhr wird angehalten und die Zeit um Mitternacht gespeichert!", "Tageswechsel bei laufender Stoppuhr")
                iKIndex = iStopLaufindex
                ' Same booking as in the midnight block: the stopwatch time up to 2359 goes to the
                ' stopwatch's category in the stored day.
                nTagesZeit = Summe(iStopStartZeit, 2359)
                AuswertungUpdate(nTagesZeit)
                KatUkatArrayUpdate(iKIndex, nTagesZeit)
                TotalUberzeitHeuteRechnen()
                DTagSpeichern(Val(Auswertung.sTagNr), True)
                AuswertungSpeichern()
                iStopStartZeit = 0
                iStopLaufindex = 0
                iStopKindex = 0
                ubersichtEinstellungenButton.Enabled = True
                ubersichtDateTimePicker.Value = Now
                ubersichtTimer.Start()
            Else
                ubersichtDateTimePicker.Value = Now
            End If
        End If

        ' Runs once per change of minute. The clock label, Config.sZeitVerg and the stopwatch
        ' snapshot are refreshed and ZeitConfigSpeichern writes them, so a running stopwatch's
        ' progress is persisted at most once a minute.
        If ubersichtZeit.Text <> Format(Now, "HH:mm") Then
            ubersichtZeit.Text = Format(Now, "HH:mm")
            Config.sZeitVerg = Format(Now, "HH:mm")
            If iStopKindex <> 0 Then
                ' Snapshot string: the two-digit category index, then sStopUKatIndex, then the
                ' elapsed value as four digits. With iStopKindex 3 and an elapsed value of 125, it
                ' starts with "03" and ends with "0125". An empty string records that no stopwatch
                ' is running.
                Config.sStopZeitSpeicher = Format(iStopKindex, "00") & sStopUKatIndex & Format(Summe(iStopStartZeit, AnzeigeVal(Format(Now, "HH:mm"))), "0000")
            Else
                Config.sStopZeitSpeicher = ""
            End If
            ZeitConfigSpeichern()
        End If

        If iStopKindex > 0 Then
            ' The elapsed value is recomputed on every tick from iStopStartZeit and the current
            ' HH:mm, so the display advances in whole minutes.
            ubersichtStopuhrZeit.Text = AnzeigeFormat(Summe(iStopStartZeit, AnzeigeVal(Format(Now, "HH:mm"))))
        Else
            ubersichtStopuhrZeit.Text = ""
        End If

        ' bBlink flips on each tick. Below, it makes Label15 alternate between empty and the
        ' category name, so the label blinks at the timer's interval.
        If Not bBlink Then
            bBlink = True
        Else
            bBlink = False
        End If


        ' While the stopwatch runs, the window title shows its category name. Otherwise the title
        ' shows the program name with sJahr, and Label15 returns to its fixed caption.
        If iStopKindex > 0 Then
            Me.Text = sStopKatName
            If bBlink = True Then
                Label15.Text = ""
            Else
                Label15.Text = sStopKatName
            End If
        Else
            Me.Text = "Zeiterfassung " & sJahr
            Label15.Text = "Stoppuhr"
        End If

    End Sub

    ''' <summary>
    ''' Opens the export form modally; the overview stays blocked until that form closes.
    ''' </summary>
    Private Sub ubersichtExportButton_Click(sender As System.Object, e As System.EventArgs) Handles ubersichtExportButton.Click
        Export.ShowDialog()
    End Sub

    ''' <summary>
    ''' Every change of the picker comes through here, whether from the user, the day buttons or the
    ''' timer, and this handler decides which day is loaded and shown.
    ''' </summary>
    Private Sub ubersichtDateTimePicker_ValueChanged(sender As System.Object, e As System.EventArgs) Handles ubersichtDateTimePicker.ValueChanged
        'Dateneinlesen bei Jahr angepasst
        If Format(ubersichtDateTimePicker.Value.Year, "0000") <> Format(dDatum.Year, "0000") Then
            ' Years are compared as four-digit strings. dDatum receives the new date before
            ' DatenJahrWechselnTimePicker is called, so it already holds the new year during that
            ' call.
            dDatum = ubersichtDateTimePicker.Value
            DatenJahrWechselnTimePicker()
        End If
        ' dDatum follows the picker on every change, including a change that is rejected below.
        dDatum = ubersichtDateTimePicker.Value

        ' Start Datum setzen
        If Len(sStartDatum) > 0 Then
            ' Formatting to dd.MM.yyyy and parsing back drops the time of day, so a picker value
            ' on the start date itself passes whatever its time.
            If CDate(Format(ubersichtDateTimePicker.Value, "dd.MM.yyyy")) < CDate(sStartDatum) Then
                MessageBox.Show("Das gewählte Datum liegt vor dem Programm Startdatum! Auswahl nicht möglich.", "Fehler")
                ' Setting the picker back to the start date raises this handler again, which then
                ' passes the check and loads that day. Exit Sub keeps the rejected date from being
                ' loaded here.
                ubersichtDateTimePicker.Value = CDate(sStartDatum)
                Exit Sub
            End If
        End If

        ' dEditDatum is set only for accepted dates, just before UbersichtLesenAnzeigen reads and
        ' shows that day.
        dEditDatum = ubersichtDateTimePicker.Value
        UbersichtLesenAnzeigen()

    End Sub

    ''' <summary>
    ''' Index 0 is the summary row. It is marked and the general overview is shown without focusing
    ''' the input box, and the plus and minus buttons refuse to book onto it.
    ''' </summary>
    Private Sub ubersichtKatName_0_Click(sender As System.Object, e As System.EventArgs) Handles ubersichtKatName_0.Click
        iKIndex = 0
        KatNamenMarkColor()
        UbersichtAnzeigen()
    End Sub

    ''' <summary>
    ''' Indexes 1 to 11 select a bookable category. The input box gets the focus for the next entry,
    ''' the marking is redrawn and the sub-category view for this category is shown. The name,
    ''' percent and time fields of each row repeat this same body.
    ''' </summary>
    Private Sub ubersichtKatName_1_Click(sender As System.Object, e As System.EventArgs) Handles ubersichtKatName_1.Click
        iKIndex = 1
        ubersichtEingabeZeit.Focus()
        KatNamenMarkColor()
        UKatAnzeigen()
    End Sub

    Private Sub ubersichtKatName_2_Click(sender As System.Object, e As System.EventArgs) Handles ubersichtKatName_2.Click
        iKIndex = 2
        ubersichtEingabeZeit.Focus()
        KatNamenMarkColor()
        UKatAnzeigen()
    End Sub

    Private Sub ubersichtKatName_3_Click(sender As System.Object, e As System.EventArgs) Handles ubersichtKatName_3.Click
        iKIndex = 3
        ubersichtEingabeZeit.Focus()
        KatNamenMarkColor()
        UKatAnzeigen()
    End Sub

    Private Sub ubersichtKatName_4_Click(sender As System.Object, e As System.EventArgs) Handles ubersichtKatName_4.Click
        iKIndex = 4
        ubersichtEingabeZeit.Focus()
        KatNamenMarkColor()
        UKatAnzeigen()
    End Sub

    Private Sub ubersichtKatName_5_Click(sender As System.Object, e As System.EventArgs) Handles ubersichtKatName_5.Click
        iKIndex = 5
        ubersichtEingabeZeit.Focus()
        KatNamenMarkColor()
        UKatAnzeigen()
    End Sub

    Private Sub ubersichtKatName_6_Click(sender As System.Object, e As System.EventArgs) Handles ubersichtKatName_6.Click
        iKIndex = 6
        ubersichtEingabeZeit.Focus()
        KatNamenMarkColor()
        UKatAnzeigen()
    End Sub

    Private Sub ubersichtKatName_7_Click(sender As System.Object, e As System.EventArgs) Handles ubersichtKatName_7.Click
        iKIndex = 7
        ubersichtEingabeZeit.Focus()
        KatNamenMarkColor()
        UKatAnzeigen()
    End Sub

    Private Sub ubersichtKatName_8_Click(sender As System.Object, e As System.EventArgs) Handles ubersichtKatName_8.Click
        iKIndex = 8
        ubersichtEingabeZeit.Focus()
        KatNamenMarkColor()
        UKatAnzeigen()
    End Sub

    Private Sub ubersichtKatName_9_Click(sender As System.Object, e As System.EventArgs) Handles ubersichtKatName_9.Click
        iKIndex = 9
        ubersichtEingabeZeit.Focus()
        KatNamenMarkColor()
        UKatAnzeigen()
    End Sub

    Private Sub ubersichtKatName_10_Click(sender As System.Object, e As System.EventArgs) Handles ubersichtKatName_10.Click
        iKIndex = 10
        ubersichtEingabeZeit.Focus()
        KatNamenMarkColor()
        UKatAnzeigen()
    End Sub

    Private Sub ubersichtKatName_11_Click(sender As System.Object, e As System.EventArgs) Handles ubersichtKatName_11.Click
        iKIndex = 11
        ubersichtEingabeZeit.Focus()
        KatNamenMarkColor()
        UKatAnzeigen()
    End Sub

    Private Sub ubersichtHeuteButton_Click(sender As System.Object, e As System.EventArgs) Handles ubersichtHeuteButton.Click
        HeuteReset()
    End Sub

    ''' <summary>
    ''' The percent field of the summary row has the same effect as clicking its name.
    ''' </summary>
    Private Sub ubersichtKatProzent_0_Click(sender As System.Object, e As System.EventArgs) Handles ubersichtKatProzent_0.Click
        iKIndex = 0
        KatNamenMarkColor()
        UbersichtAnzeigen()
    End Sub

    Private Sub ubersichtKatProzent_1_Click(sender As System.Object, e As System.EventArgs) Handles ubersichtKatProzent_1.Click
        iKIndex = 1
        ubersichtEingabeZeit.Focus()
        KatNamenMarkColor()
        UKatAnzeigen()
    End Sub

    Private Sub ubersichtKatProzent_2_Click(sender As System.Object, e As System.EventArgs) Handles ubersichtKatProzent_2.Click
        iKIndex = 2
        ubersichtEingabeZeit.Focus()
        KatNamenMarkColor()
        UKatAnzeigen()
    End Sub

    Private Sub ubersichtKatProzent_3_Click(sender As System.Object, e As System.EventArgs) Handles ubersichtKatProzent_3.Click
        iKIndex = 3
        ubersichtEingabeZeit.Focus()
        KatNamenMarkColor()
        UKatAnzeigen()
    End Sub

    Private Sub ubersichtKatProzent_4_Click(sender As System.Object, e As System.EventArgs) Handles ubersichtKatProzent_4.Click
        iKIndex = 4
        ubersichtEingabeZeit.Focus()
        KatNamenMarkColor()
        UKatAnzeigen()
    End Sub

    Private Sub ubersichtKatProzent_5_Click(sender As System.Object, e As System.EventArgs) Handles ubersichtKatProzent_5.Click
        iKIndex = 5
        ubersichtEingabeZeit.Focus()
        KatNamenMarkColor()
        UKatAnzeigen()
    End Sub

    Private Sub ubersichtKatProzent_6_Click(sender As System.Object, e As System.EventArgs) Handles ubersichtKatProzent_6.Click
        iKIndex = 6
        ubersichtEingabeZeit.Focus()
        KatNamenMarkColor()
        UKatAnzeigen()
    End Sub

    Private Sub ubersichtKatProzent_7_Click(sender As System.Object, e As System.EventArgs) Handles ubersichtKatProzent_7.Click
        iKIndex = 7
        ubersichtEingabeZeit.Focus()
        KatNamenMarkColor()
        UKatAnzeigen()
    End Sub

    Private Sub ubersichtKatProzent_8_Click(sender As System.Object, e As System.EventArgs) Handles ubersichtKatProzent_8.Click
        iKIndex = 8
        ubersichtEingabeZeit.Focus()
        KatNamenMarkColor()
        UKatAnzeigen()
    End Sub

    Private Sub ubersichtKatProzent_9_Click(sender As System.Object, e As System.EventArgs) Handles ubersichtKatProzent_9.Click
        iKIndex = 9
        ubersichtEingabeZeit.Focus()
        KatNamenMarkColor()
        UKatAnzeigen()
    End Sub

    Private Sub ubersichtKatProzent_10_Click(sender As System.Object, e As System.EventArgs) Handles ubersichtKatProzent_10.Click
        iKIndex = 10
        ubersichtEingabeZeit.Focus()
        KatNamenMarkColor()
        UKatAnzeigen()
    End Sub

    Private Sub ubersichtKatProzent_11_Click(sender As System.Object, e As System.EventArgs) Handles ubersichtKatProzent_11.Click
        iKIndex = 11
        ubersichtEingabeZeit.Focus()
        KatNamenMarkColor()
        UKatAnzeigen()
    End Sub

    ''' <summary>
    ''' This handler is bound to Click, so only a click on this field resets the selection to 0
    ''' and redraws the overview.
    ''' </summary>
    Private Sub ubersichtKatZeit_0_Click(sender As System.Object, e As System.EventArgs) Handles ubersichtKatZeit_0.Click
        iKIndex = 0
        KatNamenMarkColor()
        UbersichtAnzeigen()
    End Sub

    ''' <summary>
    ''' Time fields 1 to 11 behave like the name fields of the same row.
    ''' </summary>
    Private Sub ubersichtKatZeit_1_Click(sender As System.Object, e As System.EventArgs) Handles ubersichtKatZeit_1.Click
        iKIndex = 1
        ubersichtEingabeZeit.Focus()
        KatNamenMarkColor()
        UKatAnzeigen()
    End Sub

    Private Sub ubersichtKatZeit_2_Click(sender As System.Object, e As System.EventArgs) Handles ubersichtKatZeit_2.Click
        iKIndex = 2
        ubersichtEingabeZeit.Focus()
        KatNamenMarkColor()
        UKatAnzeigen()
    End Sub

    Private Sub ubersichtKatZeit_3_Click(sender As System.Object, e As System.EventArgs) Handles ubersichtKatZeit_3.Click
        iKIndex = 3
        ubersichtEingabeZeit.Focus()
        KatNamenMarkColor()
        UKatAnzeigen()
    End Sub

    Private Sub ubersichtKatZeit_4_Click(sender As System.Object, e As System.EventArgs) Handles ubersichtKatZeit_4.Click
        iKIndex = 4
        ubersichtEingabeZeit.Focus()
        KatNamenMarkColor()
        UKatAnzeigen()
    End Sub

    Private Sub ubersichtKatZeit_5_Click(sender As System.Object, e As System.EventArgs) Handles ubersichtKatZeit_5.Click
        iKIndex = 5
        ubersichtEingabeZeit.Focus()
        KatNamenMarkColor()
        UKatAnzeigen()
    End Sub

    Private Sub ubersichtKatZeit_6_Click(sender As System.Object, e As System.EventArgs) Handles ubersichtKatZeit_6.Click
        iKIndex = 6
        ubersichtEingabeZeit.Focus()
        KatNamenMarkColor()
        UKatAnzeigen()
    End Sub

    Private Sub ubersichtKatZeit_7_Click(sender As System.Object, e As System.EventArgs) Handles ubersichtKatZeit_7.Click
        iKIndex = 7
        ubersichtEingabeZeit.Focus()
        KatNamenMarkColor()
        UKatAnzeigen()
    End Sub

    Private Sub ubersichtKatZeit_8_Click(sender As System.Object, e As System.EventArgs) Handles ubersichtKatZeit_8.Click
        iKIndex = 8
        ubersichtEingabeZeit.Focus()
        KatNamenMarkColor()
        UKatAnzeigen()
    End Sub

    Private Sub ubersichtKatZeit_9_Click(sender As System.Object, e As System.EventArgs) Handles ubersichtKatZeit_9.Click
        iKIndex = 9
        ubersichtEingabeZeit.Focus()
        KatNamenMarkColor()
        UKatAnzeigen()
    End Sub

    Private Sub ubersichtKatZeit_10_Click(sender As System.Object, e As System.EventArgs) Handles ubersichtKatZeit_10.Click
        iKIndex = 10
        ubersichtEingabeZeit.Focus()
        KatNamenMarkColor()
        UKatAnzeigen()
    End Sub

    Private Sub ubersichtKatZeit_11_Click(sender As System.Object, e As System.EventArgs) Handles ubersichtKatZeit_11.Click
        iKIndex = 11
        ubersichtEingabeZeit.Focus()
        KatNamenMarkColor()
        UKatAnzeigen()
    End Sub

    ''' <summary>
    ''' Moves one day forward. The assignment fires ValueChanged, which applies the start-date check
    ''' and loads the day; crossing into another year reloads that year's data.
    ''' </summary>
    Private Sub ubersichtTagPlus_Click(sender As System.Object, e As System.EventArgs) Handles ubersichtTagPlus.Click
        ubersichtDateTimePicker.Value = ubersichtDateTimePicker.Value.AddDays(1)
    End Sub

    ''' <summary>
    ''' Moves one day back. A date before the start date is refused by ValueChanged, which sets the
    ''' picker back.
    ''' </summary>
    Private Sub ubersichtTagMinus_Click(sender As System.Object, e As System.EventArgs) Handles ubersichtTagMinus.Click
        ubersichtDateTimePicker.Value = ubersichtDateTimePicker.Value.AddDays(-1)
    End Sub

    ''' <summary>
    ''' Adds time to the marked category. A value in the duration box takes precedence; otherwise
    ''' both start and end time must be filled, and their difference is added. With only one of
    ''' start and end filled, nothing happens.
    ''' </summary>
    Private Sub ubersichtEingabePlusButton_Click(sender As System.Object, e As System.EventArgs) Handles ubersichtEingabePlusButton.Click
        Dim nEingabeZeit As Integer = 0
        Dim nUKatZeitVorher As Integer = 0
        Dim nUKatZeitEingabe As Integer = 0

        ' In VB, comparing a string with Nothing treats Nothing as an empty string, so this is
        ' true when at least one of the three boxes holds text.
        If ubersichtEingabeZeit.Text & ubersichtEingabeStartzeit.Text & ubersichtEingabeEndzeit.Text <> Nothing Then

            nEingabeZeit = 0
            nUKatZeitVorher = 0
            nUKatZeitEingabe = 0

            If iKIndex = 0 Then
                MessageBox.Show("Bitte zuerst eine Kategorie markieren!", "Keine Kategorie gewählt")
                Exit Sub
            End If

            ' Duration path: the text is kept in sZeitEingabeSpeicher for the repeat button. The
            ' category's current time is read from the first four characters of
            ' DTag.sKatDaten(iKIndex).
            If ubersichtEingabeZeit.Text <> "" Then
                sZeitEingabeSpeicher = ubersichtEingabeZeit.Text
                nEingabeZeit = AnzeigeVal(ubersichtEingabeZeit.Text)
                nUKatZeitVorher = Val(Strings.Left(DTag.sKatDaten(iKIndex), 4))
                ' The total may reach 2400 but not exceed it. If the check fails, only the message
                ' appears and no stored value changes.
                If Summe(nEingabeZeit, nUKatZeitVorher) > 2400 Then
                    MessageBox.Show("Die berechnete Zeit darf nicht grösser als 24:00 sein!", "Fehler")
                Else
                    ' Order of updates: the evaluation is updated and saved first, then the
                    ' category arrays, then the day's overtime total is recalculated. Only after
                    ' that is the day record for iTag written and the view redrawn.
                    AuswertungUpdate(nEingabeZeit)
                    AuswertungSpeichern()
                    KatUkatArrayUpdate(iKIndex, nEingabeZeit)
                    ubersichtEingabeZeit.Text = Nothing
                    ubersichtEingabeStartzeit.Enabled = True
                    ubersichtEingabeEndzeit.Enabled = True
                    ubersichtEingabeZeit.Enabled = True
                    TotalUberzeitHeuteRechnen()
                    DTagSpeichern(iTag, True)
                    UbersichtAnzeigen()
                End If
                ' Exit Sub ends the handler after the duration path, even after a refused entry,
                ' so start and end times are never used in the same click.
                Exit Sub
            End If

            ' Start/end path: both boxes must be filled and the end must be strictly later than
            ' the start, so equal times are refused too.
            If ubersichtEingabeStartzeit.Text <> "" And ubersichtEingabeEndzeit.Text <> "" Then
                If AnzeigeVal(ubersichtEingabeStartzeit.Text) >= AnzeigeVal(ubersichtEingabeEndzeit.Text) Then
                    MessageBox.Show("Endzeit muss grösser sein als Startzeit!", "Fehler")
                    Exit Sub
                Else
                    If ubersichtEingabeStartzeit.Text = "" Then
                        MessageBox.Show("Bitte Startzeit eintragen!", "Fehler")
                        Exit Sub
                    Else
                        ' Val("-" & Str(x)) negates x: Str gives " 830" for 830, and Val reads "-
                        ' 830" as -830. Summe(end, -start) then gives the span to be booked, and
                        ' its formatted text is kept for the repeat button.
                        nEingabeZeit = Val("-" & Str(AnzeigeVal(ubersichtEingabeStartzeit.Text)))
                        nUKatZeitEingabe = Summe(AnzeigeVal(ubersichtEingabeEndzeit.Text), nEingabeZeit)
                        sZeitEingabeSpeicher = AnzeigeFormat(nUKatZeitEingabe)
                        nUKatZeitVorher = Val(Strings.Left(DTag.sKatDaten(iKIndex), 4))
                        If Summe(nUKatZeitEingabe, nUKatZeitVorher) > 2400 Then
                            MessageBox.Show("Die berechnete Zeit darf nicht grösser als 24:00 sein!", "Fehler")
                        Else
                            AuswertungUpdate(nUKatZeitEingabe)
                            AuswertungSpeichern()
                            KatUkatArrayUpdate(iKIndex, nUKatZeitEingabe)
                            ubersichtEingabeStartzeit.Text = ""
                            ubersichtEingabeEndzeit.Text = ""
                            ubersichtEingabeStartzeit.Enabled = True
                            ubersichtEingabeEndzeit.Enabled = True
                            ubersichtEingabeZeit.Enabled = True
                            TotalUberzeitHeuteRechnen()
                            DTagSpeichern(iTag, True)
                            UbersichtAnzeigen()
                        End If
                    End If
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Mirror of the plus button that subtracts. The amount is negated before it goes to the
    ''' evaluation and the category arrays, and the result may fall to 0:00 but not below it.
    ''' </summary>
    Private Sub ubersichtEingabeMinusButton_Click(sender As System.Object, e As System.EventArgs) Handles ubersichtEingabeMinusButton.Click
        Dim nEingabeZeit As Integer = 0
        Dim nUKatZeitVorher As Integer = 0
        Dim nUKatZeitEingabe As Integer = 0

        If ubersichtEingabeZeit.Text & ubersichtEingabeStartzeit.Text & ubersichtEingabeEndzeit.Text <> Nothing Then

            nEingabeZeit = 0
            nUKatZeitVorher = 0
            nUKatZeitEingabe = 0

            If iKIndex = 0 Then
                MessageBox.Show("Bitte zuerst eine Kategorie markieren!", "Keine Kategorie gewählt")
                Exit Sub
            End If

            If ubersichtEingabeZeit.Text <> "" Then
                sZeitEingabeSpeicher = ubersichtEingabeZeit.Text
                nEingabeZeit = Val("-" & Str(AnzeigeVal(ubersichtEingabeZeit.Text)))
                nUKatZeitVorher = Val(Strings.Left(DTag.sKatDaten(iKIndex), 4))
                If Summe(nEingabeZeit, nUKatZeitVorher) < 0 Then
                    MessageBox.Show("Die berechnete Zeit darf nicht kleiner als 0:00 sein!", "Fehler")
                Else
                    AuswertungUpdate(nEingabeZeit)
                    AuswertungSpeichern()
                    KatUkatArrayUpdate(iKIndex, nEingabeZeit)
                    ubersichtEingabeZeit.Text = ""
                    ubersichtEingabeStartzeit.Enabled = True
                    ubersichtEingabeEndzeit.Enabled = True
                    ubersichtEingabeZeit.Enabled = True
                    TotalUberzeitHeuteRechnen()
                    DTagSpeichern(iTag, True)
                    UbersichtAnzeigen()
                End If
                Exit Sub
            End If

            If ubersichtEingabeStartzeit.Text <> "" And ubersichtEingabeEndzeit.Text <> "" Then
                If AnzeigeVal(ubersichtEingabeStartzeit.Text) >= AnzeigeVal(ubersichtEingabeEndzeit.Text) Then
                    MessageBox.Show("Endzeit muss grösser sein als Startzeit!", "Fehler")
                    Exit Sub
                Else
                    If ubersichtEingabeStartzeit.Text = "" Then
                        MessageBox.Show("Bitte Startzeit eintragen!", "Fehler")
                        Exit Sub
                    Else
                        ' The span is first computed as end minus start, as in the plus button,
                        ' and its positive form is kept for the repeat button. It is then negated
                        ' a second time so that the span is subtracted.
                        nEingabeZeit = Val("-" & Str(AnzeigeVal(ubersichtEingabeStartzeit.Text)))
                        nUKatZeitEingabe = Summe(AnzeigeVal(ubersichtEingabeEndzeit.Text), nEingabeZeit)
                        sZeitEingabeSpeicher = AnzeigeFormat(nUKatZeitEingabe)
                        nEingabeZeit = Val("-" & Str(nUKatZeitEingabe))
                        nUKatZeitVorher = Val(Strings.Left(DTag.sKatDaten(iKIndex), 4))
                        If Summe(nEingabeZeit, nUKatZeitVorher) < 0 Then
                            MessageBox.Show("Die berechnete Zeit darf nicht kleiner als 0:00 sein!", "Fehler")
                        Else
                            AuswertungUpdate(nEingabeZeit)
                            AuswertungSpeichern()
                            KatUkatArrayUpdate(iKIndex, nEingabeZeit)
                            ubersichtEingabeStartzeit.Text = ""
                            ubersichtEingabeEndzeit.Text = ""
                            ubersichtEingabeStartzeit.Enabled = True
                            ubersichtEingabeEndzeit.Enabled = True
                            ubersichtEingabeZeit.Enabled = True
                            TotalUberzeitHeuteRechnen()
                            DTagSpeichern(iTag, True)
                            UbersichtAnzeigen()
                        End If
                    End If
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Puts the last booked amount back into the duration box. The round trip through AnzeigeVal
    ''' and AnzeigeFormat writes it in display form, even when it came from a start/end span, so the
    ''' amount can be booked again with plus or minus.
    ''' </summary>
    Private Sub ubersichtEingabeWiederholenButton_Click(sender As System.Object, e As System.EventArgs) Handles ubersichtEingabeWiederholenButton.Click
        ubersichtEingabeZeit.Focus()
        ubersichtEingabeZeit.Text = AnzeigeFormat(AnzeigeVal(sZeitEingabeSpeicher))
    End Sub

    ''' <summary>
    ''' Keeps the two input modes exclusive: a duration clears start and end. Val reads only leading
    ''' digits, so text such as "0:45" counts as 0 and leaves start and end untouched.
    ''' </summary>
    Private Sub ubersichtEingabeZeit_TextChanged(sender As System.Object, e As System.EventArgs) Handles ubersichtEingabeZeit.TextChanged
        If Val(ubersichtEingabeZeit.Text) <> 0 Then
            ubersichtEingabeStartzeit.Text = ""
            ubersichtEingabeEndzeit.Text = ""
        End If
    End Sub

    ''' <summary>
    ''' On leaving the box, the entry is rewritten in display form through AnzeigeVal and
    ''' AnzeigeFormat. An empty box stays empty, so the start/end path still sees it as missing.
    ''' </summary>
    Private Sub ubersichtEingabeStartzeit_LostFocus(sender As System.Object, e As System.EventArgs) Handles ubersichtEingabeStartzeit.LostFocus
        If ubersichtEingabeStartzeit.Text <> "" Then
            ubersichtEingabeStartzeit.Text = AnzeigeFormat(AnzeigeVal(ubersichtEingabeStartzeit.Text))
        End If
    End Sub

    ''' <summary>
    ''' Typing a start time clears the duration box, which would otherwise take precedence in the
    ''' plus and minus handlers.
    ''' </summary>
    Private Sub ubersichtEingabeStartzeit_TextChanged(sender As System.Object, e As System.EventArgs) Handles ubersichtEingabeStartzeit.TextChanged
        If Val(ubersichtEingabeStartzeit.Text) <> 0 Then
            ubersichtEingabeZeit.Text = ""
        End If
    End Sub

    ''' <summary>
    ''' Same normalisation as for the start time.
    ''' </summary>
    Private Sub ubersichtEingabeEndzeit_LostFocus(sender As System.Object, e As System.EventArgs) Handles ubersichtEingabeEndzeit.LostFocus
        If ubersichtEingabeEndzeit.Text <> "" Then
            ubersichtEingabeEndzeit.Text = AnzeigeFormat(AnzeigeVal(ubersichtEingabeEndzeit.Text))
        End If
    End Sub

    Private Sub ubersichtEingabeEndzeit_TextChanged(sender As System.Object, e As System.EventArgs) Handles ubersichtEingabeEndzeit.TextChanged
        If Val(ubersichtEingabeEndzeit.Text) <> 0 Then
            ubersichtEingabeZeit.Text = ""
        End If
    End Sub

    ''' <summary>
    ''' All four option handlers write the sub-category option through the same routine, whichever
    ''' option was clicked.
    ''' </summary>
    Private Sub ubersichtOption_1_Click(sender As System.Object, e As System.EventArgs)
        UKatOptionSchreiben()
    End Sub

    Private Sub ubersichtOption_2_Click(sender As System.Object, e As System.EventArgs)
        UKatOptionSchreiben()
    End Sub

    Private Sub ubersichtOption_3_Click(sender As System.Object, e As System.EventArgs)
        UKatOptionSchreiben()
    End Sub

    Private Sub ubersichtOption_4_Click(sender As System.Object, e As System.EventArgs)
        UKatOptionSchreiben()
    End Sub

End Class
End Namespace
