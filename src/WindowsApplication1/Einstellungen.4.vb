' Handles input on the settings form: it normalises the seven per-day hour fields and recomputes
' the weekly total, filters keys in the start-overtime field, keeps the start date in the current
' year, and resets or edits the year's data. The reset button runs a fixed sequence: recreate the
' year data, optionally clear categories and day targets, reset start date and overtime, then save
' the settings, update the year data, recompute and save the evaluation and refresh the overview.
' State is shared through variables the form does not declare, such as sJahr, sStartDatum,
' sTagSollZeit and the category name arrays.
Namespace WindowsApplication1
Partial Public Class Einstellungen
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The field is parsed with AnzeigeVal and written back with AnzeigeFormat on leaving it, so it
    ''' shows the uniform display format before WochenArbeitszeitRechnen runs; the six handlers
    ''' below repeat this for their own day fields.
    ''' </summary>
    Private Sub einstellungenStdEingabe_1_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles einstellungenStdEingabe_1.LostFocus
        einstellungenStdEingabe_1.Text = AnzeigeFormat(AnzeigeVal(einstellungenStdEingabe_1.Text))
        WochenArbeitszeitRechnen()
    End Sub

    Private Sub einstellungenStdEingabe_2_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles einstellungenStdEingabe_2.LostFocus
        einstellungenStdEingabe_2.Text = AnzeigeFormat(AnzeigeVal(einstellungenStdEingabe_2.Text))
        WochenArbeitszeitRechnen()
    End Sub

    Private Sub einstellungenStdEingabe_3_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles einstellungenStdEingabe_3.LostFocus
        einstellungenStdEingabe_3.Text = AnzeigeFormat(AnzeigeVal(einstellungenStdEingabe_3.Text))
        WochenArbeitszeitRechnen()
    End Sub

    Private Sub einstellungenStdEingabe_4_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles einstellungenStdEingabe_4.LostFocus
        einstellungenStdEingabe_4.Text = AnzeigeFormat(AnzeigeVal(einstellungenStdEingabe_4.Text))
        WochenArbeitszeitRechnen()
    End Sub

    Private Sub einstellungenStdEingabe_5_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles einstellungenStdEingabe_5.LostFocus
        einstellungenStdEingabe_5.Text = AnzeigeFormat(AnzeigeVal(einstellungenStdEingabe_5.Text))
        WochenArbeitszeitRechnen()
    End Sub

    Private Sub einstellungenStdEingabe_6_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles einstellungenStdEingabe_6.LostFocus
        einstellungenStdEingabe_6.Text = AnzeigeFormat(AnzeigeVal(einstellungenStdEingabe_6.Text))
        WochenArbeitszeitRechnen()
    End Sub

    Private Sub einstellungenStdEingabe_7_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles einstellungenStdEingabe_7.LostFocus
        einstellungenStdEingabe_7.Text = AnzeigeFormat(AnzeigeVal(einstellungenStdEingabe_7.Text))
        WochenArbeitszeitRechnen()
    End Sub

    '  Start-Überzeit
    Private Sub einstellungenStartUberzeit_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles einstellungenStartUberzeit.KeyPress
        ' Each keystroke is checked against the text it would produce (RText) and against a list
        ' of allowed characters (Gueltig); a rejected key is cancelled by setting KeyAscii to 0.
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        Dim RText As String = Nothing        ' Vorläufige Eingabe nach Tastendruck
        Dim Gueltig As String        ' Liste der gültigen Zeichen
        Dim Irrtum As Short                 ' Fehlerkennung

        Gueltig = "1234567890:"

        ' Period (46) and comma (44) become a colon (58), so either decimal key enters the
        ' hours/minutes separator.
        If KeyAscii = 46 Or KeyAscii = 44 Then KeyAscii = 58
        ' RText is built as the text before the caret, the new character, then the text after the
        ' selection; for "12:3" with the caret at 2 and no selection this gives "12" & key & ":3".
        If einstellungenStartUberzeit.SelectionStart >= 1 And einstellungenStartUberzeit.SelectionStart < Len(einstellungenStartUberzeit.Text) Then RText = Microsoft.VisualBasic.Left(einstellungenStartUberzeit.Text, einstellungenStartUberzeit.SelectionStart) & Chr(KeyAscii) & Microsoft.VisualBasic.Right(einstellungenStartUberzeit.Text, Len(einstellungenStartUberzeit.Text) - einstellungenStartUberzeit.SelectionStart - einstellungenStartUberzeit.SelectionLength)
        ' At the start of the field the new character is simply placed before the unselected rest.
        If einstellungenStartUberzeit.SelectionStart = 0 Then RText = Chr(KeyAscii) & Microsoft.VisualBasic.Right(einstellungenStartUberzeit.Text, Len(einstellungenStartUberzeit.Text) - einstellungenStartUberzeit.SelectionStart - einstellungenStartUberzeit.SelectionLength)
        ' At the end of the field the character is appended; for an empty field this overrides the
        ' result of the previous line with the same text.
        If einstellungenStartUberzeit.SelectionStart = Len(einstellungenStartUberzeit.Text) Then RText = einstellungenStartUberzeit.Text & Chr(KeyAscii)

        ' Without a selection only one colon is allowed and at most two characters may follow it:
        ' for "12:34" the colon is at 3, and 6 > 3 + 2, so a key typed after the colon is refused,
        ' while "12:3" still accepts one more.
        If einstellungenStartUberzeit.SelectedText = "" Then
            If InStr(einstellungenStartUberzeit.Text, ":") <> 0 Then Gueltig = "1234567890"
            If InStr(einstellungenStartUberzeit.Text, ":") > 0 Then
                If Len(einstellungenStartUberzeit.Text & Chr(KeyAscii)) > InStr(einstellungenStartUberzeit.Text, ":") + 2 Then
                    If einstellungenStartUberzeit.SelectionStart >= InStr(einstellungenStartUberzeit.Text, ":") Then Gueltig = ""
                End If
            End If
            ' The text including the new character may be at most seven characters long.
            If Len(einstellungenStartUberzeit.Text & Chr(KeyAscii)) > 7 Then Gueltig = ""

        Else
            ' A selection is replaced by the key, so a colon may only be typed if the selection
            ' already holds one, and a selection of exactly ":" accepts only another colon.
            If InStr(einstellungenStartUberzeit.SelectedText, ":") > 0 Then
                Gueltig = "1234567890:"
            Else
                Gueltig = "1234567890"
            End If
            If einstellungenStartUberzeit.SelectedText = ":" Then Gueltig = ":"
        End If

        ' 100% Prüfung
        If AnzeigeVal(RText) > 100000 Then
            ' A prospective value above 100000 refuses the key and sets Irrtum, so the user gets
            ' an error message instead of a beep.
            Gueltig = ""
            Irrtum = 1
        End If
        ' Minuten Prüfung
        If (AnzeigeVal(RText) / 100) - Int(AnzeigeVal(RText) / 100) > 0.599 Then
            Gueltig = ""
            Irrtum = 1
        End If

        Dim zeichen As String = Chr(KeyAscii)

        ' Backspace and the other control keys pass even when a range check failed, so an invalid
        ' value can always be shortened.
        If InStr(Gueltig, zeichen) <> 0 Or KeyAscii < 32 Then
            ' alles ok
        Else
            If Irrtum = 1 Then
                Irrtum = MsgBox("Die Stundenzahl '" & RText & "' ist ungültig!", MsgBoxStyle.Critical, "Fehler bei der Eingabe")
            Else
                Beep()
            End If
            KeyAscii = 0
        End If

        ' The character is written back so a converted colon replaces the typed period or comma;
        ' Handled then stops a cancelled key from being inserted.
        eventArgs.KeyChar = Chr(KeyAscii)

        If KeyAscii = 0 Then eventArgs.Handled = True
    End Sub

    ' Überprüft die Eingabe des Startdatums auf existierendes Jahr
    Private Sub einstellungenStartDatumPicker_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles einstellungenStartDatumPicker.LostFocus
        ' An entry outside the current year falls back to the saved start date, or to today if
        ' none has been saved yet.
        If einstellungenStartDatumPicker.Value.Year <> Now.Year Then
            MessageBox.Show("Das Datum des Programmstarts muss im laufenden Jahr liegen!", "Ungültige Jahreseingabe")
            If sStartDatum = "" Then
                einstellungenStartDatumPicker.Value = Now
            Else
                einstellungenStartDatumPicker.Value = CDate(sStartDatum)
            End If
        End If
    End Sub

    Private Sub einstellungenDatenNeuButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles einstellungenDatenNeuButton.Click
        Dim i As Short                 ' Zählvariable Datenindize Kategorie
        Dim j As Short                 ' Zählvariable Datenindize Unterkategorie

        i = 0
        j = 0

        ' Nothing is changed unless the user confirms with OK.
        Dim DResult As DialogResult = MessageBox.Show("Alle Daten des Jahres «" & sJahr & "» werden endgültig gelöscht! Einverstanden?", "Löschen der Jahresdaten", MessageBoxButtons.OKCancel)
        Dim DResult2 As DialogResult

        If DResult = DialogResult.OK Then
            ' The year data is recreated first; the steps below then write the settings and
            ' recompute everything on top of it.
            JahresDatenAnlegen()

            DResult2 = MessageBox.Show("Sollen auch alle Kategorienamen und Zeitvorgaben gelöscht werden?", "Löschen der Kategoriedaten", MessageBoxButtons.YesNo)

            If DResult2 = DialogResult.Yes Then
                ' Answering Yes also clears the 11 category and 8 subcategory name fields, sets
                ' every day target to zero and ticks all eight category checkboxes.
                einstellungenKatEingabe_1.Text = ""
                einstellungenKatEingabe_2.Text = ""
                einstellungenKatEingabe_3.Text = ""
                einstellungenKatEingabe_4.Text = ""
                einstellungenKatEingabe_5.Text = ""
                einstellungenKatEingabe_6.Text = ""
                einstellungenKatEingabe_7.Text = ""
                einstellungenKatEingabe_8.Text = ""
                einstellungenKatEingabe_9.Text = ""
                einstellungenKatEingabe_10.Text = ""
                einstellungenKatEingabe_11.Text = ""
                einstellungenUKatEingabe_1.Text = ""
                einstellungenUKatEingabe_2.Text = ""
                einstellungenUKatEingabe_3.Text = ""
                einstellungenUKatEingabe_4.Text = ""
                einstellungenUKatEingabe_5.Text = ""
                einstellungenUKatEingabe_6.Text = ""
                einstellungenUKatEingabe_7.Text = ""
                einstellungenUKatEingabe_8.Text = ""

                einstellungenStdEingabe_1.Text = AnzeigeFormat(0)
                einstellungenStdEingabe_2.Text = AnzeigeFormat(0)
                einstellungenStdEingabe_3.Text = AnzeigeFormat(0)
                einstellungenStdEingabe_4.Text = AnzeigeFormat(0)
                einstellungenStdEingabe_5.Text = AnzeigeFormat(0)
                einstellungenStdEingabe_6.Text = AnzeigeFormat(0)
                einstellungenStdEingabe_7.Text = AnzeigeFormat(0)
                einstellungenTotalWoche.Text = AnzeigeFormat(0)
                einstellungenCheckKat_1.Checked = True
                einstellungenCheckKat_2.Checked = True
                einstellungenCheckKat_3.Checked = True
                einstellungenCheckKat_4.Checked = True
                einstellungenCheckKat_5.Checked = True
                einstellungenCheckKat_6.Checked = True
                einstellungenCheckKat_7.Checked = True
                einstellungenCheckKat_8.Checked = True

                ' The name arrays are cleared for indices 1 to 11 and 1 to 8, matching the visible
                ' fields; index 0 is left as it is.
                For i = 1 To 11
                    sKategorieNamen(i) = ""
                    For j = 1 To 8
                        sUnterKategorieNamen(i, j) = ""
                    Next
                Next

                ' Day targets run from index 0 to 7 and are reset to the four-digit string "0000".
                For i = 0 To 7
                    sTagSollZeit(i) = "0000"
                Next
                sPassivKonten = "111111111111"
                Definitionen.Auswertung.sUKatIndex = "100000000000"
            End If
            ' Start date and start overtime are reset whether or not the categories were cleared.
            einstellungenStartDatumPicker.Value = CDate("01.01." & sJahr)
            sStartDatum = "01.01." & sJahr

            einstellungenStartUberzeit.Text = AnzeigeFormat(0)
            sStartUberzeit = "00000"
            ' Settings are saved before JahresDatenUpdaten, and the evaluation is computed and
            ' saved before the overview is redrawn from it.
            ZEinstellungenSpeichern()
            JahresDatenUpdaten()

            AuswertungRechnen()
            AuswertungSpeichern()
            UbersichtLesenAnzeigen()


            einstellungenProgressBar.Value = 0
        End If
    End Sub

    Private Sub einstellungenDatenImportButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles einstellungenDatenImportButton.Click
        ' The import form opens modally, so the settings form waits until it is closed.
        Import.ShowDialog()
    End Sub

    Private Sub Label16_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label16.Click

    End Sub

    Private Sub einstellungenDatenEditor_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles einstellungenDatenEditor.Click
        Dim DResult As DialogResult = MessageBox.Show("Achtung! Der Dateneditor sollte nur von Sachkundigen verwendet werden. Falsche Eingaben können die Daten zerstören. Wollen Sie mit dem Editieren fortfahren?", "Dateneditor starten", MessageBoxButtons.YesNo)
        If DResult = DialogResult.Yes Then
            ' The day dEditDatum is loaded by its day of the year before the editor opens, and the
            ' editor's date picker is set to match it.
            DTagLesen(dEditDatum.DayOfYear)
            ZeitEditor.editorDateTimePicker.Value = dEditDatum
            ZeitEditor.ShowDialog()
        End If
    End Sub
End Class
End Namespace
