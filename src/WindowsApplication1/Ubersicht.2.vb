' Filters keystrokes in the overview form's time fields and tracks which sub-category field was
' entered. Each KeyPress handler works out the text the field would hold after the key. It narrows
' the allowed characters using the caret, the selection and any colon already typed, then checks
' the predicted value against 2400 and against a minute part above 59. A rejected key is swallowed
' with a beep or an error box. The five KeyPress handlers repeat the same logic for different text
' boxes, so a change to one must be copied to the others, and the eight GotFocus handlers share
' one fixed call order.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic

Namespace WindowsApplication1
Partial Public Class Ubersicht
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Validates each key typed into the start-time field before the text box inserts it; rejection
    ''' works by setting the key to zero and marking the event handled.
    ''' </summary>
    Private Sub ubersichtEingabeStartZeit_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles ubersichtEingabeStartzeit.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        Dim aktTextfeldStr As String
        aktTextfeldStr = Nothing
        Dim InputErrorStr As String
        Dim Korrekt As String = "1234567890:"
        Dim numError As Short
        ' Both '.' and ',' are turned into ':', so typing 12.30 or 12,30 yields 12:30; every later
        ' check and the final write-back use the rewritten key.
        If KeyAscii = 46 Or KeyAscii = 44 Then
            KeyAscii = 58
        End If
        ' The three branches below build the text as it would read after the key: caret inside the
        ' text, at the start, or at the end. Between them they cover every caret position from 0
        ' to the text length, so aktTextfeldStr is always set. On an empty field both of the last
        ' two match and give the same one-character string. Example: "1230" with the caret at 2
        ' and ':' typed gives "12" & ":" & "30" = "12:30".
        If ubersichtEingabeStartzeit.SelectionStart >= 1 And ubersichtEingabeStartzeit.SelectionStart < Len(ubersichtEingabeStartzeit.Text) Then
            ' Selected text is dropped by taking SelectionLength fewer characters from the right,
            ' e.g. "1230" with "23" selected from position 1 and key '5' gives "1" & "5" & "0" =
            ' "150".
            aktTextfeldStr = VB.Left(ubersichtEingabeStartzeit.Text, ubersichtEingabeStartzeit.SelectionStart) & Chr(KeyAscii) & VB.Right(ubersichtEingabeStartzeit.Text, Len(ubersichtEingabeStartzeit.Text) - ubersichtEingabeStartzeit.SelectionStart - ubersichtEingabeStartzeit.SelectionLength)
        End If
        If ubersichtEingabeStartzeit.SelectionStart = 0 Then
            aktTextfeldStr = Chr(KeyAscii) & VB.Right(ubersichtEingabeStartzeit.Text, Len(ubersichtEingabeStartzeit.Text) - ubersichtEingabeStartzeit.SelectionStart - ubersichtEingabeStartzeit.SelectionLength)
        End If
        ' With the caret at the end nothing can be selected after it, so the key is simply
        ' appended.
        If ubersichtEingabeStartzeit.SelectionStart = Len(ubersichtEingabeStartzeit.Text) Then
            aktTextfeldStr = ubersichtEingabeStartzeit.Text & Chr(KeyAscii)
        End If
        ' With nothing selected the key is an insertion, so the colon, minute and length limits
        ' apply; with a selection it replaces text, and only what is being replaced decides.
        If ubersichtEingabeStartzeit.SelectedText = "" Then
            ' Only one colon is allowed, so once the text has one, only digits remain acceptable.
            If InStr(ubersichtEingabeStartzeit.Text, ":") <> 0 Then
                Korrekt = "1234567890"
            End If
            If InStr(ubersichtEingabeStartzeit.Text, ":") > 0 Then
                ' Minutes are limited to two digits. InStr gives the colon's 1-based position, so
                ' for "12:34" (colon at 3) one more key makes length 6 > 5, and with the caret at
                ' or after the colon nothing is accepted. A key typed before the colon is not
                ' stopped by this test.
                If Len(ubersichtEingabeStartzeit.Text & Chr(KeyAscii)) > InStr(ubersichtEingabeStartzeit.Text, ":") + 2 Then
                    If ubersichtEingabeStartzeit.SelectionStart >= InStr(ubersichtEingabeStartzeit.Text, ":") Then
                        Korrekt = ""
                    End If
                End If
            End If
            ' Five characters, as in "12:30", is the hard length limit for any insertion.
            If Len(ubersichtEingabeStartzeit.Text & Chr(KeyAscii)) > 5 Then
                Korrekt = ""
            End If
        Else
            ' A selection containing the colon may be overtyped with a digit or a colon, since the
            ' colon goes away with it; a selection without one accepts only digits, even when the
            ' text has no colon yet.
            If InStr(ubersichtEingabeStartzeit.SelectedText, ":") > 0 Then
                Korrekt = "1234567890:"
            Else : Korrekt = "1234567890"
            End If
            ' A selection that is exactly the colon may only be replaced by another colon, which
            ' keeps the separator where it is.
            If ubersichtEingabeStartzeit.SelectedText = ":" Then
                Korrekt = ":"
            End If
        End If
        ' The value checks run on the predicted text whatever the character checks decided, and
        ' set numError so that the rejection shows an error box instead of a beep; a predicted
        ' text whose AnzeigeVal value is 2401 fails here.
        If AnzeigeVal(aktTextfeldStr) > 2400 Then
            Korrekt = ""
            numError = 1
        End If
        ' Refuses a value whose last two digits exceed 59: 1275 gives 12.75 - 12 = 0.75 > 0.599,
        ' while 1259 gives 0.59 and passes.
        If AnzeigeVal(aktTextfeldStr) / 100 - Int(AnzeigeVal(aktTextfeldStr) / 100) > 0.599 Then
            Korrekt = ""
            numError = 1
        End If
        InputErrorStr = Chr(KeyAscii)
        ' Backspace (8) and the other control keys are always let through, even when the value
        ' checks failed, so the user can still delete out of a bad entry.
        If InStr(Korrekt, InputErrorStr) <> 0 Or KeyAscii < 32 Then
        Else
            ' A failed value check shows the predicted text in a critical error box; a character
            ' that is merely not allowed only beeps.
            If numError = 1 Then
                numError = MsgBox("Die Stundenzahl '" & CStr(aktTextfeldStr) & "' ist ungültig!", MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, "Fehler bei der Eingabe")
            Else : Call Beep()
            End If
            ' A zero key, written back below and marked Handled, stops the text box from inserting
            ' anything.
            KeyAscii = 0
        End If
        ' Writing the key back is what makes a typed '.' or ',' appear in the field as ':'.
        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Clicking the end-time field while iKIndex is 0 asks the user to mark a category first and
    ''' moves focus to the date picker.
    ''' </summary>
    Private Sub ubersichtEingabeEndzeit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ubersichtEingabeEndzeit.Click
        If iKIndex = 0 Then
            MessageBox.Show("Bitte zuerst eine Kategorie markieren!", "Keine Kategorie gewählt")
            ubersichtDateTimePicker.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Same filtering as the start-time handler, applied to the end-time field; the two must be
    ''' kept in step.
    ''' </summary>
    Private Sub ubersichtEingabeEndZeit_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles ubersichtEingabeEndzeit.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        Dim aktTextfeldStr As String
        aktTextfeldStr = Nothing
        Dim InputErrorStr As String
        Dim Korrekt As String = "1234567890:"
        Dim numError As Short
        If KeyAscii = 46 Or KeyAscii = 44 Then
            KeyAscii = 58
        End If
        ' Predicts the end-time text after the key, covering caret inside, at the start and at the
        ' end, exactly as for the start time.
        If ubersichtEingabeEndzeit.SelectionStart >= 1 And ubersichtEingabeEndzeit.SelectionStart < Len(ubersichtEingabeEndzeit.Text) Then
            aktTextfeldStr = VB.Left(ubersichtEingabeEndzeit.Text, ubersichtEingabeEndzeit.SelectionStart) & Chr(KeyAscii) & VB.Right(ubersichtEingabeEndzeit.Text, Len(ubersichtEingabeEndzeit.Text) - ubersichtEingabeEndzeit.SelectionStart - ubersichtEingabeEndzeit.SelectionLength)
        End If
        If ubersichtEingabeEndzeit.SelectionStart = 0 Then
            aktTextfeldStr = Chr(KeyAscii) & VB.Right(ubersichtEingabeEndzeit.Text, Len(ubersichtEingabeEndzeit.Text) - ubersichtEingabeEndzeit.SelectionStart - ubersichtEingabeEndzeit.SelectionLength)
        End If
        If ubersichtEingabeEndzeit.SelectionStart = Len(ubersichtEingabeEndzeit.Text) Then
            aktTextfeldStr = ubersichtEingabeEndzeit.Text & Chr(KeyAscii)
        End If
        If ubersichtEingabeEndzeit.SelectedText = "" Then
            If InStr(ubersichtEingabeEndzeit.Text, ":") <> 0 Then
                Korrekt = "1234567890"
            End If
            If InStr(ubersichtEingabeEndzeit.Text, ":") > 0 Then
                If Len(ubersichtEingabeEndzeit.Text & Chr(KeyAscii)) > InStr(ubersichtEingabeEndzeit.Text, ":") + 2 Then
                    If ubersichtEingabeEndzeit.SelectionStart >= InStr(ubersichtEingabeEndzeit.Text, ":") Then
                        Korrekt = ""
                    End If
                End If
            End If
            If Len(ubersichtEingabeEndzeit.Text & Chr(KeyAscii)) > 5 Then
                Korrekt = ""
            End If
        Else
            If InStr(ubersichtEingabeEndzeit.SelectedText, ":") > 0 Then
                Korrekt = "1234567890:"
            Else : Korrekt = "1234567890"
            End If
            If ubersichtEingabeEndzeit.SelectedText = ":" Then
                Korrekt = ":"
            End If
        End If
        ' Values above 2400 or with a minute part above 59 are refused here as well, with the
        ' error box rather than a beep.
        If AnzeigeVal(aktTextfeldStr) > 2400 Then
            Korrekt = ""
            numError = 1
        End If
        If AnzeigeVal(aktTextfeldStr) / 100 - Int(AnzeigeVal(aktTextfeldStr) / 100) > 0.599 Then
            Korrekt = ""
            numError = 1
        End If
        InputErrorStr = Chr(KeyAscii)
        ' Control keys such as Backspace pass even after a failed value check, as in the
        ' start-time handler.
        If InStr(Korrekt, InputErrorStr) <> 0 Or KeyAscii < 32 Then
        Else
            If numError = 1 Then
                numError = MsgBox("Die Stundenzahl '" & CStr(aktTextfeldStr) & "' ist ungültig!", MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, "Fehler bei der Eingabe")
            Else : Call Beep()
            End If
            KeyAscii = 0
        End If
        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' On entering sub-category field 1, iKIndexAlt receives iKIndex as it stands before
    ''' UKatIndexSchreiben gets the field's number, and Prozeduren.UKatOptionSetzen runs after both.
    ''' </summary>
    Private Sub ubersichtUKatTag_1_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles ubersichtUKatTag_1.GotFocus
        iKIndexAlt = iKIndex
        Call UKatIndexSchreiben("1")
        Call Prozeduren.UKatOptionSetzen()

    End Sub

    ''' <summary>
    ''' Same sequence for sub-category field 2: save iKIndex, write index "2", then set the options.
    ''' </summary>
    Private Sub ubersichtUKatTag_2_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles ubersichtUKatTag_2.GotFocus
        iKIndexAlt = iKIndex
        Call UKatIndexSchreiben("2")
        Call Prozeduren.UKatOptionSetzen()

    End Sub

    ''' <summary>
    ''' Same sequence for sub-category field 3, passing "3".
    ''' </summary>
    Private Sub ubersichtUKatTag_3_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles ubersichtUKatTag_3.GotFocus
        iKIndexAlt = iKIndex
        Call UKatIndexSchreiben("3")
        Call Prozeduren.UKatOptionSetzen()

    End Sub

    ''' <summary>
    ''' Same sequence for sub-category field 4, passing "4".
    ''' </summary>
    Private Sub ubersichtUKatTag_4_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles ubersichtUKatTag_4.GotFocus
        iKIndexAlt = iKIndex
        Call UKatIndexSchreiben("4")
        Call Prozeduren.UKatOptionSetzen()

    End Sub

    ''' <summary>
    ''' Same sequence for sub-category field 5, passing "5".
    ''' </summary>
    Private Sub ubersichtUKatTag_5_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles ubersichtUKatTag_5.GotFocus
        iKIndexAlt = iKIndex
        Call UKatIndexSchreiben("5")
        Call Prozeduren.UKatOptionSetzen()
    End Sub

    ''' <summary>
    ''' Same sequence for sub-category field 6, passing "6".
    ''' </summary>
    Private Sub ubersichtUKatTag_6_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles ubersichtUKatTag_6.GotFocus
        iKIndexAlt = iKIndex
        Call UKatIndexSchreiben("6")
        Call Prozeduren.UKatOptionSetzen()
    End Sub

    ''' <summary>
    ''' Same sequence for sub-category field 7, passing "7".
    ''' </summary>
    Private Sub ubersichtUKatTag_7_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles ubersichtUKatTag_7.GotFocus
        iKIndexAlt = iKIndex
        Call UKatIndexSchreiben("7")
        Call Prozeduren.UKatOptionSetzen()
    End Sub

    ''' <summary>
    ''' Same sequence for sub-category field 8, passing "8".
    ''' </summary>
    Private Sub ubersichtUKatTag_8_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles ubersichtUKatTag_8.GotFocus
        iKIndexAlt = iKIndex
        Call UKatIndexSchreiben("8")
        Call Prozeduren.UKatOptionSetzen()
    End Sub

    ''' <summary>
    ''' Applies the time-entry filtering to sub-category field 1, with the same colon, length and
    ''' value rules as the start-time field.
    ''' </summary>
    Private Sub ubersichtUKatTag_1_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles ubersichtUKatTag_1.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        Dim aktTextfeldStr As String
        aktTextfeldStr = Nothing
        Dim InputErrorStr As String
        Dim Korrekt As String = "1234567890:"
        Dim numError As Short
        If KeyAscii = 46 Or KeyAscii = 44 Then
            KeyAscii = 58
        End If
        If ubersichtUKatTag_1.SelectionStart >= 1 And ubersichtUKatTag_1.SelectionStart < Len(ubersichtUKatTag_1.Text) Then
            aktTextfeldStr = VB.Left(ubersichtUKatTag_1.Text, ubersichtUKatTag_1.SelectionStart) & Chr(KeyAscii) & VB.Right(ubersichtUKatTag_1.Text, Len(ubersichtUKatTag_1.Text) - ubersichtUKatTag_1.SelectionStart - ubersichtUKatTag_1.SelectionLength)
        End If
        If ubersichtUKatTag_1.SelectionStart = 0 Then
            aktTextfeldStr = Chr(KeyAscii) & VB.Right(ubersichtUKatTag_1.Text, Len(ubersichtUKatTag_1.Text) - ubersichtUKatTag_1.SelectionStart - ubersichtUKatTag_1.SelectionLength)
        End If
        If ubersichtUKatTag_1.SelectionStart = Len(ubersichtUKatTag_1.Text) Then
            aktTextfeldStr = ubersichtUKatTag_1.Text & Chr(KeyAscii)
        End If
        ' An insertion is limited to one colon, two minute digits and five characters; a
        ' replacement is judged by whether the selection holds the colon.
        If ubersichtUKatTag_1.SelectedText = "" Then
            If InStr(ubersichtUKatTag_1.Text, ":") <> 0 Then
                Korrekt = "1234567890"
            End If
            If InStr(ubersichtUKatTag_1.Text, ":") > 0 Then
                If Len(ubersichtUKatTag_1.Text & Chr(KeyAscii)) > InStr(ubersichtUKatTag_1.Text, ":") + 2 Then
                    If ubersichtUKatTag_1.SelectionStart >= InStr(ubersichtUKatTag_1.Text, ":") Then
                        Korrekt = ""
                    End If
                End If
            End If
            If Len(ubersichtUKatTag_1.Text & Chr(KeyAscii)) > 5 Then
                Korrekt = ""
            End If
        Else
            If InStr(ubersichtUKatTag_1.SelectedText, ":") > 0 Then
                Korrekt = "1234567890:"
            Else : Korrekt = "1234567890"
            End If
            If ubersichtUKatTag_1.SelectedText = ":" Then
                Korrekt = ":"
            End If
        End If
        ' A predicted value above 2400 or with a minute part above 59 sets numError, so the
        ' rejection shows the error box.
        If AnzeigeVal(aktTextfeldStr) > 2400 Then
            Korrekt = ""
            numError = 1
        End If
        If AnzeigeVal(aktTextfeldStr) / 100 - Int(AnzeigeVal(aktTextfeldStr) / 100) > 0.599 Then
            Korrekt = ""
            numError = 1
        End If
        InputErrorStr = Chr(KeyAscii)
        If InStr(Korrekt, InputErrorStr) <> 0 Or KeyAscii < 32 Then
        Else
            If numError = 1 Then
                numError = MsgBox("Die Stundenzahl '" & CStr(aktTextfeldStr) & "' ist ungültig!", MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, "Fehler bei der Eingabe")
            Else : Call Beep()
            End If
            KeyAscii = 0
        End If
        ' The possibly remapped key is written back, and a zero key is also marked Handled so
        ' nothing is inserted.
        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If

    End Sub

    ''' <summary>
    ''' Applies the time-entry filtering to sub-category field 2, with the same rules as the
    ''' start-time field.
    ''' </summary>
    Private Sub ubersichtUKatTag_2_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles ubersichtUKatTag_2.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        Dim aktTextfeldStr As String
        aktTextfeldStr = Nothing
        Dim InputErrorStr As String
        Dim Korrekt As String = "1234567890:"
        Dim numError As Short
        If KeyAscii = 46 Or KeyAscii = 44 Then
            KeyAscii = 58
        End If
        ' Builds the predicted text for field 2; any selected characters are replaced by the key.
        If ubersichtUKatTag_2.SelectionStart >= 1 And ubersichtUKatTag_2.SelectionStart < Len(ubersichtUKatTag_2.Text) Then
            aktTextfeldStr = VB.Left(ubersichtUKatTag_2.Text, ubersichtUKatTag_2.SelectionStart) & Chr(KeyAscii) & VB.Right(ubersichtUKatTag_2.Text, Len(ubersichtUKatTag_2.Text) - ubersichtUKatTag_2.SelectionStart - ubersichtUKatTag_2.SelectionLength)
        End If
        If ubersichtUKatTag_2.SelectionStart = 0 Then
            aktTextfeldStr = Chr(KeyAscii) & VB.Right(ubersichtUKatTag_2.Text, Len(ubersichtUKatTag_2.Text) - ubersichtUKatTag_2.SelectionStart - ubersichtUKatTag_2.SelectionLength)
        End If
        If ubersichtUKatTag_2.SelectionStart = Len(ubersichtUKatTag_2.Text) Then
            aktTextfeldStr = ubersichtUKatTag_2.Text & Chr(KeyAscii)
        End If
        If ubersichtUKatTag_2.SelectedText = "" Then
            If InStr(ubersichtUKatTag_2.Text, ":") <> 0 Then
                Korrekt = "1234567890"
            End If
            If InStr(ubersichtUKatTag_2.Text, ":") > 0 Then
                If Len(ubersichtUKatTag_2.Text & Chr(KeyAscii)) > InStr(ubersichtUKatTag_2.Text, ":") + 2 Then
                    If ubersichtUKatTag_2.SelectionStart >= InStr(ubersichtUKatTag_2.Text, ":") Then
                        Korrekt = ""
                    End If
                End If
            End If
            If Len(ubersichtUKatTag_2.Text & Chr(KeyAscii)) > 5 Then
                Korrekt = ""
            End If
        Else
            If InStr(ubersichtUKatTag_2.SelectedText, ":") > 0 Then
                Korrekt = "1234567890:"
            Else : Korrekt = "1234567890"
            End If
            If ubersichtUKatTag_2.SelectedText = ":" Then
                Korrekt = ":"
            End If
        End If
        ' Same 2400 and minute-part limits, checked on the predicted text.
        If AnzeigeVal(aktTextfeldStr) > 2400 Then
            Korrekt = ""
            numError = 1
        End If
        If AnzeigeVal(aktTextfeldStr) / 100 - Int(AnzeigeVal(aktTextfeldStr) / 100) > 0.599 Then
            Korrekt = ""
            numError = 1
        End If
        InputErrorStr = Chr(KeyAscii)
        If InStr(Korrekt, InputErrorStr) <> 0 Or KeyAscii < 32 Then
        Else
            If numError = 1 Then
                numError = MsgBox("Die Stundenzahl '" & CStr(aktTextfeldStr) & "' ist ungültig!", MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, "Fehler bei der Eingabe")
            Else : Call Beep()
            End If
            KeyAscii = 0
        End If
        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If

    End Sub

    ''' <summary>
    ''' Applies the time-entry filtering to sub-category field 3, with the same rules as the
    ''' start-time field.
    ''' </summary>
    Private Sub ubersichtUKatTag_3_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles ubersichtUKatTag_3.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        Dim aktTextfeldStr As String
        aktTextfeldStr = Nothing
        Dim InputErrorStr As String
        Dim Korrekt As String = "1234567890:"
        Dim numError As Short
        If KeyAscii = 46 Or KeyAscii = 44 Then
            KeyAscii = 58
        End If
        If ubersichtUKatTag_3.SelectionStart >= 1 And ubersichtUKatTag_3.SelectionStart < Len(ubersichtUKatTag_3.Text) Then
            aktTextfeldStr = VB.Left(ubersichtUKatTag_3.Text, ubersichtUKatTag_3.SelectionStart) & Chr(KeyAscii) & VB.Right(ubersichtUKatTag_3.Text, Len(ubersichtUKatTag_3.Text) - ubersichtUKatTag_3.SelectionStart - ubersichtUKatTag_3.SelectionLength)
        End If
        If ubersichtUKatTag_3.SelectionStart = 0 Then
            aktTextfeldStr = Chr(KeyAscii) & VB.Right(ubersichtUKatTag_3.Text, Len(ubersichtUKatTag_3.Text) - ubersichtUKatTag_3.SelectionStart - ubersichtUKatTag_3.SelectionLength)
        End If
        If ubersichtUKatTag_3.SelectionStart = Len(ubersichtUKatTag_3.Text) Then
            aktTextfeldStr = ubersichtUKatTag_3.Text & Chr(KeyAscii)
        End If
        ' Insertion limits and the replacement rules for a selection work exactly as in the other
        ' handlers.
        If ubersichtUKatTag_3.SelectedText = "" Then
            If InStr(ubersichtUKatTag_3.Text, ":") <> 0 Then
                Korrekt = "1234567890"
            End If
            If InStr(ubersichtUKatTag_3.Text, ":") > 0 Then
                If Len(ubersichtUKatTag_3.Text & Chr(KeyAscii)) > InStr(ubersichtUKatTag_3.Text, ":") + 2 Then
                    If ubersichtUKatTag_3.SelectionStart >= InStr(ubersichtUKatTag_3.Text, ":") Then
                        Korrekt = ""
                    End If
                End If
            End If
            If Len(ubersichtUKatTag_3.Text & Chr(KeyAscii)) > 5 Then
                Korrekt = ""
            End If
        Else
            If InStr(ubersichtUKatTag_3.SelectedText, ":") > 0 Then
                Korrekt = "1234567890:"
            Else : Korrekt = "1234567890"
            End If
            If ubersichtUKatTag_3.SelectedText = ":" Then
                Korrekt = ":"
            End If
        End If
        If AnzeigeVal(aktTextfeldStr) > 2400 Then
            Korrekt = ""
            numError = 1
        End If
        ' Refuses a minute part above 59, such as the 0.75 left over from 1275.
        If AnzeigeVal(aktTextfeldStr) / 100 - Int(AnzeigeVal(aktTextfeldStr) / 100) > 0.599 Then
            Korrekt = ""
            numError = 1
        End If
        InputErrorStr = Chr(KeyAscii)
        If InStr(Korrekt, InputErrorStr) <> 0 Or KeyAscii < 32 Then
        Else
            If numError = 1 Then
                numError = MsgBox("Die Stundenzahl '" & CStr(aktTextfeldStr) & "' ist ungültig!", MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, "Fehler bei der Eingabe")
            Else : Call Beep()
            End If
            KeyAscii = 0
        End If
        eventArgs.KeyChar = Chr(KeyAscii)
        ' A zero key is marked Handled, so the text box inserts nothing for a rejected key.
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If

    End Sub


End Class
End Namespace
