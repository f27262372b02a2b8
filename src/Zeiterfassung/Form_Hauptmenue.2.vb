Namespace Zeiterfassung
Partial Public Class Form_Hauptmenue

    '******************************************************************************
    'Woche anzeigen: Montag der Woche von datum, Zeiten, Tageswerte und Sonderbuchungen
    '******************************************************************************
    Sub setWoche(datum As Date)
        Dim Werte(6) As Integer
        ' While nichtRechnenWochenanzeige is set, Zeile_berechnen returns at once, so filling the
        ' fields below neither recalculates nor writes back; both flags are cleared only after all
        ' seven days are shown.
        nichtRechnenWochenanzeige = True
        focusSperre = True

        ' Steps back to Monday: (DayOfWeek + 6) Mod 7 is 0 for Monday and 6 for Sunday, so a
        ' Wednesday (3) gives 9 Mod 7 = 2 days back.
        aktuelleWoche = datum.Date.AddDays(-((datum.DayOfWeek + 6) Mod 7))
        txt_Kalenderwoche.Text = WeekNr(aktuelleWoche)
        LvSonderfall.Items.Clear()

        For tag As Integer = 1 To 7
            Dim tagDatum As Date = aktuelleWoche.AddDays(tag - 1)
            Dim unix As Integer = DateTimeToUnix(tagDatum)
            ' vor dem Startdatum und nach heute wird nichts erfasst
            Dim aktiv As Boolean = unix >= Kopf.Startdatum And tagDatum <= Now.Date
            DatumFeld(tag).Text = tagDatum.ToString("dd.MM.yyyy")

            Tag_read_Tag(sqliteUserDatei, unix, Werte)
            For i As Integer = 1 To 6
                ' Time fields run six per day in one array starting at index 1, so day 3, field 2
                ' is (3 - 1) * 6 + 2 = 14; a stored 0 shows as an empty box.
                zeitFeld((tag - 1) * 6 + i).Text = If(Werte(i) <> 0, MinToStdMin(Werte(i)), "")
                zeitFeld((tag - 1) * 6 + i).Enabled = aktiv
            Next

            saldoTag = Saldo_read_Tag(sqliteUserDatei, unix)
            ' sonderFallSperre keeps sonderFallChange from recalculating while the index is set
            ' here; the stored flag is 1-based, and a flag of 0 or less selects the first entry.
            sonderFallSperre = True
            sonderFall(tag).SelectedIndex = Math.Max(saldoTag.Flag - 1, 0)
            sonderFallSperre = False
            sonderFall(tag).Enabled = aktiv
            Kommentar(tag).Text = saldoTag.Kommentar
            Kommentar(tag).Enabled = aktiv
            Ergebnis_anzeigen(tag, saldoTag.ZeitBrutto, saldoTag.ZeitPause, saldoTag.ZeitNetto, saldoTag.ZeitSoll, saldoTag.Saldo)
            For i As Integer = 1 To 5
                statistikFeld((tag - 1) * 5 + i).Visible = aktiv
            Next

            ' Sonderbuchungen des Tages wie in Form_Sonderfall in die Liste
            Dim buchungen As List(Of dbSonderbuchung) = Saldo_read_Tag_Flag_10(sqliteUserDatei, unix)
            If buchungen IsNot Nothing Then
                For Each sonder As dbSonderbuchung In buchungen
                    Dim lv_item As New ListViewItem(tagDatum)
                    ' The item's Tag keeps the booking ID, and the saldo subitem's Tag keeps the
                    ' raw minutes next to their display text.
                    lv_item.Tag = sonder.ID
                    lv_item.SubItems.Add(sonder.Comment)
                    Dim stmin As New ListViewItem.ListViewSubItem
                    stmin.Text = MinToStdMin(sonder.Saldo)
                    stmin.Tag = sonder.Saldo
                    lv_item.SubItems.Add(stmin)
                    LvSonderfall.Items.Add(lv_item)
                Next
            End If
        Next
        LvSonderfall.Visible = LvSonderfall.Items.Count > 0

        focusSperre = False
        nichtRechnenWochenanzeige = False
        Wochensaldo_rechnen()
    End Sub

    '******************************************************************************
    'Zeile des Feldes berechnen: Brutto, Pause nach Pausenregel, Netto, Soll, Saldo; speichern
    '******************************************************************************
    Sub Zeile_berechnen(feld As TextBox)
        If nichtRechnenWochenanzeige Then Exit Sub
        ' Maps the field's array index back to its day row: indices 1 to 6 give row 1, and index
        ' 14 gives 13 \ 6 + 1 = 3.
        Dim zeile As Integer = (Array.IndexOf(zeitFeld, feld) - 1) \ 6 + 1
        If zeile < 1 Then Exit Sub
        Dim unix As Integer = DateTimeToUnix(aktuelleWoche.AddDays(zeile - 1))
        Dim z(6) As Integer
        For i As Integer = 1 To 6
            z(i) = StdMinToMin(zeitFeld((zeile - 1) * 6 + i).Text)
        Next

        ' Fields 1-2 and 5-6 are the two work blocks and 3-4 the entered pause; Dauer gives 0 for
        ' an empty or reversed pair, so such a block adds nothing.
        Dim brutto As Integer = Dauer(z(1), z(2)) + Dauer(z(5), z(6))
        Dim pause As Integer = Dauer(z(3), z(4))
        Dim regelPause As Integer = 0
        If brutto > 0 Then
            ' Pausenmodel 0 means a fixed pause for any worked day; otherwise the thresholds are
            ' hours, multiplied by 60 to compare with brutto minutes, and the long-pause threshold
            ' is tested first.
            If Kopf.Pausenmodel = 0 Then
                regelPause = Kopf.PauseFix
            ElseIf brutto > Kopf.ZeitLangePause * 60 Then
                regelPause = Kopf.DauerLangePause
            ElseIf brutto > Kopf.ZeitOhnePause * 60 Then
                regelPause = Kopf.DauerKurzePause
            End If
        End If
        ' An entered pause longer than the rule's pause is kept, a shorter one is raised to it,
        ' and netto cannot drop below 0.
        pause = Math.Max(pause, regelPause)
        Dim netto As Integer = Math.Max(brutto - pause, 0)

        Dim soll As Integer = Saldo_read_Tag(sqliteUserDatei, unix).ZeitSoll
        ' No selection (-1) counts as flag 1; with soll 480 and netto 450, flag 1 gives a saldo of
        ' -30 and flag 2 gives 450.
        Dim flag As Integer = Math.Max(sonderFall(zeile).SelectedIndex, 0) + 1
        ' normaler Tag und Gleitzeit gehen vom Saldo ab, Urlaub, Feiertag, Krank und sonstiges nicht
        Dim saldo As Integer = If(flag = 1 Or flag = 3, netto - soll, netto)

        Tag_write_Tag(sqliteUserDatei, unix, z(1), z(2), z(3), z(4), z(5), z(6))
        Saldo_write_Tag(sqliteUserDatei, unix, flag, saldo, brutto, pause, netto, Kommentar(zeile).Text)
        Ergebnis_anzeigen(zeile, brutto, pause, netto, soll, saldo)

        Gesammtsaldo_berechnen()
        Wochensaldo_rechnen()
    End Sub

    'Sonderfall (Urlaub, Gleitzeit, ...) eines Tages geändert
    Private Sub sonderFallChange(sender As Object, e As EventArgs)
        If sonderFallSperre Then Exit Sub
        ' The combo's Tag holds its day number; Tag 3 passes zeitFeld(13), the first field of row
        ' 3, so that row is recalculated with the new flag.
        Zeile_berechnen(zeitFeld((Val(sender.Tag) - 1) * 6 + 1))
    End Sub

    Private Function Dauer(von As Integer, bis As Integer) As Integer
        Return If(bis > von, bis - von, 0)
    End Function

    Private Sub Ergebnis_anzeigen(tag As Integer, brutto As Integer, pause As Integer, netto As Integer, soll As Integer, saldo As Integer)
        Dim werte As Integer() = {brutto, pause, netto, soll, saldo}
        For i As Integer = 1 To 5
            statistikFeld((tag - 1) * 5 + i).Text = MinToStdMin(werte(i - 1))
        Next
        ' statistikFeld(5 * tag) is the day's fifth field, the saldo; its Tag keeps the raw
        ' minutes beside the formatted text.
        statistikFeld(5 * tag).Tag = saldo
    End Sub

End Class
End Namespace
