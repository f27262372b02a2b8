' Checks every day record of the current year's time data for damage and repairs what it can.
' JahresDatensatzePrufen stops the overview timer and loads the year settings from the DZeit
' folder. It then reads each day from 1 to iMaxTage into the shared DTag and repairs the date,
' target time, free-day text, week field, the twelve category strings and the overtime field. A
' day that changed is written back. Days that needed reconstruction are reported, and after the
' loop they trigger one recalculation and save of the evaluation before the timer restarts;
' UKatVerify serves as the check for overlong category strings.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic

Namespace WindowsApplication1
Partial Module Prozeduren




    ''' <summary>
    ''' iErrCounter holds the severity for the current day. A value of 1 is a silent repair that
    ''' only needs saving. A value of 2 is a reconstruction that is also reported and later forces a
    ''' recalculation of the evaluation. It is reset to 0 at the end of every day.
    ''' </summary>
    Public Sub JahresDatensatzePrufen()
        Dim i As Integer = 0
        Dim iErrCounter, idX As Integer
        Dim sTemp As String
        Dim sTemp2 As String = Nothing

        Dim bRekorneeded As Boolean

        Dim lTemp As String = CStr(0)
        Dim sUKat As Integer
        Dim iLoop As Integer, itemNum As Integer = 0
        Dim sElse As Integer
        Dim MonthNum As Integer = 0
        Dim DayNum As Integer = 1
        Dim prevDay As Date

        sPfadDaten = Config.sDatenDir & "\DZeit" & CStr(dDatum.Date.Year)

        Ubersicht.ubersichtTimer.Stop()

        ZEinstellungenLesen(sPfadDaten)


        For i = 1 To iMaxTage

            DTagLesen(i)

            ' An empty date makes the record unusable, so it is recreated and read again, and the
            ' message shows the new date. The evaluation is recalculated at once for this case.
            ' iErrCounter stays 0 here, so no extra DTagSpeichern follows.
            If DTag.sDatum = vbNullString Then
                JahresDatensatzAnlegen(i)
                DTagLesen(i)
                MessageBox.Show("Die Tagesdaten vom " & DTag.sDatum & " waren beschädigt und wurden gelöscht. Bitte notieren Sie sich das Datum und geben Sie die Daten neu ein.", "Zeiterfassung Datenfehler")

                AuswertungRechnen()
                AuswertungSpeichern()

            Else

                'Datum verifizieren
                Try
                    prevDay = CDate(DTag.sDatum)
                Catch myError As Exception
                    iErrCounter = 1

                    ' A date that CDate cannot parse is rebuilt from the day index i alone.
                    ' MonthNum counts the day within the month and DayNum counts the month. Each
                    ' check rolls over to the next month once the day passes that month's length,
                    ' and February ends after 28 or 29 days depending on iMaxTage. For i = 32,
                    ' step 32 makes MonthNum 32, so DayNum becomes 2 and MonthNum 1, giving
                    ' "01.02." plus the year.
                    DayNum = 1
                    MonthNum = 0
                    For idX = 1 To i

                        MonthNum = MonthNum + 1

                        If DayNum = 1 Then
                            If MonthNum = 32 Then
                                DayNum = 2
                                MonthNum = 1
                            End If

                        End If

                        If DayNum = 2 Then
                            If iMaxTage = 365 Then
                                If MonthNum = 29 Then
                                    DayNum = 3
                                    MonthNum = 1
                                End If
                            End If
                            If iMaxTage = 366 Then
                                If MonthNum = 30 Then
                                    DayNum = 3
                                    MonthNum = 1
                                End If
                            End If
                        End If

                        If DayNum = 3 Then
                            If MonthNum = 32 Then
                                DayNum = 4
                                MonthNum = 1
                            End If
                        End If

                        If DayNum = 4 Then
                            If MonthNum = 31 Then
                                DayNum = 5
                                MonthNum = 1
                            End If
                        End If

                        If DayNum = 5 Then
                            If MonthNum = 32 Then
                                DayNum = 6
                                MonthNum = 1
                            End If
                        End If

                        If DayNum = 6 Then
                            If MonthNum = 31 Then
                                DayNum = 7
                                MonthNum = 1
                            End If
                        End If
                        If DayNum = 7 Then
                            If MonthNum = 32 Then
                                DayNum = 8
                                MonthNum = 1
                            End If
                        End If
                        If DayNum = 8 Then
                            If MonthNum = 32 Then
                                DayNum = 9
                                MonthNum = 1
                            End If
                        End If
                        If DayNum = 9 Then
                            If MonthNum = 31 Then
                                DayNum = 10
                                MonthNum = 1
                            End If
                        End If
                        If DayNum = 10 Then
                            If MonthNum = 32 Then
                                DayNum = 11
                                MonthNum = 1
                            End If
                        End If
                        If DayNum = 11 Then
                            If MonthNum = 31 Then
                                DayNum = 12
                                MonthNum = 1
                            End If
                        End If
                        ' Written in day.month.year order, with MonthNum first and then DayNum.
                        If idX = i Then DTag.sDatum = VB.Format(MonthNum, "00") & "." & VB.Format(DayNum, "00") & "." & CStr(dDatum.Year)
                    Next idX
                End Try


                'Prüfung der Sollwerte, Kategorie- und Uberzeitdaten
                If Len(DTag.sTagesSollzeit) <> 5 Then
                    ' A valid target field has five characters: four digits of target time and a
                    ' flag letter. It is rebuilt from the weekday default in sTagSollZeit, with
                    ' "0" widened to "0000". The flag is "V" from the day of year of sStartDatum
                    ' onward, or when no start date is set, and "L" before it; a start date on day
                    ' 40 gives "L" for days 1 to 39.
                    iErrCounter = 1
                    ' CDate here relies on sDatum having been parsed or rebuilt above.
                    prevDay = CDate(DTag.sDatum)

                    sTemp2 = sTagSollZeit(prevDay.DayOfWeek)
                    If sTemp2 = "0" Then sTemp2 = "0000"

                    If sStartDatum <> "" Then
                        If CDate(sStartDatum).DayOfYear <= i Then
                            DTag.sTagesSollzeit = sTemp2 & "V"
                        Else
                            DTag.sTagesSollzeit = sTemp2 & "L"
                        End If
                    Else
                        DTag.sTagesSollzeit = sTemp2 & "V"
                    End If
                End If


                ' A longer free-day text is cut to 20 characters instead of being discarded.
                If Len(DTag.sFreierTag) > 20 Then
                    iErrCounter = 1
                    DTag.sFreierTag = VB.Left(DTag.sFreierTag, 20)
                End If

                ' Three characters: the two-digit calendar week from KalenderWoche followed by the
                ' weekday digit of the date.
                If Len(DTag.sWocheTag) <> 3 Then
                    iErrCounter = 1
                    prevDay = CDate(DTag.sDatum)
                    DTag.sWocheTag = VB.Format(KalenderWoche(prevDay), "00") & VB.Format(prevDay.DayOfWeek, "d")
                End If

                'UKat füllen
                itemNum = 0

                ' Checks the twelve category strings, indices 0 to 11; a correct one has 49
                ' characters and starts with a four-digit total.
                Do While itemNum <= 11
                    If Len(DTag.sKatDaten(itemNum)) <> 49 Then 'Kat Laenge ungleich 49
                        ' A string that is empty or whose leading digits are zero holds no hours
                        ' and is replaced by 49 zeros, which is a silent repair.
                        If Val(DTag.sKatDaten(itemNum)) <> 0 Then 'Kat-Stunden VORHANDEN
                            iErrCounter = 1

                            'Verify Kat-String
                            If Len(DTag.sKatDaten(itemNum)) > 49 Then 'Länge > 49
                                ' An overlong string is kept and cut to 49 characters only when
                                ' UKatVerify accepts it. Otherwise it is treated like a too-short
                                ' string and reduced to its four-digit total, then StringFormat5
                                ' of that total, then zeros, which counts as a reconstruction.
                                If UKatVerify(DTag.sKatDaten(itemNum)) = True Then 'Prüfen ob Daten gültig
                                    DTag.sKatDaten(itemNum) = VB.Left(DTag.sKatDaten(itemNum), 49)
                                Else

                                    iErrCounter = 2
                                    sTemp = VB.Left(DTag.sKatDaten(itemNum), 4)
                                    DTag.sKatDaten(itemNum) = sTemp & StringFormat5(CInt(Val(sTemp))) & "0000000000000000000000000000000000000000"
                                End If

                            End If

                            If Len(DTag.sKatDaten(itemNum)) < 49 Then ' Länge < 49
                                iErrCounter = 2
                                sTemp = VB.Left(DTag.sKatDaten(itemNum), 4)
                                DTag.sKatDaten(itemNum) = sTemp & StringFormat5(CInt(Val(sTemp))) & "0000000000000000000000000000000000000000"

                            End If

                        Else 'ZUR FÜLLUNG
                            iErrCounter = 1
                            DTag.sKatDaten(itemNum) = "0000000000000000000000000000000000000000000000000"
                        End If

                    End If

                    itemNum = itemNum + 1

                Loop


                'Uberzeitdaten füllen
                If Len(DTag.sTotalTagesUberzeit) <> 10 Then
                    ' The overtime field has two five-character parts: the worked total and the
                    ' difference to the target. The worked total sums the four-digit totals of
                    ' category 0 and of each other category that CheckKatTrue accepts.
                    iErrCounter = 2
                    sElse = 0
                    itemNum = 0

                    Do While itemNum <= 11
                        If itemNum = 0 Then
                            sElse = Summe(sElse, CInt(Val(VB.Left(DTag.sKatDaten(itemNum), 4))))
                        Else
                            If CheckKatTrue((itemNum)) = True Then
                                sElse = Summe(sElse, CInt(Val(VB.Left(DTag.sKatDaten(itemNum), 4))))
                            End If
                        End If
                        itemNum = itemNum + 1
                    Loop

                    ' A day flagged "L" has no target, because Val of Nothing is 0. If Summe adds
                    ' its arguments, totals 500 and 100 with target "0480V" give sElse 600, sUKat
                    ' -480 and iLoop 120, stored as StringFormat5(600) & StringFormat5(120).
                    If Right(DTag.sTagesSollzeit, 1) <> "L" Then lTemp = VB.Left(DTag.sTagesSollzeit, 4) Else lTemp = Nothing
                    sUKat = CInt(-Val(lTemp))
                    iLoop = Summe(sElse, sUKat)
                    DTag.sTotalTagesUberzeit = StringFormat5(sElse) & StringFormat5(iLoop)

                End If

            End If

            ' Any repair, silent or reconstructed, is written back before the next day's read
            ' overwrites DTag.
            If iErrCounter > 0 Then
                DTagSpeichern(i, False)
            End If

            If iErrCounter = 2 Then
                MessageBox.Show("Die Tagesdaten vom " & DTag.sDatum & " sind beschädigt und werden so weit wie möglich rekonstruiert. Bitte notieren Sie sich das Datum und kontrollieren Sie die Daten.", "Zeiterfassung Datenfehler")

                bRekorneeded = True

            End If

            iErrCounter = 0

        Next i

        ' The evaluation is recalculated once after all days, and only when some day was
        ' reconstructed.
        If bRekorneeded = True Then

            AuswertungRechnen()
            AuswertungSpeichern()

        End If

        Ubersicht.ubersichtTimer.Start()


    End Sub

    ''' <summary>
    ''' Sums twelve five-character fields starting at position 5, covering positions 5 to 64, and
    ''' compares the sum with the number in the first four characters. Fields past the end of the
    ''' string read as 0 through Val. sKatString is left unchanged despite ByRef.
    ''' </summary>
    Public Function UKatVerify(ByRef sKatString As String) As Boolean
        Dim bUKatTrue As Boolean = True

        Dim j As Integer
        Dim idX, katInt, sumKat As Integer

        idX = 0
        j = 5
        sumKat = 0

        For idX = 0 To 11
            katInt = CInt(Val(VB.Mid(sKatString, j, 5)))
            sumKat = Summe(sumKat, katInt)
            j = j + 5
        Next idX

        ' For example, "0030" followed by the fields "00010" and "00020" and then zeros sums to
        ' 30, so the string passes.
        If sumKat <> Val(VB.Left(sKatString, 4)) Then bUKatTrue = False

        Return bUKatTrue

    End Function

End Module
End Namespace
