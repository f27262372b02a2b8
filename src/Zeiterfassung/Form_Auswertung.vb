' Builds a monthly time-tracking report for the current user in the MonatsView list and prints it
' or shows a print preview. When the form is activated, it fills com_monat with every month from
' the user's start date up to the current month and selects the latest one. Selecting a month
' rebuilds the list through monatRange. monatRange reads saldo, day and special-booking values
' from the user's SQLite file and adds four kinds of rows: an opening carry-over row, one row per
' day up to today, a week-sum row after each Sunday and a closing month row. The PrintListView set
' up in Load prints that list, and activateSperre keeps Activated from rebuilding the list while a
' print or page-setup dialog is open. Closing the form only hides it and shows the main menu
' again.
Imports System.Drawing.Printing

Imports System.Management

Namespace Zeiterfassung
Public Class Form_Auswertung

    ''' <summary>
    ''' Replaced in Form_Auswertung_Load by an instance bound to MonatsView, so the print handlers
    ''' depend on Load having run first.
    ''' </summary>
    Dim PrintLV As New PrintListView

    ''' <summary>
    ''' Starts as True so that monatRange returns at once for selection events raised while
    ''' com_monat is being cleared and refilled in the Activated handler.
    ''' </summary>
    Private monatRangeSperre As Boolean = True           'wenn watt läuft
    ''' <summary>
    ''' Set to True around the print, preview and page setup calls. The Activated event raised when
    ''' their dialogs close back to this form then skips refilling the month list, which would
    ''' otherwise reset the selection to the latest month.
    ''' </summary>
    Private activateSperre As Boolean = False            'kein activate event


    ''' <summary>
    ''' Background for day rows with a special day flag (2 to 6); the week-sum rows use colWeek.
    ''' </summary>
    Private colSonder As Color = Color.LightYellow
    Private colWeek As Color = Color.LightBlue

    ''' <summary>
    ''' Runs once per form instance. The margins set here stay in effect until the page setup dialog
    ''' is confirmed with OK.
    ''' </summary>
    Private Sub Form_Auswertung_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Me.Text = "Arbeitszeiterfassung für " & Kopf.Benutzername & "    Version " & programVersion

        ' =================
        ' Printer Instance
        ' =================
        PrintLV = New PrintListView(MonatsView)
        PrintLV.Landscape = True                  'Querformat

        PrintLV.left = 100
        PrintLV.right = 50
        PrintLV.top = 50
        PrintLV.bottom = 10

        ' Stretches columns so their contents fit the printed page width.
        PrintLV.AutoSizeColumn = PrintListView.SizeColumn.ScretchColumn   'Spalteninhalt an die Größe anpassen
        PrintLV.HeaderColor = Color.LightBlue        'Columnheader Hintergrund Farbe

    End Sub

    ''' <summary>
    ''' The background colour is applied before the lock check, so it is refreshed even while a
    ''' print dialog blocks the rest of this handler.
    ''' </summary>
    Private Sub Wochenauswertung_Activated(sender As Object, e As EventArgs) Handles MyBase.Activated
        ' =============================================
        '  Bearbeitung der Hintergrund Farbe beim Load
        ' =============================================
        Me.BackColor = My.Settings.backgroundColor             'Setting zurück lesen


        ' ==================
        '  activation sperre
        ' ==================
        If activateSperre Then
            Return
        End If

        ' Everything from here on reruns on each activation, so the month list picks up a new
        ' month if the form stays open across a month change.
        lbl_Benutzername.Text = Kopf.Benutzername


        ' ==========================================================
        ' Bearbeitung DropDown Listbox der Monate seit Bestehen der Datei
        ' ===============================================================
        monatRangeSperre = True                        'eingabefeld sperren


        com_monat.Items.Clear()                            'inhalt löschen

        ' --------------------------------------------
        '  die Monate von Startdatum bis zum letzen Monat eintragen
        ' --------------------------------------------
        Dim dt As Date = UnixToDateTime(Kopf.Startdatum)    'unixzeit in DateTime Format umwandeln
        ' Ends up holding the month of the last item added to the combo box, so it can be used for
        ' the preselected text.
        Dim Monat As Integer = 0

        ' Builds a string such as "01.3.2023" and converts it back to a date, which moves a start
        ' date of 17 March 2023 to 1 March 2023. The conversion depends on the current culture
        ' reading day-first dates.
        dt = "01." & dt.Month & "." & dt.Year          'tag auf 1 setzen

        ' Adds one item per month, starting at the start month and continuing while the first of
        ' that month lies before now. With a start in November 2023 and today 5 January 2024, it
        ' adds November, December and January, and the loop ends with dt on 1 February 2024.
        Do Until dt >= DateAndTime.Now               'solang dt kleiner als Heute
            com_monat.Items.Add(Monatsname(dt.Month) & " " & dt.Year)    ' Item mit textphrase hinzufügen
            Monat = dt.Month
            dt = DateAdd("m", 1, dt)
        Loop

        ' dt is one month past the last item after the loop, so stepping back a month gives that
        ' item's year. In the example above this builds the January 2024 text, matching the last
        ' item.
        com_monat.Text = Monatsname(Monat) & " " & DateAdd("m", -1, dt).Year
        ' The lock is released before the explicit call, because selection changes made during the
        ' lock did not build the list.
        monatRangeSperre = False                       'eingabefeld ist wieder frei
        monatRange(com_monat.Text)


        ' Printing stays disabled in demo mode; inarbeit keeps the same rule later on.
        If prgDemo Then
            cmd_drucken.Enabled = False
            cmd_druckvorschau.Enabled = False
        Else
            cmd_drucken.Enabled = True
            cmd_druckvorschau.Enabled = True
        End If


    End Sub


    ''' <summary>
    ''' Cancelling keeps this form instance alive, so it can be shown again from the main menu with
    ''' its settings and print setup intact.
    ''' </summary>
    Private Sub Form_Auswertung_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        e.Cancel = True
        Form_Hauptmenue.Show()
        Me.Hide()
    End Sub

    ''' <summary>
    ''' The header needs the labels filled by monatRange, so it always shows the date range of the
    ''' month that is currently listed.
    ''' </summary>
    Private Sub cmd_druckvorschau_Click(sender As Object, e As EventArgs) Handles cmd_druckvorschau.Click

        activateSperre = True

        '' =================================================
        ''   bearbeitung der Kopfzeile
        '' =================================================
        PrintLV.kopfzeile = Kopf.Benutzername & Space(20) & com_monat.Text & Space(40) & lbl_dat_start.Text & " bis " & lbl_dat_stop.Text

        '' ====================
        ''   Die Bearbeitung
        '' ====================
        PrintLV.Preview()

        activateSperre = False
    End Sub

    Private Sub cmd_drucken_Click(sender As Object, e As EventArgs) Handles cmd_drucken.Click

        activateSperre = True

        '' =================================================
        ''   bearbeitung der Kopfzeile
        '' =================================================
        PrintLV.kopfzeile = Kopf.Benutzername & Space(20) & com_monat.Text & Space(40) & lbl_dat_start.Text & " bis " & lbl_dat_stop.Text

        '' ====================
        ''   Die Bearbeitung
        '' ====================
        PrintLV.Print()

        activateSperre = False

    End Sub

    ''' <summary>
    ''' New settings objects are created each time, so the dialog opens with landscape preset rather
    ''' than the choices made last time.
    ''' </summary>
    Private Sub cmd_Pagesetup_Click(sender As Object, e As EventArgs) Handles cmd_Pagesetup.Click

        activateSperre = True

        PageSetupDialog1.PageSettings = New System.Drawing.Printing.PageSettings()
        PageSetupDialog1.PrinterSettings = New System.Drawing.Printing.PrinterSettings
        PageSetupDialog1.ShowNetwork = True           'Unter "Eigenschaften" wird neben dem standard Drucker auch zusätzlich der Netzwerkdrucker 
        'zur Auswahl angezeigt.

        PageSetupDialog1.PageSettings.Landscape = True

        Dim dialogResult As DialogResult
        dialogResult = PageSetupDialog1.ShowDialog()

        If dialogResult = System.Windows.Forms.DialogResult.OK Then


            ' Orientation and margins are copied only on OK. PageSettings margins are measured in
            ' hundredths of an inch.
            PrintLV.Landscape = PageSetupDialog1.PageSettings.Landscape
            PrintLV.top = PageSetupDialog1.PageSettings.Margins.Top
            PrintLV.bottom = PageSetupDialog1.PageSettings.Margins.Bottom
            PrintLV.left = PageSetupDialog1.PageSettings.Margins.Left
            PrintLV.right = PageSetupDialog1.PageSettings.Margins.Right


        End If

        activateSperre = False

    End Sub

    Private Sub cmd_close_Click(sender As Object, e As EventArgs) Handles cmd_close.Click
        Me.Hide()
        Form_Hauptmenue.Show()
    End Sub

    ''' <summary>
    ''' Any user change of the month rebuilds the whole list; during the lock monatRange returns at
    ''' once.
    ''' </summary>
    Private Sub com_monat_SelectedIndexChanged(sender As Object, e As EventArgs) Handles com_monat.SelectedIndexChanged
        monatRange(com_monat.Text)
    End Sub

    ''' <summary>
    ''' Expects text of the form built in the Activated handler: the month name, a space and the
    ''' year. Every row it adds carries the saldo value in subitem 13, so that column lines up
    ''' across all row types.
    ''' </summary>
    Private Sub monatRange(Auswahl As String)                       'Formatierung der Variablen

        If monatRangeSperre Then Exit Sub
        inarbeit(True)

        Dim Monat As Integer

        ' Takes the text before the first space as the month name and the rest as the year, so a
        ' month name containing a space would not parse.
        Dim Monatname As String = Mid(Auswahl, 1, (InStr(Auswahl, " ") - 1))  'name des Monats ermitteln 
        Dim Jahr As Integer = Mid(Auswahl, (InStr(Auswahl, " ") + 1))         'Jahr ermitteln
        Monat = MonatsZahl(Monatname)                                       'zahl umwandeln
        Dim tag As Integer
        ' Indices 0 to 6; Tag_read_Tag fills the array and only entries 1 to 6 are displayed.
        Dim Werte(6) As Integer

        ' ===================================================================
        '  parameter für die ListView setzen
        '
        '  1. Monat/Jahr            2. datum   3. geht
        '  4. kommst                5. gehtp   6. kommstp
        '  7. saldotafg             8. sonstiges
        ' ===================================================================
        MonatsView.Items.Clear()

        ' For month 3 and year 2024 this gives "01.03.2024". Both labels are parsed back with
        ' CDate below and also appear in the print header.
        lbl_dat_start.Text = "01." & Format(Monat, "00") & "." & Jahr.ToString          'startdatum des Monats
        lbl_dat_stop.Text = monatsLetzter(lbl_dat_start.Text)                           'letztes datum des Monats

        ' ==========================================================================================================
        '   zeile wird eingefügt um den Saldo des vorigen Monats anzuzeigen
        ' ==========================================================================================================

        tag = Saldo_read_Saldo(sqliteUserDatei, DateTimeToUnix(DateAdd("d", -1, CDate(lbl_dat_start.Text))))
        ' The opening row is dated the day before the month starts, for example 29.02.2024 for
        ' March 2024. Eleven blank subitems push its saldo into the same column the day rows use.
        Dim listitem As New ListViewItem(DateAdd("d", -1, CDate(lbl_dat_start.Text)))


        ' ==============================
        'anpassung des Vortagsaldos
        '
        listitem.SubItems.Add(txtWochentag(DateAdd("d", -1, CDate(lbl_dat_start.Text))))
        listitem.SubItems.Add("")
        listitem.SubItems.Add("")
        listitem.SubItems.Add("")
        listitem.SubItems.Add("")
        listitem.SubItems.Add("")
        listitem.SubItems.Add("")
        listitem.SubItems.Add("")
        listitem.SubItems.Add("")
        listitem.SubItems.Add("")
        listitem.SubItems.Add("")
        listitem.SubItems.Add("")


        'Saldo des vortags ermitteln
        tag = Saldo_read_Saldo(sqliteUserDatei, DateTimeToUnix(DateAdd("d", -1, CDate(lbl_dat_start.Text))))


        ' =========================
        'anpassung des Saldos
        '
        'saldo des tages dazu addieren
        tag = tag + Saldo_read_Tag_Flag_0(sqliteUserDatei, DateTimeToUnix(CDate(lbl_dat_start.Text)))


        ' =========================
        'anpassung des Saldos
        '
        If tag >= 0 Then
            listitem.SubItems.Add(MinToStdMin(tag))
        Else
            listitem.SubItems.Add("-" & MinToStdMin(tag * -1))
        End If


        MonatsView.Items.Add(listitem)
        Gleichzeile()


        ' ==========================================================================================================
        '   loop anfang bis ende des Monats
        ' ==========================================================================================================

        For reader As Integer = DateTimeToUnix(CDate(lbl_dat_start.Text)) To DateTimeToUnix(CDate(lbl_dat_stop.Text)) Step 86400         'von ersten tag bis letzten tag
            ' Days after today are not listed, so a running month ends at the current date.
            If reader > DateTimeToUnix(DateAndTime.Now.Date) Then Exit For

            ' ===================================
            'anpassung der Sonderbuchungen davor
            '
            Dim sonderBuchung = Saldo_read_Tag_Flag_10(sqliteUserDatei, reader)            'sonderbuchungen lesen 
            If sonderBuchung.Count > 0 Then
                For Each sonderTag In sonderBuchung
                    Dim listitem2 As New ListViewItem(UnixToDateTime(sonderTag.Datum))  'datum einsetzen

                   With listitem2                              'die erste zeile mit allen einträgen zuweisen
                        ' Needed so the bold font set on individual subitems takes effect instead
                        ' of the item style.
                        .UseItemStyleForSubItems = False

                        .SubItems.Add(txtWochentag(UnixToDateTime(sonderTag.Datum)))  'day of week
                        .SubItems.Add("")
                        .SubItems.Add("")
                        .SubItems.Add("")
                        .SubItems.Add("")
                        .SubItems.Add("")
                        .SubItems.Add("")
                        .SubItems.Add("")
                        .SubItems.Add("")
                        .SubItems.Add("")
                        .SubItems.Add("")
                        .SubItems.Add("")

                        Dim LVSubItem_saldo As New System.Windows.Forms.ListViewItem.ListViewSubItem()
                        If sonderTag.Saldo >= 0 Then
                            LVSubItem_saldo.Text = MinToStdMin(sonderTag.Saldo).ToString       'ausgabe formatieren
                            LVSubItem_saldo.Font = New Font(MonatsView.Font, FontStyle.Bold)  'in bold ausgeben
                            .SubItems.Add(LVSubItem_saldo)
                        Else
                            LVSubItem_saldo.Text = "-" & MinToStdMin(sonderTag.Saldo * -1).ToString    'ausgabe formatieren
                            LVSubItem_saldo.Font = New Font(MonatsView.Font, FontStyle.Bold)  'in bold ausgeben
                            .SubItems.Add(LVSubItem_saldo)
                        End If

                        Dim LVsubItem_Kommentar As New System.Windows.Forms.ListViewItem.ListViewSubItem()
                        LVsubItem_Kommentar.Text = sonderTag.Comment                         'kommentar
                        LVsubItem_Kommentar.Font = New Font(MonatsView.Font, FontStyle.Bold)    'in bold ausgeben
                        .SubItems.Add(LVsubItem_Kommentar)

                    End With
                    MonatsView.Items.Add(listitem2)
                    Next
            End If

            ' ===================================
            'anpassung der Sonderbuchungen danach
            '

            listitem = New ListViewItem(UnixToDateTime(reader))  'datum einsetzen
            listitem.SubItems.Add(txtWochentag(UnixToDateTime(reader)))  'day of week

            ' Only the side effect of filling Werte is used; the return value is not checked.
            If Tag_read_Tag(sqliteUserDatei, reader, Werte) Then
            End If

            ' ===================================
            'tag mit array Werte aufbereiten
            '
            For i As Integer = 1 To 6
                ' A zero time is shown as an empty cell rather than as a formatted zero.
                If Not Werte(i) = 0 Then
                    listitem.SubItems.Add(MinToStdMin(Werte(i)))      'zeiten aufbereiten und zuweisen
                Else
                    listitem.SubItems.Add("")
                End If
            Next

            ' =============================
            'saldo des tages lesen
            '
            saldoTag = Saldo_read_Tag(sqliteUserDatei, reader)


            ' =========================
            'anpassung des Kommentars
            '
            Select Case saldoTag.Flag
                Case 1
                    listitem.SubItems.Add("")
                    listitem.BackColor = Color.White
                Case 2
                    listitem.SubItems.Add("U")
                    listitem.BackColor = colSonder
                Case 3
                    listitem.SubItems.Add("GZ")
                    listitem.BackColor = colSonder
                Case 4
                    listitem.SubItems.Add("FT")
                    listitem.BackColor = colSonder
                Case 5
                    listitem.SubItems.Add("K")
                    listitem.BackColor = colSonder
                Case 6
                    listitem.SubItems.Add("son.")
                    listitem.BackColor = colSonder
            End Select


            ' =========================
            'anpassung der brutto zeit 
            '
            If saldoTag.ZeitBrutto <> 0 Then
                listitem.SubItems.Add(MinToStdMin(saldoTag.ZeitBrutto))
            Else
                listitem.SubItems.Add("")
            End If

            ' =========================
            'anpassung der pause
            '
            If saldoTag.ZeitPause <> 0 Then
                listitem.SubItems.Add(MinToStdMin(saldoTag.ZeitPause))
            Else
                listitem.SubItems.Add("")
            End If

            ' =========================
            'anpassung der netto zeit 
            '
            If saldoTag.ZeitNetto <> 0 Then
                listitem.SubItems.Add(MinToStdMin(saldoTag.ZeitNetto))
            Else
                listitem.SubItems.Add("")
            End If

            ' =========================
            'anpassung der soll zeit 
            '
            If saldoTag.ZeitSoll <> 0 Then
                listitem.SubItems.Add(MinToStdMin(saldoTag.ZeitSoll))
            Else
                listitem.SubItems.Add("")
            End If

            ' =========================
            'anpassung des Saldos
            '
            If Not saldoTag.Saldo < 0 Then
                listitem.SubItems.Add(MinToStdMin(saldoTag.Saldo))
            Else
                listitem.SubItems.Add("-" & MinToStdMin(saldoTag.Saldo * -1))
            End If

            ' =========================
            'anpassung des Kommentars
            '
            listitem.SubItems.Add(saldoTag.Kommentar)
            MonatsView.Items.Add(listitem)


            ' =======================
            'wochensummen zeile
            '
            If txtWochentag(UnixToDateTime(reader)) = "So" Then

                listitem = New ListViewItem("")

                listitem.SubItems.Add("")
                listitem.SubItems.Add("")
                listitem.SubItems.Add("")
                listitem.SubItems.Add("")
                listitem.SubItems.Add("")
                listitem.SubItems.Add("")
                listitem.SubItems.Add("")
                listitem.SubItems.Add("")
                listitem.SubItems.Add("")
                listitem.SubItems.Add("")

                listitem.SubItems.Add("KW " & WeekNr(UnixToDateTime(reader)))

                listitem.SubItems.Add("Saldo")

                Dim a_saldo As Integer = 0
                Dim flag As Integer = 0

                ' Sums the daily saldo from Monday to Sunday but skips days before the first of
                ' the month. If the 1st is a Wednesday and the 5th is the Sunday, the two days
                ' from the previous month are left out and only the 1st to the 5th are summed.
                For b = reader - (86400 * 6) To reader Step 86400
                    If Not b < DateTimeToUnix(CDate(lbl_dat_start.Text)) Then         'wenn datum des montats kleiner als der start des montats
                        saldoTag = Saldo_read_Tag(sqliteUserDatei, b)
                        a_saldo = a_saldo + saldoTag.Saldo
                    End If
                Next

                If Not a_saldo < 0 Then
                    listitem.SubItems.Add(MinToStdMin(a_saldo))
                Else
                    listitem.SubItems.Add("-" & MinToStdMin(a_saldo * -1))
                End If


                'hintergrungfarbe definieren
                listitem.BackColor = colWeek


                MonatsView.Items.Add(listitem)
            End If
        Next

        ' Closes the day section with the same separator used above the first day.
        Gleichzeile()

        ' ============================================================================================================================
        ' letzte zeile einfügen
        ' ============================================================================================================================

        listitem = New ListViewItem(CDate(lbl_dat_stop.Text))

        listitem.SubItems.Add("")
        listitem.SubItems.Add("")
        listitem.SubItems.Add("")
        listitem.SubItems.Add("")
        listitem.SubItems.Add("")
        listitem.SubItems.Add("")
        listitem.SubItems.Add("")
        listitem.SubItems.Add("")
        listitem.SubItems.Add("")
        listitem.SubItems.Add("")

        listitem.SubItems.Add("Monat")

        listitem.SubItems.Add("Saldo")

        tag = Saldo_read_Saldo(sqliteUserDatei, DateTimeToUnix(CDate(lbl_dat_stop.Text)))
        If Not tag < 0 Then
            listitem.SubItems.Add(MinToStdMin(tag))
        Else
            listitem.SubItems.Add("-" & MinToStdMin(tag * -1))
        End If

        MonatsView.Items.Add(listitem)

        ' Re-enables the buttons only after the list is complete, so printing cannot start on a
        ' half-built list.
        inarbeit(False)


    End Sub
    ''' <summary>
    ''' Adds a dashed separator row across all columns.
    ''' </summary>
    Private Sub Strichzeile()
        Dim listitem = New ListViewItem("--------")

        listitem.SubItems.Add("----")
        listitem.SubItems.Add("--------")
        listitem.SubItems.Add("--------")
        listitem.SubItems.Add("--------")
        listitem.SubItems.Add("--------")
        listitem.SubItems.Add("--------")
        listitem.SubItems.Add("--------")
        listitem.SubItems.Add("----")
        listitem.SubItems.Add("--------")
        listitem.SubItems.Add("--------")
        listitem.SubItems.Add("--------")
        listitem.SubItems.Add("--------")
        listitem.SubItems.Add("--------")

        MonatsView.Items.Add(listitem)
    End Sub

    ''' <summary>
    ''' Adds a separator row of equals signs. monatRange uses it before the first day row and after
    ''' the last.
    ''' </summary>
    Private Sub Gleichzeile()
        Dim listitem = New ListViewItem("========")

        listitem.SubItems.Add("====")
        listitem.SubItems.Add("========")
        listitem.SubItems.Add("========")
        listitem.SubItems.Add("========")
        listitem.SubItems.Add("========")
        listitem.SubItems.Add("========")
        listitem.SubItems.Add("========")
        listitem.SubItems.Add("")
        listitem.SubItems.Add("====")
        listitem.SubItems.Add("====")
        listitem.SubItems.Add("====")
        listitem.SubItems.Add("====")
        listitem.SubItems.Add("========")

        MonatsView.Items.Add(listitem)
    End Sub

    ''' <summary>
    ''' Locks the buttons and shows the wait cursor while the list is built. Calling it with False
    ''' enables all of them, the print buttons only outside demo mode.
    ''' </summary>
    Private Sub inarbeit(wert As Boolean)

        ' ======================
        '  Buttonfreigabe
        ' =====================
        cmd_close.Enabled = Not wert
        ' The print buttons need both an idle form and a non-demo program.
        cmd_drucken.Enabled = Not wert And Not prgDemo
        cmd_druckvorschau.Enabled = Not wert And Not prgDemo
        cmd_speichern.Enabled = Not wert
        cmd_Pagesetup.Enabled = Not wert

        If wert = True Then
            Me.Cursor = Cursors.WaitCursor
        Else
            Me.Cursor = Cursors.Default
        End If

    End Sub

    ''' <summary>
    ''' Returns German two-letter weekday abbreviations; Saturday is the fallback branch. monatRange
    ''' compares the result against "So" to decide where week-sum rows go.
    ''' </summary>
    Public Function txtWochentag(Datum As Date) As String

        Select Case Datum.DayOfWeek
            Case DayOfWeek.Sunday : Return "So"
            Case DayOfWeek.Monday : Return "Mo"
            Case DayOfWeek.Tuesday : Return "Di"
            Case DayOfWeek.Wednesday : Return "Mi"
            Case DayOfWeek.Thursday : Return "Do"
            Case DayOfWeek.Friday : Return "Fr"
            Case Else
                Return "Sa"
        End Select

    End Function

End Class
End Namespace
