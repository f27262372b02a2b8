' Helper procedures for a year of per-day working-time data: one strips a marker letter from a
' time string, one clears the colours of the year overview grid, and one builds and saves the
' record for a single day of the year. SonntagMarkieren reports its result through the
' module-level iSonntagMark as well as its return value, so callers read both.
' JahresDatensatzAnlegen turns a day-of-year number into a date and fills the shared DTag record
' before writing it to a text file. It relies on module state set elsewhere: iMaxTage, dDatum,
' sJahr, sStartDatum, sTagSollZeit and sPfadDaten.
Namespace WindowsApplication1
Partial Module Prozeduren

    ''' <summary>
    ''' Returns the time string without a leading "S" and sets iSonntagMark to 0 (no "S"), 1 ("S"
    ''' removed) or 2 (empty input). For example, "S0830" returns "0830" with mark 1, "0830" returns
    ''' "0830" with mark 0, and "" returns "" with mark 2.
    ''' </summary>
    Public Function SonntagMarkieren(ByVal sSonntag As String) As String
        'Sonntag an der 1.Stelle muss mit 'S' markiert werden.
        'wenn etwas zuviel in der Uhrzeit drin ist. Zb. '12:00X.'
        'wird der ganze Tag rot markiert.
        iSonntagMark = 0 'keine Markierung
        '   Prüfen ob Sonntag markiert ist
        '- sSonntag ist der kuerzere Sonntag,indem das 'S' fehlt.
        '-Bei der Anzeige der Uhrzeit im Einzelautragsfenster,wird
        ' das 'S' weg gelassen.
        If Left(sSonntag, 1) = "S" Then
            iSonntagMark = 1
            ' Drops exactly one character, so "SS12" becomes "S12".
            SonntagMarkieren = Right(sSonntag, Len(sSonntag) - 1)
        Else
            SonntagMarkieren = sSonntag
        End If
        ' Checked after the If, so empty input ends with mark 2 and not 0. In VB, a Nothing string
        ' also compares equal to "" here.
        If sSonntag = "" Then
            iSonntagMark = 2
        End If
    End Function

    ''' <summary>
    ''' Sets the background of the day cells on the JahrUbersicht form back to white. There are 124
    ''' cells in four groups of 31 (x01 to x31 for x = 1 to 4). A new cell must be added here by
    ''' hand, or it keeps its old colour.
    ''' </summary>
    Public Sub TabellenfarbeReset()
        With JahrUbersicht
            .jahrubersichtData101.BackColor = System.Drawing.Color.White
            .jahrubersichtData102.BackColor = System.Drawing.Color.White
            .jahrubersichtData103.BackColor = System.Drawing.Color.White
            .jahrubersichtData104.BackColor = System.Drawing.Color.White
            .jahrubersichtData105.BackColor = System.Drawing.Color.White
            .jahrubersichtData106.BackColor = System.Drawing.Color.White
            .jahrubersichtData107.BackColor = System.Drawing.Color.White
            .jahrubersichtData108.BackColor = System.Drawing.Color.White
            .jahrubersichtData109.BackColor = System.Drawing.Color.White
            .jahrubersichtData110.BackColor = System.Drawing.Color.White
            .jahrubersichtData111.BackColor = System.Drawing.Color.White
            .jahrubersichtData112.BackColor = System.Drawing.Color.White
            .jahrubersichtData113.BackColor = System.Drawing.Color.White
            .jahrubersichtData114.BackColor = System.Drawing.Color.White
            .jahrubersichtData115.BackColor = System.Drawing.Color.White
            .jahrubersichtData116.BackColor = System.Drawing.Color.White
            .jahrubersichtData117.BackColor = System.Drawing.Color.White
            .jahrubersichtData118.BackColor = System.Drawing.Color.White
            .jahrubersichtData119.BackColor = System.Drawing.Color.White
            .jahrubersichtData120.BackColor = System.Drawing.Color.White
            .jahrubersichtData121.BackColor = System.Drawing.Color.White
            .jahrubersichtData122.BackColor = System.Drawing.Color.White
            .jahrubersichtData123.BackColor = System.Drawing.Color.White
            .jahrubersichtData124.BackColor = System.Drawing.Color.White
            .jahrubersichtData125.BackColor = System.Drawing.Color.White
            .jahrubersichtData126.BackColor = System.Drawing.Color.White
            .jahrubersichtData127.BackColor = System.Drawing.Color.White
            .jahrubersichtData128.BackColor = System.Drawing.Color.White
            .jahrubersichtData129.BackColor = System.Drawing.Color.White
            .jahrubersichtData130.BackColor = System.Drawing.Color.White
            .jahrubersichtData131.BackColor = System.Drawing.Color.White
            .jahrubersichtData201.BackColor = System.Drawing.Color.White
            .jahrubersichtData202.BackColor = System.Drawing.Color.White
            .jahrubersichtData203.BackColor = System.Drawing.Color.White
            .jahrubersichtData204.BackColor = System.Drawing.Color.White
            .jahrubersichtData205.BackColor = System.Drawing.Color.White
            .jahrubersichtData206.BackColor = System.Drawing.Color.White
            .jahrubersichtData207.BackColor = System.Drawing.Color.White
            .jahrubersichtData208.BackColor = System.Drawing.Color.White
            .jahrubersichtData209.BackColor = System.Drawing.Color.White
            .jahrubersichtData210.BackColor = System.Drawing.Color.White
            .jahrubersichtData211.BackColor = System.Drawing.Color.White
            .jahrubersichtData212.BackColor = System.Drawing.Color.White
            .jahrubersichtData213.BackColor = System.Drawing.Color.White
            .jahrubersichtData214.BackColor = System.Drawing.Color.White
            .jahrubersichtData215.BackColor = System.Drawing.Color.White
            .jahrubersichtData216.BackColor = System.Drawing.Color.White
            .jahrubersichtData217.BackColor = System.Drawing.Color.White
            .jahrubersichtData218.BackColor = System.Drawing.Color.White
            .jahrubersichtData219.BackColor = System.Drawing.Color.White
            .jahrubersichtData220.BackColor = System.Drawing.Color.White
            .jahrubersichtData221.BackColor = System.Drawing.Color.White
            .jahrubersichtData222.BackColor = System.Drawing.Color.White
            .jahrubersichtData223.BackColor = System.Drawing.Color.White
            .jahrubersichtData224.BackColor = System.Drawing.Color.White
            .jahrubersichtData225.BackColor = System.Drawing.Color.White
            .jahrubersichtData226.BackColor = System.Drawing.Color.White
            .jahrubersichtData227.BackColor = System.Drawing.Color.White
            .jahrubersichtData228.BackColor = System.Drawing.Color.White
            .jahrubersichtData229.BackColor = System.Drawing.Color.White
            .jahrubersichtData230.BackColor = System.Drawing.Color.White
            .jahrubersichtData231.BackColor = System.Drawing.Color.White
            .jahrubersichtData301.BackColor = System.Drawing.Color.White
            .jahrubersichtData302.BackColor = System.Drawing.Color.White
            .jahrubersichtData303.BackColor = System.Drawing.Color.White
            .jahrubersichtData304.BackColor = System.Drawing.Color.White
            .jahrubersichtData305.BackColor = System.Drawing.Color.White
            .jahrubersichtData306.BackColor = System.Drawing.Color.White
            .jahrubersichtData307.BackColor = System.Drawing.Color.White
            .jahrubersichtData308.BackColor = System.Drawing.Color.White
            .jahrubersichtData309.BackColor = System.Drawing.Color.White
            .jahrubersichtData310.BackColor = System.Drawing.Color.White
            .jahrubersichtData311.BackColor = System.Drawing.Color.White
            .jahrubersichtData312.BackColor = System.Drawing.Color.White
            .jahrubersichtData313.BackColor = System.Drawing.Color.White
            .jahrubersichtData314.BackColor = System.Drawing.Color.White
            .jahrubersichtData315.BackColor = System.Drawing.Color.White
            .jahrubersichtData316.BackColor = System.Drawing.Color.White
            .jahrubersichtData317.BackColor = System.Drawing.Color.White
            .jahrubersichtData318.BackColor = System.Drawing.Color.White
            .jahrubersichtData319.BackColor = System.Drawing.Color.White
            .jahrubersichtData320.BackColor = System.Drawing.Color.White
            .jahrubersichtData321.BackColor = System.Drawing.Color.White
            .jahrubersichtData322.BackColor = System.Drawing.Color.White
            .jahrubersichtData323.BackColor = System.Drawing.Color.White
            .jahrubersichtData324.BackColor = System.Drawing.Color.White
            .jahrubersichtData325.BackColor = System.Drawing.Color.White
            .jahrubersichtData326.BackColor = System.Drawing.Color.White
            .jahrubersichtData327.BackColor = System.Drawing.Color.White
            .jahrubersichtData328.BackColor = System.Drawing.Color.White
            .jahrubersichtData329.BackColor = System.Drawing.Color.White
            .jahrubersichtData330.BackColor = System.Drawing.Color.White
            .jahrubersichtData331.BackColor = System.Drawing.Color.White
            .jahrubersichtData401.BackColor = System.Drawing.Color.White
            .jahrubersichtData402.BackColor = System.Drawing.Color.White
            .jahrubersichtData403.BackColor = System.Drawing.Color.White
            .jahrubersichtData404.BackColor = System.Drawing.Color.White
            .jahrubersichtData405.BackColor = System.Drawing.Color.White
            .jahrubersichtData406.BackColor = System.Drawing.Color.White
            .jahrubersichtData407.BackColor = System.Drawing.Color.White
            .jahrubersichtData408.BackColor = System.Drawing.Color.White
            .jahrubersichtData409.BackColor = System.Drawing.Color.White
            .jahrubersichtData410.BackColor = System.Drawing.Color.White
            .jahrubersichtData411.BackColor = System.Drawing.Color.White
            .jahrubersichtData412.BackColor = System.Drawing.Color.White
            .jahrubersichtData413.BackColor = System.Drawing.Color.White
            .jahrubersichtData414.BackColor = System.Drawing.Color.White
            .jahrubersichtData415.BackColor = System.Drawing.Color.White
            .jahrubersichtData416.BackColor = System.Drawing.Color.White
            .jahrubersichtData417.BackColor = System.Drawing.Color.White
            .jahrubersichtData418.BackColor = System.Drawing.Color.White
            .jahrubersichtData419.BackColor = System.Drawing.Color.White
            .jahrubersichtData420.BackColor = System.Drawing.Color.White
            .jahrubersichtData421.BackColor = System.Drawing.Color.White
            .jahrubersichtData422.BackColor = System.Drawing.Color.White
            .jahrubersichtData423.BackColor = System.Drawing.Color.White
            .jahrubersichtData424.BackColor = System.Drawing.Color.White
            .jahrubersichtData425.BackColor = System.Drawing.Color.White
            .jahrubersichtData426.BackColor = System.Drawing.Color.White
            .jahrubersichtData427.BackColor = System.Drawing.Color.White
            .jahrubersichtData428.BackColor = System.Drawing.Color.White
            .jahrubersichtData429.BackColor = System.Drawing.Color.White
            .jahrubersichtData430.BackColor = System.Drawing.Color.White
            .jahrubersichtData431.BackColor = System.Drawing.Color.White
        End With
    End Sub

    ''' <summary>
    ''' Builds the record for day number iDatensatzNr of the current year and writes it to
    ''' DTag&lt;nnn&gt;.zef in sPfadDaten. Only the last loop pass fills DTag and writes the file.
    ''' The earlier passes just move the day and month counters forward.
    ''' </summary>
    Public Sub JahresDatensatzAnlegen(ByRef iDatensatzNr As Integer)
        'Diese Prozedur legt den Datensatz für einen Tag des Jahres an.
        Dim i, iMonat, iTag, iDTag As Integer
        Dim sTag, sTagesSollzeit As String
        Dim fs As System.IO.StreamWriter
        Dim drTagesSollzeit As System.DateTime

        i = 0 'kann raus
        iTag = 0
        iMonat = 1
        iDTag = 0
        sTagesSollzeit = Nothing
        ' The file name uses the day number padded to three digits, e.g. 60 gives "060" and the
        ' file "DTag060.zef".
        sTag = Format(iDatensatzNr, "000")
        ' Ubersicht's timer is stopped while the file is built and started again at the end of the
        ' Sub.
        Ubersicht.ubersichtTimer.Stop()

        ' Counts days from 1 January: iTag goes up by one on each pass, and when it goes past the
        ' end of the current month, the month goes up and iTag goes back to 1. Example with
        ' iMaxTage = 365 and iDatensatzNr = 60: pass 32 gives 1 February, pass 59 gives 28
        ' February, and pass 60 reaches iTag 29, which moves on to 1 March.
        For iDTag = 1 To iDatensatzNr
            DTag.sFreierTag = ""
            ' The month checks below run one after another in the same pass. This still moves only
            ' one month per pass, because every switch sets iTag to 1, which is below every later
            ' limit.
            iTag = iTag + 1
            If iMonat = 1 Then
                If iTag = 32 Then
                    iMonat = 2
                    iTag = 1
                End If
            End If
            ' February is the only month whose length depends on iMaxTage: 28 days for 365 and 29
            ' days for 366. With 366, day 60 stays 29 February.
            If iMonat = 2 Then
                If iMaxTage = 365 Then
                    If iTag = 29 Then
                        iMonat = 3
                        iTag = 1
                    End If
                End If
                If iMaxTage = 366 Then
                    If iTag = 30 Then
                        iMonat = 3
                        iTag = 1
                    End If
                End If
            End If
            If iMonat = 3 Then
                If iTag = 32 Then
                    iMonat = 4
                    iTag = 1
                End If
            End If
            If iMonat = 4 Then
                If iTag = 31 Then
                    iMonat = 5
                    iTag = 1
                End If
            End If
            If iMonat = 5 Then
                If iTag = 32 Then
                    iMonat = 6
                    iTag = 1
                End If
            End If
            If iMonat = 6 Then
                If iTag = 31 Then
                    iMonat = 7
                    iTag = 1
                End If
            End If
            If iMonat = 7 Then
                If iTag = 32 Then
                    iMonat = 8
                    iTag = 1
                End If
            End If
            If iMonat = 8 Then
                If iTag = 32 Then
                    iMonat = 9
                    iTag = 1
                End If
            End If
            If iMonat = 9 Then
                If iTag = 31 Then
                    iMonat = 10
                    iTag = 1
                End If
            End If
            If iMonat = 10 Then
                If iTag = 32 Then
                    iMonat = 11
                    iTag = 1
                End If
            End If
            If iMonat = 11 Then
                If iTag = 31 Then
                    iMonat = 12
                    iTag = 1
                End If
            End If
            ' Only the target day gets a record. The fields below all belong to DTag and overwrite
            ' what it held before.
            If iDTag = iDatensatzNr Then
                ' Builds the date as "dd.MM.yyyy", e.g. day 60 with dDatum in the year 2023 gives
                ' "01.03.2023".
                DTag.sDatum = Format$(iTag, "00") & "." & Format$(iMonat, "00") & "." & CStr(dDatum.Year)
                ' The date string is converted to a Date by implicit conversion, so its weekday
                ' and week number can be taken.
                drTagesSollzeit = DTag.sDatum
                ' The target time comes from sTagSollZeit, indexed by weekday (0 = Sunday up to 6
                ' = Saturday).
                sTagesSollzeit = sTagSollZeit(drTagesSollzeit.DayOfWeek())
                ' A plain "0" is widened to "0000", so that every target time has four digits
                ' before the suffix letter is added.
                If sTagesSollzeit = "0" Then '0 für Null oder Wirf alles über Board hoch!
                    sTagesSollzeit = "0000"
                End If
                ' Days on or after the day of year of sStartDatum get the suffix "V", and earlier
                ' days get "L". Example: a start day of 32 gives "L" for day 31 and "V" for day
                ' 32.
                If CDate(sStartDatum).DayOfYear <= iDTag Then 'Tag im Jahr
                    DTag.sTagesSollzeit = sTagesSollzeit & "V"
                Else
                    DTag.sTagesSollzeit = sTagesSollzeit & "L"
                End If
                ' Two-digit calendar week from KalenderWoche, followed by the weekday value
                ' formatted with "d".
                DTag.sWocheTag = Format$(KalenderWoche(drTagesSollzeit), "00") & Format$(drTagesSollzeit.DayOfWeek, "d")

                ' Fixed holidays are matched against "dd.MM." plus sJahr. A match names the day
                ' and replaces the target time with "0000S", dropping the V/L suffix.
                Select Case DTag.sDatum
                    Case "01.01." & sJahr
                        DTag.sFreierTag = "Neujahr"
                        DTag.sTagesSollzeit = "0000S"
                    Case "02.01." & sJahr
                        DTag.sFreierTag = "2.Neujahrstag"
                        DTag.sTagesSollzeit = "0000S"
                    Case "01.05." & sJahr
                        DTag.sFreierTag = "Tag der Arbeit"
                        DTag.sTagesSollzeit = "0000S"
                    Case "25.12." & sJahr
                        DTag.sFreierTag = "Weihnachten"
                        DTag.sTagesSollzeit = "0000S"
                    Case "26.12." & sJahr
                        DTag.sFreierTag = "Stefanstag"
                        DTag.sTagesSollzeit = "0000S"
                End Select
                ' Val reads only the leading digits, so "0830V" gives 830 and "0000S" gives 0.
                ' Summe therefore receives 0 and the negated target time, and its result is
                ' formatted after a "00000" prefix.
                DTag.sTotalTagesUberzeit = "00000" & StringFormat5(Summe(0, -Val(DTag.sTagesSollzeit)))
                ' All twelve category lines start as the same all-zero string.
                For i = 0 To 11
                    DTag.sKatDaten(i) = "0000000000000000000000000000000000000000000000000"
                Next i
                DTag.sTagesNotizen = ""
                ' Opened with append False, so an existing file for this day is overwritten and
                ' not added to.
                fs = My.Computer.FileSystem.OpenTextFileWriter(sPfadDaten & "\DTag" & sTag & ".zef", False)
                ' Each field is written on its own line in this order: date, target time, free-day
                ' name, total, week and day, twelve category lines, notes. That makes 18 lines per
                ' file.
                fs.WriteLine(DTag.sDatum)
                fs.WriteLine(DTag.sTagesSollzeit)
                fs.WriteLine(DTag.sFreierTag)
                fs.WriteLine(DTag.sTotalTagesUberzeit)
                fs.WriteLine(DTag.sWocheTag)
                For i = 0 To 11
                    fs.WriteLine(DTag.sKatDaten(i))
                Next i
                fs.WriteLine(DTag.sTagesNotizen)
                fs.Close()
            End If
        Next iDTag

        ' Started again only after the file has been closed, which pairs with the Stop at the
        ' start.
        Ubersicht.ubersichtTimer.Start()
    End Sub
End Module
End Namespace
