' Checks keystrokes in five hour-entry text boxes, ubersichtUKatTag_4 to _8, and copies the
' current year's data files into a backup folder. Each KeyPress handler first builds the text the
' box would hold if the key were accepted. It then narrows the set of allowed characters using the
' colon position and the text length, and finally checks the value AnzeigeVal returns for that
' text. A rejected key is swallowed with a beep, or with an error box when the value check failed.
' The five handlers differ only in the box they read, so a change to one must be made in all of
' them. The backup handler copies two settings files and one file per day of the year, advancing
' the progress bar as it goes.
Namespace WindowsApplication1
Partial Public Class Ubersicht
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Accepts input of the form hours, colon, at most two minute digits, with at most five
    ''' characters in total, such as '12:30'.
    ''' </summary>
    Private Sub ubersichtUKatTag_4_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles ubersichtUKatTag_4.KeyPress

        ' Verhindert ungültige Angaben '
        ' Eingabeproblem: ':' am Anfang möglich

        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        ' StrCheck holds the text the box would show after this key, with any selection replaced.
        ' The three position cases below cover every caret position from 0 to the text length, so
        ' it is always set before use.
        Dim StrCheck As String = Nothing
        Dim strEing As String
        ' Starts as digits plus colon, and the rules below narrow it. An empty set refuses every
        ' printable key.
        Dim erlaubteZeichen As String = "1234567890:"
        ' TextOK = 1 marks a rejection caused by the value check, which shows the error box
        ' instead of a beep.
        Dim TextOK As Short

        ' Maps '.' (46) and ',' (44) to ':' (58), so either key can be typed as the separator. The
        ' mapped key is written back to KeyChar at the end.
        If KeyAscii = 46 Or KeyAscii = 44 Then KeyAscii = 58

        ' With the caret inside the text, this keeps the part before the caret, adds the key, and
        ' drops SelectionLength characters after it. For text '1230' with the caret at 2 and
        ' nothing selected, Left gives '12' and Right(…, 4-2-0) gives '30', so the result is
        ' '12:30'.
        If ubersichtUKatTag_4.SelectionStart >= 1 And ubersichtUKatTag_4.SelectionStart < Len(ubersichtUKatTag_4.Text) Then StrCheck = Microsoft.VisualBasic.Left(ubersichtUKatTag_4.Text, ubersichtUKatTag_4.SelectionStart) & Chr(KeyAscii) & Microsoft.VisualBasic.Right(ubersichtUKatTag_4.Text, Len(ubersichtUKatTag_4.Text) - ubersichtUKatTag_4.SelectionStart - ubersichtUKatTag_4.SelectionLength)
        ' With the caret at the start, the key replaces any selected leading characters.
        If ubersichtUKatTag_4.SelectionStart = 0 Then StrCheck = Chr(KeyAscii) & Microsoft.VisualBasic.Right(ubersichtUKatTag_4.Text, Len(ubersichtUKatTag_4.Text) - ubersichtUKatTag_4.SelectionStart - ubersichtUKatTag_4.SelectionLength)
        ' With the caret at the end, the key is appended. This also covers an empty box, where it
        ' overrides the result of the previous line.
        If ubersichtUKatTag_4.SelectionStart = Len(ubersichtUKatTag_4.Text) Then StrCheck = ubersichtUKatTag_4.Text & Chr(KeyAscii)

        ' Without a selection the key is inserted, so the colon and length limits apply.
        If ubersichtUKatTag_4.SelectedText = "" Then
            ' Once the text has a colon, a second one is refused.
            If InStr(ubersichtUKatTag_4.Text, ":") <> 0 Then erlaubteZeichen = "1234567890"
            If InStr(ubersichtUKatTag_4.Text, ":") > 0 Then
                ' InStr is 1-based, so this allows at most two digits after the colon. For '8:30'
                ' the colon is at 2, the new length 5 exceeds 4, and with the caret at 4 every key
                ' is refused. A caret before the colon still lets hour digits in.
                If Len(ubersichtUKatTag_4.Text & Chr(KeyAscii)) > InStr(ubersichtUKatTag_4.Text, ":") + 2 Then
                    If ubersichtUKatTag_4.SelectionStart >= InStr(ubersichtUKatTag_4.Text, ":") Then erlaubteZeichen = ""
                End If
            End If
            ' Caps the text at five characters.
            If Len(ubersichtUKatTag_4.Text & Chr(KeyAscii)) > 5 Then erlaubteZeichen = ""
        Else
            ' With a selection the key replaces it, so the length cap does not apply here. A colon
            ' may be typed only when the selection contains the existing one.
            If InStr(ubersichtUKatTag_4.SelectedText, ":") > 0 Then
                erlaubteZeichen = "1234567890:"
            Else
                erlaubteZeichen = "1234567890"
            End If
            ' A selection of just the colon can only be replaced by another colon.
            If ubersichtUKatTag_4.SelectedText = ":" Then erlaubteZeichen = ":"
        End If

        ' The value checks run on the candidate text after the character rules and override them.
        ' A value above 2400 refuses every printable key and shows the error box.
        If AnzeigeVal(StrCheck) > 2400 Then
            erlaubteZeichen = ""
            TextOK = 1
        End If

        ' Refuses a value whose last two digits reach 60. For example, 1275 gives 12.75 - 12 =
        ' 0.75, which is above 0.599, while 1259 gives 0.59 and passes.
        If AnzeigeVal(StrCheck) / 100 - Int(AnzeigeVal(StrCheck) / 100) > 0.599 Then
            erlaubteZeichen = ""
            TextOK = 1
        End If

        strEing = Chr(KeyAscii)
        ' Backspace (8) and the other control keys are always let through, even when the resulting
        ' text fails a check.
        If InStr(erlaubteZeichen, strEing) <> 0 Or KeyAscii < 32 Then
        Else
            ' Only value failures show the message box, which quotes the candidate text; a
            ' character failure just beeps.
            If TextOK = 1 Then
                TextOK = MsgBox("Die Stundenzahl '" & StrCheck & "' ist ungültig!", MsgBoxStyle.Critical, "Fehler bei der Eingabe")
            Else
                Beep()
            End If
            ' Zero marks the key as rejected for the two lines below.
            KeyAscii = 0
        End If
        ' Writes the key back, so an accepted '.' or ',' is inserted as ':'.
        eventArgs.KeyChar = Chr(KeyAscii)
        ' Handled = True stops the text box from inserting the rejected key.
        If KeyAscii = 0 Then eventArgs.Handled = True
    End Sub

    ''' <summary>
    ''' Applies the same rules as the ubersichtUKatTag_4 handler to ubersichtUKatTag_5.
    ''' </summary>
    Private Sub ubersichtUKatTag_5_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles ubersichtUKatTag_5.KeyPress

        ' Verhindert ungültige Angaben '
        ' Eingabeproblem: ':' am Anfang möglich

        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        Dim StrCheck As String = Nothing
        Dim strEing As String
        Dim erlaubteZeichen As String = "1234567890:"
        Dim TextOK As Short

        If KeyAscii = 46 Or KeyAscii = 44 Then KeyAscii = 58

        ' The candidate text is built exactly as in the first handler, so the value checks see the
        ' text after the key.
        If ubersichtUKatTag_5.SelectionStart >= 1 And ubersichtUKatTag_5.SelectionStart < Len(ubersichtUKatTag_5.Text) Then StrCheck = Microsoft.VisualBasic.Left(ubersichtUKatTag_5.Text, ubersichtUKatTag_5.SelectionStart) & Chr(KeyAscii) & Microsoft.VisualBasic.Right(ubersichtUKatTag_5.Text, Len(ubersichtUKatTag_5.Text) - ubersichtUKatTag_5.SelectionStart - ubersichtUKatTag_5.SelectionLength)
        If ubersichtUKatTag_5.SelectionStart = 0 Then StrCheck = Chr(KeyAscii) & Microsoft.VisualBasic.Right(ubersichtUKatTag_5.Text, Len(ubersichtUKatTag_5.Text) - ubersichtUKatTag_5.SelectionStart - ubersichtUKatTag_5.SelectionLength)
        If ubersichtUKatTag_5.SelectionStart = Len(ubersichtUKatTag_5.Text) Then StrCheck = ubersichtUKatTag_5.Text & Chr(KeyAscii)

        If ubersichtUKatTag_5.SelectedText = "" Then
            If InStr(ubersichtUKatTag_5.Text, ":") <> 0 Then erlaubteZeichen = "1234567890"
            If InStr(ubersichtUKatTag_5.Text, ":") > 0 Then
                If Len(ubersichtUKatTag_5.Text & Chr(KeyAscii)) > InStr(ubersichtUKatTag_5.Text, ":") + 2 Then
                    If ubersichtUKatTag_5.SelectionStart >= InStr(ubersichtUKatTag_5.Text, ":") Then erlaubteZeichen = ""
                End If
            End If
            If Len(ubersichtUKatTag_5.Text & Chr(KeyAscii)) > 5 Then erlaubteZeichen = ""
        Else
            If InStr(ubersichtUKatTag_5.SelectedText, ":") > 0 Then
                erlaubteZeichen = "1234567890:"
            Else
                erlaubteZeichen = "1234567890"
            End If
            If ubersichtUKatTag_5.SelectedText = ":" Then erlaubteZeichen = ":"
        End If

        If AnzeigeVal(StrCheck) > 2400 Then
            erlaubteZeichen = ""
            TextOK = 1
        End If

        If AnzeigeVal(StrCheck) / 100 - Int(AnzeigeVal(StrCheck) / 100) > 0.599 Then
            erlaubteZeichen = ""
            TextOK = 1
        End If

        strEing = Chr(KeyAscii)
        If InStr(erlaubteZeichen, strEing) <> 0 Or KeyAscii < 32 Then
        Else
            If TextOK = 1 Then
                TextOK = MsgBox("Die Stundenzahl '" & StrCheck & "' ist ungültig!", MsgBoxStyle.Critical, "Fehler bei der Eingabe")
            Else
                Beep()
            End If
            KeyAscii = 0
        End If
        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then eventArgs.Handled = True
    End Sub

    ''' <summary>
    ''' Applies the same rules as the ubersichtUKatTag_4 handler to ubersichtUKatTag_6.
    ''' </summary>
    Private Sub ubersichtUKatTag_6_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles ubersichtUKatTag_6.KeyPress

        ' Verhindert ungültige Angaben '
        ' Eingabeproblem: ':' am Anfang möglich

        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        Dim StrCheck As String = Nothing
        Dim strEing As String
        Dim erlaubteZeichen As String = "1234567890:"
        Dim TextOK As Short

        If KeyAscii = 46 Or KeyAscii = 44 Then KeyAscii = 58

        If ubersichtUKatTag_6.SelectionStart >= 1 And ubersichtUKatTag_6.SelectionStart < Len(ubersichtUKatTag_6.Text) Then StrCheck = Microsoft.VisualBasic.Left(ubersichtUKatTag_6.Text, ubersichtUKatTag_6.SelectionStart) & Chr(KeyAscii) & Microsoft.VisualBasic.Right(ubersichtUKatTag_6.Text, Len(ubersichtUKatTag_6.Text) - ubersichtUKatTag_6.SelectionStart - ubersichtUKatTag_6.SelectionLength)
        If ubersichtUKatTag_6.SelectionStart = 0 Then StrCheck = Chr(KeyAscii) & Microsoft.VisualBasic.Right(ubersichtUKatTag_6.Text, Len(ubersichtUKatTag_6.Text) - ubersichtUKatTag_6.SelectionStart - ubersichtUKatTag_6.SelectionLength)
        If ubersichtUKatTag_6.SelectionStart = Len(ubersichtUKatTag_6.Text) Then StrCheck = ubersichtUKatTag_6.Text & Chr(KeyAscii)

        If ubersichtUKatTag_6.SelectedText = "" Then
            If InStr(ubersichtUKatTag_6.Text, ":") <> 0 Then erlaubteZeichen = "1234567890"
            If InStr(ubersichtUKatTag_6.Text, ":") > 0 Then
                If Len(ubersichtUKatTag_6.Text & Chr(KeyAscii)) > InStr(ubersichtUKatTag_6.Text, ":") + 2 Then
                    If ubersichtUKatTag_6.SelectionStart >= InStr(ubersichtUKatTag_6.Text, ":") Then erlaubteZeichen = ""
                End If
            End If
            If Len(ubersichtUKatTag_6.Text & Chr(KeyAscii)) > 5 Then erlaubteZeichen = ""
        Else
            If InStr(ubersichtUKatTag_6.SelectedText, ":") > 0 Then
                erlaubteZeichen = "1234567890:"
            Else
                erlaubteZeichen = "1234567890"
            End If
            If ubersichtUKatTag_6.SelectedText = ":" Then erlaubteZeichen = ":"
        End If

        If AnzeigeVal(StrCheck) > 2400 Then
            erlaubteZeichen = ""
            TextOK = 1
        End If

        ' A candidate value with 60 or more in its last two digits is refused with the error box,
        ' as in the first handler.
        If AnzeigeVal(StrCheck) / 100 - Int(AnzeigeVal(StrCheck) / 100) > 0.599 Then
            erlaubteZeichen = ""
            TextOK = 1
        End If

        strEing = Chr(KeyAscii)
        If InStr(erlaubteZeichen, strEing) <> 0 Or KeyAscii < 32 Then
        Else
            If TextOK = 1 Then
                TextOK = MsgBox("Die Stundenzahl '" & StrCheck & "' ist ungültig!", MsgBoxStyle.Critical, "Fehler bei der Eingabe")
            Else
                Beep()
            End If
            KeyAscii = 0
        End If
        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then eventArgs.Handled = True
    End Sub

    ''' <summary>
    ''' Applies the same rules as the ubersichtUKatTag_4 handler to ubersichtUKatTag_7.
    ''' </summary>
    Private Sub ubersichtUKatTag_7_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles ubersichtUKatTag_7.KeyPress

        ' Verhindert ungültige Angaben '
        ' Eingabeproblem: ':' am Anfang möglich

        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        Dim StrCheck As String = Nothing
        Dim strEing As String
        Dim erlaubteZeichen As String = "1234567890:"
        Dim TextOK As Short

        If KeyAscii = 46 Or KeyAscii = 44 Then KeyAscii = 58

        If ubersichtUKatTag_7.SelectionStart >= 1 And ubersichtUKatTag_7.SelectionStart < Len(ubersichtUKatTag_7.Text) Then StrCheck = Microsoft.VisualBasic.Left(ubersichtUKatTag_7.Text, ubersichtUKatTag_7.SelectionStart) & Chr(KeyAscii) & Microsoft.VisualBasic.Right(ubersichtUKatTag_7.Text, Len(ubersichtUKatTag_7.Text) - ubersichtUKatTag_7.SelectionStart - ubersichtUKatTag_7.SelectionLength)
        If ubersichtUKatTag_7.SelectionStart = 0 Then StrCheck = Chr(KeyAscii) & Microsoft.VisualBasic.Right(ubersichtUKatTag_7.Text, Len(ubersichtUKatTag_7.Text) - ubersichtUKatTag_7.SelectionStart - ubersichtUKatTag_7.SelectionLength)
        If ubersichtUKatTag_7.SelectionStart = Len(ubersichtUKatTag_7.Text) Then StrCheck = ubersichtUKatTag_7.Text & Chr(KeyAscii)

        If ubersichtUKatTag_7.SelectedText = "" Then
            If InStr(ubersichtUKatTag_7.Text, ":") <> 0 Then erlaubteZeichen = "1234567890"
            If InStr(ubersichtUKatTag_7.Text, ":") > 0 Then
                If Len(ubersichtUKatTag_7.Text & Chr(KeyAscii)) > InStr(ubersichtUKatTag_7.Text, ":") + 2 Then
                    If ubersichtUKatTag_7.SelectionStart >= InStr(ubersichtUKatTag_7.Text, ":") Then erlaubteZeichen = ""
                End If
            End If
            ' The five-character cap applies only when there is no selection.
            If Len(ubersichtUKatTag_7.Text & Chr(KeyAscii)) > 5 Then erlaubteZeichen = ""
        Else
            If InStr(ubersichtUKatTag_7.SelectedText, ":") > 0 Then
                erlaubteZeichen = "1234567890:"
            Else
                erlaubteZeichen = "1234567890"
            End If
            If ubersichtUKatTag_7.SelectedText = ":" Then erlaubteZeichen = ":"
        End If

        If AnzeigeVal(StrCheck) > 2400 Then
            erlaubteZeichen = ""
            TextOK = 1
        End If

        If AnzeigeVal(StrCheck) / 100 - Int(AnzeigeVal(StrCheck) / 100) > 0.599 Then
            erlaubteZeichen = ""
            TextOK = 1
        End If

        strEing = Chr(KeyAscii)
        If InStr(erlaubteZeichen, strEing) <> 0 Or KeyAscii < 32 Then
        Else
            If TextOK = 1 Then
                TextOK = MsgBox("Die Stundenzahl '" & StrCheck & "' ist ungültig!", MsgBoxStyle.Critical, "Fehler bei der Eingabe")
            Else
                Beep()
            End If
            KeyAscii = 0
        End If
        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then eventArgs.Handled = True
    End Sub

    ''' <summary>
    ''' Applies the same rules as the ubersichtUKatTag_4 handler to ubersichtUKatTag_8.
    ''' </summary>
    Private Sub ubersichtUKatTag_8_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles ubersichtUKatTag_8.KeyPress

        ' Verhindert ungültige Angaben '
        ' Eingabeproblem: ':' am Anfang möglich

        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        Dim StrCheck As String = Nothing
        Dim strEing As String
        Dim erlaubteZeichen As String = "1234567890:"
        Dim TextOK As Short

        If KeyAscii = 46 Or KeyAscii = 44 Then KeyAscii = 58

        If ubersichtUKatTag_8.SelectionStart >= 1 And ubersichtUKatTag_8.SelectionStart < Len(ubersichtUKatTag_8.Text) Then StrCheck = Microsoft.VisualBasic.Left(ubersichtUKatTag_8.Text, ubersichtUKatTag_8.SelectionStart) & Chr(KeyAscii) & Microsoft.VisualBasic.Right(ubersichtUKatTag_8.Text, Len(ubersichtUKatTag_8.Text) - ubersichtUKatTag_8.SelectionStart - ubersichtUKatTag_8.SelectionLength)
        If ubersichtUKatTag_8.SelectionStart = 0 Then StrCheck = Chr(KeyAscii) & Microsoft.VisualBasic.Right(ubersichtUKatTag_8.Text, Len(ubersichtUKatTag_8.Text) - ubersichtUKatTag_8.SelectionStart - ubersichtUKatTag_8.SelectionLength)
        If ubersichtUKatTag_8.SelectionStart = Len(ubersichtUKatTag_8.Text) Then StrCheck = ubersichtUKatTag_8.Text & Chr(KeyAscii)

        If ubersichtUKatTag_8.SelectedText = "" Then
            If InStr(ubersichtUKatTag_8.Text, ":") <> 0 Then erlaubteZeichen = "1234567890"
            If InStr(ubersichtUKatTag_8.Text, ":") > 0 Then
                If Len(ubersichtUKatTag_8.Text & Chr(KeyAscii)) > InStr(ubersichtUKatTag_8.Text, ":") + 2 Then
                    If ubersichtUKatTag_8.SelectionStart >= InStr(ubersichtUKatTag_8.Text, ":") Then erlaubteZeichen = ""
                End If
            End If
            If Len(ubersichtUKatTag_8.Text & Chr(KeyAscii)) > 5 Then erlaubteZeichen = ""
        Else
            If InStr(ubersichtUKatTag_8.SelectedText, ":") > 0 Then
                erlaubteZeichen = "1234567890:"
            Else
                erlaubteZeichen = "1234567890"
            End If
            If ubersichtUKatTag_8.SelectedText = ":" Then erlaubteZeichen = ":"
        End If

        If AnzeigeVal(StrCheck) > 2400 Then
            erlaubteZeichen = ""
            TextOK = 1
        End If

        If AnzeigeVal(StrCheck) / 100 - Int(AnzeigeVal(StrCheck) / 100) > 0.599 Then
            erlaubteZeichen = ""
            TextOK = 1
        End If

        strEing = Chr(KeyAscii)
        If InStr(erlaubteZeichen, strEing) <> 0 Or KeyAscii < 32 Then
        Else
            If TextOK = 1 Then
                TextOK = MsgBox("Die Stundenzahl '" & StrCheck & "' ist ungültig!", MsgBoxStyle.Critical, "Fehler bei der Eingabe")
            Else
                Beep()
            End If
            KeyAscii = 0
        End If
        eventArgs.KeyChar = Chr(KeyAscii)
        ' A rejected key is marked handled, so the box keeps its previous text.
        If KeyAscii = 0 Then eventArgs.Handled = True
    End Sub

    ''' <summary>
    ''' Copies the current year's data folder into a backup folder of the same name, asking first
    ''' when that backup folder is missing.
    ''' </summary>
    Private Sub ubersichtBackupButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
       Handles ubersichtBackupButton.Click
        Dim XJahr As Integer
        Dim i As Integer = 0
        Dim backupPfad, datenPfad As String

        ' Both folders are named 'DZeit' plus sJahrNow, so each year gets its own backup folder.
        backupPfad = Config.sBackupDir & "\DZeit" & sJahrNow
        datenPfad = Config.sDatenDir & "\DZeit" & sJahrNow

        ' The day number of 31 December is 365 or 366, and that is the number of day files to
        ' copy.
        XJahr = CDate("31.12." & sJahrNow).DayOfYear
        ' The bar maximum is fixed at 366, so in a 365-day year the bar stops one step short of
        ' full.
        ubersichtProgressBar.Maximum = 366

        Me.Cursor = Cursors.WaitCursor

        Try
            ' Only a missing folder triggers the prompt. Answering No resets the cursor and bar
            ' and leaves without copying anything.
            If My.Computer.FileSystem.DirectoryExists(backupPfad) = False Then
                Dim Antwort As DialogResult
                Antwort = MessageBox.Show("Dieser Ordner für Backupdaten existiert nicht. Soll er angelegt werden?", _
                 "Neuer Backupordner", MessageBoxButtons.YesNo)
                If Antwort = Windows.Forms.DialogResult.No Then
                    Me.Cursor = Cursors.Default
                    ubersichtProgressBar.Value = 0
                    Exit Sub
                End If
            End If

            ' Reached when the folder already exists or the user agreed to create it.
            My.Computer.FileSystem.CreateDirectory(backupPfad)
            ' Overwrite is True, so an earlier backup of the same year is replaced file by file.
            My.Computer.FileSystem.CopyFile(datenPfad & "\ZEinstellungen.zef", backupPfad & _
                "\ZEinstellungen.zef", True)
            My.Computer.FileSystem.CopyFile(datenPfad & "\Auswertung.zef", backupPfad & _
                "\Auswertung.zef", True)

            ' Day files are named DTag plus the three-digit day number, from DTag001 up to DTag365
            ' or DTag366, and the bar advances by one per file.
            For i = 1 To XJahr
                ubersichtProgressBar.Value = i
                My.Computer.FileSystem.CopyFile(datenPfad & "\DTag" & Format(i, "000") & ".zef", backupPfad & _
                    "\DTag" & Format(i, "000") & ".zef", True)
            Next
        Catch ex As Exception
            ' Any exception, such as a missing day file, ends the copying at that point. Files
            ' already copied stay in the backup folder.
            MessageBox.Show("Beim Backup sind Fehler aufgetreten! Die Daten konnten nicht gesichert werden.", "Fehler")
        End Try

        ' Runs after both success and a caught failure, resetting the bar and restoring the
        ' cursor.
        ubersichtProgressBar.Value = 0
        Me.Cursor = Cursors.Default
    End Sub

End Class
End Namespace
