' This module keeps a 12-character flag string, sPassivKonten, matched to eleven category
' checkboxes on the settings form, and uses it to decide which categories count toward a day's
' hours. JahresDatenAnlegen builds a new record for every day of the year and sets its target time
' and a few fixed holidays. JahresDatenUpdaten reloads each day, recomputes its flag and totals
' from the enabled categories, and writes it back. DatenUbersichtSchreiben copies overview textbox
' values into fixed-width fields of one category string of DTag. Both year loops stop the overview
' timer while they run and restart it afterwards.
Namespace WindowsApplication1
Partial Module Prozeduren
    ''' <summary>
    ''' Checkbox k is driven by character k+1 of sPassivKonten, and character 1 is never read here;
    ''' for example "101000000000" checks only box 2.
    ''' </summary>
    Public Sub CheckKatSetzen()
        'Checkboxen setzen
        Einstellungen.einstellungenCheckKat_1.Checked = False
        Einstellungen.einstellungenCheckKat_2.Checked = False
        Einstellungen.einstellungenCheckKat_3.Checked = False
        Einstellungen.einstellungenCheckKat_4.Checked = False
        Einstellungen.einstellungenCheckKat_5.Checked = False
        Einstellungen.einstellungenCheckKat_6.Checked = False
        Einstellungen.einstellungenCheckKat_7.Checked = False
        Einstellungen.einstellungenCheckKat_8.Checked = False
        Einstellungen.einstellungenCheckKat_9.Checked = False
        Einstellungen.einstellungenCheckKat_10.Checked = False
        Einstellungen.einstellungenCheckKat_11.Checked = False
        If Mid(sPassivKonten, 2, 1) = "1" Then
            Einstellungen.einstellungenCheckKat_1.Checked = True
        End If
        If Mid(sPassivKonten, 3, 1) = "1" Then
            Einstellungen.einstellungenCheckKat_2.Checked = True
        End If
        If Mid(sPassivKonten, 4, 1) = "1" Then
            Einstellungen.einstellungenCheckKat_3.Checked = True
        End If
        If Mid(sPassivKonten, 5, 1) = "1" Then
            Einstellungen.einstellungenCheckKat_4.Checked = True
        End If
        If Mid(sPassivKonten, 6, 1) = "1" Then
            Einstellungen.einstellungenCheckKat_5.Checked = True
        End If
        If Mid(sPassivKonten, 7, 1) = "1" Then
            Einstellungen.einstellungenCheckKat_6.Checked = True
        End If
        If Mid(sPassivKonten, 8, 1) = "1" Then
            Einstellungen.einstellungenCheckKat_7.Checked = True
        End If
        If Mid(sPassivKonten, 9, 1) = "1" Then
            Einstellungen.einstellungenCheckKat_8.Checked = True
        End If
        If Mid(sPassivKonten, 10, 1) = "1" Then
            Einstellungen.einstellungenCheckKat_9.Checked = True
        End If
        If Mid(sPassivKonten, 11, 1) = "1" Then
            Einstellungen.einstellungenCheckKat_10.Checked = True
        End If
        If Mid(sPassivKonten, 12, 1) = "1" Then
            Einstellungen.einstellungenCheckKat_11.Checked = True
        End If
    End Sub

    Public Sub CheckKatLesen()
        ' The string is rebuilt from scratch with a fixed leading "1" and eleven zeros; the Mid
        ' statements below overwrite single characters in place and keep the length at 12.
        sPassivKonten = "100000000000"
        If Einstellungen.einstellungenCheckKat_1.Checked Then
            Mid(sPassivKonten, 2, 1) = "1"
        End If
        If Einstellungen.einstellungenCheckKat_2.Checked Then
            Mid(sPassivKonten, 3, 1) = "1"
        End If
        If Einstellungen.einstellungenCheckKat_3.Checked Then
            Mid(sPassivKonten, 4, 1) = "1"
        End If
        If Einstellungen.einstellungenCheckKat_4.Checked Then
            Mid(sPassivKonten, 5, 1) = "1"
        End If
        If Einstellungen.einstellungenCheckKat_5.Checked Then
            Mid(sPassivKonten, 6, 1) = "1"
        End If
        If Einstellungen.einstellungenCheckKat_6.Checked Then
            Mid(sPassivKonten, 7, 1) = "1"
        End If
        If Einstellungen.einstellungenCheckKat_7.Checked Then
            Mid(sPassivKonten, 8, 1) = "1"
        End If
        If Einstellungen.einstellungenCheckKat_8.Checked Then
            Mid(sPassivKonten, 9, 1) = "1"
        End If
        If Einstellungen.einstellungenCheckKat_9.Checked Then
            Mid(sPassivKonten, 10, 1) = "1"
        End If
        If Einstellungen.einstellungenCheckKat_10.Checked Then
            Mid(sPassivKonten, 11, 1) = "1"
        End If
        If Einstellungen.einstellungenCheckKat_11.Checked Then
            Mid(sPassivKonten, 12, 1) = "1"
        End If
    End Sub

  ''' <summary>
  ''' Uses the same offset as the checkbox code, so Wert k tests character k+1; Wert 0 reads the
  ''' leading character, which CheckKatLesen always sets to "1", and a position past the end of the
  ''' string gives False.
  ''' </summary>
  Public Function CheckKatTrue(ByVal Wert As Integer) As Boolean
    CheckKatTrue = False
    If Mid(sPassivKonten, Wert + 1, 1) = "1" Then
      CheckKatTrue = True
    End If
  End Function

  Public Sub JahresDatenAnlegen()
    Dim aktDat As Date
        Dim iTag As Integer = 0
        Dim iWeiterZaehler As Integer = 0
        Dim iMonat As Integer = 1
        Dim iCount As Integer
    Dim sTagesSoll As String = Nothing

    Ubersicht.ubersichtTimer.Stop()

    ' iTag is the day of the year, iMonat the month and iWeiterZaehler the day within the month.
    ' When the counter passes a month's length, the month moves on and the counter resets to 1.
    ' The checks run in month order, so a rollover is caught in the same pass. Example: at iTag 32
    ' the counter reaches 32 in month 1 and becomes day 1 of month 2, giving "01.02.".
    For iTag = 1 To iMaxTage Step 1
      DTag.sFreierTag = ""
      iWeiterZaehler += 1

      If iMonat = 1 Then
        If iWeiterZaehler = 32 Then
          iMonat = 2
          iWeiterZaehler = 1
        End If
      End If

      If iMonat = 2 Then
        ' February's length depends on iMaxTage: 365 gives 28 days and 366 gives 29. With any
        ' other value, the loop never leaves February.
        If iMaxTage = 365 Then
          If iWeiterZaehler = 29 Then
            iMonat = 3
            iWeiterZaehler = 1
          End If
        End If
        If iMaxTage = 366 Then
          If iWeiterZaehler = 30 Then
            iMonat = 3
            iWeiterZaehler = 1
          End If
        End If
      End If

      If iMonat = 3 Then
        If iWeiterZaehler = 32 Then
          iMonat = 4
          iWeiterZaehler = 1
        End If
      End If

      If iMonat = 4 Then
        If iWeiterZaehler = 31 Then
          iMonat = 5
          iWeiterZaehler = 1
        End If
      End If

      If iMonat = 5 Then
        If iWeiterZaehler = 32 Then
          iMonat = 6
          iWeiterZaehler = 1
        End If
      End If

      If iMonat = 6 Then
        If iWeiterZaehler = 31 Then
          iMonat = 7
          iWeiterZaehler = 1
        End If
      End If

      If iMonat = 7 Then
        If iWeiterZaehler = 32 Then
          iMonat = 8
          iWeiterZaehler = 1
        End If
      End If

      If iMonat = 8 Then
        If iWeiterZaehler = 32 Then
          iMonat = 9
          iWeiterZaehler = 1
        End If
      End If

      If iMonat = 9 Then
        If iWeiterZaehler = 31 Then
          iMonat = 10
          iWeiterZaehler = 1
        End If
      End If

      If iMonat = 10 Then
        If iWeiterZaehler = 32 Then
          iMonat = 11
          iWeiterZaehler = 1
        End If
      End If

      If iMonat = 11 Then
        If iWeiterZaehler = 31 Then
          iMonat = 12
          iWeiterZaehler = 1
        End If
      End If

      DTag.sDatum = Format(iWeiterZaehler, "00") & "." & Format(iMonat, "00") & "." & CStr(dDatum.Year)

      ' The implicit conversion parses the dd.MM.yyyy text with the current culture's date rules.
      aktDat = DTag.sDatum
      ' sTagSollZeit is indexed by DayOfWeek, which runs from 0 for Sunday to 6 for Saturday.
      sTagesSoll = sTagSollZeit(aktDat.DayOfWeek)
      ' Pads a bare "0" or an unset target to four digits, so the target is always four digits
      ' followed by one flag letter.
      If Val(sTagesSoll) = 0 Then sTagesSoll = "0000"

      ' Days on or after the start date's day of the year get flag "V", and earlier days get "L";
      ' for example, a start on 15 February (day 46) leaves days 1 to 45 as "L".
      If CDate(sStartDatum).DayOfYear <= iTag Then
        DTag.sTagesSollzeit = sTagesSoll & "V"
      Else
        DTag.sTagesSollzeit = sTagesSoll & "L"
      End If

      ' The result is a two-digit calendar week followed by the weekday as one digit, 0 to 6.
      DTag.sWocheTag = Format(KalenderWoche(aktDat), "00") & Format(aktDat.DayOfWeek, "d") 'Wochentage von 0 bis 6 durchsortiert

      ' The date was built from dDatum.Year but is compared with sJahr, so holidays match only
      ' when both hold the same year. A holiday's target becomes "0000S", and JahresDatenUpdaten
      ' keeps the S flag from the start date onward.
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

      ' The first five characters hold the hours worked, which are zero for a new day. The next
      ' five hold the balance from Summe(0, -target). Val stops at the flag letter, so "0830V"
      ' gives 830.
      DTag.sTotalTagesUberzeit = "00000" & StringFormat5(Summe(0, (0 - Val(DTag.sTagesSollzeit))))

      ' Each of the twelve category strings is reset to 49 zeros: a 4-digit time plus nine
      ' 5-character fields, the same layout that DatenUbersichtSchreiben writes.
      For iCount = 0 To 11 Step 1
        DTag.sKatDaten(iCount) = "0000000000000000000000000000000000000000000000000"
      Next

      DTag.sTagesNotizen = ""

      ' The finished record is handed to DTagSpeichern under its day-of-year index.
      DTagSpeichern(iTag, False)
    Next

    Ubersicht.ubersichtTimer.Start()

  End Sub

  Public Sub JahresDatenUpdaten()
    Dim tempDat As Date
    Dim iTag As Integer = 0
    Dim iCount As Integer = 0
    Dim iStdGes As Integer = 0
    Dim sTagesSoll As String = Nothing
    Dim sZeitString As String = Nothing

    ' The maximum of 367 stays above the largest value set in the loop, which is iMaxTage (at most
    ' 366 in a normal year).
    Einstellungen.einstellungenProgressBar.Maximum = 367

    Ubersicht.ubersichtTimer.Stop()
    For iTag = 1 To iMaxTage Step 1
      iStdGes = 0
      Einstellungen.einstellungenProgressBar.Value = iTag

      DTagLesen(iTag)
      tempDat = DTag.sDatum
      sTagesSoll = sTagSollZeit(tempDat.DayOfWeek)
      ' Only an exact "0" is padded to "0000" here.
      If sTagesSoll = "0" Then sTagesSoll = "0000"

      ' The start date comes from the picker. Days before it become "L" unconditionally, even over
      ' a holiday's "S"; from the start date on, an "S" is kept and every other flag becomes "V".
      If Einstellungen.einstellungenStartDatumPicker.Value.DayOfYear > iTag Then DTag.sTagesSollzeit = sTagesSoll & "L"

      If Einstellungen.einstellungenStartDatumPicker.Value.DayOfYear <= iTag Then
        If Not Right(DTag.sTagesSollzeit, 1) = "S" Then DTag.sTagesSollzeit = sTagesSoll & "V"
      End If

      ' Category 0 always counts. Categories 1 to 11 count only when CheckKatTrue enables them.
      ' Each adds the 4-digit time at the front of its string.
      For iCount = 0 To 11 Step 1
        If iCount = 0 Then
          iStdGes = Summe(iStdGes, Val(Left(DTag.sKatDaten(iCount), 4)))
        Else
          If CheckKatTrue(iCount) Then
            iStdGes = Summe(iStdGes, Val(Left(DTag.sKatDaten(iCount), 4)))
          End If
        End If
      Next

      ' The worked total is followed by the balance from Summe(worked, -target); for example, 900
      ' worked against "0830V" gives Summe(900, -830).
      DTag.sTotalTagesUberzeit = StringFormat5(iStdGes)
      DTag.sTotalTagesUberzeit &= StringFormat5(Summe(iStdGes, (0 - Val(DTag.sTagesSollzeit))))
      ' Category 0's time is copied into its first 5-character overtime field.
      Mid(DTag.sKatDaten(0), 5, 5) = StringFormat5(Val(Left(DTag.sKatDaten(0), 4)))     'Die DTag.sKatDaten(11) entsprechen den Zeilen 1-11 von oben, das erste ist also null

      DTagSpeichern(iTag, False)
    Next
    ' The loop overwrote DTag with each day in turn, so the currently selected day is reloaded to
    ' restore what the form shows.
    DTagLesen(Definitionen.iTag)
    Ubersicht.ubersichtTimer.Start()
  End Sub

  'Formatiert die Zeiten in den Textboxen für die Ubersicht
  Public Sub DatenUbersichtSchreiben(ByRef iIndx As Integer)

    Select Case iIndx 'Zahl 0 bis 11 von 12 Kategorien
      Case 0
        'Zeiten
        Mid(DTag.sKatDaten(iIndx), 1, 4) = Format(AnzeigeVal(Ubersicht.ubersichtKatZeit_0.Text), "0000")
      Case 1
        'Zeiten
        Mid(DTag.sKatDaten(iIndx), 1, 4) = Format(AnzeigeVal(Ubersicht.ubersichtKatZeit_1.Text), "0000")
      Case 2
        'Zeiten
        Mid(DTag.sKatDaten(iIndx), 1, 4) = Format(AnzeigeVal(Ubersicht.ubersichtKatZeit_2.Text), "0000")
      Case 3
        'Zeiten
        Mid(DTag.sKatDaten(iIndx), 1, 4) = Format(AnzeigeVal(Ubersicht.ubersichtKatZeit_3.Text), "0000")
      Case 4
        'Zeiten
        Mid(DTag.sKatDaten(iIndx), 1, 4) = Format(AnzeigeVal(Ubersicht.ubersichtKatZeit_4.Text), "0000")
      Case 5
        'Zeiten
        Mid(DTag.sKatDaten(iIndx), 1, 4) = Format(AnzeigeVal(Ubersicht.ubersichtKatZeit_5.Text), "0000")
      Case 6
        'Zeiten
        Mid(DTag.sKatDaten(iIndx), 1, 4) = Format(AnzeigeVal(Ubersicht.ubersichtKatZeit_6.Text), "0000")
      Case 7
        'Zeiten
        Mid(DTag.sKatDaten(iIndx), 1, 4) = Format(AnzeigeVal(Ubersicht.ubersichtKatZeit_7.Text), "0000")
      Case 8
        'Zeiten
        Mid(DTag.sKatDaten(iIndx), 1, 4) = Format(AnzeigeVal(Ubersicht.ubersichtKatZeit_8.Text), "0000")
      Case 9
        'Zeiten
        Mid(DTag.sKatDaten(iIndx), 1, 4) = Format(AnzeigeVal(Ubersicht.ubersichtKatZeit_9.Text), "0000")
      Case 10
        'Zeiten
        Mid(DTag.sKatDaten(iIndx), 1, 4) = Format(AnzeigeVal(Ubersicht.ubersichtKatZeit_10.Text), "0000")
      Case 11
        'Zeiten
        Mid(DTag.sKatDaten(iIndx), 1, 4) = Format(AnzeigeVal(Ubersicht.ubersichtKatZeit_11.Text), "0000")
    End Select

    'Überstundenanzeigen
    Mid(DTag.sKatDaten(iIndx), 5, 5) = StringFormat5(AnzeigeVal(Ubersicht.ubersichtUKatTag_0.Text))
    ' The nine overtime fields sit at 5-character steps, so field n starts at position 5 + 5n.
    ' UKatTag_0 to UKatTag_8 fill positions 5 to 49 of the chosen category.
    Mid(DTag.sKatDaten(iIndx), 10, 5) = StringFormat5(AnzeigeVal(Ubersicht.ubersichtUKatTag_1.Text))
    Mid(DTag.sKatDaten(iIndx), 15, 5) = StringFormat5(AnzeigeVal(Ubersicht.ubersichtUKatTag_2.Text))
    Mid(DTag.sKatDaten(iIndx), 20, 5) = StringFormat5(AnzeigeVal(Ubersicht.ubersichtUKatTag_3.Text))
    Mid(DTag.sKatDaten(iIndx), 25, 5) = StringFormat5(AnzeigeVal(Ubersicht.ubersichtUKatTag_4.Text))
    Mid(DTag.sKatDaten(iIndx), 30, 5) = StringFormat5(AnzeigeVal(Ubersicht.ubersichtUKatTag_5.Text))
    Mid(DTag.sKatDaten(iIndx), 35, 5) = StringFormat5(AnzeigeVal(Ubersicht.ubersichtUKatTag_6.Text))
    Mid(DTag.sKatDaten(iIndx), 40, 5) = StringFormat5(AnzeigeVal(Ubersicht.ubersichtUKatTag_7.Text))
    Mid(DTag.sKatDaten(iIndx), 45, 5) = StringFormat5(AnzeigeVal(Ubersicht.ubersichtUKatTag_8.Text))

  End Sub
End Module
End Namespace
