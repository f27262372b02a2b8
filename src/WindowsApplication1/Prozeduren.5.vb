' Loads the time-tracking data for the date chosen on the Ubersicht form and shows the selected
' category in that form's controls. UbersichtLesenAnzeigen drives the load: it derives the yearly
' data folder and the day number from the picker, loads settings and evaluation data, reads the
' day file through DTagLesen, offers to book a stopwatch time left from the last run, and then
' calls UbersichtAnzeigen. The current category index iKIndex is shared state. KatNamenMarkColor
' highlights its row, and the UKat routines use it as a 1-based character position in
' Auswertung.sUKatIndex, one character per category. UKatOptionSchreiben and UKatOptionSetzen map
' that character to and from eight option buttons.
Namespace WindowsApplication1
Partial Module Prozeduren

    ''' <summary>
    ''' Paints the row whose number equals iKIndex (0 to 11) blue and every other row black, so at
    ''' most one row stands out. If iKIndex is outside 0 to 11, no row is highlighted and the entry
    ''' controls stay enabled.
    ''' </summary>
    Public Sub KatNamenMarkColor()
        ' Category 0 gets no time entry: its time, start and end fields are emptied and disabled,
        ' along with the minus, plus and repeat buttons.
        If iKIndex = 0 Then
            Ubersicht.ubersichtKatName_0.ForeColor = Color.Blue
            Ubersicht.ubersichtKatProzent_0.ForeColor = Color.Blue
            Ubersicht.ubersichtKatZeit_0.ForeColor = Color.Blue
            Ubersicht.ubersichtEingabeZeit.Text = ""
            Ubersicht.ubersichtEingabeZeit.Enabled = False
            Ubersicht.ubersichtEingabeStartzeit.Text = ""
            Ubersicht.ubersichtEingabeStartzeit.Enabled = False
            Ubersicht.ubersichtEingabeEndzeit.Text = ""
            Ubersicht.ubersichtEingabeEndzeit.Enabled = False
            Ubersicht.ubersichtEingabeStartzeit.Text = ""
            Ubersicht.ubersichtEingabeStartzeit.Enabled = False
            Ubersicht.ubersichtEingabeMinusButton.Enabled = False
            Ubersicht.ubersichtEingabePlusButton.Enabled = False
            Ubersicht.ubersichtEingabeWiederholenButton.Enabled = False
        Else
            ' Any other category re-enables the entry controls but keeps their text, so values
            ' typed earlier remain visible.
            Ubersicht.ubersichtKatName_0.ForeColor = Color.Black
            Ubersicht.ubersichtKatProzent_0.ForeColor = Color.Black
            Ubersicht.ubersichtKatZeit_0.ForeColor = Color.Black
            Ubersicht.ubersichtEingabeZeit.Enabled = True
            Ubersicht.ubersichtEingabeStartzeit.Enabled = True
            Ubersicht.ubersichtEingabeEndzeit.Enabled = True
            Ubersicht.ubersichtEingabeStartzeit.Enabled = True
            Ubersicht.ubersichtEingabeMinusButton.Enabled = True
            Ubersicht.ubersichtEingabePlusButton.Enabled = True
            Ubersicht.ubersichtEingabeWiederholenButton.Enabled = True
        End If

        ' Rows 1 to 11 also tint the time label's background: AliceBlue while selected, back to
        ' the system window colour otherwise.
        If iKIndex = 1 Then
            Ubersicht.ubersichtKatName_1.ForeColor = Color.Blue
            Ubersicht.ubersichtKatProzent_1.ForeColor = Color.Blue
            Ubersicht.ubersichtKatZeit_1.ForeColor = Color.Blue
            Ubersicht.ubersichtKatZeit_1.BackColor = Color.AliceBlue
        Else
            Ubersicht.ubersichtKatName_1.ForeColor = Color.Black
            Ubersicht.ubersichtKatProzent_1.ForeColor = Color.Black
            Ubersicht.ubersichtKatZeit_1.ForeColor = Color.Black
            Ubersicht.ubersichtKatZeit_1.BackColor = SystemColors.Window
        End If

        If iKIndex = 2 Then
            Ubersicht.ubersichtKatName_2.ForeColor = Color.Blue
            Ubersicht.ubersichtKatProzent_2.ForeColor = Color.Blue
            Ubersicht.ubersichtKatZeit_2.ForeColor = Color.Blue
            Ubersicht.ubersichtKatZeit_2.BackColor = Color.AliceBlue
        Else
            Ubersicht.ubersichtKatName_2.ForeColor = Color.Black
            Ubersicht.ubersichtKatProzent_2.ForeColor = Color.Black
            Ubersicht.ubersichtKatZeit_2.ForeColor = Color.Black
            Ubersicht.ubersichtKatZeit_2.BackColor = SystemColors.Window
        End If

        If iKIndex = 3 Then
            Ubersicht.ubersichtKatName_3.ForeColor = Color.Blue
            Ubersicht.ubersichtKatProzent_3.ForeColor = Color.Blue
            Ubersicht.ubersichtKatZeit_3.ForeColor = Color.Blue
            Ubersicht.ubersichtKatZeit_3.BackColor = Color.AliceBlue
        Else
            Ubersicht.ubersichtKatName_3.ForeColor = Color.Black
            Ubersicht.ubersichtKatProzent_3.ForeColor = Color.Black
            Ubersicht.ubersichtKatZeit_3.ForeColor = Color.Black
            Ubersicht.ubersichtKatZeit_3.BackColor = SystemColors.Window
        End If

        If iKIndex = 4 Then
            Ubersicht.ubersichtKatName_4.ForeColor = Color.Blue
            Ubersicht.ubersichtKatProzent_4.ForeColor = Color.Blue
            Ubersicht.ubersichtKatZeit_4.ForeColor = Color.Blue
            Ubersicht.ubersichtKatZeit_4.BackColor = Color.AliceBlue
        Else
            Ubersicht.ubersichtKatName_4.ForeColor = Color.Black
            Ubersicht.ubersichtKatProzent_4.ForeColor = Color.Black
            Ubersicht.ubersichtKatZeit_4.ForeColor = Color.Black
            Ubersicht.ubersichtKatZeit_4.BackColor = SystemColors.Window
        End If

        If iKIndex = 5 Then
            Ubersicht.ubersichtKatName_5.ForeColor = Color.Blue
            Ubersicht.ubersichtKatProzent_5.ForeColor = Color.Blue
            Ubersicht.ubersichtKatZeit_5.ForeColor = Color.Blue
            Ubersicht.ubersichtKatZeit_5.BackColor = Color.AliceBlue
        Else
            Ubersicht.ubersichtKatName_5.ForeColor = Color.Black
            Ubersicht.ubersichtKatProzent_5.ForeColor = Color.Black
            Ubersicht.ubersichtKatZeit_5.ForeColor = Color.Black
            Ubersicht.ubersichtKatZeit_5.BackColor = SystemColors.Window
        End If

        If iKIndex = 6 Then
            Ubersicht.ubersichtKatName_6.ForeColor = Color.Blue
            Ubersicht.ubersichtKatProzent_6.ForeColor = Color.Blue
            Ubersicht.ubersichtKatZeit_6.ForeColor = Color.Blue
            Ubersicht.ubersichtKatZeit_6.BackColor = Color.AliceBlue
        Else
            Ubersicht.ubersichtKatName_6.ForeColor = Color.Black
            Ubersicht.ubersichtKatProzent_6.ForeColor = Color.Black
            Ubersicht.ubersichtKatZeit_6.ForeColor = Color.Black
            Ubersicht.ubersichtKatZeit_6.BackColor = SystemColors.Window
        End If

        If iKIndex = 7 Then
            Ubersicht.ubersichtKatName_7.ForeColor = Color.Blue
            Ubersicht.ubersichtKatProzent_7.ForeColor = Color.Blue
            Ubersicht.ubersichtKatZeit_7.ForeColor = Color.Blue
            Ubersicht.ubersichtKatZeit_7.BackColor = Color.AliceBlue
        Else
            Ubersicht.ubersichtKatName_7.ForeColor = Color.Black
            Ubersicht.ubersichtKatProzent_7.ForeColor = Color.Black
            Ubersicht.ubersichtKatZeit_7.ForeColor = Color.Black
            Ubersicht.ubersichtKatZeit_7.BackColor = SystemColors.Window
        End If

        If iKIndex = 8 Then
            Ubersicht.ubersichtKatName_8.ForeColor = Color.Blue
            Ubersicht.ubersichtKatProzent_8.ForeColor = Color.Blue
            Ubersicht.ubersichtKatZeit_8.ForeColor = Color.Blue
            Ubersicht.ubersichtKatZeit_8.BackColor = Color.AliceBlue
        Else
            Ubersicht.ubersichtKatName_8.ForeColor = Color.Black
            Ubersicht.ubersichtKatProzent_8.ForeColor = Color.Black
            Ubersicht.ubersichtKatZeit_8.ForeColor = Color.Black
            Ubersicht.ubersichtKatZeit_8.BackColor = SystemColors.Window
        End If

        If iKIndex = 9 Then
            Ubersicht.ubersichtKatName_9.ForeColor = Color.Blue
            Ubersicht.ubersichtKatProzent_9.ForeColor = Color.Blue
            Ubersicht.ubersichtKatZeit_9.ForeColor = Color.Blue
            Ubersicht.ubersichtKatZeit_9.BackColor = Color.AliceBlue
        Else
            Ubersicht.ubersichtKatName_9.ForeColor = Color.Black
            Ubersicht.ubersichtKatProzent_9.ForeColor = Color.Black
            Ubersicht.ubersichtKatZeit_9.ForeColor = Color.Black
            Ubersicht.ubersichtKatZeit_9.BackColor = SystemColors.Window
        End If

        If iKIndex = 10 Then
            Ubersicht.ubersichtKatName_10.ForeColor = Color.Blue
            Ubersicht.ubersichtKatProzent_10.ForeColor = Color.Blue
            Ubersicht.ubersichtKatZeit_10.ForeColor = Color.Blue
            Ubersicht.ubersichtKatZeit_10.BackColor = Color.AliceBlue
        Else
            Ubersicht.ubersichtKatName_10.ForeColor = Color.Black
            Ubersicht.ubersichtKatProzent_10.ForeColor = Color.Black
            Ubersicht.ubersichtKatZeit_10.ForeColor = Color.Black
            Ubersicht.ubersichtKatZeit_10.BackColor = SystemColors.Window
        End If

        If iKIndex = 11 Then
            Ubersicht.ubersichtKatName_11.ForeColor = Color.Blue
            Ubersicht.ubersichtKatProzent_11.ForeColor = Color.Blue
            Ubersicht.ubersichtKatZeit_11.ForeColor = Color.Blue
            Ubersicht.ubersichtKatZeit_11.BackColor = Color.AliceBlue
        Else
            Ubersicht.ubersichtKatName_11.ForeColor = Color.Black
            Ubersicht.ubersichtKatProzent_11.ForeColor = Color.Black
            Ubersicht.ubersichtKatZeit_11.ForeColor = Color.Black
            Ubersicht.ubersichtKatZeit_11.BackColor = SystemColors.Window
        End If
    End Sub

    Public Sub UbersichtLesenAnzeigen()

        ' Everything below depends on this date: the week label, the year folder and the day
        ' number all come from the picker value.
        dDatum = Ubersicht.ubersichtDateTimePicker.Value
        Ubersicht.ubersichtWoche.Text = KalenderWoche(dDatum)
        ' Each year has its own data folder, for example the folder DZeit2024 under
        ' Config.sDatenDir for a date in 2024. DTagLesen and the settings read depend on this
        ' path, so it must be set first.
        sPfadDaten = Config.sDatenDir & "\DZeit" & dDatum.Date.Year
        iTag = dDatum.DayOfYear
        Ubersicht.Text = "Zeiterfassung " & dDatum.Date.Year
        ZEinstellungenLesen(sPfadDaten)

        ' The evaluation data is saved straight after it is read, so the file is rewritten on
        ' every load.
        AuswertungLesen()
        AuswertungSpeichern()

        ' iTag is the day of the year (1 to 366), which picks the day file to read.
        DTagLesen(iTag)

        'Uberprüfung ob Stoppzeit bei letztem Programmstart gespeichert wurde.
        If Config.sStopZeitSpeicher <> "" And iKIndex = 0 Then
            ' iUKIndex receives the four-digit time value, not a subcategory number.
            Dim iUKIndex As Integer
            ' Config.sStopZeitSpeicher is taken apart by position. Characters 1–2 are the
            ' category, characters 3–13 are sUKatIndex, and the last four characters are the time
            ' as HHMM. With 17 characters, the three pieces do not overlap.
            Dim sZeitWert As String = Microsoft.VisualBasic.Right(Config.sStopZeitSpeicher, 4)

            ' iKIndex is overwritten here, so after a "No" answer the stored category stays
            ' selected. The stored string is also kept, so the prompt shows again on the next
            ' load.
            iKIndex = CInt(Val(Microsoft.VisualBasic.Left(Config.sStopZeitSpeicher, 2)))
            Auswertung.sUKatIndex = Microsoft.VisualBasic.Mid(Config.sStopZeitSpeicher, 3, 11)

            ' The last four characters are shown as hours:minutes. For example, "0125" is shown as
            ' "01:25".
            Dim DialogReturn As DialogResult = MessageBox.Show("Beim letzten Programmabbruch wurde die Zeit der Stoppuhr nicht gespeichert. Soll die Zeit von «" & Microsoft.VisualBasic.Left(sZeitWert, 2) & ":" & Microsoft.VisualBasic.Right(sZeitWert, 2) & "» in der Kategorie «" & sKategorieNamen(iKIndex) & "» aufdatiert werden?", "Daten speichern", MessageBoxButtons.YesNo)
            If DialogReturn = Windows.Forms.DialogResult.Yes Then
                ' Val("0125") yields 125, which is passed on as a plain number.
                iUKIndex = CInt(Val(sZeitWert))
                AuswertungUpdate(iUKIndex)
                AuswertungSpeichern()
                KatUkatArrayUpdate(iKIndex, iUKIndex)
                TotalUberzeitHeuteRechnen()
                DTagSpeichern(iTag, True)
                ' The stored stop time is cleared and the config saved only after the day has been
                ' written, so the prompt does not come back.
                Config.sStopZeitSpeicher = ""
                ZeitConfigSpeichern()
            End If
        End If
        ' The form is refreshed on both paths, whatever the answer to the prompt.
        UbersichtAnzeigen()
    End Sub

    ''' <summary>
    ''' Fills the shared DTag record from the file DTagNNN.zef in sPfadDaten, where NNN is the day
    ''' number padded to three digits (day 5 gives DTag005.zef). The file holds five header lines,
    ''' then twelve category lines, then free-text notes up to the end of the file.
    ''' </summary>
    Public Sub DTagLesen(ByRef iTagNr As Integer)
        Dim DTagDatei As System.IO.StreamReader
        Dim iIndex As Int16 = 0
        Dim sTagNr As String = Nothing

        'Prüfen ob Datei existiert
        sTagNr = Format(iTagNr, "000")
        ' Notes are reset first, so if reading the rest of the file fails below, they stay empty
        ' instead of keeping the previous day's text.
        DTag.sTagesNotizen = ""
        ' If there is no file for the day, every field is set to Nothing. Callers must expect
        ' Nothing as the value for a day without data.
        If My.Computer.FileSystem.FileExists(sPfadDaten & "\DTag" & sTagNr & ".zef") = True Then
            DTagDatei = My.Computer.FileSystem.OpenTextFileReader(sPfadDaten & "\DTag" & sTagNr & ".zef")
            DTag.sDatum = DTagDatei.ReadLine
            DTag.sTagesSollzeit = DTagDatei.ReadLine
            DTag.sFreierTag = DTagDatei.ReadLine
            DTag.sTotalTagesUberzeit = DTagDatei.ReadLine
            DTag.sWocheTag = DTagDatei.ReadLine
            ' One line per category 0 to 11. If the file is shorter, ReadLine returns Nothing for
            ' the missing lines.
            For iIndex = 0 To 11
                DTag.sKatDaten(iIndex) = DTagDatei.ReadLine 'Ist-Zeiten
            Next
            ' An error while reading the notes is swallowed, and the header and category values
            ' already read are kept.
            Try
                DTag.sTagesNotizen = ZeilenEndeLoschen(DTagDatei.ReadToEnd)
            Catch ex As Exception
            End Try
            DTagDatei.Close()
        Else
            DTag.sDatum = Nothing
            DTag.sTagesSollzeit = Nothing
            DTag.sFreierTag = Nothing
            DTag.sTotalTagesUberzeit = Nothing
            DTag.sWocheTag = Nothing
            For iIndex = 0 To 11
                DTag.sKatDaten(iIndex) = Nothing
            Next
            DTag.sTagesNotizen = Nothing
        End If
    End Sub

    ''' <summary>
    ''' Replaces the character at position iKIndex in Auswertung.sUKatIndex with sWert and saves the
    ''' result. For example, with category 3 and "5", only the third character becomes "5". While
    ''' bStartCode is True, both the change and the save are skipped.
    ''' </summary>
    Public Sub UKatIndexSchreiben(ByRef sWert As String)
        If bStartCode = False Then
            ' The Mid$ statement overwrites the string in place without changing its length, so
            ' the other categories' characters keep their positions.
            Mid$(Auswertung.sUKatIndex, iKIndex, 1) = sWert
            AuswertungSpeichern()
        End If
    End Sub

    ''' <summary>
    ''' Returns the character at position iKIndex as a number. A non-digit gives 0 through Val, and
    ''' for iKIndex 0 the function keeps its default result of 0.
    ''' </summary>
    Public Function UKatIndexLesen() As Integer
        If iKIndex > 0 Then
            UKatIndexLesen = CInt(Val(Mid(Auswertung.sUKatIndex, iKIndex, 1)))
        End If
    End Function

    ''' <summary>
    ''' Stores the number of the first checked option button (1 to 8) for the current category. If
    ''' no button is checked, nothing is written or saved.
    ''' </summary>
    Public Sub UKatOptionSchreiben()
        ' Select Case True takes the first case whose condition holds, so buttons are tested in
        ' order 1 to 8.
        Select Case True
            Case Ubersicht.ubersichtOption_1.Checked = True
                Call UKatIndexSchreiben("1")
            Case Ubersicht.ubersichtOption_2.Checked = True
                Call UKatIndexSchreiben("2")
            Case Ubersicht.ubersichtOption_3.Checked = True
                Call UKatIndexSchreiben("3")
            Case Ubersicht.ubersichtOption_4.Checked = True
                Call UKatIndexSchreiben("4")
            Case Ubersicht.ubersichtOption_5.Checked = True
                Call UKatIndexSchreiben("5")
            Case Ubersicht.ubersichtOption_6.Checked = True
                Call UKatIndexSchreiben("6")
            Case Ubersicht.ubersichtOption_7.Checked = True
                Call UKatIndexSchreiben("7")
            Case Ubersicht.ubersichtOption_8.Checked = True
                Call UKatIndexSchreiben("8")
        End Select
    End Sub

    ''' <summary>
    ''' Mirrors UKatOptionSchreiben: all eight buttons are cleared first, and then the one matching
    ''' the stored character is checked.
    ''' </summary>
    Public Sub UKatOptionSetzen()
        Ubersicht.ubersichtOption_1.Checked = False
        Ubersicht.ubersichtOption_2.Checked = False
        Ubersicht.ubersichtOption_3.Checked = False
        Ubersicht.ubersichtOption_4.Checked = False
        Ubersicht.ubersichtOption_5.Checked = False
        Ubersicht.ubersichtOption_6.Checked = False
        Ubersicht.ubersichtOption_7.Checked = False
        Ubersicht.ubersichtOption_8.Checked = False
        ' A stored value of 0 or 9, or any non-digit, matches no case and leaves every button
        ' unchecked.
        Select Case UKatIndexLesen()
            Case 1
                Ubersicht.ubersichtOption_1.Checked = True
            Case 2
                Ubersicht.ubersichtOption_2.Checked = True
            Case 3
                Ubersicht.ubersichtOption_3.Checked = True
            Case 4
                Ubersicht.ubersichtOption_4.Checked = True
            Case 5
                Ubersicht.ubersichtOption_5.Checked = True
            Case 6
                Ubersicht.ubersichtOption_6.Checked = True
            Case 7
                Ubersicht.ubersichtOption_7.Checked = True
            Case 8
                Ubersicht.ubersichtOption_8.Checked = True
        End Select
    End Sub

End Module
End Namespace
