' Builds and runs the main window of a time-tracking program: on load it creates a grid of time,
' statistic, date, comment and exception controls inside Box_Zeiterfassung, checks the stored key,
' and reopens the database file named in the INI file. A week of entries is shown through
' setWoche, and LostFocus and Enter in the time fields send the affected row to Zeile_berechnen.
' Week and total balances are recalculated from the statistic labels, the ListView of special
' entries and the database. The flags focusSperre, sonderFallSperre and nichtRechnenWochenanzeige
' stop handlers from reacting while the code itself changes fields. The window scales its controls
' on resize from sizes recorded once at the end of Load.
Imports System.IO

Namespace Zeiterfassung
Partial Public Class Form_Hauptmenue
    Dim Grp As GroupBox                         'Container für Eingabematrix
    Dim anzahlZeitfeld As Integer = 42
    ''' <summary>
    ''' The upper bound is read when this initializer runs, after anzahlZeitfeld on the line above
    ''' is set to 42, so the indices are 0 to 42. Only 1 to 42 are filled: seven day rows of six
    ''' fields each. If the two lines were swapped, the array would get the upper bound 0.
    ''' </summary>
    Dim zeitFeld(anzahlZeitfeld) As TextBox     'Zeitfelder
    Dim anzahlStatfeld As Integer = 35
    ''' <summary>
    ''' Seven rows of five labels. The fifth label of each row, at index 5 * row, is the balance
    ''' label that Wochensaldo_rechnen adds up.
    ''' </summary>
    Dim statistikFeld(anzahlStatfeld) As Label  'Statistikfelder
    ''' <summary>
    ''' Like the arrays below it, this uses indices 1 to 7 for Monday to Sunday, and index 0 stays
    ''' empty. DatumFeld(1) sits in the Monday row, and its text is the anchor for the week buttons.
    ''' </summary>
    Dim DatumFeld(7) As Label                   'Datum
    Dim Wochentag(7) As Label                   'Wochentag
    Dim Kommentar(7) As TextBox                 'Kommentarfeld
    Dim sonderFall(7) As ComboBox               'Urlaub, Feiertage eintragen
    Dim SpaltenKopf(12) As Label                'Spaltenüberschriften für Projekttage
    Dim SaldoFeld As Label                      'Feld Gesamtsaldo
    Dim SaldoLBL As Label
    Dim SaldoFeldWoche As Label                 'Feld Wochensaldo
    Dim SaldoLBLWoche As Label
    ''' <summary>
    ''' It is set around each call to Zeile_berechnen, so any LostFocus raised during the
    ''' recalculation returns at once instead of starting another one.
    ''' </summary>
    Dim focusSperre As Boolean = False          'um gegenseitige Ereignisse auszusschließen
    Dim sonderFallSperre As Boolean = False     'Combobox Sonderfall auslösen oder übergehen
    Dim nichtRechnenWochenanzeige As Boolean = False     'Rechenfunktion nicht ausführen
    Dim INI As New INIDatei
    Dim formStartX As Long
    Dim formStartY As Long
    ''' <summary>
    ''' Rows 0 to 7 hold name, left, top, width, height, font size, font style and window handle.
    ''' Each control is a column. Column 0 is never filled, and columns are appended because ReDim
    ''' Preserve can only grow the last dimension.
    ''' </summary>
    Dim formControlData(7, 0) As String


    '**********************************************************************************
    'Startfunktion initialisieren
    '**********************************************************************************

    Private Sub Hauptmenue_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Gives the header structure a weekday array with upper bound 7 before any user is read.
        ' User_einlesen later replaces Kopf as a whole.
        ReDim Kopf.StundenAmTag(7)
        Me.Text = "Arbeitszeiterfassung    Version " & programVersion

        Box_Zeiterfassung.Visible = False
        Cursor = Cursors.WaitCursor
        ' Runs before a user is loaded and before the resize data is gathered, so both find all
        ' grid controls in place.
        eingabematrix_erstellen()

        ' On a first start it creates a minimal INI file with an empty "letzter Benutzer" entry,
        ' so the lookups below return an empty value.
        If Not File.Exists(iniFile) Then
            Dim writer As New StreamWriter(iniFile)

            writer.WriteLine("[User]")
            writer.WriteLine("letzter Benutzer=")
            writer.Close()
        End If

        Menü_Auswertung.Enabled = False
        Menü_Einstellungen.Enabled = False

        ' An empty key and a key that fails checkSerial take the same path: the timer that opens
        ' the demo form is started, and the serial menu is enabled.
        prgSerial = INI.WertLesen(iniFile, "user", "Key", "", 1024)

        If prgSerial <> "" Then
            If Not checkSerial(prgSerial, False) Then
                Timer1.Enabled = True           'Demofunktion starten
                Menü_Serial.Enabled = True      'Menüpunkt zur Seriennummer freigeben
            Else
                Menü_Serial.Enabled = False
            End If
        Else
            Timer1.Enabled = True               'Demofunktion starten
            Menü_Serial.Enabled = True          '"Seriennummer" im Menü freigeben
        End If

        ' The window is shown and painted before the possibly slow database work, so the wait
        ' cursor appears over a visible form.
        Show()
        Refresh()
        'letzten Benutzer einlesen und öffnen
        letzterBenutzerDatei = INI.WertLesen(iniFile, "User", "letzter Benutzer", "", 1024)

        ' The stored value is only a file name, and it is resolved against AppPath.
        If Trim(letzterBenutzerDatei) <> "" Then
            sqliteUserDatei = AppPath & "\" & letzterBenutzerDatei
            If My.Computer.FileSystem.FileExists(sqliteUserDatei) Then
                ' On a version mismatch the file is updated first. A failed update leaves the grid
                ' hidden and the menus disabled, because User_einlesen is then never called.
                If Not read_Version(sqliteUserDatei) = datenbankVersion Then
                    MsgBox("Die Datenbank des letzten Anwenders ist nicht mehr aktuell." & vbNewLine & "Es wird ein Datenbankupdate durchgeführt.", MsgBoxStyle.Critical, "Warnung")
                    ' If the update fails, no user is loaded.
                    If Not updateDB_1_2(sqliteUserDatei) Then
                        Cursor = Cursors.Default
                    Else
                        User_einlesen(sqliteUserDatei)
                    End If
                Else
                    User_einlesen(sqliteUserDatei)
                End If
            Else
                MsgBox("Die Datenbank des letzten Anwenders ist nicht mehr vorhanden." & vbNewLine & "Bitte legen Sie einen neuen Benutzer an.", MsgBoxStyle.Critical, "Warnung")
            End If
        End If

        'vorhandene Maße des Hauptfensters in Formvariablen einlesen
        'wird verwendet, um im Verhältnis die Breite und Höhe des Hauptfenster und den enthaltenen Objekten zu skalieren
        formStartX = ClientSize.Width
        formStartY = ClientSize.Height
        ' Runs last, after the grid exists, so the recursion also records the controls moved into
        ' Box_Zeiterfassung. Until this call the resize handler finds no recorded columns and
        ' changes nothing.
        getFormAutoResizeData(Me)

        Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Closing the window by the user is cancelled, while system closes such as shutdown or logoff
    ''' pass. Otherwise the program ends only through Programmende, whose
    ''' End stops the process without raising this event again.
    ''' </summary>
    Private Sub Hauptmenue_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        If e.CloseReason = CloseReason.UserClosing Then e.Cancel = True
    End Sub

    'Backcolor neu belegen wenn die Programmfarben geändert wurden
    Private Sub Hauptmenue_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        BackColor = My.Settings.backgroundColor

        ' The colours are only reapplied while a user is shown. Otherwise the grid keeps its
        ' colours until the next activation.
        If Box_Zeiterfassung.Visible Then
            Wochentag(6).BackColor = My.Settings.custColorWeekend
            Wochentag(7).BackColor = My.Settings.custColorWeekend
            DatumFeld(6).BackColor = My.Settings.custColorWeekend
            DatumFeld(7).BackColor = My.Settings.custColorWeekend

            For i = 0 To 11
                ' Indices 31 to 42 are rows 6 and 7 of the time grid, Saturday and Sunday, because
                ' row 6 starts at (6 - 1) * 6 + 1 = 31.
                zeitFeld(31 + i).BackColor = My.Settings.custColorWeekend
            Next

            For i = 0 To 9
                ' Indices 26 to 35 are the two weekend rows of the five-column statistic grid.
                statistikFeld(26 + i).BackColor = My.Settings.custColorWeekend
            Next
        End If
    End Sub

    '******************************************************************************
    'Click-Events Menü
    '******************************************************************************

    'neuen Benutzer anlegen
    Private Sub Menü_Benutzer_anlegen_Click(sender As Object, e As EventArgs) Handles Menü_Benutzer_anlegen.Click
        ' The same form is opened here and in Menü_Wochenzeiten_ändern_Click. This flag, True here
        ' and False there, is the only difference between the two calls.
        neuerBenutzer = True
        Hide()

        Form_Neuer_User.Show()
    End Sub

    Private Sub Menü_Benutzer_laden_Click(sender As Object, e As EventArgs) Handles Menü_Benutzer_laden.Click
        Dim loadFileDialog As New OpenFileDialog()

        loadFileDialog.Filter = "SQLite 3 (*.db3)|*.db3|All Files|*.*"
        loadFileDialog.InitialDirectory = AppPath
        ' Cancelling the dialog leaves the current user and the INI entry untouched.
        If loadFileDialog.ShowDialog() = DialogResult.OK And loadFileDialog.CheckFileExists Then
            ' Only the file name is kept. The path below is rebuilt from AppPath, so the database
            ' is looked up in that folder whatever folder was chosen in the dialog.
            letzterBenutzerDatei = loadFileDialog.SafeFileName

            ' The INI entry is written before the existence and version checks, so it names the
            ' chosen file even if loading fails below.
            INI.WertSchreiben(iniFile, "User", "letzter Benutzer", letzterBenutzerDatei)

            If Trim(letzterBenutzerDatei) <> "" Then
                Dim gewaehlteDatei As String = AppPath & "\" & letzterBenutzerDatei
                If My.Computer.FileSystem.FileExists(gewaehlteDatei) Then
                    If Not read_Version(gewaehlteDatei) = datenbankVersion Then
                        MsgBox("Die Datenbank des letzten Anwenders ist nicht mehr aktuell." & vbNewLine & "Es wird ein Datenbankupdate durchgeführt.", MsgBoxStyle.Critical, "Warnung")
                        ' If the update fails, the method returns before sqliteUserDatei changes,
                        ' so the user loaded before stays active.
                        If Not updateDB_1_2(gewaehlteDatei) Then Exit Sub
                    End If
                    sqliteUserDatei = gewaehlteDatei
                    User_einlesen(sqliteUserDatei)
                End If
            End If
        End If
    End Sub

    'momentanen Benutzer schließen
    Private Sub Menü_Benutzer_schließen_Click(sender As Object, e As EventArgs) Handles Menü_Benutzer_schließen.Click
        Me.Text = "Arbeitszeiterfassung    Version " & programVersion
        ' Clearing the entry means the next program start opens no user.
        INI.WertSchreiben(iniFile, "User", "letzter Benutzer", "")
        Box_Zeiterfassung.Visible = False
        Menü_Auswertung.Enabled = False
        Menü_Einstellungen.Enabled = False
    End Sub

    'Programm verlassen
    Private Sub Menü_Programmende_Click(sender As Object, e As EventArgs) Handles Menü_Programmende.Click
        Dim msgfrageForm As Integer

        msgfrageForm = MsgBox("Wollen sie das Programm wirklich verlassen?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "")
        ' End stops the process at once, without further form events or saving.
        If msgfrageForm = vbYes Then End
    End Sub

    'momentanen Benutzer ändern
    Private Sub Menü_Wochenzeiten_ändern_Click(sender As Object, e As EventArgs) Handles Menü_Wochenzeiten_ändern.Click
        neuerBenutzer = False
        Hide()

        Form_Neuer_User.Show()
    End Sub

    'Monatsauswertung aufrufen
    Private Sub Menü_Monat_Click(sender As Object, e As EventArgs) Handles Menü_Monat.Click
        Hide()
        Form_Auswertung.Show()
    End Sub

    'Info Iconnummer Seriennummer anzeigen
    Private Sub Menü_über_Click(sender As Object, e As EventArgs) Handles Menü_über.Click
        Hide()
        Form_About.Show()
    End Sub

    'Farben ändern
    Private Sub Menü_Farben_Click(sender As Object, e As EventArgs) Handles Menü_Farben.Click
        Hide()
        Form_color.Show()
    End Sub

    'Seriennummer eingeben
    Private Sub Menü_Serial_Click(sender As Object, e As EventArgs) Handles Menü_Serial.Click
        Form_Serial.Show()
        Hide()
    End Sub

    'Datenverzeichnis aufrufen
    Private Sub Menü_DatenVerz_Click(sender As Object, e As EventArgs) Handles Menü_DatenVerz.Click
        ' Opens Explorer in the data folder, where the .db3 files and the last-user lookup are
        ' expected.
        Shell("explorer.exe /e," & AppPath, vbNormalFocus)
    End Sub

    'Zeiteintrag in Listbox nach Rücksprache löschen
    Private Sub Löschen_LV_Eintrag(sender As Object, e As EventArgs) Handles LöschenToolStripMenuItem.Click
        Dim msgfrage As Integer

        ' Loops over a copied list, so removing an item inside the loop does not disturb the
        ' enumeration. Each selected item gets its own confirmation.
        For Each loesch As ListViewItem In LvSonderfall.Items.Cast(Of ListViewItem).ToList()
            If loesch.Selected = True Then
                msgfrage = MsgBox("Soll die Buchung endgültig gelöscht werden?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Warnung")
                If msgfrage = vbYes Then
                    ' The item is removed from the list only if deleting the database record
                    ' succeeded, so the list and the database stay in step.
                    If Saldo_delete_Tag(sqliteUserDatei, loesch.Tag) Then
                        loesch.Remove()

                        If LvSonderfall.Items.Count = 0 Then
                            LvSonderfall.Visible = False
                        End If
                        ' The total comes from the database again, and then the week balance is
                        ' summed from the remaining list items.
                        Gesammtsaldo_berechnen()
                        Wochensaldo_rechnen()
                    End If
                End If
            End If
        Next
    End Sub

    Private Sub Ändern_LV_Eintrag(sender As Object, e As EventArgs)
        Wochensaldo_rechnen()
    End Sub

    'ganze Woche eine Woche nach vorn setzen
    Private Sub cmd_wocheVor_Click(sender As Object, e As EventArgs) Handles cmd_wocheVor.Click
        ' DatumFeld(1) is empty until a week has been loaded, and CDate would fail on an empty
        ' text.
        If DatumFeld(1).Text = "" Then Exit Sub
        eingabeMatrix_loeschen()

        ' For example, a Monday of 03.06. moves to 10.06., and the grid is cleared first so that
        ' no values of the old week remain.
        setWoche(DateAdd("d", 7, CDate(DatumFeld(1).Text)))
    End Sub

    'ganze Woche eine Woche zurück setzen
    Private Sub cmd_wocheZuruech_Click(sender As Object, e As EventArgs) Handles cmd_wocheZuruech.Click
        If DatumFeld(1).Text = "" Then Exit Sub
        eingabeMatrix_loeschen()

        setWoche(DateAdd("d", -7, CDate(DatumFeld(1).Text)))
    End Sub

    Private Sub cmd_Sonderfall_Click(sender As Object, e As EventArgs) Handles cmd_Sonderfall.Click
        Form_Sonderfall.Show()
        ' The main window stays visible but ignores input while the special-entry form is open.
        Enabled = False
    End Sub

    '******************************************************************************
    'Matrix angleichen wenn wöchentl. Arbeitszeit, Anzahl der Pausen oder Pausenzeit geändert wird
    '******************************************************************************

    'Inhalte der Textfelder löschen
    Private Sub eingabeMatrix_loeschen()
        Dim i As Integer

        'wenn in Routinen hinein gegrätscht wird, werden die Rechnenfuktionen durch diese Variable abgebrochen
        nichtRechnenWochenanzeige = True

        ' Fields are also enabled again, because a loaded week may have disabled some of them.
        For i = 1 To anzahlZeitfeld
            zeitFeld(i).Text = ""
            zeitFeld(i).Enabled = True
        Next
        For i = 1 To anzahlStatfeld
            statistikFeld(i).Text = ""
        Next
        For i = 1 To 7
            ' The flag is raised only while the text is reset, so a SelectedValueChanged raised by
            ' this assignment can be recognised through it.
            sonderFallSperre = True
            sonderFall(i).Text = ""
            sonderFallSperre = False
            Kommentar(i).Text = ""
        Next

        nichtRechnenWochenanzeige = False
    End Sub

    '******************************************************************************
    'Benutzeroberflache: Tabelle
    '******************************************************************************

    Private Sub eingabematrix_erstellen()
        Dim zeile As Integer
        Dim spalte As Integer
        Dim startX_AZ As Integer = 650      'Startposition Detailsfelder der Arbeitzeiten mit Saldo und Wochensaldo
        Dim startY1_AZ As Integer = 80      '                                  der Arbeitzeiten mit Saldo und Wochensaldo
        Dim startY2_AZ As Integer = 80      '                                  der Pausenzeiten
        Dim startX_PZ As Integer = 425      'Startposition Detailsfelder der Pausenzeiten
        Dim startY_PZ = 80                  'Startposition Detailsfelder der Arbeitzeiten
        Dim startX_KP As Integer = 80       'Startposition Spaltenüberschriften
        Dim startY_KP As Integer = 80       'Startposition Spaltenüberschriften
        Dim distanceY As Integer = 30       'Abstandsvariable zwischen den Zeilen Eingabefelder
        Dim distanceXM As Integer = 45      'Abstandsvariable zwischen den Spalten Detailfelder
        Dim startX_Kommentar As Integer = 700       'Startposition Kommentarfeld
        Dim startY_Kommentar As Integer = 80        'Startposition Kommentarfeld

        ' Each created control is added to the form and then given this group box as Parent. That
        ' moves it into the box's Controls, so hiding the box hides the whole grid.
        Grp = Box_Zeiterfassung

        'Eingabefeld - Zeiterfassung
        For i = 1 To anzahlZeitfeld
            'Zeile berechnen, 6-mal die gleiche Zahl, ohne Nachkommastelle (Integer)
            zeile = Int((i - 1) / 6) + 1
            'Spalte 1 - 6
            spalte = i - (zeile - 1) * 6

            ' Example: i = 14 gives Int(13 / 6) = 2, so row 3, and column 14 - 12 = 2. Rows run 1
            ' to 7 and columns 1 to 6.
            zeitFeld(i) = New TextBox
            Controls.Add(zeitFeld(i))

            With zeitFeld(i)
                .Parent = Grp
                .Name = "zeitFeld_" & i.ToString
                .Text = ""
                ' Five characters are allowed. The key filter below limits input to digits and
                ' colons.
                .MaxLength = 5
                .Size = New Drawing.Size(40, 20)

                ' Rows 6 and 7, Saturday and Sunday, take the weekend colour, which
                ' Hauptmenue_Activated later refreshes.
                Select Case zeile
                    Case 1 To 5
                        .BackColor = Color.White
                    Case Else
                        .BackColor = My.Settings.custColorWeekend
                End Select

                ' The third column is coloured red in every row, weekends included, because this
                ' check overrides the row colour.
                If spalte = 3 Then
                    .BackColor = Color.Red
                End If
                ' X is 80 + column * 45 and Y is 80 + row * 30. For example, row 3, column 2 sits
                ' at (170, 170).
                .Location = New Drawing.Point(startY2_AZ + spalte * distanceXM,
                          startY_KP + zeile * distanceY)

                ' Both handlers end in plausiZeitfeld and Zeile_berechnen: Enter through the key
                ' handler, and leaving the field through LostFocus.
                AddHandler .KeyPress, AddressOf Me.zeitFeld_keyPress

                AddHandler .LostFocus, AddressOf Me.zeitfeld_LostFocus
            End With
        Next

        'Ergebnisbox - Statistik
        For i = 1 To anzahlStatfeld
            statistikFeld(i) = New Label
            Controls.Add(statistikFeld(i))
            ' Same scheme with five columns. For example, i = 23 gives Int(22 / 5) = 4, so row 5
            ' and column 3.
            zeile = CInt(Int((i - 1) / 5) + 1)
            spalte = CInt(i - (zeile - 1) * 5)

            With statistikFeld(i)
                .Parent = Grp
                .Name = "statistikFeld_" & i.ToString
                .BorderStyle = BorderStyle.FixedSingle
                .TextAlign = ContentAlignment.MiddleRight
                .Size = New Drawing.Size(40, 20)
                .Text = ""

                'mark ders text kann als farbiger Hintergrund genommen werden
                Select Case zeile
                    Case 1 To 5
                        .BackColor = Color.White
                    Case Else
                        .BackColor = My.Settings.custColorWeekend
                End Select

                ' Columns 1 to 4 sit at 425 + column * 45, which gives 470 to 605. The balance
                ' column 5 is placed separately at X 650.
                Select Case spalte
                    Case 1 To 4
                        .Location = New Drawing.Point(startX_PZ + spalte * distanceXM,
                                                      startY_KP + zeile * distanceY)
                    Case Is = 5
                        .Location = New Drawing.Point(startX_AZ,
                                                      startY_KP + zeile * distanceY)
                End Select
            End With
        Next

        'Datum, Wochentag
        For i = 1 To 7
            DatumFeld(i) = New Label
            Controls.Add(DatumFeld(i))
            With DatumFeld(i)
                .Parent = Grp
                .Name = "datumFeld_" & i.ToString
                .Text = ""
                .BorderStyle = BorderStyle.FixedSingle
                .BackColor = Color.White
                .TextAlign = ContentAlignment.MiddleCenter
                .Size = New Drawing.Size(40, 20)
                ' The date labels sit at X 77 and the weekday names at X 8, on the same row height
                ' 80 + i * 30 as the time fields.
                .Location = New Drawing.Point(startY1_AZ - 3, startY_PZ + i * distanceY)
            End With

            'Kombobox Sonderfall
            sonderFall(i) = New ComboBox
            Controls.Add(sonderFall(i))
            With sonderFall(i)
                .Parent = Grp
                .Name = "sonderFeld_" & i.ToString
                .BackColor = My.Settings.custColorArbeitsfrei
                .Items.Clear()
                .Items.Add("")
                .Items.Add("Urlaub")
                .Items.Add("Gleitzeit")
                .Items.Add("Feiertag")
                .Items.Add("Krank")
                .Items.Add("sonstiges")
                .Text = ""
                ' DropDownList allows only the listed entries, and the first one, an empty string,
                ' stands for no exception. The Tag holds the row number as text.
                .DropDownStyle = ComboBoxStyle.DropDownList
                .Tag = i.ToString
                .Size = New Drawing.Size(70, 21)
                .Location = New Drawing.Point(startY2_AZ + 7 * distanceXM, startY_PZ + i * distanceY)
                AddHandler .SelectedValueChanged, AddressOf sonderFallChange
            End With

            Wochentag(i) = New Label
            Controls.Add(Wochentag(i))
            With Wochentag(i)
                .Parent = Grp
                .Name = "wochenTagFeld_" & i.ToString
                Select Case i
                    Case Is = 1
                        .Text = "Montag"
                        .BackColor = Color.White
                    Case Is = 2
                        .Text = "Dienstag"
                        .BackColor = Color.White
                    Case Is = 3
                        .Text = "Mittwoch"
                        .BackColor = Color.White
                    Case Is = 4
                        .Text = "Donnerstag"
                        .BackColor = Color.White
                    Case Is = 5
                        .Text = "Freitag"
                        .BackColor = Color.White
                    Case Is = 6
                        .Text = "Samstag"
                        .BackColor = My.Settings.custColorWeekend
                    Case Is = 7
                        .Text = "Sonntag"
                        .BackColor = My.Settings.custColorWeekend
                End Select


                .TextAlign = ContentAlignment.MiddleRight
                .Size = New Drawing.Size(64, 20)
                .Location = New Drawing.Point(startY1_AZ - 72, startY_PZ + i * distanceY)
            End With
        Next

        SaldoFeldWoche = New Label
        Controls.Add(SaldoFeldWoche)
        With SaldoFeldWoche
            .Parent = Grp
            .Name = "SaldofeldWoche"
            .Text = ""
            .Size = New Drawing.Size(50, 20)
            .BackColor = Color.White
            ' Y is 80 + 8 * 30 = 320, one row below Sunday. The total balance below uses 9 * 30,
            ' which gives 350.
            .Location = New Drawing.Point(startX_AZ - 10, startY1_AZ + 8 * distanceY)
            .TextAlign = ContentAlignment.MiddleRight
            .BorderStyle = BorderStyle.FixedSingle
        End With

        SaldoLBLWoche = New Label
        Controls.Add(SaldoLBLWoche)
        With SaldoLBLWoche
            .Parent = Grp
            .Name = "SaldoLBLWoche"
            .Text = "Wochensaldo"
            .Size = New Drawing.Size(80, 20)
            .Location = New Drawing.Point(startX_AZ - 90, startY1_AZ + 8 * distanceY)
            .TextAlign = ContentAlignment.MiddleRight
        End With

        SaldoFeld = New Label
        Controls.Add(SaldoFeld)
        With SaldoFeld
            .Parent = Grp
            .Name = "Saldofeld"
            .Text = ""
            .Size = New Drawing.Size(50, 20)
            .BackColor = Color.White
            .Location = New Drawing.Point(startX_AZ - 10, startY1_AZ + 9 * distanceY)
            .TextAlign = ContentAlignment.MiddleRight
            .BorderStyle = BorderStyle.FixedSingle
        End With

        SaldoLBL = New Label
        Controls.Add(SaldoLBL)
        With SaldoLBL
            .Parent = Grp
            .Name = "SaldoLBL"
            .Text = "Saldo"
            .Size = New Drawing.Size(40, 20)
            .Location = New Drawing.Point(startX_AZ - 50, startY1_AZ + 9 * distanceY)
            .TextAlign = ContentAlignment.MiddleRight
        End With

        'Überschriften Spalten Arbeitszeit, Pause
        For i = 1 To 12
            SpaltenKopf(i) = New Label
            Controls.Add(SpaltenKopf(i))
            With SpaltenKopf(i)
                .Parent = Grp
                .Name = "KopfFeld_" & i.ToString
                Select Case i
                    Case Is = 1
                        .Text = "kommt"
                        .Size = New Drawing.Size(40, 20)
                    Case Is = 2
                        .Text = "geht"
                        .Size = New Drawing.Size(40, 20)
                    Case Is = 3
                        .Text = "Pause kommt"
                        .Size = New Drawing.Size(40, 30)
                    Case Is = 4
                        .Text = "Pause geht"
                        .Size = New Drawing.Size(40, 30)
                    Case Is = 5
                        .Text = "kommt"
                        .Size = New Drawing.Size(40, 20)
                    Case Is = 6
                        .Text = "geht"
                        .Size = New Drawing.Size(40, 20)
                    Case Is = 7
                        .Text = "Ausnahmen"
                        .Size = New Drawing.Size(70, 20)
                    Case Is = 8
                        .Text = "Brutto"
                        .Size = New Drawing.Size(40, 20)
                    Case Is = 9
                        .Text = "Pause"
                        .Size = New Drawing.Size(40, 20)
                    Case Is = 10
                        .Text = "Netto"
                        .Size = New Drawing.Size(40, 20)
                    Case Is = 11
                        .Text = "Soll"
                        .Size = New Drawing.Size(40, 20)
                    Case Is = 12
                        .Text = "Saldo"
                        .Size = New Drawing.Size(40, 20)
                End Select

                .TextAlign = ContentAlignment.MiddleLeft

                Select Case i
                    Case 1 To 7
                        ' Headers 1 to 7 sit at 80 + i * 45, above the six time columns and the
                        ' exception box at 395.
                        .Location = New Drawing.Point(startY1_AZ + i * distanceXM, startY2_AZ)
                    Case 8 To 11
                        ' 425 - 315 + i * 45 gives 470 for header 8, which lines up with statistic
                        ' column 1.
                        .Location = New Drawing.Point(startX_PZ - 7 * distanceXM + i * distanceXM, startY_KP)
                    Case Is = 12
                        ' Placed at (650, 80), above the balance column 5.
                        .Location = New Drawing.Point(startX_AZ, startX_KP)
                End Select
            End With
        Next

        'Kommentarfelder
        For i = 1 To 7
            Kommentar(i) = New TextBox
            Controls.Add(Kommentar(i))
            With Kommentar(i)
                .Parent = Grp
                .Name = "KomFeld_" & i.ToString
                .Text = ""
                ' The row number lets Kommentar_LostFocus find the row's first time field.
                .Tag = i
                .BackColor = Color.White
                .Size = New Drawing.Size(140, 20)
                .Location = New Drawing.Point(startX_Kommentar, startY_Kommentar + i * distanceY)
                .MaxLength = 40
                AddHandler .LostFocus, AddressOf Me.Kommentar_LostFocus
            End With
        Next
    End Sub

    Private Sub zeitfeld_LostFocus(sender As Object, e As EventArgs)
        Dim temp As TextBox
        ' Returns while a recalculation started by this form is running, so focus changes made
        ' during it do not recalculate again.
        If focusSperre Then Exit Sub
        temp = CType(sender, TextBox)
        ' The field is checked first and then its row is recalculated. The field itself is passed
        ' so Zeile_berechnen can find the row from it.
        plausiZeitfeld(temp, True)
        sender = temp
        focusSperre = True
        Zeile_berechnen(CType(sender, TextBox))
        focusSperre = False
    End Sub

    Private Sub Kommentar_LostFocus(sender As Object, e As EventArgs)
        focusSperre = True

        ' Row r starts at time field (r - 1) * 6 + 1. For example, the comment in row 3
        ' recalculates from zeitFeld(13).
        Zeile_berechnen(zeitFeld((Val(sender.tag) - 1) * 6 + 1))

        focusSperre = False
    End Sub

    Private Sub zeitFeld_keyPress(sender As Object, e As KeyPressEventArgs)
        Dim temp As TextBox
        Dim key As Integer = Asc(e.KeyChar)

        ' Nur Zahlen oder Doppelpunkt erlauben, und Backspace (Rückschritt):
        If Not ((key < 48 OrElse key > 57) AndAlso key <> 8) OrElse key = 58 Then
            Exit Sub
        End If

        If key = 13 Then
            temp = CType(sender, TextBox)

            plausiZeitfeld(temp, True)
            sender = temp
            focusSperre = True
            Zeile_berechnen(CType(sender, TextBox))
            focusSperre = False
            e.Handled = True
        Else
            e.Handled = True
        End If

    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        ' The timer disables itself, so each start shows the demo form only once.
        Timer1.Enabled = False
        Form_Demo.Show()
    End Sub

    Private Sub User_einlesen(Datei As String)
        Kopf = Kopf_read_table(Datei)
        ' A blank user name leaves the window unchanged: the grid stays hidden and both menus keep
        ' their state.
        If Not Kopf.Benutzername = "" Then
            Me.Text = "Arbeitszeiterfassung für " & Kopf.Benutzername & "    Version " & programVersion
            lbl_Benutzer.Text = Kopf.Benutzername
            Box_Zeiterfassung.Visible = True
            ' Gaps in the stored days are filled before the current week is shown and before the
            ' balance is read, so both see a complete record.
            Saldo_leere_Tage_fuellen(Datei, Kopf)
            ' The week containing today is shown, and the arrow buttons then move from its Monday.
            setWoche(Now)

            Select Case Now.DayOfWeek
                Case DayOfWeek.Sunday
                    lbl_datumHeute.Text = "Sonntag, " & Now.Date
                Case DayOfWeek.Monday
                    lbl_datumHeute.Text = "Montag, " & Now.Date
                Case DayOfWeek.Tuesday
                    lbl_datumHeute.Text = "Dienstag, " & Now.Date
                Case DayOfWeek.Wednesday
                    lbl_datumHeute.Text = "Mittwoch, " & Now.Date
                Case DayOfWeek.Thursday
                    lbl_datumHeute.Text = "Donnerstag, " & Now.Date
                Case DayOfWeek.Friday
                    lbl_datumHeute.Text = "Freitag, " & Now.Date
                Case DayOfWeek.Saturday
                    lbl_datumHeute.Text = "Samstag, " & Now.Date
            End Select

            ' The balance is read up to the current moment as a Unix time. The number of minutes
            ' is then taken back from the formatted text into aktuellesSaldo.
            SaldoFeld.Text = MinToStdMin(Saldo_read_Saldo(Datei, CInt(DateTimeToUnix(Now()))))
            aktuellesSaldo = StdMinToMin(SaldoFeld.Text)

            Menü_Auswertung.Enabled = True
            Menü_Einstellungen.Enabled = True
        End If

    End Sub

    Sub Wochensaldo_rechnen()
        Dim i As Integer

        ' The Tag serves as a running sum of minutes. It is reset on each call, so the result is
        ' always rebuilt from the grid.
        SaldoFeldWoche.Tag = 0      'Wochensaldo

        For i = 1 To 7
            ' Only balance labels that are visible count, so hidden days add nothing.
            If statistikFeld(5 * i).Visible Then
                SaldoFeldWoche.Tag += statistikFeld(5 * i).Tag
            End If
        Next

        For Each sonderzeit As ListViewItem In LvSonderfall.Items
            ' Each special entry adds its minutes from the Tag of its third column.
            SaldoFeldWoche.Tag += sonderzeit.SubItems(2).Tag
        Next

        ' A negative sum is shown as "-" followed by the formatted magnitude. For example, -90
        ' minutes is formatted from 90.
        If SaldoFeldWoche.Tag >= 0 Then
            SaldoFeldWoche.Text = MinToStdMin(SaldoFeldWoche.Tag)
        Else
            SaldoFeldWoche.Text = "-" & MinToStdMin(CInt(SaldoFeldWoche.Tag * -1))
        End If
    End Sub

    Sub Gesammtsaldo_berechnen()
        ' Uses the open user file instead of a parameter. Otherwise it matches the balance step in
        ' User_einlesen.
        SaldoFeld.Text = MinToStdMin(Saldo_read_Saldo(sqliteUserDatei, CInt(DateTimeToUnix(Now()))))
        aktuellesSaldo = StdMinToMin(SaldoFeld.Text)
    End Sub

    Private Sub Form_Hauptfenster_Resize(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Resize
        ' Calculate the ratio by which you need to 
        ' resize the controls.                                                                
        ' This is based on your original design dimensions.                                   

        On Error Resume Next

        Dim iControlID As Integer
        ' Ratios against the size recorded at load. For example, a width of 800 grown to 1000
        ' gives 1.25, and a control at Left 80 moves to 100.
        Dim sngWidthRatio As Double = CType(Me.ClientSize.Width / formStartX, Double)
        Dim sngHeightRatio As Double = CType(Me.ClientSize.Height / formStartY, Double)

        ' Starts at column 1, because column 0 is the unused initial column of formControlData.
        For iControlID = 1 To formControlData.GetUpperBound(1)
            autoResizeControl(Me, formControlData(7, iControlID), iControlID, sngWidthRatio, sngHeightRatio)
        Next
    End Sub

    Private Sub getFormAutoResizeData(ByVal fnParentControl As Object)
        Dim i As Integer       'general index
        Dim j As Integer       'general index
        Dim ctl As Control

        For Each ctl In fnParentControl.Controls 'get size and position data for all controls
            ' The scan of this control list stops at the first control without a name. That
            ' control and all later ones in the same list get no column.
            If ctl.Name = "" Then Exit For

            i = formControlData.GetUpperBound(1)

            ' Each control appends one column, so its column number is its position in the order
            ' of the recursive walk.
            ReDim Preserve formControlData(7, i + 1)

            formControlData(0, i + 1) = ctl.Name 'get control name
            formControlData(1, i + 1) = ctl.Left 'get control X position
            formControlData(2, i + 1) = ctl.Top  'get control Y position
            formControlData(3, i + 1) = ctl.Width 'get control width
            formControlData(4, i + 1) = ctl.Height 'get control height
            formControlData(5, i + 1) = ctl.Font.Size 'font size 
            formControlData(6, i + 1) = ctl.Font.Style 'font style
            ' The window handle is stored as text and later serves as the key for finding the
            ' control again.
            formControlData(7, i + 1) = ctl.Handle.ToString 'get control handle

            j = ctl.Controls.Count 'get child controls
            ' Child controls are recorded right after their parent, which captures the grid inside
            ' Box_Zeiterfassung.
            If j > 0 Then getFormAutoResizeData(ctl)
        Next
    End Sub

    Private Sub autoResizeControl(ByVal fnForm As Object, ByVal fnControlHandle As String, ByVal fnControlNr As Integer,
    ByVal fnDeltaX As Double, ByVal fnDeltaY As Double)
        Dim ctl As Control

        ' Loop through the controls on the form until the one     
        ' you want to resize is found. 

        For Each ctl In fnForm.controls
            ' Controls are matched by handle, and the search descends into every child whose
            ' handle differs.
            If ctl.Handle.ToString = fnControlHandle Then
                ' Once found, set its new Left and Top properties 
                ctl.Left = formControlData(1, fnControlNr) * fnDeltaX
                ctl.Top = formControlData(2, fnControlNr) * fnDeltaY

                ' Also set the new Width and Height. 
                ctl.Width = formControlData(3, fnControlNr) * fnDeltaX
                ctl.Height = formControlData(4, fnControlNr) * fnDeltaY

                ' The font scales by the smaller of the two ratios. For example, ratios of 1.25
                ' and 1.1 turn an 8 pt font into 8.8 pt.
                If fnDeltaX < fnDeltaY Then
                    ctl.Font = New Font(ctl.Font.Name, formControlData(5, fnControlNr) * fnDeltaX)
                Else
                    ctl.Font = New Font(ctl.Font.Name, formControlData(5, fnControlNr) * fnDeltaY)
                End If
                ' A second Font is created only to restore the recorded style, because the
                ' size-only constructor above drops it.
                ctl.Font = New Font(ctl.Font, formControlData(6, fnControlNr))

                Exit For

            Else ' it sounds complicated, but just loops through all the control on the form and checks if its the right control. As soon as its found it will exit the loop.
                autoResizeControl(ctl, fnControlHandle, fnControlNr, fnDeltaX, fnDeltaY)
            End If
        Next
    End Sub
End Class
End Namespace
