' Main overview form of a time-tracking program: its load handler prepares the shared globals,
' paths and year data, and on first start locks the form until setup is done through the settings
' button. The two exit paths (closing the form and the end button) book a running stopwatch into
' its category, clear the stored config values and terminate the process. The duration box accepts
' only H:MM style keystrokes, and "+" or "-" books the typed amount onto or off the selected
' category. Most state lives in shared module variables such as iKIndex, iTag, DTag and Config,
' which the handlers read and write directly.
Namespace WindowsApplication1
Partial Public Class Ubersicht
    Inherits System.Windows.Forms.Form

    Public WithEvents ubersichtOption_5 As System.Windows.Forms.RadioButton
    Public WithEvents ubersichtOption_6 As System.Windows.Forms.RadioButton
    Public WithEvents ubersichtOption_7 As System.Windows.Forms.RadioButton
    Public WithEvents ubersichtOption_8 As System.Windows.Forms.RadioButton

    ''' <summary>
    ''' Closing always ends the process; there is no path here that keeps the form open.
    ''' </summary>
    Private Sub Ubersicht_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed

        Dim iStopSumme As Integer = 0

        ' During first-run setup no config or data exists yet, so the program quits without saving
        ' anything.
        If bStartCode = True Then
            End
        End If

        ' A non-zero iStopKindex means a stopwatch is running. Its category becomes iKIndex before
        ' the updates that pass iKIndex, and the minutes from iStopStartZeit up to the current
        ' HH:mm are booked and the day is saved.
        If iStopKindex <> 0 Then
            MessageBox.Show("Die Zeit der laufenden Stoppuhr wird gespeichert!", "Programm schliessen")
            iKIndex = iStopLaufindex
            iStopSumme = Summe(iStopStartZeit, AnzeigeVal(Format(Now, "HH:mm")))
            AuswertungUpdate(iStopSumme)
            AuswertungSpeichern()
            KatUkatArrayUpdate(iKIndex, iStopSumme)
            TotalUberzeitHeuteRechnen()
            DTagSpeichern(iTag, True)
        End If

        ' Both values are cleared on every close so that the next start does not see them still
        ' set.
        Config.sStopZeitSpeicher = ""
        Config.sZeitVerg = ""
        ZeitConfigSpeichern()

        End
    End Sub

    Private Sub Uebersicht_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        'Basis Definitionen für das ganze Programm
        sVersion = "Version 8.02"
        sCopyRight = "© 2011 Max Muster, Musterweg 1, CH-0000 Musterdorf, max.muster@muster.example"

        ' Auswertung.sUKatIndex and sPassivKonten are reset to fixed 12-character strings on every
        ' load, before any stored settings are read.
        Auswertung.sUKatIndex = "100000000000"

        sPassivKonten = "111111111111"

        'Hintergrundfarbe des Buttons für Start/ Stopp  speichern um diese bei der Formatierung der Buttons wieder herzustellen 
        cButtonGrund = ubersichtStartStopButton_1.BackColor

        'Variablen für Kategorie- und Unterkategorienamen sowie Sollzeit initialisieren
        sKategorieNamen(0) = "Nicht zugeordnet"
        ' Slot 0 of the category names and of each of the 12 subcategory rows is the "not
        ' assigned" entry.
        For iK As Integer = 0 To 11
            sUnterKategorieNamen(iK, 0) = "Nicht zugeordnet"
        Next

        'Pfade der Daten- und Sicherungsverzeichnisse
        sZeitSysDirectory = sLaufwerk & "\ZeitSys"

        'Aktuelles Jahr berechnen
        sJahrNow = Now.Date.Year
        sJahr = sJahrNow
        dEditDatum = Now
        dDatum = Now
        iTag = dDatum.DayOfYear
        ' The day number of 31 December gives the length of the year: 365, or 366 in a leap year.
        iMaxTage = CDate("31.12." & sJahr).DayOfYear

        'Datei ZeitConfig.zef prüfen / anlegen falls Sie nicht existiert  
        ZeitConfigPrufen()

        ' First run: every data-changing control is disabled, the timer is stopped and the
        ' licensing dialog is shown, and loading stops before the config or any year data is read;
        ' ubersichtEinstellungenButton_Click undoes all of this once setup is done.
        If bStartCode = True Then
            Einstellungen.einstellungenStartDatumPicker.Value = Now
            sStartDatum = Format(Now, "dd.MM.yyyy")
            ubersichtEinstellungenButton.Text = "Einrichten"
            ubersichtExportButton.Enabled = False
            ubersichtBackupButton.Enabled = False
            ubersichtTagesNotizenSuchenButton.Enabled = False
            ubersichtFreieTageButton.Enabled = False
            ubersichtTagPlus.Enabled = False
            ubersichtTagMinus.Enabled = False
            ubersichtHeuteButton.Enabled = False
            ubersichtStopuhrLoschenButton.Enabled = False
            ubersichtEingabePlusButton.Enabled = False
            ubersichtEingabeMinusButton.Enabled = False
            ubersichtEingabeWiederholenButton.Enabled = False
            ubersichtDateTimePicker.Enabled = False
            ubersichtUKatTag_0.Enabled = False
            ubersichtUKatTag_1.Enabled = False
            ubersichtUKatTag_2.Enabled = False
            ubersichtUKatTag_3.Enabled = False
            ubersichtUKatTag_4.Enabled = False
            ubersichtUKatTag_5.Enabled = False
            ubersichtUKatTag_6.Enabled = False
            ubersichtUKatTag_7.Enabled = False
            ubersichtUKatTag_8.Enabled = False
            ubersichtTagesNotizen.Enabled = False
            ubersichtTagesNotizenSuchen.Enabled = False
            ubersichtFreieTage.Enabled = False
            ubersichtSollZeit.Enabled = False

            ubersichtTimer.Stop()
            Lizenzierung.ShowDialog()

            Exit Sub
        End If

        ZeitConfigLesen()
        ' The program ends at once when the stored sZeitVerg equals the current time to the
        ' minute; both exit paths clear this value, so a normal exit never leaves it set.
        If Config.sZeitVerg = Format(Now, "HH:mm") Then
            End
        End If

        DatenJahrPrufen()
        ' Year data lives in a folder per year under the data directory, named "DZeit" followed by
        ' the four-digit year.
        sPfadDaten = Config.sDatenDir & "\DZeit" & dDatum.Date.Year

        ' The start date is reset to 1 January of the displayed year; the settings file for the
        ' current year, if it exists, is read afterwards.
        Einstellungen.einstellungenStartDatumPicker.Value = CDate("01.01." & dDatum.Date.Year)
        sStartDatum = Format(CDate("01.01." & dDatum.Date.Year), "dd.MM.yyyy")
        sPfadDatenNow = Config.sDatenDir & "\DZeit" & sJahrNow
        If My.Computer.FileSystem.FileExists(sPfadDatenNow & "\ZEinstellungen.zef") Then
            ZEinstellungenLesen(sPfadDatenNow)
        End If

        'Startwerte setzen, falls diese zuvor gespeichert wurden  
        If sStartDatum <> "" Then
            ' When the start date lies after today, the displayed date jumps forward to it.
            If Now < CDate(sStartDatum) Then
                dDatum = CDate(sStartDatum)
                ubersichtDateTimePicker.Value = dDatum
            End If
        End If

        Me.Text = "Zeiterfassung " & sJahr

        KontrastEinstellung()

        UbersichtMass()

        ' Formatting the year as "0000" matches the form of the stored data year; on a mismatch
        ' the year change routine runs before the license and data checks.
        If Config.sDatenJahr <> Format(dDatum.Date.Year, "0000") Then
            DatenJahrWechselnStart()
        End If

        ' Any license result other than 1 opens the licensing dialog; the caption shows
        ' "Testphase" while no license name is set.
        If LizPrufen() <> 1 Then
            Lizenzierung.ShowDialog()
        End If

        If sLizenzName <> "" Then
            ubersichtLizenzName.Text = sLizenzName
        Else
            ubersichtLizenzName.Text = "Testphase"
        End If

        'Prüfen ob die aktuelle Datei für das Datum Datenjahr vorhanden ist
        JahresDatensatzePrufen()

        ' Reads and displays the data only after the config, the year data and the license checks
        ' have run.
        UbersichtLesenAnzeigen()

    End Sub

    Private Sub Abbrechen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ubersichtEndeButton.Click

        ' Unused here; the dialog result is read directly in the Select Case.
        Dim e1 As DialogResult
        Dim iStopSumme As Integer = 0

        If bStartCode = True Then
            End
        End If

        ' With a running stopwatch the user must confirm. OK books its time like the close handler
        ' does, and Cancel leaves the program running and saves nothing.
        If iStopKindex <> 0 Then
            Select Case MessageBox.Show("Wollen Sie das Programm beenden und die Zeit der laufenden Stoppuhr speichern?", "Frage zum Programmabbruch", MessageBoxButtons.OKCancel)
                Case DialogResult.OK
                    iKIndex = iStopLaufindex
                    iStopSumme = Summe(iStopStartZeit, AnzeigeVal(Format(Now, "HH:mm")))
                    AuswertungUpdate(iStopSumme)
                    AuswertungSpeichern()
                    KatUkatArrayUpdate(iKIndex, iStopSumme)
                    TotalUberzeitHeuteRechnen()
                    DTagSpeichern(iTag, True)
                    Config.sStopZeitSpeicher = ""
                Case DialogResult.Cancel
                    Exit Sub
            End Select
        End If

        ' The evaluation is saved on every exit through this button, even when no stopwatch was
        ' running.
        Config.sZeitVerg = ""
        AuswertungSpeichern()
        ZeitConfigSpeichern()
        End

    End Sub

    Private Sub ubersichtEinstellungenButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ubersichtEinstellungenButton.Click

        ' Completes first-run setup: the config and start data are created, the controls disabled
        ' at load are re-enabled, and the paths and data are loaded as a normal start would. The
        ' settings dialog then opens in both cases.
        If bStartCode = True Then
            Lizenzierung.Hide()
            sStartDatum = Format(Now, "dd.MM.yyyy")
            ZeitConfigAnlegen()
            ZeitConfigLesen()
            sPfadDaten = Config.sDatenDir & "\DZeit" & dDatum.Date.Year()
            DatenStartAnlegen()

            ubersichtEinstellungenButton.Text = "Einstellungen"

            ubersichtExportButton.Enabled = True
            ubersichtBackupButton.Enabled = True
            ubersichtTagesNotizenSuchenButton.Enabled = True
            ubersichtFreieTageButton.Enabled = True
            ubersichtTagPlus.Enabled = True
            ubersichtTagMinus.Enabled = True
            ubersichtHeuteButton.Enabled = True
            ubersichtStopuhrLoschenButton.Enabled = True
            ubersichtEingabePlusButton.Enabled = True
            ubersichtEingabeMinusButton.Enabled = True
            ubersichtEingabeWiederholenButton.Enabled = True
            ubersichtDateTimePicker.Enabled = True
            ubersichtUKatTag_0.Enabled = True
            ubersichtUKatTag_1.Enabled = True
            ubersichtUKatTag_2.Enabled = True
            ubersichtUKatTag_3.Enabled = True
            ubersichtUKatTag_4.Enabled = True
            ubersichtUKatTag_5.Enabled = True
            ubersichtUKatTag_6.Enabled = True
            ubersichtUKatTag_7.Enabled = True
            ubersichtUKatTag_8.Enabled = True
            ubersichtTagesNotizen.Enabled = True
            ubersichtTagesNotizenSuchen.Enabled = True
            ubersichtFreieTage.Enabled = True
            ubersichtSollZeit.Enabled = True

            ZeitConfigLesen()
            Einstellungen.einstellungenStartDatumPicker.Value = CDate("01.01." & dDatum.Date.Year)
            sStartDatum = Format(CDate("01.01." & dDatum.Date.Year), "dd.MM.yyyy")
            sPfadDatenNow = Config.sDatenDir & "\DZeit" & sJahrNow
            Me.Text = "Zeiterfassung " & sJahr
            ubersichtLizenzName.Text = "Testphase"
            UbersichtLesenAnzeigen()
        End If

        Einstellungen.ShowDialog()

    End Sub

    ''' <summary>
    ''' Clicking the duration box without a selected category shows a warning and moves focus to the
    ''' date picker.
    ''' </summary>
    Private Sub ubersichtEingabeZeit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ubersichtEingabeZeit.Click

        If iKIndex = 0 Then
            MessageBox.Show("Bitte zuerst eine Kategorie markieren!", "Keine Kategorie gewählt")
            ubersichtDateTimePicker.Focus()
        End If

    End Sub

    ''' <summary>
    ''' Filters every keystroke so the box only ever holds text of the form H:MM or HH:MM up to
    ''' 24:00. "+" and "-" book the typed duration instead of being inserted.
    ''' </summary>
    Private Sub ubersichtEingabeZeit_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles ubersichtEingabeZeit.KeyPress

        Dim fehler As Short
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        Dim strInput As String
        strInput = vbNullString
        Dim char_buffer As String
        Dim strOK As String = "1234567890:"
        Dim iSumme As Integer = 0
        Dim Differenz As Integer = 0
        Dim iAltSumme As Integer = 0

        ' "+" (43) becomes 12 so that the filter below always swallows it; a booking happens only
        ' when one of the three entry boxes has text.
        If KeyAscii = 43 Then
            KeyAscii = 12
            ' In VB, comparing a string with Nothing compares it with the empty string, so this is
            ' true when any of the three boxes contains text.
            If ubersichtEingabeZeit.Text & ubersichtEingabeStartzeit.Text & ubersichtEingabeEndzeit.Text <> Nothing Then
                iSumme = 0
                Differenz = 0
                iAltSumme = 0
                If iKIndex = 0 Then
                    MessageBox.Show("Bitte zuerst eine Kategorie markieren!", "Keine Kategorie gewählt")
                    eventArgs.Handled = True
                    Exit Sub
                End If
                ' Focus moves input focus to the box and returns True on success; the booking runs
                ' only then.
                If ubersichtEingabeZeit.Focus Then
                    sZeitEingabeSpeicher = ubersichtEingabeZeit.Text
                    iSumme = AnzeigeVal(ubersichtEingabeZeit.Text)
                    ' The first four characters of the category's day record give its current
                    ' total, which is checked with the new amount against the 24:00 limit (2400).
                    iAltSumme = Val(Strings.Left(DTag.sKatDaten(iKIndex), 4))
                    If Summe(iSumme, iAltSumme) > 2400 Then
                        MessageBox.Show("Die berechnete Zeit darf nicht grösser als 24:00 sein!", "Fehler")
                    Else
                        AuswertungUpdate(iSumme)
                        AuswertungSpeichern()
                        KatUkatArrayUpdate(iKIndex, iSumme)
                        ubersichtEingabeZeit.Text = Nothing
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

        If KeyAscii = 45 Then
            KeyAscii = 12
            If ubersichtEingabeZeit.Text & ubersichtEingabeStartzeit.Text & ubersichtEingabeEndzeit.Text <> Nothing Then
                Differenz = 0
                iSumme = 0
                iAltSumme = 0
                If iKIndex = 0 Then
                    MessageBox.Show("Bitte zuerst eine Kategorie markieren!", "Keine Kategorie gewählt")
                    eventArgs.Handled = True
                    Exit Sub
                End If
                If ubersichtEingabeZeit.Focus Then
                    sZeitEingabeSpeicher = ubersichtEingabeZeit.Text
                    ' The entry is negated. Val skips the blank that Str puts in front of positive
                    ' numbers, so an entry worth 130 gives -130.
                    Differenz = Val("-" & Str(AnzeigeVal(ubersichtEingabeZeit.Text)))
                    iSumme = Val(Strings.Left(DTag.sKatDaten(iKIndex), 4))
                    ' Subtracting must not take the category's total below zero.
                    If Summe(Differenz, iSumme) < 0 Then
                        MessageBox.Show("Die berechnete Zeit darf nicht kleiner als 0:00 sein!", "Fehler")
                    Else
                        AuswertungUpdate(Differenz)
                        AuswertungSpeichern()
                        KatUkatArrayUpdate(iKIndex, Differenz)
                        ubersichtEingabeZeit.Text = Nothing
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

        ' "." and "," are turned into ":", and this converted character is written back to the box
        ' at the end.
        If KeyAscii = 46 Or KeyAscii = 44 Then KeyAscii = 58

        ' strInput is the text as it would read after the key is applied: a selection in the
        ' middle or at the start is replaced, and at the end the key is appended. In an empty box
        ' both the start and end cases match, and both give the key alone.
        If ubersichtEingabeZeit.SelectionStart >= 1 And ubersichtEingabeZeit.SelectionStart < Len(ubersichtEingabeZeit.Text) Then
            strInput = Strings.Left(ubersichtEingabeZeit.Text, ubersichtEingabeZeit.SelectionStart) & Chr(KeyAscii) & Strings.Right(ubersichtEingabeZeit.Text, Len(ubersichtEingabeZeit.Text) - ubersichtEingabeZeit.SelectionStart - ubersichtEingabeZeit.SelectionLength)
        End If

        If ubersichtEingabeZeit.SelectionStart = 0 Then
            strInput = Chr(KeyAscii) & Strings.Right(ubersichtEingabeZeit.Text, Len(ubersichtEingabeZeit.Text) - ubersichtEingabeZeit.SelectionStart - ubersichtEingabeZeit.SelectionLength)
        End If

        If ubersichtEingabeZeit.SelectionStart = Len(ubersichtEingabeZeit.Text) Then
            strInput = ubersichtEingabeZeit.Text & Chr(KeyAscii)
        End If

        If ubersichtEingabeZeit.SelectedText = "" Then

            ' With nothing selected, a second colon is refused once one exists.
            If InStr(ubersichtEingabeZeit.Text, ":") <> 0 Then
                strOK = "1234567890"
            End If

            If InStr(ubersichtEingabeZeit.Text, ":") > 0 Then
                ' Two digits after the colon are the limit. In "1:30" the colon is at position 2,
                ' so a fifth character is refused whenever the caret stands right of the colon.
                If Len(ubersichtEingabeZeit.Text & Chr(KeyAscii)) > InStr(ubersichtEingabeZeit.Text, ":") + 2 Then
                    If ubersichtEingabeZeit.SelectionStart >= InStr(ubersichtEingabeZeit.Text, ":") Then
                        strOK = ""
                    End If
                End If
            End If

            ' Five characters ("HH:MM") is the maximum length.
            If Len(ubersichtEingabeZeit.Text & Chr(KeyAscii)) > 5 Then
                strOK = ""
            End If
        Else

            ' When replacing a selection, a colon may be typed only if the selection holds one; a
            ' selection of just ":" accepts only ":".
            If InStr(ubersichtEingabeZeit.SelectedText, ":") > 0 Then
                strOK = "1234567890:"
            Else
                strOK = "1234567890"
            End If

            If ubersichtEingabeZeit.SelectedText = ":" Then
                strOK = ":"
            End If

        End If

        ' Totals above 24:00 are refused and marked as an error, which later shows a message
        ' instead of a beep.
        If AnzeigeVal(strInput) > 2400 Then
            strOK = ""
            fehler = 1
        End If

        ' The value is read as hours*100+minutes, so a fractional part above .59 means more than
        ' 59 minutes. For example, 175 gives 0.75 and is rejected.
        If AnzeigeVal(strInput) / 100 - Int(AnzeigeVal(strInput) / 100) > 0.599 Then
            strOK = ""
            fehler = 1
        End If

        char_buffer = Chr(KeyAscii)

        ' Backspace (8) and the other control keys pass, but not the 12 that "+" and "-" became.
        If InStr(strOK, char_buffer) <> 0 Or (KeyAscii < 32 And KeyAscii <> 12) Then
        Else
            If fehler = 1 Then
                fehler = MsgBox("Die Stundenzahl '" & strInput & "' ist ungültig!", MsgBoxStyle.Critical, "Fehler bei der Eingabe")
            Else
                If KeyAscii <> 12 Then
                    Beep()
                End If
            End If
            ' A refused key is turned into 0 and marked handled, so it never reaches the box.
            KeyAscii = 0
        End If

        eventArgs.KeyChar = Chr(KeyAscii)

        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If

    End Sub

    ''' <summary>
    ''' Same guard as the duration box: the start time needs a selected category.
    ''' </summary>
    Private Sub ubersichtEingabeStartzeit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ubersichtEingabeStartzeit.Click

        If iKIndex = 0 Then
            MessageBox.Show("Bitte zuerst eine Kategorie markieren!", "Keine Kategorie gewählt")
            ubersichtDateTimePicker.Focus()
        End If

    End Sub

End Class
End Namespace
