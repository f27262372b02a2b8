' Creates a new user database file, or edits the header settings of the current user, through a
' form that is hidden rather than closed. Load builds one checkbox and one time field per weekday
' at runtime. Activated fills every control once per showing, either with defaults in new-user
' mode or from the shared Kopf structure. It sets loadSperre while doing so, which stops every
' change and key handler from reacting to those assignments. OK copies the controls back into Kopf
' and writes it. In new-user mode it first creates the database, version table and header table,
' and creates the saldo and day tables only after the header is written.
Namespace Zeiterfassung
Public Class Form_Neuer_User
    ''' <summary>
    ''' While True, every event handler below and zeitProTag return at once, so that values assigned
    ''' in code do not trigger recalculation or copying between fields.
    ''' </summary>
    Private loadSperre As Boolean = True
    ''' <summary>
    ''' Limits filling the controls to the first Activated event after each showing; closing,
    ''' cancelling and OK reset it so the next showing reloads the data.
    ''' </summary>
    Dim activateSperre As Boolean = False
    ''' <summary>
    ''' Set in Load and checked by WechselWocheTag, which recalculates the day times only once the
    ''' form has loaded.
    ''' </summary>
    Dim Form_geladen As Boolean = False
    ''' <summary>
    ''' Both arrays declared with bound 7 hold indices 0 to 7; index 0 stays unused, and 1 to 7 run
    ''' Monday to Sunday, matching bit 2^(i-1) of Kopf.ArbeitsTage and Kopf.StundenAmTag(i).
    ''' </summary>
    Dim chkWochentag(7) As CheckBox
    Dim txtWochentag(7) As TextBox

    ''' <summary>
    ''' Runs once, because FormClosing cancels the close and only hides the form, so the seven
    ''' control pairs are built a single time.
    ''' </summary>
    Private Sub Neuer_User_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = "Arbeitszeiterfassung: Neuer Benutzer    Version " & programVersion
        Form_geladen = True

        'für die Controls in der Arbeitszeiterfassung
        For i As Integer = 1 To 7
            'Erzeugen der chk Controls
            chkWochentag(i) = New CheckBox
            ' The control is added to the form first, then Parent moves it into Box_Arbeitszeit,
            ' so Location is measured inside that box.
            Me.Controls.Add(chkWochentag(i))       'hard coded
            With chkWochentag(i)
                .Parent = Box_Arbeitszeit
                .Name = "chkWochenTag_" & i.ToString
                ' Tag holds the weekday index, which lets the shared checkbox handler find the
                ' matching time field through sender.Tag.
                .Tag = i

                Select Case i
                    Case 1
                        .Text = "Montag"
                        .BackColor = Color.White
                    Case 2
                        .Text = "Dienstag"
                        .BackColor = Color.White
                    Case 3
                        .Text = "Mittwoch"
                        .BackColor = Color.White
                    Case 4
                        .Text = "Donnerstag"
                        .BackColor = Color.White
                    Case 5
                        .Text = "Freitag"
                        .BackColor = Color.White
                    Case 6
                        .Text = "Samstag"
                        .BackColor = My.Settings.custColorWeekend
                    Case 7
                        .Text = "Sonntag"
                        .BackColor = My.Settings.custColorWeekend
                End Select

                .TextAlign = ContentAlignment.MiddleLeft
                .Size = New Size(90, 20)
                ' Rows are 23 pixels apart, so Monday sits at y = 98 and Sunday at y = 236.
                .Location = New Point(17, 75 + i * 23)
                AddHandler .CheckedChanged, AddressOf chkWochentag_Checked_Changed
            End With

            'Erzeugen der txt Controls
            txtWochentag(i) = New TextBox
            Me.Controls.Add(txtWochentag(i))       'hard coded
            With txtWochentag(i)
                .Parent = Box_Arbeitszeit
                .Name = "zeitFeld_" & i.ToString
                .Text = ""
                .Tag = i
                .BorderStyle = BorderStyle.FixedSingle
                .BackColor = Color.White
                .Size = New Size(50, 20)
                .Location = New Point(110, 75 + i * 23)
                ' Fields start disabled; WechselWocheTag and chkWochentag_Checked_Changed decide
                ' later which of them are editable.
                .Enabled = False

                ' All seven time fields share the same three handlers, which act on the sender.
                AddHandler .KeyPress, AddressOf txtWochentag_KeyPress
                AddHandler .KeyUp, AddressOf txtWochentag_KeyUp
                AddHandler .LostFocus, AddressOf txtWochentag_LostFocus
            End With

            loadSperre = False
        Next
    End Sub

    ''' <summary>
    ''' The background colour is refreshed on every activation; the rest runs only when
    ''' activateSperre is False.
    ''' </summary>
    Private Sub Neuer_User_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Activated
        ' Das neue User-Fenster einstellen
        ' neue User anlegen oder ändern?
        Me.BackColor = My.Settings.backgroundColor

        If activateSperre = True Then
            Exit Sub
        End If
        ' With loadSperre set, assigning txt_kuPause below does not copy into txt_laPause, and the
        ' day times are not recomputed while only half filled.
        loadSperre = True
        activateSperre = True

        ' The defaults are consistent: five checked days at 08:00 (480 min each) give 2400 min,
        ' which is the 40:00 weekly value.
        If neuerBenutzer = True Then
            Me.Text = "Arbeitszeiterfassung:     Version " & programVersion
            Box_Name.Enabled = True
            Box_Zeiterfassung.Enabled = True

            txt_Benutzername.Text = ""
            ' OK stays disabled until a name is typed, as txt_Benutzername_KeyUp enables it.
            cmd_Ok.Enabled = False
            txt_Dateiname.Text = ""

            txt_Zeit_pro_Woche.Text = "40:00"
            radio_Woche.Checked = True
            For i As Integer = 1 To 7
                Select Case i
                    Case 1 To 5
                        chkWochentag(i).Checked = True
                        txtWochentag(i).Text = "08:00"
                    Case Else
                        chkWochentag(i).Checked = False
                        txtWochentag(i).Text = "00:00"
                End Select
            Next i

            Radio_flex_Pause.Checked = True
            txt_fixPause.Text = "30"
            txt_noPause.Text = "6"
            txt_kuPause.Text = "9"
            txt_laPause.Text = "9"
            txt_Dauer_kuPause.Text = "30"
            txt_Dauer_laPause.Text = "45"
            DateTimePicker.Value = Now()
            txt_Startsaldo.Text = "00:00"

        Else
            ' es werden die Daten geprüft
            ' dafür muß sicher sein, dass ein Arbeitstag ausgewählt ist.
            Me.Text = "Arbeitszeiterfassung: " & Kopf.Benutzername & "    Version " & programVersion
            ' In edit mode the name and Zeiterfassung boxes are locked, so the file written to
            ' stays the one that was loaded.
            Box_Name.Enabled = False
            Box_Zeiterfassung.Enabled = False
            ' Kopfdaten eintragen
            txt_Benutzername.Text = Kopf.Benutzername
            txt_Dateiname.Text = sqliteUserDatei
            ' Bit value 128 in ArbeitsTage marks per-day entry mode, while bits 1 to 64 mark
            ' Monday to Sunday; for example, Monday to Friday in day mode is 31 + 128 = 159.
            If (Kopf.ArbeitsTage And 128) Then
                Radio_Tag.Checked = True
            Else
                radio_Woche.Checked = True
            End If
            txt_Zeit_pro_Woche.Text = MinToStdMin(Kopf.Wochenarbeitszeit)
            ' sind die Checkboxen gecheckt
            For i As Integer = 1 To 7
                ' 2^(i-1) selects the weekday's bit; for i = 3 the mask is 4 (Wednesday), and any
                ' nonzero result means the day is a workday.
                Select Case (Kopf.ArbeitsTage And (2 ^ (i - 1)))
                    Case 0
                        chkWochentag(i).Checked = False
                    Case Else
                        chkWochentag(i).Checked = True
                End Select
                ' Day times are read with MinToStdMin, the counterpart of the StdMinToMin
                ' conversion used when cmd_Ok_Click saves them.
                txtWochentag(i).Text = MinToStdMin(Kopf.StundenAmTag(i))
            Next i
            ' Tagesweise ablegen 
            If Kopf.Pausenmodel = 0 Then
                Radio_fix_Pause.Checked = True
            Else
                Radio_flex_Pause.Checked = True
            End If
            txt_fixPause.Text = Kopf.PauseFix
            txt_noPause.Text = Kopf.ZeitOhnePause
            txt_kuPause.Text = Kopf.ZeitKurzePause
            txt_laPause.Text = Kopf.ZeitLangePause
            txt_Dauer_kuPause.Text = Kopf.DauerKurzePause
            txt_Dauer_laPause.Text = Kopf.DauerLangePause
            DateTimePicker.Value = UnixToDateTime(Kopf.Startdatum)
            txt_Startsaldo.Text = MinToStdMin(Kopf.Startsaldo)
            'alle anderen Controls müssen ab sofort auswertbar sein.
            cmd_Ok.Enabled = True
        End If
        ' The mode handlers are blocked while loadSperre is set, so the enabled states are applied
        ' here.
        WechselWocheTag(Radio_Tag.Checked)
        ' WechselWocheTag(True) has just enabled all seven fields, so in day mode the unchecked
        ' days are disabled again here.
        If Radio_Tag.Checked = True Then
            For i As Integer = 1 To 7
                If chkWochentag(i).Checked = False Then txtWochentag(i).Enabled = False
            Next
        End If
        ' Applied directly for the same reason as WechselWocheTag above: the pause radio handlers
        ' exited while loadSperre was True.
        wechselPause(Radio_flex_Pause.Checked)
        ' From here on, user edits trigger the handlers again.
        loadSperre = False
    End Sub

    Private Sub Neuer_User_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        ' Cancelling the close keeps the form and its runtime controls alive; it is only hidden
        ' and shown again later.
        e.Cancel = True
        ' txt_Benutzername_KeyUp may have pointed sqliteUserDatei at the new file, so in new-user
        ' mode it is set back to the last user's file.
        If neuerBenutzer Then sqliteUserDatei = AppPath & "\" & letzterBenutzerDatei
        activateSperre = False
        Form_Hauptmenue.Show()
        Me.Hide()
    End Sub

    Private Sub cmd_Abbruch_Click(sender As Object, e As EventArgs) Handles cmd_Abbruch.Click
        If neuerBenutzer Then sqliteUserDatei = AppPath & "\" & letzterBenutzerDatei
        ' After a cancel the form is back in new-user mode for its next showing.
        neuerBenutzer = True
        activateSperre = False
        Me.Hide()
        Form_Hauptmenue.Show()
    End Sub



    ''' <summary>
    ''' In new-user mode the order matters: the database and the version and header tables must
    ''' exist before Kopf_write_table, and the saldo table needs Kopf.Startdatum and
    ''' Kopf.Startsaldo, which are computed in between.
    ''' </summary>
    Private Sub cmd_Ok_Click(sender As Object, e As EventArgs) Handles cmd_Ok.Click
        ' benutzer anlegen
        ' im Modus neuer Benutzer
        If neuerBenutzer = True Then
            ' gibt es die Datei schon
            If My.Computer.FileSystem.FileExists(sqliteUserDatei) Then
                ' If the user declines, or the delete fails, the method returns before anything is
                ' created or written.
                Dim dlg As Integer = MsgBox("Der Benutzer " & txt_Benutzername.Text & " existiert." & vbCrLf & "Wollen sie die Datei wirklich überschreiben?", MsgBoxStyle.YesNo + MsgBoxStyle.Exclamation, "Achtung")
                If dlg = MsgBoxResult.Yes Then
                    Try
                        'löschen der Datei 
                        My.Computer.FileSystem.DeleteFile(sqliteUserDatei)
                    Catch ex As Exception
                        MsgBox(ex.Message, MsgBoxStyle.Critical, "Warnung")
                        Exit Sub
                    End Try
                Else
                    MsgBox("Funktion abgebrochen")
                    Exit Sub
                End If
            End If

            ' Datei neu anlegen
            If create_sqLite_Database(sqliteUserDatei) Then
            End If

            ' version in die datei schreiben
            If create_versionTable(sqliteUserDatei, datenbankVersion) Then
            End If


            ' Kopftabelle neu anlegen, die benötigt noch keine Daten in der DB.
            If Kopf_create_table(sqliteUserDatei) Then
            End If
        End If

        ' Ab hier Daten aus den Control holen.
        ' diese in die Datenstruktur laden und
        ' in der DB schreiben

        ' eintragen der Kopfdaten 
        ReDim Kopf.StundenAmTag(7)
        ' Kopf.StundenAmTag is reallocated just above without Preserve, so all eight entries start
        ' at zero before the seven days are filled.
        Kopf.Benutzername = txt_Benutzername.Text
        Kopf.Startsaldo = StdMinToMin(txt_Startsaldo.Text)
        ' The picker's text is converted with DateTimeToUnix; Activated reverses this with
        ' UnixToDateTime.
        Kopf.Startdatum = DateTimeToUnix(DateTimePicker.Text)
        ' ArbeitsTage is rebuilt from zero: each checked day adds 2^(i-1) and day mode adds 128;
        ' for example, Monday, Tuesday and Friday in week mode give 1 + 2 + 16 = 19.
        Kopf.ArbeitsTage = 0
        ' sind die Checkboxen gecheckt
        For i As Integer = 1 To 7
            If chkWochentag(i).Checked = True Then
                Kopf.ArbeitsTage += (2 ^ (i - 1))
            End If
        Next i
        ' ist die Radio_Tag_gecheckt 
        If Radio_Tag.Checked Then Kopf.ArbeitsTage += 128
        For i As Integer = 1 To 7
            ' Times are stored for all seven days, including unchecked ones, which zeitProTag or
            ' the checkbox handler has set to 00:00.
            Kopf.StundenAmTag(i) = StdMinToMin(txtWochentag(i).Text)
        Next i
        Kopf.Wochenarbeitszeit = StdMinToMin(txt_Zeit_pro_Woche.Text)
        ' Tagesweise ablegen 
        'ist die fix_Pause_Pause eingecheckt?
        If Radio_fix_Pause.Checked = True Then
            ' 0 stands for the fixed pause model and 1 for the flexible one, the same coding
            ' Activated reads back.
            Kopf.Pausenmodel = 0
        Else
            Kopf.Pausenmodel = 1
        End If
        ' The pause fields are assigned as the raw text typed; their KeyPress handlers allow only
        ' digits and backspace.
        Kopf.PauseFix = txt_fixPause.Text
        ' flexible Pause 
        Kopf.ZeitOhnePause = txt_noPause.Text
        Kopf.ZeitKurzePause = txt_kuPause.Text
        Kopf.ZeitLangePause = txt_laPause.Text
        Kopf.DauerKurzePause = txt_Dauer_kuPause.Text
        Kopf.DauerLangePause = txt_Dauer_laPause.Text
        If Kopf_write_table(sqliteUserDatei, Kopf) Then
        End If

        ' im Modus neuer Benutzer  die Tabellen und Werte anlegen.
        If neuerBenutzer = True Then
            ' Tabelle für die tägliche Restzeit anlegen
            If Saldo_create_table(sqliteUserDatei, Kopf.Startdatum, Kopf.Startsaldo) Then
            End If

            ' Tagestabelle anlegen.
            If Tag_create_table(sqliteUserDatei) Then
            End If
            MsgBox("Der Benutzer wurde angelegt und kann gelanden werden.", vbInformation, "Hinweis")
            sqliteUserDatei = AppPath & "\" & letzterBenutzerDatei       ' the shown user stays the one written to
        Else
            MsgBox("Die Änderungen wurden gespeichert und sind ab morgen aktiv.", vbInformation, "Hinweis")
        End If
        ' Both modes end by returning to new-user mode and clearing activateSperre, so the next
        ' showing loads fresh values.
        neuerBenutzer = True
        activateSperre = False
        Me.Hide()
        Form_Hauptmenue.Show()
    End Sub


    ''' <summary>
    ''' Each key release rebuilds the file path as AppPath, a backslash, the name with
    ''' SonderzeichenEntfernen applied, and ".db3"; an empty name clears the path field and disables
    ''' OK.
    ''' </summary>
    Private Sub txt_Benutzername_KeyUp(sender As Object, e As KeyEventArgs) Handles txt_Benutzername.KeyUp

        If txt_Benutzername.Text = "" Then
            txt_Dateiname.Text = ""
            cmd_Ok.Enabled = False
        Else
            cmd_Ok.Enabled = True
            sqliteUserDatei = AppPath & "\" & SonderzeichenEntfernen(txt_Benutzername.Text) & ".db3"
            txt_Dateiname.Text = sqliteUserDatei
        End If
    End Sub

    Private Sub txt_Dateiname_KeyUp(sender As Object, e As KeyEventArgs) Handles txt_Dateiname.KeyUp
        ' A hand-edited file name replaces the derived path, but the next key typed in the name
        ' field derives it again.
        sqliteUserDatei = txt_Dateiname.Text
    End Sub


    ' strukturierung von Wochen Tagesposition

    Private Sub Radio_Tag_CheckedChanged(sender As Object, e As EventArgs) Handles Radio_Tag.CheckedChanged
        If loadSperre = True Then Exit Sub

        ' Switching to day mode enables the per-day fields and locks the weekly field; unchecked
        ' days are then disabled again.
        If Radio_Tag.Checked = True Then
            WechselWocheTag(True)
            'disabled, wenn das Arbeitszeitfelder disabled sind.
            For i As Integer = 1 To 7
                If chkWochentag(i).Checked = False Then txtWochentag(i).Enabled = False
            Next
        End If
    End Sub

    Private Sub radio_Woche_CheckedChanged(sender As Object, e As EventArgs) Handles radio_Woche.CheckedChanged
        If loadSperre = True Then Exit Sub
        ' Only the radio that becomes checked acts; WechselWocheTag(False) locks the day fields
        ' and spreads the weekly total across the checked days.
        If radio_Woche.Checked = True Then WechselWocheTag(False)
    End Sub


    Private Sub txt_Zeit_pro_Woche_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txt_Zeit_pro_Woche.KeyPress
        If loadSperre = True Then Exit Sub
        ' Accepted keys are digits (48 to 57), backspace (8) and colon (58); Enter (13) runs
        ' plausiZeitfeld and is swallowed, and every other key is rejected.
        Select Case Asc(e.KeyChar)
            Case 48 To 57, 8, 58
            Case 13
                plausiZeitfeld(txt_Zeit_pro_Woche, False) '
                e.Handled = True

            Case Else
                e.Handled = True
        End Select
    End Sub

    Private Sub txt_Zeit_pro_Woche_LostFocus(sender As Object, e As EventArgs) Handles txt_Zeit_pro_Woche.LostFocus
        If loadSperre = True Then Exit Sub
        plausiZeitfeld(txt_Zeit_pro_Woche, False)
    End Sub

    Private Sub txt_Zeit_pro_Woche_TextChanged(sender As Object, e As EventArgs) Handles txt_Zeit_pro_Woche.TextChanged
        If loadSperre = True Then Exit Sub
        ' In week mode every change to the weekly total is spread again over the checked days.
        zeitProTag()
    End Sub

    Private Sub txt_fixPause_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txt_fixPause.KeyPress
        If loadSperre = True Then Exit Sub
        Select Case Asc(e.KeyChar)
            ' Pause fields accept only digits and backspace; Enter is swallowed without any check.
            Case 48 To 57, 8
            Case 13
                e.Handled = True
            Case Else
                e.Handled = True
        End Select
    End Sub

    Private Sub txt_kuPause_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txt_kuPause.KeyPress
        If loadSperre = True Then Exit Sub
        Select Case Asc(e.KeyChar)
            Case 48 To 57, 8
            Case 13
                e.Handled = True

            Case Else
                e.Handled = True
        End Select
    End Sub

    Private Sub txt_noPause_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txt_noPause.KeyPress
        If loadSperre = True Then Exit Sub
        Select Case Asc(e.KeyChar)
            Case 48 To 57, 8
            Case 13
                e.Handled = True
            Case Else
                e.Handled = True
        End Select
    End Sub

    Private Sub txt_Dauer_laPause_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txt_Dauer_laPause.KeyPress
        If loadSperre = True Then Exit Sub
        Select Case Asc(e.KeyChar)
            Case 48 To 57, 8
            Case 13
                e.Handled = True
            Case Else
                e.Handled = True
        End Select
    End Sub

    Private Sub txt_Dauer_kuPause_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txt_Dauer_kuPause.KeyPress
        If loadSperre = True Then Exit Sub
        Select Case Asc(e.KeyChar)
            Case 48 To 57, 8
            Case 13
                e.Handled = True
            Case Else
                e.Handled = True
        End Select

    End Sub

    Private Sub txt_klPause_TextChanged(sender As Object, e As EventArgs) Handles txt_kuPause.TextChanged
        If loadSperre = True Then Exit Sub
        ' The long-pause threshold follows the short one whenever the short one is edited, and can
        ' be changed separately afterwards.
        txt_laPause.Text = txt_kuPause.Text
    End Sub

    Private Sub Radio_flex_Pause_CheckedChanged(sender As Object, e As EventArgs) Handles Radio_flex_Pause.CheckedChanged
        If loadSperre = True Then Exit Sub
        ' Each pair of radio handlers acts only for the button that becomes checked, so the
        ' partner's unchecked event does nothing.
        If Radio_flex_Pause.Checked = True Then wechselPause(True)
    End Sub

    Private Sub Radio_fix_Pause_CheckedChanged(sender As Object, e As EventArgs) Handles Radio_fix_Pause.CheckedChanged
        If loadSperre = True Then Exit Sub
        If Radio_fix_Pause.Checked = True Then wechselPause(False)
    End Sub

    Private Sub txt_Startsaldo_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txt_Startsaldo.KeyPress
        If loadSperre = True Then Exit Sub
        Select Case Asc(e.KeyChar)
            Case 48 To 57, 8, 58
            Case 13
                ' Called with False like the weekly field, while the per-day fields call
                ' plausiZeitfeld with True.
                plausiZeitfeld(sender, False) '
                e.Handled = True

            Case Else
                e.Handled = True
        End Select
    End Sub

    Private Sub txt_Startsaldo_LostFocus(sender As Object, e As EventArgs) Handles txt_Startsaldo.LostFocus
        If loadSperre = True Then Exit Sub
        plausiZeitfeld(sender, False)
    End Sub

    ''' <summary>
    ''' Shared by all seven checkboxes. In day mode, unchecking a day clears and disables its field
    ''' and checking enables it; in both modes the totals are then recalculated.
    ''' </summary>
    Private Sub chkWochentag_Checked_Changed(sender As Object, e As EventArgs)
        ' fängt einenWechsel der Checkbox ab.
        If loadSperre = True Then Exit Sub
        If Radio_Tag.Checked = True Then
            If sender.Checked = False Then                          'kann nur def. werden, wenn HandleCreated
                txtWochentag(sender.tag).Text = "00:00"
                txtWochentag(sender.tag).Enabled = False
            Else
                txtWochentag(sender.tag).Enabled = True
            End If
        End If
        zeitProTag()
    End Sub

    Private Sub txtWochentag_KeyPress(sender As Object, e As KeyPressEventArgs)
        If loadSperre = True Then Exit Sub
        Select Case Asc(e.KeyChar)
            Case 48 To 57, 8, 58
            Case 13
                plausiZeitfeld(sender, True) '
                e.Handled = True
            Case Else
                e.Handled = True
        End Select
    End Sub

    Private Sub txtWochentag_KeyUp(sender As Object, e As KeyEventArgs)
        If loadSperre = True Then Exit Sub
        ' In day mode each key release updates the weekly sum as the user types.
        zeitProTag()
    End Sub

    Private Sub txtWochentag_LostFocus(sender As Object, e As EventArgs)
        If loadSperre = True Then Exit Sub
        ' Validates the field first, so the recalculation uses the checked value.
        plausiZeitfeld(sender, True)
        zeitProTag()
    End Sub

    'strukturierung der Layoutaufteilung

    Private Sub WechselWocheTag(ByVal check As Boolean)
        For i As Integer = 1 To 7
            ' check True means day mode: the seven day fields become editable and the weekly field
            ' is locked; False does the reverse.
            txtWochentag(i).Enabled = (check)
        Next i
        txt_Zeit_pro_Woche.Enabled = Not (check)
        ' Skipped while Activated fills the controls and before Load has run, since the fields are
        ' not yet in a consistent state.
        If (loadSperre = False) And (Form_geladen = True) Then zeitProTag()
    End Sub

    Private Sub zeitProTag()
        ' zeitbezogen werden die Arbeitstage mit Zeiten belegt.
        ' wank=Woche, nicht wank=Tag
        If loadSperre = True Then Exit Sub
        If radio_Woche.Checked = True Then
            'entnehme die Anzahl der angewählten ArbeitsTage
            Dim erg As Integer = 0
            For i As Integer = 1 To 7
                If chkWochentag(i).Checked = True Then
                    erg += 1
                End If
            Next i
            'anzahl teilen mit Arbeitszeit
            Dim z As Integer = 0
            ' The weekly minutes are split evenly over the checked days and rounded to the nearest
            ' minute. For example, 38:30 = 2310 min over 4 days is 577.5, which becomes 578, or
            ' 09:38; with no day checked every field gets 00:00.
            If erg > 0 Then z = Int(StdMinToMin(txt_Zeit_pro_Woche.Text) / erg + 0.5)
            For i As Integer = 1 To 7
                If chkWochentag(i).Checked = True Then
                    txtWochentag(i).Text = MinToStdMin(z)
                Else
                    txtWochentag(i).Text = "00:00"
                End If
            Next i
        Else
            ' In day mode the weekly field becomes the sum of the checked days' minutes, and
            ' unchecked days are ignored.
            Dim e As Integer = 0
            For i As Integer = 1 To 7
                If chkWochentag(i).Checked = True Then
                    e += StdMinToMin(txtWochentag(i).Text)
                End If
            Next i
            ' Setting this text raises txt_Zeit_pro_Woche_TextChanged, which calls zeitProTag
            ' again; in day mode that takes this same branch.
            txt_Zeit_pro_Woche.Text = MinToStdMin(e)
        End If
    End Sub

    Private Sub wechselPause(ByVal check As Boolean)
        ' Layoutaufteileinung Puasenzeiten
        txt_Dauer_laPause.Enabled = check
        txt_Dauer_kuPause.Enabled = check
        txt_laPause.Enabled = check
        txt_kuPause.Enabled = check
        txt_noPause.Enabled = check
        txt_fixPause.Enabled = Not (check)
    End Sub


End Class
End Namespace
