' Editor form for one day's time entries, split into categories 0 to 11, working on shared state:
' the open category number iEditKatNr and the day being edited dEditDatum. Each way of leaving a
' category or a day checks twice before saving. EditKatWechsel checks the open category; on
' failure the handlers say the subcategory sums don't match the category time. EditDatumWechsel
' then checks the day as a whole. Only when both pass does EditSpeichern store the day, and only
' then does the editor move to another day or close. On any failure the picker is set back to
' dEditDatum and the editor keeps the invalid data open for correcting.
Namespace WindowsApplication1
Public Class ZeitEditor

    ''' <summary>
    ''' Closes the form without running the sum checks or EditSpeichern, and this shown code binds
    ''' no Handles clause to it.
    ''' </summary>
    Private Sub ubersichtBackupButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Close()
    End Sub

    ''' <summary>
    ''' Closing uses the same check-then-save order as a date change, then refreshes the overview
    ''' before Close. On failure the form stays open on the same day and category.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
        editorSchliessenButton.Click 'Editor schliessen ohne wechseln der Kategorie
        ' Both checks and the save use dEditDatum, the day currently open, not the picker value.
        If EditKatWechsel(iEditKatNr) Then
            If EditDatumWechsel(dEditDatum.DayOfYear) Then
                EditSpeichern(dEditDatum.DayOfYear)                 'Daten lokal und in Datei sichern
                ' This runs after the save, so JahresDatensatzePrufen and the overview refresh see
                ' the day's new data.
                JahresDatensatzePrufen()
                UbersichtLesenAnzeigen()                           'Daten einlesen, Anzeige aktualisieren
                Me.Close()                                         'Editor schliessen
            Else
                MessageBox.Show("Die Summe der aktiven Kategorien entspricht nicht dem Tagestotal oder die Überzeit nicht der Differenz zwischen Soll- und Arbeitszeit. Bitte korrigieren!", "Falsche Eingabe")
                ' The picker already holds dEditDatum here, so this assignment does not change the
                ' value and starts no date switch.
                editorDateTimePicker.Value = dEditDatum
            End If
        Else
            MessageBox.Show("Die Summe der Unterkategorien entspricht nicht der Kategoriezeit. Bitte korrigieren!", "Falsche Eingabe")
            editorDateTimePicker.Value = dEditDatum
        End If
    End Sub

    ''' <summary>
    ''' Stepping one day at a time can leave the year, for example 1 January minus one day, and the
    ''' year check in the ValueChanged handler then catches it.
    ''' </summary>
    Private Sub editorTagMinusButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles editorTagMinusButton.Click
        editorDateTimePicker.Value = editorDateTimePicker.Value.AddDays(-1)
    End Sub

    Private Sub editorTagPlusButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles editorTagPlusButton.Click
        editorDateTimePicker.Value = editorDateTimePicker.Value.AddDays(1)
    End Sub

    Private Sub editorDateTimePicker_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles editorDateTimePicker.ValueChanged
        ' Assigning Now raises ValueChanged again. When that nested call succeeds, it has already
        ' saved and switched to today, so afterwards dEditDatum equals the picker value and the
        ' block below is skipped.
        If editorDateTimePicker.Value.Year <> Now.Year Then
            MessageBox.Show("Es können nur Daten des laufenden Jahres editiert werden.", "Ungültiges Jahr")
            editorDateTimePicker.Value = Now
        End If

        ' The comparison is on the full DateTime, time of day included, not only on the calendar
        ' date.
        If dEditDatum <> editorDateTimePicker.Value Then 'Nur ausführen wenn Datum hat wechseln (auch Kat. Wechsel)
            If EditKatWechsel(iEditKatNr) Then
                ' The check and the save must use the old day before dEditDatum is reassigned.
                ' Going from day 41 to day 42, for example, day 41 is checked and saved first,
                ' then day 42 is read.
                If EditDatumWechsel(dEditDatum.DayOfYear) Then
                    EditSpeichern(dEditDatum.DayOfYear)                 'Daten lokal und in Datei sichern 
                    dEditDatum = editorDateTimePicker.Value             'neues Datum setzen
                    ' DTagLesen takes the new DayOfYear and EditAnzeigen keeps iEditKatNr, so the
                    ' same category stays open on the new day.
                    DTagLesen(dEditDatum.DayOfYear)                     'Daten einlesen und anzeigen 
                    EditAnzeigen(iEditKatNr)                            'offene Kategorie ausfüllen

                Else
                    MessageBox.Show("Die Summe der aktiven Kategorien entspricht nicht dem Tagestotal oder die Überzeit nicht der Differenz zwischen Soll- und Arbeitszeit. Bitte korrigieren!", "Falsche Eingabe")
                    ' Setting the picker back raises ValueChanged once more, but the value then
                    ' equals dEditDatum, so nothing is checked or saved again.
                    editorDateTimePicker.Value = dEditDatum
                End If
            Else
                MessageBox.Show("Die Summe der Unterkategorien entspricht nicht der Kategoriezeit. Bitte korrigieren!", "Falsche Eingabe")
                editorDateTimePicker.Value = dEditDatum
            End If
        End If
    End Sub

    Private Sub ZeitEditor_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' No day data is read here, so what is shown depends on dEditDatum and the day data
        ' already held when the form opens.
        EditAnzeigen(0)         'Daten anzeigen Kategorie 0 um linke Kategorien anzuzeigen
    End Sub
    ''' <summary>
    ''' Each category label handler follows the same pattern. The open category is checked before
    ''' iEditKatNr changes. On failure iEditKatNr keeps its old value, so the open category with
    ''' wrong sums stays on screen.
    ''' </summary>
    Private Sub editorKatName_1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles editorKatName_1.Click

        ' Only the category is checked here, not the whole day. The day-level check runs only when
        ' the date changes or the editor closes.
        If EditKatWechsel(iEditKatNr) Then                  'Alte Kat.daten sichern
            iEditKatNr = 1                                  'Neue Kategorie
            EditAnzeigen(iEditKatNr)                        'Daten anzeigen
        Else
            MessageBox.Show("Die Summe der Unterkategorien entspricht nicht der Kategoriezeit. Bitte korrigieren!", "Falsche Eingabe")
        End If
    End Sub

    Private Sub editorKatName_2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles editorKatName_2.Click

        ' The same pattern applies to categories 2 to 11: check the open category, then switch
        ' only if the check passes.
        If EditKatWechsel(iEditKatNr) Then
            iEditKatNr = 2                                  'Neue Kategorie
            EditAnzeigen(iEditKatNr)                        'Daten anzeigen
        Else
            MessageBox.Show("Die Summe der Unterkategorien entspricht nicht der Kategoriezeit. Bitte korrigieren!", "Falsche Eingabe")
        End If
    End Sub

    Private Sub editorKatName_3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles editorKatName_3.Click

        If EditKatWechsel(iEditKatNr) Then
            iEditKatNr = 3                                  'Neue Kategorie
            EditAnzeigen(iEditKatNr)                        'Daten anzeigen
        Else
            MessageBox.Show("Die Summe der Unterkategorien entspricht nicht der Kategoriezeit. Bitte korrigieren!", "Falsche Eingabe")
        End If
    End Sub

    Private Sub editorKatName_4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles editorKatName_4.Click

        If EditKatWechsel(iEditKatNr) Then
            iEditKatNr = 4                                  'Neue Kategorie
            EditAnzeigen(iEditKatNr)                        'Daten anzeigen
        Else
            MessageBox.Show("Die Summe der Unterkategorien entspricht nicht der Kategoriezeit. Bitte korrigieren!", "Falsche Eingabe")
        End If
    End Sub

    Private Sub editorKatName_5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles editorKatName_5.Click

        If EditKatWechsel(iEditKatNr) Then
            iEditKatNr = 5                                  'Neue Kategorie
            EditAnzeigen(iEditKatNr)                        'Daten anzeigen
        Else
            MessageBox.Show("Die Summe der Unterkategorien entspricht nicht der Kategoriezeit. Bitte korrigieren!", "Falsche Eingabe")
        End If
    End Sub

    Private Sub editorKatName_6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles editorKatName_6.Click

        If EditKatWechsel(iEditKatNr) Then
            iEditKatNr = 6                                  'Neue Kategorie
            EditAnzeigen(iEditKatNr)                        'Daten anzeigen
        Else
            MessageBox.Show("Die Summe der Unterkategorien entspricht nicht der Kategoriezeit. Bitte korrigieren!", "Falsche Eingabe")
        End If
    End Sub

    Private Sub editorKatName_7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles editorKatName_7.Click

        If EditKatWechsel(iEditKatNr) Then
            iEditKatNr = 7                                  'Neue Kategorie
            EditAnzeigen(iEditKatNr)                        'Daten anzeigen
        Else
            MessageBox.Show("Die Summe der Unterkategorien entspricht nicht der Kategoriezeit. Bitte korrigieren!", "Falsche Eingabe")
        End If
    End Sub

    Private Sub editorKatName_8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles editorKatName_8.Click

        If EditKatWechsel(iEditKatNr) Then
            iEditKatNr = 8                                  'Neue Kategorie
            EditAnzeigen(iEditKatNr)                        'Daten anzeigen
        Else
            MessageBox.Show("Die Summe der Unterkategorien entspricht nicht der Kategoriezeit. Bitte korrigieren!", "Falsche Eingabe")
        End If
    End Sub

    Private Sub editorKatName_9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles editorKatName_9.Click

        If EditKatWechsel(iEditKatNr) Then
            iEditKatNr = 9                                  'Neue Kategorie
            EditAnzeigen(iEditKatNr)                        'Daten anzeigen
        Else
            MessageBox.Show("Die Summe der Unterkategorien entspricht nicht der Kategoriezeit. Bitte korrigieren!", "Falsche Eingabe")
        End If
    End Sub

    Private Sub editorKatName_10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles editorKatName_10.Click

        If EditKatWechsel(iEditKatNr) Then
            iEditKatNr = 10                                 'Neue Kategorie
            EditAnzeigen(iEditKatNr)                        'Daten anzeigen
        Else
            MessageBox.Show("Die Summe der Unterkategorien entspricht nicht der Kategoriezeit. Bitte korrigieren!", "Falsche Eingabe")
        End If
    End Sub

    Private Sub editorKatName_11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles editorKatName_11.Click

        If EditKatWechsel(iEditKatNr) Then
            iEditKatNr = 11                                 'Neue Kategorie
            EditAnzeigen(iEditKatNr)                        'Daten anzeigen
        Else
            MessageBox.Show("Die Summe der Unterkategorien entspricht nicht der Kategoriezeit. Bitte korrigieren!", "Falsche Eingabe")
        End If
    End Sub

    ''' <summary>
    ''' Category 0 is also the one shown at load and after a delete. Returning to it runs the same
    ''' subcategory check as any other switch.
    ''' </summary>
    Private Sub editorKatName_0_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles editorKatName_0.Click

        If EditKatWechsel(iEditKatNr) Then
            iEditKatNr = 0                                 'Neue Kategorie
            EditAnzeigen(iEditKatNr)                        'Daten anzeigen
        Else
            MessageBox.Show("Die Summe der Unterkategorien entspricht nicht der Kategoriezeit. Bitte korrigieren!", "Falsche Eingabe")
        End If
    End Sub

    ''' <summary>
    ''' Deleting asks for confirmation first, and only a Yes answer changes anything.
    ''' </summary>
    Private Sub editLoeschen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles editLoeschen.Click

        Dim msgDialog As Windows.Forms.DialogResult = MessageBox.Show("Achtung! Alle Tageseinträge werden gelöscht. Wollen Sie die Daten dieses Tages wirklich löschen?", "Tages Datensatz löschen", MessageBoxButtons.YesNo)

        If msgDialog = Windows.Forms.DialogResult.Yes Then
            ' The current day is replaced by an empty record in place. EditKatWechsel is not
            ' called first, so even a category whose sums don't match can still be cleared.
            JahresDatensatzAnlegen(dEditDatum.DayOfYear)    'leere Daten für aktuellen Tag anlegen 
            ' After the delete the open category is reset to 0, because data shown for the old
            ' category would no longer match the empty day.
            iEditKatNr = 0                                  'Neue Kategorie
            EditAnzeigen(0)                                 'Daten anzeigen
        End If
    End Sub
End Class
End Namespace
