' Builds yearly time-recording reports as a grid in the shared sZSpeicher array and copies that
' grid to the clipboard as text. Each report walks days 1 to iMaxTage, reads DTag after every
' DTagLesen call, and groups the days by month or week with a control-break loop. It writes
' ZFormat-formatted totals with one column per period and one row per category, shifted by one row
' and one column when iBeschriftung is 1, and then sets iXSpeicher and iYSpeicher to the used
' extent. A report must run before Zwischenablage, which reads exactly that extent and then
' empties the grid.
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports System.Drawing.Printing
Imports System.IO.Directory
Imports System.Math
Namespace WindowsApplication1
Partial Module Prozeduren

    ''' <summary>
    ''' Reads the last two digits of Wert as minutes and Fix(Wert / 100) as hours. When Option14 is
    ''' checked the minutes become hundredths of an hour, so 130 gives "1.50"; otherwise 130 gives
    ''' "1.30".
    ''' </summary>
    Function ZFormat(ByRef Wert As Integer)
        If Export.Option14.Checked Then
            Dim Stu As String
            ' Below 60 the whole value is minutes, so -45 gives 75 hundredths and later "-0.75".
            If Math.Abs(Wert) < 60 Then
                Stu = Trim(Str(Fix(Math.Abs(Wert) * (100 / 60))))
                If Len(Stu) = 1 Then Stu = "0" + Stu
            Else
                ' Right of Str takes the last two digits as the minutes. The hour part is built
                ' below from Fix(Wert / 100), and its sign from Wert.
                Stu = Trim(Str(Fix(Val(Right(Str(Wert), 2)) * (100 / 60))))
                ' The zero pad keeps small minute counts in the hundredths place: 105 gives 5
                ' minutes, then 8, then "1.08"; without the pad the text would be "1.8", read as
                ' 1.80.
                If Len(Stu) = 1 Then Stu = "0" + Stu
            End If
            ' The sign must come from Wert, because Fix(Wert / 100) is 0 for -99 to 99: -130 gives
            ' "-" + "1" + "." + "50".
            Stu = If(Wert < 0, "-", "") + Trim(Str(Math.Abs(Fix(Wert / 100)))) + "." + Stu
            ZFormat = Format(Val(Stu), "###0.00")
        Else
            ZFormat = Format(Wert / 100, "###0.00")

        End If
    End Function

    ''' <summary>
    ''' Turns the iXSpeicher by iYSpeicher area of sZSpeicher into tab-separated text, puts it on
    ''' the clipboard, then empties the grid.
    ''' </summary>
    Sub Zwischenablage()
        Dim CliTex As String
        Dim XP As Short
        Dim YP As Short
        CliTex = ""
        ' The first index of sZSpeicher is the column and the second is the row, so rows form the
        ' outer loop.
        For YP = 1 To iYSpeicher
            For XP = 1 To iXSpeicher
                CliTex = CliTex & sZSpeicher(XP, YP)
                If XP < iXSpeicher Then CliTex = CliTex & vbTab
            Next

            ' Rows are separated by vbCr alone, and no separator follows the last row or column.
            If YP < iYSpeicher Then CliTex = CliTex & vbCr
        Next

        My.Computer.Clipboard.Clear()
        My.Computer.Clipboard.SetText(CliTex, TextDataFormat.Text)
        ' This fixed range covers the widest layout (55 columns in ZWoUberzeit with labels and the
        ' week-0 shift) and the tallest (14 rows in ZMoArbeit), so cells a report does not write
        ' come out empty rather than carrying old values.
        For YP = 0 To 15
            For XP = 0 To 55
                sZSpeicher(XP, YP) = ""
            Next
        Next
    End Sub

    ''' <summary>
    ''' Builds one column per month with each category's summed work time, category 0, and a month
    ''' total.
    ''' </summary>
    Sub ZMoArbeit()
        'Monatuebersicht Arbeit  Wochen-Arbeitszeit
        Dim monumm As Integer
        Dim TagesArbeit(12) As Integer
        Dim MonatsArbeit(14) As Integer
        Dim Tag As Short
        Dim Mntno As Short
        Dim XP As Short
        Dim Summ As Integer
        Dim i As Short
        Mntno = 1
        ' With labels on, row 1 holds month names in columns 2 to 13 and column 1 holds category
        ' names in rows 2 to 12, then category 0 and "Total".
        If iBeschriftung = 1 Then
            sZSpeicher(1, 1) = "Arbeitszeit"
            For i = 1 To 12
                sZSpeicher(i + 1, 1) = sMonName(i)
            Next
            For i = 1 To 11
                ' A category for which CheckKatTrue is false is labelled with a leading "- ".
                If CheckKatTrue(i) Then
                    sZSpeicher(1, i + 1) = sKategorieNamen(i)
                Else
                    sZSpeicher(1, i + 1) = "- " + sKategorieNamen(i)
                End If
            Next
            sZSpeicher(1, 13) = sKategorieNamen(0)
            sZSpeicher(1, 14) = "Total"
        End If
        For Tag = 1 To iMaxTage
            DTagLesen(Tag)
            For i = 0 To 11
                ' The first four characters of each category entry hold that day's work value.
                TagesArbeit(i) = CInt(Val(Left(DTag.sKatDaten(i), 4)))
            Next i

            Summ = TagesArbeit(0)
            For i = 1 To 11
                Summ = Summe(Summ, TagesArbeit(i))
            Next i
            ' The month is taken from characters 4 and 5 of sDatum. If it differs, the current
            ' month is flushed and Mntno advances, repeating until they match. If day 1 of March
            ' follows February, March gets its own column; a month with no days gets a column of
            ' zeros. Mntno only grows, so days must come in ascending month order.
            Do
                If Mntno = Val(Mid$(DTag.sDatum, 4, 2)) Then 'gleicher Monat
                    For i = 0 To 11
                        MonatsArbeit(i) = Summe(MonatsArbeit(i), TagesArbeit(i))
                    Next i
                    monumm = Summe(monumm, Summ)
                    Exit Do
                Else 'Neuer Monat,

                    ' Category i goes to row i + iBeschriftung, category 0 to row 12 +
                    ' iBeschriftung and the month total to row 13 + iBeschriftung.
                    For i = 1 To 11
                        sZSpeicher(Mntno + iBeschriftung, i + iBeschriftung) = ZFormat(MonatsArbeit(i))
                    Next i
                    sZSpeicher(Mntno + iBeschriftung, 12 + iBeschriftung) = ZFormat(MonatsArbeit(0))
                    sZSpeicher(Mntno + iBeschriftung, 13 + iBeschriftung) = ZFormat(monumm)
                    Mntno += CShort(1)
                    monumm = 0
                    For i = 0 To 11
                        MonatsArbeit(i) = 0
                    Next i

                End If
            Loop
        Next Tag

        ' The loop writes a month only when a later month appears, so the last month is written
        ' here.
        For i = 1 To 11
            sZSpeicher(Mntno + iBeschriftung, i + iBeschriftung) = ZFormat(MonatsArbeit(i))
        Next i
        sZSpeicher(Mntno + iBeschriftung, 12 + iBeschriftung) = ZFormat(MonatsArbeit(0))
        sZSpeicher(Mntno + iBeschriftung, 13 + iBeschriftung) = ZFormat(monumm)
        iXSpeicher = 12 + iBeschriftung
        iYSpeicher = 13 + iBeschriftung
        ' The loop left DTag holding the last day, so the current day iTag is loaded again.
        DTagLesen(iTag)
    End Sub

    ''' <summary>
    ''' Builds one column per calendar week with the week's overtime and a running year total.
    ''' </summary>
    Sub ZWoUberzeit()
        'Wochen-Ueberzeit
        Dim TotWoche As Integer
        Dim WocheNo As Short
        Dim Tag As Short
        Dim Summ As Integer
        Dim XP As Short
        Dim i As Short
        Dim ErsteWoche As Integer
        Dim TagesUberzeit As Integer
        TotWoche = 0
        WocheNo = 1
        TagesUberzeit = 0
        ' The year total starts from the carried-over overtime in sStartUberzeit.
        Summ = CInt(Val((sStartUberzeit)))
        ErsteWoche = 1
        'Schaltjahr !
        Dim Schaltjahr As Short = 0
        DTagLesen(1)
        ' If day 1 is in week 52 or 53, those first days are counted as week 0. Schaltjahr then
        ' shifts every week column right by one so week 0 gets its own column: with labels on,
        ' week 0 lands in column 2 and week 1 in column 3.
        If Left(DTag.sWocheTag, 2) = "53" Or Left(DTag.sWocheTag, 2) = "52" Then
            DTag.sWocheTag = "00" & Right(DTag.sWocheTag, 1)
            WocheNo = 0
            ErsteWoche = 0
            Schaltjahr = 1
        End If
        '
        If iBeschriftung = 1 Then
            sZSpeicher(1, 1) = "Überzeit"
            ' The labels use the same column formula as the data, so "Wo 0" or "Wo 1" sits over
            ' column 2.
            For i = ErsteWoche To 53
                sZSpeicher(i + 1 + Schaltjahr, 1) = "Wo" & Str(i)
            Next
            sZSpeicher(1, 2) = "Tot Woche"
            sZSpeicher(1, 3) = "Tot Jahr"
        End If
        For Tag = 1 To iMaxTage
            DTagLesen(Tag)
            If Left(DTag.sWocheTag, 2) = "53" Or Left(DTag.sWocheTag, 2) = "52" Then
                ' Only days below 10 are renamed, so late-December days keep week 52 or 53 and are
                ' not mixed into week 0.
                If Tag < 10 Then DTag.sWocheTag = "00" & Right(DTag.sWocheTag, 1)
            End If
            ' A day whose target-time text ends in "L" counts as zero overtime; otherwise the last
            ' five characters of the day's overtime total are used.
            If Right(DTag.sTagesSollzeit, 1) <> "L" Then
                TagesUberzeit = CInt(Val(Right(DTag.sTotalTagesUberzeit, 5)))
            Else
                TagesUberzeit = 0
            End If
            Do
                ' Same control break as the monthly reports: each week passed without days still
                ' gets a column, with a zero week total and the unchanged year total.
                If WocheNo = Val(Left(DTag.sWocheTag, 2)) Then 'gleiche Woche
                    TotWoche = Summe(TotWoche, TagesUberzeit)
                    Exit Do
                Else 'Neue Woche,
                    sZSpeicher(WocheNo + iBeschriftung + Schaltjahr, 1 + iBeschriftung) = ZFormat(TotWoche) 'Woche total
                    Summ = Summe(Summ, TotWoche) 'Jahr total
                    sZSpeicher(WocheNo + iBeschriftung + Schaltjahr, 2 + iBeschriftung) = ZFormat(Summ)
                    WocheNo += CShort(1)
                    TotWoche = 0
                End If
            Loop
        Next Tag
        ' The last week is written here, since the loop writes a week only when the next one
        ' starts.
        sZSpeicher(WocheNo + iBeschriftung + Schaltjahr, 1 + iBeschriftung) = ZFormat(TotWoche) 'Letzte Woche total
        Summ = Summe(Summ, TotWoche) 'Jahr total
        sZSpeicher(WocheNo + iBeschriftung + Schaltjahr, 2 + iBeschriftung) = ZFormat(Summ)
        iXSpeicher = 53 + iBeschriftung + Schaltjahr
        iYSpeicher = 2 + iBeschriftung
        DTagLesen(iTag)
    End Sub

    ''' <summary>
    ''' Monthly counterpart of ZWoUberzeit, with one column per month holding the month's overtime
    ''' and the running year total, started from sStartUberzeit.
    ''' </summary>
    Sub ZMoUberzeit()
        'Monatliche Ueberzeit
        Dim monumm As Integer
        Dim TagesUberzeit(12) As Integer
        Dim Tag As Short
        Dim Mntno As Short
        Dim XP As Short
        Dim Summ As Integer
        Dim i As Short
        Mntno = 1
        monumm = 0
        Summ = CInt(Val((sStartUberzeit)))
        If iBeschriftung = 1 Then
            sZSpeicher(1, 1) = "Überzeit"
            For i = 1 To 12
                sZSpeicher(i + 1, 1) = sMonName(i)
            Next
            sZSpeicher(1, 2) = "Tot Monat"
            sZSpeicher(1, 3) = "Tot Jahr"
        End If
        For Tag = 1 To iMaxTage
            DTagLesen(Tag)
            If Right(DTag.sTagesSollzeit, 1) <> "L" Then
                TagesUberzeit(0) = CInt(Val(Right(DTag.sTotalTagesUberzeit, 5)))
            Else
                TagesUberzeit(0) = 0
            End If
            Do
                ' A month passed without days is written with zero overtime and an unchanged year
                ' total.
                If Mntno = Val(Mid$(DTag.sDatum, 4, 2)) Then 'gleicher Monat
                    monumm = Summe(monumm, TagesUberzeit(0))
                    Exit Do
                Else 'Neuer Monat,
                    sZSpeicher(Mntno + iBeschriftung, 1 + iBeschriftung) = ZFormat(monumm) 'Monat total
                    Summ = Summe(Summ, monumm) 'Jahr total
                    sZSpeicher(Mntno + iBeschriftung, 2 + iBeschriftung) = ZFormat(Summ)
                    Mntno += CShort(1)
                    monumm = 0 'Beachtung: TagesUberzeit(0 bis n)
                End If
            Loop
        Next Tag
        sZSpeicher(Mntno + iBeschriftung, 1 + iBeschriftung) = ZFormat(monumm) 'letzter Monat total
        Summ = Summe(Summ, monumm) 'Jahr total
        sZSpeicher(Mntno + iBeschriftung, 2 + iBeschriftung) = ZFormat(Summ)
        iXSpeicher = 12 + iBeschriftung
        iYSpeicher = 2 + iBeschriftung
        DTagLesen(iTag)
    End Sub

    ''' <summary>
    ''' Builds one column per week for category ZwNr, with its eight subcategories, the unassigned
    ''' part and a week total, using the same week-0 handling as ZWoUberzeit.
    ''' </summary>
    Sub ZwoUkat(ByRef ZwNr As Short)
        'Kategorien
        Dim i As Short
        Dim Tag As Short
        Dim TotWoche As Integer
        Dim TagesKategorie(8) As Integer
        Dim TagesUKategorie(8) As Integer
        Dim WocheNo As Short
        Dim TagesUberzeit As Integer
        Dim Summ As Integer
        Dim XP As Short
        Dim Cp As Integer
        Dim ErsteWoche As Integer

        TotWoche = 0
        WocheNo = 1
        TagesUberzeit = 0

        Summ = 0

        ErsteWoche = 1
        'Schaltjahr
        Dim Schaltjahr As Short = 0
        DTagLesen(1)
        If Left(DTag.sWocheTag, 2) = "53" Or Left(DTag.sWocheTag, 2) = "52" Then
            DTag.sWocheTag = "00" & Right(DTag.sWocheTag, 1)
            WocheNo = 0
            ErsteWoche = 0
            Schaltjahr = 1
        End If
        ' 
        If CheckKatTrue(ZwNr) Then
            sZSpeicher(1, 1) = sKategorieNamen(ZwNr) 'Beschriftung Ueberzeit Kateg.
        Else
            sZSpeicher(1, 1) = "- " + sKategorieNamen(ZwNr)
        End If

        If iBeschriftung = 1 Then
            For i = ErsteWoche To 53
                sZSpeicher(i + 1 + Schaltjahr, 1) = "Wo" & Str(i)
            Next
            For i = 1 To 8
                sZSpeicher(1, i + 1) = sUnterKategorieNamen(ZwNr, i)
            Next
            sZSpeicher(1, 10) = "Nicht zugeordnet"
            sZSpeicher(1, 11) = "Total"
        End If
        For Tag = 1 To iMaxTage
            DTagLesen(Tag)
            If Left(DTag.sWocheTag, 2) = "53" Or Left(DTag.sWocheTag, 2) = "52" Then
                If Tag < 10 Then DTag.sWocheTag = "00" & Right(DTag.sWocheTag, 1)
            End If

            ' After the four-character category value, nine five-character fields follow at
            ' positions 5, 10, 15 and on up to 45. Field 0 is the unassigned part and fields 1 to
            ' 8 are the subcategories.
            Dim x = 5
            For i = 0 To 8
                TagesUKategorie(i) = CInt(Val(Mid(DTag.sKatDaten(ZwNr), x, 5)))
                x = x + 5
            Next i

            ' Cp is the day's total over all nine fields, added to the week total.
            Cp = TagesUKategorie(0)
            For i = 1 To 8
                Cp = Summe(Cp, TagesUKategorie(i))
            Next i
            Do
                If WocheNo = Val(Left(DTag.sWocheTag, 2)) Then 'gleiche Woche
                    For i = 0 To 8
                        TagesKategorie(i) = Summe(TagesKategorie(i), TagesUKategorie(i))
                    Next i
                    TotWoche = Summe(TotWoche, Cp)
                    Exit Do
                Else 'Neue Woche, gebe Wochen Total aus
                    ' Subcategory i goes to row i + iBeschriftung, the unassigned field 0 to row 9
                    ' + iBeschriftung, under "Nicht zugeordnet", and the week total to row 10 +
                    ' iBeschriftung.
                    For i = 1 To 8
                        sZSpeicher(WocheNo + iBeschriftung + Schaltjahr, i + iBeschriftung) = ZFormat(TagesKategorie(i))
                    Next i
                    sZSpeicher(WocheNo + iBeschriftung + Schaltjahr, 9 + iBeschriftung) = ZFormat(TagesKategorie(0))
                    sZSpeicher(WocheNo + iBeschriftung + Schaltjahr, 10 + iBeschriftung) = ZFormat(TotWoche)
                    WocheNo += CShort(1)
                    TotWoche = 0
                    For i = 0 To 8
                        TagesKategorie(i) = 0
                    Next i
                End If
            Loop
        Next Tag

        For i = 1 To 8
            sZSpeicher(WocheNo + iBeschriftung + Schaltjahr, i + iBeschriftung) = ZFormat(TagesKategorie(i))
        Next i
        sZSpeicher(WocheNo + iBeschriftung + Schaltjahr, 9 + iBeschriftung) = ZFormat(TagesKategorie(0))
        sZSpeicher(WocheNo + iBeschriftung + Schaltjahr, 10 + iBeschriftung) = ZFormat(TotWoche)
        iXSpeicher = 53 + Schaltjahr + iBeschriftung
        iYSpeicher = 10 + iBeschriftung
        DTagLesen(iTag)
    End Sub


    ''' <summary>
    ''' Monthly counterpart of ZwoUkat for category ZmNr, with one column per month and the same row
    ''' layout; it always returns 0.
    ''' </summary>
    Function ZmoUkat(ByRef ZmNr As Short) As Short
        'Monatliche Kategorie
        Dim i As Short
        Dim Tag As Short
        Dim TotMonat As Integer
        Dim TagesUKategorie(8) As Integer
        Dim TagesUberzeit As Integer
        Dim TagesKategorie(8) As Integer
        Dim Mntno As Short
        Dim Summ As Integer

        TotMonat = 0
        Mntno = 1
        TagesUberzeit = 0
        Summ = 0

        If iBeschriftung = 1 Then     'Beschriftung Und Summe Range (1 - 10)
            If CheckKatTrue(ZmNr) Then
                sZSpeicher(1, 1) = sKategorieNamen(ZmNr)
            Else
                sZSpeicher(1, 1) = "- " + sKategorieNamen(ZmNr)
            End If
            For i = 1 To 12
                sZSpeicher(i + 1, 1) = sMonName(i)
            Next
            For i = 1 To 8
                sZSpeicher(1, i + 1) = sUnterKategorieNamen(ZmNr, i)
            Next
            sZSpeicher(1, 10) = "Nicht zugeordnet"
            sZSpeicher(1, 11) = "Total"
        End If

        For Tag = 1 To iMaxTage
            DTagLesen(Tag)
            Dim x = 5
            For i = 0 To 8
                TagesUKategorie(i) = CInt(Val(Mid(DTag.sKatDaten(ZmNr), x, 5)))
                x = x + 5
            Next i

            ' Summ here is the day's total over the nine fields, not a year total.
            Summ = TagesUKategorie(0)
            For i = 1 To 8
                Summ = Summe(Summ, TagesUKategorie(i))
            Next i
            Do
                If Mntno = Val(Mid$(DTag.sDatum, 4, 2)) Then 'gleicher Monat
                    For i = 0 To 8
                        TagesKategorie(i) = Summe(TagesKategorie(i), TagesUKategorie(i))
                    Next i
                    TotMonat = Summe(TotMonat, Summ)
                    Exit Do
                Else 'Neuer Monat,
                    For i = 1 To 8
                        sZSpeicher(Mntno + iBeschriftung, i + iBeschriftung) = ZFormat(TagesKategorie(i))
                    Next i
                    sZSpeicher(Mntno + iBeschriftung, 9 + iBeschriftung) = ZFormat(TagesKategorie(0))
                    sZSpeicher(Mntno + iBeschriftung, 10 + iBeschriftung) = ZFormat(TotMonat)
                    Mntno += CShort(1)
                    TotMonat = 0
                    For i = 0 To 8
                        TagesKategorie(i) = 0
                    Next i
                End If
            Loop
        Next Tag

        For i = 1 To 8
            sZSpeicher(Mntno + iBeschriftung, i + iBeschriftung) = ZFormat(TagesKategorie(i))
        Next i
        sZSpeicher(Mntno + iBeschriftung, 9 + iBeschriftung) = ZFormat(TagesKategorie(0))
        sZSpeicher(Mntno + iBeschriftung, 10 + iBeschriftung) = ZFormat(TotMonat)
        iXSpeicher = 12 + iBeschriftung
        iYSpeicher = 10 + iBeschriftung

        ZmoUkat = 0
        DTagLesen(iTag)
    End Function

    ''' <summary>
    ''' Lays out category Ind's daily work time as a calendar, with one row per month and one column
    ''' per day in the order the days are read.
    ''' </summary>
    Sub ZKaArbeit(ByRef Ind As Short)
        'Kategorie Arbeitszeit
        Dim i As Short
        Dim Tag As Short
        Dim TagArbeit As Integer = 0
        Dim zei As Short
        Dim Spa As Short
        'zeilenbeschriftung 
        zei = 1
        Spa = 1
        If iBeschriftung = 1 Then
            If CheckKatTrue(Ind) Then
                sZSpeicher(1, 1) = sKategorieNamen(Ind)
            Else
                sZSpeicher(1, 1) = "- " + sKategorieNamen(Ind)
            End If
            For i = 1 To 31
                sZSpeicher(i + 1, 1) = "Tag " + Format(i, "00")
            Next
            For i = 1 To 12
                sZSpeicher(1, i + 1) = sMonName(i)
            Next
        End If

        For Tag = 1 To iMaxTage
            DTagLesen(Tag)
            ' Days on or before sStartDatum show 0, because the comparison is strictly greater.
            If CDate(DTag.sDatum) > CDate(sStartDatum) Then
                TagArbeit = CInt(Val((Left(DTag.sKatDaten(Ind), 4))))
            Else
                TagArbeit = (0)
            End If
            ' When the month changes, zei moves to the next row and Spa restarts at 1. For
            ' example, 1 February moves zei to 2 and is written at column 1 + iBeschriftung. A
            ' day's column is its position among the month's read days, so it matches the day of
            ' the month only when every day is present.
            Do
                If Val(Mid$(DTag.sDatum, 4, 2)) = zei Then
                    sZSpeicher(Spa + iBeschriftung, zei + iBeschriftung) = ZFormat(TagArbeit)
                    Spa = CShort(Spa + 1)
                    Exit Do
                End If

                zei = CShort(zei + 1)
                Spa = 1
            Loop
        Next Tag
        ' The extent is 31 day columns by 12 month rows, whatever the actual month lengths.
        iXSpeicher = 31 + iBeschriftung
        iYSpeicher = 12 + iBeschriftung
        DTagLesen(iTag)
    End Sub

End Module
End Namespace
