' Shared helpers for a time-tracking application that store times as integers in HHMM form, check
' a licence code, and read and write two plain-text settings files in fixed line order.
' Zeiterfassung.con holds the paths, year, licence, zoom and window position, and its ninth line
' repeats several of these so ZeitConfigLesen can spot a damaged file and fall back to
' ZeiterfassungBakfileLesen. ZEinstellungen.zef holds category names, weekday target times and
' start values; ZEinstellungenPrufen creates it, and ZEinstellungenLesen and
' ZEinstellungenSpeichern must keep its line order. The file routines stop
' Ubersicht.ubersichtTimer while they work and start it again afterwards.
Imports System.IO
Namespace WindowsApplication1
Partial Module Prozeduren
    ''' <summary>
    ''' Adds two times given as HHMM integers. Each is turned into minutes, added, and split back
    ''' into hours and minutes. Example: 130 and 145 give 90 and 105 minutes, z = 195, then 3 hours
    ''' and 15 minutes, so the result is 315.
    ''' </summary>
    Public Function Summe(ByRef a As Integer, ByRef b As Integer) As Integer
        Dim c, d As Single
        Dim z As Integer
        c = a / 100
        d = b / 100
        ' The fractional part times 100 gives the minutes. Single precision can leave a tiny
        ' error, which the Integer assignment below removes by rounding.
        c = Fix(c) * 60 + (c - Fix(c)) * 100
        d = Fix(d) * 60 + (d - Fix(d)) * 100
        z = c + d
        c = Fix(z / 60)
        d = z - c * 60
        Summe = 100 * c + d
    End Function
    ''' <summary>
    ''' Returns 0 when no licence code is set, 1 when it matches the value derived from its name
    ''' part, and 2 otherwise; sLizenzName is set to "Testphase" for every result of 2 except the
    ''' one where no "-" is found.
    ''' </summary>
    Public Function LizPrufen() As Integer
        Dim Bakstring1 As String
        Dim bakstring2 As String = Nothing
        Dim i As String = Nothing
        Dim Akt1 As String
        Dim LaufVar1, LaufVar2 As Short
        Dim LaufVarOuter As Short
        If Len(Config.sLizenzCode) = 0 Then ' nicht vorhanden
            LizPrufen = 0
            Exit Function
        End If
        LaufVar1 = InStr(Config.sLizenzCode, "-") 'finden
        If LaufVar1 = 0 Then       'nicht gefunden
            LizPrufen = 2
            Exit Function
        End If
        ' The text before the first "-" is the licence name, kept with its original case for
        ' display.
        Akt1 = Mid(Config.sLizenzCode, 1, LaufVar1 - 1)
        'Lizenzname herausholen
        sLizenzName = Akt1
        Akt1 = LCase(Akt1)
        ' entferne evtl. Anzahl
        LaufVar1 = InStr(Akt1, " ")
        ' The name must contain a space. Only the first space is removed before the check value is
        ' built.
        If LaufVar1 = 0 Then
            LizPrufen = 2
            sLizenzName = "Testphase"
            Exit Function
        End If
        Akt1 = Mid$(Akt1, 1, LaufVar1 - 1) + Mid$(Akt1, LaufVar1 + 1, Len(Akt1) - LaufVar1)
        ' After the space is removed, the name needs at least five characters. Otherwise the Mid
        ' start position in the loop falls below 1 on the last pass.
        LaufVar2 = Len(Akt1)
        LaufVarOuter = 1
        ' Four passes each append "-", one character from the front part of the name and a number
        ' built from a character near its end plus the name length.
        Do
            'verschlüsseln
            bakstring2 = Trim(Str(2 * Asc(Mid(Akt1, LaufVar2 - LaufVarOuter, 1)) + LaufVar2))
            If LaufVarOuter = 2 Then
                Bakstring1 = Mid(Akt1, 2, 1)
            Else
                Bakstring1 = Mid(Akt1, LaufVarOuter + 2, 1)
            End If
            i = i + "-" + Bakstring1 + bakstring2
            LaufVarOuter = LaufVarOuter + 1
        Loop While LaufVarOuter <= 4
        ' The last 20 characters of the code are compared as written and in lower case, so an
        ' upper-case suffix still matches.
        If Right(Config.sLizenzCode, 20) = i Or LCase(Right(Config.sLizenzCode, 20)) = i Then
            LizPrufen = 1
        Else
            LizPrufen = 2
            sLizenzName = "Testphase"
        End If
    End Function

    ''' <summary>
    ''' bStartCode becomes True when the system directory or Zeiterfassung.con is missing;
    ''' ZeitConfigSpeichern writes nothing while it is True.
    ''' </summary>
    Public Sub ZeitConfigPrufen()
        'prüft Config-Datei
        If My.Computer.FileSystem.DirectoryExists(sZeitSysDirectory) = False Then
            bStartCode = True
        Else
            If My.Computer.FileSystem.FileExists(sZeitSysDirectory & "\Zeiterfassung.con") = True Then
                bStartCode = False
            Else
                bStartCode = True
            End If
        End If
    End Sub
    ''' <summary>
    ''' Writes a default Zeiterfassung.con with the data and backup folders under sLaufwerk and the
    ''' current year. It then writes the backup file straight away so both files start out equal.
    ''' </summary>
    Public Sub ZeitConfigAnlegen()
        Ubersicht.ubersichtTimer.Stop()
        If My.Computer.FileSystem.DirectoryExists(sZeitSysDirectory) = False Then
            My.Computer.FileSystem.CreateDirectory(sZeitSysDirectory)
        End If
        Config.sDatenDir = sLaufwerk & "\Daten\Zeiterfassung"
        Config.sBackupDir = sLaufwerk & "\Daten\Backup"
        Config.sZeitVerg = ""
        Config.sDatenJahr = Format(dDatum.Date.Year, "0000")
        Config.sLizenzCode = ""
        Config.sFormZoom = "100"
        Config.sFormPosition = "0000000000"
        Config.sStopZeitSpeicher = ""

        Dim ConfigFile As StreamWriter
        ConfigFile = My.Computer.FileSystem.OpenTextFileWriter(sZeitSysDirectory & "\Zeiterfassung.con", False)
        ConfigFile.WriteLine(Config.sDatenDir)
        ConfigFile.WriteLine(Config.sBackupDir)
        ConfigFile.WriteLine(Config.sZeitVerg)
        ConfigFile.WriteLine(Config.sDatenJahr)
        ConfigFile.WriteLine(Config.sLizenzCode)
        ConfigFile.WriteLine(Config.sFormZoom)
        ConfigFile.WriteLine(Config.sFormPosition)
        ConfigFile.WriteLine(Config.sStopZeitSpeicher)
        ' The ninth line is the check line: one contrast character, here "0", followed by the
        ' concatenation of the checked fields. sZeitVerg and sStopZeitSpeicher are not part of it.
        ConfigFile.WriteLine("0" & Config.sDatenDir & Config.sBackupDir & Config.sDatenJahr & Config.sLizenzCode & Config.sFormZoom & Config.sFormPosition)
        ConfigFile.Close()
        ' Zeiterfassung.bak sofort schreiben
        ZeiterfassungBakfileSchreiben()
        Ubersicht.ubersichtTimer.Start()
    End Sub
    Public Sub ZeitConfigLesen()
        Dim ConfigFile As StreamReader
        Ubersicht.ubersichtTimer.Stop()
        ConfigFile = My.Computer.FileSystem.OpenTextFileReader(sZeitSysDirectory & "\Zeiterfassung.con")
        Config.sDatenDir = ConfigFile.ReadLine
        Config.sBackupDir = ConfigFile.ReadLine
        Config.sZeitVerg = ConfigFile.ReadLine
        Config.sDatenJahr = ConfigFile.ReadLine
        Config.sLizenzCode = ConfigFile.ReadLine
        Config.sFormZoom = ConfigFile.ReadLine
        Config.sFormPosition = ConfigFile.ReadLine
        Config.sStopZeitSpeicher = ConfigFile.ReadLine
        ' The ninth line carries the contrast flag as its first character and the check text after
        ' it.
        Config.sKontrastVerify = ConfigFile.ReadLine
        ConfigFile.Close()
        Config.sKontrast = Left(Config.sKontrastVerify, 1)
        ' Prüfung
        If Len(Config.sKontrastVerify) > 1 Then
            If Config.sKontrastVerify <> Config.sKontrast & Config.sDatenDir & Config.sBackupDir & Config.sDatenJahr & Config.sLizenzCode & Config.sFormZoom & Config.sFormPosition Then
                ZeiterfassungBakfileLesen()
            End If
        End If
        If Len(Config.sDatenJahr) <> 4 Then
            ZeiterfassungBakfileLesen()
        End If
        If Len(Config.sFormPosition) <> 10 Then
            ZeiterfassungBakfileLesen()
        End If
        ' Val gives 0 for an empty or non-numeric zoom, so a missing zoom value also triggers a
        ' reload from the backup file.
        If Val(Config.sFormZoom) < 80 Or Val(Config.sFormZoom) > 160 Then
            ZeiterfassungBakfileLesen()
        End If
        ' Computed after any reload, so a zoom of "120" gives a factor of 1.2.
        sZoomFaktor = Val(Config.sFormZoom) / 100
        Ubersicht.ubersichtTimer.Start()
    End Sub
    Public Sub ZeitConfigSpeichern()
        ' Eine Zeiterfassungs.con Datei speichern, wenn nicht Startmodus
        If bStartCode = False Then
            Dim ConfigFile As StreamWriter
            Ubersicht.ubersichtTimer.Stop()
            ConfigFile = My.Computer.FileSystem.OpenTextFileWriter(sZeitSysDirectory & "\Zeiterfassung.con", False)
            ConfigFile.WriteLine(Config.sDatenDir)
            ConfigFile.WriteLine(Config.sBackupDir)
            ConfigFile.WriteLine(Config.sZeitVerg)
            ConfigFile.WriteLine(Config.sDatenJahr)
            ConfigFile.WriteLine(Config.sLizenzCode)
            ConfigFile.WriteLine(Config.sFormZoom)
            ConfigFile.WriteLine(Config.sFormPosition)
            ConfigFile.WriteLine(Config.sStopZeitSpeicher)
            ' The check line is built the same way as in ZeitConfigAnlegen, so ZeitConfigLesen
            ' accepts the file on the next start.
            ConfigFile.WriteLine(Config.sKontrast & Config.sDatenDir & Config.sBackupDir & Config.sDatenJahr & Config.sLizenzCode & Config.sFormZoom & Config.sFormPosition)
            ConfigFile.Close()
            Ubersicht.ubersichtTimer.Start()
        End If
    End Sub
    ''' <summary>
    ''' Str puts a leading space before non-negative numbers, and Right keeps only the last Stellen
    ''' characters. For example 42 with 5 places gives "   42", and longer values lose their leading
    ''' digits.
    ''' </summary>
    Public Function FormString(ByRef Wert As Integer, ByRef Stellen As Integer) As String
        'Macht einen String aus Wert und fügt Leerzeichen davor
        FormString = Right("      " & Str(Wert), Stellen)
    End Function
    ''' <summary>
    ''' For example, 830 gives "8:30", 1245 gives "12:45" and 5 gives "0:05".
    ''' </summary>
    Public Function AnzeigeFormat(ByRef Wert As Integer) As String
        'macht aus einem integerwert eine Zeitangabe
        AnzeigeFormat = Format(Wert, "###0:00")
    End Function
    ''' <summary>
    ''' Reverses AnzeigeFormat. "8:30" gives 830, "8:3" is padded to 830, and "8:" to 800. Input
    ''' with more than two digits after the colon matches none of the cases and returns 0.
    ''' </summary>
    Public Function AnzeigeVal(ByRef Eingabe As String) As Integer
        'macht aus einer ZeitAnzeige einen integerwert
        Dim Akt As Integer
        Dim dummy As Integer
        dummy = InStr(Eingabe, ":")
        If dummy > 0 Then
            If Len(Eingabe) - 2 = dummy Then
                Akt = Val(Left(Eingabe, dummy - 1) + Mid(Eingabe, dummy + 1))
            End If
            If Len(Eingabe) - 1 = dummy Then
                Akt = Val(Left(Eingabe, dummy - 1) + Mid(Eingabe, dummy + 1) + "0")
            End If
            If Len(Eingabe) = dummy Then
                Akt = Val(Left(Eingabe, dummy - 1) + Mid(Eingabe, dummy + 1) + "00")
            End If
        Else
            ' Without a colon the input counts as decimal hours scaled by 100, so "8.5" becomes
            ' 850 and not 830. Val stops at a comma, so "8,5" gives 800.
            Akt = CInt(Val(Eingabe) * 100)
        End If
        AnzeigeVal = Akt
    End Function
    Public Sub ZEinstellungenPrufen()
        Dim archiv As StreamWriter
        Dim i, j, k As Short
        i = 0
        j = 0
        k = 0
        'prüft ZEinstellungen.zef
        Ubersicht.ubersichtTimer.Stop()
        If My.Computer.FileSystem.DirectoryExists(sPfadDaten) = False Then
            My.Computer.FileSystem.CreateDirectory(sPfadDaten)
        End If
        ' The file is created only when missing, and a new data year is created only in that case.
        If My.Computer.FileSystem.FileExists(sPfadDaten & "\ZEinstellungen.zef") = False Then
            'anlegen
            archiv = My.Computer.FileSystem.OpenTextFileWriter(sPfadDaten & "\ZEinstellungen.zef", False)
            ' 11 blocks of one category name plus 8 subcategory names, 7 weekday target
            ' times, then the active flags, start date and start overtime: 109 lines. The layout
            ' must match ZEinstellungenLesen and ZEinstellungenSpeichern.
            For i = 1 To 11
                archiv.WriteLine("")
                For k = 1 To 8
                    archiv.WriteLine("")
                Next k
            Next i

            For j = 1 To 7
                ' Each weekday target starts as "0000", which shows as 0:00.
                archiv.WriteLine("0000")
            Next j
            archiv.WriteLine(sPassivKonten)
            archiv.WriteLine(sStartDatum)
            archiv.WriteLine(sStartUberzeit)
            archiv.Close()
            'neues Jahr anlegen
            JahresDatenAnlegen()
        End If
        Ubersicht.ubersichtTimer.Start()

    End Sub

    ''' <summary>
    ''' Reads the settings file from ZEPfad in the line order written by ZEinstellungenPrufen and
    ''' ZEinstellungenSpeichern.
    ''' </summary>
    Public Sub ZEinstellungenLesen(ByVal ZEPfad As String)
        Dim archiv As StreamReader
        Dim i, j, k As Short
        i = 0
        j = 0
        k = 0
        Ubersicht.ubersichtTimer.Stop()
        Try
            archiv = My.Computer.FileSystem.OpenTextFileReader(ZEPfad & "\ZEinstellungen.zef")
            For i = 1 To 11
                sKategorieNamen(i) = archiv.ReadLine
                For k = 1 To 8
                    sUnterKategorieNamen(i, k) = archiv.ReadLine
                Next k
            Next i

            For j = 1 To 7
                sTagSollZeit(j) = archiv.ReadLine
            Next j
            ' WochenTag uses 7 for Sunday, and .NET's DayOfWeek uses 0. Copying the Sunday value
            ' to index 0 lets both numberings find it.
            sTagSollZeit(0) = sTagSollZeit(7)
            ' KatAnzahl runs only after all category names have been read.
            iKatAnzahl = KatAnzahl()
            sPassivKonten = archiv.ReadLine
            sStartDatum = archiv.ReadLine
            sStartUberzeit = archiv.ReadLine
            archiv.Close()

        Catch ex As Exception
            ' The fallback runs when a different folder was requested or the default file is
            ' missing. It makes sure the default file exists and reads it again. The retry uses
            ' sPfadDaten, and that file then exists, so a second failure does not recurse again.
            If ZEPfad <> sPfadDaten Or My.Computer.FileSystem.FileExists(sPfadDaten & "\ZEinstellungen.zef") = False Then
                ZEinstellungenPrufen()
                ZEinstellungenLesen(sPfadDaten)
            End If
        End Try
        Ubersicht.ubersichtTimer.Start()
    End Sub
    Public Sub ZEinstellungenSpeichern()
        Dim archiv As StreamWriter
        Dim i, j, k As Short
        i = 0
        j = 0
        k = 0
        Ubersicht.ubersichtTimer.Stop()
        If My.Computer.FileSystem.DirectoryExists(sPfadDaten) = False Then
            My.Computer.FileSystem.CreateDirectory(sPfadDaten)
        End If
        ' Overwrites the whole file. The line order must match ZEinstellungenLesen.
        archiv = My.Computer.FileSystem.OpenTextFileWriter(sPfadDaten & "\ZEinstellungen.zef", False)
        For i = 1 To 11
            archiv.WriteLine(sKategorieNamen(i))
            For k = 1 To 8
                archiv.WriteLine(sUnterKategorieNamen(i, k))
            Next k
        Next i

        For j = 1 To 7
            archiv.WriteLine(sTagSollZeit(j))
        Next j
        archiv.WriteLine(sPassivKonten)
        archiv.WriteLine(sStartDatum)
        archiv.WriteLine(sStartUberzeit)

        archiv.Close()
        Ubersicht.ubersichtTimer.Start()
    End Sub
    ''' <summary>
    ''' Weeks start on Monday, and week 1 is the first week with at least four days in the new year.
    ''' A 1 January that falls on a Friday therefore belongs to the last week of the previous year.
    ''' </summary>
    Public Function KalenderWoche(ByVal Datum As System.DateTime) As Integer
        Return System.Globalization.CultureInfo.InvariantCulture.Calendar.GetWeekOfYear(Datum, System.Globalization.CalendarWeekRule.FirstFourDayWeek, System.DayOfWeek.Monday)
    End Function
    Public Function WochenTag(ByVal Datum As System.DateTime) As Integer
        Dim DatumTagNummer As Integer
        DatumTagNummer = CInt(System.Globalization.CultureInfo.InvariantCulture.Calendar.GetDayOfWeek(Datum))
        ' Maps .NET's Sunday value of 0 to 7, so Monday is 1 and Sunday is 7.
        If DatumTagNummer = 0 Then DatumTagNummer = 7
        Return DatumTagNummer
    End Function
    ''' <summary>
    ''' Sets all eleven category boxes to black, then colours the one at iIndex blue. An index
    ''' outside 1 to 11 leaves all of them black.
    ''' </summary>
    Public Sub EinstellungenEingabeFarbe(ByRef iIndex As Integer)
        Einstellungen.einstellungenKatEingabe_1.ForeColor = Color.Black
        Einstellungen.einstellungenKatEingabe_2.ForeColor = Color.Black
        Einstellungen.einstellungenKatEingabe_3.ForeColor = Color.Black
        Einstellungen.einstellungenKatEingabe_4.ForeColor = Color.Black
        Einstellungen.einstellungenKatEingabe_5.ForeColor = Color.Black
        Einstellungen.einstellungenKatEingabe_6.ForeColor = Color.Black
        Einstellungen.einstellungenKatEingabe_7.ForeColor = Color.Black
        Einstellungen.einstellungenKatEingabe_8.ForeColor = Color.Black
        Einstellungen.einstellungenKatEingabe_9.ForeColor = Color.Black
        Einstellungen.einstellungenKatEingabe_10.ForeColor = Color.Black
        Einstellungen.einstellungenKatEingabe_11.ForeColor = Color.Black

        Select Case iIndex

            Case = 1
                Einstellungen.einstellungenKatEingabe_1.ForeColor = Color.Blue
            Case = 2
                Einstellungen.einstellungenKatEingabe_2.ForeColor = Color.Blue
            Case = 3
                Einstellungen.einstellungenKatEingabe_3.ForeColor = Color.Blue
            Case = 4
                Einstellungen.einstellungenKatEingabe_4.ForeColor = Color.Blue
            Case = 5
                Einstellungen.einstellungenKatEingabe_5.ForeColor = Color.Blue
            Case = 6
                Einstellungen.einstellungenKatEingabe_6.ForeColor = Color.Blue
            Case = 7
                Einstellungen.einstellungenKatEingabe_7.ForeColor = Color.Blue
            Case = 8
                Einstellungen.einstellungenKatEingabe_8.ForeColor = Color.Blue
            Case = 9
                Einstellungen.einstellungenKatEingabe_9.ForeColor = Color.Blue
            Case = 10
                Einstellungen.einstellungenKatEingabe_10.ForeColor = Color.Blue
            Case = 11
                Einstellungen.einstellungenKatEingabe_11.ForeColor = Color.Blue
        End Select

    End Sub
    ''' <summary>
    ''' Copies the eight subcategory boxes into the row for the current iHKIndex. It must run before
    ''' iHKIndex changes, or the edits land in the newly selected category.
    ''' </summary>
    Public Sub UKatnamenEingabeArraySchreiben()
        sUnterKategorieNamen(iHKIndex, 1) = Einstellungen.einstellungenUKatEingabe_1.Text
        sUnterKategorieNamen(iHKIndex, 2) = Einstellungen.einstellungenUKatEingabe_2.Text
        sUnterKategorieNamen(iHKIndex, 3) = Einstellungen.einstellungenUKatEingabe_3.Text
        sUnterKategorieNamen(iHKIndex, 4) = Einstellungen.einstellungenUKatEingabe_4.Text
        sUnterKategorieNamen(iHKIndex, 5) = Einstellungen.einstellungenUKatEingabe_5.Text
        sUnterKategorieNamen(iHKIndex, 6) = Einstellungen.einstellungenUKatEingabe_6.Text
        sUnterKategorieNamen(iHKIndex, 7) = Einstellungen.einstellungenUKatEingabe_7.Text
        sUnterKategorieNamen(iHKIndex, 8) = Einstellungen.einstellungenUKatEingabe_8.Text
    End Sub

    Public Sub EinstellungenHKatAnzeigen()
        Einstellungen.einstellungenKatEingabe_1.Text = sKategorieNamen(1)
        Einstellungen.einstellungenKatEingabe_2.Text = sKategorieNamen(2)
        Einstellungen.einstellungenKatEingabe_3.Text = sKategorieNamen(3)
        Einstellungen.einstellungenKatEingabe_4.Text = sKategorieNamen(4)
        Einstellungen.einstellungenKatEingabe_5.Text = sKategorieNamen(5)
        Einstellungen.einstellungenKatEingabe_6.Text = sKategorieNamen(6)
        Einstellungen.einstellungenKatEingabe_7.Text = sKategorieNamen(7)
        Einstellungen.einstellungenKatEingabe_8.Text = sKategorieNamen(8)
        Einstellungen.einstellungenKatEingabe_9.Text = sKategorieNamen(9)
        Einstellungen.einstellungenKatEingabe_10.Text = sKategorieNamen(10)
        Einstellungen.einstellungenKatEingabe_11.Text = sKategorieNamen(11)
    End Sub
    ''' <summary>
    ''' Fills the category name and its eight subcategory boxes from the row chosen by iHKIndex, the
    ''' reverse of UKatnamenEingabeArraySchreiben.
    ''' </summary>
    Public Sub EinstellungenUKatAnzeigen()
        Einstellungen.einstellungenKatName.Text = sKategorieNamen(iHKIndex)
        Einstellungen.einstellungenUKatEingabe_1.Text = sUnterKategorieNamen(iHKIndex, 1)
        Einstellungen.einstellungenUKatEingabe_2.Text = sUnterKategorieNamen(iHKIndex, 2)
        Einstellungen.einstellungenUKatEingabe_3.Text = sUnterKategorieNamen(iHKIndex, 3)
        Einstellungen.einstellungenUKatEingabe_4.Text = sUnterKategorieNamen(iHKIndex, 4)
        Einstellungen.einstellungenUKatEingabe_5.Text = sUnterKategorieNamen(iHKIndex, 5)
        Einstellungen.einstellungenUKatEingabe_6.Text = sUnterKategorieNamen(iHKIndex, 6)
        Einstellungen.einstellungenUKatEingabe_7.Text = sUnterKategorieNamen(iHKIndex, 7)
        Einstellungen.einstellungenUKatEingabe_8.Text = sUnterKategorieNamen(iHKIndex, 8)
    End Sub
    Public Sub EinstellungenSollzeitenAnzeigen()
        ' Stored targets are HHMM strings, so "0830" becomes 830 and shows as "8:30".
        Einstellungen.einstellungenStdEingabe_1.Text = AnzeigeFormat(Val(sTagSollZeit(1)))
        Einstellungen.einstellungenStdEingabe_2.Text = AnzeigeFormat(Val(sTagSollZeit(2)))
        Einstellungen.einstellungenStdEingabe_3.Text = AnzeigeFormat(Val(sTagSollZeit(3)))
        Einstellungen.einstellungenStdEingabe_4.Text = AnzeigeFormat(Val(sTagSollZeit(4)))
        Einstellungen.einstellungenStdEingabe_5.Text = AnzeigeFormat(Val(sTagSollZeit(5)))
        Einstellungen.einstellungenStdEingabe_6.Text = AnzeigeFormat(Val(sTagSollZeit(6)))
        Einstellungen.einstellungenStdEingabe_7.Text = AnzeigeFormat(Val(sTagSollZeit(7)))
        ' Runs after all seven boxes are filled, so the weekly total is computed from the values
        ' just shown.
        Call WochenArbeitszeitRechnen()
    End Sub
End Module
End Namespace
