' Event handlers for the year-overview form. Two date pickers choose a day range within one year.
' The enter and delete buttons write or clear a free-day label and a target time for each day in
' that range. The arrow buttons move the month view, including across years. All handlers work on
' state shared outside this class: DTag holds the day last loaded by DTagLesen and written back by
' DTagSpeichern, while sJahr, iTag, iMonat and sPfadDaten give the loaded year, the current day,
' the first shown month and the data folder. A year switch follows a fixed order: set dDatum,
' iTag, sJahr, iMaxTage and sPfadDaten, then call JahrTageLesen, then JahrDatenEintrag. Setting a
' picker's Value raises its ValueChanged handler, so many assignments here re-enter the date
' handlers.
Imports WindowsApplication1.Definitionen
Imports WindowsApplication1.Prozeduren
Namespace WindowsApplication1
Partial Public Class JahrUbersicht
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each day from the start to the end picker is loaded, changed, recalculated and saved in
    ''' turn, and its grid cell is rebuilt. A non-blank entry box becomes the day's label; a blank
    ''' box restores the weekday target time. If the end lies before the start, the loop does not
    ''' run.
    ''' </summary>
    Private Sub jahrubersichtEintragenButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles jahrubersichtEintragenButton.Click
        Dim iTagStart As Integer
        Dim iTagEnde As Integer
        Dim iTagAktuell As Integer
        Dim sWE As String = ""

        ' DayOfYear turns both dates into indexes from 1 to 366 for DTagLesen and DTagSpeichern;
        ' for example, 1 March 2024 gives 61.
        iTagStart = jahrubersichtStartdatum.Value.DayOfYear
        iTagEnde = jahrubersichtEnddatum.Value.DayOfYear

        ' The day indexes only make sense within one year. On a mismatch, moving the start to the
        ' end date puts both pickers in one year, which also raises the start picker's handler,
        ' and nothing is written.
        If Not jahrubersichtStartdatum.Value.Year = jahrubersichtEnddatum.Value.Year Then
            MessageBox.Show("Das Start- und Enddatum muss im gleichen Jahr liegen", "Falsche Jahreseingabe")
            jahrubersichtStartdatum.Value = jahrubersichtEnddatum.Value
            Exit Sub
        End If

        ' 366 covers leap years, so setting the bar to any day-of-year index stays within range.
        jahrubersichtProgressBar.Maximum = 366

        Cursor = Cursors.WaitCursor
        For iTagAktuell = iTagStart To iTagEnde
            jahrubersichtProgressBar.Value = iTagAktuell
            ' Loads the day into the shared DTag, which the next lines change and DTagSpeichern
            ' writes back.
            DTagLesen(iTagAktuell)
            If iTagAktuell >= iTagStart And iTagAktuell <= iTagEnde Then
                If Not Trim(jahrubersichtEintrag.Text) = "" Then
                    DTag.sFreierTag = Trim(jahrubersichtEintrag.Text)
                    ' A labelled day gets a target of zero, marked by the "S" suffix.
                    ' TotalUberzeitHeuteRechnen then recalculates the overtime with the changed
                    ' target.
                    DTag.sTagesSollzeit = "0000S"
                    ' Sollveränderung durch Servicuezeit und den "Feiertagen"
                    TotalUberzeitHeuteRechnen()
                Else
                    DTag.sFreierTag = ""
                    ' The last character of sWocheTag is the weekday digit that indexes
                    ' sTagSollZeit. The value is padded to four digits and suffixed with "V", so a
                    ' table value of 800 becomes "0800V".
                    DTag.sTagesSollzeit = (Format(Val(sTagSollZeit(Val(Microsoft.VisualBasic.Right(DTag.sWocheTag, 1)))), "0000")) & "V"
                    ' Sollveränderung durch Servicuezeit und den "Feiertagen"
                    TotalUberzeitHeuteRechnen()
                End If
            End If
            ' The day is saved before its grid cell is built, so the grid shows what was stored.
            DTagSpeichern(iTagAktuell, True)
            ' Weekday digit "0" marks Sunday, and the cell text then gets an "S" prefix.
            If Microsoft.VisualBasic.Right(DTag.sWocheTag, 1) = "0" Then   ' Sonntag
                sWE = "S"
            Else
                sWE = ""
            End If
            ' sDatum is read as dd.MM.yyyy, and only days of the loaded year update the grid,
            ' indexed by month and then by day. For example, "05.03.2024" with sJahr 2024 sets
            ' cell (3, 5) to "05   " plus the label, or "S05   " plus the label on a Sunday.
            If Microsoft.VisualBasic.Right(DTag.sDatum, 4) = sJahr Then
                sJahrUbersichtDaten(Val(Mid(DTag.sDatum, 4, 2)), Val(Microsoft.VisualBasic.Left(DTag.sDatum, 2))) = sWE & Microsoft.VisualBasic.Left(DTag.sDatum, 2) & "   " & DTag.sFreierTag
            End If
        Next

        ' Reloads the day in iTag so that DTag holds the current day again rather than the last
        ' day of the range.
        DTagLesen(iTag)
        jahrubersichtProgressBar.Value = 0
        Cursor = Cursors.Default
        ' Redraws the grid from iMonat so the new labels show.
        JahrDatenEintrag(iMonat)

    End Sub

    ''' <summary>
    ''' Keeps the start picker within rules: it cannot go before the program start date, picking
    ''' another year switches the loaded year, and the end is kept at or after the start.
    ''' </summary>
    Private Sub jahrubersichtStartdatum_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles jahrubersichtStartdatum.ValueChanged
        Try
            ' Reads the settings from the DZeit folder of the picked year. Any exception is
            ' swallowed, and the checks below run regardless.
            ZEinstellungenLesen(Config.sDatenDir & "\DZeit" & Format(Year(jahrubersichtStartdatum.Value), "0000"))
        Catch ex As Exception

        End Try

        ' Formatting to dd.MM.yyyy and back drops the time of day, so only calendar dates are
        ' compared with sStartDatum.
        If CDate(Format(jahrubersichtStartdatum.Value, "dd.MM.yyyy")) < CDate(sStartDatum) Then
            ' Resetting the picker to sStartDatum raises this handler again. The equality check
            ' keeps that second pass from showing the message a second time.
            If Not jahrubersichtStartdatum.Value = sStartDatum Then
                MessageBox.Show("Das gewählte Datum liegt vor dem Programm Startdatum! Auswahl nicht möglich.", "Fehler")
                jahrubersichtStartdatum.Value = sStartDatum
                jahrubersichtEnddatum.Value = sStartDatum
            End If
            Exit Sub
        End If

        '### Alle anderen prüfen
        If Not Year(jahrubersichtStartdatum.Value) = Year(Now) Then
            ' A year other than the current one is loaded only if it is not already sJahr. The
            ' shared day, year, year length and data path are set before JahrTageLesen reads the
            ' year.
            If Not jahrubersichtStartdatum.Value.Date.Year = sJahr Then
                Cursor = Cursors.WaitCursor
                dDatum = jahrubersichtStartdatum.Value

                iTag = dDatum.DayOfYear
                sJahr = dDatum.Date.Year
                ' The day of year of 31 December gives the year length: 366 for 2024 and 365 for
                ' 2023.
                iMaxTage = CDate("31.12." & sJahr).DayOfYear
                sPfadDaten = Config.sDatenDir & "\DZeit" & Format(dDatum.Date.Year, "0000")
                ' Without a data folder, HeuteReset restores the default state and both pickers go
                ' to today. That assignment re-enters this handler with a current-year date.
                If Not My.Computer.FileSystem.DirectoryExists(sPfadDaten) Then
                    MessageBox.Show("Keine Daten in diesem Jahr gefunden!", "Jahreswechsel")
                    HeuteReset()
                    Me.Text = "Jahresübersicht " & sJahr
                    jahrubersichtStartdatum.Value = Now
                    jahrubersichtEnddatum.Value = Now
                    JahrTageLesen()
                    JahrDatenEintrag(iMonat)
                    Cursor = Cursors.Default
                    Exit Sub
                Else
                    Me.Text = "Jahresübersicht " & sJahr
                    JahrTageLesen()
                    JahrDatenEintrag(iMonat)
                    Cursor = Cursors.Default
                    Exit Sub
                End If
            End If
        Else
            ' Picking a date in the current year while another year is loaded brings back the
            ' current year through HeuteReset and rereads it.
            If Not Now.Date.Year = sJahr Then
                Cursor = Cursors.WaitCursor
                HeuteReset()
                Me.Text = "Jahresübersicht " & sJahr
                JahrTageLesen()
                JahrDatenEintrag(iMonat)
                Cursor = Cursors.Default
            End If
        End If

        '#### Endedatum kleiner als Startdatum
        If CDate(Format(jahrubersichtStartdatum.Value, "dd.MM.yyyy")) > CDate(Format(jahrubersichtEnddatum.Value, "dd.MM.yyyy")) Then
            ' Pulls the end up to the start so the range never runs backwards.
            jahrubersichtEnddatum.Value = jahrubersichtStartdatum.Value
        End If
    End Sub

    ''' <summary>
    ''' Works like the start handler, but for the end picker. The message for a date before
    ''' sStartDatum has no equality guard, and an inverted range moves the start back to the end.
    ''' </summary>
    Private Sub jahrubersichtEnddatum_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles jahrubersichtEnddatum.ValueChanged
        Try
            ZEinstellungenLesen(Config.sDatenDir & "\DZeit" & Format(Year(jahrubersichtEnddatum.Value), "0000"))
        Catch ex As Exception

        End Try

        '##### Endedatum kleiner als Programm Startdatum
        If CDate(Format(jahrubersichtEnddatum.Value, "dd.MM.yyyy")) < CDate(sStartDatum) Then
            MessageBox.Show("Das gewählte Datum liegt vor dem Programm Startdatum! Auswahl nicht möglich.", "Fehler")
            jahrubersichtStartdatum.Value = sStartDatum
            jahrubersichtEnddatum.Value = sStartDatum
            Exit Sub
        End If

        '### Alle anderen prüfen
        If Not Year(jahrubersichtEnddatum.Value) = Year(Now) Then
            If Not jahrubersichtEnddatum.Value.Date.Year = sJahr Then
                Cursor = Cursors.WaitCursor
                dDatum = jahrubersichtEnddatum.Value

                iTag = dDatum.DayOfYear
                sJahr = dDatum.Date.Year
                iMaxTage = CDate("31.12." & sJahr).DayOfYear
                sPfadDaten = Config.sDatenDir & "\DZeit" & Format(dDatum.Date.Year, "0000")
                If Not My.Computer.FileSystem.DirectoryExists(sPfadDaten) Then
                    MessageBox.Show("Keine Daten in diesem Jahr gefunden!", "Jahreswechsel")
                    HeuteReset()
                    Me.Text = "Jahresübersicht " & sJahr
                    jahrubersichtStartdatum.Value = Now
                    jahrubersichtEnddatum.Value = Now
                    JahrTageLesen()
                    JahrDatenEintrag(iMonat)
                    Cursor = Cursors.Default
                    Exit Sub
                Else
                    Me.Text = "Jahresübersicht " & sJahr
                    JahrTageLesen()
                    JahrDatenEintrag(iMonat)
                    Cursor = Cursors.Default
                    Exit Sub
                End If
            End If
        Else
            If Not Now.Date.Year = sJahr Then
                Cursor = Cursors.WaitCursor
                HeuteReset()
                Me.Text = "Jahresübersicht " & sJahr
                JahrTageLesen()
                JahrDatenEintrag(iMonat)
                Cursor = Cursors.Default
            End If
        End If

        '#### Endedatum kleiner als Startdatum
        If CDate(Format(jahrubersichtStartdatum.Value, "dd.MM.yyyy")) > CDate(Format(jahrubersichtEnddatum.Value, "dd.MM.yyyy")) Then
            jahrubersichtStartdatum.Value = jahrubersichtEnddatum.Value
        End If
    End Sub

    ''' <summary>
    ''' Runs the same loop as the enter button. Because the entry box is emptied first, every day
    ''' takes the blank branch: it loses its label and gets back its weekday target time with the
    ''' "V" suffix.
    ''' </summary>
    Private Sub jahrubersichtLoschenButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles jahrubersichtLoschenButton.Click
        Dim iTagStart As Integer
        Dim iTagEnde As Integer
        Dim iTagAktuell As Integer
        Dim sWE As String = ""

        iTagStart = jahrubersichtStartdatum.Value.DayOfYear
        iTagEnde = jahrubersichtEnddatum.Value.DayOfYear

        If Not jahrubersichtStartdatum.Value.Year = jahrubersichtEnddatum.Value.Year Then
            MessageBox.Show("Das Start- und Enddatum muss im gleichen Jahr liegen", "Falsche Jahreseingabe")
            jahrubersichtStartdatum.Value = jahrubersichtEnddatum.Value
            Exit Sub
        End If

        ' Clearing the user's text here is what selects the clearing branch in the loop.
        jahrubersichtEintrag.Text = ""
        jahrubersichtProgressBar.Maximum = 366

        Cursor = Cursors.WaitCursor
        For iTagAktuell = iTagStart To iTagEnde
            jahrubersichtProgressBar.Value = iTagAktuell
            DTagLesen(iTagAktuell)
            If iTagAktuell >= iTagStart And iTagAktuell <= iTagEnde Then
                If Not Trim(jahrubersichtEintrag.Text) = "" Then
                    DTag.sFreierTag = Trim(jahrubersichtEintrag.Text)
                    DTag.sTagesSollzeit = "0000S"
                    ' Sollveränderung durch Servicuezeit und den "Feiertagen"
                    TotalUberzeitHeuteRechnen()
                Else
                    DTag.sFreierTag = ""
                    DTag.sTagesSollzeit = (Format(Val(sTagSollZeit(Val(Microsoft.VisualBasic.Right(DTag.sWocheTag, 1)))), "0000")) & "V"
                    ' Sollveränderung durch Servicuezeit und den "Feiertagen"
                    TotalUberzeitHeuteRechnen()
                End If
            End If
            DTagSpeichern(iTagAktuell, True)
            If Microsoft.VisualBasic.Right(DTag.sWocheTag, 1) = "0" Then   ' Sonntag
                sWE = "S"
            Else
                sWE = ""
            End If
            If Microsoft.VisualBasic.Right(DTag.sDatum, 4) = sJahr Then
                sJahrUbersichtDaten(Val(Mid(DTag.sDatum, 4, 2)), Val(Microsoft.VisualBasic.Left(DTag.sDatum, 2))) = sWE & Microsoft.VisualBasic.Left(DTag.sDatum, 2) & "   " & DTag.sFreierTag
            End If
        Next

        DTagLesen(iTag)
        jahrubersichtProgressBar.Value = 0
        Cursor = Cursors.Default
        JahrDatenEintrag(iMonat)
    End Sub

    ''' <summary>
    ''' A text change in this cell triggers no action.
    ''' </summary>
    Private Sub jahrubersichtData102_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles jahrubersichtData102.TextChanged

    End Sub

    ''' <summary>
    ''' Its Handles clause binds it to jahrubersichtData419 regardless of its name, and it does
    ''' nothing.
    ''' </summary>
    Private Sub TextBox85_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles jahrubersichtData419.TextChanged

    End Sub

    ''' <summary>
    ''' Moves the month view one step forward. iMonat stays between 1 and 9. Stepping past 9
    ''' continues at month 1 of the next year, but only when that year's DZeit folder exists.
    ''' </summary>
    Private Sub jahrubersichtRechts_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles jahrubersichtRechts.Click
        Dim iJahr As Integer = Nothing
        Dim sPfad As String = Nothing


        iMonat += 1
        ' sJahr + 1 is evaluated as a number, so 2023 gives 2024.
        iJahr = Val(sJahr + 1)
        sPfad = Config.sDatenDir & "\DZeit" & Format(iJahr, "####")
        '### nächstes Jahr vorhanden ??
        If Not My.Computer.FileSystem.DirectoryExists(sPfad) Then
            ' With no folder for the next year, the step past month 9 is undone and nothing
            ' changes.
            If iMonat > 9 Then  '## ersten Monat nächstes Jahr 
                iMonat -= 1  '## letzter volle Monat
                Exit Sub
            End If
        End If

        '# Monat nächstes Jahr, aber Verzeichnis vorhanden
        If iMonat > 9 Then      '## danach
            iMonat = 1
            Cursor = Cursors.WaitCursor
            ' Str puts a leading space before a positive number, so Right keeps the four digits: "
            ' 2024" becomes "2024".
            sJahr = Microsoft.VisualBasic.Right(Str(Val(sJahr + 1)), 4)  ' ####-Format wird als Leerzeichen mit , und 0 abgebildet
            dDatum = "31.12." & sJahr
            ' The switched year is entered on its last day, so iTag becomes 366 for 2024.
            iTag = dDatum.DayOfYear
            sJahr = dDatum.Date.Year
            iMaxTage = CDate("31.12." & sJahr).DayOfYear
            sPfadDaten = Config.sDatenDir & "\DZeit" & Format(dDatum.Date.Year, "0000")
            If Not My.Computer.FileSystem.DirectoryExists(sPfadDaten) Then
                MessageBox.Show("Keine Daten in diesem Jahr gefunden!", "Jahreswechsel")
                HeuteReset()
                Me.Text = "Jahresübersicht " & sJahr
                iMonat = Month(dDatum)
                jahrubersichtStartdatum.Value = Now
                jahrubersichtEnddatum.Value = Now
                JahrTageLesen()
                JahrDatenEintrag(iMonat)
                Cursor = Cursors.Default
            Else
                Me.Text = "Jahresübersicht " & sJahr
                JahrTageLesen()
                JahrDatenEintrag(iMonat)
                ' Format(1, "##") yields "1", so the pickers receive "01.1.2024". Their handlers
                ' then run and find sJahr already switched.
                jahrubersichtStartdatum.Value = "01" & "." & Format(iMonat, "##") & "." & sJahr
                jahrubersichtEnddatum.Value = "01" & "." & Format(iMonat, "##") & "." & sJahr
                Cursor = Cursors.Default
            End If
        Else        '## kann direkt in den nächsten Monat gehen
            ' Within the same year, only the grid and the pickers move, and no day data is reread.
            JahrDatenEintrag(iMonat)
            jahrubersichtStartdatum.Value = "01" & "." & Format(iMonat, "##") & "." & sJahr
            jahrubersichtEnddatum.Value = "01" & "." & Format(iMonat, "##") & "." & sJahr
        End If

    End Sub

    ''' <summary>
    ''' Moves the month view one step back. bFlagM decides whether the pickers go to a month
    ''' boundary or to the program start date.
    ''' </summary>
    Private Sub jahrubersichtLinks_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles jahrubersichtLinks.Click
        Dim bFlagM As Boolean = True
        Dim iJahr As Integer = Nothing
        Dim sPfad As String = Nothing


        iMonat -= 1
        iJahr = Val(sJahr - 1)
        sPfad = Config.sDatenDir & "\DZeit" & Format(iJahr, "####")
        '### vorigen Januar (Vor einem Jahr) vorhanden ??
        If Not My.Computer.FileSystem.DirectoryExists(sPfad) Then
            ' When there is no folder for the previous year, the view cannot go before the start
            ' month taken from sStartDatum. With a start of "15.03.2023", going from month 4 to 3
            ' clears bFlagM, and going from 3 to 2 is undone.
            If iMonat < Val(Mid(sStartDatum, 4, 2)) + 1 Then  '## letzten Monat vorherigen Jahr
                bFlagM = False
            End If
            If iMonat < Val(Mid(sStartDatum, 4, 2)) Then      '## danach
                iMonat += 1  '## letzter volle Monat vorherigen Jahr
                Exit Sub
            End If
        End If

        '#### Vorheriger Jahrgang (Noch älter als vor einem Jahr)
        If iMonat < 1 Then      '## danach
            ' Wrapping back shows the previous year from month 9. The pickers go to day 31 of
            ' month iMonat + 3, which is 31.12.
            iMonat = 9
            Cursor = Cursors.WaitCursor
            sJahr = Microsoft.VisualBasic.Right(Str(Val(sJahr - 1)), 4)  ' ####-Format wird als Leerzeichen mit , und 0 abgebildet
            dDatum = "31.12." & sJahr
            iTag = dDatum.DayOfYear
            sJahr = dDatum.Date.Year
            iMaxTage = CDate("31.12." & sJahr).DayOfYear
            sPfadDaten = Config.sDatenDir & "\DZeit" & Format(dDatum.Date.Year, "0000")
            If Not My.Computer.FileSystem.DirectoryExists(sPfadDaten) Then
                MessageBox.Show("Keine Daten in diesem Jahr gefunden!", "Jahreswechsel")
                HeuteReset()
                Me.Text = "Jahresübersicht " & sJahr
                iMonat = Month(dDatum)
                jahrubersichtStartdatum.Value = Now
                jahrubersichtEnddatum.Value = Now
                JahrTageLesen()
                JahrDatenEintrag(iMonat)
                Cursor = Cursors.Default
            Else
                Me.Text = "Jahresübersicht " & sJahr
                JahrTageLesen()
                JahrDatenEintrag(iMonat)
                If bFlagM Then
                    jahrubersichtStartdatum.Value = "31" & "." & Format(iMonat + 3, "##") & "." & sJahr
                    jahrubersichtEnddatum.Value = "31" & "." & Format(iMonat + 3, "##") & "." & sJahr
                Else
                    ' When the start month is reached, the pickers show the program start date
                    ' instead of a month boundary.
                    jahrubersichtStartdatum.Value = sStartDatum
                    jahrubersichtEnddatum.Value = sStartDatum
                End If
                Cursor = Cursors.Default
            End If
        Else        '## kann im Jahr direkt eingetragen werden
            JahrDatenEintrag(iMonat)
            If bFlagM Then
                ' Within the year, the pickers move to the first of the newly shown month, for
                ' example "01.5.2024" for month 5.
                jahrubersichtStartdatum.Value = "01" & "." & Format(iMonat, "##") & "." & sJahr
                jahrubersichtEnddatum.Value = "01" & "." & Format(iMonat, "##") & "." & sJahr
            Else
                jahrubersichtStartdatum.Value = sStartDatum
                jahrubersichtEnddatum.Value = sStartDatum
                Cursor = Cursors.Default
            End If
        End If

    End Sub

End Class
End Namespace
