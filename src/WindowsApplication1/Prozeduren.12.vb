' Resizes the overview form and its controls, compacts the category list together with every
' stored day record, and counts the named categories. The form's bounds are multiplied by
' sZoomFaktor, and each control is passed to ZoomRechnen with a "k" or "n" mode. Compacting has
' two phases. First, blank categories are dropped from the end of the list. Then gaps in the
' middle are closed one at a time, by moving the following name, passive flag and subcategory
' names down one slot. For each removed slot, every day from 1 to iMaxTage is read, the slot's
' time is added into category 0, and the next slot's data moves down.
Namespace WindowsApplication1
Partial Module Prozeduren

    ''' <summary>
    ''' The form's bounds are multiplied from their current values, so a second call compounds the
    ''' zoom: a factor of 1.2 applied twice gives 1.44 times the designed height.
    ''' </summary>
    Sub UbersichtMass()

        Ubersicht.Height = sZoomFaktor * Ubersicht.Height
        Ubersicht.Width = sZoomFaktor * Ubersicht.Width
        Ubersicht.Top = sZoomFaktor * Ubersicht.Top
        Ubersicht.Left = sZoomFaktor * Ubersicht.Left

        ' Each control is handed to ZoomRechnen with a one-letter mode, one by one. A control
        ' added to Ubersicht but missing from this list is not passed to ZoomRechnen here.
        ZoomRechnen(Ubersicht.Label1, "k")
        ZoomRechnen(Ubersicht.Label10, "n")
        ZoomRechnen(Ubersicht.Label11, "n")
        ZoomRechnen(Ubersicht.Label12, "n")
        ZoomRechnen(Ubersicht.Label13, "n")
        ZoomRechnen(Ubersicht.Label14, "n")
        ZoomRechnen(Ubersicht.Label15, "n")
        ZoomRechnen(Ubersicht.Label16, "n")
        ZoomRechnen(Ubersicht.Label17, "n")
        ZoomRechnen(Ubersicht.Label18, "n")
        ZoomRechnen(Ubersicht.Label2, "n")
        ZoomRechnen(Ubersicht.Label3, "n")
        ZoomRechnen(Ubersicht.Label4, "n")
        ZoomRechnen(Ubersicht.Label5, "n")
        ZoomRechnen(Ubersicht.Label6, "n")
        ZoomRechnen(Ubersicht.Label7, "n")
        ZoomRechnen(Ubersicht.Label8, "n")
        ZoomRechnen(Ubersicht.Label9, "n")
        ZoomRechnen(Ubersicht.ubersichtDateTimePicker, "n")
        ZoomRechnen(Ubersicht.ubersichtStartStopButton_1, "k")
        ZoomRechnen(Ubersicht.ubersichtEingabeEndzeit, "n")
        ZoomRechnen(Ubersicht.ubersichtEingabeKatName, "n")
        ZoomRechnen(Ubersicht.ubersichtEingabeMinusButton, "k")
        ZoomRechnen(Ubersicht.ubersichtEingabePlusButton, "k")
        ZoomRechnen(Ubersicht.ubersichtEingabeStartzeit, "n")
        ZoomRechnen(Ubersicht.ubersichtEingabeWiederholenButton, "k")
        ZoomRechnen(Ubersicht.ubersichtEingabeZeit, "n")
        ZoomRechnen(Ubersicht.ubersichtEinstellungenButton, "k")
        ZoomRechnen(Ubersicht.ubersichtEndeButton, "n")
        ZoomRechnen(Ubersicht.ubersichtExportButton, "k")
        ZoomRechnen(Ubersicht.ubersichtFreieTage, "n")
        ZoomRechnen(Ubersicht.ubersichtFreieTageButton, "k")
        ZoomRechnen(Ubersicht.ubersichtGruppe1, "n")
        ZoomRechnen(Ubersicht.ubersichtGruppe2, "k")
        ZoomRechnen(Ubersicht.ubersichtGruppe3, "k")
        ZoomRechnen(Ubersicht.ubersichtGruppe4, "k")
        ZoomRechnen(Ubersicht.ubersichtGruppe5, "k")
        ZoomRechnen(Ubersicht.ubersichtGruppe6, "k")
        ZoomRechnen(Ubersicht.ubersichtGruppe7, "k")
        ZoomRechnen(Ubersicht.ubersichtHeuteButton, "k")
        ZoomRechnen(Ubersicht.ubersichtKatName_0, "n")
        ZoomRechnen(Ubersicht.ubersichtKatName_1, "n")
        ZoomRechnen(Ubersicht.ubersichtKatName_10, "n")
        ZoomRechnen(Ubersicht.ubersichtKatName_11, "n")
        ZoomRechnen(Ubersicht.ubersichtKatName_2, "n")
        ZoomRechnen(Ubersicht.ubersichtKatName_3, "n")
        ZoomRechnen(Ubersicht.ubersichtKatName_4, "n")
        ZoomRechnen(Ubersicht.ubersichtKatName_5, "n")
        ZoomRechnen(Ubersicht.ubersichtKatName_6, "n")
        ZoomRechnen(Ubersicht.ubersichtKatName_7, "n")
        ZoomRechnen(Ubersicht.ubersichtKatName_8, "n")
        ZoomRechnen(Ubersicht.ubersichtKatName_9, "n")
        ZoomRechnen(Ubersicht.ubersichtKatProzent_0, "n")
        ZoomRechnen(Ubersicht.ubersichtKatProzent_1, "n")
        ZoomRechnen(Ubersicht.ubersichtKatProzent_10, "n")
        ZoomRechnen(Ubersicht.ubersichtKatProzent_11, "n")
        ZoomRechnen(Ubersicht.ubersichtKatProzent_2, "n")
        ZoomRechnen(Ubersicht.ubersichtKatProzent_3, "n")
        ZoomRechnen(Ubersicht.ubersichtKatProzent_4, "n")
        ZoomRechnen(Ubersicht.ubersichtKatProzent_5, "n")
        ZoomRechnen(Ubersicht.ubersichtKatProzent_6, "n")
        ZoomRechnen(Ubersicht.ubersichtKatProzent_7, "n")
        ZoomRechnen(Ubersicht.ubersichtKatProzent_8, "n")
        ZoomRechnen(Ubersicht.ubersichtKatProzent_9, "n")
        ZoomRechnen(Ubersicht.ubersichtKatZeit_0, "n")
        ZoomRechnen(Ubersicht.ubersichtKatZeit_1, "n")
        ZoomRechnen(Ubersicht.ubersichtKatZeit_10, "n")
        ZoomRechnen(Ubersicht.ubersichtKatZeit_11, "n")
        ZoomRechnen(Ubersicht.ubersichtKatZeit_2, "n")
        ZoomRechnen(Ubersicht.ubersichtKatZeit_3, "n")
        ZoomRechnen(Ubersicht.ubersichtKatZeit_4, "n")
        ZoomRechnen(Ubersicht.ubersichtKatZeit_5, "n")
        ZoomRechnen(Ubersicht.ubersichtKatZeit_6, "n")
        ZoomRechnen(Ubersicht.ubersichtKatZeit_7, "n")
        ZoomRechnen(Ubersicht.ubersichtKatZeit_8, "n")
        ZoomRechnen(Ubersicht.ubersichtKatZeit_9, "n")
        ZoomRechnen(Ubersicht.ubersichtLizenzName, "k")
        ZoomRechnen(Ubersicht.ubersichtOption_1, "k")
        ZoomRechnen(Ubersicht.ubersichtOption_2, "k")
        ZoomRechnen(Ubersicht.ubersichtOption_3, "k")
        ZoomRechnen(Ubersicht.ubersichtOption_4, "k")
        ZoomRechnen(Ubersicht.ubersichtOption_5, "k")
        ZoomRechnen(Ubersicht.ubersichtOption_6, "k")
        ZoomRechnen(Ubersicht.ubersichtOption_7, "k")
        ZoomRechnen(Ubersicht.ubersichtOption_8, "k")
        ZoomRechnen(Ubersicht.ubersichtProgressBar, "k")
        ZoomRechnen(Ubersicht.ubersichtBackupButton, "k")
        ZoomRechnen(Ubersicht.ubersichtSollZeit, "n")
        ZoomRechnen(Ubersicht.ubersichtStartStopButton_10, "k")
        ZoomRechnen(Ubersicht.ubersichtStartStopButton_11, "k")
        ZoomRechnen(Ubersicht.ubersichtStartStopButton_2, "k")
        ZoomRechnen(Ubersicht.ubersichtStartStopButton_3, "k")
        ZoomRechnen(Ubersicht.ubersichtStartStopButton_4, "k")
        ZoomRechnen(Ubersicht.ubersichtStartStopButton_5, "k")
        ZoomRechnen(Ubersicht.ubersichtStartStopButton_6, "k")
        ZoomRechnen(Ubersicht.ubersichtStartStopButton_7, "k")
        ZoomRechnen(Ubersicht.ubersichtStartStopButton_8, "k")
        ZoomRechnen(Ubersicht.ubersichtStartStopButton_9, "k")
        ZoomRechnen(Ubersicht.ubersichtStopuhrLoschenButton, "k")
        ZoomRechnen(Ubersicht.ubersichtStopuhrZeit, "n")
        ZoomRechnen(Ubersicht.ubersichtTagesNotizen, "k")
        ZoomRechnen(Ubersicht.ubersichtTagesNotizenSuchen, "k")
        ZoomRechnen(Ubersicht.ubersichtTagesNotizenSuchenButton, "k")
        ZoomRechnen(Ubersicht.ubersichtTagMinus, "n")
        ZoomRechnen(Ubersicht.ubersichtTagPlus, "n")
        ZoomRechnen(Ubersicht.ubersichtTotalHeute, "n")
        ZoomRechnen(Ubersicht.ubersichtTotalJahr, "n")
        ZoomRechnen(Ubersicht.ubersichtTotalKat, "n")
        ZoomRechnen(Ubersicht.ubersichtTotalKatKatname, "n")
        ZoomRechnen(Ubersicht.ubersichtUberzeitHeute, "n")
        ZoomRechnen(Ubersicht.ubersichtUberzeitJahr, "n")
        ZoomRechnen(Ubersicht.ubersichtUberzeitWoche, "n")
        ZoomRechnen(Ubersicht.ubersichtUKatKatname, "k")
        ZoomRechnen(Ubersicht.ubersichtUKatName_0, "k")
        ZoomRechnen(Ubersicht.ubersichtUKatName_1, "k")
        ZoomRechnen(Ubersicht.ubersichtUKatName_2, "k")
        ZoomRechnen(Ubersicht.ubersichtUKatName_3, "k")
        ZoomRechnen(Ubersicht.ubersichtUKatName_4, "k")
        ZoomRechnen(Ubersicht.ubersichtUKatName_5, "k")
        ZoomRechnen(Ubersicht.ubersichtUKatName_6, "k")
        ZoomRechnen(Ubersicht.ubersichtUKatName_7, "k")
        ZoomRechnen(Ubersicht.ubersichtUKatName_8, "k")
        ZoomRechnen(Ubersicht.ubersichtUKatTag_0, "k")
        ZoomRechnen(Ubersicht.ubersichtUKatTag_1, "k")
        ZoomRechnen(Ubersicht.ubersichtUKatTag_2, "k")
        ZoomRechnen(Ubersicht.ubersichtUKatTag_3, "k")
        ZoomRechnen(Ubersicht.ubersichtUKatTag_4, "k")
        ZoomRechnen(Ubersicht.ubersichtUKatTag_5, "k")
        ZoomRechnen(Ubersicht.ubersichtUKatTag_6, "k")
        ZoomRechnen(Ubersicht.ubersichtUKatTag_7, "k")
        ZoomRechnen(Ubersicht.ubersichtUKatTag_8, "k")
        ZoomRechnen(Ubersicht.ubersichtUKatTotal_0, "k")
        ZoomRechnen(Ubersicht.ubersichtUKatTotal_1, "k")
        ZoomRechnen(Ubersicht.ubersichtUKatTotal_2, "k")
        ZoomRechnen(Ubersicht.ubersichtUKatTotal_3, "k")
        ZoomRechnen(Ubersicht.ubersichtUKatTotal_4, "k")
        ZoomRechnen(Ubersicht.ubersichtUKatTotal_5, "k")
        ZoomRechnen(Ubersicht.ubersichtUKatTotal_6, "k")
        ZoomRechnen(Ubersicht.ubersichtUKatTotal_7, "k")
        ZoomRechnen(Ubersicht.ubersichtUKatTotal_8, "k")
        ZoomRechnen(Ubersicht.ubersichtWoche, "n")
        ZoomRechnen(Ubersicht.ubersichtZeit, "n")
    End Sub

    ''' <summary>
    ''' Compacts the category list and rewrites every day record so each day's data keeps following
    ''' its category. The settings are saved whenever the name list changes, and DTag is reloaded
    ''' for iTag afterwards.
    ''' </summary>
    Sub KatSchieben()

        Dim iSumme As Integer
        Dim i As Short
        Dim iMeldung As Short = 0

        ' Value is set to each day number up to iMaxTage. A ProgressBar throws
        ' ArgumentOutOfRangeException when Value exceeds Maximum, so iMaxTage must not exceed 367.
        Einstellungen.einstellungenProgressBar.Maximum = 367
        Einstellungen.Cursor = System.Windows.Forms.Cursors.WaitCursor
        ' The timer stays stopped while day records are rewritten. It is started again where the
        ' procedure leaves through Exit Sub.
        Ubersicht.ubersichtTimer.Stop()

        Dim n As Short
        Dim iUnter As Short

        ' Kateorien nach rechts: Prüfen, ob die letzte leer ist
        Do While Trim(sKategorieNamen(iKatAnzahl)) = ""       ' Letzter Eintrag leer?

            ' Unterkategorienamen löschen
            For iUnter = 1 To 8
                ' The trailing blank slot is emptied: its eight subcategory names are cleared, and
                ' its character in sPassivKonten is reset. That string holds category k at
                ' character k+1, so category 0 is character 1.
                sUnterKategorieNamen(iKatAnzahl, iUnter) = ""
            Next iUnter

            ' Passivkonten sichern
            Mid(sPassivKonten, iKatAnzahl + 1, 1) = "0"

            ' Einstellungen sichern
            CheckKatSetzen()
            ' The changed settings are written before any day record is touched.
            ZEinstellungenSpeichern()

            ' i keeps the slot being removed, because iKatAnzahl is only decremented after all
            ' days are processed.
            i = iKatAnzahl

            ' Kategorieinhalte verschieben
            For n = 1 To iMaxTage
                ' For each day, the removed slot's first four digits are added into category 0,
                ' then slot i+1 moves into slot i. Example: a Summe result of 165 is written as
                ' "0165" followed by 45 zeros. Everything after the first four characters of
                ' category 0 is reset.
                Einstellungen.einstellungenProgressBar.Value = n

                ' Lese Tag
                DTagLesen(n)

                ' Summiere Kategorie 0 und die leere Kategorie
                iSumme = Summe(Val(Left(DTag.sKatDaten(0), 4)), Val(Left(DTag.sKatDaten(i), 4)))

                ' Der Totaleintrag wird also um den Wert der leeren KatZeit erhöht
                DTag.sKatDaten(0) = Format(iSumme, "0000") + "000000000000000000000000000000000000000000000"

                ' Die Kategorieinhalte werden miteinander getauscht
                DTag.sKatDaten(i) = DTag.sKatDaten(i + 1)
                ' The vacated slot gets 49 zero characters, the same length as the rebuilt
                ' category 0 record: four digits plus 45 zeros.
                DTag.sKatDaten(i + 1) = "0000000000000000000000000000000000000000000000000"

                ' Speichern
                DTagSpeichern(n, False)
            Next n

            ' sonstiges bereinigen
            Einstellungen.einstellungenProgressBar.Value = 0

            ' Eine Kategorie weniger
            DTagLesen(iTag)
            ' DTagLesen(iTag) just before this line reloads the displayed day, so DTag holds its
            ' rewritten data rather than the last day of the loop. Shrinking iKatAnzahl makes the
            ' While test look at the new last slot.
            iKatAnzahl = iKatAnzahl - 1

            ' Once slot 0 has been processed, the loop ends, so the index never goes below 0.
            If i <= 0 Then Exit Do
        Loop

        ' Kateorien links: Prüfen, ob es eine freie gibt

        Do          ' Testmeldung zu diesem Vorgang nur einmal zeigen
            ' Each pass closes at most one gap. i stays 0 when none is found, which ends the
            ' procedure.
            i = 0       ' Beginn der freien Kategorie merken

            ' Suche nach einer leeren Kategorie inmitte der Kategorienamen
            For n = 1 To 11
                ' A gap is a blank name directly followed by a non-blank one, so trailing blanks
                ' never match here. Since n reaches 11 and n+1 is read, slot 12 is read as well.
                ' Example: with slots 2 and 3 blank and "C" in 4, the first pass matches n=3.
                If Trim(sKategorieNamen(n)) = "" And Trim(sKategorieNamen(n + 1)) <> "" Then
                    i = n    ' Kategoriebeginn merken
                    ' iMeldung keeps the warning to the first gap found in this call, however many
                    ' passes follow.
                    If iMeldung = 0 Then
                        MessageBox.Show("Die Daten der gelöschten Kategorie(n) werden in «Nicht zugeordnet» übertragen!", "Kategorienamen gelöscht")
                        iMeldung = 1       ' Meldung nur einmal!
                    End If

                    ' Leere Kategorie rausschneiden, d.h. hinten anhängen
                    sKategorieNamen(n) = sKategorieNamen(n + 1)
                    sKategorieNamen(n + 1) = ""

                    ' Passivkonten verschieben
                    Mid(sPassivKonten, n + 1, 1) = Mid(sPassivKonten, n + 2, 1)

                    ' Lösche den letzten Eintrag bei passivkonten
                    Mid(sPassivKonten, n + 2, 1) = "0"

                    ' Sicherungsparameter geändert?
                    CheckKatSetzen()

                    ' Unter-Kategoriennamen umschieben
                    For iUnter = 1 To 8
                        sUnterKategorieNamen(n, iUnter) = sUnterKategorieNamen(n + 1, iUnter)
                        sUnterKategorieNamen(n + 1, iUnter) = ""
                    Next iUnter

                    ' Only the first gap found is closed in each pass. In the example, "C" moves
                    ' from 4 to 3, and the next pass matches n=2 and moves it to 2. Every pass
                    ' also rewrites all day records.
                    Exit For
                End If
            Next n

            ' The name list only changes when a gap was found, so the settings are written only
            ' then.
            If i > 0 Then ZEinstellungenSpeichern()             ' Speichere Kategorieliste bei Änderung

            ' No gap is left. This is where the repeating loop ends: the cursor is restored and
            ' the timer restarted before leaving.
            If i = 0 Then           ' Es gab keine Leerschläge in der Kategorienliste
                ' Aufräumen
                Einstellungen.Cursor = System.Windows.Forms.Cursors.Default
                Ubersicht.ubersichtTimer.Start()
                ' Beenden
                Exit Sub
            End If

            If i > 0 Then

                ' Kategorieinhalte verschieben
                For n = 1 To iMaxTage
                    ' The per-day merge is the same as in the first phase. Slot i's time is added
                    ' into category 0, slot i+1 moves down, and the vacated slot is zeroed.
                    Einstellungen.einstellungenProgressBar.Value = n

                    ' Lese Tag
                    DTagLesen(n)

                    ' Summiere Kategorie 0 und die leere Kategorie
                    iSumme = Summe(Val(Left(DTag.sKatDaten(0), 4)), Val(Left(DTag.sKatDaten(i), 4)))

                    ' Der Totaleintrag wird also um den Wert der leeren KatZeit erhöht
                    DTag.sKatDaten(0) = Format(iSumme, "0000") + "000000000000000000000000000000000000000000000"

                    ' Die Kategorieinhalte werden miteinander getauscht
                    DTag.sKatDaten(i) = DTag.sKatDaten(i + 1)
                    DTag.sKatDaten(i + 1) = "0000000000000000000000000000000000000000000000000"

                    ' Speichere Datum
                    DTagSpeichern(n, False)

                Next n
            End If

            ' sonstiges bereinigen
            Einstellungen.einstellungenProgressBar.Value = 0

            ' Lese abgeänderten Tag-Speicher
            DTagLesen(iTag)

        Loop While i > 0

        ' Aufräumen
        Einstellungen.Cursor = System.Windows.Forms.Cursors.Default
        Ubersicht.ubersichtTimer.Start()
    End Sub

    ''' <summary>
    ''' Counts slots 1 to 11 whose names are not blank after Trim. Slot 0 is never counted, and an
    ''' all-blank list gives 0. Example: names in slots 1, 2 and 5 give 3.
    ''' </summary>
    Function KatAnzahl() As Integer

        ' Declared as Object, so the addition is late-bound. The value is converted to Integer on
        ' Return.
        Dim iZahl As Object = 0

        ' Zähle Kategorien
        For i As Integer = 1 To 11
            If Len(Trim(sKategorieNamen(i))) > 0 Then iZahl = iZahl + 1
        Next i

        Return iZahl
    End Function

End Module
End Namespace
